' Builds, previews and prints a narrow list of cash transactions on roll paper, and lets the user
' lay that list out by hand. ShowDialog takes the rows, or loads some when none are given. It then
' loads the stored layout string and fills each row's date and action text. After that it either
' shows the form or prints at once. DrawItems is the one renderer for both the on-screen panel
' (Paint) and the printer (PrintPage): it works in millimetres from ActivePOS, and the Draw
' helpers add the margin and, when printing, the calibration offsets. In definition mode the
' mouse, wheel and key handlers pick an ActiveItem, change ActivePOS fields and repaint, and
' FormDefinition turns ActivePOS and Paper into one string that btnSave stores and Load reads
' back.
Imports System.Drawing.Printing
Imports System.IO
Imports AccWinData
Imports AccWin.AccTools
Imports DorraTia
Imports FenletorTools
Imports System.Runtime.CompilerServices

''' <summary>
''' Runs in one of two modes chosen on each ShowDialog call: plain preview and printing, or layout
''' definition when DefinePOS is True, where the same drawing code also shows the selected part in
''' ActivePen.
''' </summary>
Public Class POSPrintCashList
    ''' <summary>
    ''' 96 pixels per inch divided by 25.4 mm per inch gives 3.7795. Multiplying millimetres by it
    ''' and by ZoomRatio gives panel pixels, and dividing mouse pixels by it converts back; e.g. 80
    ''' mm of paper is about 302 pixels wide at 100%.
    ''' </summary>
    Private Const DPM As Double = 3.7795275590551185  'number of pixels per milimeter at 96 dpi
    ''' <summary>
    ''' Set from ShowDialog's IsDefine. When False, Load removes the font and save buttons, every
    ''' mouse, wheel and key editing handler returns early, ApplyOptions runs, and DrawText skips
    ''' items 2 mm high or less.
    ''' </summary>
    Private DefinePOS As Boolean  ' Is the printing definition mode on?

    'Enumaration of possible POSprinting element in the POSFactor form
    Public Enum ActiveItems
        ''' <summary>
        ''' The order from Margin to NumberLine matters: Ctrl+arrow in me_KeyDown steps ActiveItem
        ''' by adding or subtracting 1 and wraps between NumberLine and Margin, so None is never
        ''' reached that way.
        ''' </summary>
        None
        Margin
        Logo
        Title
        CoName
        DetailTitleHeight
        ItemHeight
        ''' <summary>
        ''' PriceLine, DateLine and NumberLine are the vertical lines at the right edges of the
        ''' price, action and date columns; selecting one edits PriceWidth, ActionWidth or DateWidth
        ''' respectively.
        ''' </summary>
        PriceLine
        DateLine
        NumberLine
    End Enum

    ''' <summary>
    ''' Holds one whole layout in millimetres. The rectangles other than Margin are relative to
    ''' Margin's top-left corner, because the Draw helpers add Margin.Left and Margin.Top before
    ''' drawing.
    ''' </summary>
    Public Structure DefinitionType
        ''' <summary>
        ''' Only ShowLogo, ShowTitle and ShowCoName are tested in DrawItems; the detail table and
        ''' total are drawn regardless of the other bits.
        ''' </summary>
        Public ShowFlag As Flags  'determines which part os asked for showing or printing
        Public Margin, LogoLoc, TitleLoc, CoNameLoc, DetailLoc As Rectangle
        ''' <summary>
        ''' The three column widths are laid out left to right from DetailLoc.X as price, action and
        ''' date; the row-number column gets whatever width of DetailLoc is left.
        ''' </summary>
        Public DetailTitleHeight, ItemHeight, PriceWidth, ActionWidth, DateWidth As Integer
        Public TitleFont As Font, CoDateFont As Font, DetailTitleFont As Font, DateFont As Font, TextFont As Font, ValueFont As Font
        ''' <summary>
        ''' SumLblFont, SumFont and DescriptionFont are not part of FormDefinition, so after loading
        ''' they hold the LoadDefaults fonts until changed through a font dialog in the current
        ''' session.
        ''' </summary>
        Public SumLblFont As Font, SumFont As Font, DescriptionFont As Font
    End Structure

    ' Enumerator to show which element is shown on the POSPrint
    <FlagsAttribute()>
    Public Enum Flags As Long
        ''' <summary>
        ''' Powers of two so they combine with Or; the defaults combine all six into 63, which
        ''' FormDefinition writes as a number and reads back with Long.Parse.
        ''' </summary>
        None = 0
        ShowLogo = 1
        ShowTitle = 2
        ShowCoName = 4
        ShowCode = 8
        ShowName = 16
        ShowNetPrice = 32
    End Enum
    ''' <summary>
    ''' When True, btnPrint_Click prints without showing the print dialog.
    ''' </summary>
    Private _DirectPrint As Boolean = False
    ''' <summary>
    ''' The rows to list: either the caller's table or one loaded in ShowDialog. ApplyOptions,
    ''' CalculateDetailRec and DrawItems size the detail area from its row count.
    ''' </summary>
    Dim dt As dsPOS.POSCashDataTable
    ''' <summary>
    ''' Only assigned when no table is passed to ShowDialog; it then holds the table that dt points
    ''' to.
    ''' </summary>
    Dim ds As dsPOS
    ' If dtMain is nothing there is no data and the form is goint to define the structure
    Public Function ShowDialog(dtMain As dsPOS.POSCashDataTable, IsDefine As Boolean _
    , Optional DirectPrint As Boolean = False) As DialogResult
        ' Define the data table ds 
        dt = dtMain
        ' With no table given, a new dsPOS is filled through POSData and its POSCash table is
        ' used, so there are rows to draw even when the form is opened only to define the layout.
        If dt Is Nothing Then
            ds = New dsPOS
            Using da As New POSData
                da.FillCash(ds, 10)
            End Using
            dt = ds.POSCash
        End If

        ' daSmallLists is shared through SharedData, so its query text is saved here and put back
        ' in Finally; without that, later fills elsewhere would keep the Type=90 filter, even
        ' after a failed query.
        Dim OldCommand As String = SharedData.daSmallLists.SelectCommand.CommandText  'this will save the orginal command
        Try
            'this company only supports "ReceptDefinition" in its system there is no other definition ot group
            SharedData.daSmallLists.SelectCommand.CommandText = "Select * from SmallLists with(nolock)" _
                & " where Type=90"   ' ReceptDefinition = 90
            ' Clearing first keeps only this fill's rows. Load takes the first row's Description
            ' as the stored layout and btnSave updates that row. A failed query is reported and
            ' shown, and the form carries on with whatever dsDefinition then holds.
            dsDefinition.Clear()
            SharedData.daSmallLists.Fill(dsDefinition)
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "")
        Finally
            SharedData.daSmallLists.SelectCommand.CommandText = OldCommand
        End Try

        ' Now we want the name of months for each transaction
        Dim pdate As New PersianDate
        ' The derived columns of each row are filled before any drawing. PerUpdateDate gets the
        ' Persian date and time of UpdateDate, and ActionName gets the text POSCash gives for the
        ' Action code. DrawItems and RowComparer read these columns.
        For Each dr As dsPOS.POSCashRow In dt
            pdate.GeorgianValue = dr.UpdateDate
            dr.PerUpdateDate = pdate.GetDateTime(True, False)
            ' Drops the first three characters of the formatted date and puts a line break where "
            ' - " joined its parts, so date and time sit on two lines in the narrow date column,
            ' like its two-line header.
            dr.PerUpdateDate = dr.PerUpdateDate.Substring(3).Replace(" - ", vbCrLf)
            dr.ActionName = POSCash.ActionName(dr.Action)
        Next

        ' Both flags are stored before the form loads, because Load and ApplyOptions read
        ' DefinePOS and btnPrint_Click reads _DirectPrint.
        DefinePOS = IsDefine
        _DirectPrint = DirectPrint
        ' Direct printing never shows the form: the Load handler is called by hand to read the
        ' layout and size the panel, then the print button's click is raised in code. The function
        ' then reaches End Function and returns DialogResult.None, its default value.
        If DirectPrint Then
            POSPrintCashLis_Load(Nothing, Nothing)
            btnPrint.PerformClick()
        Else
            Return MyBase.ShowDialog()
        End If

    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub POSPrintCashLis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tspHelp.Text = ""
        ' If it is Published by Click Once; any configuration saved in
        ' a specific place in Users AppData. So the next 2 lines are used 
        ' to read the location of settings file
        SharedData.AppConfig = New AccConfigurationValues
        Dim tmp = SharedData.AppConfig.POS
        SharedData.AppConfig.Save(0L)
    End Sub

    ' If there if no information on this form 
    Private Sub LoadDefaults()
        'the paper format
        With ActivePOS
            ' Paper is in millimetres: an 80 mm wide roll. The height is only a starting value; on
            ' screen DrawItems shrinks or grows it to end just below the total.
            Paper.Width = 80
            Paper.Height = 5008

            .ShowFlag = Flags.ShowName Or Flags.ShowTitle Or Flags.ShowCoName Or Flags.ShowLogo _
           Or Flags.ShowCode Or Flags.ShowNetPrice

            ' default values 4 mm from all sides 
            .Margin = New Rectangle(4, 4, 72, 3276)

            ' The logo is a 24 mm square centred across the 72 mm printable width (24 + 24 + 24).
            ' Title and company name are 10 mm bands under it at 24 and 34 mm. The detail area
            ' starts at 45, one below CoNameLoc.Bottom = 44, the same place CalculateDetailRec
            ' puts it.
            .LogoLoc = New Rectangle(24, 0, 24, 24)
            .TitleLoc = New Rectangle(0, 24, 72, 10)
            .CoNameLoc = New Rectangle(0, 34, 72, 10)
            .DetailLoc = New Rectangle(0, 45, 72, 4000)

            ' With these heights a list of n rows is 12 + 11 × n mm tall, e.g. 56 mm for four
            ' rows.
            .DetailTitleHeight = 12
            .ItemHeight = 11
            .PriceWidth = 29
            .ActionWidth = 21
            .DateWidth = 13

            ' A font family that is not installed is replaced by another one by GDI+; these
            ' constructors give the size in points.
            .TitleFont = New Font("B Titr", 18, FontStyle.Bold)
            .CoDateFont = New Font("B Nazanin", 18, FontStyle.Bold)
            .ValueFont = New Font("B Yekan", 12, FontStyle.Bold)
            .DetailTitleFont = New Font("B Titr", 11, FontStyle.Bold)
            .DateFont = New Font("Arial", 12, FontStyle.Bold)
            .TextFont = New Font("Times New Roman", 12, FontStyle.Bold)
            .SumLblFont = New Font("B Titr", 14, FontStyle.Bold)
            .SumFont = New Font("B Yekan", 18, FontStyle.Bold)
            .DescriptionFont = New Font("B Nazanin", 12, FontStyle.Bold)
        End With
    End Sub

    'Format of the POSprint
    Private Paper As Size = New Size(80, 3276)
    ''' <summary>
    ''' Shared by every DrawText call. DrawItems changes its Alignment before each group of texts,
    ''' so each text uses whatever alignment was set last.
    ''' </summary>
    Private StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private Brsh As New SolidBrush(Color.Black)
    Private GrayBrsh As New SolidBrush(Color.LightGray)
    ''' <summary>
    ''' Width 0.2 is in world units, which DrawItems sets to millimetres; DrawItems disposes and
    ''' recreates this pen at the start of each draw.
    ''' </summary>
    Private MyPen As New Pen(Color.Black, 0.2)
    Private ActivePen As New Pen(Color.Maroon, 1)
    ''' <summary>
    ''' Copied from DrawItems' argument so the Draw helpers, which do not take it, know whether to
    ''' gray out, show placeholders or apply the print calibration.
    ''' </summary>
    Private _IsScreen As Boolean = False
    Private nText As Integer = 0
    Private bDash As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DarkVertical, Color.Black, Color.White)
    ''' <summary>
    ''' Hatched pen for the dashed line drawn below the total.
    ''' </summary>
    Private pDash As New Pen(bDash, 0.3)
    ''' <summary>
    ''' Subtracted, in millimetres, from x and y only when printing, so printed items sit 4 mm
    ''' further up and left than on screen; with the default 4 mm margins this cancels the margin
    ''' offset the helpers add.
    ''' </summary>
    Private CalibrateX As Integer = 4
    Private CalibrateY As Integer = 4
    ''' <summary>
    ''' The layout part selected in definition mode. Clicks and Ctrl+arrow set it, and the wheel,
    ''' key and drag handlers read it. It also chooses which part DrawItems outlines in ActivePen.
    ''' </summary>
    Public ActiveItem As ActiveItems
    ''' <summary>
    ''' Screen magnification. It multiplies pixel sizes in SetPictureSize, becomes the Graphics
    ''' PageScale in DrawItems and scales fonts in DrawText; printing sets it to 1.
    ''' </summary>
    Private ZoomRatio As Single = 1

    ''' <summary>
    ''' Filled in ShowDialog with the stored layout rows; row 0's Description holds the
    ''' FormDefinition string.
    ''' </summary>
    Dim dsDefinition As New dsApplication.SmallListsDataTable
    ' Definition of the POS form 
    Private ActivePOS As New DefinitionType
    ''' <summary>
    ''' Also called directly by ShowDialog for direct printing, with Nothing arguments. The layout
    ''' must be read, as defaults or as the stored string, before ApplyOptions uses it and before
    ''' SetPictureSize uses Paper.
    ''' </summary>
    Private Sub POSPrintCashLis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DefinePOS Then
            ToolStrip1.Items.Remove(miFonts)
            ToolStrip1.Items.Remove(btnSave)
        End If
        ' No stored row means defaults. Otherwise the FormDefinition setter parses the string; it
        ' starts from defaults itself, so parts it cannot read keep their default values.
        If dsDefinition.Count <= 0 Then
            LoadDefaults()
        Else
            ' it reads there from database
            Me.FormDefinition = dsDefinition(0).Description.Trim
        End If
        Me.Text = "چاپ ليست فروش"
        PrintDocument1.DocumentName = SharedData.AppConfig.POS.POSName

        ' Maximising before sizing lets SetPictureSize centre the paper in the final client area.
        Me.WindowState = FormWindowState.Maximized
        ApplyOptions()
        ' depends on the zoom ratio the form may be wider than client area
        SetPictureSize()
        ' zoom ratio detects if the scroll bar is visible, if it was, resize it 
        SetAutoZoomRatio()

        Me.WindowState = FormWindowState.Maximized
    End Sub

    '   Print or prepare to print, if the printer is not configured correctly
    '   there is the possiblity that the form may not show correct
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' Without a valid default printer nothing is printed.
        If Not PrintDocument1.PrinterSettings.IsValid Then
            DalsaTor.Show("هيچ چاپگري نصب نشده است يا <RED>«چاپگر پيش فرض»</RED> مشخص نشده است.")
            Return
        End If

        ' The document is always one page, so the dialog offers only page 1 and no selection or
        ' page ranges.
        PrintDialog1.AllowCurrentPage = True
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.MinimumPage = 1
        PrintDialog1.PrinterSettings.MaximumPage = 1
        PrintDialog1.PrinterSettings.ToPage = 1

        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False   ' Landscape mode

        ' Set the printing paper size
        Dim ps As PaperKind = PaperKind.Custom
        ps = PaperKind.Custom

        ' PaperSize takes hundredths of an inch, and Paper is in millimetres.
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False

        ' Change paper format as it is defined
        For Each PageSize As PaperSize In PrintDialog1.PrinterSettings.PaperSizes
            If PageSize.Kind = ps Then
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = PageSize
                Exit For
            End If
        Next

        ' Define the paper formats margins
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        ' Margins also take hundredths of an inch: the default 4 mm gives CInt(15.75) = 16. Left
        ' and right are both set from Margin.Left, top and bottom both from Margin.Top.
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Left = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Right = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Top = CInt(ActivePOS.Margin.Top * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Bottom = CInt(ActivePOS.Margin.Top * 100 / 25.4)

        ' OrElse short-circuits, so in direct print mode the dialog is never shown.
        If _DirectPrint OrElse PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If

    End Sub

    '   This is a standard print function and handles printing pages more that one. 
    '   but here this form does not support multi-page printing 
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Call DrawItems method to draw the items in a graphic object.
        DrawItems(e.Graphics, False)
        ' No more pages to print.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    '''   Repaint form area in the screen   
    ''' </summary>
    Public Sub SetLocations()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    '''   Set Size of the Posting container 
    ''' </summary>
    Public Sub SetPictureSize()
        ' Millimetres to pixels: 80 mm at 100% is 80 × 3.7795 + 2 = 304.4, stored as 304 in the
        ' Integer Width, and 3276 mm of height gives 12382.
        pnlPaper.Width = Paper.Width * DPM * ZoomRatio + 2
        pnlPaper.Height = Paper.Height * DPM * ZoomRatio

        ' When the paper is wider or taller than the form it is pinned to the top-left so
        ' scrolling reaches all of it; otherwise it is centred in pnlMain and never given a
        ' negative offset.
        If pnlPaper.Width > Me.ClientSize.Width Then
            pnlPaper.Left = 0
        Else
            pnlPaper.Left = (pnlMain.Width - pnlPaper.Width) / 2
            If pnlPaper.Left <> Math.Round((pnlMain.Width - pnlPaper.Width) / 2) Then
                pnlPaper.Left = (pnlMain.Width - pnlPaper.Width) / 2
            End If
            If pnlPaper.Left < 0 Then pnlPaper.Left = 0
        End If

        If pnlPaper.Height > Me.ClientSize.Height Then
            pnlPaper.Top = 0
        Else
            pnlPaper.Top = (pnlMain.Height - pnlPaper.Height) / 2
            If pnlPaper.Top <> Math.Round((pnlMain.Height - pnlPaper.Height) / 2) Then
                pnlPaper.Left = (pnlMain.Width - pnlPaper.Width) / 2
            End If
            If pnlPaper.Top < 0 Then pnlPaper.Top = 0
        End If
    End Sub

    '   Set the size of items 
    Private Sub ApplyOptions()
        ' Only runs outside definition mode. DrawItems recomputes DetailLoc through
        ' CalculateDetailRec on every draw, so the values set here hold only until the first draw.
        If DefinePOS Then Exit Sub

        With ActivePOS
            Dim x As Integer = 0 'price width
            .DetailLoc = .Margin
            .DetailLoc.Y = .TitleLoc.Bottom
            .DetailLoc.X = 0
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top

            ' Caps the detail height at the room left below it inside the margin; otherwise it is
            ' the header plus one ItemHeight per row, e.g. 12 + 3 × 11 = 45 mm.
            .DetailLoc.Height = Math.Min(.DetailLoc.Height _
                                       , .DetailTitleHeight _
                                         + dt.Count * .ItemHeight)
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds DetailLoc from the margin width and the header bands, and keeps the three column
    ''' widths inside it. It runs at the start of every DrawItems, so a DetailLoc read from the
    ''' stored string is replaced; only the column widths and band heights really take effect.
    ''' </summary>
    Private Sub CalculateDetailRec()
        With ActivePOS
            .DetailLoc = .Margin
            ' Starts one millimetre under whichever of the title and company name bands ends
            ' lower; with defaults max(44, 34) + 1 = 45.
            .DetailLoc.Y = Math.Max(.CoNameLoc.Bottom, .TitleLoc.Bottom) + 1
            .DetailLoc.X = 0
            ' Not capped as in ApplyOptions: the list is as tall as its rows, e.g. 12 + 11 × 5 =
            ' 67 mm for five rows.
            .DetailLoc.Height = .DetailTitleHeight + .ItemHeight * dt.Count

            ' Keeps price plus action at least 5 mm short of the full width; e.g. width 72, price
            ' 50 and action 30 give action 72 - 50 - 5 = 17.
            If .PriceWidth + .ActionWidth + 5 > .DetailLoc.Width Then
                .ActionWidth = .DetailLoc.Width - .PriceWidth - 5
            End If

            ' A date column under 5 mm is forced to 5. Action is then shrunk so that price +
            ' action + 10 fits, and price is shrunk so that 15 mm are left beside it.
            If .DateWidth < 5 Then
                .DateWidth = 5
                If .ActionWidth + .PriceWidth + 10 > .DetailLoc.Width Then
                    .ActionWidth = .DetailLoc.Width - .PriceWidth - 10
                    If .PriceWidth + 15 > .DetailLoc.Width Then
                        .PriceWidth = .DetailLoc.Width - 15
                    End If
                End If
            End If
        End With

    End Sub

    ' Draw Method to draw the items data with in UI
    Private Sub DrawItems(ByVal gr As Graphics, ByVal IsScreen As Boolean)
        ' Stored first because DrawText, DrawImage, DrawRectangle and DrawLine read _IsScreen
        ' instead of taking it as an argument.
        _IsScreen = IsScreen
        nText += 1
        Dim x, n As Integer
        ' A new pen on each draw; the old one is disposed so repeated paints do not pile up Pen
        ' objects.
        If MyPen IsNot Nothing Then MyPen.Dispose()
        MyPen = New Pen(Color.Black, 0.2)
        StrFormat.LineAlignment = StringAlignment.Center
        StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.FitBlackBox '.NoClip
        StrFormat.Trimming = StringTrimming.Character

        ' Printing draws at scale 1 whatever the on-screen zoom; this sets the shared field, which
        ' DrawText also uses for font sizes.
        If Not IsScreen Then ZoomRatio = 1
        CalculateDetailRec()
        ' From here all coordinates are millimetres; with PageScale set to ZoomRatio the same
        ' layout numbers draw larger or smaller on screen.
        gr.PageUnit = GraphicsUnit.Millimeter
        StrFormat.Trimming = StringTrimming.Character

        With ActivePOS
            ' Rows are copied into an array and sorted with RowComparer, which follows the table's
            ' DefaultView.Sort. The printed order therefore follows the sort set on the table's
            ' view, and goes by ID when that sort is not recognised.
            Dim rows() As dsPOS.POSCashRow = dt.Select()
            Dim comp As New POSPrintCashList.RowComparer()
            Array.Sort(rows, comp)

            gr.PageScale = ZoomRatio
            If IsScreen Then   ' In design mode it paints everything
                Try
                    Dim rec As New RectangleF With {.X = 0, .Y = 0, .Width = Paper.Width * DPM * ZoomRatio, .Height = Paper.Height * DPM * ZoomRatio}

                Catch ex As Exception

                End Try
            End If

            ' Xor then Or leaves DirectionRightToLeft set whatever its earlier state, and keeps
            ' the other flags such as FitBlackBox.
            StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
            StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft

            Dim tmprec As Rectangle = .DetailLoc
            tmprec.Y += .DetailTitleHeight
            tmprec.Height = .ItemHeight

            ' Only these three parts can be turned off by ShowFlag; a False result from a Draw
            ' helper stops the whole drawing.
            If (.ShowFlag And Flags.ShowLogo) > 0 Then
                If Not DrawImage(gr, IsScreen AndAlso ActiveItem = ActiveItems.Logo, .LogoLoc _
                                 , SharedData.AppConfig.POS.POSLogoFile) Then Exit Sub
            End If
            If (.ShowFlag And Flags.ShowTitle) > 0 Then
                StrFormat.Alignment = StringAlignment.Center
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Title, .TitleFont _
                                , .TitleLoc, "ليست كالاها", .Margin) Then Exit Sub
            End If

            If (.ShowFlag And Flags.ShowCoName) > 0 Then
                StrFormat.Alignment = StringAlignment.Center
                If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.CoName, .CoDateFont _
                                , .CoNameLoc, SharedData.AppConfig.POS.SellerName, .Margin) Then Exit Sub
            End If

            ' Height from the sorted array's length; with four rows and defaults 12 + 4 × 11 = 56
            ' mm.
            .DetailLoc.Height = .DetailTitleHeight + rows.Length * .ItemHeight
            Dim i As Integer

            i = 1

            StrFormat.Alignment = StringAlignment.Center
            '   حساب عرض
            n = .DetailLoc.Width
            ' Header cells are placed left to right by setting X to the previous Right; a
            ' zero-width rectangle at DetailLoc.X makes the first cell start at DetailLoc.Left. n
            ' keeps the width left for the last cell.
            tmprec = .DetailLoc
            tmprec.Height = .DetailTitleHeight
            tmprec.Width = 0
            tmprec.X = tmprec.Right
            tmprec.Width = .PriceWidth
            n -= .PriceWidth

            ' The price header carries the price unit from the company settings. Header cells get
            ' an empty Container, so DrawText skips its outside-the-container test.
            If Not DrawText(gr, False, .DetailTitleFont, tmprec, "مقدار(" & (SharedData.AppConfig.Company.PriceUnit) & ")", New Rectangle) Then Exit Sub
            tmprec.X = tmprec.Right
            tmprec.Width = .ActionWidth
            n -= .ActionWidth

            If Not DrawText(gr, False, .DetailTitleFont, tmprec, "عمليات", New Rectangle) Then Exit Sub
            tmprec.X = tmprec.Right
            tmprec.Width = .DateWidth
            n -= .DateWidth

            If Not DrawText(gr, False, .DetailTitleFont, tmprec, "تاريخ" & vbCrLf & "ساعت", New Rectangle) Then Exit Sub
            tmprec.X = tmprec.Right
            tmprec.Width = n

            ' The row-number header takes the remaining n; with defaults 72 - 29 - 21 - 13 = 9 mm.
            If Not DrawText(gr, False, .DetailTitleFont, tmprec, "رد يف", New Rectangle) Then Exit Sub ' n is the residual number

            i = 1

            tmprec = .DetailLoc
            tmprec.Height = .DetailTitleHeight
            tmprec.Width = 0

            ' draw the rectangle whrer the detail stands
            tmprec.Y = .DetailLoc.Y + .DetailTitleHeight
            ' The frame and lines are drawn after the header text: DrawRectangle outlines the
            ' whole detail area and the next line closes the header band.
            DrawRectangle(gr, False, .DetailLoc)
            ' draw limite line
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DetailTitleHeight, .DetailLoc.Left _
                     , .DetailLoc.Top + .DetailTitleHeight, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight)
            tmprec.X = tmprec.Right
            tmprec.Width = .PriceWidth

            ' A column line is drawn here only when it falls strictly inside the detail area, so a
            ' line at the left or right edge is not drawn over the frame.
            If tmprec.Right > 0 AndAlso tmprec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.PriceLine, tmprec.Right, .DetailLoc.Top, tmprec.Right, .DetailLoc.Bottom)
            End If
            tmprec.X = tmprec.Right
            tmprec.Width = .ActionWidth

            If tmprec.Right > 0 AndAlso tmprec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateLine, tmprec.Right, .DetailLoc.Top, tmprec.Right, .DetailLoc.Bottom)
            End If
            tmprec.X = tmprec.Right
            tmprec.Width = .DateWidth

            If tmprec.Right > 0 AndAlso tmprec.Right < .DetailLoc.Right Then
                DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLine, tmprec.Right, .DetailLoc.Top, tmprec.Right, .DetailLoc.Bottom)
            End If

            Dim SumPrice As Decimal = 0
            ' Each row uses the same column positions as the header, at tmprec.Y, which starts
            ' right under the header band and grows by ItemHeight per row.
            For Each row As dsPOS.POSCashRow In rows
                ' detemains the detail
                StrFormat.Alignment = StringAlignment.Near

                tmprec.X = 0
                tmprec.Width = 0
                n = .DetailLoc.Width

                ' 1-1 Price 
                tmprec.X = tmprec.Right
                tmprec.Width = .PriceWidth
                n -= .PriceWidth
                ' Values get grouping and up to two decimals, negatives in parentheses, and commas
                ' become slashes; with a comma as the culture's group separator, 1234567.5 prints
                ' as 1/234/567.5 and -250 as (250).
                If Not DrawText(gr, False, .ValueFont, tmprec _
                                , (row.Value).ToString("#,#0.##;(#,#0.##)").Replace(",", "/"), New Rectangle) Then Exit Sub

                ' The total is added up from the same rows that are printed, so it matches the
                ' list.
                SumPrice += row.Value
                '   1-2 action name

                tmprec.X = tmprec.Right
                tmprec.Width = .ActionWidth
                n -= .ActionWidth
                StrFormat.Alignment = StringAlignment.Near
                If Not DrawText(gr, False, .TextFont, tmprec, row.ActionName.ToString(), New Rectangle) Then Exit Sub
                ' 1-3  per Update Date
                tmprec.X = tmprec.Right
                tmprec.Width = .DateWidth
                n -= .DateWidth
                ' A null PerUpdateDate leaves the date cell empty instead of failing.
                If Not row.IsPerUpdateDateNull() Then
                    StrFormat.Alignment = StringAlignment.Center
                    If Not DrawText(gr, False, .DateFont, tmprec, row.PerUpdateDate, New Rectangle) Then Exit Sub
                End If

                ' 1-4 عدد
                StrFormat.Alignment = StringAlignment.Center
                tmprec.X = tmprec.Right
                tmprec.Width = n
                ' i is the 1-based position after sorting, not the row's ID; it is turned into
                ' text for DrawText.
                If Not DrawText(gr, False, .DateFont, tmprec, i, New Rectangle) Then Exit Sub
                tmprec.X = .DetailLoc.X
                tmprec.Y += .ItemHeight

                ' Separators go between rows only; the frame closes the last row.
                If i < rows.Length Then DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.ItemHeight, .DetailLoc.Left, tmprec.Y, .DetailLoc.Right, tmprec.Y)

                i += 1
            Next


            tmprec.X = 0
            tmprec.Width = 0
            tmprec.X = tmprec.Right
            tmprec.Width = .PriceWidth

            ' The three column lines are drawn again over the full detail height once the rows are
            ' in place, this time without the inside-the-area test.
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.PriceLine, tmprec.Right, .DetailLoc.Top, tmprec.Right, .DetailLoc.Bottom)
            tmprec.X = tmprec.Right
            tmprec.Width = .ActionWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateLine, tmprec.Right, .DetailLoc.Top, tmprec.Right, .DetailLoc.Bottom)
            tmprec.X = tmprec.Right
            tmprec.Width = .DateWidth
            DrawLine(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLine, tmprec.Right, .DetailLoc.Top, tmprec.Right, .DetailLoc.Bottom)

            StrFormat.Alignment = StringAlignment.Far
            Dim str As String = SumPrice.ToString("#,#0.##;(#,#0.##)").Replace(",", "/")
            ' Measuring with DetailLoc.Width as the wrap limit gives the box height and the least
            ' width. The price width is widened to the text plus 2 mm when the total is longer,
            ' e.g. a 34 mm total in a 29 mm column gives a 36 mm box.
            Dim size As SizeF = gr.MeasureString(str, .SumFont, .DetailLoc.Width, StrFormat)
            tmprec.X = .DetailLoc.Left
            tmprec.Width = .PriceWidth
            tmprec.Height = size.Height
            If tmprec.Width < size.Width + 2 Then
                tmprec.Width = size.Width + 2
            End If
            If Not DrawText(gr, False, .SumFont, tmprec, str, New Rectangle) Then Exit Sub
            ' Left and right edges of the total box and the right edge of the detail width; the
            ' line after the label closes the row at the bottom.
            DrawLine(gr, False, tmprec.Left, tmprec.Top, tmprec.Left, tmprec.Bottom)
            DrawLine(gr, False, tmprec.Right, tmprec.Top, tmprec.Right, tmprec.Bottom)
            DrawLine(gr, False, .DetailLoc.Right, tmprec.Top, .DetailLoc.Right, tmprec.Bottom)

            tmprec.X = tmprec.Right
            ' The label fills what is left of the detail width after the total box.
            tmprec.Width = .DetailLoc.Width - tmprec.Width
            If Not DrawText(gr, False, .SumLblFont, tmprec, "جمع كل:", New Rectangle) Then Exit Sub
            DrawLine(gr, False, .DetailLoc.Left, tmprec.Bottom, .DetailLoc.Right, tmprec.Bottom)

            StrFormat.Alignment = StringAlignment.Near
            ' gr.DrawLine is called directly, so this cut line gets only the Margin.Top offset
            ' written here. It spans the full paper width from x = 0 and gets no print
            ' calibration.
            gr.DrawLine(pDash, 0, tmprec.Bottom + 1 + .Margin.Top, Paper.Width, tmprec.Bottom + 1 + .Margin.Top)

            ' On screen the paper is resized to end 3 mm below the total, the panel is resized,
            ' and everything is drawn again. The second pass finds the same bottom and stops, so
            ' the recursion is one level deep; e.g. a bottom of 98 with a 4 mm top margin gives
            ' 105 mm of paper.
            If IsScreen AndAlso (Paper.Height <> tmprec.Bottom + 3 + .Margin.Top) Then
                Paper.Height = tmprec.Bottom + 3 + .Margin.Top
                SetPictureSize()
                DrawItems(gr, IsScreen)
            End If

        End With
    End Sub

    ' The form may be used for both printing and design. So the spaces may
    ' be drawn although they are empty.
    Public Function DrawText(ByVal gr As Graphics, ByVal IsActive As Boolean, ByVal ItemFont As Font, ByVal Loc As Rectangle, ByVal Text As String, ByVal Container As Rectangle) As Boolean
        ' Loc is relative to the margin origin. Container, when its Width is not 0, is the area
        ' the text must overlap to be printed. A Nothing text draws nothing.
        If Text Is Nothing Then Return True
        ' This component is not in design or has a very small space to show and
        ' the form is not in the designing mode; so it is skipped 
        If Loc.Height <= 2 AndAlso Not DefinePOS Then Return True

        Dim rec As RectangleF
        Dim FnTmp As Font
        Dim Br As SolidBrush = Brsh

        ' This component is outside the Containerment so no need to draw the element, so 
        ' if it is empty , it is shown bu in design form is becomed grey 
        If Loc.Height <= 2 OrElse (Container.Width <> 0 AndAlso Not Loc.IntersectsWith(Container)) Then
            If _IsScreen Then
                Br = GrayBrsh
            Else
                Return True
            End If
        End If

        ' This component is empty because it is not configured yet 
        If Text.Trim().Length <= 0 AndAlso _IsScreen Then
            Text = "«خالي»"
        End If


        ' From margin-relative to paper coordinates, in millimetres.
        rec.X = Loc.X + ActivePOS.Margin.Left
        rec.Y = Loc.Y + ActivePOS.Margin.Top
        rec.Width = Loc.Width
        rec.Height = Loc.Height

        ' Paper margins
        If Not _IsScreen Then
            ' This item is outside of the paper area
            If rec.Width <= 2 OrElse rec.Height <= 2 Then Return True
            ' Applied after the size check, so an item with no printable size is skipped before
            ' calibration.
            rec.X -= CalibrateX
            rec.Y -= CalibrateY
        End If
        ' A zero or negative width draws no text; in definition mode the selected item then shows
        ' as a vertical mark at its X so it stays visible.
        If rec.Width > 0 Then
            ' A temporary font at ZoomRatio times the size, disposed right after drawing.
            FnTmp = New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio,
                            ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            Common.DrawMillimetreText(gr, Text, FnTmp, Br, rec, StrFormat, _IsScreen)

            FnTmp.Dispose()
            If DefinePOS AndAlso IsActive Then gr.DrawRectangle(ActivePen, rec.X, rec.Y, rec.Width, rec.Height)

        Else
            If DefinePOS AndAlso IsActive Then gr.DrawLine(ActivePen, rec.X, rec.Y, rec.X, rec.Y + rec.Height)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same coordinate handling as DrawText. The image is read from disk on each draw and released
    ''' by the Using block; a missing file leaves the area empty, though it is still outlined when
    ''' selected.
    ''' </summary>
    Public Function DrawImage(gr As Graphics, IsActive As Boolean, Loc As Rectangle, ImageFile As String) As Boolean
        ' This component is not in design or has a very small space to show and
        ' the form is not in the designing mode; so it is skipped 
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not DefinePOS Then Return True

        Dim rec As RectangleF

        rec.X = Loc.X + ActivePOS.Margin.Left
        rec.Y = Loc.Y + ActivePOS.Margin.Top
        rec.Width = Loc.Width
        rec.Height = Loc.Height
        If Not _IsScreen Then
            rec.X -= CalibrateX
            rec.Y -= CalibrateY
        End If
        If rec.Width > 0 Then


            If File.Exists(ImageFile) Then
                Using img As Image = Image.FromFile(ImageFile)
                    gr.DrawImage(img, rec.X, rec.Y, rec.Width, rec.Height)
                End Using
            End If

            If DefinePOS AndAlso IsActive Then gr.DrawRectangle(ActivePen, rec.X, rec.Y, rec.Width, rec.Height)
        Else
            If DefinePOS AndAlso IsActive Then gr.DrawLine(ActivePen, rec.X, rec.Y, rec.X, rec.Y + rec.Height)
        End If

        Return True

    End Function


    ''' <summary>
    ''' Adds the margin and, when printing, subtracts the calibration. A rectangle 2 mm or less
    ''' across is left out of print and drawn in gray on screen.
    ''' </summary>
    Private Sub DrawRectangle(gr As Graphics, IsActive As Boolean, Loc As Rectangle)
        ' Remove Dashed line if it is in print mode 
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not _IsScreen Then Exit Sub
        Loc.X += ActivePOS.Margin.Left
        Loc.Y += ActivePOS.Margin.Top

        ' remove the dash line 
        If Not _IsScreen Then
            Loc.X -= CalibrateX
            Loc.Y -= CalibrateY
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
    ''' Takes margin-relative whole millimetres. When printing, the calibration is subtracted and a
    ''' line shorter than 2 mm in both directions, in effect a point, is skipped; on screen such a
    ''' line is drawn gray, and the selected line in ActivePen.
    ''' </summary>
    Private Sub DrawLine(gr As Graphics, IsActive As Boolean,
                         Left As Integer, Top As Integer, Right As Integer, Bottom As Integer)
        Left += ActivePOS.Margin.Left
        Top += ActivePOS.Margin.Top
        Right += ActivePOS.Margin.Left
        Bottom += ActivePOS.Margin.Top
        ' Remove Dashed line if it is in print mode 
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

#Region "Design behaviour"


    ''' <summary>
    ''' Clears the selection only when focus moved to another control inside this form, not when the
    ''' whole form lost focus.
    ''' </summary>
    Private Sub pnlPaper_LostFocus(sender As Object, e As EventArgs) Handles pnlPaper.LostFocus
        If Me.ContainsFocus Then
            ActiveItem = ActiveItems.None
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' True when P lies within 1 mm either side of the vertical line at x and between y1 and y2
    ''' inclusive; e.g. x = 29 accepts P.X from 28 to 30.
    ''' </summary>
    Private Function VertLineContains(y1 As Integer, y2 As Integer, x As Integer, P As Point) As Boolean
        Return P.X <= x + 1 AndAlso P.X >= x - 1 AndAlso P.Y >= y1 AndAlso P.Y <= y2
    End Function

    ''' <summary>
    ''' True when P lies within 1 mm above or below the horizontal line at y and between x1 and x2
    ''' inclusive.
    ''' </summary>
    Private Function HorizLineContains(x1 As Integer, x2 As Integer, y As Integer, P As Point) As Boolean
        Return P.X >= x1 AndAlso P.X <= x2 AndAlso P.Y >= y - 1 AndAlso P.Y <= y + 1
    End Function

    ''' <summary>
    ''' Records the press point in pixels for the drag handlers and runs the hit test at once, so a
    ''' drag acts on the item under the press. Double clicks are left to pnlPaper_DoubleClick.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseDown
        If Not DefinePOS Then Exit Sub

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Exit Sub

        MouseDownStart = e.Location
        AbortClick = False
        pnlPaper_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Also raised by the panel's own Click event after release; AbortClick, set by a drag in
    ''' MouseMove, stops that second run so the selection made at the press is kept.
    ''' </summary>
    Private Sub pnlPaper_Click(sender As Object, e As EventArgs) Handles pnlPaper.Click
        If AbortClick Then Exit Sub
        If pnlMain.VerticalScroll.Visible Then SetAutoZoomRatio()
        pnlPaper.Focus()

        Dim p As Point = Nothing
        ' Pixels to margin-relative millimetres: at 100% a click at 200 px gives 200 / 3.7795 - 4
        ' = 48.9, stored as 49 in the Integer point.
        p.X = CType(e, MouseEventArgs).X / DPM / ZoomRatio - ActivePOS.Margin.Left
        p.Y = CType(e, MouseEventArgs).Y / DPM / ZoomRatio - ActivePOS.Margin.Top
        Dim OldActiveItem As ActiveItems = ActiveItem   ' save last active item
        ActiveItem = ActiveItems.None

        With ActivePOS
            ' detect active item
            If .LogoLoc.Contains(p.X, p.Y) Then
                ActiveItem = ActiveItems.Logo
            ElseIf .TitleLoc.Contains(p.X, p.Y) Then
                ActiveItem = ActiveItems.Title
            ElseIf .CoNameLoc.Contains(p.X, p.Y) Then
                ActiveItem = ActiveItems.CoName
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight, p) Then
                ActiveItem = ActiveItems.DetailTitleHeight
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight + .ItemHeight, p) Then
                ActiveItem = ActiveItems.ItemHeight
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .PriceWidth, p) Then
                ActiveItem = ActiveItems.PriceLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .PriceWidth + .ActionWidth, p) Then
                ActiveItem = ActiveItems.DateLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .PriceWidth + .ActionWidth + .DateWidth, p) Then
                ActiveItem = ActiveItems.NumberLine
            Else
                ActiveItem = ActiveItems.None
            End If
        End With

        ' The panel is repainted only when the selection changed, so the ActivePen outline follows
        ' it.
        If OldActiveItem <> ActiveItem Then
            tspHelp.Text = "حركت چرخ موس همراه با Ctrl = حركت افقي" &
                " | حركت چرخ موس همراه با Shift = تغيير اندازه "
            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' A wheel notch is a Delta of 120, so each notch moves 1 mm, and a positive Delta lowers the
    ''' value. Shift changes the width, Ctrl the X, Alt the height and no modifier the Y. An
    ''' out-of-range width resets to 5 and an out-of-range Y resets to 0.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As MouseEventArgs, Optional Resize As Boolean = True)
        If Not DefinePOS Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then
            If Resize Then
                ' Integer minus Double is rounded back into t; e.g. width 24 with Delta 120 gives
                ' 23, with Delta -240 gives 26.
                Dim t As Integer = Loc.Width - e.Delta / 120
                If t >= 5 AndAlso t < ActivePOS.Margin.Width Then
                    Loc.Width = t
                Else
                    Loc.Width = 5
                End If
            End If
        ElseIf My.Computer.Keyboard.CtrlKeyDown Then
            Dim t As Integer = Loc.X - e.Delta / 120
            If t >= 0 AndAlso t < ActivePOS.Margin.Width Then
                Loc.X = t
            Else
                ' Past either end, X stops at 0 or at the margin width.
                Loc.X = If(t < 0, 0, ActivePOS.Margin.Width)
            End If
        ElseIf My.Computer.Keyboard.AltKeyDown Then  ' Height
            If Resize Then
                Dim t As Integer = Loc.Height - e.Delta / 120
                If t >= 0 AndAlso t < ActivePOS.Margin.Height Then
                    Loc.Height = t
                Else
                    If t > 0 Then Loc.Height = ActivePOS.Margin.Height Else Loc.Height = 0
                End If
            End If
        Else
            Dim t As Integer = Loc.Y - e.Delta / 120
            If t >= 0 AndAlso t < ActivePOS.Margin.Height Then
                Loc.Y = t
            Else
                Loc.Y = 0
            End If
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' For single sizes such as column widths and band heights: with Shift the value is bounded by
    ''' the margin width, otherwise by the margin height, and stops at whichever bound it passed.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, e As MouseEventArgs)
        If Not DefinePOS Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then
            Dim t As Integer = Loc - e.Delta / 120
            If t >= 0 AndAlso t < ActivePOS.Margin.Width Then
                Loc = t
            Else
                ' Out of range, the value stops at the bound it passed.
                If t > 0 Then Loc = ActivePOS.Margin.Width Else Loc = 0
            End If
        Else
            Dim t As Integer = Loc - e.Delta / 120
            If t >= 0 AndAlso t < ActivePOS.Margin.Height Then
                Loc = t
            Else
                If t > 0 Then Loc = ActivePOS.Margin.Height Else Loc = 0
            End If
        End If
        tspInfo.Text = Loc.ToString()
    End Sub

    Private Sub pnlPaper_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseWheel
        If Not DefinePOS Then Exit Sub
        tspHelp.Text = "حركت چرخ موس = حركت عمودي" &
            " | حركت چرخ موس همراه با Ctrl = حركت افقي" &
            " | حركت چرخ موس همراه با Shift = تغيير عرض" &
            " | حركت چرخ موس همراه با Alt = تغيير ارتفاع "

        If Me.DesignMode Then Exit Sub
        If ActiveItem = ActiveItems.None Then Exit Sub
        If e.Delta = 0 Then Exit Sub
        ' Each line edits the width of the column to its left: DateLine sits at the right edge of
        ' the action column, so it changes ActionWidth, and NumberLine changes DateWidth.
        Select Case ActiveItem
            Case ActiveItems.Logo
                MoveLocation(ActivePOS.LogoLoc, e)
            Case ActiveItems.Title
                MoveLocation(ActivePOS.TitleLoc, e)
            Case ActiveItems.CoName
                MoveLocation(ActivePOS.CoNameLoc, e)
            Case ActiveItems.DateLine
                MoveLocation(ActivePOS.ActionWidth, e)
            Case ActiveItems.DetailTitleHeight
                MoveLocation(ActivePOS.DetailTitleHeight, e)
            Case ActiveItems.ItemHeight
                MoveLocation(ActivePOS.ItemHeight, e)
                ' Item height is kept at 1 mm or more so rows never collapse.
                If ActivePOS.ItemHeight <= 0 Then ActivePOS.ItemHeight = 1
            Case ActiveItems.Margin
                MoveLocation(ActivePOS.Margin, e)
            Case ActiveItems.PriceLine
                MoveLocation(ActivePOS.PriceWidth, e)
            Case ActiveItems.NumberLine
                MoveLocation(ActivePOS.DateWidth, e)
        End Select
        SetLocations()
    End Sub

    ''' <summary>
    ''' Painting blocks a nested Paint while DrawItems runs, since DrawItems can resize the panel
    ''' through SetPictureSize. An empty clip area means there is nothing to repaint.
    ''' </summary>
    Private Sub pnlPaper_Paint(sender As Object, e As PaintEventArgs) Handles pnlPaper.Paint
        If Painting Then Exit Sub
        If e.ClipRectangle.Width = 0 OrElse e.ClipRectangle.Height = 0 Then Exit Sub

        Painting = True
        tspInfo.Text = e.ClipRectangle.ToString()

        DrawItems(e.Graphics, True)
        Painting = False
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub me_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If Me.DesignMode Then Exit Sub

        ' KeyDown sets BypassKey when it used the key, so the matching KeyPress is marked handled
        ' and the character goes no further.
        If BypassKey Then    ' Handled in KeyDown
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    ''' <summary>
    ''' Arrows move by 1 mm and Shift+arrow resizes. Height stops at 2 mm and width at 5 mm, and
    ''' positions and sizes stop at the margin size. Handled is set for any arrow, even at a bound,
    ''' so KeyDown still treats the key as used.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As KeyEventArgs, Optional Resize As Boolean = True)
        If Not DefinePOS Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Up
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Height > 2 Then Loc.Height -= 1
                Else
                    If Loc.Y > 0 Then Loc.Y -= 1
                End If
                e.Handled = True
            Case Keys.Down
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Height < ActivePOS.Margin.Height Then Loc.Height += 1
                Else
                    If Loc.Y < ActivePOS.Margin.Height Then Loc.Y += 1
                End If
                e.Handled = True
            Case Keys.Left
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Width > 5 Then Loc.Width -= 1
                Else
                    If Loc.X > 0 Then Loc.X -= 1
                End If
                e.Handled = True
            Case Keys.Right
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Width < ActivePOS.Margin.Width Then Loc.Width += 1
                Else
                    If Loc.X < ActivePOS.Margin.Width Then Loc.X += 1
                End If
                e.Handled = True
        End Select
        If e.Handled Then tspHelp.Text = "فلش‌ها = حركت" &
                " | فلش چپ و راست همراه با Shift = تغيير عرض" &
                " | فلش بالا و پايين همراه با Shift = تغيير ارتفاع" &
                " | فلش همراه Ctrl = انتخاب عنوان بعدي/قبلي"
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Left and Up shrink the value by 1 mm, Right and Down grow it, keeping it between 1 and the
    ''' margin width.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, e As KeyEventArgs)
        If Not DefinePOS Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up
                If Loc > 1 Then Loc -= 1
                e.Handled = True
            Case Keys.Right, Keys.Down
                If Loc < ActivePOS.Margin.Width Then Loc += 1
                e.Handled = True
        End Select
        If e.Handled Then tspHelp.Text = "فلش چپ و راست = حركت به چپ و راست"
        tspInfo.Text = Loc.ToString()
    End Sub

    ''' <summary>
    ''' Ctrl+Right/Down and Ctrl+Left/Up step the selection through the ActiveItems order; other
    ''' keys edit the selected part through MoveLocation. Handled keys repaint and set BypassKey for
    ''' KeyPress.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not DefinePOS Then Exit Sub

        If Me.DesignMode Then Exit Sub
        If ActiveItem = ActiveItems.None Then Exit Sub
        If e.Handled Then Exit Sub

        If e.Modifiers = Keys.Control Then
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then
                ' Adding 1 moves to the next declared item, e.g. Title (3) to CoName (4).
                If ActiveItem = ActiveItems.NumberLine Then ActiveItem = ActiveItems.Margin Else ActiveItem += 1
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                If ActiveItem = ActiveItems.Margin Then ActiveItem = ActiveItems.NumberLine Else ActiveItem -= 1
                e.Handled = True
            End If

        Else
            Select Case ActiveItem
                Case ActiveItems.Logo
                    MoveLocation(ActivePOS.LogoLoc, e)
                Case ActiveItems.Title
                    MoveLocation(ActivePOS.TitleLoc, e)
                Case ActiveItems.CoName
                    MoveLocation(ActivePOS.CoNameLoc, e)
                Case ActiveItems.DateLine
                    MoveLocation(ActivePOS.ActionWidth, e)
                Case ActiveItems.DetailTitleHeight
                    MoveLocation(ActivePOS.DetailTitleHeight, e)
                Case ActiveItems.ItemHeight
                    MoveLocation(ActivePOS.ItemHeight, e)
                    If ActivePOS.ItemHeight <= 0 Then ActivePOS.ItemHeight = 1
                Case ActiveItems.Margin
                    MoveLocation(ActivePOS.Margin, e)
                Case ActiveItems.PriceLine
                    MoveLocation(ActivePOS.PriceWidth, e)
                Case ActiveItems.NumberLine
                    MoveLocation(ActivePOS.DateWidth, e)
            End Select
        End If

        If e.Handled Then SetLocations()
        BypassKey = e.Handled

    End Sub

    ''' <summary>
    ''' Drag preview only; ActivePOS is not changed here. The new position t is clamped like
    ''' MoveLocation, the area covering old and new positions is turned into pixels and repainted at
    ''' once, then t is outlined on top.
    ''' </summary>
    Private Sub DrawLocation(Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Exit Sub
        If Move.X = 0 AndAlso Move.Y = 0 Then Exit Sub

        Dim t As Rectangle = Loc
        Dim x As Integer = Loc.X - Move.X
        If x >= 0 AndAlso x < ActivePOS.Margin.Width Then
            t.X = x
        Else
            If x > 0 Then t.X = ActivePOS.Margin.Width Else t.X = 0
        End If

        Dim y As Integer = Loc.Y - Move.Y
        If y >= 0 AndAlso y < ActivePOS.Margin.Height Then
            t.Y = y
        Else
            If y > 0 Then t.Y = ActivePOS.Margin.Height Else t.Y = 0
        End If

        tspInfo.Text = RectToStr(Loc)
        Using gr As Graphics = pnlPaper.CreateGraphics

            Loc = Rectangle.Union(Loc, t)
            Loc.X *= DPM * ZoomRatio
            Loc.Y *= DPM * ZoomRatio
            ' Width and height are doubled when converted so the repainted area covers the whole
            ' old and new outlines.
            Loc.Width *= DPM * ZoomRatio * 2
            Loc.Height *= DPM * ZoomRatio * 2

            ' Update forces the repaint now, before the preview outline is drawn, so the repaint
            ' does not cover it.
            pnlPaper.Invalidate(Loc)
            pnlPaper.Update()

            gr.PageUnit = GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio
            DrawRectangle(gr, False, t)
        End Using
    End Sub

    Private OldY As Integer = -1
    ''' <summary>
    ''' Preview of dragging one line: Loc is its current position and Move the drag in millimetres.
    ''' The new position y is clamped to the margin width for vertical lines and to the margin
    ''' height for horizontal ones. OldY keeps the last preview position so the strip around it is
    ''' repainted, erasing that line before the new one is drawn.
    ''' </summary>
    Private Sub DrawLocation(Loc As Integer, Move As Integer, Vertical As Boolean, StartPoint As Integer, EndPoint As Integer)
        If Not DefinePOS Then Exit Sub
        If Move = 0 Then Exit Sub

        Dim y As Integer = Loc - Move
        If Vertical Then
            If y >= 0 AndAlso y < ActivePOS.Margin.Width Then
            Else
                If y > 0 Then y = ActivePOS.Margin.Width Else y = 0
            End If
        Else
            If y >= 0 AndAlso y < ActivePOS.Margin.Height Then
            Else
                If y > 0 Then y = ActivePOS.Margin.Height Else y = 0
            End If
        End If


        tspInfo.Text = Loc.ToString()
        Dim t As Rectangle
        Using gr As Graphics = pnlPaper.CreateGraphics

            If Vertical Then
                ' A 5 mm strip around the last preview line; OldY is -1 before the first preview,
                ' which puts the strip at the left or top edge.
                t.X = OldY - 2
                t.Width = 5

                t.Y = StartPoint - 1
                t.Height = EndPoint - StartPoint + 2
            Else
                t.Y = OldY - 2
                t.Height = 5

                t.X = StartPoint
                t.Width = EndPoint - StartPoint
            End If


            t.X *= DPM * ZoomRatio
            t.Y *= DPM * ZoomRatio
            t.Width *= DPM * ZoomRatio * 2
            t.Height *= DPM * ZoomRatio * 2

            pnlPaper.Invalidate(t)
            pnlPaper.Update()


            gr.PageUnit = GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio
            If Vertical Then
                DrawLine(gr, False, y, StartPoint, y, EndPoint)
            Else
                DrawLine(gr, False, StartPoint, y, EndPoint, y)
            End If

            OldY = y
        End Using
    End Sub
    ''' <summary>
    ''' Press point in pixels; X = 0 stands for no press in progress, and MouseUp sets it back to 0.
    ''' </summary>
    Private MouseDownStart As Point
    ''' <summary>
    ''' Set once a press has moved, so the Click raised after release does not run the hit test
    ''' again.
    ''' </summary>
    Private AbortClick As Boolean = False
    Private Painting As Boolean = False

    Private BypassKey As Boolean = False
    ''' <summary>
    ''' Last position seen by MouseMove, so repeated move events at the same point are ignored.
    ''' </summary>
    Private PreviuseMouseLoc As Point
    Private Sub pnlPaper_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseMove
        ' With no press there is nothing to preview; OldY is reset so the next drag starts fresh.
        If MouseDownStart.X = 0 Then
            OldY = -1
            Exit Sub
        End If

        If e.Location = PreviuseMouseLoc Then Exit Sub
        PreviuseMouseLoc = e.Location

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Exit Sub

        tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X) &
            "   Y:" & (e.Location.Y - MouseDownStart.Y)
        ' Drag distance in millimetres, start minus current; e.g. dragging right by 38 px at 100%
        ' gives X = -10, which MoveLocation later turns into Loc + 10.
        Dim p As New Point() With {
                    .X = (MouseDownStart.X - e.Location.X) / DPM / ZoomRatio,
                    .Y = (MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio
                     }

        If p.X = 0 AndAlso p.Y = 0 Then Exit Sub
        AbortClick = True

        If Me.DesignMode Then Exit Sub
        If ActiveItem = ActiveItems.None Then Exit Sub

        With ActivePOS
            Select Case ActiveItem
                Case ActiveItems.Logo
                    DrawLocation(.LogoLoc, p)
                Case ActiveItems.Title
                    DrawLocation(.TitleLoc, p)
                Case ActiveItems.CoName
                    DrawLocation(.CoNameLoc, p)
                Case ActiveItems.DetailTitleHeight
                    ' The horizontal lines are previewed at their absolute positions in the detail
                    ' area; on release only the height value itself is changed.
                    DrawLocation(.DetailTitleHeight + .DetailLoc.Top, p.Y, False,
                                  .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.ItemHeight
                    DrawLocation(.ItemHeight + .DetailLoc.Top + .DetailTitleHeight, p.Y, False,
                                  .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.PriceLine
                    DrawLocation(.DetailLoc.Left + .PriceWidth, p.X, True,
                                  .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.DateLine
                    DrawLocation(.DetailLoc.Left + .PriceWidth + .ActionWidth, p.X, True,
                                  .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.NumberLine
                    DrawLocation(.DetailLoc.Left + .PriceWidth + .DateWidth + .ActionWidth, p.X, True,
                                  .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.Margin
                    DrawLocation(.Margin, p)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Applies a finished drag: subtracts the move, then clamps X to the margin width and Y to the
    ''' margin height, with 0 as the lower bound.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Exit Sub
        Dim x As Integer = Loc.X - Move.X
        If x >= 0 AndAlso x < ActivePOS.Margin.Width Then
            Loc.X = x
        Else
            If x > 0 Then Loc.X = ActivePOS.Margin.Width Else Loc.X = 0
        End If

        Dim y As Integer = Loc.Y - Move.Y
        If y >= 0 AndAlso y < ActivePOS.Margin.Height Then
            Loc.Y = y
        Else
            If y > 0 Then Loc.Y = ActivePOS.Margin.Height Else Loc.Y = 0
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Applies a finished drag to one size, clamped between 0 and the margin height for widths as
    ''' well as heights.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, Move As Integer)
        If Not DefinePOS Then Exit Sub
        Dim y As Integer = Loc - Move
        If y >= 0 AndAlso y < ActivePOS.Margin.Height Then
            Loc = y
        Else
            If y > 0 Then Loc = ActivePOS.Margin.Height Else Loc = 0
        End If
        tspInfo.Text = Loc.ToString()
    End Sub

    ''' <summary>
    ''' Any button other than the left one ends the drag and repaints to remove the preview. A left
    ''' release applies the drag to ActivePOS through MoveLocation and repaints. A release less than
    ''' a millimetre from the press changes nothing.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseUp
        If MouseDownStart.X = 0 Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If
        If e.Clicks > 1 Then Exit Sub

        tspInfo.Text = "X:" & (e.Location.X - MouseDownStart.X) &
            "   Y:" & (e.Location.Y - MouseDownStart.Y)
        Dim p As New Point() With {
                    .X = (MouseDownStart.X - e.Location.X) / DPM / ZoomRatio,
                    .Y = (MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio
                     }

        If p.X = 0 AndAlso p.Y = 0 Then Exit Sub
        MouseDownStart.X = 0 : MouseDownStart.Y = 0

        If Me.DesignMode Then Exit Sub
        If ActiveItem = ActiveItems.None Then Exit Sub

        Select Case ActiveItem
            Case ActiveItems.Logo
                MoveLocation(ActivePOS.LogoLoc, p)
            Case ActiveItems.Title
                MoveLocation(ActivePOS.TitleLoc, p)
            Case ActiveItems.CoName
                MoveLocation(ActivePOS.CoNameLoc, p)
            Case ActiveItems.DetailTitleHeight
                MoveLocation(ActivePOS.DetailTitleHeight, p.Y)
            Case ActiveItems.ItemHeight
                MoveLocation(ActivePOS.ItemHeight, p.Y)
            Case ActiveItems.PriceLine
                MoveLocation(ActivePOS.PriceWidth, p.X)
            Case ActiveItems.DateLine
                MoveLocation(ActivePOS.ActionWidth, p.X)
            Case ActiveItems.NumberLine
                MoveLocation(ActivePOS.DateWidth, p.X)
            Case ActiveItems.Margin
                MoveLocation(ActivePOS.Margin, p)
        End Select
        SetLocations()
    End Sub

    ''' <summary>
    ''' pnlMain fills the client area below the toolbar, and the paper is then re-centred in it.
    ''' </summary>
    Private Sub POSPrintCashLis_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        pnlMain.Size = New Size(Me.ClientSize.Width, Me.ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub

    ' if the zoom level is supposed to show at 100% (correct size) then it may not show 
    ' everything (witch horizontal scroll bar). If the scroll bar visible it is going to 
    ' be resized so it will look good.
    Private Sub SetAutoZoomRatio()
        ' Changing the text runs txtZoom_TextChanged, which sets ZoomRatio to 1 and resizes the
        ' panel; when the text is already 100% nothing happens.
        If txtZoom.Text <> "100%" Then txtZoom.Text = "100%"

    End Sub

    Private Sub RemoveZoomCheck()
        miZoom100.Checked = False : miZoom150.Checked = False : miZoom200.Checked = False
        miZoom50.Checked = False : miZoom75.Checked = False : miZoom30.Checked = False
    End Sub
    ''' <summary>
    ''' Checks the menu item for ZoomRatio and tints the zoom box when it is a preset. The 0.3F case
    ''' is needed because ZoomRatio is a Single: 30% parses to 0.3, which is stored as 0.3F and
    ''' equals that case.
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

    Private Sub txtZoom_TextChanged(sender As Object, e As EventArgs) Handles txtZoom.TextChanged

        Dim t As String = txtZoom.Text.Trim()
        ' Empty text means 100%. Text that does not parse, using the current culture, or a value
        ' of zero or less, leaves the zoom as it was.
        If t.Length = 0 Then t = "100"
        If t.EndsWith("%") Then t = t.Substring(0, t.Length - 1)
        Dim percent As Double
        If Not Double.TryParse(t, percent) OrElse percent <= 0 Then Exit Sub
        ' e.g. "75%" gives 75 / 100 = 0.75; the menu check, panel size and drawing then follow the
        ' new ratio.
        ZoomRatio = percent / 100
        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()

    End Sub
#End Region

    ''' <summary>
    ''' Writes the current layout string into the first definition row, or adds a new type-90 row
    ''' with a description text when there is none, then saves through the shared adapter; Load
    ''' reads row 0 back next time.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If dsDefinition.Count > 0 Then
            dsDefinition(0).Description = FormDefinition
        Else   ' There might be some existing results which is not correct
            Dim Comment As String = ""
            Comment = "چارچوب چاپ ليست كالا"
            Dim tmp = dsDefinition.AddSmallListsRow(90, Comment, 0, FormDefinition)
        End If
        SharedData.daSmallLists.Update(dsDefinition)
    End Sub

#Region "Font selector"
    '   This is used to show the font selection dialog
    Private FontSelect As New System.Windows.Forms.FontDialog

    ''' <summary>
    ''' fnt is ByRef, so passing an ActivePOS field replaces that field when the dialog is
    ''' confirmed, and Cancel leaves it as it was. Sizes are limited to 4 to 400 points.
    ''' </summary>
    Private Sub SelectFont(ByRef fnt As Font)
        FontSelect.AllowVerticalFonts = True
        FontSelect.FontMustExist = True
        FontSelect.MaxSize = 400
        FontSelect.MinSize = 4
        FontSelect.ScriptsOnly = False
        FontSelect.ShowColor = False
        FontSelect.Font = fnt
        If FontSelect.ShowDialog(Me) = DialogResult.OK Then
            fnt = FontSelect.Font
            Me.Refresh()
        End If
    End Sub

    Private Sub miFontTitle_Click(sender As Object, e As EventArgs) Handles miFontTitle.Click
        SelectFont(ActivePOS.TitleFont)
    End Sub
    Private Sub miFontCoName_Click(sender As Object, e As EventArgs) Handles miFontCoName.Click
        SelectFont(ActivePOS.CoDateFont)
    End Sub
    Private Sub miFontDetailTitle_Click(sender As Object, e As EventArgs) Handles miFontDetailTitle.Click
        SelectFont(ActivePOS.DetailTitleFont)
    End Sub

    ''' <summary>
    ''' Bound to the miFontAction item and changes TextFont, the font of the action column.
    ''' </summary>
    Private Sub miFontText_Click(sender As Object, e As EventArgs) Handles miFontAction.Click
        SelectFont(ActivePOS.TextFont)
    End Sub
    Private Sub miFontDate_Click(sender As Object, e As EventArgs) Handles miFontDate.Click
        SelectFont(ActivePOS.DateFont)
    End Sub
    Private Sub miFontValue_Click(sender As Object, e As EventArgs) Handles miFontValue.Click
        SelectFont(ActivePOS.ValueFont)
    End Sub
    Private Sub miFontSum_Click(sender As Object, e As EventArgs) Handles miFontSum.Click
        SelectFont(ActivePOS.SumFont)
    End Sub

    Private Sub miFontSumLbl_Click(sender As Object, e As EventArgs) Handles miFontSumLbl.Click
        SelectFont(ActivePOS.SumLblFont)
    End Sub

    Private Sub miFontDescription_Click(sender As Object, e As EventArgs) Handles miFontDescription.Click
        SelectFont(ActivePOS.DescriptionFont)
    End Sub

#End Region

#Region "Serialize all definitions in one string value"
    ''' <summary>
    ''' Four integers joined by ';', e.g. the default margin gives "4;4;72;3276"; ';' keeps them
    ''' apart from FormDefinition's ',' separators.
    ''' </summary>
    Private Function RectToStr(Rec As Rectangle) As String
        Return Rec.X.ToString() & ";" & Rec.Y.ToString() & ";" &
            Rec.Width.ToString() & ";" & Rec.Height.ToString()
    End Function
    ''' <summary>
    ''' Rec is ByRef and updated part by part, so a bad or missing part returns False and leaves the
    ''' parts before it changed; FormDefinition ignores the result.
    ''' </summary>
    Private Function StrToRect(Str As String, ByRef Rec As Rectangle) As Boolean
        Dim Parts() As String = Str.Split(";"c)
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
    ''' Writes name;size;style;unit;charset. A combined style such as "Bold, Italic" would put a
    ''' comma into the comma-separated definition, so in that case the numeric value is written; a
    ''' single style is written by name, and Enum.Parse reads both forms.
    ''' </summary>
    Private Function FontToStr(fnt As Font) As String
        Return fnt.Name & ";" & fnt.Size.ToString() & ";" &
                If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & ";" & fnt.Unit.ToString() & ";" &
                fnt.GdiCharSet.ToString()
    End Function
    ''' <summary>
    ''' Any bad or missing part throws, and the FormDefinition setter catches it.
    ''' </summary>
    Private Function StrToFont(Str As String) As Font
        Dim Parts() As String = Str.Split(";"c)

        Return New Font(Parts(0), CSng(Parts(1)), CType([Enum].Parse(GetType(FontStyle), Parts(2)), FontStyle),
                        CType([Enum].Parse(GetType(GraphicsUnit), Parts(3)), GraphicsUnit), CByte(Parts(4)))
    End Function

    ''' <summary>
    ''' One comma-separated string of 19 parts in fixed order: flags, five rectangles, five sizes,
    ''' six fonts, then paper width and height. The setter reads the parts by index, so the getter
    ''' and setter must keep the same order.
    ''' </summary>
    Public Property FormDefinition() As String
        Get
            Return CType(ActivePOS.ShowFlag, Int64).ToString() & "," & RectToStr(ActivePOS.Margin) & "," &
                    RectToStr(ActivePOS.LogoLoc) & "," & RectToStr(ActivePOS.TitleLoc) & "," &
                    RectToStr(ActivePOS.CoNameLoc) & "," &
                    RectToStr(ActivePOS.DetailLoc) & "," & ActivePOS.DetailTitleHeight.ToString() & "," &
                    ActivePOS.ItemHeight.ToString() & "," &
                    ActivePOS.PriceWidth.ToString() & "," & ActivePOS.ActionWidth.ToString() & "," &
                    ActivePOS.DateWidth.ToString() & "," &
                    FontToStr(ActivePOS.TitleFont) & "," & FontToStr(ActivePOS.CoDateFont) & "," & FontToStr(ActivePOS.DetailTitleFont) & "," &
                    FontToStr(ActivePOS.DateFont) & "," &
                    FontToStr(ActivePOS.ValueFont) & "," &
                    FontToStr(ActivePOS.TextFont) & "," &
                    Paper.Width.ToString() & "," & Paper.Height.ToString()
        End Get
        Set(value As String)
            ' Defaults come first, so anything the string does not supply, or that fails to parse,
            ' keeps its default. Parsing stops at the first exception, which is reported; parts
            ' read before it are kept.
            Call LoadDefaults()
            Dim Parts() As String = value.Split(","c)
            With ActivePOS
                Try
                    ' e.g. "63" turns on all six flags.
                    .ShowFlag = CType(Long.Parse(Parts(0)), Flags)
                    Call StrToRect(Parts(1), .Margin)

                    Call StrToRect(Parts(2), .LogoLoc)
                    Call StrToRect(Parts(3), .TitleLoc)
                    Call StrToRect(Parts(4), .CoNameLoc)
                    Call StrToRect(Parts(5), .DetailLoc)
                    .DetailTitleHeight = Integer.Parse(Parts(6))
                    .ItemHeight = Integer.Parse(Parts(7))

                    .PriceWidth = Integer.Parse(Parts(8))

                    .ActionWidth = Integer.Parse(Parts(9))
                    .DateWidth = Integer.Parse(Parts(10))
                    .TitleFont = StrToFont(Parts(11))

                    .CoDateFont = StrToFont(Parts(12))
                    .DetailTitleFont = StrToFont(Parts(13))
                    .DateFont = StrToFont(Parts(14))
                    .ValueFont = StrToFont(Parts(15))
                    .TextFont = StrToFont(Parts(16))

                    Paper.Width = Integer.Parse(Parts(17))
                    Paper.Height = Integer.Parse(Parts(18))
                Catch ex As Exception
                    Common.ReportErrors(ex, "", True)
                    azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Hands the paper width and margins to PaperMargins, scaled by its PaperMultiplier, and reads
    ''' them back when the dialog returns OK. The right margin shown is Paper.Width - Margin.Right,
    ''' with defaults 80 - 76 = 4.
    ''' </summary>
    Private Sub miMargins_Click(sender As Object, e As EventArgs) Handles miMargins.Click

        Using frm As New PaperMargins
            ' draw a sample of the paper size 
            frm.pnlPaper.Size = New Size(frm.PaperMultiplier * Paper.Width, 0)
            frm.txtWidth.Value = Paper.Width
            Try
                frm.txtUp.Value = ActivePOS.Margin.Y
                frm.txtLeft.Value = ActivePOS.Margin.X
                frm.txtRight.Value = Paper.Width - ActivePOS.Margin.Right
                frm.pnlPaper.Padding = New Padding(CInt(frm.PaperMultiplier * frm.txtLeft.Value), CInt(frm.PaperMultiplier * frm.txtUp.Value), CInt(frm.PaperMultiplier * frm.txtRight.Value), 0)
            Catch ex As Exception
                Common.ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "", "")
            End Try

            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' From the dialog's units back to millimetres. The margin width is the panel width
            ' less the left and right padding, and the margin height is left unchanged.
            Paper.Width = frm.pnlPaper.Width / frm.PaperMultiplier
            SetPictureSize()
            ActivePOS.Margin.X = frm.pnlPaper.Padding.Left / frm.PaperMultiplier
            ActivePOS.Margin.Y = frm.pnlPaper.Padding.Top / frm.PaperMultiplier

            Dim w As Integer = ActivePOS.Margin.Width
            Dim h As Integer = ActivePOS.Margin.Height
            ActivePOS.Margin.Width = (frm.pnlPaper.Width - (frm.pnlPaper.Padding.Right + frm.pnlPaper.Padding.Left)) / frm.PaperMultiplier

            Me.Refresh()
        End Using
    End Sub

    ''' <summary>
    ''' After a Yes answer the whole layout goes back to LoadDefaults, paper size included; nothing
    ''' is stored until btnSave.
    ''' </summary>
    Private Sub miInitialState_Click(sender As Object, e As EventArgs) Handles miInitialState.Click
        If DalsaTor.Show("آيا مي‌خواهيد همه تغييرات شما در اين فرم از بين بروند؟" & vbCrLf & vbCrLf &
                     "در صورت تاييد نماي ظاهري رسيد فروش به صورت اوليه درمي‌آيد" & vbCrLf _
                     , "دقت نماييد", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return

        Call LoadDefaults()
        SetPictureSize()
        Me.Refresh()
    End Sub

    Private Sub pnlMain_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlMain.Scroll
        ' Only shows the scroll values in the status text.
        tspInfo.Text = " NewValue:" & e.NewValue.ToString() & " OldValue:" & e.OldValue.ToString() &
            " Type:" & e.Type.ToString() & " Orientation:" & e.ScrollOrientation.ToString()
    End Sub

    ''' <summary>
    ''' Opens the font dialog for the selected part; the lines map to fonts of nearby columns
    ''' (PriceLine to ValueFont, DateLine to DateFont, NumberLine to TextFont). With no such
    ''' selection the detail area is hit-tested by position.
    ''' </summary>
    Private Sub pnlPaper_DoubleClick(sender As Object, e As EventArgs) Handles pnlPaper.DoubleClick
        Select Case ActiveItem
            Case ActiveItems.Title
                SelectFont(ActivePOS.TitleFont)
            Case ActiveItems.CoName
                SelectFont(ActivePOS.CoDateFont)
            Case ActiveItems.DetailTitleHeight
                SelectFont(ActivePOS.DetailTitleFont)
            Case ActiveItems.PriceLine
                SelectFont(ActivePOS.ValueFont)
            Case ActiveItems.DateLine
                SelectFont(ActivePOS.DateFont)
            Case ActiveItems.NumberLine
                SelectFont(ActivePOS.TextFont)
            Case Else
                ' this chack is necessary becouse the double click event will 
                ' also fire for the child components like ToolstripView and ... 
                pnlPaper.Focus()
                Dim p As Point = Nothing
                p.X = CType(e, MouseEventArgs).X / DPM / ZoomRatio - ActivePOS.Margin.Left
                p.Y = CType(e, MouseEventArgs).Y / DPM / ZoomRatio - ActivePOS.Margin.Top
                ' p.X is compared with the column widths directly, which matches the drawing
                ' because CalculateDetailRec sets DetailLoc.X to 0. The header band picks the
                ' header font and the columns the value, action and date fonts; the number column
                ' picks none.
                If ActivePOS.DetailLoc.Contains(p.X, p.Y) Then
                    If p.Y <= ActivePOS.DetailLoc.Top + ActivePOS.DetailTitleHeight Then
                        SelectFont(ActivePOS.DetailTitleFont)
                    ElseIf p.X < ActivePOS.PriceWidth Then
                        SelectFont(ActivePOS.ValueFont)
                    ElseIf p.X < ActivePOS.PriceWidth + ActivePOS.ActionWidth Then
                        SelectFont(ActivePOS.TextFont)
                    ElseIf p.X < ActivePOS.PriceWidth + ActivePOS.ActionWidth + ActivePOS.DateWidth Then
                        SelectFont(ActivePOS.DateFont)
                    End If
                End If
        End Select

    End Sub

    '   This is used in future sorting options
    Public Class RowComparer : Inherits Comparer(Of dsPOS.POSCashRow)
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Takes the sort key from the DefaultView.Sort of the first row's table. Six exact strings
        ''' choose ascending or descending order by action name, Persian date text or value.
        ''' Anything else, an empty sort included, orders by ID. E.g. "[Value] DESC" with values 5
        ''' and 3 returns -1, so 5 comes first.
        ''' </summary>
        Public Overrides Function Compare(param1 As dsPOS.POSCashRow, param2 As dsPOS.POSCashRow) As Integer
            Select Case param1.Table.DefaultView.Sort.Trim()
                Case "[ActionName]"
                    If param1.ActionName < param2.ActionName Then
                        Return -1
                    ElseIf param1.ActionName > param2.ActionName Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[ActionName] DESC"
                    If param1.ActionName < param2.ActionName Then
                        Return 1
                    ElseIf param1.ActionName > param2.ActionName Then
                        Return -1
                    Else
                        Return 0
                    End If
                ' PerUpdateDate is text, so this compares strings, not dates.
                Case "[PerUpdateDate]"
                    If param1.PerUpdateDate < param2.PerUpdateDate Then
                        Return -1
                    ElseIf param1.PerUpdateDate > param2.PerUpdateDate Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[PerUpdateDate] DESC"
                    If param1.PerUpdateDate < param2.PerUpdateDate Then
                        Return 1
                    ElseIf param1.PerUpdateDate > param2.PerUpdateDate Then
                        Return -1
                    Else
                        Return 0
                    End If
                Case "[Value]"
                    If param1.Value < param2.Value Then
                        Return -1
                    ElseIf param1.Value > param2.Value Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[Value] DESC"
                    If param1.Value < param2.Value Then
                        Return 1
                    ElseIf param1.Value > param2.Value Then
                        Return -1
                    Else
                        Return 0
                    End If
                Case Else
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
