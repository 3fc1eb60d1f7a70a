' Sets up and prints a point-of-sale receipt whose layout is a set of rectangles, widths, flags
' and fonts held on ActivePOS, with Paper giving the page size. On load, LoadDefaults fills
' ActivePOS when no saved definition row exists. ApplyOptions then fits the item area to the
' invoice's row count and shifts every block below it through MoveUpSummary, and SetPictureSize
' and SetAutoZoomRatio size the on-screen preview. btnPrint_Click derives the paper height from
' the moved end note and prints, which raises PrintDocument1_PrintPage to draw one page through
' DrawItems. ActivePOS is shared and changed in place by all of these steps, so their order
' decides the printed layout.
Imports System.Drawing.Printing
Imports AccWin.AccTools
Imports DorraTia
Imports POS.dsPOS

Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

#Region "Font Settings"

#End Region


    ''' <summary>
    ''' Fills ActivePOS with a second layout that nothing in this file calls. The logo sits at the
    ''' right end of the seller name's band (x 52 to 72), the header rows start at 21, the items at
    ''' 36 and the summary at 58, and Note1 and Note2 share one band side by side.
    ''' </summary>
    Private Sub LoadDefaultsType2()
        With ActivePOS
            Paper.Width = 80
            Paper.Height = 5008
            ' The flags are joined with Or into one bit set, so each block is turned on just by
            ' naming its flag in this list.
            .ShowFlag = POSPrintFlags.ShowLogo _
                        Or POSPrintFlags.ShowSellerName _
                        Or POSPrintFlags.ShowFactorNo _
                        Or POSPrintFlags.ShowDate _
                        Or POSPrintFlags.ShowTime _
                        Or POSPrintFlags.ShowDebitName _
                        Or POSPrintFlags.ShowTitle _
                        Or POSPrintFlags.ShowNetPrice _
                        Or POSPrintFlags.ShowTotalPrice _
                        Or POSPrintFlags.ShowRequest _
                        Or POSPrintFlags.ShowPayable _
                        Or POSPrintFlags.ShowNote1 _
                        Or POSPrintFlags.ShowNote2 _
                        Or POSPrintFlags.ShowNote3 _
                        Or POSPrintFlags.ShowNoteEnd


            ' The other rectangles use this margin's origin as 0,0. A width of 72 fills the area
            ' inside it (80 - 4 - 4 = 72).
            .Margin = New Rectangle(4, 4, 72, 3276)
            .LogoLoc = New Rectangle(52, 0, 20, 20)
            .SellerNameLoc = New Rectangle(0, 0, 52, 20)

            ' Labels sit to the right of their values, as in a right-to-left layout. The number
            ' label spans 50 to 71 and its value spans 35 to 50.
            .NumberLblLoc = New Rectangle(50, 21, 21, 7)
            .NumberLoc = New Rectangle(35, 21, 15, 7)
            .DebitLblLoc = New Rectangle(50, 28, 21, 7)
            .DebitLoc = New Rectangle(35, 28, 15, 7)

            .DateLblLoc = New Rectangle(26, 21, 13, 7)
            .DateLoc = New Rectangle(0, 21, 26, 7)
            .TimeLblLoc = New Rectangle(25, 28, 13, 7)
            .TimeLoc = New Rectangle(0, 28, 26, 7)

            .BuyerTitleLblLoc = New Rectangle(0, 29, 52, 1)
            .BuyerTitleLoc = New Rectangle(0, 29, 20, 1)

            ' The column widths add up to 22 + 17 + 0 + 11 + 17 = 67, and 67 + 5 = 72 is not above
            ' 72, so CalculateDetailRec would leave TitleWidth unchanged for this layout.
            .DetailLoc = New Rectangle(0, 36, 72, 21)
            .DetailTitleHeight = 7
            .ItemHeight = 7
            .TotalPriceWidth = 22
            .NetPriceWidth = 17
            .UnitWidth = 0
            .ValueWidth = 11
            .TitleWidth = 17
            .CodeWidth = 0


            ' SumWidth must be set before the rectangles below, because they read it. Setting it
            ' later would leave them built from whatever value was there before.
            .SumWidth = 30
            ' SummaryLoc spans 58 to 86, which covers four 7-high rows. In order these are sum 58,
            ' discount 65, payable 72 and PayPos 79, so PayPos sits below Payable even though it
            ' is set first.
            .SummaryLoc = New Rectangle(0, 58, 72, 28)
            .SumLblLoc = New Rectangle(.SumWidth, 58, 30, 7)
            .SumLoc = New Rectangle(0, 58, .SumWidth, 7)
            .DiscontLblLoc = New Rectangle(.SumWidth, 65, 30, 7)
            .DiscontLoc = New Rectangle(0, 65, .SumWidth, 7)
            .PayPosLblLoc = New Rectangle(.SumWidth, 79, 30, 7)
            .PayPosLoc = New Rectangle(0, 79, .SumWidth, 7)
            .PayableLblLoc = New Rectangle(.SumWidth, 72, 30, 7)
            .PayableLoc = New Rectangle(0, 72, .SumWidth, 7)

            .DescriptionLblLoc = New Rectangle(57, 87, 15, 7)
            .DescriptionLoc = New Rectangle(0, 87, 57, 7)
            .PayableAlphabetLoc = New Rectangle(0, 94, 72, 9)
            .Note1Loc = New Rectangle(41, 103, 31, 17)
            .Note2Loc = New Rectangle(0, 103, 45, 17)
            .Note3Loc = New Rectangle(0, 121, 72, 8)
            .NoteEndLoc = New Rectangle(0, 129, 72, 9)

            ' Each size is in points because GraphicsUnit.Point is passed, whatever unit the
            ' drawing surface uses.
            .TitleFont = New Font("B Titr", 14, FontStyle.Bold, GraphicsUnit.Point)
            .LableFont = New Font("B Nazanin", 12, FontStyle.Bold, GraphicsUnit.Point)
            .ValueFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .SellerNameFont = New Font("IranNastaliq", 28, FontStyle.Regular, GraphicsUnit.Point)
            .BuyerNameFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .DetailTitleFont = New Font("B Titr", 10, FontStyle.Bold, GraphicsUnit.Point)
            .DetailTextFont = New Font("B Koodak", 11, FontStyle.Bold, GraphicsUnit.Point)
            .DetailDigitFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .SummaryTextFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .SummaryDigitFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .PayableTextFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .PayableDigitFont = New Font("B Yekan", 14, FontStyle.Bold, GraphicsUnit.Point)
            .PayableAlphabetFont = New Font("B Traffic", 18, FontStyle.Regular, GraphicsUnit.Point)
            .DescriptionLblFont = New Font("B Titr", 9, FontStyle.Bold, GraphicsUnit.Point)
            .DescriptionFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .Note1Font = New Font("IranNastaliq", 24, FontStyle.Regular, GraphicsUnit.Point)
            .Note2Font = New Font("B Titr", 14, FontStyle.Bold, GraphicsUnit.Point)
            .Note3Font = New Font("B Sina", 14, FontStyle.Bold, GraphicsUnit.Point)
            .NoteEndFont = New Font("B Yekan", 20, FontStyle.Regular, GraphicsUnit.Point)
            ' Both layouts take the logo path from the shared application config, so the choice of
            ' layout never changes the logo.
            .LogoFile = SharedData.AppConfig.POS.POSLogoFile
        End With

    End Sub
    ''' <summary>
    ''' Fills ActivePOS with the layout used when no saved definition exists. The logo is centred
    ''' (24 + 24 / 2 = 36, half of 72), and the full-width seller name starts at 13, inside the
    ''' logo's band. Header rows follow at 28 and 35, and the items start at 43.
    ''' </summary>
    Private Sub LoadDefaults()
        With ActivePOS
            Paper.Width = 80
            Paper.Height = 5008
            'Show items
            .ShowFlag = POSPrintFlags.ShowLogo _
                        Or POSPrintFlags.ShowSellerName _
                        Or POSPrintFlags.ShowFactorNo _
                        Or POSPrintFlags.ShowDate _
                        Or POSPrintFlags.ShowTime _
                        Or POSPrintFlags.ShowDebitName _
                        Or POSPrintFlags.ShowTitle _
                        Or POSPrintFlags.ShowNetPrice _
                        Or POSPrintFlags.ShowTotalPrice _
                        Or POSPrintFlags.ShowRequest _
                        Or POSPrintFlags.ShowPayable _
                        Or POSPrintFlags.ShowNote1 _
                        Or POSPrintFlags.ShowNote2 _
                        Or POSPrintFlags.ShowNote3 _
                        Or POSPrintFlags.ShowNoteEnd

            'Postion of all items
            'Margin Of Paper
            .Margin = New Rectangle(4, 4, 72, 3276)
            .LogoLoc = New Rectangle(24, 0, 24, 24)
            .SellerNameLoc = New Rectangle(0, 13, 72, 17)

            .NumberLblLoc = New Rectangle(50, 28, 21, 7)
            .NumberLoc = New Rectangle(35, 28, 15, 7)
            .DebitLblLoc = New Rectangle(50, 35, 20, 7)
            .DebitLoc = New Rectangle(35, 35, 15, 7)

            .DateLblLoc = New Rectangle(25, 28, 14, 7)
            .DateLoc = New Rectangle(0, 28, 26, 7)
            .TimeLblLoc = New Rectangle(25, 35, 14, 7)
            .TimeLoc = New Rectangle(0, 35, 26, 7)

            .BuyerTitleLblLoc = New Rectangle(0, 29, 52, 1)
            .BuyerTitleLoc = New Rectangle(0, 29, 20, 1)
            ' The 4000 height is kept only when DefinePOS is True. Otherwise ApplyOptions replaces
            ' it with a height derived from the row count.
            .DetailLoc = New Rectangle(0, 43, 72, 4000)
            .DetailTitleHeight = 7
            .ItemHeight = 7
            .TotalPriceWidth = 22
            .NetPriceWidth = 17
            .UnitWidth = 0
            .ValueWidth = 10
            .TitleWidth = 20
            .CodeWidth = 0


            .SumWidth = 30
            ' The summary spans 65 to 86, which holds sum, discount and payable at 7 each. PayPos,
            ' the description and the amount in letters are only 2 high, and the notes start at
            ' 87.
            .SummaryLoc = New Rectangle(0, 65, 72, 21)
            .SumLblLoc = New Rectangle(.SumWidth, 65, 30, 7)
            .SumLoc = New Rectangle(0, 65, .SumWidth, 7)
            .DiscontLblLoc = New Rectangle(.SumWidth, 72, 30, 7)
            .DiscontLoc = New Rectangle(0, 72, .SumWidth, 7)
            .PayPosLblLoc = New Rectangle(.SumWidth, 86, 30, 2)
            .PayPosLoc = New Rectangle(0, 86, .SumWidth, 2)
            .PayableLblLoc = New Rectangle(.SumWidth, 79, 30, 7)
            .PayableLoc = New Rectangle(0, 79, .SumWidth, 7)
            .DescriptionLblLoc = New Rectangle(57, 86, 15, 2)
            .DescriptionLoc = New Rectangle(0, 86, 57, 2)
            .PayableAlphabetLoc = New Rectangle(0, 87, 72, 2)
            .Note1Loc = New Rectangle(0, 87, 72, 16)
            .Note2Loc = New Rectangle(0, 103, 72, 9)
            .Note3Loc = New Rectangle(0, 111, 72, 7)
            .NoteEndLoc = New Rectangle(0, 120, 72, 7)

            .TitleFont = New Font("B Titr", 14, FontStyle.Bold, GraphicsUnit.Point)
            .LableFont = New Font("B Nazanin", 12, FontStyle.Bold, GraphicsUnit.Point)
            .ValueFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .SellerNameFont = New Font("B Titr", 18, FontStyle.Bold, GraphicsUnit.Point)
            .BuyerNameFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .DetailTitleFont = New Font("B Titr", 10, FontStyle.Bold, GraphicsUnit.Point)
            .DetailTextFont = New Font("B Nazanin", 12, FontStyle.Bold, GraphicsUnit.Point)
            .DetailDigitFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .SummaryTextFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .SummaryDigitFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .PayableTextFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .PayableDigitFont = New Font("B Yekan", 14, FontStyle.Bold, GraphicsUnit.Point)
            .PayableAlphabetFont = New Font("B Koodak", 14, FontStyle.Bold, GraphicsUnit.Point)
            .DescriptionLblFont = New Font("B Titr", 9, FontStyle.Bold, GraphicsUnit.Point)
            .DescriptionFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
            .Note1Font = New Font("IranNastaliq", 28, FontStyle.Regular, GraphicsUnit.Point)
            .Note2Font = New Font("B Titr", 14, FontStyle.Bold, GraphicsUnit.Point)
            .Note3Font = New Font("Tahoma", 12, FontStyle.Regular, GraphicsUnit.Point)
            .NoteEndFont = New Font("B Yekan", 21, FontStyle.Regular, GraphicsUnit.Point)
            .LogoFile = SharedData.AppConfig.POS.POSLogoFile
        End With
    End Sub
    ''' <summary>
    ''' The form handles the layout differently depending on DefinePOS. When it is False, the fonts
    ''' menu and Save button are removed, and ApplyOptions later reshapes the layout for the
    ''' invoice.
    ''' </summary>
    Private Sub POSPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If DefinePOS = False Then
            ToolStrip1.Items.Remove(miFonts)
            ToolStrip1.Items.Remove(btnSave)
        End If
        ' LoadDefaults runs only when the definition dataset has no rows. Otherwise the trimmed
        ' Description of the first row is assigned to FormDefinition.
        If dsDefinition.Count <= 0 Then
            LoadDefaults()
        Else
            FormDefinition = dsDefinition(0).Description.Trim
        End If
        Text = "چاپ " & SharedData.AppConfig.POS.POSName
        ' The POS name and MainRow.Number are joined with no separator, so the print job name
        ' changes per invoice.
        PrintDocument1.DocumentName = SharedData.AppConfig.POS.POSName & MainRow.Number
        WindowState = FormWindowState.Maximized
        ' ApplyOptions must run before the preview is sized and drawn, because it moves the
        ' rectangles the drawing reads.
        ApplyOptions()
        SetPictureSize()
        SetAutoZoomRatio()
        WindowState = FormWindowState.Maximized
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim NewPaper As PaperKind
        ' Without a valid default printer the method returns before any dialog is shown.
        If Not PrintDocument1.PrinterSettings.IsValid Then
            DalsaTor.Show("هيچ چاپگري نصب نشده است يا <RED>«چاپگر پيش فرض»</RED> مشخص نشده است.")
            Exit Sub
        End If
        ' The range is fixed to page 1 only, because PrintPage always ends the job after one page.
        PrintDialog1.AllowCurrentPage = True
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.MinimumPage = 1
        PrintDialog1.PrinterSettings.MaximumPage = 1
        PrintDialog1.PrinterSettings.ToPage = 1
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False

        NewPaper = PaperKind.Custom

        NewPaper = PaperKind.Custom

        ' PaperSize takes hundredths of an inch, so Paper.Width and Paper.Height are converted
        ' from millimetres to that unit here. The loop below swaps this size for the first Custom
        ' kind the printer lists, so this one only stays when the printer lists none. The paper
        ' ends 3 mm below the end note, as the preview trims it.
        Paper.Height = ActivePOS.NoteEndLoc.Bottom + 3 + ActivePOS.Margin.Top
        ' With Paper.Width 80, the width is 80 * 100 / 25.4 = 314.96, which becomes 315. If
        ' NoteEndLoc.Bottom is 127, the height is 127 + 3 + 4 = 134 mm, and 13400 / 25.4 = 527.56
        ' becomes 528.
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        For Each def As PaperSize In PrintDialog1.PrinterSettings.PaperSizes
            If def.Kind = NewPaper Then
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = def
                Exit For
            End If
        Next
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        ' A 4 mm margin gives 400 / 25.4 = 15.75, which CInt turns into 16 hundredths of an inch.
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Left = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Right = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Top = CInt(ActivePOS.Margin.Top * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Bottom = CInt(ActivePOS.Margin.Top * 100 / 25.4)
        ' When _DirectPrint is True, OrElse skips ShowDialog, so the prepared settings print
        ' without asking. Otherwise they are copied to PrintDocument1 only when the user confirms.
        If _DirectPrint OrElse PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Draws the whole receipt in one pass. The False passed to DrawItems selects its printing
    ''' path, and HasMorePages False ends the job after this page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawItems(e.Graphics, False)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Refresh invalidates pnlPaper and repaints it at once, so a changed position shows
    ''' immediately.
    ''' </summary>
    Public Sub SetLocations()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' The preview panel takes its size from the paper size times DPM times ZoomRatio, plus 2 on
    ''' the width. For example, if DPM * ZoomRatio were 4, the panel would be 80 * 4 + 2 = 322 wide.
    ''' </summary>
    Public Sub SetPictureSize()
        pnlPaper.Width = CInt(Paper.Width * DPM * ZoomRatio + 2)
        pnlPaper.Height = CInt(Paper.Height * DPM * ZoomRatio)

        'Horizontal Center
        If pnlPaper.Width > ClientSize.Width Then
            pnlPaper.Left = 0
        Else
            pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            If pnlPaper.Left <> Math.Round((pnlMain.Width - pnlPaper.Width) / 2) Then
                pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            End If
            ' The clamp keeps the panel from a negative offset when pnlMain is narrower than the
            ' panel, even though ClientSize was wide enough.
            If pnlPaper.Left < 0 Then pnlPaper.Left = 0
        End If

        'Vertical Center
        If pnlPaper.Height > ClientSize.Height Then
            pnlPaper.Top = 0
        Else
            pnlPaper.Top = CInt((pnlMain.Height - pnlPaper.Height) / 2)
            If pnlPaper.Top <> Math.Round((pnlMain.Height - pnlPaper.Height) / 2) Then
                pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            End If
            If pnlPaper.Top < 0 Then pnlPaper.Top = 0
        End If
    End Sub


    ''' <summary>
    ''' Returns at once when DefinePOS is True, so a layout being edited keeps the positions it was
    ''' given.
    ''' </summary>
    Private Sub ApplyOptions()
        If DefinePOS = True Then Exit Sub
        Dim MoveUp As Integer
        With ActivePOS
            MoveUp = 0
            .BuyerTitleLblLoc.Y -= MoveUp
            .BuyerTitleLoc.Y -= MoveUp


            ' The item area copies the margin's width, is moved to x 0 in margin coordinates, and
            ' starts one unit below the time row. With LoadDefaults that is 35 + 7 + 1 = 43.
            .DetailLoc = .Margin
            .DetailLoc.Y = .TimeLoc.Bottom + 1
            .DetailLoc.X = 0
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top - .SummaryLoc.Height -
                               .PayableAlphabetLoc.Height - .DescriptionLoc.Height
            ' Caps the item area at the title row plus one row per item. For example, 3 items give
            ' 7 + 3 * 7 = 28. The paper-derived height above (3276 - 43 - 21 - 2 - 2 = 3208 with
            ' LoadDefaults) only wins when the rows would overflow the paper.
            .DetailLoc.Height = Math.Min(.DetailLoc.Height,
                                        .DetailTitleHeight + MainRow.GetViwPOSDetailRows.Length * .ItemHeight)

            ' This is the gap between the summary and the end of the items, less one so a one-unit
            ' space remains. With LoadDefaults and 3 items it is 65 - (43 + 28) - 1 = -7. A
            ' negative value moves the summary down when the items run past it.
            MoveUp = .SummaryLoc.Top - .DetailLoc.Bottom - 1
            ' Every block from the summary down moves by the same amount, so the gaps between
            ' those blocks stay as the layout set them.
            MoveUpSummary(MoveUp)
        End With
    End Sub
    ''' <summary>
    ''' Shifts every rectangle from the summary through the end note by MoveUp. A positive value
    ''' moves them up and a negative one moves them down. The header and item area are left as they
    ''' are, and zero returns without touching anything.
    ''' </summary>
    Private Sub MoveUpSummary(ByVal MoveUp As Integer)
        If MoveUp = 0 Then Exit Sub
        With ActivePOS
            .SummaryLoc.Y -= MoveUp
            .SumLblLoc.Y -= MoveUp
            .SumLoc.Y -= MoveUp
            .PayPosLblLoc.Y -= MoveUp
            .PayPosLoc.Y -= MoveUp
            .DiscontLblLoc.Y -= MoveUp
            .DiscontLoc.Y -= MoveUp
            .PayableLblLoc.Y -= MoveUp
            .PayableLoc.Y -= MoveUp
            .PayableAlphabetLoc.Y -= MoveUp
            .DescriptionLblLoc.Y -= MoveUp
            .DescriptionLoc.Y -= MoveUp
            .Note1Loc.Y -= MoveUp
            .Note2Loc.Y -= MoveUp
            .Note3Loc.Y -= MoveUp
            .NoteEndLoc.Y -= MoveUp
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the item area like ApplyOptions but without the paper cap, giving a height of
    ''' exactly the title row plus one row per item. It then shrinks column widths so the row fits
    ''' DetailLoc.Width.
    ''' </summary>
    Private Sub CalculateDetailRec()
        With ActivePOS
            .DetailLoc = .Margin
            .DetailLoc.Y = .TimeLoc.Bottom + 1
            .DetailLoc.X = 0
            .DetailLoc.Height = .DetailTitleHeight + .ItemHeight * MainRow.GetViwPOSDetailRows.Length

            ' Shrinks columns in order when they overflow the width: title first, then value,
            ' unit, net price and total price, each held to at least 5. For example, a TitleWidth
            ' of 45 with the LoadDefaults widths gives 22 + 17 + 0 + 10 + 45 + 5 = 99 > 72, so
            ' TitleWidth becomes 72 - 22 - 17 - 0 - 10 - 5 = 18.
            If .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + .TitleWidth + 5 > .DetailLoc.Width Then
                .TitleWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .UnitWidth - .ValueWidth - 5
            End If
            ' Each later column is considered only after the one before it has dropped below 5 and
            ' been raised back to 5. The reserve grows by 5 at each step (10, 15, 20, 25), one 5
            ' for each column already held at its minimum.
            If .TitleWidth < 5 Then
                .TitleWidth = 5
                If .NetPriceWidth + .UnitWidth + .ValueWidth + 10 > .DetailLoc.Width Then
                    .ValueWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .UnitWidth - 10
                End If
                If .ValueWidth < 5 Then
                    .ValueWidth = 5
                    If .NetPriceWidth + .UnitWidth + 15 > .DetailLoc.Width Then
                        .UnitWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - 15
                    End If
                    If .UnitWidth < 5 Then
                        .UnitWidth = 5
                        If .NetPriceWidth + 20 > .DetailLoc.Width Then
                            .NetPriceWidth = .DetailLoc.Width - .TotalPriceWidth - 20
                        End If
                        If .NetPriceWidth < 5 Then
                            .NetPriceWidth = 5
                            If 25 > .DetailLoc.Width Then
                                .TotalPriceWidth = .DetailLoc.Width - 25
                            End If
                            ' The last step sets TotalPriceWidth to the width less 30, the total
                            ' of the five reserved units of 5 and the extra 5 kept at every step.
                            ' With a width of 72 that is 42.
                            If .TotalPriceWidth < 5 Then
                                .TotalPriceWidth = .DetailLoc.Width - 30
                            End If
                        End If
                    End If
                End If
            End If
        End With
    End Sub

End Class
