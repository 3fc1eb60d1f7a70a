' Draws a point-of-sale receipt (logo, header fields, item table, totals, notes and a cut line)
' onto a Graphics, both as the on-screen layout preview and for printing, and handles selecting
' items on the paper panel. DrawItems sets the order and positions; DrawText, DrawImage,
' DrawRectangle and DrawLine each shift a layout rectangle by ActivePOS.Margin and, when printing,
' subtract CalibrateX/CalibrateY. These helpers read the shared fields _IsScreen, StrFormat,
' ZoomRatio and DefinePOS instead of taking them as arguments, so DrawItems must set _IsScreen
' first and set StrFormat's alignment before each text call. In design mode the item named by
' ActiveItem is outlined with ActivePen.
Imports AccWin.AccTools
Imports AccWin.AccData.dsPOSTableAdapters
Imports AccWin.AccData.dsPOS
Imports AccWin.AccData.dsPOS.ViwEmployeeSellRow
Imports AccWin.AccData.dsPOS.ViwPOSDetailRow
Imports System.Drawing.Printing

Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Lays out the whole receipt from ActivePOS and MainRow; IsScreen selects preview behaviour
    ''' (grey placeholders, zoom, auto-sizing the paper) over print behaviour (skip tiny items, 1:1
    ''' scale, calibration offsets).
    ''' </summary>
    Private Sub DrawItems(ByVal gr As Graphics, ByVal IsScreen As Boolean)
        Dim rec As Rectangle, sr As RectangleF
        Dim XSpace As Integer, YSpace As Integer

        ' Stored in a field because every drawing helper below reads _IsScreen instead of a
        ' parameter, so this must precede any helper call.
        _IsScreen = IsScreen

        nText += 1
        XSpace = 0
        YSpace = 0

        ' The pen is rebuilt on every pass; because the page unit below is millimetres, 0.2 gives
        ' a 0.2 mm rule line at scale 1.
        MyPen.Dispose()
        MyPen = New Pen(Color.Black, 0.2)

        StrFormat.LineAlignment = StringAlignment.Center
        StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft

        ' Printing always runs at scale 1, while the preview keeps the zoom chosen elsewhere;
        ' DrawText scales fonts by the same ratio.
        If Not IsScreen Then ZoomRatio = 1

        CalculateDetailRec()

        ' From here on, every layout coordinate and measured width is in millimetres.
        gr.PageUnit = GraphicsUnit.Millimeter

        StrFormat.Trimming = StringTrimming.Character

        With ActivePOS
            Dim dr As dsPOS.ViwPOSDetailRow()
            dr = MainRow.GetViwPOSDetailRows

            ' Sorting with RowComparer fixes the row order, which also decides the row numbers
            ' printed in the last column.
            Dim RC = New RowComparer
            Array.Sort(dr, RC)

            gr.PageScale = ZoomRatio

            If IsScreen Then
                Try
                    sr.X = 0
                    sr.Y = 0
                    sr.Width = Paper.Width * DPM * ZoomRatio
                    sr.Height = Paper.Height * DPM * ZoomRatio
                Catch ex As Exception

                End Try
            End If

            ' Writes the placeholder into the data row itself, so it stays in MainRow after
            ' drawing.
            If MainRow.IsPersonNameNull Then
                MainRow.PersonName = "«نامشخص»"
            End If

            ' Xor flips the right-to-left bit and Or then sets it, so the flag always ends up set:
            ' if it was on, Xor clears it and Or restores it; if it was off, Xor sets it.
            StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
            StrFormat.FormatFlags = (StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft)

            ' This rectangle, the first item row, is used only to give the column width when
            ' measuring order codes further down.
            rec = .DetailLoc
            rec.Y += .DetailTitleHeight
            rec.Height = .ItemHeight

            ' Each header item is drawn only when its bit in ShowFlag is set. A False return from
            ' a helper aborts the rest of the receipt, although the helpers shown always return
            ' True.
            If (.ShowFlag And POSPrintFlags.ShowLogo) > 0 Then
                If Not DrawImage(gr, IsScreen AndAlso ActiveItem = ActiveItems.Logo, .LogoLoc, .LogoFile) Then Exit Sub
            End If
            If (.ShowFlag And POSPrintFlags.ShowSellerName) > 0 Then
                StrFormat.Alignment = StringAlignment.Center
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SelectName, .SellerNameFont, .SellerNameLoc,
                   SharedData.AppConfig.POS.SellerName, .Margin) Then Exit Sub
            End If

            If (.ShowFlag And POSPrintFlags.ShowFactorNo) > 0 Then
                StrFormat.Alignment = StringAlignment.Far
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLbl, .LableFont, .NumberLblLoc, "شماره فاكتور:") Then Exit Sub
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Number, .ValueFont, .NumberLoc, MainRow.Number) Then Exit Sub
            End If
            ' The date value is drawn with the company's calendar and century settings and '/' as
            ' the separator.
            Dim prsDate = New DorraTia.PersianDate(MainRow._Date)
            If (.ShowFlag And POSPrintFlags.ShowDate) > 0 Then
                StrFormat.Alignment = StringAlignment.Far
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOfLbl, .LableFont, .DateLblLoc, "تاريخ:") Then Exit Sub
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOf, .ValueFont, .DateLoc,
                                prsDate.Value(SharedData.AppConfig.Company.TarikhShamsi, False,
                                              Not SharedData.AppConfig.Company.TarikhBaGharn, "/")) _
                Then _
                    Exit Sub
            End If
            If (.ShowFlag And POSPrintFlags.ShowDebitName) > 0 Then
                StrFormat.Alignment = StringAlignment.Far
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DebitLbl, .LableFont, .DebitLblLoc, "طرف حساب:") Then Exit Sub
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Debit, .ValueFont, .DebitLoc, "صندوق") Then Exit Sub
            End If
            If (.ShowFlag And POSPrintFlags.ShowTime) > 0 Then
                StrFormat.Alignment = StringAlignment.Far
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.TimeLbl, .LableFont, .TimeLblLoc, "ساعت:") Then _
                    Exit Sub
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Time, .ValueFont, .TimeLoc, MainRow._Date.ToShortTimeString) _
                Then _
                    Exit Sub
            End If

            ' Frames the area covering the number, date, debit and time fields, as computed by
            ' GetTitleRec.
            DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.TitleItems, GetTitleRec())

            ' The table height grows with the row count, e.g. a title height of 8 plus 5 rows of 6
            ' gives 38. The gap between the summary top and the new table bottom, less 1, is then
            ' passed to MoveUpSummary; this changes the layout before anything below is drawn.
            .DetailLoc.Height = .DetailTitleHeight + dr.Length * .ItemHeight
            MoveUpSummary(.SummaryLoc.Top - 1 - .DetailLoc.Bottom)


            Dim Index = 1
            Dim CodeWidth As Integer = 0
            Dim Code As String = ""
            Dim PriceWidth As Integer
            ' Finds the widest order code, measured with a leading space in the digit font, so the
            ' title column can keep a fixed slot for codes. The result is rounded into an Integer
            ' and stays 0 when codes are off or all null.
            If SharedData.AppConfig.POS.PrintCode Then
                For Each ROW As dsPOS.ViwPOSDetailRow In dr
                    If Not ROW.IsOrderCodeNull Then
                        Code = ROW.OrderCode
                        CodeWidth = Math.Max(CodeWidth, gr.MeasureString(" " & Code, .DetailDigitFont, rec.Width, StrFormat).Width)
                    End If
                Next
            End If
            ' The printed sum is recomputed from the item rows, not read from MainRow.
            Dim totPrice As Decimal = 0

            For Each Row In dr
                totPrice += Row.TotalPrice
            Next

            ' Header cells run left to right from DetailLoc.X: total, unit price, unit, quantity,
            ' title, and the row-number column, which gets whatever width is left. With a width of
            ' 0, X = Right gives the left edge. For example, 80 − (15+12+8+8+25) leaves 12 mm for
            ' the row number.
            StrFormat.Alignment = StringAlignment.Center
            PriceWidth = .DetailLoc.Width
            rec = .DetailLoc
            rec.Height = .DetailTitleHeight
            rec.Width = 0

            rec.X = rec.Right
            rec.Width = .TotalPriceWidth
            PriceWidth -= .TotalPriceWidth
            ' Header cells pass False for IsActive, so they are never outlined in design mode.
            If Not DrawText(gr, False, .DetailTitleFont, rec, "مبلغ كل(" & SharedData.AppConfig.Company.PriceUnit & ")") Then Exit Sub

            rec.X = rec.Right
            rec.Width = .NetPriceWidth
            PriceWidth -= .NetPriceWidth
            If Not DrawText(gr, False, .DetailTitleFont, rec, "فـي(" & SharedData.AppConfig.Company.PriceUnit & ")") Then Exit Sub

            rec.X = rec.Right
            rec.Width = .UnitWidth
            PriceWidth -= .UnitWidth
            If Not DrawText(gr, False, .DetailTitleFont, rec, "واحد") Then Exit Sub

            rec.X = rec.Right
            rec.Width = .ValueWidth
            PriceWidth -= .ValueWidth
            If Not DrawText(gr, False, .DetailTitleFont, rec, "مقدار") Then Exit Sub

            rec.X = rec.Right
            rec.Width = .TitleWidth
            PriceWidth -= .TitleWidth
            If Not DrawText(gr, False, .DetailTitleFont, rec, "شــــرح") Then Exit Sub

            rec.X = rec.Right
            rec.Width = PriceWidth
            If Not DrawText(gr, False, .DetailTitleFont, rec, "رديف") Then Exit Sub

            Index = 1
            rec.Y = .DetailLoc.Y + .DetailTitleHeight
            ' Outer border of the table, followed by the rule under the header row.
            DrawRectangle(gr, False, .DetailLoc)

            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DetailTitleHeight,
                     .DetailLoc.Left, .DetailLoc.Top + .DetailTitleHeight, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight)

            ' Each column edge is drawn here only when it lies strictly inside the table; the loop
            ' after the rows draws the edges unconditionally.
            rec.X = rec.Right
            rec.Width = .TotalPriceWidth
            If rec.Right > 0 AndAlso rec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TotalPriceLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)
            End If

            rec.X = rec.Right
            rec.Width = .NetPriceWidth
            If rec.Right > 0 AndAlso rec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NetPriceLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)
            End If

            rec.X = rec.Right
            rec.Width = .UnitWidth
            If rec.Right > 0 AndAlso rec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.UnitLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)
            End If

            rec.X = rec.Right
            rec.Width = .ValueWidth
            If rec.Right > 0 AndAlso rec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)
            End If

            rec.X = rec.Right
            rec.Width = .TitleWidth
            If rec.Right > 0 AndAlso rec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TitleLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)
            End If

            ' Each row is drawn at rec.Y, which advances by ItemHeight; Index is 1-based and is
            ' printed as the row number.
            For Index = 1 To dr.Length
                Dim Row = dr(Index - 1)

                StrFormat.Alignment = StringAlignment.Near
                rec.X = .DetailLoc.X
                rec.Width = 0

                PriceWidth = .DetailLoc.Width
                rec.X = rec.Right
                rec.Width = .TotalPriceWidth
                PriceWidth -= .TotalPriceWidth
                ' Formatting gives up to two decimals with negatives in parentheses, and the group
                ' separator becomes '/'. With a comma separator, 1234567.5 becomes 1/234/567.5 and
                ' −2500 becomes (2/500).
                If Not DrawText(gr, False, .DetailDigitFont, rec, Row.TotalPrice.ToString("#,#0.##;(#,#0.##)").Replace(",", "/")) _
                    Then _
                    Exit Sub

                rec.X = rec.Right
                rec.Width = .NetPriceWidth
                PriceWidth -= .NetPriceWidth
                If Not DrawText(gr, False, .DetailDigitFont, rec, Row.NetPrice.ToString("#,#0.##;(#,#0.##)").Replace(",", "/")) _
                    Then _
                    Exit Sub
                StrFormat.Alignment = StringAlignment.Center

                rec.X = rec.Right
                rec.Width = .UnitWidth
                PriceWidth -= .UnitWidth
                If Not Row.IsUnitNameNull Then
                    If Not DrawText(gr, False, .DetailTextFont, rec, Row.UnitName) Then Exit Sub
                End If
                StrFormat.Alignment = StringAlignment.Near


                rec.X = rec.Right
                rec.Width = .ValueWidth
                PriceWidth -= .ValueWidth
                ' Quantities show up to three decimals without grouping, e.g. 2.5 gives 2.5 and
                ' zero gives 0.
                If Not DrawText(gr, False, .DetailDigitFont, rec, Row.Request.ToString("0.###;(0.###);0").Replace(",", "/")) _
                    Then _
                    Exit Sub

                rec.X = rec.Right
                rec.Width = .TitleWidth
                PriceWidth -= .TitleWidth

                Code = ""
                ' When codes are printed, the title cell gives up CodeWidth (scaled by zoom) on
                ' its right so the code can sit beside it.
                If SharedData.AppConfig.POS.PrintCode AndAlso Not Row.IsOrderCodeNull Then
                    Code = Row.OrderCode
                    rec.Width -= CodeWidth * ZoomRatio
                End If

                If Not DrawText(gr, False, .DetailTextFont, rec, Row.OrderTitle) Then Exit Sub


                If SharedData.AppConfig.POS.PrintCode AndAlso Not Row.IsOrderCodeNull Then
                    rec.X = rec.Right
                    ' The code cell takes exactly the width the title gave up, e.g. title column
                    ' 30 and CodeWidth 6 at zoom 1 leave a 24 mm title and a 6 mm code. A rule is
                    ' drawn on the code cell's left edge.
                    rec.Width = .TitleWidth - rec.Width
                    StrFormat.Alignment = StringAlignment.Far
                    If Not DrawText(gr, False, .DetailTextFont, rec, Code) Then Exit Sub
                    DrawLine(gr, False, rec.Left, rec.Top, rec.Left, rec.Bottom)
                End If

                StrFormat.Alignment = StringAlignment.Center
                rec.X = rec.Right
                rec.Width = PriceWidth
                ' The Integer index is converted implicitly to the String parameter.
                If Not DrawText(gr, False, .DetailTextFont, rec, Index) Then Exit Sub

                rec.X = .DetailLoc.X
                rec.Y += .ItemHeight

                ' Row separators go only between rows; the table border already closes the bottom.
                If Index < dr.Length Then _
                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, .DetailLoc.Left, rec.Y, .DetailLoc.Right, rec.Y)
            Next

            ' Vertical column edges are drawn after the rows so they span the final table height
            ' set earlier.
            rec.X = .DetailLoc.X
            rec.Width = 0

            rec.X = rec.Right
            rec.Width = .TotalPriceWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TotalPriceLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)

            rec.X = rec.Right
            rec.Width = .NetPriceWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NetPriceLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)

            rec.X = rec.Right
            rec.Width = .UnitWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.UnitLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)

            rec.X = rec.Right
            rec.Width = .ValueWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)

            rec.X = rec.Right
            rec.Width = .TitleWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TitleLine, rec.Right, .DetailLoc.Top, rec.Right, .DetailLoc.Bottom)

            StrFormat.Alignment = StringAlignment.Near
            ' Summary values pass SummaryLoc as the container, so any value lying outside the
            ' summary box is greyed on screen and skipped when printing.
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Sum, .SummaryDigitFont, .SumLoc, totPrice.ToString("#,#0.##;(#,#0.##)").Replace(",", "/"), .SummaryLoc) Then Exit Sub

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayPos, .SummaryDigitFont, .PayPosLoc, MainRow.PayPOS.ToString("#,#0.##;(#,#0.##)").Replace(",", "/"), .SummaryLoc) Then _
               Exit Sub

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Discont, .SummaryDigitFont, .DiscontLoc, MainRow.Discont.ToString("#,#0.##;(#,#0.##)").Replace(",", "/"), .SummaryLoc) Then Exit Sub
            ' The payable amount is cash plus card payment. Unless rial printing is on it is
            ' divided by 10, e.g. 125000 becomes 12500. With the type option on, rial mode appends
            ' the company price unit and the other mode appends a fixed currency word.
            Dim Payable As Decimal = MainRow.PayCash + MainRow.PayPOS
            If Not SharedData.AppConfig.POS.PrintPayAsRial Then
                Payable /= 10
            End If
            Dim PayableText = Payable.ToString("#,#0.##;(#,#0.##)").Replace(",", "/")
            If SharedData.AppConfig.POS.PrintPayAsType Then
                If SharedData.AppConfig.POS.PrintPayAsRial Then
                    PayableText &= " " & SharedData.AppConfig.Company.PriceUnit
                Else
                    PayableText &= " تومان"
                End If
            End If
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Payable, .PayableDigitFont, .PayableLoc, PayableText, .SummaryLoc) Then Exit Sub

            StrFormat.LineAlignment = StringAlignment.Center

            StrFormat.Alignment = StringAlignment.Center

            ' Recomputed from MainRow because Payable was divided above; the amount in words has
            ' its own rial and type settings.
            Payable = MainRow.PayCash + MainRow.PayPOS
            If Not SharedData.AppConfig.POS.PrintPayLetterAsRial Then
                Payable /= 10
            End If
            PayableText = DorraTia.Tools.Num2Alphabet(Payable)
            If SharedData.AppConfig.POS.PrintPayLetterAsType Then
                If SharedData.AppConfig.POS.PrintPayLetterAsRial Then
                    PayableText &= " " & SharedData.AppConfig.Company.PriceUnit
                Else
                    PayableText &= " تومان"
                End If
            End If
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayableAlphabet, .PayableAlphabetFont, .PayableAlphabetLoc,
                   PayableText) _
            Then _
                Exit Sub

            StrFormat.LineAlignment = StringAlignment.Near
            StrFormat.Alignment = StringAlignment.Near

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Description, .DescriptionFont, .DescriptionLoc, MainRow.Description) _
            Then _
                Exit Sub

            nText -= 1
            DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Summary, .SummaryLoc)
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.SumLine, .SumWidth, .SummaryLoc.Top, .SumWidth, .SummaryLoc.Bottom)
            ' AndAlso binds tighter than OrElse, so the box is drawn when the payable item is
            ' selected on screen, or when the setting is on and the payable area overlaps the
            ' summary.
            If IsScreen AndAlso ActiveItem = ActiveItems.Payable OrElse _
                (SharedData.AppConfig.POS.PrintPayableInRectangle _
                AndAlso .PayableLoc.IntersectsWith(.SummaryLoc)) Then _
                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Payable, .PayableLoc)

            Dim txt = SharedData.AppConfig.POS.POSName
            StrFormat.Alignment = StringAlignment.Far
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.SumLbl, .SummaryTextFont, .SumLblLoc, "جمـع:", .SummaryLoc) _
            Then _
                Exit Sub

            txt = "پرداخت با كارت:"
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayPosLbl, .SummaryTextFont, .PayPosLblLoc, txt, .SummaryLoc) _
            Then _
                Exit Sub

            txt = "تخفيف :"
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DiscontLbl, .SummaryTextFont, .DiscontLblLoc, txt, .SummaryLoc) _
            Then _
                Exit Sub

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayableLbl, .PayableTextFont, .PayableLblLoc, "قابل پرداخت:", .SummaryLoc) _
            Then _
                Exit Sub

            If SharedData.AppConfig.POS.PrintPayableInAlphabetRectangle Then
                DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.PayableAlphabet, .PayableAlphabetLoc)
            End If

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DescriptionLbl, .DescriptionLblFont, .DescriptionLblLoc, "توضيحات:") _
            Then _
                Exit Sub


            StrFormat.LineAlignment = StringAlignment.Center

            StrFormat.Alignment = StringAlignment.Center

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Note1, .Note1Font, .Note1Loc, SharedData.AppConfig.POS.Note1) _
            Then _
                Exit Sub

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Note2, .Note2Font, .Note2Loc, SharedData.AppConfig.POS.Note2) _
            Then _
                Exit Sub

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Note3, .Note3Font, .Note3Loc, SharedData.AppConfig.POS.Note3) _
           Then _
                Exit Sub

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.NoteEnd, .NoteEndFont, .NoteEndLoc, SharedData.AppConfig.POS.NoteEnd) Then Exit Sub

            ' A dashed cut line across the full paper width, 1 mm below the end note and shifted
            ' by the top margin.
            gr.DrawLine(pDash, 0, .NoteEndLoc.Bottom + 1 + .Margin.Top, Paper.Width, .NoteEndLoc.Bottom + 1 + .Margin.Top)
            If IsScreen Then

                ' On screen the paper height is fitted to the end note: bottom 120 with top margin
                ' 5 gives 128. After resizing, the whole receipt is redrawn, and the recursion
                ' stops once a pass finds the height already equal.
                If Paper.Height <> .NoteEndLoc.Bottom + 2 + 1 + .Margin.Top Then

                    Paper.Height = .NoteEndLoc.Bottom + 2 + 1 + .Margin.Top
                    SetPictureSize()
                    DrawItems(gr, IsScreen)
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' Draws one text item inside Loc shifted by the margin. Container, when it has a non-zero
    ''' width, is the box the item must overlap to be printed. Whenever drawing is done, or the item
    ''' is skipped on purpose, it returns True.
    ''' </summary>
    Function DrawText(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal ItemFont As Font, ByVal Loc As Rectangle, ByVal Text As String, Optional ByVal Container As Rectangle = Nothing) As Boolean

        dt += 1
        ' A null text draws nothing, not even the design outline.
        If Text Is Nothing Then Return True

        ' When printing, items collapsed to a height of 2 or less are treated as hidden.
        If Loc.Height <= 2 AndAlso Not _IsScreen Then Return True

        Dim TextBrush As SolidBrush = Brsh

        ' AndAlso binds first: the item counts as hidden when it is too short, or when a container
        ' was given and the item lies outside it. Hidden items are drawn in grey on screen and
        ' skipped in print.
        If Loc.Height <= 2 OrElse Container.Width <> 0 AndAlso Not Loc.IntersectsWith(Container) Then
            If _IsScreen Then TextBrush = GrayBrsh Else Return True
        End If

        ' Blank text on screen gets a placeholder so the item stays visible and selectable.
        If Text.Trim.Length <= 0 AndAlso _IsScreen Then Text = "«خالي»"
        Dim r As RectangleF
        r.X = Loc.X + ActivePOS.Margin.Left
        r.Y = Loc.Y + ActivePOS.Margin.Top
        r.Width = Loc.Width
        r.Height = Loc.Height
        If Not _IsScreen Then
            If r.Width <= 2 OrElse r.Height <= 2 Then _
                Return True
            r.X -= CalibrateX
            r.Y -= CalibrateY
        End If

        If r.Width > 0 Then
            ' A scaled copy of the font is made for each call and disposed after use, so the
            ' caller's font is never changed.
            Dim f As New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)

            Common.DrawMillimetreText(gr, Text, f, TextBrush, r, StrFormat, _IsScreen)
            f.Dispose()
            ' In design mode the active item is outlined with its full rectangle.
            If DefinePOS AndAlso IsActive Then
                gr.DrawRectangle(ActivePen, r.X, r.Y, r.Width, r.Height)
            End If
        Else
            ' A zero or negative width draws no text; on screen, the active item shows only a
            ' vertical marker so it can still be seen.
            If DefinePOS AndAlso IsActive Then
                gr.DrawLine(ActivePen, r.X, r.Y, r.X, r.Y + r.Height)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Draws the image file scaled into Loc. A missing file draws nothing, but the design outline
    ''' is still shown.
    ''' </summary>
    Function DrawImage(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal Loc As Rectangle, ByVal ImageFile As String) As Boolean
        ' Tiny areas are skipped unless in design mode, where they still need to be visible.
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not DefinePOS Then
            Return True
        End If

        Dim r As RectangleF
        r.X = Loc.X + ActivePOS.Margin.Left
        r.Y = Loc.Y + ActivePOS.Margin.Top
        r.Width = Loc.Width
        r.Height = Loc.Height
        If Not _IsScreen Then
            r.X -= CalibrateX
            r.Y -= CalibrateY
        End If

        If r.Width > 0 Then
            If IO.File.Exists(ImageFile) Then
                ' Using disposes the image right after drawing, which releases the file that
                ' FromFile keeps open.
                Using img = Drawing.Image.FromFile(ImageFile)
                    gr.DrawImage(img, r.X, r.Y, r.Width, r.Height)
                End Using
            End If
            If DefinePOS AndAlso IsActive Then
                gr.DrawRectangle(ActivePen, r.X, r.Y, r.Width, r.Height)
            End If
        Else
            If DefinePOS AndAlso IsActive Then
                gr.DrawLine(ActivePen, r.X, r.Y, r.X, r.Y + r.Height)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Draws a frame around Loc shifted by the margin. Loc is passed by value, so the shift does
    ''' not reach the caller's layout.
    ''' </summary>
    Private Sub DrawRectangle(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal Loc As Rectangle)
        ' In print, frames of 2 mm or less in either direction are skipped; on screen they are
        ' drawn in grey further down.
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not _IsScreen Then
            Exit Sub
        End If

        Loc.X += ActivePOS.Margin.Left
        Loc.Y += ActivePOS.Margin.Top
        If Not _IsScreen Then
            Loc.X -= CalibrateX
            Loc.Y -= CalibrateY
        End If

        If DefinePOS AndAlso IsActive Then
            gr.DrawRectangle(ActivePen, Loc)
        ElseIf (Loc.Width <= 2 OrElse Loc.Height <= 2) Then
            gr.DrawRectangle(Pens.Gray, Loc)
        Else
            gr.DrawRectangle(MyPen, Loc)
        End If
    End Sub
    ''' <summary>
    ''' Shifts both ends by the margin, and in print also by the calibration offsets, before drawing
    ''' a line in the active, grey or normal pen.
    ''' </summary>
    Private Sub DrawLine(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal Left As Integer, ByVal Top As Integer, ByVal Right As Integer, ByVal Bottom As Integer)
        Left += ActivePOS.Margin.Left
        Top += ActivePOS.Margin.Top
        Right += ActivePOS.Margin.Left
        Bottom += ActivePOS.Margin.Top
        If Not _IsScreen Then
            ' A line spanning less than 2 in both directions is treated as hidden in print and
            ' drawn grey on screen.
            If Bottom - Top < 2 AndAlso Right - Left < 2 Then Exit Sub
            Left -= CalibrateX
            Top -= CalibrateY
            Right -= CalibrateX
            Bottom -= CalibrateY
        End If

        If DefinePOS AndAlso IsActive Then
            gr.DrawLine(ActivePen, Left, Top, Right, Bottom)
        ElseIf Bottom - Top < 2 AndAlso Right - Left < 2 Then
            gr.DrawLine(Pens.Gray, Left, Top, Right, Bottom)
        Else
            gr.DrawLine(MyPen, Left, Top, Right, Bottom)
        End If
    End Sub

    Private Sub pnlPaper_LostFocus(sender As Object, e As EventArgs) Handles pnlPaper.LostFocus
        ' Runs only while focus is still somewhere in this form; it clears the selection and
        ' repaints so the highlight disappears.
        If ContainsFocus Then
            ActiveItem = ActiveItems.None
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Hit test for a vertical line with ±1 tolerance: for x = 50, points at x 49 to 51 with y from
    ''' y1 to y2 inclusive count as on the line.
    ''' </summary>
    Private Function VertLineContains(ByVal y1 As Integer, ByVal y2 As Integer, ByVal x As Integer, ByVal P As Point) As Boolean
        Return P.X <= x + 1 AndAlso P.X >= x - 1 AndAlso P.Y >= y1 AndAlso P.Y <= y2
    End Function
    ''' <summary>
    ''' Same tolerance for a horizontal line, applied to y, with x from x1 to x2 inclusive.
    ''' </summary>
    Private Function HorizLineContains(ByVal x1 As Integer, ByVal x2 As Integer, ByVal y As Integer, ByVal P As Point) As Boolean
        Return P.X >= x1 AndAlso P.X <= x2 AndAlso P.Y >= y - 1 AndAlso P.Y <= y + 1
    End Function
    ''' <summary>
    ''' Only single left clicks in design mode are handled; the press point is stored and AbortClick
    ''' is reset before the click handler runs.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseDown
        If Not DefinePOS Then Exit Sub
        If Not (e.Button = MouseButtons.Left) Then Return
        If e.Clicks > 1 Then Exit Sub
        MouseDownStart = e.Location
        AbortClick = False
        pnlPaper_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Builds the box framing the header fields from the number, date, debit and time label and
    ''' value areas. Rectangle.Union uses the outer edges of both inputs, so a zero-sized area at
    ''' the origin still extends the result to it.
    ''' </summary>
    Private Function GetTitleRec() As Rectangle
        Dim Rec As Rectangle, Rec1 As Rectangle

        Rec = Rectangle.Union(ActivePOS.NumberLblLoc, ActivePOS.NumberLoc)
        Rec1 = Rectangle.Union(ActivePOS.DateLblLoc, ActivePOS.DateLoc)
        Dim Rec2 = Rectangle.Union(ActivePOS.DebitLblLoc, ActivePOS.DebitLoc)
        Dim Rec3 = Rectangle.Union(ActivePOS.TimeLblLoc, ActivePOS.TimeLoc)

        Rec = Rectangle.Union(Rec, Rec1)
        Rec1 = Rectangle.Union(Rec2, Rec3)

        Rec = Rectangle.Union(Rec, Rec1)

        ' The box grows by 1 on the top and left sides only while they stay above zero, and width
        ' and height each gain 1.
        If Rec.X > 0 Then
            Rec.X -= 1
        End If
        If Rec.Y > 0 Then
            Rec.Y -= 1
        End If
        Rec.Width += 1
        Rec.Height += 1

        ' Rec already contains Rec1, so this union returns Rec itself.
        Return Rectangle.Union(Rec, Rec1)
    End Function

End Class
