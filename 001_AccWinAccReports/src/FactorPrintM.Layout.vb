' Edits and stores the print layout of one kind of invoice. The layout is held in ActiveFactor,
' Paper and ZoomRatio, which are shared with the drawing code. Every zoom change, whether from the
' preset menu items or the auto-fit calculation, is written as text into txtZoom. Its TextChanged
' handler alone parses that text into ZoomRatio, updates the menu checks and repaints. Font menu
' items open one shared font dialog through SelectFont. FormDefinition turns ActiveFactor and
' Paper into a comma-separated string of positional parts and reads them back, and btnSave stores
' that string in dsDefinition and sends it to the database through SharedData.daSmallLists.
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports DorraTia

Partial Public Class FactorPrintM
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' Picks a preset zoom that suits pnlMain. The width and height ratios of panel to paper (paper
    ''' size times DPM) are found, the smaller one is taken as a whole percentage, and the result is
    ''' snapped to 50, 100 or 200.
    ''' </summary>
    Private Sub SetAutoZoomRatio()
        Dim FitZoom As Double
        Dim HeightZoom As Double
        FitZoom = pnlMain.ClientSize.Width / (Paper.Width * DPM)
        HeightZoom = pnlMain.ClientSize.Height / (Paper.Height * DPM)
        ' Taking the smaller ratio makes the page fit both ways. Example: a 900 by 600 panel with
        ' a 210 by 297 paper and a DPM of 4 gives 900/840 = 1.07 and 600/1188 = 0.505, so the
        ' percentage is Floor(50.5) = 50.
        FitZoom = Math.Floor(Math.Min(100 * FitZoom, 100 * HeightZoom))

        ' The tests are checked in order. So 81 to 189 gives 100, 190 and above gives 200, and 80
        ' or less gives 50. Values from 181 to 189 meet the first test and become 100.
        If FitZoom > 80 AndAlso FitZoom < 190 Then
            FitZoom = 100
        ElseIf FitZoom > 180 Then
            FitZoom = 200
        Else
            FitZoom = 50
        End If

        Dim txt As String
        txt = FitZoom.ToString

        ' The text is written without "%", which txtZoom_TextChanged also accepts. Skipping the
        ' assignment when the text already matches means the re-zoom and repaint are not asked for
        ' without a change.
        If txtZoom.Text <> txt Then
            txtZoom.Text = txt
        End If

    End Sub

    ''' <summary>
    ''' Makes pnlMain fill the client area below ToolStrip1, then calls SetPictureSize so the
    ''' picture is sized for the new panel.
    ''' </summary>
    Private Sub FactorPrintM_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        pnlMain.Size = New Size(Me.ClientSize.Width, Me.ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub

    Private Sub FactorPrintM_Leave(sender As Object, e As EventArgs) Handles Me.Leave

    End Sub


    ''' <summary>
    ''' Clears all six zoom menu checks. SetZoomCheck calls this first, so at most one item is left
    ''' checked.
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
    ''' Compares ZoomRatio by exact equality with the six preset ratios. On a match it checks that
    ''' item and tints txtZoom AliceBlue. Any other ratio, such as 0.8 from typing "80", leaves no
    ''' item checked and gives the box the system Window color.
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
            Case 0.3
                miZoom30.Checked = True
            Case Else
                txtZoom.BackColor = Color.FromName("Window")
        End Select
    End Sub

    ''' <summary>
    ''' Each preset item only writes its percentage into txtZoom. Parsing, the ZoomRatio change, the
    ''' checks and the repaint all happen in txtZoom_TextChanged, so typed and chosen zooms take the
    ''' same path.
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
    ''' Turns the box text into ZoomRatio. Surrounding spaces and one trailing "%" are removed, and
    ''' an empty box counts as "100". Example: "150%" becomes "150", which gives 1.5.
    ''' </summary>
    Private Sub txtZoom_TextChanged(sender As Object, e As EventArgs) Handles txtZoom.TextChanged
        Dim str As String = txtZoom.Text.Trim
        If str.Length = 0 Then str = "100"
        If str.EndsWith("%") Then str = str.Substring(0, str.Length - 1)
        Dim zr As Single
        ' Single.TryParse uses the current culture. Text it cannot read, such as "abc", returns at
        ' once, and ZoomRatio, the checks and the display stay as they were.
        If Not Single.TryParse(str, zr) Then Return
        ZoomRatio = zr / 100

        ' ZoomRatio is assigned before this point because SetZoomCheck reads it. The picture is
        ' then resized and pnlPaper repainted so the new zoom shows.
        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()
    End Sub


    ''' <summary>
    ''' Stores the current layout as the FormDefinition string. With an ActiveID above zero, the
    ''' Description of that existing row in dsDefinition is overwritten. Otherwise a new row is
    ''' added, and both cases are sent to the database at the end.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If ActiveID > 0 Then
            dsDefinition.FindByID(ActiveID).Description = FormDefinition
        Else
            ' The title of a new row depends on DefineType. A type not listed in the Select Case
            ' leaves the title empty.
            Dim prs As String = ""
            Select Case DefineType
                Case FactorType.Sell
                    prs = "فرمت فاكتور فروش"
                Case FactorType.OtherSell
                    prs = "فرمت فاكتور سایر فروش‌ها"
                Case FactorType.Back
                    prs = "فرمت برگشت از فروش"
                Case FactorType.Pre
                    prs = "فرمت پیش فاكتور"
                Case FactorType.Sefaresh
                    prs = "فرمت فاکتور سفارشات"
                Case FactorType.WebOrder
                    prs = "فرمت فاکتور سفارشات"
                Case FactorType.Buy
                    prs = "فرمت فاکتور سفارشات"
                Case FactorType.Buy_pre
                    prs = "فرمت فاکتور خرید"


            End Select
            ' Only when DefineTypeAdd is exactly 26 is " A5" appended to the title.
            If DefineTypeAdd = 26 Then prs += " A5"
            ' The new row's ID is DefineType + DefineTypeAdd. So one DefineType with different
            ' DefineTypeAdd values gets separate rows, and DefineType is also stored in its own
            ' column.
            dsDefinition.AddSmallListsRow(DefineType + DefineTypeAdd, prs, DefineType, FormDefinition)
        End If

        ' Sends the modified or added row to the database through the shared adapter. Without this
        ' call the change would stay only in the in-memory dsDefinition.
        SharedData.daSmallLists.Update(dsDefinition)
    End Sub


    ''' <summary>
    ''' Shows FontSelect with the given font preselected. Sizes are limited to 4 through 400, fonts
    ''' must exist, vertical fonts are excluded and no color choice is offered. Because fnt is
    ''' ByRef, on OK the chosen font is written back into the ActiveFactor member the caller passed,
    ''' and the form is refreshed. Cancel changes nothing.
    ''' </summary>
    Private Sub SelectFont(ByRef fnt As Font)
        FontSelect.AllowVerticalFonts = False
        FontSelect.FontMustExist = True
        FontSelect.MaxSize = 400
        FontSelect.MinSize = 4
        FontSelect.ScriptsOnly = True
        FontSelect.ShowColor = False
        FontSelect.Font = fnt
        If FontSelect.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            fnt = FontSelect.Font
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Each of the sixteen font handlers passes one ActiveFactor font to SelectFont. They match the
    ''' sixteen fonts that FormDefinition writes as parts 61 to 76.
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


    ''' <summary>
    ''' Writes a rectangle as "X;Y;Width;Height". Example: Rectangle(121, 0, 20, 5) becomes
    ''' "121;0;20;5". Semicolons are used so the result can sit inside one comma-separated part of
    ''' FormDefinition.
    ''' </summary>
    Private Function RectToStr(ByVal Rec As Rectangle) As String
        Return Rec.X.ToString & ";" & Rec.Y.ToString & ";" & Rec.Width.ToString & ";" & Rec.Height.ToString
    End Function

    ''' <summary>
    ''' Reads "X;Y;Width;Height" into Rec and returns False on any failure. Fewer than four parts or
    ''' a non-number throws and is caught here, and parts after the fourth are ignored. Fields are
    ''' assigned one by one, so "10;20;x;5" sets X to 10 and Y to 20 before failing, and Width and
    ''' Height keep their old values.
    ''' </summary>
    Private Function StrToRect(ByVal Str As String, ByRef Rec As Rectangle) As Boolean
        Dim st() As String = Str.Split(";")
        Try
            Rec.X = Integer.Parse(st(0))
            Rec.Y = Integer.Parse(st(1))
            Rec.Width = Integer.Parse(st(2))
            Rec.Height = Integer.Parse(st(3))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Format is "Name;Size;Style;Unit;GdiCharSet". Size is written in the invariant culture, so its
    ''' decimal separator is always ".". A combined style, whose name holds a comma, is written as
    ''' its number.
    ''' </summary>
    Private Function FontToStr(ByVal fnt As Font) As String
        ' Writing the number also keeps commas out of the result, because FormDefinition joins its
        ' parts with commas. Bold plus Italic is written as "3", not "Bold, Italic". StrToFont's
        ' Enum.Parse accepts the number form as well as a name.
        Return fnt.Name & ";" & fnt.Size.ToString(System.Globalization.CultureInfo.InvariantCulture) & ";" & If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & _
               ";" & fnt.Unit.ToString & ";" & fnt.GdiCharSet.ToString
    End Function

    ''' <summary>
    ''' Reads the five semicolon-separated parts that FontToStr writes. Nothing is caught here, so a
    ''' bad part throws to the caller. In the FormDefinition setter, that stops the loading of every
    ''' later field.
    ''' </summary>
    Private Function StrToFont(ByVal Str As String) As Font
        Dim sp() As String = Str.Split(";")
        ' Both "." and "/" in the size are changed to the current culture's decimal separator
        ' before CSng, which parses with that culture. Example: under a culture whose separator is
        ' ",", "8.25" becomes "8,25" and reads as 8.25.
        sp(1) = sp(1).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        sp(1) = sp(1).Replace("/", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' The style accepts a name such as "Bold" or a number such as "3", the unit is parsed by
        ' name such as "Point", and the fifth part must fit in a Byte.
        Return New Font(sp(0), CSng(sp(1)), CType(System.Enum.Parse(GetType(FontStyle), sp(2)), FontStyle), CType(System.Enum.Parse(GetType(GraphicsUnit), sp(3)), GraphicsUnit), CByte(sp(4)))
    End Function

    ''' <summary>
    ''' Turns the whole layout of ActiveFactor and Paper into one string, and reads it back. The
    ''' position of each part is its meaning: the getter's order must match the indexes the setter
    ''' reads, so new fields can only be appended at the end.
    ''' </summary>
    Public Property FormDefinition() As String
        Get
            With ActiveFactor
                ' Part 77 is always empty and part 78 holds FactorImage, and the setter reads
                ' neither. The final comma adds one more empty part, so a full definition splits
                ' into 130 parts, with TolidLoc at index 128.
                Return _
                .ShowFlag.ToString + _
                "," + RectToStr(.Margin) + _
                "," + RectToStr(.LogoLoc) + _
                "," + RectToStr(.TitleLoc) + _
                "," + RectToStr(.NumberLblLoc) + _
                "," + RectToStr(.NumberLoc) + _
                "," + RectToStr(.DateLblLoc) + _
                "," + RectToStr(.DateLoc) + _
                "," + RectToStr(.SellerLoc) + _
                "," + RectToStr(.SellerTitleLoc) + _
                "," + RectToStr(.SellerFinancialCodeLblLoc) + _
                "," + RectToStr(.SellerFinancialCodeLoc) + _
                "," + RectToStr(.SellerAddressLblLoc) + _
                "," + RectToStr(.SellerAddressLoc) + _
                "," + RectToStr(.SellerTelLblLoc) + _
                "," + RectToStr(.SellerTelLoc) + _
                "," + RectToStr(.SellerFaxLblLoc) + _
                "," + RectToStr(.SellerFaxLoc) + _
                "," + RectToStr(.SellerEmailLblLoc) + _
                "," + RectToStr(.SellerEmailLoc) + _
                "," + RectToStr(.SellerWebLblLoc) + _
                "," + RectToStr(.SellerWebLoc) + _
                "," + RectToStr(.BuyerLoc) + _
                "," + RectToStr(.BuyerTitleLblLoc) + _
                "," + RectToStr(.BuyerTitleLoc) + _
                "," + RectToStr(.BuyerFinancialCodeLblLoc) + _
                "," + RectToStr(.BuyerFinancialCodeLoc) + _
                "," + RectToStr(.BuyerAddressLblLoc) + _
                "," + RectToStr(.BuyerAddressLoc) + _
                "," + RectToStr(.BuyerTelLblLoc) + _
                "," + RectToStr(.BuyerTelLoc) + _
                "," + RectToStr(.BuyerFaxLblLoc) + _
                "," + RectToStr(.BuyerFaxLoc) + _
                "," + RectToStr(.BuyerEmailLblLoc) + _
                "," + RectToStr(.BuyerEmailLoc) + _
                "," + RectToStr(.BuyerWebLblLoc) + _
                "," + RectToStr(.BuyerWebLoc) + _
                "," + RectToStr(.DetailLoc) + _
                "," + .DetailTitleHeight.ToString + _
                "," + .ItemHeight.ToString + _
                "," + .TotalPriceWidth.ToString + _
                "," + .NetPriceWidth.ToString + _
                "," + .UnitWidth.ToString + _
                "," + .ValueWidth.ToString + _
                "," + .DescriptionWidth.ToString + _
                "," + .CodeWidth.ToString + _
                "," + RectToStr(.SummaryLoc) + _
                "," + .SumWidth.ToString + _
                "," + RectToStr(.SumLblLoc) + _
                "," + RectToStr(.SumLoc) + _
                "," + RectToStr(.DiscontLblLoc) + _
                "," + RectToStr(.DiscontLoc) + _
                "," + RectToStr(.PayableLblLoc) + _
                "," + RectToStr(.PayableLoc) + _
                "," + RectToStr(.SellTypeLblLoc) + _
                "," + RectToStr(.SellTypeLoc) + _
                "," + RectToStr(.PayableAlphabetLoc) + _
                "," + RectToStr(.DescriptionLblLoc) + _
                "," + RectToStr(.DescriptionLoc) + _
                "," + RectToStr(.SellerSignLoc) + _
                "," + RectToStr(.BuyerSignLoc) + _
                "," + FontToStr(.TitleFont) + _
                "," + FontToStr(.LableFont) + _
                "," + FontToStr(.ValueFont) + _
                "," + FontToStr(.VerticalTitleFont) + _
                "," + FontToStr(.SellerNameFont) + _
                "," + FontToStr(.BuyerNameFont) + _
                "," + FontToStr(.DetailTitleFont) + _
                "," + FontToStr(.DetailTextFont) + _
                "," + FontToStr(.DetailDigitFont) + _
                "," + FontToStr(.SummaryTextFont) + _
                "," + FontToStr(.SummaryDigitFont) + _
                "," + FontToStr(.PayableTextFont) + _
                "," + FontToStr(.PayableDigitFont) + _
                "," + FontToStr(.PayableAlphabetFont) + _
                "," + FontToStr(.DescriptionLblFont) + _
                "," + FontToStr(.DescriptionFont) + _
                "," + _
                "," + .FactorImage + _
                "," + RectToStr(.AvarezLblLoc) + _
                "," + RectToStr(.AvarezLoc) + _
                "," + RectToStr(.HamlLblLoc) + _
                "," + RectToStr(.HamlLoc) + _
                "," + .GrandTotalWidth.ToString + _
                "," + .MaliatAvarezWidth.ToString + _
                "," + .DiscontTotalWidth.ToString + _
                "," + .DiscontWidth.ToString + _
                "," + RectToStr(.DiscontTotalLblLoc) + _
                "," + RectToStr(.DiscontTotalLoc) + _
                "," + Paper.Width.ToString + _
                "," + Paper.Height.ToString + _
                "," + .ZowjKolWidth.ToString + _
                "," + .ZowjInUnitLineWidth.ToString + _
                "," + .WidthWidth.ToString + _
                "," + .LenghtWidth.ToString + _
                "," + .HeighWidth.ToString + _
                "," + RectToStr(.SellerShenasLblLoc) + _
                "," + RectToStr(.SellerShenasLoc) + _
                "," + RectToStr(.SellerPostiLblLoc) + _
                "," + RectToStr(.SellerPostiLoc) + _
                "," + RectToStr(.BuyerShenasLblLoc) + _
                "," + RectToStr(.BuyerShenasLoc) + _
                "," + RectToStr(.BuyerPostiLblLoc) + _
                "," + RectToStr(.BuyerPostiLoc) + _
                "," + RectToStr(.SellerTitleLblLoc) + _
                "," + RectToStr(.ValueSumLoc) + _
                "," + .SellerBackground.Color.ToArgb.ToString + _
                "," + .DateSeparator + _
                "," + .PrintCentury.ToString + _
                "," + RectToStr(.PrePayLblLoc) + _
                "," + RectToStr(.PrePayLoc) + _
                "," + .EvenBackground.Color.ToArgb.ToString + _
                "," + .PrintFormat.ToString + _
                "," + RectToStr(.TaxStatusLblLoc) + _
                "," + RectToStr(.TaxStatusLoc) + _
                "," + RectToStr(.TaxidLblLoc) + _
                "," + RectToStr(.TaxidLoc) + _
                "," + RectToStr(.IrTaxidLblLoc) + _
                "," + RectToStr(.IrTaxidLoc) + _
                "," + RectToStr(.IrTaxNumLblLoc) + _
                "," + RectToStr(.IrTaxNumLoc) + _
                "," + RectToStr(.TaxRefLblLoc) + _
                "," + RectToStr(.TaxRefLoc) + _
                "," + RectToStr(.TaxFormTypeLblLoc) + _
                "," + RectToStr(.TaxFormTypeLoc) + _
                "," + RectToStr(.TolidAzLblLoc) + _
                "," + RectToStr(.TolidAzLoc) + _
                "," + RectToStr(.TolidLblLoc) + _
                "," + RectToStr(.TolidLoc) + _
                ","
            End With
        End Get
        Set(ByVal Value As String)
            Dim StScr() As String
            StScr = Language.ReversNumFromStandardText(Value).Split(",")
            ' With fewer than 77 parts the definition is ignored, and ActiveFactor and Paper keep
            ' their values. Each Length check below lets shorter definitions load; fields past
            ' their end keep their current values.
            If StScr.Length < 77 Then Exit Property
            ' Every assignment runs inside one Try. If any Parse or StrToFont throws, fields
            ' already set keep their new values, later fields keep their old ones, and the error
            ' is shown.
            With ActiveFactor
                Try
                    ' Parts are read by index, so each index here must match the position of the
                    ' same field in the getter.
                    .ShowFlag = Integer.Parse(StScr(0))
                    ' The True or False from StrToRect is not checked. A rectangle part that
                    ' cannot be read leaves that rectangle unchanged or only partly set, and
                    ' loading goes on.
                    StrToRect(StScr(1), .Margin)
                    StrToRect(StScr(2), .LogoLoc)
                    StrToRect(StScr(3), .TitleLoc)
                    StrToRect(StScr(4), .NumberLblLoc)
                    StrToRect(StScr(5), .NumberLoc)
                    StrToRect(StScr(6), .DateLblLoc)
                    StrToRect(StScr(7), .DateLoc)
                    StrToRect(StScr(8), .SellerLoc)
                    StrToRect(StScr(9), .SellerTitleLoc)
                    StrToRect(StScr(10), .SellerFinancialCodeLblLoc)
                    StrToRect(StScr(11), .SellerFinancialCodeLoc)
                    StrToRect(StScr(12), .SellerAddressLblLoc)
                    StrToRect(StScr(13), .SellerAddressLoc)
                    StrToRect(StScr(14), .SellerTelLblLoc)
                    StrToRect(StScr(15), .SellerTelLoc)
                    StrToRect(StScr(16), .SellerFaxLblLoc)
                    StrToRect(StScr(17), .SellerFaxLoc)
                    StrToRect(StScr(18), .SellerEmailLblLoc)
                    StrToRect(StScr(19), .SellerEmailLoc)
                    StrToRect(StScr(20), .SellerWebLblLoc)
                    StrToRect(StScr(21), .SellerWebLoc)
                    StrToRect(StScr(22), .BuyerLoc)
                    StrToRect(StScr(23), .BuyerTitleLblLoc)
                    StrToRect(StScr(24), .BuyerTitleLoc)
                    StrToRect(StScr(25), .BuyerFinancialCodeLblLoc)
                    StrToRect(StScr(26), .BuyerFinancialCodeLoc)
                    StrToRect(StScr(27), .BuyerAddressLblLoc)
                    StrToRect(StScr(28), .BuyerAddressLoc)
                    StrToRect(StScr(29), .BuyerTelLblLoc)
                    StrToRect(StScr(30), .BuyerTelLoc)
                    StrToRect(StScr(31), .BuyerFaxLblLoc)
                    StrToRect(StScr(32), .BuyerFaxLoc)
                    StrToRect(StScr(33), .BuyerEmailLblLoc)
                    StrToRect(StScr(34), .BuyerEmailLoc)
                    StrToRect(StScr(35), .BuyerWebLblLoc)
                    StrToRect(StScr(36), .BuyerWebLoc)
                    StrToRect(StScr(37), .DetailLoc)
                    .DetailTitleHeight = Integer.Parse(StScr(38))
                    .ItemHeight = Integer.Parse(StScr(39))
                    .TotalPriceWidth = Integer.Parse(StScr(40))
                    .NetPriceWidth = Integer.Parse(StScr(41))
                    .UnitWidth = Integer.Parse(StScr(42))
                    .ValueWidth = Integer.Parse(StScr(43))
                    .DescriptionWidth = Integer.Parse(StScr(44))
                    .CodeWidth = Integer.Parse(StScr(45))
                    StrToRect(StScr(46), .SummaryLoc)
                    .SumWidth = Integer.Parse(StScr(47))
                    StrToRect(StScr(48), .SumLblLoc)
                    StrToRect(StScr(49), .SumLoc)
                    StrToRect(StScr(50), .DiscontLblLoc)
                    StrToRect(StScr(51), .DiscontLoc)
                    StrToRect(StScr(52), .PayableLblLoc)
                    StrToRect(StScr(53), .PayableLoc)
                    StrToRect(StScr(54), .SellTypeLblLoc)
                    StrToRect(StScr(55), .SellTypeLoc)
                    StrToRect(StScr(56), .PayableAlphabetLoc)
                    StrToRect(StScr(57), .DescriptionLblLoc)
                    StrToRect(StScr(58), .DescriptionLoc)
                    StrToRect(StScr(59), .SellerSignLoc)
                    StrToRect(StScr(60), .BuyerSignLoc)
                    ' Unlike the rectangle parts, a bad font part throws. Loading then jumps to
                    ' the Catch, and the remaining fonts, the optional fields and the images are
                    ' not loaded.
                    .TitleFont = StrToFont(StScr(61))
                    .LableFont = StrToFont(StScr(62))
                    .ValueFont = StrToFont(StScr(63))
                    .VerticalTitleFont = StrToFont(StScr(64))
                    .SellerNameFont = StrToFont(StScr(65))
                    .BuyerNameFont = StrToFont(StScr(66))
                    .DetailTitleFont = StrToFont(StScr(67))
                    .DetailTextFont = StrToFont(StScr(68))
                    .DetailDigitFont = StrToFont(StScr(69))
                    .SummaryTextFont = StrToFont(StScr(70))
                    .SummaryDigitFont = StrToFont(StScr(71))
                    .PayableTextFont = StrToFont(StScr(72))
                    .PayableDigitFont = StrToFont(StScr(73))
                    .PayableAlphabetFont = StrToFont(StScr(74))
                    .DescriptionLblFont = StrToFont(StScr(75))
                    .DescriptionFont = StrToFont(StScr(76))

                    ' Each Length > N test means index N exists, so a definition written with
                    ' fewer fields loads only the groups it contains. Parts 77 and 78 are skipped,
                    ' and FactorImage is cleared further down.
                    If StScr.Length > 82 Then
                        StrToRect(StScr(79), .AvarezLblLoc)
                        StrToRect(StScr(80), .AvarezLoc)
                        StrToRect(StScr(81), .HamlLblLoc)
                        StrToRect(StScr(82), .HamlLoc)
                    End If

                    If StScr.Length > 88 Then
                        .GrandTotalWidth = Integer.Parse(StScr(83))
                        .MaliatAvarezWidth = Integer.Parse(StScr(84))
                        .DiscontTotalWidth = Integer.Parse(StScr(85))
                        .DiscontWidth = Integer.Parse(StScr(86))
                        StrToRect(StScr(87), .DiscontTotalLblLoc)
                        StrToRect(StScr(88), .DiscontTotalLoc)
                    End If


                    ' The paper size is stored in the definition too, so loading a definition can
                    ' change Paper as well as ActiveFactor.
                    If StScr.Length > 90 Then
                        Paper.Width = Integer.Parse(StScr(89))
                        Paper.Height = Integer.Parse(StScr(90))
                    End If

                    If StScr.Length > 95 Then
                        .ZowjKolWidth = Integer.Parse(StScr(91))
                        .ZowjInUnitLineWidth = Integer.Parse(StScr(92))
                        .WidthWidth = Integer.Parse(StScr(93))
                        .LenghtWidth = Integer.Parse(StScr(94))
                        .HeighWidth = Integer.Parse(StScr(95))
                    End If

                    If StScr.Length > 103 Then
                        StrToRect(StScr(96), .SellerShenasLblLoc)
                        StrToRect(StScr(97), .SellerShenasLoc)
                        StrToRect(StScr(98), .SellerPostiLblLoc)
                        StrToRect(StScr(99), .SellerPostiLoc)
                        StrToRect(StScr(100), .BuyerShenasLblLoc)
                        StrToRect(StScr(101), .BuyerShenasLoc)
                        StrToRect(StScr(102), .BuyerPostiLblLoc)
                        StrToRect(StScr(103), .BuyerPostiLoc)

                    End If

                    If StScr.Length > 104 Then
                        StrToRect(StScr(104), .SellerTitleLblLoc)
                    End If

                    If StScr.Length > 105 Then
                        StrToRect(StScr(105), .ValueSumLoc)
                    End If

                    ' The brushes are created here if missing, before parts 106 and 111 set their
                    ' colors. Assigning .Color on a missing brush would throw, and a definition
                    ' without those parts still gets AliceBlue and Lavender.
                    If .SellerBackground Is Nothing Then .SellerBackground = New SolidBrush(System.Drawing.Color.AliceBlue)
                    If .EvenBackground Is Nothing Then .EvenBackground = New SolidBrush(System.Drawing.Color.Lavender)

                    If StScr.Length > 106 Then
                        .SellerBackground.Color = Color.FromArgb(Integer.Parse(StScr(106)))
                    End If

                    If StScr.Length > 107 Then
                        .DateSeparator = StScr(107)
                    End If

                    If StScr.Length > 108 Then
                        ' Boolean.Parse accepts the "True" or "False" that the getter writes with
                        ' ToString.
                        .PrintCentury = Boolean.Parse(StScr(108))
                    End If

                    ' This block reads both index 109 and index 110.
                    If StScr.Length > 109 Then
                        StrToRect(StScr(109), .PrePayLblLoc)
                        StrToRect(StScr(110), .PrePayLoc)
                    End If

                    'EvenBackground
                    If StScr.Length > 112 Then
                        .EvenBackground.Color = Color.FromArgb(Integer.Parse(StScr(111)))
                        .PrintFormat = Integer.Parse(StScr(112))
                    End If

                    ' The tax rectangles are read only when parts 113 to 122 are present. The six
                    ' rectangles after them need a further test, because a definition can end
                    ' after TaxRefLoc.
                    If StScr.Length > 122 Then
                        StrToRect(StScr(113), .TaxStatusLblLoc)
                        StrToRect(StScr(114), .TaxStatusLoc)
                        StrToRect(StScr(115), .TaxidLblLoc)
                        StrToRect(StScr(116), .TaxidLoc)
                        StrToRect(StScr(117), .IrTaxidLblLoc)
                        StrToRect(StScr(118), .IrTaxidLoc)
                        StrToRect(StScr(119), .IrTaxNumLblLoc)
                        StrToRect(StScr(120), .IrTaxNumLoc)
                        StrToRect(StScr(121), .TaxRefLblLoc)
                        StrToRect(StScr(122), .TaxRefLoc)

                        If StScr.Length > 128 Then
                            StrToRect(StScr(123), .TaxFormTypeLblLoc)
                            StrToRect(StScr(124), .TaxFormTypeLoc)
                            StrToRect(StScr(125), .TolidAzLblLoc)
                            StrToRect(StScr(126), .TolidAzLoc)
                            StrToRect(StScr(127), .TolidLblLoc)
                            StrToRect(StScr(128), .TolidLoc)
                        End If

                    Else
                        ' A definition without the tax parts places these five pairs at fixed
                        ' positions. Labels are at X 121 with width 20, and values at X 100 with
                        ' width 21, so each value ends where its label starts. Rows step by 5 from
                        ' Y 0 to Y 20. The TaxFormType and Tolid rectangles are not reset here.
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

                    ' The images come from SharedData.AppConfig, not from the definition. They are
                    ' refreshed on every load that reaches this point without an exception.
                    .LogoImg = SharedData.AppConfig.Factor.FactorLogoImg
                    .HeaderImg = SharedData.AppConfig.Factor.HeaderImg
                    .BuyerSignImg = SharedData.AppConfig.Factor.BuyerSignImg
                    .SellerSignImg = SharedData.AppConfig.Factor.SellerSignImg
                    .FactorImage = String.Empty
                    .WatermarkImg = SharedData.AppConfig.Factor.WatermarkImg
                Catch ex As Exception
                    ' Reports the exception instead of passing it on. Because of that, a bad
                    ' definition leaves ActiveFactor partly loaded rather than stopping the
                    ' caller.
                    azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End Set
    End Property

End Class
