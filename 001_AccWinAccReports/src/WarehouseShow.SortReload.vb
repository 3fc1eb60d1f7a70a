' Drives the warehouse ledger list on WarehouseShow: sorting and text filtering of the
' ViwAccWarehouse view, printing, bulk delete and group change of selected rows, reloading with
' running balances, and filling factor numbers. Every handler works through dsMain.ViwAccWarehouse
' and its DefaultView, so the sort and filter chosen here also decide what the grid shows, what is
' printed and the order in which btnReload_Click accumulates balances. Query criteria come from
' the owning _WarehouseForm, whose PrepareData refills dsMain and whose btnShow is clicked again
' after a bulk delete.
Imports FenletorTools
Imports AccWinData
Imports DorraTia
Imports AccWin.AccTools

Partial Public Class WarehouseShow
    Inherits BaseForm

    ''' <summary>
    ''' Maps the sort choice to a DefaultView sort string, with ID as the last key in each case so
    ''' rows with equal dates and numbers still get a fixed order. Index 0 or any unlisted index
    ''' falls to the configured default: the two number-based warehouse mean types sort by number
    ''' within a date, and the others sort first by the in/out kind.
    ''' </summary>
    Private Sub cbSortOn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSortOn.SelectedIndexChanged
        Select Case cbSortOn.SelectedIndex
            Case 1
                dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, Number, ID"
            Case 2
                dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, IsInOrOut, Number, ID"
            Case 3
                dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, ID"
            Case 4
                dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, IsInOrOut, ID"
            Case 5
                dsMain.ViwAccWarehouse.DefaultView.Sort = "ID"
            Case Else
                If SharedData.AppConfig.Warehouse.MeanType = AccConfigurationValues.WarehouseMeanTypes.NUMBER_ONLY OrElse SharedData.AppConfig.Warehouse.MeanType = AccConfigurationValues.WarehouseMeanTypes.NUMBER_USER Then
                    dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, Number, ID"
                Else
                    dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, IsInOrOut, Number, ID"
                End If
        End Select
        lblSortOn.Text = cbSortOn.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' Whitespace-only input clears the filter instead of building an expression.
        If txtSearch.Text.Trim <> "" Then
            ' Each search form is escaped for LIKE wildcards and has its single quotes doubled so
            ' it can sit inside a quoted filter literal; S and Sd are the box's StandardText and
            ' StandardTextAndDigit forms, and T is the raw trimmed text.
            Dim S = WarehouseInOutShow.EscapeLike(txtSearch.StandardText).Replace("'", "''"), Sd = WarehouseInOutShow.EscapeLike(txtSearch.StandardTextAndDigit).Replace("'", "''")
            Dim T = WarehouseInOutShow.EscapeLike(txtSearch.Text.Trim).Replace("'", "''")
            ' Text columns match the term anywhere, while numeric columns are converted to strings
            ' and match only as a prefix, so typing 12 finds 120 but not 312. DatePer is tried
            ' with the raw text and also with the result of Common.StrRevBySeparator applied to it
            ' with '/' as the separator.
            dsMain.ViwAccWarehouse.DefaultView.RowFilter = "Description like '%" & Sd & "%' OR " &
                "Description like '%" & S & "%' OR " &
                "PersonTitle like '%" & Sd & "%' OR " &
                "PersonTitle like '%" & S & "%' OR " &
                "OtherTitle like '%" & Sd & "%' OR " &
                "OtherTitle like '%" & S & "%' OR " &
                "WarehouseName like '%" & Sd & "%' OR " &
                "WarehouseName like '%" & S & "%' OR " &
                "WarehouseName like '%" & T & "%' OR " &
                "DetailDescription like '%" & Sd & "%' OR " &
                "DetailDescription like '%" & S & "%' OR " &
                "Convert(RequestIn, 'System.String') like '" & T & "%'  OR " &
                "Convert(RequestOut, 'System.String') like '" & T & "%'  OR " &
                "Convert(RequestIn2, 'System.String') like '" & T & "%'  OR " &
                "Convert(RequestOut2, 'System.String') like '" & T & "%'  OR " &
                "Convert(RequestRem, 'System.String') like '" & T & "%'  OR " &
                "Convert(TotalPrice, 'System.String') like '" & T & "%'  OR " &
                "Convert(NetPrice, 'System.String') like '" & T & "%'  OR " &
                "Convert(Number, 'System.String') like '" & T & "%'  OR " &
                "DatePer like '%" & T & "%' OR " &
                "DatePer like '%" & WarehouseInOutShow.EscapeLike(Common.StrRevBySeparator(txtSearch.Text.Trim, "/")).Replace("'", "''") & "%'"
        Else
            dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Sets up the print options with A5 and floor paper enabled and A4 disabled. Printing of
    ''' selected rows is preselected when the selection sum panel is visible. A cancelled dialog
    ''' disposes the options and ends without printing.
    ''' </summary>
    Private Sub btnPrint2_Click(sender As Object, e As EventArgs) Handles btnPrint2.Click
        Dim pOption As New PrinterOptions
        With pOption
            .rbA4Landscape.IsChecked = True
            .gbPrintRegion.Enabled = True
            .SetEnablePaper(PrinterOptions.PaperType.A5, True)
            .SetEnablePaper(PrinterOptions.PaperType.A4, False)
            .SetEnablePaper(PrinterOptions.PaperType.FLOOR, True)
            .cbUseAlternate.Enabled = True
            .cbMultiLine.Enabled = True
            .gbSortOn.Enabled = True
            If pnlSelectionSum.Visible Then
                .rbPrintSelected.IsChecked = True
            Else
                .rbPrintAll.IsChecked = True
            End If
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then
                pOption.Dispose()
                Exit Sub
            End If
        End With

        Dim RDoc As New WarehousePrint

        ' Header texts come from the owning form's criteria: the warehouse name replaces the
        ' general title only when a warehouse above index 0 is chosen, and a missing account means
        ' every good is included.
        With _WarehouseForm
            Dim Title As String = "دفتــر كـــالا"
            If .cbWarehouse.SelectedIndex > 0 Then
                Title = " انبار" & _WarehouseForm.cbWarehouse.Text
            End If


            Dim AccTitle As String
            Dim AccCode As String
            If .acAccount.SelectedRow Is Nothing Then
                AccTitle = "نـام كـالا: «همه كالاها»"
                AccCode = "كـد كالا:"
            Else
                AccTitle = "نـام كـالا:" & .acAccount.SelectedRow("Title")
                AccCode = "كـد كالا:" & .acAccount.SelectedRow("Code")
            End If

            Dim DateFrom As String, DateTo As String
            ' The range labels follow whichever range mode is checked. Dates are formatted using
            ' the company's calendar and century settings; otherwise the number bounds are used,
            ' and if neither mode is checked, the document bounds.
            If .rbByDate.Checked Then
                DateFrom = "از تاریخ: " & .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                DateTo = "تا تاریخ: " & .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
            ElseIf .rbByNum.Checked Then
                DateFrom = "از شماره:" & .txtNumFrom.Value
                DateTo = "تا شماره:" & .txtNumTo.Value
            Else
                DateFrom = "از سند:" & .txtDocFrom.Value
                DateTo = "تا سند:" & .txtDocTo.Value
            End If
            ' This overwrites the view's sort, so after printing the grid also keeps this order
            ' rather than the user's earlier choice.
            If pOption.rbSortAsDefault.IsChecked Then
                dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, IsInOrOut, Number, ID"
            End If

            ' The owning form's count-only flag is passed through, and pOption stays alive until
            ' ShowReport returns and is only disposed afterwards.
            RDoc.ShowReport(Title, dsMain.ViwAccWarehouse, DateFrom, DateTo, AccTitle, AccCode, pOption, MdiParent, _WarehouseForm.cbCountOnly.Checked, 2)
            pOption.Dispose()
        End With

    End Sub

    Private Sub btnDeleteSelected_Click(sender As Object, e As EventArgs)
        ' Restricted to users in the built-in Administrator role; anyone else gets a message and
        ' nothing is deleted.
        If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) = False Then
            DalsaTor.Show("این امکان فقط برای کاربران با دسترسی «مدیر» است.")
            Exit Sub
        End If
        ' Rows whose Selected column is true are the deletion targets; when there are none, only a
        ' prompt to select rows is shown.
        Dim Rows = dsMain.ViwAccWarehouse.Select("Selected")
        If Rows.Length > 0 Then
            If DalsaTor.Show("آیا می‌خواهید تعداد «" & Rows.Count.ToString & "» رسید/جواله انتخاب شده " & _
                             vbCrLf & vbCrLf & " <RED><B>به صورت کامل و به همراه اسناد و فاکتورهای مربوط (در صورت وجود) حذف شوند؟</B></RED>" & _
                             vbCrLf & vbCrLf & "<RED>در صورت تایید امکان برگرداندن رسید/حواله‌های حرف شده وجود ندارد.</RED>" & _
                             vbCrLf & vbCrLf & "<GRN>توجه: قبل از ادامه، کاربران دیگر از سیستم خارج شوند.</GRN>" & vbCrLf, _
                             "دقت نمایید", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Using wh As New Warehouse
                    For Each r As dsReports2.ViwAccWarehouseRow In Rows
                        ' The log entry is written before DeleteFull removes the row by ID, so the
                        ' entry exists even if the delete then throws.
                        SecLog.SaveLog("حذف گروهی - رسید/حواله شماره  " & r.Number, SecLog.JournalSectioID.Warehouse, SecLog.JournalType.Normal)
                        WaitMessage.Show("در حال حذف سفارش شماره " & r.Number & "...", "")
                        wh.DeleteFull(r.ID, False)
                    Next
                End Using
                WaitMessage.Hide()
                ' Retry is set as the form's result, and clicking btnShow on the owning form
                ' re-runs its query so the deleted rows are gone before this form closes.
                Me.DialogResult = Windows.Forms.DialogResult.Retry
                _WarehouseForm.btnShow.PerformClick()
                Me.Close()
            End If
        Else
            DalsaTor.Show("برای حذف، رسید/حواله‌های مورد نظر را انتخاب کنید.")
        End If
    End Sub

    Private Sub WarehouseGroupChange_ShowDocument(sender As Object, e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    Private Sub btnGroupChange_Click(sender As Object, e As EventArgs) Handles btnGroupChange.Click
        ' With nothing selected, every row is selected first, so the group change then applies to
        ' the whole list.
        If grdMain.IsAnySelected = False Then grdMain.SelectAll()
        Dim wgc As New WarehouseGroupChange
        ' Document requests from the group change dialog are re-raised as this form's ShowDocument
        ' event.
        AddHandler wgc.ShowDocument, AddressOf WarehouseGroupChange_ShowDocument
        wgc.ShowDialog(dsMain.ViwAccWarehouse.Select("Selected"))
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        WaitMessage.Show("در حال بازسازی اطلاعات ...", "")
        ' Detaching the grid first keeps it from redrawing while PrepareData refills dsMain and
        ' each row's remainder, color and warehouse name are written.
        grdMain.DataSource = Nothing
        _WarehouseForm.PrepareData(dsMain)

        With _WarehouseForm
            ' The total item count is the table's row count, whereas the in/out counts and sums
            ' below cover only the rows visible through DefaultView's current filter.
            lblTotalItem.Value = dsMain.ViwAccWarehouse.Count
            Dim ReqInItem As Integer = 0
            lblRequestInItem.Value = ReqInItem
            Dim ReqOutItem As Integer = 0
            lblRequestOutItem.Value = ReqOutItem
            Dim ReqInSum As Decimal = 0
            lblRequestInSum.Value = ReqInSum
            Dim ReqOutSum As Decimal = 0
            lblRequestOutSum.Value = ReqOutSum
            lblRialRequestOutSum.Value = 0
            lblRialRequestInSum.Value = 0

            Dim UnderZeroCount = 0
            Dim Sum As Decimal = 0
            Dim Sum2 As Decimal = 0
            ' Iterating DefaultView makes the running remainders follow the current sort and
            ' filter: rows of In 10, Out 4 and Out 8 in that order get RequestRem values of 10, 6
            ' and -2.
            For Each r As DataRowView In dsMain.ViwAccWarehouse.DefaultView
                Dim Row As dsReports2.ViwAccWarehouseRow = r.Row
                ' cbUseUnit2 only picks which quantity pair feeds the labels; RequestRem and
                ' RequestRem2 are both accumulated either way.
                If .cbUseUnit2.Checked Then
                    ' A row counts as outgoing when its out quantity is nonzero and as incoming
                    ' otherwise, including rows where both are zero. Its TotalPrice goes to the
                    ' matching rial sum.
                    If Row.RequestOut2 <> 0 Then
                        lblRequestOutItem.Value += 1
                        lblRialRequestOutSum.Value += Row.TotalPrice
                    Else
                        lblRequestInItem.Value += 1
                        lblRialRequestInSum.Value += Row.TotalPrice
                    End If
                    lblRequestInSum.Value += Row.RequestIn2
                    lblRequestOutSum.Value += Row.RequestOut2
                Else
                    If Row.RequestOut <> 0 Then
                        lblRequestOutItem.Value += 1
                        lblRialRequestOutSum.Value += Row.TotalPrice
                    Else
                        lblRequestInItem.Value += 1
                        lblRialRequestInSum.Value += Row.TotalPrice
                    End If
                    lblRequestInSum.Value += Row.RequestIn
                    lblRequestOutSum.Value += Row.RequestOut
                End If
                Sum += Row.RequestIn - Row.RequestOut
                Sum2 += Row.RequestIn2 - Row.RequestOut2
                Row.RequestRem = Sum
                Row.RequestRem2 = Sum2
                ' A negative running stock is colored red and counted only when a single good is
                ' chosen and no person filter is set.
                If .acPerson.SelectedRow Is Nothing AndAlso
                        .acAccount.SelectedRow IsNot Nothing AndAlso Row.RequestRem < 0 Then
                    Row.BackColor = AccToolsSettings.ListSelectionColorRed.ToArgb
                    UnderZeroCount += 1
                End If
            Next
            ' Only the larger side shows the difference and the other side shows zero: in 50 and
            ' out 30 give an in-remainder of 20, and equal sums give zero on both.
            If lblRequestInSum.Value > lblRequestOutSum.Value Then
                lblRequestInRem.Value = lblRequestInSum.Value - lblRequestOutSum.Value
                lblRequestOutRem.Value = 0
            Else
                lblRequestInRem.Value = 0
                lblRequestOutRem.Value = lblRequestOutSum.Value - lblRequestInSum.Value
            End If

            If lblRialRequestInSum.Value > lblRialRequestOutSum.Value Then
                lblRialRequestInRem.Value = lblRialRequestInSum.Value - lblRialRequestOutSum.Value
                lblRialRequestOutRem.Value = 0
            Else
                lblRialRequestInRem.Value = 0
                lblRialRequestOutRem.Value = lblRialRequestOutSum.Value - lblRialRequestInSum.Value
            End If
            ' The warning is shown once after the loop, however many rows went negative.
            If UnderZeroCount > 0 Then
                Dim Msg As String = "<B><RED>با توجه به منفی شدن موجودی این کالا، ممکن است فی محاسبه شده برای حواله‌ها صحبح نباشند.</RED></B>" & vbCr & vbCr & _
                    "تذکر: ممکن است موجودی نهایی منفی نباشد، ولی در مراحلی منفی شده باشد که این موضوع هم منجر به ایجاد مشکل می‌شود."
                DalsaTor.Show(Msg, "توجه")
            End If
        End With

        ' Warehouse names are filled for every table row, not only the filtered ones, by looking
        ' up WarehouseNo in Warehouse.WareNames.
        For Each r In dsMain.ViwAccWarehouse
            r.WarehouseName = Warehouse.WareNames(r.WarehouseNo)
        Next

        ' Rebinding to DefaultView shows the refreshed rows under the current sort and filter.
        grdMain.DataSource = dsMain.ViwAccWarehouse.DefaultView
        WaitMessage.Hide()
    End Sub

    Private Sub miShowFactor_Click(sender As Object, e As EventArgs) Handles miShowFactor.Click
        ' Fills FactorNum for every table row through one Factor instance, which is disposed after
        ' the loop.
        Using b As New Factor
            For Each r In dsMain.ViwAccWarehouse
                ' Rows with no factor or a non-positive FactorID get 0 instead of a lookup.
                If r.IsFactorIDNull OrElse r.FactorID <= 0 Then
                    r.FactorNum = 0
                    Continue For
                End If
                r.FactorNum = b.GetNumberByID(r.FactorID)
            Next
        End Using
    End Sub
End Class
