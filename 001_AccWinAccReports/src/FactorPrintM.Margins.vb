' Backs the invoice layout designer form with four features: a paper-and-margins dialog, page
' stepping, resetting the layout to defaults, and live drag feedback for rectangles and lines. The
' margins dialog is seeded from ActiveFactor and Paper, and on OK writes the values back. It also
' shifts or stretches the layout rectangles by however much the printable area changed. The two
' DrawLocation overloads draw a temporary outline straight onto pnlPaper while dragging. Before
' each draw they force a repaint of the previous outline's area, and the line overload keeps the
' last drawn position in OldY between calls.
Imports System.Drawing.Printing
Imports AccData
Imports AccTools
Imports DorraTia
Imports AccTools.FactorPrint
Imports AccData.AccountDataSet
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad

#Region "Paper"

    ''' <summary>
    ''' Round-trips the layout settings through the PaperMargins dialog; nothing in ActiveFactor or
    ''' Paper changes unless the dialog returns OK.
    ''' </summary>
    Private Sub miMargins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miMargins.Click
        Using PaperMargins As New PaperMargins

            PaperMargins.pnlPaper.Size = New Size(Paper.Width, Paper.Height)
            PaperMargins.txtWidth.Value = Paper.Width
            PaperMargins.txtHeight.Value = Paper.Height

            ' Any exception while seeding skips the remaining assignments, and the dialog still
            ' opens with those controls left at their own values.
            Try
                ' Padding is stored as distances from each paper edge, while Margin is a
                ' rectangle, so right and bottom come from Paper minus Margin.Right/Bottom; e.g.
                ' paper width 210, Margin.X 10, Margin.Width 190 gives Right 200 and a right
                ' padding of 10.
                PaperMargins.pnlPaper.Padding = New Padding(ActiveFactor.Margin.X, ActiveFactor.Margin.Y, Paper.Width - ActiveFactor.Margin.Right, Paper.Height - ActiveFactor.Margin.Bottom)
                PaperMargins.txtUp.Value = PaperMargins.pnlPaper.Padding.Top
                PaperMargins.txtLeft.Value = PaperMargins.pnlPaper.Padding.Left
                PaperMargins.txtRight.Value = PaperMargins.pnlPaper.Padding.Right
                PaperMargins.txtDown.Value = PaperMargins.pnlPaper.Padding.Bottom

                ' Color.Transparent serves as the "do not print" value, so each checkbox is
                ' derived from whether the stored color differs from it.
                PaperMargins.cbPrintBackColor.Checked = ActiveFactor.SellerBackground.Color <> Color.Transparent
                PaperMargins.btnBackgroundColor.BackColor = ActiveFactor.SellerBackground.Color

                PaperMargins.txtDateSeparator.Text = ActiveFactor.DateSeparator
                PaperMargins.cbPrintCentury.Checked = ActiveFactor.PrintCentury

                PaperMargins.cbEvenColor.Checked = ActiveFactor.EvenBackground.Color <> Color.Transparent
                PaperMargins.btnEvenColor.BackColor = ActiveFactor.EvenBackground.Color

                PaperMargins.cbPrintFormat.SelectedIndex = ActiveFactor.PrintFormat
            Catch ex As Exception

            End Try
            ' The panel's size and padding after the dialog closes are treated as the new paper
            ' size and margins.
            If PaperMargins.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Paper.Width = PaperMargins.pnlPaper.Width
                Paper.Height = PaperMargins.pnlPaper.Height
                ' Runs after Paper changes so the picture is resized to the new paper before the
                ' repaint below.
                SetPictureSize()
                ' An unchecked box stores Transparent, which the next opening of the dialog reads
                ' back as unchecked.
                If PaperMargins.cbPrintBackColor.Checked Then
                    ActiveFactor.SellerBackground.Color = PaperMargins.btnBackgroundColor.BackColor
                Else
                    ActiveFactor.SellerBackground.Color = Color.Transparent
                End If
                If PaperMargins.cbEvenColor.Checked Then
                    ActiveFactor.EvenBackground.Color = PaperMargins.btnEvenColor.BackColor
                Else
                    ActiveFactor.EvenBackground.Color = Color.Transparent
                End If
                ActiveFactor.PrintFormat = PaperMargins.cbPrintFormat.SelectedIndex
                ActiveFactor.DateSeparator = PaperMargins.txtDateSeparator.Text
                ActiveFactor.PrintCentury = PaperMargins.cbPrintCentury.Checked
                ActiveFactor.Margin.X = PaperMargins.pnlPaper.Padding.Left
                ActiveFactor.Margin.Y = PaperMargins.pnlPaper.Padding.Top
                ' The old size must be captured before Margin is overwritten, because every
                ' adjustment below uses the difference new minus old.
                Dim OldWidth As Integer = ActiveFactor.Margin.Width
                Dim OldHeight As Integer = ActiveFactor.Margin.Height
                ' Inverse of the padding set-up above: 210 - (10 + 10) = 190, so Margin.Right
                ' stays 10 short of the paper edge.
                ActiveFactor.Margin.Width = PaperMargins.pnlPaper.Width - (PaperMargins.pnlPaper.Padding.Right + PaperMargins.pnlPaper.Padding.Left)
                ActiveFactor.Margin.Height = PaperMargins.pnlPaper.Height - (PaperMargins.pnlPaper.Padding.Bottom + PaperMargins.pnlPaper.Padding.Top)
                ' Full-width blocks grow by the full width change, so widening the margin area by
                ' 20 widens each of them by 20.
                ActiveFactor.TitleLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.BuyerLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.SellerLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.DescriptionLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ActiveFactor.SummaryLoc.Width += ActiveFactor.Margin.Width - OldWidth
                ' The two signature boxes share the extra width: each grows by half, and the buyer
                ' box below also moves right by that half. A change of 20 gives +10 to each. The
                ' half is converted back to Integer, so an odd change is rounded.
                ActiveFactor.SellerSignLoc.Width += (ActiveFactor.Margin.Width - OldWidth) / 2
                ActiveFactor.BuyerSignLoc.Width += (ActiveFactor.Margin.Width - OldWidth) / 2
                ActiveFactor.PayableAlphabetLoc.Width += ActiveFactor.Margin.Width - OldWidth

                ' Blocks anchored to the bottom of the printable area move down by the height
                ' change and keep their width.
                ActiveFactor.DescriptionLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ' This label also moves horizontally by the full width change, so it keeps its
                ' distance from the right edge.
                ActiveFactor.DescriptionLblLoc.Offset(ActiveFactor.Margin.Width - OldWidth, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SummaryLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
                ActiveFactor.SellerSignLoc.Offset(0, ActiveFactor.Margin.Height - OldHeight)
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
                ' Repaints the form so the new paper size and moved blocks show at once.
                Me.Refresh()
            End If
        End Using

    End Sub

#End Region

#Region "Pages"

    Private Sub btnPagePrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPagePrev.Click
        ' Stops at the first page; stepping changes only the selection, and the
        ' SelectedIndexChanged handler does the rest.
        If cbPageNumber.SelectedIndex > 0 Then
            cbPageNumber.SelectedIndex -= 1
        End If
    End Sub

    Private Sub btnPageNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPageNext.Click
        ' With an empty list Count - 1 is -1, so this never steps forward.
        If cbPageNumber.SelectedIndex < cbPageNumber.Items.Count - 1 Then
            cbPageNumber.SelectedIndex += 1
        End If
    End Sub

    ''' <summary>
    ''' Enables each arrow button only when a step in its direction exists, then redraws the newly
    ''' selected page.
    ''' </summary>
    Private Sub cbPageNumber_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPageNumber.SelectedIndexChanged
        btnPagePrev.Enabled = cbPageNumber.SelectedIndex > 0
        btnPageNext.Enabled = cbPageNumber.SelectedIndex < cbPageNumber.Items.Count - 1
        Me.Refresh()
    End Sub

#End Region

#Region "InitialState"

    Private Sub miInitialState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miInitialState.Click
        If DalsaTor.Show("آیا می‌خواهید همه تغییرات شما در این فرم از بین بروند؟" & vbCrLf & vbCrLf &
                     "<BLU>در صورت تایید نمای ظاهری فاكتور به صورت اولیه درمی‌آید.</BLU>" & vbCrLf,
                     "دقت نمایید", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Reloads the first default layout only after a Yes answer, then resizes the picture
            ' before repainting, as in the margins dialog.
            LoadDefalts(1)
            SetPictureSize()
            Me.Refresh()
        End If
    End Sub

    Private Sub miInitialState2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miInitialState2.Click
        If DalsaTor.Show("آیا می‌خواهید همه تغییرات شما در این فرم از بین بروند؟" & vbCrLf & vbCrLf &
                     "در صورت تایید نمای ظاهری فاكتور به صورت اولیه درمی‌آید" & vbCrLf,
                     "دقت نمایید", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Same as the handler above, but passes 2 to LoadDefalts.
            LoadDefalts(2)
            SetPictureSize()
            Me.Refresh()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Draws drag feedback for a rectangle: Loc is the current position, and Move is subtracted
    ''' from it to get the new one.
    ''' </summary>
    Private Sub DrawLocation(ByVal Loc As Rectangle, ByVal Move As Point)
        ' Feedback is drawn only while DefineFactor is set, and a zero move draws nothing.
        If Not DefineFactor Then Return
        If Move.X = 0 AndAlso Move.Y = 0 Then Return
        Dim NewLoc As Rectangle = Loc
        ' Each axis is clamped to 0 to Margin size; e.g. Margin.Width 190, Loc.X 180, Move.X -20
        ' gives 200, stored as 190, while Move.X 200 gives -20, stored as 0.
        If Loc.X - Move.X >= 0 AndAlso Loc.X - Move.X < ActiveFactor.Margin.Width Then
            NewLoc.X = Loc.X - Move.X
        ElseIf Loc.X - Move.X > 0 Then
            NewLoc.X = ActiveFactor.Margin.Width
        Else
            NewLoc.X = 0
        End If
        If Loc.Y - Move.Y >= 0 AndAlso Loc.Y - Move.Y < ActiveFactor.Margin.Height Then
            NewLoc.Y = Loc.Y - Move.Y
        ElseIf Loc.Y - Move.Y > 0 Then
            NewLoc.Y = ActiveFactor.Margin.Height
        Else
            NewLoc.Y = 0
        End If
        ' The status text shows the position before the move.
        tspInfo.Text = RectToStr(Loc)
        Using G As Graphics = pnlPaper.CreateGraphics()
            ' The union of old and new positions covers both the outline being erased and the one
            ' about to be drawn.
            Loc = Rectangle.Union(Loc, NewLoc)
            Loc.X *= DPM * ZoomRatio
            Loc.Y *= DPM * ZoomRatio
            ' Position and size are scaled by DPM * ZoomRatio into panel pixels; the size is
            ' doubled, so the repainted area extends past the union.
            Loc.Width *= DPM * ZoomRatio * 2
            Loc.Height *= DPM * ZoomRatio * 2
            ' Update forces the invalidated area to repaint immediately, so the old outline is
            ' gone before the new one is drawn on the raw surface.
            pnlPaper.Invalidate(Loc)
            pnlPaper.Update()
            ' Drawing uses millimetre units scaled by ZoomRatio, matching the DPM * ZoomRatio
            ' scaling used for the invalidated area.
            G.PageUnit = GraphicsUnit.Millimeter
            G.PageScale = ZoomRatio
            ' NewLoc keeps Loc's width and height, so only the outline's position changes.
            DrawRectangle(G, False, NewLoc)
        End Using
    End Sub

    ''' <summary>
    ''' Line form of the drag feedback: Vertical draws at x = NewLoc from StartPoint to EndPoint;
    ''' otherwise it draws at y = NewLoc.
    ''' </summary>
    Private Sub DrawLocation(ByVal Loc As Integer, ByVal Move As Integer, ByVal Vertical As Boolean, ByVal StartPoint As Integer, ByVal EndPoint As Integer)
        If Not DefineFactor Then Return
        If Move = 0 Then Return
        Dim NewLoc As Integer = Loc - Move
        If Vertical Then
            ' Vertical lines are clamped to Margin.Width and horizontal ones to Margin.Height; the
            ' empty branch leaves an in-range value unchanged.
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
        Dim Rec As Rectangle
        Using G As Graphics = pnlPaper.CreateGraphics()
            ' The erase strip is centred on OldY, the position drawn by the previous call, not on
            ' Loc: 5 wide around it, plus 1 extra at each end for vertical lines.
            If Vertical Then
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
            Rec.X *= DPM * ZoomRatio
            Rec.Y *= DPM * ZoomRatio
            Rec.Width *= DPM * ZoomRatio * 2
            Rec.Height *= DPM * ZoomRatio * 2
            ' Erases the previous line before the new one is drawn, using the same scaling and
            ' doubling as the rectangle overload.
            pnlPaper.Invalidate(Rec)
            pnlPaper.Update()
            G.PageUnit = GraphicsUnit.Millimeter
            G.PageScale = ZoomRatio

            If Vertical Then
                DrawLine(G, False, NewLoc, StartPoint, NewLoc, EndPoint)
            Else
                DrawLine(G, False, StartPoint, NewLoc, EndPoint, NewLoc)
            End If
            ' Saves the drawn position so the next call erases this line; a zero move returns
            ' early and leaves OldY unchanged.
            OldY = NewLoc
        End Using
    End Sub

End Class
