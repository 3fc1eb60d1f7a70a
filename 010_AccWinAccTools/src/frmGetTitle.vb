''' <summary>
''' Shows a modal prompt with a caption and a text box and returns what was typed. GetText creates,
''' shows and disposes the form, and the two buttons set DialogResult and close it.
''' </summary>
Public Class frmGetTitle

  Public Shared Function GetText(Optional ByVal Title As String = "عنوان مورد نظر را وارد نماييد:", Optional ByVal DefaultVlue As String = "") As String
    Using Frm As New frmGetTitle
      Frm.lblTitle.Text = Title
      Frm.txtTitle.Text = DefaultVlue
      If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        Return Frm.txtTitle.Text
      Else
        ' Cancel, closing the window or any other non-OK result gives an empty string, which
        ' callers cannot tell apart from OK with an empty box.
        Return ""
      End If
    End Using
  End Function

  Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

End Class
