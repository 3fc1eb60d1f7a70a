' Lets the user adjust, by mouse wheel and arrow keys, where each field of a printed form (buyer,
' seller, tax, totals, column lines) sits on the design paper panel. The wheel handler picks the
' rectangle or width for the current ActiveItem and passes it ByRef to a MoveLocation overload,
' which edits it in place on ActiveFactor, clamped against ActiveFactor.Margin. SetLocations then
' runs once for the whole event. Every edit is gated on DefineFactor. The Painting flag keeps the
' paint handler from re-entering while it recalculates pages and redraws.
Imports AccWin.AccTools
Imports AccWin.AccData
Imports FenletorTools
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports System.Drawing.Printing

Partial Public Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad


#Region "Design Panel"

    ''' <summary>
    ''' Wheel entry point for the design panel: dispatches to the MouseEventArgs overloads of
    ''' MoveLocation, which read the modifier keys themselves, so this handler only chooses which
    ''' values change.
    ''' </summary>
    Private Sub pnlPaper_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseWheel
        ' Outside layout-definition mode the wheel does nothing here, not even updating the help
        ' text.
        If Not DefineFactor Then Exit Sub
        ' The status-strip help text is replaced on every wheel event in definition mode, even
        ' when nothing is selected, so the user sees the wheel/modifier key mapping.
        tspHelp.Text ="حركت چرخ موس = حركت عمودی | حركت چرخ موس همراه با Ctrl = حركت افقی | حركت چرخ موس همراه با Shift = تغییر عرض | حركت چرخ موس همراه با Alt = تغییر ارتفاع "

        ' A zero Delta would change nothing, and with no active item there is no target, so both
        ' skip the dispatch and SetLocations.
        If Not DesignMode AndAlso ActiveItem <> ActiveItems.None AndAlso e.Delta <> 0 Then

            Select Case ActiveItem
                ' Group case: the main buyer rectangle gets Resize=True, while the listed buyer
                ' fields and labels get Resize=False. Plain and Ctrl wheel therefore shift the
                ' whole block together, but Shift or Alt change only the size of BuyerLoc.
                Case ActiveItems.Buyer
                    MoveLocation(ActiveFactor.BuyerLoc, e, True)
                    MoveLocation(ActiveFactor.BuyerAddressLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerAddressLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerEmailLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerEmailLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerFaxLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerFaxLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerTelLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerTelLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerTitleLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerTitleLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerWebLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerWebLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerShenasLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerShenasLblLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerPostiLoc, e, False)
                    MoveLocation(ActiveFactor.BuyerPostiLblLoc, e, False)

                ' Single-field cases: only that field's own rectangle moves or resizes, leaving
                ' its label and group in place.
                Case ActiveItems.BuyerAddress
                    MoveLocation(ActiveFactor.BuyerAddressLoc, e, True)
                Case ActiveItems.BuyerAddressLbl
                    MoveLocation(ActiveFactor.BuyerAddressLblLoc, e, True)
                Case ActiveItems.BuyerEmail
                    MoveLocation(ActiveFactor.BuyerEmailLoc, e, True)
                Case ActiveItems.BuyerEmailLbl
                    MoveLocation(ActiveFactor.BuyerEmailLblLoc, e, True)
                Case ActiveItems.BuyerFax
                    MoveLocation(ActiveFactor.BuyerFaxLoc, e, True)
                Case ActiveItems.BuyerFaxLbl
                    MoveLocation(ActiveFactor.BuyerFaxLblLoc, e, True)
                Case ActiveItems.BuyerFinancialCode
                    MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, e, True)
                Case ActiveItems.BuyerFinancialCodeLbl
                    MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, e, True)
                Case ActiveItems.BuyerSign
                    MoveLocation(ActiveFactor.BuyerSignLoc, e, True)

                Case ActiveItems.BuyerTel
                    MoveLocation(ActiveFactor.BuyerTelLoc, e, True)
                Case ActiveItems.BuyerTelLbl
                    MoveLocation(ActiveFactor.BuyerTelLblLoc, e, True)
                Case ActiveItems.BuyerTitle
                    MoveLocation(ActiveFactor.BuyerTitleLoc, e, True)
                Case ActiveItems.BuyerTitleLbl
                    MoveLocation(ActiveFactor.BuyerTitleLblLoc, e, True)
                Case ActiveItems.BuyerWeb
                    MoveLocation(ActiveFactor.BuyerWebLoc, e, True)
                Case ActiveItems.BuyerWebLbl
                    MoveLocation(ActiveFactor.BuyerWebLblLoc, e, True)
                Case ActiveItems.BuyerShenas
                    MoveLocation(ActiveFactor.BuyerShenasLoc, e, True)
                Case ActiveItems.BuyerShenasLbl
                    MoveLocation(ActiveFactor.BuyerShenasLblLoc, e, True)
                Case ActiveItems.DateOf
                    MoveLocation(ActiveFactor.DateLoc, e, True)
                Case ActiveItems.DateOfLbl
                    MoveLocation(ActiveFactor.DateLblLoc, e, True)
                Case ActiveItems.Description
                    MoveLocation(ActiveFactor.DescriptionLoc, e, True)
                Case ActiveItems.DescriptionLbl
                    MoveLocation(ActiveFactor.DescriptionLblLoc, e, True)
                ' Column-line cases pass an Integer width, so the Integer overload is used. It
                ' ignores modifiers and moves one unit per event, whatever the wheel delta.
                Case ActiveItems.DescriptionLine
                    MoveLocation(ActiveFactor.DescriptionWidth, e)
                Case ActiveItems.DetailTitleHeight
                    MoveLocation(ActiveFactor.DetailTitleHeight, e)
                Case ActiveItems.Avarez
                    MoveLocation(ActiveFactor.AvarezLoc, e, True)
                Case ActiveItems.AvarezLbl
                    MoveLocation(ActiveFactor.AvarezLblLoc, e, True)
                Case ActiveItems.Haml
                    MoveLocation(ActiveFactor.HamlLoc, e, True)
                Case ActiveItems.HamlLbl
                    MoveLocation(ActiveFactor.HamlLblLoc, e, True)
                Case ActiveItems.PrePay
                    MoveLocation(ActiveFactor.PrePayLoc, e, True)
                Case ActiveItems.PrePayLbl
                    MoveLocation(ActiveFactor.PrePayLblLoc, e, True)
                Case ActiveItems.Discont
                    MoveLocation(ActiveFactor.DiscontLoc, e, True)
                Case ActiveItems.DiscontLbl
                    MoveLocation(ActiveFactor.DiscontLblLoc, e, True)
                Case ActiveItems.DiscontTotal
                    MoveLocation(ActiveFactor.DiscontTotalLoc, e, True)
                Case ActiveItems.DiscontTotalLbl
                    MoveLocation(ActiveFactor.DiscontTotalLblLoc, e, True)
                ' ItemHeight is an Integer, so the same one-step, 1..Margin.Width clamp applies to
                ' it.
                Case ActiveItems.ItemHeight
                    MoveLocation(ActiveFactor.ItemHeight, e)
                    ' Keeps the row height at least 1 even if Margin.Width is below 1, where the
                    ' clamp inside MoveLocation would give a value under 1.
                    If ActiveFactor.ItemHeight <= 0 Then ActiveFactor.ItemHeight = 1
                Case ActiveItems.Logo
                    MoveLocation(ActiveFactor.LogoLoc, e, True)
                Case ActiveItems.Margin
                    MoveLocation(ActiveFactor.Margin, e, True)
                Case ActiveItems.NetPriceLine
                    MoveLocation(ActiveFactor.NetPriceWidth, e)
                Case ActiveItems.ZowjKolLine
                    MoveLocation(ActiveFactor.ZowjKolWidth, e)
                Case ActiveItems.ZowjInUnitLine
                    MoveLocation(ActiveFactor.ZowjInUnitLineWidth, e)
                Case ActiveItems.WidthLine
                    MoveLocation(ActiveFactor.WidthWidth, e)
                Case ActiveItems.LenghtLine
                    MoveLocation(ActiveFactor.LenghtWidth, e)
                Case ActiveItems.HeighLine
                    MoveLocation(ActiveFactor.HeighWidth, e)
                Case ActiveItems.Number
                    MoveLocation(ActiveFactor.NumberLoc, e, True)
                Case ActiveItems.NumberLbl
                    MoveLocation(ActiveFactor.NumberLblLoc, e, True)
                Case ActiveItems.TaxStatusLbl
                    MoveLocation(ActiveFactor.TaxStatusLblLoc, e, True)
                Case ActiveItems.TaxStatus
                    MoveLocation(ActiveFactor.TaxStatusLoc, e, True)
                Case ActiveItems.TaxidLbl
                    MoveLocation(ActiveFactor.TaxidLblLoc, e, True)
                Case ActiveItems.Taxid
                    MoveLocation(ActiveFactor.TaxidLoc, e, True)
                Case ActiveItems.IrTaxidLbl
                    MoveLocation(ActiveFactor.IrTaxidLblLoc, e, True)
                Case ActiveItems.IrTaxid
                    MoveLocation(ActiveFactor.IrTaxidLoc, e, True)
                Case ActiveItems.IrTaxNumLbl
                    MoveLocation(ActiveFactor.IrTaxNumLblLoc, e, True)
                Case ActiveItems.IrTaxNum
                    MoveLocation(ActiveFactor.IrTaxNumLoc, e, True)
                Case ActiveItems.TaxRefLbl
                    MoveLocation(ActiveFactor.TaxRefLblLoc, e, True)
                Case ActiveItems.TaxRef
                    MoveLocation(ActiveFactor.TaxRefLoc, e, True)
                Case ActiveItems.TaxFormTypeLbl
                    MoveLocation(ActiveFactor.TaxFormTypeLblLoc, e, True)
                Case ActiveItems.TaxFormType
                    MoveLocation(ActiveFactor.TaxFormTypeLoc, e, True)
                Case ActiveItems.TolidAzLbl
                    MoveLocation(ActiveFactor.TolidAzLblLoc, e, True)
                Case ActiveItems.TolidAz
                    MoveLocation(ActiveFactor.TolidAzLoc, e, True)
                Case ActiveItems.TolidLbl
                    MoveLocation(ActiveFactor.TolidLblLoc, e, True)
                Case ActiveItems.Tolid
                    MoveLocation(ActiveFactor.TolidLoc, e, True)
                Case ActiveItems.Payable
                    MoveLocation(ActiveFactor.PayableLoc, e, True)
                Case ActiveItems.PayableAlphabet
                    MoveLocation(ActiveFactor.PayableAlphabetLoc, e, True)
                Case ActiveItems.PayableLbl
                    MoveLocation(ActiveFactor.PayableLblLoc, e, True)
                ' Seller group: like Buyer, SellerLoc alone can be resized and the listed seller
                ' fields, including SellerSignLoc, only move with it.
                Case ActiveItems.Seller
                    MoveLocation(ActiveFactor.SellerLoc, e, True)
                    MoveLocation(ActiveFactor.SellerAddressLoc, e, False)
                    MoveLocation(ActiveFactor.SellerAddressLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerEmailLoc, e, False)
                    MoveLocation(ActiveFactor.SellerEmailLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerFaxLoc, e, False)
                    MoveLocation(ActiveFactor.SellerFaxLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerFinancialCodeLoc, e, False)
                    MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerSignLoc, e, False)
                    MoveLocation(ActiveFactor.SellerTelLoc, e, False)
                    MoveLocation(ActiveFactor.SellerTelLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerTitleLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerTitleLoc, e, False)
                    MoveLocation(ActiveFactor.SellerWebLoc, e, False)
                    MoveLocation(ActiveFactor.SellerWebLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerShenasLoc, e, False)
                    MoveLocation(ActiveFactor.SellerShenasLblLoc, e, False)
                    MoveLocation(ActiveFactor.SellerPostiLoc, e, False)
                    MoveLocation(ActiveFactor.SellerPostiLblLoc, e, False)
                Case ActiveItems.SellerAddress
                    MoveLocation(ActiveFactor.SellerAddressLoc, e, True)
                Case ActiveItems.SellerAddressLbl
                    MoveLocation(ActiveFactor.SellerAddressLblLoc, e, True)
                Case ActiveItems.SellerEmail
                    MoveLocation(ActiveFactor.SellerEmailLoc, e, True)
                Case ActiveItems.SellerEmailLbl
                    MoveLocation(ActiveFactor.SellerEmailLblLoc, e, True)
                Case ActiveItems.SellerFax
                    MoveLocation(ActiveFactor.SellerFaxLoc, e, True)
                Case ActiveItems.SellerFaxLbl
                    MoveLocation(ActiveFactor.SellerFaxLblLoc, e, True)
                Case ActiveItems.SellerFinancialCode
                    MoveLocation(ActiveFactor.SellerFinancialCodeLoc, e, True)
                Case ActiveItems.SellerFinancialCodeLbl
                    MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, e, True)
                Case ActiveItems.SellerSign
                    MoveLocation(ActiveFactor.SellerSignLoc, e, True)
                Case ActiveItems.SellerTel
                    MoveLocation(ActiveFactor.SellerTelLoc, e, True)
                Case ActiveItems.SellerTelLbl
                    MoveLocation(ActiveFactor.SellerTelLblLoc, e, True)
                Case ActiveItems.SellerTitlelbl
                    MoveLocation(ActiveFactor.SellerTitleLblLoc, e, True)
                Case ActiveItems.SellerTitle
                    MoveLocation(ActiveFactor.SellerTitleLoc, e, True)
                Case ActiveItems.SellerWeb
                    MoveLocation(ActiveFactor.SellerWebLoc, e, True)
                Case ActiveItems.SellerWebLbl
                    MoveLocation(ActiveFactor.SellerWebLblLoc, e, True)
                Case ActiveItems.SellerShenas
                    MoveLocation(ActiveFactor.SellerShenasLoc, e, True)
                Case ActiveItems.SellerShenasLbl
                    MoveLocation(ActiveFactor.SellerShenasLblLoc, e, True)
                Case ActiveItems.SellType
                    MoveLocation(ActiveFactor.SellTypeLoc, e, True)
                Case ActiveItems.ValueSum
                    MoveLocation(ActiveFactor.ValueSumLoc, e, True)
                Case ActiveItems.SellTypeLbl
                    MoveLocation(ActiveFactor.SellTypeLblLoc, e, True)
                Case ActiveItems.Sum
                    MoveLocation(ActiveFactor.SumLoc, e, True)
                Case ActiveItems.SumLbl
                    MoveLocation(ActiveFactor.SumLblLoc, e, True)
                Case ActiveItems.SumLine
                    MoveLocation(ActiveFactor.SumWidth, e)
                ' Summary group: moving SummaryLoc also shifts the listed totals, payable,
                ' discount, tax-extra and sale-type fields and labels by the same step, so the
                ' totals block keeps its internal layout.
                Case ActiveItems.Summary
                    MoveLocation(ActiveFactor.SummaryLoc, e, True)
                    MoveLocation(ActiveFactor.SumLoc, e, False)
                    MoveLocation(ActiveFactor.SumLblLoc, e, False)
                    MoveLocation(ActiveFactor.PayableLoc, e, False)
                    MoveLocation(ActiveFactor.PayableLblLoc, e, False)
                    MoveLocation(ActiveFactor.AvarezLoc, e, False)
                    MoveLocation(ActiveFactor.AvarezLblLoc, e, False)
                    MoveLocation(ActiveFactor.HamlLoc, e, False)
                    MoveLocation(ActiveFactor.HamlLblLoc, e, False)
                    MoveLocation(ActiveFactor.PrePayLoc, e, False)
                    MoveLocation(ActiveFactor.PrePayLblLoc, e, False)
                    MoveLocation(ActiveFactor.DiscontLoc, e, False)
                    MoveLocation(ActiveFactor.DiscontLblLoc, e, False)
                    MoveLocation(ActiveFactor.ValueSumLoc, e, False)
                    MoveLocation(ActiveFactor.SellTypeLoc, e, False)
                    MoveLocation(ActiveFactor.SellTypeLblLoc, e, False)
                    MoveLocation(ActiveFactor.DiscontTotalLoc, e, False)
                    MoveLocation(ActiveFactor.DiscontTotalLblLoc, e, False)

                Case ActiveItems.Title
                    MoveLocation(ActiveFactor.TitleLoc, e, True)
                Case ActiveItems.GrandTotalLine
                    MoveLocation(ActiveFactor.GrandTotalWidth, e)
                Case ActiveItems.MaliatAvarezLine
                    MoveLocation(ActiveFactor.MaliatAvarezWidth, e)
                Case ActiveItems.DiscontTotalLine
                    MoveLocation(ActiveFactor.DiscontTotalWidth, e)
                Case ActiveItems.DiscontLine
                    MoveLocation(ActiveFactor.DiscontWidth, e)
                Case ActiveItems.TotalPriceLine
                    MoveLocation(ActiveFactor.TotalPriceWidth, e)
                Case ActiveItems.UnitLine
                    MoveLocation(ActiveFactor.UnitWidth, e)
                Case ActiveItems.ValueLine
                    MoveLocation(ActiveFactor.ValueWidth, e)
            End Select
            ' Called once after the whole group has been changed, and also when ActiveItem matched
            ' no case above.
            SetLocations()
        End If
    End Sub

    ''' <summary>
    ''' Draws the layout preview. Painting blocks a nested paint that starts while this one is still
    ''' running.
    ''' </summary>
    Private Sub pnlPaper_Paint(sender As Object, e As PaintEventArgs) Handles pnlPaper.Paint
        If Painting Then Exit Sub
        ' An empty clip rectangle has nothing to redraw, so page calculation and drawing are
        ' skipped.
        If e.ClipRectangle.Width = 0 OrElse e.ClipRectangle.Height = 0 Then Exit Sub

        Painting = True
        If cbPageNumber.SelectedIndex >= 0 Then

        End If
        ' Pages are calculated before DrawItems runs, so the drawing uses the current page layout.
        CalculatePages()
        DrawItems(e.Graphics, True)

        Painting = False
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' BypassKey works as a one-shot switch: when set, only the next KeyPress is marked handled and
    ''' the flag is cleared, so later keys reach the form normally.
    ''' </summary>
    Private Sub me_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If DesignMode Then Exit Sub
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard form for rectangles. Plain arrows move by one unit; Shift+arrow resizes when Resize
    ''' is True. Modifiers must equal Shift exactly, so Shift+Ctrl+arrow moves the item instead of
    ''' resizing it. Keys other than arrows leave Handled and Loc as they were.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal e As System.Windows.Forms.KeyEventArgs, Optional Resize As Boolean = True)
        If Not DefineFactor Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Up
                ' Shift+Up shrinks the height down to a floor of 2. Plain Up stops at Y = 0.
                If e.Modifiers = Keys.Shift Then
                    'Tall
                    If Resize AndAlso Loc.Height > 2 Then Loc.Height -= 1
                Else
                    'Up
                    If Loc.Y > 0 Then Loc.Y -= 1
                End If
                ' Marking the arrow handled stops the key from going on to other handlers, and it
                ' also makes the help text below switch to the keyboard hint.
                e.Handled = True
            Case Keys.Down
                ' Shift+Down grows the height only while it is below Margin.Height. Plain Down
                ' stops at Y = Margin.Height, measured from the panel origin, not from the item's
                ' bottom edge.
                If e.Modifiers = Keys.Shift Then
                    'Tall
                    If Resize AndAlso Loc.Height < ActiveFactor.Margin.Height Then Loc.Height += 1
                Else
                    'Down
                    If Loc.Y < ActiveFactor.Margin.Height Then Loc.Y += 1
                End If
                e.Handled = True
            Case Keys.Left
                ' Shift+Left narrows by 1 while the width is above 5. With PrintRecForAccNo set,
                ' the financial code, Shenas and Posti items then take a bigger step.
                If e.Modifiers = Keys.Shift Then
                    'Width
                    If Resize AndAlso Loc.Width > 5 Then
                        Loc.Width -= 1
                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then

                            ' The extra step applies only while the width, after the first
                            ' decrement, is still above 20. Example: a financial code at width 40
                            ' goes 40 → 39 → 28, but one at width 21 goes only to 20.
                            If Not (Loc.Width <= 20) Then

                                If ActiveItem = ActiveItems.BuyerFinancialCode OrElse ActiveItem = ActiveItems.SellerFinancialCode Then Loc.Width -= 11

                                If ActiveItem = ActiveItems.BuyerShenas OrElse ActiveItem = ActiveItems.SellerShenas Then Loc.Width -= 10
                                If ActiveItem = ActiveItems.BuyerPosti OrElse ActiveItem = ActiveItems.SellerPosti Then Loc.Width -= 9
                            End If


                        End If

                    End If
                Else
                    'Move left
                    If Loc.X > 0 Then Loc.X -= 1
                    ' An item whose X lies past the paper width is pulled back so its right edge
                    ' sits at the paper edge. Example: Paper.Width 800, X 900, Width 100 gives
                    ' 899, then 700.
                    If Loc.X > Paper.Width Then Loc.X = Paper.Width - Loc.Width
                End If
                e.Handled = True
            Case Keys.Right
                ' Shift+Right widens by 1 while the width is below Margin.Width.
                If e.Modifiers = Keys.Shift Then
                    ' width
                    If Resize AndAlso Loc.Width < ActiveFactor.Margin.Width Then
                        Loc.Width += 1
                        ' With PrintRecForAccNo set, the extra step for these items is added after
                        ' the Margin.Width check and has no 20-unit condition. Example:
                        ' Margin.Width 500 and a financial code at 499 end at 511, and one at 20
                        ' ends at 32.
                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then

                            If ActiveItem = ActiveItems.BuyerFinancialCode OrElse ActiveItem = ActiveItems.SellerFinancialCode Then Loc.Width += 11

                            If ActiveItem = ActiveItems.BuyerShenas OrElse ActiveItem = ActiveItems.SellerShenas Then Loc.Width += 10
                            If ActiveItem = ActiveItems.BuyerPosti OrElse ActiveItem = ActiveItems.SellerPosti Then Loc.Width += 9
                        End If

                    End If
                Else
                    'Move right
                    If Loc.X < ActiveFactor.Margin.Width Then Loc.X += 1
                End If
                e.Handled = True
        End Select

        ' The help text changes only when an arrow was handled. tspInfo shows the rectangle after
        ' any key.
        If e.Handled Then tspHelp.Text ="فلش‌ها = حركت | فلش چپ و راست همراه با Shift = تغییر عرض | فلش بالا و پایین همراه با Shift = تغییر ارتفاع | فلش همراه Ctrl = انتخاب عنوان بعدی/قبلی"
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Keyboard form for Integer widths: Left and Up both decrease, Right and Down both increase,
    ''' and Shift makes no difference.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not DefineFactor Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up
                ' The lower limit is 1. A value already at 0 or below is not decreased further.
                If Loc > 1 Then Loc -= 1
                e.Handled = True
            Case Keys.Right, Keys.Down
                ' A negative value is first raised to 0 and then stepped. Example: -3 becomes 0
                ' and then 1 in one key press.
                If Loc < 0 Then Loc = 0
                If Loc < ActiveFactor.Margin.Width Then Loc += 1
                e.Handled = True
        End Select

        ' Only Left/Right are named in the hint, though Up/Down act the same way.
        If e.Handled Then tspHelp.Text ="فلش چپ و راست = حركت به چپ و راست"
        tspInfo.Text = Loc.ToString
    End Sub

    ''' <summary>
    ''' Mouse-wheel form of MoveLocation, one step per notch: the wheel moves Loc up or down, with
    ''' Ctrl sideways, with Shift (when Resize) it changes the width and with Alt the height.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal e As MouseEventArgs, Optional ByVal Resize As Boolean = True)
        ' A zero delta returns before tspInfo is touched, so the status text stays as it was.
        If Not DefineFactor OrElse e.Delta = 0 Then Return
        ' Full notches count as whole steps, and a partial delta counts as one step in its
        ' direction. Example: 120 → 1, -240 → -2, 60 → 1, and 180 → 1 because integer division
        ' drops the remainder.
        Dim Steps As Integer = If(Math.Abs(e.Delta) >= 120, e.Delta \ 120, Math.Sign(e.Delta))
        ' Control.ModifierKeys is compared as a whole, so a combination such as Ctrl+Shift matches
        ' no single case and falls to the vertical move.
        Select Case Control.ModifierKeys
            ' Ctrl: wheel up (positive steps) moves left. X is kept between 0 and Margin.Width.
            Case Keys.Control : Loc.X = Math.Max(0, Math.Min(ActiveFactor.Margin.Width, Loc.X - Steps))
            ' Shift: wheel up widens. The width is held between 5 and Margin.Width, and it is
            ' forced to 5 if Margin.Width is smaller. With Resize False nothing changes.
            Case Keys.Shift : If Resize Then Loc.Width = Math.Max(5, Math.Min(ActiveFactor.Margin.Width, Loc.Width + Steps))
            ' Alt: wheel up makes the item taller. The height is held between 2 and Margin.Height,
            ' and nothing changes when Resize is False.
            Case Keys.Alt : If Resize Then Loc.Height = Math.Max(2, Math.Min(ActiveFactor.Margin.Height, Loc.Height + Steps))
            ' No modifier: wheel up moves the item up. Y is held between 0 and Margin.Height.
            Case Else : Loc.Y = Math.Max(0, Math.Min(ActiveFactor.Margin.Height, Loc.Y - Steps))
        End Select
        ' Runs even when Resize blocked the change, so the status strip always shows the current
        ' rectangle.
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Wheel form for Integer widths. Modifier keys are ignored and only the direction of Delta
    ''' counts.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal e As MouseEventArgs)
        If Not DefineFactor OrElse e.Delta = 0 Then Return
        ' Wheel up lowers the value by 1 and wheel down raises it, within 1..Margin.Width.
        ' Example: 1 with wheel up stays 1, and Margin.Width with wheel down stays the same.
        Loc = Math.Max(1, Math.Min(ActiveFactor.Margin.Width, Loc - Math.Sign(e.Delta)))
        tspInfo.Text = Loc.ToString
    End Sub
#End Region

End Class
