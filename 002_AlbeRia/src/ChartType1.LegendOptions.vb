' Adds handlers for the context-menu items and option panels that let the user restyle the chart's
' first legend and its first chart area's 3D view. The legend and 3D handlers write each change to
' Chart1 as soon as it is made. The 3D panel snapshots the chart's current settings into the
' controls' Tag properties when it opens. Reset and Cancel restore from that snapshot, Save simply
' hides the panels, and Default loads fixed values. A series submenu is rebuilt from Chart1.Series
' each time it opens, and picking an entry loads that series into the series panel.
Imports System.Windows.Forms.DataVisualization.Charting
Imports DorraTia
Imports FenletorTools

Partial Public Class ChartType1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shared by the numeric text-box handlers below and shown whenever non-blank text cannot be
    ''' read as a number.
    ''' </summary>
    Private Const MsgNumber As String = "لطفاً فقط عدد وارد کنید"
    Private Const Msg100 As String = "حداکثر 100 قابل قبول است"

    ''' <summary>
    ''' Runs on every keystroke, so the box is checked each time. Blank or whitespace text is
    ''' ignored without a message, and values above 100 are refused. Anything else is rounded to an
    ''' integer offset, for example "4.6" becomes 5.
    ''' </summary>
    Private Sub miLegendShadowDistValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendShadowDistValue.TextChanged
        If Not IsNumeric(miLegendShadowDistValue.Text) Then
            If miLegendShadowDistValue.Text.Trim.Length > 0 Then DalsaTor.Show(MsgNumber)
        Else
            If CDbl(miLegendShadowDistValue.Text) > 100 Then
                DalsaTor.Show(Msg100)
            Else
                ' CDbl then CInt accepts decimal input but rounds half to even, so "2.5" gives 2
                ' and "3.5" gives 4.
                Chart1.Legends(0).ShadowOffset = CInt(CDbl(miLegendShadowDistValue.Text))
            End If
        End If
    End Sub

    Private Sub miLegendBorderColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendBorderColor.Click
        ColorDialog1.Color = Chart1.Legends(0).BorderColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            Chart1.Legends(0).BorderColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' All six border-style items share this handler. Each If either applies its style, when it is
    ''' the sender, or unchecks its own item, so only the clicked item can be left checked. The
    ''' handler never sets the sender's own Checked state.
    ''' </summary>
    Private Sub miLegendBorderType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendBorderTypeNotSet.Click, _
                                                                                                         miLegendBorderTypeSolid.Click, _
                                                                                                         miLegendBorderTypeDash.Click, _
                                                                                                         miLegendBorderTypeDashDot.Click, _
                                                                                                         miLegendBorderTypeDashDotDot.Click, _
                                                                                                         miLegendBorderTypeDot.Click
        If sender Is miLegendBorderTypeNotSet Then
            Chart1.Legends(0).BorderDashStyle = ChartDashStyle.NotSet
        Else
            miLegendBorderTypeNotSet.Checked = False
        End If
        If sender Is miLegendBorderTypeDash Then
            Chart1.Legends(0).BorderDashStyle = ChartDashStyle.Dash
        Else
            miLegendBorderTypeDash.Checked = False
        End If
        If sender Is miLegendBorderTypeDashDot Then
            Chart1.Legends(0).BorderDashStyle = ChartDashStyle.DashDot
        Else
            miLegendBorderTypeDashDot.Checked = False
        End If
        If sender Is miLegendBorderTypeDashDotDot Then
            Chart1.Legends(0).BorderDashStyle = ChartDashStyle.DashDotDot
        Else
            miLegendBorderTypeDashDotDot.Checked = False
        End If
        If sender Is miLegendBorderTypeDot Then
            Chart1.Legends(0).BorderDashStyle = ChartDashStyle.Dot
        Else
            miLegendBorderTypeDot.Checked = False
        End If
        If sender Is miLegendBorderTypeSolid Then
            Chart1.Legends(0).BorderDashStyle = ChartDashStyle.Solid
        Else
            miLegendBorderTypeSolid.Checked = False
        End If
    End Sub

    Private Sub miLegendBackColorType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendBackColorType.Click
        ' Records that the gradient menu about to open is for the legend, so the shared menu knows
        ' which element to apply its choice to.
        GradientType = GradientSelectionType.Legend
        ' MousePosition is in screen coordinates, which is what ContextMenuStrip.Show expects, so
        ' the menu opens at the cursor.
        cmColorGradient.Show(MousePosition)
    End Sub

    ''' <summary>
    ''' Shared by the three alignment items. The sender is checked and the other two are cleared
    ''' first, so exactly one branch below applies. "Right" maps to Far and "Left" maps to Near.
    ''' </summary>
    Private Sub miLegendTextAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendTextAlignRight.Click, _
                                                   miLegendTextAlignCenter.Click, _
                                                   miLegendTextAlignLeft.Click
        miLegendTextAlignRight.Checked = (sender Is miLegendTextAlignRight)
        miLegendTextAlignCenter.Checked = (sender Is miLegendTextAlignCenter)
        miLegendTextAlignLeft.Checked = (sender Is miLegendTextAlignLeft)

        If miLegendTextAlignRight.Checked Then
            Chart1.Legends(0).Alignment = Drawing.StringAlignment.Far
        ElseIf miLegendTextAlignCenter.Checked Then
            Chart1.Legends(0).Alignment = Drawing.StringAlignment.Center
        ElseIf miLegendTextAlignLeft.Checked Then
            Chart1.Legends(0).Alignment = Drawing.StringAlignment.Near
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens on the current colour, so cancelling leaves the legend unchanged.
    ''' </summary>
    Private Sub miLegendBackColorFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendBackColorFirst.Click
        ColorDialog1.Color = Chart1.Legends(0).BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            Chart1.Legends(0).BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' This is the second colour used for the legend background gradient; the first colour is set
    ''' by the handler above.
    ''' </summary>
    Private Sub miLegendBackColorSecond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendBackColorSecond.Click
        ColorDialog1.Color = Chart1.Legends(0).BackSecondaryColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            Chart1.Legends(0).BackSecondaryColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the shadow handler above, but caps the value at 20. For example,
    ''' "25" shows the limit message and "7.5" sets a width of 8.
    ''' </summary>
    Private Sub miLegendBorderWidthValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendBorderWidthValue.TextChanged
        If Not IsNumeric(miLegendBorderWidthValue.Text) Then
            If miLegendBorderWidthValue.Text.Trim.Length > 0 Then DalsaTor.Show(MsgNumber)
        Else
            If CDbl(miLegendBorderWidthValue.Text) > 20 Then
                DalsaTor.Show("حداکثر 20 قابل قبول است")
            Else
                Chart1.Legends(0).BorderWidth = CInt(CDbl(miLegendBorderWidthValue.Text))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the border-style handler: the sender docks the legend and every other
    ''' location item is unchecked.
    ''' </summary>
    Private Sub miLegendLocTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLegendLocTop.Click, _
                                                                                      miLegendLocRight.Click, _
                                                                                      miLegendLocLeft.Click, _
                                                                                      miLegendLocBottom.Click
        If sender Is miLegendLocTop Then
            Chart1.Legends(0).Docking = Docking.Top
        Else
            miLegendLocTop.Checked = False
        End If
        If sender Is miLegendLocRight Then
            Chart1.Legends(0).Docking = Docking.Right
        Else
            miLegendLocRight.Checked = False
        End If
        If sender Is miLegendLocLeft Then
            Chart1.Legends(0).Docking = Docking.Left
        Else
            miLegendLocLeft.Checked = False
        End If
        If sender Is miLegendLocBottom Then
            Chart1.Legends(0).Docking = Docking.Bottom
        Else
            miLegendLocBottom.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the 3D panel filled with the chart's current 3D settings. Assigning each control's
    ''' Value may raise its ValueChanged handler, which writes the same value back to the chart.
    ''' </summary>
    Private Sub mi3DOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi3DOptions.Click
        pnlOptions.Visible = True
        pnl3DOption.Visible = True
        pnl3DOption.Dock = DockStyle.Fill
        txt3DInclination.Value = Chart1.ChartAreas(0).Area3DStyle.Inclination
        txt3DPointDepth.Value = Chart1.ChartAreas(0).Area3DStyle.PointDepth
        txt3DPointGap.Value = Chart1.ChartAreas(0).Area3DStyle.PointGapDepth
        ' Captured before the perspective is loaded, because the perspective handler unchecks the
        ' right-angle box. That in turn clears IsRightAngleAxes on the chart.
        Dim rightAngle As Boolean = Chart1.ChartAreas(0).Area3DStyle.IsRightAngleAxes
        txt3DPerspective.Value = Chart1.ChartAreas(0).Area3DStyle.Perspective
        txt3DRotation.Value = Chart1.ChartAreas(0).Area3DStyle.Rotation
        txt3DWallWidth.Value = Chart1.ChartAreas(0).Area3DStyle.WallWidth
        Select Case Chart1.ChartAreas(0).Area3DStyle.LightStyle
            Case LightStyle.None
                rb3DLightStyleNone.Checked = True
            Case LightStyle.Simplistic
                rb3DLightStyleSimple.Checked = True
            Case LightStyle.Realistic
                rb3DLightStyleRealistic.Checked = True
        End Select
        ' Set after the perspective is loaded, because a perspective change unchecks this box.
        cb3DRightAngle.Checked = rightAngle

        ' These Tags form the snapshot that btnResetOptions_Click restores. They must be taken
        ' after all the controls are loaded so that they match the chart.
        txt3DInclination.Tag = txt3DInclination.Value
        txt3DPointDepth.Tag = txt3DPointDepth.Value
        txt3DPointGap.Tag = txt3DPointGap.Value
        txt3DPerspective.Tag = txt3DPerspective.Value
        txt3DRotation.Tag = txt3DRotation.Value
        txt3DWallWidth.Tag = txt3DWallWidth.Value
        ' For light style, each button's state is kept.
        rb3DLightStyleNone.Tag = rb3DLightStyleNone.Checked
        rb3DLightStyleSimple.Tag = rb3DLightStyleSimple.Checked
        rb3DLightStyleRealistic.Tag = rb3DLightStyleRealistic.Checked
        cb3DRightAngle.Tag = cb3DRightAngle.Checked
    End Sub

    Private Sub txt3DInclination_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3DInclination.ValueChanged
        ' Convert.ToInt32 on the Decimal value rounds to the nearest even integer.
        Chart1.ChartAreas(0).Area3DStyle.Inclination = Convert.ToInt32(txt3DInclination.Value)
    End Sub

    Private Sub txt3DRotation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3DRotation.ValueChanged
        Chart1.ChartAreas(0).Area3DStyle.Rotation = Convert.ToInt32(txt3DRotation.Value)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked, so
    ''' this can run twice per choice. Each run reads whichever button is currently checked, so the
    ''' result is the same. If no button is checked, the chart is left unchanged.
    ''' </summary>
    Private Sub rb3DLightStyleNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3DLightStyleRealistic.CheckedChanged, _
                                                                                     rb3DLightStyleNone.CheckedChanged, _
                                                                                     rb3DLightStyleSimple.CheckedChanged
        If rb3DLightStyleNone.Checked Then
            Chart1.ChartAreas(0).Area3DStyle.LightStyle = LightStyle.None
        ElseIf rb3DLightStyleSimple.Checked Then
            Chart1.ChartAreas(0).Area3DStyle.LightStyle = LightStyle.Simplistic
        ElseIf rb3DLightStyleRealistic.Checked Then
            Chart1.ChartAreas(0).Area3DStyle.LightStyle = LightStyle.Realistic
        End If
    End Sub

    Private Sub cb3DRightAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb3DRightAngle.CheckedChanged
        Chart1.ChartAreas(0).Area3DStyle.IsRightAngleAxes = cb3DRightAngle.Checked
    End Sub

    Private Sub txt3DPerspective_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3DPerspective.ValueChanged
        ' Unchecking right-angle axes first means cb3DRightAngle_CheckedChanged clears
        ' IsRightAngleAxes before the new perspective is applied.
        cb3DRightAngle.Checked = False
        Chart1.ChartAreas(0).Area3DStyle.Perspective = Convert.ToInt32(txt3DPerspective.Value)
    End Sub

    Private Sub txt3DPointDepth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3DPointDepth.ValueChanged
        Chart1.ChartAreas(0).Area3DStyle.PointDepth = Convert.ToInt32(txt3DPointDepth.Value)
    End Sub

    Private Sub txt3DPointGap_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3DPointGap.ValueChanged
        Chart1.ChartAreas(0).Area3DStyle.PointGapDepth = Convert.ToInt32(txt3DPointGap.Value)
    End Sub

    Private Sub txt3DWallWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3DWallWidth.ValueChanged
        Chart1.ChartAreas(0).Area3DStyle.WallWidth = Convert.ToInt32(txt3DWallWidth.Value)
    End Sub

    ''' <summary>
    ''' Edits were already applied as they were made, so saving only hides the panels. The Tag
    ''' snapshot is kept until the panel is opened again.
    ''' </summary>
    Private Sub btnSaveOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveOptions.Click
        pnl3DOption.Visible = False
        pnlSeriesOption.Visible = False
        pnlOptions.Visible = False
    End Sub

    Private Sub btnResetOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetOptions.Click
        ' Each assignment raises the control's change handler, which pushes the restored value to
        ' the chart. Perspective is restored before the right-angle box, so the perspective
        ' handler's unchecking is overridden by the saved state.
        If pnl3DOption.Visible Then
            txt3DInclination.Value = CDec(txt3DInclination.Tag)
            txt3DPointDepth.Value = CDec(txt3DPointDepth.Tag)
            txt3DPointGap.Value = CDec(txt3DPointGap.Tag)
            txt3DPerspective.Value = CDec(txt3DPerspective.Tag)
            txt3DRotation.Value = CDec(txt3DRotation.Tag)
            txt3DWallWidth.Value = CDec(txt3DWallWidth.Tag)
            ' All three saved button states are reapplied, so the one whose Tag is True ends up
            ' checked.
            rb3DLightStyleNone.Checked = CBool(rb3DLightStyleNone.Tag)
            rb3DLightStyleSimple.Checked = CBool(rb3DLightStyleSimple.Tag)
            rb3DLightStyleRealistic.Checked = CBool(rb3DLightStyleRealistic.Tag)
            cb3DRightAngle.Checked = CBool(cb3DRightAngle.Tag)
        ElseIf pnlSeriesOption.Visible Then

        End If
    End Sub

    Private Sub btnDefaultOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultOptions.Click
        If pnl3DOption.Visible Then
            ' These are fixed values. As in Reset, the right-angle box is set after perspective,
            ' because setting perspective to 0 would otherwise leave it unchecked.
            txt3DInclination.Value = 30
            txt3DPointDepth.Value = 100
            txt3DPointGap.Value = 100
            txt3DPerspective.Value = 0
            txt3DRotation.Value = 30
            txt3DWallWidth.Value = 7
            rb3DLightStyleRealistic.Checked = True
            cb3DRightAngle.Checked = True
        ElseIf pnlSeriesOption.Visible Then

        End If
    End Sub

    Private Sub btnCancelOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelOptions.Click
        ' Restores the snapshot first, because btnResetOptions_Click only acts while pnl3DOption
        ' is still visible. Hiding the panels before this call would skip the restore.
        btnResetOptions_Click(sender, e)
        pnl3DOption.Visible = False
        pnlOptions.Visible = False
        pnlSeriesOption.Visible = False
    End Sub

    ''' <summary>
    ''' This is not wired with Handles; ddSeries_DropDownOpening attaches it to each generated item.
    ''' The menu item's text is the series name and is used to look the series up in Chart1.Series.
    ''' </summary>
    Private Sub miSeries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pnlOptions.Visible = True
        pnlSeriesOption.Visible = True
        pnlSeriesOption.Dock = DockStyle.Fill
        ' The clicked item is kept on the panel so that the series being edited can be found again
        ' later.
        pnlSeriesOption.Tag = sender
        Dim senderItem As ToolStripMenuItem = DirectCast(pnlSeriesOption.Tag, ToolStripMenuItem)
        txtSeriesText.Text = Chart1.Series.Item(senderItem.Text).LegendText
        ' When the series has no legend text, its name is shown instead. For example, a series
        ' "Sales" with an empty LegendText displays "Sales".
        If txtSeriesText.Text.Trim = String.Empty Then txtSeriesText.Text = senderItem.Text
        pnlSeriesColor1.BackColor = Chart1.Series.Item(senderItem.Text).Color
        pnlSeriesColor2.BackColor = Chart1.Series.Item(senderItem.Text).BackSecondaryColor
    End Sub

    Private Sub ddSeries_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddSeries.DropDownOpening
        ' The list is rebuilt on every opening so that it matches the series currently in the
        ' chart. Each item's text is the series name that miSeries_Click uses as its lookup key.
        ddSeries.DropDownItems.Clear()
        For Each serie As Series In Chart1.Series
            Dim miSeries As New ToolStripMenuItem
            miSeries.Text = serie.Name
            AddHandler miSeries.Click, AddressOf miSeries_Click
            ddSeries.DropDownItems.Add(miSeries)
        Next
    End Sub

    Private Sub btnSeriesChartType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeriesChartType.Click
        ' Point.Empty is the button's top-left corner. PointToScreen converts it to screen
        ' coordinates, so the chart-type menu opens over the button.
        cmChartType.Show(btnSeriesChartType.PointToScreen(Drawing.Point.Empty))
    End Sub
End Class
