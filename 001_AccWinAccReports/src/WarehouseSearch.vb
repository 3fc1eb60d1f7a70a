' Dialog that collects warehouse search criteria and reports the user's choice through
' DialogResult. Show closes it with OK, Cancel closes it with Cancel, and Clear resets the filters
' while leaving it open. The menu items call the same button handlers, so each action behaves the
' same from either place.
Imports AccWin.AccTools

Public Class WarehouseSearch
    Inherits BaseForm


    Public Sub New()
        InitializeComponent()
        ' Only the To box's mask is checked; when it already matches the company setting, neither
        ' date box gets its calendar type or mask updated.
        If Me.txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            Me.txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            Me.txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask

            Me.txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            Me.txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    Private Sub cbByNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbByNumber.CheckedChanged, cbByDate.CheckedChanged, cbByRequest.CheckedChanged

    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' DialogResult is set before Close so the caller sees OK once ShowDialog returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.cbByNumber.Checked = False
        Me.cbByDate.Checked = False
        Me.cbByRequest.Checked = False
        Me.cbSearchFromStart.Checked = False
        Me.txtDescription.Text = String.Empty

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub miShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShow.Click
        btnShow_Click(sender, e)

    End Sub

    Private Sub miClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClear.Click
        btnClear_Click(sender, e)

    End Sub

End Class
