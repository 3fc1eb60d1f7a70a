' Draws one page of factors onto a GDI+ surface in millimetres, either for the on-screen preview
' or for printing. For each row in FactorRows it makes sure the factor is in dsMain and skips it
' unless the selected page index falls within its pages. It then derives display text and draws
' images, the date, the seller and buyer blocks, this page's item rows and, on the factor's last
' page, the summary amounts. Outside the Darman format it also draws frames, grid lines, headings
' and labels. Layout comes from ActiveFactor, which this code changes in place. StrFormat is
' shared state that is switched and restored around each group.
Imports AccWin.AccTools

Partial Public Class FactorPrintM
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' IsScreen marks a preview draw. A preview keeps the current ZoomRatio, where a print draw
    ''' forces 1, and paints the background FactorImage. It also lets the item chosen in ActiveItem
    ''' be highlighted, wherever a call passes IsScreen AndAlso ActiveItem as its first argument.
    ''' Most DrawText calls, and the logo's DrawImage, are checked. A False result makes the method
    ''' Exit Sub at once, so the current page and every later factor in FactorRows stay partly
    ''' drawn.
    ''' </summary>
    Private Sub DrawItems(ByVal gr As Graphics, ByVal IsScreen As Boolean)
        Dim RectF As RectangleF
        _IsScreen = IsScreen

        Dim SectionRec As New Rectangle, FstNumOfNumber As Integer, StrNumberFormat As String
        ' nText goes up once per call and down once for each factor drawn outside the Darman
        ' format, so its net change depends on how many factors reach that block.
        nText += 1
        Dim Decimals As Integer

        Dim FormatType As AccTools.AccConfigurationValues.FactorFormatType

        Dim UseNewTax As Boolean
        Dim UseOstanName As Boolean = False

        FstNumOfNumber = 0
        Decimals = 0
        UseOstanName = True

        ' SarlovhaBeHameMaliatat follows the saved configuration. StandardeMotevaseteRiyal and
        ' Standard2 always use the Iranian layout, with the new tax columns only for Standard2.
        ' Every other format is a Darman layout, where the new tax columns and the row numbers
        ' depend on the specific variant.
        If ActiveFactor.PrintFormat = PrintFormatE.SarlovhaBeHameMaliatat Then
            FormatType = SharedData.AppConfig.Factor.FactorFormat
            UseNewTax = SharedData.AppConfig.Factor.UseNewTax
            UseOstanName = True
        Else
            If ActiveFactor.PrintFormat = PrintFormatE.StandardeMotevaseteRiyal OrElse ActiveFactor.PrintFormat = PrintFormatE.Standard2 Then
                FormatType = AccTools.AccConfigurationValues.FactorFormatType.Iranian
                UseOstanName = True
                UseNewTax = ActiveFactor.PrintFormat = PrintFormatE.Standard2
            Else
                FormatType = AccTools.AccConfigurationValues.FactorFormatType.Darman
                ' Among the Darman variants, Standard3 and Standard4 get the four extra tax
                ' columns, and StandardA4 and Standard4 print row numbers. Standard4 is the one
                ' variant with both, and the remaining variants get neither.
                UseNewTax = (ActiveFactor.PrintFormat = PrintFormatE.Standard3) Or (ActiveFactor.PrintFormat = PrintFormatE.Standard4)
                UseOstanName = (ActiveFactor.PrintFormat = PrintFormatE.StandardA4) Or (ActiveFactor.PrintFormat = PrintFormatE.Standard4)
            End If
        End If

        ' Each layout gets its own pen, and the old pen is disposed first so its GDI+ handle is
        ' released. The widths are world units, read in millimetres once PageUnit is set below and
        ' scaled by PageScale. A FormatType matching neither branch keeps whatever pen MyPen
        ' already holds.
        If FormatType = AccTools.AccConfigurationValues.FactorFormatType.Iranian Then
            If MyPen IsNot Nothing Then MyPen.Dispose()
            MyPen = New Pen(Color.Black, 0.2)
        ElseIf FormatType = AccTools.AccConfigurationValues.FactorFormatType.Darman Then
            If MyPen IsNot Nothing Then MyPen.Dispose()
            MyPen = New Pen(Color.Gray, 0.1)
        End If

        ' A print draw always uses scale 1. A preview keeps the zoom chosen on screen, which later
        ' reaches gr.PageScale and also scales the fixed 35-unit Darman strip and the measured
        ' code-column width.
        If IsScreen = False Then
            ZoomRatio = 1.0F
        End If
        CalculateDetailRec(FactorRow)

        ' From here on, every location, width and height read from ActiveFactor is taken as
        ' millimetres on the surface.
        gr.PageUnit = GraphicsUnit.Millimeter
        ' One Factor helper serves the whole loop. It loads rows missing from dsMain and answers
        ' the tax-status and reference-number queries for each factor, and Using disposes it both
        ' when the loop ends and when an Exit Sub leaves early.
        Using Fac As New Factor
            With ActiveFactor
                ' Every factor in FactorRows is visited on each draw, and the page-range test
                ' below decides which of them belong to the selected page index.
                For Each facrow In FactorRows
                    ' FactorRow is a class field, so after the loop it still refers to the last
                    ' factor examined, even one skipped for being off this page.
                    FactorRow = dsMain.AccFactor.FindByID(facrow.ID)

                    If FactorRow Is Nothing = True Then
                        Fac.FindByID(facrow.ID, dsMain)
                        FactorRow = dsMain.AccFactor.FindByID(facrow.ID)
                    End If
                    ' A factor's page layout is read from two of its columns: BackColor holds its
                    ' number of pages and ForeColor the index of its first page in cbPageNumber.
                    Dim PageCount = FactorRow.BackColor
                    Dim FirstPage = FactorRow.ForeColor
                    ' A factor row is drawn only when the selected page index lies in
                    ' [FirstPage, FirstPage + PageCount). With FirstPage 2 and PageCount 3 it
                    ' appears on indexes 2, 3 and 4. Index 4 is its last page, which the later
                    ' checks "PageCount = SelectedIndex - FirstPage + 1" and EndPage detect.
                    If (PageCount + FirstPage) <= cbPageNumber.SelectedIndex OrElse
                        cbPageNumber.SelectedIndex < FirstPage Then
                        Continue For
                    End If

                    ' The counterpart's title comes from the account list through its four account
                    ' IDs. A lookup that throws, including a Nothing result whose Title is then
                    ' read, leaves the name as an empty string.
                    Try
                        FactorRow.PersonName = SharedData.FindAccListRow(FactorRow.PersonTotalID, FactorRow.PersonControlID, FactorRow.PersonDetailID1, FactorRow.PersonDetailID2, False, False).Title
                    Catch ex As Exception
                        FactorRow.PersonName = ""
                    End Try

                    ' The caption uses DefineType as it stands here, before this factor's own Type
                    ' is applied a few lines below.
                    Me.Text = "چاپ " & AccTools.Common.FactorFormName(DefineType, 1)
                    ' Both patterns are greedy, and "." does not cross line breaks, so on each
                    ' line everything from the first opening marker to the last closing marker is
                    ' removed: "Paid <<<a>>> now <<<b>>>" becomes "Paid ". The triple form goes
                    ' first, then any remaining double form.
                    If FactorRow.Description.Contains("<<<") Then FactorRow.Description = System.Text.RegularExpressions.Regex.Replace(FactorRow.Description, "<<<.*>>>", "")
                    If FactorRow.Description.Contains("<<") Then FactorRow.Description = System.Text.RegularExpressions.Regex.Replace(FactorRow.Description, "<<.*>>", "")

                    ' A null Type leaves DefineType from the previous factor or call. DefineType
                    ' then drives the form name, the seller and buyer swap below, and the
                    ' watermark choice.
                    If FactorRow.IsTypeNull = False Then DefineType = FactorRow.Type

                    ' With PrintAccCode on, each detail row's OrderCode is overwritten in memory
                    ' by the source chosen in PrintCodeType. A row with no account entry or no
                    ' warehouse info keeps its stored code, and a null source field also leaves it
                    ' unchanged. The code-width measurement and the code cells further down read
                    ' this OrderCode.
                    If SharedData.AppConfig.Factor.PrintAccCode Then
                        For Each Row In FactorRow.GetViwAccFactorDetailRows()
                            Dim TempAccList = SharedData.FindAccListRow(Row.OrderTotalID, Row.OrderControlID, Row.OrderDetailID1, Row.OrderDetailID2, True, False)
                            If TempAccList Is Nothing Then Continue For

                            Dim WarehouseInfoRow As AccWinData.dsAccounts.AccWarehouseInfoRow
                            WarehouseInfoRow = AccTools.Common.GetWarehouseInfo(TempAccList)

                            If WarehouseInfoRow Is Nothing Then Continue For

                            Select Case SharedData.AppConfig.Factor.PrintCodeType
                                Case AccTools.AccConfigurationValues.PrintCodeTypeStruct.Acc_Code
                                    If TempAccList Is Nothing = False Then Row.OrderCode = TempAccList.Code
                                Case AccTools.AccConfigurationValues.PrintCodeTypeStruct.Iran_Code
                                    If WarehouseInfoRow.IsIranCodeNull = False Then Row.OrderCode = WarehouseInfoRow.IranCode
                                Case AccTools.AccConfigurationValues.PrintCodeTypeStruct.Standard_Code
                                    If WarehouseInfoRow.IsStandardCodeNull = False Then Row.OrderCode = WarehouseInfoRow.StandardCode
                                Case AccTools.AccConfigurationValues.PrintCodeTypeStruct.Bar_Code
                                    If WarehouseInfoRow.IsBarCodeNull = False Then Row.OrderCode = WarehouseInfoRow.BarCode
                            End Select
                        Next
                    End If

                    ' CreatedFrom, CreatedTo and TaxIns are cleared per factor, so a value
                    ' set for an earlier factor is not printed on this one. A positive OrderID
                    ' replaces the warehouse number in CreatedFrom.
                    CreatedFrom = String.Empty : CreatedTo = String.Empty : TaxIns = String.Empty
                    ' When FromWarehouse is set, CreatedFrom gets what GetNumberWarehouseByID
                    ' returns for WarehouseID. Otherwise CreatedTo gets what
                    ' GetNumberWarehouseByFactorID returns for this factor. Both strings print in
                    ' the TolidAz and Tolid value fields, and only under PrintFormNums.
                    If SharedData.AppConfig.Factor.PrintFormNums = True Then
                        Using w As New Warehouse
                            If FactorRow.IsFromWarehouseNull = False AndAlso FactorRow.FromWarehouse Then
                                CreatedFrom = If(FactorRow.IsFromWarehouseNull = False AndAlso FactorRow.FromWarehouse, w.GetNumberWarehouseByID(FactorRow.WarehouseID), "ندارد")
                            Else
                                CreatedTo = w.GetNumberWarehouseByFactorID(FactorRow.ID)
                            End If
                        End Using

                        If FactorRow.OrderID > 0 Then
                            Using SellF As New SellFactor
                                CreatedFrom = SellF.GetNumberByID(FactorRow.OrderID)
                            End Using
                        End If
                    End If

                    ' TaxIns becomes the display word for the row's InsStatus. A status outside
                    ' the four cases leaves the empty text set just above.
                    If SharedData.AppConfig.Factor.PrintTaxs Then
                        Select Case FactorRow.TaxIns
                            Case Tools.Tax.InsStatus.اصلی : TaxIns = "اصلی"
                            Case Tools.Tax.InsStatus.اصلاحی : TaxIns = "اصلاحی"
                            Case Tools.Tax.InsStatus.ابطالی : TaxIns = "ابطالی"
                            Case Tools.Tax.InsStatus.برگشتی : TaxIns = "برگشتی"
                        End Select

                        ' TaxStatus is rebuilt for each factor, with the checks taken in order. A
                        ' successful send wins. Failing that, a TaxUID that is present and differs
                        ' from both String.Empty and the text of Guid.Empty counts as sent without
                        ' a successful result. Anything else counts as not sent.
                        If Fac.TaxSendSuccess(FactorRow.ID) Then
                            TaxStatus = "ثبت موفق در مودیان"
                        Else
                            If FactorRow.IsTaxUIDNull = False AndAlso FactorRow.TaxUID <> String.Empty AndAlso FactorRow.TaxUID <> Guid.Empty.ToString Then
                                TaxStatus = "ثبت در مودیان بدون نتیجه موفق"
                            Else
                                TaxStatus = "به مودیان ارسال نشده"
                            End If
                        End If
                        ' The GetStatus text is appended in parentheses. When it returns an empty
                        ' string the trailing "()" is cut, so "X()" prints as "X" while "X(Y)"
                        ' stays as it is.
                        TaxStatus &= "(" & Fac.GetStatus(FactorRow.ID) & ")"

                        If TaxStatus.EndsWith("()") Then
                            TaxStatus = TaxStatus.Substring(0, TaxStatus.Length - 2)
                        End If

                        ' IrNumber is the number of the factor referenced by IrID, or 0 when IrID
                        ' is null or not positive. It prints in the IrTaxNum value field.
                        If FactorRow.IsIrIDNull = False AndAlso FactorRow.IrID > 0 Then
                            IrNumber = Fac.GetNumberByID(FactorRow.IrID)
                        Else
                            IrNumber = 0
                        End If
                    End If

                    ' The print job name joins the form name and the factor number with no
                    ' separator between them.
                    PrintDocument1.DocumentName = AccTools.Common.FactorFormName(DefineType, 1) & FactorRow.Number

                    ' StrFormat is shared by every draw below and is reset for each factor to
                    ' character trimming, near line alignment and right-to-left direction. The
                    ' assignment of FormatFlags also clears any DirectionVertical left over. Later
                    ' groups flip DirectionRightToLeft with Xor for numbers and restore it with
                    ' Or. Because Xor toggles, each flip assumes the flag is set at that moment,
                    ' so an unpaired toggle would invert every text after it.
                    StrFormat.Trimming = StringTrimming.Character
                    StrFormat.LineAlignment = StringAlignment.Near
                    StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft + StringFormatFlags.FitBlackBox

                    ' These assignments write into ActiveFactor, so a hidden column stays at width
                    ' 0 for the rest of this draw and after it, and every later width sum treats
                    ' it as absent. The dimension columns survive only for ABCD selling, the Zowj
                    ' columns only for Unit selling, and the four tax columns only under
                    ' UseNewTax.
                    If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.ABCD Then
                        .WidthWidth = 0
                        .LenghtWidth = 0
                        .HeighWidth = 0
                    End If

                    If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Unit Then
                        .ZowjKolWidth = 0
                        .ZowjInUnitLineWidth = 0
                    End If

                    If UseNewTax = False Then
                        .GrandTotalWidth = 0
                        .MaliatAvarezWidth = 0
                        .DiscontTotalWidth = 0
                        .DiscontWidth = 0
                    End If

                    ' The rows are sorted by RowComparer before any page slicing, so the row
                    ' order, the row numbers and the split across pages all follow that comparer.
                    Dim DetailRows = FactorRow.GetViwAccFactorDetailRows()
                    Dim Comparer As New RowComparer
                    Array.Sort(DetailRows, Comparer)

                    ' PageScale multiplies every later coordinate: at ZoomRatio 1.5, a 10 mm box
                    ' draws 15 mm tall on the surface.
                    gr.PageScale = ZoomRatio
                    If IsScreen Then
                        Try
                            RectF.X = 0
                            RectF.Y = 0

                            ' In preview, the FactorImage file is drawn as a backdrop over the
                            ' paper size and disposed after drawing. A blank path draws nothing,
                            ' and a path that fails to load is passed over by the empty Catch.
                            RectF.Width = Paper.Width * DPM * ZoomRatio
                            RectF.Height = Paper.Height * DPM * ZoomRatio

                            If .FactorImage.Trim.Length > 0 Then
                                Using BackImage = Image.FromFile(.FactorImage.Trim)
                                    gr.DrawImage(BackImage, RectF)
                                End Using
                            End If
                        Catch ex As Exception

                        End Try
                    End If

                    ' SectionRec is a scratch rectangle reused by every block, and each block
                    ' reloads it from an ActiveFactor location before changing it.
                    SectionRec = .Margin
                    Dim RemainderStr = ""

                    'رسم سرصفحه
                    If .HeaderImg Is Nothing = False Then
                        ' The header image reaches past the margin on the top, left and right, and
                        ' down to the top of the seller box. X and Y move back by the margin, the
                        ' width gains both side margins, and the height is SellerLoc.Y plus the
                        ' top margin. With Margin at 10,10, width 190 and SellerLoc.Y 40, the
                        ' image fills -10,-10 at 210 by 50.
                        SectionRec = .Margin

                        SectionRec.X = -.Margin.X
                        SectionRec.Y = -.Margin.Y
                        SectionRec.Width += .Margin.X + .Margin.X
                        SectionRec.Height = .SellerLoc.Y + .Margin.Y
                        ' The decoded image is cached in HeaderImage for later draws. Its
                        ' MemoryStream stays in HeaderPictureBytes because Image.FromStream needs
                        ' its stream kept open for the lifetime of the image.
                        If HeaderPictureBytes Is Nothing Then
                            HeaderPictureBytes = New IO.MemoryStream(.HeaderImg)
                            HeaderImage = Image.FromStream(HeaderPictureBytes)
                        End If
                        DrawImage(gr, False, SectionRec, HeaderImage)
                    End If

                    'نمايش تصوير امضاي فروشنده
                    If .SellerSignImg Is Nothing = False Then
                        If SharedData.AppConfig.Factor.SellerInRight Then
                            SectionRec = .BuyerSignLoc
                        Else
                            SectionRec = .SellerSignLoc
                        End If

                        ' The signature image is cached the same way as the header, with its
                        ' stream kept alive alongside it.
                        If SignPictureBytes Is Nothing Then
                            SignPictureBytes = New IO.MemoryStream(.SellerSignImg)
                            SignImage = Image.FromStream(SignPictureBytes)
                        End If

                        ' The image is fitted without stretching. The box's longer side is shrunk
                        ' to match the image's aspect ratio, and the image is centred along that
                        ' side. A 40 by 20 box holding a 100 by 200 image gets width 20 * 0.5 =
                        ' 10, and X moves by (40 - 10) / 2 = 15.
                        If SectionRec.Width > SectionRec.Height Then
                            Dim newwidth = CInt(SectionRec.Height * (SignImage.Width / SignImage.Height))
                            SectionRec.X += (SectionRec.Width - newwidth) / 2
                            SectionRec.Width = newwidth
                        Else
                            Dim newheight = CInt(SectionRec.Width * (SignImage.Height / SignImage.Width))
                            SectionRec.Y += (SectionRec.Height - newheight) / 2
                            SectionRec.Height = newheight
                        End If

                        DrawImage(gr, False, SectionRec, SignImage)
                    End If

                    Dim PDate As New DorraTia.PersianDate(FactorRow._Date)
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .DateLoc)
                    If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOf, .ValueFont, .DateLoc, PDate.Value(SharedData.AppConfig.Company.TarikhShamsi, ActiveFactor.DateSeparator <> "/", Not ActiveFactor.PrintCentury, ActiveFactor.DateSeparator)) = False Then Exit Sub
                    ' Under PrintForDarman, the company ShomShenas prints below the date, lowered
                    ' by 1.1 times the date label height. Rectangle holds integers, so a 5 mm
                    ' label gives a shift of 5.5 that is rounded to a whole unit.
                    If SharedData.AppConfig.Factor.PrintForDarman Then
                        SectionRec = .DateLoc
                        SectionRec.Y += .DateLblLoc.Height * 1.1
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOf, .ValueFont, SectionRec, SharedData.AppConfig.Company.ShomShenas) = False Then Exit Sub
                    End If

                    ' Only a null name gets the placeholder. The empty string left by a failed
                    ' lookup above is not null, so it stays empty.
                    If FactorRow.IsPersonNameNull Then FactorRow.PersonName = "«نامشخص»"
                    ' Despite its name, SellerName holds the factor's person. It prints as the
                    ' buyer title when DefineType is below Order_Bank, in the seller title for
                    ' other types, and in the QR text's buyer placeholder.
                    Dim SellerName = FactorRow.PersonName.Trim

                    ' TrimLastDash keeps the text before the last dash, so "Acme-Tehran" becomes
                    ' "Acme". A name whose only dash is its first character becomes empty.
                    If SharedData.AppConfig.Factor.TrimLastDash Then
                        If SellerName.Contains("-") Then
                            Dim seperator = SellerName.LastIndexOf("-")
                            SellerName = SellerName.Substring(0, seperator)
                        End If
                    End If

                    ' TrimLastBraces cuts a trailing parenthesised part, so "Acme (Tehran)"
                    ' becomes "Acme " with its space. A name whose opening parenthesis is at index
                    ' 0, or that has none, is left unchanged.
                    If SharedData.AppConfig.Factor.TrimLastBraces Then
                        If SellerName.EndsWith(")") Then
                            Dim seperator = SellerName.LastIndexOf("(")
                            If seperator > 0 Then
                                SellerName = SellerName.Substring(0, seperator)
                            End If
                        End If
                    End If

                    SellerName = AccTools.Common.GetShortAccountName(SellerName)
                    ' With DefineFactor set, every optional seller field is drawn whatever its
                    ' Print flag says. For DefineType below Order_Bank the company is the seller
                    ' and the factor's person is the buyer. For the other types the two swap: the
                    ' seller box shows the person and the buyer box shows the company.
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                        If DefineType < AccTools.AccTypes.FactorType.Order_Bank Then
                            ' The seller title is centred when its label box is taller than 2 and
                            ' lies outside SellerLoc. It is near-aligned when the label overlaps
                            ' the box or is almost flat.
                            If .SellerTitleLblLoc.Height > 2 AndAlso .SellerTitleLblLoc.IntersectsWith(.SellerLoc) = False Then
                                StrFormat.Alignment = StringAlignment.Center
                            Else
                                StrFormat.Alignment = StringAlignment.Near
                            End If

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerName Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTitle, .SellerNameFont, .SellerTitleLoc, SharedData.AppConfig.Factor.SellerName, .SellerLoc) = False Then Exit Sub
                            End If
                            StrFormat.Alignment = StringAlignment.Near

                            ' A plain frame goes around a number field only when
                            ' PrintRecForNumbers is on and the DrawTextWithRec variant is off for
                            ' that field, or when the field is the selected item. The same rule
                            ' repeats for every financial code, ID and postal code field on both
                            ' sides.
                            If (SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse ActiveItem = ActiveItems.SellerFinancialCode) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerFinancialCodeLoc)
                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAddress Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerAddress, .ValueFont, .SellerAddressLoc, SharedData.AppConfig.Company.Address, .SellerLoc) = False Then Exit Sub
                            End If

                            ' Codes, telephone numbers and web data print left-to-right and
                            ' far-aligned. This Xor is paired with the Or after the postal code,
                            ' which also brings the alignment back to near.
                            StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
                            StrFormat.Alignment = StringAlignment.Far

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAccNo Then
                                If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                                    If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .SellerLoc, 14) = False Then Exit Sub
                                Else
                                    If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .SellerLoc) = False Then Exit Sub
                                End If
                            End If

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerTel Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTel, .ValueFont, .SellerTelLoc, SharedData.AppConfig.Company.Tel, .SellerLoc) = False Then Exit Sub
                            End If
                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerFax Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFax, .ValueFont, .SellerFaxLoc, SharedData.AppConfig.Company.Fax, .SellerLoc) = False Then Exit Sub
                            End If

                            ' The web address is drawn under the email flag, since no separate web
                            ' flag exists here.
                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerEmail Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerEmail, .ValueFont, .SellerEmailLoc, SharedData.AppConfig.Company.Email, .SellerLoc) = False Then Exit Sub
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerWeb, .ValueFont, .SellerWebLoc, SharedData.AppConfig.Company.Web, .SellerLoc) = False Then Exit Sub
                            End If

                            ' In this block the company ID and postal code have no Print flag of
                            ' their own. They print whenever the seller block itself is enabled.
                            If (SharedData.AppConfig.Factor.PrintRecForID = False OrElse ActiveItem = ActiveItems.SellerShenas) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerShenasLoc)
                            If SharedData.AppConfig.Factor.PrintRecForID Then
                                If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .SellerLoc, 11) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .SellerLoc) = False Then Exit Sub
                            End If

                            If (SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse ActiveItem = ActiveItems.SellerPosti) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerPostiLoc)
                            If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                                If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, SharedData.AppConfig.Company.PostalCode, .SellerLoc, 10) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, SharedData.AppConfig.Company.PostalCode, .SellerLoc) = False Then Exit Sub
                            End If

                            StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                            StrFormat.Alignment = StringAlignment.Near
                        Else
                            ' In the swapped case, the person's name is centred in the seller
                            ' title. The person's other fields print with no per-field Print flag.
                            StrFormat.Alignment = StringAlignment.Center

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTitle, .SellerNameFont, .SellerTitleLoc, SellerName, .SellerLoc) = False Then Exit Sub

                            StrFormat.Alignment = StringAlignment.Near

                            If (SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse ActiveItem = ActiveItems.SellerFinancialCode) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerFinancialCodeLoc)

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerAddress, .ValueFont, .SellerAddressLoc, FactorRow.PersonAddress, .SellerLoc) = False Then Exit Sub

                            StrFormat.Alignment = StringAlignment.Far

                            StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
                            If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                                If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, FactorRow.PersonFinancialCode, .SellerLoc, 14) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, FactorRow.PersonFinancialCode, .SellerLoc) = False Then Exit Sub
                            End If

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTel, .ValueFont, .SellerTelLoc, FactorRow.PersonTel, .SellerLoc) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFax, .ValueFont, .SellerFaxLoc, FactorRow.PersonFax, .SellerLoc) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerEmail, .ValueFont, .SellerEmailLoc, FactorRow.PersonEmail, .SellerLoc) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerWeb, .ValueFont, .SellerWebLoc, FactorRow.PersonWeb, .SellerLoc) = False Then Exit Sub

                            If (SharedData.AppConfig.Factor.PrintRecForID = False OrElse ActiveItem = ActiveItems.SellerShenas) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerShenasLoc)
                            If SharedData.AppConfig.Factor.PrintRecForID Then
                                If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, FactorRow.PersonShenase, .SellerLoc, 11) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, FactorRow.PersonShenase, .SellerLoc) = False Then Exit Sub
                            End If
                            If (SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse ActiveItem = ActiveItems.SellerPosti) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerPostiLoc)
                            If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                                If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, FactorRow.PersonCodePosti, .SellerLoc, 10) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, FactorRow.PersonCodePosti, .SellerLoc) = False Then Exit Sub
                            End If

                            StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                            StrFormat.Alignment = StringAlignment.Near

                        End If
                    End If

                    ' The buyer block is drawn for every factor, with no switch like PrintSeller.
                    ' Both branches use near alignment for the name and address, and the
                    ' left-to-right, far-aligned form for numbers, then restore direction and
                    ' alignment at the end.
                    If DefineType < AccTools.AccTypes.FactorType.Order_Bank Then
                        StrFormat.Alignment = StringAlignment.Near

                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTitle, .BuyerNameFont, .BuyerTitleLoc, SellerName, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerAddress, .ValueFont, .BuyerAddressLoc, FactorRow.PersonAddress, .BuyerLoc) = False Then Exit Sub
                        StrFormat.Alignment = StringAlignment.Far
                        StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft

                        If (SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse ActiveItem = ActiveItems.BuyerFinancialCode) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerFinancialCodeLoc)

                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                            If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, FactorRow.PersonFinancialCode, .BuyerLoc, 14) = False Then Exit Sub
                        Else
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, FactorRow.PersonFinancialCode, .BuyerLoc) = False Then Exit Sub
                        End If
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTel, .ValueFont, .BuyerTelLoc, FactorRow.PersonTel, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFax, .ValueFont, .BuyerFaxLoc, FactorRow.PersonFax, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerEmail, .ValueFont, .BuyerEmailLoc, FactorRow.PersonEmail, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerWeb, .ValueFont, .BuyerWebLoc, FactorRow.PersonWeb, .BuyerLoc) = False Then Exit Sub

                        If (SharedData.AppConfig.Factor.PrintRecForID = False OrElse ActiveItem = ActiveItems.BuyerShenas) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerShenasLoc)

                        If SharedData.AppConfig.Factor.PrintRecForID Then
                            If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, FactorRow.PersonShenase, .BuyerLoc, 11) = False Then Exit Sub
                        Else
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, FactorRow.PersonShenase, .BuyerLoc) = False Then Exit Sub
                        End If
                        If (SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse ActiveItem = ActiveItems.BuyerPosti) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerPostiLoc)
                        If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                            If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, FactorRow.PersonCodePosti, .BuyerLoc, 10) = False Then Exit Sub
                        Else
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, FactorRow.PersonCodePosti, .BuyerLoc) = False Then Exit Sub
                        End If
                        StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                        StrFormat.Alignment = StringAlignment.Near
                    Else
                        StrFormat.Alignment = StringAlignment.Near
                        ' For the swapped types, the buyer title takes the configured SellerName
                        ' text, and the buyer fields take the company's contact data.
                        Dim cn As String = SharedData.AppConfig.Factor.SellerName
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTitle, .BuyerNameFont, .BuyerTitleLoc, cn, .BuyerLoc) = False Then Exit Sub

                        If (SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse ActiveItem = ActiveItems.BuyerFinancialCode) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerFinancialCodeLoc)

                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerAddress, .ValueFont, .BuyerAddressLoc, SharedData.AppConfig.Company.Address, .BuyerLoc) = False Then Exit Sub
                        StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
                        StrFormat.Alignment = StringAlignment.Far

                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                            If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .BuyerLoc, 14) = False Then Exit Sub
                        Else
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .BuyerLoc) = False Then Exit Sub
                        End If

                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTel, .ValueFont, .BuyerTelLoc, SharedData.AppConfig.Company.Tel, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFax, .ValueFont, .BuyerFaxLoc, SharedData.AppConfig.Company.Fax, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerEmail, .ValueFont, .BuyerEmailLoc, SharedData.AppConfig.Company.Email, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerWeb, .ValueFont, .BuyerWebLoc, SharedData.AppConfig.Company.Web, .BuyerLoc) = False Then Exit Sub

                        If (SharedData.AppConfig.Factor.PrintRecForID = False OrElse ActiveItem = ActiveItems.BuyerShenas) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerShenasLoc)

                        If SharedData.AppConfig.Factor.PrintRecForID Then
                            If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .BuyerLoc, 11) = False Then Exit Sub
                        Else
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .BuyerLoc) = False Then Exit Sub
                        End If
                        If (SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse ActiveItem = ActiveItems.BuyerPosti) AndAlso SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerPostiLoc)

                        If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                            If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, SharedData.AppConfig.Company.PostalCode, .BuyerLoc, 10) = False Then Exit Sub
                        Else
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, SharedData.AppConfig.Company.PostalCode, .BuyerLoc) = False Then Exit Sub
                        End If
                        StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                        StrFormat.Alignment = StringAlignment.Near
                    End If

                    ' SectionRec becomes the first row slot, directly under the column headings.
                    SectionRec = .DetailLoc
                    SectionRec.Y += .DetailTitleHeight
                    SectionRec.Height = .ItemHeight
                    ' MaxRowCount counts whole rows under the headings by integer division: height
                    ' 100, headings 10 and rows 7 give 90 \ 7 = 12. A count of zero or less ends
                    ' the whole draw with a status message. ItemHeight must not be 0, because
                    ' integer division by zero throws.
                    Dim MaxRowCount As Integer = (.DetailLoc.Height - .DetailTitleHeight) \ .ItemHeight

                    If MaxRowCount <= 0 Then
                        tspHelp.Text = "وضعیت موجود غیر قابل قبول است. - در این وضعیت، كالاها غیر قابل چاپ هستند."
                        Exit Sub
                    End If
                    ' EndPage is true on this factor's last page. With FirstPage 2 and
                    ' PageCount 3 that is index 4.
                    Dim EndPage As Boolean = cbPageNumber.SelectedIndex = PageCount + FirstPage - 1

                    ' BottomMargin is the tallest the table may grow on a page. It is the margin
                    ' height less the table's top and one unit, and also less the seller signature
                    ' height when signatures repeat on every page. Margin height 270 and table top
                    ' 80 give 189, and a 30 mm signature box brings that to 159.
                    Dim BottomMargin As Integer = .Margin.Height - .DetailLoc.Top - 1
                    If SharedData.AppConfig.Factor.ShowSignAllPage Then BottomMargin -= .SellerSignLoc.Height

                    ' DetailHeight remembers the table height on entry to this factor, because the
                    ' branches below write a new height into ActiveFactor.DetailLoc itself. Only
                    ' the full-page case on the last page puts the old height back.
                    Dim DetailHeight = .DetailLoc.Height
                    ' On any page before this factor's last, the table either fills down to
                    ' BottomMargin or is cut to fit the rows still left. With BottomMargin 159,
                    ' headings 10 and rows 7, a page holds Floor(149 / 7) = 21 rows. On page
                    ' offset 0 with 30 rows, the height is Min(159, 10 + 30 * 7) = 159.
                    If EndPage = False Then
                        If SharedData.AppConfig.Factor.PrintFullPage OrElse DefineFactor Then
                            .DetailLoc.Height = BottomMargin
                        Else
                            Dim pcount As Integer = cbPageNumber.SelectedIndex - FirstPage
                            If pcount < 0 Then pcount = 0
                            ' pcount becomes the number of rows on this factor's earlier pages:
                            ' the page offset times the rows per page.
                            pcount *= Math.Floor((BottomMargin - .DetailTitleHeight) / .ItemHeight)

                            ' pcount is clamped to the row count, so a page past the data gets a
                            ' table only as tall as its headings.
                            If DetailRows.Length - pcount < 0 Then pcount = DetailRows.Length

                            .DetailLoc.Height = Math.Min(BottomMargin, .DetailTitleHeight + ((DetailRows.Length - pcount) * .ItemHeight))
                            ' A negative height shows a message and leaves the factor loop with
                            ' Exit For. No later factor is drawn, but the With and Using blocks
                            ' still close normally.
                            If .DetailLoc.Height < 0 Then
                                DorraTia.DalsaTor.Show(String.Format("Error On DetailLoc:{0:d}", .DetailLoc.Height))
                                Exit For
                            End If
                        End If
                    End If

                    If EndPage Then
                        If SharedData.AppConfig.Factor.PrintFullPage OrElse DefineFactor Then
                            ' In full-page mode, the last page keeps the table height that was
                            ' read on entry to this factor.
                            .DetailLoc.Height = DetailHeight
                        Else
                            ' Here pcount multiplies this factor's page offset, SelectedIndex
                            ' less FirstPage. Under UseNewTax one extra row is added
                            ' for the totals line. A negative result is clamped to 0 so the
                            ' grid code below sees an empty table.
                            Dim pcount As Integer = (cbPageNumber.SelectedIndex - FirstPage) * Math.Floor((BottomMargin - .DetailTitleHeight) / .ItemHeight)
                            .DetailLoc.Height = Math.Min(BottomMargin, .DetailTitleHeight + ((DetailRows.Length - pcount + (If(UseNewTax, 1, 0))) * .ItemHeight))
                            If .DetailLoc.Height < 0 Then .DetailLoc.Height = 0

                            ' MoveUpSummary receives the gap between the summary's top and the
                            ' shortened table's bottom. With the summary top at 200 and the table
                            ' bottom at 150, it gets 50.
                            MoveUpSummary(.SummaryLoc.Top - .DetailLoc.Bottom)
                        End If
                    End If
                    ' First 1-based position in DetailRows for the selected page, counted from this
                    ' factor's own first page. A row slot is kept back for the totals line
                    ' when ShowSumAllPage is set. With BottomMargin 150, DetailTitleHeight 10,
                    ' ItemHeight 7, ShowSumAllPage on and page offset 1, (150 - 10 - 7) \ 7 =
                    ' 19 rows per page, so i = 1 * 19 + 1 = 20.
                    Dim i As Integer = (cbPageNumber.SelectedIndex - FirstPage) * Math.Floor((BottomMargin - .DetailTitleHeight - IIf(SharedData.AppConfig.Factor.ShowSumAllPage, .ItemHeight, 0)) / .ItemHeight) + 1
                    ' Start keeps this page's first position. The measuring loop advances i and
                    ' then resets it, the drawing loop restarts from Start, and the auto-height
                    ' row positions use i - Start.
                    Dim Start As Integer = i

                    ' The local DescriptionWidth holds the measured code-column width. Inside the
                    ' With block, .DescriptionWidth is the layout width of the whole title column,
                    ' and the two are used side by side below.
                    Dim DescriptionWidth As Integer = 0
                    Dim Code As String = ""
                    Dim RecordLastWidth As Integer
                    If SharedData.AppConfig.Factor.PrintAccCode Then
                        ' SectionRec does not move inside this loop, so it only ends when i
                        ' passes DetailRows.Length. It measures the code of every row from Start to
                        ' the end of the factor, not only the rows on this page. i is then set
                        ' back, and the drawing loop restarts from Start.
                        While SectionRec.Bottom <= .DetailLoc.Bottom
                            If i > DetailRows.Length Then Exit While
                            ' With PrintAccCode equal to 1, only the text after the last dash is
                            ' kept, skipping one more character: "12- 345" gives "345". A dash at
                            ' index 0 is ignored. A code ending in a dash becomes empty, because
                            ' Math.Min bounds the start at the length.
                            If DetailRows(i - 1).IsOrderCodeNull = False Then
                                Code = DetailRows(i - 1).OrderCode
                                If SharedData.AppConfig.Factor.PrintAccCode = 1 Then
                                    If Code.LastIndexOf("-") > 0 Then
                                        Code = Code.Substring(Math.Min(Code.LastIndexOf("-") + 2, Code.Length))
                                    End If
                                End If
                                ' Each code is measured in DetailDigitFont with a ".." prefix,
                                ' wrapped to the row width, and the widest result is kept.
                                DescriptionWidth = Math.Max(DescriptionWidth, gr.MeasureString(".." & Code, .DetailDigitFont, SectionRec.Width, StrFormat).Width)
                            End If
                            i += 1
                        End While
                        i = 1
                        ' The code width is held between 10 and half of the title column. A
                        ' measured 6 becomes 10, and a measured 40 against a 60-wide title column
                        ' becomes 30.
                        If DescriptionWidth < 10 Then DescriptionWidth = 10
                        If DescriptionWidth > .DescriptionWidth / 2 Then DescriptionWidth = .DescriptionWidth / 2
                    End If

                    ' These totals cover every row of the factor, not just the rows on this page.
                    ' So the totals line, the summary and the QR values always describe the whole
                    ' factor.
                    Dim totalwred As Decimal = 0
                    Dim Avarez As Decimal = 0, Maliat As Decimal = 0, Discont As Decimal = 0, DiscontTotal As Decimal = 0, GrandTotal As Decimal = 0
                    Dim TotalMaliat As Decimal = 0, TotalAvarez As Decimal = 0, TotalDiscont As Decimal = 0
                    Dim TotalDiscontTotal As Decimal = 0
                    Dim TotalGrandTotal As Decimal = 0
                    Dim SumDiscont As Decimal = 0
                    Dim TotalRequest As Decimal = 0
                    Dim NetPriceTotal As Decimal = 0
                    Dim RequestTotal As Decimal = 0, Value2Sum As Decimal = 0

                    For Each row In DetailRows
                        ' A null Maliat, Avarez or Discont is written back into the dataset row as
                        ' 0, so every later read finds a number.
                        If row.IsMaliatNull Then row.Maliat = 0
                        If row.IsAvarezNull Then row.Avarez = 0
                        If row.IsDiscontNull Then row.Discont = 0

                        totalwred += row.TotalPrice
                        NetPriceTotal += row.NetPrice
                        ' RequestTotal and Value2Sum leave out service items, recognised by a
                        ' warehouse description starting with the «خدمات» marker. Each such row is
                        ' first added and then subtracted again. Rows without an account entry or
                        ' warehouse info always count. With goods of 5 and a service of 3,
                        ' RequestTotal is 5.
                        RequestTotal += row.Request
                        If row.IsValue2Null = False Then Value2Sum += row.Value2
                        Dim wh = SharedData.FindAccListRow(row.OrderTotalID, row.OrderControlID, row.OrderDetailID1, row.OrderDetailID2, False, False)
                        If wh Is Nothing = False Then
                            Dim whinfo = AccTools.Common.GetWarehouseInfo(wh)
                            If whinfo IsNot Nothing AndAlso whinfo.IsDescriptionNull = False Then
                                If whinfo.Description.StartsWith("«خدمات»") Then
                                    RequestTotal -= row.Request
                                    If row.IsValue2Null = False Then Value2Sum -= row.Value2
                                End If
                            End If
                        End If

                        If row.SumInFactor = True Then
                        End If
                        ' Under UseNewTax, some sums pair up on the same column. TotalMaliat and
                        ' TotalAvarez both add MaliatAvarez, SumDiscont and TotalDiscont both add
                        ' Discont, and DiscontTotal and TotalDiscontTotal both add DiscontTotal.
                        ' GrandTotal adds TotalPrice, while TotalGrandTotal adds the GrandTotal
                        ' column. TotalRequest includes service items.
                        If UseNewTax Then
                            TotalAvarez += row.MaliatAvarez
                            TotalDiscont += row.Discont
                            TotalDiscontTotal += row.DiscontTotal
                            TotalGrandTotal += row.GrandTotal
                            TotalMaliat += row.MaliatAvarez
                            DiscontTotal += row.DiscontTotal
                            SumDiscont += row.Discont
                            GrandTotal += row.TotalPrice
                            TotalRequest += row.Request
                        End If
                    Next

                    ' The strip after every other column, where row numbers go, is filled from
                    ' under the headings to the table bottom. Its X is the sum of the preceding
                    ' widths, with UnitWidth counted only outside Unit selling, and its width is
                    ' whatever the table has left.
                    SectionRec = .DetailLoc
                    SectionRec.Y += .DetailTitleHeight
                    SectionRec.X = SectionRec.Left + .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth + .TotalPriceWidth + .NetPriceWidth + If(SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Unit, .UnitWidth, 0) + .WidthWidth + .LenghtWidth + .HeighWidth + .ZowjKolWidth + .ZowjInUnitLineWidth + .ValueWidth + .DescriptionWidth + .CodeWidth
                    SectionRec.Height -= .DetailTitleHeight
                    SectionRec.Width = .DetailLoc.Width - SectionRec.X
                    DrawRectangleFill(gr, SectionRec)

                    SectionRec = .DetailLoc
                    SectionRec.Y += .DetailTitleHeight
                    SectionRec.Height = .ItemHeight
                    ' Rows are drawn from Start while their slot still fits inside the table. Each
                    ' pass either draws the totals line and stops, or draws one detail row and
                    ' moves on.
                    i = Start
                    While SectionRec.Bottom <= .DetailLoc.Bottom
                        ' The totals branch opens once the rows run out or, with ShowSumAllPage,
                        ' once the slot reaches the table's last row. It draws only under
                        ' UseNewTax, and only on the factor's last page unless ShowSumAllPage is
                        ' set. Otherwise the loop continues: either a detail row fills that slot,
                        ' or the row check below ends the loop.
                        If i > DetailRows.Length OrElse (SectionRec.Bottom > (.DetailLoc.Bottom - .ItemHeight) AndAlso SharedData.AppConfig.Factor.ShowSumAllPage) Then
                            If SharedData.AppConfig.Factor.ShowSumAllPage OrElse PageCount = cbPageNumber.SelectedIndex - FirstPage + 1 Then
                                If UseNewTax Then
                                    SectionRec.Y += .ItemHeight
                                    StrFormat.Alignment = StringAlignment.Near

                                    ' The totals always sit in the table's last slot, whichever
                                    ' row the loop had reached. In row order they are
                                    ' TotalGrandTotal, TotalMaliat, DiscontTotal, SumDiscont, and
                                    ' then GrandTotal under TotalPrice. The NetPrice, unit and
                                    ' Zowj slots are stepped over, and TotalRequest goes under
                                    ' Value.
                                    SectionRec.Y = .DetailLoc.Bottom - .ItemHeight
                                    SectionRec.Height = .ItemHeight

                                    SectionRec.X = 0 : SectionRec.Width = .GrandTotalWidth

                                    ' The pattern "#,#0.##;(#,#0.##)" groups thousands, keeps up
                                    ' to two decimals and puts negatives in parentheses, using the
                                    ' current culture's separators. So 1234567.891 prints
                                    ' 1,234,567.89 and -50 prints (50).
                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, TotalGrandTotal.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .MaliatAvarezWidth

                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, TotalMaliat.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontTotalWidth

                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, DiscontTotal.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontWidth

                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, SumDiscont.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .TotalPriceWidth

                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, GrandTotal.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .NetPriceWidth

                                    If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Unit Then
                                        SectionRec.X = SectionRec.Right : SectionRec.Width = .UnitWidth
                                    Else
                                        SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjKolWidth
                                        SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjInUnitLineWidth
                                    End If
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .ValueWidth

                                    StrFormat.Alignment = StringAlignment.Center

                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, TotalRequest.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                    StrFormat.Alignment = StringAlignment.Near

                                    Exit While
                                End If
                            End If
                        End If

                        If i > DetailRows.Length Then Exit While

                        Dim row As AccWinData.dsFactor.ViwAccFactorDetailRow = DetailRows(i - 1)

                        ' Even positions get a background band across the full table width. i
                        ' counts from the factor's first row, so the stripes stay in step from one
                        ' page to the next.
                        If (i Mod 2) = 0 Then
                            SectionRec.X = 0
                            SectionRec.Width = .DetailLoc.Width
                            DrawRectangleFillEven(gr, SectionRec)
                        End If

                        StrFormat.Alignment = StringAlignment.Near
                        StrFormat.LineAlignment = StringAlignment.Center
                        ' Columns run left to right from x 0, each starting at the previous one's
                        ' Right, in this order: the four UseNewTax columns, TotalPrice, NetPrice,
                        ' then Unit with its dimension columns or the two Zowj columns, Value,
                        ' title with code, and row number. RecordLastWidth loses each width in
                        ' turn, so the row number gets what is left. The grid lines and headings
                        ' repeat this order and these widths, so all three must change together.
                        SectionRec.X = 0 : SectionRec.Width = 0
                        RecordLastWidth = .DetailLoc.Width
                        If UseNewTax Then
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .GrandTotalWidth
                            RecordLastWidth -= .GrandTotalWidth
                            If DrawText(gr, False, .DetailDigitFont, SectionRec, row.GrandTotal.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .MaliatAvarezWidth
                            RecordLastWidth -= .MaliatAvarezWidth
                            If DrawText(gr, False, .DetailDigitFont, SectionRec, row.MaliatAvarez.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontTotalWidth
                            RecordLastWidth -= .DiscontTotalWidth
                            If DrawText(gr, False, .DetailDigitFont, SectionRec, row.DiscontTotal.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontWidth
                            RecordLastWidth -= .DiscontWidth
                            If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Discont.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                        End If
                        SectionRec.X = SectionRec.Right : SectionRec.Width = .TotalPriceWidth
                        RecordLastWidth -= .TotalPriceWidth
                        If DrawText(gr, False, .DetailDigitFont, SectionRec, row.TotalPrice.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub

                        SectionRec.X = SectionRec.Right : SectionRec.Width = .NetPriceWidth
                        RecordLastWidth -= .NetPriceWidth
                        If DrawText(gr, False, .DetailDigitFont, SectionRec, row.NetPrice.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                        StrFormat.Alignment = StringAlignment.Center

                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Unit Then
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .UnitWidth
                            RecordLastWidth -= .UnitWidth

                            ' With Use2Unit and UniqueUnit, the unit cell shows the second-unit
                            ' quantity Value2, and the heading names that unit. Otherwise the cell
                            ' shows unit names, split into two half-height lines when Use2Unit is
                            ' on.
                            If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                                If row.IsValue2Null = False Then
                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Value2.ToString("#,#0.###;(#,#0.###);0")) = False Then Exit Sub
                                End If
                            Else
                                ' Halving keeps both names inside one row. With ItemHeight 8 each
                                ' name gets 4, and afterwards the slot moves back up and returns
                                ' to full height.
                                If SharedData.AppConfig.Factor.Use2Unit Then SectionRec.Height /= 2
                                If row.IsUnitNameNull = False Then
                                    If DrawText(gr, False, .DetailTextFont, SectionRec, row.UnitName) = False Then Exit Sub
                                End If
                                If SharedData.AppConfig.Factor.Use2Unit Then
                                    SectionRec.Y += SectionRec.Height
                                    If row.IsUnit2NameNull = False Then
                                        If DrawText(gr, False, .DetailTextFont, SectionRec, row.Unit2Name) = False Then Exit Sub
                                    End If
                                    SectionRec.Y -= SectionRec.Height
                                    SectionRec.Height = .ItemHeight
                                End If
                            End If

                            ' Width, Lenght and Heigh print only for ABCD selling. A null value
                            ' leaves its cell empty, but the column is still stepped over so later
                            ' cells stay aligned.
                            If SharedData.AppConfig.Factor.SellingType = AccTools.AccConfigurationValues.SellingTypes.ABCD Then
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .WidthWidth
                                RecordLastWidth -= .WidthWidth
                                If row.IsWidthNull = False Then
                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Width.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                End If
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .LenghtWidth
                                RecordLastWidth -= .LenghtWidth
                                If row.IsLenghtNull = False Then
                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Lenght.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                End If
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .HeighWidth
                                RecordLastWidth -= .HeighWidth
                                If row.IsHeighNull = False Then
                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Heigh.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                                End If
                            End If
                        Else
                            ' Unit selling replaces the unit and dimension cells with ZowjKol and
                            ' ZowjInUnit, which are stepped over the same way when null.
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjKolWidth
                            RecordLastWidth -= .ZowjKolWidth
                            If row.IsZowjKolNull = False Then
                                If DrawText(gr, False, .DetailDigitFont, SectionRec, row.ZowjKol.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                            End If
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjInUnitLineWidth
                            RecordLastWidth -= .ZowjInUnitLineWidth
                            If row.IsZowjInUnitNull = False Then
                                If DrawText(gr, False, .DetailDigitFont, SectionRec, row.ZowjInUnit.ToString("#,#0.##;(#,#0.##)")) = False Then Exit Sub
                            End If
                        End If
                        StrFormat.Alignment = StringAlignment.Near
                        SectionRec.X = SectionRec.Right : SectionRec.Width = .ValueWidth
                        RecordLastWidth -= .ValueWidth

                        StrFormat.Alignment = StringAlignment.Center
                        ' Quantities use "#,#0.###;(#,#0.###);0", which keeps up to three
                        ' decimals, puts negatives in parentheses and has its own section for
                        ' zero. So 2.5 prints 2.5 and -1.25 prints (1.25). With Use2Unit but no
                        ' UniqueUnit, Value2 goes in the lower half of the slot.
                        If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                            If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Request.ToString("#,#0.###;(#,#0.###);0")) = False Then Exit Sub
                        Else
                            If SharedData.AppConfig.Factor.Use2Unit Then SectionRec.Height /= 2
                            If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Request.ToString("#,#0.###;(#,#0.###);0")) = False Then Exit Sub
                            If SharedData.AppConfig.Factor.Use2Unit Then
                                SectionRec.Y += SectionRec.Height
                                If row.IsValue2Null = False Then
                                    If DrawText(gr, False, .DetailDigitFont, SectionRec, row.Value2.ToString("#,#0.###;(#,#0.###);0")) = False Then Exit Sub
                                End If
                                SectionRec.Y -= SectionRec.Height
                                SectionRec.Height = .ItemHeight
                            End If
                        End If

                        StrFormat.Alignment = StringAlignment.Near
                        SectionRec.X = SectionRec.Right : SectionRec.Width = .DescriptionWidth
                        RecordLastWidth -= .DescriptionWidth

                        Code = String.Empty

                        ' When codes print, the title cell gives up the measured code width,
                        ' scaled by ZoomRatio, on every row, whether or not that row has a code.
                        ' This keeps the title and code columns lined up down the page. The dash
                        ' trimming matches the measuring pass.
                        If SharedData.AppConfig.Factor.PrintAccCode <> 0 AndAlso row.IsOrderCodeNull = False Then
                            Code = row.OrderCode

                            If SharedData.AppConfig.Factor.PrintAccCode = 1 Then
                                If Code.LastIndexOf("-") > 0 Then
                                    Code = Code.Substring(Math.Min(Code.LastIndexOf("-") + 2, Code.Length))
                                End If
                            End If
                            SectionRec.Width -= DescriptionWidth * ZoomRatio
                        Else
                            If SharedData.AppConfig.Factor.PrintAccCode AndAlso DescriptionWidth > 0 Then
                                SectionRec.Width -= DescriptionWidth * ZoomRatio
                            End If
                        End If

                        Dim Description As String = row.OrderTitle.Trim
                        If SharedData.AppConfig.Factor.PrintLastTitle Then Description = AccTools.Common.GetShortAccountName(Description)

                        Dim Width As Integer
                        ' In Darman mode a trailing "(...)" on the item title moves into its
                        ' own 35-wide column: "Aspirin (A12)" becomes "A12" plus "Aspirin ". A
                        ' title without a trailing "(...)" shows the dash placeholder there.
                        If SharedData.AppConfig.Factor.PrintForDarman Then
                            Dim ShName As String
                            If Description.EndsWith(")") AndAlso Description.LastIndexOf("(") >= 0 Then
                                Dim sepator = Description.LastIndexOf("(")
                                ShName = Description.Substring(sepator + 1, Description.Length - sepator - 2)
                                Description = Description.Substring(0, (sepator))
                            Else
                                ShName = "ــــ"
                            End If

                            ' The 35-unit strip scales with ZoomRatio, as the code width does, and
                            ' the title keeps the width that remains after it.
                            Width = SectionRec.Width - 35 * ZoomRatio
                            SectionRec.Width = 35 * ZoomRatio
                            StrFormat.Alignment = StringAlignment.Center
                            If DrawText(gr, False, .DetailTextFont, SectionRec, ShName) = False Then Exit Sub
                            SectionRec.X = SectionRec.Right : SectionRec.Width = Width
                        End If

                        StrFormat.Alignment = StringAlignment.Near

                        ' With PrintAutoRowHeight, the title's measured height replaces the slot
                        ' height, measured at the cell width plus 8. A long title can therefore
                        ' run taller than one row, and the code and row-number cells then take
                        ' that height too.
                        If SharedData.AppConfig.Factor.PrintAutoRowHeight Then
                            Dim temSize = gr.MeasureString(Description, .DetailTextFont, SectionRec.Width + 8, StrFormat)
                            SectionRec.Height = temSize.Height
                        End If
                        If DrawText(gr, False, .DetailTextFont, SectionRec, Description) = False Then Exit Sub

                        ' The code cell starts at the title cell's right edge. It takes what the
                        ' title column has left: .DescriptionWidth less the title cell's width,
                        ' and less the 35-unit strip in Darman mode. For a row without a code the
                        ' cell is only stepped over, which keeps the row-number column in place.
                        If SharedData.AppConfig.Factor.PrintAccCode Then
                            If SharedData.AppConfig.Factor.PrintAccCode <> 0 AndAlso row.IsOrderCodeNull = False Then
                                SectionRec.X = SectionRec.Right
                                SectionRec.Width = .DescriptionWidth - SectionRec.Width
                                If SharedData.AppConfig.Factor.PrintForDarman Then
                                    SectionRec.Width -= 35 * ZoomRatio
                                End If
                                StrFormat.Alignment = StringAlignment.Center
                                If DrawText(gr, False, .DetailDigitFont, SectionRec, Code.Trim) = False Then Exit Sub
                            Else
                                If SharedData.AppConfig.Factor.PrintAccCode Then
                                    SectionRec.X = SectionRec.Right
                                    SectionRec.Width = .DescriptionWidth - SectionRec.Width
                                    If SharedData.AppConfig.Factor.PrintForDarman Then
                                        SectionRec.Width -= 35 * ZoomRatio
                                    End If
                                End If
                            End If
                        End If

                        StrFormat.Alignment = StringAlignment.Center
                        SectionRec.X = SectionRec.Right : SectionRec.Width = RecordLastWidth

                        ' Row numbers print only when UseOstanName is set. They show the
                        ' factor-wide position i, so a second page continues from where the first
                        ' page ended.
                        If UseOstanName Then
                            If DrawText(gr, False, .DetailTextFont, SectionRec, CStr(i)) = False Then Exit Sub
                        End If
                        SectionRec.X = .DetailLoc.X
                        i += 1

                        ' Each next row's top comes from its slot, (i - Start) row heights under
                        ' the headings. With PrintAutoRowHeight, a line is first drawn under the
                        ' row, then the top shifts by the measured height less ItemHeight. With
                        ' ItemHeight 7 and a 14-high title, the next row starts one slot lower.
                        If SharedData.AppConfig.Factor.PrintAutoRowHeight Then
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, SectionRec.X, SectionRec.Bottom, .DetailLoc.Right, SectionRec.Bottom)
                            SectionRec.Y = .DetailLoc.Y + .DetailTitleHeight + ((i - Start) * .ItemHeight)
                            SectionRec.Y = SectionRec.Bottom - .ItemHeight
                        Else
                            SectionRec.Y = .DetailLoc.Y + .DetailTitleHeight + ((i - Start) * .ItemHeight)
                        End If
                    End While

                    ' A percent discount is rounded with Math.Round on Decimal, which rounds
                    ' halves to even: 10% of 12345 is 1234.5, which becomes 1234. A flat discount
                    ' is used as stored.
                    If FactorRow.DiscontIsPercent Then
                        Discont += Math.Round(FactorRow.Discont * totalwred / 100)
                    Else
                        Discont += FactorRow.Discont
                    End If

                    ' A percent Avarez applies to the item total, less the discount when
                    ' AvarezAfterDiscont is set: 9% of (10000 - 1000) gives 810. A null
                    ' AvarezIsPercent leaves Avarez at 0.
                    If FactorRow.IsAvarezIsPercentNull = False Then
                        If FactorRow.AvarezIsPercent Then
                            Avarez += Math.Round((FactorRow.Avarez * (totalwred - IIf(SharedData.AppConfig.Factor.AvarezAfterDiscont, Discont, 0))) / 100)
                        Else
                            Avarez += FactorRow.Avarez
                        End If
                    End If

                    ' Despite its name, Maliat here holds the Haml amount, either a percent of the
                    ' item total or a flat value, and it prints in the HamlLoc field. A null
                    ' HamlIsPercent leaves it at 0.
                    If FactorRow.IsHamlIsPercentNull = False Then
                        If FactorRow.HamlIsPercent Then
                            Maliat = Math.Round(FactorRow.Haml * totalwred / 100)
                        Else
                            Maliat = FactorRow.Haml
                        End If
                    End If

                    Dim PrePayment As Decimal
                    If FactorRow.IsPrePaymentNull Then
                        PrePayment = 0
                    Else
                        PrePayment = FactorRow.PrePayment
                    End If

                    ' DrawLastRow is the payable amount. Under UseNewTax it starts from the summed
                    ' GrandTotal column and adds no Avarez: 10900 - 0 + 200 - 500 = 10600.
                    ' Otherwise it is item total less discount plus Avarez plus Haml less
                    ' prepayment: 10000 - 1000 + 810 + 200 - 500 = 9510.
                    Dim DrawLastRow As Decimal
                    If UseNewTax Then
                        DrawLastRow = TotalGrandTotal - Discont + Maliat - PrePayment
                    Else
                        DrawLastRow = totalwred - Discont + Avarez + Maliat - PrePayment
                    End If
                    StrFormat.Alignment = StringAlignment.Near
                    ' Summary values print only on the factor's last page, which is when the page
                    ' offset plus one equals PageCount.
                    If PageCount = cbPageNumber.SelectedIndex - FirstPage + 1 Then

                        SectionRec = .SellTypeLoc
                        ' The pay-type boxes appear when SellTypeLoc overlaps the summary, or when
                        ' it is the selected item in preview. A 5 by 5 box sits at the right end,
                        ' vertically centred, and is crossed when PayType is True. The cash word
                        ' goes in a 15-wide strip starting 20 in from the right.
                        If SectionRec.IntersectsWith(.SummaryLoc) OrElse (IsScreen AndAlso ActiveItem = ActiveItems.SellType) Then
                            SectionRec.X = SectionRec.Right - 5 : SectionRec.Width = 5
                            SectionRec.Y = SectionRec.Y + (SectionRec.Height - 5) / 2 : SectionRec.Height = 5
                            DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, SectionRec)
                            If FactorRow.PayType Then
                                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, SectionRec.Left, SectionRec.Top, SectionRec.Right, SectionRec.Bottom)
                                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, SectionRec.Left, SectionRec.Bottom, SectionRec.Right, SectionRec.Top)
                            End If
                            SectionRec = .SellTypeLoc
                            SectionRec.X += SectionRec.Width - 20 : SectionRec.Width = 15

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, .ValueFont, SectionRec, "نقدی") = False Then Exit Sub
                            SectionRec = .SellTypeLoc

                            ' A second, non-cash box is drawn only when the field is wider than
                            ' 25. It is crossed when PayType is False and PayTime is present and
                            ' below 9999. A PayTime above 0 and below 9999 also appends the day
                            ' count, so 30 prints the non-cash word followed by 30 and the days
                            ' word.
                            If SectionRec.Width > 25 Then
                                SectionRec.X = SectionRec.Right - 25 : SectionRec.Y = SectionRec.Y + (SectionRec.Height - 5) / 2 : SectionRec.Width = 5 : SectionRec.Height = 5
                                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, SectionRec)
                                If FactorRow.PayType = False AndAlso FactorRow.IsPayTimeNull = False AndAlso FactorRow.PayTime < 9999 Then
                                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, SectionRec.Left, SectionRec.Top, SectionRec.Right, SectionRec.Bottom)
                                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, SectionRec.Left, SectionRec.Bottom, SectionRec.Right, SectionRec.Top)
                                End If
                                SectionRec = .SellTypeLoc
                                SectionRec.Width -= 25
                                Code = "غیر نقدی"
                                If FactorRow.IsPayTimeNull = False AndAlso (FactorRow.PayTime > 0) AndAlso (FactorRow.PayTime < 9999) Then Code &= " " & FactorRow.PayTime.ToString & " روزه"

                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellType, .ValueFont, SectionRec, Code, .SummaryLoc) = False Then Exit Sub
                            End If
                        End If

                        ' DiscontTotalLoc shows TotalDiscontTotal, which is summed only under
                        ' UseNewTax and stays 0 otherwise. The prepayment is shown only with
                        ' ShowPrePayment, but it is subtracted from the payable amount either way.
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Sum, .SummaryDigitFont, .SumLoc, totalwred.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Avarez, .SummaryDigitFont, .AvarezLoc, Avarez.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Haml, .SummaryDigitFont, .HamlLoc, Maliat.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Discont, .SummaryDigitFont, .DiscontLoc, Discont.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DiscontTotal, .SummaryDigitFont, .DiscontTotalLoc, TotalDiscontTotal.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub
                        If SharedData.AppConfig.Factor.ShowPrePayment Then
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PrePay, .SummaryDigitFont, .PrePayLoc, PrePayment.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub
                        End If
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Payable, .PayableDigitFont, .PayableLoc, DrawLastRow.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then Exit Sub

                        ' Num2Alphabet also spells out the payable amount, followed by the company
                        ' price unit. The leading caption is left out in the Darman format.
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayableAlphabet, .PayableAlphabetFont, .PayableAlphabetLoc, IIf(FormatType <> AccTools.AccConfigurationValues.FactorFormatType.Darman, "مبلغ به حروف: ", "") & DorraTia.Tools.Num2Alphabet(DrawLastRow) & " " & SharedData.AppConfig.Company.PriceUnit) = False Then Exit Sub

                        StrFormat.LineAlignment = StringAlignment.Near

                        Dim Description As String = FactorRow.Description.Trim
                        ' PrintBuyerRemainder is a set of bits. &H1 turns the balance note on,
                        ' &H10 first subtracts this factor's payable amount, &H2 puts the note
                        ' before the description instead of after it, and &H8 adds a line break
                        ' between the two when the description is not empty. With &H19, a credit
                        ' of 50000 and a payable amount of 20000, the credit text carrying 30000
                        ' in N0 form follows the description on a new line.
                        If (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H1) = &H1 Then
                            Dim buyerCredit = FactorRow.BuyerCredit
                            If (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H10) = &H10 Then
                                buyerCredit -= DrawLastRow
                            End If
                            Dim RemainderCreditText As String
                            ' A positive balance fills the credit template, and a negative one
                            ' fills the debit template with its absolute value, each replacing the
                            ' «مبلغ» placeholder. A zero balance adds no text, although &H8 can
                            ' still add a line break.
                            If buyerCredit > 0 Then
                                RemainderCreditText = SharedData.AppConfig.Factor.PrintBuyerRemCreditText.Replace(DorraTia.Language.StandardText("«مبلغ»"), buyerCredit.ToString("N0"))
                            ElseIf buyerCredit < 0 Then
                                RemainderCreditText = SharedData.AppConfig.Factor.PrintBuyerRemDebitText.Replace(DorraTia.Language.StandardText("«مبلغ»"), (-buyerCredit).ToString("N0"))
                            Else
                                RemainderCreditText = String.Empty
                            End If
                            If (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H2) = &H2 Then
                                If Description.Length > 0 AndAlso (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H8) = &H8 Then
                                    RemainderCreditText &= vbNewLine
                                End If
                                Description = RemainderCreditText & Description
                            Else
                                If Description.Length > 0 AndAlso (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H8) = &H8 Then
                                    RemainderCreditText = vbNewLine & RemainderCreditText
                                End If
                                Description &= RemainderCreditText
                            End If
                        End If

                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Description, .DescriptionFont, .DescriptionLoc, Description) = False Then Exit Sub
                    End If

                    ' The page number text appears only for factors spanning more than one page.
                    ' It is placed at the bottom of the margin box, in a rectangle one measured
                    ' text line high.
                    If PageCount > 1 Then
                        StrFormat.Alignment = StringAlignment.Far
                        SectionRec.X = 0
                        Dim PageNumberSize As SizeF = gr.MeasureString(String.Format("{0} {1}", cbPageNumber.SelectedItem, lblPageCount.Text), .DetailTextFont)
                        SectionRec.Height = CInt(PageNumberSize.Height)
                        SectionRec.Width = .Margin.Width
                        SectionRec.Y = (.Margin.Bottom) - SectionRec.Height
                        If DrawText(gr, False, .DetailTextFont, SectionRec, cbPageNumber.SelectedItem & " " & lblPageCount.Text) = False Then Exit Sub
                    End If

                    StrFormat.LineAlignment = StringAlignment.Near
                    ' This block draws the frames, title strips, grid lines, headings, labels, the
                    ' factor number, the tax values and the right-edge text. All of it is skipped
                    ' in the Darman format, which keeps only the values drawn above plus the
                    ' footer and watermark below.
                    If FormatType <> AccTools.AccConfigurationValues.FactorFormatType.Darman Then
                        nText -= 1
                        ' The measured height of the seller heading in VerticalTitleFont sets the
                        ' thickness of the title strip for both the seller and buyer boxes.
                        Dim TitleSize As SizeF = gr.MeasureString("مشخصات فروشنده", .VerticalTitleFont, 1000, StrFormat)
                        If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                            If SharedData.AppConfig.Factor.PrintForDarman = False Then
                                ' PrintSellerBuyerAlone puts the strip across the top of the box
                                ' and frames the rest separately. Otherwise the strip runs down
                                ' the box's right edge, the whole box is framed, and a line marks
                                ' the strip's left side. Neither layout is drawn under
                                ' PrintForDarman.
                                If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                                    SectionRec = .SellerLoc
                                    SectionRec.Height = TitleSize.Height
                                    DrawRectangleFill(gr, SectionRec)
                                    DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Seller, SectionRec)
                                    SectionRec = .SellerLoc
                                    SectionRec.Y += TitleSize.Height
                                    SectionRec.Height -= TitleSize.Height
                                    DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Seller, SectionRec)
                                Else
                                    SectionRec = .SellerLoc
                                    SectionRec.X += SectionRec.Width - TitleSize.Height
                                    SectionRec.Width = TitleSize.Height
                                    DrawRectangleFill(gr, SectionRec)
                                    DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Seller, .SellerLoc)
                                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.Seller, SectionRec.Left, SectionRec.Top, SectionRec.Left, SectionRec.Bottom)
                                End If
                            End If
                        End If
                        If SharedData.AppConfig.Factor.PrintForDarman = False Then
                            If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                                SectionRec = .BuyerLoc
                                SectionRec.Height = TitleSize.Height
                                DrawRectangleFill(gr, SectionRec)
                                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Buyer, SectionRec)
                                SectionRec = .BuyerLoc
                                SectionRec.Y += TitleSize.Height
                                SectionRec.Height -= TitleSize.Height
                                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Buyer, SectionRec)
                            Else
                                SectionRec = .BuyerLoc
                                SectionRec.X += SectionRec.Width - TitleSize.Height
                                SectionRec.Width = TitleSize.Height
                                DrawRectangleFill(gr, SectionRec)
                                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Buyer, .BuyerLoc)
                                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.Buyer, SectionRec.Left, SectionRec.Top, SectionRec.Left, SectionRec.Bottom)
                            End If
                        End If

                        ' Line follows the last horizontal grid line drawn, and the dimension and
                        ' title-column lines stop there instead of at the table bottom.
                        Dim Line As Integer = .DetailLoc.Bottom
                        SectionRec = .DetailLoc
                        ' The header fill, frame and grid are drawn only when the table is taller
                        ' than its headings. On a last page with no rows left, the resizing above
                        ' can bring the height down to the headings or less.
                        If .DetailLoc.Height > .DetailTitleHeight Then
                            SectionRec.Height = .DetailTitleHeight
                            DrawRectangleFill(gr, SectionRec)
                            DrawRectangle(gr, False, .DetailLoc)
                            SectionRec = .DetailLoc
                            SectionRec.Y += .DetailTitleHeight
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DetailTitleHeight, SectionRec.Left, SectionRec.Y, SectionRec.Right, SectionRec.Y)
                            SectionRec.Y += .ItemHeight
                            SectionRec.Height = .ItemHeight

                            ' Horizontal lines start one row below the headings and repeat every
                            ' ItemHeight down to the bottom. With PrintAutoRowHeight, each row
                            ' draws its own line, so this loop only adds lines within the last row
                            ' height.
                            While SectionRec.Y <= .DetailLoc.Bottom
                                If SharedData.AppConfig.Factor.PrintAutoRowHeight = False OrElse (SectionRec.Y + .ItemHeight > .DetailLoc.Bottom) Then
                                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, SectionRec.Left, SectionRec.Y, SectionRec.Right, SectionRec.Y)
                                End If
                                Line = SectionRec.Y
                                SectionRec.Y += .ItemHeight
                                ' The totals caption is added only under UseNewTax, and only on
                                ' the factor's last page unless ShowSumAllPage is set. Once the
                                ' line position enters the last slot, a separator may be drawn
                                ' above that slot. The grand-total caption is then written
                                ' far-aligned from the end of the Value column, and the loop
                                ' stops.
                                If ((SharedData.AppConfig.Factor.ShowSumAllPage = False AndAlso PageCount <> cbPageNumber.SelectedIndex - FirstPage + 1)) OrElse UseNewTax = False Then
                                    Continue While
                                End If
                                If UseNewTax Then
                                    If SectionRec.Y > .DetailLoc.Bottom - .ItemHeight + 1 Then
                                        SectionRec.X = 0 : SectionRec.Width = .DetailLoc.Width
                                        If SectionRec.Y - .ItemHeight + 1 < .DetailLoc.Bottom - .ItemHeight Then
                                            SectionRec.Y = .DetailLoc.Bottom - .ItemHeight
                                            DrawLine(gr, False, SectionRec.Left, SectionRec.Y, SectionRec.Right, SectionRec.Y)
                                        End If

                                        SectionRec.Y = .DetailLoc.Bottom - .ItemHeight
                                        SectionRec.Height = .ItemHeight

                                        SectionRec.Width = IIf(UseNewTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0)

                                        SectionRec.Width = .DetailLoc.Width - IIf(UseNewTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0)
                                        StrFormat.LineAlignment = StringAlignment.Center

                                        SectionRec.X = .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth +
                                            .TotalPriceWidth + .NetPriceWidth + .UnitWidth +
                                            .WidthWidth + .LenghtWidth + .HeighWidth +
                                            .ZowjKolWidth + .ZowjInUnitLineWidth + .ValueWidth

                                        StrFormat.Alignment = StringAlignment.Far

                                        DrawText(gr, True, .SummaryTextFont, SectionRec, "   جمــع كــــل:   " & ChrW(&H200C))

                                        Exit While
                                    End If
                                End If
                            End While
                        End If

                        ' Vertical lines go at each column's right edge, stepping through the same
                        ' order as the rows from x 0. They run the full table height unless ending
                        ' at Line instead.
                        SectionRec.X = 0 : SectionRec.Width = 0

                        If UseNewTax Then
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .GrandTotalWidth

                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.GrandTotalLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .MaliatAvarezWidth
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.MaliatAvarezLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontTotalWidth
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DiscontTotalLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontWidth
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DiscontLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                        End If
                        SectionRec.X = SectionRec.Right : SectionRec.Width = .TotalPriceWidth
                        DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TotalPriceLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                        SectionRec.X = SectionRec.Right : SectionRec.Width = .NetPriceWidth
                        DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NetPriceLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)

                        If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Unit Then
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .UnitWidth
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.UnitLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                            ' For ABCD selling, the three dimension columns share one heading. A
                            ' line crosses them at half the heading height. Lines for Width and
                            ' Lenght run down from that half line, the Heigh line runs from the
                            ' table top, and all three end at Line.
                            If SharedData.AppConfig.Factor.SellingType = AccTools.AccConfigurationValues.SellingTypes.ABCD Then
                                SectionRec.Height = .DetailTitleHeight / 2
                                SectionRec.Y += SectionRec.Height

                                SectionRec.X = SectionRec.Right : SectionRec.Width = .WidthWidth + .LenghtWidth + .HeighWidth
                                DrawLine(gr, False, SectionRec.Left, .DetailLoc.Top + SectionRec.Height, SectionRec.Right, .DetailLoc.Top + SectionRec.Height)

                                SectionRec.Width = .WidthWidth
                                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.WidthLine, SectionRec.Right, .DetailLoc.Top + SectionRec.Height, SectionRec.Right, Line)

                                SectionRec.X = SectionRec.Right : SectionRec.Width = .LenghtWidth
                                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.LenghtLine, SectionRec.Right, .DetailLoc.Top + SectionRec.Height, SectionRec.Right, Line)

                                SectionRec.X = SectionRec.Right : SectionRec.Width = .HeighWidth
                                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.HeighLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, Line)
                            End If
                        Else
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjKolWidth
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ZowjKolLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjInUnitLineWidth
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ZowjInUnitLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                        End If

                        SectionRec.X = SectionRec.Right : SectionRec.Width = .ValueWidth
                        DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, .DetailLoc.Bottom)
                        ' The title-column lines mirror the row cells. In Darman mode the 35-unit
                        ' strip gets its own line, the title cell ends short of the measured code
                        ' width, and a last line closes the code cell when a code width exists.
                        If SharedData.AppConfig.Factor.PrintForDarman Then
                            SectionRec.X = SectionRec.Right : SectionRec.Width = 35 * ZoomRatio
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DescriptionLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, Line)
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .DescriptionWidth - 35 * ZoomRatio - DescriptionWidth * ZoomRatio
                        Else
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .DescriptionWidth - DescriptionWidth * ZoomRatio
                        End If

                        DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DescriptionLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, Line)
                        If DescriptionWidth > 0 Then
                            SectionRec.X = SectionRec.Right : SectionRec.Width = DescriptionWidth * ZoomRatio
                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DescriptionLine, SectionRec.Right, .DetailLoc.Top, SectionRec.Right, Line)
                        End If
                        ' On the last page, the summary gets its frame and a vertical line at the
                        ' SumWidth x position. The payable box is framed when it lies inside the
                        ' summary or is selected in preview.
                        If PageCount = cbPageNumber.SelectedIndex - FirstPage + 1 Then

                            DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Summary, .SummaryLoc)

                            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.SumLine, .SumWidth, .SummaryLoc.Top, .SumWidth, .SummaryLoc.Bottom)
                            If (IsScreen AndAlso ActiveItem = ActiveItems.Payable) OrElse .PayableLoc.IntersectsWith(.SummaryLoc) Then DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Payable, .PayableLoc)

                        End If
                        ' The signature frames follow ShowSignAllPage, the same flag that reserved
                        ' their height in BottomMargin. They also need PrintSignBox, unless the
                        ' box is the item selected in preview.
                        If SharedData.AppConfig.Factor.ShowSignAllPage OrElse PageCount = cbPageNumber.SelectedIndex - FirstPage + 1 Then
                            If SharedData.AppConfig.Factor.PrintSignBox OrElse (IsScreen AndAlso ActiveItem = ActiveItems.SellerSign) Then
                                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerSign, .SellerSignLoc)
                            End If
                            If SharedData.AppConfig.Factor.PrintSignBox OrElse (IsScreen AndAlso ActiveItem = ActiveItems.BuyerSign) Then
                                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerSign, .BuyerSignLoc)
                            End If
                        End If

                        ' Headings in side strips print vertically. The flag is set here with Or
                        ' and removed with the Xor after the buyer heading, so both lines must
                        ' stay paired under the same PrintSellerBuyerAlone test.
                        If SharedData.AppConfig.Factor.PrintSellerBuyerAlone = False Then StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionVertical
                        StrFormat.Alignment = StringAlignment.Center
                        StrFormat.LineAlignment = StringAlignment.Center

                        If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                            If SharedData.AppConfig.Factor.PrintForDarman = False Then
                                SectionRec = .SellerLoc
                                If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                                    SectionRec.Height = TitleSize.Height
                                Else
                                    SectionRec.X += SectionRec.Width - TitleSize.Height
                                    SectionRec.Width = TitleSize.Height
                                End If
                                ' A side strip's heading is written only when the strip is taller
                                ' than 15, so a short box gets a filled strip with no text. The
                                ' top-strip layout gets its heading at any height.
                                If SharedData.AppConfig.Factor.PrintSellerBuyerAlone OrElse SectionRec.Height > 15 Then
                                    If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerName, .VerticalTitleFont, SectionRec, "مشخصات فروشنده") = False Then
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                        If SharedData.AppConfig.Factor.PrintForDarman = False Then
                            SectionRec = .BuyerLoc
                            If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                                SectionRec.Height = TitleSize.Height
                            Else
                                SectionRec.X += SectionRec.Width - TitleSize.Height
                                SectionRec.Width = TitleSize.Height
                            End If
                            If SharedData.AppConfig.Factor.PrintSellerBuyerAlone OrElse SectionRec.Height > 15 Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerName, .VerticalTitleFont, SectionRec, "مشخصات خریدار") = False Then
                                    Exit Sub
                                End If
                            End If
                        End If

                        If SharedData.AppConfig.Factor.PrintSellerBuyerAlone = False Then StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionVertical

                        If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerLogo Then
                            If .LogoImg Is Nothing = False Then
                                ' Like the header, the logo is decoded once and cached with its
                                ' stream kept alive.
                                If LogoPictureBytes Is Nothing Then
                                    LogoPictureBytes = New IO.MemoryStream(.LogoImg)
                                    LogoImage = Image.FromStream(LogoPictureBytes)
                                End If
                                If DrawImage(gr, IsScreen AndAlso ActiveItem = ActiveItems.Logo, .LogoLoc, LogoImage) = False Then Exit Sub
                            End If
                        End If
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Title, .TitleFont, .TitleLoc, AccTools.Common.FactorFormName(DefineType, 1)) = False Then Exit Sub
                        StrFormat.Alignment = StringAlignment.Far
                        ' The number caption is read from the application settings value
                        ' FactorSerial rather than from a fixed string.
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLbl, .LableFont, .NumberLblLoc, My.MySettings.Default.FactorSerial) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOfLbl, .LableFont, .DateLblLoc, "تاریخ: ") = False Then Exit Sub
                        ' Darman mode adds the company ID caption under the date caption, three
                        ' times as wide, matching the value drawn under the date earlier.
                        If SharedData.AppConfig.Factor.PrintForDarman Then
                            SectionRec = .DateLblLoc
                            SectionRec.Y += .DateLblLoc.Height * 1.1
                            SectionRec.Width *= 3
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOfLbl, .LableFont, SectionRec, "شماره شناسنامه شركت:") = False Then Exit Sub
                        End If
                        If SharedData.AppConfig.Factor.PrintTaxs Then
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxStatusLbl, .LableFont, .TaxStatusLblLoc, "وضعیت ارسال به مودیان: ") = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxidLbl, .LableFont, .TaxidLblLoc, "شماره مالیاتی: ") = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.IrTaxidLbl, .LableFont, .IrTaxidLblLoc, "شماره مرجع مالیاتی: ") = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.IrTaxNumLbl, .LableFont, .IrTaxNumLblLoc, "شماره مرجع: ") = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxRefLbl, .LableFont, .TaxRefLblLoc, "شماره ارجاء دریافتی: ") = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxFormTypeLbl, .LableFont, .TaxFormTypeLblLoc, "موضوع صورتحساب: ") = False Then Exit Sub
                        End If

                        If SharedData.AppConfig.Factor.PrintFormNums Then
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TolidAzLbl, .LableFont, .TolidAzLblLoc, "تولید شده از: ") = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TolidLbl, .LableFont, .TolidLblLoc, "فرم تولید شده: ") = False Then Exit Sub
                        End If

                        ' Seller captions follow the same DefineFactor and Print flags as the
                        ' seller values. The web caption reuses the email flag, and the ID and
                        ' postal captions need only the seller block. Buyer captions have no flags
                        ' at all.
                        If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTitlelbl, .LableFont, .SellerTitleLblLoc, "نام شخص حقیقی/حقوقی:", .SellerLoc) = False Then Exit Sub
                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAccNo Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCodeLbl, .LableFont, .SellerFinancialCodeLblLoc, "شماره اقتصادی:", .SellerLoc) = False Then Exit Sub
                            End If

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerTel Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTelLbl, .LableFont, .SellerTelLblLoc, "تلفن:", .SellerLoc) = False Then Exit Sub
                            End If
                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerFax Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFaxLbl, .LableFont, .SellerFaxLblLoc, "نمابر:", .SellerLoc) = False Then Exit Sub
                            End If

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAddress Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerAddressLbl, .LableFont, .SellerAddressLblLoc, "نشانی:", .SellerLoc) = False Then Exit Sub
                            End If

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerEmail Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerEmailLbl, .LableFont, .SellerEmailLblLoc, SharedData.AppConfig.Factor.SellerEmailName, .SellerLoc) = False Then Exit Sub
                            End If

                            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerEmail Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerWebLbl, .LableFont, .SellerWebLblLoc, SharedData.AppConfig.Factor.SellerSiteName, .SellerLoc) = False Then Exit Sub
                            End If

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenasLbl, .LableFont, .SellerShenasLblLoc, "شناسه/شماره ملی:", .SellerLoc) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPostiLbl, .LableFont, .SellerPostiLblLoc, "کد پستی:", .SellerLoc) = False Then Exit Sub
                        End If
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTitleLbl, .LableFont, .BuyerTitleLblLoc, "نام شخص حقیقی/حقوقی:", .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCodeLbl, .LableFont, .BuyerFinancialCodeLblLoc, "شماره اقتصادی:", .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTelLbl, .LableFont, .BuyerTelLblLoc, "تلفن:", .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFaxLbl, .LableFont, .BuyerFaxLblLoc, "نمابر:", .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerAddressLbl, .LableFont, .BuyerAddressLblLoc, "نشانی:", .BuyerLoc) = False Then Exit Sub

                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerEmailLbl, .LableFont, .BuyerEmailLblLoc, SharedData.AppConfig.Factor.BuyerEmailName, .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerWebLbl, .LableFont, .BuyerWebLblLoc, SharedData.AppConfig.Factor.BuyerSiteName, .BuyerLoc) = False Then Exit Sub

                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenasLbl, .LableFont, .BuyerShenasLblLoc, "شناسه/شماره ملی:", .BuyerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPostiLbl, .LableFont, .BuyerPostiLblLoc, "کد پستی:", .BuyerLoc) = False Then Exit Sub

                        Dim str = ""
                        ' When PrintRial is set, str adds the price unit in parentheses to most
                        ' money headings and to the payable caption.
                        If SharedData.AppConfig.Factor.PrintRial Then str = " (" & SharedData.AppConfig.Company.PriceUnit & ")"
                        StrFormat.LineAlignment = StringAlignment.Center
                        StrFormat.Alignment = StringAlignment.Center
                        If .DetailLoc.Height > .DetailTitleHeight Then
                            StrFormat.Alignment = StringAlignment.Center
                            ' Headings follow the row order from x 0 and take each width from
                            ' RecordLastWidth the same way, so the row-number heading gets the
                            ' remaining width. The widths here must match the row and grid code,
                            ' including the ZoomRatio-scaled code width and the Darman strip.
                            RecordLastWidth = .DetailLoc.Width
                            SectionRec = .DetailLoc
                            SectionRec.Height = .DetailTitleHeight
                            SectionRec.Width = 0
                            If UseNewTax Then
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .GrandTotalWidth
                                RecordLastWidth -= .GrandTotalWidth
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "جمع مبلغ کل بعلاوه جمع مالیات و عوارض" & str) = False Then Exit Sub
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .MaliatAvarezWidth
                                RecordLastWidth -= .MaliatAvarezWidth
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "جمع مالیات و عوارض" & str) = False Then Exit Sub
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontTotalWidth
                                RecordLastWidth -= .DiscontTotalWidth
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "مبلغ کل پس از تخفیف" & str) = False Then Exit Sub
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .DiscontWidth
                                RecordLastWidth -= .DiscontWidth
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "مبلغ تخفیف") = False Then Exit Sub
                            End If
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .TotalPriceWidth
                            RecordLastWidth -= .TotalPriceWidth
                            If DrawText(gr, False, .DetailTitleFont, SectionRec, "مبلغ كل" & str) = False Then Exit Sub
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .NetPriceWidth
                            RecordLastWidth -= .NetPriceWidth
                            If DrawText(gr, False, .DetailTitleFont, SectionRec, "مبلغ واحد" & str) = False Then Exit Sub
                            If SharedData.AppConfig.Factor.SellingType <> AccTools.AccConfigurationValues.SellingTypes.Unit Then
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .UnitWidth
                                RecordLastWidth -= .UnitWidth

                                ' With UniqueUnit, the unit heading shows the first row's
                                ' Unit2Name, because the cells below hold Value2 quantities. It
                                ' falls back to a fixed second-unit text when there are no rows or
                                ' the name is null.
                                If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                                    If DetailRows.Length > 0 AndAlso DetailRows(0).IsUnit2NameNull = False Then
                                        If DrawText(gr, False, .DetailTitleFont, SectionRec, DetailRows(0).Unit2Name) = False Then Exit Sub
                                    Else
                                        If DrawText(gr, False, .DetailTitleFont, SectionRec, "واحد ۲") = False Then Exit Sub
                                    End If
                                Else
                                    If DrawText(gr, False, .DetailTitleFont, SectionRec, "واحد" & IIf(SharedData.AppConfig.Factor.Use2Unit, vbNewLine & "واحد 2", "")) = False Then Exit Sub
                                End If
                                ' The heading height is halved for every selling type other than
                                ' Unit, but only ABCD uses the halves, placing the group caption
                                ' above the three dimension captions. Height, and for ABCD also Y,
                                ' are set back before the Value heading.
                                SectionRec.Height /= 2
                                If SharedData.AppConfig.Factor.SellingType = AccTools.AccConfigurationValues.SellingTypes.ABCD Then

                                    SectionRec.X = SectionRec.Right
                                    SectionRec.Width = .WidthWidth + .LenghtWidth + .HeighWidth
                                    RecordLastWidth -= .WidthWidth + .LenghtWidth + .HeighWidth
                                    If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.DimentionText) = False Then Exit Sub
                                    SectionRec.Y += SectionRec.Height
                                    SectionRec.X = SectionRec.Left
                                    SectionRec.Width = .WidthWidth
                                    RecordLastWidth -= .WidthWidth
                                    If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.WidthText) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .LenghtWidth
                                    RecordLastWidth -= .LenghtWidth
                                    If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.LenghtText) = False Then Exit Sub
                                    SectionRec.X = SectionRec.Right : SectionRec.Width = .HeighWidth
                                    RecordLastWidth -= .HeighWidth
                                    If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.HeightText) = False Then Exit Sub
                                    SectionRec.Height = .DetailTitleHeight
                                    SectionRec.Y = .DetailLoc.Top
                                End If
                            Else
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjKolWidth
                                RecordLastWidth -= .ZowjKolWidth
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.ZowjText & " كل") = False Then Exit Sub
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .ZowjInUnitLineWidth
                                RecordLastWidth -= .ZowjInUnitLineWidth
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.ZowjText & " در " & SharedData.AppConfig.Factor.MainUnitText) = False Then Exit Sub
                            End If

                            SectionRec.Height = .DetailTitleHeight
                            SectionRec.X = SectionRec.Right : SectionRec.Width = .ValueWidth
                            RecordLastWidth -= .ValueWidth
                            ' With UniqueUnit, the Value heading names the unit taken from the
                            ' first row only. With no rows, the parentheses stay empty.
                            If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.ValueText & vbNewLine & "(" & If(DetailRows.Length > 0, DetailRows(0).UnitName, "") & ")") = False Then Exit Sub
                            Else
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.ValueText & IIf(SharedData.AppConfig.Factor.Use2Unit, vbNewLine & SharedData.AppConfig.Factor.ValueText & " 2", "")) = False Then Exit Sub

                            End If
                            If SharedData.AppConfig.Factor.PrintForDarman Then
                                SectionRec.X = SectionRec.Right : SectionRec.Width = 35 * ZoomRatio
                                RecordLastWidth -= 35 * ZoomRatio
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "كد ثبت") = False Then Exit Sub
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .DescriptionWidth - DescriptionWidth * ZoomRatio - 35 * ZoomRatio
                                RecordLastWidth -= .DescriptionWidth - DescriptionWidth * ZoomRatio - 35 * ZoomRatio
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.TitleText) = False Then Exit Sub
                            Else
                                SectionRec.X = SectionRec.Right : SectionRec.Width = .DescriptionWidth - DescriptionWidth * ZoomRatio
                                RecordLastWidth -= .DescriptionWidth - DescriptionWidth * ZoomRatio
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, SharedData.AppConfig.Factor.TitleText) = False Then Exit Sub
                            End If

                            If SharedData.AppConfig.Factor.PrintAccCode Then
                                SectionRec.X = SectionRec.Right : SectionRec.Width = DescriptionWidth * ZoomRatio
                                RecordLastWidth -= DescriptionWidth * ZoomRatio
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "كد كالا") = False Then Exit Sub
                            End If

                            SectionRec.X = SectionRec.Right : SectionRec.Width = RecordLastWidth
                            ' A row-number column narrower than 10 gets its caption vertically,
                            ' and the Xor right after removes the vertical flag again.
                            If RecordLastWidth < 10 Then
                                StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionVertical
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "ردیف") = False Then
                                    Exit Sub
                                End If
                                StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionVertical
                            Else
                                If DrawText(gr, False, .DetailTitleFont, SectionRec, "ردیف") = False Then Exit Sub
                            End If
                        End If

                        StrFormat.Alignment = StringAlignment.Far
                        ' The quantity total uses RequestTotal, which leaves out service items.
                        ' With UniqueUnit the unit names come from the first row, and with
                        ' Use2Unit the equivalent Value2 total is added.
                        If PageCount = cbPageNumber.SelectedIndex - FirstPage + 1 Then

                            If SharedData.AppConfig.Factor.PrintSum Then
                                If SharedData.AppConfig.Factor.Use2Unit Then
                                    If SharedData.AppConfig.Factor.UniqueUnit Then
                                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & RequestTotal.ToString("#,#0.###;(#,#0.###);0") & " " & If(DetailRows.Length > 0, DetailRows(0).UnitName, "") & " معادل " & Value2Sum.ToString("#,#0.###;(#,#0.###);0") & " " & If(DetailRows.Length > 0 AndAlso DetailRows(0).IsUnit2NameNull = False, DetailRows(0).Unit2Name, ""), .SummaryLoc) = False Then Exit Sub
                                    Else
                                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & RequestTotal.ToString("#,#0.###;(#,#0.###);0") & " معادل " & Value2Sum.ToString("#,#0.###;(#,#0.###);0"), .SummaryLoc) = False Then Exit Sub
                                    End If
                                Else
                                    If SharedData.AppConfig.Factor.UniqueUnit Then
                                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & RequestTotal.ToString("#,#0.###;(#,#0.###);0") & " " & If(DetailRows.Length > 0, DetailRows(0).UnitName, ""), .SummaryLoc) = False Then Exit Sub
                                    Else
                                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & RequestTotal.ToString("#,#0.###;(#,#0.###);0"), .SummaryLoc) = False Then Exit Sub
                                    End If
                                End If
                            End If

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellTypeLbl, .LableFont, .SellTypeLblLoc, "شرایط فروش:", .SummaryLoc) = False Then Exit Sub

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SumLbl, .SummaryTextFont, .SumLblLoc, "جمـع:", .SummaryLoc) = False Then Exit Sub
                            RemainderStr = "جمع با تخفیف:"
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DiscontTotalLbl, .SummaryTextFont, .DiscontTotalLblLoc, RemainderStr, .SummaryLoc) = False Then Exit Sub
                            ' The rate format "#.#####" keeps up to five decimals and drops a
                            ' leading zero, so 9 prints 9 and 0.5 prints .5. Each caption gains
                            ' its rate only when that amount is a percent, and the discount
                            ' caption changes wording under UseNewTax.
                            If UseNewTax Then
                                RemainderStr = "مالیات و عوارض:"
                                If FactorRow.IsAvarezIsPercentNull = False AndAlso FactorRow.AvarezIsPercent Then
                                    RemainderStr = "مالیات و عوارض (" & FactorRow.Avarez.ToString("#.#####") & "%):"
                                End If
                            Else
                                RemainderStr = "مالیات و عوارض:"
                                If FactorRow.IsAvarezIsPercentNull = False AndAlso FactorRow.AvarezIsPercent Then
                                    RemainderStr = "مالیات و عوارض (" & FactorRow.Avarez.ToString("#.#####") & "%):"
                                End If
                            End If
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.AvarezLbl, .SummaryTextFont, .AvarezLblLoc, RemainderStr, .SummaryLoc) = False Then Exit Sub
                            RemainderStr = "اضافات و هزینه حمل:"
                            If FactorRow.IsHamlIsPercentNull = False AndAlso FactorRow.HamlIsPercent Then
                                RemainderStr = "اضافات و هزینه حمل (" & FactorRow.Haml.ToString("#.#####") & "%):"
                            End If
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.HamlLbl, .SummaryTextFont, .HamlLblLoc, RemainderStr, .SummaryLoc) = False Then Exit Sub
                            If SharedData.AppConfig.Factor.ShowPrePayment Then
                                RemainderStr = "بیعانه:"
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PrePayLbl, .SummaryTextFont, .PrePayLblLoc, RemainderStr, .SummaryLoc) = False Then Exit Sub
                            End If

                            If UseNewTax Then
                                RemainderStr = "سایر كسور:"
                                If FactorRow.DiscontIsPercent Then
                                    RemainderStr = "سایر كسور (" & FactorRow.Discont.ToString("#.#####") & "%):"
                                End If
                            Else
                                RemainderStr = "كسورات و تخفیف:"
                                If FactorRow.DiscontIsPercent Then
                                    RemainderStr = "كسورات و تخفیف (" & FactorRow.Discont.ToString("#.#####") & "%):"
                                End If
                            End If
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DiscontLbl, .SummaryTextFont, .DiscontLblLoc, RemainderStr, .SummaryLoc) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayableLbl, .PayableTextFont, .PayableLblLoc, "مبلغ قابل پرداخت" & str & ":", .SummaryLoc) = False Then Exit Sub
                            DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayableAlphabet, .PayableAlphabetLoc)
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DescriptionLbl, .DescriptionLblFont, .DescriptionLblLoc, "توضیحات:") = False Then Exit Sub
                        End If

                        If SharedData.AppConfig.Factor.ShowSignAllPage OrElse PageCount = cbPageNumber.SelectedIndex - FirstPage + 1 Then
                            StrFormat.Alignment = StringAlignment.Center
                            StrFormat.LineAlignment = StringAlignment.Near

                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerSign, .LableFont, .SellerSignLoc, SharedData.AppConfig.Factor.SellerSign) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerSign, .LableFont, .BuyerSignLoc, SharedData.AppConfig.Factor.BuyerSign) = False Then Exit Sub
                            ' A QR code is drawn when the QRCode template has more than one
                            ' character. Its square sits inside BuyerSignLoc at the right: a 50 by
                            ' 30 box gives side 28, moved 50 - 28 - 1 = 21 to the right and 1
                            ' down.
                            If SharedData.AppConfig.Factor.QRCode.Trim.Length > 1 Then
                                SectionRec = .BuyerSignLoc
                                SectionRec.Height -= 2
                                SectionRec.Width = SectionRec.Height
                                SectionRec.X += (.BuyerSignLoc.Width - SectionRec.Width - 1)
                                SectionRec.Y += 1
                                ' Placeholders in the template are replaced with factor values,
                                ' after both the template and each placeholder pass through
                                ' StandardText. Numeric values go in through their default string
                                ' conversion, with no grouping. An empty postal code or national
                                ' ID is replaced by 1.
                                Dim QRText As String = DorraTia.Language.ReversNumFromStandardText(DorraTia.Language.StandardText(SharedData.AppConfig.Factor.QRCode))
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«جمعمبلغ»"), totalwred)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«کدپستی»"), IIf(FactorRow.PersonCodePosti.Trim.Length = 0, "1", FactorRow.PersonCodePosti.Trim))
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«شناسهملی»"), IIf(FactorRow.PersonShenase.Trim.Length = 0, "1", FactorRow.PersonShenase.Trim))
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«جمعمقدار»"), RequestTotal)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«قابلپرداخت»"), DrawLastRow)
                                ' The tax placeholder takes TotalMaliat and the discount
                                ' placeholder takes DiscontTotal, and both are 0 unless UseNewTax
                                ' is set. Both row-count placeholders take DetailRows.Length.
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«جمعمالیات»"), TotalMaliat)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«شماره»"), FactorRow.Number)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«جمعتخفیف»"), DiscontTotal)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«تعداد»"), DetailRows.Length)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«تعدادبند»"), DetailRows.Length)

                                QRText = QRText.Replace(DorraTia.Language.StandardText("«تاريخ»"), PDate.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«خریدار»"), SellerName)
                                ' The item name and fee come from the first detail row only, and
                                ' with no rows they stay empty and 0. The fee is formatted with
                                ' the configured decimals, so Decimals 2 gives "N2".
                                Dim KalaName As String = "", fee As Decimal = 0
                                If DetailRows.Length > 0 Then
                                    Dim row = DetailRows(0)
                                    fee = row.NetPrice
                                    Dim wh = SharedData.FindAccListRow(row.OrderTotalID, row.OrderControlID, row.OrderDetailID1, row.OrderDetailID2, False, False)
                                    If wh Is Nothing = False Then KalaName = wh.Title
                                End If
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«کالا-»"), KalaName)
                                QRText = QRText.Replace(DorraTia.Language.StandardText("«کالا»"), AccTools.Common.GetShortAccountName(KalaName))

                                QRText = QRText.Replace(DorraTia.Language.StandardText("«فی»"), fee.ToString("N" & SharedData.AppConfig.Factor.Decimals))
                                ' Only the first bracket pair is evaluated: the trimmed text
                                ' inside it goes to CalcFloat, and the result replaces the
                                ' brackets and their content.
                                If QRText.Contains("[") AndAlso QRText.Contains("]") Then
                                    Dim p1 = QRText.IndexOf("["), p2 = QRText.IndexOf("]", p1)
                                    QRText = QRText.Substring(0, p1) & DorraTia.Tools.CalcFloat(QRText.Substring(p1 + 1, p2 - p1 - 1).Trim) & QRText.Substring(p2 + 1)
                                End If

                                ' The QR bitmap is disposed as soon as it has been drawn.
                                Using QRImage = Tools.Shared.GenerateQRCode(QRText.ToString, Color.Black, Color.White)
                                    DrawImage(gr, False, SectionRec, QRImage)
                                End Using
                            End If
                        End If

                        StrFormat.Alignment = StringAlignment.Near
                        StrFormat.LineAlignment = StringAlignment.Near

                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .NumberLoc)

                        ' The factor number is UserNumber or Number, as PrintUserNumber selects,
                        ' and it is passed to AddZero together with NumberLen.
                        If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Number, .ValueFont, .NumberLoc,
                                    AddZero(IIf(SharedData.AppConfig.Factor.PrintUserNumber, FactorRow.UserNumber, FactorRow.Number), SharedData.AppConfig.Factor.NumberLen)) = False Then Exit Sub
                        If SharedData.AppConfig.Factor.PrintTaxs Then
                            ' A tax ID prints only when its trimmed length is 22 or 23. Any other
                            ' value draws an empty string in its place.
                            If FactorRow.IsTaxidNull = False AndAlso (FactorRow.Taxid.Trim.Length = 23 Or FactorRow.Taxid.Trim.Length = 22) Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Taxid, .ValueFont, .TaxidLoc, FactorRow.Taxid) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Taxid, .ValueFont, .TaxidLoc, String.Empty) = False Then Exit Sub
                            End If

                            If FactorRow.IsIrtaxidNull = False AndAlso (FactorRow.Irtaxid.Trim.Length = 23 Or FactorRow.Irtaxid.Trim.Length = 22) Then
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.IrTaxid, .ValueFont, .IrTaxidLoc, FactorRow.Irtaxid) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.IrTaxid, .ValueFont, .IrTaxidLoc, String.Empty) = False Then Exit Sub
                            End If
                            ' A null TaxUID is written back to the row as empty text before it is
                            ' drawn.
                            If FactorRow.IsTaxUIDNull Then FactorRow.TaxUID = String.Empty
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxRef, .ValueFont, .TaxRefLoc, FactorRow.TaxUID.ToString) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxStatus, .ValueFont, .TaxStatusLoc, TaxStatus) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.IrTaxNum, .ValueFont, .IrTaxNumLoc, IrNumber) = False Then Exit Sub

                            ' DirectionRightToLeft is set with Or before the form-type word, so
                            ' that word prints right-to-left whatever state the earlier groups
                            ' left.
                            StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TaxFormType, .ValueFont, .TaxFormTypeLoc, TaxIns) = False Then Exit Sub
                        End If
                        If SharedData.AppConfig.Factor.PrintFormNums Then
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TolidAz, .ValueFont, .TolidAzLoc, CreatedFrom) = False Then Exit Sub
                            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Tolid, .ValueFont, .TolidLoc, CreatedTo) = False Then Exit Sub
                        End If

                        ' FactorRightText prints vertically in a 10-wide strip just right of the
                        ' table, over the table's full height. The vertical flag is then removed
                        ' again with Xor.
                        SectionRec.Y = .DetailLoc.Top
                        SectionRec.Height = .DetailLoc.Height
                        SectionRec.X = .DetailLoc.Right
                        SectionRec.Width = 10

                        StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionVertical
                        StrFormat.LineAlignment = StringAlignment.Far : StrFormat.Alignment = StringAlignment.Center
                        If DrawText(gr, False, .LableFont, SectionRec, SharedData.AppConfig.Factor.FactorRightText) = False Then Exit Sub
                        StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionVertical
                    End If

                    ' The Darman footer depends on PrintForDarman in the configuration, not on
                    ' FormatType, so it can print under either layout. It sits under the seller
                    ' signature box, twice that box's width and 10 units tall, with the company
                    ' address, telephone and fax on one line.
                    If SharedData.AppConfig.Factor.PrintForDarman Then
                        SectionRec = .SellerSignLoc
                        SectionRec.Y = SectionRec.Bottom
                        SectionRec.Width += SectionRec.Width
                        SectionRec.Height = 10 * ZoomRatio
                        If DrawText(gr, False, .ValueFont, SectionRec, "آدرس:" & SharedData.AppConfig.Company.Address & "    تلفن:" & SharedData.AppConfig.Company.Tel & "     فكس:" & SharedData.AppConfig.Company.Fax) = False Then Exit Sub
                    End If

                    ' The watermark image and the 45-degree form name are each switched on per
                    ' DefineType by the configuration. They are drawn after everything else on the
                    ' page.
                    If AccTools.SharedData.AppConfig.Factor.ShowWatermakImage(DefineType) Then DrawWaretmarkImage(gr, .Margin, .WatermarkImg)

                    If AccTools.SharedData.AppConfig.Factor.ShowWatermakText(DefineType) Then
                        If DrawText45(gr, False, .TitleFont, .Margin, AccTools.Common.FactorFormName(DefineType, 1)) = False Then Exit Sub
                    End If

                Next
            End With
        End Using
    End Sub

End Class
