''' <summary>
''' Paper and print options of the invoice layout: paper size and margins in millimetres, drawn
''' to scale on pnlPaper (its Size is the paper, its Padding the margins), background and
''' alternate-row colours, date separator and century, and the print format.
''' </summary>
Public Class PaperMargins
    Inherits BaseForm

    Friend WithEvents pnlPaper As Panel
    Friend WithEvents txtWidth, txtHeight, txtUp, txtLeft, txtRight, txtDown As NumericUpDown
    Friend WithEvents cbPrintBackColor, cbEvenColor, cbPrintCentury As CheckBox
    Friend WithEvents btnBackgroundColor, btnEvenColor, btnOK, btnCancel As Button
    Friend WithEvents txtDateSeparator As TextBox
    Friend WithEvents cbPrintFormat As ComboBox

    Public Sub New()
        pnlPaper = New Panel With {.BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .Location = New Point(6, 6)}
        Dim pnlView As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        pnlView.Controls.Add(pnlPaper)
        Dim Boxes As New List(Of Control())
        For Each t As Object() In New Object()() {New Object() {"عرض:", "txtWidth"}, New Object() {"ارتفاع:", "txtHeight"},
                New Object() {"بالا:", "txtUp"}, New Object() {"چپ:", "txtLeft"}, New Object() {"راست:", "txtRight"}, New Object() {"پایین:", "txtDown"}}
            Dim n As New NumericUpDown With {.Maximum = 2000, .Name = CStr(t(1))}
            Boxes.Add(New Control() {New Label With {.Text = CStr(t(0))}, n})
        Next
        txtWidth = CType(Boxes(0)(1), NumericUpDown) : txtHeight = CType(Boxes(1)(1), NumericUpDown)
        txtUp = CType(Boxes(2)(1), NumericUpDown) : txtLeft = CType(Boxes(3)(1), NumericUpDown)
        txtRight = CType(Boxes(4)(1), NumericUpDown) : txtDown = CType(Boxes(5)(1), NumericUpDown)
        cbPrintBackColor = New CheckBox With {.Text = "رنگ زمینه"} : btnBackgroundColor = New Button With {.Text = "..."}
        cbEvenColor = New CheckBox With {.Text = "رنگ ردیف‌های زوج"} : btnEvenColor = New Button With {.Text = "..."}
        cbPrintCentury = New CheckBox With {.Text = "چاپ قرن"}
        txtDateSeparator = New TextBox With {.MaxLength = 1}
        cbPrintFormat = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        cbPrintFormat.Items.AddRange(New Object() {"طبق تنظیمات", "یک ستونی", "دو ستونی", "یک ستونی با مالیات", "دو ستونی با مالیات",
                                                   "دو ستونی با ردیف", "دو ستونی با مالیات و ردیف"})
        btnOK = New Button With {.Text = "&تایید", .DialogResult = Windows.Forms.DialogResult.OK}
        btnCancel = New Button With {.Text = "&انصراف", .DialogResult = Windows.Forms.DialogResult.Cancel}
        Boxes.AddRange(New Control()() {New Control() {cbPrintBackColor, btnBackgroundColor}, New Control() {cbEvenColor, btnEvenColor},
                                         New Control() {New Label With {.Text = "جداکننده تاریخ:"}, txtDateSeparator, cbPrintCentury},
                                         New Control() {New Label With {.Text = "قالب چاپ:"}, cbPrintFormat}, New Control() {btnOK, btnCancel}})
        Dim pnlOptions As New Panel With {.Dock = DockStyle.Right, .Width = 480}
        Dim frm As New Form
        WarehousePanel.LayRows(frm, Boxes.ToArray)
        For Each c As Control In frm.Controls.Cast(Of Control).ToArray
            pnlOptions.Controls.Add(c)
        Next
        frm.Dispose()
        Controls.AddRange(New Control() {pnlView, pnlOptions})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        ClientSize = New Size(900, 520)
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = btnOK
        CancelButton = btnCancel
        Text = "تنظیمات کاغذ"
    End Sub

    ''' <summary>
    ''' Once the caller has set the panel and boxes, the boxes drive the panel.
    ''' </summary>
    Private Sub PaperMargins_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        AddHandler txtWidth.ValueChanged, AddressOf Paper_Changed
        AddHandler txtHeight.ValueChanged, AddressOf Paper_Changed
        For Each t As NumericUpDown In New NumericUpDown() {txtUp, txtLeft, txtRight, txtDown}
            AddHandler t.ValueChanged, AddressOf Paper_Changed
        Next
    End Sub

    Private Sub Paper_Changed(ByVal sender As Object, ByVal e As EventArgs)
        pnlPaper.Size = New Size(CInt(txtWidth.Value), CInt(txtHeight.Value))
        pnlPaper.Padding = New Padding(CInt(txtLeft.Value), CInt(txtUp.Value), CInt(txtRight.Value), CInt(txtDown.Value))
        pnlPaper.Invalidate()
    End Sub

    ''' <summary>
    ''' The printable area inside the margins is outlined on the paper.
    ''' </summary>
    Private Sub pnlPaper_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles pnlPaper.Paint
        With pnlPaper
            e.Graphics.DrawRectangle(Pens.Gray, .Padding.Left, .Padding.Top, .Width - .Padding.Horizontal - 1, .Height - .Padding.Vertical - 1)
        End With
    End Sub

    Private Sub btnColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackgroundColor.Click, btnEvenColor.Click
        Using dlg As New ColorDialog With {.Color = CType(sender, Button).BackColor}
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                CType(sender, Button).BackColor = dlg.Color
                If sender Is btnBackgroundColor Then cbPrintBackColor.Checked = True Else cbEvenColor.Checked = True
            End If
        End Using
    End Sub
End Class
