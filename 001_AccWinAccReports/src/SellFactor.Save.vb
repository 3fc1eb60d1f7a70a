' Saves a sales order dataset to the database inside one transaction, and builds the description
' text for the order's accounting documents from configurable templates. Save binds four shared
' data adapters to the class's connection and LockTrans, writes the rows in an order that depends
' on whether this is a delete, then copies address rows with direct SQL. It commits, disposes the
' transaction and closes the connection only when TransIsMyOwn and the caller passes
' CloseConnecton; otherwise the caller keeps the open transaction and must commit it. The
' GetSellFactorType overloads turn payment-type codes into labels, and GenerateDocDescription uses
' the two-argument overload for the sale and purchase term placeholders.
Imports System.Data.SqlClient
Imports FenletorTools
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia
Imports AccWin.AccTools.Common
Imports System.Data.OleDb
Imports CRMJoin


Partial Public Class SellFactor : Implements IDisposable

    ''' <summary>
    ''' Saves the order, its trucks, its document header and items, and its addresses, all under
    ''' LockTrans. The general catch rethrows when committing is left to the caller.
    ''' </summary>
    Public Sub Save(ByVal ds As dsDoc, ByVal Deleted As Boolean, ByVal Silent As Boolean, ByVal CloseConnecton As Boolean)
        ' An empty order table means there is nothing to save, so no connection is opened and no
        ' transaction is started.
        If ds.AccSellFactor.Count <= 0 Then Exit Sub
        ' With no transaction yet, this call opens the connection and starts a ReadCommitted
        ' transaction. With an existing one, the connection must already be open, or the method
        ' shows an error and returns without writing.
        If LockTrans Is Nothing Then
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        Else
            If myConnection.State <> ConnectionState.Open Then
                DalsaTor.Show("ارتباط با بانک اطلاعاتی وجود ندارد", "خطای داخلی")
                Exit Sub
            End If
        End If

        ' Each adapter gets both the transaction and the connection, so that every Update below
        ' runs inside the same LockTrans. The finally block resets the connections with the
        ' single-argument overload.
        SetDataAdapterTransaction(SharedData.daSellFactor, LockTrans)
        SetDataAdapterTransaction(SharedData.daSellFactorTrucks, LockTrans)
        SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
        SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)

        SharedData.SetConnection(SharedData.daSellFactor, myConnection)
        SharedData.SetConnection(SharedData.daSellFactorTrucks, myConnection)
        SharedData.SetConnection(SharedData.daDocHeader, myConnection)
        SharedData.SetConnection(SharedData.daDocItem, myConnection)

        ' NewNumber starts at -1 to mean that no number was assigned. On a delete, Number keeps
        ' its default of 0 and NewNumber stays -1, and no message is shown in that case.
        Dim NewNumber As Long = -1, Number As Long
        If Not Deleted Then Number = ds.AccSellFactor(0).Number
        Try
            ' On a delete, trucks and the order are written before the document header and items.
            ' On a save, the order is reversed: header and items come first, then the order and
            ' its trucks.
            If Deleted Then
                SharedData.daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
                SharedData.daSellFactor.Update(ds.AccSellFactor)
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
            Else
                ' Renumbering happens only for a new order whose number is already taken. For
                ' example, if Number is 120, order 120 exists, and GetLastNumber returns 135, the
                ' row is saved as 136. An order that is only modified keeps NewNumber at -1, so
                ' the message branch below shows nothing.
                If ds.AccSellFactor(0).RowState = DataRowState.Added Then
                    If GetIDByNumber(Number) > 0 Then
                        NewNumber = GetLastNumber() + 1
                        ds.AccSellFactor(0).Number = NewNumber
                    Else
                        NewNumber = Number
                    End If
                End If

                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
                SharedData.daSellFactor.Update(ds.AccSellFactor)
                SharedData.daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
            End If
            ' Each pass deletes row 0. Delete removes an Added row from the table, and any
            ' other deleted row is accepted, so Count falls on every pass.
            While ds.AccSellFactorAddress.Count > 0
                Dim sellFactorAddressRow As dsDoc.AccSellFactorAddressRow = ds.AccSellFactorAddress(0)
                ' The existence check and the insert share one command, so both run on LockTrans
                ' with the connection's timeout. Addresses are keyed only by NoSpace, and an
                ' existing NoSpace is never updated.
                Using cmd As New SqlCommand("Select Count(*) from AccSellFactorAddress where NoSpace=@NoSpace", myConnection)
                    cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
                    cmd.Transaction = LockTrans
                    cmd.Parameters.AddWithValue("@NoSpace", sellFactorAddressRow.NoSpace)
                    If CInt(cmd.ExecuteScalar) <= 0 Then
                        cmd.CommandText = "Insert AccSellFactorAddress(Address, Selected, NoSpace) Values(@Address, @Selected, @NoSpace)"
                        cmd.Parameters.AddWithValue("@Address", sellFactorAddressRow.Address)
                        ' The Boolean Selected flag is stored as 1 or 0.
                        cmd.Parameters.AddWithValue("@Selected", IIf(sellFactorAddressRow.Selected, 1, 0))
                        cmd.ExecuteNonQuery()
                    End If
                    ' The row is removed from the dataset whether or not it was inserted, so the
                    ' address table is always empty after Save returns normally.
                    sellFactorAddressRow.Delete()
                    If sellFactorAddressRow.RowState = DataRowState.Deleted Then sellFactorAddressRow.AcceptChanges()
                End Using
            End While
            ' Pending changes in the trucks view table are accepted here, so they do not show up
            ' as changes on a later save.
            ds.AccSellFactorTrucksView.AcceptChanges()
            ' Commit happens only when this class owns the transaction and the caller asked to
            ' close. In every other case the writes stay uncommitted inside LockTrans.
            If TransIsMyOwn AndAlso CloseConnecton Then LockTrans.Commit()
            If Not Deleted And Not Silent Then
                Dim m As New TimeMessage
                ' Equal numbers mean the requested number was free. A positive NewNumber that
                ' differs from Number means the order was renumbered, and the message shows both
                ' values.
                If NewNumber = Number Then
                    m.Show(AccToolsSettings.WaitMessageTime, "شماره سفارش جدید: <RED>" & Number & "</RED>")
                ElseIf NewNumber > 0 Then
                    m.Show(AccToolsSettings.WaitMessageTime, "شماره " & Number & " وجود داشت." & vbCrLf & " شماره «<RED> " & NewNumber & "</RED> » ایجاد گردید.")
                End If
            End If
        Catch ex As SqlException When ex.Number = -2
            ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, String.Empty, "سفارش شماره " & Number & "توسط فرد دیگری اصلاح شده است." & vbCrLf & "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
        Catch ex As Exception
            azExceptionShow.Show(ex, "خطای ذخیره", String.Empty)
            ReportErrors(ex, "", True)
            ' When the caller owns the transaction, the exception is rethrown so the caller can
            ' decide on rollback. When this method owns it, the error ends here, and the finally
            ' block disposes the uncommitted transaction.
            If Not (TransIsMyOwn AndAlso CloseConnecton) Then Throw
        Finally
            ' The cleanup mirrors the commit condition. A transaction shared with the caller is
            ' left open and assigned, together with its connection.
            If TransIsMyOwn AndAlso CloseConnecton Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
            SharedData.SetConnection(SharedData.daSellFactor)
            SharedData.SetConnection(SharedData.daSellFactorTrucks)
            SharedData.SetConnection(SharedData.daDocHeader)
            SharedData.SetConnection(SharedData.daDocItem)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a payment-type code to its label. -1 is the label used for selecting every type, and
    ''' any code outside -1 to 11 gives an empty string.
    ''' </summary>
    Public Shared Function GetSellFactorType(ByVal Type As Integer) As String
        Select Case Type
            Case -1 : Return "«همه»"
            Case 0 : Return "نقدی"
            Case 1 : Return "مدت دار(ماه/خوردو))"
            Case 2 : Return "مدت دار(روز/خودرو))"
            Case 3 : Return "واریزی"
            Case 4 : Return "وزن پول"
            Case 5 : Return "نامشخص"
            Case 6 : Return "<<حواله>>"
            Case 7 : Return "تحویلی"
            Case 8 : Return "بار رسید"
            Case 9 : Return "عرف"
            Case 10 : Return "مدت دار(ماه/سفارش))"
            Case 11 : Return "مدت دار(روز/سفارش))"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Builds a term label that includes the time value. Types 1, 2, 10 and 11 always prefix Time
    ''' formatted with N0 (for example, 1500 becomes 1,500 with group separators). Types 4, 6 and 7
    ''' add Time only when it is positive. There is no -1 case here, so -1 gives an empty string.
    ''' </summary>
    Public Shared Function GetSellFactorType(ByVal Type As Integer, ByVal Time As Integer) As String
        Select Case Type
            Case 0 : Return "نقدی"
            Case 1 : Return Time.ToString("N0") & " ماهه از حمل"
            Case 2 : Return Time.ToString("N0") & " روزه از حمل"
            Case 10 : Return Time.ToString("N0") & " ماهه از سفارش"
            Case 11 : Return Time.ToString("N0") & " روزه از سفارش"
            Case 3 : Return "واریزی"
            Case 4 : If Time > 0 Then Return "وزن پول " & Time.ToString("N0") & " روزه" Else Return "وزن پول"
            Case 5 : Return "نامشخص"
            Case 6 : If Time > 0 Then Return "حواله " & Time.ToString("N0") & " روزه" Else Return "حواله"
            Case 7 : If Time > 0 Then Return "تحویلی " & Time.ToString("N0") & " روزه" Else Return "تحویلی"
            Case 8 : Return "بار رسید"
            Case 9 : Return "عرف"
            Case Else : Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Fills a configured template by replacing «…» placeholders, each one passed through
    ''' StandardText before matching. The result is capped at 2000 characters.
    ''' </summary>
    Public Shared Function GenerateDocDescription(ByVal DescType As Integer, ByVal Number As Long, ByVal OrderTitle As String, ByVal Weigh As Decimal, ByVal SellPrice As Decimal, ByVal BuyPrice As Decimal, ByVal SellType As Integer, ByVal SellTime As Integer, ByVal BuyType As Integer, ByVal BuyTime As Integer, ByVal Dest As String, ByVal City As String, ByVal Address As String, ByVal MelliCode As String, ByVal Unit As Long, ByVal TypeNum As Integer, ByVal Peygiri As String, ByVal Request As Double, ByVal TruckName As String, ByVal TruckTel As String, ByVal Unti As Integer, ByVal OrderDate As Date, ByVal OrderUnit As Long, ByVal Serial As String, TruckDate As Date, ByVal BSK As String, Optional ByVal Source As String = "") As String
        Dim Desc As String = String.Empty, TimeDesc As String = String.Empty, OrderTimeDesc As String = String.Empty
        ' DescType selects the template: 1 and 8 use the buy template, 2 and 9 the sell template,
        ' and 7 the sell template with one word swapped. Any other value leaves Desc empty, so the
        ' function returns an empty string.
        Select Case DescType
            Case 1 : Desc = SharedData.AppConfig.Company.SellFactor.DescBuy
            Case 2 : Desc = SharedData.AppConfig.Company.SellFactor.DescSell
            Case 7 : Desc = SharedData.AppConfig.Company.SellFactor.DescSell.Replace(DorraTia.Language.StandardText("فروش"), DorraTia.Language.StandardText("سایر درآمدها"))
            Case 8 : Desc = SharedData.AppConfig.Company.SellFactor.DescBuy
            Case 9 : Desc = SharedData.AppConfig.Company.SellFactor.DescSell
            Case 3 : Desc = SharedData.AppConfig.Company.SellFactor.DescSood
            Case 4 : Desc = SharedData.AppConfig.Company.SellFactor.DescZian
            Case 5 : Desc = SharedData.AppConfig.Company.SellFactor.DescHaml
            Case 6 : Desc = SharedData.AppConfig.Company.SellFactor.DescChapper
        End Select
        ' The «سفارش» placeholder receives the shortened account name, while «سفارش-» receives
        ' OrderTitle unchanged.
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سفارش»"), Common.GetShortAccountName(OrderTitle)).Trim
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سفارش-»"), OrderTitle).Trim
        Dim Smal As dsApplication.SmallListsRow = SharedData.dsoApp.SmallLists.FindByID(TypeNum)
        If Smal Is Nothing Then
            Desc = Desc.Replace(DorraTia.Language.StandardText("«نوع»"), String.Empty)
        Else
            Desc = Desc.Replace(DorraTia.Language.StandardText("«نوع»"), Smal.Title)
        End If
        Dim numformat As String = Common.NumberFormat(SharedData.AppConfig.Company.SellFactor.OrderDecimals)
        ' Weights and prices are rounded to ActualPrecision with the OrderDecimals setting, then
        ' formatted with the matching number format.
        Desc = Desc.Replace(DorraTia.Language.StandardText("«وزن»"), Math.Round(Weigh, ActualPrecision(Weigh, SharedData.AppConfig.Company.SellFactor.OrderDecimals)).ToString(numformat))
        Dim UnitRow As dsApplication.SmallListsRow = SharedData.dsoApp.SmallLists.FindByID(Unit)
        Dim UName As String = String.Empty
        If UnitRow IsNot Nothing Then UName = UnitRow.Title.Trim
        Desc = Desc.Replace(DorraTia.Language.StandardText("«واحد حمل»"), UName)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«واحدحمل»"), UName)
        ' This placeholder is always filled with fixed text, never with a value from the
        ' parameters.
        Desc = Desc.Replace(DorraTia.Language.StandardText("«شماره خودرو»"), DorraTia.Language.StandardText("نرفته"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«فی فروش»"), Math.Round(SellPrice, ActualPrecision(SellPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals)).ToString(numformat))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«فی خرید»"), Math.Round(BuyPrice, ActualPrecision(BuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals)).ToString(numformat))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سود»"), Math.Round(SellPrice - BuyPrice, ActualPrecision(SellPrice - BuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals)).ToString(numformat))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«زیان»"), Math.Round(BuyPrice - SellPrice, ActualPrecision(SellPrice - BuyPrice, SharedData.AppConfig.Company.SellFactor.OrderDecimals)).ToString(numformat))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«مدت فروش»"), GetSellFactorType(SellType, SellTime))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«مدت خرید»"), GetSellFactorType(BuyType, BuyTime))
        ' Due dates count from TruckDate, except for types 10 and 11, which count from OrderDate.
        ' dateTimeD always counts from OrderDate, and it gets the same offset.
        Dim DateBuy As Date = TruckDate
        Dim DateSell As Date = TruckDate
        If BuyType = 10 Or BuyType = 11 Then DateBuy = OrderDate
        If SellType = 10 Or SellType = 11 Then DateSell = OrderDate
        Dim dateTime1 As New PersianDate(DateBuy)
        Dim dateTime2 As New PersianDate(DateSell)
        Dim dateTimeD As New PersianDate(OrderDate)

        ' DescType 5 and 6 never show due dates. DescType 1 uses the purchase terms, and every
        ' other DescType uses the sale terms.
        If DescType = 5 Or DescType = 6 Then
            TimeDesc = String.Empty
            OrderTimeDesc = String.Empty
        ElseIf DescType = 1 Then
            If BuyType = 1 OrElse BuyType = 2 OrElse BuyType = 6 OrElse BuyType = 7 OrElse BuyType = 4 OrElse BuyType = 10 OrElse BuyType = 11 Then
                ' Types 1 and 10 add months, while 2, 4, 6, 7 and 11 add days. For example,
                ' SellType 2 with SellTime 30 sets TimeDesc to TruckDate plus 30 days and
                ' OrderTimeDesc to OrderDate plus 30 days. Types 0, 3, 5, 8 and 9 leave both
                ' strings empty.
                If BuyType = 1 OrElse BuyType = 10 Then
                    dateTime1.Add("M", BuyTime)
                    dateTimeD.Add("M", BuyTime)
                ElseIf BuyType = 2 OrElse BuyType = 6 OrElse BuyType = 7 OrElse BuyType = 4 OrElse BuyType = 11 Then
                    dateTime1.Add("D", BuyTime)
                    dateTimeD.Add("D", BuyTime)
                End If
                ' The reverse-date argument is RevDate when ChangeDigitShapes is on, and its
                ' negation when it is off.
                TimeDesc = DorraTia.Language.StandardText(String.Format(" سررسید {0}", dateTime1.Value(SharedData.AppConfig.Company.TarikhShamsi, CBool(IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate)), Not SharedData.AppConfig.Company.TarikhBaGharn, "/")))
                OrderTimeDesc = DorraTia.Language.StandardText(String.Format(" سررسید {0}", dateTimeD.Value(SharedData.AppConfig.Company.TarikhShamsi, CBool(IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate)), Not SharedData.AppConfig.Company.TarikhBaGharn, "/")))
            End If
        Else
            If SellType = 1 OrElse SellType = 2 OrElse SellType = 6 OrElse SellType = 7 OrElse SellType = 4 OrElse SellType = 10 OrElse SellType = 11 Then
                If SellType = 1 OrElse SellType = 10 Then
                    dateTime2.Add("M", SellTime)
                    dateTimeD.Add("M", SellTime)
                ElseIf SellType = 2 OrElse SellType = 6 OrElse SellType = 7 OrElse SellType = 4 OrElse SellType = 11 Then
                    dateTime2.Add("D", SellTime)
                    dateTimeD.Add("D", SellTime)
                End If
                TimeDesc = DorraTia.Language.StandardText(String.Format(" سررسید {0}", dateTime2.Value(SharedData.AppConfig.Company.TarikhShamsi, CBool(IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate)), Not SharedData.AppConfig.Company.TarikhBaGharn, "/")))
                OrderTimeDesc = DorraTia.Language.StandardText(String.Format(" سررسید {0}", dateTimeD.Value(SharedData.AppConfig.Company.TarikhShamsi, CBool(IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate)), Not SharedData.AppConfig.Company.TarikhBaGharn, "/")))
            End If
        End If

        ' Empty due-date strings remove these placeholders from the text entirely.
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سررسید»"), TimeDesc)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سررسیدسفارش»"), OrderTimeDesc)

        Desc = Desc.Replace(DorraTia.Language.StandardText("«شماره سفارش»"), Number.ToString())
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سریال»"), Serial)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تاريخ»"), PersianDate.GeorgianToPersian(OrderDate, Not SharedData.AppConfig.Company.TarikhShamsi, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تاريخ سفارش»"), PersianDate.GeorgianToPersian(OrderDate, Not SharedData.AppConfig.Company.TarikhShamsi, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تاریخ حمل»"), PersianDate.GeorgianToPersian(TruckDate, Not SharedData.AppConfig.Company.TarikhShamsi, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«پته»"), BSK)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«مبدا»"), Source)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«مبداء»"), Source)

        Dim Temp As String = Dest.Trim
        ' A destination such as "@ac;1;2;3;4" is split on semicolons, and parts 1 to 4 are parsed
        ' as the account keys. When a matching account row is found, its title replaces the raw
        ' text. Otherwise the trimmed Dest is used as it stands.
        If Temp.StartsWith("@ac") Then
            Dim Parts() As String = Language.ReversNumFromStandardText(Temp).Split(";"c)
            If Parts.Length >= 5 Then
                Dim AccRow As dsAccounts.AccListRow = SharedData.FindAccListRow(Long.Parse(Parts(1)), Long.Parse(Parts(2)), Long.Parse(Parts(3)), Long.Parse(Parts(4)), True, False)
                If AccRow IsNot Nothing Then Temp = AccRow.Title
            End If
        End If

        Desc = Desc.Replace(DorraTia.Language.StandardText("«مقصد»"), Temp)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«گيرنده»"), Temp)

        ' These placeholders are always cleared, because this function has no values for them.
        Desc = Desc.Replace(DorraTia.Language.StandardText("«توضیحات»"), String.Empty)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«شهر»"), City)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«آدرس»"), Address)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«كد ملی»"), MelliCode)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«هزینه حمل»"), String.Empty)

        Desc = Desc.Replace(DorraTia.Language.StandardText("«هزینه چاپر»"), String.Empty)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«مقدار کیسه»"), String.Empty)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«بارنامه»"), String.Empty)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«نام فروشنده»"), String.Empty)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«نام خریدار»"), String.Empty)

        Desc = Desc.Replace(DorraTia.Language.StandardText("«پیگیری»"), Peygiri)
        ' The "#" format rounds Request to a whole number, and a zero request gives an empty
        ' string.
        Desc = Desc.Replace(DorraTia.Language.StandardText("«درخواست»"), Request.ToString("#"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«نام راننده»"), TruckName)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تلفن راننده»"), TruckTel)
        ' The «واحد» placeholder uses OrderUnit, looked up separately from the transport Unit used
        ' earlier. An unknown ID leaves it empty.
        UnitRow = SharedData.dsoApp.SmallLists.FindByID(OrderUnit)
        UName = String.Empty
        If UnitRow IsNot Nothing Then UName = UnitRow.Title.Trim
        Desc = Desc.Replace(DorraTia.Language.StandardText("«واحد»"), UName)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تاريخ»"), PersianDate.GeorgianToPersian(OrderDate, Not SharedData.AppConfig.Company.TarikhShamsi, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تاريخ سفارش»"), PersianDate.GeorgianToPersian(OrderDate, Not SharedData.AppConfig.Company.TarikhShamsi, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«سریال»"), Serial)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«تاریخ حمل»"), PersianDate.GeorgianToPersian(TruckDate, Not SharedData.AppConfig.Company.TarikhShamsi, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Desc = Desc.Replace(DorraTia.Language.StandardText("«پته»"), BSK)

        Desc = Desc.Replace(DorraTia.Language.StandardText("«مبدا»"), Source)
        Desc = Desc.Replace(DorraTia.Language.StandardText("«مبداء»"), Source)

        ' The cut to 2000 characters happens before the final StandardText pass, which applies the
        ' digit-shape setting.
        Dim Max As Integer = Desc.Length
        If Max > 2000 Then Max = 2000
        Return DorraTia.Language.StandardText(Desc.Substring(0, Max), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function

End Class
