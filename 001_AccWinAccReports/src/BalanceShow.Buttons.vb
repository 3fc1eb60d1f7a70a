' Wires this form's ledger, project and cost-center buttons and menu items to the shared
' btnShowDoc_Click handler, passing the original sender along, and manages the grid's row
' selection. Saving, loading and clearing selections all use one key built from the main
' connection's database name followed by the current user's ID, so each database and user pair
' keeps its own stored selection.
Imports AccWin.AccTools
Imports DorraTia

Partial Public Class BalanceShow
    Inherits BaseFormRad

    Private Sub btnShowLedger_Click(sender As Object, e As EventArgs) Handles btnShowLedger.Click
        ' The sender is forwarded unchanged, so btnShowDoc_Click receives the control that was
        ' actually clicked.
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miShowCostCenter_Click(sender As Object, e As EventArgs) Handles miShowCostCenter.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miShowProject_Click(sender As Object, e As EventArgs) Handles miShowProject.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub btnProject_Click(sender As Object, e As EventArgs) Handles btnProject.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub btnCostCenter_Click(sender As Object, e As EventArgs) Handles btnCostCenter.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub btnSelectRev_Click(sender As Object, e As EventArgs) Handles btnSelectRev.Click
        grdMainNoAutoSize.ReverseSelected()
    End Sub

    Private Sub btnSaveSelect_Click(sender As Object, e As EventArgs) Handles btnSaveSelect.Click
        grdMainNoAutoSize.SaveSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
    End Sub

    Private Sub btnLoadSelect_Click(sender As Object, e As EventArgs) Handles btnLoadSelect.Click
        grdMainNoAutoSize.LoadSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
    End Sub

    Private Sub btnClearSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSelect.Click
        Dim MsgText = "با این عمل، وضعیت انتخاب‌های این لیست <B><BLU>برای کلیه وضعیت‌های گزارش‌گیری</BLU></B>" _
                  & " در این سیستم حذف می‌شوند."
        Dim MsgTitle = "دقت نمایید"
        ' Clearing runs only after the user answers Yes; any other result leaves the stored
        ' selection untouched.
        If DalsaTor.Show(MsgText & vbCrLf & vbCrLf &
                         "<B><RED>آیا می‌خواهید ادامه دهید؟</RED></B>", MsgTitle,
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            grdMainNoAutoSize.ClearSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
        End If
    End Sub

End Class
