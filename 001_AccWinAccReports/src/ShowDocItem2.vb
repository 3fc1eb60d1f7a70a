''' <summary>
''' Popup laid over a combined-report row: shows its system, account title, code and description
''' and closes on Escape or when it loses focus.
''' </summary>
Public Class ShowDocItem2
    Inherits BaseForm

    ''' <summary>
    ''' The three Top labels are each 24 pixels high and stack above lblDescription, which fills
    ''' what is left.
    ''' </summary>
    Friend lblSysName, lblAccTitle, lblCode, lblDescription As Label

    Public Sub New()
        lblDescription = New Label With {.Dock = DockStyle.Fill}
        lblCode = New Label With {.Dock = DockStyle.Top, .Height = 24}
        lblAccTitle = New Label With {.Dock = DockStyle.Top, .Height = 24}
        lblSysName = New Label With {.Dock = DockStyle.Top, .Height = 24}
        ' Docking works from the last control added back to the first, so lblSysName lands at the
        ' very top, lblAccTitle and lblCode stack below it, and lblDescription, added first, fills
        ' the rest.
        Controls.AddRange(New Control() {lblDescription, lblCode, lblAccTitle, lblSysName})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        KeyPreview = True
        ' With no border, 110 pixels less the three 24-pixel rows (72) leaves 38 for the
        ' description.
        Height = 110
    End Sub

    ''' <summary>
    ''' The labels are filled before the modal call; StartPosition is Manual, so the popup opens at
    ''' whatever Location it holds.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal SysName As String, ByVal AccTitle As String, ByVal Code As String, ByVal Description As String) As DialogResult
        lblSysName.Text = SysName
        lblAccTitle.Text = AccTitle
        lblCode.Text = Code
        lblDescription.Text = Description
        Return ShowDialog()
    End Function

    Private Sub ShowDocItem2_Deactivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Deactivate
        Close()
    End Sub

    Private Sub ShowDocItem2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
