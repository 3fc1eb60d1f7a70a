''' <summary>
''' Asks whether the journal shows invoice numbers: Yes shows them, No does not.
''' </summary>
Public Class LedgerSelectFactorType
    Inherits BaseForm

    Friend WithEvents btnYes, btnNo As Button

    Public Sub New()
        btnYes = New Button With {.Text = "&بله", .DialogResult = Windows.Forms.DialogResult.Yes}
        btnNo = New Button With {.Text = "&خیر", .DialogResult = Windows.Forms.DialogResult.No}
        WarehousePanel.LayRows(Me, New Control()() {New Control() {New Label With {.Text = "شماره فاکتورها در دفتر روزنامه نمایش داده شود؟"}}, New Control() {btnYes, btnNo}})
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = btnYes
        CancelButton = btnNo
    End Sub
End Class
