''' <summary>
''' Asks which date a cheque due date is taken from for a sales invoice: the order date or the
''' truck (sale) date, as it is or moved by the buy or sell term. With RepeatSelection checked the
''' ledger keeps using the answer without asking again.
''' </summary>
Public Class SelectSellFactorMeanDateType
    Inherits BaseForm

    Public Enum SelectTypes
        OrderDate
        OrderDateBuyTime
        OrderDateSellTime
        TruckDate
        TruckDateBuyTime
        TruckDateSellTime
    End Enum

    ''' <summary>
    ''' Indexes of LedgerElectronic's cbBriefByDate list (detail, per voucher, per day, per week,
    ''' per month, per season) whose rows are grouped by period.
    ''' </summary>
    Public ReadOnly WeekDate As Integer = 2, PersianDateType As Integer = 3, YearMonth As Integer = 4, SeasonYear As Integer = 5

    Private rbTypes(5) As RadioButton
    Friend WithEvents cbRepeat As CheckBox
    Friend WithEvents btnOK, btnCancel As Button

    Public Sub New()
        Dim Titles() As String = {"تاریخ سفارش", "تاریخ سفارش + مدت خرید", "تاریخ سفارش + مدت فروش",
                                  "تاریخ بارنامه", "تاریخ بارنامه + مدت خرید", "تاریخ بارنامه + مدت فروش"}
        Dim Rows As New List(Of Control())
        For i As Integer = 0 To 5
            rbTypes(i) = New RadioButton With {.Text = Titles(i), .Checked = (i = 0)}
            Rows.Add(New Control() {rbTypes(i)})
        Next
        cbRepeat = New CheckBox With {.Text = "برای بقیه ردیف‌ها هم همین انتخاب"}
        btnOK = New Button With {.Text = "&تایید", .DialogResult = Windows.Forms.DialogResult.OK}
        btnCancel = New Button With {.Text = "&انصراف", .DialogResult = Windows.Forms.DialogResult.Cancel}
        Rows.Add(New Control() {cbRepeat})
        Rows.Add(New Control() {btnOK, btnCancel})
        WarehousePanel.LayRows(Me, Rows.ToArray)
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub

    Public ReadOnly Property RepeatSelection() As Boolean
        Get
            Return cbRepeat.Checked
        End Get
    End Property

    Public ReadOnly Property UserSelection() As SelectTypes
        Get
            For i As Integer = 0 To 5
                If rbTypes(i).Checked Then Return CType(i, SelectTypes)
            Next
            Return SelectTypes.OrderDate
        End Get
    End Property
End Class
