' Builds the description text for an accounting document from a sell-factor order row. A
' configured template is chosen by document kind, then each «…» placeholder token is replaced with
' order data: account titles, type, quantity, prices, profit or loss, due date, destination, buyer
' and seller names, dates and addresses. Tokens with no data here are replaced with an empty
' string so they don't appear in the output. The result is capped at 2000 characters and passed
' once more through the language-normalising routine before being returned.
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData

Partial Public Class SellFactor : Implements IDisposable

#Region "Functions"

    ''' <summary>
    ''' DescType picks the template: 1 and 8 use the buy text, 2 and 9 the sell text, 7 the sell
    ''' text with one word swapped, and 3, 4, 5, 6, 10 and 11 their own texts. Any other value
    ''' leaves Text empty, so every replacement below finds nothing.
    ''' </summary>
    Public Shared Function GenerateDocDescription(ByVal OrderRow As AccWinData.dsDoc.AccSellFactorRow, ByVal DescType As Integer) As String

        Dim Text As String = String.Empty
        Dim DescFormat As String = String.Empty

        Select Case DescType
            Case 1 : Text = AppConfig.Company.SellFactor.DescBuyMain
            Case 2 : Text = AppConfig.Company.SellFactor.DescSellMain
            Case 7 : Text = AppConfig.Company.SellFactor.DescSellMain.Replace("فروش ", "سایر درآمدها ")
            Case 8 : Text = AppConfig.Company.SellFactor.DescBuyMain
            Case 9 : Text = AppConfig.Company.SellFactor.DescSellMain
            Case 3 : Text = AppConfig.Company.SellFactor.DescSoodMain
            Case 4 : Text = AppConfig.Company.SellFactor.DescZianMain
            Case 5 : Text = AppConfig.Company.SellFactor.DescHaml
            Case 6 : Text = AppConfig.Company.SellFactor.DescChapper
            Case 10 : Text = AppConfig.Company.SellFactor.DescAvarezBuyer
            Case 11 : Text = AppConfig.Company.SellFactor.DescAvarezSeller
        End Select

        With OrderRow

            Dim [Type] As String
            Dim orderAcc As AccWinData.dsAccounts.AccListRow

            Dim OrderDecimals As Integer

            Dim OrderAccDesc As String = String.Empty
            Dim PayDesc As String = String.Empty

            ' PDate starts at the order date and is moved forward at most once, in the due-date
            ' block below.
            Dim PDate As New DorraTia.PersianDate(.OrderDate)

            ' Looks up the order's own account from its four ID parts. When no account is found,
            ' the two account tokens stay in the text.
            orderAcc = SharedData.FindAccListRow(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2, True, False)

            ' A Type id missing from SmallLists yields a fixed placeholder title instead of an
            ' exception.
            Dim tmpType As AccWinData.dsApplication.SmallListsRow = SharedData.dsoApp.SmallLists.FindByID(.Type)
            If tmpType Is Nothing Then [Type] = "«نامشخص»" Else [Type] = tmpType.Title

            OrderDecimals = AppConfig.Company.SellFactor.OrderDecimals
            DescFormat = Common.NumberFormat(OrderDecimals)

            If orderAcc IsNot Nothing Then
                Text = Text.Replace(DorraTia.Language.StandardText("«سفارش»"), Common.GetShortAccountName(orderAcc.Title).Trim)
                Text = Text.Replace(DorraTia.Language.StandardText("«سفارش-»"), orderAcc.Title).Trim
            End If

            ' The type title is shown in parentheses only when the setting is on and the title is
            ' not blank. Otherwise the token is removed.
            If AccToolsSettings.AccSellFactorTypeVisable AndAlso [Type].Trim <> String.Empty Then
                Text = Text.Replace(DorraTia.Language.StandardText("«نوع»"), String.Concat("(", [Type].Trim, ")"))
            Else
                Text = Text.Replace(DorraTia.Language.StandardText("«نوع»"), String.Empty)
            End If

            ' Quantity is rounded to the precision ActualPrecision gives, then formatted with the
            ' OrderDecimals number format.
            Text = Text.Replace(DorraTia.Language.StandardText("«وزن»"), Math.Round(.Request, Common.ActualPrecision(.Request, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))

            ' RequestUnit is read only when the column is not null, since reading a null typed-row
            ' column throws. Both spellings of the unit token are handled.
            If Not OrderRow.IsRequestUnitNull Then
                Text = Text.Replace(DorraTia.Language.StandardText("«واحد حمل»"), Common.GetUnitName(.RequestUnit)).Trim
                Text = Text.Replace(DorraTia.Language.StandardText("«واحدحمل»"), Common.GetUnitName(.RequestUnit)).Trim
            Else
                Text = Text.Replace(DorraTia.Language.StandardText("«واحد حمل»"), String.Empty)
                Text = Text.Replace(DorraTia.Language.StandardText("«واحدحمل»"), String.Empty)
            End If


            Text = Text.Replace(DorraTia.Language.StandardText("«شماره خودرو»"), String.Empty)

            Dim BuyPrice As Decimal
            Dim SellPrice As Decimal
            Dim BuyPrice2 As Decimal
            Dim SellPrice2 As Decimal

            ' With PriceSwap on, the secondary prices fill the primary slots and the primary ones
            ' fill the secondary slots. A zero primary falls back to its secondary: for example,
            ' row SellPrice2 = 0 and SellPrice = 120 gives BuyPrice = 120.
            If AppConfig.Company.SellFactor.PriceSwap Then
                BuyPrice = .SellPrice2
                SellPrice = .BuyPrice2
                BuyPrice2 = .SellPrice
                SellPrice2 = .BuyPrice
                If BuyPrice = 0 Then BuyPrice = BuyPrice2
                If SellPrice = 0 Then SellPrice = SellPrice2
            Else
                BuyPrice = .SellPrice
                SellPrice = .BuyPrice
                BuyPrice2 = .SellPrice2
                SellPrice2 = .BuyPrice2
            End If

            ' Kinds 8 and 9 print the secondary prices in the two unit-price tokens. All other
            ' kinds print the primary prices.
            If DescType = 8 OrElse DescType = 9 Then

                Text = Text.Replace(DorraTia.Language.StandardText("«فی فروش»"), Math.Round(BuyPrice2, Common.ActualPrecision(BuyPrice2, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))
                Text = Text.Replace(DorraTia.Language.StandardText("«فی خرید»"), Math.Round(SellPrice2, Common.ActualPrecision(SellPrice2, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))

            Else

                Text = Text.Replace(DorraTia.Language.StandardText("«فی فروش»"), Math.Round(BuyPrice, Common.ActualPrecision(BuyPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))
                Text = Text.Replace(DorraTia.Language.StandardText("«فی خرید»"), Math.Round(SellPrice, Common.ActualPrecision(SellPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))

            End If

            ' Profit and loss are opposite signs of one difference. With BuyPrice 120 and
            ' SellPrice 100, the profit token gets 20 and the loss token gets -20.
            Text = Text.Replace(DorraTia.Language.StandardText("«سود»"), Math.Round(BuyPrice - SellPrice, Common.ActualPrecision(BuyPrice - SellPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))
            Text = Text.Replace(DorraTia.Language.StandardText("«زیان»"), Math.Round(SellPrice - BuyPrice, Common.ActualPrecision(BuyPrice - SellPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(DescFormat))

            Text = Text.Replace(DorraTia.Language.StandardText("«مدت فروش»"), GetSellFactorType(.SellType, .SellTime))
            Text = Text.Replace(DorraTia.Language.StandardText("«مدت خرید»"), GetSellFactorType(.BuyType, .BuyTime))

            ' Kinds 5 and 6 never get a due date. Kind 1 uses the buy terms, and every other kind
            ' uses the sell terms.
            If DescType = 5 OrElse DescType = 6 Then

                OrderAccDesc = String.Empty
                PayDesc = String.Empty

            ElseIf DescType = 1 Then

                ' Only these term types produce a due date. Types 1 and 10 add the term under the
                ' "M" unit, and the others here add it under the "D" unit. For example, BuyType 2
                ' with BuyTime 30 adds 30 under "D" to the order date. Other types leave both
                ' due-date strings empty.
                If .BuyType = 1 OrElse .BuyType = 2 OrElse .BuyType = 6 OrElse .BuyType = 7 OrElse .BuyType = 4 OrElse .BuyType = 10 OrElse .BuyType = 11 Then

                    If .BuyType = 1 OrElse .BuyType = 10 Then PDate.Add("M", .BuyTime)
                    If .BuyType = 2 OrElse .BuyType = 6 OrElse .BuyType = 7 OrElse .BuyType = 4 OrElse .BuyType = 11 Then PDate.Add("D", .BuyTime)

                    ' Both strings receive the same text because they fill two different tokens.
                    ' RevDate is passed as is when ChangeDigitShapes is on, and negated when it is
                    ' off.
                    OrderAccDesc = " سررسید " & PDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn)
                    PayDesc = " سررسید " & PDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn)
                End If

            Else

                If .SellType = 1 OrElse .SellType = 2 OrElse .SellType = 6 OrElse .SellType = 7 OrElse .SellType = 4 OrElse .SellType = 10 OrElse .SellType = 11 Then

                    If .SellType = 1 OrElse .SellType = 10 Then PDate.Add("M", .SellTime)
                    If .SellType = 2 OrElse .SellType = 6 OrElse .SellType = 7 OrElse .SellType = 4 OrElse .SellType = 11 Then PDate.Add("D", .SellTime)

                    OrderAccDesc = " سررسید " & PDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn)
                    PayDesc = " سررسید " & PDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn)
                End If

            End If

            Text = Text.Replace(DorraTia.Language.StandardText("«سررسید»"), OrderAccDesc)
            Text = Text.Replace(DorraTia.Language.StandardText("«سررسیدسفارش»"), PayDesc)
            Text = Text.Replace(DorraTia.Language.StandardText("«شماره سفارش»"), .Number.ToString)

            ' A destination starting with "@ac" encodes an account reference. After number
            ' normalisation it is split on ';', and fields 1 to 4 are parsed as the account ID
            ' parts, as in "@ac;1;2;3;4". With fewer than five fields, or when no account matches,
            ' the raw destination text is kept. Non-numeric fields make Long.Parse throw.
            Dim Destination As String = .Destination.Trim

            If Destination.StartsWith("@ac") Then

                Dim values As String() = DorraTia.Language.ReversNumFromStandardText(Destination).Split(";"c)

                If values.Length >= 5 Then
                    Dim acc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(Long.Parse(values(1)), Long.Parse(values(2)), Long.Parse(values(3)), Long.Parse(values(4)), True, False)
                    If acc IsNot Nothing Then Destination = acc.Title
                End If

            End If

            Text = Text.Replace(DorraTia.Language.StandardText("«مقصد»"), Destination)

            ' The same value fills both spellings of the receiver token.
            Text = Text.Replace(DorraTia.Language.StandardText("«گیرنده»"), Destination)
            Text = Text.Replace(DorraTia.Language.StandardText("«گيرنده»"), Destination)

            ' The row description is inserted only when AddDescriptionToDoc is set. The Trim after
            ' this and the next few replacements trims the whole text, not only the inserted
            ' value.
            If .AddDescriptionToDoc Then
                Text = Text.Replace(DorraTia.Language.StandardText("«توضیحات»"), .Description).Trim
            Else
                Text = Text.Replace(DorraTia.Language.StandardText("«توضیحات»"), String.Empty)
            End If

            Text = Text.Replace(DorraTia.Language.StandardText("«شهر»"), .City).Trim
            Text = Text.Replace(DorraTia.Language.StandardText("«آدرس»"), .Address).Trim
            Text = Text.Replace(DorraTia.Language.StandardText("«كد ملی»"), .MelliCode).Trim

            Text = Text.Replace(DorraTia.Language.StandardText("«هزینه حمل»"), String.Empty)
            Text = Text.Replace(DorraTia.Language.StandardText("«هزینه چاپر»"), String.Empty)

            Text = Text.Replace(DorraTia.Language.StandardText("«مقدار کیسه»"), String.Empty)
            Text = Text.Replace(DorraTia.Language.StandardText("«بارنامه»"), String.Empty)


            ' The seller account title fills the seller token, and the same variable is reused for
            ' the buyer lookup. A missing account yields a fixed placeholder name.
            Dim BuyerDoc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(.SellerTotalID, .SellerControlID, .SellerDetailID1, .SellerDetailID2, True, False)
            Dim AccName As String = String.Empty
            If BuyerDoc Is Nothing Then
                AccName = "نامشخص"
            Else
                AccName = BuyerDoc.Title
            End If

            Text = Text.Replace(DorraTia.Language.StandardText("«نام فروشنده»"), AccName)

            BuyerDoc = SharedData.FindAccListRow(.BuyerTotalID, .BuyerControlID, .BuyerDetailID1, .BuyerDetailID2, True, False)
            If BuyerDoc Is Nothing Then
                AccName = "نامشخص"
            Else
                AccName = BuyerDoc.Title
            End If

            Text = Text.Replace(DorraTia.Language.StandardText("«نام خریدار»"), AccName)
            Text = Text.Replace(DorraTia.Language.StandardText("«پیگیری»"), .BPeygiri)
            ' The "#" format rounds to a whole number with no leading zero. For example, 12.6
            ' becomes "13", and 0 becomes an empty string.
            Text = Text.Replace(DorraTia.Language.StandardText("«درخواست»"), .Request.ToString("#"))

            Text = Text.Replace(DorraTia.Language.StandardText("«نام راننده»"), String.Empty)
            Text = Text.Replace(DorraTia.Language.StandardText("«تلفن راننده»"), String.Empty)
            ' Both date tokens use the order date, converted with the company's calendar and
            ' century settings.
            Text = Text.Replace(DorraTia.Language.StandardText("«واحد»"), If(OrderRow.IsRequestUnitNull, String.Empty, Common.GetUnitName(.RequestUnit)))
            Text = Text.Replace(DorraTia.Language.StandardText("«تاريخ»"), DorraTia.PersianDate.GeorgianToPersian(.OrderDate, Not AppConfig.Company.TarikhShamsi, Not AppConfig.Company.TarikhBaGharn))
            Text = Text.Replace(DorraTia.Language.StandardText("«تاريخ سفارش»"), DorraTia.PersianDate.GeorgianToPersian(.OrderDate, Not AppConfig.Company.TarikhShamsi, Not AppConfig.Company.TarikhBaGharn))
            Text = Text.Replace(DorraTia.Language.StandardText("«شماره سفارش»"), .Number.ToString)
            Text = Text.Replace(DorraTia.Language.StandardText("«سریال»"), String.Empty)
            Text = Text.Replace(DorraTia.Language.StandardText("«تاریخ حمل»"), String.Empty)
            Text = Text.Replace(DorraTia.Language.StandardText("«پته»"), String.Empty)
            ' Both spellings of the source token receive the row's Source value.
            Text = Text.Replace(DorraTia.Language.StandardText("«مبدا»"), .Source)
            Text = Text.Replace(DorraTia.Language.StandardText("«مبداء»"), .Source)
        End With


        ' Text longer than 2000 characters is cut to its first 2000. Shorter text is passed whole.
        Dim Len As Integer = Text.Length()
        If Len > 2000 Then Len = 2000

        ' The final normalisation applies the digit-shape setting to the finished text.
        Return DorraTia.Language.StandardText(Text.Substring(0, Len), False, AppConfig.Global.ChangeDigitShapes)

    End Function


#End Region

End Class
