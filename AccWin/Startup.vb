Imports System.Data.SqlClient
Imports System.Security.Principal
Imports AccWin.AccTools

''' <summary>
''' The program's start, in the order the main form needs it: the settings AccWinStartup wrote,
''' the connections, the licence check, the login, and the shared data the screens read.
''' </summary>
Public Module Startup
    ''' <summary>
    ''' -N&lt;n&gt; as AccWinStartup passes it on: the number of the last change script, which the
    ''' company's settings keep (Global.LastUsedChangeScript); -1 when none was given, 0 when the
    ''' value was not a number.
    ''' </summary>
    Public LastChangeScript As Integer = -1

    ''' <summary>
    ''' Reads the settings and arguments, makes the connections and runs the licence check. False
    ''' when the check refuses the run (or no connection can be made): the program then stops.
    ''' </summary>
    Public Function Prepare(ByVal Args As IEnumerable(Of String)) As Boolean
        SharedData.CurDataBase = My.Settings.DataBaseName
        SharedData.CurDBServer = My.Settings.DataBaseServer
        SharedData.CurDBUser = My.Settings.DataBaseUser
        SharedData.CurDBPass = AccConfigurationValues.DeCode(My.Settings.DataBasePass)
        SharedData.CurUseSQLUser = My.Settings.DataBaseSQLUser
        SetListColors()
        ' Seconds the new-number notes (TimeMessage) stay; its timer needs a positive value.
        AccToolsSettings.WaitMessageTime = 3
        ' The grids' Excel export sets the thread culture's decimal separators, which Mono's user
        ' culture refuses as read-only: the thread takes a writable copy, as .NET gives it.
        Threading.Thread.CurrentThread.CurrentCulture = CType(Globalization.CultureInfo.CurrentCulture.Clone(), Globalization.CultureInfo)
        For Each Arg As String In Args
            If Arg.ToUpper.StartsWith("-N") AndAlso Not Integer.TryParse(Arg.Substring(2), LastChangeScript) Then
                DorraTia.DalsaTor.Show("مقداری عددی قابل شناسایی نیست. مقدار اشتباه:" & Arg.Substring(2))
            End If
        Next

        SharedData.MainConnection = PublicValues.GetConnection()
        SharedData.LockConnection = PublicValues.GetConnection()
        If SharedData.MainConnection Is Nothing OrElse SharedData.LockConnection Is Nothing Then Return False
        SharedData.LockConnection.Open()

        ' The key Register saved on an earlier run; RegisterKey keeps it only when it is valid.
        RegisterCheck.RegisterKey = GetSetting("AccWin", "Register", "Value", "")
        Return RegisterCheck.CheckRegisteration() >= 0
    End Function

    ''' <summary>
    ''' The lists' and report panels' colours, which AccToolsSettings leaves black for the host to
    ''' set: the plain colours of a grid, and a distinct colour for each kind of marked row.
    ''' </summary>
    Private Sub SetListColors()
        AccToolsSettings.ListBackgroundColor = SystemColors.AppWorkspace
        AccToolsSettings.ListBackColor = SystemColors.Window
        AccToolsSettings.ListAlternationgBackColor = Color.WhiteSmoke
        AccToolsSettings.ListForeColor = SystemColors.WindowText
        AccToolsSettings.ListGridLineColor = SystemColors.ControlDark
        AccToolsSettings.ListHeaderBackColor = SystemColors.Control
        AccToolsSettings.ListHeaderForeColor = SystemColors.ControlText
        AccToolsSettings.ListLocationColor = SystemColors.Highlight
        AccToolsSettings.ListSelectionBackColor = Color.LightSkyBlue
        AccToolsSettings.ListSelectionForeColor = SystemColors.WindowText
        AccToolsSettings.ListSelectionColor1 = Color.Blue
        AccToolsSettings.ListSelectionColor2 = Color.Green
        AccToolsSettings.ListSelectionColor3 = Color.DarkOrange
        AccToolsSettings.ListSelectionColor4 = Color.Purple
        AccToolsSettings.ListSelectionColorRed = Color.Red
        AccToolsSettings.ReportBackColor = SystemColors.Control
        AccToolsSettings.ReportLabel = SystemColors.ControlText
        AccToolsSettings.ReportValue = Color.Navy
    End Sub

    ''' <summary>
    ''' Logs the user in against SecUser; on success he becomes My.User and PublicValues.CurUser.
    ''' </summary>
    Public Function LogIn(ByVal UserName As String, ByVal Password As String) As Boolean
        Dim Identity As New AccIIdentity(UserName, Password)
        If Not Identity.IsAuthenticated Then Return False
        My.User.CurrentPrincipal = New GenericPrincipal(Identity, New String() {Identity.Role.ToString})
        PublicValues.CurUser = New PublicValues.UserInfo With {.ID = Identity.UserID, .Access = Identity.Access, .Title = Identity.DisplayName}
        SecLog.SaveLog(Identity.UserName, SecLog.JournalSectioID.jsLogin)
        Return True
    End Function

    ''' <summary>
    ''' Loads the company settings and the shared lists and adapters, then queues the consistency
    ''' pass.
    ''' </summary>
    Public Sub LoadData()
        SharedData.AppConfig = New AccConfigurationValues
        If LastChangeScript > 0 Then
            SharedData.AppConfig.Global.LastUsedChangeScript = LastChangeScript
            SharedData.AppConfig.Save()
        End If

        With SharedData.dsoAccounts
            SharedData.daTotal = Adapter("AccTotal", .AccTotal)
            SharedData.daControl = Adapter("AccControl", .AccControl)
            SharedData.daDetail = Adapter("AccDetail", .AccDetail)
            SharedData.daTotalControl = Adapter("AccTotalControl", .AccTotalControl)
            SharedData.daControlDetail = Adapter("AccControlDetail", .AccControlDetail)
            SharedData.daDetailDetail = Adapter("AccDetailDetail", .AccDetailDetail)
            SharedData.daPersonInfo = Adapter("AccPersonInfo", .AccPersonInfo)
            SharedData.daWarehouseInfo = Adapter("AccWarehouseInfo", .AccWarehouseInfo)
            SharedData.daCommittee = Adapter("AccCommittee", .AccCommittee)
            FillAccList()
        End With
        SharedData.daSmallLists = Adapter("SmallLists", SharedData.dsoApp.SmallLists)
        SharedData.daUserNotes = Adapter("UserNotes", Nothing)
        SharedData.daDocHeader = Adapter("AccDocHeader", Nothing)
        SharedData.daDocItem = Adapter("AccDocItem", Nothing)
        SharedData.daDocAttach = Adapter("AccDocAttach", Nothing)
        SharedData.daSellFactor = Adapter("AccSellFactor", Nothing)
        SharedData.daSellFactorTrucks = Adapter("AccSellFactorTrucks", Nothing)
        SharedData.daSellFactorShip = Adapter("AccSellFactorShip", Nothing)
        SharedData.daSelAndBuyForm1 = Adapter("AccSelAndBuyForm1", Nothing)
        SharedData.daFactor = Adapter("AccFactor", Nothing)
        SharedData.daFactorDetail = Adapter("AccFactorDetail", Nothing)
        SharedData.daWarehouse = Adapter("AccWarehouse", Nothing)
        SharedData.daWarehouseDetails = Adapter("AccWarehouseDetails", Nothing)
        SharedData.daWarehouseDelivery = Adapter("AccWarehouseDelivery", Nothing)
        SharedData.daWareCount = Adapter("WareCount", Nothing)
        SharedData.daChequeIn = Adapter("AccChequeIn", Nothing)
        SharedData.daChequeInOwner = Adapter("AccChequeInOwner", Nothing)
        SharedData.daChequeInCredit = Adapter("AccChequeInCredit", Nothing)
        SharedData.daChequeInfo = Adapter("AccChequeInfo", Nothing)
        SharedData.daChequeOut = Adapter("AccChequeOut", Nothing)
        SharedData.daChequeOutItemInfo = Adapter("AccChequeOutItemInfo", Nothing)
        SharedData.daChequeOutDebit = Adapter("AccChequeOutDebit", Nothing)
        SharedData.daChequeFree = Adapter("AccChequeFree", Nothing)
        SharedData.daPayedFor.SetConnection(SharedData.MainConnection)
        SharedData.daAccValuesInDocs = New SqlDataAdapter("SELECT TotalID, ControlID, DetailID1, DetailID2, SUM(Debit) AS Debit, SUM(Credit) AS Credit FROM AccDocItem WITH(NOLOCK) WHERE HeaderID > 0 GROUP BY TotalID, ControlID, DetailID1, DetailID2", SharedData.MainConnection)
        SharedData.daAccValuesInDocs.Fill(SharedData.dtAccValuesInDocs)
        Using da As New SqlDataAdapter("SELECT * FROM SecUser WITH(NOLOCK)", SharedData.MainConnection)
            da.Fill(SharedData.dsoUsers.SecUser)
        End Using

        Threading.ThreadPool.QueueUserWorkItem(AddressOf FromMain.CorrectErrors)
    End Sub

    ''' <summary>
    ''' An adapter for the whole of Table, filling Target when one is given. An insert reads the
    ''' new row back, so its identity ID reaches the dataset.
    ''' </summary>
    Private Function Adapter(ByVal Table As String, ByVal Target As DataTable) As SqlDataAdapter
        Dim da As New SqlDataAdapter("SELECT * FROM " & Table, SharedData.MainConnection)
        da.TableMappings.Add("Table", Table)
        ' The builder takes its commands back from the adapter when it lets go of it, so they are
        ' set after that.
        Dim cb As New SqlCommandBuilder(da)
        Dim Insert As SqlCommand = cb.GetInsertCommand(True), Update As SqlCommand = cb.GetUpdateCommand(True), Delete As SqlCommand = cb.GetDeleteCommand(True)
        cb.DataAdapter = Nothing
        da.InsertCommand = Insert
        da.UpdateCommand = Update
        da.DeleteCommand = Delete
        da.InsertCommand.CommandText &= "; SELECT * FROM " & Table & " WHERE ID = SCOPE_IDENTITY()"
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
        If Target IsNot Nothing Then da.Fill(Target)
        Return da
    End Function

    ''' <summary>
    ''' AccList holds one row for each account of the chart at each of its four levels, coded by
    ''' its parents' codes joined with Common.CodeSeparator, as SharedData adds new accounts.
    ''' </summary>
    Private Sub FillAccList()
        With SharedData.dsoAccounts
            .AccList.Clear()
            For Each T As AccWinData.dsAccounts.AccTotalRow In .AccTotal
                AddAcc(T.ID, 0, 0, 0, T.Code.Trim, T.Title, T.TitleNoSpace, T.CreditType, T.Type)
                For Each TC As AccWinData.dsAccounts.AccTotalControlRow In .AccTotalControl.Select("TotalID=" & T.ID)
                    Dim C As AccWinData.dsAccounts.AccControlRow = .AccControl.FindByID(TC.ControlID)
                    If C Is Nothing Then Continue For
                    Dim CCode As String = T.Code.Trim & Common.CodeSeparator & C.Code.Trim
                    AddAcc(T.ID, C.ID, 0, 0, CCode, C.Title, C.TitleNoSpace, C.CreditType, C.Type)
                    For Each CD As AccWinData.dsAccounts.AccControlDetailRow In .AccControlDetail.Select("ControlID=" & C.ID)
                        Dim D As AccWinData.dsAccounts.AccDetailRow = .AccDetail.FindByID(CD.DetailID)
                        If D Is Nothing Then Continue For
                        Dim DCode As String = CCode & Common.CodeSeparator & D.Code.Trim
                        AddAcc(T.ID, C.ID, D.ID, 0, DCode, D.Title, D.TitleNoSpace, D.CreditType, D.Type)
                        For Each DD As AccWinData.dsAccounts.AccDetailDetailRow In .AccDetailDetail.Select("DetailID1=" & D.ID)
                            Dim D2 As AccWinData.dsAccounts.AccDetailRow = .AccDetail.FindByID(DD.DetailID2)
                            If D2 IsNot Nothing Then AddAcc(T.ID, C.ID, D.ID, D2.ID, DCode & Common.CodeSeparator & D2.Code.Trim, D2.Title, D2.TitleNoSpace, D2.CreditType, D2.Type)
                        Next
                    Next
                Next
            Next
        End With
    End Sub

    Private Sub AddAcc(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Code As String, ByVal Title As String, ByVal TitleNoSpace As String, ByVal CreditType As Integer, ByVal Type As Integer)
        Dim r As AccWinData.dsAccounts.AccListRow = SharedData.dsoAccounts.AccList.AddAccListRow(TotalID, ControlID, DetailID1, DetailID2, Code, Title, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, Type, TitleNoSpace, String.Empty, 0, 0, 0, 0, CreditType)
        r.SetBackColorNull()
        r.SetForeColorNull()
    End Sub
End Module
