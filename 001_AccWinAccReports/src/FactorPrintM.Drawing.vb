' Draws the items of a FactorPrintM page onto a Graphics surface: text boxes, digit-per-cell text,
' images, outlines, fills, lines and a rotated text or image watermark. Most methods shift item
' coordinates by ActiveFactor.Margin, scale fonts by ZoomRatio and share the class's StrFormat,
' brushes (Brsh, GrayBrsh) and pens (MyPen, ActivePen). When DefineFactor is on, items flagged
' active also get an ActivePen outline. In that mode the panel's mouse handlers clear the active
' item on focus loss and send left single presses to the click handler.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports DorraTia

Partial Public Class FactorPrintM
    Inherits AccTools.BaseFormRad

#Region "Draw"
    ''' <summary>
    ''' Draws the watermark text rotated and centred, sized by ZoomRatio times WatermarkSize and
    ''' tinted DarkGoldenrod with WatermarkTransparency as alpha. Unlike DrawText, it adds no margin
    ''' offset. Text that is Nothing draws nothing and still returns True.
    ''' </summary>
    Public Function DrawText45(gr As Drawing.Graphics,
                          IsActive As Boolean,
                          ItemFont As Drawing.Font,
                          Loc As Rectangle, ByVal Text As String) As Boolean
        If Text IsNot Nothing Then Text = Text.Trim
        If Text Is Nothing Then Return True


        ' Rectangles 2 or fewer units high are skipped unless the layout is being designed, which
        ' is the same rule every draw method here follows.
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return True
        Dim myBrush As New Drawing.SolidBrush(Color.FromArgb(AccTools.SharedData.AppConfig.Factor.WatermarkTransparency, Color.DarkGoldenrod))
        Dim rec As New RectangleF
        ' X is negated rather than copied, so for Loc.X = 10 the layout rectangle starts at -10
        ' before the translation below is applied.
        rec.X = -Loc.X
        rec.Y = Loc.Y
        rec.Width = Loc.Width
        rec.Height = Loc.Height
        If rec.Width > 0 Then
            Dim PntPot As Point = New Point((rec.Width + rec.X) / 2, (rec.Height + rec.Y) / 2)
            gr.RenderingOrigin = PntPot
            Dim usefont As New Drawing.Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio * AccTools.SharedData.AppConfig.Factor.WatermarkSize, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            ' The Graphics.Transform getter returns a copy, so this keeps the pre-rotation matrix
            ' to restore after drawing.
            Dim OldTransform As Drawing2D.Matrix = gr.Transform
            ' The width/height pairs match ISO A5, A4 and A3 sizes in millimetres, portrait and
            ' landscape, and each pair has its own hand-set offset. Any other size falls through
            ' to the same offset used for 297x210.
            If Paper.Width = 148 AndAlso Paper.Height = 210 Then
                gr.TranslateTransform(-70, rec.Height / 2 - 10) 'posisi teks

            ElseIf Paper.Width = 210 AndAlso Paper.Height = 148 Then
                gr.TranslateTransform(-40, rec.Height / 2 + 30)

            ElseIf Paper.Width = 210 AndAlso Paper.Height = 297 Then
                gr.TranslateTransform(-90, rec.Height / 2 - 20) 'posisi teks

            ElseIf Paper.Width = 297 AndAlso Paper.Height = 210 Then
                gr.TranslateTransform(-40, rec.Height / 2 + 20) 'posisi teks


            ElseIf Paper.Width = 297 AndAlso Paper.Height = 420 Then
                gr.TranslateTransform(-120, rec.Height / 2 - 40) 'posisi teks
            Else
                gr.TranslateTransform(-40, rec.Height / 2 + 20) 'posisi teks
            End If

            ' The configured angle is negated because GDI+ rotates clockwise for positive angles
            ' on a y-down surface.
            gr.RotateTransform(-AccTools.SharedData.AppConfig.Factor.WatermarkDegre) 'sudut teks
            gr.SmoothingMode = SmoothingMode.HighQuality
            ' StrFormat is a shared member, so this centring persists into later DrawText and
            ' DrawTextWithRec calls that pass the same object.
            StrFormat.Alignment = Drawing.StringAlignment.Center
            StrFormat.LineAlignment = Drawing.StringAlignment.Center
            gr.DrawString(Text, usefont, myBrush, rec, StrFormat)

            usefont.Dispose()
            ' Restoring the saved matrix undoes the translation and rotation before later items
            ' are drawn.
            gr.Transform = OldTransform
            OldTransform.Dispose()
        End If
        myBrush.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Draws one text item inside Loc shifted by the page margins. Container is optional. Its
    ''' default has width 0, which turns off the clipping test.
    ''' </summary>
    Public Function DrawText(gr As Drawing.Graphics,
                          IsActive As Boolean,
                          ItemFont As Drawing.Font,
                          Loc As Rectangle,
                          ByVal Text As String,
                          Optional Container As Rectangle = Nothing) As Boolean
        If Text IsNot Nothing Then Text = Text.Trim
        dt += 1
        ' Zero or negative sizes are raised to 5 by 3, so even collapsed items keep a visible box.
        If Loc.Width <= 0 Then Loc.Width = 5
        If Loc.Height <= 0 Then Loc.Height = 3
        If Text Is Nothing Then Return True

        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return True


        Dim useBr As Drawing.SolidBrush = Brsh
        ' An item lying wholly outside Container is drawn grey on screen and skipped when
        ' printing.
        If Not Container.Width = 0 Then
            If Not Loc.IntersectsWith(Container) Then
                If _IsScreen Then
                    useBr = GrayBrsh
                Else
                    Return True
                End If
            End If

        End If
        ' Thin items, reachable here only in design mode, are greyed so they stay visible but
        ' distinct.
        If Loc.Height <= 2 Then useBr = GrayBrsh

        ' On screen, blank text is replaced by a placeholder literal so the empty box can still be
        ' seen and selected.
        If Text.Trim.Length <= 0 AndAlso _IsScreen Then Text = "«خالی»"
        Dim rec As New RectangleF
        rec.X = Loc.X + ActiveFactor.Margin.Left
        rec.Y = Loc.Y + ActiveFactor.Margin.Top
        rec.Width = Loc.Width
        rec.Height = Loc.Height
        If rec.Width > 0 Then
            Dim usefont As New Drawing.Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            Common.DrawMillimetreText(gr, Text, usefont, useBr, rec, StrFormat, _IsScreen)
            usefont.Dispose()
            ' The active outline uses the same rectangle as the text, with corners from
            ' PrintRecCorners.
            If DefineFactor AndAlso IsActive Then DrawRoundedRectangle(gr, ActivePen, rec, AccTools.SharedData.AppConfig.Factor.PrintRecCorners)
        Else
            If DefineFactor AndAlso IsActive Then gr.DrawLine(ActivePen, rec.X, rec.Y, rec.X, rec.Y + rec.Height)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Draws Text one character per boxed cell across MaxDigit equal cells, right-aligned. MaxDigit
    ''' must be positive because the width is divided by it.
    ''' </summary>
    Public Function DrawTextWithRec(gr As Drawing.Graphics,
                          IsActive As Boolean,
                          ItemFont As Drawing.Font,
                          Loc As Rectangle,
                          ByVal Text As String,
                          Container As Rectangle,
                          MaxDigit As Integer) As Boolean
        If Text IsNot Nothing Then Text = Text.Trim

        dt += 1
        If Text Is Nothing Then Return True
        ' Rounds the width to a whole multiple of MaxDigit. For example, width 23 with MaxDigit 4
        ' gives CInt(5.75) = 6 and a new width of 24, so cells divide evenly.
        Loc.Width = MaxDigit * CInt(Loc.Width / MaxDigit)
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return True


        Dim useBr As Drawing.SolidBrush = Brsh
        If Not Container.Width = 0 Then
            If Not Loc.IntersectsWith(Container) Then
                If _IsScreen Then
                    useBr = GrayBrsh
                Else
                    Return True
                End If
            End If

        End If
        If Text.Trim.Length <= 0 AndAlso _IsScreen Then Text = "«خالی»"
        Dim rec As New RectangleF
        rec.X = Loc.X + ActiveFactor.Margin.Left
        rec.Y = Loc.Y + ActiveFactor.Margin.Top
        rec.Width = Loc.Width
        rec.Height = Loc.Height
        If rec.Width > 0 Then
            Dim usefont As New Drawing.Font(ItemFont.FontFamily, ItemFont.Size * ZoomRatio, ItemFont.Style, ItemFont.Unit, ItemFont.GdiCharSet)
            ' From here rec is one cell wide and moves right one cell per pass.
            rec.Width = rec.Width / MaxDigit

            For T As Integer = 1 To MaxDigit
                Dim ROR As New Rectangle(rec.X, rec.Y, rec.Width, rec.Height)
                gr.DrawRectangle(MyPen, ROR)
                ' Cell T takes character Length - MaxDigit + T - 1 only when it exists. With
                ' MaxDigit 4 and "57", cells 1 and 2 stay empty, cell 3 gets "5" and cell 4 gets
                ' "7". Longer text keeps only its last MaxDigit characters.
                If MaxDigit - T + 1 <= Text.Length Then Common.DrawMillimetreText(gr, Text.Substring(Text.Length - MaxDigit + T - 1, 1), usefont, useBr, rec, StrFormat, _IsScreen)
                rec.X += rec.Width
            Next
            usefont.Dispose()
            ' rec was moved across the cells, so it is rebuilt from Loc before the whole-field
            ' outline is drawn.
            If DefineFactor AndAlso IsActive Then
                rec.X = Loc.X + ActiveFactor.Margin.Left
                rec.Y = Loc.Y + ActiveFactor.Margin.Top
                rec.Width = Loc.Width
                rec.Height = Loc.Height
                DrawRoundedRectangle(gr, ActivePen, rec, AccTools.SharedData.AppConfig.Factor.PrintRecCorners)
            End If
        Else
            If DefineFactor AndAlso IsActive Then gr.DrawLine(ActivePen, rec.X, rec.Y, rec.X, rec.Y + rec.Height)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Stretches Image into the margin-shifted Loc. If drawing fails, the error is reported and
    ''' shown instead of being thrown.
    ''' </summary>
    Public Function DrawImage(gr As Graphics, IsActive As Boolean, Loc As Drawing.Rectangle, ByRef Image As Bitmap) As Boolean
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return True
        Dim rec As New RectangleF
        rec.X = Loc.X + ActiveFactor.Margin.Left
        rec.Y = Loc.Y + ActiveFactor.Margin.Top
        rec.Width = Loc.Width
        rec.Height = Loc.Height


        If rec.Width > 0 Then
            If Image IsNot Nothing Then
                Try

                    gr.DrawImage(Image, rec.X, rec.Y, rec.Width, rec.Height)

                Catch ex As Exception
                    AccTools.Common.ReportErrors(ex, "", True)
                    azExceptionShow.Show(ex, "خطا", "وضعیت پیش بینی نشده احتمالا فایل داده شده تصویر نیست.")
                End Try
            End If
            ' The active frame here is a square-cornered rectangle, not the rounded one used for
            ' text.
            If DefineFactor AndAlso IsActive Then gr.DrawRectangle(ActivePen, rec.X, rec.Y, rec.Width, rec.Height)
        Else
            If DefineFactor AndAlso IsActive Then gr.DrawLine(ActivePen, rec.X, rec.Y, rec.X, rec.Y + rec.Height)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Decodes ImageFile into a bitmap, replaces every pixel's alpha with WatermarkTransparency and
    ''' stretches the result over Loc without a margin offset.
    ''' </summary>
    Public Function DrawWaretmarkImage(gr As Graphics, Loc As Drawing.Rectangle, ByVal ImageFile As Byte()) As Boolean
        If ImageFile Is Nothing Then Return True
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return True
        Dim rec As New RectangleF
        rec.X = Loc.X
        rec.Y = Loc.Y
        rec.Width = Loc.Width
        rec.Height = Loc.Height
        If rec.Width > 0 Then
            If ImageFile IsNot Nothing Then
                ' The stream stays open while MyImage is in use because GDI+ images decoded from a
                ' stream need it for their lifetime.
                Using ms As New MemoryStream(ImageFile)
                    Try
                        Dim MyImage As Bitmap = Drawing.Image.FromStream(ms)
                        Dim MyBitMp = New Bitmap(MyImage.Width, MyImage.Height)
                        For PixelY As Integer = 0 To MyBitMp.Height - 1
                            For PixelX As Integer = 0 To MyBitMp.Width - 1

                                Dim pix As Color = MyImage.GetPixel(PixelX, PixelY)
                                ' Only RGB is kept, so the source's own alpha is lost: fully
                                ' transparent pixels become partly opaque in their stored colour.
                                ' Calling GetPixel and SetPixel on every pixel makes the cost grow
                                ' with width times height.
                                pix = Color.FromArgb(AccTools.SharedData.AppConfig.Factor.WatermarkTransparency,
                                                     pix.R, pix.G, pix.B)

                                MyBitMp.SetPixel(PixelX, PixelY, pix)
                            Next
                        Next

                        gr.DrawImage(MyBitMp, rec.X, rec.Y, rec.Width, rec.Height)
                        MyBitMp.Dispose()
                        MyImage.Dispose()
                    Catch ex As Exception
                        AccTools.Common.ReportErrors(ex, "", True)
                        azExceptionShow.Show(ex, "خطا", "وضعیت پیش بینی نشده احتمالا فایل داده شده تصویر نیست.")

                    End Try
                End Using
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fills Loc with the factor's SellerBackground brush, taking coordinates as given.
    ''' </summary>
    Public Sub FillSellBuyRectangle(objGraphics As Graphics, Loc As RectangleF)
        objGraphics.FillRectangle(ActiveFactor.SellerBackground, Loc)


    End Sub
    ''' <summary>
    ''' Fills Loc with the factor's EvenBackground brush, taking coordinates as given.
    ''' </summary>
    Public Sub FillEvenRectangle(objGraphics As Graphics, Loc As RectangleF)
        objGraphics.FillRectangle(ActiveFactor.EvenBackground, Loc)


    End Sub
    ''' <summary>
    ''' Outlines Loc with four quarter arcs of the given diameter joined by four lines. A diameter
    ''' of 0 skips the arcs and gives a plain rectangle.
    ''' </summary>
    Public Sub DrawRoundedRectangle(objGraphics As Graphics, ByVal UsePen As Pen, Loc As RectangleF, ByVal m_diameter As Integer)
        Dim Rec As New RectangleF
        Rec = Loc

        ' The diameter is capped by both sides. For Loc 100x20 and diameter 30 it becomes 20, so
        ' the corners are 20x20 and the lines are inset by 10.
        If m_diameter > Loc.Width Then m_diameter = Loc.Width 'auto diameter
        If m_diameter > Loc.Height Then m_diameter = Loc.Height 'auto diameter
        ' start drawing our rectangle from the left, going down/up
        Dim cornerRect As New RectangleF(Loc.Location, New Size(m_diameter, m_diameter))

        ' upper-left corner
        If m_diameter > 0 Then objGraphics.DrawArc(UsePen, cornerRect, 180, 90)

        ' top side line
        objGraphics.DrawLine(UsePen, Loc.X + CInt(m_diameter / 2), Loc.Y, Loc.X + Loc.Width - CInt(m_diameter / 2), Loc.Y)

        ' move to upper right
        cornerRect.X = Rec.Right - m_diameter

        ' upper-right corner
        If m_diameter > 0 Then objGraphics.DrawArc(UsePen, cornerRect, 270, 90)

        ' right side line
        objGraphics.DrawLine(UsePen, Loc.X + Loc.Width, Loc.Y + CInt(m_diameter / 2), Loc.X + Loc.Width, Loc.Y + Loc.Height - CInt(m_diameter / 2))

        ' go to bottom right
        cornerRect.Y = Rec.Bottom - m_diameter

        ' lower-right corner
        If m_diameter > 0 Then objGraphics.DrawArc(UsePen, cornerRect, 0, 90)

        ' bottom side
        objGraphics.DrawLine(UsePen, Loc.X + CInt(m_diameter / 2), Loc.Y + Loc.Height, Loc.X + Loc.Width - CInt(m_diameter / 2), Loc.Y + Loc.Height)

        ' move to bottom left
        cornerRect.X = Rec.Left

        ' lower-left corner
        If m_diameter > 0 Then objGraphics.DrawArc(UsePen, cornerRect, 90, 90)

        ' left side
        objGraphics.DrawLine(UsePen, Loc.X, Loc.Y + CInt(m_diameter / 2), Loc.X, Loc.Y + Loc.Height - CInt(m_diameter / 2))

    End Sub
    ''' <summary>
    ''' Draws a rounded frame around a margin-shifted item, using ActivePen only for the active item
    ''' in design mode.
    ''' </summary>
    Private Sub DrawRectangle(gr As Drawing.Graphics, IsActive As Boolean, Loc As Drawing.Rectangle)
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return

        ' Loc is a structure passed by value, so the margin shift changes only this local copy.
        Loc.X = Loc.X + ActiveFactor.Margin.Left
        Loc.Y = Loc.Y + ActiveFactor.Margin.Top

        If DefineFactor AndAlso IsActive Then
            DrawRoundedRectangle(gr, ActivePen, Loc, AccTools.SharedData.AppConfig.Factor.PrintRecCorners)
        Else
            DrawRoundedRectangle(gr, MyPen, Loc, AccTools.SharedData.AppConfig.Factor.PrintRecCorners)
        End If
    End Sub
    ''' <summary>
    ''' Fills a margin-shifted rectangle with the seller background, using the same thin-item rule
    ''' as the other draw methods.
    ''' </summary>
    Private Sub DrawRectangleFill(gr As Drawing.Graphics, Loc As Drawing.Rectangle)
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return
        Loc.X = Loc.X + ActiveFactor.Margin.Left
        Loc.Y = Loc.Y + ActiveFactor.Margin.Top
        FillSellBuyRectangle(gr, Loc)
    End Sub
    ''' <summary>
    ''' Fills a margin-shifted rectangle with the even background, using the same thin-item rule.
    ''' </summary>
    Private Sub DrawRectangleFillEven(gr As Drawing.Graphics, Loc As Drawing.Rectangle)
        If Loc.Height <= 2 AndAlso Not DefineFactor Then Return
        Loc.X = Loc.X + ActiveFactor.Margin.Left
        Loc.Y = Loc.Y + ActiveFactor.Margin.Top
        FillEvenRectangle(gr, Loc)
    End Sub
    ''' <summary>
    ''' Shifts both endpoints by the page margins, then draws with ActivePen or MyPen under the same
    ''' rule as DrawRectangle.
    ''' </summary>
    Private Sub DrawLine(gr As Drawing.Graphics, IsActive As Boolean, Left As Integer, Top As Integer, Right As Integer, Bottom As Integer)
        Left = Left + ActiveFactor.Margin.Left
        Top = Top + ActiveFactor.Margin.Top
        Right = Right + ActiveFactor.Margin.Left
        Bottom = Bottom + ActiveFactor.Margin.Top
        If DefineFactor AndAlso IsActive Then
            gr.DrawLine(ActivePen, Left, Top, Right, Bottom)
        Else
            gr.DrawLine(MyPen, Left, Top, Right, Bottom)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' ContainsFocus being true means focus moved to another control on this form. The active item
    ''' is then cleared and the page repainted.
    ''' </summary>
    Private Sub pnlPaper_LostFocus(sender As Object, e As EventArgs) Handles pnlPaper.LostFocus
        If Me.ContainsFocus Then
            ActiveItem = ActiveItems.None
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Hit-tests a vertical line with a 1-unit tolerance on each side. For x = 50, P.X from 49 to
    ''' 51 matches while P.Y is within y1..y2 inclusive, so y1 must not exceed y2.
    ''' </summary>
    Private Function VertLineContains(y1 As Integer, y2 As Integer, x As Integer, P As Point) As Boolean
        Return (P.X <= x + 1 AndAlso P.X >= x - 1) AndAlso P.Y >= y1 AndAlso P.Y <= y2
    End Function
    ''' <summary>
    ''' Horizontal counterpart with the same tolerance on Y. x1 must not exceed x2.
    ''' </summary>
    Private Function HorizLineContains(x1 As Integer, x2 As Integer, y As Integer, P As Point) As Boolean
        Return P.X >= x1 AndAlso P.X <= x2 AndAlso P.Y >= y - 1 AndAlso P.Y <= y + 1
    End Function
    ''' <summary>
    ''' Acts only on a left single press in design mode. The second press of a double click is
    ''' ignored.
    ''' </summary>
    Private Sub pnlPaper_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseDown
        If Not DefineFactor Then Exit Sub
        If Not e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
        If e.Clicks > 1 Then Exit Sub
        MouseDownStart = e.Location
        AbortClick = False
        ' Click handling runs on press, after the press point is stored and AbortClick is reset.
        pnlPaper_Click(sender, e)
    End Sub

End Class
