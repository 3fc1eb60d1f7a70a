' Shared helpers for an accounting client: user access checks, lookups in the in-memory account,
' unit, person and warehouse tables held by SharedData, SQL Server setup and change data capture,
' account-code parsing, a text import of the account tables, and display formats. Most methods
' read shared state instead of taking arguments: SharedData.MainConnection,
' SharedData.dsoAccounts, SharedData.AppConfig and PublicValues.CurUser. Script text goes through
' ExecuteSQLScript, which writes a temporary file that ExecuteSQLScriptFile runs batch by batch
' and then deletes. CreateNewDB depends on its order: create the database, run the table script
' and the after-create script, then insert settings. Several lookups leave a RowFilter on a shared
' table's DefaultView.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports DorraTia
Imports FenletorTools
Imports AccWinData

''' <summary>
''' Every member is Shared. The only mutable state is myConnection, dtCity and the public
''' CodeSeparator field.
''' </summary>
Public Class Common

    ''' <summary>
    ''' تنظیم نحوه نمایش تاریخ از اینجا انجام می‌شود.
    ''' </summary>
    Public Const DateFormat As String = "yyyy/MM/dd"

    ''' <summary>
    ''' As a Date.ToString format the digits are copied as literal text, so any date prints as its
    ''' day followed by a fixed end-of-day time, with the colon replaced by the culture's time
    ''' separator.
    ''' </summary>
    Public Const DateFormatTo As String = "yyyy/MM/dd 23:59.99"
#Region "Constante"
    Public Const MyCoName As String = "سیستم مكانیزه مالی نمونه Tel:(0900)0000000 sample-vendor.example"
#End Region

    ''' <summary>
    ''' Backing field of the Connection property, which GetAppSetting reads. Nothing in this class
    ''' assigns it except that property's setter.
    ''' </summary>
    Private Shared myConnection As SqlConnection

    ''' <summary>
    ''' Numbering starts at -1, so Debit is 0 and Unkhown is 4. The labels in CreditTypeStrs line up
    ''' with these values when indexed with the value plus one (None at 0, Unkhown at 5).
    ''' GetCreditType returns Unkhown when the total account is missing.
    ''' </summary>
    Public Enum AccCreditType
        None = -1
        Debit
        DebitEnd
        Credit
        CreditEnd
        Unkhown
    End Enum

    ''' <summary>
    ''' Single rights of a user's access fields, as Security.AccessLev names them.
    ''' </summary>
    Public Enum AccessLevels As Long
        ''' <summary>
        ''' The value is taken from Security.AccessLev, so both enums carry the same number for this
        ''' right.
        ''' </summary>
        Print = Security.AccessLev.Print
    End Enum

    ''' <summary>
    ''' Goods, Buy, Sell and Final are 0 to 3, and the other names are aliases of them, except
    ''' InOutDocument (4) and SoodVaZiyan (5). GetCorespondAcc picks a configured account only for
    ''' the first four.
    ''' </summary>
    Public Enum AccountType
        Goods
        Buy
        Sell
        Final
        BuyAccount = Buy
        Good = Goods
        GoodsAccounts = Goods
        InGoods = Goods
        InOutDocument = 4
        SellAccount = Sell
        SoodVaZiyan = 5
        TotalBuy = Buy
    End Enum
    ''' <summary>
    ''' An index below 0 or past the end falls back to the last label, so TotalCreditTypeStr(-1) and
    ''' TotalCreditTypeStr(9) both give the final entry of TotalCreditTypeStrs.
    ''' </summary>
    Public Shared ReadOnly Property TotalCreditTypeStr(ByVal i As Integer) As String
        Get
            If i < 0 OrElse i >= TotalCreditTypeStrs.Length Then i = TotalCreditTypeStrs.Length - 1
            Return TotalCreditTypeStrs(i)
        End Get
    End Property

    ''' <summary>
    ''' The hyphen is wrapped in the Unicode directional controls U+202A (left-to-right embedding)
    ''' and U+202B (right-to-left embedding). MakeCodeJoinable turns the whole separator into a
    ''' plain hyphen, while CodeSplit and GetStrCodePart strip only U+202B before splitting on the
    ''' hyphen.
    ''' </summary>
    Public Shared CodeSeparator As String = ChrW(&H202A) & "-" & ChrW(&H202B)

    ''' <summary>
    ''' Trims the code and swaps each directional separator for a plain hyphen, so the result can be
    ''' split on "-" as FindAccountID does.
    ''' </summary>
    Public Shared Function MakeCodeJoinable(ByVal Code As String) As String
        Return Code.Trim.Replace(CodeSeparator, "-")
    End Function

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted literal of a DataTable.Select
    ''' filter or of SQL text. "O'Neil" becomes "O''Neil", and Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function FilterText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps a name in brackets for SQL text and doubles any closing bracket inside it, so "a]b"
    ''' becomes "[a]]b]". Nothing gives "[]".
    ''' </summary>
    Private Shared Function QuoteName(ByVal Name As String) As String
        Return "[" & If(Name, "").Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Holds four labels. The last one is the fallback that TotalCreditTypeStr returns for
    ''' out-of-range indexes.
    ''' </summary>
    Private Shared ReadOnly TotalCreditTypeStrs() As String = {"مهم نيست", "بدهكار", "بستانكار", "نامشخص"}

    ''' <summary>
    ''' Clamps the same way as TotalCreditTypeStr: out-of-range indexes return the last entry of
    ''' TypeStrings.
    ''' </summary>
    Public Shared ReadOnly Property TypeString(ByVal i As Integer) As String
        Get
            If i < 0 OrElse i >= TypeStrings.Length Then i = TypeStrings.Length - 1
            Return TypeStrings(i)
        End Get
    End Property
    ''' <summary>
    ''' Indexed by a type number. Most slots hold the same "unknown" label, and the final entry is
    ''' the one returned for out-of-range indexes.
    ''' </summary>
    Private Shared ReadOnly TypeStrings() As String = {"نامشخص", "اسناد پرداختنی", "اسناد دریافتنی", "اشخاص", "شرکت‌ها", "انبار", "هزینه", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "نامشخص", "21", "22", "نامشخص"}

    ''' <summary>
    ''' Out-of-range indexes return the last label of CreditTypeStrs.
    ''' </summary>
    Public Shared ReadOnly Property CreditTypeStr(ByVal i As Integer) As String
        Get
            If i < 0 OrElse i >= CreditTypeStrs.Length Then i = CreditTypeStrs.Length - 1
            Return CreditTypeStrs(i)
        End Get
    End Property

    ''' <summary>
    ''' Six labels in the order of AccCreditType shifted by one, ending with the fallback label.
    ''' </summary>
    Private Shared ReadOnly CreditTypeStrs() As String = {"مهم نیست", "بدهکار طی دوره", "بدهکار پایان دوره", "بستانکار طی دوره", "بستانکار پایان دوره", "نامشخص"}

    ''' <summary>
    ''' Strict variant of HasWarehouseAccess: here an empty Warehouses list or a WarehouseID of 0
    ''' denies access, while there both grant it. The list is split on the Persian letter vav, and
    ''' each trimmed entry is compared as text with the decimal ID. A list "3 و 7" therefore grants
    ''' 7 and refuses 5.
    ''' </summary>
    Public Shared Function HasWarehouseAccessEx(ByVal WarehouseID As Integer) As Boolean
        If PublicValues.CurUser.Access.Warehouses.Trim.Length < 1 Then Return False
        If WarehouseID = 0 Then Return False
        Dim S() = PublicValues.CurUser.Access.Warehouses.Split("و")
        For Each Item As String In S
            If Item.Trim = WarehouseID.ToString Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' An ID of zero or below gives an empty string. An ID with no row in the cached SmallLists
    ''' table gives a fixed placeholder label; otherwise the row's Title is returned.
    ''' </summary>
    Public Shared Function GetUnitName(ByVal UnitID As Int64) As String
        If UnitID <= 0 Then Return ""
        Dim Row = SharedData.dsoApp.SmallLists.FindByID(UnitID)
        If Row Is Nothing Then Return "«نامشخص»"
        Return Row.Title
    End Function
    ''' <summary>
    ''' Looks the title up in the cached SmallLists table, not the database. If several rows share
    ''' the title, the search is narrowed to Type=1 rows. An ID comes back only when exactly one row
    ''' remains, so a title that is missing, or still ambiguous after narrowing, yields 0.
    ''' </summary>
    Public Shared Function GetUnit(ByVal Name As String) As Int64
        Dim r As dsApplication.SmallListsRow() = SharedData.dsoApp.SmallLists.Select("Title='" & FilterText(Name) & "'")
        If (r.Length > 1) Then
            'چند رکورد داریم، فقط واحد ها را بررسی می کنیم! 
            r = SharedData.dsoApp.SmallLists.Select("Type=1 and Title='" & FilterText(Name) & "'")
        End If
        If (r.Length = 1) Then Return r(0).ID
        Return 0

    End Function

    ''' <summary>
    ''' The tax ID is kept inside Description between the markers "#*" and "*#". For "#*123*#note"
    ''' the closing marker is at index 5, so Substring(2, 3) returns "123". A missing row, a missing
    ''' opening marker, or a closing marker before index 3 gives an empty string.
    ''' </summary>
    Public Shared Function GetUnitTaxID(ByVal UnitID As Int64) As String
        Dim Row = SharedData.dsoApp.SmallLists.FindByID(UnitID)
        If Row Is Nothing Then Return ""
        With Row
            If (.Description.StartsWith("#*")) Then
                If .Description.IndexOf("*#") >= 3 Then
                    Return .Description.Substring(2, .Description.IndexOf("*#") - 2)
                End If
            End If
        End With
        Return ""
    End Function
    ''' <summary>
    ''' Lenient variant: an empty Warehouses list or WarehouseID 0 grants access. Otherwise the ID
    ''' must appear in the vav-separated list, as in HasWarehouseAccessEx.
    ''' </summary>
    Public Shared Function HasWarehouseAccess(ByVal WarehouseID As Integer) As Boolean
        If PublicValues.CurUser.Access.Warehouses.Trim.Length < 1 Then Return True
        If WarehouseID = 0 Then Return True
        Dim S() = PublicValues.CurUser.Access.Warehouses.Split("و")
        For Each Item As String In S
            If Item.Trim = WarehouseID.ToString Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' DocsCannotView lists the user numbers whose documents are hidden, and a match refuses
    ''' access. An empty list splits into one empty entry that never equals a number, so it grants
    ''' access to all.
    ''' </summary>
    Public Shared Function HasDocAccess(ByVal UserNumber As Int64) As Boolean
        Dim S() = PublicValues.CurUser.Access.DocsCannotView.Split("و")
        For Each Item As String In S
            If Item.Trim = UserNumber.ToString Then Return False
        Next
        Return True
    End Function


    ''' <summary>
    ''' گرفتن آخرین مقدار موجود در حافظه در شاخه نرم‌افزار(کاربر جاری)
    ''' </summary>
    ''' <param name="Name"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' اگر در رجیستر مقداری وجود نداشته باشد، متن تهی بر گردانده می‌شود.
    ''' </remarks>
    ''' <history>
    '''     [2]-(1395-5-29) :
    '''         مقدار پیخش فرانوانی از این به بعد نوع نمایشی این متغییر است و باید همواره نام
    '''         نرم‌افزار پیش فرض برگشت داده شود.
    '''     [1]-(84-xx-xx) :
    '''         ایجاد شده.
    ''' </history>
    Public Shared Function GetRegistery(ByVal Name As String) As String
        'دریافت کلید اصلی
        Dim bsk As RegistryKey = Registry.CurrentUser.CreateSubKey("Shared")
        ' CreateSubKey opens HKEY_CURRENT_USER\Shared and creates it if absent. When the value
        ' does not exist, GetValue returns its second argument, so the caller gets that fixed
        ' default name rather than an empty string.
        Dim s As String = bsk.GetValue(Name, "Tellabex")
        ' The key handle is closed before returning, as SetRegistery does for the same subkey.
        bsk.Close()
        Return s
    End Function

    ''' <summary>
    ''' تنظیمی را در مخزن ذخیره می‌کند.
    ''' </summary>
    ''' <param name="Name">نام مقدار</param>
    ''' <param name="Value">مقدار</param>
    Public Shared Sub SetRegistery(ByVal Name As String, ByVal Value As String)
        ' Writes into the same HKEY_CURRENT_USER\Shared subkey that GetRegistery reads, creating
        ' it when needed. The value is stored as a registry string.
        Dim bsk As RegistryKey = Registry.CurrentUser.CreateSubKey("Shared")
        bsk.SetValue(Name, Value, RegistryValueKind.String)
        bsk.Close()
    End Sub

    ''' <summary>
    ''' Tests the server and credentials currently held in SharedData.
    ''' </summary>
    Public Shared Function TestSQLConnection() As Boolean
        Return TestSQLConnection(SharedData.CurDBServer, SharedData.CurDBPass, SharedData.CurDBUser)

    End Function

    Public Shared Function TestSQLConnection(ByVal Server As String, ByVal Pass As String, ByVal SQLUser As String) As Boolean
        ' The fifth argument is True only when a SQL user name was given. The connection targets
        ' the master database, so the test needs no application database.
        Dim Conn As SqlConnection = PublicValues.GetConnection("Master", Server, SQLUser, Pass, SQLUser.Trim() <> "", 10)
        DorraTia.WaitMessage.Show("لطفاً صبر نمایید", "")
        Try
            ' Opening and closing the connection is the whole test; no query is sent.
            Conn.Open()
            Conn.Close()
            Return True
        Catch ex As SqlException When ex.ErrorCode = -2146232060
            dalsaTor.Show("<RED>ارتباط با بانک اطلاعاتی برقرار نشد.</RED>" & vbCrLf & vbCrLf _
                          & "این خطا ممکن است به یکی از دلایل زیر بوجود آید:" & vbCrLf & vbCrLf _
                          & vbTab & "1-SQL Server نصب نشده است" & vbCrLf _
                          & vbTab & "2-SQL Server اجرا نشده است(Stop شده است)" & vbCrLf _
                          & vbTab & "3- نام SQL Server اشتباه است" & vbCrLf _
                          & vbTab & "4- رمز عبور صحیح نیست" & vbCrLf _
                          & vbTab & "5- اصولاً کاربر مورد نظر در SQL Server وجود ندارد" & vbCrLf _
                          & vbTab & "6- دسترسی به SQL Server وجود ندارد. (در شبکه ممکن است.)" & vbCrLf & vbCrLf _
                          & vbTab & "<GRN>در صورتیکه این خطا سریع ایجاد شود، یکی از حالات 4 یا 5 است.</GRN>")
            ' The failure is written to the monthly error file before False is returned.
            ReportErrors(ex)
            Return False
        Catch ex As Exception
            dalsaTor.Show("<RED>ارتباط با بانک اطلاعاتی برقرار نشد.</RED>" & vbCrLf & vbCrLf _
                          & "این خطا ممکن است به یکی از دلایل زیر بوجود آید:" & vbCrLf & vbCrLf _
                          & vbTab & "1-SQL Server نصب نشده است" & vbCrLf _
                          & vbTab & "2-SQL Server اجرا نشده است(Stop شده است)" & vbCrLf _
                          & vbTab & "3- نام SQL Server اشتباه است" & vbCrLf _
                          & vbTab & "4- رمز عبور صحیح نیست" & vbCrLf _
                          & vbTab & "5- اصولاً کاربر مورد نظر در SQL Server وجود ندارد" & vbCrLf _
                          & vbTab & "6- دسترسی به SQL Server وجود ندارد. (در شبکه ممکن است.)" & vbCrLf & vbCrLf _
                          & vbTab & "<GRN>در صورتیکه این خطا سریع ایجاد شود، یکی از حالات 4 یا 5 است.</GRN>" _
                          & vbCrLf & vbCrLf & "اطلاعات فنی:" & vbCrLf & ex.ToString(), "وضعیت پیش بینی نشده")
            ReportErrors(ex)
            Return False
        Finally
            ' Runs on success and on failure, so the wait message shown before the Try is hidden
            ' for every outcome.
            WaitMessage.Hide()
        End Try

    End Function
    ''' <summary>
    ''' Runs the embedded AfterDatabaseCopy script through ExecuteSQLScript, so the connection is
    ''' closed and its pool cleared when the script ends.
    ''' </summary>
    Public Shared Sub ExecuteAfterDatabaseCopy(ByVal Conn As SqlConnection)
        ExecuteSQLScript(Conn, My.Resources.AfterDatabaseCopy)
    End Sub
    Public Shared Sub FillSellFactorPhonbook(ByVal Conn As SqlConnection, ByVal dt As dsReports2.ViwAccPersonInfoDataTable, ByVal AddAddress As Boolean, ByVal AddMelliCode As Boolean)
        ' Builds a distinct contact list from AccSellFactor rows whose Tel is longer than 8
        ' characters. Columns are aliased to the target table's names (mobile, Title, Description,
        ' MellID, CodePosti), and the address and MelliCode columns are added only when asked. ID
        ' is a constant 0, so DISTINCT works on the contact fields alone.
        Dim cmd As New SqlCommand("select distinct 0 as ID" & IIf(AddAddress, ", Address", "") & ", RTRIM(Tel) as mobile" & IIf(AddMelliCode, ", FinancialCode", "") & ", City as Description, Destination as Title" & IIf(AddMelliCode, ", MelliCode as MellID", "") & IIf(AddAddress, ", PostalCode as CodePosti", "") & " from AccSellFactor with(nolock) where LEN(tel)>8", Conn)
        cmd.CommandTimeout = Conn.ConnectionTimeout
        cmd.CommandType = CommandType.Text
        Dim DataAdapter As New SqlDataAdapter(cmd)
        ' The connection is opened if needed and left open after the fill. Errors are shown and
        ' logged, not thrown, so dt may be only partly filled.
        If Conn.State <> ConnectionState.Open Then Conn.Open()
        Try
            DataAdapter.Fill(dt)
        Catch ex As Exception
            azExceptionShow.Show(ex, "FillSellFactorPhonbook", ex.Message)
            ReportErrors(ex)
        End Try

    End Sub
    Public Shared Sub EnableCDC(ByVal Conn As SqlConnection, ByVal Table As String, ByVal Index As String)
        ' Enables change data capture for one dbo table and names its capture instance after the
        ' table. The same command is reused, so @Table stays bound for the sp_cdc_enable_table
        ' call. With net changes on, SQL Server needs a primary key or unique index on the table.
        Dim cmd As New SqlCommand("select COUNT(*) from cdc.change_tables where capture_instance = @Table", Conn)
        cmd.Parameters.AddWithValue("@Table", If(Table, ""))
        cmd.CommandTimeout = Conn.ConnectionTimeout
        cmd.CommandType = CommandType.Text
        ' Opens the connection only when it is closed and leaves it open, so the database-level
        ' EnableCDC can call this for many tables on one session.
        If Conn.State <> ConnectionState.Open Then Conn.Open()
        Try
            Dim o = cmd.ExecuteScalar
            ' Only a count of 0 (or DBNull) enables the table, so calling this again for a table
            ' that is already captured does nothing.
            If o Is DBNull.Value OrElse CInt(o) = 0 Then
                cmd.CommandText = "exec sys.sp_cdc_enable_table @source_schema = N'dbo', @source_name = @Table, @role_name = N'cdc_admin', @capture_instance = @Table  , @supports_net_changes = 1;"
                cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            azExceptionShow.Show(ex, Table, ex.Message)
            ReportErrors(ex)
        End Try

    End Sub

    Public Shared Function IsCDCEnabled(ByVal Conn As SqlConnection, DBName As String) As Boolean
        ' Reports whether CDC is on for the named database by counting its row in sys.databases.
        ' The connection is closed first, reopened, then closed again in Finally. After an
        ' exception the error is shown and logged and the function ends without a Return, so the
        ' caller gets False.
        Dim cmd As New SqlCommand("SELECT COUNT(*) as Num FROM sys.databases WHERE is_cdc_enabled = 1 and name=@DBName", Conn)
        cmd.Parameters.AddWithValue("@DBName", If(DBName, ""))
        cmd.CommandTimeout = Conn.ConnectionTimeout
        If (Conn.State = ConnectionState.Open) Then
            Conn.Close()
        End If
        Conn.Open()
        cmd.CommandType = CommandType.Text
        Try
            WaitMessage.Show("در حال فعال سازی ثبت وقایع...", "")
            Dim o = cmd.ExecuteScalar
            If o Is DBNull.Value OrElse CInt(o) = 0 Then Return False
            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "", cmd.CommandText)
            ReportErrors(ex)
        Finally
            WaitMessage.Hide()
            If (Conn.State = ConnectionState.Open) Then Conn.Close()
        End Try

        If (Conn.State = ConnectionState.Open) Then Conn.Close()

    End Function

    Public Shared Sub EnableCDC(ByVal Conn As SqlConnection, DBName As String)
        ' Turns CDC on for the database when it is off, then for each listed table in order. Each
        ' table call checks its own capture instance and catches its own errors, so one failing
        ' table does not stop the rest. A failure in the database step jumps straight to Catch,
        ' and then no table is handled.
        Dim cmd As New SqlCommand("SELECT COUNT(*) as Num FROM sys.databases WHERE is_cdc_enabled = 1 and name=@DBName", Conn)
        cmd.Parameters.AddWithValue("@DBName", If(DBName, ""))
        cmd.CommandTimeout = Conn.ConnectionTimeout
        If (Conn.State = ConnectionState.Open) Then
            Conn.Close()
        End If
        Conn.Open()
        cmd.CommandType = CommandType.Text
        Try
            WaitMessage.Show("در حال فعال سازی ثبت وقایع...", "")
            Dim o = cmd.ExecuteScalar
            If o Is DBNull.Value OrElse CInt(o) = 0 Then
                cmd.CommandText = "EXEC sys.sp_cdc_enable_db"
                cmd.ExecuteNonQuery()
            End If
            ' The tables and their order match the list in DisableCDC below.
            EnableCDC(Conn, "AccDocItem", "PK_AccDocItem")
            EnableCDC(Conn, "AccDocHeader", "PK_AccDocHeader")
            EnableCDC(Conn, "AccDocAttach", "PK_AccDocAttach")
            EnableCDC(Conn, "AccSellFactor", "PK_DocSellFactor")
            EnableCDC(Conn, "AccSellFactorTrucks", "PK_DocSellFactorTrucks")
            EnableCDC(Conn, "AccFactor", "PK_AccFactor")
            EnableCDC(Conn, "AccFactorDetail", "PK_AccFactorDetail")
            EnableCDC(Conn, "AccBenefitList", "PK_AccBenefitList")
            EnableCDC(Conn, "AccChequeFree", "PK_AccChequeFree")
            EnableCDC(Conn, "AccChequeIn", "PK_AccChequeIn")
            EnableCDC(Conn, "AccChequeInCredit", "PK_AccChequeInCredit")
            EnableCDC(Conn, "AccChequeInfo", "PK_AccChequeInfo")
            EnableCDC(Conn, "AccChequeInOwner", "PK_AccChequeInOwner")
            EnableCDC(Conn, "AccChequeOut", "PK_AccChequeOut")
            EnableCDC(Conn, "AccChequeOutDebit", "PK_AccChequeOutDebit")
            EnableCDC(Conn, "AccCommittee", "PK_AccCommitteeID")
            EnableCDC(Conn, "AccChequeOutItemInfo", "PK_AccChequeItemInfo")
            EnableCDC(Conn, "AccControl", "PK_AccControlID")
            EnableCDC(Conn, "AccControlDetail", "PK_AccControlDetail")
            EnableCDC(Conn, "AccDetail", "PK_AccDetailID")
            EnableCDC(Conn, "AccDetailDetail", "PK_AccDetailDetail")
            EnableCDC(Conn, "AccFactorPay", "PK_AccFactorPay")
            EnableCDC(Conn, "AccPersonInfo", "PK_AccPersonInfo")
            EnableCDC(Conn, "AccSelAndBuyForm1", "PK_AccSelAndBuyForm1")
            EnableCDC(Conn, "AccSellFactorAddress", "PK_AccSellFactorAddress")
            EnableCDC(Conn, "AccSellFactorShip", "PK_AccSellFactorShip")
            EnableCDC(Conn, "AccTotal", "PK_AccTotalID")
            EnableCDC(Conn, "AccTotalControl", "PK_AccTotalControl")
            EnableCDC(Conn, "AccWarehouse", "PK_AccWarehouse")
            EnableCDC(Conn, "AccWarehouseDetails", "PK_AccWarehouseDetails")
            EnableCDC(Conn, "AccWarehouseInfo", "PK_AccWarehouseInfo")
            EnableCDC(Conn, "AccWareProductTree", "PK_AccWareProductTree")
            EnableCDC(Conn, "AppSetting", "PK_AppSetting")
            EnableCDC(Conn, "Chicken", "PK_Chicken")
            EnableCDC(Conn, "POSCash", "PK_POSCash")
            EnableCDC(Conn, "POSDetail", "PK_POSDetail")
            EnableCDC(Conn, "POSMain", "PK_POSMain")
            EnableCDC(Conn, "SecUser", "PK_SecUser")
            EnableCDC(Conn, "SmallLists", "PK_SmallLists")
            EnableCDC(Conn, "UnitConvertor", "PK_UnitConvertor")
            EnableCDC(Conn, "UserNotes", "PK_UserNotes")
            EnableCDC(Conn, "WareCount", "PK_WareCount")
        Catch ex As Exception
            azExceptionShow.Show(ex, "", cmd.CommandText)
            ReportErrors(ex)
        Finally
            WaitMessage.Hide()
        End Try

        ' Closes the connection opened at the start; the per-table calls leave it open.
        If (Conn.State = ConnectionState.Open) Then Conn.Close()

    End Sub

    Public Shared Sub DisableCDC(ByVal Conn As SqlConnection, DBName As String)
        ' Mirrors EnableCDC. The database step runs when the count is above 0 (or DBNull), then
        ' each table's capture instance is removed if it is still listed. Unlike the enabling
        ' path, table-level errors here are only logged, not shown.
        Dim cmd As New SqlCommand("SELECT COUNT(*) as Num FROM sys.databases WHERE is_cdc_enabled = 1 and name=@DBName", Conn)
        cmd.Parameters.AddWithValue("@DBName", If(DBName, ""))
        cmd.CommandTimeout = Conn.ConnectionTimeout
        If (Conn.State = ConnectionState.Open) Then
            Conn.Close()
        End If
        Conn.Open()
        cmd.CommandType = CommandType.Text
        Try
            WaitMessage.Show("در حال غیر فعال سازی ثبت وقایع...", "")
            Dim o = cmd.ExecuteScalar
            If o Is DBNull.Value OrElse CInt(o) > 0 Then
                cmd.CommandText = "EXEC sys.sp_cdc_disable_db"
                cmd.ExecuteNonQuery()
            End If
            DisableCDC(Conn, "AccDocItem", "PK_AccDocItem")
            DisableCDC(Conn, "AccDocHeader", "PK_AccDocHeader")
            DisableCDC(Conn, "AccDocAttach", "PK_AccDocAttach")
            DisableCDC(Conn, "AccSellFactor", "PK_DocSellFactor")
            DisableCDC(Conn, "AccSellFactorTrucks", "PK_DocSellFactorTrucks")
            DisableCDC(Conn, "AccFactor", "PK_AccFactor")
            DisableCDC(Conn, "AccFactorDetail", "PK_AccFactorDetail")
            DisableCDC(Conn, "AccBenefitList", "PK_AccBenefitList")
            DisableCDC(Conn, "AccChequeFree", "PK_AccChequeFree")
            DisableCDC(Conn, "AccChequeIn", "PK_AccChequeIn")
            DisableCDC(Conn, "AccChequeInCredit", "PK_AccChequeInCredit")
            DisableCDC(Conn, "AccChequeInfo", "PK_AccChequeInfo")
            DisableCDC(Conn, "AccChequeInOwner", "PK_AccChequeInOwner")
            DisableCDC(Conn, "AccChequeOut", "PK_AccChequeOut")
            DisableCDC(Conn, "AccChequeOutDebit", "PK_AccChequeOutDebit")
            DisableCDC(Conn, "AccCommittee", "PK_AccCommitteeID")
            DisableCDC(Conn, "AccChequeOutItemInfo", "PK_AccChequeItemInfo")
            DisableCDC(Conn, "AccControl", "PK_AccControlID")
            DisableCDC(Conn, "AccControlDetail", "PK_AccControlDetail")
            DisableCDC(Conn, "AccDetail", "PK_AccDetailID")
            DisableCDC(Conn, "AccDetailDetail", "PK_AccDetailDetail")
            DisableCDC(Conn, "AccFactorPay", "PK_AccFactorPay")
            DisableCDC(Conn, "AccPersonInfo", "PK_AccPersonInfo")
            DisableCDC(Conn, "AccSelAndBuyForm1", "PK_AccSelAndBuyForm1")
            DisableCDC(Conn, "AccSellFactorAddress", "PK_AccSellFactorAddress")
            DisableCDC(Conn, "AccSellFactorShip", "PK_AccSellFactorShip")
            DisableCDC(Conn, "AccTotal", "PK_AccTotalID")
            DisableCDC(Conn, "AccTotalControl", "PK_AccTotalControl")
            DisableCDC(Conn, "AccWarehouse", "PK_AccWarehouse")
            DisableCDC(Conn, "AccWarehouseDetails", "PK_AccWarehouseDetails")
            DisableCDC(Conn, "AccWarehouseInfo", "PK_AccWarehouseInfo")
            DisableCDC(Conn, "AccWareProductTree", "PK_AccWareProductTree")
            DisableCDC(Conn, "AppSetting", "PK_AppSetting")
            DisableCDC(Conn, "Chicken", "PK_Chicken")
            DisableCDC(Conn, "POSCash", "PK_POSCash")
            DisableCDC(Conn, "POSDetail", "PK_POSDetail")
            DisableCDC(Conn, "POSMain", "PK_POSMain")
            DisableCDC(Conn, "SecUser", "PK_SecUser")
            DisableCDC(Conn, "SmallLists", "PK_SmallLists")
            DisableCDC(Conn, "UnitConvertor", "PK_UnitConvertor")
            DisableCDC(Conn, "UserNotes", "PK_UserNotes")
            DisableCDC(Conn, "WareCount", "PK_WareCount")
        Catch ex As Exception
            azExceptionShow.Show(ex, "", cmd.CommandText)
            ReportErrors(ex)
        Finally
            WaitMessage.Hide()
        End Try

        If (Conn.State = ConnectionState.Open) Then Conn.Close()

    End Sub


    Public Shared Sub DisableCDC(ByVal Conn As SqlConnection, ByVal Table As String, ByVal Index As String)
        ' Removes the table's capture instance only when cdc.change_tables lists it, so tables
        ' that were never captured are skipped. Errors go to the log file without a message.
        Dim cmd As New SqlCommand("select COUNT(*) from cdc.change_tables where capture_instance = @Table", Conn)
        cmd.Parameters.AddWithValue("@Table", If(Table, ""))
        cmd.CommandTimeout = Conn.ConnectionTimeout
        cmd.CommandType = CommandType.Text
        If Conn.State <> ConnectionState.Open Then Conn.Open()
        Try
            Dim o = cmd.ExecuteScalar
            If o IsNot DBNull.Value AndAlso CInt(o) > 0 Then
                cmd.CommandText = "exec sys.sp_cdc_disable_table @source_schema = N'dbo', @source_name = @Table, @capture_instance = @Table;"
                cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ReportErrors(ex)
        End Try
    End Sub

    Public Shared Sub CreateNewDBTables(ByVal Conn As SqlConnection, ByVal DBName As String)
        ' The script's quoted placeholder 'DataBaseName' is replaced by the quoted name with its
        ' single quotes doubled, so a name O'Hare becomes 'O''Hare' inside the script.
        ExecuteSQLScript(Conn, My.Resources.Create_Database.Replace("'DataBaseName'", "'" & FilterText(DBName) & "'"))

    End Sub
    Public Shared Sub CreateNewDB(ByVal DBName As String, ByVal DBFile As String, ByVal CoName As String)
        ' Creates a company database on two connections. First the name is checked and CREATE
        ' DATABASE runs through master; then the table script and the after-create script run on
        ' the new database; finally the company name is saved twice in AppSetting. Errors are
        ' shown in a message and not rethrown, and the Finally closes both connections.
        Dim Conn As SqlConnection = PublicValues.GetConnection("master", 240)
        Dim Cmd As New SqlCommand("", Conn)
        Cmd.CommandTimeout = Conn.ConnectionTimeout
        Conn.Open()
        Dim DBConn As SqlConnection = Nothing
        Try
            Cmd.CommandText = "SELECT name FROM master.dbo.sysdatabases WHERE name = @DBName"
            Cmd.Parameters.AddWithValue("@DBName", If(DBName, ""))
            ' ExecuteScalar returns Nothing when no row matches, so any other value means the name
            ' is taken. The early Return still passes through Finally.
            If Not (Cmd.ExecuteScalar Is Nothing) Then
                dalsaTor.Show("بانک اطلاعاتی با نام داده شده وجود دارد." & vbCrLf & vbCrLf &
                    "لطفاً نام انگلیسی را تغییر دهید.", "توجه")
                Return
            End If
            ' Drops @DBName so the following statements start with an empty parameter list;
            ' @CoName is added later on the same command.
            Cmd.Parameters.Clear()
            ' The quote-doubled copies are for the N'...' literals, while the database name itself
            ' goes inside brackets with any closing bracket doubled. The data and log files take
            ' DBFile plus _Data.MDF and _Log.LDF, start at 10 and 5 MB, and grow by 10%.
            Dim SafeName As String = DBName.Replace("'", "''")
            Dim SafeFile As String = DBFile.Replace("'", "''")
            Cmd.CommandText = "CREATE DATABASE [" & DBName.Replace("]", "]]") & "] " &
                " ON (NAME = N'" & SafeName & "_Data', FILENAME = N'" & SafeFile & "_Data.MDF' , SIZE = 10, FILEGROWTH = 10%) " &
                "LOG ON (NAME = N'" & SafeName & "_Log', FILENAME = N'" & SafeFile & "_Log.LDF' , SIZE = 5, FILEGROWTH = 10%) COLLATE Arabic_CI_AS"
            Cmd.ExecuteNonQuery()

            ' A separate connection to the new database. The two script runs below open and close
            ' it themselves.
            DBConn = PublicValues.GetConnection(DBName, 240)
            WaitMessage.Show("ایجاد جداول اطلاعاتی", "")
            CreateNewDBTables(DBConn, DBName)
            ' The after-create script runs only once the tables exist, on the same new-database
            ' connection.
            ExecuteSQLScript(DBConn, My.Resources.AfterDatabaseCreate)

            WaitMessage.Show("انجام عملیات تکمیلی", "")


            Cmd.Connection = DBConn
            ' Has to be opened here because ExecuteSQLScriptFile closed it and cleared its pool at
            ' the end of the script.
            DBConn.Open()
            ' Both rows are stored with UserID 0, which is the value GetAppSetting must be given
            ' to read them back.
            Cmd.Parameters.AddWithValue("@CoName", If(CoName, ""))
            Cmd.CommandText = "Insert into AppSetting([Name], TheValue, UserID) Values('Company.SysName', @CoName, 0)"
            Cmd.ExecuteNonQuery()
            Cmd.CommandText = "Insert into AppSetting([Name], TheValue, UserID) Values('Company.Title', @CoName, 0)"
            Cmd.ExecuteNonQuery()

            DBConn.Close()
            ' ClearPool discards the pooled connections to the new database, so none remains
            ' attached to it.
            SqlConnection.ClearPool(DBConn)

        Catch ex As Exception
            azExceptionShow.Show(ex, "", "خطای پیش بینی نشده بوجود آمد و واحد حسابداری ایجاد نشد.")
        Finally
            ' The master connection is closed and its pool cleared on every path, including the
            ' early Return when the name already exists.
            Conn.Close()
            SqlConnection.ClearPool(Conn)
            If DBConn IsNot Nothing Then DBConn.Close()
            WaitMessage.Hide()
        End Try
    End Sub

    ''' <summary>
    ''' Runs a script file one batch at a time. Lines are collected until a line beginning with GO,
    ''' or the last line of the file, and then the batch is executed on its own, so "CREATE ...",
    ''' "GO", "INSERT ..." runs as two commands. The file is deleted in Finally whatever the
    ''' outcome, so the caller must pass a copy it does not need again.
    ''' </summary>
    Public Shared Sub ExecuteSQLScriptFile(ByVal Conn As SqlConnection, ByVal FileName As String)
        Dim Line As String
        Dim Commands As String = ""
        Dim cmd As New SqlCommand("", Conn)
        cmd.CommandTimeout = Conn.ConnectionTimeout
        Dim Script As IO.StreamReader = IO.File.OpenText(FileName)
        Try
        ' Closing and reopening gives the script a fresh session on the connection.
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Conn.Open()
        Do
            Line = Script.ReadLine
            ' The last line of the file also triggers execution, so a final batch without a
            ' trailing GO still runs.
            If Line Is Nothing OrElse Line.ToUpper.StartsWith("GO") OrElse Script.EndOfStream Then
                ' A GO line ends the batch without being added to it, since GO is a client batch
                ' separator and not a statement the server accepts.
                If Not Line.ToUpper.StartsWith("GO") Then Commands &= vbCrLf & Line
                ' Blank batches, such as those from two GO lines in a row, are skipped.
                If Commands.Trim <> "" Then
                    cmd.CommandText = Commands
                    ' Cleared before executing, so the next batch starts empty even when an
                    ' ignored error lets the loop go on.
                    Commands = ""
                    cmd.CommandType = CommandType.Text
                    Try
                        cmd.ExecuteNonQuery()
                    Catch SqlE As SqlException
                        '3728 = "'*' 's default cannot be dropped, it belongs to 'DEFA*' constraint."
                        '3902 = Reset Identity که در صورت عدم وجود
                        If SqlE.Number <> 3728 AndAlso SqlE.Number <> 3902 Then
                            MessageBox.Show(SqlE.Message & vbCrLf & cmd.CommandText, FileName)
                            ' Any other SqlException ends the run here, and later batches of the
                            ' script are not executed. The two numbers above are passed over.
                            Exit Do
                        End If
                    Catch ex As Exception
                        ' Non-SQL errors are shown, logged and end the run, like SQL errors other
                        ' than the two ignored numbers.
                        azExceptionShow.Show(ex, "", cmd.CommandText)
                        ReportErrors(ex)
                        Exit Do
                    End Try

                End If

            Else
                Commands &= vbCrLf & Line
            End If
            ' Ends the loop once the last line has been handled by the branch above.
            If Line Is Nothing OrElse Script.EndOfStream Then Exit Do
        Loop

        ' Closing the connection and clearing its pool leaves no pooled session behind for this
        ' connection string.
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
            SqlConnection.ClearPool(Conn)
        End If
        Finally
        ' The reader is closed first so the file is not locked when it is deleted.
        Script.Close()
        Try
            ' Setting Normal attributes clears read-only, which would otherwise make the delete
            ' fail. A failure here is only logged, and the delete is still tried.
            IO.File.SetAttributes(FileName, IO.FileAttributes.Normal)

        Catch ex As Exception
            ReportErrors(ex)
        End Try

        IO.File.Delete(FileName)
        End Try

    End Sub

    ''' <summary>
    ''' Names a file in a Temp folder under the application folder and creates the folder on first
    ''' use. The name is Starter followed by the current tick count, so calls made at different
    ''' ticks get different names.
    ''' </summary>
    Public Shared Function GetTempFileName(ByVal Starter As String) As String
        Dim TempFolder As String = Application.StartupPath & "\Temp"
        If Not IO.Directory.Exists(TempFolder) Then IO.Directory.CreateDirectory(TempFolder)
        Dim FileName As String = TempFolder & "\" & Starter & Now.Ticks.ToString
        While IO.File.Exists(TempFolder)
            FileName = TempFolder & "\" & Starter & Now.Ticks.ToString
        End While
        Return FileName
    End Function

    ''' <summary>
    ''' Writing UTF-16 with a byte-order mark lets File.OpenText in ExecuteSQLScriptFile detect the
    ''' encoding and read Persian text back intact. The append flag has no effect on a fresh name:
    ''' the file is created. The file is deleted by ExecuteSQLScriptFile.
    ''' </summary>
    Public Shared Sub ExecuteSQLScript(ByVal Conn As SqlConnection, ByVal Script As String)
        Dim FileName As String = GetTempFileName("TMP")
        Dim writer As IO.TextWriter
        writer = New IO.StreamWriter(FileName, True, Text.Encoding.Unicode)
        writer.Write(Script)
        writer.Close()
        ExecuteSQLScriptFile(Conn, FileName)
    End Sub

    ''' <summary>
    ''' Returns how many decimal places Num needs, up to MaxPrecision. Each pass checks whether Num
    ''' scaled by 10^Result is whole and, if not, raises Result to the pass number; once the scaled
    ''' value is whole it stays whole, so Result stops growing. For 2.75 with a limit of 4, 2.75
    ''' gives 1, 27.5 gives 2, and 275 is whole, so the result is 2.
    ''' </summary>
    Public Shared Function ActualPrecision(ByVal Num As Decimal, ByVal MaxPrecision As Integer) As Integer
        Dim Result As Integer = 0
        ' A limit of 0 or below returns 0 without testing Num.
        If MaxPrecision <= 0 Then Return Result

        For i As Integer = 1 To MaxPrecision
            If Math.Round((10 ^ Result) * Num) <> (10 ^ Result) * Num Then
                Result = i
            End If

        Next
        Return Result
    End Function
    ''' <summary>
    ''' AccountNotViewFilter lists whole account codes separated by vav. Only an exact match after
    ''' trimming hides the account, so "106-2-1" is not hidden by an entry "106-2-1-1". An empty
    ''' list hides nothing.
    ''' </summary>
    Public Shared Function HasCodeAccess(ByVal TotalCode As String) As Boolean
        Dim S() = PublicValues.CurUser.Access.AccountNotViewFilter.Split("و")
        '106-2-1-1و200-2-1-1
        For Each Item As String In S
            If Item.Trim = TotalCode.Trim Then Return False
        Next
        Return True

    End Function
    ''' <summary>
    ''' Same test as HasCodeAccess, run against the separate list AccountNotViewValueFilter.
    ''' </summary>
    Public Shared Function HasValueAccess(ByVal TotalCode As String) As Boolean
        Dim S() = PublicValues.CurUser.Access.AccountNotViewValueFilter.Split("و")
        '106-2-1-1و200-2-1-1
        For Each Item As String In S
            If Item.Trim = TotalCode.Trim Then Return False
        Next
        Return True

    End Function

    ''' <summary>
    ''' Reads and writes the CanChangeAccCode user setting as it is, with no negation.
    ''' </summary>
    Public Shared Property CannotChangeAccCode() As Boolean
        Get
            Return My.Settings.CanChangeAccCode
        End Get
        Set(ByVal Value As Boolean)
            My.Settings.CanChangeAccCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Appends one block per error to a file named WinAccErrors plus the two-digit year and month,
    ''' so a new file starts each month. The time is written both as a Persian date and as local
    ''' time, and the full exception text is added only when ShowFullError is True. Any failure
    ''' while writing is swallowed, so logging never throws into the caller's own error handling.
    ''' </summary>
    Public Shared Sub ReportErrors(ByVal e As Exception, Optional ByVal MoreInfo As String = "", Optional ByVal ShowFullError As Boolean = True)
        Try
            Dim writer As IO.TextWriter
            writer = New IO.StreamWriter(Application.StartupPath & "\WinAccErrors" & Now.ToString("yyMM") & ".txt", True)

            writer.WriteLine("==========================================================")
            writer.WriteLine(" Error on: " & New PersianDate().Value(True, False) & " = " &
                Now.ToString)
            If Not (e Is Nothing) Then writer.WriteLine(" Message: " & e.Message)
            If MoreInfo.Length > 0 Then writer.WriteLine("    MoreInfo: " & MoreInfo)
            If (Not (e Is Nothing)) AndAlso ShowFullError Then writer.WriteLine("    Detail: " & e.ToString)
            writer.WriteLine("==========================================================")
            writer.WriteLine()
            writer.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Shared connection used by GetAppSetting. It is only stored here, never opened or closed.
    ''' </summary>
    Public Shared Property Connection() As SqlConnection
        Get
            Return myConnection
        End Get
        Set(ByVal Value As SqlConnection)
            myConnection = Value

        End Set
    End Property
    ''' <summary>
    ''' Asks the server for GETDATE(), so the result is the server's clock rather than this
    ''' machine's. If the query fails, the local Now taken at the start is returned. MainConnection
    ''' is opened when closed and left open.
    ''' </summary>
    Public Shared Function ServerDate() As Date
        Dim Result As Date = Now()
        Using Cmd As New SqlCommand("Select GETDATE()", SharedData.MainConnection)
            Try
                Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
                If SharedData.MainConnection.State = ConnectionState.Closed Then
                    SharedData.MainConnection.Open()
                End If
                Result = Cmd.ExecuteScalar()
            Catch ex As Exception
                ReportErrors(ex)
            End Try
        End Using
        Return Result
    End Function
    Public Shared Function DataPath() As String
        Dim Result As String = ""
        ' type=0 selects the data (ROWS) files of the current database. With several data files,
        ' ExecuteScalar returns the path from the first row. An error leaves the result empty.
        Using Cmd As New SqlCommand("SELECT physical_name FROM sys.master_files WHERE type=0 and  database_id =DB_ID()", SharedData.MainConnection)
            Try
                Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
                If SharedData.MainConnection.State = ConnectionState.Closed Then
                    SharedData.MainConnection.Open()
                End If
                Result = Cmd.ExecuteScalar()
            Catch ex As Exception
                ReportErrors(ex)
            End Try
        End Using
        Return Result
    End Function
    ''' <summary>
    ''' Divides the bytes by 1024^2 and rounds with CLng, so 5,767,168 bytes give 5.5, which rounds
    ''' to 6. A failed query makes DataFreeByte return -1024^2, so this returns -1.
    ''' </summary>
    Public Shared Function DataFreeMB() As Int64
        Return CLng(DataFreeByte() / 1024 ^ 2)
    End Function
    Public Shared Function DataFreeByte() As Int64
        ' In Visual Basic ^ binds tighter than unary minus, so the start value is -(1024^2) =
        ' -1,048,576, which DataFreeMB turns into -1.
        Dim Result As Int64 = -1024 ^ 2
        ' dm_os_volume_stats reports the free bytes on the disk volume holding the data file, not
        ' the unused space inside the file.
        Using Cmd As New SqlCommand("SELECT TOP 1 available_bytes FROM sys.master_files AS f CROSS APPLY sys.dm_os_volume_stats(f.database_id, f.file_id) WHERE f.type=0 and  f.database_id =DB_ID()", SharedData.MainConnection)
            Try
                Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
                If SharedData.MainConnection.State = ConnectionState.Closed Then
                    SharedData.MainConnection.Open()
                End If
                Result = Cmd.ExecuteScalar()
            Catch ex As Exception
                ReportErrors(ex)
            End Try
        End Using
        Return Result

    End Function

    Public Shared Function GetAppSetting(ByVal Name As String, ByVal UserID As Long) As String
        ' Uses the Connection property rather than MainConnection and does not open it, so that
        ' connection must already be open.
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Connection.ConnectionTimeout
        ' The name is passed as a parameter and the user ID goes into the text as a number; rows
        ' created by CreateNewDB carry UserID 0.
        Cmd.CommandText = "SELECT TheValue FROM AppSetting WHERE Name=@Name AND UserID=" & UserID
        Cmd.Parameters.AddWithValue("@Name", If(Name, ""))
        Dim v = Cmd.ExecuteScalar

        ' A stored NULL gives an empty string. When no row matches, ExecuteScalar returns Nothing,
        ' and that is returned as is.
        If v Is DBNull.Value Then Return ""
        Return v
    End Function

    Public Shared Function GetPCIdentity() As String
        ' Returns a fixed one-letter text; nothing about the machine is read.
        Return "t"


    End Function

    ''' <summary>
    ''' تشخیص اطلاعات چک از متن آیتم مربوطه
    ''' </summary>
    ''' <param name="Desc"></param>
    ''' <param name="ChequeNo"></param>
    ''' <param name="ChequeDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FindChequeInfoFromItemDescription(ByVal Desc As String, ByRef ChequeNo As Int64, ByRef ChequeDate As PersianDate) As Boolean
        ' Reads a cheque number and date from text of the form "... number / date ...". The number
        ' is the last word before the separator, and the date is the text after it up to a later
        ' space. Any part that does not parse returns False; because ChequeNo is ByRef, it may
        ' already be set when a later step fails.
        Dim T, D As String
        Dim i As Integer = Desc.IndexOf(" / ")
        ' The second separator uses the fraction slash U+2044 in place of the ordinary slash.
        If i < 0 Then i = Desc.IndexOf(" ⁄ ")
        If i >= 0 Then
            T = Desc.Substring(0, i)
            ' The search for the end of the date starts 8 characters after the separator begins,
            ' which is five characters into the date, so a space among the date's first characters
            ' does not cut it short. When that position is past the end, or no space follows, J
            ' falls back to the end of the text.
            Dim J As Integer = If(i + 8 <= Desc.Length, Desc.IndexOf(" ", i + 8), -1)
            If J < i Then J = Desc.Length
            D = Desc.Substring(i + 3, J - i - 3)
            i = T.LastIndexOf(" ")
            If (i >= 0) Then
                ' T.Substring(i) keeps the leading space, which Int64.TryParse accepts as
                ' surrounding white space.
                T = Language.ReversNumFromStandardText(T.Substring(i))
                If Not Int64.TryParse(T, ChequeNo) Then Return False
            Else
                Return False
            End If
            D = Language.ReversNumFromStandardText(D)
            ' The date is split on "-" first, and on "/" when that gives fewer than three parts.
            Dim [Out] = D.Split("-")
            If [Out].Length < 3 Then [Out] = D.Split("/")
            If [Out].Length < 3 Then Return False
            Dim Year As Integer
            If Not Integer.TryParse([Out](0), Year) Then Return False
            Dim Month As Integer
            If Not Integer.TryParse([Out](1), Month) Then Return False
            Dim Day As Integer
            If Not Integer.TryParse([Out](2), Day) Then
                ' A day followed by other text, such as "12abc", is read from its first two
                ' characters; a day part shorter than two characters fails.
                If [Out](2).Length < 2 OrElse Not Integer.TryParse([Out](2).Substring(0, 2), Day) Then Return False
            End If

            ' Handles day-first dates. Parts 12, 3, 1390 give Year 12 and Day 1390, which this
            ' swap turns into year 1390 and day 12.
            If Day > 31 AndAlso Year <= 31 Then
                i = Day
                Day = Year
                Year = i
            End If

            ' When Company.TarikhShamsi is set, years below 1500 build the PersianDate directly
            ' from year, month and day. Otherwise the parts build a Date that is converted to
            ' PersianDate.
            If SharedData.AppConfig.Company.TarikhShamsi AndAlso Year < 1500 Then
                ChequeDate = New PersianDate(Year, Month, Day)
            Else
                ChequeDate = New PersianDate(New Date(Year, Month, Day))
            End If
        Else
            Return False
        End If
        Return True
    End Function

    Public Shared Sub ClearBytes(ByVal Buffer() As Byte)

        ' Check arguments. 
        If Buffer Is Nothing Then
            Throw New ArgumentException("Buffer")
        End If

        ' Set each byte in the buffer to 0. 
        Dim x As Integer
        For x = 0 To Buffer.Length - 1
            Buffer(x) = 0
        Next x
    End Sub

    Public Shared Function DeleteLastParentheses(ByVal Text As String) As String
        ' When the trimmed text ends with ")", the text is cut at the last "(", so "Cash (main)"
        ' gives "Cash " with its trailing space kept. A "(" at index 0 leaves the text unchanged.
        If Text.Trim.EndsWith(")") Then
            Dim j = Text.LastIndexOf("(")
            If j > 0 Then
                Return Text.Substring(0, j)
            End If
        End If
        Return Text
    End Function
    Public Shared Function GetList(ByVal TableName As String, ByVal TitleFiled As String, ByVal MinLen As Integer) As System.Windows.Forms.AutoCompleteStringCollection
        ' Builds an autocomplete list from the distinct values of one column, read through
        ' MainConnection. For AccSellF tables with OrderLoadPrevYear set, values from the previous
        ' year's database are merged in; if that database does not exist, the setting is switched
        ' off in the shared AppConfig for later calls. NULLs and values shorter than MinLen are
        ' left out. Errors are shown and logged, and the list built so far is returned.
        Dim AC As New AutoCompleteStringCollection

        Try
            Dim Reader As SqlDataReader = Nothing
            Dim Cmd As New SqlCommand
            ' Database names of the form "<name> <year>" are split into name and year, so "Acc
            ' 1402" gives DBName "Acc", Year 1402 and a previous-year database "Acc 1401". Without
            ' a numeric last word, the whole name is kept and 1385 is used as the year.
            Dim Temp = SharedData.MainConnection.Database.Split(" ")
            Dim Year%
            Dim DBName$
            If Temp.Length > 1 And IsNumeric(Temp(Temp.Length - 1)) Then
                Year = Integer.Parse(Temp(Temp.Length - 1))
                DBName = String.Join(" ", Temp, 0, Temp.Length - 1)
            Else
                Year = 1385
                DBName = SharedData.MainConnection.Database
            End If
            Cmd.Connection = SharedData.MainConnection
            Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout

            ' MainConnection is closed and reopened here and closed again in the inner Finally, so
            ' it ends closed.
            If SharedData.MainConnection.State = ConnectionState.Open Then SharedData.MainConnection.Close()
            SharedData.MainConnection.Open()

            ' Table and column names are bracketed with QuoteName because they go into the SQL
            ' text directly.
            Dim Tbl As String = QuoteName(TableName)
            Dim Fld As String = QuoteName(TitleFiled)

            If TableName.StartsWith("AccSellF") AndAlso SharedData.AppConfig.Company.SellFactor.OrderLoadPrevYear Then
                Dim t = DBName & " " & (Year - 1)

                Cmd.CommandText = "SELECT Count(*) FROM sys.databases WHERE name = @PrevDB"
                Cmd.Parameters.AddWithValue("@PrevDB", t)

                ' The Count decides between the two queries, and the IF EXISTS in the text repeats
                ' the test on the server.
                If CInt(Cmd.ExecuteScalar) > 0 Then
                    ' UNION removes rows equal in both Freq and value, so a value with the same
                    ' count in both years appears once, and one with different counts appears
                    ' twice.
                    Cmd.CommandText = "IF EXISTS (SELECT name FROM sys.databases WHERE name = @PrevDB)" & vbCrLf &
"begin " & vbCrLf &
"select * from (select Count(*) as Freq, " & Fld & " from " & Tbl & " WITH(NOLOCK) group by " & Fld & vbCrLf &
" union " & vbCrLf &
"select Count(*) as Freq, " & Fld & " from " & QuoteName(t) & ".dbo." & Tbl & " WITH(NOLOCK) group by " & Fld & ") t order by " & Fld & vbCrLf &
"END" & vbCrLf &
"else " & vbCrLf &
"select * from (select Count(*) as Freq, " & Fld & " from " & Tbl & " WITH(NOLOCK) group by " & Fld & ")t order by " & Fld

                Else
                    SharedData.AppConfig.Company.SellFactor.OrderLoadPrevYear = False
                    Cmd.CommandText = "select * from (select Count(*) as Freq, " & Fld & " from " & Tbl & " WITH(NOLOCK) group by " & Fld & ")t order by " & Fld
                End If

            Else
                Cmd.CommandText = "select * from (select Count(*) as Freq, " & Fld & " from " & Tbl & " WITH(NOLOCK) group by " & Fld & ")t order by " & Fld
            End If

            Try
                ' Freq is selected, but only the TitleFiled column is read from each row.
                Reader = Cmd.ExecuteReader(CommandBehavior.SingleResult)
                Do While Reader.Read
                    If Reader(TitleFiled) Is DBNull.Value Then Continue Do
                    If CStr(Reader(TitleFiled)).Length < MinLen Then Continue Do
                    AC.Add(CStr(Reader(TitleFiled)))
                Loop

            Finally
                If Not Reader Is Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
                SharedData.MainConnection.Close()

            End Try


        Catch ex As Exception
            azExceptionShow.Show(ex, "خطا", "خطا در دریافت اطلاعات ستون " & TitleFiled & " جدول " & TableName)
            ReportErrors(ex)
        End Try
        Return AC

    End Function
    Public Shared Sub SetSmallListComboBox(ByRef cb As ComboBox, ByVal Type As AccTypes.SmallListTypes)
        Dim ds As dsApplication = Nothing
        Dim dt As dsApplication.SmallListsDataTable = Nothing
        ' Loads the SmallLists rows of one Type ordered by OrderBy. When the combo box is already
        ' bound to a SmallLists table, the rows go into that table, through its dataset when it
        ' has one, so the binding stays; otherwise a new dsApplication is created. MainConnection
        ' is opened if needed and left open, and load errors are only logged.
        Dim Cmd As New SqlCommand("SELECT * FROM SmallLists WITH(NOLOCK) where Type = " & Type & " order by OrderBy", SharedData.MainConnection)
        Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        If (SharedData.MainConnection.State <> ConnectionState.Open) Then
            SharedData.MainConnection.Open()
        End If
        If cb.DataSource IsNot Nothing AndAlso CType(cb.DataSource, DataTable).TableName = "SmallLists" Then
            dt = CType(cb.DataSource, dsApplication.SmallListsDataTable)
            If dt.DataSet IsNot Nothing Then ds = dt.DataSet
        Else
            ds = New dsApplication
        End If
        Try
            If ds Is Nothing Then
                dt.Load(Cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cb.DataSource = dt

            Else
                ' LoadOption.OverwriteChanges replaces both the current and original values of
                ' rows with the same key, leaving them Unchanged.
                ds.SmallLists.Load(Cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cb.DataSource = ds.SmallLists
            End If

        Catch ex As Exception
            ReportErrors(ex)

        End Try
        Cmd.Dispose()
    End Sub

    Public Shared Sub SetSmallListComboBox(ByRef cb As ComboBox, ByVal TableName As String, ByVal TitleFiled As String)
        Dim Cmd As New SqlCommand, Reader As SqlDataReader = Nothing

        Dim AC As New AutoCompleteStringCollection

        ' Adds the distinct values of one column to the combo box's Items in sorted order, after
        ' any items already there. MainConnection is closed and reopened for the read, then closed
        ' in Finally.
        Cmd.CommandText = "select distinct " & QuoteName(TitleFiled) & " from " & QuoteName(TableName) & " WITH(NOLOCK) group by " & QuoteName(TitleFiled) & " order by " & QuoteName(TitleFiled)
        Cmd.Connection = SharedData.MainConnection
        Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        Try
            If SharedData.MainConnection.State = ConnectionState.Open Then SharedData.MainConnection.Close()
            SharedData.MainConnection.Open()
            Reader = Cmd.ExecuteReader(CommandBehavior.SingleResult)
            Do While Reader.Read
                If Not (Reader(TitleFiled) Is DBNull.Value) Then
                    cb.Items.Add(Reader(TitleFiled))
                End If

            Loop
        Finally
            If Not Reader Is Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
            SharedData.MainConnection.Close()

        End Try
        Cmd.Dispose()

    End Sub


    Public Shared Function GetSmallList(ByVal Type As Integer) As dsApplication.SmallListsDataTable
        ' Returns a new table of the SmallLists rows of the given Type, ordered by OrderBy.
        ' MainConnection is opened when needed and left open.
        Dim Result As New dsApplication.SmallListsDataTable, Cmd As New SqlCommand("SELECT * FROM SmallLists WITH(NOLOCK) where Type = " & Type & " order by OrderBy", SharedData.MainConnection)
        Cmd.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        If (SharedData.MainConnection.State <> ConnectionState.Open) Then
            SharedData.MainConnection.Open()
        End If


        Result.Load(Cmd.ExecuteReader(), LoadOption.OverwriteChanges)

        Return Result
    End Function

    ''' <summary>
    ''' کلیه آبجکتهای ادپتر را با تراکنش مشخص شده مقداردهی می کند.
    ''' </summary>
    ''' <param name="da">آداپتر مورد نظر</param>
    ''' <param name="Trans">تراکنش</param>
    ''' <remarks></remarks>
    Public Shared Sub SetDataAdapterTransaction(ByVal da As SqlDataAdapter, ByVal Trans As SqlTransaction)
        ' A Nothing adapter is ignored. Otherwise all four commands must exist, since each one is
        ' given the transaction; SqlClient rejects a command that runs on a connection with a
        ' pending transaction unless the command carries it.
        If da Is Nothing Then Exit Sub
        With da
            .SelectCommand.Transaction = Trans
            .UpdateCommand.Transaction = Trans
            .InsertCommand.Transaction = Trans
            .DeleteCommand.Transaction = Trans
        End With
    End Sub

    ''' <summary>
    ''' کلیه آبجکتهای ادپتر را با تراکنش مشخص شده مقداردهی می کند.
    ''' </summary>
    ''' <param name="da">آداپتر مورد نظر</param>
    ''' <param name="Trans">تراکنش</param>
    ''' <remarks></remarks>
    Public Shared Sub SetDataAdapterTransaction(ByVal da As dsDocTableAdapters.AccPaiedForTableAdapter, ByVal Trans As SqlTransaction)
        With da
            ' Delegates to the typed adapter's own SetTransaction.
            .SetTransaction(Trans)
        End With
    End Sub

    ''' <summary>
    ''' حذف یک سطر با کنترل لازم و تبدیل مناسب آن به واقع‌نما
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <remarks></remarks>
    Public Shared Sub DeleteRow(ByVal Row As DataRow)
        If Row Is Nothing Then Exit Sub
        ' A row added since the last AcceptChanges has no database copy, so it is removed
        ' outright. Any other row is marked Deleted so that an adapter Update sends a DELETE for
        ' it.
        If Row.RowState = DataRowState.Added Then
            Row.Table.Rows.Remove(Row)
        Else
            Row.Delete()
        End If
    End Sub

    ''' <summary>
    ''' یک جدول کاملاً پر شده را از سرور دریافت می‌کند و اطلاعات فعلی
    ''' جدول را هماهنگ می‌کند.
    ''' </summary>
    ''' <param name="da">DataAdapter مورد نظر</param>
    ''' <param name="dt">Datatable که باید دقیقاً پر شود. </param>
    ''' <remarks></remarks>
    Public Shared Function ReFill(ByVal da As SqlDataAdapter, ByVal dt As DataTable) As Boolean
        Try
            ' Refreshes dt from the server by updating rows in place instead of clearing the
            ' table; an empty table is simply filled. Otherwise the server rows go into a keyed
            ' temporary table. Rows missing locally are added, rows present have columns 1 onward
            ' copied in by position, and local rows absent on the server are removed when
            ' Unchanged or Deleted. AcceptChanges at the end commits everything, including local
            ' edits this pass kept.
            If dt.Rows.Count <= 0 Then '        برای اطلاعاتی که تغییر چندانی نمی کنند و هنوز دریافت نشده اند، دریافت اولیه صورت گرفته و سپس خروج
                Dim t = da.Fill(dt)
            Else
                Dim NewDT = New DataTable
                Dim PK(1) As DataColumn
                da.Fill(NewDT)
                ' The later NewDT.Rows.Find(R("ID")) searches this first column, which is taken to
                ' hold the ID. dt itself needs a primary key for dt.Rows.Find above.
                PK(0) = NewDT.Columns(0)
                NewDT.PrimaryKey = PK
                For Each R1 As DataRow In NewDT.Rows
                    Dim R As DataRow = dt.Rows.Find(R1("ID"))
                    If R Is Nothing Then
                        'تغییر یافته جدید
                        dt.Rows.Add(R1.ItemArray)
                    Else
                        If Not R.ItemArray Is R1.ItemArray Then
                            'تغییر یافته
                            For i As Integer = 1 To R1.ItemArray.Length - 1
                                ' Values are copied by index into dt's column at the same
                                ' position, so both tables must list their columns in the same
                                ' order.
                                R(dt.Columns(i).ColumnName) = R1.ItemArray(i)
                            Next
                        End If
                    End If
                Next
                ' Walks the view backwards so that removing a row does not shift positions not yet
                ' visited. Rows hidden by the view's current RowFilter are not checked.
                Dim c = dt.DefaultView.Count
                While c > 0
                    c -= 1
                    Dim R As DataRow = dt.DefaultView.Item(c).Row

                    Dim R1 As DataRow = NewDT.Rows.Find(R("ID"))
                    ' Local rows that are Added or Modified survive even when the server no longer
                    ' has them.
                    If R1 Is Nothing AndAlso (R.RowState = DataRowState.Unchanged OrElse R.RowState = DataRowState.Deleted) Then
                        'حذف شده 
                        dt.Rows.Remove(R)
                    End If


                End While
                dt.AcceptChanges()

            End If

        Catch ex As Exception
            azExceptionShow.Show(ex, "خطا", "خطا در دریافت اطلاعات جدول " & dt.TableName)
            ReportErrors(ex)

        End Try
    End Function

    ''' <summary>
    ''' رکوردهای یک جدول را با دیگری تادیه می‌کند.
    ''' </summary>
    ''' <param name="dtMain">جدول اصلی که می توان رکوردهای آن را هم تغییر داد</param>
    ''' <param name="dtTemp">جدولی که رکوردهای آن باید دیده شوند</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' کلید اصلی این جدول باید برای هر دو یکسان باشد و به نام ID تعیین شده باشد.
    ''' </remarks>
    Public Shared Function MergeDatatable(ByVal dtMain As DataTable, ByVal dtTemp As DataTable) As Boolean
        ' Makes dtMain match the rows visible in dtTemp's default view, keyed by ID. Unlike
        ' ReFill, rows are removed with Rows.Remove whatever their state, so no DELETE is left for
        ' an adapter. AcceptChanges is not called, so added and changed rows stay pending.
        For Each R1 As DataRowView In dtTemp.DefaultView
            Dim R As DataRow = R1.Row
            Dim R0 As DataRow = dtMain.Rows.Find(R("ID"))
            If R0 Is Nothing Then
                'تغییر یافته جدید
                dtMain.Rows.Add(R.ItemArray)
            Else
                If Not R0.ItemArray Is R.ItemArray Then
                    'تغییر یافته
                    For i As Integer = 1 To R.ItemArray.Length - 1
                        ' Only differing cells are written, so rows whose values already match
                        ' keep their Unchanged state.
                        If Not Object.Equals(R0(i), R(i)) Then
                            R0(i) = R(i)
                        End If
                    Next
                End If
            End If

        Next

        ' Walks backwards again; rows filtered out of dtMain's view are neither compared nor
        ' removed.
        Dim c = dtMain.DefaultView.Count
        While c > 0
            c -= 1
            Dim R As DataRow = dtMain.DefaultView.Item(c).Row
            Dim R1 As DataRow = dtTemp.Rows.Find(R("ID"))
            If R1 Is Nothing Then
                'حذف شده 
                dtMain.Rows.Remove(R)
            End If


        End While

    End Function

    Public Shared Function IsAccountLeaf(ByVal Code As String) As Boolean
        ' A code is a leaf when it resolves down to a second detail, or when exactly one AccList
        ' row carries the IDs it resolved to. For "106-2" with three AccList rows under that total
        ' and control, the result is False. A code that cannot be resolved throws, unless it is
        ' blank or starts with "#####"; those count as leaves.
        Dim TotalID, ControlID, DetailID1, Code2ID As Int64
        If FindAccountID(Code, TotalID, ControlID, DetailID1, Code2ID) Then
            If Code2ID > 0 Then Return True
            Dim J = "TotalID=" & TotalID
            If ControlID > 0 Then J &= " AND ControlID=" & ControlID
            If DetailID1 > 0 Then J &= " AND DetailID1=" & DetailID1
            ' Levels that resolved to 0 are left out of the filter, so a total-only code counts
            ' every row under that total.
            Dim r = SharedData.dsoAccounts.AccList.Select(J)
            Return r.Length = 1
        Else
            If Code.Trim <> "" AndAlso Not Code.StartsWith("#####") Then
                Throw New Exception("خطای داخلی - حساب یافت نشد:" & Code)
            End If
            Return True
        End If

    End Function

    ''' <summary>
    ''' جستجوی یک مجموعه کد تا یک حساب
    ''' </summary>
    ''' <param name="Title">عنوان مورد نظر</param>
    ''' <returns>یک Row مربوط به حساب پیدا شده با عنوان مورد نظر را می‌دهد در صورتی که فقط یک مورد مناسب باشد. در صورتی که صفر یا بیشتر از یک حساب پیدا شود، هیچی بر نمی‌گرداند.</returns>
    ''' <remarks></remarks>
    Public Shared Function FindAccount(ByVal Title As String) As dsAccounts.AccListRow
        ' The title is normalized and then searched, without spaces, as a substring of
        ' TitleNoSpace, so "cash" also matches "petty cash". A row is returned only when exactly
        ' one account matches.
        Title = Language.StandardText(Title.Trim, True, SharedData.AppConfig.Global.ChangeDigitShapes)
        Dim Temp = SharedData.dsoAccounts.AccList.Select("TitleNoSpace like '%" & FilterText(Language.RemoveSpace(Language.StandardText(Title, False, SharedData.AppConfig.Global.ChangeDigitShapes))) & "%'")
        If (Temp.Length <> 1) Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function

    Public Shared Function FindAccount(ByVal Acc As AccConfigurationValues.Account) As dsAccounts.AccListRow
        ' Exactly one AccList row must carry all four configured IDs.
        Dim Temp = SharedData.dsoAccounts.AccList.Select("TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2=" & Acc.DetailID2)
        If (Temp.Length <> 1) Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function

    Public Shared Function AddDigit(ByVal AccCode As String) As String
        ' Adds one to the trailing number of a code, carrying leftward through nines. "0019" gives
        ' "0020": the character after "9" is not a digit, so the call recurses on "001". A code of
        ' all nines rolls over to zeros of the same length ("99" gives "00"), and a code not
        ' ending in a digit is returned unchanged.
        AccCode = AccCode.Trim
        If AccCode.Length < 1 Then Return AccCode
        Dim LastChar As String = AccCode.Substring(AccCode.Length - 1, 1)
        If Not IsNumeric(LastChar) Then Return AccCode
        LastChar = ChrW(AscW(LastChar.ToCharArray()(0)) + 1)
        Dim Result As String
        If IsNumeric(LastChar) Then
            Result = AccCode.Substring(0, AccCode.Length - 1) & LastChar
        Else
            Result = AddDigit(AccCode.Substring(0, AccCode.Length - 1)) & "0"
        End If
        Return Result
    End Function


    Public Shared Function FindMaxSubCode(ByVal Code As String) As String
        ' Proposes the next free code under a prefix by taking the highest existing code, in
        ' descending text order, and adding one; with "0012" and "0011" under "00" the result is
        ' "0013". The loop runs again only while the candidate equals the code it came from, which
        ' happens when that code ends in a non-digit, and then tries the next code down. No match
        ' at all gives "0001".
        Dim Temp = SharedData.dsoAccounts.AccList.Select("Code like '" & FilterText(Code) & "%'", "Code Desc")


        If (Temp.Length > 0) Then
            Code = DirectCast(Temp(0), dsAccounts.AccListRow).Code
            Code = AddDigit(Code)

            Dim i = 0
            While Code = DirectCast(Temp(i), dsAccounts.AccListRow).Code
                i += 1
                If Not (i < Temp.Length) Then
                    Exit While
                End If
                Code = AddDigit(DirectCast(Temp(i), dsAccounts.AccListRow).Code)
            End While
            If Code = "" Then Code = "0001"
        Else
            Code = "0001"
        End If
        Return Code
    End Function
    Public Shared Function FindAccount(ByVal StartCode As String, ByVal Title As String) As dsAccounts.AccListRow

        If StartCode.Trim.Length < 0 Then
            Return FindAccount(Title)
        End If

        ' Restricts the substring title match of FindAccount to codes beginning with StartCode;
        ' exactly one match is required.
        Dim Temp = SharedData.dsoAccounts.AccList.Select("Code Like '" & FilterText(StartCode.Trim) & "%' AND TitleNoSpace like '%" & FilterText(Language.RemoveSpace(Language.StandardText(Title, False, SharedData.AppConfig.Global.ChangeDigitShapes))) & "%'")
        If (Temp.Length <> 1) Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function
    Public Shared Function FindAccountExact(ByVal Title As String) As dsAccounts.AccListRow
        ' Matches the whole space-free normalized title, not a substring, so a duplicated title
        ' returns Nothing.
        Dim Temp = SharedData.dsoAccounts.AccList.Select("TitleNoSpace = '" & FilterText(Language.RemoveSpace(Language.StandardText(Title, False, SharedData.AppConfig.Global.ChangeDigitShapes))) & "'")
        If (Temp.Length <> 1) Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function

    ''' <summary>
    ''' این تابع یک حساب را بر می‌گرداند که با توجه به کد ملی، آدرس پستی
    ''' یا کد اقتصادی این شخص یافت می‌شود.
    ''' </summary>
    ''' <param name="BaseAcoount"></param>
    ''' <param name="MelliCode"></param>
    ''' <param name="PostalCode"></param>
    ''' <param name="FinancialCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FindAccountByInfo(ByVal BaseAcoount As dsAccounts.AccListRow,
                                             ByVal MelliCode As String,
                                             ByVal PostalCode As String,
                                             ByVal FinancialCode As String) As dsAccounts.AccListRow
        ' Narrows person-info rows by MelliCode, then PostalCode, then FinancialCode, each step
        ' used only while the earlier ones leave several candidates. Conditions accumulate in W,
        ' so PostalCode narrows the rows already matched by MelliCode. Any step with no rows
        ' returns Nothing, and a single row ends the search. With an empty MelliCode the first
        ' select takes every row, so a lone person row is returned at once.
        Dim W As String = "1=1"
        If (MelliCode.Length > 0) Then W &= " AND MelliID='" & FilterText(MelliCode) & "'"
        Dim Temp = SharedData.dsoAccounts.AccPersonInfo.Select(W)

        Dim PersonInfo As dsAccounts.AccPersonInfoRow = Nothing
        If (Temp.Length = 1) Then
            PersonInfo = DirectCast(Temp(0), dsAccounts.AccPersonInfoRow)
        ElseIf (Temp.Length = 0) Then
            Return Nothing
        End If
        If PersonInfo Is Nothing AndAlso PostalCode.Length > 0 Then
            W &= " AND CodePosti='" & FilterText(PostalCode) & "'"
            Temp = SharedData.dsoAccounts.AccPersonInfo.Select(W)
            If (Temp.Length = 1) Then
                PersonInfo = DirectCast(Temp(0), dsAccounts.AccPersonInfoRow)
            ElseIf (Temp.Length = 0) Then
                Return Nothing
            End If
        End If
        If PersonInfo Is Nothing AndAlso FinancialCode.Length > 0 Then
            W &= " AND FinancialCode='" & FilterText(FinancialCode) & "'"
            Temp = SharedData.dsoAccounts.AccPersonInfo.Select(W)
            If (Temp.Length = 1) Then
                PersonInfo = DirectCast(Temp(0), dsAccounts.AccPersonInfoRow)
            ElseIf (Temp.Length = 0) Then
                Return Nothing
            End If

        End If
        ' Still ambiguous after all the given codes means there is no result.
        If (PersonInfo Is Nothing) Then Return Nothing
        Return FindAccByPersonInfo(PersonInfo)

    End Function

    Public Shared Function FindAccountByInfo(ByVal BaseAcoount As dsAccounts.AccListRow,
                                             ByVal IranCode As String) As dsAccounts.AccListRow
        ' An empty IranCode returns BaseAcoount unchanged. Otherwise exactly one AccWarehouseInfo
        ' row must have that IranCode, and its account is returned.
        If IranCode.Length < 1 Then Return BaseAcoount

        Dim W As String = " IranCode='" & FilterText(IranCode) & "'"
        Dim Temp = SharedData.dsoAccounts.AccWarehouseInfo.Select(W)

        Dim WareInfo As dsAccounts.AccWarehouseInfoRow = Nothing
        If (Temp.Length = 1) Then
            WareInfo = DirectCast(Temp(0), dsAccounts.AccWarehouseInfoRow)
        ElseIf (Temp.Length = 0) Then
            Return Nothing
        End If
        If WareInfo Is Nothing Then Return Nothing

        Return FindAccByWarehouseInfo(WareInfo)

    End Function
    ''' <summary>
    ''' پیدا کردن یک حساب سطحی (سرشاخه نباشد) که عنوان آن دقیقاً برابر با متن داده شده است.
    ''' </summary>
    ''' <param name="Title"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' در این تابع به دنبال تمام حساب‌ها می‌گردیم که شامل شناور نیز هستند.
    ''' ابتدا در آرایه شناور جستجو کرده و در صورت یافتن نتیجه کار پایان می‌یابد،
    ''' در غیر اینصورت در آرایه کنترل جستجو شده و در صورت یافتن حساب مربوطه کار به 
    ''' اتمام می‌رسد.
    ''' در صورتیکه عنوانی در هیچکدام یافت نشد، یعنی عنوان مورد نظر مربوط به یک
    ''' سرشاخه است که در این صورت نیز تابع هیچی بر نمی‌گرداند.
    ''' در صورتیکه چند حساب با یک عنوان یافت شوند(یعنی مغایرت هست و کاربر آن
    ''' مغایرت را برطرف نکرده است)، این تابع هیچی بر نمی‌گرداند.
    ''' </remarks>
    Public Shared Function FindAccountExactLeaf(ByVal Title As String) As dsAccounts.AccListRow
        ' Title2 already has its quotes doubled, so it goes into every filter as is. Only the
        ' first matching row at each level (A(0), B(0)) is used, and an AccDetail match prefers
        ' AccList rows where it is DetailID2 over rows where it is DetailID1.
        Dim Title2 As String = FilterText(Language.RemoveSpace(Language.StandardText(Title, False, SharedData.AppConfig.Global.ChangeDigitShapes)))
        Dim A() As dsAccounts.AccDetailRow = SharedData.dsoAccounts.AccDetail.Select("TitleNoSpace = '" & Title2 & "'")
        Dim Temp() As DataRow = Nothing
        If A.Length > 0 Then
            Temp = SharedData.dsoAccounts.AccList.Select("DetailID2=" & A(0).ID)
            If Temp.Length <= 0 Then
                Temp = SharedData.dsoAccounts.AccList.Select("DetailID1=" & A(0).ID)
            End If
        End If
        If Temp Is Nothing OrElse Not Temp.Length > 0 Then
            Dim B() As dsAccounts.AccControlRow = SharedData.dsoAccounts.AccControl.Select("TitleNoSpace = '" & Title2 & "'")
            ' Reached when no detail title matched, or the matched detail has no AccList rows.
            If B.Length > 0 Then Temp = SharedData.dsoAccounts.AccList.Select("ControlID=" & B(0).ID)
        End If
        If Temp Is Nothing OrElse Not Temp.Length > 0 Then
            Dim B() As dsAccounts.AccTotalRow = SharedData.dsoAccounts.AccTotal.Select("TitleNoSpace = '" & Title2 & "'")
            If B.Length > 0 Then Temp = SharedData.dsoAccounts.AccList.Select("TotalID=" & B(0).ID)
        End If
        If Temp Is Nothing OrElse Not Temp.Length = 1 Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)

    End Function
    Public Shared Function FindAccountExactLeaf(ByVal BaseCode As String, ByVal Title As String) As dsAccounts.AccListRow
        ' Same search as the overload above, except that when the title leads to several accounts,
        ' the first whose Code starts with BaseCode is returned. A detail used under codes
        ' "101-..." and "201-..." with BaseCode "201" yields the second; otherwise exactly one
        ' account is needed.
        Dim Title2 As String = FilterText(Language.RemoveSpace(Language.StandardText(Title, False, SharedData.AppConfig.Global.ChangeDigitShapes)))
        Dim A() As dsAccounts.AccDetailRow = SharedData.dsoAccounts.AccDetail.Select("TitleNoSpace = '" & Title2 & "'")
        Dim Temp() As DataRow = Nothing
        If A.Length > 0 Then
            Temp = SharedData.dsoAccounts.AccList.Select("DetailID2=" & A(0).ID)
            If Temp.Length <= 0 Then
                Temp = SharedData.dsoAccounts.AccList.Select("DetailID1=" & A(0).ID)
            End If
        End If
        If Temp Is Nothing OrElse Not Temp.Length > 0 Then
            Dim B() As dsAccounts.AccControlRow = SharedData.dsoAccounts.AccControl.Select("TitleNoSpace = '" & Title2 & "'")
            If B.Length > 0 Then Temp = SharedData.dsoAccounts.AccList.Select("ControlID=" & B(0).ID)
        End If
        If Temp Is Nothing OrElse Not Temp.Length > 0 Then
            Dim B() As dsAccounts.AccTotalRow = SharedData.dsoAccounts.AccTotal.Select("TitleNoSpace = '" & Title2 & "'")
            If B.Length > 0 Then Temp = SharedData.dsoAccounts.AccList.Select("TotalID=" & B(0).ID)
        End If
        If Temp Is Nothing Then Return Nothing
        If Temp.Length > 1 Then
            For Each R As AccWinData.dsAccounts.AccListRow In Temp
                If R.Code.StartsWith(BaseCode) Then Return R
            Next
        End If
        If Temp Is Nothing OrElse Not Temp.Length = 1 Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function

    Public Shared Function FindAccountByCode(ByVal Code As String) As dsAccounts.AccListRow
        ' Exact code match in the cached AccList; zero or several rows give Nothing.
        Dim Temp = SharedData.dsoAccounts.AccList.Select("Code = '" & FilterText(Code) & "'")
        If (Temp.Length <> 1) Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function

    Public Shared Function FindAccountExact(ByVal StartCode As String, ByVal Title As String) As dsAccounts.AccListRow

        If StartCode.Trim.Length < 0 Then
            Return FindAccount(Title)
        End If
        ' With an empty Title the code must equal StartCode exactly. Otherwise the code must start
        ' with StartCode and the space-free title must match exactly.
        Dim W As String = "Code Like '" & FilterText(StartCode.Trim) & "%' AND TitleNoSpace = '" & FilterText(Language.RemoveSpace(Language.StandardText(Title, False, SharedData.AppConfig.Global.ChangeDigitShapes))) & "'"
        If Title.Trim.Length < 1 Then
            W = "Code = '" & FilterText(StartCode.Trim) & "'"
        End If
        Dim Temp = SharedData.dsoAccounts.AccList.Select(W)
        If (Temp.Length <> 1) Then Return Nothing
        Return DirectCast(Temp(0), dsAccounts.AccListRow)
    End Function

    Public Shared Function FindAccountID(ByVal Code As String, ByRef TotalID As Int64, ByRef ControlID As Int64, ByRef DetailID1 As Int64, ByRef DetailID2 As Int64) As Boolean
        ' Splits on the plain hyphen only, so codes joined with CodeSeparator need
        ' MakeCodeJoinable first.
        Return FindAccountID(Code.Split("-"), TotalID, ControlID, DetailID1, DetailID2)
    End Function
    Public Shared Function FindAccountID(ByVal Codes() As String, ByRef TotalID As Int64, ByRef ControlID As Int64, ByRef DetailID1 As Int64, ByRef DetailID2 As Int64) As Boolean
        ' Resolves each code part to the ID of its level by walking down the link tables. The
        ' control must be linked to the total in AccTotalControl, the first detail to the control
        ' in AccControlDetail, and the second detail to the first in AccDetailDetail. "106-2-1"
        ' gives True with DetailID2 = 0 only if detail 1 is linked under control 2 of total 106;
        ' every part given must resolve, or the result is False.
        Dim Temp() As DataRow
        ' The outputs are zeroed first, so a failed lookup never leaves IDs from an earlier call.
        TotalID = 0
        ControlID = 0
        DetailID1 = 0
        DetailID2 = 0
        Temp = SharedData.dsoAccounts.AccTotal.Select("Code='" & FilterText(Codes(0)) & "'")
        Dim Temp0() As DataRow
        Dim Temp2() As DataRow
        ' When no total has the first part as its code, the part is tried as an AccList Code2, and
        ' a single match fills all four IDs at once.
        If Temp.Length = 0 Then
            Dim Acc() As DataRow = SharedData.dsoAccounts.AccList.Select("Code2='" & FilterText(Codes(0)) & "'")
            If Acc.Length <> 1 Then Return False
            TotalID = CType(Acc(0), dsAccounts.AccListRow).TotalID
            ControlID = CType(Acc(0), dsAccounts.AccListRow).ControlID
            DetailID1 = CType(Acc(0), dsAccounts.AccListRow).DetailID1
            DetailID2 = CType(Acc(0), dsAccounts.AccListRow).DetailID2
            Return True
        Else
            ' The first column of the matched total row is taken as its ID; when several totals
            ' share the code, the first one wins.
            TotalID = Temp(0)(0)
            If Not Codes.Length > 1 Then Return True
            Temp = SharedData.dsoAccounts.AccControl.Select("Code='" & FilterText(Codes(1)) & "'")
            For Each J As DataRow In SharedData.dsoAccounts.AccTotalControl.Select("TotalID=" & TotalID)
                For Each R As DataRow In Temp
                    If Not R Is Nothing Then
                        If CType(J, dsAccounts.AccTotalControlRow).ControlID = CLng(R(0)) Then
                            ' Once a detail has been found under one control, later control
                            ' matches are skipped, so the first control that leads to a detail is
                            ' kept. Without a detail part, the last linked control that matches is
                            ' kept.
                            If DetailID1 > 0 Then
                                Exit For
                            End If
                            ControlID = CType(J, dsAccounts.AccTotalControlRow).ControlID
                            If Codes.Length > 2 Then
                                Temp2 = SharedData.dsoAccounts.AccDetail.Select("Code='" & FilterText(Codes(2)) & "'")
                                Dim CD = SharedData.dsoAccounts.AccControlDetail.Select("ControlID=" & ControlID)
                                For Each R1 As DataRow In Temp2
                                    For Each CDRow As DataRow In CD
                                        If CType(CDRow, dsAccounts.AccControlDetailRow).DetailID = CLng(R1(0)) Then
                                            If DetailID2 > 0 Then
                                                Exit For
                                            End If
                                            DetailID1 = CType(CDRow, dsAccounts.AccControlDetailRow).DetailID
                                            If Codes.Length > 3 Then
                                                Temp0 = SharedData.dsoAccounts.AccDetail.Select("Code='" & FilterText(Codes(3)) & "'")
                                                Dim DD = SharedData.dsoAccounts.AccDetailDetail.Select("DetailID1=" & DetailID1)
                                                For Each R2 As DataRow In Temp0
                                                    For Each DDRow As DataRow In DD
                                                        If CType(DDRow, dsAccounts.AccDetailDetailRow).DetailID2 = CLng(R2(0)) Then
                                                            DetailID2 = CType(DDRow, dsAccounts.AccDetailDetailRow).DetailID2
                                                            Exit For
                                                        End If
                                                    Next
                                                Next
                                            End If
                                        End If
                                    Next
                                Next
                            End If
                        End If
                    End If
                Next
            Next
        End If
        If Codes.Length > 1 Then
            If ControlID = 0 Then Return False
        End If
        If Codes.Length > 2 Then
            If DetailID1 = 0 Then Return False
        End If
        If Codes.Length > 3 Then
            If DetailID2 = 0 Then Return False
        End If
        Return True

    End Function
    Public Shared Function GetIDListByFilter(ByRef dt As DataTable, ByVal Filter As String, Optional ByVal Filed As String = "ID") As String
        ' Builds an SQL IN list such as "(-1,5,9)" from the rows matching Filter; the leading -1
        ' keeps the list valid when nothing matches. NULL and 0 are skipped, and LastID together
        ' with the Contains test drops repeats, so IDs 5, 9, 5 give "(-1,5,9)".
        Dim Result As String = "(-1"

        Dim LastID As Long = 0
        For Each R As DataRow In dt.Select(Filter)
            ' Contains finds an earlier ID only when another ID follows it. The one ID without a
            ' trailing comma is always LastID, which the earlier check catches.
            If R(Filed) IsNot DBNull.Value AndAlso CLng(R(Filed)) <> LastID AndAlso CLng(R(Filed)) <> 0 AndAlso Not Result.Contains("," & CLng(R(Filed)) & ",") Then
                LastID = CLng(R(Filed))
                Result &= "," & LastID
            End If

        Next

        Result &= ")"
        Return Result
    End Function
    Public Shared Function GetIDList(ByRef dt As DataTable, Optional ByVal Filed As String = "ID", Optional ByVal ModifiedOnly As Boolean = False) As String

        ' Works like GetIDListByFilter over all live rows, with -1 at both ends, so no rows give
        ' "(-1,-1)". Deleted and detached rows are skipped, and with ModifiedOnly only Modified
        ' and Added rows count.
        Dim Result As String = "(-1"

        Dim LastID As Long = 0
        For Each R As DataRow In dt.Rows
            If R.RowState <> DataRowState.Deleted AndAlso R.RowState <> DataRowState.Detached Then
                If (Not ModifiedOnly OrElse R.RowState = DataRowState.Modified) OrElse R.RowState = DataRowState.Added Then
                    If Not (R(Filed) Is DBNull.Value) AndAlso CLng(R(Filed)) <> LastID AndAlso CLng(R(Filed)) <> 0 AndAlso Not Result.Contains("," & CLng(R(Filed)) & ",") Then
                        LastID = CLng(R(Filed))
                        Result &= "," & LastID
                    End If
                End If
            End If
        Next
        Result &= ",-1)"
        Return Result
    End Function



    Public Shared Function StrRevBySeparator(ByVal DateStr As String, Optional ByVal Sep As String = "/") As String
        ' Reverses the order of the parts, so "1/2/3" becomes "3/2/1".
        Dim Temp = DateStr.Split(Sep)
        Dim Result As String = Temp(Temp.Length - 1)
        For i As Integer = Temp.Length - 2 To 0 Step -1
            Result &= Sep & Temp(i)
        Next
        Return Result
    End Function


    Public Shared Sub CompbineShowOrders(ByVal dtDocItem As DataTable, ByVal MoveLast As Boolean)
        Dim ThisID As Integer
        Dim Header As Int64 = 0
        ' Renumbers ShowOrder from 1 within each HeaderID, following the current ShowOrder order
        ' and skipping rows with ID 0. With MoveLast and an active filter, rows outside the filter
        ' are numbered first and the filtered rows continue after them: for one header with rows
        ' A, B, C and a filter selecting B, A gets 1, C gets 2 and B gets 3. The view's sort stays
        ' HeaderID, ShowOrder afterwards.
        Dim Old$ = dtDocItem.DefaultView.RowFilter

        dtDocItem.DefaultView.Sort = "HeaderID, ShowOrder"
        ThisID = 1
        dtDocItem.DefaultView.RowFilter = "ID <> 0"

        If MoveLast AndAlso Old <> "" Then
            With dtDocItem.DefaultView
                .RowFilter &= " AND Not (" & Old & ")"
            End With
        End If
        For Each R As DataRowView In dtDocItem.DefaultView
            If CLng(R("HeaderID")) <> Header Then
                Header = CLng(R("HeaderID"))
                ThisID = 1
            End If
            If CInt(R("ShowOrder")) <> ThisID Then R("ShowOrder") = ThisID

            ThisID += 1
        Next
        ' The original filter is restored with "ID <> 0" in front, unless it already starts with
        ' that.
        If Old <> "" Then
            If Old.StartsWith("ID <> 0") Then
                dtDocItem.DefaultView.RowFilter = Old
            Else
                dtDocItem.DefaultView.RowFilter = "ID <> 0 AND (" & Old & ")"
            End If

            If MoveLast AndAlso Old <> "" Then
                For Each R As DataRowView In dtDocItem.DefaultView
                    If CLng(R("HeaderID")) <> Header Then
                        Header = CLng(R("HeaderID"))
                        ThisID = 1
                    End If
                    If CInt(R("ShowOrder")) <> ThisID Then R("ShowOrder") = ThisID

                    ThisID += 1
                Next

            End If

        End If
    End Sub
    Public Shared Function GetWarehouseInfo(ByVal Acc As dsAccounts.AccListRow) As dsAccounts.AccWarehouseInfoRow
        ' Finds the warehouse info of a Type 4 account; other types give Nothing. With
        ' UseUniqueWarehouseInfo the row is keyed by the account's deepest non-zero level.
        ' Otherwise the search starts with all four IDs and drops levels from the bottom,
        ' requiring them to be NULL, until rows are found. The last visible row wins, and the
        ' RowFilter stays on the shared AccWarehouseInfo view.
        If Acc Is Nothing Then Return Nothing
        If Acc.Type <> 4 Then Return Nothing
        Dim Result As dsAccounts.AccWarehouseInfoRow = Nothing
        If SharedData.AppConfig.Global.UseUniqueWarehouseInfo Then
            Dim W As Integer, AccID As Int64
            If Acc.DetailID2 > 0 Then
                ' Levels are numbered 0 for total, 1 for control, 2 for the first detail and 3 for
                ' the second detail, matching the Type values that GetAccRowByBarcode reads back.
                W = 3
                AccID = Acc.DetailID2
            ElseIf Acc.DetailID1 > 0 Then
                W = 2
                AccID = Acc.DetailID1
            ElseIf Acc.ControlID > 0 Then
                W = 1
                AccID = Acc.ControlID
            Else
                W = 0
                AccID = Acc.TotalID
            End If
            SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=" & W & ") AND (AccID=" & AccID & ")"

        Else
            SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2=" & Acc.DetailID2
            If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2 is null"
                If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                    SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1 is null AND DetailID2 is null"
                    If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                        SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID is null AND DetailID1 is null AND DetailID2 is null"
                    End If
                End If
            End If

        End If

        If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count > 0 Then
            Result = CType(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count - 1).Row, dsAccounts.AccWarehouseInfoRow)
        End If

        Return Result
    End Function

    Public Shared Function GetAccRowByBarcode(ByVal Barcode As String) As dsAccounts.AccListRow
        Dim WRow = GetWarehouseInfoByBarcode(Barcode)
        If WRow Is Nothing Then Return Nothing
        ' For types 0 to 3, AccID holds the ID at that one level; any other type carries all four
        ' IDs in the row itself.
        Select Case WRow.Type
            Case 0
                Return SharedData.FindAccListRow(WRow.AccID, 0, 0, 0, True, False)
            Case 1
                Return SharedData.FindAccListRow(0, WRow.AccID, 0, 0, True, False)
            Case 2
                Return SharedData.FindAccListRow(0, 0, WRow.AccID, 0, True, False)
            Case 3
                Return SharedData.FindAccListRow(0, 0, 0, WRow.AccID, True, False)
            Case Else
                Return SharedData.FindAccListRow(WRow.TotalID, WRow.ControlID, WRow.DetailID1, WRow.DetailID2, True, False)
        End Select

    End Function
    Public Shared Function GetWarehouseInfoByBarcode(ByVal Barcode As String) As dsAccounts.AccWarehouseInfoRow
        ' When several rows share a barcode, the first one found is returned.
        Dim Result = SharedData.dsoAccounts.AccWarehouseInfo.Select("BarCode='" & FilterText(Barcode) & "'")
        If Result.Length > 0 Then
            Return CType(Result(0), dsAccounts.AccWarehouseInfoRow)
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function FindPersonInfo(ByVal Acc As dsAccounts.AccListRow) As dsAccounts.AccPersonInfoRow
        ' Only account types 2 and 3 carry person info; other types return Nothing.
        If Acc.Type <> 2 AndAlso Acc.Type <> 3 Then Return Nothing
        Return FindPersonInfo(Acc.TotalID, Acc.ControlID, Acc.DetailID1, Acc.DetailID2)
    End Function

    Public Shared Function FindPersonInfo(ByVal TotalID As Int64, ByVal ControlID As Int64, ByVal DetailID1 As Int64, ByVal DetailID2 As Int64) As dsAccounts.AccPersonInfoRow
        ' Looks for person info at the deepest non-zero level and, when none is found, retries
        ' with that level cleared, so info stored on a parent account is inherited. A first detail
        ' without info, under a control that has info, returns the control's row. The RowFilter is
        ' left on the shared AccPersonInfo view.
        Dim Type As Integer
        Dim AccID As Int64
        If DetailID2 > 0 Then
            Type = 3
            AccID = DetailID2
        ElseIf DetailID1 > 0 Then
            Type = 2
            AccID = DetailID1
        ElseIf ControlID > 0 Then
            Type = 1
            AccID = ControlID
        Else
            Type = 0
            AccID = TotalID
        End If
        SharedData.dsoAccounts.AccPersonInfo.DefaultView.RowFilter = " (Type=" & Type & ") AND (AccID=" & AccID & ")"

        If SharedData.dsoAccounts.AccPersonInfo.DefaultView.Count > 0 Then
            Return CType(SharedData.dsoAccounts.AccPersonInfo.DefaultView(SharedData.dsoAccounts.AccPersonInfo.DefaultView.Count - 1).Row, dsAccounts.AccPersonInfoRow)
        ElseIf DetailID2 > 0 Then
            Return FindPersonInfo(TotalID, ControlID, DetailID1, 0)
        ElseIf DetailID1 > 0 Then
            Return FindPersonInfo(TotalID, ControlID, 0, 0)
        ElseIf ControlID > 0 Then
            Return FindPersonInfo(TotalID, 0, 0, 0)
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function FindAccByPersonInfo(ByVal PersonInfo As dsAccounts.AccPersonInfoRow) As dsAccounts.AccListRow
        ' Same mapping as GetAccRowByBarcode: types 0 to 3 name one level by AccID, and other
        ' types give all four IDs.
        Select Case PersonInfo.Type
            Case 0
                Return SharedData.FindAccListRow(PersonInfo.AccID, 0, 0, 0, True, False)
            Case 1
                Return SharedData.FindAccListRow(0, PersonInfo.AccID, 0, 0, True, False)
            Case 2
                Return SharedData.FindAccListRow(0, 0, PersonInfo.AccID, 0, True, False)
            Case 3
                Return SharedData.FindAccListRow(0, 0, 0, PersonInfo.AccID, True, False)
            Case Else
                Return SharedData.FindAccListRow(PersonInfo.TotalID, PersonInfo.ControlID, PersonInfo.DetailID1, PersonInfo.DetailID2, True, False)
        End Select

    End Function

    Public Shared Function FindAccByWarehouseInfo(ByVal WareInfo As dsAccounts.AccWarehouseInfoRow) As dsAccounts.AccListRow
        ' Same level mapping, applied to warehouse info rows.
        Select Case WareInfo.Type
            Case 0
                Return SharedData.FindAccListRow(WareInfo.AccID, 0, 0, 0, True, False)
            Case 1
                Return SharedData.FindAccListRow(0, WareInfo.AccID, 0, 0, True, False)
            Case 2
                Return SharedData.FindAccListRow(0, 0, WareInfo.AccID, 0, True, False)
            Case 3
                Return SharedData.FindAccListRow(0, 0, 0, WareInfo.AccID, True, False)
            Case Else
                Return SharedData.FindAccListRow(WareInfo.TotalID, WareInfo.ControlID, WareInfo.DetailID1, WareInfo.DetailID2, True, False)
        End Select

    End Function
    Public Shared Function GetCorespondAcc(ByVal Type As AccountType, ByVal TotalID As Int64, ByVal ControlID As Int64, ByVal DetailID1 As Int64, ByVal DetailID2 As Int64) As dsAccounts.AccListRow
        ' Finds the account that corresponds to a source account under the configured goods, buy,
        ' sell or final total. First the configured account's unset levels are filled from the
        ' source's levels and the result is looked up. Failing that, the configured account itself
        ' is loaded, and the source code's remaining parts are appended to its code.
        Dim CorespondAcc As dsAccounts.AccListRow = SharedData.FindAccListRow(TotalID, ControlID, DetailID1, DetailID2, False, False)
        If CorespondAcc Is Nothing Then Return Nothing

        Dim C As AccConfigurationValues.Account
        C.Empty()
        Select Case Type
            Case AccountType.Goods
                C = SharedData.AppConfig.Warehouse.TotalAccountGoods
            Case AccountType.Buy
                C = SharedData.AppConfig.Warehouse.TotalAccountBuy
            Case AccountType.Sell
                C = SharedData.AppConfig.Warehouse.TotalAccountSell
            Case AccountType.Final
                C = SharedData.AppConfig.Warehouse.TotalAccountFinal
        End Select
        ' A configured TotalID of 0 means there is no mapping, so the source account is returned.
        If (C.TotalID = 0) Then Return CorespondAcc
        If C.ControlID = 0 Then C.ControlID = ControlID
        If C.DetailID1 = 0 Then C.DetailID1 = DetailID1
        If C.DetailID2 = 0 Then C.DetailID2 = DetailID2

        Dim R = SharedData.FindAccListRow(C.TotalID, C.ControlID, C.DetailID1, C.DetailID2, False, False)
        If Not R Is Nothing Then Return R
        Select Case Type
            Case AccountType.Goods
                C = SharedData.AppConfig.Warehouse.TotalAccountGoods
            Case AccountType.Buy
                C = SharedData.AppConfig.Warehouse.TotalAccountBuy
            Case AccountType.Sell
                C = SharedData.AppConfig.Warehouse.TotalAccountSell
            Case AccountType.Final
                C = SharedData.AppConfig.Warehouse.TotalAccountFinal
        End Select

        R = SharedData.FindAccListRow(C.TotalID, C.ControlID, C.DetailID1, C.DetailID2, False, False)

        If R Is Nothing Then Return Nothing

        ' J walks the source code's hyphens, one per level that the configured account already
        ' fixes; a configured second detail leaves nothing to append.
        Dim Code = CorespondAcc.Code
        '-0000001-111000-0000022
        Dim J As Integer = Code.IndexOf("-")
        If J <= 0 Then Return R
        If C.ControlID > 0 Then
            J = Code.IndexOf("-", J + 1)
            If J <= 0 Then Return R
            If C.DetailID1 > 0 Then
                J = Code.IndexOf("-", J + 1)
                If J <= 0 Then Return R
                If C.DetailID2 > 0 Then Return R
            End If

        End If

        ' J - 1 starts at the character before the hyphen, which in a code joined with
        ' CodeSeparator is its leading direction mark, so the full separator is copied. With only
        ' a total configured, R.Code plus the source's control and detail parts is looked up, and
        ' if that code does not exist, R is returned.
        Code = R.Code & Code.Substring(J - 1)
        CorespondAcc = SharedData.FindAccListRow(Code, False)
        If CorespondAcc Is Nothing Then Return R
        Return CorespondAcc

    End Function

    Public Shared Function GetShortAccountName(ByVal LongAccountName As String) As String
        ' Keeps what follows the last "˗" character of a long account name, so "A˗B˗C" gives "C".
        Return GetLastPart(LongAccountName, "˗")

    End Function

    Public Shared Function GetLastPart(Name As String, Separator As String) As String
        ' Returns the text after the last Separator, treating the separator as one character wide,
        ' so "a-b-c" with "-" gives "c". A separator found only at index 0, or not at all, returns
        ' Name unchanged.
        If Name.Contains(Separator) Then
            Dim i As Integer = Name.LastIndexOf(Separator)
            If i > 0 Then
                Return Name.Substring(i + 1)
            Else
                Return Name
            End If
        Else
            Return Name
        End If
    End Function

    ''' <summary>
    ''' پیدا کردن حساب عمده‌فروشی معادل یک حساب خرده‌فروشی
    ''' </summary>
    ''' <param name="TotalID"></param>
    ''' <param name="ControlID"></param>
    ''' <param name="DetailID1"></param>
    ''' <param name="DetailID2"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' اگر حسابی یافت نشود، پوچ بر می‌گردد.
    ''' اگر حساب متناظرش تنها با جایگزین کردن کد حساب کنترل یافت شده باشد، خود آن حساب بر می‌گردد.
    ''' </remarks>
    Public Shared Function GetSellBuy2Acc(ByVal TotalID As Int64, ByVal ControlID As Int64, ByVal DetailID1 As Int64, ByVal DetailID2 As Int64) As dsAccounts.AccListRow
        ' Finds the account matching a source account with its last code part changed by
        ' Price2Code. With Price2CodeIsFixed the last part becomes Price2Code itself; otherwise
        ' Price2Code is added to it, so a last part "0005" with Price2Code 12 gives 17. When the
        ' new number is shorter than the old part, the width difference is passed to Tools.Zeros
        ' and that result is put in front. Parts after the first lose their first two characters
        ' beforehand, and the parts are rejoined with CodeSeparator.
        Dim Acc As dsAccounts.AccListRow = SharedData.FindAccListRow(TotalID, ControlID, DetailID1, DetailID2, False, False)
        If Acc Is Nothing Then Return Nothing
        Dim Ps() As String = Acc.Code.Split(CodeSeparator)
        For i As Integer = 1 To Ps.Length - 1
            Ps(i) = Ps(i).Substring(2)
        Next
        If SharedData.AppConfig.Company.SellFactor.Price2CodeIsFixed Then
            If (SharedData.AppConfig.Company.SellFactor.Price2Code.ToString.Length < Ps(Ps.Length - 1).Length) Then
                Ps(Ps.Length - 1) = DorraTia.Tools.Zeros(Ps(Ps.Length - 1).Length - SharedData.AppConfig.Company.SellFactor.Price2Code.ToString.Length) & SharedData.AppConfig.Company.SellFactor.Price2Code.ToString
            Else
                Ps(Ps.Length - 1) = SharedData.AppConfig.Company.SellFactor.Price2Code.ToString
            End If
        Else
            Dim i As Integer
            ' A last part that is not an integer is kept unchanged.
            If Integer.TryParse(Ps(Ps.Length - 1), i) Then
                i += SharedData.AppConfig.Company.SellFactor.Price2Code
                If (i.ToString.Length < Ps(Ps.Length - 1).Length) Then
                    Ps(Ps.Length - 1) = DorraTia.Tools.Zeros(Ps(Ps.Length - 1).Length - i.ToString.Length) & i.ToString
                Else
                    Ps(Ps.Length - 1) = i.ToString
                End If
            End If
        End If
        Acc = SharedData.FindAccListRow(String.Join(CodeSeparator, Ps), True)
        Return Acc
    End Function

    Public Shared Function GetCodePart(ByVal AccCode As String, ByVal Part As Integer) As Integer
        ' Non-numeric or empty parts give 0.
        Dim S = GetStrCodePart(AccCode, Part)
        Dim i As Integer
        If Integer.TryParse(S, i) Then
            Return i
        Else
            Return 0
        End If
    End Function


    Public Shared Function CodeSplit(AccCode As String, Part As Integer) As String
        ' Removes U+202B and splits on "-". Parts 0 to 3 are returned, and missing or other parts
        ' give "", so for "106-2-1" part 1 is "2" and part 3 is "".
        Dim Cs() = AccCode.Replace(ChrW(&H202B), "").Split("-")
        Select Case Part

            Case 0
                Return Cs(0)
            Case 1
                If Cs.Length > 1 Then Return Cs(1)
                Return ""
            Case 2
                If Cs.Length > 2 Then Return Cs(2)
                Return ""
            Case 3
                If Cs.Length > 3 Then Return Cs(3)
                Return ""
            Case Else
                Return ""
        End Select


    End Function
    ''' <summary>
    ''' تعیین یک مقدار عددی از یک کد حساب طبق شماره پرانتز
    ''' </summary>
    ''' <param name="AccCode"></param>
    ''' <param name="Part"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' اگر تعداد اجزای کلیدی که در کد وارد شده باشد کمتر از عدد داده شده باشد،
    ''' گاهی آخرین بخش در نظر گرفته می‌شود
    ''' </remarks>
    Public Shared Function GetStrCodePart(ByVal AccCode As String, ByVal Part As Integer) As String
        ' Parts that exist are returned directly. Parts 4 to 9 join neighbours when the code has
        ' fewer parts than that: 4 total+control, 5 control+first detail, 6 both details, 7 first
        ' three, 8 last three, 9 all four, each dropping empty or missing trailing parts. For
        ' "106-2-1", part 7 gives "10621", part 8 gives "21" and part 6 gives "1".
        Dim Cs() = AccCode.Replace(ChrW(&H202B), "").Split("-")


        If Cs.Length >= Part + 1 Then
            Return Cs(Part)
        End If

        Select Case Part

            Case 0
                Return Cs(0)
            Case 1
                Return Cs(1)
            Case 2
                Return Cs(2)
            Case 3
                Return Cs(3)

            Case 4
                If Cs.Length > 1 AndAlso Cs(1).Length > 0 Then
                    Return Cs(0) & Cs(1)
                Else
                    Return Cs(0)
                End If

            Case 5
                If Cs.Length > 2 AndAlso Cs(2).Length > 0 Then
                    Return Cs(1) & Cs(2)
                ElseIf Cs.Length > 1 Then
                    Return Cs(1)
                Else
                    Return "0"
                End If
            Case 6
                If Cs.Length > 3 AndAlso Cs(3).Length > 0 Then
                    Return Cs(2) & Cs(3)
                ElseIf Cs.Length > 2 Then
                    Return Cs(2)
                Else
                    Return "0"
                End If

            Case 7
                If Cs.Length > 2 AndAlso Cs(2).Length > 0 Then
                    Return Cs(0) & Cs(1) & Cs(2)
                ElseIf Cs.Length > 1 AndAlso Cs(1).Length > 0 Then
                    Return Cs(0) & Cs(1)
                ElseIf Cs.Length > 0 Then
                    Return Cs(0)
                Else
                    Return "0"
                End If
            Case 8
                If Cs.Length > 3 AndAlso Cs(3).Length > 0 Then
                    Return Cs(1) & Cs(2) & Cs(3)
                ElseIf Cs.Length > 2 AndAlso Cs(2).Length > 0 Then
                    Return Cs(1) & Cs(2)
                ElseIf Cs.Length > 1 Then
                    Return Cs(1)
                Else
                    Return "0"
                End If

            Case 9
                If Cs.Length > 3 AndAlso Cs(3).Length > 0 Then
                    Return Cs(0) & Cs(1) & Cs(2) & Cs(3)
                ElseIf Cs.Length > 2 AndAlso Cs(2).Length > 0 Then
                    Return Cs(0) & Cs(1) & Cs(2)
                ElseIf Cs.Length > 1 AndAlso Cs(1).Length > 0 Then
                    Return Cs(0) & Cs(1)
                ElseIf Cs.Length > 0 Then
                    Return Cs(0)
                Else
                    Return "0"
                End If


            Case Else
                Return "0"
        End Select


    End Function

    ''' <summary>
    ''' پاک کردن کل یک جدول از حافظه و دیتابیس
    ''' </summary>
    ''' <param name="tbl"></param>
    ''' <remarks></remarks>
    Public Shared Sub DeleteTable(ByVal tbl As DataTable)
        ' Rows are only marked Deleted; the database changes when an adapter's Update runs, as
        ' ImportAccounts does next.
        For Each R As DataRow In tbl.Rows
            R.Delete()
        Next
    End Sub

    Public Shared Sub ResetTableSEED(ByVal TableName As String)
        Using Conn As SqlConnection = PublicValues.GetConnection(10)
            ' RESEED 0 on a table that has held rows makes the next identity value 1 for an
            ' increment of 1. The name is bracketed and then quote-doubled for the string literal,
            ' and the short-lived connection is disposed by Using.
            Using Cmd As New SqlCommand("DBCC CHECKIDENT ('" & FilterText(QuoteName(TableName)) & "', RESEED, 0);", Conn)
                Conn.Open()
                Cmd.ExecuteNonQuery()
                Conn.Close()
            End Using
        End Using
    End Sub


    Public Shared Function ImportAccounts(ByVal FileName As String, ByVal ImpCommittee As Boolean, ByVal ImpTotal As Boolean, ByVal ImpControl As Boolean, ByVal ImpDetail As Boolean, ByVal ImpPersonInfo As Boolean, ByVal ImpWarehouseInfo As Boolean) As Boolean
        Dim InFile As IO.TextReader
        ' Replaces the chosen account tables with the contents of a text file. All nine tables are
        ' read first, skipped ones included, because the file is sequential; a read failure
        ' returns False before anything is deleted. Existing rows are then deleted, the new rows
        ' saved, and the IDs the server assigned are carried into the rows that refer to them.
        ' Exceptions are not caught here, but the wait message and the file are still closed.
        InFile = New IO.StreamReader(FileName, Text.Encoding.Unicode)
        Dim ds As New dsAccounts
        Try
            WaitMessage.Show("خواندن اطلاعات حساب‌ها از فایل متنی", "")

            ' ImportTable expects the tables in exactly this order in the file.
            If Not ImportTable(Not ImpCommittee, InFile, ds.AccCommittee) Then Return False
            If Not ImportTable(Not ImpTotal, InFile, ds.AccTotal) Then Return False
            If Not ImportTable(Not ImpControl, InFile, ds.AccControl) Then Return False
            If Not ImportTable(Not ImpDetail, InFile, ds.AccDetail) Then Return False
            If Not ImportTable(Not (ImpTotal And ImpControl), InFile, ds.AccTotalControl) Then Return False
            If Not ImportTable(Not (ImpControl And ImpDetail), InFile, ds.AccControlDetail) Then Return False
            If Not ImportTable(Not (ImpDetail), InFile, ds.AccDetailDetail) Then Return False

            If Not ImportTable(Not ImpPersonInfo, InFile, ds.AccPersonInfo) Then Return False
            If Not ImportTable(Not ImpWarehouseInfo, InFile, ds.AccWarehouseInfo) Then Return False

            WaitMessage.Show("حذف اطلاعات حساب‌های موجود", "")

            ' Existing rows of an account table are deleted only when its Imp flags say it is
            ' saved again below. Link and info tables go first, then the main tables, and each
            ' identity is reseeded afterwards.
            If ImpPersonInfo AndAlso SharedData.dsoAccounts.AccPersonInfo.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccPersonInfo)
                SharedData.daPersonInfo.Update(SharedData.dsoAccounts.AccPersonInfo)
                ResetTableSEED(SharedData.dsoAccounts.AccPersonInfo.TableName)
            End If

            If ImpWarehouseInfo AndAlso SharedData.dsoAccounts.AccWarehouseInfo.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccWarehouseInfo)
                SharedData.daWarehouseInfo.Update(SharedData.dsoAccounts.AccWarehouseInfo)
                ResetTableSEED(SharedData.dsoAccounts.AccWarehouseInfo.TableName)
            End If

            If ImpTotal AndAlso ImpControl AndAlso SharedData.dsoAccounts.AccTotalControl.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccTotalControl)
                SharedData.daTotalControl.Update(SharedData.dsoAccounts.AccTotalControl)
                ResetTableSEED(SharedData.dsoAccounts.AccTotalControl.TableName)
            End If

            If ImpControl AndAlso ImpDetail AndAlso SharedData.dsoAccounts.AccControlDetail.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccControlDetail)
                SharedData.daControlDetail.Update(SharedData.dsoAccounts.AccControlDetail)
                ResetTableSEED(SharedData.dsoAccounts.AccControlDetail.TableName)
            End If

            If ImpDetail AndAlso SharedData.dsoAccounts.AccDetailDetail.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccDetailDetail)
                SharedData.daDetailDetail.Update(SharedData.dsoAccounts.AccDetailDetail)
                ResetTableSEED(SharedData.dsoAccounts.AccDetailDetail.TableName)
            End If

            If ImpTotal AndAlso SharedData.dsoAccounts.AccTotal.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccTotal)
                SharedData.daTotal.Update(SharedData.dsoAccounts.AccTotal)
                ResetTableSEED(SharedData.dsoAccounts.AccTotal.TableName)
            End If

            If ImpControl AndAlso SharedData.dsoAccounts.AccControl.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccControl)
                SharedData.daControl.Update(SharedData.dsoAccounts.AccControl)
                ResetTableSEED(SharedData.dsoAccounts.AccControl.TableName)
            End If

            If ImpDetail AndAlso SharedData.dsoAccounts.AccDetail.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccDetail)
                SharedData.daDetail.Update(SharedData.dsoAccounts.AccDetail)
                ResetTableSEED(SharedData.dsoAccounts.AccDetail.TableName)
            End If

            If ImpCommittee AndAlso SharedData.dsoAccounts.AccCommittee.Count > 0 Then
                DeleteTable(SharedData.dsoAccounts.AccCommittee)
                SharedData.daCommittee.Update(SharedData.dsoAccounts.AccCommittee)
                ResetTableSEED(SharedData.dsoAccounts.AccCommittee.TableName)
            End If


            ' Taken before any Update, so dsOld keeps the IDs from the file while ds receives the
            ' server's. Row i of each table is the same row in both.
            Dim dsOld As dsAccounts = CType(ds.Copy, dsAccounts)

            WaitMessage.Show("ذخیره اطلاعات حساب‌های جدید", "")
            If ImpCommittee Then SharedData.daCommittee.Update(ds.AccCommittee)
            If ImpTotal Then
                SharedData.daTotal.Update(ds.AccTotal)
                For i As Integer = 0 To ds.AccTotal.Count - 1
                    Dim OLDRow As dsAccounts.AccTotalRow = dsOld.AccTotal(i)
                    Dim NewRow As dsAccounts.AccTotalRow = ds.AccTotal(i)
                    ' An unchanged ID leaves nothing to rewrite.
                    If OLDRow.ID = NewRow.ID Then Continue For
                    ' Person and warehouse info of Type 0 point at totals through AccID, so those
                    ' references follow the total's new ID.
                    Dim Temp = ds.AccPersonInfo.Select("Type=0 AND AccID=" & OLDRow.ID)
                    For J As Integer = 0 To Temp.Length - 1
                        Dim R As dsAccounts.AccPersonInfoRow = Temp(J)
                        R.AccID = NewRow.ID
                    Next
                    Dim Temp1 = ds.AccWarehouseInfo.Select("Type=0 AND AccID=" & OLDRow.ID)
                    For J As Integer = 0 To Temp1.Length - 1
                        Dim R As dsAccounts.AccWarehouseInfoRow = Temp1(J)
                        R.AccID = NewRow.ID
                    Next
                Next
            End If
            ' Runs even when committees were not imported; their IDs then match and each row is
            ' skipped.
            For i As Integer = 0 To ds.AccCommittee.Count - 1
                Dim OLDRow As dsAccounts.AccCommitteeRow = dsOld.AccCommittee(i)
                Dim NewRow As dsAccounts.AccCommitteeRow = ds.AccCommittee(i)
                If OLDRow.ID = NewRow.ID Then Continue For
                Dim Temp = ds.AccTotal.Select("CommitteRef=" & OLDRow.ID)
                For J As Integer = 0 To Temp.Length - 1
                    Dim R As dsAccounts.AccTotalRow = Temp(J)
                    R.CommitteRef = NewRow.ID
                Next
            Next
            ' Totals are saved again to send the CommitteRef values just rewritten.
            If ImpTotal Then SharedData.daTotal.Update(ds.AccTotal)
            If ImpControl Then
                SharedData.daControl.Update(ds.AccControl)
                For i As Integer = 0 To ds.AccControl.Count - 1
                    Dim OLDRow As dsAccounts.AccControlRow = dsOld.AccControl(i)
                    Dim NewRow As dsAccounts.AccControlRow = ds.AccControl(i)
                    If OLDRow.ID = NewRow.ID Then Continue For
                    Dim Temp = ds.AccPersonInfo.Select("Type=1 AND AccID=" & OLDRow.ID)
                    For J As Integer = 0 To Temp.Length - 1
                        Dim R As dsAccounts.AccPersonInfoRow = Temp(J)
                        R.AccID = NewRow.ID
                    Next
                    Dim Temp1 = ds.AccWarehouseInfo.Select("Type=1 AND AccID=" & OLDRow.ID)
                    For J As Integer = 0 To Temp1.Length - 1
                        Dim R As dsAccounts.AccWarehouseInfoRow = Temp1(J)
                        R.AccID = NewRow.ID
                    Next
                Next
            End If
            If ImpDetail Then
                SharedData.daDetail.Update(ds.AccDetail)
                For i As Integer = 0 To ds.AccDetail.Count - 1
                    Dim OLDRow As dsAccounts.AccDetailRow = dsOld.AccDetail(i)
                    Dim NewRow As dsAccounts.AccDetailRow = ds.AccDetail(i)
                    If OLDRow.ID = NewRow.ID Then Continue For
                    ' Types 2 and 3 both refer to AccDetail rows, the first and second detail
                    ' levels.
                    Dim Temp = ds.AccPersonInfo.Select("Type in (2,3) AND AccID=" & OLDRow.ID)
                    For J As Integer = 0 To Temp.Length - 1
                        Dim R As dsAccounts.AccPersonInfoRow = Temp(J)
                        R.AccID = NewRow.ID
                    Next
                    Dim Temp1 = ds.AccWarehouseInfo.Select("Type in (2,3) AND AccID=" & OLDRow.ID)
                    For J As Integer = 0 To Temp1.Length - 1
                        Dim R As dsAccounts.AccWarehouseInfoRow = Temp1(J)
                        R.AccID = NewRow.ID
                    Next
                Next
            End If
            ' The info tables are saved after all their AccID values point at saved rows.
            If ImpPersonInfo Then SharedData.daPersonInfo.Update(ds.AccPersonInfo)
            If ImpWarehouseInfo Then SharedData.daWarehouseInfo.Update(ds.AccWarehouseInfo)


            ' SetAdded works only on Unchanged rows, so AcceptChanges comes first; the link rows
            ' are then inserted as new rows.
            ds.AccTotalControl.AcceptChanges()
            For Each R As dsAccounts.AccTotalControlRow In ds.AccTotalControl
                R.SetAdded()
            Next
            If ImpTotal AndAlso ImpControl Then SharedData.daTotalControl.Update(ds.AccTotalControl)

            ds.AccControlDetail.AcceptChanges()
            For Each R As dsAccounts.AccControlDetailRow In ds.AccControlDetail
                R.SetAdded()
            Next
            If ImpControl AndAlso ImpDetail Then SharedData.daControlDetail.Update(ds.AccControlDetail)

            ds.AccDetailDetail.AcceptChanges()
            For Each R As dsAccounts.AccDetailDetailRow In ds.AccDetailDetail
                R.SetAdded()
            Next
            If ImpDetail Then SharedData.daDetailDetail.Update(ds.AccDetailDetail)


            WaitMessage.Show("بازسازی لیست حساب‌ها بر اساس اطلاعات جدید", "")


            Return True


        Finally
            WaitMessage.Hide()
            InFile.Close()
            InFile.Dispose()
        End Try

    End Function

    Public Shared Function ImportTable(ByVal Skip As Boolean, ByRef InFile As IO.TextReader, ByRef tbl As DataTable) As Boolean
        Dim TableName As String

        ' Reads one table block: a header "TableName,RowCount", one further line that is read and
        ' not used, then RowCount data lines of comma-separated values. With Skip the rows are
        ' parsed but not added, which still moves the reader past the block. Errors are shown and
        ' return False.
        TableName = InFile.ReadLine
        If Not TableName.Trim.StartsWith(tbl.TableName) Then
            If TableName.IndexOf(",") > 0 Then TableName = TableName.Substring(0, TableName.IndexOf(","))
            DalsaTor.Show("خطا در خواندن اطلاعات از فایل." & vbCrLf & vbCrLf &
                          "مقدار خوانده شده:" & TableName & vbCrLf &
                          "مقدار مورد انتظار:" & tbl.TableName)
            Return False
        End If
        ' A header without a comma has no row count and is rejected.
        If TableName.IndexOf(",") < 0 Then
            DalsaTor.Show("خطا در خواندن اطلاعات از فایل." & vbCrLf &
                          "ساختار فایل صحیح نیست." & vbCrLf & vbCrLf &
                          "در حال خواندن اطلاعات جدول:" & tbl.TableName)
            Return False
        End If

        If TableName.IndexOf(",") > 0 Then TableName = TableName.Substring(TableName.IndexOf(",") + 1)
        Dim RowCount As Long
        If Not Int64.TryParse(TableName, RowCount) Then
            DalsaTor.Show("خطا در خواندن اطلاعات از فایل." & vbCrLf &
                          "ساختار فایل صحیح نیست." & vbCrLf &
                          "تعداد سطرها عدد نیست." & vbCrLf & vbCrLf &
                          "در حال خواندن اطلاعات جدول:" & tbl.TableName)

            Return False
        End If
        TableName = InFile.ReadLine
        ' The table is emptied even when Skip is set.
        tbl.Rows.Clear()

        Dim S() As String
        Dim RowValues(tbl.Columns.Count - 1) As Object
        For i As Integer = 1 To RowCount
            Application.DoEvents()
            ' Peek returns -1 at the end of the file, so running out of lines before RowCount rows
            ' are read fails.
            If InFile.Peek <= 0 Then
                DalsaTor.Show("خطا در خواندن اطلاعات از فایل." & vbCrLf &
                              "ساختار فایل صحیح نیست." & vbCrLf &
                              "تعداد سطرها کم است." & vbCrLf & vbCrLf &
                              "تعداد سطر خوانده شده:" & i & vbCrLf &
                              "تعداد سطر پیش بینی شده:" & RowCount & vbCrLf & vbCrLf &
                              "در حال خواندن اطلاعات جدول:" & tbl.TableName)
                Return False
            End If
            TableName = InFile.ReadLine
            S = TableName.Split(",")
            ' A row with fewer fields than columns is joined with the following lines, so a value
            ' containing a line break stays in one row. Fields beyond the column count are
            ' ignored.
            Do While S.Length < tbl.Columns.Count
                If InFile.Peek <= 0 Then Exit Do
                TableName &= vbCrLf & InFile.ReadLine
                S = TableName.Split(",")
            Loop

            Try
                Dim c = tbl.Columns.Count
                If c > S.Length Then c = S.Length

                For j As Integer = 0 To c - 1
                    Try
                        Select Case tbl.Columns(j).DataType.Name
                            Case "String"
                                RowValues(j) = S(j)

                            Case "Int64"
                                ' Empty Int64 fields become NULL.
                                If S(j) = "" OrElse S(j) Is DBNull.Value Then
                                    RowValues(j) = DBNull.Value
                                    Continue For
                                End If

                                RowValues(j) = 0
                                ' A value that fails to parse becomes 0.
                                If Not Long.TryParse(S(j), RowValues(j)) Then RowValues(j) = 0
                                If tbl.Columns(j).Caption.EndsWith("AccID") Then Continue For
                                ' Negative values in columns whose caption ends in ID, ID1 or ID2
                                ' become NULL, so "-1" in ControlID is stored as NULL. Captions
                                ' ending in AccID keep their number.
                                If tbl.Columns(j).Caption.EndsWith("ID") OrElse tbl.Columns(j).Caption.EndsWith("ID1") OrElse tbl.Columns(j).Caption.EndsWith("ID2") Then
                                    If RowValues(j) >= 0 Then
                                    Else
                                        RowValues(j) = DBNull.Value
                                    End If
                                End If


                            Case "Int32"
                                ' Empty numeric fields become 0, and an empty Boolean field
                                ' becomes true.
                                If S(j) = "" Then S(j) = "0"
                                RowValues(j) = Integer.Parse(S(j))

                            Case "Decimal"
                                If S(j) = "" Then S(j) = "0"
                                RowValues(j) = Decimal.Parse(S(j))

                            Case "Double"
                                If S(j) = "" Then S(j) = "0"
                                RowValues(j) = Double.Parse(S(j))

                            Case "Byte"
                                If S(j) = "" Then S(j) = "0"
                                RowValues(j) = Byte.Parse(S(j))

                            Case "Boolean"
                                If S(j) = "" Then S(j) = "true"
                                RowValues(j) = Boolean.Parse(S(j))

                            Case "DateTime"
                                ' Date.Parse uses the current culture, so the file's dates must be
                                ' in that culture's format.
                                RowValues(j) = Date.Parse(S(j))

                            Case Else
                                RowValues(j) = S(j)

                        End Select

                    Catch ex As Exception
                        ReportErrors(ex)
                        azExceptionShow.Show(ex, "", "خطا در پردازش فایل." & vbCrLf & "در حال خواندن اطلاعات جدول:" & tbl.TableName)
                        Return False

                    End Try
                Next

            Catch ex As Exception
                ReportErrors(ex)
                azExceptionShow.Show(ex, "", "خطا در پردازش فایل." & vbCrLf & "در حال خواندن اطلاعات جدول:" & tbl.TableName)
                Return False
            End Try
            ' A NULL first column, such as an ID given as -1, is replaced by 1.
            If IsDBNull(RowValues(0)) Then RowValues(0) = 1
            If Not Skip Then tbl.Rows.Add(RowValues)

        Next i

        Return True

    End Function

    ''' <summary>
    ''' City table cached by LoadCities on first use. GetShahr, GetShahrOstan and GetShahrCode fall
    ''' back to it only after it has been loaded.
    ''' </summary>
    Private Shared dtCity As dsAccounts.ShahrDataTable = Nothing

    Public Shared Function LoadCities(ByRef acsc As AutoCompleteStringCollection) As Boolean
        ' Reuses the ComboBox overload by loading into a temporary combo box and copying its
        ' items.
        Using cb As New ComboBox
            LoadCities(cb.Items)
            For Each s In cb.Items
                acsc.Add(s)
            Next
        End Using
    End Function

    Public Shared Function LoadCities(ByRef cbObjects As ComboBox.ObjectCollection) As Boolean
        ' The list from TTMS.GetOstanShahrList is used when that call returns True. Otherwise the
        ' cities come from XML files in the application folder. Shahrs.xml is read as it is, while
        ' Shahr.xml has each FullName normalized and the result written to Shahrs.xml, so later
        ' runs skip the normalization.
        If TTMS.GetOstanShahrList(cbObjects) Then Return True
        If IO.File.Exists(Application.StartupPath & "/Shahr.xml") OrElse
            IO.File.Exists(Application.StartupPath & "/Shahrs.xml") Then
            If dtCity Is Nothing Then
                dtCity = New dsAccounts.ShahrDataTable
                If IO.File.Exists(Application.StartupPath & "/Shahrs.xml") Then
                    dtCity.ReadXml(Application.StartupPath & "/Shahrs.xml")
                Else
                    dtCity.ReadXml(Application.StartupPath & "/Shahr.xml")
                    For Each R As dsAccounts.ShahrRow In dtCity
                        ' Two passes of replacing double spaces collapse runs of up to four spaces
                        ' into one.
                        R.FullName = Language.StandardText(R.FullName, False) _
                            .Replace("  ", " ").Replace("  ", " ")
                    Next
                    dtCity.WriteXml(Application.StartupPath & "/Shahrs.xml")

                End If
            End If
            For Each R As dsAccounts.ShahrRow In dtCity
                cbObjects.Add(R.FullName)
            Next

            Return True
        End If
        DalsaTor.Show("فایل حاوی اسامی شهرها یافت نشد. لطفاً با پشتیبانی سیستم تماس بگیرید.", "فایل مورد نیاز")
        Return False
    End Function


    Public Shared Function GetShahr(CityCode As Long) As String
        Try
            ' FullName holds "city\province", and the part before the backslash is returned. An
            ' exception returns its message as the result.
            Dim S As String = TTMS.GetShahr(CityCode)
            If S.Length > 0 Then Return S
            If Not dtCity Is Nothing Then
                Dim Temp() = dtCity.Select("Code=" & CityCode)
                If Temp.Length = 1 Then
                    Return CType(Temp(0), dsAccounts.ShahrRow).FullName.Split("\"c)(0)
                End If
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Public Shared Function GetShahrOstan(CityCode As Long) As String
        Try
            ' Same lookup, returning the whole "city\province" text.
            Dim S As String = TTMS.GetShahrOstan(CityCode)
            If S.Length > 0 Then Return S
            If Not dtCity Is Nothing Then
                Dim Temp() = dtCity.Select("Code=" & CityCode)
                If Temp.Length = 1 Then
                    Return CType(Temp(0), dsAccounts.ShahrRow).FullName
                End If
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


    Public Shared Function GetShahrCode(CityName As String, OstanName As String) As Long
        Try
            ' The cached table is keyed by FullName "city\province"; 0 means not found or failed.
            Dim CC As Long = TTMS.GetShahrCode(CityName, OstanName)
            If CC > 0 Then Return CC
            If Not dtCity Is Nothing Then
                Dim R = dtCity.FindByFullName(CityName & "\" & OstanName)
                If (R Is Nothing) Then Return 0
                Return R.Code
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function


    Public Shared Function GetShahrCode(FullName As String) As Long
        Try
            ' Accepts "city\province" or "city,province", rewriting the comma form to a backslash,
            ' so "A,B" becomes "A\B". Anything without exactly two parts gives 0.
            Dim i = FullName.Split("\"c)
            If i.Length < 2 AndAlso FullName.Contains(",") Then Return GetShahrCode(FullName.Replace(",", "\"))
            If i.Length = 2 Then
                Return GetShahrCode(i(0), i(1))
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function NumberIntFormat() As String
        ' U+200E, the left-to-right mark, keeps the number's digits and sign in left-to-right
        ' order inside right-to-left text.
        Return ChrW(&H200E) & "#"
    End Function
    Public Shared Function NumberFormat(ByVal Decimals As Integer) As String
        ' Builds a three-section format: positive, negative in parentheses, and zero shown as "--"
        ' or "0" according to the global settings. For Decimals 2 with ShowZeroAsDash the format
        ' is "#,#0.##;(#,#0.##);--" with left-to-right marks around the parts, so -1234.5 shows
        ' "(1,234.5)". With neither zero option there is no third section, and zero uses the
        ' first.
        Dim Result As String = ChrW(&H200E) & "#,#"
        If Decimals > 0 Then
            Result &= "0."
            For i As Integer = 1 To Decimals
                Result &= "#"
            Next

        End If
        Result &= ";" & ChrW(&H200E) & "(" & Result & ")" & ChrW(&H200E)

        If SharedData.AppConfig.Global.ShowZeroAsDash Then
            Result &= ";--"
        ElseIf SharedData.AppConfig.Global.ShowZeroAsZero Then
            Result &= ";0"
        End If
        Return Result
    End Function

    Public Shared Function NumberFormat() As String
        Dim Result As String = ChrW(&H200E) & "#,#"
        ' Decimals follow Company.RialDecimal: none, exactly two (1234.5 shows "1,234.50"), or up
        ' to nine optional places. Negatives and zero are handled as in the overload above.
        If SharedData.AppConfig.Company.RialDecimal = AccConfigurationValues.CompanyInfo.DecimalShowType.None Then

        Else
            If SharedData.AppConfig.Company.RialDecimal = AccConfigurationValues.CompanyInfo.DecimalShowType.TwoDigit Then
                Result &= ".00"
            Else
                Result &= ".#########" 'این بیشترین مقداری است که می شود اعداد محاسبه شده در کامپیوتر را حفظ کرده و نشان داد
            End If
        End If
        Result &= ";" & ChrW(&H200E) & "(" & Result & ")" & ChrW(&H200E)
        If SharedData.AppConfig.Global.ShowZeroAsDash Then
            Result &= ";--"
        ElseIf SharedData.AppConfig.Global.ShowZeroAsZero Then
            Result &= ";0"
        End If
        Return Result
    End Function


    Public Shared Function ChangeColorBrightness(ByVal TheColor As Color, ByVal correctionFactor As Double) As Color
        Dim red As Double = CDbl(TheColor.R)
        Dim green As Double = CDbl(TheColor.G)
        Dim blue As Double = CDbl(TheColor.B)

        ' A negative factor scales each channel toward 0, and a positive one moves it toward 255,
        ' with alpha kept. -0.25 turns 200 into 150, and 0.5 turns 100 into 177.5, which CInt
        ' rounds to 178. The factor must stay within -1 to 1, or a channel leaves 0–255 and
        ' Color.FromArgb throws.
        If correctionFactor < 0 Then
            correctionFactor = 1 + correctionFactor
            red *= correctionFactor
            green *= correctionFactor
            blue *= correctionFactor
        Else
            red = (255 - red) * correctionFactor + red
            green = (255 - green) * correctionFactor + green
            blue = (255 - blue) * correctionFactor + blue
        End If
        Return Color.FromArgb(TheColor.A, CInt(red), CInt(green), CInt(blue))
    End Function

    Public Shared Function GetCreditType(ByVal TotalID As Int64) As AccCreditType
        ' Missing, deleted or detached total rows give Unkhown; otherwise the stored CreditType is
        ' cast to AccCreditType as it is.
        Dim Row = SharedData.dsoAccounts.AccTotal.FindByID(TotalID)
        If Row Is Nothing Then Return AccCreditType.Unkhown
        If Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached Then Return AccCreditType.Unkhown
        Return CType(Row.CreditType, AccCreditType)
    End Function

    ''' <summary>
    ''' The title of a factor form of this type, e.g. for the title of its print or list. TaxIns is
    ''' the tax-office state of the factor (1 original, 2 corrective, 3 cancelling, 4 return); a
    ''' state other than the original is named after the title.
    ''' </summary>
    Public Shared Function FactorFormName(ByVal Type As AccTypes.FactorType, Optional ByVal TaxIns As Integer = 1) As String
        ' Types not listed get the generic factor title, and TaxIns values other than 2, 3 and 4
        ' add nothing to it.
        Dim Name As String
        Select Case Type
            Case AccTypes.FactorType.PishFactor : Name = "پیش فاکتور"
            Case AccTypes.FactorType.Factor : Name = "فاکتور فروش"
            Case AccTypes.FactorType.FactorReturn : Name = "برگشت از فروش"
            Case AccTypes.FactorType.PishFrosh : Name = "پیش فروش"
            Case AccTypes.FactorType.GheirRasmi : Name = "فاکتور غیر رسمی"
            Case AccTypes.FactorType.SellAndBuy : Name = "فرم خرید و فروش"
            Case AccTypes.FactorType.SellAndBuyPish : Name = "پیش فاکتور خرید و فروش"
            Case AccTypes.FactorType.SellAndBuyGheir : Name = "فرم خرید و فروش غیر رسمی"
            Case AccTypes.FactorType.Kharid : Name = "فاکتور خرید"
            Case AccTypes.FactorType.KharidReturn : Name = "برگشت از خرید"
            Case AccTypes.FactorType.KharidGheirRasmi : Name = "فاکتور خرید غیر رسمی"
            Case AccTypes.FactorType.Ebtal : Name = "فاکتور ابطالی"
            Case Else : Name = "فاکتور"
        End Select
        Select Case TaxIns
            Case 2 : Name &= " اصلاحی"
            Case 3 : Name &= " ابطالی"
            Case 4 : Name &= " برگشتی"
        End Select
        Return Name
    End Function
    ''' <summary>
    ''' Draws Text in a box given in millimetres at the page scale. libgdiplus lays a box out in
    ''' device units whatever the page unit (pixels on screen, points on the printer), so a box in
    ''' millimetres shows no text: it is drawn in device units, and the millimetres come back.
    ''' </summary>
    Public Shared Sub DrawMillimetreText(ByVal gr As Graphics, ByVal Text As String, ByVal f As Font, ByVal b As Brush, ByVal r As RectangleF, ByVal Format As StringFormat, ByVal IsScreen As Boolean)
        Dim Scale As Single = gr.PageScale
        ' PerMM converts millimetres to device units. On a 96 dpi screen at scale 1 it is 96/25.4
        ' ≈ 3.78, so a 10 mm box becomes about 37.8 pixels; on a printer it is 72/25.4 points.
        Dim PerMM As Single = If(IsScreen, gr.DpiX, 72) * Scale / 25.4F
        gr.PageUnit = If(IsScreen, GraphicsUnit.Pixel, GraphicsUnit.Point)
        gr.PageScale = 1
        gr.DrawString(Text, f, b, New RectangleF(r.X * PerMM, r.Y * PerMM, r.Width * PerMM, r.Height * PerMM), Format)
        ' The unit is restored to Millimeter rather than to its earlier value, so the caller's
        ' Graphics must already be set to millimetres.
        gr.PageUnit = GraphicsUnit.Millimeter
        gr.PageScale = Scale
    End Sub
End Class
