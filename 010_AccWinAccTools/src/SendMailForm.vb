''' <summary>
''' Lets the user check and change the recipients, subject and text of a mail before Email.SendMail
''' sends it. Several addresses in one box are separated by ";".
''' </summary>
Public Class SendMailForm
    Inherits BaseForm

    ''' <summary>
    ''' These boxes are the only storage of the mail fields: the properties below read and write
    ''' their Text, so values set before ShowDialog appear in the boxes and values read afterwards
    ''' are what the user left there.
    ''' </summary>
    Friend WithEvents txtTo As New TextBox
    Friend WithEvents txtCC As New TextBox
    Friend WithEvents txtBCC As New TextBox
    Friend WithEvents txtSubject As New TextBox
    Friend WithEvents txtBody As New TextBox
    Friend WithEvents btnOk As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        MyBase.New()
        ' Column 0 is a fixed 80-pixel label column and column 1 takes the remaining width; the
        ' six rows are the five labelled boxes plus the button row.
        Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 6}
        tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Dim Row As Integer = 0
        ' Rows are filled in array order 0 to 4, so Row ends at 5, the row the button panel is
        ' placed in below.
        For Each item As KeyValuePair(Of String, TextBox) In New KeyValuePair(Of String, TextBox)() {
                New KeyValuePair(Of String, TextBox)("گيرنده:", txtTo), New KeyValuePair(Of String, TextBox)("رونوشت:", txtCC),
                New KeyValuePair(Of String, TextBox)("مخفي:", txtBCC), New KeyValuePair(Of String, TextBox)("موضوع:", txtSubject),
                New KeyValuePair(Of String, TextBox)("متن:", txtBody)}
            tbl.Controls.Add(New Label With {.Text = item.Key, .AutoSize = True}, 0, Row)
            item.Value.Dock = DockStyle.Fill
            tbl.Controls.Add(item.Value, 1, Row)
            Row += 1
        Next
        txtBody.Multiline = True
        txtBody.ScrollBars = ScrollBars.Vertical
        ' Row styles apply to rows by position: rows 0 to 3 (To, CC, BCC, Subject) size to their
        ' content, row 4 (body) takes all remaining height and row 5 is 40 pixels for the buttons;
        ' adding them in another order stretches the wrong row.
        tbl.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        For i As Integer = 1 To 3
            tbl.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Next
        tbl.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 40))
        btnOk.Text = "&ارسال"
        ' With DialogResult set, either button closes the dialog with that result without a Click
        ' handler; the caller acts only on OK.
        btnOk.DialogResult = DialogResult.OK
        btnCancel.Text = "ا&نصراف"
        btnCancel.DialogResult = DialogResult.Cancel
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        pnlButtons.Controls.Add(btnOk)
        pnlButtons.Controls.Add(btnCancel)
        tbl.Controls.Add(pnlButtons, 1, Row)
        Me.Controls.Add(tbl)
        ' Because AcceptsReturn is left False on the multiline body, Enter there also presses
        ' Send; Ctrl+Enter inserts a new line.
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
        Me.ClientSize = New Size(520, 360)
        Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Me.Text = "ارسال پست الکترونیکی"
    End Sub

    Public Property [To]() As String
        Get
            Return txtTo.Text
        End Get
        Set(ByVal value As String)
            txtTo.Text = value
        End Set
    End Property
    Public Property CC() As String
        Get
            Return txtCC.Text
        End Get
        Set(ByVal value As String)
            txtCC.Text = value
        End Set
    End Property
    Public Property BCC() As String
        Get
            Return txtBCC.Text
        End Get
        Set(ByVal value As String)
            txtBCC.Text = value
        End Set
    End Property
    Public Property Subject() As String
        Get
            Return txtSubject.Text
        End Get
        Set(ByVal value As String)
            txtSubject.Text = value
        End Set
    End Property
    Public Property Body() As String
        Get
            Return txtBody.Text
        End Get
        Set(ByVal value As String)
            txtBody.Text = value
        End Set
    End Property
End Class
