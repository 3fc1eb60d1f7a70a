Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' The cheque menu's screens on a company database made on the stand-in, opened as the main
''' program's menu opens them, over three received cheques (AccChequeIn: 101 uncashed 500,
''' 102 cashed 300, 103 returned 200) and two paid ones (AccChequeOutItemInfo of one
''' AccChequeOut: 201 uncashed 700, 202 cashed 400), each written in voucher 1.
''' </summary>
Public Class ChequeTests
    Inherits ReportCompany

    Public Sub New()
        MyBase.New("DECLARE @H bigint, @I bigint, @O bigint;" &
            "INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (1, '2024-03-21', 1); SET @H = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocItem (HeaderID, Debit, Credit, Description, ShowOrder) VALUES (@H, 1000, 0, N'چك دريافتي', 1); SET @I = SCOPE_IDENTITY();" &
            "INSERT INTO AccChequeIn (DocItemID, ChequeNo, ChequeDate, ChequeValue, Status, Description, UpdateDate) VALUES " &
            "(@I, 101, '2024-04-01', 500, 0, N'الف', '2024-03-21'), (@I, 102, '2024-04-10', 300, 1, N'ب', '2024-03-21'), (@I, 103, '2024-05-01', 200, 3, N'ج', '2024-03-21');" &
            "INSERT INTO AccDocItem (HeaderID, Debit, Credit, Description, ShowOrder) VALUES (@H, 0, 1100, N'چك پرداختي', 2); SET @I = SCOPE_IDENTITY();" &
            "INSERT INTO AccChequeOut (DocItemID, Description, UpdateDate) VALUES (@I, N'پرداخت', '2024-03-21'); SET @O = SCOPE_IDENTITY();" &
            "INSERT INTO AccChequeOutItemInfo (ChequeOutID, ChequeNo, ChequeDate, ChequeValue, Status, UpdateDate) VALUES " &
            "(@O, 201, '2024-04-05', 700, 0, '2024-03-21'), (@O, 202, '2024-04-20', 400, 1, '2024-03-21');")
    End Sub

    ''' <summary>Opens the cheque panel as the menu does, presses its show button and returns the list.</summary>
    Private Shared Function ShowCheques(ByVal ChequeIn As Boolean) As ChequeShow
        Dim Panel As New ChequePanel
        Panel.Show(ChequeIn, Not ChequeIn, False, False, False, False)
        Panel.btnShow.PerformClick()
        Return Application.OpenForms.OfType(Of ChequeShow).Single
    End Function

    ''' <summary>The cheques the list shows, in its order: number, value, status (its وضعیت column).</summary>
    Private Shared Function Lines(ByVal Show As Form) As String()
        Return Part(Of DataGridView)(Show, "grdMain").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).
            Select(Function(v) String.Format("{0} {1:0} {2}", v("ChequeNo"), v("ChequeValue"), v("TypeText"))).ToArray
    End Function

    ''' <summary>The cashed, uncashed and whole sums with the last cheque current (they run up to the current one).</summary>
    Private Shared Function Sums(ByVal Show As Form) As Decimal()
        Dim Grid = Part(Of DataGridView)(Show, "grdMain")
        Grid.CurrentCell = Grid.Rows(Grid.Rows.Count - 1).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Return {"lblValueSumCashed", "lblValueSumUnCashed", "lblValueSum"}.Select(Function(n) Part(Of DorraTia.AccRialLabel)(Show, n).Value).ToArray
    End Function

    ''' <summary>
    ''' Received cheques (چک های دریافتی): the list shows the three received cheques and none of
    ''' the paid ones, by date, with the cashed, uncashed and whole sums.
    ''' </summary>
    <Fact>
    Public Sub ReceivedChequesAreListed()
        Dim Show = ShowCheques(True)
        Assert.Equal({"101 500 0", "102 300 1", "103 200 3"}, Lines(Show))
        Assert.Equal({300D, 500D, 1000D}, Sums(Show))
    End Sub

    ''' <summary>
    ''' Paid cheques (چک های پرداختی): the list shows the two paid cheques and none of the
    ''' received ones, with the cashed, uncashed and whole sums.
    ''' </summary>
    <Fact>
    Public Sub PaidChequesAreListed()
        Dim Show = ShowCheques(False)
        Assert.Equal({"201 700 0", "202 400 1"}, Lines(Show))
        Assert.Equal({400D, 700D, 1100D}, Sums(Show))
    End Sub

    ''' <summary>
    ''' The panel's state choices list only the received cheques of that state (cashed is status
    ''' 1, uncashed 0 or 4, returned 3), and its date range keeps the cheques dated in it, its
    ''' last day included.
    ''' </summary>
    <Fact>
    Public Sub ReceivedChequesFilteredByStateAndDate()
        Dim Panel As New ChequePanel
        Panel.Show(True, False, False, False, False, False)
        Dim List = Function(Choice As Telerik.WinControls.UI.RadRadioButton) As String()
                       Choice.IsChecked = True
                       Panel.btnShow.PerformClick()
                       Return Lines(Application.OpenForms.OfType(Of ChequeShow).Last)
                   End Function
        Assert.Equal({"102 300 1"}, List(Panel.rbShowCashed))
        Assert.Equal({"101 500 0"}, List(Panel.rbShowUnCashed))
        Assert.Equal({"103 200 3"}, List(Panel.rbShowReturned))
        Panel.rbShowAll.IsChecked = True
        Panel.txtDateFrom.DateValue = New DorraTia.PersianDate(#4/1/2024#)
        Panel.txtDateTo.DateValue = New DorraTia.PersianDate(#4/10/2024#)
        Assert.Equal({"101 500 0", "102 300 1"}, List(Panel.rbDateRange))
    End Sub

    ''' <summary>
    ''' Received and paid cheques chosen together, the panel's print (چاپ) titles its report with
    ''' both, as the panel's own title names them.
    ''' </summary>
    <Fact>
    Public Sub PrintTitleNamesBothDirections()
        Dim Panel As New ChequePanel
        Panel.Show(True, True, False, False, False, False)
        AnsweringPrintOptions(AddressOf Panel.btnPrint.PerformClick)
        Dim Found As New List(Of Control) From {Application.OpenForms.OfType(Of ChequePrint).Single}, i As Integer
        While i < Found.Count : Found.AddRange(Found(i).Controls.Cast(Of Control)) : i += 1 : End While
        Assert.Contains("Title: گزارش اسناد  اسناد دریافتنی/پرداختنی", Found.OfType(Of TextBox).SelectMany(Function(t) t.Lines))
    End Sub

    ''' <summary>
    ''' The list's weighted-mean button (راس گیری) opens the weighted mean of the received cheques:
    ''' its base date is the day on which their value-weighted days come to zero, within half a
    ''' day: 2024-04-10, where 500 x 9 + 300 x 0 - 200 x 21 = 300 over 1000 gives a mean of 0.3.
    ''' </summary>
    <Fact>
    Public Sub ChequeWeightedMeanFindsTheBaseDate()
        Part(Of Telerik.WinControls.UI.RadButton)(ShowCheques(True), "btnWeightedMean").PerformClick()
        Dim Mean = Application.OpenForms.OfType(Of ChequeWeightedMean).Single
        Assert.Equal(#4/10/2024#, Part(Of AccDate)(Mean, "txtBaseDate").DateValue.GeorgianValue.Date)
        Assert.Equal("1403/01/22", Part(Of AccDate)(Mean, "txtBaseDate").Text)
        Assert.Equal("0.3", Part(Of Label)(Mean, "lblResult").Text)
        Assert.Equal(1000D, Part(Of DorraTia.AccRialLabel)(Mean, "lblTotalSum").Value)
    End Sub

    ''' <summary>
    ''' The list's select button marks the current cheque: the selection sums show its value, and
    ''' the selected-only button narrows the list to it.
    ''' </summary>
    <Fact>
    Public Sub SelectedChequesAreSummed()
        Dim Show = ShowCheques(True)
        Dim Grid = Part(Of DataGridView)(Show, "grdMain")
        Grid.CurrentCell = Grid.Rows(1).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Part(Of Button)(Show, "btnSelect").PerformClick()
        Assert.Equal({300D, 300D, 0D}, {"lblSelValueSum", "lblSelValueSumCashed", "lblSelValueSumUnCashed"}.Select(Function(n) Part(Of DorraTia.AccRialLabel)(Show, n).Value))
        Part(Of Button)(Show, "btnShowSelected").PerformClick()
        Assert.Equal({"102 300 1"}, Lines(Show))
    End Sub

    ''' <summary>
    ''' The cheque search (جستجوی چک), opened as a dialog as the menu does: each search option
    ''' opens its own boxes, the clear button closes them again and ticks every cheque state again, and the
    ''' show button closes the dialog with OK.
    ''' </summary>
    <Fact>
    Public Sub ChequeSearchDialogTakesItsOptions()
        Dim Search As New ChequeSearch
        Dim Seen As New List(Of Boolean)
        AddHandler Search.Shown, Sub()
                                      Dim Option1 = Part(Of CheckBox)(Search, "cbByNumber"), Box = Part(Of Control)(Search, "pnlByNumber")
                                      Option1.Checked = True
                                      Part(Of CheckBox)(Search, "cbCashed").Checked = False
                                      Seen.Add(Box.Enabled)
                                      Part(Of Button)(Search, "btnClear").PerformClick()
                                      Seen.AddRange({Option1.Checked, Box.Enabled, Part(Of CheckBox)(Search, "cbCashed").Checked})
                                      Part(Of Button)(Search, "btnShow").PerformClick()
                                  End Sub
        Assert.Equal(DialogResult.OK, Search.ShowDialog())
        Assert.Equal({True, False, False, True}, Seen)
    End Sub
End Class
