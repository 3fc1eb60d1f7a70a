' Prepares a point-of-sale invoice for printing, then either shows this form modally or prints
' straight away. With no sale row in define mode, it loads the first stored sale as a sample and
' looks up the buyer's name in the account list. It then reloads the type 50 small lists into
' dsDefinition. Next it fills each detail row's code, and in some cases its title, from warehouse
' data or from the account list, depending on the configured code type. Closing the form replaces
' the shared configuration with a new instance and saves it.
Option Strict On

Imports AccountingClasses
Imports DorraTia
Imports AzimiTools
Imports AccWin.AccTools
Imports AccWin.AccTools.Common
Imports AccWinData.dsAccounts
Imports AccWin.AccTools.AccTypes

Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Declared WithEvents so handlers in this class can attach to the panel with Handles clauses.
    ''' </summary>
    Private WithEvents pnlPaper As System.Windows.Forms.Panel

    ''' <summary>
    ''' فاكتور پوزيشن
    ''' </summary>
    ''' <param name="DirectPrint">مي\u200Cخهيم گزارش بدون نمايش صفحه چاپ گرفته شود</param>
    Public Overloads Function ShowDialog(ByVal POSRow As dsPOS.POSMainRow, ByVal IsDefine As Boolean, Optional ByVal DirectPrint As Boolean = False) As DialogResult
        ' Without a row, only define mode goes on to build a sample; otherwise the call returns
        ' Cancel without showing anything.
        If POSRow Is Nothing Then
            If IsDefine Then
                Dim ID As Int64 = 0
                Using pos As New POSData
                    ID = pos.GetFirstID
                    ' An ID of 0 from GetFirstID means no sale is stored, so there is nothing to
                    ' use as a sample.
                    If ID = 0 Then
                        DalsaTor.Show("جهت نمايش نمونه، يك فروش انجام دهيد." & vbCrLf & _
                                    "براي نمايش نمونه از اولين فروش استفاده مي" & ChrW(&H200C) & "شود. ", "عدم وجود اطلاعات كافي")
                        Return Windows.Forms.DialogResult.Cancel
                    Else
                        pos.FillByID(ID, dsMain, False, False)
                    End If
                End Using
                ' Limits the detail view to the lines of the sample sale just loaded.
                dsMain.ViwPOSDetail.DefaultView.RowFilter = "MainID=" & ID
                MainRow = dsMain.POSMain.FindByID(ID)
                ' Any failure while naming the buyer is ignored, so the sample still opens with
                ' whatever PersonName already held.
                Try
                    Dim acc As AccListRow = SharedData.FindAccListRow(MainRow.PersonTotalID, MainRow.PersonControlID, MainRow.PersonDetailID1, MainRow.PersonDetailID2, False, False)
                    If acc IsNot Nothing Then
                        MainRow.PersonName = acc.Title
                    Else
                        MainRow.PersonName = "«نامشخص»"
                    End If
                Catch ex As Exception
                End Try
            Else
                Return Windows.Forms.DialogResult.Cancel
            End If
        Else
            MainRow = POSRow
        End If

        ' The shared adapter's query is saved here and restored in Finally, so other users of
        ' daSmallLists get their own query back even if this fill throws.
        Dim _Selcmmand As String = SharedData.daSmallLists.SelectCommand.CommandText
        Try
            SharedData.daSmallLists.SelectCommand.CommandText = "Select * from SmallLists with(nolock) where Type=50"
            ' Clearing first leaves dsDefinition holding only the type 50 rows rather than rows
            ' from an earlier load.
            dsDefinition.Clear()
            SharedData.daSmallLists.Fill(dsDefinition)
        Catch ex As Exception
            AzExceptionShow.Show(ex, "", "")
            ReportErrors(ex, "", True)
        Finally
            SharedData.daSmallLists.SelectCommand.CommandText = _Selcmmand
        End Try

        ' A row keeps its existing OrderCode if it has no order account, no warehouse info, or a
        ' null value in the field for the chosen code type.
        If SharedData.AppConfig.POS.PrintCodeType <> CodeTypes.None Then
            For Each PosDar As dsPOS.ViwPOSDetailRow In MainRow.GetViwPOSDetailRows
                Dim OrderAcc As AccListRow = SharedData.FindAccListRow(PosDar.OrderTotalID, PosDar.OrderControlID, PosDar.OrderDetailID1, PosDar.OrderDetailID2, True, False)
                If OrderAcc Is Nothing Then
                    Continue For
                End If
                Dim CodeInfo = GetWarehouseInfo(OrderAcc)
                If CodeInfo Is Nothing Then
                    Continue For
                End If
                Select Case SharedData.AppConfig.POS.PrintCodeType
                    Case CodeTypes.BarCode
                        If Not CodeInfo.IsBarCodeNull Then
                            PosDar.OrderCode = CodeInfo.BarCode
                        End If
                    Case CodeTypes.IranCode
                        If Not CodeInfo.IsIranCodeNull Then
                            PosDar.OrderCode = CodeInfo.IranCode
                        End If
                    Case CodeTypes.StandardCode
                        If Not CodeInfo.IsStandardCodeNull Then
                            PosDar.OrderCode = CodeInfo.StandardCode
                        End If
                    Case Else
                        Continue For
                End Select
            Next
        Else
            ' Here the title and code come from the order account, and both are blanked when the
            ' account is not found.
            For Each PosDar As dsPOS.ViwPOSDetailRow In MainRow.GetViwPOSDetailRows
                Dim OrderAcc As AccListRow = SharedData.FindAccListRow(PosDar.OrderTotalID, PosDar.OrderControlID, PosDar.OrderDetailID1, PosDar.OrderDetailID2, True, False)
                If OrderAcc Is Nothing Then
                    PosDar.OrderTitle = ""
                    PosDar.OrderCode = ""
                Else
                    PosDar.OrderTitle = OrderAcc.Title
                    PosDar.OrderTitle = OrderAcc.Title
                    PosDar.OrderCode = OrderAcc.Code.Replace(ChrW(&H202A), "") ' Remove LTR character
                    PosDar.OrderCode = PosDar.OrderCode.Replace(ChrW(&H202B), "") ' Remove RTL character
                    ' Keeps the last CodeLen characters before dashes are replaced, so the
                    ' separator's length does not affect the cut; for example, "12-345-678" with
                    ' CodeLen 7 becomes "345-678".
                    If PosDar.OrderCode.Length > SharedData.AppConfig.POS.CodeLen Then
                        PosDar.OrderCode = PosDar.OrderCode.Substring(PosDar.OrderCode.Length - SharedData.AppConfig.POS.CodeLen)
                    End If
                    PosDar.OrderCode = PosDar.OrderCode.Replace("-", CodeSeparator)
                End If
            Next
        End If

        ' These fields are set before the load and print handlers run so that those handlers see
        ' the current mode and direct-print flag.
        DefinePOS = IsDefine
        _DirectPrint = DirectPrint
        ' The dialog path returns the dialog's result; the direct print path returns
        ' DialogResult.None. Cancel otherwise comes only from the early exits.
        If DirectPrint Then
            ' The form is never shown on this path, so the load handler is called by hand before
            ' the print button's click logic runs.
            POSPrint_Load(Nothing, Nothing)
            btnPrint.PerformClick()
        Else
            Return MyBase.ShowDialog()
        End If
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub POSPrint_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tspHelp.Text = ""
        ' A new AccConfigurationValues object is put in place of the shared one and saved with
        ' argument 0; code still holding the old object keeps using it.
        SharedData.AppConfig = New AccConfigurationValues
        With SharedData.AppConfig.POS
            SharedData.AppConfig.Save(0)
        End With
    End Sub

End Class
