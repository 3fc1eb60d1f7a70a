' Lets the user drag elements of the active factor's print layout across the paper panel. Each
' mouse move is turned from screen pixels into layout units and sent to the stored position of
' whichever element ActiveItem names. That position is either a rectangle or a single x or y
' coordinate of a column or row divider. The handler shares MouseDownStart, PreviuseMouseLoc,
' AbortClick, DPM and ZoomRatio with the form's other members. A move has effect only after
' MouseDownStart has been given a nonzero X. The two MoveLocation overloads clamp a shifted
' position to the margin size and show the result in tspInfo.
Imports System.Data.SqlClient
Imports AccWin.AccData
Imports AccWin.AccTools
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Telerik.WinControls

Partial Public Class FactorPrintM
    Inherits BaseFormRad

    ''' <summary>
    ''' Runs on every mouse move over the paper panel. Each early exit is cheap and comes before any
    ''' layout value is touched. Only a left-button, single-click drag that amounts to at least one
    ''' whole layout unit reaches the Select Case.
    ''' </summary>
    Private Sub pnlPaper_MouseMove(sender As Object, e As MouseEventArgs) _
        Handles pnlPaper.MouseMove

        ' When True, the four new-tax columns (GrandTotal, MaliatAvarez, DiscontTotal, Discont)
        ' come ahead of TotalPrice in every divider sum below that tests this flag.
        ' SarlovhaBeHameMaliatat follows the UseNewTax setting. Every other format is True except
        ' StandardeMotevaseteRiyal, StandardeArzeShKh and StandardA4.
        Dim NewTaxStatus As Boolean = If(ActiveFactor.PrintFormat = PrintFormatE.SarlovhaBeHameMaliatat, SharedData.AppConfig.Factor.UseNewTax, Not (ActiveFactor.PrintFormat = PrintFormatE.StandardeMotevaseteRiyal OrElse ActiveFactor.PrintFormat = PrintFormatE.StandardeArzeShKh OrElse
            ActiveFactor.PrintFormat = PrintFormatE.StandardA4))

        ' A zero MouseDownStart.X is taken to mean no drag is in progress.
        If MouseDownStart.X = 0 Then Exit Sub
        ' Repeated events at the same point are dropped, so a drag step is not applied twice.
        If e.Location = PreviuseMouseLoc Then Exit Sub

        ' The location is stored before the button checks, so even ignored moves update the repeat
        ' filter.
        PreviuseMouseLoc = e.Location

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Exit Sub

        ' Shows the raw pixel offset from the press point. Unlike MoveTo, it is not scaled and not
        ' sign-reversed.
        tspInfo.Text = "X:" & CType(e.Location.X - MouseDownStart.X, String) & "   Y:" & CType(e.Location.Y - MouseDownStart.Y, String)
        ' MoveTo is the press point minus the current point, divided by DPM and ZoomRatio, so it
        ' is in layout units and reversed in sign. For example, start X 100, current X 130, DPM 4
        ' and ZoomRatio 1.5 give (100-130)/4/1.5 = -5. MoveLocation subtracts this, so the element
        ' moves 5 units right. CType rounds the Double to the nearest Integer.
        Dim MoveTo As New Point(CType((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio, Integer), CType((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio, Integer))

        ' Movements smaller than half a layout unit round to zero and end here, before AbortClick
        ' is set.
        If MoveTo.X = 0 AndAlso MoveTo.Y = 0 Then Exit Sub

        ' Set only once a real displacement exists, so jitter under one unit leaves the flag as it
        ' was.
        AbortClick = True
        If DesignMode Then Exit Sub
        ' With no element selected the drag has nothing to move; the pixel offset above is still
        ' shown.
        If ActiveItem = ActiveItems.None Then Exit Sub
        With ActiveFactor
            ' Two call shapes are used. Rectangle elements pass their location with the whole
            ' MoveTo. Divider lines pass one coordinate, one component of MoveTo, a Boolean, and
            ' the span the line is drawn across. True goes with an x position spanning Top to
            ' Bottom; False goes with a y position spanning Left to Right.
            Select Case ActiveItem
                Case ActiveItems.Buyer
                    DrawLocation(.BuyerLoc, MoveTo)
                Case ActiveItems.BuyerAddress
                    DrawLocation(.BuyerAddressLoc, MoveTo)
                Case ActiveItems.BuyerAddressLbl
                    DrawLocation(.BuyerAddressLblLoc, MoveTo)
                Case ActiveItems.BuyerEmail
                    DrawLocation(.BuyerEmailLoc, MoveTo)
                Case ActiveItems.BuyerEmailLbl
                    DrawLocation(.BuyerEmailLblLoc, MoveTo)
                Case ActiveItems.BuyerFax
                    DrawLocation(.BuyerFaxLoc, MoveTo)
                Case ActiveItems.BuyerFaxLbl
                    DrawLocation(.BuyerFaxLblLoc, MoveTo)
                Case ActiveItems.BuyerFinancialCode
                    DrawLocation(.BuyerFinancialCodeLoc, MoveTo)
                Case ActiveItems.BuyerFinancialCodeLbl
                    DrawLocation(.BuyerFinancialCodeLblLoc, MoveTo)
                Case ActiveItems.BuyerSign
                    DrawLocation(.BuyerSignLoc, MoveTo)
                Case ActiveItems.BuyerTel
                    DrawLocation(.BuyerTelLoc, MoveTo)
                Case ActiveItems.BuyerTelLbl
                    DrawLocation(.BuyerTelLblLoc, MoveTo)
                Case ActiveItems.BuyerTitle
                    DrawLocation(.BuyerTitleLoc, MoveTo)
                Case ActiveItems.BuyerTitleLbl
                    DrawLocation(.BuyerTitleLblLoc, MoveTo)
                Case ActiveItems.BuyerWeb
                    DrawLocation(.BuyerWebLoc, MoveTo)
                Case ActiveItems.BuyerWebLbl
                    DrawLocation(.BuyerWebLblLoc, MoveTo)
                Case ActiveItems.BuyerShenas
                    DrawLocation(.BuyerShenasLoc, MoveTo)
                Case ActiveItems.BuyerShenasLbl
                    DrawLocation(.BuyerShenasLblLoc, MoveTo)
                Case ActiveItems.BuyerPosti
                    DrawLocation(.BuyerPostiLoc, MoveTo)
                Case ActiveItems.BuyerPostiLbl
                    DrawLocation(.BuyerPostiLblLoc, MoveTo)
                Case ActiveItems.DateOf
                    DrawLocation(.DateLoc, MoveTo)
                Case ActiveItems.DateOfLbl
                    DrawLocation(.DateLblLoc, MoveTo)
                Case ActiveItems.Description
                    DrawLocation(.DescriptionLoc, MoveTo)
                Case ActiveItems.DescriptionLbl
                    DrawLocation(.DescriptionLblLoc, MoveTo)
                ' Column dividers are cumulative sums of column widths measured from
                ' DetailLoc.Left. IIf returns Object, so each sum is late bound and is converted
                ' back with CType. For ZowjInUnit, UnitWidth is replaced by ZowjKolWidth plus
                ' ZowjInUnitLineWidth. For SizeSelling, the three size widths are added. This line
                ' lies after the Value and Description columns.
                Case ActiveItems.DescriptionLine
                    DrawLocation(CType(.DetailLoc.Left +
                                      IIf(NewTaxStatus, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) +
                                      .TotalPriceWidth +
                                      .NetPriceWidth +
                                      .UnitWidth +
                                      .ValueWidth +
                                      .DescriptionWidth +
                                      IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.ZowjInUnit, .ZowjKolWidth + .ZowjInUnitLineWidth - .UnitWidth, 0) +
                                      IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.SizeSelling,
                                          .WidthWidth +
                                          .LenghtWidth +
                                          .HeighWidth,
                                          0),
                                      Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)

                ' The y position of the header row's lower edge: DetailLoc.Top plus
                ' DetailTitleHeight.
                Case ActiveItems.DetailTitleHeight
                    DrawLocation(.DetailTitleHeight + .DetailLoc.Top, MoveTo.Y, False, .DetailLoc.Left, .DetailLoc.Right)

                Case ActiveItems.Avarez
                    DrawLocation(.AvarezLoc, MoveTo)
                Case ActiveItems.AvarezLbl
                    DrawLocation(.AvarezLblLoc, MoveTo)
                Case ActiveItems.Haml
                    DrawLocation(.HamlLoc, MoveTo)
                Case ActiveItems.HamlLbl
                    DrawLocation(.HamlLblLoc, MoveTo)
                Case ActiveItems.PrePay
                    DrawLocation(.PrePayLoc, MoveTo)
                Case ActiveItems.PrePayLbl
                    DrawLocation(.PrePayLblLoc, MoveTo)
                Case ActiveItems.Discont
                    DrawLocation(.DiscontLoc, MoveTo)
                Case ActiveItems.DiscontLbl
                    DrawLocation(.DiscontLblLoc, MoveTo)
                Case ActiveItems.DiscontTotal
                    DrawLocation(.DiscontTotalLoc, MoveTo)
                Case ActiveItems.DiscontTotalLbl
                    DrawLocation(.DiscontTotalLblLoc, MoveTo)

                ' The y position below the first item row: the top, plus the title height, plus
                ' one ItemHeight.
                Case ActiveItems.ItemHeight
                    DrawLocation(.ItemHeight + .DetailLoc.Top + .DetailTitleHeight, MoveTo.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.Logo
                    DrawLocation(.LogoLoc, MoveTo)
                ' The margin rectangle itself is dragged. The MoveLocation overloads clamp against
                ' its Width and Height.
                Case ActiveItems.Margin
                    DrawLocation(.Margin, MoveTo)
                ' Worked example: Left 10, TotalPriceWidth 30 and NetPriceWidth 25 put this line
                ' at x 65 when NewTaxStatus is False. When it is True, the four tax-column widths
                ' are added first.
                Case ActiveItems.NetPriceLine
                    DrawLocation(CType(.DetailLoc.Left +
                                   IIf(NewTaxStatus, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) +
                                   .TotalPriceWidth +
                                   .NetPriceWidth, Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.Number
                    DrawLocation(.NumberLoc, MoveTo)
                Case ActiveItems.NumberLbl
                    DrawLocation(.NumberLblLoc, MoveTo)
                Case ActiveItems.TaxStatusLbl
                    DrawLocation(.TaxStatusLblLoc, MoveTo)
                Case ActiveItems.TaxStatus
                    DrawLocation(.TaxStatusLoc, MoveTo)
                Case ActiveItems.TaxidLbl
                    DrawLocation(.TaxidLblLoc, MoveTo)
                Case ActiveItems.Taxid
                    DrawLocation(.TaxidLoc, MoveTo)
                Case ActiveItems.IrTaxidLbl
                    DrawLocation(.IrTaxidLblLoc, MoveTo)
                Case ActiveItems.IrTaxid
                    DrawLocation(.IrTaxidLoc, MoveTo)
                Case ActiveItems.IrTaxNumLbl
                    DrawLocation(.IrTaxNumLblLoc, MoveTo)
                Case ActiveItems.IrTaxNum
                    DrawLocation(.IrTaxNumLoc, MoveTo)
                Case ActiveItems.TaxRefLbl
                    DrawLocation(.TaxRefLblLoc, MoveTo)
                Case ActiveItems.TaxRef
                    DrawLocation(.TaxRefLoc, MoveTo)
                Case ActiveItems.TaxFormTypeLbl
                    DrawLocation(.TaxFormTypeLblLoc, MoveTo)
                Case ActiveItems.TaxFormType
                    DrawLocation(.TaxFormTypeLoc, MoveTo)
                Case ActiveItems.TolidAzLbl
                    DrawLocation(.TolidAzLblLoc, MoveTo)
                Case ActiveItems.TolidAz
                    DrawLocation(.TolidAzLoc, MoveTo)
                Case ActiveItems.TolidLbl
                    DrawLocation(.TolidLblLoc, MoveTo)
                Case ActiveItems.Tolid
                    DrawLocation(.TolidLoc, MoveTo)
                Case ActiveItems.Payable
                    DrawLocation(.PayableLoc, MoveTo)
                Case ActiveItems.PayableAlphabet
                    DrawLocation(.PayableAlphabetLoc, MoveTo)
                Case ActiveItems.PayableLbl
                    DrawLocation(.PayableLblLoc, MoveTo)
                Case ActiveItems.Seller
                    DrawLocation(.SellerLoc, MoveTo)
                Case ActiveItems.SellerAddress
                    DrawLocation(.SellerAddressLoc, MoveTo)
                Case ActiveItems.SellerAddressLbl
                    DrawLocation(.SellerAddressLblLoc, MoveTo)
                Case ActiveItems.SellerEmail
                    DrawLocation(.SellerEmailLoc, MoveTo)
                Case ActiveItems.SellerEmailLbl
                    DrawLocation(.SellerEmailLblLoc, MoveTo)
                Case ActiveItems.SellerFax
                    DrawLocation(.SellerFaxLoc, MoveTo)
                Case ActiveItems.SellerFaxLbl
                    DrawLocation(.SellerFaxLblLoc, MoveTo)
                Case ActiveItems.SellerFinancialCode
                    DrawLocation(.SellerFinancialCodeLoc, MoveTo)
                Case ActiveItems.SellerFinancialCodeLbl
                    DrawLocation(.SellerFinancialCodeLblLoc, MoveTo)
                Case ActiveItems.SellerSign
                    DrawLocation(.SellerSignLoc, MoveTo)
                Case ActiveItems.SellerTel
                    DrawLocation(.SellerTelLoc, MoveTo)
                Case ActiveItems.SellerTelLbl
                    DrawLocation(.SellerTelLblLoc, MoveTo)
                Case ActiveItems.SellerTitlelbl
                    DrawLocation(.SellerTitleLblLoc, MoveTo)
                Case ActiveItems.SellerTitle
                    DrawLocation(.SellerTitleLoc, MoveTo)
                Case ActiveItems.SellerWeb
                    DrawLocation(.SellerWebLoc, MoveTo)
                Case ActiveItems.SellerWebLbl
                    DrawLocation(.SellerWebLblLoc, MoveTo)
                Case ActiveItems.SellerShenas
                    DrawLocation(.SellerShenasLoc, MoveTo)
                Case ActiveItems.SellerShenasLbl
                    DrawLocation(.SellerShenasLblLoc, MoveTo)
                Case ActiveItems.SellerPosti
                    DrawLocation(.SellerPostiLoc, MoveTo)
                Case ActiveItems.SellerPostiLbl
                    DrawLocation(.SellerPostiLblLoc, MoveTo)

                Case ActiveItems.ValueSum
                    DrawLocation(.ValueSumLoc, MoveTo)
                Case ActiveItems.SellType
                    DrawLocation(.SellTypeLoc, MoveTo)
                Case ActiveItems.SellTypeLbl
                    DrawLocation(.SellTypeLblLoc, MoveTo)

                Case ActiveItems.Sum
                    DrawLocation(.SumLoc, MoveTo)
                Case ActiveItems.SumLbl
                    DrawLocation(.SumLblLoc, MoveTo)
                ' The summary divider is measured from SummaryLoc.Left, not from DetailLoc, and
                ' spans the summary block's height.
                Case ActiveItems.SumLine
                    DrawLocation(.SumWidth + .SummaryLoc.Left, MoveTo.X, True, .SummaryLoc.Top, .SummaryLoc.Bottom)
                Case ActiveItems.Summary
                    DrawLocation(.SummaryLoc, MoveTo)
                Case ActiveItems.Title
                    DrawLocation(.TitleLoc, MoveTo)

                ' These four dividers always add the tax-column widths from the left edge, without
                ' testing NewTaxStatus.
                Case ActiveItems.GrandTotalLine
                    DrawLocation(.DetailLoc.Left + .GrandTotalWidth, MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.MaliatAvarezLine
                    DrawLocation(.DetailLoc.Left + .GrandTotalWidth + .MaliatAvarezWidth, MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.DiscontTotalLine
                    DrawLocation(CType(.DetailLoc.Left +
                                       .GrandTotalWidth +
                                       .MaliatAvarezWidth +
                                       .DiscontTotalWidth,
                                       Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)

                Case ActiveItems.DiscontLine
                    DrawLocation(CType(.DetailLoc.Left +
                                       .GrandTotalWidth +
                                       .MaliatAvarezWidth +
                                       .DiscontTotalWidth +
                                       .DiscontWidth,
                                       Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)

                ' The first divider whose position depends on NewTaxStatus. Every later divider
                ' repeats the same tax prefix.
                Case ActiveItems.TotalPriceLine
                    DrawLocation(CType(.DetailLoc.Left +
                                       IIf(NewTaxStatus, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) +
                                       .TotalPriceWidth,
                                       Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)

                ' Same sum as DescriptionLine without ValueWidth and DescriptionWidth, so it marks
                ' the end of the unit area, including the Zowj or size columns.
                Case ActiveItems.UnitLine
                    DrawLocation(CType(.DetailLoc.Left +
                                       IIf(NewTaxStatus, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) +
                                       .TotalPriceWidth +
                                       .NetPriceWidth +
                                       .UnitWidth +
                                       IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.ZowjInUnit, .ZowjKolWidth + .ZowjInUnitLineWidth - .UnitWidth, 0) +
                                       IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.SizeSelling,
                                           .WidthWidth +
                                           .LenghtWidth +
                                           .HeighWidth,
                                           0),
                                       Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)

                ' Adds ValueWidth to the UnitLine sum. The order of terms matches the
                ' left-to-right column order used by DescriptionLine.
                Case ActiveItems.ValueLine
                    DrawLocation(CType(.DetailLoc.Left +
                                  IIf(NewTaxStatus, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) +
                                       .TotalPriceWidth +
                                       .NetPriceWidth +
                                       .UnitWidth +
                                       IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.ZowjInUnit, .ZowjKolWidth + .ZowjInUnitLineWidth - .UnitWidth, 0) +
                                       IIf(SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.SizeSelling,
                                           .WidthWidth +
                                           .LenghtWidth +
                                           .HeighWidth,
                                           0) +
                                       .ValueWidth,
                                       Integer), MoveTo.X, True, .DetailLoc.Top, .DetailLoc.Bottom)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Shifts a rectangle by the opposite of Move. Only X and Y are assigned, so the rectangle's
    ''' size never changes. ByRef makes the new position land in the variable the caller passed.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, Move As Point)
        ' Does nothing unless DefineFactor is set.
        If Not DefineFactor Then Exit Sub

        ' Worked example: Loc.X 50 and Move.X -5 give X 55. If Margin.Width is 200, a Loc.X of 198
        ' gives 203, which the ElseIf sets to 200.
        Dim X As Integer = Loc.X - Move.X
        ' In range means 0 up to just below Margin.Width. Values above it are set to Margin.Width
        ' itself, and negative values become 0.
        If X >= 0 AndAlso X < ActiveFactor.Margin.Width Then
            Loc.X = X
        ElseIf X > 0 Then
            Loc.X = ActiveFactor.Margin.Width
        Else
            Loc.X = 0
        End If

        ' Y is limited to the range 0 to Margin.Height in the same way as X.
        Dim Y As Integer = Loc.Y - Move.Y
        If Y >= 0 AndAlso Y < ActiveFactor.Margin.Height Then
            Loc.Y = Y
        ElseIf Y > 0 Then
            Loc.Y = ActiveFactor.Margin.Height
        Else
            Loc.Y = 0
        End If
        ' Shows the new rectangle in tspInfo, replacing the pixel offset written by the mouse-move
        ' handler.
        tspInfo.Text = RectToStr(Loc)
    End Sub
    ''' <summary>
    ''' Integer overload for a single coordinate. The new value is Loc minus Move, held between 0
    ''' and ActiveFactor.Margin.Height, whatever axis the value belongs to.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, Move As Integer)
        If Not DefineFactor Then Exit Sub

        ' Worked example: Loc 120, Move -10 and Margin.Height 300 give 130, which is kept. Loc 295
        ' with the same Move gives 305, which becomes 300.
        Dim Y As Integer = Loc - Move
        If Y >= 0 AndAlso Y < ActiveFactor.Margin.Height Then
            Loc = Y
        ElseIf Y > 0 Then
            Loc = ActiveFactor.Margin.Height
        Else
            Loc = 0
        End If
        ' Shows only the plain number, since there is no rectangle to format.
        tspInfo.Text = Loc.ToString()

    End Sub

End Class
