' Saves warehouse vouchers (header, detail lines and delivery rows) together with their linked
' accounting document header and item rows through shared data adapters in one SQL transaction,
' and saves stock-count rows the same way. Both save methods share LockTrans and myConnection:
' when no transaction is open they open one, and they commit, dispose and close only when
' TransIsMyOwn or CloseTrans is set, so a caller can chain saves inside one outer transaction. The
' rest maps warehouse type codes to form names and builds accounting-entry descriptions by filling
' «…» placeholders in configured templates. Each description is cut to 2000 characters and passed
' through Language.StandardText with the digit-shape setting.
Imports DorraTia
Imports FenletorTools
Imports AccWin.AccTools
Imports System.Data.SqlClient
Imports AccWinData.dsReports
Imports Telerik.WinControls.Layouts
Imports System.Text
Imports Tax
Imports CRMJoin

Partial Public Class Warehouse
    Implements IDisposable


#Region "ذخیره سازی حواله انبار"
    ''' <summary>
    ''' Returns True on success or when there is nothing to save, and False after showing and
    ''' reporting an error. Deleted picks the adapter order and skips numbering, orphan cleanup and
    ''' the number message. Silent only suppresses the message.
    ''' </summary>
    Public Function Save(ds As AccWinData.dsDoc, Deleted As Boolean,
                         Optional CloseTrans As Boolean = False,
                         Optional Silent As Boolean = False) As Boolean
        Dim NewNumber As Long
        ' An empty header table returns True before any connection or transaction is touched.
        If ds.AccWarehouse.Count <= 0 Then Return True

        ' A transaction left in LockTrans by an earlier call is reused, and its connection must
        ' still be open. Otherwise a new ReadCommitted transaction is started here.
        If LockTrans Is Nothing Then
            OpenConn()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        Else
            If myConnection.State <> ConnectionState.Open Then
                DalsaTor.Show("ارتباط با بانک اطلاعاتی وجود ندارد", "خطای داخلی")
                Return False
            End If
        End If

        ' Every adapter must be enlisted in LockTrans, so all five updates commit or roll back
        ' together.
        Common.SetDataAdapterTransaction(SharedData.daWarehouse, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daWarehouseDetails, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daWarehouseDelivery, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)

        SharedData.SetConnection(SharedData.daWarehouse, myConnection)
        SharedData.SetConnection(SharedData.daWarehouseDetails, myConnection)
        SharedData.SetConnection(SharedData.daWarehouseDelivery, myConnection)
        SharedData.SetConnection(SharedData.daDocHeader, myConnection)
        SharedData.SetConnection(SharedData.daDocItem, myConnection)

        Dim SavedNumber As Long = -1
        ' NewNumber is read only when saving. For a delete it stays 0, which the number message
        ' never reaches.
        If Not Deleted Then NewNumber = ds.AccWarehouse.Item(0).Number

        Try
            ' Delivery and detail rows are deleted before their warehouse row, and the document
            ' header before its items. This is the reverse of the save order, so rows are removed
            ' before the rows they belong to.
            If Deleted Then
                SharedData.daWarehouseDelivery.Update(ds.AccWarehouseDelivery)
                SharedData.daWarehouseDetails.Update(ds.AccWarehouseDetails)
                SharedData.daWarehouse.Update(ds.AccWarehouse)
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
            Else
                If ds.AccWarehouse.Item(0).RowState = DataRowState.Added Then
                    ' A new voucher whose number already exists for the same InOROut and
                    ' WarehouseID gets GetLastNumber() + 1 instead. For example, a typed 120
                    ' with a last number of 135 is saved as 136. Edited rows leave SavedNumber at -1.
                    If GetIDByNumber(NewNumber, ds.AccWarehouse.Item(0).InOROut, ds.AccWarehouse.Item(0).WarehouseID) > 0 Then
                        SavedNumber = GetLastNumber() + 1
                        ds.AccWarehouse.Item(0).Number = SavedNumber
                    Else
                        SavedNumber = NewNumber
                    End If
                End If

                ' When saving, the accounting document rows are written first and then the
                ' warehouse header, details and delivery rows.
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
                SharedData.daWarehouse.Update(ds.AccWarehouse)
                SharedData.daWarehouseDetails.Update(ds.AccWarehouseDetails)
                SharedData.daWarehouseDelivery.Update(ds.AccWarehouseDelivery)
            End If

            ' A caller-owned transaction is left open here. Nothing is durable until that caller
            ' commits.
            If TransIsMyOwn OrElse CloseTrans Then
                LockTrans.Commit()
            End If
            ' Runs after every adapter update, so it sees the rows as the adapters left them.
            Document.UpdateRelationTableIDs(ds)
            ' Marks the view rows unchanged so they are not seen as pending edits. A failure here
            ' is ignored and does not undo the save.
            Try
                ds.ViwAccWarehouseDetails.AcceptChanges()
            Catch ex As Exception
            End Try

            If Not Deleted Then
                ' Removes accounting items with RelationTable 9 whose RelationTableID no longer
                ' matches any AccWarehouseDetails row. The count runs first, and the delete runs
                ' only when it is above zero.
                If ExecuteScriptN("select COUNT(*) from  AccDocItem With(nolock) where RelationID > 0 And RelationTable= 9 And Not RelationTableID In (Select ID from AccWarehouseDetails With(Readpast))") > 0 Then
                    ExecuteScript("Delete AccDocItem where ID in (Select ID from AccDocItem with(nolock) where RelationID > 0 and RelationTable=9 and not RelationTableID in (select ID from AccWarehouseDetails with(Readpast)))")
                End If
            End If

            If Not Deleted AndAlso Not Silent Then
                Dim TimeMsg As New TimeMessage
                ' SavedNumber = NewNumber means the typed number was kept. SavedNumber > 0 but
                ' different means it was replaced. SavedNumber = -1 (an edited voucher) shows nothing.
                If SavedNumber = NewNumber Then
                    TimeMsg.Show(AccToolsSettings.WaitMessageTime, "شماره جدید: <RED>" & NewNumber & "</RED>")
                ElseIf SavedNumber > 0 Then
                    TimeMsg.Show(AccToolsSettings.WaitMessageTime, "شماره " & NewNumber & " وجود داشت." & vbNewLine &
                                       " شماره «<RED> " & SavedNumber & "</RED> » ایجاد گردید.")
                End If
            End If
            Return True

        Catch ex As SqlClient.SqlException When ex.Number = -2
            ' A SqlException with Number -2 is reported and shown with its own message, and the
            ' method returns False.
            Common.ReportErrors(ex, , True)
            azExceptionShow.Show(ex, "", "این حواله توسط فرد دیگری اصلاح شده است." & vbNewLine &
                        "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
            Return False
        Catch ex As Exception
            ' Any other failure rolls back the whole transaction, including rows that belong to a
            ' caller-owned transaction.
            LockTrans.Rollback()
            azExceptionShow.Show(ex, "خطای ذخیره")
            Common.ReportErrors(ex, , True)
            Return False
        Finally
            ' Only the owner of the transaction releases it. Clearing LockTrans lets the next call
            ' start a fresh one.
            If TransIsMyOwn OrElse CloseTrans Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
            ' SetConnection without a connection argument is called for the three warehouse
            ' adapters. The two document adapters keep myConnection.
            SharedData.SetConnection(SharedData.daWarehouse)
            SharedData.SetConnection(SharedData.daWarehouseDetails)
            SharedData.SetConnection(SharedData.daWarehouseDelivery)
        End Try
    End Function
    ''' <summary>
    ''' Same transaction handling as Save, for the WareCount table only. An empty table returns
    ''' False here, while Save returns True for an empty table.
    ''' </summary>
    Public Function SaveWareCount(ds As AccWinData.dsReports2,
                         Optional CloseTrans As Boolean = False) As Boolean
        If ds.WareCount.Count <= 0 Then Return False

        If LockTrans Is Nothing Then
            ' Opens myConnection directly rather than through OpenConn.
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        Else
            If myConnection.State <> ConnectionState.Open Then
                DalsaTor.Show("ارتباط با بانک اطلاعاتی وجود ندارد", "خطای داخلی")
                Return False
            End If
        End If

        Common.SetDataAdapterTransaction(SharedData.daWareCount, LockTrans)
        SharedData.SetConnection(SharedData.daWareCount, myConnection)

        Try
            SharedData.daWareCount.Update(ds.WareCount)
            ' Unlike in Save, this AcceptChanges is not wrapped in its own Try. A failure here
            ' goes to the general catch and rolls back the count update.
            ds.ViwAccWarehouseDetails.AcceptChanges()

            If TransIsMyOwn OrElse CloseTrans Then
                LockTrans.Commit()
            End If
            Return True

        Catch ex As SqlClient.SqlException When ex.Number = -2
            Common.ReportErrors(ex, , True)
            azExceptionShow.Show(ex, "", "این حواله توسط فرد دیگری اصلاح شده است." & vbNewLine &
                        "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
            Return False
        Catch ex As Exception
            LockTrans.Rollback()
            azExceptionShow.Show(ex, "خطای ذخیره")
            Common.ReportErrors(ex, , True)
            Return False
        Finally
            If TransIsMyOwn OrElse CloseTrans Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
            SharedData.SetConnection(SharedData.daWareCount)
        End Try
    End Function
#End Region


#Region "عملیات روی متغیرهای سراسری مربوط به انبار"
    'نوع فرم انبار، مثل فاکتور خرید و فروش و ...
    Public Shared ReadOnly Property WareFormName(Type As AccTypes.WarehouseType) As String
        Get
            ' Codes 100–119 and codes of 1000 and above are reduced to an index into
            ' WareFormNames, and smaller codes are used as the index directly. For example, 105
            ' reads index 5 and 1002 reads index 2. MoveTo and SellReturn are checked only when a
            ' code falls outside these ranges, and anything else gets the fallback name.
            Dim i As Integer
            If Type >= 100 AndAlso Type < 120 Then
                i = Type - 100
                Return WareFormNames(i)
            ElseIf Type >= 1000 Then
                i = Type - 1000
                Return WareFormNames(i)
            ElseIf Type < WareFormNames.Length Then
                Return WareFormNames(Type)
            ElseIf Type = AccTypes.WarehouseType.MoveTo Then
                Return "حواله انتقال به"
            ElseIf Type = AccTypes.WarehouseType.SellReturn Then
                Return "برگشت از فروش"
            End If
            Return "فرم نامشخص"
        End Get
    End Property
#End Region

#Region "Generate Desc حواله"
    ''' <summary>
    ''' Lists the seven types that bring stock in. Every other type counts as output, which picks
    ''' the Out templates and the "از" wording below.
    ''' </summary>
    Public Shared Function TypeIsInput(Type As AccTypes.WarehouseType) As Boolean
        Select Case Type
            Case AccTypes.WarehouseType.PurchaseFactor, AccTypes.WarehouseType.StartInventory,
                AccTypes.WarehouseType.Ordering, AccTypes.WarehouseType.ReturnFromSales,
                AccTypes.WarehouseType.IncreaseDecrease, AccTypes.WarehouseType.Transfer,
                AccTypes.WarehouseType.ReturnFromTransfer
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Builds the description for one detail line from DetailInText or DetailOutText. The first
    ''' linked view row supplies unit names and the item title, so the detail must have at least one
    ''' such row.
    ''' </summary>
    Public Function GenerateDocDescription(tr As AccWinData.dsDoc.AccWarehouseDetailsRow, Type As AccTypes.WarehouseType) As String
        Dim DetailsDescription As String
        Dim Dec As String = NumberFormat(AppConfig.Warehouse.Decimals)

        If TypeIsInput(Type) Then
            DetailsDescription = AppConfig.Warehouse.DetailInText
        Else
            DetailsDescription = AppConfig.Warehouse.DetailOutText
        End If
        ' Quantities are rounded to ActualPrecision, limited by the configured decimals, and
        ' formatted with Dec. Every numeric placeholder below follows the same pattern.
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مقدار»"), Math.Round(tr.Request, ActualPrecision(tr.Request, AppConfig.Warehouse.Decimals)).ToString(Dec))

        If Not tr.GetViwAccWarehouseDetailsRows(0).IsUnitNameNull Then
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«واحد»"), tr.GetViwAccWarehouseDetailsRows(0).UnitName)
        Else
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«واحد»"), "")
        End If

        ' Each second-quantity and second-unit placeholder is replaced in two spellings, with and
        ' without StandardText's True flag. A null value clears both spellings.
        If Not tr.IsValue2Null Then
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مقدار2»", True), Math.Round(tr.Value2, ActualPrecision(tr.Value2, AppConfig.Warehouse.Decimals)).ToString(Dec))
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مقدار2»"), Math.Round(tr.Value2, ActualPrecision(tr.Value2, AppConfig.Warehouse.Decimals)).ToString(Dec))
        Else
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مقدار2»", True), "")
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مقدار2»"), "")
        End If


        If Not tr.GetViwAccWarehouseDetailsRows(0).IsUnit2NameNull() Then
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«واحد2»", True), tr.GetViwAccWarehouseDetailsRows(0).Unit2Name)
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«واحد2»"), tr.GetViwAccWarehouseDetailsRows(0).Unit2Name)
        Else
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«واحد2»", True), "")
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«واحد2»"), "")
        End If

        ' «کالا-» receives the full item title, and «کالا» receives the shortened name from
        ' GetShortAccountName.
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«کالا-»"), tr.GetViwAccWarehouseDetailsRows(0).OrderTitle)
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«کالا»"), GetShortAccountName(tr.GetViwAccWarehouseDetailsRows(0).OrderTitle))
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«فی»"), Math.Round(tr.NetPrice, ActualPrecision(tr.NetPrice, AppConfig.Warehouse.Decimals)).ToString(Dec))

        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«نوع فرم»"), WareFormName(Type))
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«شماره»"), tr.Accwarehouserow.Number)
        ' The date is written twice because templates may spell the token with Persian or Arabic
        ' yeh. When ChangeDigitShapes is set, RevDate is passed as is. Otherwise it is inverted.
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ»"),
                (New PersianDate(tr.Accwarehouserow._Date)).Value(AppConfig.Company.TarikhShamsi,
                IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate),
                Not AppConfig.Company.TarikhBaGharn, "-"))
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاريخ»"),
                (New PersianDate(tr.Accwarehouserow._Date)).Value(AppConfig.Company.TarikhShamsi,
                IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate),
                Not AppConfig.Company.TarikhBaGharn, "-"))

        ' Numeric fields such as WarehouseID and Number go into Replace as strings through
        ' implicit conversion.
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«شماره انبار»"), tr.Accwarehouserow.WarehouseID)
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«توضیحات»"), tr.Accwarehouserow.Description.Trim)
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«توضیحات کالا»"), tr.Description.Trim)

        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«هزینه حمل»"), Math.Round(tr.Haml, ActualPrecision(tr.Haml, AppConfig.Warehouse.Decimals)).ToString(Dec))
        DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تخفیف»"), Math.Round(tr.Takhfif, ActualPrecision(tr.Takhfif, AppConfig.Warehouse.Decimals)).ToString(Dec))
        ' A positive Time becomes, for example, "30 روزه". Zero or a negative value removes the
        ' placeholder.
        If tr.Time > 0 Then
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مدت»"), tr.Time.ToString() & " روزه")
        Else
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«مدت»"), "")
        End If

        ' Each of the production and expiry dates fills a Shamsi placeholder and a Gregorian
        ' yyyy/MM/dd placeholder. A null date clears both.
        If tr.IsPrdDateNull Then
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ تولید»"), "")
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ تولید میلادی»"), "")
        Else
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ تولید»"), New PersianDate(tr.PrdDate).Value(True, AppConfig.Global.RevDate, Not AppConfig.Company.TarikhBaGharn, "-"))
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ تولید میلادی»"), tr.PrdDate.ToString("yyyy/MM/dd"))
        End If

        If tr.IsExpDateNull Then
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ انقضاء»"), "")
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ انقضاء میلادی»"), "")
        Else
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ انقضاء»"), New PersianDate(tr.ExpDate).Value(True, AppConfig.Global.RevDate, Not AppConfig.Company.TarikhBaGharn, "-"))
            DetailsDescription = DetailsDescription.Replace(Language.StandardText("«تاریخ انقضاء میلادی»"), tr.ExpDate.ToString("yyyy/MM/dd"))
        End If

        ' Text longer than 2000 characters is cut to its first 2000 before the final digit-shape
        ' conversion.
        Dim l = DetailsDescription.Length
        If l > 2000 Then l = 2000
        Return Language.StandardText(DetailsDescription.Substring(0, l), False, AppConfig.Global.ChangeDigitShapes)
    End Function

    ''' <summary>
    ''' Builds a fixed, non-template header text: Start, form name, number, date with "/" separators
    ''' and warehouse ID.
    ''' </summary>
    Public Function GenerateDocDescription(Row As AccWinData.dsDoc.AccWarehouseRow, Type As AccTypes.WarehouseType, Start As String) As String
        Dim Description As String

        Description = Start & WareFormName(Type) & " شماره " & Row.Number & " تاریخ " & (New PersianDate(Row._Date)).Value(AppConfig.Company.TarikhShamsi,
                IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate),
                Not AppConfig.Company.TarikhBaGharn, "/") & " شماره انبار " & Row.WarehouseID
        ' A non-blank description is appended right after the warehouse ID with no separator.
        If Row.Description.Trim.Length > 0 Then Description &= Row.Description.Trim

        Return Language.StandardText(Description, False, AppConfig.Global.ChangeDigitShapes)

    End Function

    ''' <summary>
    ''' Template-based total description from TotalInText or TotalOutText. «تعداد» is filled from
    ''' Number, and the voucher fields come from wr.
    ''' </summary>
    Public Function GenerateDocDescription(Number As Long, wr As AccWinData.dsDoc.AccWarehouseRow, Type As AccTypes.WarehouseType) As String

        Dim TotalDescription As String

        If TypeIsInput(Type) Then
            TotalDescription = AppConfig.Warehouse.TotalInText
        Else
            TotalDescription = AppConfig.Warehouse.TotalOutText
        End If
        Dim Dec As String = NumberFormat(AppConfig.Warehouse.Decimals)
        TotalDescription = TotalDescription.Replace(Language.StandardText("«تعداد»"), Math.Round(Number, ActualPrecision(Number, AppConfig.Warehouse.Decimals)).ToString(Dec))
        TotalDescription = TotalDescription.Replace(Language.StandardText("«نوع فرم»"), WareFormName(Type))
        TotalDescription = TotalDescription.Replace(Language.StandardText("«شماره»"), wr.Number)
        TotalDescription = TotalDescription.Replace(Language.StandardText("«تاریخ»"),
                (New PersianDate(wr._Date)).Value(AppConfig.Company.TarikhShamsi,
                IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate),
                Not AppConfig.Company.TarikhBaGharn, "-"))
        ' Fills the Arabic-yeh spelling of the date token, as in the per-line overload.
        TotalDescription = TotalDescription.Replace(Language.StandardText("«تاريخ»"),
                (New PersianDate(wr._Date)).Value(AppConfig.Company.TarikhShamsi,
                IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate),
                Not AppConfig.Company.TarikhBaGharn, "-"))

        TotalDescription = TotalDescription.Replace(Language.StandardText("«شماره انبار»"), wr.WarehouseID)
        TotalDescription = TotalDescription.Replace(Language.StandardText("«توضیحات»"), wr.Description.Trim)

        Dim l = TotalDescription.Length
        If l > 2000 Then l = 2000
        Return Language.StandardText(TotalDescription.Substring(0, l), False, AppConfig.Global.ChangeDigitShapes)

    End Function

    ''' <summary>
    ''' Summarises every detail row of MainRow into one line. Totalprice is added to, not reset, so
    ''' the caller's starting value is kept in the result.
    ''' </summary>
    Public Function GenerateDocDescription(MainRow As AccWinData.dsDoc.AccWarehouseRow, ByRef Totalprice As Decimal, Type As AccTypes.WarehouseType) As String
        Dim Buf As New Text.StringBuilder(10000)
        Dim UnitName = ""
        Dim OrderTitle = ""
        Dim ActualPrice As Decimal = 0
        Dim Number As Decimal = 0

        'محاسبه قیمت اصلی
        Dim Dec As String = NumberFormat(AppConfig.Warehouse.Decimals)
        For Each tr In MainRow.GetAccWarehouseDetailsRows
            Dim dr As AccWinData.dsDoc.ViwAccWarehouseDetailsRow = tr.GetViwAccWarehouseDetailsRows()(0)
            ' The first unit name is kept. Any later row with a different unit switches to the
            ' «واحدهای مختلف» placeholder, which then stays, since it is never empty. For example,
            ' units A, A, B give the placeholder.
            If UnitName <> dr.UnitName Then
                If UnitName = String.Empty Then
                    UnitName = dr.UnitName
                Else
                    UnitName = "«واحدهای مختلف»"
                End If
            End If

            ' Item titles collapse the same way, into «کالاهای مختلف».
            If OrderTitle <> dr.OrderTitle Then
                If OrderTitle = String.Empty Then
                    OrderTitle = dr.OrderTitle
                Else
                    OrderTitle = "«کالاهای مختلف»"
                End If
            End If

            ' 0 means no price yet and -1 means mixed prices. For example, prices 500 and 500 give
            ' 500, and 500 then 600 give -1. A leading zero price is replaced by the next nonzero
            ' one.
            If ActualPrice <> dr.NetPrice Then
                If ActualPrice = 0 Then
                    ActualPrice = dr.NetPrice
                Else
                    ActualPrice = -1
                End If
            End If
            ' The total comes from each detail row's TotalPrice, while the unit price above comes
            ' from the view row's NetPrice.
            Totalprice += tr.TotalPrice

            Number += tr.Request
        Next
        Buf.Append("بابت ")
        Buf.Append(Math.Round(Number, ActualPrecision(Number, AppConfig.Warehouse.Decimals)).ToString(Dec))
        Buf.Append(" ")
        Buf.Append(UnitName)
        Buf.Append(" ")
        Buf.Append(OrderTitle)
        Buf.Append(" فی ")
        ' A mixed price (-1) is written as «چند فی» instead of a number.
        If ActualPrice >= 0 Then
            Buf.Append(Math.Round(ActualPrice, ActualPrecision(ActualPrice, AppConfig.Warehouse.Decimals)).ToString(Dec))
        Else
            Buf.Append("«چند فی»")
        End If
        Buf.Append(" " & WareFormName(Type) & " شماره ")
        Buf.Append(MainRow.Number)
        Buf.Append(" تاریخ ")
        Buf.Append(New PersianDate(MainRow._Date).Value(AppConfig.Company.TarikhShamsi,
                        IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate),
                        Not AppConfig.Company.TarikhBaGharn, "/"))
        ' Input types read "به" (into) the warehouse and output types read "از" (from) it.
        If TypeIsInput(Type) Then
            Buf.Append(" به ")
        Else
            Buf.Append(" از ")
        End If
        Buf.Append(" انبار ")
        Buf.Append(MainRow.WarehouseID)
        Buf.Append(" ")
        Buf.Append(MainRow.Description.Trim)

        ' StringBuilder.ToString(0, l) takes at most the first 2000 characters.
        Dim l = Buf.Length
        If l > 2000 Then l = 2000
        Return Language.StandardText(Buf.ToString(0, l), False, AppConfig.Global.ChangeDigitShapes)

    End Function

#End Region

End Class
