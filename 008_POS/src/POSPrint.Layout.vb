' Lets the user edit a printed form layout held in ActivePOS: dragging its fields and column lines
' on pnlPaper, zooming the view, choosing fonts and margins, and saving the whole layout as one
' text string. A drag runs through shared state. MouseDownStart holds the press point, and an X of
' zero means no drag is active. MouseMove passes the live offset to DrawLocation, while MouseUp
' commits it through MoveLocation and then calls SetLocations. Pixel offsets are turned into
' layout units by dividing by DPM and ZoomRatio, and ZoomRatio changes only through txtZoom's
' TextChanged handler. FormDefinition turns every layout field into a comma-separated string and
' reads it back by position, and btnSave_Click stores that string through daSmallLists.
Imports System.Data.SqlClient
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.ReportsDefinition
Imports System.Drawing.Printing
Imports AccWinData
Imports DorraTia

Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' While the left button is held, shows the drag offset and passes the offset in layout units
    ''' to DrawLocation for the selected item; nothing in ActivePOS is changed here.
    ''' </summary>
    Private Sub pnlPaper_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseMove
        ' An X of zero in MouseDownStart means no drag is active, so OldY is reset to -1 and the
        ' event is ignored.
        If MouseDownStart.X = 0 Then
            OldY = -1
            Exit Sub
        End If
        ' Mouse-move events can repeat at the same point; skipping them keeps the status text and
        ' the drawing from being redone when nothing moved.
        If e.Location = PreviuseMouseLoc Then
            Exit Sub
        End If
        PreviuseMouseLoc = e.Location

        ' Only a single-click drag with the left button counts; a right drag or a double click
        ' shows nothing.
        If e.Button <> MouseButtons.Left OrElse e.Clicks > 1 Then
            Exit Sub
        End If

        ' The status bar shows the raw pixel offset from the press point, not the offset in layout
        ' units.
        tspInfo.Text = "X:" & CStr(e.Location.X - MouseDownStart.X) & "   Y:" & CStr(e.Location.Y - MouseDownStart.Y)

        ' The offset is press minus current, divided by DPM and by ZoomRatio. For example, a press
        ' at X 200, a current X of 260, DPM 4 and zoom 1.5 give (200-260)/4/1.5 = -10, so dp.X is
        ' -10. CInt rounds halves to the even number.
        Dim dp As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))

        ' A move of less than half a layout unit rounds to zero and is not treated as a drag.
        If dp.X = 0 AndAlso dp.Y = 0 Then
            Exit Sub
        End If

        ' This is set as soon as a real drag is seen, and before the DesignMode and None checks,
        ' so code that reads AbortClick sees the drag even when no item is selected.
        AbortClick = True
        If DesignMode OrElse ActiveItem = ActiveItems.None Then
            Exit Sub
        End If

        ' Each case hands the selected item's rectangle to DrawLocation. Column and row lines have
        ' no rectangle, so the case passes the line's absolute position, the offset on one axis, a
        ' flag for vertical, and the span along which the line is drawn.
        With ActivePOS
            Select Case ActiveItem
                Case ActiveItems.BuyerTitle
                    DrawLocation(.BuyerTitleLoc, dp)
                Case ActiveItems.BuyerTitleLbl
                    DrawLocation(.BuyerTitleLblLoc, dp)
                Case ActiveItems.DateOf
                    DrawLocation(.DateLoc, dp)
                Case ActiveItems.DateOfLbl
                    DrawLocation(.DateLblLoc, dp)
                Case ActiveItems.Description
                    DrawLocation(.DescriptionLoc, dp)
                Case ActiveItems.DescriptionLbl
                    DrawLocation(.DescriptionLblLoc, dp)
                Case ActiveItems.TitleLine
                    ' Column lines sit at DetailLoc.Left plus the running sum of widths in this
                    ' fixed order: TotalPrice, NetPrice, Unit, Value, Title. For example, with
                    ' Left 10, TotalPriceWidth 40 and NetPriceWidth 30, the NetPriceLine sits at
                    ' 80.
                    DrawLocation(.DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + .TitleWidth, dp.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.DetailTitleHeight
                    ' Horizontal line: the bottom of the detail title row, drawn between the left
                    ' and right edges of DetailLoc and moved by dp.Y.
                    DrawLocation(.DetailTitleHeight + .DetailLoc.Top, dp.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.PayPos
                    DrawLocation(.PayPosLoc, dp)
                Case ActiveItems.PayPosLbl
                    DrawLocation(.PayPosLblLoc, dp)
                Case ActiveItems.Discont
                    DrawLocation(.DiscontLoc, dp)
                Case ActiveItems.DiscontLbl
                    DrawLocation(.DiscontLblLoc, dp)
                Case ActiveItems.ItemHeight
                    ' The item-row line sits one ItemHeight below the title row, so its position
                    ' adds DetailLoc.Top, DetailTitleHeight and ItemHeight.
                    DrawLocation(.ItemHeight + .DetailLoc.Top + .DetailTitleHeight, dp.Y, False, .DetailLoc.Left, .DetailLoc.Right)
                Case ActiveItems.Logo
                    DrawLocation(.LogoLoc, dp)
                Case ActiveItems.Margin
                    DrawLocation(.Margin, dp)
                Case ActiveItems.NetPriceLine
                    DrawLocation(.DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth, dp.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.Number
                    DrawLocation(.NumberLoc, dp)
                Case ActiveItems.NumberLbl
                    DrawLocation(.NumberLblLoc, dp)
                Case ActiveItems.Payable
                    DrawLocation(.PayableLoc, dp)
                Case ActiveItems.PayableAlphabet
                    DrawLocation(.PayableAlphabetLoc, dp)
                Case ActiveItems.PayableLbl
                    DrawLocation(.PayableLblLoc, dp)
                Case ActiveItems.Sum
                    DrawLocation(.SumLoc, dp)
                Case ActiveItems.SumLbl
                    DrawLocation(.SumLblLoc, dp)
                Case ActiveItems.SumLine
                    ' The sum column line is measured from SummaryLoc.Left rather than from
                    ' DetailLoc, and is drawn over the height of the summary block.
                    DrawLocation(.SumWidth + .SummaryLoc.Left, dp.X, True, .SummaryLoc.Top, .SummaryLoc.Bottom)
                Case ActiveItems.Summary
                    DrawLocation(.SummaryLoc, dp)
                Case ActiveItems.SelectName
                    DrawLocation(.SellerNameLoc, dp)
                Case ActiveItems.TotalPriceLine
                    DrawLocation(.DetailLoc.Left + .TotalPriceWidth, dp.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.UnitLine
                    DrawLocation(.DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth + .UnitWidth, dp.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.ValueLine
                    DrawLocation(.DetailLoc.Left + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth, dp.X, True, .DetailLoc.Top, .DetailLoc.Bottom)
                Case ActiveItems.Note1
                    DrawLocation(ActivePOS.Note1Loc, dp)
                Case ActiveItems.Note2
                    DrawLocation(ActivePOS.Note2Loc, dp)
                Case ActiveItems.Note3
                    DrawLocation(ActivePOS.Note3Loc, dp)
                Case ActiveItems.NoteEnd
                    DrawLocation(ActivePOS.NoteEndLoc, dp)
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Applies a drag offset to a rectangle's position and keeps X within 0..Margin.Width and Y
    ''' within 0..Margin.Height; the size is left unchanged. It does nothing unless DefinePOS is
    ''' set.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, Move As Point)
        If Not DefinePOS Then Exit Sub
        Dim X As Integer = Loc.X - Move.X
        ' Subtracting the offset turns a drag to the right (negative dp.X) into a larger X. For
        ' example, Margin.Width 300, Loc.X 295 and Move.X -10 give 305, which is clamped to 300; a
        ' result below zero becomes 0.
        If X >= 0 AndAlso X < ActivePOS.Margin.Width Then
            Loc.X = X
        ElseIf X > 0 Then
            Loc.X = ActivePOS.Margin.Width
        Else
            Loc.X = 0
        End If
        Dim Y As Integer = Loc.Y - Move.Y
        If Y >= 0 AndAlso Y < ActivePOS.Margin.Height Then
            Loc.Y = Y
        ElseIf Y > 0 Then
            Loc.Y = ActivePOS.Margin.Height
        Else
            Loc.Y = 0
        End If

        ' The status bar shows the new rectangle in the same "x;y;w;h" text that RectToStr writes
        ' into FormDefinition.
        tspInfo.Text = RectToStr(Loc)
    End Sub
    ''' <summary>
    ''' Integer version for column widths and row heights: it subtracts the offset and clamps the
    ''' result to 0..Margin.Height, whichever axis the value belongs to. It does nothing unless
    ''' DefinePOS is set.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, Move As Integer)
        If Not DefinePOS Then Exit Sub
        Dim X As Integer = Loc - Move
        If X >= 0 AndAlso X < ActivePOS.Margin.Height Then
            Loc = X
        ElseIf X > 0 Then
            Loc = ActivePOS.Margin.Height
        Else
            Loc = 0
        End If

        tspInfo.Text = Loc.ToString
    End Sub
    ''' <summary>
    ''' Ends a drag by applying the final offset to the selected item in ActivePOS through
    ''' MoveLocation, then calls SetLocations.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseUp
        Dim dp As Point

        If MouseDownStart.X = 0 Then
            Exit Sub
        End If
        ' Releasing any button other than the left one cancels the drag. It clears the sentinel
        ' and calls SetLocations without moving anything.
        If e.Button <> MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        ElseIf e.Clicks > 1 Then
            Exit Sub
        End If

        tspInfo.Text = "X:" & CStr(e.Location.X - MouseDownStart.X) & "   Y:" & CStr(e.Location.Y - MouseDownStart.Y)

        ' Same conversion as in MouseMove, so the committed offset matches the last offset passed
        ' to DrawLocation.
        dp = New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))
        ' A release that rounds to no movement returns here, before MouseDownStart is cleared.
        If dp.X = 0 AndAlso dp.Y = 0 Then
            Exit Sub
        End If
        ' Clearing the press point ends the drag, so later mouse moves are ignored until a new
        ' press point is set.
        MouseDownStart.X = 0
        MouseDownStart.Y = 0
        If DesignMode OrElse ActiveItem = ActiveItems.None Then
            Exit Sub
        End If

        With ActivePOS
            Select Case ActiveItem
                Case ActiveItems.BuyerTitle
                    MoveLocation(.BuyerTitleLoc, dp)
                Case ActiveItems.BuyerTitleLbl
                    MoveLocation(.BuyerTitleLblLoc, dp)
                Case ActiveItems.DateOf
                    MoveLocation(.DateLoc, dp)
                Case ActiveItems.DateOfLbl
                    MoveLocation(.DateLblLoc, dp)
                Case ActiveItems.Description
                    MoveLocation(.DescriptionLoc, dp)
                Case ActiveItems.DescriptionLbl
                    MoveLocation(.DescriptionLblLoc, dp)
                Case ActiveItems.TitleLine
                    ' Dragging a column line changes only that column's own width. Because the
                    ' line positions in MouseMove are running sums, every line after it in the sum
                    ' shifts by the same amount.
                    MoveLocation(.TitleWidth, dp.X)
                Case ActiveItems.DetailTitleHeight
                    MoveLocation(.DetailTitleHeight, dp.Y)
                Case ActiveItems.PayPos
                    MoveLocation(.PayPosLoc, dp)
                Case ActiveItems.PayPosLbl
                    MoveLocation(.PayPosLblLoc, dp)
                Case ActiveItems.Discont
                    MoveLocation(.DiscontLoc, dp)
                Case ActiveItems.DiscontLbl
                    MoveLocation(.DiscontLblLoc, dp)
                Case ActiveItems.ItemHeight
                    MoveLocation(.ItemHeight, dp.Y)
                Case ActiveItems.Logo
                    MoveLocation(.LogoLoc, dp)
                Case ActiveItems.Margin
                    MoveLocation(.Margin, dp)
                Case ActiveItems.NetPriceLine
                    MoveLocation(.NetPriceWidth, dp.X)
                Case ActiveItems.Number
                    MoveLocation(.NumberLoc, dp)
                Case ActiveItems.NumberLbl
                    MoveLocation(.NumberLblLoc, dp)
                Case ActiveItems.Payable
                    MoveLocation(.PayableLoc, dp)
                Case ActiveItems.PayableAlphabet
                    MoveLocation(.PayableAlphabetLoc, dp)
                Case ActiveItems.PayableLbl
                    MoveLocation(.PayableLblLoc, dp)
                Case ActiveItems.Sum
                    MoveLocation(.SumLoc, dp)
                Case ActiveItems.SumLbl
                    MoveLocation(.SumLblLoc, dp)
                Case ActiveItems.SumLine
                    MoveLocation(.SumWidth, dp.X)
                Case ActiveItems.Summary
                    ' The summary block and its eight labels and values move by the same offset,
                    ' so they keep their places relative to each other. Each one is clamped on its
                    ' own, though, so near the edges they can fall out of step.
                    MoveLocation(.SummaryLoc, dp)
                    MoveLocation(.SumLoc, dp)
                    MoveLocation(.SumLblLoc, dp)
                    MoveLocation(.PayableLoc, dp)
                    MoveLocation(.PayableLblLoc, dp)
                    MoveLocation(.PayPosLoc, dp)
                    MoveLocation(.PayPosLblLoc, dp)
                    MoveLocation(.DiscontLoc, dp)
                    MoveLocation(.DiscontLblLoc, dp)
                Case ActiveItems.SelectName
                    MoveLocation(.SellerNameLoc, dp)
                Case ActiveItems.TotalPriceLine
                    MoveLocation(.TotalPriceWidth, dp.X)
                Case ActiveItems.UnitLine
                    MoveLocation(.UnitWidth, dp.X)
                Case ActiveItems.ValueLine
                    MoveLocation(.ValueWidth, dp.X)
                Case ActiveItems.Note1
                    MoveLocation(ActivePOS.Note1Loc, dp)
                Case ActiveItems.Note2
                    MoveLocation(ActivePOS.Note2Loc, dp)
                Case ActiveItems.Note3
                    MoveLocation(ActivePOS.Note3Loc, dp)
                Case ActiveItems.NoteEnd
                    MoveLocation(ActivePOS.NoteEndLoc, dp)
            End Select
            ' SetLocations runs after every committed move, including when no case matched.
            SetLocations()
        End With
    End Sub

#Region "ZOOM"
    ''' <summary>
    ''' Keeps pnlMain filling the client area below ToolStrip1, then sizes the paper picture to
    ''' match.
    ''' </summary>
    Private Sub POSPrint_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        pnlMain.Size = New Size(ClientSize.Width, ClientSize.Height - ToolStrip1.Height)
        SetPictureSize()
    End Sub

    ''' <summary>
    ''' Writes "100%" only when the text differs, so the zoom path through txtZoom_TextChanged runs
    ''' only when there is a change.
    ''' </summary>
    Private Sub SetAutoZoomRatio()
        If txtZoom.Text <> "100%" Then
            txtZoom.Text = "100%"
        End If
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
    ''' Ticks the menu item that matches ZoomRatio and tints the zoom box AliceBlue. A typed value
    ''' with no menu item clears all ticks and gives the box the Window colour.
    ''' </summary>
    Private Sub SetZoomCheck()
        RemoveZoomCheck()
        txtZoom.BackColor = Color.AliceBlue
        Select Case ZoomRatio
            Case 1
                miZoom100.Checked = True
            Case 1.5
                miZoom150.Checked = True
            Case 2
                miZoom200.Checked = True
            Case 0.5
                miZoom50.Checked = True
            Case 0.75
                miZoom75.Checked = True
            ' ZoomRatio is set through CSng, and 0.3 has no exact binary form, so the case is
            ' written as a Single literal to equal CSng(30/100); 1.5, 0.5 and 0.75 are exact.
            Case 0.3F
                miZoom30.Checked = True
            Case Else
                txtZoom.BackColor = Color.FromName("Window")
        End Select
    End Sub

    ''' <summary>
    ''' The menu items only set txtZoom's text. The zoom itself is applied in txtZoom_TextChanged,
    ''' so typed and chosen zooms share one path.
    ''' </summary>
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

#End Region

    ''' <summary>
    ''' Turns the zoom text into ZoomRatio, then updates the menu ticks, resizes the paper picture
    ''' and repaints it. For example, " 150% " becomes "150", then 150/100 = 1.5.
    ''' </summary>
    Private Sub txtZoom_TextChanged(sender As Object, e As EventArgs) Handles txtZoom.TextChanged
        Dim X As String = txtZoom.Text.Trim
        ' Empty text counts as 100%, so clearing the box resets the zoom rather than being
        ' ignored.
        If X.Length = 0 Then X = "100"
        If X.EndsWith("%") Then
            X = X.Substring(0, X.Length - 1)
        End If
        ' Double.TryParse follows the current culture for the decimal separator. Text that is no
        ' number, or a value of zero or less, is ignored.
        Dim D As Double
        If Not Double.TryParse(X, D) OrElse D <= 0 Then Exit Sub
        ZoomRatio = CSng(D / 100)
        SetZoomCheck()
        SetPictureSize()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' Saves the current layout string. The first row of dsDefinition is updated when the set has
    ''' any rows; otherwise a new row is added with the fixed list name below.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If dsDefinition.Count > 0 Then
            dsDefinition(0).Description = FormDefinition
        Else
            Dim ListName As String = ""

            ListName = "چارچوب رسيد فروش"


            ' The new row gets the values 50 and 0, the list name, and the FormDefinition string
            ' as its Description.
            dsDefinition.AddSmallListsRow(50, ListName, 0, FormDefinition)
        End If

        ' Only this call sends the added or changed row to the database; setting Description alone
        ' changes only the in-memory dataset.
        daSmallLists.Update(dsDefinition)
    End Sub

#Region "Font"

    ''' <summary>
    ''' Opens FontSelect on the given font and, on OK, replaces it through ByRef, so the ActivePOS
    ''' field passed in by the menu handlers is changed in place. On Cancel the font stays as it
    ''' was.
    ''' </summary>
    Private Sub SelectFont(ByRef fnt As Font)
        FontSelect.AllowVerticalFonts = True
        FontSelect.FontMustExist = True
        ' The size range 4 to 400 is set each time, because the same FontSelect dialog is reused
        ' by every font menu item.
        FontSelect.MaxSize = 400
        FontSelect.MinSize = 4
        FontSelect.ScriptsOnly = False
        FontSelect.ShowColor = False

        FontSelect.Font = fnt
        If FontSelect.ShowDialog(Me) = DialogResult.OK Then
            fnt = FontSelect.Font
            ' Repaints the form so the layout shows the new font at once.
            Refresh()
        End If
    End Sub

    Private Sub miFontTitle_Click(sender As Object, e As EventArgs)
        SelectFont(ActivePOS.TitleFont)
    End Sub

    Private Sub miFontLable_Click(sender As Object, e As EventArgs) Handles miFontLable.Click
        SelectFont(ActivePOS.LableFont)
    End Sub

    Private Sub miFontValue_Click(sender As Object, e As EventArgs) Handles miFontValue.Click
        SelectFont(ActivePOS.ValueFont)
    End Sub

    Private Sub miFontSellerName_Click(sender As Object, e As EventArgs) Handles miFontSellerName.Click
        SelectFont(ActivePOS.SellerNameFont)
    End Sub

    Private Sub miFontBuyerName_Click(sender As Object, e As EventArgs) Handles miFontBuyerName.Click
        SelectFont(ActivePOS.BuyerNameFont)
    End Sub

    Private Sub miFontDetailTitle_Click(sender As Object, e As EventArgs) Handles miFontDetailTitle.Click
        SelectFont(ActivePOS.DetailTitleFont)
    End Sub

    Private Sub miFontDetailText_Click(sender As Object, e As EventArgs) Handles miFontDetailText.Click
        SelectFont(ActivePOS.DetailTextFont)
    End Sub

    Private Sub miFontDetailDigit_Click(sender As Object, e As EventArgs) Handles miFontDetailDigit.Click
        SelectFont(ActivePOS.DetailDigitFont)
    End Sub

    Private Sub miFontSummaryText_Click(sender As Object, e As EventArgs) Handles miFontSummaryText.Click
        SelectFont(ActivePOS.SummaryTextFont)
    End Sub

    Private Sub miFontSummaryDigit_Click(sender As Object, e As EventArgs) Handles miFontSummaryDigit.Click
        SelectFont(ActivePOS.SummaryDigitFont)
    End Sub

    Private Sub miFontPayableText_Click(sender As Object, e As EventArgs) Handles miFontPayableText.Click
        SelectFont(ActivePOS.PayableTextFont)
    End Sub

    Private Sub miFontPayableDigit_Click(sender As Object, e As EventArgs) Handles miFontPayableDigit.Click
        SelectFont(ActivePOS.PayableDigitFont)
    End Sub

    Private Sub miFontPayableAlphabet_Click(sender As Object, e As EventArgs) Handles miFontPayableAlphabet.Click
        SelectFont(ActivePOS.PayableAlphabetFont)
    End Sub

    Private Sub miFontDescriptionlbl_Click(sender As Object, e As EventArgs) Handles miFontDescriptionlbl.Click
        SelectFont(ActivePOS.DescriptionLblFont)
    End Sub

    Private Sub miFontDescription_Click(sender As Object, e As EventArgs) Handles miFontDescription.Click
        SelectFont(ActivePOS.DescriptionFont)
    End Sub

    Private Sub miFontNote1_Click(sender As Object, e As EventArgs) Handles miFontNote1.Click
        SelectFont(ActivePOS.Note1Font)
    End Sub

    Private Sub miFontNote2_Click(sender As Object, e As EventArgs) Handles miFontNote2.Click
        SelectFont(ActivePOS.Note2Font)
    End Sub

    Private Sub miFontNote3_Click(sender As Object, e As EventArgs) Handles miFontNote3.Click
        SelectFont(ActivePOS.Note3Font)
    End Sub

    Private Sub miFontNoteEnd_Click(sender As Object, e As EventArgs) Handles miFontNoteEnd.Click
        SelectFont(ActivePOS.NoteEndFont)
    End Sub

    ''' <summary>
    ''' Writes "x;y;w;h", for example "10;20;300;40". Semicolons are used inside a rectangle because
    ''' FormDefinition separates its fields with commas.
    ''' </summary>
    Private Function RectToStr(Rec As Rectangle) As String
        Return Rec.X.ToString & ";" & Rec.Y.ToString & ";" & Rec.Width.ToString & ";" & Rec.Height.ToString
    End Function
    ''' <summary>
    ''' Reads "x;y;w;h" into Rec and returns False when any part is missing or is not an integer.
    ''' Parts read before the failure stay in Rec; for example, "10;20;abc;5" sets X and Y, then
    ''' returns False.
    ''' </summary>
    Private Function StrToRect(Str As String, ByRef Rec As Rectangle) As Boolean
        Dim P = Str.Split(";"c)
        Try
            Rec.X = Integer.Parse(P(0))
            Rec.Y = Integer.Parse(P(1))
            Rec.Width = Integer.Parse(P(2))
            Rec.Height = Integer.Parse(P(3))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Function FontToStr(fnt As Font) As String

        ' Writes "name;size;style;unit;charset". A style with more than one flag, such as Bold and
        ' Italic, prints as "Bold, Italic", and that comma would split the FormDefinition string.
        ' So the numeric value ("3") is written instead, and Enum.Parse in StrToFont accepts
        ' either form.
        Return fnt.Name & ";" & fnt.Size.ToString & ";" & If(fnt.Style.ToString.Contains(","), CInt(fnt.Style).ToString, fnt.Style.ToString) & ";" &
                           fnt.Unit.ToString & ";" & fnt.GdiCharSet.ToString

    End Function
    ''' <summary>
    ''' Rebuilds a font from FontToStr's five parts: size through CSng, style and unit by
    ''' Enum.Parse, and the GDI character set as a byte. Fewer than five parts, or a part that does
    ''' not parse, throws to the caller.
    ''' </summary>
    Private Function StrToFont(Str As String) As Font
        Dim P = Str.Split(";"c)
        Return New Font(P(0), CSng(P(1)), CType(System.Enum.Parse(GetType(System.Drawing.FontStyle), P(2)), System.Drawing.FontStyle),
                        CType(System.Enum.Parse(GetType(System.Drawing.GraphicsUnit), P(3)), System.Drawing.GraphicsUnit), CByte(P(4)))

    End Function

    ''' <summary>
    ''' The whole layout as one comma-separated string, ending with the paper size. The setter reads
    ''' each value by its index, so a field added, removed or reordered here must move to the same
    ''' position in the setter too.
    ''' </summary>
    Public Property FormDefinition As String
        Get
            With ActivePOS
                ' Positions: 0 is ShowFlag; 1 to 14 are rectangles; 15 to 22 are the detail height
                ' and widths; 23 is SummaryLoc; 24 is SumWidth; 25 to 39 are rectangles; 40 to 58
                ' are fonts; 59 is LogoFile; 60 and 61 are the paper width and height.
                Return CLng(.ShowFlag).ToString & "," &
                                       RectToStr(.Margin) & "," &
                                       RectToStr(.LogoLoc) & "," &
                                       RectToStr(.SellerNameLoc) & "," &
                                       RectToStr(.NumberLblLoc) & "," &
                                       RectToStr(.NumberLoc) & "," &
                                       RectToStr(.DateLblLoc) & "," &
                                       RectToStr(.DateLoc) & "," &
                                       RectToStr(.DebitLblLoc) & "," &
                                       RectToStr(.DebitLoc) & "," &
                                       RectToStr(.TimeLblLoc) & "," &
                                       RectToStr(.TimeLoc) & "," &
                                       RectToStr(.BuyerTitleLblLoc) & "," &
                                       RectToStr(.BuyerTitleLoc) & "," &
                                       RectToStr(.DetailLoc) & "," &
                                       .DetailTitleHeight.ToString & "," &
                                       .ItemHeight.ToString & "," &
                                       .TotalPriceWidth.ToString & "," &
                                       .NetPriceWidth.ToString & "," &
                                       .UnitWidth.ToString & "," &
                                       .ValueWidth.ToString & "," &
                                       .TitleWidth.ToString & "," &
                                       .CodeWidth.ToString & "," &
                                       RectToStr(.SummaryLoc) & "," &
                                       .SumWidth.ToString & "," &
                                       RectToStr(.SumLblLoc) & "," &
                                       RectToStr(.SumLoc) & "," &
                                       RectToStr(.PayPosLblLoc) & "," &
                                       RectToStr(.PayPosLoc) & "," &
                                       RectToStr(.DiscontLblLoc) & "," &
                                       RectToStr(.DiscontLoc) & "," &
                                       RectToStr(.PayableLblLoc) & "," &
                                       RectToStr(.PayableLoc) & "," &
                                       RectToStr(.PayableAlphabetLoc) & "," &
                                       RectToStr(.DescriptionLblLoc) & "," &
                                       RectToStr(.DescriptionLoc) & "," &
                                       RectToStr(.Note1Loc) & "," &
                                       RectToStr(.Note2Loc) & "," &
                                       RectToStr(.Note3Loc) & "," &
                                       RectToStr(.NoteEndLoc) & "," &
                                       FontToStr(.TitleFont) & "," &
                                       FontToStr(.LableFont) & "," &
                                       FontToStr(.ValueFont) & "," &
                                       FontToStr(.SellerNameFont) & "," &
                                       FontToStr(.BuyerNameFont) & "," &
                                       FontToStr(.DetailTitleFont) & "," &
                                       FontToStr(.DetailTextFont) & "," &
                                       FontToStr(.DetailDigitFont) & "," &
                                       FontToStr(.SummaryTextFont) & "," &
                                       FontToStr(.SummaryDigitFont) & "," &
                                       FontToStr(.PayableTextFont) & "," &
                                       FontToStr(.PayableDigitFont) & "," &
                                       FontToStr(.PayableAlphabetFont) & "," &
                                       FontToStr(.DescriptionLblFont) & "," &
                                       FontToStr(.DescriptionFont) & "," &
                                       FontToStr(.Note1Font) & "," &
                                       FontToStr(.Note2Font) & "," &
                                       FontToStr(.Note3Font) & "," &
                                       FontToStr(.NoteEndFont) & "," &
                                       .LogoFile & "," &
                                       Paper.Width.ToString & "," &
                                       Paper.Height.ToString

            End With
        End Get
        Set(value As String)

            ' Defaults are loaded first, so any field that is not reached or fails to parse keeps
            ' its default value.
            LoadDefaults()
            ' Splitting on commas relies on none of the parts holding a comma; this is why
            ' FontToStr writes combined styles as a number.
            Dim P = value.Split(","c)

            With ActivePOS
                Try
                    ' Integer and font parts throw on bad text, which ends the whole load at that
                    ' field; StrToRect returns False instead, and that result is not checked here.
                    .ShowFlag = CType(Long.Parse(P(0)), POSPrintFlags)
                    StrToRect(P(1), .Margin)
                    StrToRect(P(2), .LogoLoc)
                    StrToRect(P(3), .SellerNameLoc)
                    StrToRect(P(4), .NumberLblLoc)
                    StrToRect(P(5), .NumberLoc)
                    StrToRect(P(6), .DateLblLoc)
                    StrToRect(P(7), .DateLoc)
                    StrToRect(P(8), .DebitLblLoc)
                    StrToRect(P(9), .DebitLoc)
                    StrToRect(P(10), .TimeLblLoc)
                    StrToRect(P(11), .TimeLoc)
                    StrToRect(P(12), .BuyerTitleLblLoc)
                    StrToRect(P(13), .BuyerTitleLoc)
                    StrToRect(P(14), .DetailLoc)
                    .DetailTitleHeight = Integer.Parse(P(15))
                    .ItemHeight = Integer.Parse(P(16))
                    .TotalPriceWidth = Integer.Parse(P(17))
                    .NetPriceWidth = Integer.Parse(P(18))
                    .UnitWidth = Integer.Parse(P(19))
                    .ValueWidth = Integer.Parse(P(20))
                    .TitleWidth = Integer.Parse(P(21))
                    .CodeWidth = Integer.Parse(P(22))
                    StrToRect(P(23), .SummaryLoc)
                    .SumWidth = Integer.Parse(P(24))
                    StrToRect(P(25), .SumLblLoc)
                    StrToRect(P(26), .SumLoc)
                    StrToRect(P(27), .PayPosLblLoc)
                    StrToRect(P(28), .PayPosLoc)
                    StrToRect(P(29), .DiscontLblLoc)
                    StrToRect(P(30), .DiscontLoc)
                    StrToRect(P(31), .PayableLblLoc)
                    StrToRect(P(32), .PayableLoc)
                    StrToRect(P(33), .PayableAlphabetLoc)
                    StrToRect(P(34), .DescriptionLblLoc)
                    StrToRect(P(35), .DescriptionLoc)
                    StrToRect(P(36), .Note1Loc)
                    StrToRect(P(37), .Note2Loc)
                    StrToRect(P(38), .Note3Loc)
                    StrToRect(P(39), .NoteEndLoc)

                    ' The font parts start at index 40, right after the 39 rectangle and size
                    ' values, in the same order the getter writes them.
                    .TitleFont = StrToFont(P(40))
                    .LableFont = StrToFont(P(41))
                    .ValueFont = StrToFont(P(42))

                    .SellerNameFont = StrToFont(P(43))
                    .BuyerNameFont = StrToFont(P(44))

                    .DetailTitleFont = StrToFont(P(45))
                    .DetailTextFont = StrToFont(P(46))
                    .DetailDigitFont = StrToFont(P(47))

                    .SummaryTextFont = StrToFont(P(48))
                    .SummaryDigitFont = StrToFont(P(49))

                    .PayableTextFont = StrToFont(P(50))
                    .PayableDigitFont = StrToFont(P(51))
                    .PayableAlphabetFont = StrToFont(P(52))

                    .DescriptionLblFont = StrToFont(P(53))
                    .DescriptionFont = StrToFont(P(54))

                    .Note1Font = StrToFont(P(55))
                    .Note2Font = StrToFont(P(56))
                    .Note3Font = StrToFont(P(57))
                    .NoteEndFont = StrToFont(P(58))

                    ' A string with fewer than 62 parts throws an index error at the first missing
                    ' position; the values parsed before it are kept.
                    Paper.Width = Integer.Parse(P(60))
                    Paper.Height = Integer.Parse(P(61))

                Catch ex As Exception
                    ' Any parse error is shown to the user, and the rest of the layout keeps the
                    ' defaults from LoadDefaults.
                    azExceptionShow.Show(ex, "", "")
                End Try

            End With

        End Set
    End Property

    ''' <summary>
    ''' Edits the paper width and the left, top and right margins in a PaperMargins dialog whose
    ''' panel shows the paper scaled by PaperMultiplier.
    ''' </summary>
    Private Sub miMargins_Click(sender As Object, e As EventArgs) Handles miMargins.Click
        Using ms As New PaperMargins
            ms.pnlPaper.Size = New Size(ms.PaperMultiplier * Paper.Width, 0)
            ms.txtWidth.Value = Paper.Width
            Try
                ms.txtUp.Value = ActivePOS.Margin.Y
                ms.txtLeft.Value = ActivePOS.Margin.X
                ' The dialog takes a right margin, not a width. It is the paper width minus
                ' Margin.Right; for example, a width of 80 with X 5 and Width 70 gives Right 75,
                ' so the right margin is 5.
                ms.txtRight.Value = Paper.Width - ActivePOS.Margin.Right

                ' The margins are shown as panel padding, scaled the same way as the panel width.
                ' The padding at the bottom is always zero.
                ms.pnlPaper.Padding = New Padding(CInt(ms.PaperMultiplier * ms.txtLeft.Value),
                                              CInt(ms.PaperMultiplier * ms.txtUp.Value),
                                              CInt(ms.PaperMultiplier * ms.txtRight.Value), 0)

            Catch ex As Exception
                ' If filling the fields fails, the error is logged and shown, and the dialog still
                ' opens with whatever values were set.
                ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "", "")
            End Try

            If ms.ShowDialog = DialogResult.OK Then
                ' On OK the dialog's pixel sizes are divided back by PaperMultiplier. For example,
                ' with a multiplier of 4, a panel of 320 and padding of 20 on each side give a
                ' width of 80, X 5 and Width (320-40)/4 = 70.
                Paper.Width = CInt(ms.pnlPaper.Width / ms.PaperMultiplier)
                SetPictureSize()
                ActivePOS.Margin.X = CInt(ms.pnlPaper.Padding.Left / ms.PaperMultiplier)
                ActivePOS.Margin.Y = CInt(ms.pnlPaper.Padding.Top / ms.PaperMultiplier)
                ' Margin.Height is not touched here; only the horizontal margins and the top
                ' margin come from the dialog.
                ActivePOS.Margin.Width = CInt((ms.pnlPaper.Width - (ms.pnlPaper.Padding.Right + ms.pnlPaper.Padding.Left)) / ms.PaperMultiplier)
                Refresh()
            End If

        End Using
    End Sub

#End Region
End Class
