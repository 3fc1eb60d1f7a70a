' Loads warehouse slip headers (AccWarehouse) and their detail rows into a dsDoc for a date range,
' optionally narrowed by warehouse numbers, direction and an order account, and resets references
' in those tables that point to deleted rows. Each fill method opens the connection and attaches
' LockTrans to the command only when OpenConn returns True. It then loads the headers first, turns
' their IDs into the list that selects the detail and view rows, and closes the connection in
' Finally. RecalculateOutNetPrice loads through FillByDateOutputs, walks the headers by date,
' reprices qualifying detail rows through ComputeNetPrice, logs each change and saves after each
' one. ClearErrors works on the database directly and shares no dataset with the other methods.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWinData
Imports System.IO
Imports DorraTia

Partial Public Class Warehouse
    Implements IDisposable

    ''' <summary>
    ''' بررسی ارجاعات حواله های انبار به اسناد حذف شده و حذف ارجاعات نامعتبر
    ''' </summary>
    Public Function ClearErrors() As Integer
        ' Each of the seven checks counts dangling values first and runs the UPDATE only when that
        ' count is above zero. Res sums the SELECT counts, not the UPDATE row counts, so 3 orphan
        ' TakhfifDocHeaderID values and 2 orphan DocItemID values return 5.
        Dim Comm As New SqlClient.SqlCommand("", Connection) With {.CommandTimeout = 30}
        OpenConn()
        Try
            Dim Res As Integer = 0
            ' COUNT over a column skips NULLs, and NOT IN is never true for a NULL value, so NULL
            ' references are neither counted nor updated.
            Comm.CommandText = "Select Count(TakhfifDocHeaderID) FROM AccWarehouse With(NOLOCK) where Not TakhfifDocHeaderID In (Select id FROM AccDocHeader With(NOLOCK))"
            Dim s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouse Set TakhfifDocHeaderID=0 where Not TakhfifDocHeaderID In (Select id FROM AccDocHeader With(NOLOCK))"
                ' The ExecuteNonQuery row count lands in s only to be overwritten by the next
                ' ExecuteScalar; the result relies on the earlier count alone.
                s = Comm.ExecuteNonQuery()
            End If

            Comm.CommandText = "Select Count(HamlDocHeaderID) FROM AccWarehouse With(NOLOCK) where Not HamlDocHeaderID In (Select id FROM AccDocHeader With(NOLOCK))"
            s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouse Set HamlDocHeaderID=0 where Not HamlDocHeaderID In (Select id FROM AccDocHeader With(NOLOCK))"
                s = Comm.ExecuteNonQuery()
            End If

            Comm.CommandText = "Select Count(TakhfifDocItemID) FROM AccWarehouse With(NOLOCK) where Not TakhfifDocItemID In (Select id FROM AccDocItem With(NOLOCK))"
            s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouse Set TakhfifDocItemID=0 where Not TakhfifDocItemID In (Select id FROM AccDocItem With(NOLOCK))"
                s = Comm.ExecuteNonQuery()
            End If

            Comm.CommandText = "Select Count(HamlDocItemID) FROM AccWarehouse With(NOLOCK) where Not HamlDocItemID In (Select id FROM AccDocItem With(NOLOCK))"
            s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouse Set HamlDocItemID=0 where Not HamlDocItemID In (Select id FROM AccDocItem With(NOLOCK))"
                s = Comm.ExecuteNonQuery()
            End If

            Comm.CommandText = "Select Count(DocHeaderID) FROM AccWarehouseDetails With(NOLOCK) where Not DocHeaderID In (Select id FROM AccDocHeader With(NOLOCK))"
            s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouseDetails Set DocHeaderID=0 where Not DocHeaderID In (Select id FROM AccDocHeader With(NOLOCK))"
                s = Comm.ExecuteNonQuery()
            End If

            Comm.CommandText = "Select Count(DocItemID) FROM AccWarehouseDetails With(NOLOCK) where Not DocItemID In (Select id FROM AccDocItem With(NOLOCK))"
            s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouseDetails Set DocItemID=0 where Not DocItemID In (Select id FROM AccDocItem With(NOLOCK))"
                s = Comm.ExecuteNonQuery()
            End If

            'بررسی حواله های مرتبط به حواله های حذف شده
            Comm.CommandText = "Select Count(WarehouseID) from AccWarehouseDetails With(NOLOCK) where Not WarehouseID In (Select id FROM AccWarehouse With(NOLOCK))"
            ' This check runs after the document links are reset and targets detail rows whose
            ' parent slip is gone from AccWarehouse, setting their WarehouseID to 0.
            s = Comm.ExecuteScalar()
            If IsNothing(s) = False AndAlso Not s Is DBNull.Value AndAlso CInt(s) > 0 Then
                Res += CInt(s)
                Comm.CommandText = "UPDATE AccWarehouseDetails Set WarehouseID=0 where Not WarehouseID In (Select id FROM AccWarehouse With(NOLOCK))"
                s = Comm.ExecuteNonQuery()
            End If
            ' If any query throws, the empty Catch discards the exception and the function falls
            ' through to return 0. Updates already executed stay applied because the command runs
            ' outside any transaction.
            Return Res
        Catch ex As Exception
        Finally
            CloseConn()
        End Try
    End Function

    Private Function AddWarehouseNumberParameters(ByVal Comm As SqlClient.SqlCommand, ByVal WarehouseNumbers As String) As String
        Dim Names As New List(Of String)
        For Each Item As String In WarehouseNumbers.Split(","c)
            Dim ParamName As String = "@wn" & Comm.Parameters.Count
            Comm.Parameters.AddWithValue(ParamName, Item.Trim.Trim("'"c))
            Names.Add(ParamName)
        Next
        Return String.Join(",", Names)
    End Function

    ''' <summary>
    ''' پرکردن حواله های انبار با مشخص کردن تاریخ
    ''' ورودی ها و خروجی ها به یک شکل فرض شده اند و فرقی ندارند
    ''' </summary>
    Public Sub FillByDate(ByVal ds As dsDoc, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal WarehouseNumbers As String, ByVal Type As Integer)
        ' The command timeout is taken from the connection's ConnectionTimeout rather than a fixed
        ' value.
        Dim Comm As New SqlClient.SqlCommand("", Connection) With {.CommandTimeout = Connection.ConnectionTimeout}
        If OpenConn() = True Then
            Comm.Transaction = LockTrans
        End If
        Try
            ' EnforceConstraints is switched off and left off. Details are cleared before headers,
            ' child rows before their parents.
            ds.EnforceConstraints = False
            ds.AccWarehouseDetails.Clear()
            ds.AccWarehouse.Clear()
            ' The yyyy/MM/dd text matches SQL Server style 111, so the conversion does not
            ' depend on the server's language. The lower bound uses >=, so rows dated exactly
            ' DateFrom are loaded too.
            Comm.CommandText = String.Format("Select * FROM AccWarehouse With(NOLOCK) where [Date] >= Convert(datetime, '{0}', 111) AND [Date] <= Convert(datetime, '{1}', 111) ", DateFrom.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), DateTo.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
            ' Here the list is matched against WarehouseNo, while the Outputs and Inputs variants
            ' match the same kind of list against WarehouseID.
            If WarehouseNumbers.Trim.Length > 0 Then Comm.CommandText &= String.Format(" AND WarehouseNo in ({0})", AddWarehouseNumberParameters(Comm, WarehouseNumbers))
            ' Type 1 keeps InOrOut in (0,1000), Type 2 keeps (1,1001), and any other Type adds no
            ' direction filter, so both inputs and outputs load.
            If Type = 1 Or Type = 2 Then Comm.CommandText &= String.Format(" AND InOrOut in ({0:d},{1:d})", Type - 1, Type + 1000 - 1)
            ds.AccWarehouse.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
            ' The ID list is placed straight after "in", so GetIDList's text must already carry
            ' its parentheses.
            Dim IDs As String = Common.GetIDList(ds.AccWarehouse, "ID", False)
            Comm.CommandText = String.Format("SELECT * FROM AccWarehouseDetails WITH(NOLOCK) where WarehouseID in {0}", IDs)
            ' Details and view rows are selected by the same header IDs, so every loaded detail
            ' belongs to a loaded header.
            ds.AccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
            Comm.CommandText = String.Format("SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) where WarehouseID in {0}", IDs)
            ds.ViwAccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' پرکردن حواله های انبار خروجی با مشخص کردن تاریخ
    ''' نباید در گزارش های مربوط به انبار فراخوانی شود
    ''' </summary>
    Public Sub FillByDateOutputs(ByVal ds As dsDoc, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal WarehouseNumbers As String, ByVal acc As dsAccounts.AccListRow)
        Dim Comm As New SqlClient.SqlCommand("", Connection)
        Comm.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() = True Then
            Comm.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            ds.AccWarehouseDetails.Clear()
            ds.AccWarehouse.Clear()
            ' Same inclusive date bounds and style-111 conversion as FillByDate.
            Comm.CommandText = String.Format("SELECT * FROM AccWarehouse WITH(NOLOCK) where [Date] >= Convert(datetime, '{0}', 111) AND [Date] <= Convert(datetime, '{1}', 111) ", DateFrom.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), DateTo.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
            If WarehouseNumbers.Trim.Length > 0 Then Comm.CommandText &= String.Format(" AND WarehouseID in ({0})", AddWarehouseNumberParameters(Comm, WarehouseNumbers))
            ' WareTypeInputs is appended directly after "in", so it must be a parenthesized list;
            ' NOT IN keeps every slip type outside it.
            Comm.CommandText &= String.Format(" AND not InOrOut in {0}", AccTools.AccTypes.WareTypeInputs)
            ds.AccWarehouse.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
            Dim IDs As String = Common.GetIDList(ds.AccWarehouse, "ID", False)
            Dim Where As String = ""
            ' TotalID is always required, while ControlID, DetailID1 and DetailID2 are added only
            ' when above zero. Every piece ends in " AND " so it joins to the WarehouseID clause.
            ' TotalID 5, ControlID 0 and DetailID1 7 give "OrderTotalID=5 AND OrderDetailID1=7 AND
            ' WarehouseID in (...)".
            If acc IsNot Nothing Then
                Where = String.Format("OrderTotalID={0} AND ", acc.TotalID)
                If acc.ControlID > 0 Then Where &= String.Format("OrderControlID={0} AND ", acc.ControlID)
                If acc.DetailID1 > 0 Then Where &= String.Format("OrderDetailID1={0} AND ", acc.DetailID1)
                If acc.DetailID2 > 0 Then Where &= String.Format("OrderDetailID2={0} AND ", acc.DetailID2)
            End If
            ' The account filter applies only to details, so ds.AccWarehouse can keep headers that
            ' end up with no detail rows.
            Comm.CommandText = String.Format("SELECT * FROM AccWarehouseDetails WITH(NOLOCK) where {0} WarehouseID in {1}", Where, IDs)
            ds.AccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
            Comm.CommandText = String.Format("SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) where {0} WarehouseID in {1}", Where, IDs)
            ds.ViwAccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' پرکردن حواله های انبار ورودی با مشخص کردن تاریخ
    ''' باید در محدوده عمل انبار استفاده شود
    ''' </summary>
    Public Sub FillByDateInputs(ByVal ds As dsDoc, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal WarehouseNumbers As String, ByVal acc As dsAccounts.AccListRow)
        Dim Comm As New SqlClient.SqlCommand("", Connection) With {.CommandTimeout = Connection.ConnectionTimeout}
        If OpenConn() = True Then
            Comm.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            ds.AccWarehouseDetails.Clear()
            ds.AccWarehouse.Clear()
            ' Mirrors FillByDateOutputs with IN instead of NOT IN, building the same SQL text by
            ' concatenation.
            Comm.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) where [Date] >= Convert(datetime, '" & DateFrom.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND [Date] <= Convert(datetime, '" & DateTo.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) "
            If WarehouseNumbers.Trim.Length > 0 Then Comm.CommandText &= " AND WarehouseID in (" & AddWarehouseNumberParameters(Comm, WarehouseNumbers) & ")"
            Comm.CommandText &= " AND InOrOut in " & AccTools.AccTypes.WareTypeInputs
            ds.AccWarehouse.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
            Dim IDs As String = Common.GetIDList(ds.AccWarehouse, "ID", False)
            Dim Where As String = ""
            If acc IsNot Nothing Then
                Where = "OrderTotalID=" & acc.TotalID & " AND "
                If acc.ControlID > 0 Then Where &= "OrderControlID=" & acc.ControlID & " AND "
                If acc.DetailID1 > 0 Then Where &= "OrderDetailID1=" & acc.DetailID1 & " AND "
                If acc.DetailID2 > 0 Then Where &= "OrderDetailID2=" & acc.DetailID2 & " AND "
            End If
            Comm.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) where " & Where & "WarehouseID in " & IDs
            ds.AccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
            Comm.CommandText = "SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) where " & Where & "WarehouseID in " & IDs
            ds.ViwAccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Widens Minimum or Maximum whenever Val falls outside them, so setting Value1 never lands out
    ''' of range. DoEvents lets the form repaint during the long recalculation loop.
    ''' </summary>
    Private Sub SetProgressValue(ByRef ProgressBar1 As Telerik.WinControls.UI.RadProgressBar, ByVal Val As Integer)
        If ProgressBar1.Minimum > Val Then ProgressBar1.Minimum = Val
        If ProgressBar1.Maximum < Val Then ProgressBar1.Maximum = Val
        ProgressBar1.Value1 = Val
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' محاسبه بهای خروجی کالا و ثبت در حواله انبار براساس روش میانگین
    ''' </summary>
    Public Function RecalculateOutNetPrice(ByRef Progress As Telerik.WinControls.UI.RadProgressBar,
                                           ByVal DateFrom As Date, ByVal DateTo As Date,
                                           ByVal accOrder As dsAccounts.AccListRow, ByVal WarehouseNumbers As String,
                                           ByVal UseAll As Boolean, ByVal UseByNet As Boolean, ByVal UseByTotal As Boolean) As Integer
        'گرفتن اسناد مربوطه
        If Progress IsNot Nothing Then SetProgressValue(Progress, 0)
        Dim ds As New dsDoc
        FillByDateOutputs(ds, DateFrom, DateTo, WarehouseNumbers, accOrder)
        If Progress IsNot Nothing Then Progress.Value1 = Progress.Minimum
        ' The first 20% of the bar stands for the loading step and each header adds one. With 50
        ' headers, Maximum is 60 and the value starts at 10, reaching 60 after the last header.
        If Progress IsNot Nothing Then Progress.Maximum = ds.AccWarehouse.Count * 1.2
        If Progress IsNot Nothing Then SetProgressValue(Progress, ds.AccWarehouse.Count * 0.2)

        Select Case SharedData.AppConfig.Warehouse.MeanType
            Case AccConfigurationValues.WarehouseMeanTypes.LastMonthMean
            Case AccConfigurationValues.WarehouseMeanTypes.Last2MonthMean
            Case AccConfigurationValues.WarehouseMeanTypes.Last3MonthMean
            Case AccConfigurationValues.WarehouseMeanTypes.Last6MonthMean
        End Select

        ' -1 signals that no detail rows were found, distinct from 0, which means rows were
        ' checked but none changed. The test counts details, not headers.
        If ds.AccWarehouseDetails.Count <= 0 Then
            DalsaTor.Show("در محدوده مشخص شده، حواله وجود ندارد", "عدم وجود اطلاعات")
            If Progress IsNot Nothing Then Progress.Visible = False
            Return -1
        End If
        If Progress IsNot Nothing Then Progress.Visible = True

        Dim c As Integer = 0
        Dim Changed As Integer = 0
        Dim accOrder1 As dsAccounts.AccListRow
        Dim NetPrice, Request, TotalPrice As Decimal
        Dim OldDate As Date
        Dim Pasekh As DorraTia.PersianDate
        'گزارش سازی
        Pasekh = New DorraTia.PersianDate
        ' The file name combines the PersianDate value with the time as H-mm-ss, under
        ' StartupPath\Log. That folder has to exist for StreamWriter to open the file.
        Dim LogPath As String = System.Windows.Forms.Application.StartupPath & "\Log\" & "RecalculateOutNetPriceLog-" & Pasekh.Value(True, False, False, "-") & "-" & Pasekh.GeorgianValue.ToString("H-mm-ss") & ".log"
        Dim LogFile As System.IO.TextWriter
        ' Both branches open the file in append mode; the column header line is written only when
        ' the file is new.
        If My.Computer.FileSystem.FileExists(LogPath) Then
            LogFile = New StreamWriter(LogPath, True)
        Else
            LogFile = New StreamWriter(LogPath, True)
            LogFile.WriteLine("Warehouse, Number, FormType, Code, DocNumber, NetPrice, NewNetPrice")
        End If

        Try
        'اصلاح حواله ها
        ds.AccWarehouse.DefaultView.Sort = "Date"
        For Each drV As DataRowView In ds.AccWarehouse.DefaultView
            Dim drW As dsDoc.AccWarehouseRow = drV.Row
            For Each dr1 As dsDoc.AccWarehouseDetailsRow In drW.GetAccWarehouseDetailsRows
                If OldDate > dr1.AccWarehouseRow._Date Then
                    DalsaTor.Show(OldDate.ToString & vbNewLine & dr1.AccWarehouseRow._Date.ToString)
                End If
                OldDate = dr1.AccWarehouseRow._Date
                ' UseAll takes every row. Otherwise UseByNet picks rows with NetPrice <= 1 and
                ' UseByTotal picks rows with TotalPrice <= 1. With only UseByNet set, a NetPrice
                ' of 0.5 is repriced and 1200 is skipped.
                If UseAll OrElse (UseByNet AndAlso dr1.NetPrice <= 1) OrElse (UseByTotal AndAlso dr1.TotalPrice <= 1) Then
                    accOrder1 = SharedData.FindAccListRow(dr1.OrderTotalID, dr1.OrderControlID, dr1.OrderDetailID1, dr1.OrderDetailID2,
                                                         True, False)
                    ' When no account matches the four order IDs, TotalPrice becomes 0, so the
                    ' row's NetPrice is overwritten with 0 unless it is already 0.
                    If accOrder1 IsNot Nothing Then
                        ComputeNetPrice(accOrder1, dr1.AccWarehouseRow._Date, NetPrice, Request, TotalPrice,
                                          SharedData.AppConfig.Warehouse.MeanType, dr1.WarehouseID, dr1.AccWarehouseRow.WarehouseID, dr1.Request, Nothing)
                    Else
                        DalsaTor.Show("كالا یافت نشد. مشخصات فنی:" & dr1.OrderTotalID & "," & dr1.OrderControlID & "," & dr1.OrderDetailID1 & "," & dr1.OrderDetailID2)
                        TotalPrice = 0
                    End If
                    ' Decimal.Round uses banker's rounding. With Decimals 2, 1234.567 becomes
                    ' 1234.57 and 1234.565 becomes 1234.56, so differences finer than the
                    ' configured precision never count as changes.
                    TotalPrice = Decimal.Round(TotalPrice, SharedData.AppConfig.Warehouse.Decimals)
                    If dr1.NetPrice <> TotalPrice Then
                        ' The log reads columns through ViwAccWarehouseDetailsRow, which relies on
                        ' the view rows loaded by FillByDateOutputs.
                        LogFile.WriteLine(dr1.AccWarehouseRow.WarehouseID & "," & dr1.AccWarehouseRow.Number & "," & dr1.AccWarehouseRow.InOROut & "," &
                                          dr1.ViwAccWarehouseDetailsRow.OrderCode & "," & dr1.ViwAccWarehouseDetailsRow.OrderTitle & "," & dr1.ViwAccWarehouseDetailsRow.UsedDocNumber & "," &
                                          dr1.NetPrice & "," & TotalPrice)
                        dr1.NetPrice = TotalPrice
                        ' The row total is recomputed from the new unit price: 1234.57 × Request 3
                        ' gives 3703.71.
                        dr1.TotalPrice = dr1.NetPrice * dr1.Request
                        Changed += 1
                        ' Saving after each change writes every repriced row before the next row
                        ' is priced.
                        Save(ds, False, True, False)
                    End If
                End If
                c += 1
            Next
            ' The bar advances one step per header, whatever number of detail rows that header
            ' holds.
            If Progress IsNot Nothing Then SetProgressValue(Progress, Progress.Value1 + 1)
        Next
        Finally
            ' The log is closed even when the loop throws. No Catch is present, so the exception
            ' still reaches the caller.
            LogFile.Close()
        End Try
        If Progress IsNot Nothing Then Progress.Visible = False
        ' The result is the number of detail rows whose NetPrice was changed and saved.
        Return Changed
    End Function

End Class
