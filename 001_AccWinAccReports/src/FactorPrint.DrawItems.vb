' Draws one page of an invoice-style form onto a Graphics object measured in millimetres, both for
' the interactive layout preview (IsScreen True, where the part named by ActiveItem is
' highlighted) and for printing. Layout rectangles, fonts and column widths come from
' ActiveFactor, header values from MainRow and SharedData.AppConfig, and item lines from MainRow's
' detail rows sorted by RowComparer. The pass runs in a fixed order: seller and buyer fields, a
' page-count calculation that may rebuild the page selector and redraw from scratch, item rows
' with a totals row, invoice totals, then frames, grid lines, labels, column titles, signatures,
' QR code and watermark. Whenever a checked DrawText, DrawTextWithRec, DrawImage or DrawText45
' call returns False, the pass ends at once. The shared StrFormat is changed throughout, so each
' alignment or direction change is paired with a later reset.
Imports System.IO
Imports AccWin.AccTools
Imports AccWinData
Imports AccWinData.dsFactor
Imports DorraTia
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls.Data
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports AccWin.AccSystem

Partial Public Class FactorPrint
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' Renders the page currently selected in cbPageNumber, and IsScreen is copied into _IsScreen.
    ''' It can call itself once the page list has been rebuilt. Because it returns early whenever a
    ''' drawing helper reports False, everything after that point (frames, labels, watermark) is
    ''' missing from that pass.
    ''' </summary>
    Private Sub DrawItems(ByVal gr As Graphics, ByVal IsScreen As Boolean)
        _IsScreen = IsScreen
        Dim rec As New Rectangle
        Dim recBody As Rectangle
        Dim ImageRect As New RectangleF
        Dim I, J, X, Y As Integer
        Dim ShowUnit As AccConfigurationValues.FactorFormatType
        Dim ShowZowj As Boolean
        Dim ShowValue As Boolean
        ' nText is incremented on entry and decremented only in the block that draws frames and
        ' labels when ShowUnit is not Dovom. Paths that skip that block or exit early leave it one
        ' higher after the call.
        nText += 1
        X = 0
        Y = 0
        ShowValue = True
        ' PrintFormat sets three switches: ShowUnit (frame style), ShowZowj (the four extra money
        ' columns plus a totals row) and ShowValue (the row-number text). Format 1 gives Yek with
        ' ShowZowj off, and format 3 gives Yek with ShowZowj on. Format 4 gives Dovom with
        ' ShowZowj on and row numbers hidden, format 5 gives Dovom with only row numbers, and
        ' format 6 turns both on. Any other value, such as 2, gives Dovom with both off. OldFormat
        ' instead takes ShowUnit and ShowZowj from the application settings.
        If ActiveFactor.PrintFormat = PrintFormats.OldFormat Then
            ShowUnit = SharedData.AppConfig.Factor.FactorFormat
            ShowZowj = SharedData.AppConfig.Factor.UseNewTax
            ShowValue = True
        ElseIf ActiveFactor.PrintFormat = 1 OrElse ActiveFactor.PrintFormat = 3 Then
            ShowUnit = AccConfigurationValues.FactorFormatType.Yek
            ShowValue = True
            ShowZowj = ActiveFactor.PrintFormat = 3
        Else
            ShowUnit = AccConfigurationValues.FactorFormatType.Dovom
            ShowZowj = ActiveFactor.PrintFormat = 4 Or ActiveFactor.PrintFormat = 6
            ShowValue = ActiveFactor.PrintFormat = 5 Or ActiveFactor.PrintFormat = 6
        End If
        ' Yek layouts draw with a 0.2-wide black pen and Dovom layouts with a 0.1-wide grey pen,
        ' and the previous pen is disposed before being replaced. For any other ShowUnit value the
        ' pen from the previous pass is kept.
        If ShowUnit = AccConfigurationValues.FactorFormatType.Yek Then
            If MyPen IsNot Nothing Then MyPen.Dispose()
            MyPen = New Pen(Color.Black, 0.2)
        ElseIf ShowUnit = AccConfigurationValues.FactorFormatType.Dovom Then
            If MyPen IsNot Nothing Then MyPen.Dispose()
            MyPen = New Pen(Color.Gray, 0.1)
        End If
        ' StrFormat is shared by every text call. Right-to-left with FitBlackBox is the baseline
        ' here. Later sections flip DirectionRightToLeft or DirectionVertical with Xor, which acts
        ' as a correct toggle only because this baseline sets the right-to-left bit first.
        StrFormat.LineAlignment = StringAlignment.Near
        StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.FitBlackBox
        ' Printing always uses a scale of 1. In the preview the current ZoomRatio is kept and
        ' becomes gr.PageScale below, so the same millimetre layout is drawn enlarged or reduced.
        If IsScreen = False Then
            ZoomRatio = 1
        End If
        ' CalculateDetailRec runs before any column width or detail rectangle is read in this
        ' pass.
        CalculateDetailRec()
        gr.PageUnit = GraphicsUnit.Millimeter
        StrFormat.Trimming = StringTrimming.Character

        With ActiveFactor
            ' Columns that the configured SellingType or the chosen format does not use get width
            ' zero. Every column position is a running sum of widths, so a zero width collapses
            ' the column without changes to the positioning code. These assignments write into
            ' ActiveFactor itself, so the zero widths stay after the call.
            If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.tedadi Then
                .WidthWidth = 0
                .LenghtWidth = 0
                .HeighWidth = 0
            End If
            If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.vaznSize Then
                .ZowjKolWidth = 0
                .ZowjInUnitLineWidth = 0
            End If
            If ShowZowj = False Then
                .GrandTotalWidth = 0
                .MaliatAvarezWidth = 0
                .DiscontTotalWidth = 0
                .DiscontWidth = 0
            End If

            ' Rows are sorted once with RowComparer. All later paging, row numbering, first-row
            ' unit names and QR placeholders use this sorted order, and the printed row number is
            ' the 1-based position in it.
            Dim RowsArray() As ViwAccFactorDetailRow = MainRow.GetViwAccFactorDetailRows
            Dim rc As New RowComparer

            Array.Sort(RowsArray, rc)
            gr.PageScale = ZoomRatio


            Dim LblText, CodeText, ValUnit As String
            Dim RemWidth, RowsInPage As Integer
            Dim TextSize As SizeF
            Dim DetRow As ViwAccFactorDetailRow

            ' The background form image is drawn only in the preview, stretched over the paper
            ' size converted with DPM and the zoom. Any exception, such as a missing or unreadable
            ' file at the FactorImage path, is caught and ignored, so the rest of the page still
            ' draws.
            If IsScreen = True Then
                Try
                    ImageRect.X = 0
                    ImageRect.Y = 0
                    ImageRect.Width = Paper.Width * DPM * ZoomRatio
                    ImageRect.Height = Paper.Height * DPM * ZoomRatio
                    If .FactorImage.Trim.Length > 0 Then
                        Using bgImg As Image = Image.FromFile(.FactorImage.Trim)
                            gr.DrawImage(bgImg, ImageRect)
                        End Using
                    End If
                Catch ex As Exception

                End Try
            End If

            rec = .Margin
            LblText = String.Empty
            ' The header image covers the full paper width and runs from the paper top down to the
            ' seller block. With Margin X=10, Y=15, Width=190 and SellerLoc.Y=40, the rectangle
            ' becomes X=-10, Y=-15, Width=210, Height=55, reaching into both side margins and the
            ' top margin.
            If Not .HeaderImg Is Nothing Then
                rec = .Margin
                rec.X = -.Margin.X
                rec.Y = -.Margin.Y
                rec.Width = rec.Width + (.Margin.X + .Margin.X)
                rec.Height = .SellerLoc.Y + .Margin.Y
                Me.DrawImage(gr, False, rec, .HeaderImg)
            End If
            If Not .SellerSignImg Is Nothing Then
                ' SellerInRight swaps the target, so the seller's signature image goes into
                ' BuyerSignLoc instead of SellerSignLoc.
                If SharedData.AppConfig.Factor.SellerInRight = True Then
                    rec = .BuyerSignLoc
                Else
                    rec = .SellerSignLoc
                End If
                ' The target box is shrunk to the image's aspect ratio and centred along the side
                ' that was cut. A 60x20 box with a 300x150 image gives w=20*2=40, so X moves right
                ' by 10 and the width becomes 40. A 20x60 box with a 100x200 image gives w=20*2=40
                ' as the new height, moved down by 10. The bitmap measured here is built from the
                ' configuration bytes, while the image drawn is .SellerSignImg.
                Using strm As New MemoryStream(SharedData.AppConfig.Factor.SellerSignImg)
                    Using img As New Bitmap(strm)
                        If rec.Width > rec.Height Then
                            Dim w As Integer = rec.Height * (img.Width / img.Height)
                            rec.X = rec.X + ((rec.Width - w) / 2)
                            rec.Width = w
                        Else
                            Dim w As Integer = rec.Width * (img.Height / img.Width)
                            rec.Y = rec.Y + ((rec.Height - w) / 2)
                            rec.Height = w
                        End If
                    End Using
                End Using
                Me.DrawImage(gr, False, rec, .SellerSignImg)
            End If
            ' The invoice date is converted with PersianDate and formatted by Value using the
            ' company TarikhShamsi setting, the layout's DateSeparator and PrintCentury. The same
            ' ts object is reused later for the QR date placeholder.
            Dim ts As New DorraTia.PersianDate(MainRow._Date)
            ' With PrintRecForNumbers, each number field gets a plain frame before its text is
            ' drawn. Here that frame is the date box.
            If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .DateLoc)
            If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOf, .ValueFont, .DateLoc, ts.Value(SharedData.AppConfig.Company.TarikhShamsi, ActiveFactor.DateSeparator <> "/", Not ActiveFactor.PrintCentury, ActiveFactor.DateSeparator), Nothing) = False Then
                Exit Sub
            End If
            ' In PrintForDarman mode a second value sits under the date, offset by 1.1 times the
            ' date label height, and shows the company ShomShenas. Its caption is drawn later
            ' together with the other labels.
            If SharedData.AppConfig.Factor.PrintForDarman Then
                rec = .DateLoc
                rec.Y = rec.Y + .DateLblLoc.Height * 1.1
                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOf, .ValueFont, rec, SharedData.AppConfig.Company.ShomShenas, Nothing) = False Then
                    Exit Sub
                End If
            End If

            ' A null PersonName is replaced inside MainRow itself with a fixed placeholder, so
            ' drawing changes the row and later reads see the placeholder.
            If MainRow.IsPersonNameNull() Then MainRow.PersonName = "«نامشخص»"
            Dim BuyerName As String = MainRow.PersonName.Trim
            ' TrimLastDash keeps the text before the last hyphen, so "ABC-12-X" becomes "ABC-12".
            ' If the only hyphen is the first character, the name becomes empty.
            If SharedData.AppConfig.Factor.TrimLastDash Then
                If BuyerName.Contains("-") Then
                    Dim C As Integer = BuyerName.LastIndexOf("-")
                    BuyerName = BuyerName.Substring(0, C)
                End If


            End If
            ' TrimLastBraces removes a trailing parenthesised part, so "Name (12)" becomes "Name "
            ' with the trailing space kept. A name ending in ")" with no "(" gives C=-1, and a "("
            ' at position 0 gives C=0. Both leave the name unchanged because C must be positive.
            If SharedData.AppConfig.Factor.TrimLastBraces Then
                If BuyerName.EndsWith(")") Then
                    Dim C As Integer = BuyerName.LastIndexOf("(")
                    If C > 0 Then
                        BuyerName = BuyerName.Substring(0, C)
                    End If


                End If
            End If

            ' The trimmed name then goes through Common.GetShortAccountName. The resulting
            ' BuyerName is used for the buyer title, for the seller title when the roles are
            ' swapped, and for the QR buyer placeholder.
            BuyerName = Common.GetShortAccountName(BuyerName)

            ' The seller block is drawn while designing (DefineFactor) or when PrintSeller is on.
            ' For MainRow.Type below 8 it shows company data from AppConfig, each field behind its
            ' own Print switch. For Type 8 and above the roles are swapped: this block shows the
            ' person from MainRow, and the buyer block below shows the company.
            If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                If MainRow.Type < 8 Then
                    ' The seller name is aligned Near only when the label rectangle is taller than
                    ' 2 and overlaps SellerLoc; otherwise the name is centred in SellerTitleLoc.
                    If .SellerTitleLblLoc.Height > 2 AndAlso .SellerTitleLblLoc.IntersectsWith(.SellerLoc) Then
                        StrFormat.Alignment = StringAlignment.Near
                    Else
                        StrFormat.Alignment = StringAlignment.Center
                    End If

                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerName Then
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTitle, .SellerNameFont, .SellerTitleLoc, SharedData.AppConfig.Factor.SellerName, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If


                    StrFormat.Alignment = StringAlignment.Near
                    ' The plain frame around the financial code is drawn only with
                    ' PrintRecForNumbers, and only when the code is not printed through
                    ' DrawTextWithRec or when this item is selected in the designer. The same rule
                    ' is repeated for the ID and postal code fields.
                    If SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse Me.ActiveItem = ActiveItems.SellerFinancialCode Then
                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerFinancialCodeLoc)
                    End If
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAddress Then
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerAddress, .ValueFont, .SellerAddressLoc, SharedData.AppConfig.Company.Address, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If
                    ' Codes, phone numbers, e-mail, web and postal code are drawn left-to-right
                    ' and aligned Far. Xor clears the right-to-left bit set at the start, and the
                    ' Or after the last of these fields sets it again before Persian text resumes.
                    ' Removing either half leaves every later string in the wrong direction.
                    StrFormat.FormatFlags = StrFormat.FormatFlags Xor (StringFormatFlags.DirectionRightToLeft)
                    StrFormat.Alignment = StringAlignment.Far
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAccNo Then
                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                            ' DrawTextWithRec receives a fixed count per field: 14 for the
                            ' financial code, 11 for the ID and 10 for the postal code. It also
                            ' gets the value and the block rectangle, exactly like DrawText.
                            If Not DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .SellerLoc, 14) Then
                                Exit Sub
                            End If
                        Else
                            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .SellerLoc) Then
                                Exit Sub
                            End If

                        End If
                    End If
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerTel Then
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTel, .ValueFont, .SellerTelLoc, SharedData.AppConfig.Company.Tel, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If

                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerFax Then
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFax, .ValueFont, .SellerFaxLoc, SharedData.AppConfig.Company.Fax, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerEmail Then
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerEmail, .ValueFont, .SellerEmailLoc, SharedData.AppConfig.Company.Email, .SellerLoc) Then
                            Exit Sub
                        End If
                        ' The web address shares the e-mail switch, so both are drawn or both are
                        ' skipped.
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerWeb, .ValueFont, .SellerWebLoc, SharedData.AppConfig.Company.Web, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForID = False OrElse Me.ActiveItem = ActiveItems.SellerShenas Then
                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerShenasLoc)
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForID Then
                        If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .SellerLoc, 11) = False Then
                            Exit Sub
                        End If
                    Else
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If

                    If SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse Me.ActiveItem = ActiveItems.SellerPosti Then
                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerPostiLoc)
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                        If Not DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, SharedData.AppConfig.Company.PostalCode, .SellerLoc, 10) Then
                            Exit Sub
                        End If
                    Else
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, SharedData.AppConfig.Company.PostalCode, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If

                    StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                    StrFormat.Alignment = StringAlignment.Near

                Else
                    ' For types 8 and above, the seller block shows the person. The trimmed
                    ' BuyerName is centred as the title, followed by the person's address, codes,
                    ' phone, fax, e-mail, web, ID and postal code from MainRow. These are drawn
                    ' regardless of the per-field seller switches.
                    StrFormat.Alignment = StringAlignment.Center
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTitle, .SellerNameFont, .SellerTitleLoc, BuyerName, .SellerLoc) Then
                        Exit Sub
                    End If
                    StrFormat.Alignment = StringAlignment.Near
                    If SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse Me.ActiveItem = ActiveItems.SellerFinancialCode Then
                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerFinancialCodeLoc)
                    End If
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerAddress, .ValueFont, .SellerAddressLoc, MainRow.PersonAddress, .SellerLoc) Then
                        Exit Sub
                    End If
                    StrFormat.Alignment = StringAlignment.Far
                    StrFormat.FormatFlags = StrFormat.FormatFlags Xor (StringFormatFlags.DirectionRightToLeft)
                    If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                        If Not DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, MainRow.PersonFinancialCode, .SellerLoc, 14) Then
                            Exit Sub
                        End If
                    Else
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFinancialCode, .ValueFont, .SellerFinancialCodeLoc, MainRow.PersonFinancialCode, .SellerLoc) Then
                            Exit Sub
                        End If

                    End If
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerTel, .ValueFont, .SellerTelLoc, MainRow.PersonTel, .SellerLoc) Then
                        Exit Sub
                    End If
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerFax, .ValueFont, .SellerFaxLoc, MainRow.PersonFax, .SellerLoc) Then
                        Exit Sub
                    End If
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerEmail, .ValueFont, .SellerEmailLoc, MainRow.PersonEmail, .SellerLoc) Then
                        Exit Sub
                    End If
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerWeb, .ValueFont, .SellerWebLoc, MainRow.PersonWeb, .SellerLoc) Then
                        Exit Sub
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForID = False OrElse Me.ActiveItem = ActiveItems.SellerShenas Then
                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerShenasLoc)
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForID Then
                        If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, MainRow.PersonShenase, .SellerLoc, 11) = False Then
                            Exit Sub
                        End If
                    Else
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerShenas, .ValueFont, .SellerShenasLoc, MainRow.PersonShenase, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse Me.ActiveItem = ActiveItems.SellerPosti Then
                        If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .SellerPostiLoc)
                    End If
                    If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                        If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, MainRow.PersonCodePosti, .SellerLoc, 10) = False Then
                            Exit Sub
                        End If
                    Else
                        If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SellerPosti, .ValueFont, .SellerPostiLoc, MainRow.PersonCodePosti, .SellerLoc) Then
                            Exit Sub
                        End If
                    End If


                    StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                    StrFormat.Alignment = StringAlignment.Near
                End If
            End If

            ' The buyer block shows the person from MainRow for types below 8 and the company from
            ' AppConfig otherwise. It follows the same right-to-left toggling and framed-number
            ' rules as the seller block, and unlike the seller block it has no enabling switch.
            If MainRow.Type < 8 Then
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTitle, .BuyerNameFont, .BuyerTitleLoc, BuyerName, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerAddress, .ValueFont, .BuyerAddressLoc, MainRow.PersonAddress, .BuyerLoc) Then
                    Exit Sub
                End If
                StrFormat.Alignment = StringAlignment.Far
                StrFormat.FormatFlags = StrFormat.FormatFlags Xor (StringFormatFlags.DirectionRightToLeft)
                If SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse Me.ActiveItem = ActiveItems.BuyerFinancialCode Then
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerFinancialCodeLoc)
                End If
                If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                    If Not DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, MainRow.PersonFinancialCode, .BuyerLoc, 14) Then
                        Exit Sub
                    End If
                Else
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, MainRow.PersonFinancialCode, .BuyerLoc) Then
                        Exit Sub
                    End If

                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTel, .ValueFont, .BuyerTelLoc, MainRow.PersonTel, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFax, .ValueFont, .BuyerFaxLoc, MainRow.PersonFax, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerEmail, .ValueFont, .BuyerEmailLoc, MainRow.PersonEmail, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerWeb, .ValueFont, .BuyerWebLoc, MainRow.PersonWeb, .BuyerLoc) Then
                    Exit Sub
                End If
                If SharedData.AppConfig.Factor.PrintRecForID = False OrElse Me.ActiveItem = ActiveItems.BuyerShenas Then
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerShenasLoc)
                End If
                If SharedData.AppConfig.Factor.PrintRecForID Then
                    If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, MainRow.PersonShenase, .BuyerLoc, 11) = False Then
                        Exit Sub
                    End If
                Else
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, MainRow.PersonShenase, .BuyerLoc) Then
                        Exit Sub
                    End If

                End If
                If SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse Me.ActiveItem = ActiveItems.BuyerPosti Then
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerPostiLoc)
                End If
                If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                    If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, MainRow.PersonCodePosti, .BuyerLoc, 10) = False Then
                        Exit Sub
                    End If
                Else
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, MainRow.PersonCodePosti, .BuyerLoc) Then
                        Exit Sub
                    End If

                End If

                StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                StrFormat.Alignment = StringAlignment.Near

            Else
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTitle, .BuyerNameFont, .BuyerTitleLoc, SharedData.AppConfig.Factor.SellerName, .BuyerLoc) Then
                    Exit Sub
                End If
                If SharedData.AppConfig.Factor.PrintRecForAccNo = False OrElse Me.ActiveItem = ActiveItems.BuyerFinancialCode Then
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerFinancialCodeLoc)
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerAddress, .ValueFont, .BuyerAddressLoc, SharedData.AppConfig.Company.Address, .BuyerLoc) Then
                    Exit Sub
                End If
                StrFormat.FormatFlags = StrFormat.FormatFlags Xor (StringFormatFlags.DirectionRightToLeft)
                StrFormat.Alignment = StringAlignment.Far
                If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                    If Not DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .BuyerLoc, 14) Then
                        Exit Sub
                    End If
                Else
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFinancialCode, .ValueFont, .BuyerFinancialCodeLoc, SharedData.AppConfig.Company.FinancialCode, .BuyerLoc) Then
                        Exit Sub
                    End If

                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerTel, .ValueFont, .BuyerTelLoc, SharedData.AppConfig.Company.Tel, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerFax, .ValueFont, .BuyerFaxLoc, SharedData.AppConfig.Company.Fax, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerEmail, .ValueFont, .BuyerEmailLoc, SharedData.AppConfig.Company.Email, .BuyerLoc) Then
                    Exit Sub
                End If
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerWeb, .ValueFont, .BuyerWebLoc, SharedData.AppConfig.Company.Web, .BuyerLoc) Then
                    Exit Sub
                End If
                If SharedData.AppConfig.Factor.PrintRecForID = False OrElse Me.ActiveItem = ActiveItems.BuyerShenas Then
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerShenasLoc)
                End If
                If SharedData.AppConfig.Factor.PrintRecForID Then
                    If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .BuyerLoc, 11) = False Then
                        Exit Sub
                    End If
                Else
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerShenas, .ValueFont, .BuyerShenasLoc, SharedData.AppConfig.Company.ShomShenas, .BuyerLoc) Then
                        Exit Sub
                    End If

                End If
                If SharedData.AppConfig.Factor.PrintRecForPostCode = False OrElse Me.ActiveItem = ActiveItems.BuyerPosti Then
                    If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .BuyerPostiLoc)
                End If
                If SharedData.AppConfig.Factor.PrintRecForPostCode Then
                    If DrawTextWithRec(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, SharedData.AppConfig.Company.PostalCode, .BuyerLoc, 10) = False Then
                        Exit Sub
                    End If
                Else
                    If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.BuyerPosti, .ValueFont, .BuyerPostiLoc, SharedData.AppConfig.Company.PostalCode, .BuyerLoc) Then
                        Exit Sub
                    End If
                End If
                StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                StrFormat.Alignment = StringAlignment.Near
            End If

            ' recBody becomes the first item row, directly under the column titles and one
            ' ItemHeight tall.
            recBody = .DetailLoc
            recBody.Y = recBody.Y + .DetailTitleHeight
            recBody.Height = .ItemHeight
            ' RowsInPage is the number of item rows that fit in the layout's own detail area. With
            ' DetailLoc.Height=120, DetailTitleHeight=10 and ItemHeight=6 it is floor(110/6)=18.
            ' Zero or less means no row can be drawn, so a status message replaces the rest of the
            ' page.
            RowsInPage = Math.Floor((.DetailLoc.Height - .DetailTitleHeight) / (.ItemHeight))
            If RowsInPage <= 0 Then
                Me.tspHelp.Text = "وضعیت موجود غیر قابل قبول است. - در این وضعیت، كالاها غیر قابل چاپ هستند."
                Exit Sub
            End If
            ' This first page estimate counts the totals row as one more row when ShowZowj is on.
            ' For example, 40 rows plus 1 over 18 gives ceiling(2.28)=3. A result of zero, meaning
            ' no rows and no totals row, is raised to one page.
            PageCount = Math.Ceiling((RowsArray.Length + IIf(ShowZowj, 1, 0)) / RowsInPage)
            If PageCount <= 0 Then PageCount = 1
            ' X is the height from the top of the detail area to the bottom of the margin
            ' rectangle, minus 1, which is how tall the item area may grow on a page without the
            ' summary. With ShowSignAllPage the signature box height is also kept free. For
            ' example, Margin.Height=270 and DetailLoc.Top=100 give X=169. Y keeps the layout's
            ' own detail height so the last page can restore it.
            X = .Margin.Height - .DetailLoc.Top - 1
            If SharedData.AppConfig.Factor.ShowSignAllPage Then
                X = X - .SellerSignLoc.Height
            End If
            Y = .DetailLoc.Height
            ' On any page except the last, the detail area is stretched toward X. PrintFullPage or
            ' designing uses all of X. Otherwise the height covers only the rows left from this
            ' page on. With X=169, title 10 and ItemHeight 6, a stretched page holds
            ' floor(159/6)=26 rows, so on page index 1 with 40 rows I=26, 14 rows remain and the
            ' height is min(169, 10+84)=94. The height is written into ActiveFactor.DetailLoc.
            If PageCount <> cbPageNumber.SelectedIndex + 1 Then
                If SharedData.AppConfig.Factor.PrintFullPage OrElse DefineFactor Then
                    .DetailLoc.Height = X
                Else
                    I = cbPageNumber.SelectedIndex
                    If I < 0 Then I = 0
                    I = I * Math.Floor((X - .DetailTitleHeight) / (.ItemHeight))
                    If RowsArray.Length - I < 0 Then I = RowsArray.Length
                    .DetailLoc.Height = Math.Min(X, .DetailTitleHeight + ((RowsArray.Length - I) * .ItemHeight))
                    If .DetailLoc.Height < 0 Then
                        DalsaTor.Show(.DetailLoc.Height.ToString)
                        Exit Sub
                    End If
                End If
            End If
            I = Math.Floor((X - .DetailTitleHeight) / (.ItemHeight))
            If I <= 0 Then
                PageCount = cbPageNumber.SelectedIndex
            Else
                PageCount = Math.Ceiling((RowsArray.Length + IIf(ShowZowj, 1, 0)) / I)
            End If
            If PageCount <= 0 Then
                PageCount = 0
            End If
            I = RowsArray.Length + IIf(ShowZowj, 1, 0) - (I * (PageCount - 1))
            If I > RowsInPage Then
                PageCount += 1
            End If
            ' If the page selector does not list exactly PageCount entries, it is refilled with
            ' one item per page and the "of N" label. Navigation is disabled for a single page and
            ' page 1 is selected. The whole page is then drawn again from the start, and this pass
            ' returns. The next pass skips the rebuild once the item count matches.
            If cbPageNumber.Items.Count <> PageCount Then
                lblPageCount.Text = "از " & PageCount
                cbPageNumber.Items.Clear()
                If PageCount = 1 Then
                    cbPageNumber.Enabled = False
                    btnPageNext.Enabled = False
                    btnPagePrev.Enabled = False
                Else
                    cbPageNumber.Enabled = True
                    btnPageNext.Enabled = True
                    btnPagePrev.Enabled = True
                End If
                For J = 1 To PageCount
                    cbPageNumber.Items.Add("صفحه " & J)
                Next
                If cbPageNumber.SelectedIndex <> 0 Then
                    cbPageNumber.SelectedIndex = 0
                End If
                DrawItems(gr, IsScreen)
                Exit Sub
            Else
                ' On the last page the detail area gets its final height. PrintFullPage or
                ' designing restores the stored height Y. Otherwise the height fits the remaining
                ' rows plus the totals row, capped at X and never below 0. MoveUpSummary is then
                ' passed the gap between the summary top and the new detail bottom.
                If PageCount = cbPageNumber.SelectedIndex + 1 Then
                    If SharedData.AppConfig.Factor.PrintFullPage OrElse DefineFactor Then
                        .DetailLoc.Height = Y
                    Else
                        I = cbPageNumber.SelectedIndex * Math.Floor((X - .DetailTitleHeight) / (.ItemHeight))
                        .DetailLoc.Height = Math.Min(X, .DetailTitleHeight + ((RowsArray.Length - I + IIf(ShowZowj, 1, 0)) * .ItemHeight))
                        If .DetailLoc.Height < 0 Then .DetailLoc.Height = 0
                        MoveUpSummary(.SummaryLoc.Top - .DetailLoc.Bottom)
                    End If
                End If

            End If
            I = (cbPageNumber.SelectedIndex * Math.Floor((X - .DetailTitleHeight - IIf(SharedData.AppConfig.Factor.ShowSumAllPage, .ItemHeight, 0)) / (.ItemHeight))) + 1
            J = I
            ' From here on X no longer holds an available height. It becomes the width of the
            ' item-code column, used by the rows, the grid dividers and the column titles.
            X = 0
            CodeText = ""
            ' The code column is as wide as the widest measured code, with ".." added as padding.
            ' Provided the first row fits the area, the loop measures every row from the page's
            ' first row to the end of the array. The width is then clamped between 10 and half of
            ' DescriptionWidth. When PrintAccCode is 0, X stays 0 and no code column exists.
            If SharedData.AppConfig.Factor.PrintAccCode <> 0 Then
                Do While recBody.Bottom <= .DetailLoc.Bottom
                    If I > RowsArray.Length Then Exit Do
                    DetRow = RowsArray(I - 1)
                    If Not DetRow.IsOrderCodeNull Then
                        CodeText = DetRow.OrderCode
                        If SharedData.AppConfig.Factor.PrintAccCode = AccConfigurationValues.FactorPrintCodeType.KodHesabKol Then
                            ' With KodHesabKol only the text after the last hyphen is kept, and
                            ' the +2 also skips the character after it: "A - 1002" becomes "1002".
                            ' A code whose only hyphen is at position 0 is left whole.
                            If CodeText.LastIndexOf("-") > 0 Then
                                CodeText = CodeText.Substring(CodeText.LastIndexOf("-") + 2)
                            End If
                        End If
                        X = Math.Max(X, gr.MeasureString(".." & CodeText, .DetailDigitFont, recBody.Width, StrFormat).Width)
                    End If
                    I += 1
                Loop
                I = 1
                If X < 10 Then X = 10
                If X > .DescriptionWidth / 2 Then X = .DescriptionWidth / 2
            End If

            ' Several pairs accumulate the same column under two names: SumMaliat with
            ' TotalMaliatAvarez, SumArz with RowsDiscontTotal, and MabalghParKhar with SumDiscont.
            ' MabalghParKhar holds the row discount sum only until it is overwritten with the
            ' prepayment after the rows are drawn.
            Dim Sum, Avarez, Haml, InvoiceDiscont, RowsDiscontTotal, TotalMaliatAvarez As Decimal

            Dim SumArz, MabalghParKhar, Bas, MablaghNakhales, TotalPrice, SumMaliat, SumDiscont, SumValue2, SumZowj As Decimal
            Dim SumRequest, SumNetPrice As Decimal


            Sum = 0
            Avarez = 0
            Haml = 0
            InvoiceDiscont = 0
            RowsDiscontTotal = 0
            SumArz = 0 : MabalghParKhar = 0 : Bas = 0 : SumMaliat = 0 : SumDiscont = 0 : MablaghNakhales = 0 : TotalPrice = 0 : TotalMaliatAvarez = 0 : SumValue2 = 0 : SumZowj = 0
            SumRequest = 0 : SumNetPrice = 0
            ' Totals cover every row of the invoice, not just the selected page. Null Maliat,
            ' Avarez and Discont values are set to 0 in the rows themselves, so the reads that
            ' follow return numbers.
            For Each DetailRow In RowsArray
                With DetailRow
                    If .IsMaliatNull Then .Maliat = 0
                    If .IsAvarezNull Then .Avarez = 0
                    If .IsDiscontNull Then .Discont = 0
                    Sum += .TotalPrice
                    SumNetPrice += .NetPrice
                    SumRequest += .Request
                    If Not .IsValue2Null Then SumValue2 += .Value2

                    Dim GoodsRow As dsAccounts.AccListRow
                    ' A row whose goods account has warehouse info with a description starting
                    ' with a fixed marker text is removed from the quantity totals (SumRequest and
                    ' SumValue2) but still counts in the money totals. A row with no matching
                    ' account or warehouse record counts fully.
                    GoodsRow = SharedData.FindAccListRow(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2, False, False)
                    If Not GoodsRow Is Nothing Then
                        Dim WHR As dsAccounts.AccWarehouseInfoRow = Common.GetWarehouseInfo(GoodsRow)
                        If Not WHR Is Nothing Then
                            If WHR.IsDescriptionNull = False Then
                                If WHR.Description.StartsWith("«خدمات»") Then
                                    SumRequest -= .Request
                                    If Not .IsValue2Null Then SumValue2 -= .Value2
                                End If
                            End If
                        End If
                    End If
                    If .SumInFactor Then
                    End If
                    ' These sums feed the totals row and the QR code. SumZowj sums GrandTotal,
                    ' SumMaliat sums MaliatAvarez, SumArz sums DiscontTotal and MabalghParKhar
                    ' sums Discont. Bas repeats Sum, and MablaghNakhales sums Request including
                    ' rows removed from SumRequest.
                    If ShowZowj Then
                        TotalMaliatAvarez += .MaliatAvarez
                        SumDiscont += .Discont
                        RowsDiscontTotal += .DiscontTotal
                        SumZowj += .GrandTotal
                        SumMaliat += .MaliatAvarez
                        SumArz += .DiscontTotal
                        MabalghParKhar += .Discont
                        Bas += .TotalPrice
                        MablaghNakhales += .Request
                    End If
                End With
            Next
            ' The strip to the right of every data column, which is the row-number column, is
            ' filled over the whole detail body. Its left edge adds all column widths including
            ' CodeWidth, and zeroed columns add nothing.
            recBody = .DetailLoc
            recBody.Y = recBody.Y + .DetailTitleHeight
            recBody.X = recBody.Left + .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth + .TotalPriceWidth + .NetPriceWidth + .ZowjKolWidth + .ZowjInUnitLineWidth + .ValueWidth + .DescriptionWidth + .CodeWidth
            recBody.Height = recBody.Height - .DetailTitleHeight
            recBody.Width = .DetailLoc.Width - recBody.X
            DrawRectangleFill(gr, recBody)
            recBody = .DetailLoc
            recBody.Y = recBody.Y + .DetailTitleHeight
            recBody.Height = .ItemHeight
            ' Drawing restarts at the page's first row. Each pass of the loop draws one item row,
            ' or the totals row once the end is reached.
            I = J
            Do While recBody.Bottom <= .DetailLoc.Bottom
                ' The totals row is attempted once the rows run out, or, with ShowSumAllPage, when
                ' the row would reach into the last ItemHeight of the area (AndAlso binds tighter
                ' than OrElse). Without ShowSumAllPage it is drawn only on the last page, and only
                ' with ShowZowj. Without ShowZowj the loop either ends after the last row or
                ' carries on with a normal row.
                If I > RowsArray.Length OrElse recBody.Bottom > .DetailLoc.Bottom - .ItemHeight AndAlso SharedData.AppConfig.Factor.ShowSumAllPage Then
                    If Not (SharedData.AppConfig.Factor.ShowSumAllPage OrElse PageCount = cbPageNumber.SelectedIndex + 1) Then
                        Exit Do
                    End If
                    ' The totals row is pinned to the bottom of the detail area with SumLblLoc's
                    ' height and laid out from X=0 like the rows, holding the grand total,
                    ' MaliatAvarez, DiscontTotal, Discont and base sums. The net price and unit or
                    ' Zowj columns are only stepped over, so the quantity total lands under the
                    ' value column.
                    If ShowZowj Then
                        recBody.Y = recBody.Y + .ItemHeight
                        StrFormat.Alignment = StringAlignment.Near
                        recBody.Y = .DetailLoc.Bottom - .SumLblLoc.Height
                        recBody.Height = .SumLblLoc.Height
                        recBody.X = 0
                        recBody.Width = .GrandTotalWidth
                        ' Money values use "#,#0.##;(#,#0.##)", so 1234.5 prints as 1,234.5, 1234
                        ' as 1,234 and -20 as (20). Negatives are shown in parentheses with no
                        ' minus sign.
                        If DrawText(gr, False, .DetailDigitFont, recBody, SumZowj.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                        recBody.X = recBody.Right
                        recBody.Width = .MaliatAvarezWidth
                        If DrawText(gr, False, .DetailDigitFont, recBody, SumMaliat.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                        recBody.X = recBody.Right
                        recBody.Width = .DiscontTotalWidth
                        If DrawText(gr, False, .DetailDigitFont, recBody, SumArz.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                        recBody.X = recBody.Right
                        recBody.Width = .DiscontWidth
                        If DrawText(gr, False, .DetailDigitFont, recBody, MabalghParKhar.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                        recBody.X = recBody.Right
                        recBody.Width = .TotalPriceWidth
                        If DrawText(gr, False, .DetailDigitFont, recBody, Bas.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                        recBody.X = recBody.Right
                        recBody.Width = .NetPriceWidth
                        If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.vaznSize Then
                            recBody.X = recBody.Right
                            recBody.Width = .UnitWidth
                        Else
                            recBody.X = recBody.Right
                            recBody.Width = .ZowjKolWidth
                            recBody.X = recBody.Right
                            recBody.Width = .ZowjInUnitLineWidth
                        End If

                        recBody.X = recBody.Right
                        recBody.Width = .ValueWidth
                        StrFormat.Alignment = StringAlignment.Center
                        If DrawText(gr, False, .DetailDigitFont, recBody, MablaghNakhales.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                        StrFormat.Alignment = StringAlignment.Near
                        Exit Do
                    End If
                End If


                If I > RowsArray.Length Then
                    Exit Do
                End If
                DetRow = RowsArray(I - 1)
                ' Rows with an even number get a shaded band across the full detail width before
                ' their cells are drawn over it.
                If I Mod 2 = 0 Then
                    recBody.X = 0
                    recBody.Width = .DetailLoc.Width
                    DrawRectangleFillEven(gr, recBody)
                End If
                StrFormat.Alignment = StringAlignment.Near
                ' Row cells are vertically centred, and the summary section sets LineAlignment
                ' back to Near later.
                StrFormat.LineAlignment = StringAlignment.Center
                ' Each row is built from the left edge by moving recBody.X to the previous Right
                ' and then setting the next width. Starting with width 0 makes the first Right
                ' equal 0. RemWidth starts at the full detail width and loses each column, leaving
                ' the width of the row-number column.
                recBody.X = 0
                recBody.Width = 0
                RemWidth = .DetailLoc.Width
                If ShowZowj Then
                    recBody.X = recBody.Right
                    recBody.Width = .GrandTotalWidth
                    RemWidth -= .GrandTotalWidth
                    If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.GrandTotal.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                        Exit Sub
                    End If
                    recBody.X = recBody.Right
                    recBody.Width = .MaliatAvarezWidth
                    RemWidth -= .MaliatAvarezWidth
                    If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.MaliatAvarez.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                        Exit Sub
                    End If

                    recBody.X = recBody.Right
                    recBody.Width = .DiscontTotalWidth
                    RemWidth -= .DiscontTotalWidth
                    If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.DiscontTotal.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                        Exit Sub
                    End If

                    recBody.X = recBody.Right
                    recBody.Width = .DiscontWidth
                    RemWidth -= .DiscontWidth
                    If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Discont.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                        Exit Sub
                    End If
                End If
                recBody.X = recBody.Right
                recBody.Width = .TotalPriceWidth
                RemWidth -= .TotalPriceWidth
                If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.TotalPrice.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                    Exit Sub
                End If
                recBody.X = recBody.Right
                recBody.Width = .NetPriceWidth
                RemWidth -= .NetPriceWidth
                If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.NetPrice.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                    Exit Sub
                End If
                StrFormat.Alignment = StringAlignment.Center
                If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.vaznSize Then
                    recBody.X = recBody.Right
                    recBody.Width = .UnitWidth
                    RemWidth -= .UnitWidth
                    ' With two units in UniqueUnit mode, the unit column shows the Value2
                    ' quantity, and the unit names move into the column titles. The format
                    ' "#,#0.###;(#,#0.###);0" prints zero as 0. Otherwise, with two units, the
                    ' cell is split in half: UnitName on top and Unit2Name below, after which Y
                    ' and the height are restored to one ItemHeight.
                    If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                        If Not DetRow.IsValue2Null Then
                            If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Value2.ToString("#,#0.###;(#,#0.###);0"), Nothing) = False Then
                                Exit Sub
                            End If
                        End If
                    Else
                        If SharedData.AppConfig.Factor.Use2Unit Then
                            recBody.Height = recBody.Height / 2
                        End If
                        If DetRow.IsUnitNameNull = False Then
                            If DrawText(gr, False, .DetailTextFont, recBody, DetRow.UnitName, Nothing) = False Then
                                Exit Sub
                            End If
                        End If
                        If SharedData.AppConfig.Factor.Use2Unit Then
                            recBody.Y = recBody.Y + recBody.Height
                            If DetRow.IsUnit2NameNull = False Then
                                If DrawText(gr, False, .DetailTextFont, recBody, DetRow.Unit2Name, Nothing) = False Then
                                    Exit Sub
                                End If
                            End If

                            recBody.Y = recBody.Y - recBody.Height
                            recBody.Height = .ItemHeight
                        End If
                    End If
                    ' The Width, Lenght and Heigh columns exist only for tedadi selling. A null
                    ' value leaves its cell blank, but the column still advances.
                    If SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.tedadi Then
                        recBody.X = recBody.Right
                        recBody.Width = .WidthWidth
                        RemWidth -= .WidthWidth
                        If DetRow.IsWidthNull = False Then
                            If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Width.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                                Exit Sub
                            End If
                        End If
                        recBody.X = recBody.Right
                        recBody.Width = .LenghtWidth
                        RemWidth -= .LenghtWidth
                        If DetRow.IsLenghtNull = False Then
                            If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Lenght.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                                Exit Sub
                            End If
                        End If

                        recBody.X = recBody.Right
                        recBody.Width = .HeighWidth
                        RemWidth -= .HeighWidth
                        If DetRow.IsHeighNull = False Then
                            If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Heigh.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                                Exit Sub
                            End If
                        End If

                    End If
                Else
                    ' vaznSize selling replaces the unit and dimension columns with the ZowjKol
                    ' and ZowjInUnit values.
                    recBody.X = recBody.Right
                    recBody.Width = .ZowjKolWidth
                    RemWidth -= .ZowjKolWidth
                    If DetRow.IsZowjKolNull = False Then
                        If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.ZowjKol.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                    End If
                    recBody.X = recBody.Right
                    recBody.Width = .ZowjInUnitLineWidth
                    RemWidth -= .ZowjInUnitLineWidth
                    If DetRow.IsZowjInUnitNull = False Then
                        If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.ZowjInUnit.ToString("#,#0.##;(#,#0.##)"), Nothing) = False Then
                            Exit Sub
                        End If
                    End If

                End If
                StrFormat.Alignment = StringAlignment.Near
                recBody.X = recBody.Right
                recBody.Width = .ValueWidth
                RemWidth -= .ValueWidth
                StrFormat.Alignment = StringAlignment.Center
                ' The value column shows Request. With two units and no UniqueUnit it is split
                ' like the unit column, with Request on top and Value2 underneath. Three decimal
                ' places keep fractional quantities such as 2.125.
                If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                    If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Request.ToString("#,#0.###;(#,#0.###);0"), Nothing) = False Then
                        Exit Sub
                    End If
                Else
                    If SharedData.AppConfig.Factor.Use2Unit Then
                        recBody.Height = recBody.Height / 2
                    End If
                    If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Request.ToString("#,#0.###;(#,#0.###);0"), Nothing) = False Then
                        Exit Sub
                    End If
                    If SharedData.AppConfig.Factor.Use2Unit Then
                        recBody.Y = recBody.Y + recBody.Height
                        If Not DetRow.IsValue2Null Then
                            If DrawText(gr, False, .DetailDigitFont, recBody, DetRow.Value2.ToString("#,#0.###;(#,#0.###);0"), Nothing) = False Then
                                Exit Sub
                            End If
                        End If
                        recBody.Y = recBody.Y - recBody.Height
                        recBody.Height = .ItemHeight
                    End If
                End If

                StrFormat.Alignment = StringAlignment.Near
                recBody.X = recBody.Right
                recBody.Width = .DescriptionWidth
                RemWidth -= .DescriptionWidth
                CodeText = String.Empty
                ' When codes are printed, the title cell gives up X*ZoomRatio of DescriptionWidth
                ' to the code cell on its right. This space is reserved even for rows with a null
                ' code and whenever PrintAccCode is non-zero.
                If SharedData.AppConfig.Factor.PrintAccCode <> AccConfigurationValues.FactorPrintCodeType.No AndAlso Not DetRow.IsOrderCodeNull Then
                    CodeText = DetRow.OrderCode
                    If SharedData.AppConfig.Factor.PrintAccCode = AccConfigurationValues.FactorPrintCodeType.KodHesabKol Then
                        If CodeText.LastIndexOf("-") > 0 Then
                            CodeText = CodeText.Substring(CodeText.LastIndexOf("-") + 2)
                        End If
                    End If
                    recBody.Width = recBody.Width - (X * ZoomRatio)
                ElseIf SharedData.AppConfig.Factor.PrintAccCode <> 0 Then
                    recBody.Width = recBody.Width - (X * ZoomRatio)
                End If
                ' PrintLastTitle shortens the goods title with the same helper used for the buyer
                ' name.
                Dim titl As String = DetRow.OrderTitle.Trim
                If SharedData.AppConfig.Factor.PrintLastTitle Then
                    titl = Common.GetShortAccountName(titl)
                End If

                ' PrintForDarman splits a trailing parenthesised part into its own centred cell,
                ' 35*ZoomRatio wide, in front of the title. For example, "Drug (A12)" gives C=5,
                ' SmallTitl = Substring(6, 10-5-2) = "A12" and titl = "Drug ". A title without
                ' parentheses shows a dash placeholder in that cell, and the title cell then takes
                ' the remaining width held in C.
                If SharedData.AppConfig.Factor.PrintForDarman Then
                    Dim C As Integer
                    Dim SmallTitl As String
                    If titl.EndsWith(")") AndAlso titl.Contains("(") Then
                        C = titl.LastIndexOf("(")
                        SmallTitl = titl.Substring(C + 1, titl.Length - C - 2)
                        titl = titl.Substring(0, C)
                    Else
                        SmallTitl = "ــــ"
                    End If
                    C = recBody.Width - (35 * ZoomRatio)
                    recBody.Width = 35 * ZoomRatio
                    StrFormat.Alignment = StringAlignment.Center
                    If DrawText(gr, False, .DetailTextFont, recBody, SmallTitl, Nothing) = False Then
                        Exit Sub
                    End If
                    recBody.X = recBody.Right
                    recBody.Width = C
                End If
                StrFormat.Alignment = StringAlignment.Near
                ' PrintAutoRowHeight lets a long title grow its row. The height becomes the
                ' wrapped height measured at the cell width plus 8, instead of ItemHeight, and
                ' keeps that value until the next row is measured.
                If SharedData.AppConfig.Factor.PrintAutoRowHeight Then
                    Dim sz As SizeF = gr.MeasureString(titl, .DetailTextFont, recBody.Width + 8, StrFormat)
                    recBody.Height = sz.Height
                End If
                If DrawText(gr, False, .DetailTextFont, recBody, titl, Nothing) = False Then
                    Exit Sub
                End If
                ' The code cell takes whatever is left of DescriptionWidth after the title cell,
                ' less another 35*ZoomRatio in PrintForDarman mode. When a row has no code, the
                ' position is only advanced.
                If SharedData.AppConfig.Factor.PrintAccCode <> AccConfigurationValues.FactorPrintCodeType.No AndAlso Not DetRow.IsOrderCodeNull Then
                    recBody.X = recBody.Right
                    recBody.Width = .DescriptionWidth - recBody.Width
                    If SharedData.AppConfig.Factor.PrintForDarman Then
                        recBody.Width = recBody.Width - (35 * ZoomRatio)
                    End If
                    StrFormat.Alignment = StringAlignment.Center
                    If DrawText(gr, False, .DetailDigitFont, recBody, CodeText.Trim, Nothing) = False Then
                        Exit Sub
                    End If
                ElseIf SharedData.AppConfig.Factor.PrintAccCode <> 0 Then
                    recBody.X = recBody.Right
                    recBody.Width = .DescriptionWidth - recBody.Width
                    If SharedData.AppConfig.Factor.PrintForDarman Then
                        recBody.Width = recBody.Width - (35 * ZoomRatio)
                    End If
                End If
                StrFormat.Alignment = StringAlignment.Center

                recBody.X = recBody.Right
                recBody.Width = RemWidth
                If ShowValue Then
                    If DrawText(gr, False, .DetailTextFont, recBody, I, Nothing) = False Then
                        Exit Sub
                    End If
                End If

                ' The next row's top is computed from the page's first row, I-J rows down, rather
                ' than added to the current top. With auto row height, a separator is drawn under
                ' the row, and the next top becomes that grid position plus the row's measured
                ' height minus ItemHeight. For example, a row measured at 9 with ItemHeight 6
                ' pushes the next row 3 lower.
                recBody.X = .DetailLoc.X
                I += 1
                If SharedData.AppConfig.Factor.PrintAutoRowHeight Then
                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, recBody.X, recBody.Bottom, .DetailLoc.Right, recBody.Bottom)
                    recBody.Y = .DetailLoc.Y + .DetailTitleHeight + ((I - J) * .ItemHeight)
                    recBody.Y = recBody.Bottom - .ItemHeight
                Else
                    recBody.Y = .DetailLoc.Y + .DetailTitleHeight + ((I - J) * .ItemHeight)
                End If

            Loop
            ' Invoice-level amounts come from MainRow. A percent discount is rounded from Sum, so
            ' 5% of 1,000,000 is 50,000. A percent Avarez uses Sum, less that discount when
            ' AvarezAfterDiscont is set, so 9% of 950,000 is 85,500. Haml at 2% gives 20,000.
            ' Math.Round on Decimal rounds halves to the even neighbour, so 2.5 becomes 2.
            If MainRow.DiscontIsPercent Then
                InvoiceDiscont += Math.Round((MainRow.Discont * Sum) / 100)
            Else
                InvoiceDiscont += MainRow.Discont
            End If
            ' A null AvarezIsPercent or HamlIsPercent flag skips that amount entirely, so it stays
            ' 0.
            If Not MainRow.IsAvarezIsPercentNull Then
                If MainRow.AvarezIsPercent Then
                    Avarez += Math.Round(((Sum - IIf(SharedData.AppConfig.Factor.AvarezAfterDiscont, InvoiceDiscont, 0)) * MainRow.Avarez) / 100)
                Else
                    Avarez += MainRow.Avarez

                End If
            End If
            If Not MainRow.IsHamlIsPercentNull Then
                If MainRow.HamlIsPercent Then
                    Haml = Math.Round((MainRow.Haml * Sum) / 100)
                Else
                    Haml = MainRow.Haml
                End If
            End If
            ' MabalghParKhar now becomes the prepayment, replacing the row discount sum it held
            ' for the totals row.
            If MainRow.IsPrePaymentNull Then
                MabalghParKhar = 0
            Else
                MabalghParKhar = MainRow.PrePayment
            End If
            ' Payable without ShowZowj: 1,000,000 - 50,000 + 85,500 + 20,000 - 100,000 prepayment
            ' = 955,500. With ShowZowj the base is SumZowj, the rows' GrandTotal sum, and the
            ' invoice Avarez is not added.
            If ShowZowj Then

                TotalPrice = SumZowj - InvoiceDiscont + Haml - MabalghParKhar
            Else


                TotalPrice = Sum - InvoiceDiscont + Avarez + Haml - MabalghParKhar
            End If
            StrFormat.Alignment = StringAlignment.Near

            ' Sale conditions, summary figures and the description are drawn only on the last
            ' page.
            If cbPageNumber.SelectedIndex + 1 = PageCount Then
                ' The sale-type boxes are drawn when SellTypeLoc intersects the summary area, or
                ' in the preview while SellType is the selected item.
                If Not (Not IsScreen OrElse Me.ActiveItem <> ActiveItems.SellType) OrElse .SellTypeLoc.IntersectsWith(.SummaryLoc) Then
                    ' The first checkbox is 5x5 at the right edge of SellTypeLoc, vertically
                    ' centred, and is crossed when PayType is true. Its fixed label uses the 15
                    ' units to the left of it.
                    recBody = .SellTypeLoc
                    recBody.X = recBody.Right - 5
                    recBody.Width = 5
                    recBody.Y = recBody.Y + ((recBody.Height - 5) / 2)
                    recBody.Height = 5
                    DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, recBody)
                    If MainRow.PayType Then
                        DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, recBody.Left, recBody.Top, recBody.Right, recBody.Bottom)
                        DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, recBody.Left, recBody.Bottom, recBody.Right, recBody.Top)
                    End If

                    recBody = .SellTypeLoc
                    recBody.X = recBody.X + (recBody.Width - 20)
                    recBody.Width = 15
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, .ValueFont, recBody, "نقدی", Nothing) = False Then
                        Exit Sub
                    End If
                    recBody = .SellTypeLoc
                    ' The second checkbox, 25 units from the right edge, needs SellTypeLoc wider
                    ' than 25. It is crossed when PayType is false and PayTime is set and below
                    ' 9999. Its label gets the day count appended when PayTime is between 1 and
                    ' 9998, so 30 adds " 30 " and a fixed suffix.
                    If recBody.Width > 25 Then
                        recBody.X = recBody.Right - 25
                        recBody.Y = recBody.Y + ((recBody.Height - 5) / 2)
                        recBody.Width = 5
                        recBody.Height = 5
                        DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, recBody)
                        If Not MainRow.PayType And Not MainRow.IsPayTimeNull AndAlso MainRow.PayTime < 9999 Then
                            DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, recBody.Left, recBody.Top, recBody.Right, recBody.Bottom)
                            DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, recBody.Left, recBody.Bottom, recBody.Right, recBody.Top)
                        End If

                        recBody = .SellTypeLoc
                        recBody.Width = recBody.Width - 25
                        CodeText = "غیر نقدی"
                        If Not MainRow.IsPayTimeNull AndAlso MainRow.PayTime > 0 AndAlso MainRow.PayTime < 9999 Then
                            CodeText &= " " & MainRow.PayTime.ToString & " روزه"
                        End If
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellType, .ValueFont, recBody, CodeText, .SummaryLoc) = False Then
                            Exit Sub
                        End If
                    End If
                End If


                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Sum, .SummaryDigitFont, .SumLoc, Sum.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                    Exit Sub
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Avarez, .SummaryDigitFont, .AvarezLoc, Avarez.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                    Exit Sub
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Haml, .SummaryDigitFont, .HamlLoc, Haml.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                    Exit Sub
                End If
                ' DiscontLoc shows the invoice-level discount, while DiscontTotalLoc shows the sum
                ' of the rows' discounted totals.
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Discont, .SummaryDigitFont, .DiscontLoc, InvoiceDiscont.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                    Exit Sub
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DiscontTotal, .SummaryDigitFont, .DiscontTotalLoc, RowsDiscontTotal.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                    Exit Sub
                End If

                ' The prepayment is shown only with ShowPrePayment, but it is subtracted from the
                ' payable amount either way.
                If SharedData.AppConfig.Factor.ShowPrePayment Then
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.PrePay, .SummaryDigitFont, .PrePayLoc, MabalghParKhar.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                        Exit Sub
                    End If
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Payable, .PayableDigitFont, .PayableLoc, TotalPrice.ToString("#,#0.##;(#,#0.##)"), .SummaryLoc) = False Then
                    Exit Sub
                End If
                ' The payable amount in words comes from Num2Alphabet, followed by the company
                ' PriceUnit. The leading caption is left out for Dovom layouts.
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.PayableAlphabet, .PayableAlphabetFont, .PayableAlphabetLoc, IIf(ShowUnit <> AccConfigurationValues.FactorFormatType.Dovom, "مبلغ به حروف: ", "") & DorraTia.Tools.Num2Alphabet(TotalPrice) & " " & SharedData.AppConfig.Company.PriceUnit, Nothing) = False Then
                    Exit Sub
                End If
                StrFormat.LineAlignment = StringAlignment.Near
                Dim Desc As String = MainRow.Description.Trim
                ' PrintBuyerRemainder is a set of bits. &H1 enables the balance text, and &H10
                ' subtracts this invoice's payable from BuyerCredit. &H2 puts the text before the
                ' description instead of after, and &H8 separates it from a non-empty description
                ' with a new line. With BuyerCredit 500,000, a payable of 955,500 and &H10, the
                ' balance is -455,500, so the debit text is used with 455,500 (N0) in place of its
                ' amount placeholder. A zero balance adds an empty string.
                If SharedData.AppConfig.Factor.PrintBuyerRemainder And &H1 Then
                    Dim BR As Decimal = MainRow.BuyerCredit
                    If SharedData.AppConfig.Factor.PrintBuyerRemainder And &H10 Then
                        BR = BR - TotalPrice
                    End If
                    Dim GhabzString As String
                    If BR > 0 Then
                        GhabzString = SharedData.AppConfig.Factor.PrintBuyerRemCreditText.Replace(Language.StandardText("«مبلغ»"), BR.ToString("N0"))
                    ElseIf BR < 0 Then
                        GhabzString = SharedData.AppConfig.Factor.PrintBuyerRemDebitText.Replace(Language.StandardText("«مبلغ»"), (-BR).ToString("N0"))
                    Else
                        GhabzString = String.Empty
                    End If
                    If SharedData.AppConfig.Factor.PrintBuyerRemainder And &H2 Then
                        If Desc.Length > 0 AndAlso (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H8) = &H8 Then GhabzString = GhabzString & vbNewLine
                        Desc = GhabzString & Desc
                    Else
                        If Desc.Length > 0 AndAlso (SharedData.AppConfig.Factor.PrintBuyerRemainder And &H8) = &H8 Then GhabzString = vbNewLine & GhabzString
                        Desc &= GhabzString
                    End If
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Description, .DescriptionFont, .DescriptionLoc, Desc, Nothing) = False Then
                    Exit Sub
                End If


            End If

            ' With more than one page, a page indicator combining the selected page item and the
            ' "of N" label is drawn Far-aligned along the bottom of the margin rectangle, one text
            ' line high.
            If PageCount > 1 Then
                StrFormat.Alignment = StringAlignment.Far

                rec.X = 0
                TextSize = gr.MeasureString(cbPageNumber.SelectedItem & " " & lblPageCount.Text, .DetailTextFont)
                rec.Height = TextSize.Height
                rec.Width = .Margin.Width
                rec.Y = .Margin.Bottom - rec.Height
                If Not DrawText(gr, False, .DetailTextFont, rec, cbPageNumber.SelectedItem & " " & lblPageCount.Text, Nothing) Then
                    Exit Sub
                End If
            End If
            StrFormat.LineAlignment = StringAlignment.Near

            ' Dovom layouts skip everything in this block. That covers block frames, the detail
            ' grid, column dividers, labels, column titles, signatures, the QR code, and the
            ' number and tax values. nText is decremented here, balancing the increment on entry.
            If ShowUnit <> AccConfigurationValues.FactorFormatType.Dovom Then
                nText -= 1
                ' The caption's measured text height sets the thickness of the title strip in the
                ' seller and buyer frames. The caption is measured within a width of 1000.
                TextSize = gr.MeasureString("مشخصات فروشنده", .VerticalTitleFont, 1000, StrFormat)
                If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then

                    If SharedData.AppConfig.Factor.PrintForDarman = False Then
                        ' PrintSellerBuyerAlone gives each block a filled caption strip across its
                        ' top, framed separately from the body. Otherwise the strip runs down the
                        ' right edge, as wide as the caption's text height, with a divider on its
                        ' left. PrintForDarman draws no block frames.
                        If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                            rec = .SellerLoc
                            rec.Height = TextSize.Height
                            DrawRectangleFill(gr, rec)
                            DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Seller, rec)
                            rec = .SellerLoc
                            rec.Y = rec.Y + TextSize.Height
                            rec.Height = rec.Height - TextSize.Height
                            DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Seller, rec)
                        Else
                            rec = .SellerLoc
                            rec.X = rec.X + (rec.Width - TextSize.Height)
                            rec.Width = TextSize.Height
                            DrawRectangleFill(gr, rec)
                            DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Seller, .SellerLoc)
                            DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Seller, rec.Left, rec.Top, rec.Left, rec.Bottom)
                        End If
                    End If

                End If
                If SharedData.AppConfig.Factor.PrintForDarman = False Then
                    If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                        rec = .BuyerLoc
                        rec.Height = TextSize.Height
                        DrawRectangleFill(gr, rec)
                        DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Buyer, rec)
                        rec = .BuyerLoc
                        rec.Y = rec.Y + TextSize.Height
                        rec.Height = rec.Height - TextSize.Height
                        DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Buyer, rec)
                    Else
                        rec = .BuyerLoc
                        rec.X = rec.X + (rec.Width - TextSize.Height)
                        rec.Width = TextSize.Height
                        DrawRectangleFill(gr, rec)

                        DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Buyer, .BuyerLoc)
                        DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Buyer, rec.Left, rec.Top, rec.Left, rec.Bottom)
                    End If
                End If

                ' The detail frame is drawn only when the area is taller than the title row. It
                ' consists of a filled title strip, the outer rectangle, a line under the titles
                ' and then horizontal lines every ItemHeight down to the bottom. Y records the
                ' last line drawn, and the dimension and description dividers stop there instead
                ' of at the frame bottom.
                Y = .DetailLoc.Bottom
                recBody = .DetailLoc
                If .DetailLoc.Height > .DetailTitleHeight Then
                    recBody.Height = .DetailTitleHeight
                    DrawRectangleFill(gr, recBody)
                    DrawRectangle(gr, False, .DetailLoc)
                    recBody = .DetailLoc
                    recBody.Y = recBody.Y + .DetailTitleHeight
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DetailTitleHeight, recBody.Left, recBody.Y, recBody.Right, recBody.Y)
                    recBody.Y = recBody.Y + .ItemHeight
                    recBody.Height = .ItemHeight
                    Do While recBody.Y <= .DetailLoc.Bottom
                        ' With auto row height the rows have already drawn their own separators,
                        ' so only the final line near the bottom is drawn here.
                        If Not SharedData.AppConfig.Factor.PrintAutoRowHeight OrElse recBody.Y + .ItemHeight > .DetailLoc.Bottom Then
                            DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ItemHeight, recBody.Left, recBody.Y, recBody.Right, recBody.Y)
                        End If
                        Y = recBody.Y
                        recBody.Y = recBody.Y + .ItemHeight
                        ' When a totals row belongs on this page, the grid stops at it. A line is
                        ' drawn at its top if the previous grid line lies above that top. The
                        ' total caption is then drawn Far-aligned in a box starting at the
                        ' description column, and the loop ends.
                        If (SharedData.AppConfig.Factor.ShowSumAllPage OrElse PageCount = cbPageNumber.SelectedIndex + 1) AndAlso ShowZowj Then
                            If recBody.Y > .DetailLoc.Bottom - .SumLblLoc.Height + 1 Then
                                recBody.X = 0
                                recBody.Width = .DetailLoc.Width
                                If recBody.Y - .ItemHeight + 1 < .DetailLoc.Bottom - .SumLblLoc.Height Then
                                    recBody.Y = .DetailLoc.Bottom - .SumLblLoc.Height
                                    DrawLine(gr, False, recBody.Left, recBody.Y, recBody.Right, recBody.Y)
                                End If
                                recBody.Y = .DetailLoc.Bottom - .SumLblLoc.Height
                                recBody.Height = .SumLblLoc.Height
                                recBody.Width = IIf(ShowZowj, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0)
                                recBody.Width = .DetailLoc.Width - (IIf(ShowZowj, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0))
                                StrFormat.LineAlignment = StringAlignment.Center
                                recBody.X = .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .WidthWidth + .LenghtWidth + .HeighWidth + .ZowjKolWidth + .ZowjInUnitLineWidth + .ValueWidth

                                StrFormat.Alignment = StringAlignment.Far
                                DrawText(gr, False, .SummaryTextFont, recBody, "   جمــع كــــل:   " & ChrW(&H200C), Nothing)
                                Exit Do
                            End If

                        End If
                    Loop
                End If
                ' Vertical dividers sit at each column's right edge, found by the same
                ' left-to-right walk and widths as the rows. The ShowZowj columns come first, so
                ' without them every later divider shifts left.
                recBody.X = 0
                recBody.Width = 0
                If ShowZowj Then
                    recBody.X = recBody.Right
                    recBody.Width = .GrandTotalWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.GrandTotalLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                    recBody.X = recBody.Right
                    recBody.Width = .MaliatAvarezWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.MaliatAvarezLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                    recBody.X = recBody.Right
                    recBody.Width = .DiscontTotalWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DiscontTotalLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                    recBody.X = recBody.Right
                    recBody.Width = .DiscontWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DiscontLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                End If
                recBody.X = recBody.Right
                recBody.Width = .TotalPriceWidth
                DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TotalPriceLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                recBody.X = recBody.Right
                recBody.Width = .NetPriceWidth
                DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.NetPriceLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.vaznSize Then
                    recBody.X = recBody.Right
                    recBody.Width = .UnitWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.UnitLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                    ' In tedadi mode the title row is split at half its height by a line over the
                    ' three dimension columns. The width and length dividers start at that line,
                    ' so DimentionText above stays in one cell. The divider after the height
                    ' column runs from the frame top.
                    If SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.tedadi Then
                        recBody.Height = .DetailTitleHeight / 2
                        recBody.Y = recBody.Y + recBody.Height
                        recBody.X = recBody.Right
                        recBody.Width = .WidthWidth + .LenghtWidth + .HeighWidth
                        DrawLine(gr, False, recBody.Left, .DetailLoc.Top + recBody.Height, recBody.Right, .DetailLoc.Top + recBody.Height)
                        recBody.Width = .WidthWidth
                        DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.WidthLine, recBody.Right, .DetailLoc.Top + recBody.Height, recBody.Right, Y)
                        recBody.X = recBody.Right
                        recBody.Width = .LenghtWidth
                        DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.LenghtLine, recBody.Right, .DetailLoc.Top + recBody.Height, recBody.Right, Y)
                        recBody.X = recBody.Right
                        recBody.Width = .HeighWidth
                        DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.HeighLine, recBody.Right, .DetailLoc.Top, recBody.Right, Y)
                    End If
                Else
                    recBody.X = recBody.Right
                    recBody.Width = .ZowjKolWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ZowjKolLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                    recBody.X = recBody.Right
                    recBody.Width = .ZowjInUnitLineWidth
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ZowjInUnitLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)

                End If


                recBody.X = recBody.Right
                recBody.Width = .ValueWidth
                DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ValueLine, recBody.Right, .DetailLoc.Top, recBody.Right, .DetailLoc.Bottom)
                ' The description divider allows for the Darman cell and the code column of width
                ' X*ZoomRatio. The extra divider after the code column is drawn only when that
                ' column exists.
                If SharedData.AppConfig.Factor.PrintForDarman Then
                    recBody.X = recBody.Right
                    recBody.Width = 35 * ZoomRatio
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DescriptionLine, recBody.Right, .DetailLoc.Top, recBody.Right, Y)
                    recBody.X = recBody.Right
                    recBody.Width = .DescriptionWidth - 35 * ZoomRatio - (X * ZoomRatio)
                Else
                    recBody.X = recBody.Right
                    recBody.Width = .DescriptionWidth - (X * ZoomRatio)
                End If
                DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DescriptionLine, recBody.Right, .DetailLoc.Top, recBody.Right, Y)
                If X > 0 Then
                    recBody.X = recBody.Right
                    recBody.Width = X * ZoomRatio
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DescriptionLine, recBody.Right, .DetailLoc.Top, recBody.Right, Y)
                End If

                ' The last page gets the summary frame, the vertical divider at SumWidth, and the
                ' payable frame. The payable frame uses the same intersect-or-selected rule as the
                ' sale type.
                If PageCount = cbPageNumber.SelectedIndex + 1 Then
                    DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Summary, .SummaryLoc)
                    DrawLine(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SumLine, .SumWidth, .SummaryLoc.Top, .SumWidth, .SummaryLoc.Bottom)
                    If Not (Not IsScreen OrElse Me.ActiveItem <> ActiveItems.Payable) OrElse .PayableLoc.IntersectsWith(.SummaryLoc) Then
                        DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Payable, .PayableLoc)
                    End If
                End If
                ' Signature boxes appear on every page with ShowSignAllPage and otherwise only on
                ' the last. They are framed only with PrintSignBox or while selected in the
                ' preview.
                If SharedData.AppConfig.Factor.ShowSignAllPage OrElse PageCount = cbPageNumber.SelectedIndex + 1 Then
                    If SharedData.AppConfig.Factor.PrintSignBox OrElse (IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerSign) Then DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerSign, .SellerSignLoc)
                    If SharedData.AppConfig.Factor.PrintSignBox OrElse (IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerSign) Then DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerSign, .BuyerSignLoc)
                End If
                ' Block captions are drawn vertically when the strip runs down the side, and the
                ' vertical flag is cleared with Xor after both captions. Side strips 15 or less
                ' tall get no caption.
                If SharedData.AppConfig.Factor.PrintSellerBuyerAlone = False Then
                    StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionVertical
                End If
                StrFormat.Alignment = StringAlignment.Center
                StrFormat.LineAlignment = StringAlignment.Center

                If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                    If SharedData.AppConfig.Factor.PrintForDarman = False Then
                        rec = .SellerLoc
                        If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                            rec.Height = TextSize.Height
                        Else
                            rec.X = rec.X + (rec.Width - TextSize.Height)
                            rec.Width = TextSize.Height
                        End If
                        If SharedData.AppConfig.Factor.PrintSellerBuyerAlone OrElse rec.Height > 15 Then
                            If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerName, .VerticalTitleFont, rec, "مشخصات فروشنده", Nothing) = False Then
                                Exit Sub
                            End If
                        End If
                    End If


                End If
                If SharedData.AppConfig.Factor.PrintForDarman = False Then
                    rec = .BuyerLoc
                    If SharedData.AppConfig.Factor.PrintSellerBuyerAlone Then
                        rec.Height = TextSize.Height
                    Else
                        rec.X = rec.X + (rec.Width - TextSize.Height)
                        rec.Width = TextSize.Height
                    End If
                    If SharedData.AppConfig.Factor.PrintSellerBuyerAlone OrElse rec.Height > 15 Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerName, .VerticalTitleFont, rec, "مشخصات خریدار", Nothing) = False Then
                            Exit Sub
                        End If
                    End If
                End If

                If SharedData.AppConfig.Factor.PrintSellerBuyerAlone = False Then
                    StrFormat.FormatFlags = StrFormat.FormatFlags Xor (StringFormatFlags.DirectionVertical)
                End If
                ' The logo, the form title from Common.FactorFormName for MainRow.Type, the number
                ' label from My.Settings.FactorSerial and the date label follow, and the two
                ' labels are Far-aligned.
                If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerLogo Then
                    If DrawImage(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Logo, .LogoLoc, .LogoImg) = False Then Exit Sub
                End If

                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Title, .TitleFont, .TitleLoc, Common.FactorFormName(MainRow.Type, 1), Nothing) = False Then
                    Exit Sub
                End If
                StrFormat.Alignment = StringAlignment.Far
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.NumberLbl, .LableFont, .NumberLblLoc, My.Settings.FactorSerial, Nothing) = False Then
                    Exit Sub
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DateOfLbl, .LableFont, .DateLblLoc, "تاریخ: ", Nothing) = False Then Exit Sub

                ' PrintForDarman adds a second label under the date label, three times as wide,
                ' next to the ShomShenas value drawn under the date earlier.
                If SharedData.AppConfig.Factor.PrintForDarman Then
                    rec = .DateLblLoc
                    rec.Y = rec.Y + .DateLblLoc.Height * 1.1
                    rec.Width = rec.Width * 3
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DateOfLbl, .LableFont, rec, "شماره شناسنامه شركت:", Nothing) = False Then Exit Sub
                End If

                ' Tax labels depend on PrintTaxs and form-link labels on PrintFormNums. Their
                ' values are drawn further down.
                If SharedData.AppConfig.Factor.PrintTaxs Then
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxStatusLbl, .LableFont, .TaxStatusLblLoc, "وضعیت ارسال به مودیان: ", Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxidLbl, .LableFont, .TaxidLblLoc, "شماره مالیاتی: ", Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.IrTaxidLbl, .LableFont, .IrTaxidLblLoc, "شماره مرجع مالیاتی: ", Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.IrTaxNumLbl, .LableFont, .IrTaxNumLblLoc, "شماره مرجع: ", Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxRefLbl, .LableFont, .TaxRefLblLoc, "شماره ارجاء دریافتی: ", Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxFormTypeLbl, .LableFont, .TaxFormTypeLblLoc, "موضوع صورتحساب: ", Nothing) = False Then Exit Sub
                End If
                If SharedData.AppConfig.Factor.PrintFormNums Then
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TolidAzLbl, .LableFont, .TolidAzLblLoc, "تولید شده از: ", Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TolidLbl, .LableFont, .TolidLblLoc, "فرم تولید شده: ", Nothing) = False Then Exit Sub
                End If
                ' Seller labels follow the same switches as the seller values, except the ID and
                ' postal code labels, which are always drawn with the block. Buyer labels have no
                ' switches.
                If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSeller Then
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerTitlelbl, .LableFont, .SellerTitleLblLoc, "نام شخص حقیقی/حقوقی:", .SellerLoc) = False Then Exit Sub
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAccNo Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerFinancialCodeLbl, .LableFont, .SellerFinancialCodeLblLoc, "شماره اقتصادی:", .SellerLoc) = False Then Exit Sub
                    End If
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerTel Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerTelLbl, .LableFont, .SellerTelLblLoc, "تلفن:", .SellerLoc) = False Then Exit Sub
                    End If

                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerFax Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerFaxLbl, .LableFont, .SellerFaxLblLoc, "نمابر:", .SellerLoc) = False Then Exit Sub
                    End If
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerAddress Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerAddressLbl, .LableFont, .SellerAddressLblLoc, "نشانی:", .SellerLoc) = False Then Exit Sub
                    End If
                    If DefineFactor OrElse SharedData.AppConfig.Factor.PrintSellerEmail Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerEmailLbl, .LableFont, .SellerEmailLblLoc, SharedData.AppConfig.Factor.SellerEmailName, .SellerLoc) = False Then Exit Sub
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerWebLbl, .LableFont, .SellerWebLblLoc, SharedData.AppConfig.Factor.SellerSiteName, .SellerLoc) = False Then Exit Sub
                    End If
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerShenasLbl, .LableFont, .SellerShenasLblLoc, "شناسه/شماره ملی:", .SellerLoc) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerPostiLbl, .LableFont, .SellerPostiLblLoc, "کد پستی:", .SellerLoc) = False Then Exit Sub
                End If
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerTitleLbl, .LableFont, .BuyerTitleLblLoc, "نام شخص حقیقی/حقوقی:", .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerFinancialCodeLbl, .LableFont, .BuyerFinancialCodeLblLoc, "شماره اقتصادی:", .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerTelLbl, .LableFont, .BuyerTelLblLoc, "تلفن:", .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerFaxLbl, .LableFont, .BuyerFaxLblLoc, "نمابر:", .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerAddressLbl, .LableFont, .BuyerAddressLblLoc, "نشانی:", .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerEmailLbl, .LableFont, .BuyerEmailLblLoc, SharedData.AppConfig.Factor.BuyerEmailName, .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerWebLbl, .LableFont, .BuyerWebLblLoc, SharedData.AppConfig.Factor.BuyerSiteName, .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerShenasLbl, .LableFont, .BuyerShenasLblLoc, "شناسه/شماره ملی:", .BuyerLoc) = False Then Exit Sub
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerPostiLbl, .LableFont, .BuyerPostiLblLoc, "کد پستی:", .BuyerLoc) = False Then Exit Sub

                ' With PrintRial, ValUnit adds the company PriceUnit in parentheses to the money
                ' column titles and the payable label.
                ValUnit = ""
                If SharedData.AppConfig.Factor.PrintRial Then ValUnit = " (" & SharedData.AppConfig.Company.PriceUnit & ")"
                StrFormat.LineAlignment = StringAlignment.Center
                StrFormat.Alignment = StringAlignment.Center
                If .DetailLoc.Height > .DetailTitleHeight Then
                    StrFormat.Alignment = StringAlignment.Center

                    I = .DetailLoc.Width
                    recBody = .DetailLoc
                    recBody.Height = .DetailTitleHeight
                    recBody.Width = 0

                    If ShowZowj Then
                        recBody.X = recBody.Right
                        recBody.Width = .GrandTotalWidth
                        I -= .GrandTotalWidth
                        If DrawText(gr, False, .DetailTitleFont, recBody, "جمع مبلغ کل بعلاوه جمع مالیات و عوارض" & ValUnit, Nothing) = False Then Exit Sub
                        recBody.X = recBody.Right
                        recBody.Width = .MaliatAvarezWidth
                        I -= .MaliatAvarezWidth
                        If DrawText(gr, False, .DetailTitleFont, recBody, "جمع مالیات و عوارض" & ValUnit, Nothing) = False Then Exit Sub
                        recBody.X = recBody.Right
                        recBody.Width = .DiscontTotalWidth
                        I -= .DiscontTotalWidth
                        If DrawText(gr, False, .DetailTitleFont, recBody, "مبلغ کل پس از تخفیف" & ValUnit, Nothing) = False Then Exit Sub
                        recBody.X = recBody.Right
                        recBody.Width = .DiscontWidth
                        I -= .DiscontWidth
                        If DrawText(gr, False, .DetailTitleFont, recBody, "مبلغ تخفیف", Nothing) = False Then Exit Sub
                    End If
                    recBody.X = recBody.Right
                    recBody.Width = .TotalPriceWidth
                    I -= .TotalPriceWidth
                    If DrawText(gr, False, .DetailTitleFont, recBody, "مبلغ كل" & ValUnit, Nothing) = False Then Exit Sub
                    recBody.X = recBody.Right
                    recBody.Width = .NetPriceWidth
                    I -= .NetPriceWidth
                    If DrawText(gr, False, .DetailTitleFont, recBody, "مبلغ واحد" & ValUnit, Nothing) = False Then Exit Sub


                    If SharedData.AppConfig.Factor.SellingType <> AccConfigurationValues.SellingTypes.vaznSize Then
                        recBody.X = recBody.Right
                        recBody.Width = .UnitWidth
                        I -= .UnitWidth
                        If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                            ' In UniqueUnit mode the unit column title is the first row's
                            ' Unit2Name, with a fixed fallback. The value column title carries the
                            ' first row's UnitName, because Value2 and Request sit in those
                            ' columns.
                            If RowsArray.Length > 0 AndAlso Not RowsArray(0).IsUnit2NameNull Then

                                If DrawText(gr, False, .DetailTitleFont, recBody, RowsArray(0).Unit2Name, Nothing) = False Then Exit Sub
                            Else
                                If DrawText(gr, False, .DetailTitleFont, recBody, "واحد ۲", Nothing) = False Then Exit Sub
                            End If
                        Else
                            If DrawText(gr, False, .DetailTitleFont, recBody, "واحد" & IIf(SharedData.AppConfig.Factor.Use2Unit, vbNewLine & "واحد 2", ""), Nothing) = False Then Exit Sub
                        End If
                        ' For tedadi layouts the title row is halved. DimentionText spans the
                        ' three dimension columns on top, with WidthText, LenghtText and
                        ' HeightText underneath, and Y and the height are restored afterwards.
                        recBody.Height = recBody.Height / 2
                        If SharedData.AppConfig.Factor.SellingType = AccConfigurationValues.SellingTypes.tedadi Then
                            recBody.X = recBody.Right
                            recBody.Width = .WidthWidth + .LenghtWidth + .HeighWidth
                            I -= .WidthWidth + .LenghtWidth + .HeighWidth
                            If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.DimentionText, Nothing) = False Then Exit Sub
                            recBody.Y = recBody.Y + recBody.Height
                            recBody.X = recBody.Left
                            recBody.Width = .WidthWidth
                            I -= .WidthWidth
                            If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.WidthText, Nothing) = False Then Exit Sub
                            recBody.X = recBody.Right
                            recBody.Width = .LenghtWidth
                            I -= .LenghtWidth
                            If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.LenghtText, Nothing) = False Then Exit Sub
                            recBody.X = recBody.Right
                            recBody.Width = .HeighWidth
                            I -= .HeighWidth
                            If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.HeightText, Nothing) = False Then Exit Sub
                            recBody.Height = .DetailTitleHeight
                            recBody.Y = .DetailLoc.Top
                        End If
                    Else
                        recBody.X = recBody.Right
                        recBody.Width = .ZowjKolWidth
                        I -= .ZowjKolWidth
                        If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.ZowjText & " كل", Nothing) = False Then Exit Sub
                        recBody.X = recBody.Right
                        recBody.Width = .ZowjInUnitLineWidth
                        I -= .ZowjInUnitLineWidth
                        If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.ZowjText & " در " & SharedData.AppConfig.Factor.MainUnitText, Nothing) = False Then Exit Sub
                    End If
                    recBody.Height = .DetailTitleHeight
                    recBody.X = recBody.Right
                    recBody.Width = .ValueWidth
                    I -= .ValueWidth
                    If SharedData.AppConfig.Factor.Use2Unit AndAlso SharedData.AppConfig.Factor.UniqueUnit Then
                        If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.ValueText & vbNewLine & "(" & If(RowsArray.Length > 0, RowsArray(0).UnitName, "") & ")", Nothing) = False Then Exit Sub
                    Else
                        If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.ValueText & IIf(SharedData.AppConfig.Factor.Use2Unit, vbNewLine & SharedData.AppConfig.Factor.ValueText & " 2", ""), Nothing) = False Then Exit Sub
                    End If

                    ' In PrintForDarman mode a fixed title heads the extra 35*ZoomRatio cell.
                    ' TitleText then covers the rest of the description width less the code
                    ' column.
                    If SharedData.AppConfig.Factor.PrintForDarman Then
                        recBody.X = recBody.Right
                        recBody.Width = 35 * ZoomRatio
                        I -= 35 * ZoomRatio
                        If DrawText(gr, False, .DetailTitleFont, recBody, "كد ثبت", Nothing) = False Then Exit Sub
                        recBody.X = recBody.Right
                        recBody.Width = .DescriptionWidth - (X * ZoomRatio) - 35 * ZoomRatio
                        I -= .DescriptionWidth - (X * ZoomRatio) - 35 * ZoomRatio
                        If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.TitleText, Nothing) = False Then Exit Sub
                    Else
                        recBody.X = recBody.Right
                        recBody.Width = .DescriptionWidth - (X * ZoomRatio)
                        I -= .DescriptionWidth - (X * ZoomRatio)
                        If DrawText(gr, False, .DetailTitleFont, recBody, SharedData.AppConfig.Factor.TitleText, Nothing) = False Then Exit Sub
                    End If
                    ' The code column title appears whenever PrintAccCode is non-zero, using the
                    ' width X chosen before the rows.
                    If SharedData.AppConfig.Factor.PrintAccCode <> 0 Then
                        recBody.X = recBody.Right
                        recBody.Width = X * ZoomRatio
                        I -= X * ZoomRatio
                        If DrawText(gr, False, .DetailTitleFont, recBody, "كد كالا", Nothing) = False Then Exit Sub
                    End If

                    recBody.X = recBody.Right
                    recBody.Width = I
                    ' A row-number column narrower than 10 gets its title written vertically, and
                    ' the flag is toggled back right after.
                    If I < 10 Then
                        StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionVertical
                        If DrawText(gr, False, .DetailTitleFont, recBody, "ردیف", Nothing) = False Then Exit Sub
                        StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionVertical
                    Else
                        If DrawText(gr, False, .DetailTitleFont, recBody, "ردیف", Nothing) = False Then Exit Sub
                    End If
                End If

                StrFormat.Alignment = StringAlignment.Far
                ' These are the summary labels for the last page. With PrintSum the quantity total
                ' shows SumRequest, and with two units also SumValue2 after a fixed connecting
                ' word. In UniqueUnit mode the first row's unit names follow each figure.
                If PageCount = cbPageNumber.SelectedIndex + 1 Then
                    If SharedData.AppConfig.Factor.PrintSum Then
                        If SharedData.AppConfig.Factor.Use2Unit Then

                            If SharedData.AppConfig.Factor.UniqueUnit Then
                                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & SumRequest.ToString("#,#0.###;(#,#0.###);0") & " " & If(RowsArray.Length > 0, RowsArray(0).UnitName, "") & " معادل " & SumValue2.ToString("#,#0.###;(#,#0.###);0") & " " & If(RowsArray.Length > 0 AndAlso Not RowsArray(0).IsUnit2NameNull, RowsArray(0).Unit2Name, ""), .SummaryLoc) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & SumRequest.ToString("#,#0.###;(#,#0.###);0") & " معادل " & SumValue2.ToString("#,#0.###;(#,#0.###);0"), .SummaryLoc) = False Then Exit Sub
                            End If
                        Else
                            If SharedData.AppConfig.Factor.UniqueUnit Then
                                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & SumRequest.ToString("#,#0.###;(#,#0.###);0") & " " & If(RowsArray.Length > 0, RowsArray(0).UnitName, ""), .SummaryLoc) = False Then Exit Sub
                            Else
                                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.ValueSum, .ValueFont, .ValueSumLoc, "جمع: " & SumRequest.ToString("#,#0.###;(#,#0.###);0"), .SummaryLoc) = False Then Exit Sub
                            End If
                        End If
                    End If

                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellTypeLbl, .LableFont, .SellTypeLblLoc, "شرایط فروش:", .SummaryLoc) = False Then Exit Sub

                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SumLbl, .SummaryTextFont, .SumLblLoc, "جمـع:", .SummaryLoc) = False Then Exit Sub
                    StrFormat.Alignment = StringAlignment.Far
                    LblText = "جمع با تخفیف:"
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DiscontTotalLbl, .SummaryTextFont, .DiscontTotalLblLoc, LblText, .SummaryLoc) = False Then Exit Sub

                    If ShowZowj Then
                        LblText = "مالیات و عوارض:"
                        ' A percentage in a label is formatted with "#.#####", so 9 prints as "9",
                        ' 9.5 as "9.5" and 0.5 as ".5". The Haml and discount labels use the same
                        ' rule.
                        If Not MainRow.IsAvarezIsPercentNull AndAlso MainRow.AvarezIsPercent Then
                            LblText = "مالیات و عوارض (" & MainRow.Avarez.ToString("#.#####") & "%):"
                        End If
                    Else
                        LblText = "مالیات و عوارض:"
                        If Not MainRow.IsAvarezIsPercentNull AndAlso MainRow.AvarezIsPercent Then
                            LblText = "مالیات و عوارض (" & MainRow.Avarez.ToString("#.#####") & "%):"
                        End If

                    End If
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.AvarezLbl, .SummaryTextFont, .AvarezLblLoc, LblText, .SummaryLoc) = False Then Exit Sub
                    LblText = "اضافات و هزینه حمل:"
                    If Not MainRow.IsHamlIsPercentNull AndAlso MainRow.HamlIsPercent Then
                        LblText = "اضافات و هزینه حمل (" & MainRow.Haml.ToString("#.#####") & "%):"
                    End If
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.HamlLbl, .SummaryTextFont, .HamlLblLoc, LblText, .SummaryLoc) = False Then Exit Sub

                    If SharedData.AppConfig.Factor.ShowPrePayment Then
                        LblText = "بیعانه:"
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.PrePayLbl, .SummaryTextFont, .PrePayLblLoc, LblText, .SummaryLoc) = False Then Exit Sub
                    End If
                    If ShowZowj Then
                        LblText = "سایر كسور:"
                        If MainRow.DiscontIsPercent Then
                            LblText = "سایر كسور (" & MainRow.Discont.ToString("#.#####") & "%):"
                        End If
                    Else
                        LblText = "كسورات و تخفیف:"
                        If MainRow.DiscontIsPercent Then
                            LblText = "كسورات و تخفیف (" & MainRow.Discont.ToString("#.#####") & "%):"
                        End If
                    End If
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DiscontLbl, .SummaryTextFont, .DiscontLblLoc, LblText, .SummaryLoc) = False Then Exit Sub

                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.PayableLbl, .PayableTextFont, .PayableLblLoc, "مبلغ قابل پرداخت" & ValUnit & ":", .SummaryLoc) = False Then Exit Sub

                    DrawRectangle(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.PayableAlphabet, .PayableAlphabetLoc)
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.DescriptionLbl, .DescriptionLblFont, .DescriptionLblLoc, "توضیحات:", Nothing) = False Then Exit Sub


                End If
                ' Signature captions are centred at the top of each box, on the same pages as the
                ' signature frames.
                If SharedData.AppConfig.Factor.ShowSignAllPage OrElse PageCount = cbPageNumber.SelectedIndex + 1 Then
                    StrFormat.Alignment = StringAlignment.Center
                    StrFormat.LineAlignment = StringAlignment.Near
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.SellerSign, .LableFont, .SellerSignLoc, SharedData.AppConfig.Factor.SellerSign, Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.BuyerSign, .LableFont, .BuyerSignLoc, SharedData.AppConfig.Factor.BuyerSign, Nothing) = False Then Exit Sub

                    ' A QR code is drawn inside the buyer signature box when the configured
                    ' template is longer than one character. It is a square of the box height
                    ' minus 2, placed against the box's right edge with a 1-unit inset.
                    If SharedData.AppConfig.Factor.QRCode.Trim.Length > 1 Then
                        Dim RecQR As Rectangle = .BuyerSignLoc
                        RecQR.Height = RecQR.Height - 2
                        RecQR.Width = RecQR.Height
                        RecQR.X = RecQR.X + (.BuyerSignLoc.Width - RecQR.Width - 1)
                        RecQR.Y = RecQR.Y + 1
                        Dim StrQR As String

                        ' Placeholders in the template are replaced with invoice values: the sums,
                        ' the payable amount, the tax total, the number, the row count (for both
                        ' count placeholders), the date and the buyer name. An empty postal code
                        ' or person ID becomes "1". Decimal values use their default string
                        ' conversion, except the unit price, which uses the configured Decimals.
                        StrQR = Language.ReversNumFromStandardText(Language.StandardText(SharedData.AppConfig.Factor.QRCode))
                        StrQR = StrQR.Replace(Language.StandardText("«جمعمبلغ»"), Sum)
                        StrQR = StrQR.Replace(Language.StandardText("«کدپستی»"), IIf(MainRow.PersonCodePosti.Trim.Length = 0, "1", MainRow.PersonCodePosti.Trim))
                        StrQR = StrQR.Replace(Language.StandardText("«شناسهملی»"), IIf(MainRow.PersonShenase.Trim.Length = 0, "1", MainRow.PersonShenase.Trim))
                        StrQR = StrQR.Replace(Language.StandardText("«جمعمقدار»"), SumRequest)
                        StrQR = StrQR.Replace(Language.StandardText("«قابلپرداخت»"), TotalPrice)
                        StrQR = StrQR.Replace(Language.StandardText("«جمعمالیات»"), SumMaliat)
                        StrQR = StrQR.Replace(Language.StandardText("«شماره»"), MainRow.Number)
                        StrQR = StrQR.Replace(Language.StandardText("«جمعتخفیف»"), SumArz)
                        StrQR = StrQR.Replace(Language.StandardText("«تعداد»"), RowsArray.Length)
                        StrQR = StrQR.Replace(Language.StandardText("«تعدادبند»"), RowsArray.Length)
                        ' The QR date always uses "/" separators, and its century follows
                        ' TarikhBaGharn rather than the layout's PrintCentury.
                        StrQR = StrQR.Replace(Language.StandardText("«تاريخ»"), ts.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
                        StrQR = StrQR.Replace(Language.StandardText("«خریدار»"), BuyerName)
                        Dim GName As String = String.Empty
                        Dim FNetPrice As Decimal = 0
                        ' The goods placeholders use only the first sorted row, so an invoice with
                        ' no rows gives an empty name and a price of 0.
                        If RowsArray.Length > 0 Then
                            With RowsArray(0)
                                FNetPrice = .NetPrice
                                Dim Gds As dsAccounts.AccListRow = SharedData.FindAccListRow(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2, False, False)
                                If Gds IsNot Nothing Then GName = Gds.Title
                            End With
                        End If
                        StrQR = StrQR.Replace(Language.StandardText("«کالا-»"), GName)
                        StrQR = StrQR.Replace(Language.StandardText("«کالا»"), Common.GetShortAccountName(GName))
                        StrQR = StrQR.Replace(Language.StandardText("«فی»"), FNetPrice.ToString("N" & SharedData.AppConfig.Factor.Decimals))

                        ' Only the first bracket pair is evaluated. The text between "[" and the
                        ' next "]" is replaced with what DorraTia.Tools.CalcFloat returns for it,
                        ' so "x[12]y" becomes "x" followed by CalcFloat("12") and then "y".
                        If StrQR.Contains("[") AndAlso StrQR.Contains("]") Then
                            Dim Ind0 As Integer = StrQR.IndexOf("[")
                            Dim Ind1 As Integer = StrQR.IndexOf("]", Ind0)
                            StrQR = StrQR.Substring(0, Ind0) & DorraTia.Tools.CalcFloat(StrQR.Substring(Ind0 + 1, Ind1 - Ind0 - 1).Trim) & StrQR.Substring(Ind1 + 1)
                        End If
                        DrawImage(gr, False, RecQR, Global.Tools.[Shared].GenerateQRCode(StrQR.ToString, Color.Black, Color.White))
                    End If
                End If
                StrFormat.Alignment = StringAlignment.Near
                StrFormat.LineAlignment = StringAlignment.Near
                If SharedData.AppConfig.Factor.PrintRecForNumbers Then DrawRectangle(gr, False, .NumberLoc)
                ' The invoice number, or the user number with PrintUserNumber, is passed through
                ' AddZero with NumberLen before drawing.
                If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Number, .ValueFont, .NumberLoc, AddZero(IIf(SharedData.AppConfig.Factor.PrintUserNumber, MainRow.UserNumber, MainRow.Number), SharedData.AppConfig.Factor.NumberLen), Nothing) = False Then Exit Sub
                If SharedData.AppConfig.Factor.PrintTaxs Then
                    ' Taxid and Irtaxid are shown only when they are 22 or 23 characters long
                    ' after trimming, and anything else draws an empty string in their box. A null
                    ' TaxUID is set to empty inside MainRow itself.
                    If Not MainRow.IsTaxidNull AndAlso (MainRow.Taxid.Trim.Length = 23 Or MainRow.Taxid.Trim.Length = 22) Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Taxid, .ValueFont, .TaxidLoc, MainRow.Taxid, Nothing) = False Then Exit Sub
                    Else
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Taxid, .ValueFont, .TaxidLoc, String.Empty, Nothing) = False Then Exit Sub
                    End If
                    If Not MainRow.IsIrtaxidNull AndAlso (MainRow.Irtaxid.Trim.Length = 23 Or MainRow.Irtaxid.Trim.Length = 22) Then
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.IrTaxid, .ValueFont, .IrTaxidLoc, MainRow.Irtaxid, Nothing) = False Then Exit Sub
                    Else
                        If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.IrTaxid, .ValueFont, .IrTaxidLoc, String.Empty, Nothing) = False Then Exit Sub
                    End If
                    If MainRow.IsTaxUIDNull Then MainRow.TaxUID = String.Empty
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxRef, .ValueFont, .TaxRefLoc, MainRow.TaxUID.ToString, Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxStatus, .ValueFont, .TaxStatusLoc, TaxStatus, Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.IrTaxNum, .ValueFont, .IrTaxNumLoc, IrNumber, Nothing) = False Then Exit Sub
                    ' Unlike the Xor toggles, Or sets the right-to-left bit for the form-type text
                    ' whether or not it was already set.
                    StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TaxFormType, .ValueFont, .TaxFormTypeLoc, TaxIns, Nothing) = False Then Exit Sub
                End If
                If SharedData.AppConfig.Factor.PrintFormNums Then
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.TolidAz, .ValueFont, .TolidAzLoc, CreatedFrom, Nothing) = False Then Exit Sub
                    If DrawText(gr, IsScreen AndAlso Me.ActiveItem = ActiveItems.Tolid, .ValueFont, .TolidLoc, CreatedTo, Nothing) = False Then Exit Sub
                End If

                ' FactorRightText is written vertically in a 10-wide strip to the right of the
                ' detail area, placed at the Far end of its height. The vertical flag is toggled
                ' back afterwards.
                rec.Y = .DetailLoc.Top
                rec.Height = .DetailLoc.Height
                rec.X = .DetailLoc.Right
                rec.Width = 10
                StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionVertical
                StrFormat.LineAlignment = StringAlignment.Far
                StrFormat.Alignment = StringAlignment.Center
                If DrawText(gr, False, .LableFont, rec, SharedData.AppConfig.Factor.FactorRightText, Nothing) = False Then Exit Sub
                StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionVertical


            End If

            ' PrintForDarman adds a footer with the company address, phone and fax just below the
            ' seller signature box. The footer is twice that box's width and 10*ZoomRatio tall.
            If SharedData.AppConfig.Factor.PrintForDarman Then
                rec = .SellerSignLoc
                rec.Y = rec.Bottom
                rec.Width = rec.Width + rec.Width
                rec.Height = 10 * ZoomRatio
                If DrawText(gr, False, .ValueFont, rec, "آدرس:" & SharedData.AppConfig.Company.Address & "    " & _
                     "تلفن:" & SharedData.AppConfig.Company.Tel & "     " & _
                     "فكس:" & SharedData.AppConfig.Company.Fax, Nothing) = False Then Exit Sub
            End If
            ' Watermarks are enabled per DefineType: an image over the margin area, the form title
            ' through DrawText45 over the same area, or both.
            If SharedData.AppConfig.Factor.ShowWatermakImage(Me.DefineType) Then DrawWaretmarkImage(gr, .Margin, .WatermarkImg)
            If SharedData.AppConfig.Factor.ShowWatermakText(DefineType) Then
                If DrawText45(gr, False, .TitleFont, .Margin, Common.FactorFormName(MainRow.Type, 1)) = False Then Exit Sub
            End If
        End With
    End Sub

End Class
