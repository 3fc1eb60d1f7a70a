''' <summary>
''' Popup laid over a report row: shows voucher line ItemID (account, debit, credit, description)
''' and closes on Escape or when it loses focus.
''' </summary>
Public Class ShowDocItem
    Inherits BaseForm

    Friend WithEvents ucItem As ucDocItems

    Public Sub New()
        ucItem = New ucDocItems
        ucItem.Dock = DockStyle.Fill
        Controls.Add(ucItem)
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        KeyPreview = True
    End Sub

    Public Overloads Function ShowDialog(ByVal ItemID As Long) As DialogResult
        Using Doc As New Document
            ucItem.ActiveRow = Doc.FindItemByID(ItemID)
        End Using
        Return ShowDialog()
    End Function

    Private Sub ShowDocItem_Deactivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Deactivate
        Close()
    End Sub

    Private Sub ShowDocItem_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
