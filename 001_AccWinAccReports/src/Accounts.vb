Imports System.Data.SqlClient

Namespace Global.AccountingClasses
    ''' <summary>
    ''' The chart of accounts of another company database, for the reports that combine several.
    ''' </summary>
    Public Class Accounts
        ''' <summary>
        ''' Fills ds.AccList from the database of Conn as SharedData builds its rows: every total,
        ''' each control under its totals (AccTotalControl), each detail under its controls
        ''' (AccControlDetail) and each second detail under its details (AccDetailDetail), the code
        ''' being the codes of the levels joined by Common.CodeSeparator. The list is emptied first
        ''' unless KeepRows; OnlyLeaves keeps only accounts with no level under them.
        ''' </summary>
        Public Shared Sub LoadAccList(ByVal ds As AccWinData.dsAccounts, ByVal Conn As SqlConnection, ByVal KeepRows As Boolean, ByVal OnlyLeaves As Boolean)
            Const Levels As String =
                "SELECT T.ID AS TotalID, 0 AS ControlID, 0 AS DetailID1, 0 AS DetailID2, RTRIM(LTRIM(T.Code)) AS Code, T.Title, T.TitleNoSpace, T.CreditType, -1 AS Type " &
                "FROM AccTotal T WITH(NOLOCK) " &
                "UNION ALL SELECT T.ID, C.ID, 0, 0, RTRIM(LTRIM(T.Code)) + @Sep + RTRIM(LTRIM(C.Code)), C.Title, C.TitleNoSpace, C.CreditType, -1 " &
                "FROM AccTotalControl TC WITH(NOLOCK) JOIN AccTotal T WITH(NOLOCK) ON T.ID = TC.TotalID JOIN AccControl C WITH(NOLOCK) ON C.ID = TC.ControlID " &
                "UNION ALL SELECT T.ID, C.ID, D.ID, 0, RTRIM(LTRIM(T.Code)) + @Sep + RTRIM(LTRIM(C.Code)) + @Sep + RTRIM(LTRIM(D.Code)), D.Title, D.TitleNoSpace, D.CreditType, -1 " &
                "FROM AccTotalControl TC WITH(NOLOCK) JOIN AccTotal T WITH(NOLOCK) ON T.ID = TC.TotalID JOIN AccControl C WITH(NOLOCK) ON C.ID = TC.ControlID " &
                "JOIN AccControlDetail CD WITH(NOLOCK) ON CD.ControlID = C.ID JOIN AccDetail D WITH(NOLOCK) ON D.ID = CD.DetailID " &
                "UNION ALL SELECT T.ID, C.ID, D.ID, D2.ID, RTRIM(LTRIM(T.Code)) + @Sep + RTRIM(LTRIM(C.Code)) + @Sep + RTRIM(LTRIM(D.Code)) + @Sep + RTRIM(LTRIM(D2.Code)), D2.Title, D2.TitleNoSpace, D2.CreditType, -1 " &
                "FROM AccTotalControl TC WITH(NOLOCK) JOIN AccTotal T WITH(NOLOCK) ON T.ID = TC.TotalID JOIN AccControl C WITH(NOLOCK) ON C.ID = TC.ControlID " &
                "JOIN AccControlDetail CD WITH(NOLOCK) ON CD.ControlID = C.ID JOIN AccDetail D WITH(NOLOCK) ON D.ID = CD.DetailID " &
                "JOIN AccDetailDetail DD WITH(NOLOCK) ON DD.DetailID1 = D.ID JOIN AccDetail D2 WITH(NOLOCK) ON D2.ID = DD.DetailID2"
            If Not KeepRows Then ds.AccList.Clear()
            ds.EnforceConstraints = False
            Using da As New SqlDataAdapter("SELECT * FROM (" & Levels & ") L ORDER BY Code", Conn)
                da.SelectCommand.Parameters.AddWithValue("@Sep", AccWin.AccTools.Common.CodeSeparator)
                da.SelectCommand.CommandTimeout = Conn.ConnectionTimeout
                da.Fill(ds.AccList)
            End Using
            If OnlyLeaves Then
                For Each r As AccWinData.dsAccounts.AccListRow In ds.AccList.Select()
                    If ds.AccList.Select("Code LIKE '" & r.Code.Replace("'", "''") & AccWin.AccTools.Common.CodeSeparator & "%'").Length > 0 Then r.Delete()
                Next
                ds.AccList.AcceptChanges()
            End If
        End Sub
    End Class
End Namespace
