' Handles key presses on the form to edit the print layout held in ActiveFactor. Ctrl with an
' arrow key moves the ActiveItem selection forward or backward through the ActiveItems values,
' wrapping at both ends and skipping item groups depending on the configured selling type and on
' whether tax is in use. Any other key is handed, together with the matching location or width
' fields of ActiveFactor, to MoveLocation, and some items carry a whole group of related fields
' along with them. After a handled key, SetLocations runs and BypassKey records whether the key
' was consumed, so the handler relies on DefineFactor, ActiveFactor, ActiveItem and the shared
' factor configuration, all held outside this method.
Imports AccWin.AccTools

Partial Public Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad

#Region "Variables"

#End Region

#Region "Overriden Event"


    ''' <summary>
    ''' Runs for every key the form receives. Ctrl+arrow changes which layout item is selected, and
    ''' any other key is offered to the selected item's position or width through MoveLocation.
    ''' Handled keys trigger SetLocations.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' With no factor defined, ActiveFactor is not read at all, so the handler exits before
        ' touching PrintFormat or any layout field, and BypassKey keeps its previous value.
        If Not DefineFactor Then Return

        ' UseTax only affects Ctrl+arrow navigation, where it decides whether the four discount
        ' and total line items can be selected. It is computed on every key, even when the
        ' navigation branch is not reached.
        Dim UseTax As Boolean
        ' For this print format, tax use follows the UseNewTax configuration flag instead of being
        ' fixed by the format itself.
        If ActiveFactor.PrintFormat = PrintFormatE.SarlovhaBeHameMaliatat Then
            UseTax = SharedData.AppConfig.Factor.UseNewTax
        ElseIf ActiveFactor.PrintFormat = PrintFormatE.StandardeMotevaseteRiyal OrElse ActiveFactor.PrintFormat = PrintFormatE.StandardeArzeShKh OrElse ActiveFactor.PrintFormat = PrintFormatE.StandardA4 Then
            UseTax = False
        Else
            UseTax = True
        End If

        ' Nothing happens in the designer, when no item is selected, or when an earlier handler
        ' already consumed the key. In those cases BypassKey is also left as it was.
        If Not DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso Not e.Handled Then
            ' The Ctrl branch only changes the selection and never calls MoveLocation. Keys with
            ' any other modifier combination, including Ctrl+Shift, fall to the move branch.
            If e.Modifiers = Keys.Control Then
                ' Down and Right both move forward. The increment relies on the ActiveItems
                ' members being declared in the same order as the navigation cycle.
                If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then
                    ' SellerSign is the last item in the cycle, and Ctrl+Down wraps from it to
                    ' Margin. The skip checks below are not applied after a wrap.
                    If ActiveItem = ActiveItems.SellerSign Then
                        ActiveItem = ActiveItems.Margin
                    Else
                        ' Steps to the next enumeration value, and the checks below then jump over
                        ' groups that do not apply. Each group's offsets are sized to land just
                        ' past the group if its members are adjacent in the order tested. For
                        ' example, if WidthLine, LenghtLine and HeighLine were 10, 11 and 12,
                        ' stepping from 9 to 10 and adding 3 gives 13.
                        ActiveItem += 1

                        ' Unless the selling type is Hard, the width, length and height column
                        ' lines are skipped. Whichever of the three the cursor lands on, the
                        ' offset takes it to the same point past the group.
                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Hard Then
                            If ActiveItem = ActiveItems.WidthLine Then ActiveItem += 3
                            If ActiveItem = ActiveItems.LenghtLine Then ActiveItem += 2
                            If ActiveItem = ActiveItems.HeighLine Then ActiveItem += 1
                        End If
                        ' Unless the selling type is Soft, the two Zowj line items are skipped: +2
                        ' from ZowjKolLine and +1 from ZowjInUnitLine.
                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Soft Then
                            If ActiveItem = ActiveItems.ZowjKolLine Then ActiveItem += 2
                            If ActiveItem = ActiveItems.ZowjInUnitLine Then ActiveItem += 1
                        End If
                        ' The Hard check runs a second time because the Zowj skip above can land
                        ' the cursor on one of the width, length or height items. Removing this
                        ' repeat would let such a landing stay selected.
                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Hard Then
                            If ActiveItem = ActiveItems.WidthLine Then ActiveItem += 3
                            If ActiveItem = ActiveItems.LenghtLine Then ActiveItem += 2
                            If ActiveItem = ActiveItems.HeighLine Then ActiveItem += 1
                        End If
                        ' When tax is not in use, the grand total, Maliat/Avarez, discount total
                        ' and discount lines are skipped as a group of four. This runs last, so a
                        ' landing produced by the earlier skips is tested as well.
                        If Not UseTax Then
                            If ActiveItem = ActiveItems.GrandTotalLine Then ActiveItem += 4
                            If ActiveItem = ActiveItems.MaliatAvarezLine Then ActiveItem += 3
                            If ActiveItem = ActiveItems.DiscontTotalLine Then ActiveItem += 2
                            If ActiveItem = ActiveItems.DiscontLine Then ActiveItem += 1
                        End If
                    End If
                    ' Marking the key handled makes SetLocations run below and sets BypassKey to
                    ' True.
                    e.Handled = True
                ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                    ' Margin is the first item in the cycle, so moving backward from it wraps to
                    ' SellerSign. As in the forward case, no skip checks run after the wrap.
                    If ActiveItem = ActiveItems.Margin Then
                        ActiveItem = ActiveItems.SellerSign
                    Else
                        ' Steps back one value. For example, with the selling type not Hard,
                        ' stepping back onto HeighLine subtracts 3, which lands just before
                        ' WidthLine if the three are adjacent.
                        ActiveItem -= 1

                        ' Unless Hard: WidthLine −1, LenghtLine −2 and HeighLine −3 each move the
                        ' cursor to the item just before the group.
                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Hard Then
                            If ActiveItem = ActiveItems.WidthLine Then ActiveItem -= 1
                            If ActiveItem = ActiveItems.LenghtLine Then ActiveItem -= 2
                            If ActiveItem = ActiveItems.HeighLine Then ActiveItem -= 3
                        End If
                        ' Unless Soft: ZowjKolLine −1 and ZowjInUnitLine −2 move the cursor to the
                        ' item before the Zowj pair.
                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Soft Then
                            If ActiveItem = ActiveItems.ZowjKolLine Then ActiveItem -= 1
                            If ActiveItem = ActiveItems.ZowjInUnitLine Then ActiveItem -= 2
                        End If
                        ' The check repeats because the Zowj skip above can land backward on one
                        ' of the width, length or height items.
                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Hard Then
                            If ActiveItem = ActiveItems.WidthLine Then ActiveItem -= 1
                            If ActiveItem = ActiveItems.LenghtLine Then ActiveItem -= 2
                            If ActiveItem = ActiveItems.HeighLine Then ActiveItem -= 3
                        End If
                        ' Without tax, each of the four total and discount lines subtracts just
                        ' enough to land before GrandTotalLine, for example −4 from DiscontLine.
                        If Not UseTax Then
                            If ActiveItem = ActiveItems.GrandTotalLine Then ActiveItem -= 1
                            If ActiveItem = ActiveItems.MaliatAvarezLine Then ActiveItem -= 2
                            If ActiveItem = ActiveItems.DiscontTotalLine Then ActiveItem -= 3
                            If ActiveItem = ActiveItems.DiscontLine Then ActiveItem -= 4
                        End If
                    End If
                    ' Ctrl with any other key is not marked handled here, so it leaves both the
                    ' layout and the selection unchanged.
                    e.Handled = True
                End If
            Else
                ' Without Ctrl, the key is passed to MoveLocation with the field of the selected
                ' item. Location fields use the three-argument call, while width and height lines
                ' use the two-argument call. Nothing in this branch sets e.Handled directly, so
                ' SetLocations and BypassKey depend on what MoveLocation does with e.
                Select Case ActiveItem
                    Case ActiveItems.Buyer
                        ' Selecting the buyer block moves the block and every buyer field and
                        ' label with it. Only the first call passes True, and the rest pass False.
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

                    ' Each buyer field or label selected on its own moves alone, with True and
                    ' without its group.
                    Case ActiveItems.BuyerAddress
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

                    ' The buyer signature is not in the buyer group above, so it moves only when
                    ' it is selected itself.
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
                        ' The description column width and the detail title height are single
                        ' numbers, so they use the two-argument form of MoveLocation.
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
                        MoveLocation(ActiveFactor.ItemHeight, e)
                        ' Keeps the row height at least 1. If the move leaves it at 0 or below, it
                        ' is reset to 1.
                        If ActiveFactor.ItemHeight <= 0 Then ActiveFactor.ItemHeight = 1

                    Case ActiveItems.Logo
                        MoveLocation(ActiveFactor.LogoLoc, e, True)

                    ' Margin is passed as a location with True, like the positioned items, rather
                    ' than as a width.
                    Case ActiveItems.Margin
                        MoveLocation(ActiveFactor.Margin, e, True)

                    Case ActiveItems.NetPriceLine
                        MoveLocation(ActiveFactor.NetPriceWidth, e)
                    Case ActiveItems.ZowjKolLine
                        ' Before the overall Zowj width is adjusted, a negative value in the
                        ' sibling in-unit width is reset to 0.
                        If ActiveFactor.ZowjInUnitLineWidth < 0 Then ActiveFactor.ZowjInUnitLineWidth = 0
                        MoveLocation(ActiveFactor.ZowjKolWidth, e)
                    Case ActiveItems.ZowjInUnitLine
                        ' Before the in-unit Zowj width is adjusted, a negative value in the
                        ' sibling overall width is reset to 1, not 0.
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
                        ' Selecting the seller block moves it together with all seller fields and
                        ' labels, all passed with False after the first.
                        MoveLocation(ActiveFactor.SellerLoc, e, True)

                        MoveLocation(ActiveFactor.SellerAddressLoc, e, False)
                        MoveLocation(ActiveFactor.SellerAddressLblLoc, e, False)

                        MoveLocation(ActiveFactor.SellerEmailLoc, e, False)
                        MoveLocation(ActiveFactor.SellerEmailLblLoc, e, False)

                        MoveLocation(ActiveFactor.SellerFaxLoc, e, False)
                        MoveLocation(ActiveFactor.SellerFaxLblLoc, e, False)

                        MoveLocation(ActiveFactor.SellerFinancialCodeLoc, e, False)
                        MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, e, False)

                        ' Unlike the buyer group, the seller group also includes the signature, so
                        ' moving the seller block carries the seller signature along with it.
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
                        ' Selecting the summary block drags the sum, payable, Avarez, Haml,
                        ' prepayment, discount, value sum, sell type and discount total fields and
                        ' labels with it. The tax, Tolid and PayableAlphabet fields are not in
                        ' this group.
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
                        ' The remaining cases are column width lines, each changed through the
                        ' two-argument form on its width field.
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

            ' The layout is recomputed only when the key was consumed, either by the navigation
            ' branch or by whatever MoveLocation does with e.
            If e.Handled Then
                SetLocations()
            End If

            ' BypassKey is updated only when the guard above passed, so it mirrors the last key
            ' that reached this block.
            BypassKey = e.Handled
        End If
    End Sub

#End Region

End Class
