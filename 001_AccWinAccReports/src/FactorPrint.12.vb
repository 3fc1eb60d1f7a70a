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
        If Me.DefineFactor Then

        Else
            With ActiveFactor
                Dim RemoveHeight As Integer = 0
                ' When the seller is printed, RemoveHeight stays 0 and the shifts below change nothing.
                If SharedData.AppConfig.Factor.PrintSeller = False Then
                    RemoveHeight = ActiveFactor.SellerLoc.Height
                End If
                .BuyerLoc.Y -= RemoveHeight
                .BuyerTitleLblLoc.Y -= RemoveHeight
                .BuyerTitleLoc.Y -= RemoveHeight

                .BuyerFinancialCodeLblLoc.Y -= RemoveHeight
                .BuyerFinancialCodeLoc.Y -= RemoveHeight

                .BuyerAddressLblLoc.Y -= RemoveHeight
                .BuyerAddressLoc.Y -= RemoveHeight

                .BuyerTelLblLoc.Y -= RemoveHeight
                .BuyerTelLoc.Y -= RemoveHeight

                .BuyerFaxLblLoc.Y -= RemoveHeight
                .BuyerFaxLoc.Y -= RemoveHeight

                .BuyerEmailLblLoc.Y -= RemoveHeight
                .BuyerEmailLoc.Y -= RemoveHeight

                .BuyerWebLblLoc.Y -= RemoveHeight
                .BuyerWebLoc.Y -= RemoveHeight

                .BuyerPostiLblLoc.Y -= RemoveHeight
                .BuyerPostiLoc.Y -= RemoveHeight

                .BuyerShenasLblLoc.Y -= RemoveHeight
                .BuyerShenasLoc.Y -= RemoveHeight
            End With
        End If
    End Sub

    Private Sub MoveUpSummary(ByVal MoveUp As Integer)

        With ActiveFactor
            .SummaryLoc.Y -= MoveUp
            .SumLblLoc.Y -= MoveUp
            .SumLoc.Y -= MoveUp

            .AvarezLblLoc.Y -= MoveUp
            .AvarezLoc.Y -= MoveUp

            .DiscontTotalLoc.Y -= MoveUp
            .DiscontTotalLblLoc.Y -= MoveUp

            .HamlLblLoc.Y -= MoveUp
            .HamlLoc.Y -= MoveUp

            .PrePayLblLoc.Y -= MoveUp
            .PrePayLoc.Y -= MoveUp

            .DiscontLblLoc.Y -= MoveUp
            .DiscontLoc.Y -= MoveUp

            .PayableLblLoc.Y -= MoveUp
            .PayableLoc.Y -= MoveUp

            .ValueSumLoc.Y -= MoveUp

            .SellTypeLblLoc.Y -= MoveUp
            .SellTypeLoc.Y -= MoveUp

            ' Only blocks below the table top move. Blocks beside or above it keep their place.
            If .PayableAlphabetLoc.Y > .DetailLoc.Y Then .PayableAlphabetLoc.Y -= MoveUp
            If .DescriptionLblLoc.Y > .DetailLoc.Y Then .DescriptionLblLoc.Y -= MoveUp
            If .DescriptionLoc.Y > .DetailLoc.Y Then .DescriptionLoc.Y -= MoveUp
            .SellerSignLoc.Y -= MoveUp
            .BuyerSignLoc.Y -= MoveUp

        End With

    End Sub
End Class
