' Turns one sell-factor order row into a new table of accounting document items: a buyer debit, a
' seller credit and, when the two differ, a balancing profit or loss item. Company sell-factor
' settings decide which of the row's two price pairs is primary and whether the secondary pair is
' posted as a second set of items. They also decide how cost centers and projects are filled. Both
' pairs are scaled by quantity and unit multiplier and rounded before any item is built, so every
' comparison and difference uses rounded amounts.
Imports AccWin.AccTools
Imports AccWinData

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Adds items to the new table in a fixed order: buyer debit, seller credit, then an optional
    ''' profit/loss item. The same three follow for the secondary prices when either secondary
    ''' amount is positive. The table is returned through the function name, and this method only
    ''' reads OrderRow.
    ''' </summary>
    Public Function Generate3Article(ByVal OrderRow As dsDoc.AccSellFactorRow) As dsDoc.AccDocItemDataTable

        Dim MDRow As dsDoc.AccDocItemRow
        Dim SellPrice, SellPrice1, BuyPrice As Decimal
        ' The secondary price pair. It is later either scaled or zeroed, and its result alone
        ' decides whether the second set of items is written.
        Dim OldBuyPrice As Decimal = 0
        Dim OldSellPrice As Decimal = 0

        Dim BenefitAcc As AccConfigurationValues.Account
        Dim LossAcc As AccConfigurationValues.Account

        Generate3Article = New dsDoc.AccDocItemDataTable
        With OrderRow

            ' With PriceSwap the *2 columns become primary and a zero falls back to the plain
            ' column. For example, SellPrice2 = 0 and SellPrice = 1,200 give 1,200 for both the
            ' primary and the secondary sell price.
            If SharedData.AppConfig.Company.SellFactor.PriceSwap Then
                SellPrice = .SellPrice2
                BuyPrice = .BuyPrice2
                OldSellPrice = .SellPrice
                OldBuyPrice = .BuyPrice
                If SellPrice = 0 Then SellPrice = OldSellPrice
                If BuyPrice = 0 Then BuyPrice = OldBuyPrice
            Else
                ' This branch has no zero fallback, so a zero primary price stays zero and
                ' produces a zero buyer or seller amount.
                SellPrice = .SellPrice
                BuyPrice = .BuyPrice
                OldSellPrice = .SellPrice2
                OldBuyPrice = .BuyPrice2
            End If

            ' Turns unit prices into line totals. For example, a unit price of 1,250 with Request
            ' 4 and UnitMultiply 1 gives 5,000.
            SellPrice = SellPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            BuyPrice = BuyPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply

            If SharedData.AppConfig.Company.SellFactor.SeparetProlongedSalesProfit AndAlso (OrderRow.SellType = 1 OrElse OrderRow.SellType = 2) Then
                SellPrice1 = OldSellPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            Else
                SellPrice1 = 0
            End If

            ' The secondary sell amount survives only when both Price2Doc and ShowSellPrice2 are
            ' on; otherwise it becomes 0 and cannot by itself start the second set of items.
            If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.ShowSellPrice2 Then
                OldSellPrice = OldSellPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            Else
                OldSellPrice = 0
            End If

            ' Same gate for the secondary buy amount, using ShowBuyPrice2.
            If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.ShowBuyPrice2 Then
                OldBuyPrice = OldBuyPrice * .Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply
            Else
                OldBuyPrice = 0
            End If

            If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.Price2DocBenefitAccAsOrder Then
                If Not SharedData.AppConfig.Global.ProfitAccount.IsEmpty AndAlso Not SharedData.AppConfig.Global.LossAccount.IsEmpty Then
                    LossAcc = SharedData.AppConfig.Global.LossAccount
                    BenefitAcc = SharedData.AppConfig.Global.ProfitAccount
                End If
            End If


        End With

        ' The digit count comes from Common.ActualPrecision given the amount and OrderDecimals.
        ' Math.Round on a Decimal uses banker's rounding by default, so a midpoint such as 2.5 at
        ' zero digits becomes 2. Rounding before the comparisons below means amounts that round
        ' alike produce no profit/loss item.
        SellPrice = Math.Round(SellPrice, Common.ActualPrecision(SellPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        BuyPrice = Math.Round(BuyPrice, Common.ActualPrecision(BuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        SellPrice1 = Math.Round(SellPrice1, Common.ActualPrecision(SellPrice1, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        OldSellPrice = Math.Round(OldSellPrice, Common.ActualPrecision(OldSellPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        OldBuyPrice = Math.Round(OldBuyPrice, Common.ActualPrecision(OldBuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))

        ' The buyer's account, taken from the order row's four buyer levels, is debited with the
        ' full scaled sell amount.
        MDRow = Generate3Article.NewAccDocItemRow
        MDRow.TotalID = OrderRow.BuyerTotalID
        MDRow.ControlID = OrderRow.BuyerControlID
        MDRow.DetailID1 = OrderRow.BuyerDetailID1
        MDRow.DetailID2 = OrderRow.BuyerDetailID2
        MDRow.Credit = 0
        MDRow.Debit = SellPrice
        MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.BuyerPurchase)
        MDRow.RelationID = OrderRow.DocItemRelationID
        MDRow.HeaderID = 0
        MDRow.ShowOrder = 0
        MDRow.UpdateDate = Now()
        MDRow.Updater = 0
        ' CCBuyerDoc = 2 leaves the buyer item without a cost center, and 1 leaves the profit/loss
        ' item without one. Any other value fills both. With CreateCostCenter the value comes from
        ' FindCostCenter using the sell type and time; otherwise it is the buyer's own cost
        ' center.
        If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                MDRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
            Else
                MDRow.CostCenter = OrderRow.BuyerCostCenter
            End If
        Else
            MDRow.CostCenter = 0
        End If

        ' PrjBuyerDoc splits the project the same way: 2 blanks it here, 1 blanks it on the
        ' profit/loss item.
        If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
            MDRow.Project = OrderRow.BuyerProject
        Else
            MDRow.Project = 0
        End If

        MDRow.RelationTable = 1
        Generate3Article.AddAccDocItemRow(MDRow)

        ' The seller's account is credited with the scaled buy amount. Its cost center and project
        ' follow the seller settings and BuyType/BuyTime.
        MDRow = Generate3Article.NewAccDocItemRow
        MDRow.TotalID = OrderRow.SellerTotalID
        MDRow.ControlID = OrderRow.SellerControlID
        MDRow.DetailID1 = OrderRow.SellerDetailID1
        MDRow.DetailID2 = OrderRow.SellerDetailID2
        MDRow.Credit = BuyPrice
        MDRow.Debit = 0
        MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.SellerSale)
        MDRow.RelationID = OrderRow.DocItemRelationID
        MDRow.HeaderID = 0
        MDRow.ShowOrder = 0
        MDRow.UpdateDate = Now()
        MDRow.Updater = 0
        ' CCSellerDoc = 2 clears the seller item's cost center. The seller settings never touch
        ' the profit/loss item, which always follows the buyer settings.
        If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                MDRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
            Else
                MDRow.CostCenter = OrderRow.SellerCostCenter
            End If
        Else
            MDRow.CostCenter = 0
        End If

        If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
            MDRow.Project = OrderRow.SellerProject
        Else
            MDRow.Project = 0
        End If

        MDRow.RelationTable = 1
        Generate3Article.AddAccDocItemRow(MDRow)


        ' The difference item keeps debits equal to credits. The buyer debit and the seller credit
        ' differ exactly when the rounded sell and buy totals differ.
        If SellPrice <> BuyPrice Then
            MDRow = Generate3Article.NewAccDocItemRow
            MDRow.HeaderID = 0
            MDRow.ShowOrder = 0
            MDRow.UpdateDate = Now()
            MDRow.Updater = 0
            MDRow.RelationID = OrderRow.DocItemRelationID

            ' These defaults equal the ProfitType 0 accounts, so a ProfitType outside 0 to 2 also
            ' posts to the first profit/loss pair.
            Dim currentBenefitAcc As AccConfigurationValues.Account = SharedData.AppConfig.Global.ProfitAccount
            Dim currentLossAcc As AccConfigurationValues.Account = SharedData.AppConfig.Global.LossAccount

            Select Case OrderRow.ProfitType
                Case 0
                    currentBenefitAcc = SharedData.AppConfig.Global.ProfitAccount
                    currentLossAcc = SharedData.AppConfig.Global.LossAccount

                Case 1
                    currentBenefitAcc = SharedData.AppConfig.Global.ProfitAccount2
                    currentLossAcc = SharedData.AppConfig.Global.LossAccount2

                Case 2
                    currentBenefitAcc = SharedData.AppConfig.Global.ProfitAccount3
                    currentLossAcc = SharedData.AppConfig.Global.LossAccount3

            End Select

            ' The profit/loss item takes the buyer-side cost center and project, but is blanked by
            ' value 1 instead of 2.
            If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                    MDRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                Else
                    MDRow.CostCenter = OrderRow.BuyerCostCenter
                End If
            Else
                MDRow.CostCenter = 0
            End If

            If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                MDRow.Project = OrderRow.BuyerProject
            Else
                MDRow.Project = 0
            End If

            MDRow.RelationID = OrderRow.DocItemRelationID
            MDRow.RelationTable = 1
            ' A profit is credited. For example, a sell total of 5,000 and a buy total of 4,600
            ' credit 400, so the 5,000 debit equals the 4,600 + 400 credits.
            If SellPrice > BuyPrice Then
                MDRow.TotalID = currentBenefitAcc.TotalID
                MDRow.ControlID = currentBenefitAcc.ControlID
                MDRow.DetailID1 = currentBenefitAcc.DetailID1
                MDRow.DetailID2 = currentBenefitAcc.DetailID2
                MDRow.Credit = SellPrice - BuyPrice
                MDRow.Debit = 0
                MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.Profit)
                Generate3Article.AddAccDocItemRow(MDRow)
            ElseIf SellPrice < BuyPrice Then
                MDRow.TotalID = currentLossAcc.TotalID
                MDRow.ControlID = currentLossAcc.ControlID
                MDRow.DetailID1 = currentLossAcc.DetailID1
                MDRow.DetailID2 = currentLossAcc.DetailID2
                MDRow.Credit = 0
                MDRow.Debit = BuyPrice - SellPrice
                MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.Loss)
                Generate3Article.AddAccDocItemRow(MDRow)
            Else
                MDRow.Delete()
            End If
        End If


        ' The second set repeats the three-item pattern with the scaled secondary amounts. It runs
        ' when either one is positive, so one of its items may carry 0. For example, a secondary
        ' sell of 500 and a secondary buy of 0 give a 500 buyer debit, a 0 seller credit and a 500
        ' profit credit.
        If OldBuyPrice > 0 OrElse OldSellPrice > 0 Then

            MDRow = Generate3Article.NewAccDocItemRow
            MDRow.TotalID = OrderRow.BuyerTotalID
            MDRow.ControlID = OrderRow.BuyerControlID
            MDRow.DetailID1 = OrderRow.BuyerDetailID1
            MDRow.DetailID2 = OrderRow.BuyerDetailID2
            MDRow.Credit = 0
            ' This is 0 whenever only the secondary buy amount passed its gate.
            MDRow.Debit = OldSellPrice
            MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.BuyerPurchase)
            MDRow.RelationID = OrderRow.DocItemRelationID
            MDRow.HeaderID = 0
            MDRow.ShowOrder = 0
            MDRow.UpdateDate = Now()
            MDRow.Updater = 0
            If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                    MDRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                Else
                    MDRow.CostCenter = OrderRow.BuyerCostCenter
                End If
            Else
                MDRow.CostCenter = 0
            End If

            If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                MDRow.Project = OrderRow.BuyerProject
            Else
                MDRow.Project = 0
            End If

            MDRow.RelationTable = 1
            Generate3Article.AddAccDocItemRow(MDRow)

            MDRow = Generate3Article.NewAccDocItemRow
            MDRow.TotalID = OrderRow.SellerTotalID
            MDRow.ControlID = OrderRow.SellerControlID
            MDRow.DetailID1 = OrderRow.SellerDetailID1
            MDRow.DetailID2 = OrderRow.SellerDetailID2
            MDRow.Credit = OldBuyPrice
            MDRow.Debit = 0
            MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.SellerSale)
            MDRow.RelationID = OrderRow.DocItemRelationID
            MDRow.HeaderID = 0
            MDRow.ShowOrder = 0
            MDRow.UpdateDate = Now()
            MDRow.Updater = 0
            If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                    MDRow.CostCenter = FindCostCenter(OrderRow.BuyType, OrderRow.BuyTime)
                Else
                    MDRow.CostCenter = OrderRow.SellerCostCenter
                End If
            Else
                MDRow.CostCenter = 0
            End If

            If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                MDRow.Project = OrderRow.SellerProject
            Else
                MDRow.Project = 0
            End If

            MDRow.RelationTable = 1
            Generate3Article.AddAccDocItemRow(MDRow)


            ' Balances the secondary pair with the same ProfitType account choice and the same
            ' buyer-side cost center and project rules as the primary difference item.
            If OldSellPrice <> OldBuyPrice Then
                MDRow = Generate3Article.NewAccDocItemRow
                MDRow.HeaderID = 0
                MDRow.ShowOrder = 0
                MDRow.UpdateDate = Now()
                MDRow.Updater = 0
                MDRow.RelationID = OrderRow.DocItemRelationID

                Dim currentBenefitAcc As AccConfigurationValues.Account = SharedData.AppConfig.Global.ProfitAccount
                Dim currentLossAcc As AccConfigurationValues.Account = SharedData.AppConfig.Global.LossAccount

                Select Case OrderRow.ProfitType
                    Case 0
                        currentBenefitAcc = SharedData.AppConfig.Global.ProfitAccount
                        currentLossAcc = SharedData.AppConfig.Global.LossAccount

                    Case 1
                        currentBenefitAcc = SharedData.AppConfig.Global.ProfitAccount2
                        currentLossAcc = SharedData.AppConfig.Global.LossAccount2

                    Case 2
                        currentBenefitAcc = SharedData.AppConfig.Global.ProfitAccount3
                        currentLossAcc = SharedData.AppConfig.Global.LossAccount3

                End Select

                If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                    If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        MDRow.CostCenter = FindCostCenter(OrderRow.SellType, OrderRow.SellTime)
                    Else
                        MDRow.CostCenter = OrderRow.BuyerCostCenter
                    End If
                Else
                    MDRow.CostCenter = 0
                End If

                If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                    MDRow.Project = OrderRow.BuyerProject
                Else
                    MDRow.Project = 0
                End If

                MDRow.RelationID = OrderRow.DocItemRelationID
                MDRow.RelationTable = 1
                ' For example, a secondary sell of 800 against a secondary buy of 700 credits 100
                ' to the chosen profit account.
                If OldSellPrice > OldBuyPrice Then
                    MDRow.TotalID = currentBenefitAcc.TotalID
                    MDRow.ControlID = currentBenefitAcc.ControlID
                    MDRow.DetailID1 = currentBenefitAcc.DetailID1
                    MDRow.DetailID2 = currentBenefitAcc.DetailID2
                    MDRow.Credit = OldSellPrice - OldBuyPrice
                    MDRow.Debit = 0
                    MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.Profit)
                    Generate3Article.AddAccDocItemRow(MDRow)
                ElseIf OldSellPrice < OldBuyPrice Then
                    MDRow.TotalID = currentLossAcc.TotalID
                    MDRow.ControlID = currentLossAcc.ControlID
                    MDRow.DetailID1 = currentLossAcc.DetailID1
                    MDRow.DetailID2 = currentLossAcc.DetailID2
                    MDRow.Credit = 0
                    MDRow.Debit = OldBuyPrice - OldSellPrice
                    MDRow.Description = GenerateDocDescription(OrderRow, FactorPrices.Loss)
                    Generate3Article.AddAccDocItemRow(MDRow)
                Else
                    MDRow.Delete()
                End If
            End If


        End If


    End Function


End Class
