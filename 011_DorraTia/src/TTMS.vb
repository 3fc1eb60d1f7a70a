Imports System.Data.OleDb

Public Class TTMS
    ''' <summary>
    ''' Bundled source database, read only by StandardOstanShahr when it rewrites names into the
    ''' working copy.
    ''' </summary>
    Private Shared TTMSFile As String = Application.StartupPath & "\TTMS_96.mdb"
    ''' <summary>
    ''' Working copy that every lookup reads; Exists creates it from the bundled file on first use.
    ''' </summary>
    Private Shared TTMSFiles As String = Application.StartupPath & "\TTMSS.mdb"
    Private Shared ConnStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TTMSFile & ";Persist Security Info=False;"
    ''' <summary>
    ''' GetForoushNum swaps this path out of the string, so the path must appear in it verbatim.
    ''' </summary>
    Private Shared ConnStrs As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TTMSFiles & ";Persist Security Info=False;"
    Private Shared MDBFileNotFound As String = "فایل TTMS_96.mdb یافت نشد."
    ''' <summary>
    ''' Copies the bundled database only when the working copy is absent, then normalizes its place
    ''' names. If normalization fails, this call returns False, but the copy stays, so later calls
    ''' return True without retrying it. The copy must come before StandardOstanShahr, whose own
    ''' Exists call would otherwise recurse.
    ''' </summary>
    Public Shared Function Exists() As Boolean
        Dim sbExit = IO.File.Exists(TTMSFiles)
        If sbExit = False Then
            If IO.File.Exists(TTMSFile) Then
                IO.File.Copy(TTMSFile, TTMSFiles)
                sbExit = StandardOstanShahr()
            End If
        End If
        Return sbExit
    End Function
    ''' <summary>
    ''' Fills the list with titles whose first column is above zero and appends the placeholder
    ''' last. On a missing file or an error, the list holds only that message and False is returned.
    ''' </summary>
    Public Shared Function GetKalaType(ByRef cbObjects As ComboBox.ObjectCollection) As Boolean
        Try
            cbObjects.Clear()
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                objCmd.CommandText = "Select * from KalaType"
                Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                Do While objReader.Read
                    If objReader.GetInt32(0) > 0 Then cbObjects.Add(objReader.GetString(1))
                Loop
                cbObjects.Add("انتخاب کنید")
                objConn.Close()
                Return True
            Else
                cbObjects.Add(MDBFileNotFound)
                Return False
            End If
        Catch ex As Exception
            cbObjects.Add(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns "" for no match or a missing file, but the exception text on error, so callers get a
    ''' string either way.
    ''' </summary>
    Public Shared Function GetKalaType(ByVal ID As Integer) As String
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    objCmd.CommandText = "Select Title from KalaType WHERE ID=" & ID
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    If objReader.Read Then
                        Return objReader.GetString(0)
                    Else
                        Return ""
                    End If
                Finally
                    objConn.Close()
                End Try
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Zero-based position of ID among all rows in ascending ID order, with -1 for absent, missing
    ''' file or error. For example, with IDs 1, 3 and 7, ID 7 gives 2.
    ''' </summary>
    Public Shared Function GetKalaTypeIndex(ByVal ID As Integer) As Integer
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    objCmd.CommandText = "Select ID from KalaType ORDER BY ID"
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    Dim Index = 0
                    Do While objReader.Read
                        If objReader.GetInt32(0) = ID Then
                            Return Index
                        End If
                        Index = Index + 1
                    Loop
                    Return -1
                Finally
                    objConn.Close()
                End Try
            Else
                Return -1
            End If
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 for no match, a missing file or an error.
    ''' </summary>
    Public Shared Function GetKalaTypeID(ByVal Title As String) As Long
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    objCmd.CommandText = "Select ID from KalaType WHERE Title=?"
                    ' Nothing is sent as an empty string.
                    objCmd.Parameters.AddWithValue("@Title", If(Title, ""))
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    If objReader.Read Then
                        Return objReader.GetInt32(0)
                    Else
                        Return 0
                    End If
                Finally
                    objConn.Close()
                End Try
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Shared Function GetOstan(ByRef cbObjects As ComboBox.ObjectCollection) As Boolean
        Try
            cbObjects.Clear()
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                ' Grouping turns the many city rows per province into one entry per code and name
                ' pair.
                objCmd.CommandText = "Select [Zone].[OstanCode], [Zone].[Ostan] from [Zone] group by [Zone].[OstanCode], [Zone].[Ostan] Order By [Zone].[Ostan]"
                Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                Do While objReader.Read
                    If objReader.GetInt32(0) > 0 Then cbObjects.Add(objReader.GetString(1))
                Loop
                objConn.Close()
                cbObjects.Add("انتخاب کنید")
                Return True
            Else
                cbObjects.Add(MDBFileNotFound)
                Return False
            End If
        Catch ex As Exception
            cbObjects.Add(ex.Message)
            Return False
        End Try
    End Function
    Public Shared Function GetShahr(ByVal Ostan As String, ByRef cbObjects As ComboBox.ObjectCollection) As Boolean
        Try
            cbObjects.Clear()
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                ' Leaves out the row whose ShahrCode equals OstanCode × 100000. For example,
                ' OstanCode 12 excludes code 1200000.
                objCmd.CommandText = "Select [Zone].[ShahrCode], [Zone].[Shahr] from [Zone] where [Zone].[Ostan] = ? and ([Zone].[ShahrCode])<>([Zone].[OstanCode]*100000) Order By [Zone].[Shahr]"
                objCmd.Parameters.AddWithValue("@Ostan", If(Ostan, ""))
                Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                Do While objReader.Read
                    ' ShahrCode is read with GetDecimal and OstanCode with GetInt32 elsewhere, so
                    ' these getters depend on the column types staying as they are.
                    If objReader.GetDecimal(0) > 0 Then cbObjects.Add(objReader.GetString(1))
                Loop
                objConn.Close()
                cbObjects.Add("انتخاب کنید")
                Return True
            Else
                cbObjects.Add(MDBFileNotFound)
                Return False
            End If
        Catch ex As Exception
            cbObjects.Add(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Text that does not parse as a Long returns "" without opening the database. Only a parsed
    ''' number reaches the SQL text.
    ''' </summary>
    Public Shared Function GetOstan(ByVal CityCode As String) As String
        Dim key As Long = 0
        If Long.TryParse(CityCode, key) Then
            Return GetOstan(key)
        Else
            Return ""
        End If
    End Function
    Public Shared Function GetOstan(ByVal CityCode As Long) As String
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    objCmd.CommandText = "Select [Zone].[ShahrCode], [Zone].[Shahr], [Zone].[Ostan] from [Zone] where [Zone].[ShahrCode] = " & CityCode
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    If objReader.Read Then
                        Return objReader.GetString(2)
                    Else
                        Return ""
                    End If
                Finally
                    objConn.Close()
                End Try
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Public Shared Function GetShahr(ByVal CityCode As String) As String
        Dim key As Long = 0
        If Long.TryParse(CityCode, key) Then
            Return GetShahr(key)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns "city\province". If either name is Null, Jet's + yields Null, GetString throws, and
    ''' the exception text is returned.
    ''' </summary>
    Public Shared Function GetShahrOstan(ByVal CityCode As Long) As String
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    objCmd.CommandText = "Select [Zone].[ShahrCode], [Zone].[Shahr]+'\'+[Zone].[Ostan] from [Zone] where [Zone].[ShahrCode] = " & CityCode
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    If objReader.Read Then
                        Return objReader.GetString(1)
                    Else
                        Return ""
                    End If
                Finally
                    objConn.Close()
                End Try
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Public Shared Function GetShahr(ByVal CityCode As Long) As String
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    objCmd.CommandText = "Select [Zone].[ShahrCode], [Zone].[Shahr], [Zone].[Ostan] from [Zone] where [Zone].[ShahrCode] = " & CityCode
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    If objReader.Read Then
                        Return objReader.GetString(1)
                    Else
                        Return ""
                    End If
                Finally
                    objConn.Close()
                End Try
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Public Shared Function GetShahrCode(ByVal CityName As String, ByVal OstanName As String) As Long
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                Try
                    ' Aliases are matched before StandardText runs, so they must be written in the
                    ' raw form callers pass, not the normalized one.
                    If CityName = "كرج" Then CityName = "مركزي كرج"
                    If CityName = "كرج(مركزي)" Then CityName = "مركزي كرج"
                    ' Nothing for CityName makes Contains throw, which ends in a return of 0.
                    If CityName.Contains("منطقه") AndAlso OstanName = "تهران" Then CityName = "تهران"
                    ' Same normalization StandardOstanShahr stores, so the compared names match.
                    ' Two passes collapse runs of up to four spaces. For example, 4 spaces become
                    ' 2 and then 1, while 5 become 3 and then 2.
                    CityName = Language.StandardText(CityName, False).Replace("  ", " ").Replace("  ", " ")
                    OstanName = Language.StandardText(OstanName, False).Replace("  ", " ").Replace("  ", " ")
                    Dim CityName2 = Language.RemoveSpace(CityName)
                    Dim OstanName2 = Language.RemoveSpace(OstanName)
                    ' OLE DB binds ? by position, not name, so the four AddWithValue calls must
                    ' stay in this order. A name may match in either its normalized or its
                    ' space-stripped form, and the first matching row wins.
                    objCmd.CommandText = "Select [Zone].[ShahrCode] from [Zone] where ([Zone].[Shahr] = ? OR [Zone].[Shahr] = ?) AND ([Zone].[Ostan] = ? OR [Zone].[Ostan] = ?)"
                    objCmd.Parameters.AddWithValue("@Shahr", If(CityName, ""))
                    objCmd.Parameters.AddWithValue("@Shahr2", If(CityName2, ""))
                    objCmd.Parameters.AddWithValue("@Ostan", If(OstanName, ""))
                    objCmd.Parameters.AddWithValue("@Ostan2", If(OstanName2, ""))
                    Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                    If objReader.Read Then
                        Return objReader.GetDecimal(0)
                    Else
                        Return 0
                    End If
                Finally
                    objConn.Close()
                End Try
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Inverse of GetOrderTypeID. The index is code − 5 for codes 5 to 8, and any other code gives
    ''' -1. Keep both methods in step.
    ''' </summary>
    Public Shared Function GetType1CodeIndex(ByVal Type1Code As Integer) As Integer
        Select Case Type1Code
            Case 5 'مودی مشمول ثبت نام در نظام مالیاتی
                Return 0
            Case 6 'مشمولین حقیقی ماده 81 ق.م.م
                Return 1
            Case 7 'اشخاصی که ملزم به ثبت نام در نظام مالیاتی نیستند
                Return 2
            Case 8 'مصرف کننده نهایی
                Return 3
            Case Else
                Return -1
        End Select
    End Function
    ''' <summary>
    ''' Titles must match exactly. Any other text, including Nothing, gives 0.
    ''' </summary>
    Public Shared Function GetOrderTypeID(ByVal Title As String) As Integer
        Select Case Title
            Case "مودی مشمول ثبت نام در نظام مالیاتی"
                Return 5
            Case "مشمولین حقیقی ماده 81 ق.م.م"
                Return 6
            Case "اشخاصی که ملزم به ثبت نام در نظام مالیاتی نیستند"
                Return 7
            Case "مصرف کننده نهایی"
                Return 8
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Opens any given file by replacing the working-copy path in the connection string, and does
    ''' not call Exists. Any failure returns 0, the same as an empty table. Count(Code) skips rows
    ''' whose Code is Null.
    ''' </summary>
    Public Shared Function GetForoushNum(ByVal FileName As String) As Integer
        Try
            Dim objConn As New OleDbConnection(ConnStrs.Replace(TTMSFiles, FileName))
            Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
            objConn.Open()
            Try
                objCmd.CommandText = "Select Count(Code) from Foroush"
                Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                If objReader.Read Then
                    Return objReader.GetInt32(0)
                Else
                    Return 0
                End If
            Finally
                objConn.Close()
            End Try
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function GetOstanShahrList(ByRef cbObjects As ComboBox.ObjectCollection) As Boolean
        Try
            cbObjects.Clear()
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStrs)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                objConn.Open()
                ' Same city exclusion as GetShahr. Entries take the form "city\province".
                objCmd.CommandText = "Select [Zone].[ShahrCode], [Zone].[Shahr]+'\'+[Zone].[Ostan] from [Zone] where ([Zone].[ShahrCode])<>([Zone].[OstanCode]*100000) Order By [Zone].[Shahr]"
                Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                Do While objReader.Read
                    If objReader.GetDecimal(0) > 0 Then cbObjects.Add(objReader.GetString(1))
                Loop
                objConn.Close()
                cbObjects.Add("انتخاب کنید")
                Return True
            Else
                cbObjects.Add(MDBFileNotFound)
                Return False
            End If
        Catch ex As Exception
            cbObjects.Add(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads names from the bundled file and writes normalized ones into the working copy, so the
    ''' bundled file is never changed. Called directly while the copy is missing, Exists copies the
    ''' file and runs this method once inside, so the update pass runs twice.
    ''' </summary>
    Public Shared Function StandardOstanShahr() As Boolean
        Try
            If Exists() Then
                Dim objConn As New OleDbConnection(ConnStr)
                Dim objCmd As OleDbCommand = New OleDbCommand("", objConn)
                Dim objConns As New OleDbConnection(ConnStrs)
                Dim objCmds As OleDbCommand = New OleDbCommand("", objConns)
                objConn.Open()
                objConns.Open()
                objCmd.CommandText = "Select [Zone].[ShahrCode], [Zone].[OstanCode], [Zone].[Shahr], [Zone].[Ostan] from [Zone]"
                Dim objReader As OleDbDataReader = objCmd.ExecuteReader
                ' There is no transaction, so an error midway leaves earlier rows already
                ' rewritten and returns False.
                Do While objReader.Read
                    objCmds.CommandText = "update [Zone] set [Zone].[Shahr]=?, [Zone].[Ostan]=? where [Zone].[ShahrCode]=" & objReader.GetDecimal(0) & " AND [Zone].[OstanCode]=" & objReader.GetInt32(1)
                    ' The command is reused per row. Without Clear, each row would add two more
                    ' positional parameters.
                    objCmds.Parameters.Clear()
                    objCmds.Parameters.AddWithValue("@Shahr", Language.StandardText(objReader.GetString(2), False).Replace("  ", " ").Replace("  ", " "))
                    objCmds.Parameters.AddWithValue("@Ostan", Language.StandardText(objReader.GetString(3), False).Replace("  ", " ").Replace("  ", " "))
                    objCmds.ExecuteNonQuery()
                Loop
                objConn.Close()
                objConns.Close()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
