' Prints the report on request by storing the sort order and description, then reusing the print
' button's click handler.
Imports System.Data.OleDb
Imports AccWin.AccData
Imports AccWin.FenletorTools
Imports Telerik.WinControls.UI

Partial Public Class BalancePanel
    Inherits AccWin.AccTools.BaseFormRad

    Dim Description As Object
    Public Sub PrintReport(ByVal sender As System.Object, ByVal Sort As String, Desc As String)
        SortOrder = Sort
        Description = Desc
        ' Both fields are set first, so they hold this call's values when the click handler runs.
        btnPrint_Click(sender, Nothing)
    End Sub

End Class
