Imports AccWin.AccTools
Imports AccWinData

''' <summary>
''' Running totals and balances of the electronic ledger, as in LedgerShow.
''' </summary>
Partial Public Class LedgerElectronic

    ''' <summary>
    ''' The usual ledger order: date, voucher, line order.
    ''' </summary>
    Private Sub StarndardOrder()
        dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
    End Sub

    ''' <summary>
    ''' Totals and remainder of the lines up to the current one (all of them with All), with the
    ''' balance brought forward; a line where debits and credits so far are equal turns red.
    ''' </summary>
    Private Sub SumUptoLocation(Optional ByVal All As Boolean = False)
        If dsMain.AccDocumentGoods.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Exit Sub
        Dim ActiveDataRow As dsReports.AccDocumentGoodsRow = If(All, Nothing, CType(dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, dsReports.AccDocumentGoodsRow))
        Dim Debit, Credit As Decimal, i As Integer
        For Each rv As DataRowView In dsMain.AccDocumentGoods.DefaultView
            i += 1
            Dim Row As dsReports.AccDocumentGoodsRow = CType(rv.Row, dsReports.AccDocumentGoodsRow)
            If Not Row.IsBackColorNull AndAlso Row.BackColor = Color.MistyRose.ToArgb Then Continue For
            Debit += Row.Debit
            Credit += Row.Credit
            If Credit = Debit Then Row.ForeColor = Color.Red.ToArgb
            If Row Is ActiveDataRow Then Exit For
        Next
        Debit += SumDebitPrev
        Credit += SumCreditPrev
        lblDebitSum.Value = Debit
        lblCreditSum.Value = Credit
        lblDebitRem.Value = Math.Max(Debit - Credit, 0)
        lblCreditRem.Value = Math.Max(Credit - Debit, 0)
        pnlBalanced.Visible = Credit > 0 AndAlso Credit = Debit
        lblTotalItem.Text = i & " از " & dsMain.AccDocumentGoods.DefaultView.Count
    End Sub

    ''' <summary>
    ''' Remain is the running balance from the balance brought forward, on the account's own side
    ''' (or on the side the company settings fix); lines read without their account run debit less
    ''' credit.
    ''' </summary>
    Private Sub ShowRem()
        Dim Remin As Decimal = lblSumCreditPrev.Value - lblSumDebitPrev.Value
        For Each drv As DataRowView In dsMain.AccDocumentGoods.DefaultView
            Dim dr As dsReports.AccDocumentGoodsRow = CType(drv.Row, dsReports.AccDocumentGoodsRow)
            If dr.RowState = DataRowState.Detached OrElse (Not dr.IsBackColorNull AndAlso dr.BackColor = Color.MistyRose.ToArgb) Then Continue For
            With SharedData.AppConfig.Company
                If Not .ValueNegativeBoth AndAlso .ValueNegativeDebit Then
                    Remin += dr.Credit - dr.Debit
                ElseIf Not .ValueNegativeBoth AndAlso .ValueNegativeCredit Then
                    Remin += dr.Debit - dr.Credit
                ElseIf Not dr.IsTotalIDNull AndAlso Common.GetCreditType(dr.TotalID) = Common.AccCreditType.Credit Then
                    Remin += dr.Credit - dr.Debit
                Else
                    Remin += dr.Debit - dr.Credit
                End If
            End With
            dr.Remain = Remin
        Next
    End Sub
End Class
