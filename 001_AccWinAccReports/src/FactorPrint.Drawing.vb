' These drawing helpers paint the items of an invoice layout (text, digit boxes, images,
' watermarks, rectangles and lines) onto a Graphics. They also handle focus and mouse-down on the
' paper panel. Most helpers shift the item's rectangle by ActiveFactor's left and top margins and
' skip items 2 units high or less unless DefineFactor is on. In that mode they also outline the
' active item with ActivePen, or draw a vertical line when the width is not positive. Text is
' scaled by ZoomRatio and shares the class-level StrFormat; _IsScreen decides whether an item
' outside its container is greyed or skipped.
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.SharedData

Partial Public Class FactorPrint
    Inherits AccWin.AccTools.BaseFormRad



    ''' <summary>
    ''' Draws Text as a rotated watermark centred in a box derived from Loc. It returns True on
    ''' every path, so the result never signals failure.
    ''' </summary>
    Function DrawText45(gr As Graphics, IsActive As Boolean, ItemFont As Font, Loc As Rectangle, Text As String) As Boolean
        If Text IsNot Nothing Then Text = Text.Trim()
        If Text Is Nothing Then Return True
        If Loc.Height <= 2 And DefineFactor = False Then Return True

        ' The configured WatermarkTransparency becomes the alpha over DarkGoldenrod; the brush is
        ' disposed at the end whether or not anything was drawn.
        Dim Br As Brush = New SolidBrush(Color.FromArgb(AppConfig.Factor.WatermarkTransparency, Color.DarkGoldenrod))


        Dim PF As Font

        Dim RF As New RectangleF
        ' X is the negative of Loc.X, so the layout box starts Loc.X units left of the origin
        ' before the translation below moves it.
        RF.X = Loc.X * -1
        RF.Y = Loc.Y
        RF.Width = Loc.Width
        RF.Height = Loc.Height

        If RF.Width > 0 Then
            ' Midpoint of RF, converted implicitly to integers: Width 200 and X -10 give an X of
            ' 190 / 2 = 95.
            Dim WR As New Point((RF.Width + RF.X) / 2, (RF.Height + RF.Y) / 2)
            gr.RenderingOrigin = WR
            ' Font size is the item size times ZoomRatio times WatermarkSize, so 10 × 1.5 × 4
            ' gives 60.
            PF = New Font(ItemFont.FontFamily, (ItemFont.Size * ZoomRatio) * AppConfig.Factor.WatermarkSize, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            ' The transform is saved so the translation and rotation below can be undone at the
            ' end; without this, later items on the same Graphics would be drawn shifted and
            ' rotated.
            Dim OldTransform As Drawing2D.Matrix = gr.Transform


            ' Each of the five listed width/height pairs gets its own offset; any other paper size
            ' uses the same offset as 297 by 210.
            If Paper.Width = 148 And Paper.Height = 210 Then
                gr.TranslateTransform(-70, (RF.Height / 2) - 10)
            ElseIf Paper.Width = 210 And Paper.Height = 148 Then
                gr.TranslateTransform(-40, (RF.Height / 2) + 30)
            ElseIf Paper.Width = 210 And Paper.Height = 297 Then
                gr.TranslateTransform(-90, (RF.Height / 2) - 20)
            ElseIf Paper.Width = 297 And Paper.Height = 210 Then
                gr.TranslateTransform(-40, (RF.Height / 2) + 20)
            ElseIf Paper.Width = 297 And Paper.Height = 420 Then
                gr.TranslateTransform(-120, (RF.Height / 2) - 40)
            Else
                gr.TranslateTransform(-40, (RF.Height / 2) + 20)
            End If

            ' The angle is negated because GDI+ rotates clockwise for positive angles, so a
            ' positive WatermarkDegre tilts the text counter-clockwise.
            gr.RotateTransform(AppConfig.Factor.WatermarkDegre * -1)
            gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            ' These alignments stay on the shared StrFormat after this call, so later text drawn
            ' with it is centred too unless someone resets them.
            StrFormat.Alignment = StringAlignment.Center
            StrFormat.LineAlignment = StringAlignment.Center
            gr.DrawString(Text, PF, Br, RF, StrFormat)

            PF.Dispose()
            gr.Transform = OldTransform
            OldTransform.Dispose()

        End If

        Br.Dispose()
        Return True

    End Function

    ''' <summary>
    ''' Draws one text item, or a placeholder on screen when the text is empty. dt is counted before
    ''' the Nothing check, so items without text are counted as well.
    ''' </summary>
    Function DrawText(gr As Graphics, IsActive As Boolean, ItemFont As Font, Loc As Rectangle, Text As String, Container As Rectangle) As Boolean
        If Text IsNot Nothing Then Text = Text.Trim()
        dt += 1
        ' Non-positive sizes are raised to 5 wide and 3 high, so an item of height 0 passes the
        ' height test below; heights of 1 or 2 are left as they are.
        If Loc.Width <= 0 Then Loc.Width = 5
        If Loc.Height <= 0 Then Loc.Height = 3
        If Text Is Nothing Then Return True
        If Loc.Height <= 2 And DefineFactor = False Then Return True


        Dim Br As SolidBrush = Brsh
        ' A Container width of 0 turns the container test off. Otherwise an item lying wholly
        ' outside it is greyed on screen and not printed at all.
        If Container.Width <> 0 Then
            If Loc.IntersectsWith(Container) = False Then
                If _IsScreen = True Then
                    Br = GrayBrsh
                Else
                    Return True
                End If
            End If
        End If

        ' Only reachable in design mode, because otherwise such heights returned above; it greys
        ' out nearly flat items.
        If Loc.Height <= 2 Then Br = GrayBrsh

        ' The placeholder appears only on screen, so printed output of an empty field stays blank.
        If Text.Trim.Length <= 0 And _IsScreen = True Then
            Text = "«خالی»"

        End If

        Dim RF As New RectangleF
        RF.X = Loc.X + ActiveFactor.Margin.Left
        RF.Y = Loc.Y + ActiveFactor.Margin.Top
        RF.Width = Loc.Width
        RF.Height = Loc.Height
        If RF.Width > 0 Then
            Dim PF = New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)

            Common.DrawMillimetreText(gr, Text, PF, Br, RF, StrFormat, _IsScreen)


            PF.Dispose()
            ' Only the active item in design mode gets the rounded outline; its box includes the
            ' margin offset, so it matches the drawn text.
            If DefineFactor = True And IsActive = True Then
                DrawRoundedRectangle(gr, ActivePen, RF, AppConfig.Factor.PrintRecCorners)
            End If



        Else
            If DefineFactor = True And IsActive = True Then
                gr.DrawLine(ActivePen, RF.X, RF.Y, RF.X, RF.Y + RF.Height)
            End If
        End If

        Return True

    End Function


    ''' <summary>
    ''' Draws Text right-aligned in MaxDigit equal boxes, one character per box, each framed with
    ''' MyPen. MaxDigit must be at least 1.
    ''' </summary>
    Function DrawTextWithRec(gr As Graphics, IsActive As Boolean, ItemFont As Font, Loc As Rectangle, Text As String, Container As Rectangle, MaxDigit As Integer) As Boolean
        If Text IsNot Nothing Then Text = Text.Trim()
        dt += 1
        If Text Is Nothing Then Return True
        ' Width is rounded to a multiple of MaxDigit so the boxes divide it evenly: width 53 and
        ' MaxDigit 6 give CInt(8.83) = 9 and a width of 54.
        Loc.Width = MaxDigit * CInt(Loc.Width / MaxDigit)
        If Loc.Height <= 2 And DefineFactor = False Then Return True

        Dim Br As SolidBrush = Brsh
        If Container.Width <> 0 Then
            If Loc.IntersectsWith(Container) = False Then
                If _IsScreen = True Then
                    Br = GrayBrsh
                Else
                    Return True
                End If
            End If
        End If

        If Text.Trim.Length <= 0 And _IsScreen = True Then
            Text = "«خالی»"

        End If

        Dim RF As New RectangleF
        RF.X = Loc.X + ActiveFactor.Margin.Left
        RF.Y = Loc.Y + ActiveFactor.Margin.Top
        RF.Width = Loc.Width
        RF.Height = Loc.Height
        If RF.Width > 0 Then
            Dim PF = New Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            RF.Width = RF.Width / MaxDigit

            ' Cell i shows a character only when enough text remains to its right. With Text "123"
            ' and MaxDigit 5, cells 1 and 2 stay empty and cells 3 to 5 show indices 0, 1 and 2.
            ' Text longer than MaxDigit keeps only its last MaxDigit characters.
            For i = 1 To MaxDigit
                Dim RR As New Rectangle(RF.X, RF.Y, RF.Width, RF.Height)
                gr.DrawRectangle(MyPen, RR)
                If (MaxDigit - i + 1) <= Text.Length Then Common.DrawMillimetreText(gr, Text.Substring(Text.Length - MaxDigit + i - 1, 1), PF, Br, RF, StrFormat, _IsScreen)
                RF.X += RF.Width
            Next


            PF.Dispose()
            If DefineFactor = True And IsActive = True Then
                ' RF is rebuilt because the loop moved its X and narrowed its width to one cell.
                RF.X = Loc.X + ActiveFactor.Margin.Left
                RF.Y = Loc.Y + ActiveFactor.Margin.Top
                RF.Width = Loc.Width
                RF.Height = Loc.Height
                DrawRoundedRectangle(gr, ActivePen, RF, AppConfig.Factor.PrintRecCorners)
            End If


        Else
            If DefineFactor = True And IsActive = True Then
                gr.DrawLine(ActivePen, RF.X, RF.Y, RF.X, RF.Y + RF.Height)
            End If
        End If

        Return True

    End Function


    ''' <summary>
    ''' Decodes an image from bytes and stretches it over the item box. A decode failure is reported
    ''' and shown to the user, then drawing goes on and True is still returned.
    ''' </summary>
    Function DrawImage(gr As Graphics, IsActive As Boolean, Loc As Rectangle, ImageFile As Byte()) As Boolean
        If ImageFile Is Nothing Then Return True
        If Loc.Height <= 2 And DefineFactor = False Then Return True

        Dim RF As New RectangleF
        RF.X = Loc.X + ActiveFactor.Margin.Left
        RF.Y = Loc.Y + ActiveFactor.Margin.Top
        RF.Width = Loc.Width
        RF.Height = Loc.Height
        If RF.Width > 0 Then
            If ImageFile IsNot Nothing Then
                Using ms As New IO.MemoryStream(ImageFile)
                    Try
                        ' The image is disposed inside the stream's Using, because GDI+ needs the
                        ' source stream open for the whole life of an image loaded from it.
                        Using img As Image = Image.FromStream(ms)
                            gr.DrawImage(img, RF.X, RF.Y, RF.Width, RF.Height)
                        End Using
                    Catch ex As Exception
                        ReportErrors(ex, "", True)
                        DorraTia.azExceptionShow.Show(ex, "خطا", "وضعیت پیش بینی نشده احتمالا فایل داده شده تصویر نیست.")
                    End Try
                End Using
            End If
            If DefineFactor = True And IsActive = True Then
                gr.DrawRectangle(ActivePen, RF.X, RF.Y, RF.Width, RF.Height)
            End If

        Else
            If DefineFactor = True And IsActive = True Then
                gr.DrawLine(ActivePen, RF.X, RF.Y, RF.X, RF.Y + RF.Height)
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Draws an image as a faded watermark over Loc with no margin offset and no design-mode
    ''' outline.
    ''' </summary>
    Function DrawWaretmarkImage(gr As Graphics, Loc As Rectangle, ImageFile As Byte()) As Boolean
        If ImageFile Is Nothing Then Return True
        If Loc.Height <= 2 And DefineFactor = False Then Return True

        Dim RF As New RectangleF
        RF.X = Loc.X + 0
        RF.Y = Loc.Y + 0
        RF.Width = Loc.Width
        RF.Height = Loc.Height
        If RF.Width > 0 Then
            If ImageFile IsNot Nothing Then
                Using ms As New IO.MemoryStream(ImageFile)
                    Try
                        Using bmp = CType(Image.FromStream(ms), Bitmap)
                        Using trasparent As New Bitmap(bmp.Width, bmp.Height)
                        ' Every pixel keeps its RGB and takes the fixed alpha. With transparency
                        ' 60, (255,200,100,50) becomes (60,200,100,50), and a fully transparent
                        ' pixel also becomes partly visible with whatever colour it held.
                        For PixelY As Integer = 0 To trasparent.Height - 1
                            For PixelX As Integer = 0 To trasparent.Width - 1
                                Dim pixu As Color = bmp.GetPixel(PixelX, PixelY)
                                ' Each pixel keeps its colour but takes the configured alpha in
                                ' place of its own.
                                pixu = Color.FromArgb(AppConfig.Factor.WatermarkTransparency, CType(pixu.R, Integer), CType(pixu.G, Integer), CType(pixu.B, Integer))
                                trasparent.SetPixel(PixelX, PixelY, pixu)
                            Next
                        Next
                        gr.DrawImage(trasparent, RF.X, RF.Y, RF.Width, RF.Height)
                        End Using
                        End Using
                    Catch ex As Exception
                        ReportErrors(ex, "", True)
                        DorraTia.azExceptionShow.Show(ex, "خطا", "وضعیت پیش بینی نشده احتمالا فایل داده شده تصویر نیست.")
                    End Try
                End Using
            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' Like the byte-array overload but for a ready Bitmap; there is no Nothing guard here, so
    ''' Image must be set.
    ''' </summary>
    Function DrawImage(gr As Graphics, IsActive As Boolean, Loc As Rectangle, Image As Bitmap) As Boolean
        If Loc.Height <= 2 And DefineFactor = False Then Return True

        Dim RF As RectangleF
        RF.X = Loc.X + ActiveFactor.Margin.Left
        RF.Y = Loc.Y + ActiveFactor.Margin.Top
        RF.Width = Loc.Width
        RF.Height = Loc.Height
        If RF.Width > 0 Then
            gr.DrawImage(Image, RF.X, RF.Y, RF.Width, RF.Height)
            If DefineFactor = True And IsActive = True Then
                gr.DrawRectangle(ActivePen, RF.X, RF.Y, RF.Width, RF.Height)
            End If

        Else
            If DefineFactor = True And IsActive = True Then
                gr.DrawLine(ActivePen, RF.X, RF.Y, RF.X, RF.Y + RF.Height)
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Clears the active item only while ContainsFocus still reports True, then repaints so its
    ''' outline disappears.
    ''' </summary>
    Private Sub pnlPaper_LostFocus(sender As Object, e As EventArgs) Handles pnlPaper.LostFocus
        If ContainsFocus = True Then
            ActiveItem = ActiveItems.[None]
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Hit test for a vertical line with a one-unit tolerance on each side: x = 50 accepts P.X from
    ''' 49 to 51. y1 must not exceed y2 or nothing matches.
    ''' </summary>
    Private Function VertLineContains(y1 As Integer, y2 As Integer, x As Integer, P As Point) As Boolean
        If P.X <= x + 1 AndAlso P.X >= x - 1 Then
            If P.Y >= y1 AndAlso P.Y <= y2 Then
                Return True
            End If
        End If

        Return False
    End Function
    Private Function HorizLineContains(x1 As Integer, x2 As Integer, Y As Integer, P As Point) As Boolean
        If P.X >= x1 AndAlso P.X <= x2 Then
            If P.Y >= Y - 1 AndAlso P.Y <= Y + 1 Then
                Return True
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Only a single left click in design mode counts. It records where a drag would start, clears
    ''' AbortClick and passes straight on to the click handler.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseDown
        If DefineFactor = False Then Return
        If e.Button <> MouseButtons.Left Then Return
        If e.Clicks > 1 Then Return
        MouseDownStart = e.Location
        AbortClick = False
        pnlPaper_Click(sender, e)
    End Sub

    Sub FillSellBuyRectangle(objGraphics As Graphics, Loc As RectangleF)
        objGraphics.FillRectangle(ActiveFactor.SellerBackground, Loc)
    End Sub

    Sub FillEvenRectangle(objGraphics As Graphics, Loc As RectangleF)
        objGraphics.FillRectangle(ActiveFactor.EvenBackground, Loc)
    End Sub

    ''' <summary>
    ''' Draws four arcs joined by four straight sides, working clockwise from the top-left corner by
    ''' moving one arc box around the corners.
    ''' </summary>
    Sub DrawRoundedRectangle(objGraphics As Graphics, UsePen As Pen, Loc As RectangleF, m_diameter As Integer)
        Dim Rec As RectangleF
        Rec = Loc

        ' The diameter is clamped to the smaller side: width 30, height 8 and diameter 10 end up
        ' at 8, so the arcs never overlap. A diameter of 0 skips the arcs and draws a plain box.
        If m_diameter > Loc.Width Then
            m_diameter = Loc.Width
        End If
        If m_diameter > Loc.Height Then
            m_diameter = Loc.Height
        End If
        Dim arcRect As RectangleF = New RectangleF(Loc.Location, New Size(m_diameter, m_diameter))
        'top left arc
        If m_diameter > 0 Then
            objGraphics.DrawArc(UsePen, arcRect, 180, 90)
        End If
        ' Each side is shortened by half the diameter at both ends so it meets the arcs.
        objGraphics.DrawLine(UsePen, Loc.X + CInt(m_diameter / 2), Loc.Y, Loc.X + Loc.Width - CInt(m_diameter / 2), Loc.Y)
        arcRect.X = Rec.Right - m_diameter
        'top right arc
        If m_diameter > 0 Then
            objGraphics.DrawArc(UsePen, arcRect, 270, 90)
        End If
        objGraphics.DrawLine(UsePen, Loc.X + Loc.Width, Loc.Y + CInt(m_diameter / 2), Loc.X + Loc.Width, Loc.Y + Loc.Height - CInt(m_diameter / 2))
        arcRect.Y = Rec.Bottom - m_diameter
        'bottom right arc
        If m_diameter > 0 Then
            objGraphics.DrawArc(UsePen, arcRect, 0, 90)
        End If
        objGraphics.DrawLine(UsePen, Loc.X + CInt(m_diameter / 2), Loc.Y + Loc.Height, Loc.X + Loc.Width - CInt(m_diameter / 2), Loc.Y + Loc.Height)
        arcRect.X = Rec.Left
        'bottom left arc
        If m_diameter > 0 Then
            objGraphics.DrawArc(UsePen, arcRect, 90, 90)
        End If
        objGraphics.DrawLine(UsePen, Loc.X, Loc.Y + CInt(m_diameter / 2), Loc.X, Loc.Y + Loc.Height - CInt(m_diameter / 2))
    End Sub

    ''' <summary>
    ''' Outlines a layout box with rounded corners: ActivePen for the active item in design mode,
    ''' MyPen otherwise.
    ''' </summary>
    Private Sub DrawRectangle(gr As Graphics, IsActive As Boolean, Loc As Rectangle)
        If Loc.Height <= 2 And DefineFactor = False Then Return


        Loc.X = Loc.X + ActiveFactor.Margin.Left
        Loc.Y = Loc.Y + ActiveFactor.Margin.Top
        If DefineFactor = True And IsActive = True Then
            DrawRoundedRectangle(gr, ActivePen, Loc, AppConfig.Factor.PrintRecCorners)
        Else
            DrawRoundedRectangle(gr, MyPen, Loc, AppConfig.Factor.PrintRecCorners)
        End If
    End Sub

    ''' <summary>
    ''' Fills the shifted box with the seller/buyer background brush from ActiveFactor.
    ''' </summary>
    Private Sub DrawRectangleFill(gr As Graphics, Loc As Rectangle)
        If Loc.Height <= 2 And DefineFactor = False Then Return

        Loc.X = Loc.X + ActiveFactor.Margin.Left
        Loc.Y = Loc.Y + ActiveFactor.Margin.Top
        FillSellBuyRectangle(gr, Loc)
    End Sub
    ''' <summary>
    ''' Fills the shifted box with the even-row background brush.
    ''' </summary>
    Private Sub DrawRectangleFillEven(gr As Graphics, Loc As Rectangle)
        If Loc.Height <= 2 And DefineFactor = False Then Return

        Loc.X = Loc.X + ActiveFactor.Margin.Left
        Loc.Y = Loc.Y + ActiveFactor.Margin.Top
        FillEvenRectangle(gr, Loc)

    End Sub
    ''' <summary>
    ''' Both endpoints get the margin offset. Unlike the other helpers, there is no height check, so
    ''' lines are always drawn.
    ''' </summary>
    Private Sub DrawLine(gr As Graphics, IsActive As Boolean, Left As Integer, Top As Integer, Right As Integer, Bottom As Integer)
        Left = Left + ActiveFactor.Margin.Left
        Top = Top + ActiveFactor.Margin.Top
        Right = Right + ActiveFactor.Margin.Left
        Bottom = Bottom + ActiveFactor.Margin.Top
        If DefineFactor = True And IsActive = True Then
            gr.DrawLine(ActivePen, Left, Top, Right, Bottom)
        Else
            gr.DrawLine(MyPen, Left, Top, Right, Bottom)
        End If
    End Sub

End Class
