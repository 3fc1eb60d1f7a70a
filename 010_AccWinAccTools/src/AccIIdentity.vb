' Checks a user name and password against a stored user row and exposes the outcome as an
' IIdentity that also carries the user's names, role and per-area access settings. The constructor
' does the whole login: IsValidNameAndPassword looks the user up through a Security data object,
' derives a Triple DES key from the typed password and compares its UTF-7 text with the stored
' password. On a match the constructor copies names and access settings from the row and picks the
' Administrator or User role. Otherwise it leaves a Guest identity whose IsAuthenticated is false.
' The read-only properties then serve those fields, and Reset clears only the authenticated flag.
Imports System.Security.Principal
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms
Imports System.ComponentModel
Public Class AccIIdentity
Implements System.Security.Principal.IIdentity

    ' name and role of the Identity object
    Private NameValue As String
    Private UserValue As String
    Private FamilyValue As String
    Private authenticatedValue As Boolean
    Private roleValue As Microsoft.VisualBasic.ApplicationServices.BuiltInRole
  Private UserAccess As Security.AccessType
  Private RegDate As Security.AccessType

    Private DataObj As New Security
    ''' <summary>
    ''' Filled by IsValidNameAndPassword and kept even when the password does not match; it is
    ''' Nothing only when no user with that name was found.
    ''' </summary>
    Private UserRow As AccWinData.dsUser.SecUserRow

    ''' <summary>
    ''' IsValidNameAndPassword must run before the With block because it is what assigns UserRow.
    ''' </summary>
    Sub New(ByVal name As String, ByVal Password As String)
        If IsValidNameAndPassword(name, Password) Then
            With UserRow
                UserValue = .UserName
                NameValue = .Name
                FamilyValue = .Family
                ' Administrators get All in every area whatever their stored columns hold, with -1
                ' for the edit-day limit and POS and empty strings for the filter and list fields.
                If .IsAdminUser Then
                    UserAccess.Account = Security.AccountAccessType.All
                    UserAccess.AccountNotViewFilter = ""
                    UserAccess.AccountNotViewValueFilter = ""
                    UserAccess.Document = Security.DocumentAccessType.All
                    UserAccess.MenuSystem = Security.MenuSystemAccessType.All
                    UserAccess.Reports = Security.ReportAccessType.All
                    UserAccess.SellAndBuy = Security.SellAndBuyAccessType.All
                    UserAccess.Warehouse = Security.WarehouseAccessType.All
                    UserAccess.AccessDocumentsEditByDay = -1
                    UserAccess.DocsCannotView = ""
                    UserAccess.Cheque = Security.ChequeAccessType.All
                    UserAccess.Factor = Security.FactorAccessType.All
                    UserAccess.Kharid = Security.FactorAccessType.All
                    UserAccess.Payroll = Security.PayrollAccessType.All
                    UserAccess.POS = -1
                    UserAccess.Warehouses = ""
                Else
                    ' CType casts the stored integer columns straight to the access enums, so a
                    ' number that matches no enum member is still accepted here.
                    UserAccess.Account = CType(.AccessAccount, Security.AccountAccessType)
                    UserAccess.AccountNotViewFilter = .AccessAccountNotView
                    UserAccess.AccountNotViewValueFilter = .AccessAccountView
                    UserAccess.Document = CType(.AccessDocument, Security.DocumentAccessType)
                    UserAccess.MenuSystem = CType(.AccessMenuSystem, Security.MenuSystemAccessType)
                    UserAccess.Reports = CType(.AccessReports, Security.ReportAccessType)
                    UserAccess.SellAndBuy = CType(.AccessSellAndBuy, Security.SellAndBuyAccessType)
                    UserAccess.Warehouse = CType(.AccessWarehouse, Security.WarehouseAccessType)
                    UserAccess.AccessDocumentsEditByDay = .AccessDocumentsEditByDay

                    ' Null optional columns are overwritten on the row itself (0 or an empty
                    ' string) before they are copied, so the loaded row is changed as well.
                    If .IsDocsCannotViewNull Then .DocsCannotView = ""
                    UserAccess.DocsCannotView = .DocsCannotView

                    If .IsAccessChequeNull Then .AccessCheque = 0
                    UserAccess.Cheque = CType(.AccessCheque, Security.ChequeAccessType)

                    If .IsAccessFactorNull Then .AccessFactor = 0
                    UserAccess.Factor = CType(.AccessFactor, Security.FactorAccessType)

                    If .IsAccessKharidNull Then .AccessKharid = 0
                    ' Kharid is stored with the same FactorAccessType enum as Factor.
                    UserAccess.Kharid = CType(.AccessKharid, Security.FactorAccessType)

                    If .IsAccessPayrollNull Then .AccessPayroll = 0
                    UserAccess.Payroll = CType(.AccessPayroll, Security.PayrollAccessType)

                    If .IsWarehousesNull Then .Warehouses = ""
                    UserAccess.Warehouses = .Warehouses
                End If
                If .IsAdminUser Then
                    roleValue = Microsoft.VisualBasic.ApplicationServices.BuiltInRole.Administrator
                Else
                    roleValue = Microsoft.VisualBasic.ApplicationServices.BuiltInRole.User
                End If
            End With
            authenticatedValue = True
        Else
            ' On failure NameValue and FamilyValue stay Nothing and UserAccess keeps its default
            ' value.
            UserValue = ""
            authenticatedValue = False
            roleValue = Microsoft.VisualBasic.ApplicationServices.BuiltInRole.Guest
        End If
    End Sub

    Private Function IsValidNameAndPassword(ByVal UserName As String, ByVal Password As String) As Boolean
        'Compare the derived key with the value stored for the user.
        'If the values match, then the password is correct.

        UserRow = DataObj.FindByUserName(UserName)
        ' An unknown user name returns False before any key is derived, leaving UserRow as
        ' Nothing.
        If UserRow Is Nothing Then Return False

        ' Any transaction open on DataObj is committed at this point, whatever the password check
        ' then returns.
        If Not DataObj.Transaction Is Nothing Then _
            DataObj.Transaction.Commit()

        Dim s As Byte() = Encoding.UTF7.GetBytes(UserRow.OldPassword)
        Dim S1 As String
        Dim des As New TripleDESCryptoServiceProvider()

        Try
            des.Key = CryptDeriveKey(Password)
            ' The derived key bytes are turned into UTF-7 text and compared as a string, so the
            ' stored Password column must hold that same UTF-7 text of the key for the login to
            ' succeed.
            S1 = Encoding.UTF7.GetString(des.Key)
            If S1 = UserRow.Password Then
                Return True
            Else
                Return False
            End If
        Finally
            'Zero out the salt and the computed key.

            Common.ClearBytes(s)
            ' Clear releases the key material that des.Key received from CryptDeriveKey.
            des.Clear()
        End Try

    End Function

    ''' <summary>
    ''' The Triple DES key that PasswordDeriveBytes.CryptDeriveKey("TripleDES", "SHA1", 192) gives
    ''' on Windows, where CryptoAPI makes it (Mono has no CryptoAPI): the SHA-1 hash of the UTF-8
    ''' password, spread to 24 bytes through the 0x36 and 0x5C pads, each byte with odd parity.
    ''' </summary>
    Private Shared Function CryptDeriveKey(ByVal Password As String) As Byte()
        Dim sha1 As New SHA1Managed
        Dim Hash() As Byte = sha1.ComputeHash(Encoding.UTF8.GetBytes(Password))
        Dim Pad1(63) As Byte, Pad2(63) As Byte
        For i As Integer = 0 To 63
            ' A SHA-1 hash is 20 bytes, so pad bytes 0 to 19 are the hash XOR 0x36 or 0x5C, and
            ' bytes 20 to 63 stay plain 0x36 or 0x5C.
            Pad1(i) = CByte(&H36 Xor If(i < Hash.Length, Hash(i), 0))
            Pad2(i) = CByte(&H5C Xor If(i < Hash.Length, Hash(i), 0))
        Next
        ' Hashing the two 64-byte pads gives 20 + 20 = 40 bytes; Take(24) keeps all of the first
        ' hash plus 4 bytes of the second, which is the 192-bit Triple DES key.
        Dim Key() As Byte = sha1.ComputeHash(Pad1).Concat(sha1.ComputeHash(Pad2)).Take(24).ToArray
        For i As Integer = 0 To Key.Length - 1
            Dim Bits As Integer = 0
            ' Only bits 1 to 7 are counted; bit 0 is then set so that the byte's total count of
            ' set bits is odd.
            For b As Integer = 1 To 7
                Bits += (Key(i) >> b) And 1
            Next
            ' For example, 0x00 has no set bits in positions 1 to 7, so bit 0 becomes 1 and gives
            ' 0x01; 0x03 has one, so bit 0 is cleared and gives 0x02.
            Key(i) = CByte((Key(i) And &HFE) Or If(Bits Mod 2 = 0, 1, 0))
        Next
        Return Key
    End Function

    Private Function GetHashedPassword(ByVal UserName As String) As String
        'In general, the hash value shouldn't be stored in source code,
        'but rather should be kept in a secure location.
        If Trim(UserName).ToLower = "testuser" Then
            Return "ZFFzgfsGjgtmExzWBRmZI5S4w6o="
        Else
            Return ""
        End If
    End Function

    Private Function GetSalt(ByVal UserName As String) As String
        'Something unique to each user, such as username.
        If Trim(UserName).ToLower = "testuser" Then
            Return "Should be a different random value for each user"
        Else
            Return ""
        End If
    End Function

    ReadOnly Property AuthenticationType() As String _
    Implements System.Security.Principal.IIdentity.AuthenticationType
        Get
            ' A fixed label, the same for successful and failed logins.
            Return "Custom Authentication"
        End Get
    End Property

    ReadOnly Property IsAuthenticated() As Boolean _
    Implements System.Security.Principal.IIdentity.IsAuthenticated
        Get
            Return authenticatedValue
        End Get
    End Property

    ReadOnly Property Name() As String _
    Implements System.Security.Principal.IIdentity.Name
        Get
            Return NameValue
        End Get
    End Property

    ReadOnly Property UserName() As String
        Get
            ' Taken from the row's UserName column, and an empty string after a failed login,
            ' while Name stays Nothing.
            Return UserValue
        End Get
    End Property

    ReadOnly Property Family() As String
        Get
            Return FamilyValue
        End Get
    End Property

    ReadOnly Property DisplayName() As String
        Get
            ' After a failed login both parts are Nothing, so the result is a single space.
            Return NameValue & " " & FamilyValue
        End Get
    End Property

    ReadOnly Property Access() As Security.AccessType
        Get
            Return UserAccess
        End Get
    End Property

    ReadOnly Property Role() As Microsoft.VisualBasic.ApplicationServices.BuiltInRole
        Get
            Return roleValue
        End Get
    End Property

    Public ReadOnly Property UserID() As Long
        Get
            ' Reads UserRow directly, so it needs a row to have been found; it also returns the
            ' row's ID when only the password was wrong.
            Return UserRow.ID
        End Get
    End Property

    Sub Reset()
        ' Only the flag is cleared; names, role, access settings and UserRow keep their values.
        authenticatedValue = False
    End Sub

End Class
