' Lays out goods rows (sale price, description, a chosen code and a row number) on a narrow custom
' page and prints them. In define mode it also lets the user move and resize each layout part on a
' zoomable preview and store the result. ShowDialog fills dt with goods rows and dsDefinition with
' the stored layout rows, and the Load handler then builds ActivePOS from FormDefinition or
' LoadDefaults. DrawItems is the one renderer: pnlPaper_Paint calls it with IsScreen True,
' PrintDocument1_PrintPage with False, and it sets _IsScreen, which the DrawText, DrawImage,
' DrawRectangle and DrawLine helpers read. Mouse, wheel and key handlers pick an ActiveItem,
' change the millimetre values in ActivePOS and repaint, and btnSave writes FormDefinition back.
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia

Public Class POSPrintListGoods
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Pixels per millimetre at 96 dots per inch (96 / 25.4 ≈ 3.78). Screen pixels are divided by
    ''' it, together with ZoomRatio, to get layout millimetres, and millimetre sizes are multiplied
    ''' by it to size pnlPaper.
    ''' </summary>
    Private Const DPM As Double = 96 / 25.4

    ''' <summary>
    ''' True when the form edits the layout. Most mouse, wheel and key handlers return at once when
    ''' it is False, and DrawText and DrawImage use it to decide whether tiny areas and selection
    ''' outlines are drawn.
    ''' </summary>
    Private DefinePOS As Boolean
    ''' <summary>
    ''' Set in ShowDialog; when True, btnPrint_Click prints with the prepared settings and never
    ''' shows PrintDialog1.
    ''' </summary>
    Private _DirectPrint As Boolean = False

    ''' <summary>
    ''' Goods rows filled in ShowDialog. The row count sets the detail table height, and each row
    ''' becomes one printed line.
    ''' </summary>
    Private dt As New dsReports2.ViwAccWarehouseInfoDataTable
    ''' <summary>
    ''' Layout rows read with Type=70. Only the first row's Description is applied in Load and
    ''' written back in btnSave_Click.
    ''' </summary>
    Private dsDefinition As New dsApplication.SmallListsDataTable

    ''' <summary>
    ''' The current layout. All its rectangles and widths are millimetres relative to the top-left
    ''' corner of Margin, because every draw helper adds Margin.Left and Margin.Top before drawing.
    ''' </summary>
    Dim ActivePOS As New DefinitionType
    ' ارتفاع 3276   و عرض 80
    Private Paper As New Size(80, 3276)
    ''' <summary>
    ''' Shared by every DrawText call. Callers set Alignment just before drawing, so the order of
    ''' those assignments decides each column's alignment.
    ''' </summary>
    Private StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private Brsh As New SolidBrush(Color.Black)
    Private GrayBrsh As New SolidBrush(Color.LightGray)
    Private MyPen As New Pen(Color.Black, 0.2)
    Private ActivePen As New Pen(Color.Maroon, 1)
    ''' <summary>
    ''' Set at the start of DrawItems and read by all draw helpers. DrawLocation calls DrawRectangle
    ''' and DrawLine outside DrawItems, so they use whatever value the last DrawItems call left.
    ''' </summary>
    Private _IsScreen As Boolean = False
    Dim nText As Integer = 0
    ''' <summary>
    ''' Hatched brush behind pDash, the pen for the dashed separator drawn under the detail table.
    ''' </summary>
    Private bDash As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DarkVertical, Color.Black, Color.White)
    Private pDash As New Pen(bDash, 0.3)
    ''' <summary>
    ''' Millimetres subtracted from drawing positions only when printing, which shifts printed
    ''' output up and left of where the preview shows it.
    ''' </summary>
    Private CalibrateX As Integer = 4
    Private CalibrateY As Integer = 4

    ''' <summary>
    ''' Selectable layout parts. Margin through CodeLine must stay consecutive values, because
    ''' Ctrl+arrow in me_KeyDown steps by adding or subtracting 1 and wraps between Margin and
    ''' CodeLine.
    ''' </summary>
    Enum ActiveItems
        None
        Margin
        Logo
        Title
        CoName
        DetailTitleHeight
        ItemHeight
        NetPriceLine
        TitleLine
        CodeLine
    End Enum
    ''' <summary>
    ''' Bits of DefinitionType.ShowFlag. DrawItems tests only ShowLogo, ShowTitle and ShowCoName.
    ''' All six bits together give 1+2+4+8+16+32 = 63, the value LoadDefaults sets and
    ''' FormDefinition stores as text.
    ''' </summary>
    <System.Flags()> _
    Enum Flags As Long
        None = 0
        ShowLogo = 1
        ShowTitle = 2
        ShowCoName = 4
        ShowCode = 8
        ShowName = 16
        ShowNetPrice = 32
    End Enum
    ''' <summary>
    ''' The whole layout in one value type. ActivePOS is a field, so With ActivePOS and ByRef calls
    ''' such as MoveLocation(.LogoLoc, e) change the stored field itself rather than a copy.
    ''' </summary>
    Public Structure DefinitionType
        Public ShowFlag As Flags
        Public Margin As Rectangle
        Public LogoLoc As Rectangle
        Public TitleLoc As Rectangle
        Public CoNameLoc As Rectangle
        Public DetailLoc As Rectangle
        Public DetailTitleHeight As Integer
        Public ItemHeight As Integer
        Public NetPriceWidth As Integer
        Public TitleWidth As Integer
        Public CodeWidth As Integer
        Public TitleFont As Font
        Public CoNameFont As Font
        Public DetailTitleFont As Font
        Public NameFont As Font
        Public CodeFont As Font
        Public ValueFont As Font
    End Structure

    ''' <summary>
    ''' The layout part that the mouse, wheel and keys act on. None makes those handlers do nothing.
    ''' </summary>
    Public ActiveItem As ActiveItems
    ''' <summary>
    ''' Pixel position of the last left-button press in define mode. X = 0 is the "no drag in
    ''' progress" marker for MouseMove and MouseUp, so a press exactly at pixel column 0 does not
    ''' start a drag.
    ''' </summary>
    Private MouseDownStart As Point
    ''' <summary>
    ''' Set once a drag moves at least one millimetre, so the Click that follows the drag does not
    ''' reselect.
    ''' </summary>
    Private AbortClick As Boolean = False

    ''' <summary>
    ''' Guards pnlPaper_Paint against re-entry while DrawItems runs. The screen pass can resize
    ''' pnlPaper and call itself again.
    ''' </summary>
    Private Painting As Boolean = False
    ''' <summary>
    ''' Set by me_KeyDown when it used a key, so me_KeyPress swallows the character that follows.
    ''' </summary>
    Private BypassKey As Boolean = False

    ''' <summary>
    ''' Last position of a separator line being dragged. DrawLocation uses it to repaint the band
    ''' around the old line, and it is -1 when no drag is active.
    ''' </summary>
    Private OldY As Integer = -1
    ''' <summary>
    ''' Last MouseMove position, kept to skip repeated events at the same pixel.
    ''' </summary>
    Private PreviuseMouseLoc As Point

    ''' <summary>
    ''' Screen zoom, where 1 is 100 %. It is parsed from txtZoom. DrawItems sets it to 1 when
    ''' printing, and it keeps that value afterwards.
    ''' </summary>
    Private ZoomRatio As Single = 1
    ''' <summary>
    ''' One dialog, reused by SelectFont for every font.
    ''' </summary>
    Private FontSelect As New FontDialog

    ''' <summary>
    ''' Use this instead of the base ShowDialog: it loads the data and sets DefinePOS and
    ''' _DirectPrint before Load runs. With DirectPrint True the form is never shown. The Load
    ''' handler is called directly, printing starts at once, and the function returns the default
    ''' DialogResult.None.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal IsDefine As Boolean, Optional ByVal DirectPrint As Boolean = False) As DialogResult
        Try
            Dim da As New dsReports2TableAdapters.ViwAccWarehouseInfoTableAdapter
            da.Connection = PublicValues.GetConnection(240)
            da.Fill(dt)
            If IsDefine Then
                ' In define mode only the last ten rows are kept, removing from the top. A table
                ' of 25 rows loses rows 0 to 14, so the preview stays short.
                Do While dt.Count > 10
                    dt.Rows.RemoveAt(0)
                Loop
            End If
        Catch ex As Exception
            ' A failed load is reported, and the form goes on with whatever rows were filled.
            azExceptionShow.Show(ex, "", "")
            Common.ReportErrors(ex, "", True)
        End Try

        ' The shared adapter's query is swapped for the layout query and restored in Finally.
        ' Other users of SharedData.daSmallLists get their own command back even if Fill throws.
        Dim SaveSelect As String = SharedData.daSmallLists.SelectCommand.CommandText
        Try
            SharedData.daSmallLists.SelectCommand.CommandText _
                    = "Select * from SmallLists with(nolock) where Type=70"
            ' Cleared before Fill so that a second call does not append duplicate definition rows.
            dsDefinition.Clear()
            SharedData.daSmallLists.Fill(dsDefinition)
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "")
            Common.ReportErrors(ex, "", True)
        Finally
            SharedData.daSmallLists.SelectCommand.CommandText = SaveSelect
        End Try

        DefinePOS = IsDefine
        _DirectPrint = DirectPrint
        If DirectPrint Then
            ' Load does not run for a form that is never shown, so it is called directly to build
            ' ActivePOS before printing.
            POSPrintListGoods_Load(Nothing, Nothing)
            btnPrint.PerformClick()
        Else
            Return MyBase.ShowDialog()
        End If
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub POSPrintListGoods_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the help text. It then replaces SharedData.AppConfig with a new
        ' AccConfigurationValues and saves it with argument 0.
        tspHelp.Text = ""
        SharedData.AppConfig = New AccConfigurationValues
        With SharedData.AppConfig.POS
        End With
        SharedData.AppConfig.Save(0)
    End Sub

    ''' <summary>
    ''' Restores the built-in layout: an 80 mm page, all six show flags, 72 mm of content inside 4
    ''' mm margins, logo, title and company name stacked at the top, and the detail table from 45 mm
    ''' down. It also replaces all six fonts with new point-sized Font objects.
    ''' </summary>
    Private Sub LoadDefaults()
        With ActivePOS
            Paper.Width = 80
            Paper.Height = 5008

            .ShowFlag = Flags.ShowLogo Or Flags.ShowTitle Or Flags.ShowCoName Or _
                            Flags.ShowCode Or Flags.ShowName Or _
                            Flags.ShowNetPrice


            ' Margin is the content box. X and Y are the left and top margins, and Paper.Width -
            ' Margin.Right gives the right margin: 80 - (4 + 72) = 4.
            .Margin = New Rectangle(4, 4, 72, 3276)
            .LogoLoc = New Rectangle(24, 0, 24, 24)
            .TitleLoc = New Rectangle(0, 24, 72, 10)
            .CoNameLoc = New Rectangle(0, 34, 72, 10)
            ' Y 45 sits just below CoNameLoc (34 + 10 = 44). CalculateDetailRec recomputes it as
            ' 44 + 1 before every draw in any case.
            .DetailLoc = New Rectangle(0, 45, 72, 4000)
            .DetailTitleHeight = 7
            .ItemHeight = 7
            ' Column widths in millimetres from the left: price 20, description 30, code 15. The
            ' row-number column gets the rest, 72 - 65 = 7.
            .NetPriceWidth = 20
            .TitleWidth = 30
            .CodeWidth = 15

            .TitleFont = New Font("B Titr", 18, FontStyle.Bold, GraphicsUnit.Point)
            .CoNameFont = New Font("B Nazanin", 18, FontStyle.Bold, GraphicsUnit.Point)
            .ValueFont = New Font("B Yekan", 12, FontStyle.Bold, GraphicsUnit.Point)
            .DetailTitleFont = New Font("B Titr", 10, FontStyle.Bold, GraphicsUnit.Point)
            .NameFont = New Font("B Nazanin", 12, FontStyle.Bold, GraphicsUnit.Point)
            .CodeFont = New Font("B Koodak", 12, FontStyle.Bold, GraphicsUnit.Point)
        End With ' ActivePOS
    End Sub

    ''' <summary>
    ''' Also called directly by ShowDialog for direct printing, with Nothing for both arguments.
    ''' </summary>
    Private Sub POSPrintListGoods_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not DefinePOS Then
            ' Outside define mode the font menu and Save button are removed, so the layout can be
            ' neither changed nor stored.
            ToolStrip1.Items.Remove(miFonts)
            ToolStrip1.Items.Remove(btnSave)
        End If

        'پايگاه داده دسترسي به جدول چارچوب ليست كالاها ندارد
        If dsDefinition.Count <= 0 Then
            LoadDefaults()
        Else
            ' The setter parses the stored string over a fresh LoadDefaults. A partly valid
            ' definition therefore leaves defaults in the fields it did not reach.
            FormDefinition = dsDefinition(0).Description.Trim
        End If
        Text = "چاپ ليست كالاها"
        PrintDocument1.DocumentName = SharedData.AppConfig.POS.POSName

        WindowState = FormWindowState.Maximized

        ' The order matters. The layout must be loaded before ApplyOptions and SetPictureSize read
        ' it, and SetAutoZoomRatio then sets ZoomRatio through txtZoom.
        ApplyOptions()
        SetPictureSize()

        ' Changing the zoom text fires txtZoom_TextChanged, which recomputes the panel size and
        ' repaints.
        SetAutoZoomRatio()
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click
        ' Without a valid default printer nothing is printed.
        If Not PrintDocument1.PrinterSettings.IsValid Then
            DalsaTor.Show("هيچ چاپگري نصب نشده است يا <RED>«چاپگر پيش فرض»</RED> مشخص نشده است.")
            Return
        End If

        ' The list is always printed as a single page, so the dialog offers only page 1.
        PrintDialog1.AllowCurrentPage = True
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.MinimumPage = 1
        PrintDialog1.PrinterSettings.MaximumPage = 1
        PrintDialog1.PrinterSettings.ToPage = 1

        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        Dim psKind As Printing.PaperKind = Printing.PaperKind.Custom
        psKind = Printing.PaperKind.Custom
        ' PaperSize takes hundredths of an inch, so millimetres are multiplied by 100 / 25.4. A
        ' width of 80 mm gives CInt(314.96) = 315, and a height of 5008 mm gives CInt(19716.5…) =
        ' 19717.
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize _
            = New Printing.PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        ' If the printer lists an entry of kind Custom, that entry replaces the size built above,
        ' so the printer's own Custom dimensions are used. Otherwise the computed size stays.
        For Each ps As Printing.PaperSize In PrintDialog1.PrinterSettings.PaperSizes
            If ps.Kind = psKind Then
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = ps
                Exit For
            End If
        Next
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False

        ' Margins are also in hundredths of an inch: 4 mm gives CInt(15.75) = 16. Left and right
        ' both come from Margin.Left, top and bottom from Margin.Top.
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Left = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Right = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Top = CInt(ActivePOS.Margin.Top * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Bottom = CInt(ActivePOS.Margin.Top * 100 / 25.4)

        ' In direct-print mode the dialog is skipped and the settings prepared above are used as
        ' they are.
        If _DirectPrint OrElse PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' HasMorePages is always False, so everything must fit on the single custom page. Content
        ' below it is not carried to a next page.
        DrawItems(e.Graphics, False)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Repaints the preview immediately. Layout edits call this so the preview follows ActivePOS.
    ''' </summary>
    Public Sub SetLocations()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' Sizes pnlPaper to the paper at the current zoom and centres it in pnlMain, or pins it to the
    ''' left or top edge when it is larger than the client area. At 100 % an 80 mm page is CInt(80 ×
    ''' 3.78 + 2) = 304 pixels wide, and a 5008 mm page is CInt(18927.9) = 18928 pixels high.
    ''' </summary>
    Public Sub SetPictureSize()
        pnlPaper.Width = CInt(Paper.Width * DPM * ZoomRatio + 2)
        pnlPaper.Height = CInt(Paper.Height * DPM * ZoomRatio)
        If pnlPaper.Width > ClientSize.Width Then
            pnlPaper.Left = 0
        Else
            pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            If pnlPaper.Left <> Math.Round((pnlMain.Width - pnlPaper.Width) / 2) Then
                pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            End If
            ' A negative centring offset is clamped to 0, so the panel never starts left of or
            ' above pnlMain's origin.
            If pnlPaper.Left < 0 Then pnlPaper.Left = 0
        End If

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
    ''' Used only outside define mode. It places DetailLoc under TitleLoc and caps its height at the
    ''' header plus one ItemHeight per row. With the defaults and 10 rows: Min(3276 - 34, 7 + 10 ×
    ''' 7) = 77. DrawItems later recomputes DetailLoc through CalculateDetailRec.
    ''' </summary>
    Private Sub ApplyOptions()
        If DefinePOS Then Exit Sub

        With ActivePOS
            .DetailLoc = .Margin
            .DetailLoc.Y = .TitleLoc.Bottom
            .DetailLoc.X = 0
            .DetailLoc.Height = CInt(.Margin.Height - .DetailLoc.Top)
            .DetailLoc.Height = Math.Min(.DetailLoc.Height, .DetailTitleHeight + dt.Count * .ItemHeight)
        End With
    End Sub

    ''' <summary>
    ''' Recomputes DetailLoc from the header rectangles and the row count before each draw, and
    ''' shrinks column widths so the narrower columns keep some room. With the defaults: Y = Max(44,
    ''' 34) + 1 = 45, height 7 + 7 × rows, width 72.
    ''' </summary>
    Private Sub CalculateDetailRec()
        With ActivePOS
            .DetailLoc = .Margin
            .DetailLoc.Y = Math.Max(.CoNameLoc.Bottom, .TitleLoc.Bottom) + 1
            .DetailLoc.X = 0

            .DetailLoc.Height = .DetailTitleHeight + .ItemHeight * dt.Count

            ' Keeps at least 5 mm for code and row number after price and description. With
            ' NetPriceWidth 50 and TitleWidth 30, 85 > 72, so TitleWidth becomes 72 - 50 - 5 = 17.
            If .NetPriceWidth + .TitleWidth + 5 > .DetailLoc.Width Then
                .TitleWidth = .DetailLoc.Width - .NetPriceWidth - 5
            End If
            ' A code column under 5 mm is widened to 5. Description is then shrunk so 10 mm remain
            ' beside it and price, and if price alone still leaves less than 15 mm, price is
            ' shrunk too.
            If .CodeWidth < 5 Then
                .CodeWidth = 5
                If .TitleWidth + .NetPriceWidth + 10 > .DetailLoc.Width Then
                    .TitleWidth = .DetailLoc.Width - .NetPriceWidth - 10
                    If .NetPriceWidth + 15 > .DetailLoc.Width Then
                        .NetPriceWidth = .DetailLoc.Width - 15
                    End If
                End If
            End If
        End With ' ActivePOS
    End Sub

    ''' <summary>
    ''' Draws the whole page onto gr in millimetres, for the preview when IsScreen is True and for
    ''' the printer when False. The order is logo, title, company name, detail header texts, frame
    ''' and column lines, one line per sorted row, the column lines again, then a dashed separator.
    ''' On screen it finally fits Paper.Height to the content and calls itself once more.
    ''' </summary>
    Private Sub DrawItems(gr As Graphics, IsScreen As Boolean)
        _IsScreen = IsScreen
        nText += 1

        ' A fresh 0.2 mm pen is created on each call, and the previous one is disposed first.
        MyPen.Dispose()
        MyPen = New Pen(Color.Black, 0.2)
        StrFormat.LineAlignment = StringAlignment.Center
        StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        ' Printing must be unscaled, so the shared ZoomRatio is reset here. DrawText also
        ' multiplies font sizes by this value.
        If Not IsScreen Then ZoomRatio = 1
        CalculateDetailRec()


        ' From here on all coordinates are millimetres, matching ActivePOS, and PageScale then
        ' applies the zoom.
        gr.PageUnit = GraphicsUnit.Millimeter
        StrFormat.Trimming = StringTrimming.Character

        ' Rows are copied to an array and sorted with RowComparer, which follows the table's
        ' DefaultView.Sort text, so the printed order matches that sort when set and ID order
        ' otherwise.
        Dim srow() As dsReports2.ViwAccWarehouseInfoRow = _
            dt.Select()

        Dim RowSorter As New RowComparer
        Array.Sort(srow, RowSorter)
        gr.PageScale = ZoomRatio

        ' Xor clears the right-to-left flag set above and Or sets it again, so the net result is
        ' right-to-left text whatever the earlier state.
        StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
        StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft

        With ActivePOS
            ' Only logo, title and company name are switched by ShowFlag here; the detail table is
            ' drawn in every case.
            If ((.ShowFlag And Flags.ShowLogo) > 0) Then
                If Not DrawImage(gr, (IsScreen AndAlso ActiveItem = ActiveItems.Logo), .LogoLoc, SharedData.AppConfig.POS.POSLogoFile) Then Exit Sub
            End If

            If ((.ShowFlag And Flags.ShowTitle) > 0) Then
                StrFormat.Alignment = StringAlignment.Center
                ' The title rectangle is checked against .Margin. On screen a title moved outside
                ' the content box is drawn grey, and on paper it is skipped.
                If Not DrawText(gr, (IsScreen AndAlso ActiveItem = ActiveItems.Title), .TitleFont, .TitleLoc, "ليست كالاها", .Margin) Then Exit Sub
            End If

            If ((.ShowFlag And Flags.ShowCoName) > 0) Then
                StrFormat.Alignment = StringAlignment.Center
                If Not DrawText(gr, (IsScreen AndAlso ActiveItem = ActiveItems.CoName), .CoNameFont, .CoNameLoc, SharedData.AppConfig.POS.SellerName, .Margin) Then Exit Sub
            End If

            ' Recomputed from srow, which holds one entry per row of dt.
            .DetailLoc.Height = .DetailTitleHeight + srow.Length * .ItemHeight

            Dim RowCount As Integer = 1

            StrFormat.Alignment = StringAlignment.Center

            ' tmpWidth tracks the width left for the last column, the row number, after price,
            ' description and code take theirs.
            Dim tmpWidth As Integer = .DetailLoc.Width
            Dim tmpRec As Rectangle
            tmpRec = .DetailLoc
            tmpRec.Height = .DetailTitleHeight
            ' Width 0 makes the first X = tmpRec.Right leave X at DetailLoc.X. Each later X =
            ' Right steps one column right, so columns run price, description, code, row number
            ' from the left edge.
            tmpRec.Width = 0

            tmpRec.X = tmpRec.Right
            tmpRec.Width = .NetPriceWidth
            tmpWidth -= .NetPriceWidth
            ' Header cells pass Nothing as container. For a Rectangle that is a zero-width value,
            ' which turns off DrawText's outside-the-margin test.
            If Not DrawText(gr, False, .DetailTitleFont, tmpRec, _
                        "فـي(" & SharedData.AppConfig.Company.PriceUnit & ")", Nothing) Then Exit Sub
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .TitleWidth
            tmpWidth -= .TitleWidth
            If Not DrawText(gr, False, .DetailTitleFont, tmpRec, "شــــرح", Nothing) Then Exit Sub
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .CodeWidth
            tmpWidth -= .CodeWidth
            If Not DrawText(gr, False, .DetailTitleFont, tmpRec, "كد كالا", Nothing) Then Exit Sub
            tmpRec.X = tmpRec.Right
            tmpRec.Width = tmpWidth
            If Not DrawText(gr, False, .DetailTitleFont, tmpRec, "رديف", Nothing) Then Exit Sub

            RowCount = 1
            tmpRec = .DetailLoc
            tmpRec.Height = .DetailTitleHeight
            tmpRec.Width = 0
            ' Row cells start one header height below the top of DetailLoc.
            tmpRec.Y = .DetailLoc.Y + .DetailTitleHeight

            DrawRectangle(gr, False, .DetailLoc)
            ' This header separator is the line selected as ActiveItems.DetailTitleHeight.
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DetailTitleHeight, .DetailLoc.Left, .DetailLoc.Top + .DetailTitleHeight, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight)
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .NetPriceWidth
            ' A separator is drawn here only when it falls strictly inside the table. The same
            ' lines are drawn again without this test after the rows.
            If tmpRec.Right > 0 AndAlso tmpRec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NetPriceLine, tmpRec.Right, .DetailLoc.Top, tmpRec.Right, .DetailLoc.Bottom)
            End If
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .TitleWidth
            If tmpRec.Right > 0 AndAlso tmpRec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TitleLine, tmpRec.Right, .DetailLoc.Top, tmpRec.Right, .DetailLoc.Bottom)
            End If
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .CodeWidth
            If tmpRec.Right > 0 AndAlso tmpRec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.CodeLine, tmpRec.Right, .DetailLoc.Top, tmpRec.Right, .DetailLoc.Bottom)
            End If

            ' RowCount is 1-based and is also printed as the row number.
            For RowCount = 1 To srow.Length
                Dim dr As dsReports2.ViwAccWarehouseInfoRow = srow(RowCount - 1)
                StrFormat.Alignment = StringAlignment.Near
                tmpRec.X = 0
                tmpRec.Width = 0

                tmpWidth = .DetailLoc.Width
                tmpRec.X = tmpRec.Right
                tmpRec.Width = .NetPriceWidth
                tmpWidth -= .NetPriceWidth
                If Not dr.IsPriceSellNull Then
                    ' Price uses group separators, up to two decimals and brackets for negatives,
                    ' with commas replaced by slashes. With a comma group separator, 1234567.5
                    ' becomes 1/234/567.5 and -2500 becomes (2/500). A null price leaves the cell
                    ' empty.
                    If Not DrawText(gr, False, .ValueFont, tmpRec, dr.PriceSell.ToString("#,#0.##;(#,#0.##)").Replace(",", "/"), Nothing) Then Exit Sub
                End If
                tmpRec.X = tmpRec.Right
                tmpRec.Width = .TitleWidth
                tmpWidth -= .TitleWidth
                If Not dr.IsTitleNull Then
                    If Not DrawText(gr, False, .NameFont, tmpRec, dr.Title, Nothing) Then Exit Sub
                End If
                tmpRec.X = tmpRec.Right
                tmpRec.Width = .CodeWidth
                tmpWidth -= .CodeWidth
                ' The code cell is right-aligned (Far) and the row number centred, while price and
                ' description above use Near.
                StrFormat.Alignment = StringAlignment.Far

                Dim Code As String = ""
                ' The code shown depends on the configured code type. A null value, or a type not
                ' listed here, gives an empty cell, which the preview shows as a placeholder.
                Select Case SharedData.AppConfig.POS.PrintCodeType
                    Case AccTypes.CodeTypes.AccCode : If Not dr.IsAccCodeNull Then Code = dr.AccCode
                    Case AccTypes.CodeTypes.BarCode : If Not dr.IsBarCodeNull Then Code = dr.BarCode
                    Case AccTypes.CodeTypes.IranCode : If Not dr.IsIranCodeNull Then Code = dr.IranCode
                    Case AccTypes.CodeTypes.StandardCode : If Not dr.IsStandardCodeNull Then Code = dr.StandardCode
                End Select
                If Not DrawText(gr, False, .CodeFont, tmpRec, Code, Nothing) Then Exit Sub

                StrFormat.Alignment = StringAlignment.Center
                tmpRec.X = tmpRec.Right
                tmpRec.Width = tmpWidth
                If Not DrawText(gr, False, .NameFont, tmpRec, CStr(RowCount), Nothing) Then Exit Sub

                ' Moves one item height down. The row separator is drawn under every row except
                ' the last, whose bottom edge is the table frame.
                tmpRec.X = .DetailLoc.X
                tmpRec.Y = tmpRec.Y + .ItemHeight

                If RowCount < srow.Length Then
                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, .DetailLoc.Left, tmpRec.Y, .DetailLoc.Right, tmpRec.Y)
                End If
            Next
            ' Column separators are drawn again over the rows, this time without the
            ' inside-the-table test.
            tmpRec.X = 0
            tmpRec.Width = 0
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .NetPriceWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NetPriceLine, tmpRec.Right, .DetailLoc.Top, tmpRec.Right, .DetailLoc.Bottom)
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .TitleWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.TitleLine, tmpRec.Right, .DetailLoc.Top, tmpRec.Right, .DetailLoc.Bottom)
            tmpRec.X = tmpRec.Right
            tmpRec.Width = .CodeWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.CodeLine, tmpRec.Right, .DetailLoc.Top, tmpRec.Right, .DetailLoc.Bottom)

            StrFormat.Alignment = StringAlignment.Near
            ' The dashed line spans the full paper width 1 mm below the table. It is drawn with
            ' gr.DrawLine directly, so only the top margin is added and no calibration offset
            ' applies when printing.
            gr.DrawLine(pDash _
                , 0, .DetailLoc.Bottom + 1 + .Margin.Top _
                , Paper.Width, .DetailLoc.Bottom + 1 + .Margin.Top)

            If IsScreen Then
                ' On screen the page height is fitted to the content: table bottom + 3 + top
                ' margin. With 10 rows that is 45 + 77 = 122, plus 3 and 4, giving 129 mm. When
                ' the height changes, the panel is resized and the page redrawn; the second pass
                ' finds it equal and stops.
                If Paper.Height <> .DetailLoc.Bottom + 3 + .Margin.Top Then
                    Paper.Height = .DetailLoc.Bottom + 3 + .Margin.Top
                    SetPictureSize()
                    DrawItems(gr, IsScreen)
                    Exit Sub
                End If
            End If
        End With


    End Sub

    ''' <summary>
    ''' Draws one text block at Loc (millimetres from the margin origin) with the shared StrFormat,
    ''' and every path shown returns True. Tiny or clipped items are skipped on paper and greyed on
    ''' screen. Empty text on screen is replaced by a placeholder so an empty box stays visible.
    ''' </summary>
    Public Function DrawText(gr As Graphics, IsActive As Boolean, ItemFont As Font, Loc As Rectangle _
                    , Text As String _
                    , Container As Rectangle) As Boolean
        If Text Is Nothing Then Return True
        ' Areas 2 mm high or less are ignored except in define mode, where they are still drawn so
        ' they can be selected and resized.
        If Loc.Height <= 2 AndAlso Not DefinePOS Then Return True
        Dim tmpBrsh As SolidBrush = Brsh

        ' IF TEXT IS CLIPPED (OUTSIDE MARGINS)
        If Loc.Height <= 2 OrElse Container.Width <> 0 AndAlso Not Loc.IntersectsWith(Container) Then
            If _IsScreen Then
                tmpBrsh = GrayBrsh
            Else
                Return True
            End If
        End If

        If Text.Trim.Length <= 0 AndAlso _IsScreen Then Text = "«خالي»"

        Dim R As RectangleF
        ' Loc is relative to the content box, so the margin's left and top are added to reach page
        ' millimetres.
        R.X = Loc.X + ActivePOS.Margin.Left
        R.Y = Loc.Y + ActivePOS.Margin.Top
        R.Width = Loc.Width
        R.Height = Loc.Height

        If Not _IsScreen Then
            ' On paper, boxes 2 mm or smaller in either direction are skipped before the
            ' calibration shift is applied.
            If R.Width <= 2 OrElse R.Height <= 2 Then Return True

            ' Calibration of coordinate system with printing device
            R.X -= CalibrateX : R.Y -= CalibrateY
        End If

        Dim ItemOldFont As Font

        ' A zero or negative width draws no text. In define mode the active item is then marked
        ' with a vertical line so it can still be found.
        If R.Width > 0 Then
            ItemOldFont = ItemFont
            ' A temporary font scaled by ZoomRatio is used and disposed right after. The font
            ' stored in ActivePOS is never changed or disposed here.
            ItemFont = New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio _
                                , ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            Common.DrawMillimetreText(gr, Text, ItemFont, tmpBrsh, R, StrFormat, _IsScreen)

            ItemFont.Dispose()
            ItemFont = ItemOldFont

            If DefinePOS AndAlso IsActive Then
                gr.DrawRectangle(ActivePen, R.X, R.Y, R.Width, R.Height)
            End If
        Else
            If DefinePOS AndAlso IsActive Then
                gr.DrawLine(ActivePen, R.X, R.Y, R.X, R.Y + R.Height)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Draws the image from ImageFile stretched into Loc, with the same margin offset, calibration
    ''' and define-mode outline rules as DrawText. A missing file draws nothing but the outline.
    ''' </summary>
    Public Function DrawImage(gr As Graphics, IsActive As Boolean, Loc As Rectangle _
                    , ImageFile As String) As Boolean
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not DefinePOS Then Return True

        Dim R As RectangleF
        R.X = Loc.X + ActivePOS.Margin.Left
        R.Y = Loc.Y + ActivePOS.Margin.Top
        R.Width = Loc.Width
        R.Height = Loc.Height

        If Not _IsScreen Then
            R.X -= CalibrateX : R.Y -= CalibrateY
        End If
        If R.Width > 0 Then
            If IO.File.Exists(ImageFile) Then
                ' The image is loaded on every draw and disposed at once, so the file is not held
                ' open between paints.
                Using Img As Image = Image.FromFile(ImageFile)
                    gr.DrawImage(Img, R.X, R.Y, R.Width, R.Height)
                End Using
            End If
            If DefinePOS AndAlso IsActive Then
                gr.DrawRectangle(ActivePen, R.X, R.Y, R.Width, R.Height)
            End If
        Else
            If DefinePOS AndAlso IsActive Then
                gr.DrawLine(ActivePen, R.X, R.Y, R.X, R.Y + R.Height)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Draws a frame around Loc in page millimetres. On paper, frames 2 mm or thinner are skipped;
    ''' on screen they are drawn grey so they stay visible.
    ''' </summary>
    Private Sub DrawRectangle(gr As Graphics, IsActive As Boolean, Loc As Rectangle)
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not _IsScreen Then Exit Sub


        Loc.X += ActivePOS.Margin.Left
        Loc.Y += ActivePOS.Margin.Top

        If Not _IsScreen Then
            Loc.X -= CalibrateX : Loc.Y -= CalibrateY
        End If

        If DefinePOS AndAlso IsActive Then
            gr.DrawRectangle(ActivePen, Loc)
        Else
            If Loc.Width <= 2 OrElse Loc.Height <= 2 Then
                gr.DrawRectangle(Pens.Gray, Loc)
            Else
                gr.DrawRectangle(MyPen, Loc)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a line between layout coordinates after adding the margin. On paper, a line shorter
    ''' than 2 mm in both directions is skipped and the calibration offsets are subtracted. On
    ''' screen short lines are grey, and the active line in define mode uses ActivePen.
    ''' </summary>
    Private Sub DrawLine(gr As Graphics, IsActive As Boolean, Left As Integer, Top As Integer, Right As Integer, Bottom As Integer)
        Left += ActivePOS.Margin.Left
        Top += ActivePOS.Margin.Top
        Right += ActivePOS.Margin.Left
        Bottom += ActivePOS.Margin.Top
        If Not _IsScreen Then
            If (Bottom - Top) < 2 AndAlso (Right - Left) < 2 Then Exit Sub

            Left -= CalibrateX : Top -= CalibrateY
            Right -= CalibrateY : Bottom -= CalibrateX
        End If

        If DefinePOS AndAlso IsActive Then
            gr.DrawLine(ActivePen, Left, Top, Right, Bottom)
        Else
            If (Bottom - Top) < 2 AndAlso (Right - Left) < 2 Then
                gr.DrawLine(Pens.Gray, Left, Top, Right, Bottom)
            Else
                gr.DrawLine(MyPen, Left, Top, Right, Bottom)
            End If
        End If
    End Sub

    Private Sub pnlPaper_LostFocus(sender As System.Object, e As System.EventArgs) Handles pnlPaper.LostFocus
        ' The selection is cleared only when focus moved to another control on this form; losing
        ' focus to another window keeps it.
        If ContainsFocus Then
            ActiveItem = ActiveItems.None
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Hit test for a vertical line at x with 1 mm tolerance either side. For x = 20, points with X
    ''' from 19 to 21 and Y between y1 and y2 match.
    ''' </summary>
    Private Function VertLineContains(y1 As Integer, y2 As Integer, x As Integer, P As Point) As Boolean
        Return (P.X <= x + 1 AndAlso P.X >= x - 1) AndAlso _
                    P.Y >= y1 AndAlso P.Y <= y2
    End Function

    ''' <summary>
    ''' Horizontal counterpart: X between x1 and x2, and Y within 1 mm above or below y.
    ''' </summary>
    Private Function HorizLineContains(x1 As Integer, x2 As Integer, y As Integer, P As Point) As Boolean
        Return (P.X >= x1 AndAlso P.X <= x2) AndAlso _
                    P.Y >= y - 1 AndAlso P.Y <= y + 1
    End Function

    ''' <summary>
    ''' Records the drag start in pixels and runs the selection logic straight away, so one press
    ''' both selects an item and can start dragging it.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseDown
        If Not DefinePOS Then Return
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Return
        MouseDownStart = e.Location
        AbortClick = False

        pnlPaper_Click(sender, e)
    End Sub

    Private Sub pnlPaper_Click(sender As Object, e As System.EventArgs) Handles pnlPaper.Click
        ' After a drag, the click that follows must not change the selection.
        If AbortClick Then Return
        ' When pnlMain shows a vertical scroll bar, SetAutoZoomRatio puts the zoom text back to
        ' 100% before hit testing.
        If pnlMain.VerticalScroll.Visible Then SetAutoZoomRatio() ' تنظيم بزرگ نمايي

        pnlPaper.Focus()
        Dim tmpPoint As New Point
        tmpPoint = New Point
        ' Converts pixels to layout millimetres: divide by DPM and the zoom, then subtract the
        ' margin. At 100 %, pixel X 100 gives 100 / 3.78 - 4 = 22.46, rounded to 22.
        tmpPoint.X = CInt(CType(e, MouseEventArgs).X / DPM / ZoomRatio - ActivePOS.Margin.Left)
        tmpPoint.Y = CInt(CType(e, MouseEventArgs).Y / DPM / ZoomRatio - ActivePOS.Margin.Top)

        Dim OldActive As ActiveItems = ActiveItem
        ActiveItem = ActiveItems.None
        With ActivePOS
            ' The tests run in this order and the first match wins, so where the logo overlaps the
            ' title the logo is chosen. Only the first row separator is selectable, at header
            ' height plus one ItemHeight. Column lines are found at cumulative widths from
            ' DetailLoc.Left.
            If .LogoLoc.Contains(tmpPoint.X, tmpPoint.Y) Then
                ActiveItem = ActiveItems.Logo
            ElseIf .TitleLoc.Contains(tmpPoint.X, tmpPoint.Y) Then
                ActiveItem = ActiveItems.Title
            ElseIf .CoNameLoc.Contains(tmpPoint.X, tmpPoint.Y) Then
                ActiveItem = ActiveItems.CoName
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight, tmpPoint) Then
                ActiveItem = ActiveItems.DetailTitleHeight
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight + .ItemHeight, tmpPoint) Then
                ActiveItem = ActiveItems.ItemHeight
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .NetPriceWidth, tmpPoint) Then
                ActiveItem = ActiveItems.NetPriceLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .NetPriceWidth + .TitleWidth, tmpPoint) Then
                ActiveItem = ActiveItems.TitleLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .NetPriceWidth + .TitleWidth + .CodeWidth, tmpPoint) Then
                ActiveItem = ActiveItems.CodeLine
            Else
                ActiveItem = ActiveItems.None
            End If
        End With

        ' The preview is repainted only when the selection actually changed.
        If OldActive <> ActiveItem Then
            tspHelp.Text = "حركت چرخ موس همراه با Ctrl = حركت افقي | " & _
                "حركت چرخ موس همراه با Shift = تغيير اندازه "
            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' Edits a rectangle with the wheel. Each 120 units of Delta, one usual notch, is one
    ''' millimetre, and scrolling up (positive Delta) decreases the value. Shift changes width, Ctrl
    ''' X, Alt height, and no modifier Y. Resize False limits it to moving.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As MouseEventArgs _
                , Optional ByVal Resize As Boolean = True)
        If Not DefinePOS Then Return
        If My.Computer.Keyboard.ShiftKeyDown Then
            If Resize Then
                ' Delta / 120 is a Double, so the result is rounded back to Integer when stored.
                Dim tmpPoint As Integer = Loc.Width - e.Delta / 120
                ' Width stays from 5 up to below Margin.Width. Any value outside that range resets
                ' it to 5, including one that grew past the margin.
                If tmpPoint >= 5 AndAlso tmpPoint < ActivePOS.Margin.Width Then
                    Loc.Width = tmpPoint
                Else
                    Loc.Width = 5
                End If
            End If
        ElseIf My.Computer.Keyboard.CtrlKeyDown Then
            Dim tmpPoint As Integer = Loc.X - e.Delta / 120
            If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Width Then
                Loc.X = tmpPoint
            Else
                ' X stops at 0 or Margin.Width, whichever bound it passed.
                Loc.X = If(tmpPoint < 0, 0, ActivePOS.Margin.Width)
            End If
        ElseIf My.Computer.Keyboard.AltKeyDown Then
            If Resize Then
                Dim tmpPoint As Integer = Loc.Height - e.Delta / 120
                If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
                    Loc.Height = tmpPoint
                Else
                    ' Height, like Y below, resets to 0 when out of range rather than stopping at
                    ' the nearer bound.
                    Loc.Height = 0
                End If
            End If
        Else
            Dim tmpPoint As Integer = Loc.Y - e.Delta / 120
            If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
                Loc.Y = tmpPoint
            Else
                Loc.Y = 0
            End If
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub
    ''' <summary>
    ''' With Shift the range is 0 to Margin.Width, otherwise 0 to Margin.Height. Results outside it
    ''' stop at the bound they passed.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, e As MouseEventArgs)
        If Not DefinePOS Then Return
        If My.Computer.Keyboard.ShiftKeyDown Then
            ' One notch up (Delta 120) turns 20 into 19; from 0 it would give -1, which becomes 0.
            Dim tmpPoint As Integer = Loc - e.Delta / 120
            If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Width Then
                Loc = tmpPoint
            Else
                If tmpPoint > 0 Then
                    Loc = ActivePOS.Margin.Width
                Else
                    Loc = 0
                End If
            End If
        Else
            Dim tmpPoint As Integer = Loc - e.Delta / 120
            If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
                Loc = tmpPoint
            Else
                If tmpPoint > 0 Then
                    Loc = ActivePOS.Margin.Height
                Else
                    Loc = 0
                End If
            End If
        End If
        tspInfo.Text = Loc.ToString
    End Sub

    ''' <summary>
    ''' Wheel edits apply to the active item only in define mode. The help text lists the modifier
    ''' keys before any change is made.
    ''' </summary>
    Private Sub pnlPaper_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseWheel
        If Not DefinePOS Then Return
        tspHelp.Text = "حركت چرخ موس = حركت عمودي | " & _
            "حركت چرخ موس همراه با Ctrl = حركت افقي | " & _
            "حركت چرخ موس همراه با Shift = تغيير عرض | " & _
            "حركت چرخ موس همراه با Alt = تغيير ارتفاع "

        If DesignMode Then Return
        If ActiveItem = ActiveItems.None Then Exit Sub
        If e.Delta = 0 Then Exit Sub

        With ActivePOS
            Select Case ActiveItem
                Case ActiveItems.Logo : MoveLocation(.LogoLoc, e)
                Case ActiveItems.Title : MoveLocation(.TitleLoc, e)
                Case ActiveItems.CoName : MoveLocation(.CoNameLoc, e)
                Case ActiveItems.TitleLine : MoveLocation(.TitleWidth, e)
                Case ActiveItems.DetailTitleHeight : MoveLocation(.DetailTitleHeight, e)
                ' MoveLocation can leave ItemHeight at 0, which would draw every row at the same
                ' Y, so it is raised back to 1.
                Case ActiveItems.ItemHeight : MoveLocation(.ItemHeight, e) : If .ItemHeight <= 0 Then .ItemHeight = 1
                Case ActiveItems.Margin : MoveLocation(.Margin, e)
                Case ActiveItems.NetPriceLine : MoveLocation(.NetPriceWidth, e)
                Case ActiveItems.CodeLine : MoveLocation(.CodeWidth, e)
            End Select
        End With
        SetLocations()
    End Sub

    Private Sub pnlPaper_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlPaper.Paint
        If Painting Then Exit Sub
        ' Empty clip regions need no drawing.
        If e.ClipRectangle.Width = 0 OrElse e.ClipRectangle.Height = 0 Then Exit Sub

        Painting = True
        ' tspInfo shows the clip rectangle of each paint.
        tspInfo.Text = e.ClipRectangle.ToString
        DrawItems(e.Graphics, True)
        Painting = False
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Swallows the character produced by a key that me_KeyDown already used, then clears the flag
    ''' so later keys pass through.
    ''' </summary>
    Private Sub me_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If DesignMode Then Return
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub
    ''' <summary>
    ''' Edits a rectangle with the arrow keys in 1 mm steps. Shift with Up/Down changes height (2 to
    ''' Margin.Height), and Shift with Left/Right changes width (5 to Margin.Width). Without Shift
    ''' the rectangle moves, with X and Y kept from 0 to the margin size. Modifiers must be exactly
    ''' Shift to resize; any other combination moves.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As KeyEventArgs, Optional ByVal Resize As Boolean = True)
        If Not DefinePOS Then Return
        Select Case e.KeyCode
            Case Keys.Up
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Not Loc.Height <= 2 Then Loc.Height -= 1
                    End If
                Else
                    If Not Loc.Y <= 0 Then Loc.Y -= 1
                End If
                e.Handled = True
            Case Keys.Down
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Not Loc.Height >= ActivePOS.Margin.Height Then Loc.Height += 1
                    End If
                Else
                    If Not Loc.Y >= ActivePOS.Margin.Height Then Loc.Y += 1
                End If
                e.Handled = True
            Case Keys.Left
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Not Loc.Width <= 5 Then Loc.Width -= 1
                    End If
                Else
                    If Not Loc.X <= 0 Then Loc.X -= 1
                End If
                e.Handled = True
            Case Keys.Right
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Not Loc.Width >= ActivePOS.Margin.Width Then Loc.Width += 1
                    End If
                Else
                    If Not Loc.X >= ActivePOS.Margin.Width Then Loc.X += 1
                End If
                e.Handled = True
        End Select
        If e.Handled Then
            tspHelp.Text = "فلش‌ها = حركت | " & _
                "فلش چپ و راست همراه با Shift = تغيير عرض | " & _
                "فلش بالا و پايين همراه با Shift = تغيير ارتفاع | " & _
                "فلش همراه Ctrl = انتخاب عنوان بعدي/قبلي"
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub
    ''' <summary>
    ''' Arrow keys change a width or height by 1 mm. Left/Up decrease it, but not below 1;
    ''' Right/Down increase it up to Margin.Width, which is also the bound for heights.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, e As KeyEventArgs)
        If Not DefinePOS Then Return

        Select Case e.KeyCode
            Case Keys.Left, Keys.Up
                If Loc > 1 Then Loc -= 1
                e.Handled = True
            Case Keys.Right, Keys.Down
                If Loc < ActivePOS.Margin.Width Then Loc += 1
                e.Handled = True
        End Select
        If e.Handled Then
            tspHelp.Text = "فلش چپ و راست = حركت به چپ و راست"
        End If
        tspInfo.Text = Loc.ToString
    End Sub

    ''' <summary>
    ''' Ctrl+arrow cycles the selection through Margin…CodeLine, wrapping at both ends; other keys
    ''' edit the active item. Nothing happens when no part is selected or an earlier handler already
    ''' used the key.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not DefinePOS Then Return
        If DesignMode Then Return
        If ActiveItem = ActiveItems.None OrElse e.Handled Then Exit Sub

        If e.Modifiers = Keys.Control Then
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then

                If ActiveItem = ActiveItems.CodeLine Then
                    ActiveItem = ActiveItems.Margin
                Else
                    ' Relies on the enum values being consecutive.
                    ActiveItem += 1
                End If
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                If ActiveItem = ActiveItems.Margin Then
                    ActiveItem = ActiveItems.CodeLine
                Else
                    ActiveItem -= 1
                End If
                e.Handled = True
            End If
        Else
            With ActivePOS
                Select Case ActiveItem
                    Case ActiveItems.Logo : MoveLocation(.LogoLoc, e)
                    Case ActiveItems.Title : MoveLocation(.TitleLoc, e)
                    Case ActiveItems.CoName : MoveLocation(.CoNameLoc, e)
                    Case ActiveItems.TitleLine : MoveLocation(.TitleWidth, e)
                    Case ActiveItems.DetailTitleHeight : MoveLocation(.DetailTitleHeight, e)
                    Case ActiveItems.ItemHeight : MoveLocation(.ItemHeight, e) : If .ItemHeight <= 0 Then .ItemHeight = 1
                    Case ActiveItems.Margin : MoveLocation(.Margin, e)
                    Case ActiveItems.NetPriceLine : MoveLocation(.NetPriceWidth, e)
                    Case ActiveItems.CodeLine : MoveLocation(.CodeWidth, e)
                End Select
            End With
        End If

        If e.Handled Then SetLocations()
        ' Tells me_KeyPress to swallow the character from a handled key.
        BypassKey = e.Handled
    End Sub

    ''' <summary>
    ''' Gives live feedback while a rectangle is dragged. It works out where the rectangle would
    ''' land with the same clamping as MoveLocation, repaints the area it covers and draws an
    ''' outline there. ActivePOS is left unchanged; MouseUp commits the move.
    ''' </summary>
    Private Sub DrawLocation(Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Return
        If Move.X = 0 AndAlso Move.Y = 0 Then Exit Sub

        Dim OldLoc As Rectangle = Loc

        Dim tmpPoint As Integer

        ' Move is start minus current position, so subtracting it adds the drag distance. Dragging
        ' 10 mm right gives Move.X = -10 and X + 10.
        tmpPoint = Loc.X - Move.X
        If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Width Then
            OldLoc.X = tmpPoint
        ElseIf tmpPoint > 0 Then
            OldLoc.X = ActivePOS.Margin.Width
        Else
            OldLoc.X = 0
        End If

        tmpPoint = Loc.Y - Move.Y
        If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
            OldLoc.Y = tmpPoint
        ElseIf tmpPoint > 0 Then
            OldLoc.Y = ActivePOS.Margin.Height
        Else
            OldLoc.Y = 0
        End If

        tspInfo.Text = RectToStr(Loc)

        Using gr As Graphics = pnlPaper.CreateGraphics
            ' The union of old and new position is converted from millimetres to pixels. Widths
            ' and heights are doubled, so the repainted area is larger than the union itself.
            Loc = Rectangle.Union(Loc, OldLoc)

            Loc.X *= (DPM * ZoomRatio)
            Loc.Y *= (DPM * ZoomRatio)
            Loc.Width *= (DPM * ZoomRatio * 2)
            Loc.Height *= (DPM * ZoomRatio * 2)

            ' Update forces that repaint now, before the outline is drawn on top of it.
            pnlPaper.Invalidate(Loc)
            pnlPaper.Update()

            ' Same millimetre page unit and zoom as DrawItems, so the outline lands where the item
            ' will be drawn.
            gr.PageUnit = GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio

            ' The outline uses the _IsScreen value left by the last DrawItems call.
            DrawRectangle(gr, False, OldLoc)
        End Using
    End Sub
    ''' <summary>
    ''' Gives the same feedback for a separator line. Loc is the line's current position. Vertical
    ''' selects an X line bounded by Margin.Width, otherwise a Y line bounded by Margin.Height, and
    ''' StartPoint/EndPoint give its extent. The band around the previous feedback line, OldY, is
    ''' repainted before the new line is drawn.
    ''' </summary>
    Private Sub DrawLocation(Loc As Integer, Move As Integer, Vertical As Boolean, StartPoint As Integer, EndPoint As Integer)
        If Not DefinePOS Then Return

        If Move = 0 Then Exit Sub

        Dim tmpPoint As Integer

        tmpPoint = Loc - Move
        If Vertical Then
            If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Width Then
            ElseIf tmpPoint > 0 Then
                tmpPoint = ActivePOS.Margin.Width
            Else
                tmpPoint = 0
            End If

        Else
            If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
            ElseIf tmpPoint > 0 Then
                tmpPoint = ActivePOS.Margin.Height
            Else
                tmpPoint = 0
            End If
        End If
        tspInfo.Text = Loc.ToString

        Using gr As Graphics = pnlPaper.CreateGraphics
            Dim Rec As Rectangle

            If Vertical Then
                ' A 5 mm strip centred on the previous feedback line is invalidated, which erases
                ' it.
                Rec.X = OldY - 2
                Rec.Width = 5
                Rec.Y = StartPoint - 1
                Rec.Height = EndPoint - StartPoint + 2
            Else
                Rec.Y = OldY - 2
                Rec.Height = 5
                Rec.X = StartPoint
                Rec.Width = EndPoint - StartPoint
            End If


            Rec.X *= (DPM * ZoomRatio)
            Rec.Y *= (DPM * ZoomRatio)
            Rec.Width *= (DPM * ZoomRatio * 2)
            Rec.Height *= (DPM * ZoomRatio * 2)

            pnlPaper.Invalidate(Rec)
            pnlPaper.Update()

            gr.PageUnit = GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio

            If Vertical Then
                DrawLine(gr, False, tmpPoint, StartPoint, tmpPoint, EndPoint)
            Else
                DrawLine(gr, False, StartPoint, tmpPoint, EndPoint, tmpPoint)
            End If
            ' Remembers where the feedback line now is, for the next move.
            OldY = tmpPoint
        End Using
    End Sub


    ''' <summary>
    ''' While the left button is held after a define-mode press, shows the drag distance and draws
    ''' feedback for the active item. Outside define mode MouseDownStart is never set, so this exits
    ''' at once. Moves under 1 mm after rounding do not count as a drag.
    ''' </summary>
    Private Sub pnlPaper_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseMove
        If MouseDownStart.X = 0 Then
            ' No press recorded, so the line feedback position is reset.
            OldY = -1
            Exit Sub
        End If
        If e.Location = PreviuseMouseLoc Then Exit Sub
        PreviuseMouseLoc = e.Location

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Return

        tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X).ToString & "   Y:" & (e.Location.Y - MouseDownStart.Y).ToString

        ' Pixel drag distance in millimetres, start minus current. At 100 %, a 38-pixel drag to
        ' the right gives CInt(-38 / 3.78) = -10.
        Dim tmpPoint As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio) _
                                  , CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))
        If tmpPoint.X = 0 AndAlso tmpPoint.Y = 0 Then Return
        AbortClick = True

        If DesignMode Then Return
        If ActiveItem = ActiveItems.None Then Exit Sub

        With ActivePOS
            Select Case ActiveItem
                Case ActiveItems.Logo : DrawLocation(.LogoLoc, tmpPoint)
                Case ActiveItems.Title : DrawLocation(.TitleLoc, tmpPoint)
                Case ActiveItems.CoName : DrawLocation(.CoNameLoc, tmpPoint)
                ' Separator lines pass their absolute Y or X in layout millimetres, built from
                ' DetailLoc plus the heights or widths before them.
                Case ActiveItems.DetailTitleHeight : DrawLocation(.DetailTitleHeight + .DetailLoc.Top, tmpPoint.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.ItemHeight : DrawLocation(.ItemHeight + .DetailLoc.Top + .DetailTitleHeight, tmpPoint.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.NetPriceLine : DrawLocation(.DetailLoc.Left + .NetPriceWidth, tmpPoint.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.TitleLine : DrawLocation(.DetailLoc.Left + .NetPriceWidth + .TitleWidth, tmpPoint.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.CodeLine : DrawLocation(.DetailLoc.Left + .NetPriceWidth + .CodeWidth + .TitleWidth, tmpPoint.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.Margin : DrawLocation(.Margin, tmpPoint)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Commits a dragged rectangle. X and Y each move by the drag distance, clamped to 0 and to the
    ''' margin width or height; the size is unchanged.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Return

        Dim tmpPoint As Integer

        tmpPoint = Loc.X - Move.X
        If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Width Then
            Loc.X = tmpPoint
        ElseIf tmpPoint > 0 Then
            Loc.X = ActivePOS.Margin.Width
        Else
            Loc.X = 0
        End If

        tmpPoint = Loc.Y - Move.Y
        If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
            Loc.Y = tmpPoint
        ElseIf tmpPoint > 0 Then
            Loc.Y = ActivePOS.Margin.Height
        Else
            Loc.Y = 0
        End If

        tspInfo.Text = RectToStr(Loc)

    End Sub
    ''' <summary>
    ''' Commits a dragged width or height. Every such value, widths included, is clamped to 0 and
    ''' Margin.Height.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, Move As Integer)
        If Not DefinePOS Then Return
        Dim tmpPoint As Integer

        tmpPoint = Loc - Move
        If tmpPoint >= 0 AndAlso tmpPoint < ActivePOS.Margin.Height Then
            Loc = tmpPoint
        ElseIf tmpPoint > 0 Then
            Loc = ActivePOS.Margin.Height
        Else
            Loc = 0
        End If

        tspInfo.Text = Loc.ToString

    End Sub
    ''' <summary>
    ''' Ends a drag. Any other button cancels it; otherwise the rounded distance is applied to the
    ''' active item and the preview repainted. A release under 1 mm from the start returns before
    ''' MouseDownStart is cleared.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseUp
        If MouseDownStart.X = 0 Then Exit Sub

        If e.Button <> Windows.Forms.MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If

        If e.Clicks > 1 Then Exit Sub


        tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X).ToString & "   Y:" & (e.Location.Y - MouseDownStart.Y).ToString

        Dim tmpPoint As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio) _
                                  , CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))
        If tmpPoint.X = 0 AndAlso tmpPoint.Y = 0 Then Exit Sub

        MouseDownStart.X = 0 : MouseDownStart.Y = 0

        If DesignMode Then Return
        If ActiveItem = ActiveItems.None Then Exit Sub

        With ActivePOS
            Select Case ActiveItem
                Case ActiveItems.Logo : MoveLocation(.LogoLoc, tmpPoint)
                Case ActiveItems.Title : MoveLocation(.TitleLoc, tmpPoint)
                Case ActiveItems.CoName : MoveLocation(.CoNameLoc, tmpPoint)
                Case ActiveItems.DetailTitleHeight : MoveLocation(.DetailTitleHeight, tmpPoint.Y)
                Case ActiveItems.ItemHeight : MoveLocation(.ItemHeight, tmpPoint.Y)
                Case ActiveItems.NetPriceLine : MoveLocation(.NetPriceWidth, tmpPoint.X)
                Case ActiveItems.TitleLine : MoveLocation(.TitleWidth, tmpPoint.X)
                Case ActiveItems.CodeLine : MoveLocation(.CodeWidth, tmpPoint.X)
                Case ActiveItems.Margin : MoveLocation(.Margin, tmpPoint)
            End Select
        End With
        SetLocations()
    End Sub

    Private Sub POSPrintListGoods_SizeChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.SizeChanged
        ' pnlMain fills the client area below ToolStrip1, and the paper is recentred in it.
        pnlMain.Size = New Size(ClientSize.Width, ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub

    ''' <summary>
    ''' Changing the text raises txtZoom_TextChanged, which sets ZoomRatio to 1 and repaints. When
    ''' the text is already 100% nothing is done.
    ''' </summary>
    Private Sub SetAutoZoomRatio()
        If txtZoom.Text <> "100%" Then
            txtZoom.Text = "100%"
            Exit Sub
        End If
    End Sub

    Private Sub RemoveZoomCheck()
        miZoom100.Checked = False : miZoom150.Checked = False : miZoom200.Checked = False
        miZoom50.Checked = False : miZoom75.Checked = False : miZoom30.Checked = False
    End Sub
    ''' <summary>
    ''' Ticks the menu item of a preset zoom and tints txtZoom; any other ratio leaves all items
    ''' unticked with the normal window colour. 0.3F is a Single literal, so it equals CSng(30 /
    ''' 100), which a Double 0.3 would not. The other presets are exact in binary.
    ''' </summary>
    Private Sub SetZoomCheck()
        RemoveZoomCheck()
        txtZoom.BackColor = Color.AliceBlue
        Select Case ZoomRatio
            Case 1 : miZoom100.Checked = True
            Case 1.5 : miZoom150.Checked = True
            Case 2 : miZoom200.Checked = True
            Case 0.5 : miZoom50.Checked = True
            Case 0.75 : miZoom75.Checked = True
            Case 0.3F : miZoom30.Checked = True
            Case Else : txtZoom.BackColor = Color.FromName("Window")
        End Select
    End Sub

    Private Sub miZoom30_Click(sender As Object, e As System.EventArgs) Handles miZoom30.Click
        txtZoom.Text = "30%"
    End Sub

    Private Sub miZoom50_Click(sender As Object, e As System.EventArgs) Handles miZoom50.Click
        txtZoom.Text = "50%"
    End Sub
    Private Sub miZoom75_Click(sender As Object, e As System.EventArgs) Handles miZoom75.Click
        txtZoom.Text = "75%"
    End Sub

    Private Sub miZoom100_Click(sender As Object, e As System.EventArgs) Handles miZoom100.Click
        txtZoom.Text = "100%"
    End Sub
    Private Sub miZoom150_Click(sender As Object, e As System.EventArgs) Handles miZoom150.Click
        txtZoom.Text = "150%"
    End Sub

    Private Sub miZoom200_Click(sender As Object, e As System.EventArgs) Handles miZoom200.Click
        txtZoom.Text = "200%"
    End Sub

    ''' <summary>
    ''' "%" is optional and empty text means 100, so "150%" gives 1.5. Double.TryParse uses the
    ''' current culture; text that is not a number, or a value of zero or less, is ignored.
    ''' </summary>
    Private Sub txtZoom_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtZoom.TextChanged
        Dim tmpStr As String = txtZoom.Text.Trim
        If tmpStr.Length = 0 Then tmpStr = "100"
        If tmpStr.EndsWith("%") Then
            tmpStr = tmpStr.Substring(0, tmpStr.Length - 1)
        End If
        Dim Ratio As Double
        If Not Double.TryParse(tmpStr, Ratio) OrElse Ratio <= 0 Then Return
        ' Converts percent to ratio: "150" gives 1.5, "30" gives 0.3 as a Single.
        ZoomRatio = CSng(Ratio / 100)
        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the current layout string back. The existing definition row is updated, or a new row
    ''' of type 70, matching the filter used in ShowDialog, is added. Update then sends the change
    ''' through the shared adapter.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If dsDefinition.Count > 0 Then 'چارچوب موجود است
            dsDefinition(0).Description = FormDefinition
        Else
            Dim sharedDef As String = ""
            sharedDef = "چارچوب چاپ ليست كالا"
            dsDefinition.AddSmallListsRow(70, sharedDef, 0, FormDefinition)
        End If
        SharedData.daSmallLists.Update(dsDefinition)
    End Sub

    ''' <summary>
    ''' Opens the font dialog on fnt and, on OK, stores the chosen font in the ActivePOS field
    ''' passed ByRef and repaints. Sizes are limited to 4–400 points.
    ''' </summary>
    Private Sub SelectFont(ByRef fnt As Font)
        FontSelect.AllowVerticalFonts = True
        FontSelect.FontMustExist = True
        FontSelect.MaxSize = 400
        FontSelect.MinSize = 4
        FontSelect.ScriptsOnly = False
        FontSelect.ShowColor = False
        FontSelect.Font = fnt
        If FontSelect.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            fnt = FontSelect.Font
            Refresh()
        End If
    End Sub

    Private Sub miFontTitle_Click(sender As System.Object, e As System.EventArgs) Handles miFontTitle.Click
        SelectFont(ActivePOS.TitleFont)
    End Sub

    Private Sub miFontCoName_Click(sender As System.Object, e As System.EventArgs) Handles miFontCoName.Click
        SelectFont(ActivePOS.CoNameFont)
    End Sub

    Private Sub miFontDetailTitle_Click(sender As System.Object, e As System.EventArgs) Handles miFontDetailTitle.Click
        SelectFont(ActivePOS.DetailTitleFont)
    End Sub
    Private Sub miFontCode_Click(sender As Object, e As System.EventArgs) Handles miFontCode.Click
        SelectFont(ActivePOS.CodeFont)
    End Sub

    Private Sub miFontName_Click(sender As System.Object, e As System.EventArgs) Handles miFontName.Click
        SelectFont(ActivePOS.NameFont)
    End Sub

    Private Sub miFontValue_Click(sender As System.Object, e As System.EventArgs) Handles miFontValue.Click
        SelectFont(ActivePOS.ValueFont)
    End Sub

    ''' <summary>
    ''' Writes a rectangle as "x;y;w;h". The semicolons keep it inside one field of the
    ''' comma-separated FormDefinition.
    ''' </summary>
    Private Function RectToStr(Rec As Rectangle) As String
        Return Rec.X.ToString & ";" & Rec.Y.ToString & ";" & Rec.Width.ToString & ";" & Rec.Height.ToString
    End Function
    ''' <summary>
    ''' Inverse of RectToStr. It returns False if the text has fewer than four parts or a part is
    ''' not an integer; parts parsed before the failure are already stored in Rec.
    ''' </summary>
    Private Function StrToRect(Str As String, ByRef Rec As Rectangle) As Boolean
        Dim ar() As String
        ar = Str.Split(";"c)
        Try
            Rec.X = Integer.Parse(ar(0))
            Rec.Y = Integer.Parse(ar(1))
            Rec.Width = Integer.Parse(ar(2))
            Rec.Height = Integer.Parse(ar(3))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes a font as "name;size;style;unit;charset". A combined style such as "Bold, Italic"
    ''' would put a comma into the comma-separated definition, so it is written as its number
    ''' instead: Bold|Italic gives "3".
    ''' </summary>
    Private Function FontToStr(fnt As Font) As String
        Return fnt.Name & ";" & fnt.Size.ToString & ";" & If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & ";" & fnt.Unit.ToString & ";" & fnt.GdiCharSet.ToString
    End Function
    ''' <summary>
    ''' Inverse of FontToStr; Enum.Parse accepts both the style name ("Bold") and its number ("3").
    ''' Missing parts or bad values throw, and the FormDefinition setter catches them.
    ''' </summary>
    Private Function StrToFont(Str As String) As Font
        Dim ar() As String
        ar = Str.Split(";"c)
        Return New Font(ar(0), CSng(ar(1)), CType([Enum].Parse(GetType(FontStyle), ar(2)), FontStyle), CType([Enum].Parse(GetType(GraphicsUnit), ar(3)), GraphicsUnit), CByte(ar(4)))
    End Function

    ''' <summary>
    ''' The whole layout as 19 comma-separated fields in a fixed order: show flags, five rectangles,
    ''' five sizes, six fonts, then paper width and height. The setter must read them in the order
    ''' the getter writes them. With the defaults the text starts "63,4;4;72;3276,24;0;24;24,".
    ''' </summary>
    Public Property FormDefinition As String
        Get
            With ActivePOS
                Return CLng(.ShowFlag).ToString _
                        & "," & RectToStr(.Margin) _
                        & "," & RectToStr(.LogoLoc) _
                        & "," & RectToStr(.TitleLoc) _
                        & "," & RectToStr(.CoNameLoc) _
                        & "," & RectToStr(.DetailLoc) _
                        & "," & .DetailTitleHeight.ToString _
                        & "," & .ItemHeight.ToString _
                        & "," & .NetPriceWidth.ToString _
                        & "," & .TitleWidth.ToString _
                        & "," & .CodeWidth.ToString _
                        & "," & FontToStr(.TitleFont) _
                        & "," & FontToStr(.CoNameFont) _
                        & "," & FontToStr(.DetailTitleFont) _
                        & "," & FontToStr(.NameFont) _
                        & "," & FontToStr(.ValueFont) _
                        & "," & FontToStr(.CodeFont) _
                        & "," & Paper.Width.ToString _
                        & "," & Paper.Height.ToString
            End With
        End Get
        Set(value As String)
            ' Defaults come first, so any field not reached because of a parse error keeps its
            ' default value.
            LoadDefaults()

            Dim ar() As String
            ar = value.Split(","c)
            With ActivePOS
                Try
                    .ShowFlag = CType(Long.Parse(ar(0)), Flags)
                    StrToRect(ar(1), .Margin)
                    StrToRect(ar(2), .LogoLoc)
                    StrToRect(ar(3), .TitleLoc)
                    StrToRect(ar(4), .CoNameLoc)
                    StrToRect(ar(5), .DetailLoc)
                    .DetailTitleHeight = Integer.Parse(ar(6))
                    .ItemHeight = Integer.Parse(ar(7))
                    .NetPriceWidth = Integer.Parse(ar(8))
                    .TitleWidth = Integer.Parse(ar(9))
                    .CodeWidth = Integer.Parse(ar(10))
                    .TitleFont = StrToFont(ar(11))
                    .CoNameFont = StrToFont(ar(12))
                    .DetailTitleFont = StrToFont(ar(13))
                    .NameFont = StrToFont(ar(14))
                    .ValueFont = StrToFont(ar(15))
                    .CodeFont = StrToFont(ar(16))

                    Paper.Width = Integer.Parse(ar(17))
                    Paper.Height = Integer.Parse(ar(18))
                Catch ex As Exception
                    ' The first failing field stops parsing and is shown. Fields parsed before it
                    ' keep the stored values.
                    azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End Set
    End Property

    ''' <summary>
    ''' Edits paper width and the left, top and right margins through PaperMargins, converting
    ''' millimetres to its panel units with PaperMultiplier and back. The right margin is
    ''' Paper.Width - Margin.Right, which is 4 with the defaults. Margin.Height is not changed.
    ''' </summary>
    Private Sub miMargins_Click(sender As System.Object, e As System.EventArgs) Handles miMargins.Click
        Using frm As New PaperMargins
            frm.pnlPaper.Size = New Size(frm.PaperMultiplier * Paper.Width, 0)
            frm.txtWidth.Value = Paper.Width
            Try
                frm.txtUp.Value = ActivePOS.Margin.Y
                frm.txtLeft.Value = ActivePOS.Margin.X
                frm.txtRight.Value = Paper.Width - ActivePOS.Margin.Right

                frm.pnlPaper.Padding = New Padding(frm.PaperMultiplier * frm.txtLeft.Value, frm.PaperMultiplier * frm.txtUp.Value _
                                            , frm.PaperMultiplier * frm.txtRight.Value, 0)
            Catch ex As Exception
                Common.ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "", "")
            End Try

            If frm.ShowDialog() = DialogResult.OK Then
                Paper.Width = CInt(frm.pnlPaper.Width / frm.PaperMultiplier)
                SetPictureSize()

                ActivePOS.Margin.X = CInt(frm.pnlPaper.Padding.Left / frm.PaperMultiplier)
                ActivePOS.Margin.Y = CInt(frm.pnlPaper.Padding.Top / frm.PaperMultiplier)

                ' The margin width is the panel width minus the left and right padding, converted
                ' back to millimetres.
                ActivePOS.Margin.Width = CInt((frm.pnlPaper.Width - (frm.pnlPaper.Padding.Right + frm.pnlPaper.Padding.Left)) / frm.PaperMultiplier)

                Refresh()
            End If
        End Using
    End Sub


    Private Sub miInitialState_Click(sender As System.Object, e As System.EventArgs) Handles miInitialState.Click
        ' After confirmation, every layout value and font returns to LoadDefaults, and the page is
        ' resized and repainted.
        If DalsaTor.Show("آيا مي‌خواهيد همه تغييرات شما در اين فرم از بين بروند؟" & vbCrLf & vbCrLf & _
                            "در صورت تاييد نماي ظاهري رسيد فروش به صورت اوليه درمي‌آيد" & vbCrLf, _
                            "دقت نماييد", MessageBoxButtons.YesNo) _
                    = Windows.Forms.DialogResult.Yes Then
            LoadDefaults()
            SetPictureSize()
            Refresh()
        End If
    End Sub

    Private Sub pnlMain_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles pnlMain.Scroll
        ' Shows scroll details in the status strip.
        tspInfo.Text = " NewValue:" & e.NewValue.ToString & " OldValue:" & e.OldValue.ToString & " Type:" & e.Type.ToString & " Orientation:" & e.ScrollOrientation.ToString
    End Sub

    ''' <summary>
    ''' Opens the font dialog for the selected part. The header line selects the header font, and
    ''' the price, description and code lines select their column fonts. With no such selection the
    ''' click position decides: the header band gives the header font, otherwise the column under
    ''' the pointer, and the row-number column has no font choice.
    ''' </summary>
    Private Sub pnlPaper_DoubleClick(sender As Object, e As System.EventArgs) Handles pnlPaper.DoubleClick
        Select Case ActiveItem
            Case ActiveItems.Title : SelectFont(ActivePOS.TitleFont)
            Case ActiveItems.CoName : SelectFont(ActivePOS.CoNameFont)
            Case ActiveItems.DetailTitleHeight : SelectFont(ActivePOS.DetailTitleFont)
            Case ActiveItems.NetPriceLine : SelectFont(ActivePOS.ValueFont)
            Case ActiveItems.TitleLine : SelectFont(ActivePOS.NameFont)
            Case ActiveItems.CodeLine : SelectFont(ActivePOS.CodeFont)
            Case Else
                pnlPaper.Focus()
                Dim tmpPoint As New Point
                tmpPoint = New Point
                tmpPoint.X = CInt(CType(e, MouseEventArgs).X / DPM / ZoomRatio - ActivePOS.Margin.Left)
                tmpPoint.Y = CInt(CType(e, MouseEventArgs).Y / DPM / ZoomRatio - ActivePOS.Margin.Top)
                With ActivePOS
                    If .DetailLoc.Contains(tmpPoint.X, tmpPoint.Y) Then
                        If tmpPoint.Y <= .DetailLoc.Top + .DetailTitleHeight Then
                            SelectFont(ActivePOS.DetailTitleFont)
                        ElseIf tmpPoint.X < .NetPriceWidth Then
                            SelectFont(ActivePOS.ValueFont)
                        ElseIf tmpPoint.X < .NetPriceWidth + .TitleWidth Then
                            SelectFont(ActivePOS.NameFont)
                        ElseIf tmpPoint.X < .NetPriceWidth + .TitleWidth + .CodeWidth Then
                            SelectFont(ActivePOS.CodeFont)
                        End If
                    End If
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Orders rows by the column named in the table's DefaultView.Sort, for exactly the bracketed
    ''' forms listed, ascending or with " DESC". Any other sort text, including an empty one, orders
    ''' by ID.
    ''' </summary>
    Class RowComparer
        Inherits Generic.Comparer(Of dsReports2.ViwAccWarehouseInfoRow)

        Public Overrides Function Compare(ByVal param1 As dsReports2.ViwAccWarehouseInfoRow, ByVal param2 As dsReports2.ViwAccWarehouseInfoRow) As Integer
            Select Case param1.Table.DefaultView.Sort.Trim
                Case "[Title]"
                    ' String columns compare with VB's < and >, which follow the Option Compare
                    ' setting in effect.
                    If param1.Title < param2.Title Then
                        Return -1
                    ElseIf param1.Title > param2.Title Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[Title] DESC"
                    If param1.Title < param2.Title Then
                        Return +1
                    ElseIf param1.Title > param2.Title Then
                        Return -1
                    Else
                        Return 0
                    End If

                Case "[BarCode]"
                    If param1.BarCode < param2.BarCode Then
                        Return -1
                    ElseIf param1.BarCode > param2.BarCode Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[BarCode] DESC"
                    If param1.BarCode < param2.BarCode Then
                        Return +1
                    ElseIf param1.BarCode > param2.BarCode Then
                        Return -1
                    Else
                        Return 0
                    End If

                Case "[StandardCode]"
                    If param1.StandardCode < param2.StandardCode Then
                        Return -1
                    ElseIf param1.StandardCode > param2.StandardCode Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[StandardCode] DESC"
                    If param1.StandardCode < param2.StandardCode Then
                        Return +1
                    ElseIf param1.StandardCode > param2.StandardCode Then
                        Return -1
                    Else
                        Return 0
                    End If

                Case "[IranCode]"
                    If param1.IranCode < param2.IranCode Then
                        Return -1
                    ElseIf param1.IranCode > param2.IranCode Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[IranCode] DESC"
                    If param1.IranCode < param2.IranCode Then
                        Return +1
                    ElseIf param1.IranCode > param2.IranCode Then
                        Return -1
                    Else
                        Return 0
                    End If

                Case "[AccCode]"
                    If param1.AccCode < param2.AccCode Then
                        Return -1
                    ElseIf param1.AccCode > param2.AccCode Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[AccCode] DESC"
                    If param1.AccCode < param2.AccCode Then
                        Return +1
                    ElseIf param1.AccCode > param2.AccCode Then
                        Return -1
                    Else
                        Return 0
                    End If

                ' PriceSell is compared as a number, so 9 sorts before 10.
                Case "[PriceSell]"
                    If param1.PriceSell < param2.PriceSell Then
                        Return -1
                    ElseIf param1.PriceSell > param2.PriceSell Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[PriceSell] DESC"
                    If param1.PriceSell < param2.PriceSell Then
                        Return +1
                    ElseIf param1.PriceSell > param2.PriceSell Then
                        Return -1
                    Else
                        Return 0
                    End If

                Case Else
                    ' ID order is the fallback for any sort text not matched above.
                    If param1.ID < param2.ID Then
                        Return -1
                    ElseIf param1.ID > param2.ID Then
                        Return 1
                    Else
                        Return 0
                    End If
            End Select
        End Function
    End Class
End Class
