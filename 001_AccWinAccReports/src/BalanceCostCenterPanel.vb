' Collects balance-report criteria, turns them into parameters on two data adapters and fills a
' balance table grouped by cost center or by project, depending on the flag given to the
' constructor. The criteria are a date or document-number range, an optional account and a set of
' flags. The show button opens a BalanceCostCenterShow window, hands it this panel and relays its
' ShowDocument events. Printing refetches the data through FillBalance and copies the show
' window's row selection by AccCode. It then drops rows matched by the shared account list, sorts,
' and passes the table to BalancePrint. PrintReport lets a caller set sort and description first,
' and CombineTables merges opening figures into the main rows for the six-column form.
Imports AccWin.AccData
Imports System.Windows.Forms.DialogResult
Imports DorraTia
Imports System.Collections
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports AccWin.AccData.TableDefinitions
Imports System.ComponentModel
Imports AccWin.FenletorTools
Imports AccWinData.dsReports
Imports AccWin.AccTools.SharedData
Imports Telerik.WinControls.UI
Imports AccWinData
Imports System.Data.SqlClient
Imports AccWin.AccData.TableDef
Public Class BalanceCostCenterPanel
    Inherits BaseFormRad

    ''' <summary>
    ''' Untyped property, so any value assigned is converted when stored into the check box's
    ''' Checked state.
    ''' </summary>
    Public Property Is6Col
        Get
            Return cb6Col.Checked
        End Get
        Set(ByVal Value)
            cb6Col.Checked = Value
        End Set
    End Property

    Private _IsCostCenter As Boolean = False
    Dim DBList As ArrayList
    Dim CurYear As Integer
    ''' <summary>
    ''' Each entry is split at commas: the part before the first comma is the caption and the part
    ''' after it is the Tag, so each entry needs at least one comma. A box starts checked only when
    ''' its Tag equals the current connection's database name.
    ''' </summary>
    Private Sub FillSystemList()
        ' Passes CurYear only while cbCurYear is checked, otherwise 0.
        DBList = AccWinDatabSelist(IIf(cbCurYear.Checked, CurYear, 0))
        pnlList.Controls.Clear()
        For i As Integer = 0 To DBList.Count - 1
            Dim cb As New CheckBox
            cb.Text = CStr(DBList(i)).Split(",")(0)
            cb.Tag = CStr(DBList(i)).Split(",")(1)
            With cb
                .Checked = CBool(.Tag = MainConnection.Database)
                .Height = 28
                .Dock = DockStyle.Top
                pnlList.Controls.Add(cb)
            End With
        Next
    End Sub
    ''' <summary>
    ''' Raised again from every show window opened here, so listeners on the panel receive document
    ''' requests from those windows.
    ''' </summary>
    Event ShowDocument As LedgerShow.ShowDocHandler
    ''' <summary>
    ''' SortOrder and Description stay in these fields after PrintReport sets them, so later prints
    ''' from the buttons reuse them.
    ''' </summary>
    Dim SortOrder As String = ""
    Dim Description
    ''' <summary>
    ''' Read and cleared by Timer1_Tick, which keeps retrying focus on the account box while this is
    ''' True.
    ''' </summary>
    Dim FocusAccount As Boolean = True
    Public Sub New(ByVal IsCostCenter As Boolean)
        MyBase.New()
        InitializeComponent()
        ' The date boxes are reconfigured from the company settings only when their mask differs
        ' from the configured one.
        If txtDateTo.Mask <> AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AppConfig.Company.TarikhMask
        End If
        If Not AccToolsSettings.UseCombinedReports Then
            tcMain.TabPages.Remove(tpUnit)
        End If
        ' Called by hand to build the database list once. It exits at once when combined reports
        ' are off, matching the removed tab.
        cbCurYear_CheckedChanged(Nothing, Nothing)
        _IsCostCenter = IsCostCenter
        If IsCostCenter Then
            Me.Text = "تراز به تفکیک " & AppConfig.DefDocument.CostCenter
        Else
            Me.Text = "تراز به تفکیک " & AppConfig.DefDocument.Project
        End If
    End Sub
    Private Sub BalancePanelRev_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F7 only shows a message.
        If e.KeyCode = Keys.F7 AndAlso e.Modifiers = Keys.Control Then DalsaTor.Show("F7")
    End Sub

    Private Sub Ledger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips the database queries while the form is open in the designer.
        If DesignMode Then Exit Sub
        Using Doc As New Document()
            ' The warning does not stop loading; the ranges below are still filled from an empty
            ' document set.
            If Doc.GetCount("") <= 0 Then DalsaTor.Show("اطلاعات اسناد وجود ندارد، ابتدا اسناد را وارد نمایید", "توجه")
            Cursor = Cursors.WaitCursor
            txtDateFrom.DateValue = New PersianDate(Doc.GetFirstDate)
            ' A year of 0 from the first-date lookup is replaced by a default PersianDate; the
            ' same is done for the end date.
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
            txtDateTo.DateValue = New PersianDate(Doc.GetLastDate)
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
            ' The document-number range spans 0 to the last document number, with From at the
            ' minimum and To at the maximum.
            txtDocFrom.Minimum = 0
            txtDocFrom.Maximum = Doc.GetLastNumber
            txtDocTo.Minimum = txtDocFrom.Minimum
            txtDocTo.Maximum = txtDocFrom.Maximum
            txtDocFrom.Value = txtDocFrom.Minimum
            txtDocTo.Value = txtDocFrom.Maximum
            Cursor = Cursors.Default
        End Using
    End Sub

    ''' <summary>
    ''' One handler for all three radio buttons. With rbByAll checked, both range panels are
    ''' disabled, yet FillBalance still sends the dates in the boxes.
    ''' </summary>
    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByDate.CheckedChanged, rbByDocNo.CheckedChanged, rbByAll.CheckedChanged
        pnlByDateFrom.Enabled = rbByDate.Checked
        pnlByDocNoFrom.Enabled = rbByDocNo.Checked
    End Sub



    Private Function ValidateOk() As Boolean
        Return True
    End Function


    Private Sub frmBalanceShow_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    ''' <summary>
    ''' The show window receives this panel and reads its criteria. The handler lets its document
    ''' requests bubble up through ShowDocument.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        If Not ValidateOk() Then Return
        Dim frmBalanceShow As New BalanceCostCenterShow
        AddHandler frmBalanceShow.ShowDocument, AddressOf frmBalanceShow_ShowDocument
        frmBalanceShow.MdiParent = MdiParent
        frmBalanceShow.Show(_IsCostCenter, Me)
    End Sub
    ''' <summary>
    ''' Calls the print handler with a Nothing event argument. The sender decides whether
    ''' show-window selection and continuous printing apply.
    ''' </summary>
    Public Sub PrintReport(ByVal sender As Object, ByVal Sort As String, ByVal Desc As String)
        SortOrder = Sort
        Description = Desc
        btnPrint_Click(sender, Nothing)
    End Sub
    ''' <summary>
    ''' Fills dsMain with the balance by cost center (or project) of the range and account chosen
    ''' here, with the opening columns merged in for the six-column form. The show window loads
    ''' its list the same way.
    ''' </summary>
    Friend Sub FillBalance(ByVal dsMain As dsReports.AccBalanceReportDataTable)
        ' 1 for the date or all modes, 0 for the document-number mode; both ranges are always sent
        ' along with it.
        Dim ByDate As Integer = If(rbByDate.Checked OrElse rbByAll.Checked, 1, 0)
        Me.daBalanceCostCenterReport.SelectCommand.Parameters("@ByDate").Value = ByDate
        Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@ByDate").Value = ByDate
        Me.daBalanceCostCenterReport.SelectCommand.Parameters("@StartDate").Value = txtDateFrom.DateValue.GeorgianValue
        ' The end bound is the chosen day plus 86399.9 seconds. For a 00:00 date this gives
        ' 23:59:59.9 on the same day, so everything stamped that day falls inside the range.
        Me.daBalanceCostCenterReport.SelectCommand.Parameters("@EndDate").Value = txtDateTo.DateValue.GeorgianValue.AddSeconds(86399.9)
        Me.daBalanceCostCenterReport.SelectCommand.Parameters("@StartNum").Value = txtDocFrom.Value
        Me.daBalanceCostCenterReport.SelectCommand.Parameters("@EndNum").Value = txtDocTo.Value
        Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@StartDate").Value = txtDateFrom.DateValue.GeorgianValue
        Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@EndDate").Value = txtDateTo.DateValue.GeorgianValue.AddSeconds(86399.9)
        Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@StartNum").Value = txtDocFrom.Value
        Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@EndNum").Value = txtDocTo.Value
        ' The value is inverted: a checked cbPermanent sends 0 and an unchecked one sends 1, to
        ' both adapters.
        If cbPermanent.Checked Then
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UsePermanent").Value = 0
            Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@UsePermanent").Value = 0
        Else
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UsePermanent").Value = 1
            Me.daBalanceCostCenterReportInitial.SelectCommand.Parameters("@UsePermanent").Value = 1
        End If
        ' The note, initial, final, project and account filters are set only on the main adapter;
        ' the initial adapter gets just the ranges, ByDate and UsePermanent.
        If Not cbNote.Checked Then
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UseNote").Value = 0
        Else
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UseNote").Value = 1
        End If
        ' Six-column mode forces 0 here because the opening amounts come from the second adapter
        ' through CombineTables instead.
        If Not cbInitial.Checked OrElse cb6Col.Checked Then
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UseInitial").Value = 0
        Else
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UseInitial").Value = 1
        End If
        If Not cbTerminator.Checked Then
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UseFinal").Value = 0
        Else
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@UseFinal").Value = 1
        End If
        If _IsCostCenter Then
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@ByProject").Value = 0
        Else
            Me.daBalanceCostCenterReport.SelectCommand.Parameters("@ByProject").Value = 1
        End If
        ' Without a chosen account, "1=1" sends no account filter.
        If acAccount.SelectedRow Is Nothing Then
            daBalanceCostCenterReport.SelectCommand.Parameters("@WhereStr").Value = "1=1"
        Else
            ' Only nonzero levels are appended, e.g. TotalID 12, ControlID 0, DetailID1 5,
            ' DetailID2 0 gives "Docs.TotalID=12 AND Docs.DetailID1=5".
            Dim w As String = "Docs.TotalID=" & acAccount.SelectedAcc.TotalID
            If acAccount.SelectedAcc.ControlID > 0 Then w &= " AND Docs.ControlID=" & acAccount.SelectedAcc.ControlID
            If acAccount.SelectedAcc.DetailID1 > 0 Then w &= " AND Docs.DetailID1=" & acAccount.SelectedAcc.DetailID1
            If acAccount.SelectedAcc.DetailID2 > 0 Then w &= " AND Docs.DetailID2=" & acAccount.SelectedAcc.DetailID2
            daBalanceCostCenterReport.SelectCommand.Parameters("@WhereStr").Value = w
        End If
        Dim dsInitial As New dsReports.AccBalanceReportDataTable
        ' Both connections are reset on each call so the queries run against the current main
        ' connection.
        daBalanceCostCenterReport.SelectCommand.Connection = MainConnection
        daBalanceCostCenterReportInitial.SelectCommand.Connection = MainConnection
        ' Fill adds to whatever dsMain already holds, so callers pass a fresh table.
        Me.daBalanceCostCenterReport.Fill(dsMain)
        If cb6Col.Checked Then
            daBalanceCostCenterReportInitial.Fill(dsInitial)
            CombineTables(dsMain, dsInitial)
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim frm As New PrinterOptions
        ' The six-column layout cannot be printed on A4 portrait.
        If cb6Col.Checked Then frm.rbA4Portrait.Enabled = False

        ' Setting 1 means portrait, unless six-column forces landscape; 2 means landscape and 3
        ' means A3 portrait. Any other value leaves the dialog's own default.
        Select Case AccToolsSettings.ReportPaperOrient
            Case 1
                If cb6Col.Checked Then
                    frm.rbA4Landscape.IsChecked = True
                Else
                    frm.rbA4Portrait.IsChecked = True
                End If
            Case 2 : frm.rbA4Landscape.IsChecked = True
            Case 3 : frm.rbA3Portrait.IsChecked = True
        End Select
        ' Only when called from a control on a show window: the print region becomes selectable,
        ' and "selected only" is preset while that window's selection-sum panel is visible.
        If TypeOf sender Is Control AndAlso sender.FindForm.GetType Is GetType(BalanceCostCenterShow) Then
            frm.gbPrintRegion.Enabled = True
            If CType(sender.FindForm, BalanceCostCenterShow).pnlSelectionSum.Visible Then
                frm.rbPrintSelected.IsChecked = True
            Else
                frm.rbPrintAll.IsChecked = True
            End If
        End If
        frm.cbUseAlternate.Enabled = True
        frm.cbMultiLine.Enabled = True

        ' Cancelling the dialog returns before any query runs.
        If frm.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim rpt As New BalancePrint
        Dim WhereStr As String = ""
        Dim AccTitle As String
        Dim CodeStr As String
        If Me.acAccount.SelectedRow IsNot Nothing Then
            AccTitle = acAccount.SelectedRow("Title")
            CodeStr = acAccount.SelectedRow("Code")
        Else
            AccTitle = String.Empty
            CodeStr = String.Empty
        End If
        Dim sFrom As String
        Dim sTo As String
        ' Headers use dates for the date and all modes, and document numbers otherwise.
        If rbByDate.Checked OrElse rbByAll.Checked Then
            sFrom = "از تاریخ: " & txtDateFrom.DateValue.Value(AppConfig.Company.TarikhShamsi,, Not AppConfig.Company.TarikhBaGharn)
            sTo = "تا تاریخ: " & txtDateTo.DateValue.Value(AppConfig.Company.TarikhShamsi,, Not AppConfig.Company.TarikhBaGharn)
        Else
            sFrom = "از سند:" & txtDocFrom.Value
            sTo = "تا سند:" & txtDocTo.Value
        End If



        Dim dsMain As New dsReports.AccBalanceReportDataTable
        Dim pageNum As Integer = 1
        Dim dsMainSel As New dsReports.AccBalanceReportDataTable
        Dim dsMainUnSel As New dsReports.AccBalanceReportDataTable
        Dim dsInitialSel As New dsReports.AccBalanceReportDataTable
        Dim dsInitialUnSel As New dsReports.AccBalanceReportDataTable
        ' The data is queried again rather than taken from the show window, so that window's
        ' selection is copied below.
        FillBalance(dsMain)
        dsMain.DefaultView.Sort = "AccCode"
        If TypeOf sender Is Control AndAlso sender.FindForm.GetType Is GetType(BalanceCostCenterShow) Then
            If CType(sender.FindForm, BalanceCostCenterShow).grdMainNoAutoSize.IsAnySelected Then
                ' Each row selected in the show window is matched to the fresh table by AccCode.
                ' Exactly one match is marked Selected; no match or several matches show an error,
                ' and that row stays unmarked.
                Dim SelectedRows() As DataRow = CType(sender.FindForm, BalanceCostCenterShow).dsMain.AccBalanceReport.Select("Selected")
                For i As Integer = 0 To SelectedRows.Length - 1
                    Dim selRow As dsReports.AccBalanceReportRow = SelectedRows(i)
                    Dim filterRow() As dsReports.AccBalanceReportRow = dsMain.Select(String.Format("AccCode='{0}'", selRow.AccCode))
                    If filterRow.Length = 1 Then
                        filterRow(0).Selected = True
                    Else
                        If filterRow.Length < 1 Then
                            DalsaTor.Show(String.Format("اطلاعات، آنگونه كه پیش بینی شده است، نیستند.{0}{1}لطفاً این اشكال را گزارش نمایید.", vbNewLine, vbNewLine), "خطا در گزارش")
                        Else
                            DalsaTor.Show(String.Format("<B><RED>کد «{0}» تکراری است.</RED></B>{1}این کد چاپ نخواهد شد.", selRow.AccCode, vbNewLine), "خطا در گزارش")
                        End If
                    End If
                Next i
            End If
        End If
        'Remove all Accounts without Log
        Dim RowsToRemove() As dsAccounts.AccListRow = SharedData.dsoAccounts.AccList.Select("RemSumCredit is Null")
        ' Matching uses a prefix LIKE, so an account code 11 with a null RemSumCredit also removes
        ' report rows 110 and 1102.
        If RowsToRemove.Length > 0 Then
            For Each RowToRem As dsAccounts.AccListRow In RowsToRemove
                Dim RowsCantRem() As DataRow = CType(dsMain, System.Data.DataTable).Select(String.Format("AccCode Like '{0}%'", RowToRem.Code))
                For Each FilterRow As dsReports.AccBalanceReportRow In RowsCantRem
                    CType(dsMain, System.Data.DataTable).Rows.Remove(FilterRow)
                Next
            Next
        End If

        ' A sort set through PrintReport wins; otherwise rows are ordered by AccCode.
        If Me.SortOrder.Trim.Length > 0 Then
            dsMain.DefaultView.Sort = SortOrder
        Else
            dsMain.DefaultView.Sort = "AccCode"
        End If
        ' Continuous printing is chosen only when the sender's name is btnPrintContinues, read
        ' late-bound from the sender.
        rpt.ShowReport(WhereStr, dsMain, sFrom, sTo, AccTitle, CodeStr, frm, pageNum, sender.name = "btnPrintContinues", MdiParent, cb6Col.Checked, Description)
    End Sub

    ''' <summary>
    ''' Menu items act only while the matching button is enabled.
    ''' </summary>
    Private Sub miShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShow.Click
        If btnShow.Enabled Then btnShow_Click(sender, e)
    End Sub

    Private Sub miPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrint.Click
        If btnPrint.Enabled Then btnPrint_Click(sender, e)
    End Sub

    Private Sub Balance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' When the account box is enabled, focusing is left to the timer through FocusAccount;
        ' otherwise the start date gets focus directly.
        If acAccount.Enabled Then
            FocusAccount = True
        Else
            txtDateFrom.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnPrintContinues_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btnPrint_Click(sender, e)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The flag is cleared only after focus actually landed, so the timer retries until the
        ' account box can take it.
        If FocusAccount AndAlso acAccount.CanFocus Then
            acAccount.Focus()
            acAccount.SelectAll()
            If acAccount.Focused Then FocusAccount = False
        End If
    End Sub

    Private Sub cbCurYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCurYear.CheckedChanged
        If Not AccToolsSettings.UseCombinedReports Then Exit Sub
        ' Default year, kept unless the database name yields one.
        Dim CY As Integer = 1385
        ' The year is the last space-separated word of the database name, used only when the name
        ' has more than one word and that word is numeric; e.g. a name ending in " 1399" gives
        ' 1399.
        Dim DBName() As String = SharedData.MainConnection.Database.Split(" ")
        If DBName.Length > 1 And IsNumeric(DBName(DBName.Length - 1)) Then
            CY = Integer.Parse(DBName(DBName.Length - 1))
        End If
        cbCurYear.Text = "فقط سال " & CY
        If cbCurYear.Checked Then
            CurYear = CY
        Else
            CurYear = 0
        End If
        ' The list is rebuilt on every toggle, so boxes the user checked are reset to match the
        ' current database.
        FillSystemList()
    End Sub
    ''' <summary>
    ''' Merges opening figures into the period rows. For each initial row with a positive Credit or
    ''' Debit, the first main row with the same AccID and trimmed AccCode gets the first-period
    ''' columns, and its remainders are added and netted to one side. An unmatched account is added
    ''' as a new row with zero period amounts.
    ''' </summary>
    Public Shared Sub CombineTables(ByVal dtMain As dsReports.AccBalanceReportDataTable, ByVal dtInitial As dsReports.AccBalanceReportDataTable)
        Dim r2 As dsReports.AccBalanceReportRow()
        ' Load mode suspends notifications while rows are changed and added in bulk.
        dtMain.BeginLoadData()
        For Each rowInitial As dsReports.AccBalanceReportRow In dtInitial
            If rowInitial.Credit > 0 OrElse rowInitial.Debit > 0 Then
                r2 = dtMain.Select("AccID=" & rowInitial.AccID & " AND AccCode='" & rowInitial.AccCode.Trim & "'")
                If r2.Length > 0 Then
                    r2(0).FirstDebit = CType(rowInitial.Debit, Int64)
                    r2(0).FirstCredit = rowInitial.Credit
                    r2(0).RemCredit += rowInitial.RemCredit
                    r2(0).RemDebit += rowInitial.RemDebit
                    ' Netting example: RemCredit 300 and RemDebit 100 after adding become 200 and
                    ' 0. Equal sides fall to the Else branch and both end at 0.
                    If r2(0).RemCredit > r2(0).RemDebit Then
                        r2(0).RemCredit -= r2(0).RemDebit
                        r2(0).RemDebit = 0
                    Else
                        r2(0).RemDebit -= r2(0).RemCredit
                        r2(0).RemCredit = 0

                    End If
                Else
                    ' The two leading zeros are the period debit and credit, since this account
                    ' had no rows in the main result.
                    Dim newRow As dsReports.AccBalanceReportRow = dtMain.AddAccBalanceReportRow(0, 0, rowInitial.RemDebit, rowInitial.RemCredit, rowInitial.AccID, rowInitial.Title, rowInitial.Selected, rowInitial.AccCode, rowInitial.ReportCount, rowInitial.Level, CType(rowInitial.Debit, Int64), rowInitial.Credit, 0, 0)
                    ' Colors start as null on added rows.
                    newRow.SetForeColorNull()
                    newRow.SetBackColorNull()
                End If
            End If
        Next
        dtMain.EndLoadData()
    End Sub

    ''' <summary>
    ''' Shown, Enter and GotFocus all run the same focus logic as activation.
    ''' </summary>
    Private Sub BalancePanelRev_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Balance_Activated(sender, e)
    End Sub

    Private Sub BalancePanelRev_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Balance_Activated(sender, e)
    End Sub

    Private Sub BalancePanelRev_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Balance_Activated(sender, e)
    End Sub

    Private Sub rbTypeControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' When both buttons are disabled, the menu items keep their previous state; otherwise they
        ' mirror the buttons.
        If Not btnPrint.Enabled AndAlso Not btnShow.Enabled Then Exit Sub
        miPrint.Enabled = btnPrint.Enabled
        miShow.Enabled = btnShow.Enabled
    End Sub

End Class
