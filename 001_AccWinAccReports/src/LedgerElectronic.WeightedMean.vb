''' <summary>
''' The weighted mean and the export-end handler.
''' </summary>
Partial Public Class LedgerElectronic

    Private Sub btnWeightedMean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWeightedMean.Click
        ' With any grid row selected, only rows whose Selected column is true go to
        ' ShowWeightedMean; otherwise every row of the table does.
        LedgerShow.ShowWeightedMean(If(grdMainNoAutoSize.IsAnySelected, dsMain.AccDocumentGoods.Select("Selected"), dsMain.AccDocumentGoods.Select()), MdiParent)
    End Sub

    Private Sub grdMainNoAutoSize_ExportEnd(ByVal sender As Object, ByVal e As azDataGridViw.ExcelExportEvent) Handles grdMainNoAutoSize.ExportEnd
        ' The default cursor comes back once the grid's Excel export ends.
        Cursor = Cursors.Default
    End Sub
End Class
