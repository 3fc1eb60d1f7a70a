' Lets the user drag elements of the invoice layout on pnlPaper with the left mouse button and
' shows where they would move. pnlPaper_MouseMove turns the pointer's offset from MouseDownStart
' into layout units using DPM and ZoomRatio. It then hands that offset to DrawLocation for
' whichever ActiveItem is selected. Boxes are passed as a rectangle; column and row dividers are
' passed as a single coordinate worked out from the column widths. The two MoveLocation overloads
' apply such an offset to a stored position, clamped to the margin. Drags only take effect once
' MouseDownStart holds a non-zero X.
Imports AccWin.AccTools
Imports Telerik.WinControls

Partial Public Class FactorPrint
    Inherits AccWin.AccTools.BaseFormRad

    ''' <summary>
    ''' ActiveFactor.PrintFormat, the index of PaperMargins.cbPrintFormat: 0 takes the layout and
    ''' the tax columns from the settings; 1 and 2 (one and two columns) and 5 (two columns with row
    ''' numbers) never show the new tax columns, the rest (3, 4, 6) always do.
    ''' </summary>
    Public Enum PrintFormats
        ''' <summary>
        ''' Value 0 is the only format whose tax-column choice depends on configuration rather than
        ''' on the format itself.
        ''' </summary>
        OldFormat = 0
        BigRadif = 1
        SmallRadif = 2
        ''' <summary>
        ''' Values 3, 4 and 6 have no member here; the handler reaches them through its Case Else.
        ''' </summary>
        SmallRadifNoZowj = 5
    End Enum

    ''' <summary>
    ''' Runs on every pointer move over the paper panel, but only acts while the left button drags
    ''' an item. It reports the offset in tspInfo and passes it to DrawLocation. It never writes to
    ''' ActiveFactor directly.
    ''' </summary>
    Private Sub pnlPaper_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseMove
        ' True when the tax columns (grand total, tax and levy, discount total, discount) sit left
        ' of the price columns. Several divider positions below shift by their widths when this is
        ' set.
        Dim NewTaxFormat As Boolean
        ' Worked out before the early returns, so it matches the current PrintFormat on every
        ' move. For example, format 3 falls to Case Else and gives True, and format 2 gives False.
        Select Case ActiveFactor.PrintFormat
            Case FactorPrint.PrintFormats.OldFormat
                NewTaxFormat = SharedData.AppConfig.Factor.UseNewTax
            Case FactorPrint.PrintFormats.BigRadif, FactorPrint.PrintFormats.SmallRadif, FactorPrint.PrintFormats.SmallRadifNoZowj
                NewTaxFormat = False
            Case Else
                NewTaxFormat = True
        End Select

        ' A zero X in MouseDownStart is taken to mean no drag is under way, so plain hovering does
        ' nothing.
        If MouseDownStart.X = 0 Then Return
        ' Windows can raise MouseMove repeatedly without the pointer moving. Remembering the last
        ' location skips those repeats and the redraws they would cause.
        If e.Location = PreviuseMouseLoc Then Return
        PreviuseMouseLoc = e.Location

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Double-click sequences are ignored, so a double click is not read as a drag.
            If e.Clicks > 1 Then Return
            ' Shown in raw screen pixels relative to the press point, before zoom or DPM are
            ' applied.
            tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X) & "   Y:" & (e.Location.Y - MouseDownStart.Y)
            ' The offset is press point minus current point, so dragging right or down gives
            ' negative numbers. Dividing by DPM and ZoomRatio turns pixels into layout units, and
            ' the Double result is rounded into the Integer. Example: press at X 100, pointer at
            ' 120, DPM 4, ZoomRatio 1 gives (100-120)/4/1 = -5. The offset always counts from the
            ' original press, never from the previous event.
            Dim Xmove As Integer = (MouseDownStart.X - e.Location.X) / DPM / ZoomRatio
            Dim Ymove As Integer = (MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio
            Dim LocMove As New Point(Xmove, Ymove)
            ' Movements under half a layout unit on both axes round to zero. They return here
            ' without setting AbortClick, so a small jitter still counts as a click.
            If LocMove.X = 0 AndAlso LocMove.Y = 0 Then Return
            ' Set as soon as the drag reaches at least one layout unit on either axis.
            AbortClick = True

            ' Not binds looser than the comparisons, so this reads as not in design mode and an
            ' item is selected. Plain And evaluates both sides, which is harmless because neither
            ' has side effects.
            If Not DesignMode = True And Not ActiveItem = ActiveItems.None Then

                With Me.ActiveFactor

                    ' Each positioned element is passed with its stored rectangle and the full
                    ' two-axis offset. Divider lines instead use the other DrawLocation form: a
                    ' single coordinate, one offset component, True for a vertical line moved
                    ' along X or False for a horizontal one moved along Y, and the two ends of the
                    ' line. An ActiveItem with no Case here is not drawn.
                    Select Case ActiveItem
                        Case FactorPrint.ActiveItems.Buyer
                            DrawLocation(.BuyerLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerAddress
                            DrawLocation(.BuyerAddressLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerAddressLbl
                            DrawLocation(.BuyerAddressLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerEmail
                            DrawLocation(.BuyerEmailLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerEmailLbl
                            DrawLocation(.BuyerEmailLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerFax
                            DrawLocation(.BuyerFaxLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerFaxLbl
                            DrawLocation(.BuyerFaxLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerFinancialCode
                            DrawLocation(.BuyerFinancialCodeLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerFinancialCodeLbl
                            DrawLocation(.BuyerFinancialCodeLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerSign
                            DrawLocation(.BuyerSignLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerTel
                            DrawLocation(.BuyerTelLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerTelLbl
                            DrawLocation(.BuyerTelLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerTitle
                            DrawLocation(.BuyerTitleLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerTitleLbl
                            DrawLocation(.BuyerTitleLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerWeb
                            DrawLocation(.BuyerWebLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerWebLbl
                            DrawLocation(.BuyerWebLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerShenas
                            DrawLocation(.BuyerShenasLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerShenasLbl
                            DrawLocation(.BuyerShenasLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerPosti
                            DrawLocation(.BuyerPostiLoc, LocMove)
                        Case FactorPrint.ActiveItems.BuyerPostiLbl
                            DrawLocation(.BuyerPostiLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.DateOf
                            DrawLocation(.DateLoc, LocMove)
                        Case FactorPrint.ActiveItems.DateOfLbl
                            DrawLocation(.DateLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Description
                            DrawLocation(.DescriptionLoc, LocMove)
                        Case FactorPrint.ActiveItems.DescriptionLbl
                            DrawLocation(.DescriptionLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.DescriptionLine
                            ' The description divider sits to the right of every column before it:
                            ' the optional tax block, total price, net price, unit, value and
                            ' description. In Zowjkol selling the unit slot becomes ZowjKolWidth
                            ' plus ZowjInUnitLineWidth, and the leading UnitWidth is cancelled by
                            ' the subtraction. In LHW selling the width, length and height columns
                            ' are added. IIf evaluates both branches and returns Object, so the
                            ' sum is late-bound.
                            DrawLocation(.DetailLoc.Left + IIf(NewTaxFormat, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + .DescriptionWidth + IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.Zowjkol, .ZowjKolWidth + .ZowjInUnitLineWidth - .UnitWidth, 0) + IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.LHW, .WidthWidth + .LenghtWidth + .HeighWidth, 0), LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.DetailTitleHeight
                            ' A horizontal line at the bottom of the detail header row,
                            ' DetailTitleHeight below DetailLoc.Top, spanning the full width of
                            ' the detail area. Only the Y offset is used.
                            DrawLocation(.DetailTitleHeight + .DetailLoc.Top, LocMove.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                        Case FactorPrint.ActiveItems.Avarez
                            DrawLocation(.AvarezLoc, LocMove)
                        Case FactorPrint.ActiveItems.AvarezLbl
                            DrawLocation(.AvarezLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Haml
                            DrawLocation(.HamlLoc, LocMove)
                        Case FactorPrint.ActiveItems.HamlLbl
                            DrawLocation(.HamlLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.PrePay
                            DrawLocation(.PrePayLoc, LocMove)
                        Case FactorPrint.ActiveItems.PrePayLbl
                            DrawLocation(.PrePayLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Discont
                            DrawLocation(.DiscontLoc, LocMove)
                        Case FactorPrint.ActiveItems.DiscontLbl
                            DrawLocation(.DiscontLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.DiscontTotal
                            DrawLocation(.DiscontTotalLoc, LocMove)
                        Case FactorPrint.ActiveItems.DiscontTotalLbl
                            DrawLocation(.DiscontTotalLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.ItemHeight
                            ' The row-height guide lies one ItemHeight below the header line. For
                            ' example, with Top 200, DetailTitleHeight 15 and ItemHeight 8 it is
                            ' drawn at 223.
                            DrawLocation(.ItemHeight + .DetailLoc.Top + .DetailTitleHeight, LocMove.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                        Case FactorPrint.ActiveItems.Logo
                            DrawLocation(.LogoLoc, LocMove)
                        Case FactorPrint.ActiveItems.Margin
                            ' The margin rectangle itself is dragged like any other box.
                            DrawLocation(.Margin, LocMove)
                        Case FactorPrint.ActiveItems.NetPriceLine
                            ' Example without tax columns: DetailLoc.Left 10, TotalPriceWidth 30,
                            ' NetPriceWidth 25 gives a divider at 65. With NewTaxFormat the four
                            ' tax-block widths are added first.
                            DrawLocation(.DetailLoc.Left + IIf(NewTaxFormat, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.Number
                            DrawLocation(.NumberLoc, LocMove)
                        Case FactorPrint.ActiveItems.NumberLbl
                            DrawLocation(.NumberLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxStatusLbl
                            DrawLocation(.TaxStatusLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxStatus
                            DrawLocation(.TaxStatusLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxidLbl
                            DrawLocation(.TaxidLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Taxid
                            DrawLocation(.TaxidLoc, LocMove)
                        Case FactorPrint.ActiveItems.IrTaxidLbl
                            DrawLocation(.IrTaxidLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.IrTaxid
                            DrawLocation(.IrTaxidLoc, LocMove)
                        Case FactorPrint.ActiveItems.IrTaxNumLbl
                            DrawLocation(.IrTaxNumLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.IrTaxNum
                            DrawLocation(.IrTaxNumLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxRefLbl
                            DrawLocation(.TaxRefLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxRef
                            DrawLocation(.TaxRefLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxFormTypeLbl
                            DrawLocation(.TaxFormTypeLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.TaxFormType
                            DrawLocation(.TaxFormTypeLoc, LocMove)
                        Case FactorPrint.ActiveItems.TolidAzLbl
                            DrawLocation(.TolidAzLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.TolidAz
                            DrawLocation(.TolidAzLoc, LocMove)
                        Case FactorPrint.ActiveItems.TolidLbl
                            DrawLocation(.TolidLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Tolid
                            DrawLocation(.TolidLoc, LocMove)
                        Case FactorPrint.ActiveItems.Payable
                            DrawLocation(.PayableLoc, LocMove)
                        Case FactorPrint.ActiveItems.PayableAlphabet
                            DrawLocation(.PayableAlphabetLoc, LocMove)
                        Case FactorPrint.ActiveItems.PayableLbl
                            DrawLocation(.PayableLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Seller
                            DrawLocation(.SellerLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerAddress
                            DrawLocation(.SellerAddressLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerAddressLbl
                            DrawLocation(.SellerAddressLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerEmail
                            DrawLocation(.SellerEmailLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerEmailLbl
                            DrawLocation(.SellerEmailLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerFax
                            DrawLocation(.SellerFaxLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerFaxLbl
                            DrawLocation(.SellerFaxLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerFinancialCode
                            DrawLocation(.SellerFinancialCodeLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerFinancialCodeLbl
                            DrawLocation(.SellerFinancialCodeLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerSign 'SellerSignature
                            DrawLocation(.SellerSignLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerTel
                            DrawLocation(.SellerTelLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerTelLbl
                            DrawLocation(.SellerTelLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerTitlelbl
                            DrawLocation(.SellerTitleLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerTitle
                            DrawLocation(.SellerTitleLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerWeb
                            DrawLocation(.SellerWebLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerWebLbl
                            DrawLocation(.SellerWebLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerShenas
                            DrawLocation(.SellerShenasLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerShenasLbl
                            DrawLocation(.SellerShenasLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerPosti
                            DrawLocation(.SellerPostiLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellerPostiLbl
                            DrawLocation(.SellerPostiLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.ValueSum
                            DrawLocation(.ValueSumLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellType
                            DrawLocation(.SellTypeLoc, LocMove)
                        Case FactorPrint.ActiveItems.SellTypeLbl
                            DrawLocation(.SellTypeLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.Sum
                            DrawLocation(.SumLoc, LocMove)
                        Case FactorPrint.ActiveItems.SumLbl
                            DrawLocation(.SumLblLoc, LocMove)
                        Case FactorPrint.ActiveItems.SumLine
                            ' The summary divider is measured from SummaryLoc rather than
                            ' DetailLoc and spans the summary box's height.
                            DrawLocation(.SumWidth + .SummaryLoc.Left, LocMove.X, True, .SummaryLoc.Top, .SummaryLoc.Bottom)
                        Case FactorPrint.ActiveItems.Summary
                            DrawLocation(.SummaryLoc, LocMove)
                        Case FactorPrint.ActiveItems.Title
                            DrawLocation(.TitleLoc, LocMove)
                        Case FactorPrint.ActiveItems.GrandTotalLine
                            ' The four tax-block dividers, this one and the next three, add their
                            ' widths from DetailLoc.Left without testing NewTaxFormat. Each one
                            ' adds a single further width to the previous one's position.
                            DrawLocation(.DetailLoc.Left + .GrandTotalWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.MaliatAvarezLine
                            DrawLocation(.DetailLoc.Left + .GrandTotalWidth + .MaliatAvarezWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.DiscontTotalLine
                            DrawLocation(.DetailLoc.Left + .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.DiscontLine
                            DrawLocation(.DetailLoc.Left + .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.TotalPriceLine
                            ' Same prefix as NetPriceLine without NetPriceWidth. The total-price
                            ' column is the first one after the optional tax block.
                            DrawLocation(.DetailLoc.Left + IIf(NewTaxFormat, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.UnitLine
                            ' Uses the same width chain as DescriptionLine, stopping after the
                            ' unit slot. That slot includes the Zowjkol replacement and the LHW
                            ' dimension columns.
                            DrawLocation(.DetailLoc.Left + IIf(NewTaxFormat, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.Zowjkol, .ZowjKolWidth + .ZowjInUnitLineWidth - .UnitWidth, 0) + IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.LHW, .WidthWidth + .LenghtWidth + .HeighWidth, 0), LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                        Case FactorPrint.ActiveItems.ValueLine
                            ' One ValueWidth past UnitLine. With Left 10, no tax block, default
                            ' selling type and widths 30, 25, 12, 20, it lands at 97.
                            DrawLocation(.DetailLoc.Left + IIf(NewTaxFormat, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.Zowjkol, .ZowjKolWidth + .ZowjInUnitLineWidth - .UnitWidth, 0) + IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.LHW, .WidthWidth + .LenghtWidth + .HeighWidth, 0) + .ValueWidth, LocMove.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                    End Select
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies a drag offset to a rectangle owned by the caller. Loc is ByRef because Rectangle is
    ''' a structure, and updating the copy alone would change nothing. Only X and Y are clamped, so
    ''' Width and Height stay the same and the right or bottom edge can pass the margin. Does
    ''' nothing unless DefineFactor is set.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal Move As Point)
        If Not DefineFactor Then Exit Sub

        ' Subtracts because the offset is press minus current. Example: Loc.X 50 with Move.X -5
        ' gives 55.
        Dim MovedPos As Integer = Loc.X - Move.X
        ' Clamped to the range 0 to Margin.Width. For a margin 40 wide, 55 becomes 40 and -3
        ' becomes 0. A value exactly equal to the width goes through the ElseIf and gets the same
        ' number.
        If MovedPos >= 0 AndAlso MovedPos < ActiveFactor.Margin.Width Then
            Loc.X = MovedPos
        ElseIf MovedPos > 0 Then
            Loc.X = ActiveFactor.Margin.Width
        Else
            Loc.X = 0
        End If

        ' Same rule on the vertical axis, bounded by Margin.Height.
        MovedPos = Loc.Y - Move.Y
        If MovedPos >= 0 AndAlso MovedPos < ActiveFactor.Margin.Height Then
            Loc.Y = MovedPos
        ElseIf MovedPos > 0 Then
            Loc.Y = ActiveFactor.Margin.Height
        Else
            Loc.Y = 0
        End If

        ' Replaces the pixel offset written by the mouse-move handler with the rectangle's
        ' resulting values.
        tspInfo.Text = RectToStr(Loc)

    End Sub
    ''' <summary>
    ''' Moves a single coordinate, as used for divider lines, with the same subtraction and gate as
    ''' the rectangle overload. Whatever the axis, the upper bound is always Margin.Height. For
    ''' example, Loc 300 with Move -20 and a height of 280 gives 280.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal Move As Integer)
        If Not DefineFactor Then Exit Sub
        Dim MovedPos As Integer = Loc - Move
        If MovedPos >= 0 AndAlso MovedPos < ActiveFactor.Margin.Height Then
            Loc = MovedPos
        ElseIf MovedPos > 0 Then
            Loc = ActiveFactor.Margin.Height
        Else
            Loc = 0
        End If
        ' Shows the clamped coordinate in tspInfo.
        tspInfo.Text = Loc.ToString
    End Sub


End Class
