' Wraps a chart in a user control whose menus let the user restyle it at run time: palette, 3D,
' title text, font, placement, border, shadow and colours, and the legend's font and title. It
' also saves the chart as an image and prints it. Data comes from the ChartValues table, and
' AddSeries binds one of its value columns to a series. Most handlers work on the first title, the
' first legend or the first chart area, so those must exist. Each group of choices shares one
' handler that checks only the clicked item and applies the matching setting, and a text panel
' edits either title live while keeping the starting text for Cancel.
Imports AlbeRias
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DorraTia

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ChartType1
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents miLegendBorderTypeDot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLegendBorderWidth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLegendBorderWidthValue As System.Windows.Forms.ToolStripTextBox

    ''' <summary>
    ''' Filled each time the text panel opens, from the chart title or the legend title, so that
    ''' btnCancelText can write it back.
    ''' </summary>
    Dim OrigTitleText As String 'عنوان اصلی نمودار هنگام ایجاد آن

    ''' <summary>
    ''' Records which element the shared gradient menu cmColorGradient is open for. It is set just
    ''' before that menu is shown.
    ''' </summary>
    Private GradientType As GradientSelectionType 'نوع زمینه گرادیانت

    ''' <summary>
    ''' The rows the chart shows: Title is the label on the X axis and Value1 to Value10 hold the
    ''' values of up to ten series. Show a column with AddSeries.
    ''' </summary>
    Public ReadOnly Property ChartValues As dsChart.ChartValuesDataTable
        Get
            Return dsoChart.ChartValues
        End Get
    End Property

    Public Property Title As String
        Get
            ' Reads and writes the first title only, so the chart must hold at least one title
            ' before this property is used.
            Return Chart1.Titles(0).Text
        End Get
        Set(ByVal value As String)
            Chart1.Titles(0).Text = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the column Value of ChartValues as a series named SeriesName. The designer's Series1
    ''' takes the first column, later ones get a series of the same kind.
    ''' </summary>
    Public Sub AddSeries(ByVal SeriesName As String, ByVal Value As ValueNames)
        ' Series(0) is reused while its YValueMembers is still empty, so the first call binds the
        ' existing series instead of adding one. For example, AddSeries("Sales", Value1) renames
        ' Series(0) to Sales and binds it to Value1. A later AddSeries("Cost", Value2) then adds a
        ' new series named Cost.
        Dim Serie As Series = Chart1.Series(0)
        If Serie.YValueMembers <> "" Then
            Serie = Chart1.Series.Add(SeriesName)
            ' The added series copies the chart type of the first series, so every series drawn by
            ' this control has the same kind.
            Serie.ChartType = Chart1.Series(0).ChartType
        End If
        Serie.Name = SeriesName
        Serie.XValueMember = "Title"
        ' ToString on the enum gives the member's name, such as "Value3", which is the name of the
        ' column to bind.
        Serie.YValueMembers = Value.ToString
        ' Rebinding makes every bound series read its points again, including the one just set up.
        Chart1.DataBind()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing takes the chart off the screen that holds it.
        Me.Dispose()
    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click
        ' A click on a series opens its options, as its item in the series menu does.
        Dim p As Point = Chart1.PointToClient(MousePosition)
        ' The click position is turned into chart coordinates before the hit test. Clicks on the
        ' background, axes or titles leave Hit.Series as Nothing and do nothing.
        Dim Hit As HitTestResult = Chart1.HitTest(p.X, p.Y)
        ' A throwaway menu item whose text is the series name stands in for the sender.
        If Hit.Series IsNot Nothing Then miSeries_Click(New ToolStripMenuItem(Hit.Series.Name), e)
    End Sub

    ''' <summary>
    ''' The format follows the extension of the chosen file name; JPEG when it names none of them.
    ''' </summary>
    Private Sub btnSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveImage.Click
        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim Format As Imaging.ImageFormat = Imaging.ImageFormat.Jpeg
        ' Upper-casing the extension lets any mix of letter case match, so "report.Png" gives
        ' ".PNG" and the file is saved as PNG.
        Select Case IO.Path.GetExtension(SaveFileDialog1.FileName).ToUpper
            Case ".BMP" : Format = Imaging.ImageFormat.Bmp
            Case ".EMF" : Format = Imaging.ImageFormat.Emf
            Case ".EXIF" : Format = Imaging.ImageFormat.Exif
            Case ".GIF" : Format = Imaging.ImageFormat.Gif
            Case ".PNG" : Format = Imaging.ImageFormat.Png
            Case ".TIFF" : Format = Imaging.ImageFormat.Tiff
            Case ".WMF" : Format = Imaging.ImageFormat.Wmf
        End Select
        Chart1.SaveImage(SaveFileDialog1.FileName, Format)
    End Sub

    Private Sub miPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrint.Click
        ' True shows the print dialog before printing.
        Chart1.Printing.Print(True)
    End Sub

    Private Sub miPrintOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrintOptions.Click
        Chart1.Printing.PageSetup()
    End Sub

    Private Sub miPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrintPreview.Click
        Chart1.Printing.PrintPreview()
    End Sub

    ''' <summary>
    ''' One handler serves every palette item: the clicked one is applied and checked, the rest
    ''' unchecked.
    ''' </summary>
    Private Sub miColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miColorNone.Click, miColorBerry.Click, miColorBright.Click, _
            miColorBrightPastel.Click, miColorChocolate.Click, miColorEarth.Click, miColorExcel.Click, miColorFire.Click, miColorGray.Click, _
            miColorLight.Click, miColorPastel.Click, miColorSeaGreen.Click, miColorSemitransparent.Click
        ' Each palette item is told apart by the Name of its control, read late-bound from the
        ' sender.
        Select Case sender.Name
            Case "miColorNone" : Chart1.Palette = ChartColorPalette.None
            Case "miColorBerry" : Chart1.Palette = ChartColorPalette.Berry
            Case "miColorBright" : Chart1.Palette = ChartColorPalette.Bright
            Case "miColorBrightPastel" : Chart1.Palette = ChartColorPalette.BrightPastel
            Case "miColorChocolate" : Chart1.Palette = ChartColorPalette.Chocolate
            Case "miColorEarth" : Chart1.Palette = ChartColorPalette.EarthTones
            Case "miColorExcel" : Chart1.Palette = ChartColorPalette.Excel
            Case "miColorFire" : Chart1.Palette = ChartColorPalette.Fire
            Case "miColorGray" : Chart1.Palette = ChartColorPalette.Grayscale
            Case "miColorLight" : Chart1.Palette = ChartColorPalette.Light
            Case "miColorPastel" : Chart1.Palette = ChartColorPalette.Pastel
            Case "miColorSeaGreen" : Chart1.Palette = ChartColorPalette.SeaGreen
            Case "miColorSemitransparent" : Chart1.Palette = ChartColorPalette.SemiTransparent
        End Select
        For Each mi As ToolStripMenuItem In miColorPalette.DropDownItems
            ' The check mark is set by identity, so the item the user clicked ends up as the only
            ' checked one.
            mi.Checked = (mi Is sender)
        Next
    End Sub

    Private Sub mi3DShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi3DShow.Click
        ' The menu's check state is flipped first and then copied to the chart, so the menu and
        ' the chart always agree. The title and legend toggles below work the same way.
        mi3DShow.Checked = Not mi3DShow.Checked
        Chart1.ChartAreas(0).Area3DStyle.Enable3D = mi3DShow.Checked
    End Sub

    Private Sub miTitleShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleShow.Click
        miTitleShow.Checked = Not miTitleShow.Checked
        Chart1.Titles(0).Visible = miTitleShow.Checked
    End Sub

    Private Sub miLegendShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendShow.Click
        miLegendShow.Checked = Not miLegendShow.Checked
        ShowLegend = miLegendShow.Checked
    End Sub

    ''' <summary>
    ''' The text panel edits the chart's title or the legend's title; its Tag keeps which. The text
    ''' shown when editing starts is kept in OrigTitleText for Cancel.
    ''' </summary>
    Private Sub miTitleText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleText.Click, miLegendTitle.Click
        ' The clicked menu item itself is kept in Tag. SetTitleText compares against it by
        ' identity to choose the title to change.
        pnlText.Tag = sender
        If sender Is miTitleText Then OrigTitleText = Chart1.Titles(0).Text Else OrigTitleText = Chart1.Legends(0).Title
        ' Setting the text raises TextChanged, which writes the same text back to the title, so
        ' the title stays unchanged until the user types.
        txtTextValue.Text = OrigTitleText
        pnlText.Visible = True
        txtTextValue.Focus()
    End Sub

    Private Sub SetTitleText(ByVal Text As String)
        ' The two checks cannot both match, because Tag holds a single menu item. With any other
        ' Tag, nothing changes.
        If pnlText.Tag Is miTitleText Then Chart1.Titles(0).Text = Text
        If pnlText.Tag Is miLegendTitle Then Chart1.Legends(0).Title = Text
    End Sub

    Private Sub txtTextValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextValue.TextChanged
        ' The title follows the text as it is typed.
        SetTitleText(txtTextValue.Text)
    End Sub

    Private Sub btnSaveText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveText.Click
        ' The title already follows the text as it is typed. Saving writes it once more and then
        ' closes the panel.
        SetTitleText(txtTextValue.Text)
        pnlText.Visible = False
    End Sub

    Private Sub btnCancelText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelText.Click
        ' Because typing has already changed the title, Cancel has to put the saved starting text
        ' back rather than just hide the panel.
        SetTitleText(OrigTitleText)
        pnlText.Visible = False
    End Sub

    ''' <summary>
    ''' The font dialog also offers the colour; Cancel leaves the title as it was.
    ''' </summary>
    Private Sub miTitleFontSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleFontSelect.Click
        ' The dialog opens on the title's current font and colour, so pressing OK without changes
        ' keeps them.
        FontDialog1.Font = Chart1.Titles(0).Font
        FontDialog1.Color = Chart1.Titles(0).ForeColor
        If FontDialog1.ShowDialog = DialogResult.OK Then
            Chart1.Titles(0).Font = FontDialog1.Font
            Chart1.Titles(0).ForeColor = FontDialog1.Color
        End If
    End Sub

    Private Sub miLegendFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendFont.Click
        ' The same pattern as the title font, applied to the legend's item text.
        FontDialog1.Font = Chart1.Legends(0).Font
        FontDialog1.Color = Chart1.Legends(0).ForeColor
        If FontDialog1.ShowDialog = DialogResult.OK Then
            Chart1.Legends(0).Font = FontDialog1.Font
            Chart1.Legends(0).ForeColor = FontDialog1.Color
        End If
    End Sub

    Private Sub miLegendTitleFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendTitleFont.Click
        ' The legend's heading has its own font and colour, separate from the legend's item text.
        FontDialog1.Font = Chart1.Legends(0).TitleFont
        FontDialog1.Color = Chart1.Legends(0).TitleForeColor
        If FontDialog1.ShowDialog = DialogResult.OK Then
            Chart1.Legends(0).TitleFont = FontDialog1.Font
            Chart1.Legends(0).TitleForeColor = FontDialog1.Color
        End If
    End Sub

    Private Sub miTitleFontStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleFontShadow.Click, miTitleFontEmboss.Click, _
                                                                                                       miTitleFontEmbed.Click, miTitleFontFrame.Click
        ' Exactly one text style stays checked.
        miTitleFontShadow.Checked = (sender Is miTitleFontShadow)
        miTitleFontEmboss.Checked = (sender Is miTitleFontEmboss)
        miTitleFontEmbed.Checked = (sender Is miTitleFontEmbed)
        miTitleFontFrame.Checked = (sender Is miTitleFontFrame)
        ' Only one item is checked by now, so exactly one of these four lines assigns a style.
        If miTitleFontShadow.Checked Then Chart1.Titles(0).TextStyle = TextStyle.Shadow
        If miTitleFontEmboss.Checked Then Chart1.Titles(0).TextStyle = TextStyle.Emboss
        If miTitleFontEmbed.Checked Then Chart1.Titles(0).TextStyle = TextStyle.Embed
        If miTitleFontFrame.Checked Then Chart1.Titles(0).TextStyle = TextStyle.Frame
    End Sub

    Private Sub miTitleLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleLocTop.Click, miTitleLocRight.Click, _
                                                                                                miTitleLocLeft.Click, miTitleLocBottom.Click
        ' These work like the text-style group: first the checks are set by identity, then the one
        ' checked item sets the docking side.
        miTitleLocTop.Checked = (sender Is miTitleLocTop)
        miTitleLocRight.Checked = (sender Is miTitleLocRight)
        miTitleLocLeft.Checked = (sender Is miTitleLocLeft)
        miTitleLocBottom.Checked = (sender Is miTitleLocBottom)
        If miTitleLocTop.Checked Then Chart1.Titles(0).Docking = Docking.Top
        If miTitleLocRight.Checked Then Chart1.Titles(0).Docking = Docking.Right
        If miTitleLocLeft.Checked Then Chart1.Titles(0).Docking = Docking.Left
        If miTitleLocBottom.Checked Then Chart1.Titles(0).Docking = Docking.Bottom
    End Sub

    Private Sub miTitleTextAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleTextAlignRight.Click, _
                                                                                                      miTitleTextAlignCenter.Click, miTitleTextAlignLeft.Click
        miTitleTextAlignRight.Checked = (sender Is miTitleTextAlignRight)
        miTitleTextAlignCenter.Checked = (sender Is miTitleTextAlignCenter)
        miTitleTextAlignLeft.Checked = (sender Is miTitleTextAlignLeft)
        ' Each alignment choice keeps the title vertically centred and only moves it sideways.
        If miTitleTextAlignRight.Checked Then Chart1.Titles(0).Alignment = ContentAlignment.MiddleRight
        If miTitleTextAlignCenter.Checked Then Chart1.Titles(0).Alignment = ContentAlignment.MiddleCenter
        If miTitleTextAlignLeft.Checked Then Chart1.Titles(0).Alignment = ContentAlignment.MiddleLeft
    End Sub

    Private Sub miTitleBorderType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleBorderTypeNotSet.Click, miTitleBorderTypeSolid.Click, _
            miTitleBorderTypeDash.Click, miTitleBorderTypeDashDot.Click, miTitleBorderTypeDashDotDot.Click, miTitleBorderTypeDot.Click
        ' NotSet is one of the choices here, and its check mark is managed like the others.
        miTitleBorderTypeNotSet.Checked = (sender Is miTitleBorderTypeNotSet)
        miTitleBorderTypeSolid.Checked = (sender Is miTitleBorderTypeSolid)
        miTitleBorderTypeDash.Checked = (sender Is miTitleBorderTypeDash)
        miTitleBorderTypeDashDot.Checked = (sender Is miTitleBorderTypeDashDot)
        miTitleBorderTypeDashDotDot.Checked = (sender Is miTitleBorderTypeDashDotDot)
        miTitleBorderTypeDot.Checked = (sender Is miTitleBorderTypeDot)
        If miTitleBorderTypeNotSet.Checked Then Chart1.Titles(0).BorderDashStyle = ChartDashStyle.NotSet
        If miTitleBorderTypeSolid.Checked Then Chart1.Titles(0).BorderDashStyle = ChartDashStyle.Solid
        If miTitleBorderTypeDash.Checked Then Chart1.Titles(0).BorderDashStyle = ChartDashStyle.Dash
        If miTitleBorderTypeDashDot.Checked Then Chart1.Titles(0).BorderDashStyle = ChartDashStyle.DashDot
        If miTitleBorderTypeDashDotDot.Checked Then Chart1.Titles(0).BorderDashStyle = ChartDashStyle.DashDotDot
        If miTitleBorderTypeDot.Checked Then Chart1.Titles(0).BorderDashStyle = ChartDashStyle.Dot
    End Sub

    Private Sub miTitleBorderWidthValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleBorderWidthValue.TextChanged
        ' The same limits as the legend's border width.
        If Not IsNumeric(miTitleBorderWidthValue.Text) Then
            ' A blank or whitespace-only box is passed over in silence, so the user can clear it
            ' while typing. Any other non-numeric text shows the number message.
            If miTitleBorderWidthValue.Text.Trim.Length > 0 Then DalsaTor.Show(MsgNumber)
        ElseIf CDbl(miTitleBorderWidthValue.Text) > 20 Then
            DalsaTor.Show("حداکثر 20 قابل قبول است")
        Else
            ' CInt rounds halves to the nearest even number, so "2.5" gives a width of 2 and "3.5"
            ' gives 4.
            Chart1.Titles(0).BorderWidth = CInt(CDbl(miTitleBorderWidthValue.Text))
        End If
    End Sub

    Private Sub miTitleShadowDistValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleShadowDistValue.TextChanged
        ' The same checks as the border width, with an upper limit of 100 instead of 20.
        If Not IsNumeric(miTitleShadowDistValue.Text) Then
            If miTitleShadowDistValue.Text.Trim.Length > 0 Then DalsaTor.Show(MsgNumber)
        ElseIf CDbl(miTitleShadowDistValue.Text) > 100 Then
            DalsaTor.Show(Msg100)
        Else
            ' The value is rounded in the same way as the border width before it becomes the
            ' shadow offset.
            Chart1.Titles(0).ShadowOffset = CInt(CDbl(miTitleShadowDistValue.Text))
        End If
    End Sub

    Private Sub miTitleBackColorType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleBackColorType.Click
        GradientType = GradientSelectionType.Title
        ' The gradient menu opens at the mouse pointer, after GradientType has recorded that the
        ' choice is for the title.
        cmColorGradient.Show(MousePosition)
    End Sub

    ''' <summary>
    ''' The colour items of the title and the legend: the dialog starts on the current colour, and
    ''' Cancel leaves it.
    ''' </summary>
    Private Sub miTitleColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miTitleBackColorFirst.Click, miTitleBackColorSecond.Click, _
            miTitleBorderColor.Click, miTitleShadowColor.Click, miLegendShadowColor.Click
        ' The first pass starts the dialog on the current colour of the element the sender stands
        ' for.
        If sender Is miTitleBackColorFirst Then ColorDialog1.Color = Chart1.Titles(0).BackColor
        If sender Is miTitleBackColorSecond Then ColorDialog1.Color = Chart1.Titles(0).BackSecondaryColor
        If sender Is miTitleBorderColor Then ColorDialog1.Color = Chart1.Titles(0).BorderColor
        If sender Is miTitleShadowColor Then ColorDialog1.Color = Chart1.Titles(0).ShadowColor
        If sender Is miLegendShadowColor Then ColorDialog1.Color = Chart1.Legends(0).ShadowColor
        ' Cancel leaves before the second pass, so no colour changes.
        If ColorDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        ' The second pass writes the chosen colour back to the element matched in the first pass.
        If sender Is miTitleBackColorFirst Then Chart1.Titles(0).BackColor = ColorDialog1.Color
        If sender Is miTitleBackColorSecond Then Chart1.Titles(0).BackSecondaryColor = ColorDialog1.Color
        If sender Is miTitleBorderColor Then Chart1.Titles(0).BorderColor = ColorDialog1.Color
        If sender Is miTitleShadowColor Then Chart1.Titles(0).ShadowColor = ColorDialog1.Color
        If sender Is miLegendShadowColor Then Chart1.Legends(0).ShadowColor = ColorDialog1.Color
    End Sub
End Class
