Imports AccWin.AccTools
Imports AccWinData

''' <summary>
''' The list's handlers for printing, export, search and the selection totals.
''' </summary>
Partial Public Class FactorList

    ''' <summary>
    ''' The marked invoices in the order shown, or the current one when none is marked.
    ''' </summary>
    Private Function SelectedFactors() As List(Of dsFactor.AccFactorRow)
        Dim Rows As New List(Of dsFactor.AccFactorRow)
        For i As Integer = 0 To grdMain.Rows.Count - 1
            If grdMain.IsSelected(i) Then Rows.Add(CType(CType(grdMain.Rows(i).DataBoundItem, DataRowView).Row, dsFactor.AccFactorRow))
        Next
        If Rows.Count = 0 AndAlso grdMain.CurrentRowIndex >= 0 AndAlso grdMain.CurrentRowIndex < dsoMain.AccFactor.DefaultView.Count Then
            Rows.Add(CType(dsoMain.AccFactor.DefaultView(grdMain.CurrentRowIndex).Row, dsFactor.AccFactorRow))
        End If
        Return Rows
    End Function

    ''' <summary>
    ''' Each invoice on its own: printed straight away, or (Preview) opened in its print window.
    ''' </summary>
    Private Sub PrintFactors(ByVal Preview As Boolean)
        For Each Row In SelectedFactors()
            Dim frm As New FactorPrint With {.MdiParent = MdiParent}
            frm.Show(Row.ID, _Type, Not Preview)
        Next
    End Sub

    Private Sub btnPrintFactors_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintFactors.Click, miPrintFactor.Click
        PrintFactors(False)
    End Sub

    Private Sub btnPrintFactorsPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintFactorsPreview.Click
        PrintFactors(True)
    End Sub

    ''' <summary>
    ''' All chosen invoices together, one after another, in one print window.
    ''' </summary>
    Private Sub btnPrintMultiple_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintMultiple.Click
        Dim Rows = SelectedFactors()
        If Rows.Count = 0 Then Exit Sub
        Dim frm As New FactorPrintM With {.MdiParent = MdiParent}
        frm.Show(Rows.ToArray, _Type, False)
    End Sub

    Private Sub btnExportExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExportExcel.Click, btnExport.Click
        grdMain.ExportExcel(lblTitle.Text, True, True)
    End Sub

    ''' <summary>
    ''' The list as shown (or its marked invoices) in the invoice list report.
    ''' </summary>
    Private Sub btnPrintList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintList.Click, miPrintList.Click
        Using Options As New PrinterOptions
            If grdMain.IsAnySelected Then Options.rbPrintSelected.IsChecked = True Else Options.rbPrintAll.IsChecked = True
            If Options.ShowDialog <> DialogResult.OK Then Exit Sub
            Call New FactorListPrint().ShowReport(lblTitle.Text, dsoMain.AccFactor, Options, MdiParent, txtDateFrom.Text, txtDateTo.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the marked invoices with their documents and warehouse forms; administrators only.
    ''' </summary>
    Private Sub btnDeleteSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteSelected.Click
        If Not My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
            DalsaTor.Show("این امکان فقط برای کاربران با دسترسی «مدیر» است.")
            Exit Sub
        End If
        If Not grdMain.IsAnySelected Then
            DalsaTor.Show("برای حذف، فاکتورهای مورد نظر را انتخاب کنید.")
            Exit Sub
        End If
        Dim Rows = SelectedFactors()
        If DalsaTor.Show("آیا می‌خواهید تعداد «" & Rows.Count.ToString & "» فاکتور انتخاب شده " &
                         vbCrLf & vbCrLf & " <RED><B>به صورت کامل و به همراه اسناد و رسید/حواله‌های مربوط (در صورت وجود) حذف شوند؟</B></RED>" &
                         vbCrLf & vbCrLf & "<RED>در صورت تایید امکان برگرداندن فاکتورهای حذف شده وجود ندارد.</RED>" & vbCrLf,
                         "دقت نمایید", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        For Each r In Rows
            SecLog.SaveLog("حذف گروهی - فاکتور شماره  " & r.Number, SecLog.JournalSectioID.jsSellFactorDelete, SecLog.JournalType.jtNormal)
            WaitMessage.Show("در حال حذف فاکتور شماره " & r.Number & "...", "")
            DataObj.DeleteFull(r.ID)
        Next
        WaitMessage.Hide()
        FillList()
    End Sub

    Private Sub miRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miRefresh.Click, lblTitle.Click
        FillList()
    End Sub

    ''' <summary>
    ''' Every date, or (cleared) the date range again.
    ''' </summary>
    Private Sub cbShowAll_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbShowAll.CheckStateChanged
        txtDateFrom.Enabled = Not cbShowAll.Checked
        txtDateTo.Enabled = Not cbShowAll.Checked
        FillList()
    End Sub

    ''' <summary>
    ''' Filters the list as FactorReport does: names in both standard spellings, numbers exactly.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.TextChanged
        If txtSearch.Text.Trim = "" Then
            dsoMain.AccFactor.DefaultView.RowFilter = String.Empty
            Exit Sub
        End If
        Dim txt As String = txtSearch.Text.Trim.Replace("'", "''")
        Dim TypedDigitsText As String = Language.StandardText(txtSearch.Text.Trim, True, False).Replace("'", "''")
        Dim PersianDigitsText As String = Language.StandardText(txtSearch.Text.Trim, True, True).Replace("'", "''")
        Dim f As String = ""
        For Each Col As String In {"PersonName", "VizitorName", "Description", "SellTypeName"}
            f &= $" OR {Col} LIKE '%{TypedDigitsText}%' OR {Col} LIKE '%{PersianDigitsText}%'"
        Next
        dsoMain.AccFactor.DefaultView.RowFilter = $"Convert(Number, 'System.String') = '{txt}' OR Convert(UserNumber, 'System.String') = '{txt}'" &
            $" OR Convert(TotalPrice, 'System.String') LIKE '%{txt}%' OR DatePer LIKE '%{txt}%' OR Taxid LIKE '%{txt}%'" & f
        grdMain_CurrentCellChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The totals of the marked invoices, shown in pnlSelection only while some are marked.
    ''' </summary>
    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
        Dim Paied, Total, Avarez, Haml, Takhfif As Decimal
        Dim Count As Integer = 0
        For i As Integer = 0 To grdMain.Rows.Count - 1
            If Not grdMain.IsSelected(i) Then Continue For
            Dim Row = CType(CType(grdMain.Rows(i).DataBoundItem, DataRowView).Row, dsFactor.AccFactorRow)
            Paied += Row.PaiedPrice : Total += Row.TotalPrice : Avarez += Row.Avarez : Haml += Row.Haml : Takhfif += Row.Discont
            Count += 1
        Next
        lblSelPaied.Value = Paied
        lblSelTotal.Value = Total
        lblSelAvarez.Value = Avarez
        lblSelHaml.Value = Haml
        lblSelTakhfif.Value = Takhfif
        If pnlSelection.Visible <> (Count > 0) Then
            pnlSelection.Visible = Count > 0
            pnlDown.Height = 115 - If(pnlSelection.Visible, 0, pnlSelection.Height)
        End If
    End Sub
End Class

''' <summary>
''' Print or preview of an invoice list (the rows of AccFactor) for a date range.
''' </summary>
Public Class FactorListPrint
    Inherits ReportPrint

    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As dsFactor.AccFactorDataTable, ByVal Options As PrinterOptions, ByVal MdiParent As Form, ByVal DateFrom As String, ByVal DateTo As String)
        Publish(New rptFactorSummaryReportA4, AccDt, Title, Options, MdiParent, "DateFrom", DateFrom, "DateTo", DateTo)
    End Sub
End Class
