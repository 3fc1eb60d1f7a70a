' Rewrites the placeholder RelationTableID values on accounting document items into the IDs of the
' rows those items actually point to, then saves the items. The shared method filters the
' AccDocItem default view to items whose RelationTableID is at least 10000000. It takes the first
' such item and, based on its RelationTable kind, looks up the linked child row through the
' matching dataset relation. It then copies that row's ID into every item that shares the same
' kind and placeholder value. Rewritten values below 10000000 drop items out of the filtered view,
' and the outer loop repeats until no item passes the filter; the changes are then pushed through
' SharedData.daDocItem.
Imports FenletorTools.General
Imports AccWinData.dsDoc
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia
Imports CrystalDecisions.CrystalReports

Partial Public Class Document
    Implements IDisposable


    ''' <summary>
    ''' Expects ds to already hold the AccDocItem rows together with the related cheque,
    ''' sell-factor-truck and warehouse rows, because replacement IDs are read only from those
    ''' in-memory child rows. It does not query the database for them.
    ''' </summary>
    Public Shared Sub UpdateRelationTableIDs(ByVal ds As AccWinData.dsDoc)
        ' A RelationTableID of 10000000 or more marks an item whose link has not yet been
        ' resolved. The filter stays active on the view, so every later index into DefaultView
        ' refers only to unresolved items.
        ds.AccDocItem.DefaultView.RowFilter = "RelationTableID>=10000000"
        ' Each pass resolves at least the first item whenever its new value falls below the
        ' threshold, because the DataView drops rows that no longer match the filter. That shrinks
        ' Count toward zero.
        While ds.AccDocItem.DefaultView.Count > 0
            ' The first unresolved item in view order decides which kind and which placeholder
            ' value this pass handles.
            Dim di1 = CType(ds.AccDocItem.DefaultView(0).Row, AccDocItemRow)

            ' RelationTable is stored as a number and cast to RelatedObjectType. Each case below
            ' handles only items of that same kind, so items of other kinds that share a
            ' placeholder are left for a later pass.
            Select Case CType(di1.RelationTable, RelatedObjectType)
                Case RelatedObjectType.None
                    ' An item with no related object gets 0, which takes it out of the view.
                    di1.RelationTableID = 0

                Case RelatedObjectType.ChequeIn
                    ' -1 means no linked child row has been found yet. After the scan it is turned
                    ' into 0, so items without a resolvable link still leave the filtered view.
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    ' This forward scan only reads rows and changes nothing, so view indices stay
                    ' stable here. If several matching items have child rows, the last one scanned
                    ' decides the ID.
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.ChequeIn Then Continue For
                        ' The cheque-in child row reached through this relation supplies the real
                        ' ID. Example: two ChequeIn items hold 10000002 and one has an AccChequeIn
                        ' child with ID 57, so both become 57.
                        If di.GetAccChequeInRowsByAccDocItem_AccChequeIn.Length > 0 Then
                            OnRelationTableID = di.GetAccChequeInRowsByAccDocItem_AccChequeIn(0).ID
                        End If

                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    ' The loop walks the view from the end because each assignment below 10000000
                    ' removes that row from the filtered view. Removals then shift only positions
                    ' already visited, which a forward walk would skip over.
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.ChequeIn Then Continue While
                        ' Every item with the same kind and placeholder gets the same resolved ID,
                        ' including di1 itself.
                        di.RelationTableID = OnRelationTableID
                    End While

                ' Same two-pass scheme as ChequeIn, but the ID comes from the AccChequeIn row
                ' reached through the second cheque-in relation.
                Case RelatedObjectType.ChequeInCash
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.ChequeInCash Then Continue For
                        ' ChequeInCash and ChequeInReturn both read
                        ' GetAccChequeInRowsByAccDocItem_AccChequeIn1, so they differ only in the
                        ' RelationTable value they match.
                        If di.GetAccChequeInRowsByAccDocItem_AccChequeIn1.Length > 0 Then
                            OnRelationTableID = di.GetAccChequeInRowsByAccDocItem_AccChequeIn1(0).ID
                        End If

                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.ChequeInCash Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' The ID is taken from the same AccChequeIn1 relation as ChequeInCash, but only
                ' items typed ChequeInReturn are matched and rewritten.
                Case RelatedObjectType.ChequeInReturn
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.ChequeInReturn Then Continue For
                        If di.GetAccChequeInRowsByAccDocItem_AccChequeIn1.Length > 0 Then
                            OnRelationTableID = di.GetAccChequeInRowsByAccDocItem_AccChequeIn1(0).ID
                        End If

                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.ChequeInReturn Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' For outgoing cheques, the ID comes from the first AccChequeOut child row of a
                ' matching item.
                Case RelatedObjectType.ChequeOut
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.ChequeOut Then Continue For
                        ' When no matching item has an AccChequeOut child, the matching items are
                        ' set to 0 in the backward pass.
                        If di.GetAccChequeOutRows.Length > 0 Then
                            OnRelationTableID = di.GetAccChequeOutRows(0).ID
                        End If

                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.ChequeOut Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' Outgoing-cheque cash items resolve to the ID of an AccChequeOutItemInfo row
                ' reached through the cash relation, rather than to the cheque itself.
                Case RelatedObjectType.ChequeOutCash
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.ChequeOutCash Then Continue For
                        ' The last matching item that has a cash info row supplies the ID.
                        If di.GetAccChequeOutItemInfoRowsByAccDocItem_AccChequeOutItemInfo_Cash.Length > 0 Then
                            OnRelationTableID = di.GetAccChequeOutItemInfoRowsByAccDocItem_AccChequeOutItemInfo_Cash(0).ID
                        End If

                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.ChequeOutCash Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' This case is the return counterpart of ChequeOutCash and reads the
                ' AccChequeOutItemInfo return relation instead.
                Case RelatedObjectType.ChequeOutReturn
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.ChequeOutReturn Then Continue For
                        If di.GetAccChequeOutItemInfoRowsByAccDocItem_AccChequeOutItemInfo_Return.Length > 0 Then
                            OnRelationTableID = di.GetAccChequeOutItemInfoRowsByAccDocItem_AccChequeOutItemInfo_Return(0).ID
                        End If

                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.ChequeOutReturn Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' A sell-factor placeholder is decoded arithmetically rather than looked up in a
                ' child row, and only di1 is changed in this pass.
                Case RelatedObjectType.SellFactor
                    ' Example: 10000005 becomes 19999999 - 10000005 = 9999994, which is below the
                    ' threshold, so the item leaves the view. Any other items with the same
                    ' placeholder are decoded on later passes.
                    di1.RelationTableID = 19999999 - di1.RelationTableID
                ' For truck rows of a sell factor, the first AccSellFactorTrucks child of a
                ' matching item supplies the ID.
                Case RelatedObjectType.SellFactorTrucks
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.SellFactorTrucks Then Continue For
                        If di.GetAccSellFactorTrucksRows.Length > 0 Then
                            OnRelationTableID = di.GetAccSellFactorTrucksRows(0).ID
                        End If
                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then OnRelationTableID = 0
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.SellFactorTrucks Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' For warehouse items, the ID comes from the first AccWarehouseDetails child row,
                ' meaning the detail row's own ID.
                Case RelatedObjectType.Warehouse
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.Warehouse Then Continue For
                        If di.GetAccWarehouseDetailsRows.Length > 0 Then
                            OnRelationTableID = di.GetAccWarehouseDetailsRows(0).ID
                        End If
                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    ' Finding no linked detail row is treated as an internal error: a message is
                    ' shown before the items fall back to 0.
                    If OnRelationTableID = -1 Then
                        ' DalsaTor.Show receives the message text and a title. Processing then
                        ' continues instead of stopping.
                        DalsaTor.Show("به دلیل وضعیت پیش بینی نشده، ممکن است یک یا چند رسید/حوله انبار شما با مشکل مواجه شود" + vbNewLine + vbNewLine + "ضمن عذرخواهی از مشکل پیش آمده، خواهشمندیم جهت انجام اصلاحات لازم،این مورد را گزارش نمایید.", "خطای داخلی")
                        OnRelationTableID = 0
                    End If
                    n = ds.AccDocItem.DefaultView.Count
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.Warehouse Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' Unlike Warehouse, the brief variant resolves to the parent AccWarehouse row of
                ' the first detail, not to the detail row's own ID.
                Case RelatedObjectType.WarehouseBreif
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.WarehouseBreif Then Continue For
                        If di.GetAccWarehouseDetailsRows.Length > 0 Then
                            ' The ID is read through the detail's AccWarehouseRow parent, so
                            ' several detail rows of one warehouse all give the same ID.
                            OnRelationTableID = di.GetAccWarehouseDetailsRows(0).AccWarehouseRow.ID
                        End If
                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    ' This case and the two after it take n before the error check. Nothing in the
                    ' check changes the view, so the count is still accurate for the backward
                    ' pass.
                    If OnRelationTableID = -1 Then
                        DalsaTor.Show("به دلیل وضعیت پیش بینی نشده، ممکن است یک یا چند رسید/حوله انبار شما با مشکل مواجه شود" + vbNewLine + vbNewLine + "ضمن عذرخواهی از مشکل پیش آمده، خواهشمندیم جهت انجام اصلاحات لازم،این مورد را گزارش نمایید.", "خطای داخلی")
                        OnRelationTableID = 0
                    End If
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.WarehouseBreif Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While

                ' For discount items, the ID comes from the AccWarehouse rows linked through the
                ' Takhfif relation.
                Case RelatedObjectType.WarehouseTakhfif
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.WarehouseTakhfif Then Continue For
                        If di.GetAccWarehouseRowsByAccDocItemAccWarehouseTakhfif().Length > 0 Then
                            OnRelationTableID = di.GetAccWarehouseRowsByAccDocItemAccWarehouseTakhfif(0).ID
                        End If
                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then
                        DalsaTor.Show("به دلیل وضعیت پیش بینی نشده، ممکن است یک یا چند رسید/حوله انبار شما با مشکل مواجه شود" + vbNewLine + vbNewLine + "ضمن عذرخواهی از مشکل پیش آمده، خواهشمندیم جهت انجام اصلاحات لازم،این مورد را گزارش نمایید.", "خطای داخلی")
                        ' Instead of 0, the fallback is the ID of the first AccWarehouse row in
                        ' the dataset, if there is one. The result is 0 only when the table is
                        ' empty.
                        If ds.AccWarehouse.Count > 0 Then
                            OnRelationTableID = ds.AccWarehouse(0).ID
                        Else
                            OnRelationTableID = 0
                        End If

                    End If
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.WarehouseTakhfif Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' Same scheme and fallback as WarehouseTakhfif, but the ID comes from the
                ' AccWarehouse rows linked through the Haml relation.
                Case RelatedObjectType.WarehouseHaml
                    Dim OnRelationTableID As Long = -1
                    Dim RelationTableID As Long = di1.RelationTableID
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        Dim di = CType(ds.AccDocItem.DefaultView(i).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue For
                        If di.RelationTable <> RelatedObjectType.WarehouseHaml Then Continue For
                        ' The last matching item that has a Haml-linked warehouse row decides the
                        ' ID used for all items in the group.
                        If di.GetAccWarehouseRowsByAccDocItemAccWarehouse1Haml().Length > 0 Then
                            OnRelationTableID = di.GetAccWarehouseRowsByAccDocItemAccWarehouse1Haml(0).ID
                        End If
                    Next
                    Dim n = ds.AccDocItem.DefaultView.Count
                    If OnRelationTableID = -1 Then
                        DalsaTor.Show("به دلیل وضعیت پیش بینی نشده، ممکن است یک یا چند رسید/حوله انبار شما با مشکل مواجه شود" + vbNewLine + vbNewLine + "ضمن عذرخواهی از مشکل پیش آمده، خواهشمندیم جهت انجام اصلاحات لازم،این مورد را گزارش نمایید.", "خطای داخلی")
                        If ds.AccWarehouse.Count > 0 Then
                            OnRelationTableID = ds.AccWarehouse(0).ID
                        Else
                            OnRelationTableID = 0
                        End If
                    End If
                    While n > 0
                        n -= 1
                        Dim di = CType(ds.AccDocItem.DefaultView(n).Row, AccDocItemRow)
                        If di.RelationTableID <> RelationTableID Then Continue While
                        If di.RelationTable <> RelatedObjectType.WarehouseHaml Then Continue While
                        di.RelationTableID = OnRelationTableID
                    End While
                ' Any kind not listed above is cleared to 0 on di1 alone, just like None.
                Case Else
                    di1.RelationTableID = 0
            End Select
        End While
        ' Only after every placeholder has been resolved are the changes written back through the
        ' shared data adapter. The adapter works on the whole AccDocItem table, not just the
        ' filtered view.
        SharedData.daDocItem.Update(ds.AccDocItem)
    End Sub


End Class
