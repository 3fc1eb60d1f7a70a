' Holds the accounting application's process-wide state: the shared SQL connections, data adapters
' and typed datasets that forms read and write through, plus the helpers that resolve accounts,
' cost centers and projects from IDs, codes, titles or barcodes. The account lookups read
' dsoAccounts.AccList and the level tables AccTotal, AccControl and AccDetail, so these must be
' filled before any lookup runs. When a lookup misses, it builds a placeholder row from those
' level tables in the private dataset dsTemp, which also caches key-to-row mappings. The creating
' helpers add rows to dsoAccounts and write them at once through daTotal, daControl, daDetail and
' the link adapters, so those adapters need their connections first. The rest covers feature flags
' kept in a character array, help-file launching and inserting text at the caret of the focused
' control.
Imports System.Data.SqlClient
Imports DorraTia.Language

''' <summary>
''' Every member is Shared, so all forms work on one copy of these connections, adapters and
''' datasets.
''' </summary>
Public Class SharedData

    ''' <summary>
    ''' HasSystemAccess maps each value to one character of sa from index 17 to 30, but not always
    ''' at value plus 17. POS (9) has no case there, so Chicken (10) reads index 26 and the values
    ''' after it read value plus 16.
    ''' </summary>
    Public Enum SystemAccessType
        SellFactor = 0
        Warehouse = 1
        Cheque = 2

        F9 = 3

        CombinedReports = 4
        Farm = 5
        Factor = 6
        IndWarehouse = 7
        NewFactor = 8
        POS = 9
        Chicken = 10
        UseDolar = 11
        Payroll = 12
        CDC = 13
        Joojeh = 14
        ''' <summary>
        ''' These two names are aliases with value 0, so they hit the SellFactor case in
        ''' HasSystemAccess and share its flag.
        ''' </summary>
        CanSeeSellFactors = SellFactor
        GetSellFactors = SellFactor
    End Enum
    Public Shared IsMultiuser As Boolean = True
    Public Shared DoMultiuser As Boolean = False

    ''' <summary>
    ''' Used by the one-argument SetConnection overloads and by GetAccountValues. GetAccountValues
    ''' closes it when it finishes, even if it was already open when called.
    ''' </summary>
    Public Shared MainConnection As SqlConnection
    Public Shared LockConnection As SqlConnection

    ''' <summary>
    ''' These adapters are shared by all forms. daDetail, daTotal, daControl, daTotalControl,
    ''' daControlDetail and daDetailDetail are called directly by the find-or-create helpers below,
    ''' so they must be configured before those helpers run.
    ''' </summary>
    Public Shared daCommittee As SqlDataAdapter
    Public Shared daControl As SqlDataAdapter
    Public Shared daControlDetail As SqlDataAdapter
    Public Shared daDetail As SqlDataAdapter
    Public Shared daDetailDetail As SqlDataAdapter
    Public Shared daTotal As SqlDataAdapter
    Public Shared daDocHeader As SqlDataAdapter
    Public Shared daDocItem As SqlDataAdapter
    Public Shared daPersonInfo As SqlDataAdapter
    Public Shared daWarehouseInfo As SqlDataAdapter
    Public Shared daAppSetting As SqlDataAdapter
    Public Shared daAccValuesInDocs As SqlDataAdapter
    ''' <summary>
    ''' Every lookup in this class reads this dataset. In AccList, each row is one
    ''' TotalID/ControlID/DetailID1/DetailID2 combination, with zeros for absent levels, and Code
    ''' holds the joined code of all its levels.
    ''' </summary>
    Public Shared dsoAccounts As New AccWinData.dsAccounts
    Public Shared daTotalControl As SqlDataAdapter
    Public Shared daSmallLists As SqlDataAdapter
    Public Shared dsoDoc As New AccWinData.dsDoc
    Public Shared daSelAndBuyForm1 As SqlDataAdapter
    Public Shared daSellFactor As SqlDataAdapter
    Public Shared daSellFactorTrucks As SqlDataAdapter
    Public Shared daSellFactorTrucksView As SqlDataAdapter
    Public Shared daSellFactorShip As SqlDataAdapter
    Public Shared daChequeInfo As SqlDataAdapter
    Public Shared daChequeOut As SqlDataAdapter
    Public Shared daChequeOutItemInfo As SqlDataAdapter
    Public Shared daChequeIn As SqlDataAdapter
    Public Shared daWarehouse As SqlDataAdapter
    Public Shared daWarehouseDetails As SqlDataAdapter
    Public Shared daWarehouseDelivery As SqlDataAdapter
    Public Shared daDocAttach As SqlDataAdapter
    ''' <summary>
    ''' This is a typed table adapter, not a SqlDataAdapter, so it has its own SetConnection
    ''' overloads, which call its own SetConnection method.
    ''' </summary>
    Public Shared daPayedFor As New AccWinData.dsDocTableAdapters.AccPaiedForTableAdapter
    Public Shared daViwWarehousDetails As SqlDataAdapter
    Public Shared MenuItem5 As System.Windows.Forms.ToolStripSeparator
    Public Shared daChequeInCredit As SqlDataAdapter
    Public Shared daChequeInOwner As SqlDataAdapter
    Public Shared daChequeOutDebit As SqlDataAdapter
    Public Shared daChequeFree As SqlDataAdapter
    Public Shared daAccBenefitList As SqlDataAdapter
    Public Shared daUserNotes As SqlDataAdapter
    Public Shared daViwFactorDetail As SqlDataAdapter

    Public Shared daWareCount As System.Data.SqlClient.SqlDataAdapter
    Public Shared daViwWareCount As System.Data.SqlClient.SqlDataAdapter

    Public Shared daFactor As System.Data.SqlClient.SqlDataAdapter
    Public Shared dsoApp As New AccWinData.dsApplication
    Public Shared dsoUsers As New AccWinData.dsUser
    Public Shared dsoLogs As New AccWinData.dsLogs
    Public Shared daLogsSellFactor As AccWinData.dsLogsTableAdapters.SellFactorTableAdapter
    Public Shared daLogsSellFactorTrucks As AccWinData.dsLogsTableAdapters.SellFactorTrucksTableAdapter
    Public Shared daLogsFactor As AccWinData.dsLogsTableAdapters.FactorTableAdapter
    Public Shared daLogsFactorDetail As AccWinData.dsLogsTableAdapters.FactorDetailTableAdapter
    Public Shared daLogsDoc As AccWinData.dsLogsTableAdapters.DocTableAdapter
    Public Shared daLogsDocItem As AccWinData.dsLogsTableAdapters.DocItemTableAdapter
    ''' <summary>
    ''' Title normalisation reads AppConfig.Global.ChangeDigitShapes. AppConfig must be assigned
    ''' before FindCostCenterByTitle or the code-and-title FindAccListRow overload is called.
    ''' </summary>
    Public Shared AppConfig As AccConfigurationValues

    Public Shared CurDataBase As String = "master"
    Public Shared CurDBServer As String = "(local)"
    Public Shared CurDBUser As String = "sa"
    Public Shared CurDBPass As String = CStr(1)
    Public Shared CurDBFilename As String = String.Empty
    Public Shared CurUseSQLUser As Boolean = True

    ''' <summary>
    ''' Holds debit and credit totals keyed by the four account IDs. FindAccValue reads one row by
    ''' key, and FindValues sums filtered rows; FindValues falls back to this table when it is given
    ''' no table.
    ''' </summary>
    Public Shared dtAccValuesInDocs As New AccWinData.dsDoc.AccValuesInDocsDataTable

    Public Shared daFactorDetail As SqlDataAdapter

    ''' <summary>
    ''' Points the select, update, insert and delete commands at Conn. All four commands must
    ''' already exist on the adapter, because the code sets .Connection on each one without a null
    ''' check.
    ''' </summary>
    Public Shared Sub SetConnection(ByVal da As System.Data.SqlClient.SqlDataAdapter, ByVal Conn As SqlConnection)
        da.SelectCommand.Connection = Conn
        da.UpdateCommand.Connection = Conn
        da.InsertCommand.Connection = Conn
        da.DeleteCommand.Connection = Conn
    End Sub

    Public Shared Sub SetConnection(ByVal da As AccWinData.dsDocTableAdapters.AccPaiedForTableAdapter, ByVal Conn As SqlConnection)
        da.SetConnection(Conn)

    End Sub

    ''' <summary>
    ''' Binds the adapter to MainConnection, which must be set first; otherwise the commands get a
    ''' Nothing connection.
    ''' </summary>
    Public Shared Sub SetConnection(ByVal da As System.Data.SqlClient.SqlDataAdapter)
        SetConnection(da, MainConnection)
    End Sub

    Public Shared Sub SetConnection(ByVal da As AccWinData.dsDocTableAdapters.AccPaiedForTableAdapter)
        SetConnection(da, MainConnection)
    End Sub

    ''' <summary>
    ''' Inserts Text directly into the focused text box of activeChild instead of sending
    ''' keystrokes. For example, with box text "hello", SelectionStart 2 and SelectionLength 1, the
    ''' insert point is 3, the result is "hel" + Text + "lo", and the caret ends up just after the
    ''' inserted text.
    ''' </summary>
    Public Shared Sub SendStringToKeyboard(ByVal activeChild As Form, ByVal Text As String)
        Dim TempValue As String = String.Empty
        If activeChild IsNot Nothing Then
            ' Any exception, including one from a form with no active control, is swallowed by the
            ' empty Catch below. The call then has no effect.
            Try
                Dim tbActive As TextBox = Nothing
                Dim CurrentControl As Control
                CurrentControl = activeChild.ActiveControl
                If CurrentControl.GetType Is GetType(Panel) Then
                    Dim S As Panel = CType(CurrentControl, Panel)
                End If
                ' Each test compares the exact runtime type, so a control derived from one of
                ' these types falls through and nothing is inserted.
                If CurrentControl.GetType Is GetType(DorraTia.SearchBox) Then
                    tbActive = CType(CurrentControl, TextBox)
                ElseIf CurrentControl.GetType Is GetType(TextBox) Then
                    tbActive = CType(CurrentControl, TextBox)
                ElseIf CurrentControl.GetType Is GetType(AccAccountFull) Then
                    tbActive = CType(CurrentControl, AccAccountFull).txtTitle
                ElseIf CurrentControl.GetType Is GetType(ucDocItems) Then
                    ' The item control can only receive text in its account title box or its
                    ' description box. If neither is focused, tbActive stays Nothing and nothing
                    ' is inserted.
                    If CType(CurrentControl, ucDocItems).acAccTitle.txtTitle.Focused Then
                        tbActive = CType(CurrentControl, ucDocItems).acAccTitle.txtTitle
                    ElseIf CType(CurrentControl, ucDocItems).txtDescription.Focused Then
                        tbActive = CType(CurrentControl, ucDocItems).txtDescription
                        ' In the description box, the placeholder token in Text is replaced with
                        ' the item's current account title before insertion. This lets a template
                        ' text include the chosen account's name.
                        Text = Text.Replace("<<حساب>>", CType(CurrentControl, ucDocItems).acAccTitle.txtTitle.Text)
                    End If
                ElseIf CurrentControl.GetType Is GetType(QuickListTextbox) Then
                    tbActive = CType(CurrentControl, QuickListTextbox)
                End If

                If tbActive IsNot Nothing Then
                    Dim currentCursorLoc As Integer = 0
                    ' The insert point is the end of the selection, so selected text is kept, not
                    ' overwritten.
                    currentCursorLoc = tbActive.SelectionStart + tbActive.SelectionLength
                    TempValue = tbActive.Text.Substring(0, currentCursorLoc) + Text
                    ' The rest of the text after the insert point is appended only when the insert
                    ' point is before the end of the text.
                    If currentCursorLoc < tbActive.Text.Length Then TempValue += tbActive.Text.Substring(currentCursorLoc)
                    tbActive.Text = TempValue
                    tbActive.SelectionStart = currentCursorLoc + Text.Length
                End If
            Catch
            End Try
        Else

        End If
    End Sub

    Public Shared Sub SaveSetting()
        ' Persists the current My.Settings values to the user's settings store.
        My.Settings.Save()
    End Sub

    Public Shared Sub LoadSetting()
        ' Re-reads the persisted settings and discards any in-memory changes that have not been
        ' saved.
        My.Settings.Reload()
    End Sub

    ''' <summary>
    ''' Finds the AccWarehouseInfo row with this exact barcode. The first match's Type then decides
    ''' which AccList level its AccID names, and the function returns the lowest-Code AccList row at
    ''' that level. An empty barcode returns Nothing at once.
    ''' </summary>
    Public Shared Function FindAccListRowByBarcode(ByVal BarCode As String, Optional ByVal SearchDB As Boolean = True) As AccWinData.dsAccounts.AccListRow
        If BarCode = String.Empty Then Return Nothing
        Dim rows() As AccWinData.dsAccounts.AccWarehouseInfoRow = dsoAccounts.AccWarehouseInfo.Select("Barcode='" & BarCode & "'")
        If rows.Length > 0 Then
            ' Several items sharing one barcode only trigger a message; the first matching row is
            ' still used.
            If rows.Length > 1 Then DorraTia.DalsaTor.Show("بار كد «" & BarCode & "» براي تعداد «" & rows.Length & "» كالا مشابه تعريف شده است.")
            Dim ChList() As AccWinData.dsAccounts.AccListRow = Nothing
            ' For example, Type 1 with AccID 42 builds the filter "ControlID=42 AND DetailID1=0
            ' AND DetailID2=0", which selects only the control-level row and none of its detail
            ' rows below it.
            Select Case rows(0).Type
                Case 0
                    ChList = dsoAccounts.AccList.Select("TotalID=" & rows(0).AccID & " AND ControlID=0 AND DetailID1=0 AND DetailID2=0", "Code", DataViewRowState.CurrentRows)
                Case 1
                    ChList = dsoAccounts.AccList.Select("ControlID=" & rows(0).AccID & " AND DetailID1=0 AND DetailID2=0", "Code", DataViewRowState.CurrentRows)
                Case 2
                    ChList = dsoAccounts.AccList.Select("DetailID1=" & rows(0).AccID & " AND DetailID2=0", "Code", DataViewRowState.CurrentRows)
                Case 3
                    ChList = dsoAccounts.AccList.Select("DetailID2=" & rows(0).AccID, "Code", DataViewRowState.CurrentRows)
            End Select
            If ChList.Length > 0 Then Return ChList(0)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Removes spaces from Title, doubles any single quotes, and compares the result with the
    ''' stored TitleNoSpace column. A duplicate title shows a message but still returns the first
    ''' row in Title order.
    ''' </summary>
    Public Shared Function FindAccListRowTitle(ByVal Title As String, Optional ByVal SearchDB As Boolean = True) As AccWinData.dsAccounts.AccListRow
        If Title = String.Empty Then Return Nothing
        Dim rows() As AccWinData.dsAccounts.AccListRow = dsoAccounts.AccList.Select("TitleNoSpace='" & DorraTia.Language.RemoveSpace(Title).Replace("'", "''") & "'", "Title", DataViewRowState.CurrentRows)
        If rows.Length > 0 Then
            If rows.Length > 1 Then DorraTia.DalsaTor.Show("اسم حساب «" & Title & "» تکراری است. ")
            Return rows(0)
        Else : Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Empties dsTemp: both the AccListTemp key cache and every placeholder AccList row built by
    ''' the lookups. After dsoAccounts.AccList is reloaded, cached LocalIDs no longer match.
    ''' FindAccListRow would then report an internal error for each stale entry before dropping it.
    ''' </summary>
    Public Shared Sub FindAccListClearCash()
        dsTemp.Clear()
    End Sub

    ''' <summary>
    ''' A separate dataset, so placeholder rows and cache entries never appear in
    ''' dsoAccounts.AccList. Rows accumulate here until FindAccListClearCash is called.
    ''' </summary>
    Private Shared dsTemp As New AccWinData.dsAccounts
    ''' <summary>
    ''' When True, FindAccListRow records each AccList hit in dsTemp.AccListTemp. Later lookups for
    ''' the same four IDs then go straight to the row by LocalID.
    ''' </summary>
    Public Shared UseAccTemp As Boolean = True

    ''' <summary>
    ''' Increments the numeric part of a code. A fully numeric code is parsed and incremented, so
    ''' leading zeros are lost: "007" becomes "8". Otherwise the first character is kept and the
    ''' rest is incremented recursively: "A41" becomes "A" &amp; "42". When only one non-numeric
    ''' character remains, it becomes "1", so "AB" gives "A1".
    ''' </summary>
    Public Shared Function AddOneToString(ByVal Code As String) As String
        Dim Num As Integer
        If Integer.TryParse(Code, Num) Then
            Return (Num + 1).ToString(String.Empty)
        Else
            If Code.Trim.Length > 1 Then
                Return Code.Substring(0, 1) & AddOneToString(Code.Substring(1))
            Else : Return "1"
            End If
        End If
    End Function


    ''' <summary>
    ''' AccDetail rows with Type 21 are the ones this group of cost-center helpers works with. The
    ''' code is tried both as given and after StandardText normalisation. An ID is returned only
    ''' when exactly one row matches, so both no match and an ambiguous match return 0.
    ''' </summary>
    Public Shared Function FindCostCenter(ByVal Code As String) As Long
        Dim rows() As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.Select("(Code='" & Code & "' OR Code='" & DorraTia.Language.StandardText(Code) & "') AND Type=21")
        If rows.Length = 1 Then Return rows(0).ID Else Return 0
    End Function

    Public Shared Function FindCostCenterByTitle(ByVal Title As String) As Long
        ' Normalises the title with the digit-shape setting from AppConfig, then compares it with
        ' TitleNoSpace among Type 21 rows. It returns 0 unless exactly one row matches.
        Title = DorraTia.Language.StandardText(Title, , AppConfig.Global.ChangeDigitShapes)
        Dim rows() As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.Select("TitleNoSpace='" & Title.Replace("'", "''") & "' AND Type=21")
        If rows.Length = 1 Then Return rows(0).ID Else Return 0
    End Function

    ''' <summary>
    ''' Reverse lookup by primary key. It does not check Type, so any AccDetail ID returns its code,
    ''' and an unknown ID returns an empty string.
    ''' </summary>
    Public Shared Function FindCostCenter(ByVal ID As Long) As String
        Dim row As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.FindByID(ID)
        If row IsNot Nothing Then
            Return row.Code
        End If
        Return String.Empty
    End Function

    Public Shared Function FindCostCenterTitle(ByVal ID As Long) As String
        Dim row As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.FindByID(ID)
        If row IsNot Nothing Then
            Return row.Title
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Tries the code first, but only when it is non-empty, then the title. If both miss, it adds a
    ''' Type 21 AccDetail row and saves it immediately. daDetail.Update sends every pending change
    ''' in AccDetail, not just this row. NewRow.ID is read after the update, so it holds whatever
    ''' the adapter wrote back into the row.
    ''' </summary>
    Public Shared Function FindCostCenter(ByVal Code As String, ByVal Title As String) As Long
        Dim NewID As Long = 0
        If Code.Length > 0 Then NewID = FindCostCenter(Code)
        If NewID > 0 Then Return NewID
        NewID = FindCostCenterByTitle(Title)
        If NewID > 0 Then Return NewID
        Dim NewRow As AccWinData.dsAccounts.AccDetailRow
        NewRow = dsoAccounts.AccDetail.AddAccDetailRow(Code, Title, 21, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(Title))
        daDetail.Update(dsoAccounts.AccDetail)
        Return NewRow.ID
    End Function

    Public Shared Function FindProject(ByVal Code As String) As Long
        ' Same rule as the cost-center lookup, but for Type 22 rows: an ID is returned only for
        ' exactly one match, and 0 otherwise.
        Dim rows() As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.Select("(Code='" & Code & "' OR Code='" & DorraTia.Language.StandardText(Code) & "') AND Type=22")
        If rows.Length = 1 Then Return rows(0).ID Else Return 0
    End Function

    Public Shared Function FindProjectByTitle(ByVal Title As String) As Long
        ' Unlike FindCostCenterByTitle, StandardText is called here without the digit-shape
        ' setting.
        Title = DorraTia.Language.StandardText(Title)
        Dim rows() As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.Select("TitleNoSpace='" & Title.Replace("'", "''") & "' AND Type=22")
        If rows.Length = 1 Then Return rows(0).ID Else Return 0
    End Function

    ''' <summary>
    ''' Same find-or-create order as the cost-center version (code, then title, then a new Type 22
    ''' row saved through daDetail).
    ''' </summary>
    Public Shared Function FindProject(ByVal Code As String, ByVal Title As String) As Long
        Dim NewID As Long = 0
        If Code.Length > 0 Then NewID = FindProject(Code)
        If NewID > 0 Then Return NewID
        NewID = FindProjectByTitle(Title)
        If NewID > 0 Then Return NewID
        Dim NewRow As AccWinData.dsAccounts.AccDetailRow
        NewRow = dsoAccounts.AccDetail.AddAccDetailRow(Code, Title, 22, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(Title))
        daDetail.Update(dsoAccounts.AccDetail)
        Return NewRow.ID
    End Function

    Public Shared Function FindCostCenterIDs(ByVal FromCode As String, ByVal ToCode As String) As String
        Return FindDetailIDs(21, FromCode, ToCode)
    End Function

    Public Shared Function FindProjectIDs(ByVal FromCode As String, ByVal ToCode As String) As String
        Return FindDetailIDs(22, FromCode, ToCode)
    End Function

    ''' <summary>
    ''' Returns a comma-separated list of the IDs of AccDetail rows of the given Type whose Code
    ''' lies between FromCode and ToCode. The bounds are compared as strings, so "10" sorts before
    ''' "9". The list is seeded with -1, so it is never empty. For example, matches with IDs 5 and 9
    ''' give ",-1,5,9", and Substring(1) trims that to "-1,5,9".
    ''' </summary>
    Public Shared Function FindDetailIDs(ByVal Type As Integer, ByVal FromCode As String, ByVal ToCode As String) As String
        Dim rows() As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.Select("Type=" & Type & " and '" & FromCode & "' <= Code  AND  Code <= '" & ToCode & "'")
        Dim result As String = ",-1"
        For Each row As AccWinData.dsAccounts.AccDetailRow In rows
            result &= "," & row.ID
        Next
        Return result.Substring(1)
    End Function

    ''' <summary>
    ''' Resolves four level IDs to an AccList row in three stages: the dsTemp key cache, then an
    ''' exact Select on AccList, then, if SearchDB is set, a placeholder row built from the
    ''' in-memory level tables. SearchDB runs no database query here. A zero TotalID returns Nothing
    ''' immediately.
    ''' </summary>
    Public Shared Function FindAccListRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal SearchDB As Boolean, Optional ByVal ForShow As Boolean = False) As AccWinData.dsAccounts.AccListRow
        If TotalID = 0 Then Return Nothing
        Dim rActTemp As AccWinData.dsAccounts.AccListTempRow
        Dim rAcc As AccWinData.dsAccounts.AccDetailRow
        Dim r As AccWinData.dsAccounts.AccListRow = Nothing
        Dim rows() As AccWinData.dsAccounts.AccListRow

        If UseAccTemp Then
            rActTemp = dsTemp.AccListTemp.FindByTotalIDControlIDDetailID1DetailID2(TotalID, ControlID, DetailID1, DetailID2)

            If rActTemp IsNot Nothing Then
                ' On a cache hit, the row is fetched by its LocalID key without a filtered Select.
                r = dsoAccounts.AccList.FindByLocalID(rActTemp.ID)
                If r IsNot Nothing Then Return r
                If r Is Nothing Then

                    ' The cached LocalID no longer exists in AccList. The stale entry is reported
                    ' and removed, and the search continues with the full Select below.
                    ReportErrors(New NullReferenceException("خطاي داخلي: اطلاعات كمكي در FindAccListRow يافت نشد."), "", True)
                    dsTemp.AccListTemp.Rows.Remove(rActTemp)

                End If
            End If
        End If
        ' Requires an exact match on all four IDs, where zero means that level is absent. The rows
        ' are sorted by Code so the choice among duplicates is repeatable.
        rows = dsoAccounts.AccList.Select("TotalID=" & TotalID & " AND ControlID=" & ControlID & " AND DetailID1=" & DetailID1 & " AND DetailID2=" & DetailID2, "Code", DataViewRowState.CurrentRows)
        If rows.Length > 0 Then
            If rows.Length > 1 Then
                ReportErrors(New NullReferenceException("بيش از يك حساب وجود دارد:TotalID=" & TotalID & " AND ControlID=" & ControlID & " AND DetailID1=" & DetailID1 & " AND DetailID2=" & DetailID2), "", True)
            End If
            ' When there are duplicates, the last row by Code is used and cached, so later calls
            ' return the same row without another Select.
            If UseAccTemp Then dsTemp.AccListTemp.AddAccListTempRow(rows(rows.Length - 1).LocalID, rows(rows.Length - 1).TotalID, rows(rows.Length - 1).ControlID, rows(rows.Length - 1).DetailID1, rows(rows.Length - 1).DetailID2)
            r = rows(rows.Length - 1)
            Return r
        End If

        ' The account is not in AccList. A new placeholder row is added to dsTemp.AccList on every
        ' call that gets this far, and it takes the Title of the deepest non-zero level. For the
        ' detail levels, control and total, Code holds only that single level's code, not the
        ' joined code; a DetailID2 placeholder gets no Code.
        If SearchDB Then
            If UseAccTemp OrElse r Is Nothing Then
                r = dsTemp.AccList.AddAccListRow(TotalID, ControlID, DetailID1, DetailID2, String.Empty, String.Empty, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, 0, String.Empty, String.Empty, 0, 0, 0, 0, 0)
            End If

            ' A non-zero ID whose level row is missing returns Nothing, even though the
            ' placeholder row has already been added to dsTemp.
            If DetailID2 > 0 Then
                rAcc = dsoAccounts.AccDetail.FindByID(DetailID2)
                If rAcc IsNot Nothing Then
                    r.Title = rAcc.Title
                    Return r
                Else
                    Return Nothing
                End If
            ElseIf DetailID1 > 0 Then
                rAcc = dsoAccounts.AccDetail.FindByID(DetailID1)
                If rAcc IsNot Nothing Then
                    r.Title = rAcc.Title
                    r.Code = rAcc.Code
                    Return r
                Else
                    Return Nothing
                End If
            ElseIf ControlID > 0 Then
                Dim rAccControl As AccWinData.dsAccounts.AccControlRow = dsoAccounts.AccControl.FindByID(ControlID)
                If rAccControl IsNot Nothing Then
                    r.Title = rAccControl.Title
                    r.Code = rAccControl.Code
                    Return r
                Else
                    Return Nothing
                End If
            ElseIf TotalID > 0 Then
                Dim rAccTotal As AccWinData.dsAccounts.AccTotalRow = dsoAccounts.AccTotal.FindByID(TotalID)
                If rAccTotal IsNot Nothing Then
                    r.Title = rAccTotal.Title
                    r.Code = rAccTotal.Code
                    Return r
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Else
            ' ForShow returns a placeholder filled with masking characters in Code and Title
            ' instead of Nothing, so a display can show that an account exists without naming it.
            If ForShow Then
                Return dsTemp.AccList.AddAccListRow(TotalID, ControlID, DetailID1, DetailID2, "#####", "**********************", 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, 0, String.Empty, String.Empty, 0, 0, 0, 0, 0)
            Else
                Return Nothing
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the filter only from non-zero IDs, so a zero acts as "any value" at that level. For
    ''' example, TotalID 3, ControlID 0 and DetailID1 7 give "TotalID=3 AND DetailID1=7". A row is
    ''' returned only when exactly one matches.
    ''' </summary>
    Public Shared Function FindAccListRowLevelFree(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As AccWinData.dsAccounts.AccListRow
        Dim CommonText As String = String.Empty
        If TotalID > 0 Then CommonText &= " AND TotalID=" & TotalID
        If ControlID > 0 Then CommonText &= " AND ControlID=" & ControlID
        If DetailID1 > 0 Then CommonText &= " AND DetailID1=" & DetailID1
        If DetailID2 > 0 Then CommonText &= " AND DetailID2=" & DetailID2
        ' Removes the leading " AND " (five characters) from the first clause. When all IDs are
        ' zero, the filter stays empty, Select returns every row, and the result is non-Nothing
        ' only if AccList holds a single row.
        If CommonText.StartsWith(" AND ") Then CommonText = CommonText.Substring(5)
        Dim rows() As AccWinData.dsAccounts.AccListRow
        Dim r As AccWinData.dsAccounts.AccListRow
        rows = dsoAccounts.AccList.Select(CommonText, "Code", DataViewRowState.CurrentRows)
        If rows.Length = 1 Then
            r = rows(0)
            Return r
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Maps an account given by IDs in dsSource to the matching account in dsoAccounts, matching by
    ''' codes and titles and creating any missing levels. The ByRef IDs are replaced by the local
    ''' IDs. It returns False, with the IDs unchanged, when any non-zero ID is missing from
    ''' dsSource. A zero TotalID returns True without doing anything.
    ''' </summary>
    Public Shared Function FindOrCreateAccount(ByRef dsSource As AccWinData.dsAccounts, ByRef TotalID As Long, ByRef ControlID As Long, ByRef DetailID1 As Long, ByRef DetailID2 As Long) As Boolean
        If TotalID > 0 Then
            Dim CodeTotal, CodeControl, Codedetail1, CodeDetail2 As String
            Dim TitleTotal, TitleControl, TitleDetail1, TitleDetail2 As String
            Dim rowTotal As AccWinData.dsAccounts.AccTotalRow
            Dim rowControl As AccWinData.dsAccounts.AccControlRow
            Dim rowDetail1 As AccWinData.dsAccounts.AccDetailRow
            Dim rowDetail2 As AccWinData.dsAccounts.AccDetailRow
            rowTotal = dsSource.AccTotal.FindByID(TotalID)
            rowControl = dsSource.AccControl.FindByID(ControlID)
            rowDetail1 = dsSource.AccDetail.FindByID(DetailID1)
            rowDetail2 = dsSource.AccDetail.FindByID(DetailID2)
            If rowTotal IsNot Nothing Then
                CodeTotal = rowTotal.Code
                TitleTotal = rowTotal.Title
            Else
                ' TotalID is always positive inside this block, so a total missing from dsSource
                ' always ends the call with False.
                If TotalID > 0 Then Return False
                CodeTotal = String.Empty
                TitleTotal = String.Empty
            End If
            If rowControl IsNot Nothing Then
                CodeControl = rowControl.Code
                TitleControl = rowControl.Title
            Else
                If ControlID > 0 Then Return False
                CodeControl = String.Empty
                TitleControl = String.Empty
            End If
            If rowDetail1 IsNot Nothing Then
                Codedetail1 = rowDetail1.Code
                TitleDetail1 = rowDetail1.Title
            Else
                If DetailID1 > 0 Then Return False
                Codedetail1 = String.Empty
                TitleDetail1 = String.Empty
            End If
            If rowDetail2 IsNot Nothing Then
                CodeDetail2 = rowDetail2.Code
                TitleDetail2 = rowDetail2.Title
            Else
                If DetailID2 > 0 Then Return False
                CodeDetail2 = String.Empty
                TitleDetail2 = String.Empty
            End If
            ' If the lookup fails and returns Nothing, the IDs stay as they were, but the function
            ' still returns True.
            Dim row As AccWinData.dsAccounts.AccListRow = FindAccListRow(CodeTotal, CodeControl, Codedetail1, CodeDetail2, TitleTotal, TitleControl, TitleDetail1, TitleDetail2)
            If row IsNot Nothing Then
                TotalID = row.TotalID
                ControlID = row.ControlID
                DetailID1 = row.DetailID1
                DetailID2 = row.DetailID2
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Finds, or creates and saves, the account chain total, control, detail1 and detail2 from
    ''' their codes and titles. Each level is matched first by code and title, then checked for a
    ''' link to its parent in the AccTotalControl, AccControlDetail and AccDetailDetail tables. The
    ''' final row is fetched through the ID-based FindAccListRow. An empty code means the chain
    ''' stops above that level.
    ''' </summary>
    Public Shared Function FindAccListRow(ByVal CodeTotal As String, ByVal CodeControl As String, ByVal CodeDetail1 As String, ByVal CodeDetail2 As String, ByVal TitleTotal As String, ByVal TitleControl As String, ByVal TitleDetail1 As String, ByVal TitleDetail2 As String) As AccWinData.dsAccounts.AccListRow

        Dim NewTotal As Boolean = False
        Dim NewControl As Boolean = False
        Dim NewDetail As Boolean = False
        Dim NewDetail2 As Boolean = False

        Dim rows() As AccWinData.dsAccounts.AccTotalRow = Nothing
        Dim rowsControl() As AccWinData.dsAccounts.AccControlRow = Nothing
        Dim rowsDetail() As AccWinData.dsAccounts.AccDetailRow = Nothing
        Dim rowsDetail2() As AccWinData.dsAccounts.AccDetailRow = Nothing

        Dim rowTotal As AccWinData.dsAccounts.AccTotalRow = Nothing
        Dim rowControl As AccWinData.dsAccounts.AccControlRow = Nothing
        Dim rowDetail As AccWinData.dsAccounts.AccDetailRow = Nothing
        Dim rowDetail2 As AccWinData.dsAccounts.AccDetailRow = Nothing

        Dim strSelect As String
        Dim r As AccWinData.dsAccounts.AccListRow = Nothing

        Try

            ' Titles are normalised the same way the stored titles were, so the comparisons below
            ' compare like with like.
            TitleTotal = DorraTia.Language.StandardText(TitleTotal, , AppConfig.Global.ChangeDigitShapes)
            TitleControl = DorraTia.Language.StandardText(TitleControl, , AppConfig.Global.ChangeDigitShapes)
            TitleDetail1 = DorraTia.Language.StandardText(TitleDetail1, , AppConfig.Global.ChangeDigitShapes)
            TitleDetail2 = DorraTia.Language.StandardText(TitleDetail2, , AppConfig.Global.ChangeDigitShapes)

            ' The total is matched by code first and by exact title second, and the first match is
            ' used. If neither matches, a new AccTotal row is added and marked for saving.
            rows = dsoAccounts.AccTotal.Select("Code='" & CodeTotal & "'")
            If rows.Length <= 0 Then rows = dsoAccounts.AccTotal.Select("Title='" & TitleTotal & "'")
            If rows.Length <= 0 Then
                rowTotal = dsoAccounts.AccTotal.AddAccTotalRow(CodeTotal, TitleTotal, -1, 0, String.Empty, 0L, 0D, 0D, Now, PublicValues.CurUser.ID, String.Empty, RemoveSpace(TitleTotal))
                NewTotal = True
            Else
                rowTotal = rows(0)
            End If
            If CodeControl.Length > 0 Then
                strSelect = "Code='" & CodeControl & "'"
                If TitleControl.Length > 0 Then strSelect &= " AND Title = '" & TitleControl & "'"
                rowsControl = dsoAccounts.AccControl.Select(strSelect)
                If rowsControl.Length < 1 Then
                    ' When code and title miss, it looks for title variants of the form "Title
                    ' X<n>" that an earlier call made to keep titles unique. A title containing
                    ' "*" skips this step, because "*" is a wildcard in LIKE.
                    If Not TitleControl.Contains("*") Then rowsControl = dsoAccounts.AccControl.Select("Title Like '" & TitleControl & " X%'")
                    If rowsControl.Length > 0 Then
                        ' Searches downward from one past the number of variants for a variant
                        ' with the same code. For example, with "Cash X1", "Cash X2" and "Cash X3"
                        ' it tries X4 first, then finds X3. If it finds none, the loop stops once
                        ' j reaches 0.
                        Dim j As Integer = rowsControl.Length + 1
                        rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " X" & j.ToString & "'")
                        Do Until rowsControl.Length > 0 Or j <= 0
                            j -= 1
                            rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " X" & j.ToString & "'")
                        Loop
                    End If
                End If
                ' No usable control exists, so a title unused by any control is chosen by
                ' appending " X1", " X2" and so on. For example, if "Cash" and "Cash X1" both
                ' exist, i ends at 2 and the new title is "Cash X2". The new control is then
                ' linked to the total.
                If rowsControl.Length <= 0 Then
                    rowsControl = dsoAccounts.AccControl.Select("Title='" & TitleControl & "'")
                    Dim i As Integer = 0
                    Do Until rowsControl.Length <= 0
                        i += 1
                        rowsControl = dsoAccounts.AccControl.Select("Title='" & TitleControl & " X" & i.ToString & "'")
                    Loop
                    If i > 0 Then
                        TitleControl &= " X" & i.ToString
                    End If

                    rowControl = dsoAccounts.AccControl.AddAccControlRow(CodeControl, TitleControl, -1, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(TitleControl))
                    dsoAccounts.AccTotalControl.AddAccTotalControlRow(rowTotal, rowControl)
                    NewControl = True
                Else
                    ' Among the candidates, it picks the first one already linked to this total.
                    For Each rw As AccWinData.dsAccounts.AccControlRow In rowsControl
                        Dim o() As System.Data.DataRow = dsoAccounts.AccTotalControl.Select("TotalID=" & rowTotal.ID & "AND ControlID=" & rw.ID)
                        If o.Length > 0 Then
                            rowControl = rw
                            Exit For
                        End If
                    Next
                    ' No candidate belongs to this total. A control that matches the code and
                    ' title, or an older "1X" to "5X" title variant, is reused and linked to this
                    ' total as well. Only when none exists is a new control created, with "X"
                    ' appended to its title until the title is unused.
                    If rowControl Is Nothing Then
                        rowsControl = dsoAccounts.AccControl.Select(strSelect)
                        If rowsControl.Length = 0 Then rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " 1X'")
                        If rowsControl.Length = 0 Then rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " 2X'")
                        If rowsControl.Length = 0 Then rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " 3X'")
                        If rowsControl.Length = 0 Then rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " 4X'")
                        If rowsControl.Length = 0 Then rowsControl = dsoAccounts.AccControl.Select("Code='" & CodeControl & "' AND Title = '" & TitleControl & " 5X'")

                        If rowsControl.Length > 0 Then
                            rowControl = rowsControl(0)
                        Else
                            rowsControl = dsoAccounts.AccControl.Select("Title='" & TitleControl & "'")
                            Do Until rowsControl.Length <= 0
                                TitleControl &= "X"
                                rowsControl = dsoAccounts.AccControl.Select("Title='" & TitleControl & "'")
                            Loop
                            rowControl = dsoAccounts.AccControl.AddAccControlRow(CodeControl, TitleControl, -1, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(TitleControl))
                        End If
                        dsoAccounts.AccTotalControl.AddAccTotalControlRow(rowTotal, rowControl)
                        NewControl = True
                    End If
                End If
            End If

            ' The detail level needs rowControl. A detail code with no control code leaves
            ' rowControl Nothing, the dereference below throws, and the Catch returns Nothing. A
            ' missing detail with no title returns Nothing straight away, leaving rows already
            ' added for higher levels pending and unsaved in dsoAccounts.
            If CodeDetail1.Length > 0 Then
                strSelect = "Code='" & CodeDetail1 & "'"
                If TitleDetail1.Length > 0 Then strSelect &= " AND Title = '" & TitleDetail1 & "'"
                rowsDetail = dsoAccounts.AccDetail.Select(strSelect)
                If rowsDetail.Length <= 0 Then
                    If TitleDetail1.Length > 0 Then
                        rowDetail = dsoAccounts.AccDetail.AddAccDetailRow(CodeDetail1, TitleDetail1, -1, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(TitleDetail1))
                        dsoAccounts.AccControlDetail.AddAccControlDetailRow(rowControl, rowDetail)
                        NewDetail = True
                    Else : Return Nothing
                    End If
                Else
                    ' There is no Exit For here, so when several matches are linked to this
                    ' control, the last one wins.
                    For Each rw As AccWinData.dsAccounts.AccDetailRow In rowsDetail
                        Dim o() As System.Data.DataRow = dsoAccounts.AccControlDetail.Select("ControlID=" & rowControl.ID & "AND DETAILID=" & rw.ID)
                        If o.Length > 0 Then rowDetail = rw
                    Next
                    ' No match is linked to this control, so the first match by code and title is
                    ' reused and linked. A new row is created only when the selection comes back
                    ' empty.
                    If rowDetail Is Nothing Then
                        rowsDetail = dsoAccounts.AccDetail.Select(strSelect)
                        If rowsDetail.Length > 0 Then
                            rowDetail = rowsDetail(0)
                        Else
                            rowDetail = dsoAccounts.AccDetail.AddAccDetailRow(CodeDetail1, TitleDetail1, -1, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(TitleDetail1))
                        End If
                        dsoAccounts.AccControlDetail.AddAccControlDetailRow(rowControl, rowDetail)
                        NewDetail = True
                    End If
                End If
            End If

            ' Same pattern as detail1, with AccDetailDetail linking the detail1 row to the detail2
            ' row.
            If CodeDetail2.Length > 0 Then
                strSelect = "Code='" & CodeDetail2 & "'"
                If TitleDetail2.Length > 0 Then strSelect &= " AND Title='" & TitleDetail2 & "'"
                rowsDetail2 = dsoAccounts.AccDetail.Select(strSelect)
                If rowsDetail2.Length <= 0 Then
                    If TitleDetail2.Length > 0 Then

                        rowDetail2 = dsoAccounts.AccDetail.AddAccDetailRow(CodeDetail2, TitleDetail2, -1, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(TitleDetail2))
                        dsoAccounts.AccDetailDetail.AddAccDetailDetailRow(rowDetail, rowDetail2)
                        NewDetail2 = True
                    Else : Return Nothing
                    End If
                Else
                    For Each rw As AccWinData.dsAccounts.AccDetailRow In rowsDetail2
                        Dim o() As System.Data.DataRow = dsoAccounts.AccDetailDetail.Select("DetailID1=" & rowDetail.ID & "AND DETAILID2=" & rw.ID)
                        If o.Length > 0 Then rowDetail2 = rw
                    Next
                    ' No match is linked to this detail1. A match is reused only if it is not
                    ' rowDetail itself and is not already a parent in AccDetailDetail. Otherwise a
                    ' new AccDetail row is created. In both cases a new link row is added, which
                    ' is why NewDetail2 ends up True.
                    If rowDetail2 Is Nothing Then
                        rowsDetail2 = dsoAccounts.AccDetail.Select(strSelect)
                        NewDetail2 = True
                        If rowsDetail2.Length > 0 Then
                            Dim cnt As Integer = 0
                            For Each rw As AccWinData.dsAccounts.AccDetailRow In rowsDetail2
                                rowDetail2 = rw
                                If rowDetail2.ID <> rowDetail.ID Then
                                    If dsoAccounts.AccDetailDetail.Select("DetailID1=" & rowDetail2.ID).Length = 0 Then
                                        NewDetail2 = False
                                        Exit For
                                    End If
                                End If
                                cnt += 1
                            Next
                        End If
                        If NewDetail2 Then rowDetail2 = dsoAccounts.AccDetail.AddAccDetailRow(CodeDetail2, TitleDetail2, -1, 0, String.Empty, 0, 0, Now, PublicValues.CurUser.ID, True, String.Empty, RemoveSpace(TitleDetail2))
                        dsoAccounts.AccDetailDetail.AddAccDetailDetailRow(rowDetail, rowDetail2)
                        NewDetail2 = True
                    End If
                End If
            End If

            ' Saves parent tables before the link tables that reference them: totals, then
            ' controls and their links, then AccDetail once for both detail levels, then both
            ' detail link tables. Each new level also gets an AccList row whose Code joins the
            ' trimmed level codes with Common.CodeSeparator; for example, "1", "02" and "003"
            ' become "1" & sep & "02" & sep & "003".
            If NewTotal OrElse NewControl OrElse NewDetail OrElse NewDetail2 Then
                If NewTotal Then
                    daTotal.Update(dsoAccounts.AccTotal)
                    ' rowTotal.ID is read after the update, so the AccList row gets the ID the
                    ' adapter wrote back. The colour columns are then set to DBNull so display
                    ' defaults apply.
                    r = dsoAccounts.AccList.AddAccListRow(rowTotal.ID, 0, 0, 0, rowTotal.Code.Trim, rowTotal.Title, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, -1, rowTotal.TitleNoSpace, String.Empty, 0, 0, 0, 0, rowTotal.CreditType)
                    r.SetBackColorNull()
                    r.SetForeColorNull()
                End If
                If NewControl Then
                    daControl.Update(dsoAccounts.AccControl)
                    daTotalControl.Update(dsoAccounts.AccTotalControl)
                    r = dsoAccounts.AccList.AddAccListRow(rowTotal.ID, rowControl.ID, 0, 0, rowTotal.Code.Trim & Common.CodeSeparator & rowControl.Code.Trim, rowControl.Title, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, -1, rowControl.TitleNoSpace, String.Empty, 0, 0, 0, 0, rowControl.CreditType)
                    r.SetBackColorNull()
                    r.SetForeColorNull()
                End If
                If NewDetail OrElse NewDetail2 Then
                    daDetail.Update(dsoAccounts.AccDetail)
                End If
                If NewDetail Then
                    daControlDetail.Update(dsoAccounts.AccControlDetail)
                    r = dsoAccounts.AccList.AddAccListRow(rowTotal.ID, rowControl.ID, rowDetail.ID, 0, rowTotal.Code.Trim & Common.CodeSeparator & rowControl.Code.Trim & Common.CodeSeparator & rowDetail.Code.Trim, rowDetail.Title, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, -1, rowDetail.TitleNoSpace, String.Empty, 0, 0, 0, 0, rowDetail.CreditType)
                    r.SetBackColorNull()
                    r.SetForeColorNull()
                End If
                If NewDetail2 Then
                    daDetailDetail.Update(dsoAccounts.AccDetailDetail)
                    r = dsoAccounts.AccList.AddAccListRow(rowTotal.ID, rowControl.ID, rowDetail.ID, rowDetail2.ID, rowTotal.Code.Trim & Common.CodeSeparator & rowControl.Code.Trim & Common.CodeSeparator & rowDetail.Code.Trim & Common.CodeSeparator & rowDetail2.Code.Trim, rowDetail2.Title, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, -1, rowDetail2.TitleNoSpace, String.Empty, 0, 0, 0, 0, rowDetail2.CreditType)
                    r.SetBackColorNull()
                    r.SetForeColorNull()
                End If

            End If

            ' The returned row always comes from the ID-based lookup for the deepest resolved
            ' level. It may therefore be an existing, cached or placeholder row rather than the r
            ' added above.
            If rowDetail2 IsNot Nothing Then
                r = FindAccListRow(rowTotal.ID, rowControl.ID, rowDetail.ID, rowDetail2.ID, True, False)
            ElseIf rowDetail IsNot Nothing Then
                r = FindAccListRow(rowTotal.ID, rowControl.ID, rowDetail.ID, 0, True, False)
            ElseIf rowControl IsNot Nothing Then
                r = FindAccListRow(rowTotal.ID, rowControl.ID, 0, 0, True, False)
            Else
                r = FindAccListRow(rowTotal.ID, 0, 0, 0, True, False)
            End If

        Catch ex As Exception
            r = Nothing
            ReportErrors(ex, "", True)
            ' RejectChanges discards every uncommitted change in dsoAccounts, including changes
            ' made before this call. Rows already written by an earlier Update in this call have
            ' been accepted and are not rolled back.
            dsoAccounts.RejectChanges()
        End Try
        Return r

    End Function

    ''' <summary>
    ''' Matches codes by prefix and/or suffix with LIKE. For example, StartCode "1" and EndCode "5"
    ''' give "Code Like '1%' AND Code like '%5'". With no sort order given, it returns the last row
    ''' in Select's result.
    ''' </summary>
    Public Shared Function FindAccListRow(ByVal StartCode As String, ByVal EndCode As String) As AccWinData.dsAccounts.AccListRow
        Dim strSelect As String = String.Empty
        If StartCode.Trim.Length <= 0 AndAlso EndCode.Trim.Length <= 0 Then Return Nothing
        If StartCode.Trim.Length > 0 Then strSelect = "Code Like '" & StartCode.Trim & "%'"
        If StartCode.Trim.Length > 0 AndAlso EndCode.Trim.Length > 0 Then strSelect &= " AND "
        If EndCode.Trim.Length > 0 Then strSelect &= "Code like '%" & EndCode.Trim & "'"
        Dim rows() As AccWinData.dsAccounts.AccListRow
        rows = dsoAccounts.AccList.Select(strSelect)
        If rows.Length > 0 Then Return rows(rows.Length - 1)
        Return Nothing
    End Function

    Public Shared Function FindAccListRow(ByVal Code As String, Optional ByVal SearchDB As Boolean = True) As AccWinData.dsAccounts.AccListRow
        If Code.Trim.Length <= 0 Then Return Nothing
        Dim rows() As AccWinData.dsAccounts.AccListRow
        ' With no wildcard in Code this is an exact match; a caller can pass "%" or "*" to get
        ' pattern matching instead.
        rows = dsoAccounts.AccList.Select("Code Like '" & Code.Trim & "'")
        If rows.Length > 0 Then Return rows(rows.Length - 1)
        ' On a miss, FindAccountID splits the code into level IDs. A placeholder row is then built
        ' in dsTemp with only Title copied from the deepest non-zero level. The placeholder stays
        ' in dsTemp even when the function returns Nothing.
        If SearchDB Then
            Dim TotalID As Long, ControlID As Long, DetailID1 As Long, DetailID2 As Long
            FindAccountID(Code, TotalID, ControlID, DetailID1, DetailID2)
            Dim r As AccWinData.dsAccounts.AccListRow = dsTemp.AccList.AddAccListRow(TotalID, ControlID, DetailID1, DetailID2, String.Empty, String.Empty, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, 0, String.Empty, String.Empty, 0, 0, 0, 0, 0)
            If DetailID2 > 0 Then
                Dim rowDetailDetail2 As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.FindByID(DetailID2)
                If rowDetailDetail2 IsNot Nothing Then
                    r.Title = rowDetailDetail2.Title
                    Return r
                Else
                    Return Nothing
                End If
            ElseIf DetailID1 > 0 Then
                Dim rowDetailDetail As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.FindByID(DetailID1)
                If rowDetailDetail IsNot Nothing Then
                    r.Title = rowDetailDetail.Title
                    Return r
                Else
                    Return Nothing
                End If
            ElseIf ControlID > 0 Then
                Dim rowControl As AccWinData.dsAccounts.AccControlRow = dsoAccounts.AccControl.FindByID(ControlID)
                If rowControl IsNot Nothing Then
                    r.Title = rowControl.Title
                    Return r
                Else
                    Return Nothing
                End If
            ElseIf TotalID > 0 Then
                Dim rowComm As AccWinData.dsAccounts.AccTotalRow = dsoAccounts.AccTotal.FindByID(TotalID)
                If rowComm IsNot Nothing Then
                    r.Title = rowComm.Title
                    Return r
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Else : Return Nothing
        End If
    End Function

    Public Shared Function FindAccListRow(ByVal Code As String, ByVal Type As AccTypes.AccType) As AccWinData.dsAccounts.AccListRow
        If Code.Trim.Length <= 0 Then Return Nothing
        Dim rows() As AccWinData.dsAccounts.AccListRow
        ' Also filters on the account type, and returns a row only for exactly one match.
        rows = dsoAccounts.AccList.Select("Code Like '" & Code.Trim & "' AND Type=" & CInt(Type))
        If rows.Length = 1 Then Return rows(0)
        Return Nothing
    End Function

    Public Shared Function FindAccListRow(ByVal Account As AccConfigurationValues.Account, ByVal SearchDB As Boolean, ByVal ForShow As Boolean) As AccWinData.dsAccounts.AccListRow
        ' Unpacks the configured account into its four IDs and forwards the flags unchanged.
        Return FindAccListRow(Account.TotalID, Account.ControlID, Account.DetailID1, Account.DetailID2, SearchDB, ForShow)
    End Function

    ''' <summary>
    ''' Returns True for any account when the current user has no AccountNotViewFilter. Otherwise
    ''' the account counts as present when AccList holds a row matching its non-zero IDs. If no row
    ''' matches, it still counts as present when its highest non-zero level has no child links. For
    ''' example, total 4 missing from AccList gives True with no AccTotalControl row for TotalID 4,
    ''' and False once a control is linked to it.
    ''' </summary>
    Public Shared Function ExistAccListRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As Boolean
        If PublicValues.CurUser.Access.AccountNotViewFilter.Trim.Length <= 0 Then
            Return True
        End If
        Dim cmnd As String = "1=1"
        If TotalID > 0 Then cmnd &= " AND TotalID=" & TotalID
        If ControlID > 0 Then cmnd &= " AND ControlID=" & ControlID
        If DetailID1 > 0 Then cmnd &= " AND DetailID1=" & DetailID1
        If DetailID2 > 0 Then cmnd &= " AND DetailID2=" & DetailID2
        ExistAccListRow = dsoAccounts.AccList.Select(cmnd).Length > 0
        If Not ExistAccListRow Then
            If TotalID > 0 Then
                ExistAccListRow = dsoAccounts.AccTotalControl.Select("TotalID=" & TotalID).Length <= 0
            ElseIf ControlID > 0 Then
                ExistAccListRow = dsoAccounts.AccTotalControl.Select("ControlID=" & ControlID).Length <= 0
            ElseIf DetailID1 > 0 Then
                ExistAccListRow = dsoAccounts.AccControlDetail.Select("DetailID=" & DetailID1).Length <= 0
            ElseIf DetailID2 > 0 Then
                ExistAccListRow = dsoAccounts.AccDetailDetail.Select("DetailID1=" & DetailID2).Length <= 0
            Else : ExistAccListRow = False
            End If
        Else : Return True
        End If
    End Function

    ''' <summary>
    ''' Zero IDs act as wildcards, so a total ID alone returns every AccList row under that total.
    ''' On a miss with SearchDB, "Dim rowList(1)" creates two slots, and only index 0 receives the
    ''' placeholder row; index 1 stays Nothing.
    ''' </summary>
    Public Shared Function FindAccListRows(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, Optional ByVal SearchDB As Boolean = True) As AccWinData.dsAccounts.AccListRow()
        Dim cmnd As String = "1=1"
        If TotalID > 0 Then cmnd &= " AND TotalID=" & TotalID
        If ControlID > 0 Then cmnd &= " AND ControlID=" & ControlID
        If DetailID1 > 0 Then cmnd &= " AND DetailID1=" & DetailID1
        If DetailID2 > 0 Then cmnd &= " AND DetailID2=" & DetailID2
        Dim r() As AccWinData.dsAccounts.AccListRow = dsoAccounts.AccList.Select(cmnd)
        If r.Length > 0 Then Return r
        If SearchDB Then
            Dim rowList(1) As AccWinData.dsAccounts.AccListRow
            rowList(0) = dsTemp.AccList.AddAccListRow(TotalID, ControlID, DetailID1, DetailID2, String.Empty, String.Empty, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, 0, String.Empty, String.Empty, 0, 0, 0, 0, 0)
            If DetailID2 > 0 Then
                Dim rowDetailDetail2 As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.FindByID(DetailID2)
                If rowDetailDetail2 IsNot Nothing Then
                    rowList(0).Title = rowDetailDetail2.Title
                    Return rowList
                Else : Return Nothing
                End If
            ElseIf DetailID1 > 0 Then
                Dim rowDetailDetail As AccWinData.dsAccounts.AccDetailRow = dsoAccounts.AccDetail.FindByID(DetailID1)
                If rowDetailDetail IsNot Nothing Then
                    rowList(0).Title = rowDetailDetail.Title
                    Return rowList
                Else : Return Nothing
                End If
            ElseIf ControlID > 0 Then
                Dim rowControl As AccWinData.dsAccounts.AccControlRow = dsoAccounts.AccControl.FindByID(ControlID)
                If rowControl IsNot Nothing Then
                    rowList(0).Title = rowControl.Title
                    Return rowList
                Else : Return Nothing
                End If
            ElseIf TotalID > 0 Then
                Dim rowComm As AccWinData.dsAccounts.AccTotalRow = dsoAccounts.AccTotal.FindByID(TotalID)
                If rowComm IsNot Nothing Then
                    rowList(0).Title = rowComm.Title
                    Return rowList
                Else : Return Nothing
                End If
            Else : Return Nothing
            End If
        Else : Return Nothing
        End If
    End Function

    ''' <summary>
    ''' An exact primary-key lookup on the shared totals table; an account with no row gets zero
    ''' debit and zero credit.
    ''' </summary>
    Public Shared Sub FindAccValue(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByRef Debit As Decimal, ByRef Credit As Decimal)
        Dim r As AccWinData.dsDoc.AccValuesInDocsRow = dtAccValuesInDocs.FindByTotalIDControlIDDetailID1DetailID2(TotalID, ControlID, DetailID1, DetailID2)
        If r Is Nothing Then
            Credit = 0
            Debit = 0
        Else
            Credit = r.Credit
            Debit = r.Debit
        End If
    End Sub

    ''' <summary>
    ''' Sums Debit and Credit over the matching rows. With NotSumSubs False, zero IDs are left out
    ''' of the filter, so sub-accounts are included: TotalID 3 alone sums every row under total 3.
    ''' With NotSumSubs True, all four levels are compared, zeros included, so only the exact
    ''' account counts. A Nothing table is replaced by the shared table and, being ByRef, handed
    ''' back to the caller.
    ''' </summary>
    Public Shared Sub FindValues(ByRef dt As AccWinData.dsDoc.AccValuesInDocsDataTable, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByRef Debit As Decimal, ByRef Credit As Decimal, ByVal NotSumSubs As Boolean)
        Dim cmnd As String = "1=1"
        If dt Is Nothing Then dt = dtAccValuesInDocs
        If NotSumSubs Or TotalID > 0 Then cmnd &= " AND TotalID=" & TotalID
        If NotSumSubs Or ControlID > 0 Then cmnd &= " AND ControlID=" & ControlID
        If NotSumSubs Or DetailID1 > 0 Then cmnd &= " AND DetailID1=" & DetailID1
        If NotSumSubs Or DetailID2 > 0 Then cmnd &= " AND DetailID2=" & DetailID2

        Dim rows() As AccWinData.dsDoc.AccValuesInDocsRow = dt.Select(cmnd)
        Credit = 0
        Debit = 0
        For Each r As AccWinData.dsDoc.AccValuesInDocsRow In rows
            Credit += r.Credit
            Debit += r.Debit
        Next
    End Sub

    ''' <summary>
    ''' Gets one account's debit and credit from the AccGetValues stored procedure. The Code is
    ''' first split into level IDs. If no result row comes back, Debit and Credit keep the values
    ''' the caller passed in.
    ''' </summary>
    Public Shared Sub GetAccountValues(ByVal Code As String, ByVal StartdDate As Date, ByVal EndDate As Date, ByVal CostCenterID As Long, ByVal ProjectID As Long, ByRef Debit As Decimal, ByRef Credit As Decimal, ByVal UseInitial As Boolean, ByVal UseFinal As Boolean)
        Dim TotalID As Long, ControlID As Long, DetailID1 As Long, DetailID2 As Long
        FindAccountID(Code, TotalID, ControlID, DetailID1, DetailID2)
        ' An unset date equals Date.MinValue, which SQL DateTime cannot store, so the start is
        ' moved to 1800-01-01.
        If StartdDate = Nothing Then StartdDate = New Date(1800, 1, 1)
        Dim cmnd As New SqlCommand("AccGetValues", MainConnection)
        ' The command timeout is set equal to the connection's connect timeout.
        cmnd.CommandTimeout = cmnd.Connection.ConnectionTimeout
        cmnd.CommandType = CommandType.StoredProcedure
        cmnd.Parameters.Add("@TotalID", SqlDbType.BigInt).Value = TotalID
        cmnd.Parameters.Add("@ControlID", SqlDbType.BigInt).Value = ControlID
        cmnd.Parameters.Add("@DetailID1", SqlDbType.BigInt).Value = DetailID1
        cmnd.Parameters.Add("@DetailID2", SqlDbType.BigInt).Value = DetailID2
        cmnd.Parameters.Add("@ByDate", SqlDbType.Bit)
        ' Dates are passed as formatted strings, so any time of day is dropped.
        cmnd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = StartdDate.ToString("yyyy/MM/dd")
        cmnd.Parameters.Add("@EndDate", SqlDbType.DateTime).Value = EndDate.ToString("yyyy/MM/dd")
        ' The document-number range 1 to 10000000 is passed as fixed values and does not narrow
        ' the result by number.
        cmnd.Parameters.Add("@StartNum", SqlDbType.BigInt).Value = 1
        cmnd.Parameters.Add("@EndNum", SqlDbType.BigInt).Value = 10000000
        cmnd.Parameters.Add("@UseNote", SqlDbType.Bit)
        cmnd.Parameters.Add("@UsePermanent", SqlDbType.Bit)
        cmnd.Parameters.Add("@UseInitial", SqlDbType.Bit).Value = UseInitial
        cmnd.Parameters.Add("@UseFinal", SqlDbType.Bit).Value = UseFinal
        cmnd.Parameters.Add("@CostCenterID", SqlDbType.BigInt).Value = CostCenterID
        cmnd.Parameters.Add("@ProjectID", SqlDbType.BigInt).Value = ProjectID
        Dim drd As SqlDataReader
        Try

            ' Opens the connection only if it is closed. The Finally below closes it in every case
            ' where it is open, including when it was already open at the start.
            If cmnd.Connection.State <> ConnectionState.Open Then cmnd.Connection.Open()
            drd = cmnd.ExecuteReader
            If drd.Read Then
                Debit = drd("Debit")
                Credit = drd("Credit")
            End If
        Finally
            If cmnd.Connection.State = ConnectionState.Open Then cmnd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure the header and item rows with ID 0 are in ds, loading them from the database if
    ''' they are missing. If either is still missing, the AccAddZeroRows stored procedure runs and
    ''' both are reloaded. cmd must already have an open connection. It is left with CommandType
    ''' Text and the last SELECT as its CommandText. OverwriteChanges replaces any local edits to
    ''' these rows.
    ''' </summary>
    Public Shared Function FillZeroIDs(ds As AccWinData.dsDoc, cmd As SqlCommand) As Boolean
        If ds.AccDocHeader.FindByID(0) Is Nothing Then
            cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
            ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        End If
        If ds.AccDocItem.FindByID(0) Is Nothing Then
            cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
            ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        End If
        If ds.AccDocHeader.FindByID(0) Is Nothing OrElse ds.AccDocItem.FindByID(0) Is Nothing Then
            cmd.CommandText = "AccAddZeroRows"
            cmd.CommandType = CommandType.StoredProcedure
            ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
            ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
            cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
            ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        End If
    End Function

    ''' <summary>
    ''' Same steps as the dsDoc overload, applied to the AccDocHeader and AccDocItem tables of a
    ''' dsFactor.
    ''' </summary>
    Public Shared Function FillZeroIDs(ds As AccWinData.dsFactor, cmd As SqlCommand) As Boolean
        If ds.AccDocHeader.FindByID(0) Is Nothing Then
            cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
            ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        End If
        If ds.AccDocItem.FindByID(0) Is Nothing Then
            cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
            ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        End If
        If ds.AccDocHeader.FindByID(0) Is Nothing OrElse ds.AccDocItem.FindByID(0) Is Nothing Then
            cmd.CommandText = "AccAddZeroRows"
            cmd.CommandType = CommandType.StoredProcedure
            ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
            ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
            cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
            ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        End If
    End Function


    ''' <summary>
    ''' The array has 33 characters. Indexes 17 to 30 are the flags read by SystemAccess and
    ''' HasSystemAccess; the first 17 characters and indexes 31 and 32 are never read by them.
    ''' </summary>
    Private Shared ReadOnly sa() As Char = "This is a Test...AAAAABAAABBABBBA".ToCharArray()
    Public Shared Property SystemAccess() As String
        Get
            ' Returns the 14 flag characters at indexes 17 to 30 as one string.
            Return sa(17) & sa(18) & sa(19) & sa(20) & sa(21) & sa(22) & sa(23) & sa(24) & sa(25) & sa(26) & sa(27) & sa(28) & sa(29) & sa(30)
        End Get
        Set(ByVal value As String)
            ' Writes the value's characters one by one from index 17. A shorter value leaves the
            ' later flags unchanged. Characters beyond 14 land in indexes 31 and 32, and a value
            ' longer than 16 characters throws IndexOutOfRangeException.
            Dim t() As Char = value.ToCharArray
            For i As Integer = 0 To t.Length - 1
                sa(17 + i) = t(i)
            Next
        End Set
    End Property

    ''' <summary>
    ''' A flag is on only when its character is an uppercase "A". Any other character, or a type
    ''' with no case (such as POS), returns False through the default set on the next line.
    ''' </summary>
    Public Shared Function HasSystemAccess(ByVal Type As SystemAccessType) As Boolean
        HasSystemAccess = False
        Select Case Type
            Case SharedData.SystemAccessType.SellFactor : Return sa(17) = "A"c
            Case SharedData.SystemAccessType.Warehouse : Return sa(18) = "A"c
            Case SharedData.SystemAccessType.Cheque : Return sa(19) = "A"c
            Case SharedData.SystemAccessType.F9 : Return sa(20) = "A"c
            Case SharedData.SystemAccessType.CombinedReports : Return sa(21) = "A"c
            Case SharedData.SystemAccessType.Farm : Return sa(22) = "A"c
            Case SharedData.SystemAccessType.Factor : Return sa(23) = "A"c
            Case SharedData.SystemAccessType.IndWarehouse : Return sa(24) = "A"c
            Case SharedData.SystemAccessType.NewFactor : Return sa(25) = "A"c
            Case SharedData.SystemAccessType.Chicken : Return sa(26) = "A"c
            Case SharedData.SystemAccessType.UseDolar : Return sa(27) = "A"c
            Case SharedData.SystemAccessType.Payroll : Return sa(28) = "A"c
            Case SharedData.SystemAccessType.CDC : Return sa(29) = "A"c
            Case SharedData.SystemAccessType.Joojeh : Return sa(30) = "A"c
        End Select
    End Function

    ''' <summary>
    ''' Set by SetHelpFile and exposed unchanged through AutoHelpFile. Nothing in this class opens
    ''' it.
    ''' </summary>
    Private Shared HelpFile As String

    Public Shared ReadOnly Property AutoHelpFile() As String
        Get
            Return HelpFile
        End Get

    End Property

    Public Shared Sub SetHelpFile(ByVal FileName As String)
        HelpFile = FileName
    End Sub

    ''' <summary>
    ''' Opens a file from the Help folder under the application's startup directory through the
    ''' shell, so the program registered for that file type shows it. Any exception from Start or
    ''' WaitForInputIdle shows an error message instead.
    ''' </summary>
    Public Shared Sub ShowHelpFile(ByVal FileName As String)
        Dim Proc As New Process
        Proc.StartInfo.UseShellExecute = True
        Proc.StartInfo.RedirectStandardOutput = False
        Proc.StartInfo.FileName = Application.StartupPath & "\Help\" & FileName
        Try
            Proc.Start()
            Proc.WaitForInputIdle()
        Catch ex As Exception
            DorraTia.azExceptionShow.Show(ex, "خطا در ثبت برنامه", "بنا به دلايلي امكان نمايش راهنما بصورت صفحه كامل نيست." & vbCrLf & "ممكن است برنامه مناسبي براي نمايش فايل html وجود نداشته باشد")
        End Try
        Try
            ' Brings the help window to the front. If no process was started, reading Proc.Id
            ' throws, and the empty Catch ignores it.
            AppActivate(Proc.Id)
        Catch ex As Exception

        End Try

    End Sub
End Class
