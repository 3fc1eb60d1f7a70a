' Lets the user place and size the printed invoice's fields on pnlPaper with the mouse wheel and
' the arrow keys, editing the Rectangle and Integer members of ActiveFactor in place. The wheel
' handler picks the members to change from ActiveItem and passes each one ByRef to a MoveLocation
' overload. The Rectangle overloads move or resize a box, and the Integer overloads step a single
' width or height value. Each overload keeps its result within bounds taken mostly from
' ActiveFactor.Margin and shows the new value in tspInfo; the wheel handler then calls
' SetLocations once. Nothing here changes a value unless DefineFactor is set, and the Paint
' handler redraws through DrawItems behind a reentry flag.
Imports FenletorTools
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports AccWin.AccData
Imports AccWin.AccTools
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Text
Imports System.Xml.Serialization

Partial Public Class FactorPrint
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' Mouse-wheel entry point: maps the selected item to one or more ActiveFactor members and
    ''' hands each to the MouseEventArgs overloads of MoveLocation, which read the modifier keys
    ''' themselves. The group items Buyer, Seller and Summary pass their head box with Resize True
    ''' and the related boxes with Resize False. Shift or Alt therefore resizes only the head box,
    ''' while a plain or Ctrl wheel turn shifts every listed box by the same step.
    ''' </summary>
    Private Sub pnlPaper_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseWheel
        If Not DefineFactor Then Return
        ' The hint is set before the guards below, so it appears on any wheel turn over the paper
        ' while DefineFactor is set, even when nothing is selected.
        tspHelp.Text = "حركت چرخ موس = حركت عمودی | حركت چرخ موس همراه با Ctrl = حركت افقی | حركت چرخ موس همراه با Shift = تغییر عرض | حركت چرخ موس همراه با Alt = تغییر ارتفاع "

        ' A zero Delta gives no step, ActiveItems.None means no field is selected, and the
        ' DesignMode check keeps the designer from running the rest.
        If DesignMode OrElse ActiveItem = ActiveItems.None OrElse e.Delta = 0 Then Return

        Select Case ActiveItem
            Case ActiveItems.Buyer
                ' BuyerLoc may be resized; the address, email, fax, FinancialCode, tel, title,
                ' web, Shenas and Posti boxes and their labels only shift with it.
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
            Case ActiveItems.DescriptionLine
                ' Line and height items are single Integers, so they use the Integer overload,
                ' which moves by one unit per event and keeps the value between 1 and
                ' Margin.Width.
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
            Case ActiveItems.ItemHeight
                MoveLocation(ActiveFactor.ItemHeight, e)
                ' ItemHeight is held at 1 or more after the step.
                If ActiveFactor.ItemHeight <= 0 Then ActiveFactor.ItemHeight = 1
            Case ActiveItems.Logo
                MoveLocation(ActiveFactor.LogoLoc, e, True)
            Case ActiveItems.Margin
                ' The Margin box is moved like any other field, yet the other overloads take their
                ' upper bounds from its Width and Height.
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
            ' Same grouping as Buyer: SellerLoc may be resized, and the other seller boxes listed
            ' here only shift with it.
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
            ' Summary moves the totals block: SummaryLoc together with the Sum, Payable, Avarez,
            ' Haml, PrePay, Discont, ValueSum, SellType and DiscontTotal boxes and their labels,
            ' and only SummaryLoc can be resized.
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

        ' Runs once after the Select, whichever branch was taken; an ActiveItem with no Case
        ' leaves the values unchanged but still reaches this call.
        SetLocations()

    End Sub

    ''' <summary>
    ''' حركت دادن آیتم‌هاي روي فاکتور به کمک کلید‌هاي جهت دار
    ''' </summary>
    ''' <param name="Loc">مكان آیتمي که تغییر مکان داده مي‌شود</param>
    ''' <param name="e">امکانات روي دادن کلید</param>
    ''' <param name="Resize">اگر داده شود جهت‌هاي بالا و پایین کلاید باعث تغییر ارتفاع صفحه خواهند شد</param>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal e As KeyEventArgs, Optional ByVal Resize As Boolean = True)
        ' Keyboard form: each arrow press moves Loc by one unit, or changes its size instead when
        ' Shift is held and Resize is True. Loc is ByRef because Rectangle is a structure, so
        ' without it the change would stay in a local copy and never reach the ActiveFactor member
        ' passed in.
        If Not DefineFactor Then Return

        Select Case e.KeyCode
            Case Keys.Up
                If e.Modifiers = Keys.Shift Then
                    ' Height stops at 2: a height of 3 becomes 2, and a height of 2 stays.
                    If Resize AndAlso Loc.Height > 2 Then Loc.Height -= 1
                Else
                    If Loc.Y > 0 Then Loc.Y -= 1
                End If
                ' Marking the arrow key handled keeps it from being acted on further, and it also
                ' triggers the help text below.
                e.Handled = True
            Case Keys.Down
                If e.Modifiers = Keys.Shift Then
                    If Resize AndAlso Loc.Height < ActiveFactor.Margin.Height Then Loc.Height += 1
                Else
                    ' The bound is tested before the step, so Y can reach Margin.Height itself.
                    If Loc.Y < ActiveFactor.Margin.Height Then Loc.Y += 1
                End If
                e.Handled = True
            Case Keys.Left
                If e.Modifiers = Keys.Shift Then
                    ' Width stops at 5 in the same way height stops at 2.
                    If Resize AndAlso Loc.Width > 5 Then
                        Loc.Width -= 1

                        ' With PrintRecForAccNo on, the FinancialCode, Shenas and Posti boxes
                        ' change width in larger steps, 12, 11 and 10 units per press in all. For
                        ' example, BuyerFinancialCode at 30 goes to 29 and then to 18. The extra
                        ' cut is skipped once the width after the first unit is 20 or less, so 21
                        ' becomes just 20.
                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                            If Loc.Width > 20 Then
                                If ActiveItem = ActiveItems.BuyerFinancialCode OrElse ActiveItem = ActiveItems.SellerFinancialCode Then Loc.Width -= 11
                                If ActiveItem = ActiveItems.BuyerShenas OrElse ActiveItem = ActiveItems.SellerShenas Then Loc.Width -= 10
                                If ActiveItem = ActiveItems.BuyerPosti OrElse ActiveItem = ActiveItems.SellerPosti Then Loc.Width -= 9
                            End If
                        End If

                    End If
                Else
                    If Loc.X > 0 Then Loc.X -= 1
                    ' After the step, a box whose X lies beyond Paper.Width is pulled back so its
                    ' right edge meets Paper.Width; with Paper.Width 800 and Width 100, X 901
                    ' becomes 900 and then 700.
                    If Loc.X > Paper.Width Then Loc.X = Paper.Width - Loc.Width
                End If
                e.Handled = True
            Case Keys.Right
                If e.Modifiers = Keys.Shift Then
                    ' The Margin.Width limit is tested before the single unit and any extra step
                    ' are added.
                    If Resize AndAlso Loc.Width < ActiveFactor.Margin.Width Then
                        Loc.Width += 1

                        If SharedData.AppConfig.Factor.PrintRecForAccNo Then
                            If ActiveItem = ActiveItems.BuyerFinancialCode OrElse ActiveItem = ActiveItems.SellerFinancialCode Then Loc.Width += 11
                            If ActiveItem = ActiveItems.BuyerShenas OrElse ActiveItem = ActiveItems.SellerShenas Then Loc.Width += 10
                            If ActiveItem = ActiveItems.BuyerPosti OrElse ActiveItem = ActiveItems.SellerPosti Then Loc.Width += 9
                        End If

                    End If
                Else
                    If Loc.X < ActiveFactor.Margin.Width Then Loc.X += 1
                End If
                e.Handled = True
        End Select
        ' The key hint appears only when an arrow key was handled, but tspInfo below shows Loc's
        ' box for any key passed in.
        If e.Handled Then tspHelp.Text = "فلش‌ها = حركت | فلش چپ و راست همراه با Shift = تغییر عرض | فلش بالا و پایین همراه با Shift = تغییر ارتفاع | فلش همراه Ctrl = انتخاب عنوان بعدی/قبلی"
        tspInfo.Text = RectToStr(Loc)
    End Sub

    Private Sub pnlPaper_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlPaper.Paint
        ' Painting guards against reentry, so a Paint raised while DrawItems is still running is
        ' skipped, and a clip with zero width or height has nothing to draw.
        If Painting Then Return
        If e.ClipRectangle.Width = 0 OrElse e.ClipRectangle.Height = 0 Then Return
        Painting = True
        DrawItems(e.Graphics, True)
        Painting = False
    End Sub



    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub me_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If DesignMode Then Return
        ' BypassKey is a one-shot flag: when set, it swallows exactly one KeyPress and then clears
        ' itself.
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If

    End Sub

    ''' <summary>
    ''' حركت دادن آیتم‌هاي روي فاکتور به کمک کلید‌هاي جهت دار 
    ''' </summary>
    ''' <param name="Loc">مكان عددي که تغییر مکان داده مي‌شود</param>
    ''' <param name="e">امکانات روي دادن کلید</param>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal e As KeyEventArgs)
        ' Keyboard form for single Integer values: Left and Up decrease the value and Right and
        ' Down increase it, one unit per press. Decreasing stops at 1. Increasing first lifts a
        ' negative value to 0 and then adds 1 while the value is below Margin.Width, so -3 becomes
        ' 1 in one press and a value equal to Margin.Width stays.
        If Not DefineFactor Then Return
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up
                If Loc > 1 Then Loc -= 1
                e.Handled = True
            Case Keys.Right, Keys.Down
                If Loc < 0 Then Loc = 0
                If Loc < ActiveFactor.Margin.Width Then Loc += 1
                e.Handled = True
        End Select
        If e.Handled Then tspHelp.Text = "فلش چپ و راست = حركت به چپ و راست"
        ' The value is shown for any key passed in, even when no arrow key changed it.
        tspInfo.Text = Loc.ToString
    End Sub

    ''' <summary>
    ''' Mouse-wheel form of MoveLocation, one step per notch: the wheel moves Loc up or down, with
    ''' Ctrl sideways, with Shift (when Resize) it changes the width and with Alt the height.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Rectangle, ByVal e As MouseEventArgs, Optional ByVal Resize As Boolean = True)
        ' Returns early on a zero Delta or when DefineFactor is off, and in both cases tspInfo is
        ' left as it was.
        If Not DefineFactor OrElse e.Delta = 0 Then Return
        ' Steps counts whole notches of 120; a delta smaller than one notch, as from fine-grained
        ' wheels or touchpads, still counts as one step in its direction. For example, Delta 240
        ' gives 2, -360 gives -3, 40 gives 1, and -250 gives -2 because \ truncates toward zero.
        Dim Steps As Integer = If(Math.Abs(e.Delta) >= 120, e.Delta \ 120, Math.Sign(e.Delta))
        ' ModifierKeys is compared for exact equality, so a combination such as Ctrl+Shift matches
        ' no Case and falls to the plain vertical move. A positive Delta lowers Y or X, moving the
        ' box up or left, but raises Width or Height.
        Select Case Control.ModifierKeys
            ' X is held between 0 and Margin.Width; for example, X 3 with Steps 5 gives Max(0, -2)
            ' = 0.
            Case Keys.Control : Loc.X = Math.Max(0, Math.Min(ActiveFactor.Margin.Width, Loc.X - Steps))
            ' The lower bound is applied last, so if Margin.Width were below 5 the width would
            ' still come out as 5. With Resize False, Shift and Alt change nothing, which is how
            ' the group members stay their size.
            Case Keys.Shift : If Resize Then Loc.Width = Math.Max(5, Math.Min(ActiveFactor.Margin.Width, Loc.Width + Steps))
            Case Keys.Alt : If Resize Then Loc.Height = Math.Max(2, Math.Min(ActiveFactor.Margin.Height, Loc.Height + Steps))
            ' The Case Else branch also covers no modifier at all, so a plain wheel turn moves the
            ' box vertically within 0 to Margin.Height.
            Case Else : Loc.Y = Math.Max(0, Math.Min(ActiveFactor.Margin.Height, Loc.Y - Steps))
        End Select
        tspInfo.Text = RectToStr(Loc)
    End Sub

    ''' <summary>
    ''' Unlike the Rectangle overload, this one ignores the size of Delta: every event moves the
    ''' value by exactly one unit, down for a positive Delta and up for a negative one.
    ''' </summary>
    Private Sub MoveLocation(ByRef Loc As Integer, ByVal e As MouseEventArgs)
        If Not DefineFactor OrElse e.Delta = 0 Then Return
        ' The result is clamped to 1 through Margin.Width; for example, 10 with Delta -360 becomes
        ' 11, and 1 with Delta 120 stays 1.
        Loc = Math.Max(1, Math.Min(ActiveFactor.Margin.Width, Loc - Math.Sign(e.Delta)))
        tspInfo.Text = Loc.ToString
    End Sub


End Class
