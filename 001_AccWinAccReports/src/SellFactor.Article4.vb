' Turns one sell-factor order row into the journal lines of an accounting document, returned as a
' new, unsaved AccDocItemDataTable. Generate4Article first derives the main and secondary amounts
' from the row's prices, its Request quantity and the company SellFactor settings, then rounds
' them. With GenBuy it writes the seller side: the main pair, an optional secondary buy-price pair
' and an optional Avarez pair. With GenSell it writes the buyer side in the same pattern, with
' either a prolonged-sales profit pair or a secondary sell-price pair. Each pair debits and
' credits the same amount, so each pair balances on its own.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports AccWinData
Imports Telerik.WinControls.UI
Imports Microsoft.VisualBasic.DateAndTime
Imports AccWin.AccTools

Partial Public Class SellFactor
    Implements IDisposable

#Region "Fill Report"

    ''' <summary>
    ''' Reads only the order row and the shared SharedData.AppConfig settings, and builds rows in a
    ''' table it creates itself. Passing False for both flags returns an empty table. Each flag adds
    ''' only its own side, so the seller and buyer sides can also be produced in separate calls and
    ''' merged by the caller.
    ''' </summary>
    Public Function Generate4Article(OrderRow As dsDoc.AccSellFactorRow, GenBuy As Boolean, GenSell As Boolean) As dsDoc.AccDocItemDataTable
        Dim ItemRow As dsDoc.AccDocItemRow
        ' TotalSell and TotalBuy hold the main amounts. SellProfit and BuyPrice first hold the
        ' secondary unit prices and later become either scaled amounts or zero, so their meaning
        ' changes partway through the method.
        Dim TotalSell As Decimal
        Dim TotalBuy As Decimal
        ' The prolonged-sales profit amount stays 0 unless the SellType branch below sets it, and
        ' a zero skips the profit pair on the buyer side.
        Dim BuyProfit As Decimal = 0
        Dim BuyPrice As Decimal = 0
        Dim SellProfit As Decimal = 0
        Dim ItemTbl As New dsDoc.AccDocItemDataTable
        ' These stay empty unless the profit/loss override below applies. An empty account tells
        ' the secondary pairs to fall back to the order account.
        Dim DocBuyAccount As New AccConfigurationValues.Account, DocSellAccount As New AccConfigurationValues.Account
        DocBuyAccount.Empty() : DocSellAccount.Empty()
        With OrderRow

            ' PriceSwap makes the *2 prices the main ones and the plain prices the secondary ones.
            ' A zero *2 price then falls back to the plain price, for example SellPrice2 = 0 and
            ' SellPrice = 1200 gives TotalSell = 1200. Without the swap there is no such fallback.
            If SharedData.AppConfig.Company.SellFactor.PriceSwap Then
                TotalSell = .SellPrice2 : TotalBuy = .BuyPrice2
                SellProfit = .SellPrice : BuyPrice = .BuyPrice
                If TotalSell = 0 Then TotalSell = SellProfit
                If TotalBuy = 0 Then TotalBuy = BuyPrice
            Else
                TotalSell = .SellPrice : TotalBuy = .BuyPrice
                SellProfit = .SellPrice2 : BuyPrice = .BuyPrice2
            End If

            ' Unit prices become line totals: a unit price of 1200 with Request 5 and UnitMultiply
            ' 1 gives TotalSell 6000. The secondary amounts are scaled separately below, and only
            ' when they are kept.
            TotalSell = TotalSell * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            TotalBuy = TotalBuy * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply

            ' BuyProfit is taken from the still unscaled secondary sell price, so this step must
            ' run before SellProfit is scaled or zeroed below. Only SellType 1 or 2 triggers it.
            ' Example: secondary sell price 100, Request 5 and UnitMultiply 1 give BuyProfit 500.
            If SharedData.AppConfig.Company.SellFactor.SeparetProlongedSalesProfit AndAlso (OrderRow.SellType = 1 OrElse OrderRow.SellType = 2) Then
                BuyProfit = SellProfit * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            Else
                BuyProfit = 0
            End If

            ' The secondary sell amount survives only when both Price2Doc and ShowSellPrice2 are
            ' set. Otherwise it becomes 0 and the buyer side writes no secondary pair.
            If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.ShowSellPrice2 Then
                SellProfit = SellProfit * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            Else
                SellProfit = 0
            End If

            ' The same rule applies to the secondary buy amount with ShowBuyPrice2. A zero here
            ' skips the BuySide2 pair on the seller side.
            If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.ShowBuyPrice2 Then
                BuyPrice = BuyPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            Else
                BuyPrice = 0
            End If

            ' Both global profit and loss accounts must be configured. If either is empty, both
            ' overrides stay empty and the secondary pairs post to the order account instead.
            If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.Price2DocBenefitAccAsOrder AndAlso
            Not SharedData.AppConfig.Global.ProfitAccount.IsEmpty AndAlso Not SharedData.AppConfig.Global.LossAccount.IsEmpty Then
                DocBuyAccount = SharedData.AppConfig.Global.LossAccount
                DocSellAccount = SharedData.AppConfig.Global.ProfitAccount
            End If

            ' Each amount is rounded to the digit count Common.ActualPrecision gives for that
            ' value and OrderDecimals. The rounded values are what the pairs post, so both rows of
            ' a pair carry the same figure.
            TotalSell = Math.Round(TotalSell, Common.ActualPrecision(TotalSell, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            TotalBuy = Math.Round(TotalBuy, Common.ActualPrecision(TotalBuy, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            BuyProfit = Math.Round(BuyProfit, Common.ActualPrecision(BuyProfit, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            SellProfit = Math.Round(SellProfit, Common.ActualPrecision(SellProfit, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
            BuyPrice = Math.Round(BuyPrice, Common.ActualPrecision(BuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))

            Dim Narration As String
            Dim rBuyerAcc As dsAccounts.AccListRow

            ' Seller side. The first pair debits the order account, or its corresponding sell
            ' account, and credits the seller account by TotalBuy.
            If GenBuy Then
                Narration = GenerateDocDescription(OrderRow, FactorPrices.SellerSale)
                ItemRow = ItemTbl.NewAccDocItemRow
                ItemRow.TotalID = .OrderTotalID : ItemRow.ControlID = .OrderControlID
                ItemRow.DetailID1 = .OrderDetailID1 : ItemRow.DetailID2 = .OrderDetailID2
                ' The corresponding sell account replaces the order account only when
                ' DocUseSellAccount is on, both warehouse total accounts have a nonzero TotalID
                ' and the lookup returns a row. Otherwise the order account set above stays.
                If SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                    rBuyerAcc = Common.GetCorespondAcc(Common.AccountType.SellAccount, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                    If rBuyerAcc IsNot Nothing Then
                        ItemRow.TotalID = rBuyerAcc.TotalID : ItemRow.ControlID = rBuyerAcc.ControlID
                        ItemRow.DetailID1 = rBuyerAcc.DetailID1 : ItemRow.DetailID2 = rBuyerAcc.DetailID2
                    End If
                End If

                ItemRow.Credit = 0 : ItemRow.Debit = TotalBuy
                ' CCSellerDoc 1 clears the cost center on the seller side's debit rows, and 2
                ' clears it on its credit rows. With CreateCostCenter on, FindCostCenter picks it
                ' from BuyType and BuyTime instead of using the row's SellerCostCenter.
                If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 1 Then
                    If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        ItemRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                    Else
                        ItemRow.CostCenter = .SellerCostCenter
                    End If
                Else
                    ItemRow.CostCenter = 0
                End If
                ' PrjSellerDoc uses the same coding as CCSellerDoc: 1 clears the project on debit
                ' rows and 2 on credit rows.
                If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 1 Then
                    ItemRow.Project = .SellerProject
                Else
                    ItemRow.Project = 0
                End If
                ItemRow.Description = Narration
                ' Every row links back to the order through DocItemRelationID with RelationTable
                ' 2. It also gets HeaderID 0, ShowOrder 0, Updater 0 and the current time.
                ItemRow.RelationID = OrderRow.DocItemRelationID
                ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                ItemRow.RelationTable = 2
                ItemTbl.AddAccDocItemRow(ItemRow)
                ' This is the credit half of the main pair. It uses the seller account as it
                ' stands, with no lookup, and the same TotalBuy as the debit so the pair balances.
                ItemRow = ItemTbl.NewAccDocItemRow
                ItemRow.TotalID = .SellerTotalID : ItemRow.ControlID = .SellerControlID
                ItemRow.DetailID1 = .SellerDetailID1 : ItemRow.DetailID2 = .SellerDetailID2
                ItemRow.Credit = TotalBuy
                If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                    If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        ItemRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                    Else
                        ItemRow.CostCenter = .SellerCostCenter
                    End If
                End If
                If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                    ItemRow.Project = .SellerProject
                Else
                    ItemRow.Project = 0
                End If
                ItemRow.Debit = 0
                ItemRow.Description = Narration
                ItemRow.RelationID = OrderRow.DocItemRelationID
                ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                ItemRow.RelationTable = 2
                ItemTbl.AddAccDocItemRow(ItemRow)
                ' The secondary buy pair is written only when BuyPrice survived the
                ' Price2Doc/ShowBuyPrice2 rule and is still positive after rounding.
                If BuyPrice > 0 Then
                    Narration = GenerateDocDescription(OrderRow, FactorPrices.BuySide2)
                    ItemRow = ItemTbl.NewAccDocItemRow
                    Dim Buy2Account As dsAccounts.AccListRow
                    ' An empty DocBuyAccount means there is no loss-account override, so the debit
                    ' goes to the order account or its corresponding sell account, as in the first
                    ' pair. Otherwise the global loss account takes it.
                    If DocBuyAccount.IsEmpty Then
                        ItemRow.TotalID = .OrderTotalID : ItemRow.ControlID = .OrderControlID
                        ItemRow.DetailID1 = .OrderDetailID1 : ItemRow.DetailID2 = .OrderDetailID2
                        If SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                            rBuyerAcc = Common.GetCorespondAcc(Common.AccountType.SellAccount, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                            If rBuyerAcc IsNot Nothing Then
                                ItemRow.TotalID = rBuyerAcc.TotalID : ItemRow.ControlID = rBuyerAcc.ControlID
                                ItemRow.DetailID1 = rBuyerAcc.DetailID1 : ItemRow.DetailID2 = rBuyerAcc.DetailID2
                            End If
                        End If
                    Else
                        ItemRow.TotalID = DocBuyAccount.TotalID : ItemRow.ControlID = DocBuyAccount.ControlID
                        ItemRow.DetailID1 = DocBuyAccount.DetailID1 : ItemRow.DetailID2 = DocBuyAccount.DetailID2
                    End If
                    ' The amount is the scaled and rounded secondary buy price, not TotalBuy.
                    ' Under PriceSwap it comes from the plain BuyPrice column, otherwise from
                    ' BuyPrice2.
                    ItemRow.Credit = 0 : ItemRow.Debit = BuyPrice
                    If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 1 Then
                        If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            ItemRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                        Else
                            ItemRow.CostCenter = .SellerCostCenter
                        End If
                    Else
                        ItemRow.CostCenter = 0
                    End If
                    If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 1 Then
                        ItemRow.Project = .SellerProject
                    Else
                        ItemRow.Project = 0
                    End If
                    ItemRow.Description = Narration
                    ItemRow.RelationID = OrderRow.DocItemRelationID
                    ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                    ItemRow.RelationTable = 2
                    ItemTbl.AddAccDocItemRow(ItemRow)
                    ItemRow = ItemTbl.NewAccDocItemRow
                    ItemRow.TotalID = .SellerTotalID : ItemRow.ControlID = .SellerControlID
                    ItemRow.DetailID1 = .SellerDetailID1 : ItemRow.DetailID2 = .SellerDetailID2
                    ' The credit starts on the seller account and moves to the account
                    ' Common.GetSellBuy2Acc returns for it, when that result is not Nothing.
                    Buy2Account = Common.GetSellBuy2Acc(.SellerTotalID, .SellerControlID, .SellerDetailID1, .SellerDetailID2)
                    If Buy2Account IsNot Nothing Then
                        ItemRow.TotalID = Buy2Account.TotalID : ItemRow.ControlID = Buy2Account.ControlID
                        ItemRow.DetailID1 = Buy2Account.DetailID1 : ItemRow.DetailID2 = Buy2Account.DetailID2
                    End If
                    ItemRow.Credit = BuyPrice
                    If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                        If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            ItemRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                        Else
                            ItemRow.CostCenter = .SellerCostCenter
                        End If
                    Else
                        ItemRow.CostCenter = 0
                    End If
                    If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                        ItemRow.Project = .SellerProject
                    Else
                        ItemRow.Project = 0
                    End If
                    ItemRow.Debit = 0
                    ItemRow.Description = Narration
                    ItemRow.RelationID = OrderRow.DocItemRelationID
                    ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                    ItemRow.RelationTable = 2
                    ItemTbl.AddAccDocItemRow(ItemRow)
                End If
                ' The seller Avarez pair also needs a non-null, positive AvarezSeller on the row,
                ' besides the company Avarez switch.
                If SharedData.AppConfig.Company.SellFactor.Avarez Then 'صدور سند حواله برای کارگزاری
                    If Not .IsAvarezSellerNull AndAlso .AvarezSeller > 0 Then
                        Narration = GenerateDocDescription(OrderRow, FactorPrices.AvarezSeller)
                        ItemRow = ItemTbl.NewAccDocItemRow
                        ItemRow.TotalID = SharedData.AppConfig.Global.AvarezSellerAccount.TotalID : ItemRow.ControlID = SharedData.AppConfig.Global.AvarezSellerAccount.ControlID
                        ItemRow.DetailID1 = SharedData.AppConfig.Global.AvarezSellerAccount.DetailID1 : ItemRow.DetailID2 = SharedData.AppConfig.Global.AvarezSellerAccount.DetailID2

                        ' AvarezSeller is applied as a percentage of the raw unit price, not of
                        ' the rounded TotalBuy, and the result is rounded to Company.Decimals
                        ' instead of OrderDecimals. Example: AvarezSeller 2, price 5000, Request
                        ' 10 and UnitMultiply 1 give 2*5000*10*1/100 = 1000. The *2 price is used
                        ' only under PriceSwap and only when it is positive, which matches the
                        ' fallback at the top.
                        If SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso .BuyPrice2 > 0 Then
                            ItemRow.Debit = Math.Round(.AvarezSeller * .BuyPrice2 * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        Else
                            ItemRow.Debit = Math.Round(.AvarezSeller * .BuyPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        End If
                        ItemRow.Credit = 0
                        If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 1 Then
                            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                ItemRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                            Else
                                ItemRow.CostCenter = .SellerCostCenter
                            End If
                        Else
                            ItemRow.CostCenter = 0
                        End If
                        If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 1 Then
                            ItemRow.Project = .SellerProject
                        Else
                            ItemRow.Project = 0
                        End If

                        ItemRow.Description = Narration
                        ItemRow.RelationID = .DocItemRelationID : ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                        ItemRow.RelationTable = 2
                        ItemTbl.AddAccDocItemRow(ItemRow)
                        ItemRow = ItemTbl.NewAccDocItemRow
                        ItemRow.TotalID = .SellerTotalID : ItemRow.ControlID = .SellerControlID
                        ItemRow.DetailID1 = .SellerDetailID1 : ItemRow.DetailID2 = .SellerDetailID2
                        ' The credit normally goes to the seller account. A configured fixed
                        ' account, with FixedAccForDocs on and a nonzero TotalID, takes its place.
                        If SharedData.AppConfig.Factor.FixedAccForDocs AndAlso SharedData.AppConfig.Factor.FixedAccount.TotalID > 0 Then
                            With SharedData.AppConfig.Factor.FixedAccount
                                ItemRow.TotalID = .TotalID : ItemRow.ControlID = .ControlID
                                ItemRow.DetailID1 = .DetailID1 : ItemRow.DetailID2 = .DetailID2
                            End With
                        End If
                        ItemRow.Debit = 0
                        ' The credit repeats the debit's formula with the same inputs, so the
                        ' Avarez pair balances.
                        If SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso .BuyPrice2 > 0 Then
                            ItemRow.Credit = Math.Round(.AvarezSeller * .BuyPrice2 * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        Else
                            ItemRow.Credit = Math.Round(.AvarezSeller * .BuyPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        End If
                        If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                ItemRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                            Else
                                ItemRow.CostCenter = .SellerCostCenter
                            End If
                        Else
                            ItemRow.CostCenter = 0
                        End If
                        If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                            ItemRow.Project = .SellerProject
                        Else
                            ItemRow.Project = 0
                        End If
                        ItemRow.Description = Narration
                        ItemRow.RelationID = .DocItemRelationID : ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                        ItemRow.RelationTable = 2
                        ItemTbl.AddAccDocItemRow(ItemRow)
                    End If
                End If
            End If

            ' Buyer side. The main pair debits the buyer account and credits the order account, or
            ' its corresponding buy account, by TotalSell.
            If GenSell Then
                Narration = GenerateDocDescription(OrderRow, FactorPrices.BuyerPurchase)
                ItemRow = ItemTbl.NewAccDocItemRow
                ItemRow.TotalID = .BuyerTotalID : ItemRow.ControlID = .BuyerControlID
                ItemRow.DetailID1 = .BuyerDetailID1 : ItemRow.DetailID2 = .BuyerDetailID2
                ItemRow.Credit = 0 : ItemRow.Debit = TotalSell
                ' CCBuyerDoc and PrjBuyerDoc are read the other way round from the seller codes: 2
                ' clears the buyer's debit rows and 1 its credit rows. With CreateCostCenter on,
                ' cost centers come from SellType and SellTime.
                If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                    If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        ItemRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                    Else
                        ItemRow.CostCenter = .BuyerCostCenter
                    End If
                Else
                    ItemRow.CostCenter = 0
                End If
                If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                    ItemRow.Project = .BuyerProject
                Else
                    ItemRow.Project = 0
                End If
                ItemRow.Description = Narration
                ItemRow.RelationID = OrderRow.DocItemRelationID
                ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                ItemRow.RelationTable = 2
                ItemTbl.AddAccDocItemRow(ItemRow)
                ItemRow = ItemTbl.NewAccDocItemRow
                ' Here the lookup uses AccountType.BuyAccount. When it returns Nothing, or the
                ' switches are off, the order account is used.
                If SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                    Dim rBuyAcc = Common.GetCorespondAcc(Common.AccountType.BuyAccount, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                    If rBuyAcc Is Nothing Then
                        ItemRow.TotalID = .OrderTotalID : ItemRow.ControlID = .OrderControlID
                        ItemRow.DetailID1 = .OrderDetailID1 : ItemRow.DetailID2 = .OrderDetailID2
                    Else
                        ItemRow.TotalID = rBuyAcc.TotalID : ItemRow.ControlID = rBuyAcc.ControlID
                        ItemRow.DetailID1 = rBuyAcc.DetailID1 : ItemRow.DetailID2 = rBuyAcc.DetailID2
                    End If

                Else
                    ItemRow.TotalID = .OrderTotalID : ItemRow.ControlID = .OrderControlID
                    ItemRow.DetailID1 = .OrderDetailID1 : ItemRow.DetailID2 = .OrderDetailID2
                End If

                ' The credit uses the same TotalSell as the buyer debit above, so the main buyer
                ' pair balances.
                ItemRow.Credit = TotalSell
                If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                    If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        ItemRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                    Else
                        ItemRow.CostCenter = .BuyerCostCenter
                    End If
                Else
                    ItemRow.CostCenter = 0
                End If
                If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                    ItemRow.Project = .BuyerProject
                Else
                    ItemRow.Project = 0
                End If
                ItemRow.Debit = 0
                ItemRow.Description = Narration
                ItemRow.RelationID = OrderRow.DocItemRelationID
                ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                ItemRow.RelationTable = 2
                ItemTbl.AddAccDocItemRow(ItemRow)
                ' Only one extra buyer pair is written: a positive BuyProfit wins, and SellProfit
                ' is used only when BuyProfit is 0. When both are kept they hold the same figure,
                ' since both come from the same secondary sell price, so the profit pair replaces
                ' the secondary pair rather than adding to it.
                If BuyProfit > 0 Then
                    Narration = GenerateDocDescription(OrderRow, FactorPrices.SellSideProfit)
                    ItemRow = ItemTbl.NewAccDocItemRow
                    ItemRow.TotalID = .BuyerTotalID : ItemRow.ControlID = .BuyerControlID
                    ItemRow.DetailID1 = .BuyerDetailID1 : ItemRow.DetailID2 = .BuyerDetailID2
                    ItemRow.Credit = 0 : ItemRow.Debit = BuyProfit
                    If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                        If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            ItemRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                        Else
                            ItemRow.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        ItemRow.CostCenter = 0
                    End If
                    If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                        ItemRow.Project = .BuyerProject
                    Else
                        ItemRow.Project = 0
                    End If
                    ItemRow.Description = Narration
                    ItemRow.RelationID = OrderRow.DocItemRelationID
                    ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                    ItemRow.RelationTable = 2
                    ItemTbl.AddAccDocItemRow(ItemRow)
                    ItemRow = ItemTbl.NewAccDocItemRow
                    ' The credit goes to the global prolonged-sales profit account as configured,
                    ' with no empty check or lookup.
                    With SharedData.AppConfig.Global.SeparetProlongedSalesProfitAccount
                        ItemRow.TotalID = .TotalID : ItemRow.ControlID = .ControlID
                        ItemRow.DetailID1 = .DetailID1 : ItemRow.DetailID2 = .DetailID2
                    End With
                    ItemRow.Credit = BuyProfit
                    If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                        If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            ItemRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                        Else
                            ItemRow.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        ItemRow.CostCenter = 0
                    End If
                    If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                        ItemRow.Project = .BuyerProject
                    Else
                        ItemRow.Project = 0
                    End If
                    ItemRow.Debit = 0
                    ItemRow.Description = Narration
                    ItemRow.RelationID = OrderRow.DocItemRelationID
                    ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                    ItemRow.RelationTable = 2
                    ItemTbl.AddAccDocItemRow(ItemRow)
                ElseIf SellProfit > 0 Then
                    Narration = GenerateDocDescription(OrderRow, FactorPrices.SellSide2)
                    ItemRow = ItemTbl.NewAccDocItemRow
                    ItemRow.TotalID = .BuyerTotalID : ItemRow.ControlID = .BuyerControlID
                    ItemRow.DetailID1 = .BuyerDetailID1 : ItemRow.DetailID2 = .BuyerDetailID2
                    Dim Sell2Account = Common.GetSellBuy2Acc(.BuyerTotalID, .BuyerControlID, .BuyerDetailID1, .BuyerDetailID2)
                    If Sell2Account IsNot Nothing Then
                        ItemRow.TotalID = Sell2Account.TotalID : ItemRow.ControlID = Sell2Account.ControlID
                        ItemRow.DetailID1 = Sell2Account.DetailID1 : ItemRow.DetailID2 = Sell2Account.DetailID2
                    End If

                    ItemRow.Credit = 0 : ItemRow.Debit = SellProfit
                    If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                        If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            ItemRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                        Else
                            ItemRow.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        ItemRow.CostCenter = 0
                    End If
                    If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                        ItemRow.Project = .BuyerProject
                    Else
                        ItemRow.Project = 0
                    End If
                    ItemRow.Description = Narration
                    ItemRow.RelationID = OrderRow.DocItemRelationID
                    ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                    ItemRow.RelationTable = 2
                    ItemTbl.AddAccDocItemRow(ItemRow)
                    ItemRow = ItemTbl.NewAccDocItemRow
                    ' An empty DocSellAccount means there is no profit-account override, so the
                    ' credit goes to the order account or its corresponding buy account. Otherwise
                    ' the global profit account takes it.
                    If DocSellAccount.IsEmpty Then
                        ItemRow.TotalID = .OrderTotalID : ItemRow.ControlID = .OrderControlID
                        ItemRow.DetailID1 = .OrderDetailID1 : ItemRow.DetailID2 = .OrderDetailID2
                        If SharedData.AppConfig.Company.SellFactor.DocUseSellAccount AndAlso SharedData.AppConfig.Warehouse.TotalAccountSell.TotalID > 0 AndAlso SharedData.AppConfig.Warehouse.TotalAccountGoods.TotalID > 0 Then
                            Dim rSellAcc = Common.GetCorespondAcc(Common.AccountType.BuyAccount, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                            If rSellAcc IsNot Nothing Then
                                ItemRow.TotalID = rSellAcc.TotalID : ItemRow.ControlID = rSellAcc.ControlID
                                ItemRow.DetailID1 = rSellAcc.DetailID1 : ItemRow.DetailID2 = rSellAcc.DetailID2
                            End If
                        End If
                    Else
                        ItemRow.TotalID = DocSellAccount.TotalID : ItemRow.ControlID = DocSellAccount.ControlID
                        ItemRow.DetailID1 = DocSellAccount.DetailID1 : ItemRow.DetailID2 = DocSellAccount.DetailID2
                    End If
                    ItemRow.Credit = SellProfit
                    If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                        If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                            ItemRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                        Else
                            ItemRow.CostCenter = .BuyerCostCenter
                        End If
                    Else
                        ItemRow.CostCenter = 0
                    End If
                    If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                        ItemRow.Project = .BuyerProject
                    Else
                        ItemRow.Project = 0
                    End If
                    ItemRow.Debit = 0
                    ItemRow.Description = Narration
                    ItemRow.RelationID = OrderRow.DocItemRelationID
                    ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                    ItemRow.RelationTable = 2
                    ItemTbl.AddAccDocItemRow(ItemRow)
                End If
                ' The buyer Avarez pair debits the buyer and credits the global
                ' AvarezBuyerAccount. That is the opposite direction to the seller pair, which
                ' debits its Avarez account.
                If SharedData.AppConfig.Company.SellFactor.Avarez Then
                    If Not .IsAvarezBuyerNull AndAlso .AvarezBuyer > 0 Then
                        'صدور سند حواله برای کارگزاری
                        Narration = GenerateDocDescription(OrderRow, FactorPrices.AvarezBuySide)
                        ItemRow = ItemTbl.NewAccDocItemRow
                        ItemRow.TotalID = .BuyerTotalID : ItemRow.ControlID = .BuyerControlID
                        ItemRow.DetailID1 = .BuyerDetailID1 : ItemRow.DetailID2 = .BuyerDetailID2
                        ' This uses the same percentage formula as the seller side, applied to the
                        ' sell prices. SellPrice2 is used only under PriceSwap and when positive,
                        ' otherwise SellPrice, and the result is rounded to Company.Decimals.
                        If SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso .SellPrice2 > 0 Then
                            ItemRow.Debit = Math.Round(.AvarezBuyer * .SellPrice2 * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        Else
                            ItemRow.Debit = Math.Round(.AvarezBuyer * .SellPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        End If
                        ItemRow.Credit = 0
                        If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                ItemRow.CostCenter = FindCostCenter(.SellType, .SellTime)
                            Else
                                ItemRow.CostCenter = .BuyerCostCenter
                            End If
                        Else
                            ItemRow.CostCenter = 0
                        End If
                        If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                            ItemRow.Project = .BuyerProject
                        Else
                            ItemRow.Project = 0
                        End If
                        ItemRow.Description = Narration
                        ItemRow.RelationID = .DocItemRelationID : ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                        ItemRow.RelationTable = 2
                        ItemTbl.AddAccDocItemRow(ItemRow)

                        ItemRow = ItemTbl.NewAccDocItemRow
                        ItemRow.TotalID = SharedData.AppConfig.Global.AvarezBuyerAccount.TotalID
                        ItemRow.ControlID = SharedData.AppConfig.Global.AvarezBuyerAccount.ControlID

                        ItemRow.DetailID1 = SharedData.AppConfig.Global.AvarezBuyerAccount.DetailID1
                        ItemRow.DetailID2 = SharedData.AppConfig.Global.AvarezBuyerAccount.DetailID2
                        ' The credit recomputes the same figure from the same inputs so the pair
                        ' balances.
                        If SharedData.AppConfig.Company.SellFactor.PriceSwap AndAlso .SellPrice2 > 0 Then
                            ItemRow.Credit = Math.Round(.AvarezBuyer * .SellPrice2 * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        Else
                            ItemRow.Credit = Math.Round(.AvarezBuyer * .SellPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply / 100, SharedData.AppConfig.Company.Decimals)
                        End If
                        ItemRow.Debit = 0
                        If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                                ItemRow.CostCenter = FindCostCenter(.SellType, .SellTime)
                            Else
                                ItemRow.CostCenter = .BuyerCostCenter
                            End If
                        Else
                            ItemRow.CostCenter = 0
                        End If
                        If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                            ItemRow.Project = .BuyerProject
                        Else
                            ItemRow.Project = 0
                        End If
                        ItemRow.Description = Narration
                        ItemRow.RelationID = .DocItemRelationID : ItemRow.HeaderID = 0 : ItemRow.ShowOrder = 0 : ItemRow.UpdateDate = Now : ItemRow.Updater = 0
                        ItemRow.RelationTable = 2
                        ItemTbl.AddAccDocItemRow(ItemRow)
                    End If
                End If
            End If
        End With

        ' The table is new for each call, and its rows are returned in the Added state because
        ' they were added through AddAccDocItemRow and never accepted or saved here.
        Return ItemTbl
    End Function
#End Region

End Class
