' Builds the balanced accounting-document lines for one truck row of a sell factor by turning
' per-unit buy and sell prices into weighted amounts. Generate3ArticleDetailed reads the parent
' factor row for accounts, cost centers and projects. It picks the price pair from company
' sell-factor settings, multiplies by the truck weight and rounds each amount. It then adds a
' buyer debit line, a seller credit line and, when these differ, a profit or loss line that makes
' debits equal credits; when enabled, a second set of the same lines follows for the second price
' series. Line texts come from GenerateDocDescription with FactorPrices codes, and cost centers
' may come from FindCostCenter.
Imports AccWin.AccTools
Imports AccWinData.dsDoc

#Region "Factor"
Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Description types of GenerateDocDescription: the seller's side of a line is the purchase
    ''' text (1), the buyer's side the sale text (2), then profit (3), loss (4), deferred-sale profit
    ''' (7), the second buy and sell prices (8, 9) and the buyer's and seller's duties (10, 11).
    ''' </summary>
    Public Enum FactorPrices
        SellerSale = 1
        BuyerPurchase = 2
        Profit = 3
        Loss = 4
        SellSideProfit = 7
        BuySide2 = 8
        SellSide2 = 9
        AvarezBuySide = 10
        AvarezSeller = 11
    End Enum

    ''' <summary>
    ''' Returns a new table whose rows all point back to tr through DocItemRelationID with
    ''' RelationTable 1. Rows are added in a fixed order: buyer, seller, optional profit or loss,
    ''' then the optional second-series buyer, seller and profit or loss lines. tr must have a
    ''' parent AccSellFactorRow, which supplies accounts, prices, types and projects throughout.
    ''' </summary>
    Public Function Generate3ArticleDetailed(ByVal tr As AccSellFactorTrucksRow) As AccDocItemDataTable
        Dim r1 As AccDocItemRow
        Dim DocBuyPrice As Decimal
        Dim DocSellPrice As Decimal
        Dim DocBuyPrice2 As Decimal
        Dim DocSellPrice2 As Decimal
        Dim ProlongedSalesProfit As Decimal = 0
        Dim bProfitAccount As AccConfigurationValues.Account
        Dim bLossAccount As AccConfigurationValues.Account

        Generate3ArticleDetailed = New AccDocItemDataTable
        Dim tf As AccSellFactorRow = tr.AccSellFactorRow
        ' With PriceSwap the second price series drives the main lines and the first series
        ' becomes the second pair. A zero second price falls back to its first-series counterpart,
        ' so SellPrice2 0 and SellPrice 50 give DocSellPrice 50. Without PriceSwap there is no
        ' fallback, and zero prices stay zero.
        If SharedData.AppConfig.Company.SellFactor.PriceSwap Then
            DocSellPrice = tf.SellPrice2
            DocBuyPrice = tf.BuyPrice2
            DocBuyPrice2 = tf.SellPrice
            DocSellPrice2 = tf.BuyPrice
            If DocSellPrice = 0 Then
                DocSellPrice = DocBuyPrice2
            End If
            If DocBuyPrice = 0 Then
                DocBuyPrice = DocSellPrice2
            End If
        Else
            DocSellPrice = tf.SellPrice
            DocBuyPrice = tf.BuyPrice
            DocBuyPrice2 = tf.SellPrice2
            DocSellPrice2 = tf.BuyPrice2
        End If
        ' Factor prices are per unit and lines carry per-truck amounts, so SellPrice 50 with Weigh
        ' 20 gives DocSellPrice 1000.
        DocSellPrice = DocSellPrice * tr.Weigh
        DocBuyPrice = DocBuyPrice * tr.Weigh
        If SharedData.AppConfig.Company.SellFactor.SeparetProlongedSalesProfit Then
            If tr.AccSellFactorRow.SellType = 1 OrElse tr.AccSellFactorRow.SellType = 2 Then
                ProlongedSalesProfit = ProlongedSalesProfit * tr.Weigh
            Else
                ProlongedSalesProfit = 0
            End If
        Else
            ProlongedSalesProfit = 0
        End If

        ' Each second-series amount is weighted only when Price2Doc is on together with its own
        ' show flag. Otherwise it becomes 0, and when both are 0 the whole second block below is
        ' skipped.
        If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.ShowSellPrice2 Then
            DocBuyPrice2 = DocBuyPrice2 * tr.Weigh
        Else
            DocBuyPrice2 = 0
        End If

        If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.ShowBuyPrice2 Then
            DocSellPrice2 = DocSellPrice2 * tr.Weigh
        Else
            DocSellPrice2 = 0
        End If

        If SharedData.AppConfig.Company.SellFactor.Price2Doc AndAlso SharedData.AppConfig.Company.SellFactor.Price2DocBenefitAccAsOrder Then
            If Not SharedData.AppConfig.Global.ProfitAccount.IsEmpty AndAlso Not SharedData.AppConfig.Global.LossAccount.IsEmpty Then
                bLossAccount = SharedData.AppConfig.Global.LossAccount
                bProfitAccount = SharedData.AppConfig.Global.ProfitAccount
            End If
        End If


        ' Amounts are rounded after weighting, with digits chosen by Common.ActualPrecision from
        ' the value and OrderDecimals. The profit or loss below is therefore the difference of
        ' already rounded amounts, so the lines balance exactly.
        DocSellPrice = Math.Round(DocSellPrice, Common.ActualPrecision(DocSellPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        DocBuyPrice = Math.Round(DocBuyPrice, Common.ActualPrecision(DocBuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        ProlongedSalesProfit = Math.Round(ProlongedSalesProfit, Common.ActualPrecision(ProlongedSalesProfit, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        DocSellPrice2 = Math.Round(DocSellPrice2, Common.ActualPrecision(DocSellPrice2, SharedData.AppConfig.Company.SellFactor.OrderDecimals))
        DocBuyPrice2 = Math.Round(DocBuyPrice2, Common.ActualPrecision(DocBuyPrice2, SharedData.AppConfig.Company.SellFactor.OrderDecimals))

        ' Buyer line: debits the buyer's accounts with the full sale amount.
        r1 = Generate3ArticleDetailed.NewAccDocItemRow
        r1.TotalID = tf.BuyerTotalID
        r1.ControlID = tf.BuyerControlID
        r1.DetailID1 = tf.BuyerDetailID1
        r1.DetailID2 = tf.BuyerDetailID2
        r1.Credit = 0
        r1.Debit = DocSellPrice
        r1.Description = GenerateDocDescription(tr, FactorPrices.BuyerPurchase)
        r1.RelationID = tr.DocItemRelationID
        r1.HeaderID = 0
        r1.ShowOrder = 0
        r1.UpdateDate = Now
        r1.Updater = 0
        ' CCBuyerDoc 2 keeps the cost center off the buyer line. Any other value fills it either
        ' from FindCostCenter with the sale type and time or from the factor's buyer cost center.
        ' PrjBuyerDoc 2 clears the project in the same way.
        If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                r1.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
            Else
                r1.CostCenter = tf.BuyerCostCenter
            End If
        Else
            r1.CostCenter = 0
        End If
        If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
            r1.Project = tf.BuyerProject
        Else
            r1.Project = 0
        End If
        r1.RelationTable = 1
        Generate3ArticleDetailed.AddAccDocItemRow(r1)

        ' Seller line: credits the seller's accounts with the purchase amount. Its cost center is
        ' derived from the buy type and time, and CCSellerDoc or PrjSellerDoc set to 2 clears the
        ' cost center or project.
        r1 = Generate3ArticleDetailed.NewAccDocItemRow
        r1.TotalID = tf.SellerTotalID
        r1.ControlID = tf.SellerControlID
        r1.DetailID1 = tf.SellerDetailID1
        r1.DetailID2 = tf.SellerDetailID2
        r1.Credit = DocBuyPrice
        r1.Debit = 0
        r1.Description = GenerateDocDescription(tr, FactorPrices.SellerSale)
        r1.RelationID = tr.DocItemRelationID
        r1.HeaderID = 0
        r1.ShowOrder = 0
        r1.UpdateDate = Now
        r1.Updater = 0
        If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
            If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                r1.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
            Else
                r1.CostCenter = tf.SellerCostCenter
            End If
        Else
            r1.CostCenter = 0
        End If
        If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
            r1.Project = tf.SellerProject
        Else
            r1.Project = 0
        End If
        r1.RelationTable = 1
        Generate3ArticleDetailed.AddAccDocItemRow(r1)


        ' Equal amounts already balance, so no third line is needed. Otherwise the gap goes to a
        ' profit credit or a loss debit: with a sale of 1000 and a purchase of 900 the lines are
        ' debit 1000, credit 900 and profit credit 100.
        If DocSellPrice <> DocBuyPrice Then
            r1 = Generate3ArticleDetailed.NewAccDocItemRow
            r1.HeaderID = 0
            r1.ShowOrder = 0
            r1.UpdateDate = Now
            r1.Updater = 0
            r1.RelationID = tr.DocItemRelationID

            Dim p1 As AccConfigurationValues.Account
            Dim p2 As AccConfigurationValues.Account

            p1 = SharedData.AppConfig.Global.ProfitAccount
            p2 = SharedData.AppConfig.Global.LossAccount

            ' ProfitType selects one of three profit and loss account pairs. Any other value keeps
            ' the first pair assigned just above.
            Select Case tf.ProfitType
                Case 0 'مستقیم
                    p1 = SharedData.AppConfig.Global.ProfitAccount
                    p2 = SharedData.AppConfig.Global.LossAccount
                Case 1 'ذخیره
                    p1 = SharedData.AppConfig.Global.ProfitAccount2
                    p2 = SharedData.AppConfig.Global.LossAccount2
                Case 2 'مشارکت
                    p1 = SharedData.AppConfig.Global.ProfitAccount3
                    p2 = SharedData.AppConfig.Global.LossAccount3
            End Select


            ' The balancing line takes the buyer's sale-side cost center and project but clears
            ' them on setting 1 instead of 2. One setting therefore places them on the buyer line,
            ' on the balancing line, or on both when it is neither value.
            If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                    r1.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                Else
                    r1.CostCenter = tf.BuyerCostCenter
                End If
            Else
                r1.CostCenter = 0
            End If
            If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                r1.Project = tf.BuyerProject
            Else
                r1.Project = 0
            End If
            r1.RelationID = tr.DocItemRelationID
            r1.RelationTable = 1
            If DocSellPrice > DocBuyPrice Then
                r1.TotalID = p1.TotalID
                r1.ControlID = p1.ControlID
                r1.DetailID1 = p1.DetailID1
                r1.DetailID2 = p1.DetailID2
                r1.Credit = DocSellPrice - DocBuyPrice

                r1.Debit = 0
                r1.Description = GenerateDocDescription(tr, FactorPrices.Profit)
                Generate3ArticleDetailed.AddAccDocItemRow(r1)
            ElseIf DocSellPrice < DocBuyPrice Then
                r1.TotalID = p2.TotalID
                r1.ControlID = p2.ControlID
                r1.DetailID1 = p2.DetailID1
                r1.DetailID2 = p2.DetailID2
                r1.Credit = 0
                r1.Debit = DocBuyPrice - DocSellPrice
                r1.Description = GenerateDocDescription(tr, FactorPrices.Loss)
                Generate3ArticleDetailed.AddAccDocItemRow(r1)
            Else
                r1.Delete()
            End If
        End If


        ' Second block, entered when either second-series amount is positive. It repeats the buyer
        ' debit and seller credit, where the buyer is debited with DocBuyPrice2 (SellPrice2, or
        ' SellPrice under PriceSwap) and the seller is credited with DocSellPrice2.
        If DocSellPrice2 > 0 OrElse DocBuyPrice2 > 0 Then
            r1 = Generate3ArticleDetailed.NewAccDocItemRow
            r1.TotalID = tf.BuyerTotalID
            r1.ControlID = tf.BuyerControlID
            r1.DetailID1 = tf.BuyerDetailID1
            r1.DetailID2 = tf.BuyerDetailID2
            r1.Credit = 0
            r1.Debit = DocBuyPrice2
            r1.Description = GenerateDocDescription(tr, FactorPrices.BuyerPurchase)
            r1.RelationID = tr.DocItemRelationID
            r1.HeaderID = 0
            r1.ShowOrder = 0
            r1.UpdateDate = Now
            r1.Updater = 0
            If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 2 Then
                If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                    r1.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                Else
                    r1.CostCenter = tf.BuyerCostCenter
                End If
            Else
                r1.CostCenter = 0
            End If
            If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 2 Then
                r1.Project = tf.BuyerProject
            Else
                r1.Project = 0
            End If
            r1.RelationTable = 1
            Generate3ArticleDetailed.AddAccDocItemRow(r1)

            r1 = Generate3ArticleDetailed.NewAccDocItemRow
            r1.TotalID = tf.SellerTotalID
            r1.ControlID = tf.SellerControlID
            r1.DetailID1 = tf.SellerDetailID1
            r1.DetailID2 = tf.SellerDetailID2
            r1.Credit = DocSellPrice2
            r1.Debit = 0
            r1.Description = GenerateDocDescription(tr, FactorPrices.SellerSale)
            r1.RelationID = tr.DocItemRelationID
            r1.HeaderID = 0
            r1.ShowOrder = 0
            r1.UpdateDate = Now
            r1.Updater = 0
            If SharedData.AppConfig.Company.SellFactor.CCSellerDoc <> 2 Then
                If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                    r1.CostCenter = FindCostCenter(tr.AccSellFactorRow.BuyType, tr.AccSellFactorRow.BuyTime)
                Else
                    r1.CostCenter = tf.SellerCostCenter
                End If
            Else
                r1.CostCenter = 0
            End If
            If SharedData.AppConfig.Company.SellFactor.PrjSellerDoc <> 2 Then
                r1.Project = tf.SellerProject
            Else
                r1.Project = 0
            End If
            r1.RelationTable = 1
            Generate3ArticleDetailed.AddAccDocItemRow(r1)


            ' Here a buyer amount above the seller amount counts as profit. For example,
            ' DocBuyPrice2 800 and DocSellPrice2 700 give buyer debit 800, seller credit 700 and
            ' profit credit 100; the reverse gives a loss debit of 100. Account choice, cost
            ' center and project follow the same rules as the first balancing line.
            If DocBuyPrice2 <> DocSellPrice2 Then
                r1 = Generate3ArticleDetailed.NewAccDocItemRow
                r1.HeaderID = 0
                r1.ShowOrder = 0
                r1.UpdateDate = Now
                r1.Updater = 0
                r1.RelationID = tr.DocItemRelationID

                Dim p1 As AccConfigurationValues.Account
                Dim p2 As AccConfigurationValues.Account

                p1 = SharedData.AppConfig.Global.ProfitAccount
                p2 = SharedData.AppConfig.Global.LossAccount

                Select Case tf.ProfitType
                    Case 0 'مستقیم
                        p1 = SharedData.AppConfig.Global.ProfitAccount
                        p2 = SharedData.AppConfig.Global.LossAccount
                    Case 1 'ذخیره
                        p1 = SharedData.AppConfig.Global.ProfitAccount2
                        p2 = SharedData.AppConfig.Global.LossAccount2
                    Case 2 'مشارکت
                        p1 = SharedData.AppConfig.Global.ProfitAccount3
                        p2 = SharedData.AppConfig.Global.LossAccount3
                End Select


                If SharedData.AppConfig.Company.SellFactor.CCBuyerDoc <> 1 Then
                    If SharedData.AppConfig.Company.SellFactor.CreateCostCenter Then
                        r1.CostCenter = FindCostCenter(tr.AccSellFactorRow.SellType, tr.AccSellFactorRow.SellTime)
                    Else
                        r1.CostCenter = tf.BuyerCostCenter
                    End If
                Else
                    r1.CostCenter = 0
                End If
                If SharedData.AppConfig.Company.SellFactor.PrjBuyerDoc <> 1 Then
                    r1.Project = tf.BuyerProject
                Else
                    r1.Project = 0
                End If
                r1.RelationID = tr.DocItemRelationID
                r1.RelationTable = 1
                If DocBuyPrice2 > DocSellPrice2 Then
                    r1.TotalID = p1.TotalID
                    r1.ControlID = p1.ControlID
                    r1.DetailID1 = p1.DetailID1
                    r1.DetailID2 = p1.DetailID2
                    r1.Credit = DocBuyPrice2 - DocSellPrice2

                    r1.Debit = 0
                    r1.Description = GenerateDocDescription(tr, FactorPrices.Profit)
                    Generate3ArticleDetailed.AddAccDocItemRow(r1)
                ElseIf DocBuyPrice2 < DocSellPrice2 Then
                    r1.TotalID = p2.TotalID
                    r1.ControlID = p2.ControlID
                    r1.DetailID1 = p2.DetailID1
                    r1.DetailID2 = p2.DetailID2
                    r1.Credit = 0
                    r1.Debit = DocSellPrice2 - DocBuyPrice2
                    r1.Description = GenerateDocDescription(tr, FactorPrices.Loss)
                    Generate3ArticleDetailed.AddAccDocItemRow(r1)
                Else
                    r1.Delete()
                End If
            End If

        End If

        tf = Nothing
    End Function


End Class
#End Region
