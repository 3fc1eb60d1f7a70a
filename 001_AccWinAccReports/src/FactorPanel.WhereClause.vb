' Turns the panel's options into one parameterized SQL WHERE clause over the factor views and uses
' it to fill a typed table for the detail or summary report. WhereClause builds the text while
' adding every value to the SqlCommand it is given, so that must be the command that runs the
' query, as it is in FillDataTable. ShowReport checks that a factor type is chosen, fills the
' table that matches cbSummary and hands it to FactorReport or FactorSummaryReportPrint. The
' check-box pairs are read through Pairs both by the filter and by PairBox_CheckedChanged, which
' keeps at least one box of each pair checked.
Imports System.Data.SqlClient
Imports DorraTia

''' <summary>
''' The panel's behaviour: the options pick rows of ViwAccFactorFactorDetail, shown or printed by
''' FactorReport (or, with cbSummary, ViwAccFactorSummary through FactorSummaryReportPrint).
''' </summary>
Partial Public Class FactorPanel

    ''' <summary>
    ''' Kept between calls so that Show reuses one open report window; WithEvents lets its ShowForm
    ''' event reach frmReport_ShowForm.
    ''' </summary>
    Private WithEvents frmReport As FactorReport

    ''' <summary>
    ''' Splits each checked pair so that at least one box of it stays checked; a pair with both
    ''' boxes checked adds no condition.
    ''' </summary>
    Private ReadOnly Property Pairs As CheckBox()()
        Get
            ' Entry i must match Conditions(2*i) and Conditions(2*i+1) in WhereClause. cbIran is
            ' the second box of two pairs, so it is weighed against both cbExport and cbForigin.
            Return {New CheckBox() {cbNaghdi, cbNonNaghdi}, New CheckBox() {cbPaid, cbNoPaid}, New CheckBox() {cbIsPermanent, cbNotIsPermanent},
                    New CheckBox() {cbDocumented, cbUnDocumented}, New CheckBox() {cbWarehoused, cbUnWarehoused}, New CheckBox() {cbExport, cbIran},
                    New CheckBox() {cbForigin, cbIran}, New CheckBox() {cbVizitorNotNull, cbVizitorNull}}
        End Get
    End Property

    ''' <summary>
    ''' Setting False only clears rbGroupByOrder; ReportType then uses whichever other button is
    ''' checked, else ByPersonOrder.
    ''' </summary>
    Public Property GroupByOrder As Boolean
        Get
            Return rbGroupByOrder.Checked
        End Get
        Set(ByVal value As Boolean)
            rbGroupByOrder.Checked = value
        End Set
    End Property

    Public Property UseFactors As Boolean
        Get
            Return cbUseFactors.Checked
        End Get
        Set(ByVal value As Boolean)
            cbUseFactors.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' The WHERE clause of the chosen options, its values added to Cmd as parameters.
    ''' </summary>
    Private Function WhereClause(ByVal Cmd As SqlCommand) As String
        ' Collects the integer values of the checked factor types, so two checked boxes give
        ' "[Type] IN (a,b)" with their enum values.
        Dim Types As New List(Of String)
        For Each t In {New With {.cb = cbUseFactors, .Type = AccTypes.FactorType.Factor}, New With {.cb = cbUsePishes, .Type = AccTypes.FactorType.PishFactor},
                       New With {.cb = cbUseReturns, .Type = AccTypes.FactorType.FactorReturn}, New With {.cb = cbUseGheirRasmi, .Type = AccTypes.FactorType.GheirRasmi},
                       New With {.cb = cbUseKharid, .Type = AccTypes.FactorType.Kharid}}
            If t.cb.Checked Then Types.Add(CInt(t.Type).ToString)
        Next
        ' With no type checked the list becomes (-1) so the SQL stays well formed; ShowReport
        ' already refuses to run in that case.
        Dim s As String = "[Type] IN (" & If(Types.Count = 0, "-1", String.Join(",", Types)) & ")"

        Cmd.Parameters.AddWithValue("@From", txtDateFrom.DateValue.GeorgianValue.Date)
        ' Only the date part is used, and To is moved to the next midnight and compared with <, so
        ' the whole last day counts: days 1 to 3 give Date >= day 1 00:00 and Date < day 4 00:00.
        Cmd.Parameters.AddWithValue("@To", txtDateTo.DateValue.GeorgianValue.Date.AddDays(1))
        s &= " AND [Date] >= @From AND [Date] < @To"

        ' The numbers typed in txtNumbers, separated by «و», win over the From/To range.
        Dim NumCol As String = If(cbByUserNumber.Checked, "UserNumber", "Number")
        ' Pieces that are not numeric are dropped: "12 و 15, x" yields 12 and 15, giving NumCol IN
        ' (@N0,@N1).
        Dim Nums = txtNumbers.Text.Replace("و", ",").Split(","c).Select(Function(n) n.Trim).Where(Function(n) IsNumeric(n)).ToList
        If Nums.Count > 0 Then
            s &= " AND " & NumCol & " IN (" & String.Join(",", Nums.Select(Function(n, i) "@N" & i)) & ")"
            For i As Integer = 0 To Nums.Count - 1
                Cmd.Parameters.AddWithValue("@N" & i, CDec(Nums(i)))
            Next
        Else
            ' Without a usable list, the inclusive From/To range of the chosen column applies.
            Cmd.Parameters.AddWithValue("@NumFrom", txtNumFrom.Value)
            Cmd.Parameters.AddWithValue("@NumTo", txtNumTo.Value)
            s &= " AND " & NumCol & " BETWEEN @NumFrom AND @NumTo"
        End If

        ' Each AccountFilter call gets the same Cmd, so any parameters it adds travel with this
        ' clause.
        s &= WarehousePanel.AccountFilter(Cmd, "Person", acPerson.SelectedRow) & WarehousePanel.AccountFilter(Cmd, "Order", acOrder.SelectedRow) &
             WarehousePanel.AccountFilter(Cmd, "Vizitor", acVizitor.SelectedRow)

        ' Two conditions per entry of Pairs, the first for box 0 and the second for box 1; the
        ' export and foreign pairs share the same SellType tests.
        Dim Conditions As String() = {"PayType=1", "PayType=0", "Paid=1", "Paid=0", "IsPermanent=1", "IsPermanent=0",
                                      "ISNULL(DocHeaderID,0)>0", "ISNULL(DocHeaderID,0)=0", "ISNULL(WareOutID,0)>0", "ISNULL(WareOutID,0)=0",
                                      "SellType=2", "ISNULL(SellType,1)<>2", "SellType=2", "ISNULL(SellType,1)<>2",
                                      "ISNULL(VizitorTotalID,0)>0", "ISNULL(VizitorTotalID,0)=0"}
        Dim p As CheckBox()() = Pairs
        For i As Integer = 0 To p.Length - 1
            ' Xor adds a condition only when exactly one box is checked: for pair 1 with only
            ' cbNoPaid checked, index 2*1+1 = 3 selects "Paid=0".
            If p(i)(0).Checked Xor p(i)(1).Checked Then s &= " AND " & Conditions(2 * i + If(p(i)(0).Checked, 0, 1))
        Next

        ' Warehouse IDs are read like the numbers; an empty box adds no warehouse condition.
        Dim Houses = txtWarehouse.Text.Replace("و", ",").Split(","c).Select(Function(n) n.Trim).Where(Function(n) IsNumeric(n)).ToList
        If Houses.Count > 0 Then
            s &= " AND WarehouseID IN (" & String.Join(",", Houses.Select(Function(n, i) "@W" & i)) & ")"
            For i As Integer = 0 To Houses.Count - 1
                Cmd.Parameters.AddWithValue("@W" & i, CLng(Houses(i)))
            Next
        End If

        If txtDescription.Text.Trim <> "" Then
            s &= " AND [Description] LIKE @Description"
            ' The text is wrapped in % so it matches anywhere in Description; as a parameter,
            ' quotes in it need no escaping.
            Cmd.Parameters.AddWithValue("@Description", "%" & txtDescription.Text.Trim & "%")
        End If

        s &= TriStateFilter(Cmd, cbCostCenter, acCostCenter, "CostCenter") & TriStateFilter(Cmd, cbProject, acProject, "Project")

        ' The tax-office options narrow only when some box is cleared.
        Dim Ins As New List(Of String)
        For Each cb In {cbTaxIns1, cbTaxIns2, cbTaxIns3, cbTaxIns4}
            ' The office number is the name after the eight letters "cbTaxIns", so cbTaxIns3 adds
            ' "3"; renaming these boxes changes the filter.
            If cb.Checked Then Ins.Add(cb.Name.Substring(8))
        Next
        ' Rows with no office (null or 0) always pass. All four boxes checked adds nothing; boxes
        ' 1 and 3 give ISNULL(TaxIns,0) IN (0,1,3).
        If Ins.Count < 4 Then s &= " AND ISNULL(TaxIns,0) IN (0" & If(Ins.Count > 0, "," & String.Join(",", Ins), "") & ")"
        ' An invoice counts as not sent when TaxUID is null, empty, or the text of CAST(0x0 AS
        ' UNIQUEIDENTIFIER).
        Const NotSent As String = "(TaxUID IS NULL OR TaxUID='' OR TaxUID=Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)))"
        ' A sent invoice counts as successful when its UID has a TaxResults row that matches
        ' either status test; the strings are compared exactly as written.
        Const Success As String = "[UID] IN (select [UID] from TaxResults where [Status]=' SUCCESS' OR ([Status]=' FAILED' AND Type=N'خطا' AND code='0300101'))"
        Dim Sent As New List(Of String)
        If cbTaxNotSend.Checked Then Sent.Add(NotSent)
        If cbTaxSendSuccess.Checked Then Sent.Add("(NOT " & NotSent & " AND " & Success & ")")
        If cbTaxSendFailed.Checked Then Sent.Add("(NOT " & NotSent & " AND NOT " & Success & ")")
        ' The three choices split the rows into not sent, sent and successful, and sent and not
        ' successful. All three checked adds nothing; none gives 1=0, so no rows.
        If Sent.Count < 3 Then s &= " AND (" & If(Sent.Count = 0, "1=0", String.Join(" OR ", Sent)) & ")"
        Return s
    End Function

    ''' <summary>
    ''' The three states of cbCostCenter/cbProject: indeterminate does not matter, cleared means
    ''' none (0), checked means one (the chosen one, if chosen).
    ''' </summary>
    Private Function TriStateFilter(ByVal Cmd As SqlCommand, ByVal cb As CheckBox, ByVal ac As AccAccountFull, ByVal Column As String) As String
        ' Indeterminate matches no case and adds no condition.
        Select Case cb.CheckState
            Case CheckState.Unchecked : Return " AND ISNULL(" & Column & ",0)=0"
            Case CheckState.Checked
                ' Checked with no account chosen means any assigned one, that is a positive ID.
                If ac.SelectedRow Is Nothing Then Return " AND " & Column & ">0"
                ' The parameter is named after the column, such as @CostCenter, so the two calls
                ' in WhereClause never clash.
                Cmd.Parameters.AddWithValue("@" & Column, ac.SelectedRow("ID"))
                Return " AND " & Column & "=@" & Column
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Fills dt with the factor lines the panel's options choose.
    ''' </summary>
    Public Sub FillDataTable(ByVal dt As DataTable)
        ' The view is picked by the table's type, and the clause is built with this same command,
        ' so its parameters are already on Cmd when the adapter runs it.
        Using Cmd As New SqlCommand("", SharedData.MainConnection)
            Cmd.CommandText = "SELECT * FROM " & If(TypeOf dt Is AccWinData.dsFactor.ViwAccFactorSummaryDataTable, "ViwAccFactorSummary", "ViwAccFactorFactorDetail") &
                              " WITH(NOLOCK) WHERE " & WhereClause(Cmd)
            ' The query may run as long as the connection's own timeout allows, not just the
            ' command default.
            Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
            ' Clearing first keeps a repeated fill from mixing old rows with new ones. Constraints
            ' are turned off so that view rows breaking the typed set's keys or relations don't
            ' make Fill throw.
            dt.Clear()
            If dt.DataSet IsNot Nothing Then dt.DataSet.EnforceConstraints = False
            Using da As New SqlDataAdapter(Cmd)
                da.Fill(dt)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' With neither radio button checked, the report groups by person and order.
    ''' </summary>
    Private Function ReportType() As AccTypes.FactorReportType
        If rbGroupByOrder.Checked Then Return AccTypes.FactorReportType.ByOrder
        If rbGroupByPerson.Checked Then Return AccTypes.FactorReportType.ByPerson
        Return AccTypes.FactorReportType.ByPersonOrder
    End Function

    ''' <summary>
    ''' Shows (or, with PrintAndClose, prints straight away) the chosen lines; the summary goes to
    ''' its own report whichever button is used.
    ''' </summary>
    Private Sub ShowReport(ByVal PrintAndClose As Boolean)
        ' Nothing is queried unless at least one factor type is chosen.
        If Not (cbUseFactors.Checked OrElse cbUsePishes.Checked OrElse cbUseReturns.Checked OrElse cbUseGheirRasmi.Checked OrElse cbUseKharid.Checked) Then
            DalsaTor.Show("حداقل یک نوع فاکتور را انتخاب نمایید.", "توجه", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The setting is stored whether or not the report is then shown.
        My.MySettings.Default.FactorShowAccRemChecked = cbShowAccRem.Checked
        Me.Cursor = Cursors.WaitCursor
        Try
            If cbSummary.Checked Then
                Dim Options As New PrinterOptions
                ' Leaving by Exit Sub here still runs Finally, so the cursor is restored.
                If Options.ShowDialog <> DialogResult.OK Then Exit Sub
                Dim dt As New AccWinData.dsFactor.ViwAccFactorSummaryDataTable
                FillDataTable(dt)
                Dim frm As New FactorSummaryReportPrint
                frm.MdiParent = MdiParent
                frm.ShowReport(Text.Trim, dt, Options, AccTypes.FactorReportType.FactorSummary, txtDescription.Text, Me, 1, cbUseUnit2.Checked)
            Else
                Dim dt As New AccWinData.dsFactor.ViwAccFactorFactorDetailDataTable
                FillDataTable(dt)
                ' An open report window is reused for Show; printing always uses a fresh
                ' FactorReport.
                If frmReport Is Nothing OrElse frmReport.IsDisposed OrElse PrintAndClose Then frmReport = New FactorReport
                frmReport.MdiParent = MdiParent
                frmReport.Show(dt, ReportType, Me, PrintAndClose)
            End If
        Catch ex As Exception
            ' Any failure while filling or showing is shown to the user instead of being thrown
            ' on.
            azExceptionShow.Show(ex, "خطای گزارش", "")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmReport_ShowForm(ByVal sender As Object, ByVal e As FactorList.ShowFactorEvent) Handles frmReport.ShowForm
        RaiseEvent ShowFactor(sender, e)
    End Sub

    ''' <summary>
    ''' cbSummary_CheckedChanged is called once so the grouping controls start enabled to match
    ''' cbSummary; cbGroupBy gets its first entry if none is chosen.
    ''' </summary>
    Private Sub FactorPanel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        pnlCostCenter.Visible = SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlProject.Visible = SharedData.AppConfig.DefDocument.ShowProject
        If cbGroupBy.SelectedIndex < 0 Then cbGroupBy.SelectedIndex = 0
        cbSummary_CheckedChanged(sender, e)
    End Sub

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShow.Click, miShow.Click
        ShowReport(False)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click, miPrint.Click
        ShowReport(True)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnToday_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnToday.Click
        ' Both ends set to today give a one-day range, since WhereClause includes the whole To
        ' day.
        txtDateFrom.GeorgianValue = Today
        txtDateTo.GeorgianValue = Today
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNextDay.Click
        ' Both ends move together, so the length of the range is kept.
        txtDateFrom.AddDay()
        txtDateTo.AddDay()
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevDay.Click
        txtDateFrom.SubDay()
        txtDateTo.SubDay()
    End Sub

    Private Sub btnCopyFrom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyFrom.Click
        txtDateTo.DateValue = txtDateFrom.DateValue
    End Sub

    Private Sub btnCopyTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyTo.Click
        txtDateFrom.DateValue = txtDateTo.DateValue
    End Sub

    Private Sub btnNumCopyFrom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNumCopyFrom.Click
        txtNumTo.Value = txtNumFrom.Value
    End Sub

    Private Sub btnNumCopyTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNumCopyTo.Click
        txtNumFrom.Value = txtNumTo.Value
    End Sub

    ''' <summary>
    ''' All numbers: the range is opened to its widest and the typed list is cleared.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAll.Click, cbByUserNumber.CheckedChanged
        ' Also runs when cbByUserNumber changes, because a range typed for one number column does
        ' not fit the other. Maximum is raised before Value is set, because NumericUpDown rejects
        ' a Value above its Maximum.
        txtNumFrom.Value = txtNumFrom.Minimum
        txtNumTo.Maximum = Decimal.MaxValue
        txtNumTo.Value = txtNumTo.Maximum
        txtNumbers.Clear()
    End Sub

    Private Sub btnTaxOption_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTaxOption.Click
        pnlTaxOption.Visible = Not pnlTaxOption.Visible
        If pnlTaxOption.Visible Then pnlTaxOption.BringToFront()
    End Sub

    ''' <summary>
    ''' Clearing the last checked box of a pair checks its partner, so a pair never excludes all.
    ''' </summary>
    Private Sub PairBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbNaghdi.CheckedChanged, cbNonNaghdi.CheckedChanged,
            cbPaid.CheckedChanged, cbNoPaid.CheckedChanged, cbIsPermanent.CheckedChanged, cbNotIsPermanent.CheckedChanged, cbDocumented.CheckedChanged,
            cbUnDocumented.CheckedChanged, cbWarehoused.CheckedChanged, cbUnWarehoused.CheckedChanged, cbExport.CheckedChanged, cbIran.CheckedChanged,
            cbForigin.CheckedChanged, cbVizitorNotNull.CheckedChanged, cbVizitorNull.CheckedChanged
        ' Setting the partner's Checked raises this handler again, but the partner is then
        ' checked, so nothing more changes. Clearing cbIran while cbExport and cbForigin are both
        ' cleared checks both of them.
        For Each p In Pairs
            If p(0) Is sender AndAlso Not p(0).Checked AndAlso Not p(1).Checked Then p(1).Checked = True
            If p(1) Is sender AndAlso Not p(1).Checked AndAlso Not p(0).Checked Then p(0).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' The summary has its own grouping (cbGroupBy) instead of the order/person radio buttons.
    ''' </summary>
    Private Sub cbSummary_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSummary.CheckedChanged
        ' Only one set of grouping controls is usable at a time, matching the report that
        ' ShowReport opens.
        cbGroupBy.Enabled = cbSummary.Checked
        rbGroupByOrder.Enabled = Not cbSummary.Checked
        rbGroupByPerson.Enabled = Not cbSummary.Checked
        rbGroupByPersonOrder.Enabled = Not cbSummary.Checked
    End Sub
End Class
