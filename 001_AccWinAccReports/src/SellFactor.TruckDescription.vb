' Builds the description text for one truck of a sell factor. It picks a template string from
' company settings by a description type. It then fills the template's «...» placeholder tokens
' one at a time with values from the truck row, its parent factor row, account lookups and small
' lists. The single shared function reads settings from AppConfig and resolves account titles
' through FindAccListRow. Numbers and Persian dates are formatted before each Replace, and the
' finished text is cut to a maximum length and passed through Language.StandardText.
Imports DorraTia
Imports AccWinData
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' DescType selects the template: 1 and 8 use the buy text, 2 and 9 the sell text, 7 a reworded
    ''' sell text, and 3 to 6, 10 and 11 their own texts. Any other value leaves the template empty,
    ''' so the result is an empty string. Besides returning text, the call writes 0 into TruckRow's
    ''' HamlPrice and ChaperPrice when they are null.
    ''' </summary>
    Public Shared Function GenerateDocDescription(ByVal TruckRow As dsDoc.AccSellFactorTrucksRow, ByVal DescType As Integer) As String
        Dim Desc As String = String.Empty
        Select Case DescType
            Case 1
                Desc = AppConfig.Company.SellFactor.DescBuy
            Case 2
                Desc = AppConfig.Company.SellFactor.DescSell
            Case 7
                ' Case 7 reuses the sell template and swaps one word, including its trailing
                ' space, for another phrase. A template lacking that exact text with the space is
                ' left unchanged.
                Desc = AppConfig.Company.SellFactor.DescSell.Replace("فروش ", "سایر درآمدها ")
            Case 8
                Desc = AppConfig.Company.SellFactor.DescBuy
            Case 9
                Desc = AppConfig.Company.SellFactor.DescSell
            Case 3
                Desc = AppConfig.Company.SellFactor.DescSood
            Case 4
                Desc = AppConfig.Company.SellFactor.DescZian
            Case 5
                Desc = AppConfig.Company.SellFactor.DescHaml
            Case 6
                Desc = AppConfig.Company.SellFactor.DescChapper
            Case 10
                Desc = AppConfig.Company.SellFactor.DescAvarezBuyer
            Case 11
                Desc = AppConfig.Company.SellFactor.DescAvarezSeller
        End Select

        Dim Row = TruckRow.AccSellFactorRow
        Dim BuyTmpDate As String = String.Empty
        Dim SellTmpDate As String = String.Empty
        ' Both due-date bases start at the truck's own date. For buy or sell types 10 and 11 the
        ' order date is used instead, so a type-10 sale shipped later still counts its term from
        ' the order date.
        Dim SellDate As Date = TruckRow._Date
        Dim BuyDate As Date = TruckRow._Date
        If Row.BuyType = 10 OrElse Row.BuyType = 11 Then BuyDate = Row.OrderDate
        If Row.SellType = 10 OrElse Row.SellType = 11 Then SellDate = Row.OrderDate
        Dim BuyFullDate As New PersianDate(BuyDate)
        Dim SellFullDate As New PersianDate(SellDate)
        Dim OrderFullDate As New PersianDate(Row.OrderDate)

        ' This formatting pattern is shared by every numeric token below. Each value is also
        ' rounded with Common.ActualPrecision against the configured decimals before it is
        ' formatted.
        Dim NumberFormat = Common.NumberFormat(AppConfig.Company.SellFactor.OrderDecimals)
        ' The order account is looked up by its four-level ID. When it is not found, the order
        ' tokens stay in the text unreplaced.
        Dim Destination As dsAccounts.AccListRow = FindAccListRow(Row.OrderTotalID, Row.OrderControlID, Row.OrderDetailID1, Row.OrderDetailID2, True, False)
        Dim RowTypes = dsoApp.SmallLists.FindByID(Row.Type)
        Dim TypeText As String
        ' An unknown type ID yields a fixed fallback label instead of failing.
        If RowTypes Is Nothing Then
            TypeText = "«نامشخص»"
        Else
            TypeText = RowTypes.Title
        End If
        If Destination IsNot Nothing Then
            Desc = Desc.Replace(Language.StandardText("«سفارش»"), Common.GetShortAccountName(Destination.Title).Trim)
            Desc = Desc.Replace(Language.StandardText("«سفارش-»"), Destination.Title).Trim
        End If

        ' The type label is inserted in parentheses only when the setting shows it and the label
        ' is not blank; otherwise the token is removed.
        If AccWin.AccTools.AccToolsSettings.AccSellFactorTypeVisable AndAlso TypeText.Trim <> String.Empty Then
            Desc = Desc.Replace(Language.StandardText("«نوع»"), "(" & TypeText.Trim & ")")
        Else
            Desc = Desc.Replace(Language.StandardText("«نوع»"), String.Empty)
        End If

        Desc = Desc.Replace(Language.StandardText("«وزن»"), Math.Round(TruckRow.Weigh, Common.ActualPrecision(TruckRow.Weigh, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))

        ' The carrier unit name comes from the first related view row, so the truck row needs at
        ' least one. Both spellings of the token, with and without a space, are handled.
        If Not TruckRow.GetAccSellFactorTrucksViewRows()(0).IsUnitNameNull() Then
            Desc = Desc.Replace(Language.StandardText("«واحد حمل»"), TruckRow.GetAccSellFactorTrucksViewRows()(0).UnitName).Trim
            Desc = Desc.Replace(Language.StandardText("«واحدحمل»"), TruckRow.GetAccSellFactorTrucksViewRows()(0).UnitName).Trim
        Else
            Desc = Desc.Replace(Language.StandardText("«واحد حمل»"), String.Empty)
            Desc = Desc.Replace(Language.StandardText("«واحدحمل»"), String.Empty)
        End If

        Desc = Desc.Replace(Language.StandardText("«شماره خودرو»"), TruckRow.TruckNo.ToString)

        ' With PriceSwap on, the second price columns are the unit prices and the first ones the
        ' haml prices, and a zero second price falls back to the first. For example, SellPrice2 =
        ' 0 and SellPrice = 500 give sPrice = 500 and hamlSell = 500. Without PriceSwap the roles
        ' are reversed and there is no fallback.
        Dim sPrice, bPrice, hamlBuy, hamlSell As Decimal
        If AppConfig.Company.SellFactor.PriceSwap Then
            sPrice = Row.SellPrice2
            bPrice = Row.BuyPrice2

            hamlSell = Row.SellPrice
            hamlBuy = Row.BuyPrice
            If sPrice = 0 Then
                sPrice = hamlSell
            End If
            If bPrice = 0 Then
                bPrice = hamlBuy
            End If
        Else
            sPrice = Row.SellPrice
            bPrice = Row.BuyPrice

            hamlSell = Row.SellPrice2
            hamlBuy = Row.BuyPrice2
        End If

        ' Types 8 and 9 print the haml prices in the price tokens; every other type prints the
        ' unit prices.
        If DescType = 8 OrElse DescType = 9 Then
            Desc = Desc.Replace(Language.StandardText("«فی فروش»"), Math.Round(hamlSell, Common.ActualPrecision(hamlSell, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
            Desc = Desc.Replace(Language.StandardText("«فی خرید»"), Math.Round(hamlBuy, Common.ActualPrecision(hamlBuy, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
        Else
            Desc = Desc.Replace(Language.StandardText("«فی فروش»"), Math.Round(sPrice, Common.ActualPrecision(sPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
            Desc = Desc.Replace(Language.StandardText("«فی خرید»"), Math.Round(bPrice, Common.ActualPrecision(bPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
        End If

        ' Profit and loss are the two signs of the same difference. For example, sPrice 1200 and
        ' bPrice 1000 give 200 for profit and -200 for loss.
        Desc = Desc.Replace(Language.StandardText("«سود»"), Math.Round(sPrice - bPrice, Common.ActualPrecision(sPrice - bPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
        Desc = Desc.Replace(Language.StandardText("«زیان»"), Math.Round(bPrice - sPrice, Common.ActualPrecision(sPrice - bPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))

        Desc = Desc.Replace(Language.StandardText("«مدت فروش»"), GetSellFactorType(Row.SellType, Row.SellTime))
        Desc = Desc.Replace(Language.StandardText("«مدت خرید»"), GetSellFactorType(Row.BuyType, Row.BuyTime))

        ' Types 5 and 6 never get due-date text. Type 1 takes its term from the buy side and every
        ' other type from the sell side. Terms are added in months for payment types 1 and 10 and
        ' in days for 2, 6, 7 and 11. For example, BuyType 1 with BuyTime 3 moves both the buy
        ' date and the order date three months forward. Other payment types leave both strings
        ' empty.
        If DescType = 5 OrElse DescType = 6 Then
            BuyTmpDate = String.Empty
            SellTmpDate = String.Empty
        Else

            If DescType = 1 Then
                ' BuyType 4 passes this check but matches neither inner branch, so it prints a due
                ' date with no term added.
                If Row.BuyType = 1 OrElse Row.BuyType = 2 OrElse Row.BuyType = 6 OrElse Row.BuyType = 7 OrElse Row.BuyType = 4 OrElse Row.BuyType = 10 OrElse Row.BuyType = 11 Then
                    If Row.BuyType = 1 OrElse Row.BuyType = 10 Then
                        BuyFullDate.Add("M", Row.BuyTime)
                        OrderFullDate.Add("M", Row.BuyTime)
                    ElseIf Row.BuyType = 2 OrElse Row.BuyType = 6 OrElse Row.BuyType = 7 OrElse Row.BuyType = 11 Then
                        BuyFullDate.Add("D", Row.BuyTime)
                        OrderFullDate.Add("D", Row.BuyTime)
                    End If
                    ' The same term is applied to two bases. The buy or sell base feeds the plain
                    ' due-date token, and the order date feeds the order due-date token.
                    BuyTmpDate = " سررسید " & BuyFullDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn, "/")
                    SellTmpDate = " سررسید " & OrderFullDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn, "/")
                End If
            Else
                If Row.SellType = 1 OrElse Row.SellType = 2 OrElse Row.SellType = 6 OrElse Row.SellType = 7 OrElse Row.SellType = 10 OrElse Row.SellType = 11 Then
                    If Row.SellType = 1 OrElse Row.SellType = 10 Then
                        SellFullDate.Add("M", Row.SellTime)
                        OrderFullDate.Add("M", Row.SellTime)
                    ElseIf Row.SellType = 2 OrElse Row.SellType = 6 OrElse Row.SellType = 7 OrElse Row.SellType = 11 Then
                        SellFullDate.Add("D", Row.SellTime)
                        OrderFullDate.Add("D", Row.SellTime)
                    End If
                    BuyTmpDate = " سررسید " & SellFullDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn, "/")
                    SellTmpDate = " سررسید " & OrderFullDate.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn, "/")
                End If
            End If
        End If

        Desc = Desc.Replace(Language.StandardText("«سررسید»"), BuyTmpDate)
        Desc = Desc.Replace(Language.StandardText("«سررسیدسفارش»"), SellTmpDate)
        Desc = Desc.Replace(Language.StandardText("«شماره سفارش»"), Row.Number.ToString)

        Dim DestinText As String = Row.Destination.Trim
        ' A destination stored as an "@ac" reference is a ";"-separated list whose items 1 to 4
        ' are account IDs. It is replaced by that account's title when found; otherwise the raw
        ' text is kept. Fewer than five parts also keeps the raw text, while a non-numeric ID
        ' makes Long.Parse throw.
        If DestinText.StartsWith("@ac") Then
            Dim temp() As String = Language.ReversNumFromStandardText(DestinText).Split(";"c)
            If temp.Length >= 5 Then
                Dim xRow As dsAccounts.AccListRow = FindAccListRow(Long.Parse(temp(1)), Long.Parse(temp(2)), Long.Parse(temp(3)), Long.Parse(temp(4)), True, False)
                If xRow IsNot Nothing Then
                    DestinText = xRow.Title
                End If
            End If
        End If
        Desc = Desc.Replace(Language.StandardText("«مقصد»"), DestinText)
        Desc = Desc.Replace(Language.StandardText("«گیرنده»"), DestinText)
        Desc = Desc.Replace(Language.StandardText("«گيرنده»"), DestinText)

        ' The factor's own description is inserted only when AddDescriptionToDoc is set; otherwise
        ' the token is removed.
        If Row.AddDescriptionToDoc Then
            Desc = Desc.Replace(Language.StandardText("«توضیحات»"), Row.Description).Trim
        Else
            Desc = Desc.Replace(Language.StandardText("«توضیحات»"), String.Empty)
        End If
        Desc = Desc.Replace(Language.StandardText("«شهر»"), Row.City).Trim
        Desc = Desc.Replace(Language.StandardText("«آدرس»"), Row.Address).Trim
        Desc = Desc.Replace(Language.StandardText("«كد ملی»"), Row.MelliCode).Trim
        ' Null charges are written back as 0 on the truck row itself, so the row is changed by
        ' this call and the rounding below never sees a null.
        If TruckRow.IsHamlPriceNull Then
            TruckRow.HamlPrice = 0
        End If
        If TruckRow.IsChaperPriceNull Then
            TruckRow.ChaperPrice = 0
        End If
        Desc = Desc.Replace(Language.StandardText("«هزینه حمل»"), Math.Round(TruckRow.HamlPrice, Common.ActualPrecision(TruckRow.HamlPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
        Desc = Desc.Replace(Language.StandardText("«هزینه چاپر»"), Math.Round(TruckRow.ChaperPrice, Common.ActualPrecision(TruckRow.ChaperPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
        Desc = Desc.Replace(Language.StandardText("«مقدار کیسه»"), Math.Round(CDec(TruckRow.Pack), Common.ActualPrecision(TruckRow.ChaperPrice, AppConfig.Company.SellFactor.OrderDecimals)).ToString(NumberFormat))
        Desc = Desc.Replace(Language.StandardText("«بارنامه»"), TruckRow.BarName)
        ' Seller and buyer names each fall back to a fixed label when their account is not found.
        Dim AccRow As dsAccounts.AccListRow = FindAccListRow(Row.SellerTotalID, Row.SellerControlID, Row.SellerDetailID1, Row.SellerDetailID2, True, False)
        Dim AccName As String = String.Empty
        If AccRow Is Nothing Then
            AccName = "نامشخص"
        Else
            AccName = AccRow.Title
        End If
        Desc = Desc.Replace(Language.StandardText("«نام فروشنده»"), AccName)
        AccRow = FindAccListRow(Row.BuyerTotalID, Row.BuyerControlID, Row.BuyerDetailID1, Row.BuyerDetailID2, True, False)
        If AccRow Is Nothing Then
            AccName = "نامشخص"
        Else
            AccName = AccRow.Title
        End If
        Desc = Desc.Replace(Language.StandardText("«نام خریدار»"), AccName)
        Desc = Desc.Replace(Language.StandardText("«پیگیری»"), Row.BPeygiri)
        Desc = Desc.Replace(Language.StandardText("«درخواست»"), Row.Request.ToString("#"))
        Desc = Desc.Replace(Language.StandardText("«نام راننده»"), TruckRow.TruckName)
        Desc = Desc.Replace(Language.StandardText("«تلفن راننده»"), TruckRow.TruckTel)
        Dim unit As dsApplication.SmallListsRow = dsoApp.SmallLists.FindByID(Row.RequestUnit)
        Dim unitText As String = String.Empty
        If unit IsNot Nothing Then unitText = unit.Title.Trim
        Desc = Desc.Replace(Language.StandardText("«واحد»"), unitText)
        ' Both of these date tokens show the order date; the transport-date token further down
        ' uses the truck's date.
        Desc = Desc.Replace(Language.StandardText("«تاريخ»"), PersianDate.GeorgianToPersian(Row.OrderDate, Not AppConfig.Company.TarikhShamsi, Not AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(Language.StandardText("«تاريخ سفارش»"), PersianDate.GeorgianToPersian(Row.OrderDate, Not AppConfig.Company.TarikhShamsi, Not AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(Language.StandardText("«سریال»"), TruckRow.BarnameSerial)
        Desc = Desc.Replace(Language.StandardText("«تاریخ حمل»"), PersianDate.GeorgianToPersian(TruckRow._Date, Not AppConfig.Company.TarikhShamsi, Not AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(Language.StandardText("«پته»"), TruckRow.BSK)
        Desc = Desc.Replace(Language.StandardText("«مبدا»"), Row.Source)
        Desc = Desc.Replace(Language.StandardText("«مبداء»"), Row.Source)

        Row = Nothing
        ' The result is capped at 2000 characters before the final StandardText pass, so a
        ' 2500-character text keeps only its first 2000.
        Dim len As Integer = Desc.Length
        If len > 2000 Then len = 2000
        Return Language.StandardText(Desc.Substring(0, len), False, AppConfig.Global.ChangeDigitShapes)
    End Function

End Class
