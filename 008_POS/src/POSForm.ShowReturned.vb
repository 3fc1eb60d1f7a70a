' Filters the POS detail view to the active row's lines, and hides rows with Status 1 unless the
' checkbox is ticked.
Imports System.Drawing.Printing
Imports DorraTia
Imports FenletorTools
Imports AccData

Partial Public Class POSForm
    Inherits AccWin.AccTools.BaseForm

    Private Sub cbShowReturned_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowReturned.CheckedChanged

        Dim Filter = "MainID=" & ActiveRow.ID
        If Not cbShowReturned.Checked Then Filter &= " AND Status <> 1"

        ' The filter is only reassigned when its text differs from the one already applied.
        If dsoPOS.ViwPOSDetail.DefaultView.RowFilter = Filter Then Exit Sub

        dsoPOS.ViwPOSDetail.DefaultView.RowFilter = Filter

    End Sub

End Class
