''' <summary>
''' Paper and margins of a print layout. The caller fills the boxes and pnlPaper (its size the
''' paper, its Padding the margins, both PaperMultiplier times the boxes' values) and, after OK,
''' reads pnlPaper and the other choices back; every box the user changes moves pnlPaper along.
''' </summary>
Public Class PaperMargins
    Inherits BaseForm

    ''' <summary>Dialog pixels for one unit of the boxes.</summary>
    Public ReadOnly PaperMultiplier As Integer = 1

    ''' <summary>
    ''' Sits at the top-left of the dark, scrolling preview area, white and bordered so the paper's
    ''' edges stand out; a paper larger than the view can be scrolled to.
    ''' </summary>
    Public WithEvents pnlPaper As New Panel With {.BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}
    ''' <summary>
    ''' The six boxes keep NumericUpDown's whole numbers from 0, and New raises their Maximum.
    ''' </summary>
    Public WithEvents txtWidth As New NumericUpDown
    Public WithEvents txtHeight As New NumericUpDown
    Public WithEvents txtUp As New NumericUpDown
    Public WithEvents txtDown As New NumericUpDown
    Public WithEvents txtLeft As New NumericUpDown
    Public WithEvents txtRight As New NumericUpDown
    Public WithEvents cbPrintBackColor As New CheckBox With {.Text = "رنگ زمینه فروشنده", .AutoSize = True}
    Public WithEvents btnBackgroundColor As New Button With {.Width = 40}
    Public WithEvents cbEvenColor As New CheckBox With {.Text = "رنگ سطرهای زوج", .AutoSize = True}
    Public WithEvents btnEvenColor As New Button With {.Width = 40}
    Public WithEvents txtDateSeparator As New TextBox With {.Width = 40}
    Public WithEvents cbPrintCentury As New CheckBox With {.Text = "چاپ قرن در تاریخ", .AutoSize = True}
    ''' <summary>The print format: 0 as the settings say, 1 one column, 2 two columns, 5 two columns with row numbers.</summary>
    Public WithEvents cbPrintFormat As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 160}
    Public WithEvents btnOk As New Button With {.Text = "&تاييد", .DialogResult = DialogResult.OK}
    Public WithEvents btnCancel As New Button With {.Text = "ا&نصراف", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        MyBase.New()
        ' An item's index is its format number in the summary above, so these seven items must
        ' keep this order.
        cbPrintFormat.Items.AddRange(New Object() {"طبق تنظیمات", "یک ستونی", "دو ستونی", "قالب ۳", "قالب ۴", "دو ستونی با ردیف", "قالب ۶"})
        ' With two columns, each Add fills the next cell, so a label and its control make one row.
        Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Right, .Width = 300, .ColumnCount = 2, .AutoScroll = True}
        For Each Item As KeyValuePair(Of String, Control) In New KeyValuePair(Of String, Control)() {
                New KeyValuePair(Of String, Control)("عرض کاغذ", txtWidth), New KeyValuePair(Of String, Control)("ارتفاع کاغذ", txtHeight),
                New KeyValuePair(Of String, Control)("حاشیه بالا", txtUp), New KeyValuePair(Of String, Control)("حاشیه پایین", txtDown),
                New KeyValuePair(Of String, Control)("حاشیه چپ", txtLeft), New KeyValuePair(Of String, Control)("حاشیه راست", txtRight),
                New KeyValuePair(Of String, Control)("جداکننده تاریخ", txtDateSeparator), New KeyValuePair(Of String, Control)("قالب چاپ", cbPrintFormat)}
            tbl.Controls.Add(New Label With {.Text = Item.Key, .AutoSize = True})
            tbl.Controls.Add(Item.Value)
            ' Raised from NumericUpDown's default of 100, so paper sizes beyond 100 units can be
            ' entered.
            If TypeOf Item.Value Is NumericUpDown Then CType(Item.Value, NumericUpDown).Maximum = 100000
        Next
        ' cbPrintCentury gets an empty Label as its partner, so the OK and Cancel pair still
        ' starts its own row.
        For Each Pair As Control() In New Control()() {New Control() {cbPrintBackColor, btnBackgroundColor}, New Control() {cbEvenColor, btnEvenColor}, New Control() {cbPrintCentury, New Label}, New Control() {btnOk, btnCancel}}
            tbl.Controls.Add(Pair(0))
            tbl.Controls.Add(Pair(1))
        Next
        Dim pnlPreview As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.ControlDark}
        pnlPreview.Controls.Add(pnlPaper)
        Me.Controls.Add(pnlPreview)
        Me.Controls.Add(tbl)
        ' Together with the buttons' DialogResult, Enter and Esc close the dialog as OK or Cancel.
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
        Me.ClientSize = New Size(720, 480)
        Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Me.Text = "کاغذ و حاشیه‌ها"
    End Sub

    ''' <summary>Each box moves only its own side of pnlPaper.</summary>
    Private Sub txtSize_ValueChanged(sender As Object, e As EventArgs) Handles txtWidth.ValueChanged, txtHeight.ValueChanged
        ' A box value of 210 times PaperMultiplier 1 gives 210 pixels; a multiplier of 2 would
        ' give 420.
        Dim Value As Integer = CInt(CType(sender, NumericUpDown).Value * PaperMultiplier)
        If sender Is txtWidth Then pnlPaper.Width = Value Else pnlPaper.Height = Value
    End Sub

    Private Sub txtMargin_ValueChanged(sender As Object, e As EventArgs) Handles txtUp.ValueChanged, txtDown.ValueChanged, txtLeft.ValueChanged, txtRight.ValueChanged
        ' Padding is a structure, so a copy is changed and then assigned back whole.
        Dim Margins As Padding = pnlPaper.Padding
        Dim Value As Integer = CInt(CType(sender, NumericUpDown).Value * PaperMultiplier)
        If sender Is txtUp Then
            Margins.Top = Value
        ElseIf sender Is txtDown Then
            Margins.Bottom = Value
        ElseIf sender Is txtLeft Then
            Margins.Left = Value
        Else
            Margins.Right = Value
        End If
        pnlPaper.Padding = Margins
        ' Repaints so that Paint draws the printable rectangle at the new margins.
        pnlPaper.Invalidate()
    End Sub

    ''' <summary>The printable area: the paper less its margins.</summary>
    Private Sub pnlPaper_Paint(sender As Object, e As PaintEventArgs) Handles pnlPaper.Paint
        With pnlPaper
            ' Paper 210 by 297 with margins of 10 gives a rectangle at (10, 10), 189 by 266; the
            ' -1 is there because DrawRectangle's outline covers one pixel more than its width and
            ' height.
            e.Graphics.DrawRectangle(Pens.Gray, .Padding.Left, .Padding.Top, .Width - .Padding.Horizontal - 1, .Height - .Padding.Vertical - 1)
        End With
    End Sub

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnBackgroundColor.Click, btnEvenColor.Click
        ' The dialog opens at the button's color, and the chosen color stays on the button's
        ' BackColor; on Cancel it is left as it was.
        Using dlg As New ColorDialog With {.Color = CType(sender, Button).BackColor}
            If dlg.ShowDialog = DialogResult.OK Then CType(sender, Button).BackColor = dlg.Color
        End Using
    End Sub
End Class
