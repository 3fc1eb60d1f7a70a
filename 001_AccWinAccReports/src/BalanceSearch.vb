''' <summary>
''' Dialog for choosing search options: each of two check boxes enables its own panel, Show and
''' Cancel close the form with OK or Cancel for the caller to read, and Clear resets the choices.
''' </summary>
Public Class BalanceSearch

#Region "Windows Procedures"
    ''' <summary>
    ''' One handler serves both check boxes, so any change resyncs both panels.
    ''' </summary>
    Private Sub cbByNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbByValue.CheckedChanged, cbByRem.CheckedChanged
        pnlByValue.Enabled = cbByValue.Checked
        pnlByRem.Enabled = cbByRem.Checked
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Unchecking a checked box raises CheckedChanged, which also disables its panel.
        cbByValue.Checked = False
        cbByRem.Checked = False
        cbSearchFromStart.Checked = False
        txtTitle.Text = String.Empty
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub miShow_Click(sender As System.Object, e As System.EventArgs) Handles miShow.Click
        ' Menu items reuse the button handlers, so both paths act alike.
        btnShow_Click(sender, e)
    End Sub

    Private Sub miClear_Click(sender As System.Object, e As System.EventArgs) Handles miClear.Click
        btnClear_Click(sender, e)
    End Sub
#End Region

End Class
