' Lays out, previews and prints a narrow receipt-style list of point-of-sale records: a header
' block (logo, title, seller name), a four-column table of amount, date-time, number and row
' index, and a grand-total row. ShowDialog loads the rows and a saved layout, then either shows
' the form or prints at once. Every screen paint and every printed page goes through DrawItems,
' which places text and lines in millimetres through DrawText, DrawImage, DrawRectangle and
' DrawLine. In design mode (DefinePOS) the mouse, wheel and arrow keys select and move items of
' the shared ActivePOS layout, and FormDefinition turns that layout into the string that btnSave
' stores. ShowDialog must run before the Load handler, because Load reads dsDefinition and
' DrawItems reads dt, and both are filled there.
Imports AccWin.AccTools, DorraTia, FenletorTools
Imports System.Drawing.Printing
Imports AccData

Public Class POSPrintList
    Inherits BaseForm

    ''' <summary>
    ''' Entry point for callers. A Nothing table causes a fresh load through POSData; the stored
    ''' layout rows are read next, each row gets its display date, and then the form is either shown
    ''' modally or printed without being shown. In the direct-print path the function reaches its
    ''' end without a Return, so it yields the default DialogResult.None.
    ''' </summary>
    Public Function ShowDialog(ByVal dtMain As dsPOS.POSMainDataTable, ByVal IsDefine As Boolean, Optional ByVal DirectPrint As Boolean = False) As DialogResult
        dt = dtMain
        ' Without a table from the caller, the rows come from POSData.FillMain into a new dataset
        ' held by this form.
        If IsNothing(dt) Then
            ds = New dsPOS
            Using da As New POSData
                da.FillMain(ds, 10)
            End Using
            dt = ds.POSMain
        End If

        Dim OriginalSelectCommand As String
        ' daSmallLists is shared through SharedData, so its command text is saved here and put
        ' back in Finally; other users of the adapter get their own query back even when the fill
        ' fails.
        OriginalSelectCommand = SharedData.daSmallLists.SelectCommand.CommandText
        Try
            ' Only rows of type 80 are read; btnSave writes its layout row with the same type, so
            ' this query finds what was saved.
            SharedData.daSmallLists.SelectCommand.CommandText = "Select * from SmallLists with(nolock) where Type=80"
            ' Clearing first keeps a repeated call from stacking layout rows; the Load handler
            ' reads only the first one.
            dsDefinition.Clear()
            SharedData.daSmallLists.Fill(dsDefinition)
        Catch ex As Exception
            ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "", "")
        Finally
            SharedData.daSmallLists.SelectCommand.CommandText = OriginalSelectCommand
        End Try

        Dim datTemp As New DorraTia.PersianDate
        ' PerUpdateDate is overwritten for every row from UpdateDate, using the PersianDate output
        ' with its first three characters dropped; DrawItems prints this value and RowComparer can
        ' sort by it.
        For Each InvMain As dsPOS.POSMainRow In dt
            datTemp.GeorgianValue = InvMain.UpdateDate
            InvMain.PerUpdateDate = datTemp.GetDateTime(True, False)
            InvMain.PerUpdateDate = InvMain.PerUpdateDate.Substring(3)
        Next
        ' Both flags are set before the form loads: Load, ApplyOptions and every mouse and key
        ' handler read DefinePOS, and btnPrint_Click reads _DirectPrint to skip the print dialog.
        DefinePOS = IsDefine
        _DirectPrint = DirectPrint

        If DirectPrint Then
            ' The form is never shown in this path, so the Load handler is called by hand to build
            ' the layout and sizes before the print button's handler runs.
            POSPrintList_Load(Nothing, Nothing)
            btnPrint.PerformClick()
        Else
            Return MyBase.ShowDialog()
        End If
    End Function

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On close the shared configuration is replaced with a new AccConfigurationValues instance and
    ''' saved with argument 0; the layout itself is not written here, which is btnSave's job.
    ''' </summary>
    Private Sub POSPrintList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        tspHelp.Text = ""
        SharedData.AppConfig = New AccConfigurationValues

        With SharedData.AppConfig.POS
        End With
        SharedData.AppConfig.Save(0)
    End Sub

#Region "Definition"
    ''' <summary>
    ''' Bit values for ShowFlag. They combine with Or, and DrawItems tests each with And &gt; 0, so
    ''' the default set of all six is 1+2+4+8+16+32 = 63.
    ''' </summary>
    <System.Flags()> _
    Public Enum Flags As Long
        None = 0
        ShowLogo = 1
        ShowTitle = 2
        ShowCoName = 4
        ShowCode = 8
        ShowName = 16
        ShowNetPrice = 32
    End Enum

    ''' <summary>
    ''' Items that can be selected on the preview. The declared order matters: me_KeyDown cycles the
    ''' Ctrl+arrow selection by adding or subtracting 1, wrapping between Margin and NumberLine, so
    ''' None is never reached that way.
    ''' </summary>
    Public Enum ActiveItems
        None
        Margin
        Logo
        Title
        CoName
        DetailTitleHeight
        ItemHeight
        PriceLine
        DateLine
        NumberLine
    End Enum

    ''' <summary>
    ''' The whole layout, in millimetres. Margin's X and Y are the page margins and its Width and
    ''' Height the usable area. Every other rectangle is relative to Margin's top-left, because the
    ''' draw helpers add Margin.Left and Margin.Top. The three widths size the amount, date and
    ''' number columns from the left, and the row-index column takes what is left.
    ''' </summary>
    Public Structure DefinitionType
        Dim ShowFlag As Flags
        Dim Margin As Rectangle
        Dim LogoLoc As Rectangle
        Dim TitleLoc As Rectangle
        Dim CoNameLoc As Rectangle
        Dim DetailLoc As Rectangle

        Dim DetailTitleHeight As Integer
        Dim ItemHeight As Integer
        Dim PriceWidth As Integer
        Dim DateWidth As Integer
        Dim NumberWidth As Integer

        Dim TitleFont As Font
        Dim CoNameFont As Font
        Dim DetailTitleFont As Font
        Dim DateFont As Font
        Dim NumberFont As Font
        Dim PriceFont As Font
        Dim SumLblFont As Font
        Dim SumFont As Font
        Dim DescriptionFont As Font
    End Structure
#End Region

    ''' <summary>
    ''' A value in mm times DPM times ZoomRatio gives pixels, so the default 80 mm paper is about
    ''' 302 pixels wide at 100%.
    ''' </summary>
    Const DPM As Double = 3.7795275590551185 '96/25.4( 96 Dipi [Point Per 1 inch] / 25.4 mm )
    ''' <summary>
    ''' True when the form is opened to edit the layout; false means view and print only, and then
    ''' every editing handler returns at once.
    ''' </summary>
    Dim DefinePOS As Boolean

    Dim _DirectPrint As Boolean = False
    Private dt As dsPOS.POSMainDataTable
    Private ds As dsPOS
    ''' <summary>
    ''' Holds the saved layout rows read in ShowDialog; only row 0 is used, and its Description is a
    ''' FormDefinition string.
    ''' </summary>
    Private dsDefinition As New AccWinData.dsApplication.SmallListsDataTable
    Private ActivePOS As New DefinitionType
    ''' <summary>
    ''' Paper size in millimetres. The width comes from the layout; the height is recomputed on each
    ''' screen paint to fit the content, and both feed SetPictureSize and the custom printer paper
    ''' size.
    ''' </summary>
    Private Paper As New Drawing.Size(80, 3276)
    ''' <summary>
    ''' Shared by all text drawing. DrawItems changes its Alignment before each cell, so a cell is
    ''' drawn with whatever alignment was set last.
    ''' </summary>
    Private StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private Brsh As New SolidBrush(Color.Black)
    Private GrayBrsh As New SolidBrush(Color.LightGray)
    Private MyPen As New Pen(Color.Black, 0.2)
    Private ActivePen As New Pen(Color.Maroon, 1)
    ''' <summary>
    ''' Copy of DrawItems' IsScreen for the helper methods, which draw grey placeholders on screen
    ''' but skip or shift items when printing.
    ''' </summary>
    Private _IsScreen As Boolean = False
    Private nText As Integer = 0

    ''' <summary>
    ''' Hatched pen for the dashed cut line drawn under the total.
    ''' </summary>
    Private bDash As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DarkVertical, Color.Black, Color.White)
    Private pDash As New Pen(bDash, 0.3)
    ''' <summary>
    ''' Printer offset in mm, subtracted from every printed coordinate and never on screen; with the
    ''' default Margin of 4;4, a layout point at 0;0 prints at graphics 0;0.
    ''' </summary>
    Private CalibrateX As Integer = 4
    Private CalibrateY As Integer = 4

    ''' <summary>
    ''' The item selected on the preview; it is outlined with ActivePen and is what the wheel, the
    ''' arrow keys or a drag move.
    ''' </summary>
    Public ActiveItem As ActiveItems
    ''' <summary>
    ''' Pixel where a left-button drag began. X = 0 means no drag is in progress, so MouseMove and
    ''' MouseUp ignore the mouse until MouseDown sets it.
    ''' </summary>
    Dim MouseDownStart As Point
    ''' <summary>
    ''' Set once a drag has moved far enough to round to a whole millimetre, so the click raised
    ''' afterwards does not reselect.
    ''' </summary>
    Dim AbortClick As Boolean = False
    ''' <summary>
    ''' Reentrancy guard for pnlPaper_Paint, since a paint can resize the panel through
    ''' SetPictureSize.
    ''' </summary>
    Dim Painting As Boolean = False
    ''' <summary>
    ''' Set by me_KeyDown when it used a key, so the KeyPress that follows is swallowed once.
    ''' </summary>
    Dim BypassKey As Boolean = False
    ''' <summary>
    ''' Last previewed guide-line position in mm, used by the integer DrawLocation to invalidate the
    ''' previous preview; it is -1 when no drag is running.
    ''' </summary>
    Dim OldY As Integer = -1
    Dim PreviuseMouseLoc As Point
    ''' <summary>
    ''' Preview scale, where 1 means 100%; DrawItems forces it to 1 while printing.
    ''' </summary>
    Dim ZoomRatio As Single = 1

    Private FontSelect As New FontDialog

    ''' <summary>
    ''' Resets ActivePOS and Paper to the built-in layout. Both the FormDefinition setter and
    ''' miInitialState_Click call it, so any field a saved string does not carry keeps these values.
    ''' </summary>
    Private Sub LoadDefaults()
        With ActivePOS
            Paper.Width = 80
            Paper.Height = 5008
            .ShowFlag = Flags.ShowCode Or Flags.ShowLogo Or Flags.ShowNetPrice Or Flags.ShowName Or Flags.ShowTitle Or Flags.ShowCoName

            ' 4 mm page margins on an 80 mm roll give a 72 mm usable width; the other rectangles
            ' are placed inside that width.
            .Margin = New Rectangle(4, 4, 72, 3276)
            .LogoLoc = New Rectangle(24, 0, 24, 24)
            .TitleLoc = New Rectangle(0, 24, 72, 10)
            .CoNameLoc = New Rectangle(0, 34, 72, 10)
            ' With LogoLoc ending at 24, TitleLoc at 34 and CoNameLoc at 44, the table starts at
            ' 45; CalculateDetailRec rebuilds this rectangle on every draw anyway.
            .DetailLoc = New Rectangle(0, 45, 72, 4000)
            .DetailTitleHeight = 7
            .ItemHeight = 7
            .PriceWidth = 30
            .DateWidth = 24
            .NumberWidth = 11
            .TitleFont = New Font("B Titr", 18, FontStyle.Bold)
            .CoNameFont = New Font("B Nazanin", 18, FontStyle.Bold)
            .PriceFont = New Font("B Yekan", 12, FontStyle.Bold)
            .DetailTitleFont = New Font("B Titr", 11, FontStyle.Bold)
            .DateFont = New Font("B Titr", 10, FontStyle.Bold)
            .NumberFont = New Font("B Koodak", 12, FontStyle.Bold)
            .SumLblFont = New Font("B Titr", 14, FontStyle.Bold)
            .SumFont = New Font("B Yekan", 18, FontStyle.Bold)
            .DescriptionFont = New Font("B Nazanin", 12, FontStyle.Bold)
        End With
    End Sub

    ''' <summary>
    ''' Builds the layout before the first paint, from the saved definition if one was read and
    ''' otherwise from the defaults. Outside design mode the font menu and the save button are
    ''' removed, so the layout cannot be edited or stored.
    ''' </summary>
    Private Sub POSPrintList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DefinePOS = False Then
            ToolStrip1.Items.Remove(miFonts)
            ToolStrip1.Items.Remove(btnSave)
        End If

        ' An empty dsDefinition means no layout has been saved yet.
        If dsDefinition.Count <= 0 Then
            LoadDefaults()
        Else
            Me.FormDefinition = dsDefinition(0).Description.Trim
        End If
        Me.Text = "چاپ ليست فروش"
        PrintDocument1.DocumentName = SharedData.AppConfig.POS.POSName

        Me.WindowState = FormWindowState.Maximized
        ' ApplyOptions, SetPictureSize and SetAutoZoomRatio need dt and the layout, so they follow
        ' the definition load; SetAutoZoomRatio may change the zoom text, which fires
        ' txtZoom_TextChanged and repaints.
        ApplyOptions()
        SetPictureSize()
        SetAutoZoomRatio()

        Me.WindowState = FormWindowState.Maximized
    End Sub

#Region "Print"
    ''' <summary>
    ''' Sets up the printer for a single custom-size page that matches Paper and the layout margins.
    ''' It then prints after the dialog is confirmed, or at once in direct-print mode.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' IsValid is false when the configured printer is not installed, so printing stops with a
        ' message instead of failing inside Print.
        If Not PrintDocument1.PrinterSettings.IsValid Then
            DalsaTor.Show("هيچ چاپگري نصب نشده است يا <RED>«چاپگر پيش فرض»</RED> مشخص نشده است.")
            Exit Sub
        End If
        PrintDialog1.AllowCurrentPage = True
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        ' The list always prints as one page, so the page range is fixed to 1..1.
        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.MinimumPage = 1
        PrintDialog1.PrinterSettings.MaximumPage = 1
        PrintDialog1.PrinterSettings.ToPage = 1

        With PrintDialog1
            .PrinterSettings.DefaultPageSettings.Landscape = False
            Dim kind As PaperKind = PaperKind.Custom
            kind = PaperKind.Custom
            ' PaperSize takes hundredths of an inch: 80 mm × 100 / 25.4 = 314.96 → 315, and the
            ' default 5008 mm height gives 19717.
            .PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
            .PrinterSettings.DefaultPageSettings.Landscape = False
            Dim ps As PaperSize
            ' If the printer reports a size of kind Custom, that entry replaces the one just
            ' built, so the dimensions actually used depend on the driver.
            For Each ps In .PrinterSettings.PaperSizes
                If ps.Kind = kind Then
                    .PrinterSettings.DefaultPageSettings.PaperSize = ps
                    Exit For
                End If
            Next

            .PrinterSettings.DefaultPageSettings.Landscape = False
            ' Margins are also in hundredths of an inch; the default 4 mm becomes CInt(15.75) =
            ' 16.
            .PrinterSettings.DefaultPageSettings.Margins.Left = CInt(ActivePOS.Margin.Left * 100 / 25.4)
            .PrinterSettings.DefaultPageSettings.Margins.Right = CInt(ActivePOS.Margin.Left * 100 / 25.4)
            .PrinterSettings.DefaultPageSettings.Margins.Top = CInt(ActivePOS.Margin.Top * 100 / 25.4)
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = CInt(ActivePOS.Margin.Top * 100 / 25.4)
            ' OrElse short-circuits, so in direct-print mode the dialog is never shown.
            If _DirectPrint OrElse .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                PrintDocument1.PrinterSettings = .PrinterSettings
                PrintDocument1.Print()
            End If
        End With
    End Sub

    ''' <summary>
    ''' All content fits on the one tall custom page, so HasMorePages is always false.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawItems(e.Graphics, False)
        e.HasMorePages = False
    End Sub
#End Region

    ''' <summary>
    ''' Repaints the preview from ActivePOS; every editing handler calls it after changing the
    ''' layout.
    ''' </summary>
    Public Sub SetLocations()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' Used only in view/print mode. It places the table below the title and caps its height to the
    ''' usable area. DrawItems calls CalculateDetailRec, which recomputes DetailLoc on every draw,
    ''' so this value holds only until the first paint.
    ''' </summary>
    Private Sub ApplyOptions()
        If DefinePOS Then Exit Sub
        With ActivePOS
            .DetailLoc = .Margin
            .DetailLoc.Y = .TitleLoc.Bottom
            .DetailLoc.X = 0
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top
            .DetailLoc.Height = Math.Min(.DetailLoc.Height, .DetailTitleHeight + dt.Count * .ItemHeight)
        End With
    End Sub

#Region "Paint"
    ''' <summary>
    ''' Recomputes the table rectangle from the header and the row count, and keeps the three column
    ''' widths inside the table width. It runs at the start of every DrawItems, so it also brings
    ''' back widths that a design edit pushed too far.
    ''' </summary>
    Private Sub CalculateDetailRec()
        With ActivePOS
            .DetailLoc = .Margin
            ' One millimetre below whichever of title and seller name ends lower, so the two can
            ' be placed in either order.
            .DetailLoc.Y = Math.Max(.CoNameLoc.Bottom, .TitleLoc.Bottom) + 1
            .DetailLoc.X = 0
            ' Example: a 7 mm title row and 10 rows of 7 mm give 77 mm.
            .DetailLoc.Height = .DetailTitleHeight + (.ItemHeight * dt.Count)

            ' Keeps at least 5 mm for the remaining columns: with a 72 mm table and PriceWidth 50,
            ' a DateWidth of 24 (50+24+5 = 79) is cut to 17.
            If .PriceWidth + .DateWidth + 5 > .DetailLoc.Width Then
                .DateWidth = .DetailLoc.Width - .PriceWidth - 5
            End If

            ' A number column under 5 mm is raised to 5. Then date and amount shrink so that 10 mm
            ' stay free beside both of them, and at least 15 mm beside the amount.
            If .NumberWidth < 5 Then
                .NumberWidth = 5
                If .DateWidth + .PriceWidth + 10 > .DetailLoc.Width Then
                    .DateWidth = .DetailLoc.Width - .PriceWidth - 10
                    If .PriceWidth + 15 > .DetailLoc.Width Then
                        .PriceWidth = .DetailLoc.Width - 15
                    End If
                End If

            End If


        End With
    End Sub

    ''' <summary>
    ''' Draws the full list onto gr, both for the screen paint and for the printed page. Coordinates
    ''' are millimetres and pass through the helpers, which add the margin and, when printing,
    ''' subtract the calibration. The header elements, column titles, rows, vertical lines, total
    ''' and cut line are drawn in that order; on screen the paper height is then fitted to the
    ''' content.
    ''' </summary>
    Private Sub DrawItems(ByVal gr As Graphics, ByVal IsScreen As Boolean)
        _IsScreen = IsScreen
        nText += 1
        Dim ExRec As Rectangle
        Dim pcX, pcY As Integer

        pcX = 0
        pcY = 0

        MyPen.Dispose()
        MyPen = New Pen(Color.Black, 0.2)
        StrFormat.LineAlignment = StringAlignment.Center
        StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft

        ' Printing always uses a 1:1 scale, whatever zoom the preview shows.
        If IsScreen = False Then
            ZoomRatio = 1
        End If

        CalculateDetailRec()

        ' From here on, all drawing is in millimetres scaled by ZoomRatio.
        gr.PageUnit = GraphicsUnit.Millimeter
        StrFormat.Trimming = System.Drawing.StringTrimming.Character
        With ActivePOS
            Dim List() As dsPOS.POSMainRow
            ' dt.Select() returns all rows. They are sorted with RowComparer so the print follows
            ' the sort set on the table's DefaultView.
            List = CType(dt.Select(), dsPOS.POSMainRow())
            Dim R As New RowComparer
            Array.Sort(List, R)

            gr.PageScale = ZoomRatio

            Dim RecWidth As Int32
            If IsScreen Then
                'Margin
                Try
                    ExRec.X = 0
                    ExRec.Y = 0
                    ExRec.Width = Paper.Width * DPM * ZoomRatio
                    ExRec.Height = Paper.Height * DPM * ZoomRatio
                Catch ex As Exception
                End Try
            End If
            ' Toggling the right-to-left flag and then Or-ing it in leaves it set, whatever its
            ' previous state.
            StrFormat.FormatFlags = StrFormat.FormatFlags Xor System.Drawing.StringFormatFlags.DirectionRightToLeft
            StrFormat.FormatFlags = StrFormat.FormatFlags Or System.Drawing.StringFormatFlags.DirectionRightToLeft

            ExRec = .DetailLoc
            ExRec.Y += .DetailTitleHeight
            ExRec.Height = .ItemHeight

            'Logo
            If (.ShowFlag And Flags.ShowLogo) > 0 Then
                ' Each header element is drawn only when its ShowFlag bit is set, and is
                ' highlighted when it is the selected item on screen.
                If DrawImage(gr, IsScreen AndAlso ActiveItem = ActiveItems.Logo, .LogoLoc, SharedData.AppConfig.POS.POSLogoFile) = False Then Exit Sub
            End If

            If (.ShowFlag And Flags.ShowTitle) > 0 Then
                StrFormat.Alignment = StringAlignment.Center
                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Title, .TitleFont, .TitleLoc, "ليست كالاها", .Margin) = False Then Exit Sub
            End If

            If (.ShowFlag And Flags.ShowCoName) > 0 Then
                StrFormat.Alignment = StringAlignment.Center
                If DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.CoName, .CoNameFont, .CoNameLoc, SharedData.AppConfig.POS.SellerName, .Margin) = False Then Exit Sub
            End If
            ' The row count here comes from the sorted array, matching the height that
            ' CalculateDetailRec computed from dt.Count.
            .DetailLoc.Height = .DetailTitleHeight + (List.Length * .ItemHeight)
            Dim nCountRow As Integer = 1

            StrFormat.Alignment = StringAlignment.Center

            ' Column titles. ExRec starts at width 0 so that X = Right puts it at DetailLoc.X, and
            ' each later cell starts where the previous one ends. RecWidth tracks what is left for
            ' the last column; by default 72 − 30 − 24 − 11 = 7 mm for the row-index title.
            RecWidth = .DetailLoc.Width
            ExRec = .DetailLoc
            ExRec.Height = .DetailTitleHeight
            ExRec.Width = 0
            ExRec.X = ExRec.Right
            ExRec.Width = .PriceWidth
            RecWidth -= .PriceWidth
            If DrawText(gr, False, .DetailTitleFont, ExRec, "جمع" & "(" & SharedData.AppConfig.Company.PriceUnit & ")", Nothing) = False Then Exit Sub

            ExRec.X = ExRec.Right
            ExRec.Width = .DateWidth
            RecWidth -= .DateWidth
            If DrawText(gr, False, .DetailTitleFont, ExRec, "تاريخ-ساعت", Nothing) = False Then Exit Sub

            ExRec.X = ExRec.Right
            ExRec.Width = .NumberWidth
            RecWidth -= .NumberWidth
            If DrawText(gr, False, .DetailTitleFont, ExRec, "شماره", Nothing) = False Then Exit Sub


            ExRec.X = ExRec.Right
            ExRec.Width = RecWidth
            If DrawText(gr, False, .DetailTitleFont, ExRec, "رديف", Nothing) = False Then Exit Sub

            nCountRow = 1

            ' ExRec is reset to the table's left edge with width 0 for the column-divider pass
            ' below.
            ExRec = .DetailLoc
            ExRec.Height = .DetailTitleHeight
            ExRec.Width = 0
            ExRec.Y = .DetailLoc.Y + .DetailTitleHeight

            ' Outer frame of the table, then the line under the column titles.
            DrawRectangle(gr, False, .DetailLoc)

            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DetailTitleHeight, .DetailLoc.Left, .DetailLoc.Top + .DetailTitleHeight + pcY, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight + pcY)

            ExRec.X = ExRec.Right
            ExRec.Width = .PriceWidth
            ' A divider is drawn only when it falls strictly inside the table, so a column pushed
            ' to the table edge gets no extra line.
            If ExRec.Right > 0 AndAlso ExRec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.PriceLine, ExRec.Right + pcX, .DetailLoc.Top + pcY, ExRec.Right + pcX, .DetailLoc.Bottom + pcY)
            End If

            ExRec.X = ExRec.Right
            ExRec.Width = .DateWidth
            If ExRec.Right > 0 AndAlso ExRec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateLine, ExRec.Right + pcX, .DetailLoc.Top + pcY, ExRec.Right + pcX, .DetailLoc.Bottom + pcY)
            End If

            ExRec.X = ExRec.Right
            ExRec.Width = .NumberWidth
            If ExRec.Right > 0 AndAlso ExRec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLine, ExRec.Right + pcX, .DetailLoc.Top + pcY, ExRec.Right + pcX, .DetailLoc.Bottom + pcY)
            End If
            Dim SumText As Decimal = 0
            ' One pass per sorted row, left to right: amount, date-time, number, then a 1-based
            ' row index. RecWidth is reset each time, so the index column again gets the
            ' remainder.
            For nCountRow = 1 To List.Length
                Dim PosMainRow As dsPOS.POSMainRow = List(nCountRow - 1)
                StrFormat.Alignment = StringAlignment.Near

                ExRec.X = 0
                ExRec.Width = 0
                RecWidth = .DetailLoc.Width
                ExRec.X = ExRec.Right
                ExRec.Width = .PriceWidth
                RecWidth -= .PriceWidth
                ' Amounts use group separators and up to two decimals, with negatives in
                ' parentheses; under a culture whose separator is a comma, 1234567.5 prints as
                ' 1/234/567.5. The raw PayCash is added to the total.
                If DrawText(gr, False, .PriceFont, ExRec, PosMainRow.PayCash.ToString("#,#0.##;(#,#0.##)").Replace(",", "/"), Nothing) = False Then Exit Sub
                SumText += PosMainRow.PayCash

                ExRec.X = ExRec.Right
                ExRec.Width = .DateWidth
                RecWidth -= .DateWidth

                ' A null date leaves the cell blank instead of throwing.
                If Not PosMainRow.IsPerUpdateDateNull Then
                    StrFormat.Alignment = StringAlignment.Center
                    If DrawText(gr, False, .DateFont, ExRec, PosMainRow.PerUpdateDate, Nothing) = False Then Exit Sub
                End If

                ExRec.X = ExRec.Right
                ExRec.Width = .NumberWidth
                RecWidth -= .NumberWidth
                StrFormat.Alignment = StringAlignment.Far
                If DrawText(gr, False, .NumberFont, ExRec, PosMainRow.Number.ToString(), Nothing) = False Then Exit Sub

                StrFormat.Alignment = StringAlignment.Center
                ExRec.X = ExRec.Right
                ExRec.Width = RecWidth
                If DrawText(gr, False, .DateFont, ExRec, nCountRow, Nothing) = False Then Exit Sub

                ExRec.X = .DetailLoc.X
                ExRec.Y += .ItemHeight
                ' Separators go only between rows; the last row's bottom edge is the frame drawn
                ' by DrawRectangle.
                If nCountRow < List.Length Then
                    DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, .DetailLoc.Left + pcX, ExRec.Y + pcY, .DetailLoc.Right + pcX, ExRec.Y + pcY)
                End If
            Next

            ' The three column dividers are drawn again, this time without the inside-the-table
            ' test.
            ExRec.X = 0
            ExRec.Width = 0

            ExRec.X = ExRec.Right
            ExRec.Width = .PriceWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.PriceLine, ExRec.Right + pcX, .DetailLoc.Top + pcY, ExRec.Right + pcX, .DetailLoc.Bottom + pcY)

            ExRec.X = ExRec.Right
            ExRec.Width = .DateWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateLine, ExRec.Right + pcX, .DetailLoc.Top + pcY, ExRec.Right + pcX, .DetailLoc.Bottom + pcY)

            ExRec.X = ExRec.Right
            ExRec.Width = .NumberWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLine, ExRec.Right + pcX, .DetailLoc.Top + pcY, ExRec.Right + pcX, .DetailLoc.Bottom + pcY)

            StrFormat.Alignment = StringAlignment.Far
            ' The total uses the same format as the row amounts.
            Dim SumS As String = SumText.ToString("#,#0.##;(#,#0.##)").Replace(",", "/")
            Dim ZoomedRec As SizeF
            ' The size comes back in millimetres because PageUnit is Millimeter, with the table
            ' width as the wrap limit.
            ZoomedRec = gr.MeasureString(SumS, .SumFont, .DetailLoc.Width, StrFormat)
            ExRec.X = .DetailLoc.Left
            ExRec.Width = .PriceWidth
            ExRec.Height = ZoomedRec.Height
            ' The total cell is at least PriceWidth wide and widens to the measured text plus 2
            ' mm; its height is the measured text height.
            If ExRec.Width < ZoomedRec.Width + 2 Then
                ExRec.Width = ZoomedRec.Width + 2
            End If

            If DrawText(gr, False, .SumFont, ExRec, SumS, Nothing) = False Then Exit Sub
            DrawLine(gr, False, ExRec.Left, ExRec.Top, ExRec.Left, ExRec.Bottom)
            DrawLine(gr, False, ExRec.Right, ExRec.Top, ExRec.Right, ExRec.Bottom)
            DrawLine(gr, False, .DetailLoc.Right, ExRec.Top, .DetailLoc.Right, ExRec.Bottom)
            ExRec.X = ExRec.Right
            ' The label takes the whole table width to the right of the total cell.
            ExRec.Width = .DetailLoc.Width - ExRec.Width
            If DrawText(gr, False, .SumLblFont, ExRec, "جمع كل:", Nothing) = False Then Exit Sub

            DrawLine(gr, False, .DetailLoc.Left, ExRec.Bottom, .DetailLoc.Right, ExRec.Bottom)

            StrFormat.Alignment = StringAlignment.Near

            ' The cut line is drawn directly on gr, without the helpers. It therefore ignores the
            ' calibration and spans the whole paper width from 0, 1 mm below the total row plus
            ' the top margin.
            gr.DrawLine(pDash, 0, ExRec.Bottom + 1 + .Margin.Top, Paper.Width, ExRec.Bottom + 1 + .Margin.Top)

            ' On screen the paper height follows the content: the bottom of the total row plus 3
            ' mm plus the top margin. A changed height resizes the panel and redraws once. The
            ' second pass computes the same bottom, because nothing above depends on Paper.Height,
            ' so it stops there.
            If IsScreen AndAlso Paper.Height <> ExRec.Bottom + 3 + .Margin.Top Then
                Paper.Height = ExRec.Bottom + 3 + .Margin.Top
                SetPictureSize()
                DrawItems(gr, IsScreen)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Draws Text in Loc, given in layout millimetres, and returns True. Container, when not empty,
    ''' marks the area the item must overlap; Nothing arrives as an empty rectangle and turns that
    ''' test off.
    ''' </summary>
    Public Function DrawText(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal ItemFont As Font, ByVal Loc As Rectangle, ByVal Text As String, ByVal Container As Rectangle) As Boolean
        If Text Is Nothing Then Return True

        ' Outside design mode, items collapsed to 2 mm or less are hidden both on screen and on
        ' paper.
        If Loc.Height <= 2 AndAlso DefinePOS = False Then Return True

        Dim Brs As SolidBrush
        Dim ExRec As Rectangle

        Brs = Brsh

        ' In design mode, a collapsed or out-of-area item is still shown on screen in grey so it
        ' can be found and dragged back, but it is never printed.
        If Loc.Height <= 2 OrElse _
            (Container.Width <> 0 AndAlso Loc.IntersectsWith(Container) = False) Then
            If _IsScreen Then
                Brs = GrayBrsh
            Else
                Return True
            End If
        End If

        ' On screen, empty text gets a placeholder so the box stays visible; printing keeps it
        ' empty.
        If Text.Trim.Length <= 0 AndAlso _IsScreen = True Then
            Text = "«خالي»"
        End If

        ' Example: TitleLoc 0;24 with Margin 4;4 is drawn at 4;28 on screen, and at 0;24 on paper
        ' after CalibrateX/Y are subtracted.
        ExRec.X = Loc.X + ActivePOS.Margin.Left
        ExRec.Y = Loc.Y + ActivePOS.Margin.Top
        ExRec.Width = Loc.Width
        ExRec.Height = Loc.Height

        If _IsScreen = False Then
            If ExRec.Width <= 2 OrElse ExRec.Height <= 2 Then Return True
            ExRec.X = ExRec.X - CalibrateX
            ExRec.Y = ExRec.Y - CalibrateY
        End If

        Dim F As Font

        If ExRec.Width > 0 Then
            ' A scaled copy of the font is drawn and disposed on each call; the caller's font
            ' stays untouched and stays with ActivePOS.
            F = New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)

            Common.DrawMillimetreText(gr, Text, F, Brs, ExRec, StrFormat, _IsScreen)
            F.Dispose()

            ' The outline of the selected item appears only in design mode.
            If DefinePOS AndAlso IsActive Then
                gr.DrawRectangle(ActivePen, ExRec.X, ExRec.Y, ExRec.Width, ExRec.Height)
            End If
        ElseIf DefinePOS AndAlso IsActive Then
            gr.DrawLine(ActivePen, ExRec.X, ExRec.Y, ExRec.X, ExRec.Y + ExRec.Height)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Draws the logo file stretched into Loc, offset in the same way as DrawText. A missing file
    ''' draws nothing, but the selection outline still shows so the empty area can be placed.
    ''' </summary>
    Public Function DrawImage(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal Loc As Rectangle, ByVal ImageFile As String) As Boolean
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso _
               DefinePOS = False Then Return True    'Nothing to-do

        Dim ExRec As RectangleF
        ExRec.X = Loc.X + ActivePOS.Margin.Left
        ExRec.Y = Loc.Y + ActivePOS.Margin.Top
        ExRec.Width = Loc.Width
        ExRec.Height = Loc.Height

        If _IsScreen = False Then
            ExRec.X = ExRec.X - CalibrateX
            ExRec.Y = ExRec.Y - CalibrateY
        End If

        If ExRec.Width > 0 Then
            If IO.File.Exists(ImageFile) = True Then
                ' The file is loaded on each draw and disposed straight after, so it is not held
                ' open between paints.
                Using img As Image = Image.FromFile(ImageFile)
                    gr.DrawImage(img, ExRec.X, ExRec.Y, ExRec.Width, ExRec.Height)
                End Using
            End If
            If DefinePOS AndAlso IsActive Then gr.DrawRectangle(ActivePen, ExRec.X, ExRec.Y, ExRec.Width, ExRec.Height)
        ElseIf DefinePOS AndAlso IsActive Then
            gr.DrawLine(ActivePen, ExRec.X, ExRec.Y, ExRec.X, ExRec.Y + ExRec.Height)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Frames Loc offset by the margin. On paper a rectangle 2 mm or less in either dimension is
    ''' skipped; on screen it is drawn in grey so it stays visible.
    ''' </summary>
    Private Sub DrawRectangle(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal Loc As Rectangle)
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso _
           _IsScreen = False Then Exit Sub    'Nothing to-do

        Loc.X += ActivePOS.Margin.Left
        Loc.Y += ActivePOS.Margin.Top

        If _IsScreen = False Then
            Loc.X -= CalibrateX
            Loc.Y -= CalibrateY
        End If

        If DefinePOS = True AndAlso IsActive Then
            gr.DrawRectangle(ActivePen, Loc)
        Else
            If Loc.Width <= 2 OrElse Not Loc.Height > 2 Then
                gr.DrawRectangle(Pens.Gray, Loc)
            Else
                gr.DrawRectangle(MyPen, Loc)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a line given in layout millimetres, shifted by the margin and, when printing, by the
    ''' calibration values. Lines under 2 mm in both directions are skipped on paper and drawn grey
    ''' on screen.
    ''' </summary>
    Private Sub DrawLine(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal Left As Integer, ByVal Top As Integer, ByVal Right As Integer, ByVal Bottom As Integer)
        Left += ActivePOS.Margin.Left
        Top += ActivePOS.Margin.Top
        Right += ActivePOS.Margin.Left
        Bottom += ActivePOS.Margin.Top

        If _IsScreen = False Then
            If Bottom - Top < 2 AndAlso _
               Right - Left < 2 Then Exit Sub
            Left -= CalibrateX
            Top -= CalibrateY
            Right -= CalibrateY
            Bottom -= CalibrateX
        End If

        If DefinePOS = True AndAlso IsActive Then
            gr.DrawLine(ActivePen, Left, Top, Right, Bottom)
        Else
            If Bottom - Top < 2 AndAlso _
               Right - Left < 2 Then
                gr.DrawLine(Pens.Gray, Left, Top, Right, Bottom)
            Else
                gr.DrawLine(MyPen, Left, Top, Right, Bottom)
            End If
        End If
    End Sub
#End Region

#Region "Mouse Move,Click,... events"
    ''' <summary>
    ''' ContainsFocus is true only when focus moved to another control of this form. So switching to
    ''' another window keeps the selection, while clicking the toolbar clears it.
    ''' </summary>
    Private Sub pnlPaper_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPaper.LostFocus
        If Me.ContainsFocus Then
            ActiveItem = ActiveItems.None
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Hit test for a vertical guide with 1 mm of tolerance on each side; HorizLineContains does
    ''' the same for horizontal guides.
    ''' </summary>
    Private Function VertLineContains(ByVal y1 As Integer, ByVal y2 As Integer, ByVal x As Integer, ByVal P As Point) As Boolean
        Return P.X <= x + 1 AndAlso P.X >= x - 1 AndAlso _
               P.Y >= y1 AndAlso P.Y <= y2
    End Function

    Private Function HorizLineContains(ByVal x1 As Integer, ByVal x2 As Integer, ByVal y As Integer, ByVal P As Point) As Boolean
        Return P.X >= x1 AndAlso P.X <= x2 AndAlso _
               P.Y >= y - 1 AndAlso P.Y <= y + 1
    End Function

    ''' <summary>
    ''' Starts a possible drag in design mode and runs the click hit test at once, so the item under
    ''' the cursor is selected before any movement. Double-clicks and other buttons are left to
    ''' their own handlers.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseDown
        If DefinePOS = False Then Exit Sub
        If Not e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Exit Sub
        MouseDownStart = e.Location
        AbortClick = False
        pnlPaper_Click(sender, e)
    End Sub

    Private Sub pnlPaper_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPaper.Click
        ' MouseMove sets AbortClick once a drag has moved, so the click raised when the button is
        ' released does not reselect.
        If AbortClick Then Exit Sub

        ' While scroll bars are visible, the zoom is reset to 100% before the hit test.
        If pnlMain.VerticalScroll.Visible Then
            'Form has scrool bars (Application is not maximized or has a little size
            SetAutoZoomRatio()
        End If

        pnlPaper.Focus()
        Dim P As Point
        P = New Point

        ' Pixels to layout millimetres: at 100%, a click at pixel 151 gives 151 / 3.78 ≈ 39.95 mm;
        ' minus the 4 mm margin that is ≈ 35.95, stored as 36 in the integer point.
        P.X = ((CType(e, MouseEventArgs).X / DPM) / ZoomRatio) - ActivePOS.Margin.Left
        P.Y = ((CType(e, MouseEventArgs).Y / DPM) / ZoomRatio) - ActivePOS.Margin.Top

        Dim OldActiveItem As ActiveItems = ActiveItem

        ActiveItem = ActiveItems.None

        With ActivePOS
            ' Boxes are tested before guide lines and in this order, so where they overlap the
            ' first match wins. The ItemHeight guide is the line under the first data row. The
            ' column guides are measured from DetailLoc.Left, which CalculateDetailRec keeps at 0.
            If .LogoLoc.Contains(P.X, P.Y) Then
                ActiveItem = ActiveItems.Logo
            ElseIf .TitleLoc.Contains(P.X, P.Y) Then
                ActiveItem = ActiveItems.Title
            ElseIf .CoNameLoc.Contains(P.X, P.Y) Then
                ActiveItem = ActiveItems.CoName
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight, P) Then
                ActiveItem = ActiveItems.DetailTitleHeight
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight + .ItemHeight, P) Then
                ActiveItem = ActiveItems.ItemHeight
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .PriceWidth, P) Then
                ActiveItem = ActiveItems.PriceLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .PriceWidth + .DateWidth, P) Then
                ActiveItem = ActiveItems.DateLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .PriceWidth + .DateWidth + .NumberWidth, P) Then
                ActiveItem = ActiveItems.NumberLine
            Else
                ActiveItem = ActiveItems.None
            End If
        End With

        ' The preview is repainted only when the selection changed.
        If Not OldActiveItem = ActiveItem Then
            tspHelp.Text = "حركت چرخ موس همراه با Ctrl = حركت افقي | حركت چرخ موس همراه با Shift = تغيير اندازه "
            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' Wheel edit of a rectangle item. Each 120-unit notch is 1 mm, and scrolling forward lowers
    ''' the value. Shift changes the width, Ctrl the X position, Alt the height and no modifier the
    ''' Y position; with Resize False only moving is allowed.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByVal Resize As Boolean = True)

        If DefinePOS = False Then Exit Sub

        If My.Computer.Keyboard.ShiftKeyDown Then
            If Resize Then
                Dim val As Integer
                val = Loc.Width - (e.Delta / 120)
                If val >= 5 AndAlso val < ActivePOS.Margin.Width Then
                    Loc.Width = val
                Else
                    ' A width outside the range from 5 up to the usable width falls back to 5.
                    Loc.Width = 5
                End If
            End If
        ElseIf My.Computer.Keyboard.CtrlKeyDown Then
            Dim val As Integer
            val = Loc.X - (e.Delta / 120)
            If val >= 0 AndAlso val < ActivePOS.Margin.Width Then
                Loc.X = val
            Else
                ' X is clamped to 0 on the left and to the usable width on the right.
                Loc.X = If(val < 0, 0, ActivePOS.Margin.Width)
            End If
        ElseIf My.Computer.Keyboard.AltKeyDown Then
            If Resize Then
                Dim val As Integer
                val = Loc.Height - (e.Delta / 120)
                If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
                    Loc.Height = val
                Else
                    Loc.Height = 0
                End If
            End If
        Else
            Dim val As Integer
            ' Height (above) and Y both fall back to 0 when out of range, including when they run
            ' past the usable height.
            val = Loc.Y - (e.Delta / 120)
            If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
                Loc.Y = val
            Else
                Loc.Y = 0
            End If
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Wheel edit of a single measure. With Shift it is bounded by the usable width, otherwise by
    ''' the usable height, and out-of-range values snap to the nearer bound. Example: PriceWidth 30
    ''' and one forward notch give 29.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal e As System.Windows.Forms.MouseEventArgs)

        If DefinePOS = False Then Exit Sub

        If My.Computer.Keyboard.ShiftKeyDown Then
            Dim val As Integer
            val = Loc - (e.Delta / 120)
            If val >= 0 AndAlso val < ActivePOS.Margin.Width Then
                Loc = val
            ElseIf val > 0 Then
                Loc = ActivePOS.Margin.Width
            Else
                Loc = 0
            End If
        Else
            Dim val As Integer
            val = Loc - (e.Delta / 120)
            If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
                Loc = val
            ElseIf val > 0 Then
                Loc = ActivePOS.Margin.Height
            Else
                Loc = 0
            End If
        End If
        tspInfo.Text = Loc.ToString
    End Sub

    ''' <summary>
    ''' Design-mode wheel handler: applies MoveLocation to the field behind the selected item, then
    ''' repaints.
    ''' </summary>
    Private Sub pnlPaper_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseWheel
        If DefinePOS = False Then Exit Sub
        tspHelp.Text = "حركت چرخ موس = حركت عمودي | حركت چرخ موس همراه با Ctrl = حركت افقي | حركت چرخ موس همراه با Shift = تغيير عرض | حركت چرخ موس همراه با Alt = تغيير ارتفاع "
        If Not Me.DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso e.Delta <> 0 Then
            Select Case ActiveItem
                Case ActiveItems.Logo : MoveLocation(ActivePOS.LogoLoc, e)
                Case ActiveItems.Title : MoveLocation(ActivePOS.TitleLoc, e)
                Case ActiveItems.CoName : MoveLocation(ActivePOS.CoNameLoc, e)
                Case ActiveItems.DateLine : MoveLocation(ActivePOS.DateWidth, e)
                Case ActiveItems.DetailTitleHeight : MoveLocation(ActivePOS.DetailTitleHeight, e)
                Case ActiveItems.ItemHeight
                    MoveLocation(ActivePOS.ItemHeight, e)
                    ' ItemHeight is kept at 1 mm or more, so rows never collapse to zero height.
                    If ActivePOS.ItemHeight <= 0 Then
                        ActivePOS.ItemHeight = 1
                    End If
                Case ActiveItems.Margin : MoveLocation(ActivePOS.Margin, e)
                Case ActiveItems.PriceLine : MoveLocation(ActivePOS.PriceWidth, e)
                Case ActiveItems.NumberLine : MoveLocation(ActivePOS.NumberWidth, e)
            End Select
            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' Screen paint of the preview; the clip rectangle is shown in the status strip.
    ''' </summary>
    Private Sub pnlPaper_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlPaper.Paint
        ' DrawItems may resize pnlPaper, which can raise another paint; this flag makes that
        ' nested paint return.
        If Painting Then Exit Sub
        If e.ClipRectangle.Width = 0 OrElse _
           e.ClipRectangle.Height = 0 Then Exit Sub
        Painting = True
        tspInfo.Text = e.ClipRectangle.ToString
        DrawItems(e.Graphics, True)
        Painting = False
    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swallows the KeyPress that follows a key me_KeyDown already used for layout editing, so it
    ''' is not processed again as a character.
    ''' </summary>
    Private Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If Not Me.DesignMode Then
            If BypassKey Then
                e.Handled = True
                BypassKey = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key edit of a rectangle in 1 mm steps: plain arrows move it and Shift+arrows resize
    ''' it. Height stays at 2 or more and width at 5 or more, and neither grows past the usable
    ''' area.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal e As System.Windows.Forms.KeyEventArgs, Optional ByVal Resize As Boolean = True)
        If DefinePOS = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Up
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Loc.Height > 2 Then Loc.Height -= 1
                    End If
                Else
                    If Loc.Y > 0 Then Loc.Y -= 1
                End If
                e.Handled = True
            Case Keys.Down
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Loc.Height < ActivePOS.Margin.Height Then Loc.Height += 1
                    End If
                Else
                    If Loc.Y < ActivePOS.Margin.Height Then Loc.Y += 1
                End If
                e.Handled = True
            Case Keys.Left
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Loc.Width > 5 Then Loc.Width -= 1
                    End If
                Else
                    If Loc.X > 0 Then Loc.X -= 1
                End If
                e.Handled = True
            Case Keys.Right
                If e.Modifiers = Keys.Shift Then
                    If Resize Then
                        If Loc.Width < ActivePOS.Margin.Width Then Loc.Width += 1
                    End If
                Else
                    If Loc.X < ActivePOS.Margin.Width Then Loc.X += 1
                End If
                e.Handled = True
        End Select
        If e.Handled Then tspHelp.Text = "فلش‌ها = حركت | فلش چپ و راست همراه با Shift = تغيير عرض | فلش بالا و پايين همراه با Shift = تغيير ارتفاع | فلش همراه Ctrl = انتخاب عنوان بعدي/قبلي"

        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Arrow-key edit of a single measure: Left/Up lowers it by 1 down to a floor of 1, and
    ''' Right/Down raises it up to the usable width.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal e As System.Windows.Forms.KeyEventArgs)
        If DefinePOS = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up
                If Loc > 1 Then Loc -= 1
                e.Handled = True
            Case Keys.Right, Keys.Down
                If Loc < ActivePOS.Margin.Width Then Loc += 1
                e.Handled = True
        End Select
        If e.Handled Then tspHelp.Text = "فلش چپ و راست = حركت به چپ و راست"
        tspInfo.Text = Loc.ToString
    End Sub


    ''' <summary>
    ''' Design-mode keyboard handling: Ctrl+arrows change the selected item and other arrows edit
    ''' it. Handled keys repaint the preview and set BypassKey for the following KeyPress.
    ''' </summary>
    Private Sub me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If DefinePOS = False Then Exit Sub

        If Not Me.DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso Not e.Handled Then
            If e.Modifiers = Keys.Control Then
                If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then
                    If ActiveItem = ActiveItems.NumberLine Then
                        ActiveItem = ActiveItems.Margin
                    Else
                        ' Ctrl+Down or Ctrl+Right steps forward in ActiveItems order, wrapping
                        ' from NumberLine back to Margin; Ctrl+Up or Ctrl+Left steps back the same
                        ' way.
                        ActiveItem += 1
                    End If
                    e.Handled = True
                ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                    If ActiveItem = ActiveItems.Margin Then
                        ActiveItem = ActiveItems.NumberLine
                    Else
                        ActiveItem -= 1
                    End If
                    e.Handled = True
                End If
            Else
                Select Case ActiveItem
                    Case ActiveItems.Logo : MoveLocation(ActivePOS.LogoLoc, e)
                    Case ActiveItems.Title : MoveLocation(ActivePOS.TitleLoc, e)
                    Case ActiveItems.CoName : MoveLocation(ActivePOS.CoNameLoc, e)
                    Case ActiveItems.DateLine : MoveLocation(ActivePOS.DateWidth, e)
                    Case ActiveItems.DetailTitleHeight : MoveLocation(ActivePOS.DetailTitleHeight, e)
                    Case ActiveItems.ItemHeight
                        MoveLocation(ActivePOS.ItemHeight, e)
                        If ActivePOS.ItemHeight <= 0 Then
                            ActivePOS.ItemHeight = 1
                        End If
                    Case ActiveItems.Margin : MoveLocation(ActivePOS.Margin, e)
                    Case ActiveItems.PriceLine : MoveLocation(ActivePOS.PriceWidth, e)
                    Case ActiveItems.NumberLine : MoveLocation(ActivePOS.NumberWidth, e)
                End Select
            End If
            If e.Handled Then SetLocations()
            BypassKey = e.Handled

        End If
    End Sub


    ''' <summary>
    ''' Drag preview for a rectangle item. ActivePOS is not changed here; the final move is applied
    ''' in MouseUp. The target position uses the same clamping as MoveLocation(Rectangle, Point).
    ''' </summary>
    Private Sub DrawLocation(ByVal Loc As Rectangle, ByVal Move As Drawing.Point)

        If DefinePOS = False Then Exit Sub
        If Move.X = 0 AndAlso Move.Y = 0 Then Exit Sub

        Dim ExRec As Rectangle
        ExRec = Loc

        Dim val As Integer
        val = Loc.X - Move.X
        If val >= 0 AndAlso val < ActivePOS.Margin.Width Then
            ExRec.X = val
        ElseIf val > 0 Then
            ExRec.X = ActivePOS.Margin.Width
        Else
            ExRec.X = 0
        End If

        val = Loc.Y - Move.Y
        If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
            ExRec.Y = val
        ElseIf val > 0 Then
            ExRec.Y = ActivePOS.Margin.Height
        Else
            ExRec.Y = 0
        End If

        tspInfo.Text = RectToStr(Loc)

        ' The old and new positions are merged, converted to pixels and invalidated, with width
        ' and height doubled in the conversion. Update then repaints at once, so the previous
        ' outline is erased before the new one is drawn on top in millimetre units.
        Using gr As Drawing.Graphics = pnlPaper.CreateGraphics
            Loc = Rectangle.Union(Loc, ExRec)
            Loc.X *= DPM * ZoomRatio
            Loc.Y *= DPM * ZoomRatio
            Loc.Width *= (DPM * ZoomRatio) * 2
            Loc.Height *= (DPM * ZoomRatio) * 2

            pnlPaper.Invalidate(Loc)
            pnlPaper.Update()

            gr.PageUnit = GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio
            DrawRectangle(gr, False, ExRec)
        End Using
    End Sub

    ''' <summary>
    ''' Drag preview for a guide line. Loc − Move is clamped to the usable width for vertical lines
    ''' and to the usable height for horizontal ones. The band around the previous preview at OldY
    ''' (5 mm wide, starting 2 mm before it) is invalidated and repainted. The line is then drawn at
    ''' the new spot and its position kept in OldY.
    ''' </summary>
    Private Sub DrawLocation(ByVal Loc As Integer, ByVal Move As Integer, ByVal Vertical As Boolean, ByVal StartPoint As Integer, ByVal EndPoint As Integer)
        If DefinePOS = False Then Exit Sub
        If Move = 0 Then Exit Sub

        Dim ExRec As Rectangle

        Dim val As Integer
        val = Loc - Move
        If Vertical Then
            If val >= 0 AndAlso val < ActivePOS.Margin.Width Then
            ElseIf val > 0 Then
                val = ActivePOS.Margin.Width
            Else
                val = 0
            End If
        Else
            If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
            ElseIf val > 0 Then
                val = ActivePOS.Margin.Height
            Else
                val = 0
            End If
        End If

        tspInfo.Text = Loc.ToString

        Using gr As Graphics = pnlPaper.CreateGraphics
            If Vertical Then
                ExRec.X = OldY - 2
                ExRec.Width = 5
                ExRec.Y = StartPoint - 1
                ExRec.Height = EndPoint - StartPoint + 2
            Else
                ExRec.Y = OldY - 2
                ExRec.Height = 5
                ExRec.X = StartPoint
                ExRec.Width = EndPoint - StartPoint
            End If

            ExRec.X *= DPM * ZoomRatio
            ExRec.Y *= DPM * ZoomRatio
            ExRec.Width *= (DPM * ZoomRatio) * 2
            ExRec.Height *= (DPM * ZoomRatio) * 2

            pnlPaper.Invalidate(ExRec)
            pnlPaper.Update()

            gr.PageUnit = GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio
            If Vertical Then
                DrawLine(gr, False, val, StartPoint, val, EndPoint)
            Else
                DrawLine(gr, False, StartPoint, val, EndPoint, val)
            End If
            OldY = val
        End Using

    End Sub

    ''' <summary>
    ''' Drives the drag preview in design mode. Delta is the movement in millimetres as start minus
    ''' current, so it is positive when dragging left or up, and the subtraction in MoveLocation
    ''' moves the item with the cursor.
    ''' </summary>
    Private Sub pnlPaper_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseMove
        If MouseDownStart.X = 0 Then
            OldY = -1
            Exit Sub
        End If

        ' Repeated events at the same pixel are ignored.
        If e.Location = PreviuseMouseLoc Then Exit Sub
        PreviuseMouseLoc = e.Location

        If Not e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Exit Sub
        tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X) & "   Y:" & (e.Location.Y - MouseDownStart.Y)

        ' Example at 100%: dragging 38 pixels to the right gives (−38) / 3.78 ≈ −10 mm, and a
        ' later X − (−10) moves the item 10 mm right. Movements under about half a millimetre
        ' round to 0 and neither draw a preview nor cancel the click.
        Dim Delta As New Point(((MouseDownStart.X - e.Location.X) / DPM) / ZoomRatio, ((MouseDownStart.Y - e.Location.Y) / DPM) / ZoomRatio)
        If Delta.X = 0 AndAlso Delta.Y = 0 Then Exit Sub
        AbortClick = True

        If Not Me.DesignMode AndAlso ActiveItem <> ActiveItems.None Then
            With ActivePOS
                Select Case ActiveItem
                    Case ActiveItems.Logo : DrawLocation(.LogoLoc, Delta)
                    Case ActiveItems.Title : DrawLocation(.TitleLoc, Delta)
                    Case ActiveItems.CoName : DrawLocation(.CoNameLoc, Delta)
                    Case ActiveItems.DetailTitleHeight : DrawLocation(.DetailTitleHeight + .DetailLoc.Top, Delta.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                    Case ActiveItems.ItemHeight : DrawLocation(.ItemHeight + .DetailLoc.Top + .DetailTitleHeight, Delta.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                    Case ActiveItems.PriceLine : DrawLocation(.DetailLoc.Left + .PriceWidth, Delta.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                    Case ActiveItems.DateLine : DrawLocation(.DetailLoc.Left + .PriceWidth + .DateWidth, Delta.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                    Case ActiveItems.NumberLine : DrawLocation(.DetailLoc.Left + .PriceWidth + .NumberWidth + .DateWidth, Delta.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                    Case ActiveItems.Margin : DrawLocation(.Margin, Delta)
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies a finished drag to a rectangle: X is clamped from 0 to the usable width and Y from 0
    ''' to the usable height.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal Move As Drawing.Point)
        If DefinePOS = False Then Exit Sub
        Dim val As Integer
        val = Loc.X - Move.X
        If val >= 0 AndAlso val < ActivePOS.Margin.Width Then
            Loc.X = val
        ElseIf val > 0 Then
            Loc.X = ActivePOS.Margin.Width
        Else
            Loc.X = 0
        End If

        val = Loc.Y - Move.Y
        If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
            Loc.Y = val
        ElseIf val > 0 Then
            Loc.Y = ActivePOS.Margin.Height
        Else
            Loc.Y = 0
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Applies a finished drag to a single measure, clamped from 0 to the usable height for
    ''' horizontal and vertical guides alike.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal Move As Integer)
        If DefinePOS = False Then Exit Sub
        Dim val As Integer
        val = Loc - Move
        If val >= 0 AndAlso val < ActivePOS.Margin.Height Then
            Loc = val
        ElseIf val > 0 Then
            Loc = ActivePOS.Margin.Height
        Else
            Loc = 0
        End If
        tspInfo.Text = Loc.ToString
    End Sub

    ''' <summary>
    ''' Ends a drag: the item moves by the same millimetre Delta the preview used, then the panel is
    ''' repainted from ActivePOS.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseUp
        If MouseDownStart.X = 0 Then Exit Sub

        ' Releasing any other button cancels the drag and redraws, which discards the preview.
        If Not e.Button = Windows.Forms.MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If

        If e.Clicks > 1 Then Exit Sub

        tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X) & "   Y:" & (e.Location.Y - MouseDownStart.Y)

        Dim Delta As New Point(((MouseDownStart.X - e.Location.X) / DPM) / ZoomRatio, ((MouseDownStart.Y - e.Location.Y) / DPM) / ZoomRatio)
        If Delta.X = 0 AndAlso Delta.Y = 0 Then Exit Sub
        ' Clearing the start point ends the drag for MouseMove as well.
        MouseDownStart.X = 0
        MouseDownStart.Y = 0

        If Not Me.DesignMode AndAlso ActiveItem <> ActiveItems.None Then

            Select Case ActiveItem
                Case ActiveItems.Logo : MoveLocation(ActivePOS.LogoLoc, Delta)
                Case ActiveItems.Title : MoveLocation(ActivePOS.TitleLoc, Delta)
                Case ActiveItems.CoName : MoveLocation(ActivePOS.CoNameLoc, Delta)
                Case ActiveItems.DetailTitleHeight : MoveLocation(ActivePOS.DetailTitleHeight, Delta.Y)
                Case ActiveItems.ItemHeight : MoveLocation(ActivePOS.ItemHeight, Delta.Y)
                Case ActiveItems.PriceLine : MoveLocation(ActivePOS.PriceWidth, Delta.X)
                Case ActiveItems.DateLine : MoveLocation(ActivePOS.DateWidth, Delta.X)
                Case ActiveItems.NumberLine : MoveLocation(ActivePOS.NumberWidth, Delta.X)
                Case ActiveItems.Margin : MoveLocation(ActivePOS.Margin, Delta)
            End Select
            SetLocations()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Keeps pnlMain filling the client area below the toolbar, then recentres the paper.
    ''' </summary>
    Private Sub POSPrintList_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        pnlMain.Size = New System.Drawing.Size(ClientSize.Width, ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub

#Region "Zoom"
    ''' <summary>
    ''' Resets the zoom by way of the text box. The comparison avoids setting the same text; a
    ''' changed text is recalculated through txtZoom_TextChanged.
    ''' </summary>
    Private Sub SetAutoZoomRatio()
        If txtZoom.Text <> "100%" Then
            txtZoom.Text = "100%"
        End If
    End Sub

    Private Sub RemoveZoomCheck()
        miZoom100.Checked = False
        miZoom150.Checked = False
        miZoom200.Checked = False
        miZoom50.Checked = False
        miZoom75.Checked = False
        miZoom30.Checked = False
    End Sub

    Private Sub SetZoomCheck()
        RemoveZoomCheck()
        txtZoom.BackColor = Color.AliceBlue
        ' Ticks the menu entry of a preset zoom. 0.3F is needed because ZoomRatio is Single:
        ' 30/100 stored as a Single widens to about 0.3000000119, which would not equal the Double
        ' 0.3. The other presets are exact binary fractions.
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
            Case 0.3F
                miZoom30.Checked = True
            Case Else
                txtZoom.BackColor = Color.FromName("Window")
        End Select
    End Sub

    Private Sub miZoom30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZoom30.Click
        txtZoom.Text = "30%"
    End Sub

    Private Sub miZoom50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZoom50.Click
        txtZoom.Text = "50%"
    End Sub

    Private Sub miZoom75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZoom75.Click
        txtZoom.Text = "75%"
    End Sub

    Private Sub miZoom100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZoom100.Click
        txtZoom.Text = "100%"
    End Sub

    Private Sub miZoom150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZoom150.Click
        txtZoom.Text = "150%"
    End Sub

    Private Sub miZoom200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZoom200.Click
        txtZoom.Text = "200%"
    End Sub

    ''' <summary>
    ''' Both "150" and "150%" are accepted, and empty text means 100. Text that is not a number,
    ''' or a value of zero or less, is ignored.
    ''' </summary>
    Private Sub txtZoom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoom.TextChanged
        Dim ZStr As String
        ZStr = txtZoom.Text.Trim
        If ZStr.Length = 0 Then ZStr = "100"
        If ZStr.EndsWith("%") Then ZStr = ZStr.Substring(0, ZStr.Length - 1)

        Dim Ratio As Double
        If Not Double.TryParse(ZStr, Ratio) OrElse Ratio <= 0 Then Return
        ' Example: "150" gives 1.5, and SetPictureSize then makes the panel 80 × 3.78 × 1.5 + 2 ≈
        ' 456 pixels wide.
        ZoomRatio = Ratio / 100
        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()
    End Sub
#End Region

    ''' <summary>
    ''' Stores the current layout as a type-80 row, updating the first row when one exists. It
    ''' writes through the shared adapter, the same source ShowDialog reads.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If dsDefinition.Count > 0 Then
            dsDefinition(0).Description = FormDefinition
        Else
            Dim Header As String = ""
            Header = "چارچوب چاپ ليست كالا"
            dsDefinition.AddSmallListsRow(80, Header, 0, FormDefinition)
        End If

        SharedData.daSmallLists.Update(dsDefinition)

    End Sub

#Region "Font Setting"
    ''' <summary>
    ''' Opens the font dialog on fnt. On OK it replaces the ActivePOS field passed ByRef with the
    ''' chosen font and repaints; Cancel leaves the field unchanged.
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

    Private Sub miFontTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontTitle.Click
        SelectFont(ActivePOS.TitleFont)
    End Sub

    Private Sub miFontCoName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontCoName.Click
        SelectFont(ActivePOS.CoNameFont)
    End Sub

    Private Sub miFontDetailTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontDetailTitle.Click
        SelectFont(ActivePOS.DetailTitleFont)
    End Sub

    Private Sub miFontCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontNumber.Click
        SelectFont(ActivePOS.NumberFont)
    End Sub

    ''' <summary>
    ''' The Handles clause decides which font changes: this handler is wired to miFontDate and edits
    ''' DateFont, and the nearby handlers likewise follow their Handles target, not their names.
    ''' </summary>
    Private Sub miFontName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontDate.Click
        SelectFont(ActivePOS.DateFont)
    End Sub

    Private Sub miFontValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontPrice.Click
        SelectFont(ActivePOS.PriceFont)
    End Sub

    Private Sub miFontSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontSum.Click
        SelectFont(ActivePOS.SumFont)
    End Sub

    Private Sub miFontSumLbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontSumLbl.Click
        SelectFont(ActivePOS.SumLblFont)
    End Sub

    Private Sub miFontDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFontDescription.Click
        SelectFont(ActivePOS.DescriptionFont)
    End Sub

#End Region

#Region "Convert"
    ''' <summary>
    ''' Writes a rectangle as "x;y;w;h"; the semicolons keep it apart from the commas that separate
    ''' FormDefinition fields.
    ''' </summary>
    Private Function RectToStr(ByVal Rec As Rectangle) As String
        Return Rec.X.ToString & ";" & Rec.Y.ToString & ";" & Rec.Width.ToString & ";" & Rec.Height.ToString
    End Function

    ''' <summary>
    ''' Reverses RectToStr. It returns False on a missing or non-numeric part, and parts parsed
    ''' before the failure stay assigned to Rec.
    ''' </summary>
    Private Function StrToRect(ByVal Str As String, ByRef Rec As Rectangle) As Boolean
        Dim Parts As String() = Str.Split(CChar(";"))
        Try
            Rec.X = Integer.Parse(Parts(0))
            Rec.Y = Integer.Parse(Parts(1))
            Rec.Width = Integer.Parse(Parts(2))
            Rec.Height = Integer.Parse(Parts(3))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Writes a font as name;size;style;unit;charset. A combined style name such as "Bold, Italic"
    ''' contains a comma that would split FormDefinition, so its number (3 in that case) is written
    ''' instead; Enum.Parse in StrToFont reads both forms.
    ''' </summary>
    Private Function FontToStr(ByVal fnt As Font) As String
        Return fnt.Name & ";" & fnt.Size.ToString & ";" & _
            If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & ";" & _
            fnt.Unit.ToString & ";" & fnt.GdiCharSet.ToString
    End Function

    ''' <summary>
    ''' Reverses FontToStr; a malformed string throws, and the FormDefinition setter catches it.
    ''' </summary>
    Private Function StrToFont(ByVal Str As String) As Font
        Dim Parts As String() = Str.Split(CChar(";"))
        Return New Font(Parts(0), _
    CSng(Parts(1)), _
    CType([Enum].Parse(GetType(System.Drawing.FontStyle), Parts(2)), System.Drawing.FontStyle), _
                        CType([Enum].Parse(GetType(System.Drawing.GraphicsUnit), Parts(3)), System.Drawing.GraphicsUnit), _
                        CByte(Parts(4)))
    End Function

#End Region

#Region "Form Design"
    ''' <summary>
    ''' The layout as 19 comma-separated fields: flags, five rectangles, five measures, six fonts,
    ''' then paper width and height. The default layout starts "63,4;4;72;3276,...".
    ''' </summary>
    Public Property FormDefinition() As String
        Get
            With ActivePOS
                ' The sum, sum-label and description fonts are not part of the string, so loading
                ' a definition leaves them at their LoadDefaults values.
                Return CLng(.ShowFlag).ToString & "," & _
                    RectToStr(.Margin) & "," & RectToStr(.LogoLoc) & "," & RectToStr(.TitleLoc) & "," & RectToStr(.CoNameLoc) & "," & RectToStr(.DetailLoc) & "," & _
                    .DetailTitleHeight.ToString & "," & .ItemHeight.ToString & "," & .PriceWidth.ToString & "," & _
                    .DateWidth.ToString & "," & .NumberWidth.ToString & "," & FontToStr(.TitleFont) & "," & FontToStr(.CoNameFont) & "," & _
                    FontToStr(.DetailTitleFont) & "," & FontToStr(.DateFont) & "," & FontToStr(.PriceFont) & "," & _
                    FontToStr(.NumberFont) & "," & Paper.Width.ToString & "," & Paper.Height.ToString
            End With
        End Get
        Set(ByVal value As String)
            ' Defaults are loaded first, so a short or broken string still leaves a complete
            ' layout; fields are read in the same order the getter writes them.
            LoadDefaults()
            Dim Parts As String() = value.Split(CChar(","))
            With ActivePOS
                Try
                    .ShowFlag = Long.Parse(Parts(0))

                    StrToRect(Parts(1), .Margin)
                    StrToRect(Parts(2), .LogoLoc)
                    StrToRect(Parts(3), .TitleLoc)
                    StrToRect(Parts(4), .CoNameLoc)
                    StrToRect(Parts(5), .DetailLoc)
                    .DetailTitleHeight = Integer.Parse(Parts(6))
                    .ItemHeight = Integer.Parse(Parts(7))
                    .PriceWidth = Integer.Parse(Parts(8))
                    .DateWidth = Integer.Parse(Parts(9))
                    .NumberWidth = Integer.Parse(Parts(10))

                    .TitleFont = StrToFont(Parts(11))
                    .CoNameFont = StrToFont(Parts(12))
                    .DetailTitleFont = StrToFont(Parts(13))
                    .DateFont = StrToFont(Parts(14))
                    .PriceFont = StrToFont(Parts(15))
                    .NumberFont = StrToFont(Parts(16))


                    Paper.Width = Integer.Parse(Parts(17))
                    Paper.Height = Integer.Parse(Parts(18))
                Catch ex As Exception
                    ' On a parse error the message is shown; the fields read so far keep their new
                    ' values and the rest keep their defaults.
                    ReportErrors(ex, "", True)
                    DorraTia.azExceptionShow.Show(ex, "", "")
                    Exit Property
                End Try
            End With
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Edits the paper width and the left, right and top margins in the PaperMargins dialog, which
    ''' works in pixels scaled by PaperMultiplier. The right margin is derived: width 80 with Margin
    ''' X 4 and Width 72 gives 80 − 76 = 4.
    ''' </summary>
    Private Sub miMargins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMargins.Click
        Using p As New PaperMargins
            p.pnlPaper.Size = New Size(p.PaperMultiplier * Paper.Width, 0)
            p.txtWidth.Value = Paper.Width
            Try
                p.txtUp.Value = ActivePOS.Margin.Y
                p.txtLeft.Value = ActivePOS.Margin.X
                p.txtRight.Value = Paper.Width - ActivePOS.Margin.Right
                p.pnlPaper.Padding = New Padding(CInt(p.PaperMultiplier * p.txtLeft.Value), CInt(p.PaperMultiplier * p.txtUp.Value), CInt(p.PaperMultiplier * p.txtRight.Value), 0)
            Catch ex As Exception
                ReportErrors(ex, "", True)
                DorraTia.azExceptionShow.Show(ex, "", "")
            End Try
            If p.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Values come back by dividing the panel size and padding by PaperMultiplier; the
                ' usable width is the panel width minus both paddings.
                Paper.Width = CInt(p.pnlPaper.Width / p.PaperMultiplier)
                SetPictureSize()
                ActivePOS.Margin.X = CInt(p.pnlPaper.Padding.Left / p.PaperMultiplier)
                ActivePOS.Margin.Y = CInt(p.pnlPaper.Padding.Top / p.PaperMultiplier)
                Dim OldMWidth, OldMHeight As Integer
                OldMWidth = ActivePOS.Margin.Width
                OldMHeight = ActivePOS.Margin.Height
                ActivePOS.Margin.Width = CInt((p.pnlPaper.Width - (p.pnlPaper.Padding.Right + p.pnlPaper.Padding.Left)) / p.PaperMultiplier)

                Refresh()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then restores the built-in layout and repaints.
    ''' </summary>
    Private Sub miInitialState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miInitialState.Click
        If DalsaTor.Show("آيا مي‌خواهيد همه تغييرات شما در اين فرم از بين بروند؟" & vbCrLf & vbCrLf & "در صورت تاييد نماي ظاهري رسيد فروش به صورت اوليه درمي‌آيد" & vbCrLf, "دقت نماييد", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            LoadDefaults()
            SetPictureSize()
            Refresh()
        End If
    End Sub

#Region "Set Picture Size"
    ''' <summary>
    ''' Shows the scroll event details in the status strip only.
    ''' </summary>
    Private Sub pnlMain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles pnlMain.Scroll
        tspInfo.Text = " NewValue:" & e.NewValue.ToString & _
                       " OldValue:" & e.OldValue.ToString & _
                       " Type:" & e.Type.ToString & _
                       " Orientation:" & e.ScrollOrientation.ToString
    End Sub

    ''' <summary>
    ''' Sizes pnlPaper in pixels from Paper and ZoomRatio (80 mm at 100% gives CInt(302.36 + 2) =
    ''' 304) and centres it in pnlMain when it fits. A dimension larger than the client area is
    ''' pinned to 0, so scrolling starts at the edge.
    ''' </summary>
    Public Sub SetPictureSize()
        pnlPaper.Width = CInt((Paper.Width * DPM) * ZoomRatio + 2)
        pnlPaper.Height = CInt((Paper.Height * DPM) * ZoomRatio)

        If pnlPaper.Width > ClientSize.Width Then
            pnlPaper.Left = 0
        Else
            pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)

            If Not pnlPaper.Left = Math.Round((pnlMain.Width - pnlPaper.Width) / 2) Then
                pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            End If

            If pnlPaper.Left < 0 Then
                pnlPaper.Left = 0
            End If
        End If

        If pnlPaper.Height > ClientSize.Height Then
            pnlPaper.Top = 0
        Else
            pnlPaper.Top = CInt((pnlMain.Height - pnlPaper.Height) / 2)

            If Not pnlPaper.Top = Math.Round((pnlMain.Height - pnlPaper.Height) / 2) Then
                pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
            End If
            If pnlPaper.Top < 0 Then pnlPaper.Top = 0
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Double-click opens the font dialog for the selected item. For any other selection it
    ''' hit-tests the table and picks the title font or the font of the column under the cursor; a
    ''' click in the row-index column or outside the table opens nothing.
    ''' </summary>
    Private Sub pnlPaper_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPaper.DoubleClick
        Select Case ActiveItem
            Case ActiveItems.Title : SelectFont(ActivePOS.TitleFont)
            Case ActiveItems.CoName : SelectFont(ActivePOS.CoNameFont)
            Case ActiveItems.DetailTitleHeight : SelectFont(ActivePOS.DetailTitleFont)
            Case ActiveItems.PriceLine : SelectFont(ActivePOS.PriceFont)
            Case ActiveItems.DateLine : SelectFont(ActivePOS.DateFont)
            Case ActiveItems.NumberLine : SelectFont(ActivePOS.NumberFont)
            Case Else
                pnlPaper.Focus()
                Dim P As Point
                P = New Point

                P.X = ((CType(e, MouseEventArgs).X / DPM) / ZoomRatio) - ActivePOS.Margin.Left
                P.Y = ((CType(e, MouseEventArgs).Y / DPM) / ZoomRatio) - ActivePOS.Margin.Top
                With ActivePOS
                    ' Column bounds are compared without DetailLoc.Left, which CalculateDetailRec
                    ' sets to 0.
                    If .DetailLoc.Contains(P.X, P.Y) Then
                        If P.Y <= .DetailLoc.Top + .DetailTitleHeight Then
                            SelectFont(ActivePOS.DetailTitleFont)
                        ElseIf P.X < .PriceWidth Then
                            SelectFont(ActivePOS.PriceFont)
                        ElseIf P.X < .PriceWidth + .DateWidth Then
                            SelectFont(ActivePOS.DateFont)
                        ElseIf P.X < .PriceWidth + .DateWidth + .NumberWidth Then
                            SelectFont(ActivePOS.NumberFont)
                        End If

                    End If
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Orders rows for DrawItems by the sort expression set on the table's DefaultView.
    ''' </summary>
    Public Class RowComparer
        Inherits System.Collections.Generic.Comparer(Of dsPOS.POSMainRow)

        Public Sub New()
        End Sub

        Public Overloads Overrides Function Compare(ByVal param1 As dsPOS.POSMainRow, ByVal param2 As dsPOS.POSMainRow) As Integer
            ' Only these eight exact expressions are recognised; anything else, including an empty
            ' sort, orders by ID ascending. Equal keys return 0 with no ID tiebreak, and
            ' PerUpdateDate is compared as text.
            Select Case param1.Table.DefaultView.Sort.Trim
                Case "[Number]"
                    If param1.Number < param2.Number Then
                        Return -1
                    ElseIf param1.Number > param2.Number Then
                        Return +1
                    Else
                        Return 0
                    End If
                Case "[Number] DESC"
                    If param1.Number < param2.Number Then
                        Return +1
                    ElseIf param1.Number > param2.Number Then
                        Return -1
                    Else
                        Return 0
                    End If
                Case "[PerUpdateDate]"
                    If param1.PerUpdateDate < param2.PerUpdateDate Then
                        Return -1
                    ElseIf param1.PerUpdateDate > param2.PerUpdateDate Then
                        Return +1
                    Else
                        Return 0
                    End If
                Case "[PerUpdateDate] DESC"
                    If param1.PerUpdateDate < param2.PerUpdateDate Then
                        Return +1
                    ElseIf param1.PerUpdateDate > param2.PerUpdateDate Then
                        Return -1
                    Else
                        Return 0
                    End If
                Case "[PayCash]"
                    If param1.PayCash < param2.PayCash Then
                        Return -1
                    ElseIf param1.PayCash > param2.PayCash Then
                        Return +1
                    Else
                        Return 0
                    End If
                Case "[PayCash] DESC"
                    If param1.PayCash < param2.PayCash Then
                        Return +1
                    ElseIf param1.PayCash > param2.PayCash Then
                        Return -1
                    Else
                        Return 0
                    End If
                Case "[PayPOS]"
                    If param1.PayPOS < param2.PayPOS Then
                        Return -1
                    ElseIf param1.PayPOS > param2.PayPOS Then
                        Return +1
                    Else
                        Return 0
                    End If
                Case "[PayPOS] DESC"
                    If param1.PayPOS < param2.PayPOS Then
                        Return +1
                    ElseIf param1.PayPOS > param2.PayPOS Then
                        Return -1
                    Else
                        Return 0
                    End If
            End Select
            If param1.ID < param2.ID Then
                Return -1
            ElseIf param1.ID > param2.ID Then
                Return +1
            Else
                Return 0
            End If
        End Function
    End Class
End Class
