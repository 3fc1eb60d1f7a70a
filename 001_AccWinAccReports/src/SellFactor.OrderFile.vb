' Prepares sell-factor orders for export and keeps print and send state for sell factors.
' SendAddressEmails loads sell-factor rows one batch at a time. For each batch, CreateAndEmailFile
' copies the rows into an exchange order table, and ProcessOrderFile splits, trims and truncates
' that table's fields, flagging problems in RowError. The table is then saved to a file and
' mailed, and SetPrintStatusBar raises the print count of the rows that were sent. SetPrintStatus
' sets or clears the printed bit on truck detail rows, and DestinationText turns an encoded
' account destination into the account title.
Imports System.IO
Imports System.Collections.Generic
Imports AccWinData.dsReports2
Imports System.IO.Path
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.PublicValues
Imports AccWinData.dsAccounts
Imports AccWinData.dsExchange
Imports DT = AccWinData.dsReports2.ViwAccSellFactorDataTable
Imports R = AccWinData.dsReports2.ViwAccSellFactorRow
Imports RD = AccWinData.dsReports2
Imports DorraTia
Imports DorraTia.Language
Imports DorraTia.azExceptionShow
Imports AccWin.AccTools.Email
Imports AccWinData.dsReports2.ViwSellFactorDataTable
Imports AccWin.ViwSellHierarchySBTableAdapters

Imports System.Windows.Forms
Imports AccWin.AccTools.ExchangeData
Imports AccWin.AccTools.Reports

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Edits every order row in place, so the caller's table is changed. Each later problem assigns
    ''' RowError again, so only the last message stays on a row. The counters feed one summary
    ''' dialog shown after the loop.
    ''' </summary>
    Private Sub ProcessOrderFile(ByRef dtMain As OrderDataTable)

        Dim LongAddressError As Integer = 0
        Dim LongReciverError As Integer = 0
        Dim EmptyReciverError As Integer = 0
        Dim LongOrderNameError As Integer = 0

        Try

            For Each RowOrder As OrderRow In dtMain
                ' Keeps the form responsive during long loops by pumping window messages for each
                ' row.
                Application.DoEvents()

                ' Tabs and CRLF pairs are removed after trimming. The same cleaned text feeds both
                ' the two-line split and AddressBandar.
                Dim st As String = RowOrder.Address.Trim.Replace(Chr(9), String.Empty).Replace(vbCrLf, String.Empty)
                Dim Dest1 As String = st
                Dim Dest2 As String = String.Empty

                ' Splits the address into two lines of at most 75 characters, breaking at the last
                ' space within the first 75. Example: 100 characters with the last space at index
                ' 60 gives Dest1 of 60 characters, and Dest2 starts at index 61 with 39
                ' characters.
                If Dest1.Length > 75 Then
                    Dest1 = Dest1.Substring(0, 75)
                    Dim p As Integer = Dest1.LastIndexOf(" ")
                    If p > 0 Then
                        Dest1 = Dest1.Substring(0, p)
                        ' Moves past the space so that Dest2 does not begin with it.
                        p += 1
                    Else
                        ' With no usable space, the split is a hard cut at 75 characters.
                        p = 75
                    End If

                    Dest2 = st.Substring(p)

                    'Line 2
                    If Dest2.Length > 75 Then
                        ' Text beyond 150 characters in total is dropped from Add1/Add2 only.
                        ' AddressBandar below still gets the full cleaned text up to its column
                        ' limit.
                        Dest2 = Dest2.Substring(0, 75)
                        RowOrder.RowError = "(برای فلاح و بندر کامل میرود) طول آدرس بیش از 150 حرف است. برای ارسال به مدلل و ایمانی، اضافی حذف شد."
                        LongAddressError += 1
                    End If
                End If


                RowOrder.Add1 = dest1.Trim
                RowOrder.Add2 = Dest2.Trim


                ' An empty line is stored as "." rather than as an empty string.
                If RowOrder.Add1.Length = 0 Then RowOrder.Add1 = "."
                If RowOrder.Add2.Length = 0 Then RowOrder.Add2 = "."
                '////////////////////////////
                'AddressBandar
                dest1 = st

                ' MaxLength is -1 when a column has no limit, so truncation only happens for
                ' columns with a positive limit.
                If dtMain.AddressBandarColumn.MaxLength > 0 Then
                    If dest1.Length > dtMain.AddressBandarColumn.MaxLength Then
                        dest1 = dest1.Substring(0, dtMain.AddressBandarColumn.MaxLength)
                        ' Rewrites the long-address message set above to say that this field was
                        ' cut too. If RowError is empty or holds another message, the Replace
                        ' calls change nothing.
                        RowOrder.RowError = RowOrder.RowError.Replace(" و بندر ", " ")
                        RowOrder.RowError = RowOrder.RowError.Replace("و ایمانی", "و ایمانی و بندر(طول بیش از 250) ")
                    End If
                End If

                RowOrder.AddressBandar = dest1.Trim

                '////////////////////////////
                'Destination50
                dest1 = RowOrder.Destination.Trim

                If dtMain.Destination50Column.MaxLength > 0 Then


                    ' Destination50 and DestinationBandar are both cut from the same trimmed
                    ' Destination against their own limits. A name longer than both limits raises
                    ' LongReciverError twice.
                    If dest1.Length > dtMain.Destination50Column.MaxLength Then
                        dest1 = dest1.Substring(0, dtMain.Destination50Column.MaxLength)
                        RowOrder.RowError = "طول نام گیرنده بیش از " & dtMain.Destination50Column.MaxLength & " حرف است. اضافی برای ارسال به مدلل و ایمانی حذف شد."
                        LongReciverError += 1
                    End If
                End If

                RowOrder.Destination50 = Dest1

                '////////////////////////////
                'DestinationBandar
                dest1 = RowOrder.Destination.Trim

                If dtMain.DestinationBandarColumn.MaxLength > 0 Then


                    If dest1.Length > dtMain.DestinationBandarColumn.MaxLength Then
                        dest1 = dest1.Substring(0, dtMain.DestinationBandarColumn.MaxLength)
                        RowOrder.RowError = "طول نام گیرنده بیش از " & dtMain.DestinationBandarColumn.MaxLength & " حرف است. اضافی برای ارسال به بندر حذف شد. همچنین اضافه بر " & dtMain.Destination50Column.MaxLength & " حرف برای ارسال به مدلل و ایمانی حذف خواهد شد."
                        LongReciverError += 1
                    End If
                End If

                RowOrder.DestinationBandar = dest1

                '////////////////////////////// nam girande
                If RowOrder.Destination.Length = 0 Then
                    RowOrder.Destination = "نامشخص"
                    RowOrder.Destination50 = "نامشخص"
                    RowOrder.DestinationBandar = "نامشخص"
                    RowOrder.RowError = "نام گیرنده خالی است."
                    EmptyReciverError += 1
                End If

                RowOrder.OrderName = RowOrder.OrderName.Trim

                ' Order names are capped at a fixed 50 characters, not at the column's MaxLength.
                If RowOrder.OrderName.Length > 50 Then
                    RowOrder.OrderName = RowOrder.OrderName.Substring(0, 50)
                    RowOrder.RowError = "طول نام کالا بیش از 50 حرف است. اضافی حذف شد."
                    LongOrderNameError += 1
                End If

                ' Period follows BuyType: 0 gives 1, 1 gives 30 times BuyTime (BuyTime 2 gives
                ' 60), 2 gives BuyTime itself, and every other type gives 0.
                Select Case RowOrder.BuyType
                    Case 0
                        RowOrder.Period = 1
                    Case 1
                        RowOrder.Period = 30 * RowOrder.BuyTime

                    Case 2
                        RowOrder.Period = RowOrder.BuyTime

                    Case 3
                        RowOrder.Period = 0

                    Case 4
                        RowOrder.Period = 0

                    Case 6
                        RowOrder.Period = 0

                    Case 7
                        RowOrder.Period = 0

                    Case 8
                        RowOrder.Period = 0

                    Case Else
                        RowOrder.Period = 0

                End Select

                ' Null descriptions become empty so that Trim and Length cannot fail. A long
                ' description is cut but is not counted in the summary.
                If RowOrder.IsDescriptionNull Then RowOrder.Description = String.Empty
                RowOrder.Description = RowOrder.Description.Trim
                If RowOrder.Description.Length > 100 Then
                    RowOrder.Description = RowOrder.Description.Substring(0, 100)
                    RowOrder.RowError = "طول توضیحات بیش از 100 حرف است. اضافی حذف شد."
                End If

                ' Runs after all length checks, so the limits above apply to the text as it was
                ' before this conversion.
                RowOrder.Add1 = ReversNumFromStandardText(RowOrder.Add1)
                RowOrder.Add2 = ReversNumFromStandardText(RowOrder.Add2)
                RowOrder.Destination = ReversNumFromStandardText(RowOrder.Destination)
                RowOrder.OrderName = ReversNumFromStandardText(RowOrder.OrderName)
                RowOrder.Description = ReversNumFromStandardText(RowOrder.Description)

                With RowOrder
                    ' Looks up the account for the order's four IDs. A missing account, a missing
                    ' barcode, or a barcode that is not an integer all leave a barcode error on
                    ' the row.
                    Dim MyRow As AccListRow = sharedData.FindAccListRow(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2, True)
                    If MyRow IsNot Nothing Then
                        Dim InfoRow As AccWarehouseInfoRow = GetWarehouseInfo(MyRow)

                        ' MGoodNo is passed ByRef as a property, so VB copies the parsed value
                        ' back into it, and that value is 0 when parsing fails. The empty Then
                        ' branch means success.
                        If InfoRow IsNot Nothing AndAlso Not InfoRow.IsBarCodeNull AndAlso Integer.TryParse(InfoRow.BarCode, .MGoodNo) Then
                        Else
                            .RowError = "برای ارسال به مدلل، شماره کالا (بارکد) مشخص نشده است0"

                        End If
                    Else
                        .RowError = "برای ارسال به مدلل، شماره کالا (بارکد) مشخص نشده است."
                    End If
                End With

            Next
        Catch ex As Exception
            ' Any exception stops processing of the remaining rows. The summary below is still
            ' built from the counts gathered so far.
            ReportErrors(ex)
            azExceptionShow.Show(ex)
        Finally
            WaitMessage.Hide()
        End Try

        ' msgNo starts at 1 and grows only when a counter is non-zero, so the dialog appears only
        ' when at least one problem was counted.
        Dim msgNo As Integer = 1
        Dim msg As String = "تعداد کل آدرس‌های ثبت شده :" & dtMain.Count
        If LongAddressError > 0 Then
            msg += vbCrLf & "تعداد آدرس‌های با طول بیش از 150 حرف:" & LongAddressError
            msg += vbCrLf & "    توضیح: با توجه به محدودیت بارنامه‌ها، آدرس بیش از 150 حرف قابل قبول نیست. باید خلاصه نویسی نمایید. این آدرس‌ها در لیست با رنگ قرمز مشخص شده اند"
            msgNo += 2
        End If
        If LongReciverError > 0 Then
            msg += vbCrLf & "تعداد نام تحویل گیرنده با طول بیش از 50 حرف: " & LongReciverError
            msgNo += 1
        End If

        If LongOrderNameError > 0 Then
            msg += vbCrLf & "تعداد نام کالای با طول بیش از 50 حرف: " & LongOrderNameError
            msgNo += 1
        End If

        If EmptyReciverError > 0 Then
            msg += vbCrLf & "تعداد نام تحویل گیرنده خالی: " & EmptyReciverError
            msgNo += 1
        End If

        If msgNo > 1 Then DalsaTor.Show(msg, "توجه")

    End Sub


    ''' <summary>
    ''' Returns the target file name, or an empty string when the table is null or empty, FileType
    ''' is not 1 to 4, or the file checked below is missing. Truncation of Destination, Description
    ''' and Address writes back into the caller's rows.
    ''' </summary>
    Private Function CreateAndEmailFile(ByVal FileType As Integer, ByRef dtTable As DT, ByVal FilePath As String) As String
        Dim FileName As String
        If dtTable Is Nothing Then Return String.Empty
        If dtTable.Count <= 0 Then Return String.Empty

        FileName = String.Empty
        FileName = FilePath
        ' Falls back to the system temp folder when no folder is given or the given folder does
        ' not exist. A trailing backslash is then ensured before the name is appended.
        If FileName = String.Empty OrElse Not Directory.Exists(FileName) Then FileName = GetTempPath()

        FileName = FileName.Trim
        If Not FileName.EndsWith("\") Then FileName &= "\"

        Dim SD As New PersianDate

        Select Case FileType

        '            1  'لیست سفارش برای فایل متنی
            Case 1
                ' The type 1 name is made from the buyer, the first row's seller, the current hour
                ' and minute, "@", and a dash-separated date, with the .haef extension.
                FileName &= "لیست سفارش از " & AppConfig.Company.SellFactor.Buyer & " به " & dtTable(0).SellerName & Now.Hour.ToString("00") & Now.Minute.ToString("00") & "@" & _
                    SD.Value(AppConfig.Company.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not AppConfig.Company.TarikhBaGharn, "-") & ".haef"
            Case 2 'For Talrovio
                FileName &= "OrderToTalrovio.mdb"
            Case 3 'For Madlal
                FileName &= "Order.mdb"
            Case 4 'For Fallah
                FileName &= "HavSnd.mdb"
            Case Else
                Return String.Empty
        End Select


        ' Every file type stops here, returning empty, unless this file exists in the startup
        ' folder's "New Changes" subfolder.
        If Not File.Exists(StartupPath & "\New Changes\OrderToTalrovio.mdb") Then
            Return String.Empty

        End If

        ''''''''''''''''''''''''''

        Dim Sefarish As New AccWinData.dsExchange
        ' Collects only the rows added without an exception, so that print counts are raised for
        ' those rows alone.
        Dim SentRows As New List(Of R)

        For Each SellRow As R In dtTable
            Try
                ' Sets the date used later by SD.Value in this row's order, so the order carries
                ' its own order date.
                SD.GeorgianValue = SellRow.OrderDate

                Dim strTel As String = String.Empty
                If Not SellRow.IsTelNull Then
                    strTel = SellRow.Tel.Trim

                    If strTel.Length > Sefarish.Order.Columns("tel").MaxLength Then strTel = strTel.Substring(0, Sefarish.Order.Columns("tel").MaxLength)
                End If
                ' Whatever the column limit, the telephone is capped at 10 characters.
                If strTel.Length > 10 Then strTel = strTel.Substring(0, 10)

                If Sefarish.Order.DestinationColumn.MaxLength > 0 Then
                    If SellRow.Destination.Length > Sefarish.Order.DestinationColumn.MaxLength Then SellRow.Destination = SellRow.Destination.Substring(0, Sefarish.Order.DestinationColumn.MaxLength)
                End If

                If Sefarish.Order.DescriptionColumn.MaxLength > 0 Then
                    If SellRow.Description.Length > Sefarish.Order.DescriptionColumn.MaxLength Then SellRow.Description = SellRow.Description.Substring(0, Sefarish.Order.DescriptionColumn.MaxLength)
                End If

                If Sefarish.Order.AddressColumn.MaxLength > 0 Then
                    If SellRow.Address.Length > Sefarish.Order.AddressColumn.MaxLength Then SellRow.Address = SellRow.Address.Substring(0, Sefarish.Order.AddressColumn.MaxLength)
                End If

                ' The order number is ActiveYear Mod 100 plus 100 times the row ID; for example,
                ' year 1402 and ID 57 give 2 + 5700 = 5702. Sefarish.Order.Count + 1 gives each
                ' order its 1-based position in the file.
                Dim rout As OrderRow = Sefarish.Order.AddOrderRow(SellRow.Number, SellRow.OrderDate, SellRow.OrderTotalID, SellRow.OrderControlID,
                    SellRow.OrderDetailID1, SellRow.OrderDetailID2, SellRow.OrderName, SellRow.Type, SellRow.Source, SellRow.BuyerName, SellRow.SellerName,
                    SellRow.Request * AppConfig.Company.SellFactor.UnitMultiply, SellRow.RequestText, SellRow.SendDate,
                    GetSellFactorType(SellRow.BuyType, SellRow.BuyTime), SellRow.BuyType, SellRow.BuyTime, 0, SellRow.BuyPrice, SellRow.City, SellRow.Destination,
                    SellRow.Address, SellRow.Description, SellRow.Trailer,
                    ActiveYear Mod 100 + 100 * SellRow.ID, SD.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/"),
                    String.Empty, String.Empty, 0, 0, 0, 0, 1, Sefarish.Order.Count + 1, 1, 1, AppConfig.Company.SellFactor.ModallalCustCode, IIf(SellRow.Trailer, 1, 0), strTel, SellRow.HamlCode,
                    SellRow.CompanyCode, String.Empty, SellRow.MelliCode, False, SellRow.ID, SellRow.PostalCode, SellRow.FinancialCode, String.Empty,
                    String.Empty, String.Empty, SellRow.DestCode.Trim, SellRow.AddressOrig, String.Empty, String.Empty, 0, 0, 0, String.Empty, String.Empty, String.Empty,
                    String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, False, False, 0, SellRow.BTakhsis, SellRow.BKharidId)

                ' These settings are 1-based part indexes into the seller or buyer code, and 0
                ' turns the override off. CustCode and MCustCode get the same part.
                If AppConfig.Company.SellFactor.ImportOrderHamlCodeFromSeller > 0 Then
                    rout.HAMLcode = GetCodePart(SellRow.SellerCode, AppConfig.Company.SellFactor.ImportOrderHamlCodeFromSeller - 1)
                End If



                If AppConfig.Company.SellFactor.ImportOrderCustCodeFromBuyer > 0 Then
                    rout.CustCode = GetCodePart(SellRow.BuyerCode, AppConfig.Company.SellFactor.ImportOrderCustCodeFromBuyer - 1)
                    rout.MCustCode = rout.CustCode
                End If

                rout.SetForeColorNull()
                rout.SetBackColorNull()
                SentRows.Add(SellRow)

            Catch ex As Exception
                azExceptionShow.Show(ex, , "خطا در ايجاد فايل براي ارسال." & vbCrLf _
                                           & "خطا در سفارش شماره «" & SellRow.Number & "» ايجاد شد.")

            End Try

        Next

        ' Normalization runs on the exchange table just built, not on the source rows, before
        ' anything is saved.
        ProcessOrderFile(Sefarish.Order)
        ' Mail and print counting run only when SaveAddressToFile reports at least one saved row.
        ' The recipient is the text between the first and second commas of WareAddress.
        If (SaveAddressToFile(Sefarish.Order, FileName, FileType) > 0) Then

            WaitMessage.Show("در حال ارسال نامه الکترونیکی")
            SendMail(FileName, InfoRow.WareAddress.Split(",")(1), AppConfig.Company.SellFactor.MailOrderSubject, AppConfig.Company.SellFactor.MailOrderBody)
            WaitMessage.Hide()

            ' The text before the first comma of WareAddress is recorded with each print as the
            ' value passed to AddPrintCount.
            Dim BarbarClass As String = InfoRow.WareAddress.Split(",")(0)

            ' Print counts are raised only for rows added to the file, not for rows skipped above
            ' because of errors.
            SetPrintStatusBar(SentRows.ToArray(), BarbarClass)

        End If

        Return FileName

    End Function

    ''' <summary>
    ''' Bit 1 of Flags marks a truck row as printed. Reset clears the bit and a normal call sets it,
    ''' and the local row changes only when the bit actually flips. The database flag is written for
    ''' every row in either case. Returns False only when an exception occurs, so per-truck failures
    ''' still return True.
    ''' </summary>
    Public Shared Function SetPrintStatus(ByVal SelectedRows() As ViwSellFactorDetailRow, Optional ByVal Reset As Boolean = False) As Boolean
        Try
            Dim allSet As Boolean = True
            Using sf As New SellFactor
                For Each sr As ViwSellFactorDetailRow In SelectedRows
                    ' A null Flags is treated as 0 before the bit test.
                    If sr.IsFlagsNull Then sr.Flags = 0
                    If Reset Then
                        If (sr.Flags And 1) <> 0 Then
                            ' ReportDate is stamped when the set bit is cleared.
                            sr.ReportDate = Now.ToString("yyyy/MM/dd")
                            ' Xor is applied only when the bit is set, so here it always clears
                            ' the bit.
                            sr.Flags = sr.Flags Xor 1
                        End If
                        ' A failed database update is reported per truck and the loop continues.
                        ' The final message is shown only when every truck was updated.
                        If Not sf.ResetPrintFlag(sr.TrucksID) Then DalsaTor.Show("وضعیت چاپ خودرو شماره " & sr.TruckNo & " اصلاح نشد." & vbCrLf & vbCrLf & "سفارش حاوی این خودرو در حال اصلاح توسط کاربر دیگری است.", "دقت نمایید") : allSet = False
                    Else
                        If (sr.Flags And 1) = 0 Then
                            sr.ReportDate = Now.ToString("yyyy/MM/dd")
                            sr.Flags = sr.Flags Or 1
                        End If
                        If Not sf.SetPrintFlag(sr.TrucksID) Then DalsaTor.Show("وضعیت چاپ خودرو شماره " & sr.TruckNo & " اصلاح نشد." & vbCrLf & vbCrLf & "سفارش حاوی این خودرو در حال اصلاح توسط کاربر دیگری است.", "دقت نمایید") : allSet = False
                    End If
                Next
            End Using
            If allSet Then DalsaTor.Show("وضعیت چاپ کلیه خودروهای مشخص شده مقداردهی گردید.", "توجه")
            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "توجه", "با توجه به خطای پیش آمده، وضعیت چاپ مقداردهی نشد.")
            Return False
        End Try


    End Function

    Public Shared Function DestinationText(ByVal Dest As String) As String
        Try
            If Dest.StartsWith("@ac") Then
                Dim a() As String = ReversNumFromStandardText(Dest).Split(";")
                If a.Length < 5 Then
                    Return Dest
                Else
                    Dim AccRow As AccListRow = FindAccListRow(Long.Parse(a(1)), Long.Parse(a(2)), Long.Parse(a(3)), Long.Parse(a(4)), True)
                    If AccRow Is Nothing Then Return String.Empty
                    Return AccRow.Title
                End If
            Else
                Return Dest
            End If
        Catch ex As Exception
            azExceptionShow.Show(ex, "توجه", "با توجه به خطای پیش آمده، وضعیت چاپ مقداردهی نشد.")
            Return Dest
        End Try

    End Function

    ''' <summary>
    ''' Raises the local PrintCount of each sent row and stores SendDate only on the first print.
    ''' The count is also written to the database per row ID. A failed write shows a message and the
    ''' loop moves on to the next row.
    ''' </summary>
    Private Function SetPrintStatusBar(ByVal SelectedRows() As R, ByVal Barbari As String) As Boolean
        Try
            Using sf As New SellFactor
                For Each sr As R In SelectedRows
                    sr.PrintCount += 1
                    If sr.PrintCount = 1 Then
                        sr.SendDate = Now.ToString("yyyy/MM/dd")
                    End If
                    If Not sf.AddPrintCount(sr.ID, Barbari) Then DalsaTor.Show("<B>تاریخ ارسال سفارش شماره " & sr.Number & " اصلاح نشد." & vbCrLf & vbCrLf & "این سفارش در حال اصلاح توسط کاربر دیگری است.</B>", "دقت نمایید")
                Next
            End Using
            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "توجه", "با توجه به خطای پیش آمده، این چاپ منظور نشد")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Repeatedly refills the same table with the next batch until FillDataTableForAddressEmailNext
    ''' returns False. Each non-empty batch produces its own file and email in the startup folder,
    ''' or in the temp folder when that folder is missing.
    ''' </summary>
    Public Sub SendAddressEmails(ByVal FileType As Integer)

        Using AddressTable As New RD.ViwAccSellFactorDataTable
            If FillDataTableForAddressEmailFirst(AddressTable) Then

                CreateAndEmailFile(FileType, AddressTable, ApplicationStartupPath)

                While FillDataTableForAddressEmailNext(AddressTable)
                    CreateAndEmailFile(FileType, AddressTable, ApplicationStartupPath)
                End While
            End If
        End Using
    End Sub

End Class
