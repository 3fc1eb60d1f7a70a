' Draws a small slip on a narrow paper roll showing a title, a number, today's date and a
' formatted amount with the price unit, both as a zoomable on-screen preview and through
' PrintDocument. In define mode it also lets the user move and resize each field and save the
' layout. ShowDialog loads the saved layout row from SmallLists and then either prints at once or
' shows the form; Load applies that text through FormDefinition or falls back to LoadDefaults.
' DrawItems places every field in millimetres from the ActivePOS rectangles, offset by the margin.
' Mouse, wheel and keyboard handlers edit ActivePOS in place and repaint, and btnSave writes
' FormDefinition back to the same table.
Imports DorraTia
Imports AccWin.AccTools
Imports AccWin.AccData
Imports AccWinData.dsApplication
Imports System.Drawing.Printing
Imports AccWin.AccTools.SharedData


Public Class POSPrintCash

#Region "Variables"

    ''' <summary>
    ''' Factor that turns layout millimetres into panel pixels. SetPictureSize multiplies by it, and
    ''' the click and drag handlers divide by it, both together with ZoomRatio.
    ''' </summary>
    Private Const DPM As Double = 3.7795275590551185

    ''' <summary>
    ''' Selectable layout items. Ctrl+arrow cycling in me_KeyDown steps through these values
    ''' arithmetically, so Margin through Value must stay contiguous, with Margin first and Value
    ''' last.
    ''' </summary>
    Public Enum ActiveItems
        None
        Margin
        Logo
        Title
        NumberLbl
        Number
        DateOfLbl
        DateOf
        ValueLbl
        Value
    End Enum
    ''' <summary>
    ''' A complete slip layout. Margin is measured from the paper's top-left corner; every other
    ''' rectangle is measured from the margin's top-left corner, and all of them are in millimetres.
    ''' </summary>
    Public Structure POSDefinitionType
        Public ShowFlag As POSPrintCashFlags
        Public Margin As Rectangle
        Public LogoLoc As Rectangle
        Public TitleLoc As Rectangle
        Public NumberLblLoc As Rectangle
        Public NumberLoc As Rectangle
        Public DateLblLoc As Rectangle
        Public DateLoc As Rectangle
        Public ValueLblLoc As Rectangle
        Public ValueLoc As Rectangle

        Public TitleFont As Font
        Public LableFont As Font
        Public ValueFont As Font
        Public CashFont As Font

        Public LogoFile As String
    End Structure
    ''' <summary>
    ''' Bit flags held in ShowFlag; DrawItems draws the logo only when ShowLogo is set.
    ''' </summary>
    <Flags()> _
    Public Enum POSPrintCashFlags As Long
        None = 0
        ShowLogo = 1
    End Enum

    ''' <summary>
    ''' True when the form is opened for layout editing. It enables the font and save buttons, the
    ''' editing handlers, and the highlight frame around the selected item.
    ''' </summary>
    Private DefinePOS As Boolean
    Private _DirectPrint As Boolean = False
    Private _Number As Integer = 0
    Private _Value As Decimal = 0
    ''' <summary>
    ''' Holds the SmallLists rows of type 60; only the first row's Description is read or written as
    ''' the layout text.
    ''' </summary>
    Private dsDefinition As New SmallListsDataTable
    Private ActivePOS As New POSDefinitionType
    ''' <summary>
    ''' Paper size in millimetres. The width comes from the layout; the height is recomputed from
    ''' ValueLoc before each print and on each screen paint.
    ''' </summary>
    Private Paper As New Size(80, 3276)
    ''' <summary>
    ''' Right-to-left layout, so for these strings StringAlignment.Near means the right edge of a
    ''' box and Far means the left edge.
    ''' </summary>
    Private StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private Brsh As New SolidBrush(Color.Black)
    Private GrayBrsh As New SolidBrush(Color.LightGray)
    Private MyPen As New Pen(Color.Black, 0.2)
    ''' <summary>
    ''' Maroon frame drawn around the selected item in define mode.
    ''' </summary>
    Private ActivePen As New Pen(Color.Maroon, 1)
    Private _IsScreen As Boolean = False
    Private nText As Integer = 0
    Dim bDash As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DarkVertical, Color.Black, Color.White)
    Dim pDash As New Pen(bDash, 0.3)
    Dim dt As Integer = 0
    ''' <summary>
    ''' Subtracted from item positions on paper only. With the default margin of 4,4 mm, an item at
    ''' Loc 0,0 therefore prints at 0,0 of the print graphics.
    ''' </summary>
    Private CalibrateX As Integer = 4
    Private CalibrateY As Integer = 4
    Public ActiveItem As ActiveItems
    ''' <summary>
    ''' Pixel position of the last left press in define mode. An X of 0 is read as "no drag in
    ''' progress", so MouseUp and a cancelled drag reset it to 0.
    ''' </summary>
    Private MouseDownStart As Point
    ''' <summary>
    ''' Set once a drag has moved, so the Click event raised on release does not reselect an item
    ''' under the cursor.
    ''' </summary>
    Private AbortClick As Boolean = False
    ''' <summary>
    ''' Reentry guard for pnlPaper_Paint, because DrawItems can resize the panel while it is
    ''' painting.
    ''' </summary>
    Private Painting As Boolean = False
    ''' <summary>
    ''' Set by me_KeyDown when it handles a key, so that me_KeyPress swallows the keystroke that
    ''' follows.
    ''' </summary>
    Private BypassKey As Boolean = False
    ''' <summary>
    ''' Position of the last guide line drawn by DrawLocation(Integer…), used to erase it on the
    ''' next move; -1 means none has been drawn.
    ''' </summary>
    Private OldY As Integer = -1
    Private PreviuseMouseLoc As Point
    ''' <summary>
    ''' Screen zoom factor, where 1 means 100%. It scales the page transform, the panel size and the
    ''' font sizes used on screen.
    ''' </summary>
    Private ZoomRatio As Single = 1
    Private FontSelect As New FontDialog

#End Region

    ''' <summary>
    ''' Stores the number and amount to print, then loads the type 60 layout rows. With DirectPrint
    ''' it runs the Load logic and the print click without ever showing the form, so the returned
    ''' result keeps its default value, None. Otherwise the modal form opens, and Load reads
    ''' IsDefine, which is why DefinePOS is assigned before MyBase.ShowDialog.
    ''' </summary>
    Public Function ShowDialog(Number As Integer, Value As Decimal, Optional IsDefine As Boolean = False, Optional DirectPrint As Boolean = True) As DialogResult
        _Number = Number
        _Value = Value
        Dim OkeCancel As DialogResult
        ' The shared adapter's query is swapped for the type 60 query and restored in Finally, so
        ' later users of daSmallLists get their own query back even if Fill throws.
        Dim DatabaseStatment As String = daSmallLists.SelectCommand.CommandText
        Try
            daSmallLists.SelectCommand.CommandText = "Select * from SmallLists with(nolock) where Type=60"
            dsDefinition.Clear()
            daSmallLists.Fill(dsDefinition)
        Catch Ex As Exception
            azExceptionShow.Show(Ex, "", "")
            Common.ReportErrors(Ex, "", True)
        Finally
            daSmallLists.SelectCommand.CommandText = DatabaseStatment
        End Try
        DefinePOS = IsDefine
        _DirectPrint = DirectPrint
        If DirectPrint Then
            POSPrintCash_Load(Nothing, Nothing)
            btnPrint.PerformClick()
        Else
            OkeCancel = MyBase.ShowDialog()
        End If
        Return OkeCancel
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' Clears the help text and saves a freshly built configuration object under key 0.
    ''' </summary>
    Private Sub POSPrintCash_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tspHelp.Text = ""

        AppConfig = New AccConfigurationValues
        With AppConfig.POS
        End With
        AppConfig.Save(0)
    End Sub

    ''' <summary>
    ''' Puts back the built-in layout: an 80 mm roll, a 4 mm margin, no logo, labels in the right
    ''' part of each row and values in the left part, and fixed fonts. The 5008 mm paper height is
    ''' only a start value, because DrawItems and btnPrint trim it to the amount field. The logo
    ''' path is never stored in the layout text, so it is always taken from the POS configuration.
    ''' </summary>
    Private Sub LoadDefaults()
        With ActivePOS
            Paper.Width = 80
            Paper.Height = 5008
            .ShowFlag = POSPrintCashFlags.None

            .Margin = New Rectangle(4, 4, 72, 3276)

            .LogoLoc = New Rectangle(24, 0, 2, 2)
            .TitleLoc = New Rectangle(0, 0, 72, 10)

            .NumberLblLoc = New Rectangle(50, 10, 21, 7)
            .NumberLoc = New Rectangle(0, 10, 50, 7)
            .DateLblLoc = New Rectangle(50, 17, 21, 7)
            .DateLoc = New Rectangle(0, 17, 50, 7)


            .ValueLblLoc = New Rectangle(40, 24, 31, 7)
            .ValueLoc = New Rectangle(0, 31, 72, 10)

            .TitleFont = New Font("B Titr", 18, FontStyle.Bold, GraphicsUnit.Point)
            .LableFont = New Font("B Titr", 12, FontStyle.Bold, GraphicsUnit.Point)
            .ValueFont = New Font("B Koodak", 16, FontStyle.Bold, GraphicsUnit.Point)
            .CashFont = New Font("B Titr", 16, FontStyle.Bold, GraphicsUnit.Point)

            .LogoFile = AppConfig.POS.POSLogoFile
        End With
    End Sub

    Private Sub POSPrintCash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Outside define mode the font menu and the save button are removed from the toolbar, so
        ' the saved layout cannot be edited or overwritten.
        If Not DefinePOS Then
            ToolStrip1.Items.Remove(miFonts)
            ToolStrip1.Items.Remove(btnSave)
        End If

        ' A stored row is applied through the FormDefinition setter. That setter calls
        ' LoadDefaults first, so fields it fails to parse keep their defaults.
        If dsDefinition.Count > 0 Then
            FormDefinition = dsDefinition.Item(0).Description.Trim
        Else
            LoadDefaults()
        End If

        Text = "چاپ " & AppConfig.POS.POSName
        PrintDocument1.DocumentName = "چاپ موجودي صندوق"
        WindowState = FormWindowState.Maximized
        SetPictureSize()
        SetAutoZoomRatio()
        WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Prints one page on custom paper sized to the layout. Sizes are converted from millimetres to
    ''' hundredths of an inch: an 80 mm width gives CInt(80 * 100 / 25.4) = 315, and the default 48
    ''' mm height gives 189. The left and right margins both take Margin.Left, and the top and
    ''' bottom both take Margin.Top. In direct-print mode the print dialog is skipped.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        If Not PrintDocument1.PrinterSettings.IsValid Then
            DalsaTor.Show("هيچ چاپگري نصب نشده است يا <RED>«چاپگر پيش فرض»</RED> مشخص نشده است.")
            Exit Sub
        End If

        PrintDialog1.AllowCurrentPage = True
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False

        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.MinimumPage = 1
        PrintDialog1.PrinterSettings.MaximumPage = 1
        PrintDialog1.PrinterSettings.ToPage = 1
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        Dim PaperKind As PaperKind = PaperKind.Custom
        PaperKind = PaperKind.Custom

        Paper.Height = ActivePOS.ValueLoc.Bottom + 3 + ActivePOS.Margin.Top
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False

        ' If the printer lists a paper entry of Custom kind, that entry replaces the PaperSize
        ' that was just built.
        For Each PaperSize As PaperSize In PrintDialog1.PrinterSettings.PaperSizes
            If PaperSize.Kind = PaperKind Then
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = PaperSize
                Exit For
            End If
        Next

        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False

        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Left = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Right = CInt(ActivePOS.Margin.Left * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Top = CInt(ActivePOS.Margin.Top * 100 / 25.4)
        PrintDialog1.PrinterSettings.DefaultPageSettings.Margins.Bottom = CInt(ActivePOS.Margin.Top * 100 / 25.4)

        If _DirectPrint OrElse PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' The slip always fits on one page, so no further pages are requested.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawItems(e.Graphics, False)
        e.HasMorePages = False
    End Sub
    Public Sub SetLocations()
        pnlPaper.Refresh()
    End Sub
    ''' <summary>
    ''' Sizes the preview panel in pixels. For example, 80 mm at zoom 1 gives CInt(80 * DPM + 2) =
    ''' 304 pixels wide, and a 48 mm height gives 181 pixels. The panel is centred in pnlMain, and
    ''' it is pinned to the top or left edge on any axis where it exceeds the client area.
    ''' </summary>
    Public Sub SetPictureSize()
        pnlPaper.Width = CInt(Paper.Width * DPM * ZoomRatio + 2)
        pnlPaper.Height = CInt(Paper.Height * DPM * ZoomRatio)

        ' A panel wider than the form is pinned to the left and skips horizontal centring.
        If pnlPaper.Width > ClientSize.Width Then
            pnlPaper.Left = 0
            GoTo XCheck
        End If
        pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
        If pnlPaper.Left <> Math.Round((pnlMain.Width - pnlPaper.Width) / 2) Then
            pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
        End If
        If pnlPaper.Left < 0 Then pnlPaper.Left = 0

XCheck:
        If pnlPaper.Height > ClientSize.Height Then
            pnlPaper.Top = 0
            Return
        End If
        pnlPaper.Top = CInt((pnlMain.Height - pnlPaper.Height) / 2)
        If pnlPaper.Top <> Math.Round((pnlMain.Height - pnlPaper.Height) / 2) Then
            pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
        End If
        If pnlPaper.Top < 0 Then pnlPaper.Top = 0
    End Sub

    ''' <summary>
    ''' Draws every field in order: logo, title with its frame, number label and number, date label
    ''' and date, amount label and amount, then a dashed cut line. Coordinates are millimetres,
    ''' because PageUnit is Millimeter and PageScale applies the zoom. Printing sets the shared
    ''' ZoomRatio field to 1, so the field reads 1 afterwards until txtZoom changes it.
    ''' </summary>
    Private Sub DrawItems(gr As Graphics, IsScreen As Boolean)
        _IsScreen = IsScreen

        With ActivePOS
            nText += 1
            Dim R As RectangleF, I As Integer, J As Integer

            I = 0 : J = 0
            MyPen.Dispose()
            MyPen = New Pen(Color.Black, 0.2)
            StrFormat.LineAlignment = StringAlignment.Center
            StrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
            If Not IsScreen Then ZoomRatio = 1
            gr.PageUnit = System.Drawing.GraphicsUnit.Millimeter

            StrFormat.Trimming = StringTrimming.Character
            gr.PageScale = ZoomRatio

            If IsScreen Then
                Try
                    R.X = 0
                    R.Y = 0
                    R.Width = CSng(Paper.Width * DPM * ZoomRatio)
                    R.Height = CSng(Paper.Height * DPM * ZoomRatio)

                Catch ex As Exception
                End Try
            End If

            ' The Xor followed by Or leaves DirectionRightToLeft set whatever state the flag had
            ' before.
            StrFormat.FormatFlags = StrFormat.FormatFlags Xor StringFormatFlags.DirectionRightToLeft
            StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.DirectionRightToLeft

            If (.ShowFlag And POSPrintCashFlags.ShowLogo) > 0 Then
                If Not DrawImage(gr, IsScreen AndAlso ActiveItem = ActiveItems.Logo, .LogoLoc, .LogoFile) Then Return
            End If

            StrFormat.Alignment = StringAlignment.Center

            ' The title alone is checked against the margin rectangle as its container. If it
            ' falls wholly outside, it is drawn gray on screen and skipped on paper.
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Title, .TitleFont, .TitleLoc, "موجودي صندوق", .Margin) Then Return
            DrawRectangle(gr, IsScreen AndAlso ActiveItem = ActiveItems.Title, .TitleLoc)

            StrFormat.Alignment = StringAlignment.Far

            ' The label is aligned Far, which under right-to-left is the left edge of its box at X
            ' 50. The value in the next box is aligned Near, its right edge, which is also X 50,
            ' so label and value meet across that boundary.
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.NumberLbl, .LableFont, .NumberLblLoc, "تا شماره:") Then Return

            StrFormat.Alignment = StringAlignment.Near
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Number, .ValueFont, .NumberLoc, CStr(_Number)) Then Return

            Dim MyDate As New PersianDate(Now)
            StrFormat.Alignment = StringAlignment.Far

            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOfLbl, .LableFont, .DateLblLoc, "در تاريخ:") Then Return

            StrFormat.Alignment = StringAlignment.Near
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.DateOf, .ValueFont, .DateLoc, MyDate.GetDateTime(True, False)) Then Return


            StrFormat.Alignment = StringAlignment.Far
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.ValueLbl, .LableFont, .ValueLblLoc, "موجودي صندوق:") Then Return

            StrFormat.Alignment = StringAlignment.Near

            ' Negative amounts appear in parentheses, and the culture's group separator is
            ' replaced by "/". With comma grouping, 1234567.5 becomes 1/234/567.5, followed by the
            ' price unit in parentheses.
            If Not DrawText(gr, IsScreen AndAlso ActiveItem = ActiveItems.Value, .CashFont, .ValueLoc, _Value.ToString("#,#0.##;(#,#0.##)").Replace(",", "/") & " (" & AppConfig.Company.PriceUnit & ")") Then Return
            ' The cut line is drawn 1 mm below the amount field, across the full paper width.
            ' Unlike the text items it is neither offset by the left margin nor calibrated.
            gr.DrawLine(pDash, 0, .ValueLoc.Bottom + 1 + .Margin.Top, Paper.Width, .ValueLoc.Bottom + 1 + .Margin.Top)

            ' On screen the paper is trimmed to end 3 mm below the amount field, then resized and
            ' drawn once more. The second pass finds the height equal and stops. With the
            ' defaults, ValueLoc.Bottom 41 plus Margin.Top 4 plus 3 gives 48 mm. Printing does
            ' not trim here; btnPrint sets the same height before printing.
            If IsScreen AndAlso Paper.Height <> .ValueLoc.Bottom + 3 + .Margin.Top Then
                Paper.Height = .ValueLoc.Bottom + 3 + .Margin.Top
                SetPictureSize()
                DrawItems(gr, IsScreen)
            End If

        End With


    End Sub

    ''' <summary>
    ''' Draws one text item and always returns True. A Nothing text is skipped. An item 2 mm high or
    ''' less is skipped outside define mode, drawn gray on screen in define mode, and skipped on
    ''' paper. On screen, blank text is replaced by a placeholder so that the box stays visible.
    ''' </summary>
    Public Function DrawText(gr As Graphics, IsActive As Boolean, ItemFont As Font, Loc As Rectangle, Text As String, Optional Container As Rectangle = Nothing) As Boolean
        dt += 1

        If Text Is Nothing Then Return True

        If Loc.Height <= 2 AndAlso Not DefinePOS Then Return True

        Dim BrushType As SolidBrush = Brsh

        If Loc.Height <= 2 OrElse (Container.Width <> 0 AndAlso Not Loc.IntersectsWith(Container)) Then
            If _IsScreen Then
                BrushType = GrayBrsh
            Else
                Return True
            End If
        End If

        If Text.Trim.Length <= 0 AndAlso _IsScreen Then Text = "«خالي»"

        ' The item box is converted to page coordinates by adding the margin origin. For example,
        ' NumberLoc 0,10 with the default margin becomes 4,14 mm on screen and 0,10 mm on paper
        ' after calibration.
        Dim R As New RectangleF(Loc.X + ActivePOS.Margin.Left, Loc.Y + ActivePOS.Margin.Top, Loc.Width, Loc.Height)
        If Not _IsScreen Then
            If R.Width <= 2 OrElse R.Height <= 2 Then Return True
            R.X -= CalibrateX
            R.Y -= CalibrateY
        End If

        If R.Width > 0 Then
            ' A scaled copy of the font is created at ItemFont.Size × ZoomRatio and disposed right
            ' after drawing, so the layout's own Font objects are never resized.
            Dim TmpFont As New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            Common.DrawMillimetreText(gr, Text, TmpFont, BrushType, R, StrFormat, _IsScreen)
            TmpFont.Dispose()
            If DefinePOS AndAlso IsActive Then gr.DrawRectangle(ActivePen, R.X, R.Y, R.Width, R.Height)

        Else
            ' A zero-width item has nothing to fill, so in define mode a vertical stroke marks
            ' where it is.
            If DefinePOS AndAlso IsActive Then
                gr.DrawLine(ActivePen, R.X, R.Y, R.X, R.Y + R.Height)
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Draws the logo stretched to its box. The file is opened on every paint and released by
    ''' Using. A missing file draws nothing, but the selection frame still appears in define mode.
    ''' </summary>
    Public Function DrawImage(gr As Graphics, IsActive As Boolean, Loc As Rectangle, ImageFile As String) As Boolean
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not DefinePOS Then Return True

        Dim R As RectangleF = New RectangleF(Loc.X + ActivePOS.Margin.Left, Loc.Y + ActivePOS.Margin.Top, Loc.Width, Loc.Height)
        If Not _IsScreen Then
            R.X -= CalibrateX
            R.Y -= CalibrateY
        End If

        If R.Width > 0 Then
            If System.IO.File.Exists(ImageFile) Then
                Using Img As Image = Image.FromFile(ImageFile)
                    gr.DrawImage(Img, R.X, R.Y, R.Width, R.Height)
                End Using
            End If
            If DefinePOS AndAlso IsActive Then gr.DrawRectangle(ActivePen, R.X, R.Y, R.Width, R.Height)

        Else
            If DefinePOS AndAlso IsActive Then
                gr.DrawLine(ActivePen, R.X, R.Y, R.X, R.Y + R.Height)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Outlines a layout box, offset by the margin and, on paper, by calibration. The selected item
    ''' gets the maroon pen; boxes 2 mm or less in width or height get a gray pen; all others get
    ''' the thin black pen.
    ''' </summary>
    Private Sub DrawRectangle(gr As Graphics, IsActive As Boolean, Loc As Rectangle)
        If (Loc.Width <= 2 OrElse Loc.Height <= 2) AndAlso Not DefinePOS Then Exit Sub

        Loc.X += ActivePOS.Margin.Left
        Loc.Y += ActivePOS.Margin.Top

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
    ''' Draws a guide line between two margin-relative points. It uses the same pen choice as
    ''' DrawRectangle, with short lines drawn in gray.
    ''' </summary>
    Private Sub DrawLine(gr As Graphics, IsActive As Boolean, Left As Integer, Top As Integer, Right As Integer, Bottom As Integer)
        Left += ActivePOS.Margin.Left
        Top += ActivePOS.Margin.Top
        Right += ActivePOS.Margin.Left
        Bottom += ActivePOS.Margin.Top

        If Not _IsScreen Then
            If Bottom - Top < 2 AndAlso Right - Left < 2 Then Exit Sub
            Left -= CalibrateX
            Top -= CalibrateY
            Right -= CalibrateY
            Bottom -= CalibrateX
        End If

        If DefinePOS AndAlso IsActive Then
            gr.DrawLine(ActivePen, Left, Top, Right, Bottom)
        Else
            If Bottom - Top < 2 AndAlso Right - Left < 2 Then
                gr.DrawLine(Pens.Gray, Left, Top, Right, Bottom)
            Else
                gr.DrawLine(MyPen, Left, Top, Right, Bottom)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ContainsFocus is still true when focus has moved to another control on this form, and only
    ''' in that case is the selection cleared and the preview repainted.
    ''' </summary>
    Private Sub pnlPaper_LostFocus(sender As Object, e As System.EventArgs) Handles pnlPaper.LostFocus
        If ContainsFocus Then
            ActiveItem = ActiveItems.None
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' True when P lies within 1 unit either side of the vertical line at x, between y1 and y2. For
    ''' example, x = 10 accepts P.X values from 9 to 11.
    ''' </summary>
    Private Function VertLineContains(y1 As Integer, y2 As Integer, x As Integer, P As Point) As Boolean
        Return P.X <= x + 1 AndAlso P.X >= x - 1 AndAlso P.Y >= y1 AndAlso P.Y <= y2
    End Function
    Private Function HorizLineContains(x1 As Integer, x2 As Integer, y As Integer, P As Point) As Boolean
        Return P.X >= x1 AndAlso P.X <= x2 AndAlso P.Y >= y - 1 AndAlso P.Y <= y + 1
    End Function

    ''' <summary>
    ''' Starts a possible drag by recording where a single left press happened. It then runs the
    ''' click hit test at once, so an item is selected on press rather than on release.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseDown
        If Not DefinePOS Then Return

        If e.Button <> System.Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        If e.Clicks > 1 Then Exit Sub
        MouseDownStart = e.Location
        AbortClick = False
        pnlPaper_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Bounding box of the title, number, date and amount fields. It is widened by 1 mm toward the
    ''' top-left when that side is not already at 0, and by 1 mm in width and height.
    ''' </summary>
    Private Function GetFullRec() As Rectangle
        Dim R1 As Rectangle = Rectangle.Union(ActivePOS.NumberLblLoc, ActivePOS.NumberLoc)
        Dim R2 As Rectangle = Rectangle.Union(ActivePOS.DateLblLoc, ActivePOS.DateLoc)
        Dim R3 As Rectangle = Rectangle.Union(ActivePOS.ValueLblLoc, ActivePOS.ValueLoc)
        Dim R4 As Rectangle = ActivePOS.TitleLoc
        R1 = Rectangle.Union(R1, R2)
        R2 = Rectangle.Union(R3, R4)
        R1 = Rectangle.Union(R1, R2)

        If R1.X > 0 Then R1.X -= 1
        If R1.Y > 0 Then R1.Y -= 1

        R1.Width += 1
        R1.Height += 1

        Return Rectangle.Union(R1, R2)
    End Function

    ''' <summary>
    ''' Hit-tests a click in layout millimetres: pixels are divided by DPM and by the zoom, and the
    ''' margin is subtracted. At zoom 1, a click at pixel 151,38 gives CInt(39.95 − 4) = 36 and
    ''' CInt(10.05 − 4) = 6, which falls inside TitleLoc 0,0,72,10. Rectangles are tested from title
    ''' to amount, and the first match wins.
    ''' </summary>
    Private Sub pnlPaper_Click(sender As Object, e As System.EventArgs) Handles pnlPaper.Click
        If AbortClick Then Exit Sub
        ' While the vertical scrollbar shows, the zoom is reset to 100% through txtZoom, so the
        ' hit test below uses ZoomRatio 1.
        If pnlMain.VerticalScroll.Visible Then SetAutoZoomRatio()
        pnlPaper.Focus()

        Dim ClickPoint As Point = New Point

        ClickPoint.X = CInt(CType(e, MouseEventArgs).X / DPM / ZoomRatio - ActivePOS.Margin.Left)
        ClickPoint.Y = CInt(CType(e, MouseEventArgs).Y / DPM / ZoomRatio - ActivePOS.Margin.Top)

        Dim OldItem As ActiveItems = ActiveItem
        ActiveItem = ActiveItems.None
        With ActivePOS
            If .TitleLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.Title
            ElseIf .LogoLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.Logo
            ElseIf .NumberLblLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.NumberLbl
            ElseIf .NumberLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.Number
            ElseIf .DateLblLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.DateOfLbl
            ElseIf .DateLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.DateOf
            ElseIf .ValueLblLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.ValueLbl
            ElseIf .ValueLoc.Contains(ClickPoint.X, ClickPoint.Y) Then
                ActiveItem = ActiveItems.Value
            Else
                ActiveItem = ActiveItems.None
            End If
        End With

        ' A repaint and the help text are only needed when the selection actually changed.
        If OldItem <> ActiveItem Then
            tspHelp.Text = "حركت چرخ موس همراه با Ctrl = حركت افقي | حركت چرخ موس همراه با Shift = تغيير اندازه "
            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' Mouse-wheel edit of a rectangle. Each notch of 120 subtracts 1 mm, so rolling up by one
    ''' notch moves Y 10 to 9. Shift changes the width, Ctrl the X position and Alt the height; with
    ''' no modifier the wheel changes Y. An out-of-range width becomes 5, an out-of-range height
    ''' becomes 0, and an out-of-range Y becomes 0. Passing Resize False leaves the size alone.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As MouseEventArgs, Optional Resize As Boolean = True)
        If Not DefinePOS Then Return

        If My.Computer.Keyboard.ShiftKeyDown Then
            If Resize Then
                Dim NewVal As Integer = CInt(Loc.Width - e.Delta / 120)
                If NewVal >= 5 AndAlso NewVal < ActivePOS.Margin.Width Then
                    Loc.Width = NewVal
                Else
                    Loc.Width = 5
                End If
            End If

        ElseIf My.Computer.Keyboard.CtrlKeyDown Then
            ' An X outside 0 to Margin.Width - 1 stops at 0 or Margin.Width.
            Dim NewVal As Integer = CInt(Loc.X - e.Delta / 120)
            If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Width Then
                Loc.X = NewVal
            Else
                Loc.X = If(NewVal < 0, 0, ActivePOS.Margin.Width)
            End If
        ElseIf My.Computer.Keyboard.AltKeyDown Then
            If Resize Then
                Dim NewVal As Integer = CInt(Loc.Height - e.Delta / 120)
                If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then
                    Loc.Height = NewVal
                Else
                    Loc.Height = 0
                End If
            End If

        Else
            Dim NewVal As Integer = CInt(Loc.Y - e.Delta / 120)
            If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then
                Loc.Y = NewVal
            Else
                Loc.Y = 0
            End If
        End If
        tspInfo.Text = RectToStr(Loc)

    End Sub

    ''' <summary>
    ''' Wheel edit of a single coordinate. Shift bounds it by the margin width; otherwise it is
    ''' bounded by the margin height.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, e As MouseEventArgs)
        If Not DefinePOS Then Return

        If My.Computer.Keyboard.ShiftKeyDown Then
            Dim NewVal As Integer = CInt(Loc - e.Delta / 120)
            If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Width Then
                Loc = NewVal
            Else
                ' Out of range stops at the edge it passed: the margin size above it, 0 below.
                If NewVal > 0 Then
                    Loc = ActivePOS.Margin.Width
                Else
                    Loc = 0
                End If
            End If

        Else
            Dim NewVal As Integer = CInt(Loc - e.Delta / 120)
            If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then
                Loc = NewVal
            Else
                If NewVal > 0 Then
                    Loc = ActivePOS.Margin.Height
                Else
                    Loc = 0
                End If
            End If
        End If

        tspInfo.Text = Loc.ToString

    End Sub

    ''' <summary>
    ''' Only the date, date label, amount label and amount respond to the wheel; with any other
    ''' selection the panel is merely refreshed.
    ''' </summary>
    Private Sub pnlPaper_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseWheel
        If Not DefinePOS Then Return

        tspHelp.Text = "حركت چرخ موس = حركت عمودي | حركت چرخ موس همراه با Ctrl = حركت افقي | حركت چرخ موس همراه با Shift = تغيير عرض | حركت چرخ موس همراه با Alt = تغيير ارتفاع "
        If Not DesignMode AndAlso Me.ActiveItem <> ActiveItems.None AndAlso e.Delta <> 0 Then
            Select Case Me.ActiveItem
                Case ActiveItems.DateOf : MoveLocation(ActivePOS.DateLoc, e)
                Case ActiveItems.DateOfLbl : MoveLocation(ActivePOS.DateLblLoc, e)
                Case ActiveItems.ValueLbl : MoveLocation(ActivePOS.ValueLblLoc, e)
                Case ActiveItems.Value : MoveLocation(ActivePOS.ValueLoc, e)
            End Select

            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' Paints are skipped for an empty clip region and while a paint is already running. DrawItems
    ''' can call SetPictureSize, which resizes the panel and can raise another paint.
    ''' </summary>
    Private Sub pnlPaper_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlPaper.Paint
        If Painting OrElse e.ClipRectangle.Width = 0 OrElse e.ClipRectangle.Height = 0 Then Exit Sub
        Painting = True
        tspInfo.Text = e.ClipRectangle.ToString

        DrawItems(e.Graphics, True)
        Painting = False
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Swallows the keystroke that follows a handled KeyDown, so an arrow used to move an item is
    ''' not processed a second time.
    ''' </summary>
    Private Sub me_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If DesignMode Then Exit Sub
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key edit of a rectangle in 1 mm steps. A plain arrow moves the box; Shift with Up or
    ''' Down changes the height, kept between 2 and the margin height; Shift with Left or Right
    ''' changes the width, kept between 5 and the margin width.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As KeyEventArgs, Optional Resize As Boolean = True)
        If Not DefinePOS Then Return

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

        If e.Handled Then tspHelp.Text = "فلش‌ها = حركت | " &
              "فلش چپ و راست همراه با Shift = تغيير عرض | " &
              "فلش بالا و پايين همراه با Shift = تغيير ارتفاع | " &
              "فلش همراه Ctrl = انتخاب عنوان بعدي/قبلي"

        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Arrow-key edit of a single coordinate. The value is only lowered while it is above 1, and
    ''' only raised while it is below the margin width, whichever arrow is pressed.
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

        If e.Handled Then tspHelp.Text = "فلش چپ و راست = حركت به چپ و راست"
        tspInfo.Text = Loc.ToString
    End Sub
    ''' <summary>
    ''' Ctrl with Down or Right selects the next item, wrapping from Value back to Margin; Ctrl with
    ''' Up or Left selects the previous one, wrapping from Margin to Value. Other arrows move the
    ''' date and amount fields. A handled key repaints the preview and arms BypassKey.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not DefinePOS Then Return

        If DesignMode OrElse Me.ActiveItem = ActiveItems.None OrElse e.Handled Then Exit Sub

        If e.Modifiers = Keys.Control Then
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then
                If ActiveItem = ActiveItems.Value Then
                    ActiveItem = ActiveItems.Margin
                Else
                    ActiveItem += 1
                End If
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                If ActiveItem = ActiveItems.Margin Then
                    ActiveItem = ActiveItems.Value
                Else
                    ActiveItem -= 1
                End If
                e.Handled = True
            End If
        Else
            Select Case Me.ActiveItem
                Case ActiveItems.DateOf : MoveLocation(ActivePOS.DateLoc, e)
                Case ActiveItems.DateOfLbl : MoveLocation(ActivePOS.DateLblLoc, e)
                Case ActiveItems.ValueLbl : MoveLocation(ActivePOS.ValueLblLoc, e)
                Case ActiveItems.Value : MoveLocation(ActivePOS.ValueLoc, e)
            End Select
        End If

        If e.Handled Then SetLocations()
        BypassKey = e.Handled
    End Sub

    ''' <summary>
    ''' Drag preview: the rectangle's new position is clamped to the margin without storing it. The
    ''' union of the old and new boxes is converted to pixels and invalidated, with the width and
    ''' height doubled so the area reaches past the union. Update repaints that area before the
    ''' outline is drawn on top; without it, the pending paint would wipe out the outline.
    ''' </summary>
    Private Sub DrawLocation(Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Return

        If Move.X = 0 AndAlso Move.Y = 0 Then Exit Sub

        Dim NewLoc As Rectangle = Loc
        Dim NewVal As Integer = Loc.X - Move.X
        If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Width Then
            NewLoc.X = NewVal
        Else
            If NewVal > 0 Then
                NewLoc.X = ActivePOS.Margin.Width
            Else
                NewLoc.X = 0
            End If
        End If

        NewVal = Loc.Y - Move.Y
        If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then
            NewLoc.Y = NewVal
        Else
            If NewVal > 0 Then
                NewLoc.Y = ActivePOS.Margin.Height
            Else
                NewLoc.Y = 0
            End If
        End If

        tspInfo.Text = RectToStr(Loc)
        Using gr As Graphics = pnlPaper.CreateGraphics
            Loc = Rectangle.Union(Loc, NewLoc)
            Loc.X = CInt(Loc.X * (DPM * ZoomRatio))
            Loc.Y = CInt(Loc.Y * (DPM * ZoomRatio))
            Loc.Width = CInt(Loc.Width * (DPM * ZoomRatio * 2))
            Loc.Height = CInt(Loc.Height * (DPM * ZoomRatio * 2))
            pnlPaper.Invalidate(Loc)
            pnlPaper.Update()

            gr.PageUnit = System.Drawing.GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio
            DrawRectangle(gr, False, NewLoc)
        End Using
    End Sub

    ''' <summary>
    ''' Guide-line drag preview for one coordinate. The clamped position is used to erase a 5-unit
    ''' strip around the previous line at OldY. The new line is then drawn, and its position is kept
    ''' in OldY for the next move.
    ''' </summary>
    Private Sub DrawLocation(Loc As Integer, Move As Integer, Vertical As Boolean, StartPoint As Integer, EndPoint As Integer)
        If Not DefinePOS Then Return

        If Move = 0 Then Exit Sub

        Dim NewLoc As Integer = Loc - Move
        If Vertical Then
            If NewLoc >= 0 AndAlso NewLoc < ActivePOS.Margin.Width Then
            Else
                If NewLoc > 0 Then
                    NewLoc = ActivePOS.Margin.Width
                Else
                    NewLoc = 0
                End If
            End If
        Else
            If NewLoc >= 0 AndAlso NewLoc < ActivePOS.Margin.Height Then
            Else
                If NewLoc > 0 Then
                    NewLoc = ActivePOS.Margin.Height
                Else
                    NewLoc = 0
                End If
            End If
        End If

        tspInfo.Text = Loc.ToString
        Dim DrawRec As Rectangle
        Using gr As Graphics = pnlPaper.CreateGraphics
            If Vertical Then
                DrawRec.X = OldY - 2
                DrawRec.Width = 5
                DrawRec.Y = StartPoint - 1
                DrawRec.Height = EndPoint - StartPoint + 2

            Else
                DrawRec.Y = OldY - 2
                DrawRec.Height = 5
                DrawRec.X = StartPoint
                DrawRec.Width = EndPoint - StartPoint
            End If
            DrawRec.X = CInt(DrawRec.X * (DPM * ZoomRatio))
            DrawRec.Y = CInt(DrawRec.Y * (DPM * ZoomRatio))
            DrawRec.Width = CInt(DrawRec.Width * (DPM * ZoomRatio * 2))
            DrawRec.Height = CInt(DrawRec.Height * (DPM * ZoomRatio * 2))
            pnlPaper.Invalidate(DrawRec)
            pnlPaper.Update()

            gr.PageUnit = System.Drawing.GraphicsUnit.Millimeter
            gr.PageScale = ZoomRatio
            If Vertical Then
                DrawLine(gr, False, NewLoc, StartPoint, NewLoc, EndPoint)
            Else
                DrawLine(gr, False, StartPoint, NewLoc, EndPoint, NewLoc)
            End If
            OldY = NewLoc
        End Using
    End Sub

    ''' <summary>
    ''' Drag in progress: the pixel distance from the press is turned into millimetres, as start
    ''' minus current. At zoom 1, a press at X 100 dragged to X 138 gives CInt(−38 / DPM) = −10, and
    ''' the preview X becomes X + 10. Repeated positions and moves that round to 0 mm are ignored.
    ''' </summary>
    Private Sub pnlPaper_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseMove
        ' No recorded press means no drag, and any guide line is forgotten. A press at pixel
        ' column 0 also reads as no press.
        If MouseDownStart.X = 0 Then
            OldY = -1
            Exit Sub
        End If

        If e.Location = PreviuseMouseLoc Then Return
        PreviuseMouseLoc = e.Location

        If e.Button <> System.Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        If e.Clicks > 1 Then Exit Sub
        tspInfo.Text = "X:" & CStr(e.Location.X - MouseDownStart.X) & "   Y:" & CStr(e.Location.Y - MouseDownStart.Y)

        Dim DestLoc As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))

        If DestLoc.X = 0 AndAlso DestLoc.Y = 0 Then Return
        ' From here on the release counts as a drag, so the Click that follows is ignored.
        AbortClick = True

        If Not DesignMode AndAlso Me.ActiveItem <> ActiveItems.None Then
            With ActivePOS
                Select Case Me.ActiveItem
                    Case ActiveItems.DateOf : DrawLocation(.DateLoc, DestLoc)
                    Case ActiveItems.DateOfLbl : DrawLocation(.DateLblLoc, DestLoc)
                    Case ActiveItems.Logo : DrawLocation(.LogoLoc, DestLoc)
                    Case ActiveItems.Margin : DrawLocation(.Margin, DestLoc)
                    Case ActiveItems.Number : DrawLocation(.NumberLoc, DestLoc)
                    Case ActiveItems.NumberLbl : DrawLocation(.NumberLblLoc, DestLoc)
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Commits a move by subtracting the millimetre delta from X and Y. Each coordinate is clamped
    ''' to 0 through the margin's width or height, and the result is shown in the status bar.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Return

        Dim NewVal As Integer = Loc.X - Move.X
        If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Width Then
            Loc.X = NewVal
        Else
            If NewVal > 0 Then
                Loc.X = ActivePOS.Margin.Width
            Else
                Loc.X = 0
            End If
        End If

        NewVal = Loc.Y - Move.Y
        If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then
            Loc.Y = NewVal
        Else
            If NewVal > 0 Then
                Loc.Y = ActivePOS.Margin.Height
            Else
                Loc.Y = 0
            End If
        End If

        tspInfo.Text = RectToStr(Loc)
    End Sub
    ''' <summary>
    ''' Moves a single coordinate by the delta, clamped to 0 through the margin height.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, Move As Integer)
        If Not DefinePOS Then Return

        Dim NewVal As Integer = Loc - Move
        If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then
            Loc = NewVal
        Else
            If NewVal > 0 Then
                Loc = ActivePOS.Margin.Height
            Else
                Loc = 0
            End If
        End If
        tspInfo.Text = Loc.ToString
    End Sub


    ''' <summary>
    ''' Finishes a drag. A release with any other button cancels the drag and repaints. A release
    ''' that rounds to 0 mm in both axes, under about 1.9 pixels at zoom 1, keeps the press
    ''' recorded. Otherwise the selected item's rectangle is moved for good and the preview
    ''' repainted.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseUp
        If MouseDownStart.X = 0 Then Exit Sub

        If e.Button <> System.Windows.Forms.MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If

        If e.Clicks > 1 Then Exit Sub
        tspInfo.Text = "X:" & CStr(e.Location.X - MouseDownStart.X) & "   Y:" & CStr(e.Location.Y - MouseDownStart.Y)

        Dim DestLoc As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))

        If DestLoc.X = 0 AndAlso DestLoc.Y = 0 Then Exit Sub
        MouseDownStart.X = 0
        MouseDownStart.Y = 0

        If DesignMode OrElse Me.ActiveItem = ActiveItems.None Then Exit Sub

        Select Case Me.ActiveItem
            Case ActiveItems.DateOf : MoveLocation(ActivePOS.DateLoc, DestLoc)
            Case ActiveItems.DateOfLbl : MoveLocation(ActivePOS.DateLblLoc, DestLoc)
            Case ActiveItems.Logo : MoveLocation(ActivePOS.LogoLoc, DestLoc)
            Case ActiveItems.Margin : MoveLocation(ActivePOS.Margin, DestLoc)
            Case ActiveItems.Number : MoveLocation(ActivePOS.NumberLoc, DestLoc)
            Case ActiveItems.NumberLbl : MoveLocation(ActivePOS.NumberLblLoc, DestLoc)
            Case ActiveItems.Title : MoveLocation(ActivePOS.TitleLoc, DestLoc)
        End Select

        SetLocations()
    End Sub

    ''' <summary>
    ''' pnlMain fills the client area below the toolbar, and the paper panel is then recentred in
    ''' it.
    ''' </summary>
    Private Sub POSPrintCash_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        pnlMain.Size = New Size(ClientSize.Width, ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub
    ''' <summary>
    ''' Works through txtZoom_TextChanged. Assigning "100%" sets ZoomRatio to 1 and resizes the
    ''' panel.
    ''' </summary>
    Private Sub SetAutoZoomRatio()
        If txtZoom.Text <> "100%" Then txtZoom.Text = "100%"
    End Sub
    Private Sub RemoveZoomCheck()
        miZoom100.Checked = False
        miZoom150.Checked = False
        miZoom200.Checked = False
        miZoom50.Checked = False
        miZoom75.Checked = False
        miZoom30.Checked = False
    End Sub
    ''' <summary>
    ''' Ticks the menu entry that matches a preset zoom and tints the zoom box. Any other value
    ''' leaves no entry ticked and uses the plain window colour.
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
            ' The Single literal is needed here: comparing with the Double 0.3 would widen
            ' ZoomRatio to 0.300000011920929, and no case would match.
            Case 0.3F : miZoom30.Checked = True
            Case Else : txtZoom.BackColor = Color.FromName("Window")
        End Select
    End Sub

    Private Sub miZoom30_Click(sender As System.Object, e As System.EventArgs) Handles miZoom30.Click
        txtZoom.Text = "30%"
    End Sub
    Private Sub miZoom50_Click(sender As System.Object, e As System.EventArgs) Handles miZoom50.Click
        txtZoom.Text = "50%"
    End Sub

    Private Sub miZoom75_Click(sender As System.Object, e As System.EventArgs) Handles miZoom75.Click
        txtZoom.Text = "75%"
    End Sub

    Private Sub miZoom100_Click(sender As System.Object, e As System.EventArgs) Handles miZoom100.Click
        txtZoom.Text = "100%"
    End Sub

    Private Sub miZoom150_Click(sender As System.Object, e As System.EventArgs) Handles miZoom150.Click
        txtZoom.Text = "150%"
    End Sub

    Private Sub miZoom200_Click(sender As System.Object, e As System.EventArgs) Handles miZoom200.Click
        txtZoom.Text = "200%"
    End Sub

    Private Sub txtZoom_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtZoom.TextChanged
        Dim NewVal As String
        NewVal = txtZoom.Text.Trim
        ' Empty text means 100%, and one trailing '%' is dropped, so "150%" gives 1.5. Any other
        ' non-numeric text, or a value of zero or less, is ignored.
        If NewVal.Length = 0 Then NewVal = "100"
        If NewVal.EndsWith("%") Then NewVal = NewVal.Substring(0, NewVal.Length - 1)
        Dim Ratio As Double
        If Not Double.TryParse(NewVal, Ratio) OrElse Ratio <= 0 Then Return
        ' The percentage is stored as a fraction, so "120%" gives 1.2. The panel is then resized
        ' and repainted at the new scale.
        ZoomRatio = CType(Ratio / 100, Single)
        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the current layout text into the first type 60 row, or adds one if the table is
    ''' empty. The adapter then sends the change to the database. The button exists only in define
    ''' mode.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If dsDefinition.Count > 0 Then
            dsDefinition.Item(0).Description = FormDefinition
        Else
            Dim n As String = ""
            n = "چارچوب رسيد فروش"

            dsDefinition.AddSmallListsRow(60, n, 0, FormDefinition)
        End If
        daSmallLists.Update(dsDefinition)
    End Sub

    ''' <summary>
    ''' Opens the font dialog on a layout font. ByRef lets the chosen font replace that ActivePOS
    ''' field directly, and Cancel leaves it unchanged.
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

    Private Sub miFontLable_Click(sender As System.Object, e As System.EventArgs) Handles miFontLable.Click
        SelectFont(ActivePOS.LableFont)
    End Sub

    Private Sub miFontValue_Click(sender As System.Object, e As System.EventArgs) Handles miFontValue.Click
        SelectFont(ActivePOS.ValueFont)
    End Sub

    Private Sub miFontTitle_Click(sender As System.Object, e As System.EventArgs) Handles miFontTitle.Click
        SelectFont(ActivePOS.TitleFont)
    End Sub

    Private Sub miFontCash_Click(sender As System.Object, e As System.EventArgs) Handles miFontCash.Click
        SelectFont(ActivePOS.CashFont)
    End Sub

    ''' <summary>
    ''' Fields are joined with semicolons because commas separate the parts of FormDefinition. The
    ''' default margin becomes "4;4;72;3276".
    ''' </summary>
    Private Function RectToStr(Rec As Rectangle) As String
        Return Rec.X.ToString & ";" & Rec.Y.ToString & ";" & Rec.Width.ToString & ";" & Rec.Height.ToString
    End Function
    ''' <summary>
    ''' Parses "X;Y;W;H" into Rec. It returns False when a part is missing or not an integer; any
    ''' parts already read stay in Rec.
    ''' </summary>
    Private Function StrToRect(Str As String, ByRef Rec As Rectangle) As Boolean
        Dim SpLoc As String() = Str.Split(";"c)
        Try
            Rec.X = Integer.Parse(SpLoc(0))
            Rec.Y = Integer.Parse(SpLoc(1))
            Rec.Width = Integer.Parse(SpLoc(2))
            Rec.Height = Integer.Parse(SpLoc(3))
        Catch Ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Font as "name;size;style;unit;charset". A combined style such as Bold and Italic prints with
    ''' a comma, so its number, 3, is written instead; Enum.Parse in StrToFont accepts either form.
    ''' </summary>
    Private Function FontToStr(fnt As Font) As String
        Return fnt.Name & ";" & fnt.Size.ToString & ";" & If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & ";" & fnt.Unit.ToString & ";" & fnt.GdiCharSet.ToString
    End Function

    Private Function StrToFont(Str As String) As Font
        Dim SpLoc As String() = Str.Split(";"c)
        Return New Font(SpLoc(0), CSng(SpLoc(1)), CType(System.Enum.Parse(GetType(FontStyle), SpLoc(2)), FontStyle), CType(System.Enum.Parse(GetType(GraphicsUnit), SpLoc(3)), GraphicsUnit), CByte(SpLoc(4)))
    End Function

    ''' <summary>
    ''' Layout as text of 16 comma-separated fields in fixed order: the flag, the nine rectangles
    ''' from Margin to ValueLoc, the four fonts, then paper width and height. With the defaults it
    ''' starts "0,4;4;72;3276,24;0;2;2". The getter and setter must keep this order in step.
    ''' </summary>
    Public Property FormDefinition As String
        Get
            With ActivePOS
                Return CLng(.ShowFlag).ToString & "," &
                    RectToStr(.Margin) & "," &
                     RectToStr(.LogoLoc) & "," &
                    RectToStr(.TitleLoc) & "," &
                   RectToStr(.NumberLblLoc) & "," &
                    RectToStr(.NumberLoc) & "," &
                    RectToStr(.DateLblLoc) & "," &
                    RectToStr(.DateLoc) & "," &
                    RectToStr(.ValueLblLoc) & "," &
                    RectToStr(.ValueLoc) & "," &
                     FontToStr(.TitleFont) & "," &
                    FontToStr(.LableFont) & "," &
                    FontToStr(.ValueFont) & "," &
                    FontToStr(.CashFont) & "," &
                    Paper.Width.ToString & "," &
                    Paper.Height.ToString
            End With
        End Get
        Set(value As String)
            ' Defaults are loaded first, so a short or malformed text leaves the remaining fields
            ' at their defaults. The first exception stops parsing and is shown to the user.
            LoadDefaults()
            Dim Sp As String() = value.Split(","c)
            With ActivePOS
                Try
                    .ShowFlag = CType(Long.Parse(Sp(0)), POSPrintCashFlags)
                    StrToRect(Sp(1), .Margin)
                    StrToRect(Sp(2), .LogoLoc)
                    StrToRect(Sp(3), .TitleLoc)

                    StrToRect(Sp(4), .NumberLblLoc)
                    StrToRect(Sp(5), .NumberLoc)
                    StrToRect(Sp(6), .DateLblLoc)
                    StrToRect(Sp(7), .DateLoc)

                    StrToRect(Sp(8), .ValueLblLoc)
                    StrToRect(Sp(9), .ValueLoc)

                    .TitleFont = StrToFont(Sp(10))
                    .LableFont = StrToFont(Sp(11))
                    .ValueFont = StrToFont(Sp(12))
                    .CashFont = StrToFont(Sp(13))

                    ' A stored paper height is read back, but DrawItems and btnPrint recompute it
                    ' from ValueLoc.
                    Paper.Width = Integer.Parse(Sp(14))
                    Paper.Height = Integer.Parse(Sp(15))
                Catch Ex As Exception
                    azExceptionShow.Show(Ex, "", "")
                End Try
            End With
        End Set
    End Property

    ''' <summary>
    ''' Edits the paper width and margins in the PaperMargins dialog, where one millimetre is
    ''' PaperMultiplier pixels. The right margin shown is Paper.Width − Margin.Right, which is 4 for
    ''' the defaults of 80 − 76. On OK the paper width, the margin origin and the margin width are
    ''' read back from the dialog's panel; the margin height is left as it was.
    ''' </summary>
    Private Sub miMargins_Click(sender As Object, e As EventArgs) Handles miMargins.Click
        Using PM As New PaperMargins
            PM.pnlPaper.Size = New Size(PM.PaperMultiplier * Paper.Width, 0)
            PM.txtWidth.Value = Paper.Width

            Try
                PM.txtUp.Value = ActivePOS.Margin.Y
                PM.txtLeft.Value = ActivePOS.Margin.X
                PM.txtRight.Value = Paper.Width - ActivePOS.Margin.Right
                PM.pnlPaper.Padding = New Padding(CInt(CDec(PM.PaperMultiplier) * PM.txtLeft.Value), CInt(CDec(PM.PaperMultiplier) * PM.txtUp.Value), CInt(CDec(PM.PaperMultiplier) * PM.txtRight.Value), 0)

            Catch Ex As Exception
                Common.ReportErrors(Ex, "", True)
                azExceptionShow.Show(Ex, "", "")
            End Try

            If PM.ShowDialog = Windows.Forms.DialogResult.OK Then
                Paper.Width = CInt(PM.pnlPaper.Width / PM.PaperMultiplier)
                SetPictureSize()


                ActivePOS.Margin.X = CInt(PM.pnlPaper.Padding.Left / PM.PaperMultiplier)
                ActivePOS.Margin.Y = CInt(PM.pnlPaper.Padding.Top / PM.PaperMultiplier)

                Dim OldH As Integer = ActivePOS.Margin.Width
                Dim OldV As Integer = ActivePOS.Margin.Height

                ActivePOS.Margin.Width = CInt((PM.pnlPaper.Width - (PM.pnlPaper.Padding.Right + PM.pnlPaper.Padding.Left)) / PM.PaperMultiplier)

                Refresh()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' After confirmation, restores the built-in layout and repaints it. The stored row changes
    ''' only when the user saves.
    ''' </summary>
    Private Sub miInitialState_Click(sender As Object, e As EventArgs) Handles miInitialState.Click
        If DalsaTor.Show("آيا مي‌خواهيد همه تغييرات شما در اين فرم از بين بروند؟" _
                         & vbNewLine & vbNewLine & "در صورت تاييد نماي ظاهري رسيد فروش به صورت اوليه درمي‌آيد" & vbNewLine, "دقت نماييد",
                         MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            LoadDefaults()
            SetPictureSize()
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Shows the scroll event's values in the status bar.
    ''' </summary>
    Private Sub pnlMain_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles pnlMain.Scroll
        tspInfo.Text = " NewValue:" & e.NewValue.ToString & " OldValue:" & e.OldValue.ToString & " Type:" & e.Type.ToString & " Orientation:" & e.ScrollOrientation.ToString

    End Sub

End Class
