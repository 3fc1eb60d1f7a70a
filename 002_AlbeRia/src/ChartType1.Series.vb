' Handles the series-editing side of a chart user control: menu clicks set chart types, gradient
' styles, colors and legend text on the series of Chart1, and two public properties plus one
' overload expose menu and legend visibility and per-series type to callers. Most handlers find
' the series being edited by reading a ToolStripMenuItem stored in pnlSeriesOption.Tag and using
' its Text as the series name. That Tag must therefore hold an item whose Text matches a series
' before any per-series edit runs. Chart-type choices split three ways: some apply to every
' series, some to the selected series only, and some are refused with a message when the chart
' holds more than one series. The gradient menu is shared between series, title and legend, and
' GradientType decides which one receives the style.
Imports DorraTia
Partial Public Class ChartType1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Message passed to DalsaTor.Show when a chart type that needs exactly one series is chosen
    ''' while Chart1 has more than one.
    ''' </summary>
    Private Const Msg1Seri As String = "این نوع نمودار فقط در حالت وجود یک سری قابل استفاده است"

    ''' <summary>
    ''' Ten consecutive members numbered 1 to 10, so each member's integer value equals the number
    ''' in its name; none is zero, so a default-initialised variable of this type holds no named
    ''' member.
    ''' </summary>
    Public Enum ValueNames
        Value1 = 1
        Value2 = 2
        Value3 = 3
        Value4 = 4
        Value5 = 5
        Value6 = 6
        Value7 = 7
        Value8 = 8
        Value9 = 9
        Value10 = 10
    End Enum
    ''' <summary>
    ''' Single handler for all chart-type menu items. It identifies the clicked item by its Name, so
    ''' a designer item that is renamed falls through every Case and only the button caption
    ''' changes.
    ''' </summary>
    Private Sub miChartTypePoint_Click(sender As Object, e As EventArgs) Handles miChartTypeArea.Click, miChartTypeBar.Click, miChartTypeBoxPlot.Click, _
            miChartTypeBubble.Click, miChartTypeCandlestick.Click, miChartTypeColumn.Click, miChartTypeDoughnut.Click, miChartTypeErrorBar.Click, _
            miChartTypeFastLine.Click, miChartTypeFastPoint.Click, miChartTypeFunnel.Click, miChartTypeKagi.Click, miChartTypeLine.Click, _
            miChartTypePie.Click, miChartTypePoint.Click, miChartTypePointAndFigure.Click, miChartTypePolar.Click, miChartTypePyramid.Click, _
            miChartTypeRadar.Click, miChartTypeRange.Click, miChartTypeSplineRange.Click, miChartTypeRangeBar.Click, miChartTypeRangeColumn.Click, _
            miChartTypeRenko.Click, miChartTypeSpline.Click, _
            miChartTypeSplineArea.Click, miChartTypeStackedArea.Click, miChartTypeStackedArea100.Click, miChartTypeStackedBar.Click, _
            miChartTypeStackedBar100.Click, miChartTypeStackedColumn.Click, miChartTypeStackedColumn100.Click, miChartTypeStepLine.Click, _
            miChartTypeStock.Click, miChartTypeTreeLineBreak.Click
        ' The Tag is cast before the branch is chosen. Only the branches that use SeriesItem.Text
        ' dereference it, so the all-series branches work even with an empty Tag.
        Dim SeriesItem As ToolStripMenuItem = CType(pnlSeriesOption.Tag, Windows.Forms.ToolStripMenuItem)
        Dim mi As ToolStripMenuItem
        ' sender is typed Object, so .name is resolved late at run time and compared against the
        ' exact Name strings below.
        Select Case sender.name
            Case "miChartTypePoint"
                ' Per-series types such as this change only the series named by the selected
                ' item's Text, so a series with that name must exist in Chart1.Series.
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Case "miChartTypeArea"
                ' Whole-chart types are written to every series so all of them share one type;
                ' with no series the loop does nothing.
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.Area
                Next
            Case "miChartTypeBar"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.Bar
                Next
            Case "miChartTypeBoxPlot"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.BoxPlot
            Case "miChartTypeBubble"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Bubble
            Case "miChartTypeCandlestick"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.Candlestick
                Next
            Case "miChartTypeColumn"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.Column
                Next
            Case "miChartTypeDoughnut"
                ' Types in this single-series group are refused when more than one series exists.
                ' The count check runs before SeriesItem is dereferenced, so with two series, for
                ' example, the message shows and no series changes.
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    ' Reached with zero or one series; with one series, SeriesItem.Text must name
                    ' that series.
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                End If
            Case "miChartTypeErrorBar"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.ErrorBar
                Next
            Case "miChartTypeFastLine"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            Case "miChartTypeFastPoint"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.FastPoint
            Case "miChartTypeFunnel"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Funnel
                End If
            Case "miChartTypeKagi"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Kagi
                End If
            Case "miChartTypeLine"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Case "miChartTypePie"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Pie
                End If
            Case "miChartTypePoint"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Case "miChartTypePointAndFigure"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.PointAndFigure
                End If
            Case "miChartTypePolar"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Polar
                End If
            Case "miChartTypePyramid"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Pyramid
                End If
            Case "miChartTypeRadar"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Radar
                End If
            Case "miChartTypeRange"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.Range
                Next
            Case "miChartTypeRangeBar"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.RangeBar
                Next
            Case "miChartTypeRangeColumn"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.RangeColumn
                Next
            Case "miChartTypeRenko"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Renko
                End If
            Case "miChartTypeSpline"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Case "miChartTypeSplineArea"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.SplineArea
                Next
            Case "miChartTypeSplineRange"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.SplineRange
                Next
            Case "miChartTypeStackedArea"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.StackedArea
                Next
            Case "miChartTypeStackedArea100"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.StackedArea100
                Next
            Case "miChartTypeStackedBar"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.StackedBar
                Next
            Case "miChartTypeStackedBar100"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.StackedBar100
                Next
            Case "miChartTypeStackedColumn"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
                Next
            Case "miChartTypeStackedColumn100"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn100
                Next
            Case "miChartTypeStepLine"
                Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.StepLine
            Case "miChartTypeStock"
                For Each St As DataVisualization.Charting.Series In Chart1.Series
                    St.ChartType = DataVisualization.Charting.SeriesChartType.Stock
                Next
            Case "miChartTypeTreeLineBreak"
                If Chart1.Series.Count > 1 Then
                    DalsaTor.Show(Msg1Seri)
                Else
                    ' The menu item is spelled TreeLineBreak but the chart type it sets is
                    ' ThreeLineBreak; the Case string must match the item's Name, not the enum
                    ' member.
                    Chart1.Series(SeriesItem.Text).ChartType = DataVisualization.Charting.SeriesChartType.ThreeLineBreak
                End If
        End Select
        ' Runs after every branch, including one that only showed the message, so the button
        ' caption always shows the text of the last clicked item.
        mi = CType(sender, Windows.Forms.ToolStripMenuItem)
        btnSeriesChartType.Text = mi.Text
    End Sub
    Private Sub lblSeriesGradiant_Click(sender As Object, e As EventArgs) Handles lblSeriesGradiant.Click
        ' The gradient menu opens at lblSeriesGradiant's Location, mapped to screen coordinates
        ' through btnSeriesChartType.
        cmColorGradient.Show(Me.btnSeriesChartType.PointToScreen(lblSeriesGradiant.Location))
    End Sub
    Private Sub txtSeriesText_TextChanged(sender As Object, e As EventArgs) Handles txtSeriesText.TextChanged
        ' Legend text follows each change only while the checkbox is ticked; with it cleared, text
        ' changes do not reach the chart.
        If cbSeriesChangeName.Checked = True Then
            Dim SeriesItem As ToolStripMenuItem = CType(pnlSeriesOption.Tag, Windows.Forms.ToolStripMenuItem)
            ' LegendText is changed rather than the series Name, so the key that the other
            ' handlers pass to Chart1.Series(SeriesItem.Text) stays valid.
            Chart1.Series(SeriesItem.Text).LegendText = txtSeriesText.Text
        End If
    End Sub
    Private Sub pnlSeriesColor1_Click(sender As Object, e As EventArgs) Handles pnlSeriesColor1.Click
        Dim SeriesItem As ToolStripMenuItem = CType(pnlSeriesOption.Tag, Windows.Forms.ToolStripMenuItem)
        ' The dialog is seeded with the current color, so pressing OK without picking a new one
        ' keeps it unchanged; Cancel leaves both the series and the swatch panel as they were.
        ColorDialog1.Color = Chart1.Series(SeriesItem.Text).Color
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Chart1.Series(SeriesItem.Text).Color = ColorDialog1.Color
            ' The panel serves as a swatch, so it mirrors the color just given to the series.
            pnlSeriesColor1.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub pnlSeriesColor2_Click(sender As Object, e As EventArgs) Handles pnlSeriesColor2.Click
        Dim SeriesItem As ToolStripMenuItem = CType(pnlSeriesOption.Tag, Windows.Forms.ToolStripMenuItem)
        ' Same pattern as the first swatch, but for BackSecondaryColor, the second color a series
        ' background gradient blends toward.
        ColorDialog1.Color = Chart1.Series(SeriesItem.Text).BackSecondaryColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Chart1.Series(SeriesItem.Text).BackSecondaryColor = ColorDialog1.Color
            pnlSeriesColor2.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub cbSeriesChangeName_CheckedChanged(sender As Object, e As EventArgs) Handles cbSeriesChangeName.CheckedChanged
        ' Keeps the text box usable only while renaming is enabled, matching the guard in
        ' txtSeriesText_TextChanged.
        txtSeriesText.Enabled = cbSeriesChangeName.Checked
    End Sub

    ''' <summary>
    ''' Targets the shared gradient menu can act on; GradientType holds one of these, and
    ''' miGradiantNone_Click uses it to route the chosen style.
    ''' </summary>
    Private Enum GradientSelectionType
        Title
        Legend
        Series
    End Enum

    ''' <summary>
    ''' One handler for all eight gradient items. It behaves like a radio group, checking the
    ''' clicked item and clearing the rest, then applies the style to the target chosen by
    ''' GradientType.
    ''' </summary>
    Private Sub miGradiantNone_Click(sender As Object, e As EventArgs) Handles miGradiantNone.Click, miGradiantLeftRight.Click,
        miGradiantCenter.Click, miGradiantDiagonalLeft.Click, miGradiantDiagonalRight.Click, miGradiantHorizontalCenter.Click,
        miGradiantVerticalCenter.Click, miGradiantTopBottom.Click
        ' Starts at None so that a sender matching no item still yields a defined style.
        Dim newGrad As DataVisualization.Charting.GradientStyle = DataVisualization.Charting.GradientStyle.None
        ' Each block below sets both newGrad and its item's check mark, so after the eight tests
        ' exactly one item is checked when sender is one of them. Clicking Center, for example,
        ' leaves newGrad = Center with the other seven items unchecked.
        If sender Is miGradiantNone Then
            newGrad = DataVisualization.Charting.GradientStyle.None
            miGradiantNone.Checked = True
        Else
            miGradiantNone.Checked = False
        End If
        If sender Is miGradiantLeftRight Then
            newGrad = DataVisualization.Charting.GradientStyle.LeftRight
            miGradiantLeftRight.Checked = True
        Else
            miGradiantLeftRight.Checked = False
        End If
        If sender Is miGradiantCenter Then
            newGrad = DataVisualization.Charting.GradientStyle.Center
            miGradiantCenter.Checked = True
        Else
            miGradiantCenter.Checked = False
        End If
        If sender Is miGradiantDiagonalLeft Then
            newGrad = DataVisualization.Charting.GradientStyle.DiagonalLeft
            miGradiantDiagonalLeft.Checked = True
        Else
            miGradiantDiagonalLeft.Checked = False
        End If
        If sender Is miGradiantDiagonalRight Then
            newGrad = DataVisualization.Charting.GradientStyle.DiagonalRight
            miGradiantDiagonalRight.Checked = True
        Else
            miGradiantDiagonalRight.Checked = False
        End If
        If sender Is miGradiantHorizontalCenter Then
            newGrad = DataVisualization.Charting.GradientStyle.HorizontalCenter
            miGradiantHorizontalCenter.Checked = True
        Else
            miGradiantHorizontalCenter.Checked = False
        End If
        If sender Is miGradiantTopBottom Then
            newGrad = DataVisualization.Charting.GradientStyle.TopBottom
            miGradiantTopBottom.Checked = True
        Else
            miGradiantTopBottom.Checked = False
        End If
        If sender Is miGradiantVerticalCenter Then
            newGrad = DataVisualization.Charting.GradientStyle.VerticalCenter
            miGradiantVerticalCenter.Checked = True
        Else
            miGradiantVerticalCenter.Checked = False
        End If
        ' Only the Series branch updates lblSeriesGradiant's caption; title and legend changes
        ' show no caption here.
        If GradientType = GradientSelectionType.Series Then
            ' sender is typed Object, so .Text is late-bound and read from the clicked menu item.
            lblSeriesGradiant.Text = sender.Text
            Dim SeriesItem As ToolStripMenuItem = CType(pnlSeriesOption.Tag, Windows.Forms.ToolStripMenuItem)
            Chart1.Series(SeriesItem.Text).BackGradientStyle = newGrad
        ElseIf GradientType = GradientSelectionType.Title Then
            ' The title and legend branches touch only index 0, so Chart1 needs at least one title
            ' or one legend, respectively, when GradientType selects them.
            Chart1.Titles(0).BackGradientStyle = newGrad
        ElseIf GradientType = GradientSelectionType.Legend Then
            Chart1.Legends(0).BackGradientStyle = newGrad
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the whole ToolStrip1 bar with no backing field of its own. The getter reads
    ''' ToolStrip1.Visible, which WinForms reports as False while the control is not actually
    ''' displayed, even after it was set True.
    ''' </summary>
    Public Property ShowMenu As Boolean
        Get
            Return ToolStrip1.Visible
        End Get
        Set(ByVal value As Boolean)
            ToolStrip1.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Acts on the first legend only; any other legends keep their own Enabled flag.
    ''' </summary>
    Public Property ShowLegend As Boolean
        Get
            Return Chart1.Legends(0).Enabled
        End Get
        Set(ByVal value As Boolean)
            Chart1.Legends(0).Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Lets callers set a series type by series name directly, with no single-series check and no
    ''' update to the menu or the button caption.
    ''' </summary>
    Public Overloads Sub ChartType(Series As String, ChartType As DataVisualization.Charting.SeriesChartType)
        Chart1.Series(Series).ChartType = ChartType
    End Sub
End Class
