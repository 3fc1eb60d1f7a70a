' Edits the active factor's page setup through a margins dialog and redraws drag previews on the
' paper panel. On OK, the paper size, colours, date options and print format are copied back. The
' new printable area's change in width and height is then used to widen and shift the layout
' rectangles. Page buttons and the page combo keep each other in step. The two DrawLocation
' overloads clamp a dragged rectangle or guide line to the margin area, repaint the old region and
' draw the preview. They share ActiveFactor, Paper, ZoomRatio and OldY.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports DorraTia
Imports AccData.AccData
Imports AccData.clsConstant
Imports AccData.clsEnum
Imports AccData.clsEnums
Imports AccData.DataInfo
Imports AccData.SetInfo
Imports AccWin.AccTools.clsToolsEnums

Partial Public Class FactorPrint
    Inherits AccTools.BaseFormRad

#Region " Handles "

    Private Sub miMargins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMargins.Click
        Using fmMargins As New PaperMargins
            fmMargins.pnlPaper.Size = New Size(Paper.Width, Paper.Height)
            fmMargins.txtWidth.Value = Paper.Width
            fmMargins.txtHeight.Value = Paper.Height

            Try
                ' Right and bottom padding are the gaps between the margin rectangle's far edges
                ' and the paper edges. For example, paper 210 wide with Margin.X 10 and Width 190
                ' gives Right 200 and right padding 10. Any exception while filling the dialog is
                ' swallowed, so the dialog still opens with the fields set so far.
                fmMargins.pnlPaper.Padding = New Padding(ActiveFactor.Margin.X, ActiveFactor.Margin.Y,
                                                         Paper.Width - ActiveFactor.Margin.Right, Paper.Height - ActiveFactor.Margin.Bottom)

                fmMargins.txtUp.Value = fmMargins.pnlPaper.Padding.Top
                fmMargins.txtLeft.Value = fmMargins.pnlPaper.Padding.Left
                fmMargins.txtRight.Value = fmMargins.pnlPaper.Padding.Right
                fmMargins.txtDown.Value = fmMargins.pnlPaper.Padding.Bottom

                ' The checkbox is ticked only when a non-transparent seller background colour is
                ' stored.
                fmMargins.cbPrintBackColor.Checked = ActiveFactor.SellerBackground.Color <> Color.Transparent
                fmMargins.btnBackgroundColor.BackColor = ActiveFactor.SellerBackground.Color

                fmMargins.txtDateSeparator.Text = ActiveFactor.DateSeparator
                fmMargins.cbPrintCentury.Checked = ActiveFactor.PrintCentury

                fmMargins.cbEvenColor.Checked = ActiveFactor.EvenBackground.Color <> Color.Transparent
                fmMargins.btnEvenColor.BackColor = ActiveFactor.EvenBackground.Color

                fmMargins.cbPrintFormat.SelectedIndex = ActiveFactor.PrintFormat
            Catch ex As Exception

            End Try

            If fmMargins.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The paper size is read back from the panel's size, so the dialog must resize
                ' pnlPaper for a size change to take effect.
                Paper.Width = fmMargins.pnlPaper.Width
                Paper.Height = fmMargins.pnlPaper.Height
                SetPictureSize()

                ' An unticked colour box is stored as Transparent, which is what unticks it the
                ' next time the dialog is opened.
                If fmMargins.cbPrintBackColor.Checked Then
                    ActiveFactor.SellerBackground.Color = fmMargins.btnBackgroundColor.BackColor
                Else
                    ActiveFactor.SellerBackground.Color = Color.Transparent
                End If

                If fmMargins.cbEvenColor.Checked Then
                    ActiveFactor.EvenBackground.Color = fmMargins.btnEvenColor.BackColor
                Else
                    ActiveFactor.EvenBackground.Color = Color.Transparent
                End If

                ActiveFactor.PrintFormat = fmMargins.cbPrintFormat.SelectedIndex
                ActiveFactor.DateSeparator = fmMargins.txtDateSeparator.Text
                ActiveFactor.PrintCentury = fmMargins.cbPrintCentury.Checked

                ActiveFactor.Margin.X = fmMargins.pnlPaper.Padding.Left
                ActiveFactor.Margin.Y = fmMargins.pnlPaper.Padding.Top

                ' The old size must be captured before Margin is overwritten, because every
                ' adjustment below is the difference between new and old.
                Dim OldWidth As Integer = ActiveFactor.Margin.Width
                Dim OldHeight As Integer = ActiveFactor.Margin.Height

                ' The printable width is the panel width minus both side paddings, e.g. 210 - (15
                ' + 10) = 185.
                ActiveFactor.Margin.Width = fmMargins.pnlPaper.Width - (fmMargins.pnlPaper.Padding.Right + fmMargins.pnlPaper.Padding.Left)
                ActiveFactor.Margin.Height = fmMargins.pnlPaper.Height - (fmMargins.pnlPaper.Padding.Bottom + fmMargins.pnlPaper.Padding.Top)

                ' Full-width blocks grow or shrink by the same width change, e.g. old 190 and new
                ' 185 shrink each by 5.
                ActiveFactor.TitleLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.BuyerLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.SellerLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.DescriptionLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.SummaryLoc.Width += ActiveFactor.Margin.Width - OldWidth

                ' The two signature boxes share the width change equally. The Double from / is
                ' rounded when stored as Integer, so a change of -5 gives -2.5, which rounds to
                ' even as -2.
                ActiveFactor.SellerSignLoc.Width += (ActiveFactor.Margin.Width - OldWidth) / 2
                ActiveFactor.BuyerSignLoc.Width += (ActiveFactor.Margin.Width - OldWidth) / 2

                ActiveFactor.PayableAlphabetLoc.Width += ActiveFactor.Margin.Width - OldWidth

                ' Blocks below the body keep their distance from the bottom margin by moving down
                ' by the height change.
                ActiveFactor.DescriptionLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ' The description label also moves horizontally by the full width change.
                ActiveFactor.DescriptionLblLoc.Offset(ActiveFactor.Margin.Width - OldWidth, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SummaryLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SellerSignLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ' The buyer signature moves right by half the width change, so it stays beside the
                ' resized seller signature.
                ActiveFactor.BuyerSignLoc.Offset((ActiveFactor.Margin.Width - OldWidth) / 2, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.PayableAlphabetLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)

                ActiveFactor.AvarezLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.AvarezLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.DiscontLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.DiscontLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.HamlLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.HamlLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.PrePayLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.PrePayLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.PayableLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.PayableLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SumLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SumLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SellTypeLblLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SellTypeLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.ValueSumLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)

                ' Redraw the preview with the new sizes and positions.
                Refresh()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Changing SelectedIndex raises cbPageNumber_SelectedIndexChanged, which updates the buttons
    ''' and redraws.
    ''' </summary>
    Private Sub btnPagePrev_Click(sender As System.Object, e As System.EventArgs) Handles btnPagePrev.Click
        If cbPageNumber.SelectedIndex > 0 Then cbPageNumber.SelectedIndex -= 1
    End Sub
    Private Sub btnPageNext_Click(sender As System.Object, e As System.EventArgs) Handles btnPageNext.Click
        If cbPageNumber.SelectedIndex < cbPageNumber.Items.Count - 1 Then cbPageNumber.SelectedIndex += 1
    End Sub
    ''' <summary>
    ''' Each button is enabled only when a page exists in its direction; an empty list disables
    ''' both.
    ''' </summary>
    Private Sub cbPageNumber_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbPageNumber.SelectedIndexChanged
        btnPagePrev.Enabled = cbPageNumber.SelectedIndex > 0
        btnPageNext.Enabled = cbPageNumber.SelectedIndex < cbPageNumber.Items.Count - 1
        Refresh()
    End Sub

    ''' <summary>
    ''' After a Yes answer to the confirmation, the layout is reset with LoadDefalts(1), then the
    ''' picture is resized and redrawn.
    ''' </summary>
    Private Sub miInitialState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miInitialState.Click
        If DalsaTor.Show("آیا می‌خواهید همه تغییرات شما در این فرم از بین بروند؟" & vbNewLine & vbNewLine & _
                         "<BLU>در صورت تایید نمای ظاهری فاكتور به صورت اولیه درمی‌آید.</BLU>" & vbNewLine, _
                    "دقت نمایید", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            LoadDefalts(1)
            SetPictureSize()
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Same as miInitialState_Click, but the layout is reset with LoadDefalts(2).
    ''' </summary>
    Private Sub miInitialState2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miInitialState2.Click
        If DalsaTor.Show("آیا می‌خواهید همه تغییرات شما در این فرم از بین بروند؟" & vbNewLine & vbNewLine & _
                         "در صورت تایید نمای ظاهری فاكتور به صورت اولیه درمی‌آید" & vbNewLine, _
                    "دقت نمایید", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            LoadDefalts(2)
            SetPictureSize()
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Previews a rectangle moved by subtracting Move from its position. Each axis is clamped to 0
    ''' through the margin size, inclusive. For example, X 50 with Move.X -20 gives 70, a negative
    ''' result becomes 0, and a result past Margin.Width becomes Margin.Width.
    ''' </summary>
    Private Sub DrawLocation(ByVal Loc As Rectangle, ByVal Move As Point)

        If Not DefineFactor Then Exit Sub
        ' Nothing is drawn unless the factor is in define mode and the mouse has actually moved.
        If Move.X = 0 AndAlso Move.Y = 0 Then Exit Sub

        Dim NewLoc As Rectangle = Loc
        Dim tmp As Integer = Loc.X - Move.X
        If tmp >= 0 AndAlso tmp < ActiveFactor.Margin.Width Then
            NewLoc.X = tmp
        ElseIf tmp > 0 Then
            NewLoc.X = ActiveFactor.Margin.Width
        Else
            NewLoc.X = 0
        End If
        tmp = Loc.Y - Move.Y
        If tmp >= 0 AndAlso tmp < ActiveFactor.Margin.Height Then
            NewLoc.Y = tmp
        ElseIf tmp > 0 Then
            NewLoc.Y = ActiveFactor.Margin.Height
        Else
            NewLoc.Y = 0
        End If

        ' The status strip shows the rectangle before the move.
        tspInfo.Text = RectToStr(Loc)

        Using g As Graphics = pnlPaper.CreateGraphics
            ' The union of the old and new rectangles covers both the stale preview and the new
            ' one. It is scaled to pixels by DPM*ZoomRatio, and width and height are doubled to
            ' over-cover the edges.
            Loc = Rectangle.Union(Loc, NewLoc)
            Loc.X = CInt(Loc.X * (DPM * ZoomRatio))
            Loc.Y = CInt(Loc.Y * (DPM * ZoomRatio))
            Loc.Width = CInt(Loc.Width * (DPM * ZoomRatio * 2))
            Loc.Height = CInt(Loc.Height * (DPM * ZoomRatio * 2))

            ' Update repaints synchronously, so the old preview is erased before the new one is
            ' drawn on top.
            pnlPaper.Invalidate(Loc)
            pnlPaper.Update()

            ' The graphics are set to millimetres times zoom, so DrawRectangle can take layout
            ' coordinates directly.
            g.PageUnit = GraphicsUnit.Millimeter
            g.PageScale = ZoomRatio
            DrawRectangle(g, False, NewLoc)
        End Using
    End Sub
    ''' <summary>
    ''' Previews a guide line at position Loc - Move, between StartPoint and EndPoint. A vertical
    ''' line is clamped by margin width and a horizontal one by margin height. The empty Then
    ''' branches keep in-range values unchanged.
    ''' </summary>
    Private Sub DrawLocation(ByVal Loc As Integer, ByVal Move As Integer, Vertical As Boolean, StartPoint As Integer, EndPoint As Integer)

        If Not DefineFactor Then Exit Sub
        If Move = 0 Then Exit Sub

        Dim NewLoc As Integer = Loc - Move
        If Vertical Then
            If NewLoc >= 0 AndAlso NewLoc < ActiveFactor.Margin.Width Then
            ElseIf NewLoc > 0 Then
                NewLoc = ActiveFactor.Margin.Width
            Else
                NewLoc = 0
            End If
        Else
            If NewLoc >= 0 AndAlso NewLoc < ActiveFactor.Margin.Height Then
            ElseIf NewLoc > 0 Then
                NewLoc = ActiveFactor.Margin.Height
            Else
                NewLoc = 0
            End If
        End If


        tspInfo.Text = Loc.ToString

        ' The area to erase is a band 5 units thick around OldY, the line drawn by the previous
        ' call, stretched along the line's extent.
        Dim OldRect As Rectangle
        Using g As Graphics = pnlPaper.CreateGraphics
            If Vertical Then
                OldRect.X = OldY - 2
                OldRect.Width = 5
                OldRect.Y = StartPoint - 1
                OldRect.Height = EndPoint - StartPoint + 2
            Else
                OldRect.Y = OldY - 2
                OldRect.Height = 5
                OldRect.X = StartPoint
                OldRect.Width = EndPoint - StartPoint
            End If
            ' This uses the same layout-to-pixel scaling as the rectangle overload, with the size
            ' doubled.
            OldRect.X = CInt(OldRect.X * (DPM * ZoomRatio))
            OldRect.Y = CInt(OldRect.Y * (DPM * ZoomRatio))
            OldRect.Width = CInt(OldRect.Width * (DPM * ZoomRatio * 2))
            OldRect.Height = CInt(OldRect.Height * (DPM * ZoomRatio * 2))

            pnlPaper.Invalidate(OldRect)
            pnlPaper.Update()

            g.PageUnit = GraphicsUnit.Millimeter
            g.PageScale = ZoomRatio

            If Vertical Then
                DrawLine(g, False, NewLoc, StartPoint, NewLoc, EndPoint)
            Else
                DrawLine(g, False, StartPoint, NewLoc, EndPoint, NewLoc)
            End If

            ' The drawn position is remembered in OldY so the next call erases this line. One
            ' field serves both orientations.
            OldY = NewLoc
        End Using
    End Sub
#End Region

End Class
