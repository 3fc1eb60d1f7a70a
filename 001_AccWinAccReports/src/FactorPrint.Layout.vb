' Handles the print-layout designer form: it keeps the preview panel sized to the window, drives
' zoom from preset menu items or typed text, lets the user pick each font used on the printed
' factor, and turns the whole layout into one comma-separated text and back. Zoom menu clicks only
' rewrite txtZoom, and its TextChanged handler parses the value into ZoomRatio, syncs the check
' marks, resizes the picture and repaints pnlPaper. btnSave stores the FormDefinition text in
' dsDefinition and pushes it through SharedData.daSmallLists. The FormDefinition setter reads
' fields by fixed position and reads later groups only when the text is long enough, so shorter
' layout texts still load.
Imports System.Drawing.Printing
Imports AccWin.AccTools
Imports DorraTia


Partial Public Class FactorPrint
    Inherits AccWin.AccTools.BaseFormRad

    ''' <summary>
    ''' The panel takes the client area below ToolStrip1, so a 800x600 client with a 25-pixel strip
    ''' gives an 800x575 panel. SetPictureSize then runs against the new panel size.
    ''' </summary>
    Private Sub FactorPrint_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        pnlMain.Size = New Size(Me.ClientSize.Width, Me.ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub
#Region "Zoom"
    Private Sub FactorPrint_Leave(sender As Object, e As EventArgs) Handles Me.Leave

    End Sub

    ''' <summary>
    ''' Clears all six preset check marks, so that after SetZoomCheck at most one preset is checked.
    ''' </summary>
    Private Sub RemoveZoomCheck()
        miZoom100.Checked = False
        miZoom150.Checked = False
        miZoom200.Checked = False
        miZoom50.Checked = False
        miZoom75.Checked = False
        miZoom30.Checked = False
    End Sub
    ''' <summary>
    ''' Matches ZoomRatio exactly against the six presets. A preset value checks its menu item and
    ''' tints txtZoom AliceBlue. Any other value, such as 33% (0.33), checks nothing and gives the
    ''' text box the Window system color.
    ''' </summary>
    Private Sub SetZoomCheck()
        RemoveZoomCheck()
        txtZoom.BackColor = Color.AliceBlue
        Select Case ZoomRatio
            Case 1
                miZoom100.Checked = True
            Case 1.5
                miZoom150.Checked = True
            Case 2
                miZoom200.Checked = True
            Case 0.5
                miZoom50.Checked = True
            Case 0.75
                miZoom75.Checked = True
            ' This is a Single literal, the same type as the quotient CSng(30) / 100 that the
            ' TextChanged handler produces, so typing 30% lands on this case. 1, 1.5, 2, 0.5 and
            ' 0.75 are exact in binary and match either way.
            Case 0.3F
                miZoom30.Checked = True
            Case Else
                txtZoom.BackColor = Color.FromName("Window")
        End Select
    End Sub

    ''' <summary>
    ''' Each preset click only sets the text. Parsing, the check marks and the redraw all happen in
    ''' txtZoom_TextChanged.
    ''' </summary>
    Private Sub miZoom30_Click(sender As Object, e As EventArgs) Handles miZoom30.Click
        txtZoom.Text = "30%"
    End Sub

    Private Sub miZoom50_Click(sender As Object, e As EventArgs) Handles miZoom50.Click
        txtZoom.Text = "50%"
    End Sub

    Private Sub miZoom75_Click(sender As Object, e As EventArgs) Handles miZoom75.Click
        txtZoom.Text = "75%"
    End Sub

    Private Sub miZoom100_Click(sender As Object, e As EventArgs) Handles miZoom100.Click
        txtZoom.Text = "100%"
    End Sub

    Private Sub miZoom150_Click(sender As Object, e As EventArgs) Handles miZoom150.Click
        txtZoom.Text = "150%"
    End Sub

    Private Sub miZoom200_Click(sender As Object, e As EventArgs) Handles miZoom200.Click
        txtZoom.Text = "200%"
    End Sub

    Private Sub txtZoom_Click(sender As Object, e As EventArgs) Handles txtZoom.Click

    End Sub

    ''' <summary>
    ''' Runs on every edit, including partial typing. Example: "150%" is trimmed, loses its "%",
    ''' parses to 150 and sets ZoomRatio to 1.5, which checks miZoom150. Text that does not parse
    ''' under the current culture, such as "abc", returns early and leaves the zoom and picture
    ''' unchanged.
    ''' </summary>
    Private Sub txtZoom_TextChanged(sender As Object, e As EventArgs) Handles txtZoom.TextChanged
        Dim txt = txtZoom.Text.Trim
        If txt.Length = 0 Then
            ' Empty or all-blank text counts as 100%.
            txt = "100"
        End If
        ' Only one trailing "%" is removed, so "75%%" still fails the parse below.
        If txt.EndsWith("%") Then txt = txt.Substring(0, txt.Length - 1)
        ' TryParse writes into a local Double, so a failed parse leaves ZoomRatio as it was and
        ' skips the redraw.
        Dim parsed As Double
        If Not Double.TryParse(txt, parsed) Then
            Exit Sub
        End If
        ' Divides by 100, so "75" becomes 0.75. ZoomRatio must be assigned before SetZoomCheck,
        ' which reads it. Zero and negative numbers are not filtered here.
        ZoomRatio = CSng(parsed) / 100

        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()
    End Sub
#End Region
    ''' <summary>
    ''' Saves the current layout text in one of two ways. When ActiveID is above zero, the existing
    ''' row found by that ID gets its Description overwritten. Otherwise a new row is added with a
    ''' name chosen from the factor type. Both paths then share the single Update call at the end.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If ActiveID > 0 Then
            dsDefinition.FindByID(ActiveID).Description = FormDefinition
        Else

            Dim definedName As String = ""
            ' A factor type not listed here leaves definedName empty, and the row is still added
            ' with that empty name.
            Select Case MainRow.Type
                Case AccTypes.FactorType.Sell
                    definedName = "فرمت فاكتور فروش"
                Case AccTypes.FactorType.AfterSell
                    definedName = "فرمت فاكتور سایر فروش‌ها"
                Case AccTypes.FactorType.BackSell
                    definedName = "فرمت برگشت از فروش"
                Case AccTypes.FactorType.PreFac
                    definedName = "فرمت پیش فاكتور"
                Case AccTypes.FactorType.Ersali
                    definedName = "فرمت فاکتور سفارشات"
                ' Ersali, OrderRalrator and BarAvordRalrator all get the same display name.
                Case AccTypes.FactorType.OrderRalrator
                    definedName = "فرمت فاکتور سفارشات"
                Case AccTypes.FactorType.BarAvordRalrator
                    definedName = "فرمت فاکتور سفارشات"
                Case AccTypes.FactorType.Buy
                    definedName = "فرمت فاکتور خرید"
            End Select
            ' When DefineTypeAdd is 26, " A5" is appended to the name, and the first argument
            ' below becomes DefineType + 26.
            If DefineTypeAdd = 26 Then
                definedName &= " A5"

            End If
            ' The first argument adds DefineTypeAdd to DefineType, so a non-zero DefineTypeAdd
            ' gives the new row a different first value than DefineType alone. The layout text
            ' itself goes in as the last argument.
            dsDefinition.AddSmallListsRow(DefineType + DefineTypeAdd, definedName, DefineType, FormDefinition)
        End If
        ' Runs in both branches, so the overwritten row or the new row is written back through the
        ' shared adapter.
        SharedData.daSmallLists.Update(dsDefinition)
    End Sub
#Region "Fonts"
    ''' <summary>
    ''' Because fnt is ByRef, the chosen font replaces the caller's ActiveFactor member. The dialog
    ''' offers only existing, non-vertical script fonts sized 4 to 400 points, with no color choice.
    ''' On Cancel the member keeps its font and the form is not repainted.
    ''' </summary>
    Private Sub SelectFont(ByRef fnt As Font)
        FontSelect.AllowVerticalFonts = False
        FontSelect.FontMustExist = True
        FontSelect.MaxSize = 400
        FontSelect.MinSize = 4
        FontSelect.ScriptsOnly = True
        FontSelect.ShowColor = False
        FontSelect.Font = fnt
        If FontSelect.ShowDialog(Me) = DialogResult.OK Then
            fnt = FontSelect.Font
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Every font menu item passes its matching ActiveFactor font through SelectFont. These are the
    ''' sixteen fonts that FormDefinition writes as fields 61 to 76.
    ''' </summary>
    Private Sub miFontTitle_Click(sender As Object, e As EventArgs) Handles miFontTitle.Click
        SelectFont(ActiveFactor.TitleFont)
    End Sub

    Private Sub miFontLable_Click(sender As Object, e As EventArgs) Handles miFontLable.Click
        SelectFont(ActiveFactor.LableFont)
    End Sub

    Private Sub miFontValue_Click(sender As Object, e As EventArgs) Handles miFontValue.Click
        SelectFont(ActiveFactor.ValueFont)
    End Sub

    Private Sub miFontVerticalTitle_Click(sender As Object, e As EventArgs) Handles miFontVerticalTitle.Click
        SelectFont(ActiveFactor.VerticalTitleFont)
    End Sub

    Private Sub miFontSellerName_Click(sender As Object, e As EventArgs) Handles miFontSellerName.Click
        SelectFont(ActiveFactor.SellerNameFont)
    End Sub

    Private Sub miFontBuyerName_Click(sender As Object, e As EventArgs) Handles miFontBuyerName.Click
        SelectFont(ActiveFactor.BuyerNameFont)
    End Sub

    Private Sub miFontDetailTitle_Click(sender As Object, e As EventArgs) Handles miFontDetailTitle.Click
        SelectFont(ActiveFactor.DetailTitleFont)
    End Sub

    Private Sub miFontDetailText_Click(sender As Object, e As EventArgs) Handles miFontDetailText.Click
        SelectFont(ActiveFactor.DetailTextFont)
    End Sub

    Private Sub miFontDetailDigit_Click(sender As Object, e As EventArgs) Handles miFontDetailDigit.Click
        SelectFont(ActiveFactor.DetailDigitFont)
    End Sub

    Private Sub miFontSummaryText_Click(sender As Object, e As EventArgs) Handles miFontSummaryText.Click
        SelectFont(ActiveFactor.SummaryTextFont)
    End Sub

    Private Sub miFontSummaryDigit_Click(sender As Object, e As EventArgs) Handles miFontSummaryDigit.Click
        SelectFont(ActiveFactor.SummaryDigitFont)
    End Sub

    Private Sub miFontPayableText_Click(sender As Object, e As EventArgs) Handles miFontPayableText.Click
        SelectFont(ActiveFactor.PayableTextFont)
    End Sub

    Private Sub miFontPayableDigit_Click(sender As Object, e As EventArgs) Handles miFontPayableDigit.Click
        SelectFont(ActiveFactor.PayableDigitFont)
    End Sub

    Private Sub miFontPayableAlphabet_Click(sender As Object, e As EventArgs) Handles miFontPayableAlphabet.Click
        SelectFont(ActiveFactor.PayableAlphabetFont)
    End Sub

    Private Sub miFontDescriptionlbl_Click(sender As Object, e As EventArgs) Handles miFontDescriptionlbl.Click
        SelectFont(ActiveFactor.DescriptionLblFont)
    End Sub

    Private Sub miFontDescription_Click(sender As Object, e As EventArgs) Handles miFontDescription.Click
        SelectFont(ActiveFactor.DescriptionFont)
    End Sub
#End Region
#Region "Converting Tools"
    ''' <summary>
    ''' Uses ";" inside each rectangle so it nests inside the comma-separated layout text. Example:
    ''' Rectangle(121, 0, 20, 5) becomes "121;0;20;5".
    ''' </summary>
    Private Function RectToStr(ByVal Rec As Rectangle) As String
        Return Rec.X.ToString & ";" & Rec.Y.ToString & ";" & Rec.Width.ToString & ";" & Rec.Height.ToString
    End Function
    ''' <summary>
    ''' Parses the four parts in order X, Y, Width, Height, and ignores any extra parts. On failure
    ''' it returns False, but parts already parsed stay set. For example, "10;20;x;5" sets X=10 and
    ''' Y=20 and then stops, leaving Width and Height unchanged. Fewer than four parts also returns
    ''' False through the caught index error. The Split sits outside the Try, so a Nothing input
    ''' throws to the caller.
    ''' </summary>
    Private Function StrToRect(ByVal Str As String, ByRef Rec As Rectangle) As Boolean

        Dim temp() As String = Str.Split(";")
        Try
            Rec.X = Integer.Parse(temp(0))
            Rec.Y = Integer.Parse(temp(1))
            Rec.Width = Integer.Parse(temp(2))
            Rec.Height = Integer.Parse(temp(3))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Written as name;size;style;unit;charset. StrToFont expects exactly this order, with the size
    ''' in invariant culture, style and unit as enum names (a combined style, whose name holds a
    ''' comma, as its number) and the charset as a byte.
    ''' </summary>
    Private Function FontToStr(ByVal fnt As Font) As String
        ' Example: Bold plus Italic would print as "Bold, Italic", and that comma would split the
        ' layout text, so it is written as its number 3.
        Return fnt.Name & ";" & fnt.Size.ToString(Globalization.CultureInfo.InvariantCulture) & ";" & If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & ";" & fnt.Unit.ToString & ";" & fnt.GdiCharSet.ToString
    End Function
    ''' <summary>
    ''' Expects the five parts written by FontToStr. Fewer parts, or a part that does not parse,
    ''' throws to the caller.
    ''' </summary>
    Private Function StrToFont(ByVal Str As String) As Font
        Dim temp() As String = Str.Split(";")
        ' The size may have been written with the writer's culture separator. Both "." and "/" are mapped to
        ' the current culture's separator before CSng, so "10.5" and "10/5" both read as 10.5.
        temp(1) = temp(1).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        temp(1) = temp(1).Replace("/", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' Enum.Parse accepts either a member name or a numeric string, so both "Bold" and "3" read
        ' back correctly. The size goes through CSng under the current culture after the separator
        ' mapping above.
        Return New Font(temp(0), CSng(temp(1)), CInt(System.Enum.Parse(GetType(System.Drawing.FontStyle), temp(2))), CInt(System.Enum.Parse(GetType(System.Drawing.GraphicsUnit), temp(3))), CByte(temp(4)))
    End Function

#End Region
    ''' <summary>
    ''' The getter writes fields in a fixed order that the setter reads by index. Fields 0–37 are
    ''' ShowFlag, margin and header rectangles; 38–60 are the detail and summary sizes and
    ''' rectangles; 61–76 are the fonts. Field 77 is always empty, field 78 is FactorImage, and
    ''' fields 89–90 are the paper size. The trailing comma adds an empty field 129, so a full text
    ''' splits into 130 parts. Raw values such as DateSeparator and FactorImage must hold no comma,
    ''' or every later field shifts. Reading requires SellerBackground and EvenBackground to be
    ''' non-Nothing, which the setter ensures.
    ''' </summary>
    Property FormDefinition As String
        Get
            With ActiveFactor
                Return .ShowFlag.ToString & "," & RectToStr(.Margin) & "," & RectToStr(.LogoLoc) & "," & RectToStr(.TitleLoc) & "," & RectToStr(.NumberLblLoc) & "," & RectToStr(.NumberLoc) & "," & RectToStr(.DateLblLoc) & "," & RectToStr(.DateLoc) & "," & RectToStr(.SellerLoc) & "," & RectToStr(.SellerTitleLoc) & "," & RectToStr(.SellerFinancialCodeLblLoc) & "," & RectToStr(.SellerFinancialCodeLoc) & "," & RectToStr(.SellerAddressLblLoc) & "," & RectToStr(.SellerAddressLoc) & "," & RectToStr(.SellerTelLblLoc) & "," & RectToStr(.SellerTelLoc) & "," & RectToStr(.SellerFaxLblLoc) & "," & RectToStr(.SellerFaxLoc) & "," & RectToStr(.SellerEmailLblLoc) & "," & RectToStr(.SellerEmailLoc) & "," & RectToStr(.SellerWebLblLoc) & "," & RectToStr(.SellerWebLoc) & "," & RectToStr(.BuyerLoc) & "," & RectToStr(.BuyerTitleLblLoc) & "," & RectToStr(.BuyerTitleLoc) & "," & RectToStr(.BuyerFinancialCodeLblLoc) & "," & RectToStr(.BuyerFinancialCodeLoc) & "," & RectToStr(.BuyerAddressLblLoc) & "," & RectToStr(.BuyerAddressLoc) & "," & RectToStr(.BuyerTelLblLoc) & "," & RectToStr(.BuyerTelLoc) & "," & RectToStr(.BuyerFaxLblLoc) & "," & RectToStr(.BuyerFaxLoc) & "," & RectToStr(.BuyerEmailLblLoc) & "," & RectToStr(.BuyerEmailLoc) & "," & RectToStr(.BuyerWebLblLoc) & "," & RectToStr(.BuyerWebLoc) & "," & RectToStr(.DetailLoc) & "," & .DetailTitleHeight.ToString & "," & .ItemHeight.ToString & "," & .TotalPriceWidth.ToString & "," & .NetPriceWidth.ToString & "," & .UnitWidth.ToString & "," & .ValueWidth.ToString & "," & .DescriptionWidth.ToString & "," & .CodeWidth.ToString & "," & RectToStr(.SummaryLoc) & "," & .SumWidth.ToString & "," & RectToStr(.SumLblLoc) & "," & RectToStr(.SumLoc) & "," & RectToStr(.DiscontLblLoc) & "," & RectToStr(.DiscontLoc) & "," & RectToStr(.PayableLblLoc) & "," & RectToStr(.PayableLoc) & "," & RectToStr(.SellTypeLblLoc) & "," & RectToStr(.SellTypeLoc) & "," & RectToStr(.PayableAlphabetLoc) & "," & RectToStr(.DescriptionLblLoc) & "," & RectToStr(.DescriptionLoc) & "," & RectToStr(.SellerSignLoc) & "," & RectToStr(.BuyerSignLoc) & "," & FontToStr(.TitleFont) & "," & FontToStr(.LableFont) & "," & FontToStr(.ValueFont) & "," & FontToStr(.VerticalTitleFont) & "," & FontToStr(.SellerNameFont) & "," & FontToStr(.BuyerNameFont) & "," & FontToStr(.DetailTitleFont) & "," & FontToStr(.DetailTextFont) & "," & FontToStr(.DetailDigitFont) & "," & FontToStr(.SummaryTextFont) & "," & FontToStr(.SummaryDigitFont) & "," & FontToStr(.PayableTextFont) & "," & FontToStr(.PayableDigitFont) & "," & FontToStr(.PayableAlphabetFont) & "," & FontToStr(.DescriptionLblFont) & "," & FontToStr(.DescriptionFont) & "," & "," & .FactorImage & "," & RectToStr(.AvarezLblLoc) & "," & RectToStr(.AvarezLoc) & "," & RectToStr(.HamlLblLoc) & "," & RectToStr(.HamlLoc) & "," & .GrandTotalWidth.ToString & "," & .MaliatAvarezWidth.ToString & "," & .DiscontTotalWidth.ToString & "," & .DiscontWidth.ToString & "," & RectToStr(.DiscontTotalLblLoc) & "," & RectToStr(.DiscontTotalLoc) & "," & Paper.Width.ToString & "," & Paper.Height.ToString & "," & .ZowjKolWidth.ToString & "," & .ZowjInUnitLineWidth.ToString & "," & .WidthWidth.ToString & "," & .LenghtWidth.ToString & "," & .HeighWidth.ToString & "," & RectToStr(.SellerShenasLblLoc) & "," & RectToStr(.SellerShenasLoc) & "," & RectToStr(.SellerPostiLblLoc) & "," & RectToStr(.SellerPostiLoc) & "," & RectToStr(.BuyerShenasLblLoc) & "," & RectToStr(.BuyerShenasLoc) & "," & RectToStr(.BuyerPostiLblLoc) & "," & RectToStr(.BuyerPostiLoc) & "," & RectToStr(.SellerTitleLblLoc) & "," & RectToStr(.ValueSumLoc) & "," & .SellerBackground.Color.ToArgb.ToString & "," & .DateSeparator & "," & .PrintCentury.ToString & "," & RectToStr(.PrePayLblLoc) & "," & RectToStr(.PrePayLoc) & "," & .EvenBackground.Color.ToArgb.ToString & "," & .PrintFormat.ToString & "," & RectToStr(.TaxStatusLblLoc) & "," & RectToStr(.TaxStatusLoc) & "," & RectToStr(.TaxidLblLoc) & "," & RectToStr(.TaxidLoc) & "," & RectToStr(.IrTaxidLblLoc) & "," & RectToStr(.IrTaxidLoc) & "," & RectToStr(.IrTaxNumLblLoc) & "," & RectToStr(.IrTaxNumLoc) & "," & RectToStr(.TaxRefLblLoc) & "," & RectToStr(.TaxRefLoc) & "," & RectToStr(.TaxFormTypeLblLoc) & "," & RectToStr(.TaxFormTypeLoc) & "," & RectToStr(.TolidAzLblLoc) & "," & RectToStr(.TolidAzLoc) & "," & RectToStr(.TolidLblLoc) & "," & RectToStr(.TolidLoc) & ","
            End With
        End Get
        Set(value As String)
            ' The text first passes through DorraTia.Language.ReversNumFromStandardText and is
            ' then split on commas into positional fields.
            Dim temp() As String = DorraTia.Language.ReversNumFromStandardText(value).Split(",")
            ' A text with fewer than 77 fields leaves the current layout untouched.
            If temp.Length < 77 Then Return
            With ActiveFactor
                ' Any exception jumps to the handler. Fields assigned before the failing one keep
                ' their new values, and everything after it, including the image assignments at
                ' the end, is left as it was.
                Try
                    ' A ShowFlag that does not parse throws, so nothing after it is read.
                    .ShowFlag = Integer.Parse(temp(0))
                    ' The Boolean results of StrToRect are ignored. A malformed rectangle is
                    ' skipped or partly applied and does not stop the load.
                    StrToRect(temp(1), .Margin)
                    StrToRect(temp(2), .LogoLoc)
                    StrToRect(temp(3), .TitleLoc)
                    StrToRect(temp(4), .NumberLblLoc)
                    StrToRect(temp(5), .NumberLoc)
                    StrToRect(temp(6), .DateLblLoc)
                    StrToRect(temp(7), .DateLoc)
                    StrToRect(temp(8), .SellerLoc)
                    StrToRect(temp(9), .SellerTitleLoc)
                    StrToRect(temp(10), .SellerFinancialCodeLblLoc)
                    StrToRect(temp(11), .SellerFinancialCodeLoc)
                    StrToRect(temp(12), .SellerAddressLblLoc)
                    StrToRect(temp(13), .SellerAddressLoc)
                    StrToRect(temp(14), .SellerTelLblLoc)
                    StrToRect(temp(15), .SellerTelLoc)
                    StrToRect(temp(16), .SellerFaxLblLoc)
                    StrToRect(temp(17), .SellerFaxLoc)
                    StrToRect(temp(18), .SellerEmailLblLoc)
                    StrToRect(temp(19), .SellerEmailLoc)
                    StrToRect(temp(20), .SellerWebLblLoc)
                    StrToRect(temp(21), .SellerWebLoc)
                    StrToRect(temp(22), .BuyerLoc)
                    StrToRect(temp(23), .BuyerTitleLblLoc)
                    StrToRect(temp(24), .BuyerTitleLoc)
                    StrToRect(temp(25), .BuyerFinancialCodeLblLoc)
                    StrToRect(temp(26), .BuyerFinancialCodeLoc)
                    StrToRect(temp(27), .BuyerAddressLblLoc)
                    StrToRect(temp(28), .BuyerAddressLoc)
                    StrToRect(temp(29), .BuyerTelLblLoc)
                    StrToRect(temp(30), .BuyerTelLoc)
                    StrToRect(temp(31), .BuyerFaxLblLoc)
                    StrToRect(temp(32), .BuyerFaxLoc)
                    StrToRect(temp(33), .BuyerEmailLblLoc)
                    StrToRect(temp(34), .BuyerEmailLoc)
                    StrToRect(temp(35), .BuyerWebLblLoc)
                    StrToRect(temp(36), .BuyerWebLoc)
                    StrToRect(temp(37), .DetailLoc)
                    .DetailTitleHeight = Integer.Parse(temp(38))
                    .ItemHeight = Integer.Parse(temp(39))
                    .TotalPriceWidth = Integer.Parse(temp(40))
                    .NetPriceWidth = Integer.Parse(temp(41))
                    .UnitWidth = Integer.Parse(temp(42))
                    .ValueWidth = Integer.Parse(temp(43))
                    .DescriptionWidth = Integer.Parse(temp(44))
                    .CodeWidth = Integer.Parse(temp(45))
                    StrToRect(temp(46), .SummaryLoc)
                    .SumWidth = Integer.Parse(temp(47))
                    StrToRect(temp(48), .SumLblLoc)
                    StrToRect(temp(49), .SumLoc)

                    StrToRect(temp(50), .DiscontLblLoc)
                    StrToRect(temp(51), .DiscontLoc)
                    StrToRect(temp(52), .PayableLblLoc)
                    StrToRect(temp(53), .PayableLoc)
                    StrToRect(temp(54), .SellTypeLblLoc)
                    StrToRect(temp(55), .SellTypeLoc)
                    StrToRect(temp(56), .PayableAlphabetLoc)
                    StrToRect(temp(57), .DescriptionLblLoc)
                    StrToRect(temp(58), .DescriptionLoc)
                    StrToRect(temp(59), .SellerSignLoc)
                    StrToRect(temp(60), .BuyerSignLoc)


                    ' Unlike the rectangles, a font that fails to parse throws and ends the load
                    ' at that field.
                    .TitleFont = StrToFont(temp(61))
                    .LableFont = StrToFont(temp(62))
                    .ValueFont = StrToFont(temp(63))
                    .VerticalTitleFont = StrToFont(temp(64))
                    .SellerNameFont = StrToFont(temp(65))
                    .BuyerNameFont = StrToFont(temp(66))
                    .DetailTitleFont = StrToFont(temp(67))
                    .DetailTextFont = StrToFont(temp(68))
                    .DetailDigitFont = StrToFont(temp(69))
                    .SummaryTextFont = StrToFont(temp(70))
                    .SummaryDigitFont = StrToFont(temp(71))
                    .PayableTextFont = StrToFont(temp(72))
                    .PayableDigitFont = StrToFont(temp(73))
                    .PayableAlphabetFont = StrToFont(temp(74))
                    .DescriptionLblFont = StrToFont(temp(75))
                    .DescriptionFont = StrToFont(temp(76))

                    ' Each later group is read only when the text reaches that group's last index,
                    ' so texts written before those fields existed still load. Fields 77 and 78
                    ' are never read. Example: a 91-part text (indexes 0 to 90) loads up to the
                    ' paper size and keeps current values for everything after it.
                    If temp.Length > 82 Then
                        StrToRect(temp(79), .AvarezLblLoc)
                        StrToRect(temp(80), .AvarezLoc)
                        StrToRect(temp(81), .HamlLblLoc)
                        StrToRect(temp(82), .HamlLoc)
                    End If
                    If temp.Length > 88 Then

                        .GrandTotalWidth = Integer.Parse(temp(83))
                        .MaliatAvarezWidth = Integer.Parse(temp(84))
                        .DiscontTotalWidth = Integer.Parse(temp(85))
                        .DiscontWidth = Integer.Parse(temp(86))
                        StrToRect(temp(87), .DiscontTotalLblLoc)
                        StrToRect(temp(88), .DiscontTotalLoc)
                    End If
                    If temp.Length > 90 Then
                        ' The paper size goes to Paper rather than to ActiveFactor.
                        Paper.Width = Integer.Parse(temp(89))
                        Paper.Height = Integer.Parse(temp(90))
                    End If
                    If temp.Length > 95 Then

                        .ZowjKolWidth = Integer.Parse(temp(91))
                        .ZowjInUnitLineWidth = Integer.Parse(temp(92))
                        .WidthWidth = Integer.Parse(temp(93))
                        .LenghtWidth = Integer.Parse(temp(94))
                        .HeighWidth = Integer.Parse(temp(95))

                    End If
                    If temp.Length > 103 Then
                        StrToRect(temp(96), .SellerShenasLblLoc)
                        StrToRect(temp(97), .SellerShenasLoc)
                        StrToRect(temp(98), .SellerPostiLblLoc)
                        StrToRect(temp(99), .SellerPostiLoc)
                        StrToRect(temp(100), .BuyerShenasLblLoc)
                        StrToRect(temp(101), .BuyerShenasLoc)
                        StrToRect(temp(102), .BuyerPostiLblLoc)
                        StrToRect(temp(103), .BuyerPostiLoc)
                    End If
                    If temp.Length > 104 Then
                        StrToRect(temp(104), .SellerTitleLblLoc)
                    End If
                    If temp.Length > 105 Then
                        StrToRect(temp(105), .ValueSumLoc)
                    End If
                    ' Default brushes are created only when missing. This must happen before the
                    ' Color assignments below and before the getter reads both brush colors.
                    If .SellerBackground Is Nothing Then
                        .SellerBackground = New SolidBrush(Color.AliceBlue)
                    End If
                    If .EvenBackground Is Nothing Then
                        .EvenBackground = New SolidBrush(Color.Lavender)
                    End If
                    If temp.Length > 106 Then
                        ' Reverses the getter's ToArgb, so the seller background color survives a
                        ' save and load unchanged.
                        .SellerBackground.Color = Color.FromArgb(Integer.Parse(temp(106)))
                    End If
                    If temp.Length > 107 Then
                        .DateSeparator = temp(107)
                    End If
                    If temp.Length > 108 Then
                        .PrintCentury = Boolean.Parse(temp(108))
                    End If
                    If temp.Length > 109 Then
                        StrToRect(temp(109), .PrePayLblLoc)
                        StrToRect(temp(110), .PrePayLoc)
                    End If
                    ' Index 111 holds the even-row background color and index 112 the print
                    ' format, matching the getter's order.
                    If temp.Length > 112 Then
                        .EvenBackground.Color = Color.FromArgb(Integer.Parse(temp(111)))
                        .PrintFormat = Integer.Parse(temp(112))
                    End If
                    ' With all ten tax rectangles present they are read from the text. Otherwise
                    ' fixed defaults are used: each label sits at x 121, width 20, right after a
                    ' value at x 100 whose width of 21 ends at 121. The rows step down by 5,
                    ' matching their height of 5.
                    If temp.Length > 122 Then
                        StrToRect(temp(113), .TaxStatusLblLoc)
                        StrToRect(temp(114), .TaxStatusLoc)
                        StrToRect(temp(115), .TaxidLblLoc)
                        StrToRect(temp(116), .TaxidLoc)
                        StrToRect(temp(117), .IrTaxidLblLoc)
                        StrToRect(temp(118), .IrTaxidLoc)
                        StrToRect(temp(119), .IrTaxNumLblLoc)
                        StrToRect(temp(120), .IrTaxNumLoc)
                        StrToRect(temp(121), .TaxRefLblLoc)
                        StrToRect(temp(122), .TaxRefLoc)
                        ' The six rectangles from TaxFormType to Tolid are read only when the tax
                        ' group is present and the text reaches index 128. In every other case
                        ' they keep their current values.
                        If temp.Length > 128 Then
                            StrToRect(temp(123), .TaxFormTypeLblLoc)
                            StrToRect(temp(124), .TaxFormTypeLoc)
                            StrToRect(temp(125), .TolidAzLblLoc)
                            StrToRect(temp(126), .TolidAzLoc)
                            StrToRect(temp(127), .TolidLblLoc)
                            StrToRect(temp(128), .TolidLoc)
                        End If
                    Else
                        .TaxStatusLblLoc = New Rectangle(121, 0, 20, 5)
                        .TaxStatusLoc = New Rectangle(100, 0, 21, 5)
                        .TaxidLblLoc = New Rectangle(121, 5, 20, 5)
                        .TaxidLoc = New Rectangle(100, 5, 21, 5)
                        .IrTaxidLblLoc = New Rectangle(121, 10, 20, 5)
                        .IrTaxidLoc = New Rectangle(100, 10, 21, 5)
                        .IrTaxNumLblLoc = New Rectangle(121, 15, 20, 5)
                        .IrTaxNumLoc = New Rectangle(100, 15, 21, 5)
                        .TaxRefLblLoc = New Rectangle(121, 20, 20, 5)
                        .TaxRefLoc = New Rectangle(100, 20, 21, 5)
                    End If

                    ' The images always come from SharedData.AppConfig.Factor, not from the text,
                    ' and FactorImage is cleared even though the getter writes it as field 78.
                    ' These lines run only when no earlier field threw.
                    .LogoImg = SharedData.AppConfig.Factor.FactorLogoImg
                    .HeaderImg = SharedData.AppConfig.Factor.HeaderImg
                    .BuyerSignImg = SharedData.AppConfig.Factor.BuyerSignImg
                    .SellerSignImg = SharedData.AppConfig.Factor.SellerSignImg
                    .FactorImage = String.Empty
                    .WatermarkImg = SharedData.AppConfig.Factor.WatermarkImg
                Catch ex As Exception
                    ' The error is shown to the user, and the layout stays partly loaded up to the
                    ' field that failed.
                    azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End Set
    End Property
End Class
