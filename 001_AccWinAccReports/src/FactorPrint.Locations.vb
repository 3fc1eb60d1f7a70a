Imports AccWin.AccTools

''' <summary>
''' Paper, location and option helpers of the invoice layout, as in FactorPrintM. ApplyOptions
''' only lifts the buyer block when the seller is not printed; CalculateDetailRec sizes the table.
''' </summary>
Partial Public Class FactorPrint

    Public Sub SetLocations()
        pnlPaper.Refresh()

    End Sub
    Public Sub SetPictureSize()
        FactorPrintM.SetPictureSize(pnlPaper, pnlMain, Me.ClientSize, Paper, ZoomRatio)
    End Sub
    Private Sub ApplyOptions()
        ' While defining the layout, positions stay as saved so they can be edited.
        If Not Me.DefineFactor Then FactorPrintM.LiftBuyer(ActiveFactor)
    End Sub

    Private Sub MoveUpSummary(ByVal MoveUp As Integer)
        FactorPrintM.MoveUpSummary(ActiveFactor, MoveUp)
    End Sub
End Class
