' Keyboard editing for the FactorPrint print-layout designer, plus the automatic zoom choice for
' its preview. me_KeyDown reads the selected ActiveItem and either steps the selection with
' Ctrl+arrow, or passes other keys to MoveLocation for the location or width fields of
' ActiveFactor that belong to that item. When stepping, it skips items that the configured
' SellingType or the print format's tax setting rule out. After a handled key it calls
' SetLocations and records the outcome in BypassKey. SetAutoZoomRatio compares pnlMain's client
' size with the scaled Paper size and writes 50, 100 or 200 into txtZoom.
Imports AccTools.Tools
Imports AccData
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Enumerations
Imports System.Drawing.Printing
Imports AccData.LayoutManager
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports AccTools
Imports AccWin.AccTools

Partial Public Class FactorPrint
    Inherits AccWin.AccTools.BaseFormRad

    ''' <summary>
    ''' Handles keys in two modes: Ctrl with an arrow changes which layout item is selected, and
    ''' every other modifier state is handed to the per-item move logic. IsNewTax is worked out once
    ''' per key, before the guards, because only the Ctrl stepping reads it.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' When DefineFactor is False the method returns before touching ActiveItem, e.Handled or
        ' BypassKey, so BypassKey keeps whatever value an earlier key left in it.
        If Not DefineFactor Then Return

        ' IsNewTax only changes which lines Ctrl stepping skips. OldFormat follows the configured
        ' setting. The Radif formats never show the new tax lines, and every other format always
        ' does.
        Dim IsNewTax As Boolean
        Select Case ActiveFactor.PrintFormat
            Case PrintFormats.OldFormat
                IsNewTax = SharedData.AppConfig.Factor.UseNewTax
            Case PrintFormats.BigRadif, PrintFormats.SmallRadif, PrintFormats.SmallRadifNoZowj
                IsNewTax = False
            ' Any PrintFormats value not named in the two cases above lands here, so it is treated
            ' as showing the tax lines.
            Case Else
                IsNewTax = True
        End Select

        ' All three conditions must hold. In the designer, with nothing selected
        ' (ActiveItems.None), or when the key is already marked handled, the key passes through
        ' untouched and BypassKey is not reassigned.
        If Not DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso Not e.Handled Then
            ' e.Modifiers must equal Keys.Control exactly. Ctrl+Shift or Ctrl+Alt with an arrow
            ' fails this test and falls to the Else branch, where it moves the selected item like
            ' a plain arrow. Ctrl with a non-arrow key matches here but neither inner branch, so
            ' nothing is handled.
            If e.Modifiers = Keys.Control Then
                ' Forward step: Down and Right both advance. SellerSign is treated as the last
                ' item and wraps to Margin, and that wrap does not run any of the skip checks,
                ' because they sit in the Else.
                If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then
                    If ActiveItem = ActiveItems.SellerSign Then
                        ActiveItem = ActiveItems.Margin
                    Else
                        ActiveItem += 1
                        ' The Tolid-only run is skipped when the selling type is not Tolid. If
                        ' WidthLine has value n, landing on it adds 3 and reaches n+3. Landing on
                        ' LenghtLine adds 2 and landing on HeighLine adds 1, so the jump shrinks
                        ' by one for each step further into the run.
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.WidthLine Then ActiveItem += 3
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.LenghtLine Then ActiveItem += 2
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.HeighLine Then ActiveItem += 1
                        ' ZowjKolLine and ZowjInUnitLine are skipped the same way unless the
                        ' selling type is Kharidari, with jumps of 2 and 1.
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Kharidari AndAlso ActiveItem = ActiveItems.ZowjKolLine Then ActiveItem += 2
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Kharidari AndAlso ActiveItem = ActiveItems.ZowjInUnitLine Then ActiveItem += 1
                        ' The Tolid checks run a second time because a Zowj jump may land on
                        ' WidthLine, LenghtLine or HeighLine after the first pass has already
                        ' looked at them. Only this repeat catches such a landing.
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.WidthLine Then ActiveItem += 3
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.LenghtLine Then ActiveItem += 2
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.HeighLine Then ActiveItem += 1
                        ' With IsNewTax False, the four tax lines are skipped forward:
                        ' GrandTotalLine jumps 4, MaliatAvarezLine 3, DiscontTotalLine 2 and
                        ' DiscontLine 1. This check runs last and is not followed by another Tolid
                        ' or Zowj pass.
                        If Not IsNewTax Then
                            If ActiveItem = ActiveItems.GrandTotalLine Then ActiveItem += 4
                            If ActiveItem = ActiveItems.MaliatAvarezLine Then ActiveItem += 3
                            If ActiveItem = ActiveItems.DiscontTotalLine Then ActiveItem += 2
                            If ActiveItem = ActiveItems.DiscontLine Then ActiveItem += 1
                        End If
                    End If

                    ' Marking the key handled here is what makes SetLocations run and BypassKey
                    ' become True below.
                    e.Handled = True
                ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                    If ActiveItem = ActiveItems.Margin Then
                        ActiveItem = ActiveItems.SellerSign
                    Else
                        ActiveItem -= 1

                        ' Going backwards the subtraction grows the further along the run the
                        ' landing point sits: WidthLine subtracts 1, LenghtLine 2 and HeighLine 3.
                        ' For example, landing on HeighLine at value n moves to n-3.
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.WidthLine Then ActiveItem -= 1
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.LenghtLine Then ActiveItem -= 2
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.HeighLine Then ActiveItem -= 3
                        ' The Zowj pair reverses its forward jumps too: ZowjKolLine subtracts 1
                        ' and ZowjInUnitLine subtracts 2, applied only when the selling type is
                        ' not Kharidari.
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Kharidari AndAlso ActiveItem = ActiveItems.ZowjKolLine Then ActiveItem -= 1
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Kharidari AndAlso ActiveItem = ActiveItems.ZowjInUnitLine Then ActiveItem -= 2
                        ' Second Tolid pass, for the same reason as in the forward step: a Zowj
                        ' jump backwards may land inside the Tolid run.
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.WidthLine Then ActiveItem -= 1
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.LenghtLine Then ActiveItem -= 2
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.Tolid AndAlso ActiveItem = ActiveItems.HeighLine Then ActiveItem -= 3
                        ' Backward tax skip: GrandTotalLine subtracts 1, MaliatAvarezLine 2,
                        ' DiscontTotalLine 3 and DiscontLine 4, so entering the run from either
                        ' end leaves it in one move.
                        If Not IsNewTax Then
                            If ActiveItem = ActiveItems.GrandTotalLine Then ActiveItem -= 1
                            If ActiveItem = ActiveItems.MaliatAvarezLine Then ActiveItem -= 2
                            If ActiveItem = ActiveItems.DiscontTotalLine Then ActiveItem -= 3
                            If ActiveItem = ActiveItems.DiscontLine Then ActiveItem -= 4
                        End If
                    End If

                    e.Handled = True
                End If
            Else
                ' Any modifier state other than exactly Ctrl reaches this Select, including no
                ' modifier. An ActiveItem without a Case here leaves e.Handled as it was. Line and
                ' height items use the two-argument MoveLocation on a width or height value rather
                ' than a location.
                Select Case ActiveItem
                    Case ActiveItems.Buyer
                        ' Buyer moves the buyer location together with every buyer field and label
                        ' location listed below. BuyerSignLoc is not among them, so the buyer
                        ' signature moves only through its own BuyerSign item.
                        MoveLocation(ActiveFactor.BuyerLoc, e, True)
                        MoveLocation(ActiveFactor.BuyerAddressLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerAddressLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerEmailLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerEmailLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerFaxLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerFaxLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerTelLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerTelLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerTitleLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerTitleLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerWebLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerWebLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerShenasLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerShenasLblLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerPostiLoc, e, False)
                        MoveLocation(ActiveFactor.BuyerPostiLblLoc, e, False)
                    Case ActiveItems.BuyerAddress
                        ' Single items move just their own location, passing True as the first
                        ' call of each group case does.
                        MoveLocation(ActiveFactor.BuyerAddressLoc, e, True)
                    Case ActiveItems.BuyerAddressLbl
                        MoveLocation(ActiveFactor.BuyerAddressLblLoc, e, True)
                    Case ActiveItems.BuyerEmail
                        MoveLocation(ActiveFactor.BuyerEmailLoc, e, True)
                    Case ActiveItems.BuyerEmailLbl
                        MoveLocation(ActiveFactor.BuyerEmailLblLoc, e, True)
                    Case ActiveItems.BuyerFax
                        MoveLocation(ActiveFactor.BuyerFaxLoc, e, True)
                    Case ActiveItems.BuyerFaxLbl
                        MoveLocation(ActiveFactor.BuyerFaxLblLoc, e, True)
                    Case ActiveItems.BuyerFinancialCode
                        MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, e, True)
                    Case ActiveItems.BuyerFinancialCodeLbl
                        MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, e, True)
                    Case ActiveItems.BuyerSign
                        MoveLocation(ActiveFactor.BuyerSignLoc, e, True)
                    Case ActiveItems.BuyerTel
                        MoveLocation(ActiveFactor.BuyerTelLoc, e, True)
                    Case ActiveItems.BuyerTelLbl
                        MoveLocation(ActiveFactor.BuyerTelLblLoc, e, True)
                    Case ActiveItems.BuyerTitle
                        MoveLocation(ActiveFactor.BuyerTitleLoc, e, True)
                    Case ActiveItems.BuyerTitleLbl
                        MoveLocation(ActiveFactor.BuyerTitleLblLoc, e, True)
                    Case ActiveItems.BuyerWeb
                        MoveLocation(ActiveFactor.BuyerWebLoc, e, True)
                    Case ActiveItems.BuyerWebLbl
                        MoveLocation(ActiveFactor.BuyerWebLblLoc, e, True)
                    Case ActiveItems.BuyerShenas
                        MoveLocation(ActiveFactor.BuyerShenasLoc, e, True)
                    Case ActiveItems.BuyerShenasLbl
                        MoveLocation(ActiveFactor.BuyerShenasLblLoc, e, True)
                    Case ActiveItems.BuyerPosti
                        MoveLocation(ActiveFactor.BuyerPostiLoc, e, True)
                    Case ActiveItems.BuyerPostiLbl
                        MoveLocation(ActiveFactor.BuyerPostiLblLoc, e, True)
                    Case ActiveItems.ValueSum
                        MoveLocation(ActiveFactor.ValueSumLoc, e, True)
                    Case ActiveItems.SellType
                        MoveLocation(ActiveFactor.SellTypeLoc, e, True)
                    Case ActiveItems.SellTypeLbl
                        MoveLocation(ActiveFactor.SellTypeLblLoc, e, True)
                    Case ActiveItems.DateOf
                        MoveLocation(ActiveFactor.DateLoc, e, True)
                    Case ActiveItems.DateOfLbl
                        MoveLocation(ActiveFactor.DateLblLoc, e, True)
                    Case ActiveItems.Description
                        MoveLocation(ActiveFactor.DescriptionLoc, e, True)
                    Case ActiveItems.DescriptionLbl
                        MoveLocation(ActiveFactor.DescriptionLblLoc, e, True)
                    Case ActiveItems.DescriptionLine
                        MoveLocation(ActiveFactor.DescriptionWidth, e)
                    Case ActiveItems.DetailTitleHeight
                        MoveLocation(ActiveFactor.DetailTitleHeight, e)
                    Case ActiveItems.Avarez
                        MoveLocation(ActiveFactor.AvarezLoc, e, True)
                    Case ActiveItems.AvarezLbl
                        MoveLocation(ActiveFactor.AvarezLblLoc, e, True)
                    Case ActiveItems.Haml
                        MoveLocation(ActiveFactor.HamlLoc, e, True)
                    Case ActiveItems.HamlLbl
                        MoveLocation(ActiveFactor.HamlLblLoc, e, True)
                    Case ActiveItems.PrePay
                        MoveLocation(ActiveFactor.PrePayLoc, e, True)
                    Case ActiveItems.PrePayLbl
                        MoveLocation(ActiveFactor.PrePayLblLoc, e, True)
                    Case ActiveItems.Discont
                        MoveLocation(ActiveFactor.DiscontLoc, e, True)
                    Case ActiveItems.DiscontLbl
                        MoveLocation(ActiveFactor.DiscontLblLoc, e, True)
                    Case ActiveItems.DiscontTotal
                        MoveLocation(ActiveFactor.DiscontTotalLoc, e, True)
                    Case ActiveItems.DiscontTotalLbl
                        MoveLocation(ActiveFactor.DiscontTotalLblLoc, e, True)
                    Case ActiveItems.ItemHeight
                        ' After the move, ItemHeight is reset to 1 if it ends at 0 or below, so
                        ' the item height stays positive. For example, a result of 0 or -1 becomes
                        ' 1.
                        MoveLocation(ActiveFactor.ItemHeight, e)
                        If Not ActiveFactor.ItemHeight > 0 Then ActiveFactor.ItemHeight = 1
                    Case ActiveItems.Logo
                        MoveLocation(ActiveFactor.LogoLoc, e, True)
                    Case ActiveItems.Margin
                        MoveLocation(ActiveFactor.Margin, e, True)
                    Case ActiveItems.NetPriceLine
                        MoveLocation(ActiveFactor.NetPriceWidth, e)
                    Case ActiveItems.ZowjKolLine
                        ' Before ZowjKolWidth is moved, a negative ZowjInUnitLineWidth is raised
                        ' to 0. This check is on the other column and runs before the move, so it
                        ' corrects a value left by earlier edits.
                        If ActiveFactor.ZowjInUnitLineWidth < 0 Then ActiveFactor.ZowjInUnitLineWidth = 0
                        MoveLocation(ActiveFactor.ZowjKolWidth, e)
                    Case ActiveItems.ZowjInUnitLine
                        ' The mirror case raises a negative ZowjKolWidth to 1, not 0, before
                        ' ZowjInUnitLineWidth is moved.
                        If ActiveFactor.ZowjKolWidth < 0 Then ActiveFactor.ZowjKolWidth = 1
                        MoveLocation(ActiveFactor.ZowjInUnitLineWidth, e)
                    Case ActiveItems.WidthLine
                        MoveLocation(ActiveFactor.WidthWidth, e)
                    Case ActiveItems.LenghtLine
                        MoveLocation(ActiveFactor.LenghtWidth, e)
                    Case ActiveItems.HeighLine
                        MoveLocation(ActiveFactor.HeighWidth, e)
                    Case ActiveItems.Number
                        MoveLocation(ActiveFactor.NumberLoc, e, True)
                    Case ActiveItems.NumberLbl
                        MoveLocation(ActiveFactor.NumberLblLoc, e, True)
                    Case ActiveItems.TaxStatusLbl
                        MoveLocation(ActiveFactor.TaxStatusLblLoc, e, True)
                    Case ActiveItems.TaxStatus
                        MoveLocation(ActiveFactor.TaxStatusLoc, e, True)
                    Case ActiveItems.TaxidLbl
                        MoveLocation(ActiveFactor.TaxidLblLoc, e, True)
                    Case ActiveItems.Taxid
                        MoveLocation(ActiveFactor.TaxidLoc, e, True)
                    Case ActiveItems.IrTaxidLbl
                        MoveLocation(ActiveFactor.IrTaxidLblLoc, e, True)
                    Case ActiveItems.IrTaxid
                        MoveLocation(ActiveFactor.IrTaxidLoc, e, True)
                    Case ActiveItems.IrTaxNumLbl
                        MoveLocation(ActiveFactor.IrTaxNumLblLoc, e, True)
                    Case ActiveItems.IrTaxNum
                        MoveLocation(ActiveFactor.IrTaxNumLoc, e, True)
                    Case ActiveItems.TaxRefLbl
                        MoveLocation(ActiveFactor.TaxRefLblLoc, e, True)
                    Case ActiveItems.TaxRef
                        MoveLocation(ActiveFactor.TaxRefLoc, e, True)
                    Case ActiveItems.TaxFormTypeLbl
                        MoveLocation(ActiveFactor.TaxFormTypeLblLoc, e, True)
                    Case ActiveItems.TaxFormType
                        MoveLocation(ActiveFactor.TaxFormTypeLoc, e, True)
                    Case ActiveItems.TolidAzLbl
                        MoveLocation(ActiveFactor.TolidAzLblLoc, e, True)
                    Case ActiveItems.TolidAz
                        MoveLocation(ActiveFactor.TolidAzLoc, e, True)
                    Case ActiveItems.TolidLbl
                        MoveLocation(ActiveFactor.TolidLblLoc, e, True)
                    Case ActiveItems.Tolid
                        MoveLocation(ActiveFactor.TolidLoc, e, True)
                    Case ActiveItems.Payable
                        MoveLocation(ActiveFactor.PayableLoc, e, True)
                    Case ActiveItems.PayableAlphabet
                        MoveLocation(ActiveFactor.PayableAlphabetLoc, e, True)
                    Case ActiveItems.PayableLbl
                        MoveLocation(ActiveFactor.PayableLblLoc, e, True)
                    Case ActiveItems.Seller
                        ' Seller moves the seller location with all seller field and label
                        ' locations, and unlike Buyer this group includes SellerSignLoc, so the
                        ' signature travels with the block.
                        MoveLocation(ActiveFactor.SellerLoc, e, True)
                        MoveLocation(ActiveFactor.SellerAddressLoc, e, False)
                        MoveLocation(ActiveFactor.SellerAddressLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerEmailLoc, e, False)
                        MoveLocation(ActiveFactor.SellerEmailLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerFaxLoc, e, False)
                        MoveLocation(ActiveFactor.SellerFaxLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerFinancialCodeLoc, e, False)
                        MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerSignLoc, e, False)
                        MoveLocation(ActiveFactor.SellerTelLoc, e, False)
                        MoveLocation(ActiveFactor.SellerTelLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerTitleLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerTitleLoc, e, False)
                        MoveLocation(ActiveFactor.SellerWebLoc, e, False)
                        MoveLocation(ActiveFactor.SellerWebLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerShenasLoc, e, False)
                        MoveLocation(ActiveFactor.SellerShenasLblLoc, e, False)
                        MoveLocation(ActiveFactor.SellerPostiLoc, e, False)
                        MoveLocation(ActiveFactor.SellerPostiLblLoc, e, False)
                    Case ActiveItems.SellerAddress
                        MoveLocation(ActiveFactor.SellerAddressLoc, e, True)
                    Case ActiveItems.SellerAddressLbl
                        MoveLocation(ActiveFactor.SellerAddressLblLoc, e, True)
                    Case ActiveItems.SellerEmail
                        MoveLocation(ActiveFactor.SellerEmailLoc, e, True)
                    Case ActiveItems.SellerEmailLbl
                        MoveLocation(ActiveFactor.SellerEmailLblLoc, e, True)
                    Case ActiveItems.SellerFax
                        MoveLocation(ActiveFactor.SellerFaxLoc, e, True)
                    Case ActiveItems.SellerFaxLbl
                        MoveLocation(ActiveFactor.SellerFaxLblLoc, e, True)
                    Case ActiveItems.SellerFinancialCode
                        MoveLocation(ActiveFactor.SellerFinancialCodeLoc, e, True)
                    Case ActiveItems.SellerFinancialCodeLbl
                        MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, e, True)
                    Case ActiveItems.SellerSign
                        MoveLocation(ActiveFactor.SellerSignLoc, e, True)
                    Case ActiveItems.SellerTel
                        MoveLocation(ActiveFactor.SellerTelLoc, e, True)
                    Case ActiveItems.SellerTelLbl
                        MoveLocation(ActiveFactor.SellerTelLblLoc, e, True)
                    Case ActiveItems.SellerTitlelbl
                        MoveLocation(ActiveFactor.SellerTitleLblLoc, e, True)
                    Case ActiveItems.SellerTitle
                        MoveLocation(ActiveFactor.SellerTitleLoc, e, True)
                    Case ActiveItems.SellerWeb
                        MoveLocation(ActiveFactor.SellerWebLoc, e, True)
                    Case ActiveItems.SellerWebLbl
                        MoveLocation(ActiveFactor.SellerWebLblLoc, e, True)
                    Case ActiveItems.SellerShenas
                        MoveLocation(ActiveFactor.SellerShenasLoc, e, True)
                    Case ActiveItems.SellerShenasLbl
                        MoveLocation(ActiveFactor.SellerShenasLblLoc, e, True)
                    Case ActiveItems.SellerPosti
                        MoveLocation(ActiveFactor.SellerPostiLoc, e, True)
                    Case ActiveItems.SellerPostiLbl
                        MoveLocation(ActiveFactor.SellerPostiLblLoc, e, True)
                    Case ActiveItems.Sum
                        MoveLocation(ActiveFactor.SumLoc, e, True)
                    Case ActiveItems.SumLbl
                        MoveLocation(ActiveFactor.SumLblLoc, e, True)
                    Case ActiveItems.SumLine
                        MoveLocation(ActiveFactor.SumWidth, e)
                    Case ActiveItems.Summary
                        ' Summary carries the totals block along with it: Sum, Payable, Avarez,
                        ' Haml, PrePay, Discont, ValueSum, SellType and DiscontTotal locations
                        ' with their labels. PayableAlphabetLoc and the width lines are not in
                        ' this group and keep their places.
                        MoveLocation(ActiveFactor.SummaryLoc, e, True)
                        MoveLocation(ActiveFactor.SumLoc, e, False)
                        MoveLocation(ActiveFactor.SumLblLoc, e, False)
                        MoveLocation(ActiveFactor.PayableLoc, e, False)
                        MoveLocation(ActiveFactor.PayableLblLoc, e, False)
                        MoveLocation(ActiveFactor.AvarezLoc, e, False)
                        MoveLocation(ActiveFactor.AvarezLblLoc, e, False)
                        MoveLocation(ActiveFactor.HamlLoc, e, False)
                        MoveLocation(ActiveFactor.HamlLblLoc, e, False)
                        MoveLocation(ActiveFactor.PrePayLoc, e, False)
                        MoveLocation(ActiveFactor.PrePayLblLoc, e, False)
                        MoveLocation(ActiveFactor.DiscontLoc, e, False)
                        MoveLocation(ActiveFactor.DiscontLblLoc, e, False)
                        MoveLocation(ActiveFactor.ValueSumLoc, e, False)
                        MoveLocation(ActiveFactor.SellTypeLoc, e, False)
                        MoveLocation(ActiveFactor.SellTypeLblLoc, e, False)
                        MoveLocation(ActiveFactor.DiscontTotalLoc, e, False)
                        MoveLocation(ActiveFactor.DiscontTotalLblLoc, e, False)
                    Case ActiveItems.Title
                        MoveLocation(ActiveFactor.TitleLoc, e, True)
                    Case ActiveItems.GrandTotalLine
                        MoveLocation(ActiveFactor.GrandTotalWidth, e)
                    Case ActiveItems.MaliatAvarezLine
                        MoveLocation(ActiveFactor.MaliatAvarezWidth, e)
                    Case ActiveItems.DiscontTotalLine
                        MoveLocation(ActiveFactor.DiscontTotalWidth, e)
                    Case ActiveItems.DiscontLine
                        MoveLocation(ActiveFactor.DiscontWidth, e)
                    Case ActiveItems.TotalPriceLine
                        MoveLocation(ActiveFactor.TotalPriceWidth, e)
                    Case ActiveItems.UnitLine
                        MoveLocation(ActiveFactor.UnitWidth, e)
                    Case ActiveItems.ValueLine
                        MoveLocation(ActiveFactor.ValueWidth, e)
                End Select
            End If

            ' SetLocations runs only for a handled key. In the move branch nothing in this method
            ' sets e.Handled itself, so whether the layout is reapplied there depends on what the
            ' MoveLocation calls do with e.
            If e.Handled Then
                SetLocations()
            End If
            ' Assigned on every key that passes the guard above, so a key this handler did not
            ' consume resets BypassKey to False.
            BypassKey = e.Handled
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of three fixed zoom levels for the preview from how well Paper fits pnlMain.
    ''' Paper.Width and Paper.Height are multiplied by DPM before dividing the client size by them.
    ''' </summary>
    Private Sub SetAutoZoomRatio()
        Dim zoomx As Double = pnlMain.ClientSize.Width / (Paper.Width * DPM)
        Dim zoomy As Double = pnlMain.ClientSize.Height / (Paper.Height * DPM)

        Dim ZoomPercent As Double
        ' The smaller of the two ratios is used, so the page fits on both axes. Example: a
        ' 1000×700 client, Paper 210×297 and DPM 4 give zoomx 1000/840 ≈ 1.19 and zoomy 700/1188 ≈
        ' 0.589, so Floor(58.9) = 58.
        ZoomPercent = Math.Floor(Math.Min(100 * zoomx, 100 * zoomy))
        ' Bucketing: 80 or less gives 50, 81 to 189 gives 100, and 190 or more gives 200. The
        ' ElseIf test above 180 is reached only for values the first test rejected, so 181 to 189
        ' never reach it. In the example, 58 becomes 50.
        If ZoomPercent > 80 AndAlso ZoomPercent < 190 Then
            ZoomPercent = 100
        ElseIf ZoomPercent > 180 Then
            ZoomPercent = 200
        Else
            ZoomPercent = 50
        End If

        ' ToString on these whole numbers gives "50", "100" or "200". txtZoom is written only when
        ' its text differs, so repeated calls at the same panel size leave the box untouched.
        Dim newText As String = ZoomPercent.ToString
        If txtZoom.Text <> newText Then txtZoom.Text = newText
    End Sub

End Class
