' Builds the accounting document lines for one truck entry of a sell factor. A buy-side group
' moves the purchase value between the order side and the seller, and a sell-side group moves the
' sale value between the buyer and the order side. Amounts come from the factor's primary and
' secondary unit prices multiplied by the truck's weight. Shared application settings decide which
' price is primary, which optional pairs are posted (second price, haml and chaper, avarez), and
' which accounts, cost centers and projects each line carries. Every line goes into a table
' created for this call, which is returned with no header assigned.
Imports AccWinData

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' GenBuy and GenSell switch the buy-side and sell-side groups on independently; with both
    ''' False the returned table is empty. Inside each group lines come in debit/credit pairs of
    ''' equal amount, except haml and chaper. Their charges are added to the first buy-side debit,
    ''' and their matching credits are posted later inside the sell block.
    ''' </summary>
    Public Function Generate4ArticleDetailed(tr As dsDoc.AccSellFactorTrucksRow, GenBuy As Boolean, GenSell As Boolean) As dsDoc.AccDocItemDataTable
        Dim Description As String
        Dim Doc As dsDoc.AccDocItemRow
        ' Primary sale and purchase amounts: first the unit price, then the weighted value, then
        ' the rounded value.
        Dim tSellPrice As Decimal
        Dim tBuyPrice As Decimal
        ' Secondary (second-price) sale and purchase amounts. A value of zero or less skips the
        ' matching second-price pair further down.
        Dim tBSellPrice5 As Decimal
        tBSellPrice5 = 0
        Dim tBBuyPrice5 As Decimal
        tBBuyPrice5 = 0
        ' Amount for the separate profit pair in the sell block; that pair is posted only when
        ' this is above zero.
        Dim tProfirForIncommingGoods As Decimal
        tProfirForIncommingGoods = 0
        ' Created fresh on each call; every generated line is added here and the table is the
        ' return value.
        Dim Items As New dsDoc.AccDocItemDataTable
        ' Profit and loss accounts start empty. While empty, the second-price pairs post to the
        ' order-side account instead.
        Dim tOrderProfitAcc As New AccTools.AccConfigurationValues.Account
        tOrderProfitAcc.Empty()
        Dim tOrderLossAcc As New AccTools.AccConfigurationValues.Account
        tOrderLossAcc.Empty()
        ' Members written with a leading dot refer to this truck's factor row until the final End
        ' With, except inside the nested With blocks further down.
        With tr.AccSellFactorRow
            ' With PriceSwap the second prices become primary and the first prices secondary. For
            ' example, SellPrice 120 and SellPrice2 0 give tBSellPrice5 = 120, and tSellPrice also
            ' becomes 120 through the fallback below.
            If AccTools.SharedData.AppConfig.Company.SellFactor.PriceSwap Then
                tSellPrice = .SellPrice2
                tBuyPrice = .BuyPrice2
                tBSellPrice5 = .SellPrice
                tBBuyPrice5 = .BuyPrice
                ' Only the swapped mode falls back. Without PriceSwap a zero primary price stays
                ' zero and still produces zero-amount primary lines.
                If tSellPrice = 0 Then tSellPrice = tBSellPrice5
                If tBuyPrice = 0 Then tBuyPrice = tBBuyPrice5
            Else
                tSellPrice = .SellPrice
                tBuyPrice = .BuyPrice
                tBSellPrice5 = .SellPrice2
                tBBuyPrice5 = .BuyPrice2
            End If
            ' Turns unit prices into line amounts. For example, BuyPrice 200 and Weigh 10 give
            ' tBuyPrice = 2000.
            tSellPrice *= tr.Weigh
            tBuyPrice *= tr.Weigh
            ' The prolonged-sale profit amount is kept only for sell types 1 and 2 when
            ' SeparetProlongedSalesProfit is on. In every other case it is zeroed, which
            ' suppresses the profit pair.
            If AccTools.SharedData.AppConfig.Company.SellFactor.SeparetProlongedSalesProfit AndAlso (tr.AccSellFactorRow.SellType = 1 OrElse tr.AccSellFactorRow.SellType = 2) Then
                tProfirForIncommingGoods *= tr.Weigh
            Else
                tProfirForIncommingGoods = 0
            End If
            ' A secondary amount survives only when Price2Doc is on together with the matching
            ' Show flag for that side. Otherwise it is set to zero, which turns off that side's
            ' second-price pair because those pairs require a positive amount.
            If AccTools.SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellPrice2 Then
                tBSellPrice5 *= tr.Weigh
            Else
                tBSellPrice5 = 0
            End If
            If AccTools.SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso AccTools.SharedData.AppConfig.Company.SellFactor.ShowBuyPrice2 Then
                tBBuyPrice5 *= tr.Weigh
            Else
                tBBuyPrice5 = 0
            End If
            ' The global profit and loss accounts replace the order side in the second-price pairs
            ' only when both are set. If either is empty, both local accounts stay empty, so the
            ' two sides never mix the two schemes.
            If AccTools.SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso AccTools.SharedData.AppConfig.Company.SellFactor.Price2DocBenefitAccAsOrder Then
                If Not AccTools.SharedData.AppConfig.Global.ProfitAccount.IsEmpty AndAlso
                   Not AccTools.SharedData.AppConfig.Global.LossAccount.IsEmpty Then
                    tOrderLossAcc = AccTools.SharedData.AppConfig.Global.LossAccount
                    tOrderProfitAcc = AccTools.SharedData.AppConfig.Global.ProfitAccount
                End If
            End If

            ' Rounding happens after the weight multiplication, to the number of places
            ' ActualPrecision returns for the value and OrderDecimals. Haml and chaper amounts
            ' added later are not rounded here, and avarez amounts use Company.Decimals instead.
            tSellPrice = Math.Round(tSellPrice, AccTools.Common.ActualPrecision(tSellPrice, AccTools.SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            tBuyPrice = Math.Round(tBuyPrice, AccTools.Common.ActualPrecision(tBuyPrice, AccTools.SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            tProfirForIncommingGoods = Math.Round(tProfirForIncommingGoods, AccTools.Common.ActualPrecision(tProfirForIncommingGoods, AccTools.SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            tBSellPrice5 = Math.Round(tBSellPrice5, AccTools.Common.ActualPrecision(tBSellPrice5, AccTools.SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            tBBuyPrice5 = Math.Round(tBBuyPrice5, AccTools.Common.ActualPrecision(tBBuyPrice5, AccTools.SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            ' Buy side: the purchase value is debited to the order side and credited to the
            ' seller.
            If GenBuy Then
                Description = GenerateDocDescription(tr, FactorPrices.SellerSale)
                ' The order account is the default debit target. It is replaced only when a
                ' corresponding sell account is found.
                Doc = Items.NewAccDocItemRow
                Doc.TotalID = .OrderTotalID
                Doc.ControlID = .OrderControlID
                Doc.DetailID1 = .OrderDetailID1
                Doc.DetailID2 = .OrderDetailID2
                ' The sell-account substitution needs DocUseSellAccount on and both warehouse
                ' total accounts set (TotalID above zero). If GetCorespondAcc returns Nothing, the
                ' order account stays.
                If AccTools.SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso
                    AccTools.SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso
                    AccTools.SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                    Dim tAcc As AccWinData.dsAccounts.AccListRow = AccTools.Common.GetCorespondAcc(AccTools.Common.AccountType.SellAccount, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                    If tAcc IsNot Nothing Then
                        Doc.TotalID = tAcc.TotalID
                        Doc.ControlID = tAcc.ControlID
                        Doc.DetailID1 = tAcc.DetailID1
                        Doc.DetailID2 = tAcc.DetailID2
                    End If
                End If
                ' Each line fills exactly one column and sets the other to zero.
                Doc.Credit = 0
                ' The debit starts at the rounded purchase amount. Haml and chaper may be added
                ' below, making this line larger than the seller credit that follows.
                Doc.Debit = tBuyPrice
                ' CCSellerDoc = 1 clears the cost center on the order-side line and 2 clears it on
                ' the seller line; any other value keeps both. PrjSellerDoc applies the same 1/2
                ' split to projects, and this split repeats for every seller-side pair.
                If AccTools.SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 1 Then
                    ' With CreateCostCenter, FindCostCenter picks the cost center from the
                    ' factor's buy type and buy time. Otherwise the seller cost center stored on
                    ' the factor is used.
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                    Else
                        Doc.CostCenter = .SellerCostCenter
                    End If
                Else
                    Doc.CostCenter = 0
                End If

                If AccTools.SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 1 Then
                    Doc.Project = .SellerProject
                Else
                    Doc.Project = 0
                End If
                ' A charge counts only when its account is set (not null and TotalID nonzero) and
                ' its price is not null. With HamlAndChaperIsTotal the price is already a total;
                ' otherwise it is per weight unit, so HamlPrice 50 and Weigh 10 add 500. The
                ' balancing credits sit inside the GenSell block.
                If AccTools.SharedData.AppConfig.Company.SellFactor.UseHamlAndChaper Then
                    If Not tr.IsHamlTotalIDNull AndAlso Not tr.IsHamlPriceNull AndAlso
                       tr.HamlTotalID <> 0 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.HamlAndChaperIsTotal Then
                            Doc.Debit += tr.HamlPrice
                        Else
                            Doc.Debit += tr.HamlPrice * tr.Weigh
                        End If
                    End If
                    If Not tr.IsChaperTotalIDNull AndAlso Not tr.IsChaperPriceNull AndAlso
                       tr.ChaperTotalID <> 0 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.HamlAndChaperIsTotal Then
                            Doc.Debit += tr.ChaperPrice
                        Else
                            Doc.Debit += tr.ChaperPrice * tr.Weigh
                        End If
                    End If
                End If
                ' One description is built per pair and shared by both of its lines.
                Doc.Description = Description

                ' Trailer repeated on every line: DocItemRelationID links it back to the truck,
                ' RelationTable is 2, HeaderID, ShowOrder and Updater are 0, and UpdateDate is the
                ' current time.
                Doc.RelationID = tr.DocItemRelationID
                Doc.HeaderID = 0
                Doc.ShowOrder = 0
                Doc.UpdateDate = Now
                Doc.Updater = 0
                Doc.RelationTable = 2
                ' The row joins the table only at this call. Doc is then pointed at a new row for
                ' the next line.
                Items.AddAccDocItemRow(Doc)

                ' The seller credit carries only the rounded purchase amount, without haml or
                ' chaper.
                Doc = Items.NewAccDocItemRow
                Doc.TotalID = .SellerTotalID
                Doc.ControlID = .SellerControlID
                Doc.DetailID1 = .SellerDetailID1
                Doc.DetailID2 = .SellerDetailID2
                ' Same amount as the order-side debit before haml and chaper were added.
                Doc.Credit = tBuyPrice
                If AccTools.SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                    Else
                        Doc.CostCenter = .SellerCostCenter
                    End If
                Else
                    Doc.CostCenter = 0
                End If

                If AccTools.SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                    Doc.Project = .SellerProject
                Else
                    Doc.Project = 0
                End If
                Doc.Debit = 0
                Doc.Description = Description

                Doc.RelationID = tr.DocItemRelationID
                Doc.HeaderID = 0
                Doc.ShowOrder = 0
                Doc.UpdateDate = Now
                Doc.Updater = 0
                Doc.RelationTable = 2
                Items.AddAccDocItemRow(Doc)

                ' Second buy-price pair. It is posted only for a positive secondary purchase
                ' amount, which earlier code leaves nonzero only when Price2Doc and ShowBuyPrice2
                ' are both on.
                If tBBuyPrice5 > 0 Then
                    Description = GenerateDocDescription(tr, FactorPrices.BuySide2)
                    Doc = Items.NewAccDocItemRow
                    ' When the loss account is configured it takes the debit. Otherwise the same
                    ' order-account and sell-account choice as the first buy line applies.
                    If tOrderLossAcc.IsEmpty Then
                        Doc.TotalID = .OrderTotalID
                        Doc.ControlID = .OrderControlID
                        Doc.DetailID1 = .OrderDetailID1
                        Doc.DetailID2 = .OrderDetailID2
                        If AccTools.SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso
                            AccTools.SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso
                            AccTools.SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                            Dim tAcc As AccWinData.dsAccounts.AccListRow = AccTools.Common.GetCorespondAcc(AccTools.Common.AccountType.SellAccount, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                            If tAcc IsNot Nothing Then
                                Doc.TotalID = tAcc.TotalID
                                Doc.ControlID = tAcc.ControlID
                                Doc.DetailID1 = tAcc.DetailID1
                                Doc.DetailID2 = tAcc.DetailID2
                            End If
                        End If
                    Else
                        Doc.TotalID = tOrderLossAcc.TotalID
                        Doc.ControlID = tOrderLossAcc.ControlID
                        Doc.DetailID1 = tOrderLossAcc.DetailID1
                        Doc.DetailID2 = tOrderLossAcc.DetailID2
                    End If
                    Doc.Credit = 0
                    ' Debit and the matching credit below both use the rounded secondary purchase
                    ' amount.
                    Doc.Debit = tBBuyPrice5
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 1 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                        Else
                            Doc.CostCenter = .SellerCostCenter
                        End If
                    Else
                        Doc.CostCenter = 0
                    End If

                    If AccTools.SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 1 Then
                        Doc.Project = .SellerProject
                    Else
                        Doc.Project = 0
                    End If
                    Doc.Description = Description

                    Doc.RelationID = tr.DocItemRelationID
                    Doc.HeaderID = 0
                    Doc.ShowOrder = 0
                    Doc.UpdateDate = Now
                    Doc.Updater = 0
                    Doc.RelationTable = 2
                    Items.AddAccDocItemRow(Doc)

                    Doc = Items.NewAccDocItemRow
                    Doc.TotalID = .SellerTotalID
                    Doc.ControlID = .SellerControlID
                    Doc.DetailID1 = .SellerDetailID1
                    Doc.DetailID2 = .SellerDetailID2
                    ' The seller credit goes to the account GetSellBuy2Acc returns for the
                    ' seller's account. When it returns Nothing, the seller's own account stays.
                    Dim tAcc2 As AccWinData.dsAccounts.AccListRow = AccTools.Common.GetSellBuy2Acc(.SellerTotalID, .SellerControlID, .SellerDetailID1, .SellerDetailID2)
                    If tAcc2 IsNot Nothing Then
                        Doc.TotalID = tAcc2.TotalID
                        Doc.ControlID = tAcc2.ControlID
                        Doc.DetailID1 = tAcc2.DetailID1
                        Doc.DetailID2 = tAcc2.DetailID2
                    End If
                    Doc.Credit = tBBuyPrice5
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                        Else
                            Doc.CostCenter = .SellerCostCenter
                        End If
                    Else
                        Doc.CostCenter = 0
                    End If

                    If AccTools.SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                        Doc.Project = .SellerProject
                    Else
                        Doc.Project = 0
                    End If
                    Doc.Debit = 0
                    Doc.Description = Description

                    Doc.RelationID = tr.DocItemRelationID
                    Doc.HeaderID = 0
                    Doc.ShowOrder = 0
                    Doc.UpdateDate = Now
                    Doc.Updater = 0
                    Doc.RelationTable = 2
                    Items.AddAccDocItemRow(Doc)
                End If
                ' Seller-side avarez needs the Avarez flag and a positive AvarezSeller rate; a
                ' null rate skips it.
                If AccTools.SharedData.AppConfig.Company.SellFactor.Avarez Then
                    If Not tr.AccSellFactorRow.IsAvarezSellerNull AndAlso tr.AccSellFactorRow.AvarezSeller > 0 Then
                        Description = GenerateDocDescription(tr, FactorPrices.AvarezSeller)
                        Doc = Items.NewAccDocItemRow
                        ' The debit goes to the global AvarezSellerAccount, and the seller side is
                        ' credited in the second line.
                        Doc.TotalID = AccTools.SharedData.AppConfig.Global.AvarezSellerAccount.TotalID
                        Doc.ControlID = AccTools.SharedData.AppConfig.Global.AvarezSellerAccount.ControlID
                        Doc.DetailID1 = AccTools.SharedData.AppConfig.Global.AvarezSellerAccount.DetailID1
                        Doc.DetailID2 = AccTools.SharedData.AppConfig.Global.AvarezSellerAccount.DetailID2
                        ' The amount is a percentage of the weighted raw factor price, not of
                        ' tBuyPrice, rounded to Company.Decimals. For example, AvarezSeller 3,
                        ' Weigh 10 and BuyPrice 200 give 3*10*200/100 = 60. Under PriceSwap
                        ' BuyPrice2 is used only when positive, matching the fallback applied to
                        ' tBuyPrice.
                        If AccTools.SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso tr.AccSellFactorRow.BuyPrice2 > 0 Then
                            Doc.Debit = Math.Round(tr.AccSellFactorRow.AvarezSeller * tr.Weigh * tr.AccSellFactorRow.BuyPrice2 / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        Else
                            Doc.Debit = Math.Round(tr.AccSellFactorRow.AvarezSeller * tr.Weigh * tr.AccSellFactorRow.BuyPrice / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        End If
                        Doc.Credit = 0
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 1 Then
                            If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                            Else
                                Doc.CostCenter = .SellerCostCenter
                            End If
                        Else
                            Doc.CostCenter = 0
                        End If

                        If AccTools.SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 1 Then
                            Doc.Project = .SellerProject
                        Else
                            Doc.Project = 0
                        End If
                        Doc.Description = Description

                        Doc.RelationID = tr.DocItemRelationID
                        Doc.HeaderID = 0
                        Doc.ShowOrder = 0
                        Doc.UpdateDate = Now
                        Doc.Updater = 0
                        Doc.RelationTable = 2
                        Items.AddAccDocItemRow(Doc)

                        ' The credit defaults to the seller account.
                        Doc = Items.NewAccDocItemRow
                        Doc.TotalID = .SellerTotalID
                        Doc.ControlID = .SellerControlID
                        Doc.DetailID1 = .SellerDetailID1
                        Doc.DetailID2 = .SellerDetailID2
                        ' With FixedAccForDocs and a fixed account whose TotalID is above zero,
                        ' this credit goes to the fixed account instead. Inside the nested With
                        ' the leading dot means the fixed account; after End With it means the
                        ' factor row again.
                        If AccTools.SharedData.AppConfig.Factor.FixedAccForDocs AndAlso AccTools.SharedData.AppConfig.Factor.FixedAccount.TotalID > 0 Then
                            With AccTools.SharedData.AppConfig.Factor.FixedAccount
                                Doc.TotalID = .TotalID
                                Doc.ControlID = .ControlID
                                Doc.DetailID1 = .DetailID1
                                Doc.DetailID2 = .DetailID2
                            End With
                        End If
                        Doc.Debit = 0
                        ' Recomputed with the same formula as the debit, so both lines of the pair
                        ' carry the same amount.
                        If AccTools.SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso tr.AccSellFactorRow.BuyPrice2 > 0 Then
                            Doc.Credit = Math.Round(tr.AccSellFactorRow.AvarezSeller * tr.Weigh * tr.AccSellFactorRow.BuyPrice2 / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        Else
                            Doc.Credit = Math.Round(tr.AccSellFactorRow.AvarezSeller * tr.Weigh * tr.AccSellFactorRow.BuyPrice / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        End If
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                            If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                            Else
                                Doc.CostCenter = .SellerCostCenter
                            End If
                        Else
                            Doc.CostCenter = 0
                        End If

                        If AccTools.SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                            Doc.Project = .SellerProject
                        Else
                            Doc.Project = 0
                        End If
                        Doc.Description = Description

                        Doc.RelationID = tr.DocItemRelationID
                        Doc.HeaderID = 0
                        Doc.ShowOrder = 0
                        Doc.UpdateDate = Now
                        Doc.Updater = 0
                        Doc.RelationTable = 2
                        Items.AddAccDocItemRow(Doc)
                    End If
                End If
            End If

            ' Sell side: the sale value is debited to the buyer and credited to the order side.
            If GenSell Then
                ' The description is rebuilt for each group, so every pair gets its own text from
                ' GenerateDocDescription.
                Description = GenerateDocDescription(tr, FactorPrices.BuyerPurchase)
                Doc = Items.NewAccDocItemRow
                Doc.TotalID = .BuyerTotalID
                Doc.ControlID = .BuyerControlID
                Doc.DetailID1 = .BuyerDetailID1
                Doc.DetailID2 = .BuyerDetailID2
                Doc.Credit = 0
                ' The buyer debit equals the rounded primary sale amount; no charges are added on
                ' this side.
                Doc.Debit = tSellPrice
                ' CCBuyerDoc = 2 clears the cost center on the buyer line and 1 clears it on the
                ' order-side line, the same party/order split as on the seller side. PrjBuyerDoc
                ' does the same for projects.
                If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        ' On this side FindCostCenter takes the sell type and sell time instead of
                        ' the buy values.
                        Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                    Else
                        Doc.CostCenter = .BuyerCostCenter
                    End If
                Else
                    Doc.CostCenter = 0
                End If

                If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                    Doc.Project = .BuyerProject
                Else
                    Doc.Project = 0
                End If
                Doc.Description = Description

                Doc.RelationID = tr.DocItemRelationID
                Doc.HeaderID = 0
                Doc.ShowOrder = 0
                Doc.UpdateDate = Now
                Doc.Updater = 0
                Doc.RelationTable = 2
                Items.AddAccDocItemRow(Doc)

                Doc = Items.NewAccDocItemRow
                ' Unlike the buy side, this lookup uses the goods account type instead of the sell
                ' account type. The order account is used when the settings are off or the lookup
                ' returns Nothing.
                If AccTools.SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso
                    AccTools.SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso
                    AccTools.SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                    '-------Choose Sell Acc based on settings in Warehouse part of Global Settings for sell------
                    '--------------------------GoodTotal based on Sell-------------------------------------
                    Dim tAcc As AccWinData.dsAccounts.AccListRow = AccTools.Common.GetCorespondAcc(AccTools.Common.AccountType.GoodsAccounts, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                    If tAcc Is Nothing Then
                        Doc.TotalID = .OrderTotalID
                        Doc.ControlID = .OrderControlID
                        Doc.DetailID1 = .OrderDetailID1
                        Doc.DetailID2 = .OrderDetailID2
                    Else
                        Doc.TotalID = tAcc.TotalID
                        Doc.ControlID = tAcc.ControlID
                        Doc.DetailID1 = tAcc.DetailID1
                        Doc.DetailID2 = tAcc.DetailID2
                    End If
                Else
                    Doc.TotalID = .OrderTotalID
                    Doc.ControlID = .OrderControlID
                    Doc.DetailID1 = .OrderDetailID1
                    Doc.DetailID2 = .OrderDetailID2
                End If
                ' Same amount as the buyer debit, so the pair balances.
                Doc.Credit = tSellPrice
                If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                    Else
                        Doc.CostCenter = .BuyerCostCenter
                    End If
                Else
                    Doc.CostCenter = 0
                End If

                If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                    Doc.Project = .BuyerProject
                Else
                    Doc.Project = 0
                End If
                Doc.Debit = 0
                Doc.Description = Description

                Doc.RelationID = tr.DocItemRelationID
                Doc.HeaderID = 0
                Doc.ShowOrder = 0
                Doc.UpdateDate = Now
                Doc.Updater = 0
                Doc.RelationTable = 2
                Items.AddAccDocItemRow(Doc)

                ' The profit pair and the second sell-price pair exclude each other: the second
                ' sell-price pair runs only when there is no positive profit amount.
                If tProfirForIncommingGoods > 0 Then
                    Description = GenerateDocDescription(tr, FactorPrices.SellSideProfit)
                    Doc = Items.NewAccDocItemRow
                    Doc.TotalID = .BuyerTotalID
                    Doc.ControlID = .BuyerControlID
                    Doc.DetailID1 = .BuyerDetailID1
                    Doc.DetailID2 = .BuyerDetailID2
                    Doc.Credit = 0
                    ' Debit and credit both take the rounded profit amount.
                    Doc.Debit = tProfirForIncommingGoods
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                        Else
                            Doc.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        Doc.CostCenter = 0
                    End If

                    If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                        Doc.Project = .BuyerProject
                    Else
                        Doc.Project = 0
                    End If
                    Doc.Description = Description

                    Doc.RelationID = tr.DocItemRelationID
                    Doc.HeaderID = 0
                    Doc.ShowOrder = 0
                    Doc.UpdateDate = Now
                    Doc.Updater = 0
                    Doc.RelationTable = 2
                    Items.AddAccDocItemRow(Doc)

                    Doc = Items.NewAccDocItemRow
                    ' The profit credit goes to the global SeparetProlongedSalesProfitAccount.
                    ' Inside this With the leading dot means that account; the factor row applies
                    ' again for the cost center and project below.
                    With AccTools.SharedData.AppConfig.Global.SeparetProlongedSalesProfitAccount
                        Doc.TotalID = .TotalID
                        Doc.ControlID = .ControlID
                        Doc.DetailID1 = .DetailID1
                        Doc.DetailID2 = .DetailID2
                    End With
                    Doc.Credit = tProfirForIncommingGoods
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                        Else
                            Doc.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        Doc.CostCenter = 0
                    End If

                    If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                        Doc.Project = .BuyerProject
                    Else
                        Doc.Project = 0
                    End If
                    Doc.Debit = 0
                    Doc.Description = Description

                    Doc.RelationID = tr.DocItemRelationID
                    Doc.HeaderID = 0
                    Doc.ShowOrder = 0
                    Doc.UpdateDate = Now
                    Doc.Updater = 0
                    Doc.RelationTable = 2
                    Items.AddAccDocItemRow(Doc)
                ElseIf tBSellPrice5 > 0 Then
                    Description = GenerateDocDescription(tr, FactorPrices.SellSide2)
                    Doc = Items.NewAccDocItemRow
                    Doc.TotalID = .BuyerTotalID
                    Doc.ControlID = .BuyerControlID
                    Doc.DetailID1 = .BuyerDetailID1
                    Doc.DetailID2 = .BuyerDetailID2
                    ' GetSellBuy2Acc may redirect the buyer debit. When it returns Nothing, the
                    ' buyer's own account stays.
                    Dim tAcc2 As AccWinData.dsAccounts.AccListRow = AccTools.Common.GetSellBuy2Acc(.BuyerTotalID, .BuyerControlID, .BuyerDetailID1, .BuyerDetailID2)
                    If tAcc2 IsNot Nothing Then
                        Doc.TotalID = tAcc2.TotalID
                        Doc.ControlID = tAcc2.ControlID
                        Doc.DetailID1 = tAcc2.DetailID1
                        Doc.DetailID2 = tAcc2.DetailID2
                    End If
                    Doc.Credit = 0
                    Doc.Debit = tBSellPrice5
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                        Else
                            Doc.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        Doc.CostCenter = 0
                    End If

                    If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                        Doc.Project = .BuyerProject
                    Else
                        Doc.Project = 0
                    End If
                    Doc.Description = Description

                    Doc.RelationID = tr.DocItemRelationID
                    Doc.HeaderID = 0
                    Doc.ShowOrder = 0
                    Doc.UpdateDate = Now
                    Doc.Updater = 0
                    Doc.RelationTable = 2
                    Items.AddAccDocItemRow(Doc)

                    Doc = Items.NewAccDocItemRow
                    ' Mirrors the buy-side loss choice: a configured profit account takes the
                    ' credit. Otherwise the goods-account lookup applies, falling back to the
                    ' order account.
                    If tOrderProfitAcc.IsEmpty Then
                        Doc.TotalID = .OrderTotalID
                        Doc.ControlID = .OrderControlID
                        Doc.DetailID1 = .OrderDetailID1
                        Doc.DetailID2 = .OrderDetailID2
                        If AccTools.SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso
                            AccTools.SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso
                            AccTools.SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                            '-------Choose Sell Acc based on settings in Warehouse part of Global Settings for sell------
                            '--------------------------GoodTotal based on Sell-------------------------------------
                            Dim tAcc As AccWinData.dsAccounts.AccListRow = AccTools.Common.GetCorespondAcc(AccTools.Common.AccountType.GoodsAccounts, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                            If tAcc IsNot Nothing Then
                                Doc.TotalID = tAcc.TotalID
                                Doc.ControlID = tAcc.ControlID
                                Doc.DetailID1 = tAcc.DetailID1
                                Doc.DetailID2 = tAcc.DetailID2
                            End If
                        End If
                    Else
                        Doc.TotalID = tOrderProfitAcc.TotalID
                        Doc.ControlID = tOrderProfitAcc.ControlID
                        Doc.DetailID1 = tOrderProfitAcc.DetailID1
                        Doc.DetailID2 = tOrderProfitAcc.DetailID2
                    End If
                    ' Credit equals the secondary debit above.
                    Doc.Credit = tBSellPrice5
                    If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                        Else
                            Doc.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        Doc.CostCenter = 0
                    End If

                    If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                        Doc.Project = .BuyerProject
                    Else
                        Doc.Project = 0
                    End If
                    Doc.Debit = 0
                    Doc.Description = Description

                    Doc.RelationID = tr.DocItemRelationID
                    Doc.HeaderID = 0
                    Doc.ShowOrder = 0
                    Doc.UpdateDate = Now
                    Doc.Updater = 0
                    Doc.RelationTable = 2
                    Items.AddAccDocItemRow(Doc)
                End If

                ' Haml and chaper credits are posted here only when GenBuy is also set, balancing
                ' the amounts added to the first buy-side debit. They use the same null, TotalID
                ' and total/per-unit rules, and these lines set no cost center or project.
                If GenBuy AndAlso AccTools.SharedData.AppConfig.Company.SellFactor.UseHamlAndChaper Then
                    Description = GenerateDocDescription(tr, 5)
                    If Not tr.IsHamlTotalIDNull AndAlso Not tr.IsHamlPriceNull AndAlso
                       tr.HamlTotalID <> 0 Then
                        Doc = Items.NewAccDocItemRow
                        ' The credit goes to the charge's own account stored on the truck row.
                        Doc.TotalID = tr.HamlTotalID
                        Doc.ControlID = tr.HamlControlID
                        Doc.DetailID1 = tr.HamlDetailID1
                        Doc.DetailID2 = tr.HamlDetailID2
                        If AccTools.SharedData.AppConfig.Company.SellFactor.HamlAndChaperIsTotal Then
                            ' For example, with HamlAndChaperIsTotal off, HamlPrice 50 and Weigh
                            ' 10 credit 500, matching the 500 added to the buy-side debit.
                            Doc.Credit = tr.HamlPrice
                        Else
                            Doc.Credit = tr.HamlPrice * tr.Weigh
                        End If
                        Doc.Debit = 0
                        Doc.Description = Description

                        Doc.RelationID = tr.DocItemRelationID
                        Doc.HeaderID = 0
                        Doc.ShowOrder = 0
                        Doc.UpdateDate = Now
                        Doc.Updater = 0
                        Doc.RelationTable = 2
                        Items.AddAccDocItemRow(Doc)
                    End If
                    ' The description is built before the null check, so it is generated even when
                    ' the chaper line is skipped.
                    Description = GenerateDocDescription(tr, 6)
                    If Not tr.IsChaperTotalIDNull AndAlso Not tr.IsChaperPriceNull AndAlso
                       tr.ChaperTotalID <> 0 Then
                        Doc = Items.NewAccDocItemRow
                        Doc.TotalID = tr.ChaperTotalID
                        Doc.ControlID = tr.ChaperControlID
                        Doc.DetailID1 = tr.ChaperDetailID1
                        Doc.DetailID2 = tr.ChaperDetailID2
                        If AccTools.SharedData.AppConfig.Company.SellFactor.HamlAndChaperIsTotal Then
                            Doc.Credit = tr.ChaperPrice
                        Else
                            Doc.Credit = tr.ChaperPrice * tr.Weigh
                        End If
                        Doc.Debit = 0
                        Doc.Description = Description

                        Doc.RelationID = tr.DocItemRelationID
                        Doc.HeaderID = 0
                        Doc.ShowOrder = 0
                        Doc.UpdateDate = Now
                        Doc.Updater = 0
                        Doc.RelationTable = 2
                        Items.AddAccDocItemRow(Doc)
                    End If
                End If
                ' Buyer avarez is a percentage of the weighted sale price. It is debited to the
                ' buyer and credited to the global AvarezBuyerAccount, the reverse direction of
                ' the seller avarez. For example, AvarezBuyer 2, Weigh 10 and SellPrice 300 give
                ' 60.
                If AccTools.SharedData.AppConfig.Company.SellFactor.Avarez Then
                    If Not tr.AccSellFactorRow.IsAvarezBuyerNull AndAlso tr.AccSellFactorRow.AvarezBuyer > 0 Then
                        Description = GenerateDocDescription(tr, FactorPrices.AvarezBuySide)
                        Doc = Items.NewAccDocItemRow
                        Doc.TotalID = .BuyerTotalID
                        Doc.ControlID = .BuyerControlID
                        Doc.DetailID1 = .BuyerDetailID1
                        Doc.DetailID2 = .BuyerDetailID2
                        ' SellPrice2 is used only under PriceSwap when positive, otherwise
                        ' SellPrice. The result is rounded to Company.Decimals.
                        If AccTools.SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso tr.AccSellFactorRow.SellPrice2 > 0 Then
                            Doc.Debit = Math.Round(tr.AccSellFactorRow.AvarezBuyer * tr.Weigh * tr.AccSellFactorRow.SellPrice2 / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        Else
                            Doc.Debit = Math.Round(tr.AccSellFactorRow.AvarezBuyer * tr.Weigh * tr.AccSellFactorRow.SellPrice / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        End If
                        Doc.Credit = 0
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                            If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                            Else
                                Doc.CostCenter = .BuyerCostCenter
                            End If
                        Else
                            Doc.CostCenter = 0
                        End If

                        If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                            Doc.Project = .BuyerProject
                        Else
                            Doc.Project = 0
                        End If
                        Doc.Description = Description

                        Doc.RelationID = tr.DocItemRelationID
                        Doc.HeaderID = 0
                        Doc.ShowOrder = 0
                        Doc.UpdateDate = Now
                        Doc.Updater = 0
                        Doc.RelationTable = 2
                        Items.AddAccDocItemRow(Doc)

                        Doc = Items.NewAccDocItemRow
                        ' This credit line has no fixed-account redirect, unlike the seller-side
                        ' avarez.
                        Doc.TotalID = AccTools.SharedData.AppConfig.Global.AvarezBuyerAccount.TotalID
                        Doc.ControlID = AccTools.SharedData.AppConfig.Global.AvarezBuyerAccount.ControlID
                        Doc.DetailID1 = AccTools.SharedData.AppConfig.Global.AvarezBuyerAccount.DetailID1
                        Doc.DetailID2 = AccTools.SharedData.AppConfig.Global.AvarezBuyerAccount.DetailID2
                        If AccTools.SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso tr.AccSellFactorRow.SellPrice2 > 0 Then
                            ' Same formula as the buyer debit, so the pair balances.
                            Doc.Credit = Math.Round(tr.AccSellFactorRow.AvarezBuyer * tr.Weigh * tr.AccSellFactorRow.SellPrice2 / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        Else
                            Doc.Credit = Math.Round(tr.AccSellFactorRow.AvarezBuyer * tr.Weigh * tr.AccSellFactorRow.SellPrice / 100, AccTools.SharedData.AppConfig.Company.Decimals)
                        End If
                        Doc.Debit = 0
                        If AccTools.SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                            If AccTools.SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                Doc.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                            Else
                                Doc.CostCenter = .BuyerCostCenter
                            End If
                        Else
                            Doc.CostCenter = 0
                        End If

                        If AccTools.SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                            Doc.Project = .BuyerProject
                        Else
                            Doc.Project = 0
                        End If
                        Doc.Description = Description

                        Doc.RelationID = tr.DocItemRelationID
                        Doc.HeaderID = 0
                        Doc.ShowOrder = 0
                        Doc.UpdateDate = Now
                        Doc.Updater = 0
                        Doc.RelationTable = 2
                        Items.AddAccDocItemRow(Doc)
                    End If
                End If
            End If
        End With
        ' Rows stay in insertion order: the buy-side pairs first, then the sell-side pairs, the
        ' charge credits and the buyer avarez.
        Return Items
    End Function

End Class
