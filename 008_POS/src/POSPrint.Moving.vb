'=====================================================
'     این پارت شامل حرکت دادن فاکتور با موس است
'=====================================================

Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Turns a click on the paper into a selected element, stored in ActiveItem, which the
    ''' mouse-wheel and arrow-key handlers later edit. The ElseIf chain returns the first match, so
    ''' where rectangles overlap, the element tested earlier wins. That is why each single field is
    ''' tested before a grouping area such as GetTitleRec or SummaryLoc. A click that hits nothing
    ''' clears the selection.
    ''' </summary>
    Private Sub pnlPaper_Click(sender As Object, e As EventArgs) Handles pnlPaper.Click

        ' While AbortClick is set, the click is ignored entirely, and the current selection and
        ' layout stay as they are.
        If AbortClick Then
            Return
        End If
        If pnlMain.VerticalScroll.Visible Then 'برای اینکه در حالت عادی فاکتور زیر هدر میرود به اینصورت است که با تغییر صفحه، بزرگنمایی آن ۱۰۰ درصد واقعی میشود
            ' This runs before the click point is converted, so the conversion below uses the
            ' ZoomRatio that SetAutoZoomRatio may have just changed.
            SetAutoZoomRatio() 'غیر فعال کردن در زمان اسکرول عمودی حل میشود

        End If
        ' Keyboard focus moves to the paper panel on every click, even when the click selects
        ' nothing.
        pnlPaper.Focus()
        Dim pnt As Point = New Point
        ' Panel pixels become layout units: divide by DPM and ZoomRatio, then subtract the margin
        ' offset. For example, with DPM 4, ZoomRatio 1.5 and Margin.Left 5, a click at X=300 gives
        ' 300/4/1.5-5 = 45. The cast assumes the Click event carries mouse arguments.
        pnt.X = CInt((CType(e, MouseEventArgs).X / DPM / ZoomRatio) - ActivePOS.Margin.Left)
        pnt.Y = CInt((CType(e, MouseEventArgs).Y / DPM / ZoomRatio) - ActivePOS.Margin.Top)


        ' The previous selection is kept so that the help text and SetLocations are refreshed only
        ' when the selection actually changes.
        Dim tmpActiveItem As ActiveItems = ActiveItem
        ActiveItem = ActiveItems.None
        With ActivePOS
            If .SellerNameLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.SelectName
            ElseIf .LogoLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Logo
            ElseIf .NumberLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.NumberLbl
            ElseIf .NumberLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Number
            ElseIf .DateLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.DateOfLbl
            ElseIf .DateLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.DateOf
            ElseIf .TimeLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.TimeLbl
            ElseIf .TimeLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Time
            ElseIf .DebitLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.DebitLbl
            ElseIf .DebitLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Debit


            ElseIf GetTitleRec.Contains(pnt.X, pnt.Y) Then
                ' This test comes after the individual number, date, time and debit fields. A
                ' click on one of those fields selects just that field; elsewhere inside
                ' GetTitleRec it selects the group, which the wheel and key handlers move as eight
                ' rectangles together.
                ActiveItem = ActiveItems.TitleItems

            ElseIf .BuyerTitleLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.BuyerTitleLbl

            ElseIf .BuyerTitleLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.BuyerTitle
            ElseIf .BuyerTitleLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.BuyerTitleLbl


            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight, pnt) Then
                ActiveItem = ActiveItems.DetailTitleHeight
            ElseIf HorizLineContains(.DetailLoc.Left, .DetailLoc.Right, .DetailLoc.Top + .DetailTitleHeight + .ItemHeight, pnt) Then
                ActiveItem = ActiveItems.ItemHeight
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .TotalPriceWidth, pnt) Then
                ActiveItem = ActiveItems.TotalPriceLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth, pnt) Then
                ActiveItem = ActiveItems.NetPriceLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth + .UnitWidth, pnt) Then
                ActiveItem = ActiveItems.UnitLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth, pnt) Then
                ActiveItem = ActiveItems.ValueLine
            ElseIf VertLineContains(.DetailLoc.Top, .DetailLoc.Bottom, .DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + .TitleWidth, pnt) Then
                ActiveItem = ActiveItems.TitleLine

            ElseIf VertLineContains(.SummaryLoc.Top, .SummaryLoc.Bottom, .SumWidth, pnt) Then
                ActiveItem = ActiveItems.SumLine

            ElseIf .SumLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.SumLbl
            ElseIf .SumLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Sum
            ElseIf .DiscontLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.DiscontLbl
            ElseIf .DiscontLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Discont
            ElseIf .PayPosLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.PayPosLbl
            ElseIf .PayPosLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.PayPos
            ElseIf .PayableLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.PayableLbl
            ElseIf .PayableLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Payable
            ElseIf .PayableAlphabetLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.PayableAlphabet
            ElseIf .SummaryLoc.Contains(pnt.X, pnt.Y) Then
                ' SummaryLoc is tested only after every field inside it, so clicking empty space
                ' in the summary block selects the whole block for moving.
                ActiveItem = ActiveItems.Summary

            ElseIf .DescriptionLblLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.DescriptionLbl
            ElseIf .DescriptionLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Description
            ElseIf .Note1Loc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Note1
            ElseIf .Note2Loc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Note2
            ElseIf .Note3Loc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.Note3
            ElseIf .NoteEndLoc.Contains(pnt.X, pnt.Y) Then
                ActiveItem = ActiveItems.NoteEnd
            Else
                ActiveItem = ActiveItems.None
            End If
        End With
        ' Re-laying out only on a change avoids redrawing when the same element is clicked again.
        If tmpActiveItem <> ActiveItem Then
            tspHelp.Text = "حركت چرخ موس همراه با Ctrl = حركت افقي | حركت چرخ موس همراه با Shift = تغيير اندازه "
            SetLocations()
        End If

    End Sub

    ''' <summary>
    ''' One wheel notch (Delta 120) changes a coordinate by one unit, and the sign is inverted:
    ''' rolling forward (positive Delta) decreases it. The modifier picks the edit: Shift changes
    ''' width, Ctrl changes X, Alt changes height, and no modifier changes Y. With Resize False,
    ''' Shift and Alt do nothing, so grouped fields follow their block without changing size. CInt
    ''' rounds half to even, so a half-notch of 60 on Y=10 gives CInt(9.5) = 10.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As MouseEventArgs, Optional Resize As Boolean = True)
        ' When DefinePOS is not set, the layout is read-only and nothing changes.
        If Not DefinePOS Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then 'تغییر عرض و ارتفاع
            If Resize Then
                Dim tmpW As Integer = CInt(Loc.Width - (e.Delta / 120))
                ' A width outside 5 up to Margin.Width becomes 5 whichever end was crossed. For
                ' example, width 5 with Delta 120 gives 4, which is reset to 5.
                If tmpW >= 5 AndAlso tmpW < ActivePOS.Margin.Width Then : Loc.Width = tmpW
                Else : Loc.Width = 5
                End If
            End If
        ElseIf My.Computer.Keyboard.CtrlKeyDown Then  'قرینه
            Dim tmpX As Integer = CInt(Loc.X - (e.Delta / 120))
            ' X is the only coordinate that clamps to the nearer bound: below 0 becomes 0, and at
            ' or beyond Margin.Width becomes Margin.Width.
            If tmpX >= 0 AndAlso tmpX < ActivePOS.Margin.Width Then : Loc.X = tmpX
            Else : Loc.X = If(tmpX < 0, 0, ActivePOS.Margin.Width)
            End If

        ElseIf My.Computer.Keyboard.AltKeyDown Then  'ارتفاع
            If Resize Then
                Dim tmpH As Integer = CInt(Loc.Height - (e.Delta / 120))
                ' A height outside 0 up to Margin.Height is reset to 0, including when it grows to
                ' Margin.Height or more.
                If tmpH >= 0 AndAlso tmpH < ActivePOS.Margin.Height Then : Loc.Height = tmpH
                Else : Loc.Height = 0
                End If
            End If
        Else
            Dim tmpY As Integer = CInt(Loc.Y - (e.Delta / 120))
            ' Any Y result outside 0 up to Margin.Height resets Y to 0. For example, Y=40 with
            ' Delta -240 gives 42, which is kept if the margin is taller than 42.
            If tmpY >= 0 AndAlso tmpY < ActivePOS.Margin.Height Then : Loc.Y = tmpY
            Else : Loc.Y = 0
            End If
        End If
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Edits a single width or height value, such as a column width or a table row height. Holding
    ''' Shift checks the result against Margin.Width; otherwise it is checked against Margin.Height.
    ''' An out-of-range result snaps to 0 when rolling forward and to the maximum when rolling back,
    ''' so the value always stays within 0 up to that bound.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, e As MouseEventArgs)
        If Not DefinePOS Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then
            Dim NewVal As Integer = CInt(Loc - (e.Delta / 120))
            If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Width Then : Loc = NewVal
            Else
                If e.Delta > 0 Then Loc = 0 Else Loc = ActivePOS.Margin.Width
            End If
        Else
            Dim NewVal As Integer = CInt(Loc - (e.Delta / 120))
            If NewVal >= 0 AndAlso NewVal < ActivePOS.Margin.Height Then : Loc = NewVal
            Else
                If e.Delta > 0 Then Loc = 0 Else Loc = ActivePOS.Margin.Height
            End If
        End If
        tspInfo.Text = Loc.ToString
    End Sub


    ''' <summary>
    ''' Applies one wheel movement to whichever element the last click or Ctrl+arrow selected, then
    ''' re-lays out the paper. The help text is updated even when nothing is selected.
    ''' </summary>
    Private Sub pnlPaper_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseWheel
        If Not DefinePOS Then Exit Sub
        tspHelp.Text = "حركت چرخ موس = حركت عمودي | حركت چرخ موس همراه با Ctrl = حركت افقي | حركت چرخ موس همراه با Shift = تغيير عرض | حركت چرخ موس همراه با Alt = تغيير ارتفاع "
        ' A zero Delta and an empty selection are both ignored, so SetLocations runs only when a
        ' move was actually dispatched.
        If Not MyBase.DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso e.Delta <> 0 Then

            Select Case ActiveItem

                Case ActiveItems.DateOf
                    MoveLocation(ActivePOS.DateLoc, e)

                Case ActiveItems.DateOfLbl
                    MoveLocation(ActivePOS.DateLblLoc, e)
                Case ActiveItems.Time
                    MoveLocation(ActivePOS.TimeLoc, e)
                Case ActiveItems.TimeLbl
                    MoveLocation(ActivePOS.TimeLblLoc, e)
                Case ActiveItems.DebitLbl
                    MoveLocation(ActivePOS.DebitLblLoc, e)
                Case ActiveItems.Debit
                    MoveLocation(ActivePOS.DebitLoc, e)
                Case ActiveItems.TitleItems 'عنوان اشخاص و عنوان شماره سند و تاریخ و زمان
                    ' The header group is never resized: with Shift or Alt held, nothing happens.
                    ' Only plain Y moves and Ctrl X moves apply, and they apply the same step to
                    ' all eight rectangles, so the group keeps its shape.
                    If Not My.Computer.Keyboard.ShiftKeyDown AndAlso Not My.Computer.Keyboard.AltKeyDown Then
                        MoveLocation(ActivePOS.DateLoc, e)
                        MoveLocation(ActivePOS.DateLblLoc, e)
                        MoveLocation(ActivePOS.TimeLoc, e)
                        MoveLocation(ActivePOS.TimeLblLoc, e)
                        MoveLocation(ActivePOS.DebitLblLoc, e)
                        MoveLocation(ActivePOS.DebitLoc, e)
                        MoveLocation(ActivePOS.NumberLoc, e)
                        MoveLocation(ActivePOS.NumberLblLoc, e)
                    End If


                Case ActiveItems.Description
                    MoveLocation(ActivePOS.DescriptionLoc, e)
                Case ActiveItems.DescriptionLbl
                    MoveLocation(ActivePOS.DescriptionLblLoc, e)
                Case ActiveItems.TitleLine
                    MoveLocation(ActivePOS.TitleWidth, e)
                Case ActiveItems.DetailTitleHeight
                    MoveLocation(ActivePOS.DetailTitleHeight, e)
                Case ActiveItems.PayPos
                    MoveLocation(ActivePOS.PayPosLoc, e)
                Case ActiveItems.PayPosLbl
                    MoveLocation(ActivePOS.PayPosLblLoc, e)
                Case ActiveItems.Discont
                    MoveLocation(ActivePOS.DiscontLoc, e)
                Case ActiveItems.DiscontLbl
                    MoveLocation(ActivePOS.DiscontLblLoc, e)
                Case ActiveItems.ItemHeight
                    MoveLocation(ActivePOS.ItemHeight, e)
                    ' A row height of zero or less is raised to 1 after the edit, so table rows
                    ' never collapse.
                    If ActivePOS.ItemHeight <= 0 Then ActivePOS.ItemHeight = 1
                Case ActiveItems.Logo
                    MoveLocation(ActivePOS.LogoLoc, e)
                Case ActiveItems.Margin
                    ' Clicking never selects Margin. It is reached only by cycling the selection
                    ' with Ctrl+arrow in me_KeyDown.
                    MoveLocation(ActivePOS.Margin, e)
                Case ActiveItems.NetPriceLine
                    MoveLocation(ActivePOS.NetPriceWidth, e)
                Case ActiveItems.Number
                    MoveLocation(ActivePOS.NumberLoc, e)
                Case ActiveItems.NumberLbl
                    MoveLocation(ActivePOS.NumberLblLoc, e)
                Case ActiveItems.Payable
                    MoveLocation(ActivePOS.PayableLoc, e)
                Case ActiveItems.PayableAlphabet
                    MoveLocation(ActivePOS.PayableAlphabetLoc, e)
                Case ActiveItems.PayableLbl
                    MoveLocation(ActivePOS.PayableLblLoc, e)
                Case ActiveItems.Sum
                    MoveLocation(ActivePOS.SumLoc, e)
                Case ActiveItems.SumLbl
                    MoveLocation(ActivePOS.SumLblLoc, e)
                Case ActiveItems.SumLine
                    MoveLocation(ActivePOS.SumWidth, e)
                Case ActiveItems.Summary
                    MoveLocation(ActivePOS.SummaryLoc, e)
                    ' The summary block itself can move and resize, but the fields inside it are
                    ' passed Resize False. They shift with the block and keep their own sizes.
                    MoveLocation(ActivePOS.SumLoc, e, False)
                    MoveLocation(ActivePOS.SumLblLoc, e, False)
                    MoveLocation(ActivePOS.PayableLoc, e, False)
                    MoveLocation(ActivePOS.PayableLblLoc, e, False)
                    MoveLocation(ActivePOS.PayPosLoc, e, False)
                    MoveLocation(ActivePOS.PayPosLblLoc, e, False)
                    MoveLocation(ActivePOS.DiscontLoc, e, False)
                    MoveLocation(ActivePOS.DiscontLblLoc, e, False)
                Case ActiveItems.SelectName
                    MoveLocation(ActivePOS.SellerNameLoc, e)
                Case ActiveItems.TotalPriceLine
                    MoveLocation(ActivePOS.TotalPriceWidth, e)
                Case ActiveItems.UnitLine
                    MoveLocation(ActivePOS.UnitWidth, e)
                Case ActiveItems.ValueLine
                    MoveLocation(ActivePOS.ValueWidth, e)
                Case ActiveItems.Note1
                    MoveLocation(ActivePOS.Note1Loc, e)
                Case ActiveItems.Note2
                    MoveLocation(ActivePOS.Note2Loc, e)
                Case ActiveItems.Note3
                    MoveLocation(ActivePOS.Note3Loc, e)
                Case ActiveItems.NoteEnd
                    MoveLocation(ActivePOS.NoteEndLoc, e)

            End Select
            ' Every dispatched move is followed by a full re-layout, so the paper reflects the new
            ' values straight away.
            SetLocations()
        End If

    End Sub
    Private Sub pnlPaper_Paint(sender As Object, e As PaintEventArgs) Handles pnlPaper.Paint
        ' The Painting flag keeps a paint from starting while another is in progress. A clip area
        ' with zero width or height has nothing to draw and is skipped.
        If Painting Then Exit Sub
        If e.ClipRectangle.Width = 0 OrElse e.ClipRectangle.Height = 0 Then Exit Sub
        Painting = True


        tspInfo.Text = e.ClipRectangle.ToString
        ' The paint handler draws through DrawItems, passing True, on the Graphics the panel
        ' supplies.
        DrawItems(e.Graphics, True)
        Painting = False
    End Sub


    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub me_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If Not Me.DesignMode Then
            ' KeyDown sets BypassKey when it consumed a key. The next KeyPress is swallowed once,
            ' and the flag is cleared so later key presses pass through normally.
            If BypassKey Then
                e.Handled = True
                BypassKey = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arrow keys nudge a rectangle by exactly one unit per press. Shift with Up or Down changes
    ''' height, and Shift with Left or Right changes width. Modifiers are compared for equality, so
    ''' Shift combined with Ctrl is treated as no Shift. Any arrow marks the event handled, even
    ''' when a bound stops the change.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, e As KeyEventArgs, Optional Resize As Boolean = True)
        If Not DefinePOS Then Exit Sub
        Select Case e.KeyCode

            Case Keys.Up
                If e.Modifiers = Keys.Shift Then
                    ' Shrinking stops once height reaches 2, so a key-resized rectangle keeps a
                    ' height of at least 2.
                    If Resize AndAlso Loc.Height > 2 Then Loc.Height = Loc.Height - 1
                Else
                    If Loc.Y > 0 Then Loc.Y = Loc.Y - 1
                End If
                e.Handled = True

            Case Keys.Down
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Height < ActivePOS.Margin.Height Then Loc.Height = Loc.Height + 1
                Else
                    ' Plain arrows keep Y within 0 to Margin.Height and X within 0 to
                    ' Margin.Width. Each step is allowed only while the value is still inside its
                    ' bound.
                    If Loc.Y < ActivePOS.Margin.Height Then Loc.Y = Loc.Y + 1
                End If
                e.Handled = True
            Case Keys.Left
                If e.Modifiers = Keys.Shift Then
                    ' Width stops at 5, the same minimum the wheel handler uses for width.
                    If Resize AndAlso Loc.Width > 5 Then Loc.Width = Loc.Width - 1
                Else
                    If Loc.X > 0 Then Loc.X = Loc.X - 1
                End If
                e.Handled = True

            Case Keys.Right
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Width < ActivePOS.Margin.Width Then Loc.Width = Loc.Width + 1
                Else
                    If Loc.X < ActivePOS.Margin.Width Then Loc.X = Loc.X + 1
                End If
                e.Handled = True

        End Select
        ' The help text changes only when an arrow was handled. The coordinates in tspInfo are
        ' refreshed on every call.
        If e.Handled Then tspHelp.Text = "فلش‌ها = حركت | فلش چپ و راست همراه با Shift = تغيير عرض | فلش بالا و پايين همراه با Shift = تغيير ارتفاع | فلش همراه Ctrl = انتخاب عنوان بعدي/قبلي"
        tspInfo.Text = RectToStr(Loc)

    End Sub
    ''' <summary>
    ''' Left and Up both decrease the value, and Right and Down both increase it. The lower bound is
    ''' 1, so a value of 1 stays 1. The upper bound is always Margin.Width, even when the value
    ''' edited is a height.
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
        tspInfo.Text = Loc.ToString

    End Sub

    ''' <summary>
    ''' Ctrl+arrow changes which element is selected. Any other arrow goes to the matching
    ''' MoveLocation overload for the selected element. Keys already handled elsewhere, and keys
    ''' pressed with nothing selected, are left alone.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not DefinePOS Then Exit Sub
        If Not Me.DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso Not e.Handled Then
            If e.Modifiers = Keys.Control Then
                If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then
                    ' Selection steps through ActiveItem's underlying values one at a time.
                    ' NoteEnd and Margin act as the two ends of the cycle, so Ctrl+Down on NoteEnd
                    ' wraps to Margin, and Ctrl+Up on Margin wraps back to NoteEnd.
                    If ActiveItem = ActiveItems.NoteEnd Then
                        ActiveItem = ActiveItems.Margin

                    Else
                        ActiveItem += 1

                    End If

                    e.Handled = True
                ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then
                    If ActiveItem = ActiveItems.Margin Then
                        ActiveItem = ActiveItems.NoteEnd

                    Else
                        ActiveItem -= 1

                    End If
                    e.Handled = True

                End If

            Else


                Select Case ActiveItem

                    Case ActiveItems.DateOf
                        MoveLocation(ActivePOS.DateLoc, e)
                    Case ActiveItems.DateOfLbl
                        MoveLocation(ActivePOS.DateLblLoc, e)
                    Case ActiveItems.Time
                        MoveLocation(ActivePOS.TimeLoc, e)
                    Case ActiveItems.TimeLbl
                        MoveLocation(ActivePOS.TimeLblLoc, e)
                    Case ActiveItems.DebitLbl
                        MoveLocation(ActivePOS.DebitLblLoc, e)
                    Case ActiveItems.Debit
                        MoveLocation(ActivePOS.DebitLoc, e)
                    Case ActiveItems.TitleItems
                        ' The header group ignores Shift, so arrow keys can only move the eight
                        ' rectangles together and never resize them.
                        If e.Modifiers <> Keys.Shift Then
                            MoveLocation(ActivePOS.DateLoc, e)
                            MoveLocation(ActivePOS.DateLblLoc, e)
                            MoveLocation(ActivePOS.TimeLoc, e)
                            MoveLocation(ActivePOS.TimeLblLoc, e)
                            MoveLocation(ActivePOS.DebitLblLoc, e)
                            MoveLocation(ActivePOS.DebitLoc, e)
                            MoveLocation(ActivePOS.NumberLoc, e)
                            MoveLocation(ActivePOS.NumberLblLoc, e)
                        End If

                    Case ActiveItems.Description
                        MoveLocation(ActivePOS.DescriptionLoc, e)
                    Case ActiveItems.DescriptionLbl
                        MoveLocation(ActivePOS.DescriptionLblLoc, e)
                    Case ActiveItems.TitleLine
                        MoveLocation(ActivePOS.TitleWidth, e)
                    Case ActiveItems.DetailTitleHeight
                        MoveLocation(ActivePOS.DetailTitleHeight, e)
                    Case ActiveItems.PayPos
                        MoveLocation(ActivePOS.PayPosLoc, e)
                    Case ActiveItems.PayPosLbl
                        MoveLocation(ActivePOS.PayPosLblLoc, e)
                    Case ActiveItems.Discont
                        MoveLocation(ActivePOS.DiscontLoc, e)
                    Case ActiveItems.DiscontLbl
                        MoveLocation(ActivePOS.DiscontLblLoc, e)
                    Case ActiveItems.ItemHeight
                        MoveLocation(ActivePOS.ItemHeight, e)
                        ' As with the wheel, the row height is kept at 1 or more after each key
                        ' edit.
                        If ActivePOS.ItemHeight <= 0 Then ActivePOS.ItemHeight = 1
                    Case ActiveItems.Logo
                        MoveLocation(ActivePOS.LogoLoc, e)
                    Case ActiveItems.Margin
                        MoveLocation(ActivePOS.Margin, e)
                    Case ActiveItems.NetPriceLine
                        MoveLocation(ActivePOS.NetPriceWidth, e)
                    Case ActiveItems.Number
                        MoveLocation(ActivePOS.NumberLoc, e)
                    Case ActiveItems.NumberLbl
                        MoveLocation(ActivePOS.NumberLblLoc, e)
                    Case ActiveItems.Payable
                        MoveLocation(ActivePOS.PayableLoc, e)
                    Case ActiveItems.PayableAlphabet
                        MoveLocation(ActivePOS.PayableAlphabetLoc, e)
                    Case ActiveItems.PayableLbl
                        MoveLocation(ActivePOS.PayableLblLoc, e)
                    Case ActiveItems.Sum
                        MoveLocation(ActivePOS.SumLoc, e)
                    Case ActiveItems.SumLbl
                        MoveLocation(ActivePOS.SumLblLoc, e)
                    Case ActiveItems.SumLine
                        MoveLocation(ActivePOS.SumWidth, e)
                    Case ActiveItems.Summary
                        MoveLocation(ActivePOS.SummaryLoc, e)
                        MoveLocation(ActivePOS.SumLoc, e, False)
                        MoveLocation(ActivePOS.SumLblLoc, e, False)
                        MoveLocation(ActivePOS.PayableLoc, e, False)
                        MoveLocation(ActivePOS.PayableLblLoc, e, False)
                        MoveLocation(ActivePOS.PayPosLoc, e, False)
                        MoveLocation(ActivePOS.PayPosLblLoc, e, False)
                        MoveLocation(ActivePOS.DiscontLoc, e, False)
                        MoveLocation(ActivePOS.DiscontLblLoc, e, False)
                    Case ActiveItems.SelectName
                        MoveLocation(ActivePOS.SellerNameLoc, e)
                    Case ActiveItems.TotalPriceLine
                        MoveLocation(ActivePOS.TotalPriceWidth, e)
                    Case ActiveItems.UnitLine
                        MoveLocation(ActivePOS.UnitWidth, e)
                    Case ActiveItems.ValueLine
                        MoveLocation(ActivePOS.ValueWidth, e)
                    Case ActiveItems.Note1
                        MoveLocation(ActivePOS.Note1Loc, e)
                    Case ActiveItems.Note2
                        MoveLocation(ActivePOS.Note2Loc, e)
                    Case ActiveItems.Note3
                        MoveLocation(ActivePOS.Note3Loc, e)
                    Case ActiveItems.NoteEnd
                        MoveLocation(ActivePOS.NoteEndLoc, e)
                End Select
            End If
            ' Re-layout happens only for keys that changed the selection or reached a MoveLocation
            ' case. Recording e.Handled in BypassKey lets me_KeyPress swallow the character event
            ' that follows.
            If e.Handled Then SetLocations()
            BypassKey = e.Handled

        End If

    End Sub
    ''' <summary>
    ''' Computes where the rectangle was before the last move by subtracting Move, clamping each
    ''' coordinate into the margin: a positive overflow goes to the maximum and a negative value
    ''' goes to 0. For example, X=10 with Move.X=3 gives a previous X of 7. A zero Move on both axes
    ''' means nothing moved, so nothing is drawn.
    ''' </summary>
    Private Sub DrawLocation(Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Exit Sub
        If Move.X = 0 AndAlso Move.Y = 0 Then Exit Sub
        Dim OldLoc As Rectangle = Loc
        Dim OldVal As Integer

        OldVal = Loc.X - Move.X
        If OldVal >= 0 AndAlso OldVal < ActivePOS.Margin.Width Then : OldLoc.X = OldVal
        Else
            If OldVal > 0 Then OldLoc.X = ActivePOS.Margin.Width Else OldLoc.X = 0
        End If
        OldVal = Loc.Y - Move.Y
        If OldVal >= 0 AndAlso OldVal < ActivePOS.Margin.Height Then : OldLoc.Y = OldVal
        Else
            If OldVal > 0 Then OldLoc.Y = ActivePOS.Margin.Height Else OldLoc.Y = 0
        End If

        tspInfo.Text = RectToStr(Loc)

        'پاک کردن موقعیت قبلی
        Using g As Graphics = pnlPaper.CreateGraphics
            ' Loc is passed by value, so replacing it with the union changes only this local copy,
            ' not the caller's rectangle.
            Loc = Rectangle.Union(Loc, OldLoc) 'میگیرم که هم موقعیت قبلی و هم بعدی را دربرگیرد و متن کامل را بپوشاند

            ' Layout units become panel pixels by multiplying by DPM and ZoomRatio, which is the
            ' reverse of the click conversion. Width and height are doubled so the repainted area
            ' reaches beyond the union.
            Loc.X = CInt(Loc.X * (DPM * ZoomRatio))
            Loc.Y = CInt(Loc.Y * (DPM * ZoomRatio))
            Loc.Width = CInt(Loc.Width * (DPM * ZoomRatio * 2))
            Loc.Height = CInt(Loc.Height * (DPM * ZoomRatio * 2))

            pnlPaper.Invalidate(Loc)
            ' Update forces the invalidated area to repaint now, through pnlPaper_Paint. The
            ' outline drawn afterwards is then not wiped by a later paint.
            pnlPaper.Update()

            g.PageUnit = GraphicsUnit.Millimeter
            ' Millimetre page units scaled by ZoomRatio let DrawRectangle use layout coordinates
            ' directly on the panel's graphics.
            g.PageScale = ZoomRatio
            DrawRectangle(g, False, OldLoc)
        End Using
    End Sub

    ''' <summary>
    ''' رسم یک لاین پاک شود و در مکان جدید قرار گیرد
    ''' </summary>
    Private Sub DrawLocation(Loc As Integer, Move As Integer, Vertical As Boolean, StartPoint As Integer, EndPoint As Integer)
        ' Moves a dragged divider line. The strip erased is the one around OldY, the position
        ' recorded by the previous call, not the one computed here. The line is then redrawn at
        ' the clamped previous position, which is stored into OldY for the next call. A vertical
        ' line clamps against Margin.Width and a horizontal one against Margin.Height. A Move of 0
        ' returns at once.
        If Not DefinePOS Then Exit Sub
        If Move = 0 Then Exit Sub
        Dim OldLoc As Integer
        Dim OldVal As Integer

        OldVal = Loc - Move
        If Vertical Then 'رسم خط عمودی
            If OldVal >= 0 AndAlso OldVal < ActivePOS.Margin.Width Then : OldLoc = OldVal
            Else
                If OldVal > 0 Then OldLoc = ActivePOS.Margin.Width Else OldLoc = 0
            End If
        Else
            If OldVal >= 0 AndAlso OldVal < ActivePOS.Margin.Height Then : OldLoc = OldVal
            Else
                If OldVal > 0 Then OldLoc = ActivePOS.Margin.Height Else OldLoc = 0
            End If
        End If


        tspInfo.Text = Loc.ToString
        Dim OldRecWithEqual As New Rectangle
        'پاک کردن موقعیت قبلی
        Using g As Graphics = pnlPaper.CreateGraphics
            If Vertical Then 'خط عمودی
                ' The erase strip is 5 units thick, starting 2 before OldY. A vertical strip also
                ' extends 1 unit past both ends of the line; a horizontal strip covers exactly
                ' StartPoint to EndPoint.
                OldRecWithEqual.X = OldY - 2
                OldRecWithEqual.Width = 5
                OldRecWithEqual.Y = StartPoint - 1
                OldRecWithEqual.Height = EndPoint - StartPoint + 2
            Else 'خط افقی
                OldRecWithEqual.Y = OldY - 2
                OldRecWithEqual.Height = 5
                OldRecWithEqual.X = StartPoint
                OldRecWithEqual.Width = EndPoint - StartPoint
            End If

            ' The same scaling as the rectangle version applies: multiply by DPM and ZoomRatio,
            ' and double the size so the repaint covers more than the strip.
            OldRecWithEqual.X = CInt(OldRecWithEqual.X * (DPM * ZoomRatio))
            OldRecWithEqual.Y = CInt(OldRecWithEqual.Y * (DPM * ZoomRatio))
            OldRecWithEqual.Width = CInt(OldRecWithEqual.Width * (DPM * ZoomRatio * 2))
            OldRecWithEqual.Height = CInt(OldRecWithEqual.Height * (DPM * ZoomRatio * 2))

            pnlPaper.Invalidate(OldRecWithEqual)
            pnlPaper.Update()


            g.PageUnit = GraphicsUnit.Millimeter
            g.PageScale = ZoomRatio
            If Vertical Then
                DrawLine(g, False, OldLoc, StartPoint, OldLoc, EndPoint)
            Else
                DrawLine(g, False, StartPoint, OldLoc, EndPoint, OldLoc)
            End If
            ' Storing the drawn position here is what the next call relies on to know which strip
            ' to erase.
            OldY = CInt(OldLoc)
        End Using
    End Sub


End Class
