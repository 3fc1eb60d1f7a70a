' Search form for cheques: the constructor gives both date boxes the company's calendar type and
' mask, the three filter checkboxes each enable their own criteria panel, and the menu items
' forward to the Show and Clear buttons.
Imports DorraTia
Imports AccWin.AccTools
Public Class ChequeSearch


  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    If txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
      txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
      txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask

      txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
      txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
    End If

  End Sub

  ''' <summary>
  ''' One handler serves all three checkboxes and resyncs every panel, so any toggle leaves each
  ''' panel matching its checkbox.
  ''' </summary>
  Private Sub CB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
  Handles cbByDate.CheckedChanged, cbByNumber.CheckedChanged, cbByValue.CheckedChanged
    pnlByDate.Enabled = cbByDate.Checked
    pnlByNumber.Enabled = cbByNumber.Checked
    pnlByValue.Enabled = cbByValue.Checked


  End Sub

  Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
    cbByNumber.Checked = False
    cbByDate.Checked = False
    cbByValue.Checked = False

    ' After clearing, every status box is ticked, so no cheque status is excluded.
    cbCashed.Checked = True
    cbNotCashed.Checked = True
    cbReturn.Checked = True

    cbSearchFromStart.Checked = False
    txtDescription.Text = String.Empty


  End Sub

  Private Sub miShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShow.Click
    ' PerformClick runs the button's own Click handling, so the menu item and the button share one
    ' code path.
    btnShow.PerformClick()
  End Sub

  Private Sub miClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClear.Click
    btnClear.PerformClick()

  End Sub
End Class
