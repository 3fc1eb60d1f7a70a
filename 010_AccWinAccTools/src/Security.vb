Imports System.Data.SqlClient

''' <summary>
''' Users of the program (table SecUser) and the access flags that AccIIdentity gives each of
''' them. Every access field is a set of bits; All turns on every bit.
''' </summary>
Public Class Security

    ''' <summary>
    ''' Single rights tested against a user's access field, e.g. Access.POS And AccessLev.Edit.
    ''' </summary>
    <Flags()> Public Enum AccessLev As Long
        View = 1
        AddNew = 2
        Edit = 4
        Delete = 8
        Print = 16
        AddPerson = 32
    End Enum

    <Flags()> Public Enum AccountAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum DocumentAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum MenuSystemAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum ReportAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum SellAndBuyAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum WarehouseAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum ChequeAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum FactorAccessType As Long
        All = -1
    End Enum
    <Flags()> Public Enum PayrollAccessType As Long
        All = -1
    End Enum

    ''' <summary>
    ''' The rights of one user, filled from his SecUser row.
    ''' </summary>
    Public Structure AccessType
        Dim Account As AccountAccessType
        Dim AccountNotViewFilter As String
        Dim AccountNotViewValueFilter As String
        Dim Document As DocumentAccessType
        Dim MenuSystem As MenuSystemAccessType
        Dim Reports As ReportAccessType
        Dim SellAndBuy As SellAndBuyAccessType
        Dim Warehouse As WarehouseAccessType
        Dim AccessDocumentsEditByDay As Integer
        Dim DocsCannotView As String
        Dim Cheque As ChequeAccessType
        Dim Factor As FactorAccessType
        Dim Kharid As FactorAccessType
        Dim Payroll As PayrollAccessType
        Dim POS As Long
        Dim Warehouses As String
    End Structure

    ''' <summary>
    ''' The transaction the last read ran in; Nothing when it ran without one.
    ''' </summary>
    Public Transaction As SqlTransaction

    ''' <summary>
    ''' Reads the user with this user name from SecUser; Nothing when there is none.
    ''' </summary>
    Public Function FindByUserName(ByVal UserName As String) As AccWinData.dsUser.SecUserRow
        Dim dt As New AccWinData.dsUser.SecUserDataTable
        Using cmd As New SqlCommand("SELECT * FROM SecUser WHERE UserName=@UserName", PublicValues.GetConnection())
            cmd.Parameters.AddWithValue("@UserName", UserName)
            cmd.Connection.Open()
            dt.Load(cmd.ExecuteReader(CommandBehavior.CloseConnection))
        End Using
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt(0)
    End Function

    ''' <summary>
    ''' The name and family of the user with this ID, from the users loaded in SharedData.dsoUsers;
    ''' an empty string when he is not there.
    ''' </summary>
    Public Shared Function GetUserName(ByVal UserID As Long) As String
        Dim r As AccWinData.dsUser.SecUserRow = SharedData.dsoUsers.SecUser.FindByID(UserID)
        If r Is Nothing Then Return ""
        Return r.Name & " " & r.Family
    End Function
End Class
