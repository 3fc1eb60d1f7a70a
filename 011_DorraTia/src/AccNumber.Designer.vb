Partial Class AccNumber

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'AccNumber
        '
        Me.ResumeLayout(False)

    End Sub

End Class
