' Handles two group actions on the warehouse in/out list form: fully deleting the records flagged
' Selected, and printing factors. Deletion passes through a Windows Administrator role check, a
' grid-selection check and a Yes/No confirmation before calling Warehouse.DeleteFull per row, then
' reloads the list with RefreshList.
Imports AccWin.AccTools

Partial Public Class WarehouseInOutShow
    Inherits BaseFormKryp

#Region "delete full"

    Private Sub btnDeleteSelected_Click(sender As Object, e As EventArgs) Handles btnDeleteSelected.Click
        ' The role comes from the current Windows user, so non-administrators only get a message
        ' and nothing is deleted.
        If Not My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
            DorraTia.DalsaTor.Show("این امکان فقط برای کاربران با دسترسی «مدیر» است.")
            Return
        End If
        If grdMain.IsAnySelected Then
            Dim res As DialogResult = DorraTia.DalsaTor.Show("آیا می‌خواهید تعداد «" & grdMain.SelectedCount.ToString & "» فرم انتخاب شده " & vbNewLine & _
                                                                 " <RED><B>به صورت کامل و به همراه اسناد و فاکتورهای مربوط (در صورت وجود) حذف شوند؟</B></RED>" & vbNewLine & vbNewLine & _
                                                                 "<RED>در صورت تایید امکان برگرداندن رسید/حواله‌ها وجود ندارد.</RED>" & vbNewLine & vbNewLine & _
                                                                 "<GRN>توجه: قبل از ادامه، کاربران دیگر از سیستم خارج شوند.</GRN>" & vbNewLine & _
                                                                 "", "دقت نمایید", MessageBoxButtons.YesNo)
            If res = Windows.Forms.DialogResult.Yes Then
                Using bll As Warehouse = New Warehouse()
                    Dim dr As AccWinData.dsReports2.ViwAccWarehouseRow
                    ' Rows come from the dataset's boolean Selected column, not from the grid
                    ' itself.
                    Dim drows() As DataRow = dsMain.ViwAccWarehouse.Select("Selected")
                    ' Each DataRow is converted implicitly to the typed row, so its ID, InOrOut
                    ' and Number can be read.
                    For Each dr In drows
                        DorraTia.WaitMessage.Show("در حال حذف " & dr.InOrOut & " شماره " & dr.Number & "...", "")
                        ' The wait message names each record before its deletion runs.
                        bll.DeleteFull(dr.ID, False)
                    Next
                End Using
                ' The list is reloaded once, after every deletion has finished and the Warehouse
                ' object is disposed.
                DorraTia.WaitMessage.Hide()
                RefreshList()
            End If
        Else
            DorraTia.DalsaTor.Show("برای حذف، موارد مورد نظر را انتخاب کنید.")
        End If
    End Sub

#End Region

#Region " Print Factor "

    ''' <summary>
    ''' The print and preview buttons share this handler, which only shows the under-construction
    ''' notice.
    ''' </summary>
    Private Sub btnPrintFactor_Click(sender As Object, e As EventArgs) Handles btnPrintFactors.Click, btnPrintFactorsPreview.Click
        DorraTia.DalsaTor.ShowUnderConstruction()
    End Sub

#End Region

End Class
