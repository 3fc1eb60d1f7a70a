''' <summary>
''' Shown on the first run of the program: names the program, its version and maker. The run goes
''' on only when the user answers OK.
''' </summary>
Public Class AboutMe
    Inherits BaseForm

    Friend WithEvents lblInfo As New Label
    Friend WithEvents btnOk As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        MyBase.New()
        With My.Application.Info
            lblInfo.Text = .ProductName & vbCrLf & "نسخه " & .Version.ToString & vbCrLf & .CompanyName & vbCrLf & .Copyright & vbCrLf & vbCrLf & .Description
        End With
        lblInfo.Dock = DockStyle.Fill
        lblInfo.TextAlign = ContentAlignment.MiddleCenter
        btnOk.Text = "&تاييد"
        btnOk.DialogResult = DialogResult.OK
        btnCancel.Text = "ا&نصراف"
        btnCancel.DialogResult = DialogResult.Cancel
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40}
        pnlButtons.Controls.Add(btnOk)
        pnlButtons.Controls.Add(btnCancel)
        Me.Controls.Add(lblInfo)
        Me.Controls.Add(pnlButtons)
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
        Me.ClientSize = New Size(420, 240)
        Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Me.Text = "درباره برنامه"
    End Sub
End Class
