' Tests of the Common helpers in AccTools: splitting and joining account codes, SQL ID lists,
' renumbering show orders, reading a cheque's number and date from item text, small text helpers,
' and importing accounts files. Tests that parse cheque text first set a fresh
' SharedData.AppConfig. The two import tests reach shared state: one closes notice forms with a
' timer, and the other wires SharedData's connection and adapters to a company database before
' calling ImportAccounts.
Imports Xunit
Imports AccWin.AccTools

Public Class CommonTests
    <Fact>
    Public Sub CodeHelpersSplitAndJoinAccountCodes()
        ' Codes shown with the bidi separator are joined back with a plain hyphen.
        Assert.Equal("101-02-005", Common.MakeCodeJoinable(" 101" & Common.CodeSeparator & "02" & Common.CodeSeparator & "005 "))
        ' Segments are counted from 0, so index 1 gives "02". An index past the last segment gives
        ' an empty string.
        Assert.Equal("02", Common.CodeSplit("101-02-005", 1))
        Assert.Equal("", Common.CodeSplit("101-02-005", 3))
        Assert.Equal("10102", Common.GetStrCodePart("101-02-005", 4))
        Assert.Equal("10102005", Common.GetStrCodePart("101-02-005", 7))
        Assert.Equal(5, Common.GetCodePart("101-02-005", 2))
        ' GetCodePart returns the chosen segment as a number ("005" gives 5). A segment that is
        ' not digits gives 0.
        Assert.Equal(0, Common.GetCodePart("101-AB", 1))
    End Sub

    <Fact>
    Public Sub IDListsAreSqlInListsWithoutRepeats()
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Long))
        For Each id As Object In New Object() {5L, 5L, 7L, 0L, DBNull.Value}
            dt.Rows.Add(id)
        Next
        ' The duplicate 5 appears once, and neither 0 nor DBNull appears as an ID. The list opens
        ' and closes with -1.
        Assert.Equal("(-1,5,7,-1)", Common.GetIDList(dt))
        Assert.Equal("(-1,7)", Common.GetIDListByFilter(dt, "ID > 5"))
        dt.AcceptChanges()
        dt.Rows(2)("ID") = 9L
        ' After AcceptChanges only row 2 has changed (7 to 9). With True, only that row's ID is
        ' listed.
        Assert.Equal("(-1,9,-1)", Common.GetIDList(dt, "ID", True))
    End Sub

    <Fact>
    Public Sub ShowOrdersAreRenumberedPerHeader()
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Long))
        dt.Columns.Add("HeaderID", GetType(Long))
        dt.Columns.Add("ShowOrder", GetType(Integer))
        dt.Rows.Add(1L, 10L, 5)
        dt.Rows.Add(2L, 10L, 9)
        dt.Rows.Add(3L, 20L, 4)
        dt.Rows.Add(0L, 20L, 7)
        ' Header 10's orders 5 and 9 become 1 and 2. Header 20's row 3 becomes 1, while the row
        ' with ID 0 keeps its 7.
        Common.CompbineShowOrders(dt, False)
        Assert.Equal({1, 2, 1, 7}, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ShowOrder"))).ToArray)
    End Sub

    <Fact>
    Public Sub ChequeNumberAndDateAreReadFromTheItemText()
        SharedData.AppConfig = New AccConfigurationValues
        SharedData.AppConfig.Company.TarikhShamsi = True
        Dim No As Long, ChequeDate As DorraTia.PersianDate = Nothing
        ' The number is read before the slash, and the date after it as year/month/day.
        Assert.True(Common.FindChequeInfoFromItemDescription("چک شماره 123456 / 1402/05/17 بانک", No, ChequeDate))
        Assert.Equal(123456L, No)
        Assert.Equal(1402, ChequeDate.Year)
        Assert.Equal(5, ChequeDate.Month)
        Assert.Equal(17, ChequeDate.Day)
        ' Day first is turned round.
        Assert.True(Common.FindChequeInfoFromItemDescription("چک 77 / 17-05-1402", No, ChequeDate))
        Assert.Equal(1402, ChequeDate.Year)
        Assert.Equal(17, ChequeDate.Day)
        ' Text without a number and a slash before the date gives False.
        Assert.False(Common.FindChequeInfoFromItemDescription("واریز نقدی 1402/05/17", No, ChequeDate))
        ' A non-digit number together with a date missing its day is refused.
        Assert.False(Common.FindChequeInfoFromItemDescription("چک x / 1402/05", No, ChequeDate))
    End Sub

    <Fact>
    Public Sub TextHelpers()
        ' The parts around "/" come back in reverse order.
        Assert.Equal("17/05/1402", Common.StrRevBySeparator("1402/05/17"))
        ' Only the parenthesised part is removed, so the space before it stays.
        Assert.Equal("Cash ", Common.DeleteLastParentheses("Cash (old)"))
        Assert.Equal("Cash", Common.DeleteLastParentheses("Cash"))
        ' Only the decimals actually used are counted, up to 4: 1.25 has 2 and 3 has none.
        Assert.Equal(2, Common.ActualPrecision(1.25D, 4))
        Assert.Equal(0, Common.ActualPrecision(3D, 4))
    End Sub

    <Fact>
    Public Sub ChequeInfoIsNotFoundInAShortTextAfterTheSeparator()
        SharedData.AppConfig = New AccConfigurationValues
        Dim No As Long, ChequeDate As DorraTia.PersianDate = Nothing
        Assert.False(Common.FindChequeInfoFromItemDescription("چک 5 / 1/2", No, ChequeDate))
        Assert.False(Common.FindChequeInfoFromItemDescription("چک 5 / 1/2/x", No, ChequeDate))
    End Sub

    ''' <summary>
    ''' A section of an accounts file with fewer rows than its header names is refused, with a
    ''' notice, so the import stops before the existing accounts are deleted.
    ''' </summary>
    <Fact>
    Public Sub AnImportSectionShorterThanItsHeaderIsRefused()
        Dim Notices As Integer
        ' The modal notice runs its own message loop, so this UI-thread timer still ticks while
        ' ImportTable waits. Each tick closes every open DalsaTor notice and counts it.
        Dim Closer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Closer.Tick, Sub()
                                    For Each F In Windows.Forms.Application.OpenForms.OfType(Of DorraTia.DalsaTor).ToList
                                        Notices += 1
                                        F.Close()
                                    Next
                                End Sub
        Closer.Start()
        Try
            Dim Committees As New DataTable("AccCommittee")
            Committees.Columns.Add("ID", GetType(Long))
            Committees.Columns.Add("Title", GetType(String))
            ' The header promises 3 rows but the file holds only 1.
            Dim InFile As IO.TextReader = New IO.StringReader("AccCommittee,3" & vbCrLf & "ID,Title" & vbCrLf & "1,Board" & vbCrLf)
            Assert.False(Common.ImportTable(False, InFile, Committees))
            ' The single row read stays in the table even though the import returns False.
            Assert.Equal(1, Committees.Rows.Count)
        Finally
            ' The timer is disposed here so it cannot go on closing forms in later tests.
            Closer.Dispose()
        End Try
        Assert.Equal(1, Notices)
    End Sub

    ''' <summary>
    ''' Importing person info only leaves the existing accounts in place.
    ''' </summary>
    <Fact>
    Public Sub ImportingPersonInfoOnlyKeepsTheAccounts()
        Using Db As New CompanyDatabase, Cmd As New SqlClient.SqlCommand("INSERT INTO AccTotal (Code, Title) VALUES ('1', 'Cash')", SharedData.MainConnection)
            SharedData.MainConnection.Open()
            Cmd.ExecuteNonQuery()
            SharedData.MainConnection.Close()
            SharedData.dsoAccounts.Clear()
            SharedData.daTotal = New SqlClient.SqlDataAdapter("SELECT * FROM AccTotal", SharedData.MainConnection)
            SharedData.daPersonInfo = New SqlClient.SqlDataAdapter("SELECT * FROM AccPersonInfo", SharedData.MainConnection)
            ' The builders give both adapters the insert, update and delete commands that the
            ' import's saves use.
            Dim Builders = {New SqlClient.SqlCommandBuilder(SharedData.daTotal), New SqlClient.SqlCommandBuilder(SharedData.daPersonInfo)}
            SharedData.daTotal.Fill(SharedData.dsoAccounts.AccTotal)
            Dim FileName = IO.Path.GetTempFileName
            ' Every section is written with a row count of 0 and no rows, in Unicode.
            IO.File.WriteAllText(FileName, String.Concat({"AccCommittee", "AccTotal", "AccControl", "AccDetail", "AccTotalControl", "AccControlDetail", "AccDetailDetail", "AccPersonInfo", "AccWarehouseInfo"}.Select(Function(T) T & ",0" & vbCrLf & vbCrLf)), System.Text.Encoding.Unicode)
            Assert.True(Common.ImportAccounts(FileName, False, False, False, False, True, False))
            Dim Kept As New DataTable
            SharedData.daTotal.Fill(Kept)
            ' The account inserted above is still there after the import.
            Assert.Equal(1, Kept.Rows.Count)
        End Using
    End Sub
End Class
