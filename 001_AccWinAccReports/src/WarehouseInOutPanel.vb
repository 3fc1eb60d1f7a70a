' Collects a date or voucher range and a receipts-or-issues choice, and turns them into the query
' that fills the list window. Load seeds the ranges from the first and last warehouse dates and
' the last warehouse number. Each press of the show key opens a new list as a sibling MDI child,
' and that window's document requests are raised again from this panel. The WHERE text comes from
' WarehousePanel's shared filters, which add their values to the same command as parameters.
Imports System.Data.SqlClient

''' <summary>
''' Settings panel of the list of warehouse receipts (or, with cbOutput, issues) in a date or
''' voucher range. Show opens WarehouseInOutShow, which reads these controls and calls PrepareData.
''' </summary>
Public Class WarehouseInOutPanel
    Inherits BaseForm

    Public Event ShowDocument As LedgerShow.ShowDocHandler

    Friend WithEvents rbByDate, rbByDoc As RadioButton
    Friend WithEvents txtDateFrom, txtDateTo As AccDateFull
    Friend WithEvents txtDocFrom, txtDocTo As azNumericUpDown
    Friend WithEvents cbOutput, cbUseUnit2 As CheckBox
    Friend WithEvents btnShow, btnCancel As Button

    Public Sub New()
        rbByDate = New RadioButton With {.Text = "تاریخ", .Checked = True}
        rbByDoc = New RadioButton With {.Text = "سند"}
        txtDateFrom = New AccDateFull : txtDateTo = New AccDateFull
        txtDocFrom = New azNumericUpDown : txtDocTo = New azNumericUpDown
        cbOutput = New CheckBox With {.Text = "حواله‌ها (صادره)"}
        cbUseUnit2 = New CheckBox With {.Text = "واحد دوم"}
        btnShow = New Button With {.Text = "&نمایش"}
        btnCancel = New Button With {.Text = "&انصراف", .DialogResult = Windows.Forms.DialogResult.Cancel}
        ' Four rows give a client height of 4 × 30 + 12 = 132; in a three-control row each control
        ' is 150 wide, placed at x 324, 168 and 12.
        WarehousePanel.LayRows(Me, New Control()() {
            New Control() {rbByDate, txtDateFrom, txtDateTo},
            New Control() {rbByDoc, txtDocFrom, txtDocTo},
            New Control() {cbOutput, cbUseUnit2},
            New Control() {btnShow, btnCancel}})
        Text = "رسید و حواله‌های انبار"
        AcceptButton = btnShow
        CancelButton = btnCancel
        ' The company's date type and mask are applied to both boxes only when the To box's mask
        ' differs from the company mask.
        If txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    Private Sub WarehouseInOutPanel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        Using x As New Warehouse()
            txtDateFrom.DateValue = New PersianDate(x.GetFirstDate(""))
            ' A first date whose Year comes back as 0 is replaced by a new PersianDate; the last
            ' date below is handled the same way.
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
            txtDateTo.DateValue = New PersianDate(x.GetLastDate(""))
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
            txtDocFrom.Minimum = 0 : txtDocTo.Minimum = 0
            ' Both voucher boxes start at 0 and share the last warehouse number as their upper
            ' bound; txtDocTo is then set to that bound.
            txtDocFrom.Maximum = x.GetLastNumber() : txtDocTo.Maximum = txtDocFrom.Maximum
        End Using
        txtDocTo.Value = txtDocTo.Maximum
        ' Called directly so the enabled boxes match the initial choice of dates; the handler
        ' ignores its arguments.
        rbByDate_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbByDate.CheckedChanged, rbByDoc.CheckedChanged
        txtDateFrom.Enabled = rbByDate.Checked : txtDateTo.Enabled = rbByDate.Checked
        txtDocFrom.Enabled = rbByDoc.Checked : txtDocTo.Enabled = rbByDoc.Checked
    End Sub

    Private Sub frmShow_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShow.Click
        Dim frm As New WarehouseInOutShow
        ' The handler is attached per window, so each opened list sends its document requests back
        ' through this panel.
        AddHandler frm.ShowDocument, AddressOf frmShow_ShowDocument
        frm.MdiParent = MdiParent
        frm.Show(Me)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills ds.ViwAccWarehouse with the receipt lines (issue lines with cbOutput) of the user's
    ''' warehouses in the chosen range. The summary window reads the same lines.
    ''' </summary>
    Public Sub PrepareData(ByRef ds As dsReports2, Optional ByVal Summary As Boolean = False)
        Using Cmd As New SqlCommand("", SharedData.MainConnection)
            ' No number range is offered here, so ByNum is False and the range is dates or voucher
            ' numbers; the number boxes go in as Nothing because that branch is never taken.
            Dim Where As String = WarehousePanel.RangeFilter(Cmd, rbByDate.Checked, False, txtDateFrom, txtDateTo, Nothing, Nothing, txtDocFrom, txtDocTo)
            Where &= If(cbOutput.Checked, " AND RequestOut <> 0", " AND RequestIn <> 0") & WarehousePanel.WarehouseFilter(Cmd, 0)
            ' With cbOutput checked only lines whose RequestOut is not 0 remain, otherwise only
            ' lines whose RequestIn is not 0; index 0 then limits them to the user's own
            ' warehouses.
            Cmd.CommandText = "SELECT * FROM ViwAccWarehouse WITH(NOLOCK) WHERE " & Where
            Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
            ' Constraints are turned off and the table emptied before Fill, so a repeat call
            ' replaces the earlier lines instead of adding to them.
            ds.EnforceConstraints = False
            ds.ViwAccWarehouse.Clear()
            Using da As New SqlDataAdapter(Cmd)
                da.Fill(ds.ViwAccWarehouse)
            End Using
        End Using
        ' Lines are ordered by date, then number, with ID breaking ties.
        ds.ViwAccWarehouse.DefaultView.Sort = "Date, Number, ID"
    End Sub
End Class
