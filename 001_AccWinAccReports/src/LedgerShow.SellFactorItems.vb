' Builds rows in dsMain.AccDocumentGoods for the part of each sell factor's request that truck
' weight does not yet cover, and handles the grid's detail popup and keyboard navigation.
' CreateSellfactorItems runs four grouped queries through the shared daSellFactor adapter. Before
' each query it swaps in its own SELECT text and afterwards puts the saved text back. Each result
' row becomes one colored goods row, and the grid counter is refreshed at the end. ShowItem reads
' the current grid row back through the table's DefaultView. KeyDown and KeyPress share the
' BypassKey field, so a key that KeyDown consumed does not also raise a character.
Imports AccWinData
Imports AccWin.AccTools
Imports AzTools
Imports Telerik.WinControls.UI

Partial Public Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad

#Region "Sellfactor"
    ''' <summary>
    ''' Adds the pending sell-factor rows to the goods table. It returns without changes when there
    ''' is no ledger form, the checkbox is off, the user lacks GetSellFactors access, or the filter
    ''' is empty.
    ''' </summary>
    Private Sub CreateSellfactorItems()
        If _LedgerForm Is Nothing Then Exit Sub
        If cbShowSellfactor.IsChecked = False Then Exit Sub
        If HasSystemAccess(SystemAccessType.GetSellFactors) = False Then Exit Sub

        ' An empty filter would leave "Where  AND ControlA=1" in the SQL, so this check must
        ' happen before any query text is built.
        If SellFactorFilter(True, False) = String.Empty Then Exit Sub

        Dim ds As New AccWinData.dsReports2.ViwAccSellFactorDataTable
        Dim _cn As SqlClient.SqlConnection = PublicValues.GetConnection(120)

        ' A command whose Transaction belongs to a different connection fails when executed, so
        ' any leftover transaction is cleared before the new connection is attached.
        daSellFactor.SelectCommand.Transaction = Nothing
        daSellFactor.SelectCommand.Connection = _cn
        ' The adapter's designer query is saved here, and each Finally block restores it so later
        ' users of daSellFactor still get their normal SELECT even if Fill throws.
        Dim oldSelect As String = daSellFactor.SelectCommand.CommandText

        Dim di As AccWinData.dsReports.AccDocumentGoodsRow
        Dim l As AccWinData.dsAccounts.AccListRow
        Dim Description As String
        Try
            ' Pass 1 of 4: the first filter variant with ControlA=1. Rows are grouped per ID, and
            ' Sum(TrucksWeight) totals the weight of all trucks in the group. Most other columns
            ' are collapsed with Min, so the group must agree on them for the values to be
            ' meaningful.
            daSellFactor.SelectCommand.CommandText = "SELECT BuyerRef as MainBuyerRef, ID as BuyerRef, (ID) as ID, Min(Number) as Number, Min(OrderDate) as OrderDate, Min(OrderTotalID) as OrderTotalID, Min(OrderControlID) as OrderControlID," &
                                                     "Min(OrderDetailID1) as OrderDetailID1, Min(OrderDetailID2) as OrderDetailID2, Min(Type) as Type, Min(Source) as Source, Min(BuyerTotalID) as BuyerTotalID, Min(BuyerControlID) as BuyerControlID, Min(BuyerDetailID1) as BuyerDetailID1, Min(BuyerDetailID2) as BuyerDetailID2, " &
                                                     "Min(SellerTotalID) as SellerTotalID, Min(SellerControlID) as SellerControlID, Min(SellerDetailID1) as SellerDetailID1, Min(SellerDetailID2) as SellerDetailID2, Min(Request) as Request, Min(RequestUnit) as RequestUnit, Min(RequestText) as RequestText, Min(SendDate) as SendDate, ControlA, ControlB, ControlC, ControlD," &
                                                     "Min(SellType) as SellType, Min(SellTime) as SellTime, Min(SellPrice) as SellPrice, Min(BuyType) as BuyType, Min(BuyTime) as BuyTime, Min(BuyPrice) as BuyPrice, Min(City) as City, Min(Destination) as Destination, Min(Address) as Address," &
                                                     "Min(DocItemID) as DocItemID, Min(DocItemRelationID) as DocItemRelationID, Min(DocItemType) as DocItemType, Min(Description) as Description, Min(UpdateDate) as UpdateDate, Min(Updater) as Updater, Trailer, Sum(TrucksWeight) as TrucksWeight, Min(OrderDatePer) as OrderDatePer," &
                                                     "Selected, Min(TrucksDocItemID) as TrucksDocItemID, Min(PrintCount) as PrintCount, Min(BuyerRef) as BuyerRef, Min(MelliCode) as MelliCode, Min(Tel) as Tel, dbo.FARSI_DATE2(Min(MinDate)) as FirstTruckDatePer, dbo.FARSI_DATE2(Max(MaxDate)) as LastTruckDatePer " &
                                                     "FROM ViwAccSellFactorTrucks WITH(NOLOCK) Where " & SellFactorFilter(True, False) & " AND ControlA=1 Group by ID, ControlA, ControlB, ControlC, ControlD, Trailer, Selected, BuyerRef"

            daSellFactor.Fill(ds)
        Finally
            daSellFactor.SelectCommand.CommandText = oldSelect
        End Try

        For Each i As dsReports2.ViwAccSellFactorRow In ds
            ' The order account's title replaces OrderName on the temporary row. When no account
            ' row is found, the value from the query is kept.
            l = FindAccListRow(i.OrderTotalID, i.OrderControlID, i.OrderDetailID1, i.OrderDetailID2, True, False)
            If l IsNot Nothing Then
                i.OrderName = l.Title
            End If
            ' The remaining quantity is Request × UnitMultiply − TrucksWeight. For example,
            ' Request 30, UnitMultiply 1000 and TrucksWeight 12000 give 18000. The unit argument
            ' is the request's own unit when AllSameUnit is set, otherwise the configured truck
            ' unit. IIf evaluates both branches before choosing.
            Description = "بار نرفته - " & SellFactor.GenerateDocDescription(2,
                                                                 i.Number, i.OrderName, i.Request * AppConfig.Company.SellFactor.UnitMultiply - i.TrucksWeight, i.SellPrice, i.BuyPrice,
                                                                 i.SellType, i.SellTime, i.BuyType, i.BuyTime, i.Destination, i.City, i.Address, i.MelliCode,
                                                                 CLng(IIf(AppConfig.Company.SellFactor.AllSameUnit, i.RequestUnit, AppConfig.Company.SellFactor.TruckUnit)), i.Type, i.BPeygiri, i.Request, "", "", i.RequestUnit, i.OrderDate, i.RequestUnit, "", Now.Date, "", i.Source)
            ' Pass 1 places SellPrice × remaining in the thirteenth argument and leaves the
            ' twelfth at 0. With SellPrice 5 and 18000 remaining, that is 90000. This pass also
            ' passes 0 and 9990 where the other passes pass Number and 0.
            di = dsMain.AccDocumentGoods.AddAccDocumentGoodsRow(i.ID, i.Number, 0, i.OrderDate, 9990, False, -1, 0, 0, 0, 0, 0, i.SellPrice * ((i.Request * AppConfig.Company.SellFactor.UnitMultiply) - i.TrucksWeight), Description, i.OrderDate, i.OrderDatePer, i.OrderDatePer, "", "", "", "", "", 0, 0, False, 0, 0, 0, 0, "", 0, 0, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
            ' Rows with SellType 3 get the fixed RGB color; all other rows get BurlyWood.
            If i.SellType = 3 Then
                di.BackColor = Drawing.Color.FromArgb(166, 215, 233).ToArgb
            Else
                di.BackColor = Drawing.Color.BurlyWood.ToArgb
            End If

            ' Clearing the fore color lets the grid apply its default text color to these rows.
            di.SetForeColorNull()
        Next

        ' Result rows were copied into dsMain, so the temporary table can be emptied. Without
        ' this, the next Fill would merge into the rows already processed, and they would be added
        ' again.
        ds.Clear()

        Try
            ' Pass 2: the same filter variant with ControlB=1. A row that has both ControlA=1 and
            ' ControlB=1 matches both passes and therefore produces two goods rows.
            daSellFactor.SelectCommand.CommandText = "SELECT BuyerRef as MainBuyerRef, ID as BuyerRef, (ID) as ID, Min(Number) as Number, Min(OrderDate) as OrderDate, Min(OrderTotalID) as OrderTotalID, Min(OrderControlID) as OrderControlID," &
                                                     "Min(OrderDetailID1) as OrderDetailID1, Min(OrderDetailID2) as OrderDetailID2, Min(Type) as Type, Min(Source) as Source, Min(BuyerTotalID) as BuyerTotalID, Min(BuyerControlID) as BuyerControlID, Min(BuyerDetailID1) as BuyerDetailID1, Min(BuyerDetailID2) as BuyerDetailID2, " &
                                                     "Min(SellerTotalID) as SellerTotalID, Min(SellerControlID) as SellerControlID, Min(SellerDetailID1) as SellerDetailID1, Min(SellerDetailID2) as SellerDetailID2, Min(Request) as Request, Min(RequestUnit) as RequestUnit, Min(RequestText) as RequestText, Min(SendDate) as SendDate, ControlA, ControlB, ControlC, ControlD," &
                                                     "Min(SellType) as SellType, Min(SellTime) as SellTime, Min(SellPrice) as SellPrice, Min(BuyType) as BuyType, Min(BuyTime) as BuyTime, Min(BuyPrice) as BuyPrice, Min(City) as City, Min(Destination) as Destination, Min(Address) as Address," &
                                                     "Min(DocItemID) as DocItemID, Min(DocItemRelationID) as DocItemRelationID, Min(DocItemType) as DocItemType, Min(Description) as Description, Min(UpdateDate) as UpdateDate, Min(Updater) as Updater, Trailer, Sum(TrucksWeight) as TrucksWeight, Min(OrderDatePer) as OrderDatePer," &
                                                     "Selected, Min(TrucksDocItemID) as TrucksDocItemID, Min(PrintCount) as PrintCount, Min(BuyerRef) as BuyerRef, Min(MelliCode) as MelliCode, Min(Tel) as Tel, dbo.FARSI_DATE2(Min(MinDate)) as FirstTruckDatePer, dbo.FARSI_DATE2(Max(MaxDate)) as LastTruckDatePer " &
                                                     "FROM ViwAccSellFactorTrucks WITH(NOLOCK) Where " & SellFactorFilter(True, False) & " AND ControlB=1 Group by ID, ControlA, ControlB, ControlC, ControlD, Trailer, Selected, BuyerRef"

            daSellFactor.Fill(ds)
        Finally
            daSellFactor.SelectCommand.CommandText = oldSelect
        End Try

        For Each i As dsReports2.ViwAccSellFactorRow In ds
            l = FindAccListRow(i.OrderTotalID, i.OrderControlID, i.OrderDetailID1, i.OrderDetailID2, True, False)
            If l IsNot Nothing Then
                i.OrderName = l.Title
            End If
            Description = "بار نرفته - " & SellFactor.GenerateDocDescription(2,
                                                                 i.Number, i.OrderName, i.Request * AppConfig.Company.SellFactor.UnitMultiply - i.TrucksWeight, i.SellPrice, i.BuyPrice,
                                                                 i.SellType, i.SellTime, i.BuyType, i.BuyTime, i.Destination, i.City, i.Address, i.MelliCode,
                                                                 CLng(IIf(AppConfig.Company.SellFactor.AllSameUnit, i.RequestUnit, AppConfig.Company.SellFactor.TruckUnit)), i.Type, i.BPeygiri, i.Request, "", "", i.RequestUnit, i.OrderDate, i.RequestUnit, "", Now.Date, "", i.Source)
            ' This pass passes Number, not 0, in the third argument and 0 in the fifth. The amount
            ' is still SellPrice × remaining, in the thirteenth argument.
            di = dsMain.AccDocumentGoods.AddAccDocumentGoodsRow(i.ID, i.Number, i.Number, i.OrderDate, 0, False, -1, 0, 0, 0, 0, 0, i.SellPrice * (i.Request * AppConfig.Company.SellFactor.UnitMultiply - i.TrucksWeight), Description, i.OrderDate, i.OrderDatePer, i.OrderDatePer, "", "", "", "", "", 0, 0, False, 0, 0, 0, 0, "", 0, 0, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
            If i.SellType = 3 Then
                di.BackColor = Drawing.Color.FromArgb(166, 215, 233).ToArgb
            Else
                di.BackColor = Drawing.Color.BurlyWood.ToArgb
            End If

            di.SetForeColorNull()
        Next

        ds.Clear()

        Try
            ' Pass 3 switches to SellFactorFilter(False, False) with ControlA=1. The early
            ' empty-filter check only tested the True variant.
            daSellFactor.SelectCommand.CommandText = "SELECT BuyerRef as MainBuyerRef, ID as BuyerRef, (ID) as ID, Min(Number) as Number, Min(OrderDate) as OrderDate, Min(OrderTotalID) as OrderTotalID, Min(OrderControlID) as OrderControlID," &
                                                     "Min(OrderDetailID1) as OrderDetailID1, Min(OrderDetailID2) as OrderDetailID2, Min(Type) as Type, Min(Source) as Source, Min(BuyerTotalID) as BuyerTotalID, Min(BuyerControlID) as BuyerControlID, Min(BuyerDetailID1) as BuyerDetailID1, Min(BuyerDetailID2) as BuyerDetailID2, " &
                                                     "Min(SellerTotalID) as SellerTotalID, Min(SellerControlID) as SellerControlID, Min(SellerDetailID1) as SellerDetailID1, Min(SellerDetailID2) as SellerDetailID2, Min(Request) as Request, Min(RequestUnit) as RequestUnit, Min(RequestText) as RequestText, Min(SendDate) as SendDate, ControlA, ControlB, ControlC, ControlD," &
                                                     "Min(SellType) as SellType, Min(SellTime) as SellTime, Min(SellPrice) as SellPrice, Min(BuyType) as BuyType, Min(BuyTime) as BuyTime, Min(BuyPrice) as BuyPrice, Min(City) as City, Min(Destination) as Destination, Min(Address) as Address," &
                                                     "Min(DocItemID) as DocItemID, Min(DocItemRelationID) as DocItemRelationID, Min(DocItemType) as DocItemType, Min(Description) as Description, Min(UpdateDate) as UpdateDate, Min(Updater) as Updater, Trailer, Sum(TrucksWeight) as TrucksWeight, Min(OrderDatePer) as OrderDatePer," &
                                                     "Selected, Min(TrucksDocItemID) as TrucksDocItemID, Min(PrintCount) as PrintCount, Min(BuyerRef) as BuyerRef, Min(MelliCode) as MelliCode, Min(Tel) as Tel, dbo.FARSI_DATE2(Min(MinDate)) as FirstTruckDatePer, dbo.FARSI_DATE2(Max(MaxDate)) as LastTruckDatePer " &
                                                     "FROM ViwAccSellFactorTrucks WITH(NOLOCK) Where " & SellFactorFilter(False, False) & " AND ControlA=1 Group by ID, ControlA, ControlB, ControlC, ControlD, Trailer, Selected, BuyerRef"

            daSellFactor.Fill(ds)
        Finally
            daSellFactor.SelectCommand.CommandText = oldSelect
        End Try

        For Each i As dsReports2.ViwAccSellFactorRow In ds
            l = FindAccListRow(i.OrderTotalID, i.OrderControlID, i.OrderDetailID1, i.OrderDetailID2, True, False)
            If l IsNot Nothing Then
                i.OrderName = l.Title
            End If
            ' The first argument here is 1 instead of the 2 used in the sell-side passes.
            ' Everything else matches the earlier descriptions.
            Description = "بار نرفته - " & SellFactor.GenerateDocDescription(1, i.Number, i.OrderName, i.Request * AppConfig.Company.SellFactor.UnitMultiply - i.TrucksWeight, i.SellPrice, i.BuyPrice, i.SellType, i.SellTime, i.BuyType, i.BuyTime, i.Destination, i.City, i.Address, i.MelliCode, CLng(IIf(AppConfig.Company.SellFactor.AllSameUnit, i.RequestUnit, AppConfig.Company.SellFactor.TruckUnit)), i.Type, i.BPeygiri, i.Request, "", "", i.RequestUnit, i.OrderDate, i.RequestUnit, "", Now.Date, "", i.Source)
            ' In the buy-side passes the amount moves to the twelfth argument as BuyPrice ×
            ' remaining, and the thirteenth becomes 0. For example, BuyPrice 4 with 18000
            ' remaining gives 72000.
            di = dsMain.AccDocumentGoods.AddAccDocumentGoodsRow(i.ID, i.Number, i.Number, i.OrderDate, 0, False, -1, 0, 0, 0, 0, i.BuyPrice * ((i.Request * AppConfig.Company.SellFactor.UnitMultiply) - i.TrucksWeight), 0, Description, i.OrderDate, i.OrderDatePer, i.OrderDatePer, "", "", "", "", "", 0, 0, False, 0, 0, 0, 0, "", 0, 0, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
            ' In the buy-side passes the color follows BuyType instead of SellType.
            If i.BuyType = 3 Then
                di.BackColor = Drawing.Color.FromArgb(166, 215, 233).ToArgb
            Else
                di.BackColor = Drawing.Color.BurlyWood.ToArgb
            End If

            di.SetForeColorNull()
        Next

        ds.Clear()

        Try
            ' Pass 4: the second filter variant with ControlB=1.
            daSellFactor.SelectCommand.CommandText = "SELECT BuyerRef as MainBuyerRef, ID as BuyerRef, (ID) as ID, Min(Number) as Number, Min(OrderDate) as OrderDate, Min(OrderTotalID) as OrderTotalID, Min(OrderControlID) as OrderControlID," &
                                                     "Min(OrderDetailID1) as OrderDetailID1, Min(OrderDetailID2) as OrderDetailID2, Min(Type) as Type, Min(Source) as Source, Min(BuyerTotalID) as BuyerTotalID, Min(BuyerControlID) as BuyerControlID, Min(BuyerDetailID1) as BuyerDetailID1, Min(BuyerDetailID2) as BuyerDetailID2, " &
                                                     "Min(SellerTotalID) as SellerTotalID, Min(SellerControlID) as SellerControlID, Min(SellerDetailID1) as SellerDetailID1, Min(SellerDetailID2) as SellerDetailID2, Min(Request) as Request, Min(RequestUnit) as RequestUnit, Min(RequestText) as RequestText, Min(SendDate) as SendDate, ControlA, ControlB, ControlC, ControlD," &
                                                     "Min(SellType) as SellType, Min(SellTime) as SellTime, Min(SellPrice) as SellPrice, Min(BuyType) as BuyType, Min(BuyTime) as BuyTime, Min(BuyPrice) as BuyPrice, Min(City) as City, Min(Destination) as Destination, Min(Address) as Address," &
                                                     "Min(DocItemID) as DocItemID, Min(DocItemRelationID) as DocItemRelationID, Min(DocItemType) as DocItemType, Min(Description) as Description, Min(UpdateDate) as UpdateDate, Min(Updater) as Updater, Trailer, Sum(TrucksWeight) as TrucksWeight, Min(OrderDatePer) as OrderDatePer," &
                                                     "Selected, Min(TrucksDocItemID) as TrucksDocItemID, Min(PrintCount) as PrintCount, Min(BuyerRef) as BuyerRef, Min(MelliCode) as MelliCode, Min(Tel) as Tel, dbo.FARSI_DATE2(Min(MinDate)) as FirstTruckDatePer, dbo.FARSI_DATE2(Max(MaxDate)) as LastTruckDatePer " &
                                                     "FROM ViwAccSellFactorTrucks WITH(NOLOCK) Where " & SellFactorFilter(False, False) & " AND ControlB=1 Group by ID, ControlA, ControlB, ControlC, ControlD, Trailer, Selected, BuyerRef"

            daSellFactor.Fill(ds)
        Finally
            daSellFactor.SelectCommand.CommandText = oldSelect
        End Try

        For Each i As dsReports2.ViwAccSellFactorRow In ds
            l = FindAccListRow(i.OrderTotalID, i.OrderControlID, i.OrderDetailID1, i.OrderDetailID2, True, False)
            If l IsNot Nothing Then
                i.OrderName = l.Title
            End If
            Description = "بار نرفته - " & SellFactor.GenerateDocDescription(1, i.Number, i.OrderName, i.Request * AppConfig.Company.SellFactor.UnitMultiply - i.TrucksWeight, i.SellPrice, i.BuyPrice, i.SellType, i.SellTime, i.BuyType, i.BuyTime, i.Destination, i.City, i.Address, i.MelliCode, CLng(IIf(AppConfig.Company.SellFactor.AllSameUnit, i.RequestUnit, AppConfig.Company.SellFactor.TruckUnit)), i.Type, i.BPeygiri, i.Request, "", "", i.RequestUnit, i.OrderDate, i.RequestUnit, "", Now.Date, "", i.Source)
            di = dsMain.AccDocumentGoods.AddAccDocumentGoodsRow(i.ID, i.Number, i.Number, i.OrderDate, 0, False, -1, 0, 0, 0, 0, i.BuyPrice * ((i.Request * AppConfig.Company.SellFactor.UnitMultiply) - i.TrucksWeight), 0, Description, i.OrderDate, i.OrderDatePer, i.OrderDatePer, "", "", "", "", "", 0, 0, False, 0, 0, 0, 0, "", 0, 0, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
            If i.BuyType = 3 Then
                di.BackColor = Drawing.Color.FromArgb(166, 215, 233).ToArgb
            Else
                di.BackColor = Drawing.Color.BurlyWood.ToArgb
            End If

            di.SetForeColorNull()
        Next

        ' The counter is refreshed only once, after all four passes have added their rows.
        SetCounter()

        ds.Clear()
        ds.Dispose()

    End Sub
#End Region

    ''' <summary>
    ''' When the preceding KeyDown handled the key, this swallows the matching KeyPress so the
    ''' character does not reach the form. It then resets the flag so only that one keystroke is
    ''' affected.
    ''' </summary>
    Private Sub me_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    ''' <summary>
    ''' Opens a detail dialog for the grid's current row. It does nothing when the view is empty or
    ''' no row is selected.
    ''' </summary>
    Private Sub ShowItem()
        If dsMain.AccDocumentGoods.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRow Is Nothing OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Return

        ' The grid's row index is used directly as an index into DefaultView, so grid order must
        ' match the view's sort and filter for the correct row to be picked.
        Dim cri As AccWinData.dsReports.AccDocumentGoodsRow = CType(dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, AccWinData.dsReports.AccDocumentGoodsRow)

        If AccToolsSettings.UseCombinedReports Then
            Dim fs As New ShowDocItem2
            ' The popup is placed just below the current row: its top is the screen Y of the row's
            ' first cell.
            fs.Left = Me.Left + Me.DesktopLocation.X + 6
            fs.Width = Me.Width
            fs.Top = Me.PointToScreen(New Point(1, grdMainNoAutoSize.GetCellDisplayRectangle(0, grdMainNoAutoSize.CurrentRowIndex, True).Top)).Y

            ' Builds the account code from whichever parts are not null, joining them with a
            ' hyphen between two fixed Unicode characters. For example, TotalCode "101",
            ' ControlCode "02", no DetailCode1 and DetailCode2 "7" give 101, 02 and 7 joined by
            ' two separators.
            Dim s As String = ""
            If Not cri.IsTotalCodeNull Then s = cri.TotalCode.Trim
            If Not cri.IsControlCodeNull Then s &= ChrW(&H202A) & "-" & ChrW(&H202B) & cri.ControlCode.Trim
            If Not cri.IsDetailCode1Null Then s &= ChrW(&H202A) & "-" & ChrW(&H202B) & cri.DetailCode1.Trim
            If Not cri.IsDetailCode2Null Then s &= ChrW(&H202A) & "-" & ChrW(&H202B) & cri.DetailCode2.Trim

            fs.ShowDialog(cri.SysName, cri.AccTitle, s, cri.Description)
        Else
            ' The non-combined dialog only needs the ItemID. Its left edge includes the parent
            ' form's desktop X when the form is hosted in one.
            Dim fs As New ShowDocItem
            fs.Left = Me.Left + 30
            If Me.ParentForm IsNot Nothing Then
                fs.Left += Me.ParentForm.DesktopLocation.X
            End If
            fs.Width = Me.Width - 30
            fs.Top = Me.PointToScreen(New Point(1, grdMainNoAutoSize.GetCellDisplayRectangle(0, grdMainNoAutoSize.CurrentRowIndex, True).Top)).Y

            fs.ShowDialog(cri.ItemID)
        End If
    End Sub

    ''' <summary>
    ''' Enter on the grid behaves like the show-document button. The key event arguments are passed
    ''' on as the click's EventArgs.
    ''' </summary>
    Private Sub grdMainNoAutoSize_EnterPressed(sender As Object, e As KeyEventArgs) Handles grdMainNoAutoSize.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The grid's own key handler gets the first chance at the key. Only keys it leaves unhandled
    ''' reach the Left, Right and Escape cases.
    ''' </summary>
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not e.Handled Then
            grdMainNoAutoSize.azDataGridViw_KeyDown(sender, e)
            If Not e.Handled Then
                Select Case e.KeyCode
                    ' Left and Right open the detail popup but do not mark the key handled, so
                    ' their KeyPress is not suppressed.
                    Case Keys.Left
                        ShowItem()
                    Case Keys.Right
                        ShowItem()
                    Case Keys.Escape
                        Me.Close()
                        e.Handled = True
                End Select
            End If
        End If
        ' Records whether the key was consumed so me_KeyPress can drop the character that follows.
        BypassKey = e.Handled
    End Sub

End Class
