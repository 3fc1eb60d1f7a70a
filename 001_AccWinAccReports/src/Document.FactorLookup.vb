' Provides the database lookups of the Document class: it loads a free cheque with its document
' header and item rows, checks whether purchase or sell factors exist, counts and lists warehouse
' entries for a form, and finds warehouse receipts that still have an unpaid remainder against
' Cash or Paya payments. Every method follows the same pattern: build a SqlCommand on
' myConnection, call OpenConn and attach LockTrans when it returns True, execute, then call
' CloseConn in a Finally block so the connection is released on every exit path. All reads use
' NOLOCK, so they can see rows that other sessions have not yet committed. FindForCash and
' FindForPaya also show a ChequeForSelect dialog and return the user's choice through ByRef
' arguments. The shared CombineDocs turns document numbers into IDs and hands them to the
' CombineDocs overload that works on IDs.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Imports AccWin.AccReports.DataSet_Reports
Imports AccWin.AccTools.AppLanguage
Imports AccWin.AccTools.DbTools
Imports AccWin.AccTools.UserManager
Imports AccWin.AccTools.SecLog
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.AccTypes
Imports AccWinData.dsAccounts
Imports DorraTia

Partial Public Class Document
    Implements IDisposable


#Region "Factor Doc Constructors"
    ''' <summary>
    ''' Fills the given dsDoc with the AccChequeFree rows for one cheque number, the AccDocHeader
    ''' rows of the documents that own those cheque items, and the AccDocItem rows the cheques point
    ''' to, in that order.
    ''' </summary>
    Public Sub FindChequeFree(ByVal ds As AccWinData.dsDoc, _
                            ByVal ChequeNo As Decimal)
        Using cmd As New SqlClient.SqlCommand("", myConnection)
            With cmd
                ' Uses the connection's timeout as the command timeout, so a long query waits as
                ' long as opening the connection may.
                .CommandTimeout = .Connection.ConnectionTimeout
                ' SqlClient rejects a command on a connection with a pending local transaction
                ' unless the command carries it, so the command joins LockTrans whenever OpenConn
                ' reports True.
                If OpenConn() Then .Transaction = LockTrans
                Try
                    ' Constraints are off while the three tables load, so header and item rows can
                    ' arrive in any order without relation or key checks failing midway; turning
                    ' them back on at the end checks everything at once.
                    ds.EnforceConstraints = False
                    ' Added once and reused by all three queries, because each rebuilt command
                    ' text below still refers to @ChequeNo.
                    .Parameters.AddWithValue("@ChequeNo", ChequeNo)
                    .CommandText = "SELECT * FROM AccChequeFree WITH(NOLOCK) WHERE ChequeNo=@ChequeNo"
                    ' OverwriteChanges replaces both the current and original values of rows
                    ' already in the table that have the same key, so reloading the same cheque
                    ' refreshes the rows rather than duplicating them.
                    ds.AccChequeFree.Load(.ExecuteReader, LoadOption.OverwriteChanges)
                    ' The next three assignments nest queries from the inside out: the cheque's
                    ' DocItemIDs, then the HeaderIDs of those items, then the header rows
                    ' themselves. Rows with ID 0 are left out at each level.
                    .CommandText = "SELECT DocItemID FROM AccChequeFree WITH(NOLOCK) WHERE ChequeNo=@ChequeNo"
                    .CommandText = "SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID <> 0 AND ID IN (" & .CommandText & ")"
                    .CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID<>0 AND ID IN (" & .CommandText & ")"
                    ds.AccDocHeader.Load(.ExecuteReader, LoadOption.OverwriteChanges)
                    ' The text is rebuilt from the innermost query because the assignment above
                    ' replaced it with the header query.
                    .CommandText = "SELECT DocItemID FROM AccChequeFree WITH(NOLOCK) WHERE ChequeNo=@ChequeNo"
                    .CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID <> 0 AND ID IN (" & .CommandText & ")"
                    ds.AccDocItem.Load(.ExecuteReader, LoadOption.OverwriteChanges)
                    ds.EnforceConstraints = True
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Sub


    ''' <summary>
    ''' بررسی وجود شناسه مشخص شده از جدول فاکتور خرید
    ''' </summary>
    ''' <param name="FactorID">شناسه فاکتور</param>
    ''' <returns>در صورتی که شناسه فاکتور از جدول فاکتور یافت شود رای برمیگرداند</returns>
    ''' <remarks>این تابع ریسک بررسی و به روز آوری رکوردی با شناسه مورد استفاده همزمان در جای دیگر را دارد</remarks>
    Public Function IsFactorExists(ByVal FactorID As Long) As Boolean
        ' ExecuteScalar returns the first column of the first row, or Nothing when no AccFactor
        ' row has this ID.
        Using cmd As New SqlCommand("SELECT ID FROM AccFactor WITH(NOLOCK) WHERE ID=@FactorID", myConnection)
            With cmd
                .Parameters.AddWithValue("@FactorID", FactorID)
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    Dim readervalue As Object = .ExecuteScalar
                    If readervalue Is Nothing OrElse readervalue Is DBNull.Value Then
                        Return False
                    End If
                    ' An existing row with ID 0 or less still yields False, so only positive IDs
                    ' count as present.
                    Return CLng(readervalue) > 0
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function

    ''' <summary>
    ''' بررسی وجود شناسه مشخص شده از جدول فاکتور فروش
    ''' </summary>
    ''' <param name="SellFactorID">شناسه فاکتور</param>
    ''' <returns>در صورتی که شناسه فاکتور از جدول فاکتور یافت شود رای برمیگرداند</returns>
    ''' <remarks>این تابع ریسک بررسی و به روز آوری رکوردی با شناسه مورد استفاده همزمان در جای دیگر را دارد</remarks>
    Public Function IsSellFactorExists(ByVal SellFactorID As Long) As Boolean
        ' Same check as IsFactorExists, run against AccSellFactor.
        Using cmd As New SqlCommand("SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE ID=@SellFactorID", myConnection)
            With cmd
                .Parameters.AddWithValue("@SellFactorID", SellFactorID)
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    Dim readervalue As Object = .ExecuteScalar
                    If readervalue Is Nothing OrElse readervalue Is DBNull.Value Then
                        Return False
                    End If
                    Return CLng(readervalue) > 0
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function


    ''' <summary>
    ''' در یک پارامتر به یکی از سه گزینه 0، 1، 2 باید مقداردهی شود.
    ''' </summary>
    ''' <param name="FromForm">می تواند 0، 1، 2 باشد.</param>
    ''' <param name="InOrOut">4 = ورودی / 3 = موجودی ابتدای دوره</param>
    ''' <remarks>این تابع ریسک بررسی و به روز آوری رکوردی با شناسه مورد استفاده همزمان در جای دیگر را دارد</remarks>
    Public Function IsWareCount(ByVal FactorID As Long, ByVal FromForm As Integer, ByVal InOrOut As WarehouseType) As Integer
        ' COUNT always returns one row, so the result is the number of AccWarehouse rows for this
        ' direction, source form and form ID, and 0 when there are none.
        Using cmd As New SqlCommand("SELECT Count(ID) FROM AccWarehouse WITH(NOLOCK) WHERE InOROut=@InOrOut and FromForm=@FromForm AND FormID=@FactorID", myConnection)
            With cmd
                ' The enum is converted to Integer so the parameter is sent as an int column value
                ' and not as the enum type.
                .Parameters.AddWithValue("@InOrOut", CInt(InOrOut))
                .Parameters.AddWithValue("@FromForm", FromForm)
                .Parameters.AddWithValue("@FactorID", FactorID)
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    Dim readervalue As Object = .ExecuteScalar
                    If readervalue Is Nothing OrElse readervalue Is DBNull.Value Then
                        Return 0
                    End If
                    Return CInt(readervalue)
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function


    ''' <summary>
    ''' Returns one text line per matching AccWarehouse row, each ending in vbCr, or an empty string
    ''' when none match.
    ''' </summary>
    Public Function FindWareInForm(ByVal FormID As Long, ByVal FromForm As Integer, ByVal InOrOut As WarehouseType) As String
        ' STR right-justifies a number in a padded field, so LTRIM removes the leading spaces. For
        ' Number 15 and WarehouseID 2 each line reads "15-(" followed by the label text, "2)" and
        ' a carriage return.
        Using cmd As New SqlCommand("SELECT Ltrim(Str(Number))+N'-(انبار '+ltrim(Str(WarehouseID))+')' FROM AccWarehouse WITH(NOLOCK) WHERE InOROut=@InOrOut and FromForm=@FromForm AND FormID=@FormID", myConnection)
            With cmd
                .Parameters.AddWithValue("@InOrOut", CInt(InOrOut))
                .Parameters.AddWithValue("@FromForm", FromForm)
                .Parameters.AddWithValue("@FormID", FormID)
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    Dim res As String = String.Empty
                    Dim r As SqlClient.SqlDataReader = .ExecuteReader
                    While r.Read
                        res += r(0).ToString & vbCr
                    End While
                    r.Close()
                    Return res
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function

    ''' <summary>
    ''' Lists warehouse receipts whose total price is not yet covered by Cash payments, lets the
    ''' user pick one in ChequeForSelect, and returns True with the choice written to the ByRef
    ''' arguments, or False when the dialog is cancelled.
    ''' </summary>
    Public Function FindForCash(ByVal InOutType As Integer, _
                            ByVal PersonRow As AccWinData.dsAccounts.AccListRow, _
                            ByRef ForType As Integer, ByRef ForID As Long, ByRef Num As Integer, ByRef Warehouse As Integer, _
                            ByRef RemValue As Decimal) As Boolean

        Using cmd As New SqlClient.SqlCommand("", myConnection)
            With cmd
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    ' Ware sums AccWarehouseDetails.TotalPrice per WarehouseID. Cash sums the
                    ' values that the dbo functions read from AccDocItem.FormData, keeping ForType
                    ' 1 with a positive ForID. The left join gives 0 paid when a receipt has no
                    ' Cash lines. For example, a total of 1,000,000 with 400,000 paid leaves a
                    ' Remainder of 600,000, which is listed when RemValue is 500,000 but not when
                    ' it is 700,000.
                    .CommandText = "Select distinct  Ware.InOROut, Ware.Number, Ware.Date, " & _
                                 "Ware.WarehouseID , " & _
                                                 " Detail.* from " & _
                                                 " (select Ware.ForID, Ware.TotalPrice, " & _
                                                 "ISNULL(Cash.CashValue,0) as CashValue, Ware.TotalPrice-isnull(Cash.CashValue,0) as Remainder from " & _
                                                 "	(select WarehouseID as ForID, sum(TotalPrice) as TotalPrice from AccWarehouseDetails WITH(NOLOCK) group by WarehouseID) as Ware " & _
                                                 "	left outer join	(Select ForID, SUM(CashValue) as CashValue " & _
                                                 "from( 		select dbo.ForIDOfCashInFormdata(FormData) as ForID, " & _
                                                 "dbo.ValueOfCashInFormdata(FormData) as CashValue," & _
                                                 "dbo.ForTypeOfCashInFormdata(FormData) as ForType " & _
                                                 "			from AccDocItem  WITH(NOLOCK) where FormData like 'Cash' + @InOutType + '%') cash where ForID>0 AND ForType=1 group by ForID) as Cash " & _
                                                 "	on Cash.ForID = Ware.ForID	where TotalPrice>0 and " & _
                                                 "(Ware.TotalPrice-isnull(Cash.CashValue,0)) >0 " & _
                                                 ") Detail	left outer join	dbo.AccWarehouse as Ware on Detail.ForID=Ware.id" & _
                                          " WHERE Detail.Remainder >=@RemValue"
                    ' Sent as text so the LIKE pattern becomes 'Cash' followed by the digits.
                    ' InOutType 1 matches FormData values that start with "Cash1".
                    .Parameters.AddWithValue("@InOutType", CStr(InOutType))
                    ' RemValue does double duty: on entry it is the smallest remainder to list,
                    ' and on success it is overwritten with the remainder of the chosen receipt.
                    .Parameters.AddWithValue("@RemValue", RemValue)

                    ' With an account row, the list is narrowed to receipts whose four person
                    ' columns match its TotalID, ControlID, DetailID1 and DetailID2. With Nothing,
                    ' receipts of every person are listed.
                    If PersonRow IsNot Nothing Then
                        .CommandText &= " AND PersonTotalID =@PersonTotalID"
                        .Parameters.AddWithValue("@PersonTotalID", PersonRow.TotalID)
                        .CommandText &= " AND PersonControlID =@PersonControlID"
                        .Parameters.AddWithValue("@PersonControlID", PersonRow.ControlID)
                        .CommandText &= " AND PersonDetailID1 =@PersonDetailID1"
                        .Parameters.AddWithValue("@PersonDetailID1", PersonRow.DetailID1)
                        .CommandText &= " AND PersonDetailID2 =@PersonDetailID2"
                        .Parameters.AddWithValue("@PersonDetailID2", PersonRow.DetailID2)
                    End If

                    ' Result columns by position: 0 InOROut, 1 Number, 2 Date, 3 WarehouseID, 4
                    ' ForID, 5 TotalPrice, 6 CashValue, 7 Remainder.
                    Dim r As SqlClient.SqlDataReader = .ExecuteReader
                    Dim fromform As Integer
                    Dim ID As Long
                    Dim FDate As Date
                    Dim pDate As PersianDate
                    Dim Number As Integer
                    Dim WarehouseID As Long
                    Dim TotalValue As Decimal
                    Dim Remainder As Decimal
                    Dim CashValue As Decimal
                    Dim h As Integer = 0
                    ' The dialog is built before reading so that each qualifying row can go
                    ' straight into its dsoTemp.ForChequeSelect table.
                    Dim fm As New ChequeForSelect
                    While r.Read
                        'payed factors are filtered by search command
                        If r.Item(1) > 0 Then
                            h += 1
                            ' InOROut 0 selects the first display label below; any other value
                            ' selects the second.
                            fromform = If(r.IsDBNull(0), 0, r.Item(0)) 'In fact is InOrOutFlag
                            ' Column 1 goes into ID, column 3 into Number and column 4 into
                            ' WarehouseID, and the row-add call below passes them in that
                            ' arrangement.
                            ID = If(r.IsDBNull(1), 0, r.Item(1))      ' In fact is ID
                            ' A missing date falls back to today, so the PersianDate conversion
                            ' always gets a value.
                            FDate = If(r.IsDBNull(2), Now.Date, r.Item(2))
                            Number = If(r.IsDBNull(3), 0, r.Item(3))
                            WarehouseID = If(r.IsDBNull(4), 0, r.Item(4))
                            TotalValue = If(r.IsDBNull(5), 0, r.Item(5))
                            CashValue = If(r.IsDBNull(6), 0, r.Item(6))
                            Remainder = If(r.IsDBNull(7), 0, r.Item(7))
                            pDate = New PersianDate(FDate)

                            ' Date text follows the company settings TarikhShamsi and
                            ' TarikhBaGharn, with "/" as the separator. The cash value is stored
                            ' as text, and the incoming ForType is put on every row.
                            fm.dsoTemp.ForChequeSelect.AddForChequeSelectRow( _
                                                                         If(fromform = 0, "رسید", "اول دوره"), _
                                                                         Number, _
                                                                         pDate.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/"), _
                                                                         WarehouseID, TotalValue, CStr(CashValue), Remainder, _
                                                                         ID, CType(ForType, Short))
                        End If
                    End While
                    ' The reader is closed before the modal dialog opens. The connection stays
                    ' open until the user answers, because CloseConn runs only in the Finally
                    ' block.
                    r.Close()
                    ' Any result other than Cancel counts as a choice. Every output argument is
                    ' then taken from the dialog's selected row, including RemValue.
                    If fm.ShowDialog <> DialogResult.Cancel Then
                        Num = fm.Number
                        RemValue = fm.Remainder
                        ForID = fm.ForID
                        ForType = fm.ForType
                        Warehouse = fm.Warehouse
                        fm.Dispose()
                        r.Close()
                        Return True
                    End If
                    ' On cancel, ForType goes back to 1 and ForID and RemValue to 0, while Num and
                    ' Warehouse keep their incoming values.
                    fm.Dispose()
                    ForType = 1
                    ForID = 0
                    ID = 0
                    RemValue = 0
                    Return False
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function

    ''' <summary>
    ''' Looks up one receipt by its ForID and, if it still has an unpaid Cash remainder, returns
    ''' True with its number, warehouse and remainder. When it returns False, the ByRef outputs are
    ''' left unchanged.
    ''' </summary>
    Public Function CashFindForInfo(ByVal InOutType As Integer, _
                            ByVal ForType As Integer, ByVal ForID As Long, ByRef Number As Long, ByRef Warehouse As Integer, _
                            ByRef RemValue As Decimal) As Boolean
        Using cmd As New SqlClient.SqlCommand("", myConnection)
            With cmd
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    ' This differs from FindForCash in two ways: a receipt must have at least one
                    ' cash line (CashValue not null), and it is matched by ForID equal to the
                    ' given one.
                    .CommandText = "Select distinct  Ware.InOROut, " & _
                                 "Ware.Number, " & _
                                             "Ware.Date, " & _
                                             "Ware.WarehouseID , " & _
                                             " Detail.* from  (select Ware.ForID, Ware.TotalPrice, ISNULL(Cash.CashValue,0) as CashValue, Ware.TotalPrice-isnull(Cash.CashValue,0) as Remainder from 	(select WarehouseID as ForID, sum(TotalPrice) as TotalPrice from AccWarehouseDetails WITH(NOLOCK) group by WarehouseID) as Ware " & _
                                             "	left outer join	(Select ForID, SUM(CashValue) as CashValue from( 		select dbo.ForIDOfCashInFormdata(FormData) as ForID, " & _
                                             "dbo.ValueOfCashInFormdata(FormData) as CashValue," & _
                                             "dbo.ForTypeOfCashInFormdata(FormData) as ForType 			" & _
                                             "from AccDocItem  WITH(NOLOCK) where FormData like 'Cash' + @InOutType + '%') cash " & _
                                             "where ForID>0 AND ForType=1 group by ForID) as Cash 	on Cash.ForID = Ware.ForID	where TotalPrice>0 and " & _
                                             "not Cash.CashValue is null and (Ware.TotalPrice-isnull(Cash.CashValue,0)) >0 " & _
                                             ") Detail left outer join	dbo.AccWarehouse as Ware on Detail.ForID=Ware.id" & _
                                          " where Detail.ForID =@ForID"
                    ' Builds the same 'Cash' + digits LIKE prefix as in FindForCash, so both
                    ' methods see the same Cash lines for a given InOutType.
                    .Parameters.AddWithValue("@InOutType", CStr(InOutType))
                    .Parameters.AddWithValue("@ForID", ForID)
                    ' Column positions match FindForCash: 1 Number, 3 WarehouseID, 7 Remainder.
                    Dim r As SqlDataReader = .ExecuteReader
                    ' Only the first row read is used; it belongs to the receipt with the given
                    ' ForID.
                    If r.Read Then
                        Number = If(r.IsDBNull(1), 0, r.Item(1))
                        Warehouse = If(r.IsDBNull(3), 0, r.Item(3))
                        RemValue = If(r.IsDBNull(7), 0, r.Item(7))
                        r.Close()
                        Return True
                    End If
                    r.Close()
                    Return False
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function

    ''' <summary>
    ''' Works like FindForCash, but the paid amount comes from Paya entries in FormData, read by the
    ''' Paya family of dbo functions. It returns True with the user's pick from ChequeForSelect, or
    ''' False on cancel.
    ''' </summary>
    Public Function FindForPaya(ByVal InOutType As Integer, _
                            ByVal PersonRow As AccWinData.dsAccounts.AccListRow, _
                            ByRef ForType As Integer, ByRef ForID As Long, ByRef Num As Integer, ByRef Warehouse As Integer, _
                            ByRef RemValue As Decimal) As Boolean
        Using cmd As New SqlClient.SqlCommand("", myConnection)
            With cmd
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    ' Remainder is the receipt total minus the summed Paya values with ForType 1.
                    ' A receipt without Paya lines counts as fully unpaid, and only receipts whose
                    ' remainder is at least @RemValue are listed.
                    .CommandText = "Select distinct  Ware.InOROut, Ware.Number, Ware.Date, " & _
                                 "Ware.WarehouseID , " & _
                                                 " Detail.* from " & _
                                                 " (select Ware.ForID, Ware.TotalPrice, " & _
                                                 "ISNULL(Paya.PayaValue,0) as PayaValue, Ware.TotalPrice-isnull(Paya.PayaValue,0) as Remainder from " & _
                                                 "	(select WarehouseID as ForID, sum(TotalPrice) as TotalPrice from AccWarehouseDetails WITH(NOLOCK) group by WarehouseID) as Ware " & _
                                                 "	left outer join	(Select ForID, SUM(PayaValue) as PayaValue " & _
                                                 "from( 		select dbo.ForIDOfPayaInFormdata(FormData) as ForID, " & _
                                                 "dbo.ValueOfPayaInFormdata(FormData) as PayaValue," & _
                                                 "dbo.ForTypeOfPayaInFormdata(FormData) as ForType " & _
                                                 "			from AccDocItem  WITH(NOLOCK) where FormData like 'Paya' + @InOutType + '%') Paya where ForID>0 AND ForType=1 group by ForID) as Paya " & _
                                                 "	on Paya.ForID = Ware.ForID	where TotalPrice>0 and " & _
                                                 "(Ware.TotalPrice-isnull(Paya.PayaValue,0)) >0 " & _
                                                 ") Detail	left outer join	dbo.AccWarehouse as Ware on Detail.ForID=Ware.id" & _
                                          " WHERE Detail.Remainder >=@RemValue"
                    ' InOutType 2, for example, makes the pattern match FormData starting with
                    ' "Paya2".
                    .Parameters.AddWithValue("@InOutType", CStr(InOutType))
                    .Parameters.AddWithValue("@RemValue", RemValue)

                    ' The same optional four-level person filter as in FindForCash, built from the
                    ' given account row.
                    If PersonRow IsNot Nothing Then
                        .CommandText &= " AND PersonTotalID =@PersonTotalID"
                        .Parameters.AddWithValue("@PersonTotalID", PersonRow.TotalID)
                        .CommandText &= " AND PersonControlID =@PersonControlID"
                        .Parameters.AddWithValue("@PersonControlID", PersonRow.ControlID)
                        .CommandText &= " AND PersonDetailID1 =@PersonDetailID1"
                        .Parameters.AddWithValue("@PersonDetailID1", PersonRow.DetailID1)
                        .CommandText &= " AND PersonDetailID2 =@PersonDetailID2"
                        .Parameters.AddWithValue("@PersonDetailID2", PersonRow.DetailID2)
                    End If

                    Dim r As SqlClient.SqlDataReader = .ExecuteReader
                    Dim fromform As Integer
                    Dim ID As Long
                    Dim FDate As Date
                    Dim pDate As PersianDate
                    Dim Number As Integer
                    Dim WarehouseID As Long
                    Dim TotalValue As Decimal
                    Dim Remainder As Decimal
                    Dim PayaValue As Decimal
                    Dim h As Integer = 0
                    ' Rows are collected into the dialog's temporary table, then shown once the
                    ' reader is exhausted.
                    Dim fm As New ChequeForSelect
                    While r.Read
                        'payed factors are filtered by search command
                        If r.Item(1) > 0 Then
                            h += 1
                            fromform = If(r.IsDBNull(0), 0, r.Item(0)) 'In fact is InOrOutFlag
                            ID = If(r.IsDBNull(1), 0, r.Item(1))      ' In fact is ID
                            FDate = If(r.IsDBNull(2), Now.Date, r.Item(2))
                            Number = If(r.IsDBNull(3), 0, r.Item(3))
                            WarehouseID = If(r.IsDBNull(4), 0, r.Item(4))
                            TotalValue = If(r.IsDBNull(5), 0, r.Item(5))
                            PayaValue = If(r.IsDBNull(6), 0, r.Item(6))
                            Remainder = If(r.IsDBNull(7), 0, r.Item(7))
                            pDate = New PersianDate(FDate)

                            ' The row layout matches the Cash version. The sixth value here is the
                            ' Paya paid amount as text.
                            fm.dsoTemp.ForChequeSelect.AddForChequeSelectRow( _
                                                                         If(fromform = 0, "رسید", "اول دوره"), _
                                                                         Number, _
                                                                         pDate.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/"), _
                                                                         WarehouseID, TotalValue, CStr(PayaValue), Remainder, _
                                                                         ID, CType(ForType, Short))
                        End If
                    End While
                    r.Close()
                    ' On acceptance, the dialog's selected number, remainder, ForID, ForType and
                    ' warehouse become the outputs.
                    If fm.ShowDialog <> DialogResult.Cancel Then
                        Num = fm.Number
                        RemValue = fm.Remainder
                        ForID = fm.ForID
                        ForType = fm.ForType
                        Warehouse = fm.Warehouse
                        fm.Dispose()
                        r.Close()
                        Return True
                    End If
                    ' On cancel, ForType resets to 1 and ForID and RemValue to 0. Num and
                    ' Warehouse are not touched.
                    fm.Dispose()
                    ForType = 1
                    ForID = 0
                    ID = 0
                    RemValue = 0
                    Return False
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function
    ''' <summary>
    ''' Paya counterpart of CashFindForInfo: it returns True with number, warehouse and remainder
    ''' for the receipt with this ForID, provided Paya payments exist and leave a positive
    ''' remainder.
    ''' </summary>
    Public Function PayaFindForInfo(ByVal InOutType As Integer, _
                            ByVal ForType As Integer, ByVal ForID As Long, ByRef Number As Long, ByRef Warehouse As Integer, _
                            ByRef RemValue As Decimal) As Boolean
        Using cmd As New SqlClient.SqlCommand("", myConnection)
            With cmd
                .CommandTimeout = .Connection.ConnectionTimeout
                If OpenConn() Then .Transaction = LockTrans
                Try
                    ' Only receipts that already have a Paya payment and still have a positive
                    ' remainder qualify. ForID must match exactly.
                    .CommandText = "Select distinct  Ware.InOROut, " & _
                                 "Ware.Number, " & _
                                             "Ware.Date, " & _
                                             "Ware.WarehouseID , " & _
                                             " Detail.* from  (select Ware.ForID, Ware.TotalPrice, " & _
                                             "ISNULL(Paya.PayaValue,0) as PayaValue, Ware.TotalPrice-isnull(Paya.PayaValue,0) as Remainder from " & _
                                             "	(select WarehouseID as ForID, sum(TotalPrice) as TotalPrice from AccWarehouseDetails WITH(NOLOCK) group by WarehouseID) as Ware " & _
                                             "	left outer join	(Select ForID, SUM(PayaValue) as PayaValue " & _
                                             "from( 		select dbo.ForIDOfPayaInFormdata(FormData) as ForID, " & _
                                             "dbo.ValueOfPayaInFormdata(FormData) as PayaValue," & _
                                             "dbo.ForTypeOfPayaInFormdata(FormData) as ForType 			" & _
                                             "from AccDocItem  WITH(NOLOCK) where FormData like 'Paya' + @InOutType + '%') Paya " & _
                                             "where ForID>0 AND ForType=1 group by ForID) as Paya " & _
                                             "	on Paya.ForID = Ware.ForID	where TotalPrice>0 and " & _
                                             "not Paya.PayaValue is null and (Ware.TotalPrice-isnull(Paya.PayaValue,0)) >0 " & _
                                             ") Detail left outer join	dbo.AccWarehouse as Ware on Detail.ForID=Ware.id" & _
                                          " where Detail.ForID =@ForID"
                    ' The prefix is built the same way as in FindForPaya, so the two methods agree
                    ' on which Paya lines are counted.
                    .Parameters.AddWithValue("@InOutType", CStr(InOutType))
                    .Parameters.AddWithValue("@ForID", ForID)
                    Dim r As SqlDataReader = .ExecuteReader
                    ' Outputs come from columns 1, 3 and 7. With no qualifying row, the method
                    ' returns False and leaves them as they were.
                    If r.Read Then
                        Number = If(r.IsDBNull(1), 0, r.Item(1))
                        Warehouse = If(r.IsDBNull(3), 0, r.Item(3))
                        RemValue = If(r.IsDBNull(7), 0, r.Item(7))
                        r.Close()
                        Return True
                    End If
                    r.Close()
                    Return False
                Finally
                    CloseConn()
                End Try
            End With
        End Using
    End Function

#End Region

    ''' <summary>
    ''' Merges the document numbered NumFrom into the one numbered NumTo by turning both numbers
    ''' into IDs and calling CombineDocs again with those IDs. The result of that call is returned
    ''' unchanged.
    ''' </summary>
    Public Shared Function CombineDocs(ByVal NumFrom As Integer, ByVal NumTo As Integer) As Integer
        ' The journal entry is written before any lookup, so an attempt is recorded even if the
        ' merge later fails.
        SaveLog("Document Shared CombineDocs Number " & NumFrom & " Into Number " & NumTo, JournalSectioID.General, JournalType.General)
        Using currentDoc As New Document
            ' A temporary Document only serves the two number lookups. Using disposes it after the
            ' inner CombineDocs returns, so the result is computed before disposal.
            Return CombineDocs(currentDoc.GetIDByNumber(NumFrom), currentDoc.GetIDByNumber(NumTo))
        End Using
    End Function
End Class
