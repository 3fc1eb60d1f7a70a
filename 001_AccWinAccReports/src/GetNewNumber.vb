''' <summary>
''' Asks for a number. ShowDialog puts Prompt above a box that starts at Default and, on OK,
''' hands the entered value back in Number.
''' </summary>
Public Class GetNewNumber
    Inherits BaseForm

    Friend WithEvents lblPrompt As Label
    Friend WithEvents txtNumber As NumericUpDown
    Friend WithEvents btnOK, btnCancel As Button

    Public Sub New()
        lblPrompt = New Label
        ' The box takes the whole Decimal range, so any Long default can be shown.
        txtNumber = New NumericUpDown With {.Maximum = Decimal.MaxValue, .Minimum = Decimal.MinValue}
        btnOK = New Button With {.Text = "&تایید", .DialogResult = Windows.Forms.DialogResult.OK}
        btnCancel = New Button With {.Text = "&انصراف", .DialogResult = Windows.Forms.DialogResult.Cancel}
        ' Rows are laid out in order: the prompt, then the box, then the two buttons.
        WarehousePanel.LayRows(Me, New Control()() {New Control() {lblPrompt}, New Control() {txtNumber}, New Control() {btnOK, btnCancel}})
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub

    Public Overloads Function ShowDialog(ByRef Number As Long, ByVal Prompt As String, ByVal [Default] As Long) As DialogResult
        lblPrompt.Text = Prompt
        txtNumber.Value = [Default]
        ' The text is selected so that typing replaces the default.
        txtNumber.Select(0, txtNumber.Text.Length)
        Dim Result As DialogResult = ShowDialog()
        ' Number is written only on OK; on cancel the caller's value stays as it was.
        If Result = Windows.Forms.DialogResult.OK Then Number = CLng(txtNumber.Value)
        Return Result
    End Function
End Class
