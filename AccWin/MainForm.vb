' Builds the MDI main window and its whole menu in the constructor with the Menu and Item helpers.
' Each menu action creates a screen and passes it through Child, which makes it an MDI child and
' uses reflection to bind its ShowDocument, ShowForm or ShowFactor events to ShowDocument or
' ShowFactor here. ShowDocument looks up a voucher number in the database and opens it in the
' voucher print screen; ShowFactor opens an invoice in the invoice print screen. The logged-in
' user and SharedData must be loaded before the form is built, and closing it closes
' SharedData.LockConnection.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' The MDI main window: a menu item for each screen a user opens directly, and the host of the
''' ShowDocument and ShowForm requests the screens raise.
''' </summary>
Public Class MainForm
    Inherits Form

    Friend WithEvents msMain As New MenuStrip

    Public Sub New()
        IsMdiContainer = True
        RightToLeft = RightToLeft.Yes
        Bounds = Screen.PrimaryScreen.WorkingArea
        WindowState = FormWindowState.Maximized
        ' Reads the company name and the logged-in user, so login and data loading must be done
        ' before this form is created.
        Text = SharedData.AppConfig.Company.SysName & " - " & PublicValues.CurUser.Title
        MainMenuStrip = msMain
        Controls.Add(msMain)

        ' The accounting and shop menus are always shown; the cheque, invoice, warehouse and
        ' poultry menus follow SharedData.HasSystemAccess.
        Menu("حسابداری", True,
            Item("تراز", Sub(T) Child(New BalancePanel).Show(CType(T, AccTypes.BookType)), {"تراز كل", "تراز معین", "تراز تفصیلی", "تراز تفصیلی در تفصیلی"}, AccTypes.BookType.BkTarazKol, AccTypes.BookType.BkTarazMo, AccTypes.BookType.BkTarazTa, AccTypes.BookType.BkTarazTaInTa),
            Item("تراز مراکز هزینه", Sub() Child(New BalanceCostCenterPanel(True)).Show()),
            Item("تراز پروژه ها", Sub() Child(New BalanceCostCenterPanel(False)).Show()),
            Item("دفاتر", Sub(T) Child(New LedgerPanel).Show(CType(T, AccTypes.BookType)), {"دفتر كل", "دفتر معین", "دفتر تفصیلی", "دفتر تفصیلی در تفصیلی", "دفتر روزنامه"}, AccTypes.BookType.TotalBook, AccTypes.BookType.TransferBook, AccTypes.BookType.DetailBook, AccTypes.BookType.DetailBook1, AccTypes.BookType.Journal),
            Item("دفتر الکترونیکی", Sub() Child(New LedgerElectronic).Show()),
            Item("جستجوی اسناد", Sub() Child(New DocSearchPanel).Show("")),
            Item("چاپ اسناد", Sub() Child(New DocPrintPanel).Show(0)),
            Item("صدور اسناد", Sub() Call New DocExport().ShowDialog(-1)),
            Item("مرور اسناد", Sub() Child(New DocsShow).Show()),
            Item("دفترچه تلفن", AddressOf ShowPhoneBook),
            Item("سررسید و سود", Sub() Child(New UsanceBill).Show()))
        Menu("چک", SharedData.HasSystemAccess(SharedData.SystemAccessType.Cheque),
            Item("چک های دریافتی", Sub() Child(New ChequePanel).Show(True, False, False, False, False, False)),
            Item("چک های پرداختی", Sub() Child(New ChequePanel).Show(False, True, False, False, False, False)))
        Menu("فروش و خرید", SharedData.HasSystemAccess(SharedData.SystemAccessType.Factor),
            Item("گزارش فاکتورها", Sub() Child(New FactorPanel).Show()),
            Item("فهرست فاکتورها", Sub(T) Child(New FactorList).Show(CType(T, AccTypes.FactorType)), Nothing, AccTypes.FactorType.PishFactor, AccTypes.FactorType.Factor, AccTypes.FactorType.FactorReturn, AccTypes.FactorType.PishFrosh, AccTypes.FactorType.GheirRasmi, AccTypes.FactorType.SellAndBuy, AccTypes.FactorType.SellAndBuyPish, AccTypes.FactorType.SellAndBuyGheir, AccTypes.FactorType.Kharid, AccTypes.FactorType.KharidReturn, AccTypes.FactorType.KharidGheirRasmi),
            Item("سود کالاها", Sub(T) Child(New WareTotalBenefit).Show(CType(T, WareTotalBenefit.SellPriceType)), {"بر اساس خروج انبار", "بر اساس فاکتور"}, WareTotalBenefit.SellPriceType.WareOut, WareTotalBenefit.SellPriceType.Factor))
        Menu("انبار", SharedData.HasSystemAccess(SharedData.SystemAccessType.Warehouse),
            Item("گزارش انبار", Sub() Child(New WarehousePanel).Show()),
            Item("ورود و خروج انبار", Sub() Child(New WarehouseInOutPanel).Show()),
            Item("تراز 8 ستونی انبار", Sub() Child(New Warehouse8ColBalancePanel).Show()),
            Item("تگ انبارگردانی", Sub() Child(New WareTagPanel).Show()),
            Item("مانده انبار", Sub() Child(New WarehouseRem).Show()),
            Item("مانده انبار 2", Sub() Child(New WarehouseRem2).Show()))
        Menu("فروشگاه", True,
            Item("فروش فروشگاهی", Sub() Call New POS.POSForm().ShowDialog()),
            Item("صندوق", Sub() Child(New POS.POSCash).Show()),
            Item("گزارش فروشگاه", Sub() Child(New POS.POSReportPanel).Show()),
            Item("سند فروشگاه", Sub() Child(New POS.POSDocPanel).Show()),
            Item("چاپ فهرست کالا", Sub() Call New POS.POSPrintListGoods().ShowDialog(False)))
        Menu("مرغداری", SharedData.HasSystemAccess(SharedData.SystemAccessType.Chicken),
            Item("مرغداری", Sub() Child(New Chicken.frmChickenFull).Show()),
            Item("تنظیمات مرغداری", Sub() Call New Chicken.frmOptions().ShowDialog()))
        ' The empty window menu becomes MdiWindowListItem, so the menu strip lists the open child
        ' windows under it.
        msMain.MdiWindowListItem = Menu("پنجره", True)
    End Sub

    Private Function Menu(ByVal Text As String, ByVal Allowed As Boolean, ByVal ParamArray Items() As ToolStripMenuItem) As ToolStripMenuItem
        Dim mi As New ToolStripMenuItem(Text)
        mi.DropDownItems.AddRange(Items)
        ' A hidden top menu still has all its items built; only its visibility changes.
        mi.Visible = Allowed
        msMain.Items.Add(mi)
        Return mi
    End Function

    Private Function Item(ByVal Text As String, ByVal Open As Action) As ToolStripMenuItem
        ' Wraps the action in a Click handler that ignores the sender and event arguments.
        Return New ToolStripMenuItem(Text, Nothing, Sub() Open())
    End Function

    ''' <summary>
    ''' An item with a sub-item for each kind the screen's Show takes, named by Names (invoices by
    ''' Common.FactorFormName).
    ''' </summary>
    Private Function Item(ByVal Text As String, ByVal Open As Action(Of Object), ByVal Names() As String, ByVal ParamArray Kinds() As Object) As ToolStripMenuItem
        ' Names, when given, must have at least as many entries as Kinds, paired by index: for
        ' تراز, Kinds(0) is BkTarazKol, captioned تراز كل.
        Dim mi As New ToolStripMenuItem(Text)
        For i As Integer = 0 To Kinds.Length - 1
            ' K is declared inside the loop, so each lambda keeps its own kind rather than the
            ' last one.
            Dim K As Object = Kinds(i)
            mi.DropDownItems.Add(New ToolStripMenuItem(If(Names Is Nothing, Common.FactorFormName(CType(K, AccTypes.FactorType), 1), Names(i)), Nothing, Sub() Open(K)))
        Next
        Return mi
    End Function

    ''' <summary>Makes F a child of this window and hears the requests it raises.</summary>
    Public Function Child(Of T As Form)(ByVal F As T) As T
        F.MdiParent = Me
        ' Public events are matched by name; a screen without these events only gets its MDI
        ' parent. CreateDelegate throws if the handler's parameters don't fit the event's delegate
        ' type.
        For Each ev As Reflection.EventInfo In F.GetType.GetEvents
            Select Case ev.Name
                ' ShowDocument takes plain EventArgs, so it binds to an event with any
                ' EventArgs-derived argument type.
                Case "ShowDocument" : ev.AddEventHandler(F, [Delegate].CreateDelegate(ev.EventHandlerType, Me, GetType(MainForm).GetMethod("ShowDocument")))
                ' ShowForm and ShowFactor both bind to ShowFactor, so their argument type must be
                ' FactorList.ShowFactorEvent or derived from it.
                Case "ShowForm", "ShowFactor" : ev.AddEventHandler(F, [Delegate].CreateDelegate(ev.EventHandlerType, Me, GetType(MainForm).GetMethod("ShowFactor")))
            End Select
        Next
        Return F
    End Function

    ''' <summary>
    ''' A voucher opens in the voucher print screen: the voucher of line ItemID, else voucher
    ''' HeaderID (some screens put 0 or 1 there and the line in ItemID).
    ''' </summary>
    Public Sub ShowDocument(ByVal sender As Object, ByVal e As EventArgs)
        Dim Number As Object
        ' The LEFT JOIN matches only item @ItemID; the WHERE keeps header @HeaderID or the header
        ' owning that item, and excludes header IDs of 0 or below. For example, HeaderID 1 and
        ' ItemID 500 in header 37 give two rows, header 1 with a null item and header 37; DESC
        ' sorts nulls last, so 37 wins.
        Using Cmd As New SqlCommand("SELECT TOP 1 H.Number FROM AccDocHeader H WITH(NOLOCK) LEFT JOIN AccDocItem I WITH(NOLOCK) ON I.HeaderID = H.ID AND I.ID = @ItemID WHERE H.ID > 0 AND (H.ID = @HeaderID OR I.ID IS NOT NULL) ORDER BY I.ID DESC", PublicValues.GetConnection())
            ' HeaderID and ItemID are read by late binding, so the runtime type of e must have
            ' both members or the call fails at run time.
            Cmd.Parameters.AddWithValue("@HeaderID", CLng(CObj(e).HeaderID))
            Cmd.Parameters.AddWithValue("@ItemID", CLng(CObj(e).ItemID))
            Cmd.Connection.Open()
            ' ExecuteScalar gives Nothing when no row matches and DBNull when Number is null; the
            ' check below treats both as not found.
            Number = Cmd.ExecuteScalar
            ' The Using disposes only the command, so the connection is closed here explicitly.
            Cmd.Connection.Close()
        End Using
        If Number Is Nothing OrElse IsDBNull(Number) Then
            DorraTia.DalsaTor.Show("سند مورد نظر یافت نشد.")
        Else
            ' DocPrintPanel.Show is given the voucher number, not its header ID.
            Child(New DocPrintPanel).Show(CLng(Number))
        End If
    End Sub

    ''' <summary>An invoice opens in the invoice print screen.</summary>
    Public Sub ShowFactor(ByVal sender As Object, ByVal e As FactorList.ShowFactorEvent)
        Child(New FactorPrint).Show(e.ID, e.Type, False)
    End Sub

    Private Sub ShowPhoneBook()
        Dim Options As New PrinterOptions
        ' Cancelling the printer options stops before any query runs.
        If Options.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim dt As New AccWinData.dsReports2.ViwAccPersonInfoDataTable
        ' SqlDataAdapter.Fill opens a closed connection itself and closes it again after filling.
        Using da As New SqlDataAdapter("SELECT * FROM ViwAccPersonInfo WITH(NOLOCK)", SharedData.MainConnection)
            da.Fill(dt)
        End Using
        Call New PhoneBookPrint().ShowReport("دفترچه تلفن", dt, Options, Me)
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The lock connection lives as long as the main window; with AfterMainFormCloses, this
        ' close also ends the program.
        SharedData.LockConnection.Close()
    End Sub
End Class
