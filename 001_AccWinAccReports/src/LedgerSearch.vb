' A search dialog for ledger entries where each criterion checkbox enables its input panel, Clear
' resets the criteria and Cancel closes with a Cancel result. Menu items trigger the matching
' button clicks, so both share one behavior. Date boxes take their calendar mode and mask from
' company settings.
Imports AccWin.AccTools

Public Class LedgerSearch

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Me.txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            Me.txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            Me.txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask

            Me.txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            Me.txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all three checkboxes and resyncs every panel on any change.
    ''' </summary>
    Private Sub cbByNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbByNumber.CheckStateChanged, cbByDate.CheckStateChanged, cbByValue.CheckStateChanged
        pnlByNumber.Enabled = cbByNumber.Checked
        pnlByDate.Enabled = cbByDate.Checked
        pnlByDebit.Enabled = cbByValue.Checked
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Unchecking fires the shared handler, disabling the panels, but values inside them stay.
        Me.cbByNumber.Checked = False
        Me.cbByDate.Checked = False
        Me.cbByValue.Checked = False
        Me.cbSearchFromStart.Checked = False
        Me.txtDescription.Text = String.Empty

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub miShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShow.Click
        ' PerformClick runs btnShow's Click handlers.
        Me.btnShow.PerformClick()
    End Sub

    Private Sub miClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClear.Click
        Me.btnClear.PerformClick()
    End Sub
End Class
