''' <summary>
''' Lets the user pick which of a cheque's three vouchers to view (issue, cashing or return) in a
''' modal dialog, where each voucher has a button and a matching menu item labelled with its number.
''' The caller reads the choice from the returned DialogResult, and each menu item closes the form
''' with its button's DialogResult so both routes report the same result.
''' </summary>
Public Class ChequeSelectDoc

    ''' <summary>
    ''' Shadows hides the base ShowDialog only for callers typed as ChequeSelectDoc, so all labels
    ''' and enabled states must be set here before the base modal call.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal numCheque As Long, ByVal numCash As Long, ByVal numReturn As Long) As DialogResult
        btnCheque.Text = $"F2- نمایش سند صدور چک به شماره {numCheque}"
        btnCashed.Text = "F3- نمایش سند وصول چک به شماره " & numCash
        btnReturn.Text = "F4- نمایش سند عودت چک به شماره " & numReturn

        miCheque.Text = "نمایش سند صدور چک به شماره " & numCheque
        miChashed.Text = "نمایش سند وصول چک به شماره " & numCash
        miReturn.Text = "نمایش سند عودت چک به شماره " & numReturn

        ' Zero or below means there is no such voucher, so its button and menu item are disabled.
        btnCheque.Enabled = numCheque > 0
        btnCashed.Enabled = numCash > 0
        btnReturn.Enabled = numReturn > 0
        miCheque.Enabled = numCheque > 0
        miChashed.Enabled = numCash > 0
        miReturn.Enabled = numReturn > 0

        btnCheque.Focus()

        Return MyBase.ShowDialog
    End Function

    Private Sub miCheque_Click(sender As Object, e As EventArgs) Handles miCheque.Click
        ' Reusing the button's DialogResult keeps the menu and button choices identical to the
        ' caller.
        Me.DialogResult = btnCheque.DialogResult
        Me.Close()
    End Sub

    Private Sub miChashed_Click(sender As Object, e As EventArgs) Handles miChashed.Click
        Me.DialogResult = btnCashed.DialogResult
        Me.Close()
    End Sub

    Private Sub miReturn_Click(sender As Object, e As EventArgs) Handles miReturn.Click
        Me.DialogResult = btnReturn.DialogResult
        Me.Close()

    End Sub

    Private Sub miCancel_Click(sender As Object, e As EventArgs) Handles miCancel.Click
        ' Cancel likewise mirrors btnCancel's DialogResult.
        Me.DialogResult = btnCancel.DialogResult
        Me.Close()
    End Sub
End Class
