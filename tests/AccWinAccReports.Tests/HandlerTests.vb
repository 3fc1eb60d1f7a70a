Imports Xunit
Imports System.Reflection
Imports System.Windows.Forms
Imports Telerik.WinControls.UI
Imports AccWin.AccTools
Imports AccWin.AccReports
Imports DorraTia

''' <summary>
''' One test per form: a control whose event handler was joined (shared/EVENTS.md) is driven as
''' a user drives it, and the handler's effect is seen on the form.
''' </summary>
Public Class HandlerTests
    Shared Sub New()
        SharedData.AppConfig = New AccConfigurationValues
        SharedData.AppConfig.Company.TarikhMask = "0000/00/00"
        SharedData.AppConfig.Company.TarikhShamsi = True
        ' As a company's stored settings give it: an opaque window colour.
        SharedData.AppConfig.Visuals.Background.Color1 = Color.White.ToArgb
    End Sub

    ''' <summary>A control, menu item or field of the form (Friend/Private in the library).</summary>
    Private Shared Function Part(Of T)(Owner As Object, Name As String) As T
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = Owner.GetType.GetProperty(Name, Flags)
        Return CType(If(p IsNot Nothing, p.GetValue(Owner), Owner.GetType.GetField(Name, Flags).GetValue(Owner)), T)
    End Function

    ''' <summary>Raises an event through the control's own On... method, as its window does.</summary>
    Private Shared Sub Raise(Target As Object, OnMethod As String, e As EventArgs)
        Target.GetType.GetMethod(OnMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(Target, {e})
    End Sub

    <Fact>
    Public Sub BalancePanelRangeOptionsEnableTheirFields()
        Using f As New BalancePanel
            Part(Of RadRadioButton)(f, "rbByDocNo").IsChecked = True
            Assert.False(Part(Of Control)(f, "pnlByDate").Enabled)
            Assert.True(Part(Of Control)(f, "pnlByDocNo").Enabled)
            Part(Of RadRadioButton)(f, "rbByDate").IsChecked = True
            Assert.True(Part(Of Control)(f, "pnlByDate").Enabled)
            Assert.False(Part(Of Control)(f, "pnlByDocNo").Enabled)
            Part(Of RadRadioButton)(f, "rbCostCenterRange").IsChecked = True
            Assert.True(Part(Of Control)(f, "pnlCostCenterFrom").Enabled)
            Part(Of RadRadioButton)(f, "rbCostCenterDar").IsChecked = True
            Assert.False(Part(Of Control)(f, "pnlCostCenterTo").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' The invoice kinds checked are kept as bits (kind 3 is bit 4, the last item 1024); "all"
    ''' checks the ten kinds.
    ''' </summary>
    <Fact>
    Public Sub BalanceShowInvoiceKindsSetTheFlags()
        Using f As New BalanceShow
            Dim lv = Part(Of ListView)(f, "lvShowSellfactor")
            Dim Flags = Part(Of Control)(f, "lblShowSellfactorFlags")
            lv.Items(3).Checked = True
            Assert.Equal("1028", Flags.Text)
            Assert.False(lv.Items(0).Checked)
            lv.Items(0).Checked = True
            Assert.Equal("2047", Flags.Text)
            Assert.All(lv.Items.Cast(Of ListViewItem).Take(11), Sub(i) Assert.True(i.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub DocsShowShowsTheMarkedLinesOnly()
        Using f As New DocsShow
            Dim btn = Part(Of Button)(f, "btnShowSelected")
            Dim View = Part(Of AccWinData.dsReports2)(f, "dsMain").AccDocs.DefaultView
            Raise(btn, "OnClick", EventArgs.Empty)
            Assert.Equal("Selected", View.RowFilter)
            Raise(btn, "OnClick", EventArgs.Empty)
            Assert.Equal("", View.RowFilter)
        End Using
    End Sub

    <Fact>
    Public Sub FactorListSearchFiltersTheList()
        Using f As New FactorList
            Dim View = Part(Of AccWinData.dsFactor)(f, "dsoMain").AccFactor.DefaultView
            Part(Of Control)(f, "txtSearch").Text = "احمد"
            Assert.Contains("PersonName LIKE '%احمد%'", View.RowFilter)
            Part(Of Control)(f, "txtSearch").Text = ""
            Assert.Equal("", View.RowFilter)
        End Using
    End Sub

    ''' <summary>
    ''' F12 asks for the print options and, answered with OK, opens the invoice list report of
    ''' every row (none is marked).
    ''' </summary>
    <Fact>
    Public Sub FactorListPrintsTheList()
        Using f As New FactorList
            Dim Table = Part(Of AccWinData.dsFactor)(f, "dsoMain").AccFactor
            For i As Integer = 1 To 2
                Dim r = Table.NewAccFactorRow
                r.ID = i
                Table.AddAccFactorRow(r)
            Next
            Dim Answer As New Timer With {.Interval = 100}
            AddHandler Answer.Tick, Sub()
                                        For Each Dlg In Application.OpenForms.OfType(Of PrinterOptions).ToList
                                            Part(Of Button)(Dlg, "btnOk").PerformClick()
                                        Next
                                    End Sub
            Answer.Start()
            Part(Of ToolStripItem)(f, "miPrintList").PerformClick()
            Answer.Stop()
            Using frm = Application.OpenForms.OfType(Of FactorListPrint).Single
                Dim Rpt = CType(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(frm, "CrystalReportViewer2").ReportSource, rptFactorSummaryReportA4)
                Assert.Equal("", Rpt.RecordSelectionFormula)
                frm.Close()
            End Using
        End Using
    End Sub

    ''' <summary>Of each pair of options (cash / on credit, ...) one stays checked.</summary>
    <Fact>
    Public Sub FactorPanelKeepsOneOptionOfEachPair()
        Using f As New FactorPanel
            Dim Cash = Part(Of CheckBox)(f, "cbNaghdi"), Credit = Part(Of CheckBox)(f, "cbNonNaghdi")
            Cash.Checked = True : Credit.Checked = True
            Cash.Checked = False
            Assert.True(Credit.Checked)
            Credit.Checked = False
            Assert.True(Cash.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub FactorPrintCancelClosesIt()
        Using f As New FactorPrint
            f.Show()
            Part(Of ToolStripItem)(f, "btnCancel").PerformClick()
            Assert.True(f.IsDisposed OrElse Not f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FactorPrintMCancelClosesIt()
        ' Its callers open it on invoice rows; not yet shown, closing disposes it.
        Using f As New FactorPrintM
            Part(Of ToolStripItem)(f, "btnCancel").PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    ''' <summary>With the dates following the period, autumn of the start date's year is chosen.</summary>
    <Fact>
    Public Sub LedgerElectronicPeriodSetsTheDates()
        Using f As New LedgerElectronic
            Part(Of AccDateFull)(f, "txtDateFrom").DateValue = New PersianDate(1402, 5, 10)
            Part(Of CheckBox)(f, "cbDateSync").Checked = True
            Part(Of RadRadioButton)(f, "rbPaeez").IsChecked = True
            Assert.Equal(New PersianDate(1402, 7, 1).GeorgianValue.Date, Part(Of AccDateFull)(f, "txtDateFrom").DateValue.GeorgianValue.Date)
            Assert.Equal(New PersianDate(1402, 9, 30).GeorgianValue.Date, Part(Of AccDateFull)(f, "txtDateTo").DateValue.GeorgianValue.Date)
            Assert.False(Part(Of Control)(f, "cbMah").Enabled)
            Part(Of RadRadioButton)(f, "rbMah").IsChecked = True
            Assert.True(Part(Of Control)(f, "cbMah").Enabled)
        End Using
    End Sub

    ''' <summary>The three states of "from forms" name what they show.</summary>
    <Fact>
    Public Sub LedgerPanelFromFormsNamesItsState()
        Using f As New LedgerPanel
            Dim cb = Part(Of RadCheckBox)(f, "cbFromForm")
            cb.CheckState = CheckState.Checked
            Assert.Equal("فقط فرم‌ها", cb.Text)
            cb.CheckState = CheckState.Unchecked
            Assert.Equal("فقط دستی", cb.Text)
        End Using
    End Sub

    ''' <summary>A letter typed in the list starts the search with it; backspace clears it.</summary>
    <Fact>
    Public Sub LedgerShowTypingInTheListSearches()
        Using f As New LedgerShow
            Dim grd = Part(Of Control)(f, "grdMainNoAutoSize")
            Raise(grd, "OnKeyPress", New KeyPressEventArgs("ب"c))
            Assert.Equal("ب", Part(Of Control)(f, "txtSearch").Text)
            Raise(grd, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Back)))
            Assert.Equal("", Part(Of Control)(f, "txtSearch").Text)
        End Using
    End Sub
End Class
