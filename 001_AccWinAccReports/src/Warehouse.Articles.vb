' Turns a warehouse header row and its detail rows into balanced pairs of accounting document
' lines, with one method per amount kind: the item price, Takhfif, HamlAndOther or per-item Haml,
' and Maliat. Each method builds a fresh AccDocItemDataTable and returns it, leaving HeaderID and
' RelationID at zero. Every line's account is a four-part key (TotalID, ControlID, DetailID1,
' DetailID2). It is chosen from the warehouse type and TypeIsInput, switches and fixed accounts in
' AppConfig.Warehouse, the per-warehouse fixed input account, the item's order key, the header's
' person key or override keys stored on the header. ShowOrder is passed by value, so increments
' inside a method never reach the caller.
Imports AccWin.AccTools
Imports AccWin.AccTools.AccConfigurationValues
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.SharedData

Imports System.ComponentModel

Partial Public Class Warehouse
   Implements IDisposable

#Region "Functions for creating document"

   ''' <summary>
   ''' Builds the two lines for one detail row: first a debit of tr.TotalPrice, then a credit of the
   ''' same amount, so the pair always balances. The debit side uses the item's order account for
   ''' input types. For issues and Primary it uses a corresponding final account or a fixed or
   ''' person account, and for the remaining types the person or order account. The credit side
   ''' mirrors this, using the person or per-warehouse fixed input account for input types.
   ''' </summary>
   Public Function GenerateDetailedArticle(ByVal tr As AccWinData.dsDoc.AccWarehouseDetailsRow, ByVal Type As AccTypes.WarehouseType, ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable
      Dim DocDescription As String = GenerateDocDescription(tr, Type)
      Dim row As AccWinData.dsDoc.AccDocItemRow
      Dim Rs As AccWinData.dsDoc.AccDocItemDataTable
      Dim OrderAcc As AccWinData.dsAccounts.AccListRow

      Rs = New AccWinData.dsDoc.AccDocItemDataTable
      row = Rs.NewAccDocItemRow

      ' Debit account for input types other than Points_Reward. It is the account list entry
      ' matching the item's order key or, when UseTotalBuyForDoc is on, the InGoods account that
      ' GetCorespondAcc pairs with that key. If the chosen lookup yields Nothing, the raw order
      ' key is written instead, so an unlisted key still produces a line.
      If TypeIsInput(Type) AndAlso Type <> AccTypes.WarehouseType.Points_Reward Then
         OrderAcc = SharedData.FindAccListRow(tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2, True, False)
         If AppConfig.Warehouse.UseTotalBuyForDoc Then
            OrderAcc = Common.GetCorespondAcc(Common.AccountType.InGoods, tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2)
         End If

         If OrderAcc Is Nothing Then
            row.TotalID = tr.OrderTotalID
            row.ControlID = tr.OrderControlID
            row.DetailID1 = tr.OrderDetailID1
            row.DetailID2 = tr.OrderDetailID2
         Else
            row.TotalID = OrderAcc.TotalID
            row.ControlID = OrderAcc.ControlID
            row.DetailID1 = OrderAcc.DetailID1
            row.DetailID2 = OrderAcc.DetailID2
         End If
      Else
         ' For issue and Primary documents with UseTotalFinalForDoc on and a positive
         ' TotalAccountFinal.TotalID, the debit goes to the InOutDocument account that corresponds
         ' to the order key, or to the raw order key when none is returned.
         If Type = AccTypes.WarehouseType.OutWarehouseDocument OrElse Type = AccTypes.WarehouseType.Primary Then
            If AppConfig.Warehouse.UseTotalFinalForDoc AndAlso AppConfig.Warehouse.TotalAccountFinal.TotalID > 0 Then
               OrderAcc = SharedData.FindAccListRow(tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2, True, False)
               OrderAcc = Common.GetCorespondAcc(Common.AccountType.InOutDocument, tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2)
               If OrderAcc Is Nothing Then
                  row.TotalID = tr.OrderTotalID
                  row.ControlID = tr.OrderControlID
                  row.DetailID1 = tr.OrderDetailID1
                  row.DetailID2 = tr.OrderDetailID2
               Else
                  row.TotalID = OrderAcc.TotalID
                  row.ControlID = OrderAcc.ControlID
                  row.DetailID1 = OrderAcc.DetailID1
                  row.DetailID2 = OrderAcc.DetailID2
               End If

            Else
               ' Otherwise a FixedOutAccount with a non-zero TotalID takes the debit for every
               ' item; with none configured, the header's person account does.
               If AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
                  row.TotalID = AppConfig.Warehouse.FixedOutAccount.TotalID
                  row.ControlID = AppConfig.Warehouse.FixedOutAccount.ControlID
                  row.DetailID1 = AppConfig.Warehouse.FixedOutAccount.DetailID1
                  row.DetailID2 = AppConfig.Warehouse.FixedOutAccount.DetailID2
               Else
                  row.TotalID = tr.AccWarehouseRow.PersonTotalID
                  row.ControlID = tr.AccWarehouseRow.PersonControlID
                  row.DetailID1 = tr.AccWarehouseRow.PersonDetailID1
                  row.DetailID2 = tr.AccWarehouseRow.PersonDetailID2
               End If
            End If
         Else
            ' All other types, Points_Reward included, land here. Points_Reward searches the order
            ' key and the rest search the person key, but a failed search falls back to the person
            ' key in both cases. So a Points_Reward item whose order account is not listed is
            ' debited to the person.
            Dim FoundAcc As AccWinData.dsAccounts.AccListRow
            If Type = AccTypes.WarehouseType.Points_Reward Then
               FoundAcc = SharedData.FindAccListRow(tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2, True, False)
            Else
               FoundAcc = SharedData.FindAccListRow(tr.AccWarehouseRow.PersonTotalID, tr.AccWarehouseRow.PersonControlID, tr.AccWarehouseRow.PersonDetailID1, tr.AccWarehouseRow.PersonDetailID2, True, False)
            End If

            If Not FoundAcc Is Nothing Then
               row.TotalID = FoundAcc.TotalID
               row.ControlID = FoundAcc.ControlID
               row.DetailID1 = FoundAcc.DetailID1
               row.DetailID2 = FoundAcc.DetailID2
            Else
               row.TotalID = tr.AccWarehouseRow.PersonTotalID
               row.ControlID = tr.AccWarehouseRow.PersonControlID
               row.DetailID1 = tr.AccWarehouseRow.PersonDetailID1
               row.DetailID2 = tr.AccWarehouseRow.PersonDetailID2
            End If
         End If
      End If

      ' First line: debit of the line total, zero credit; cost center and project come from the
      ' header row, not the detail row.
      row.Credit = 0
      row.Debit = tr.TotalPrice
      row.Description = DocDescription
      row.RelationID = 0
      row.HeaderID = 0
      row.ShowOrder = ShowOrder
      ' ShowOrder is a by-value copy, so this increment stays local: with ShowOrder = 5 the debit
      ' gets 5, the counter becomes 6 and the credit below gets 6 + 1 = 7.
      ShowOrder += 1
      row.UpdateDate = Now
      row.Updater = 0
      row.CostCenter = tr.AccWarehouseRow.CostCenter
      row.Project = tr.AccWarehouseRow.Project
      Rs.AddAccDocItemRow(row)

      row = Rs.NewAccDocItemRow
      ' Credit account for input types other than Points_Reward. It is the warehouse's fixed input
      ' account, read by WarehouseID, but only for InWarehouseDocument with a non-zero TotalID;
      ' any other input type, or no fixed account, credits the header's person account.
      If TypeIsInput(Type) AndAlso Type <> AccTypes.WarehouseType.Points_Reward Then
         Dim FixedInAccount As AccConfigurationValues.Account = AccConfigurationValues.GetFixedInAccount(CInt(tr.AccWarehouseRow.WarehouseID))
         If Type = AccTypes.WarehouseType.InWarehouseDocument AndAlso FixedInAccount.TotalID <> 0 Then
            row.TotalID = FixedInAccount.TotalID
            row.ControlID = FixedInAccount.ControlID
            row.DetailID1 = FixedInAccount.DetailID1
            row.DetailID2 = FixedInAccount.DetailID2
         Else
            row.TotalID = tr.AccWarehouseRow.PersonTotalID
            row.ControlID = tr.AccWarehouseRow.PersonControlID
            row.DetailID1 = tr.AccWarehouseRow.PersonDetailID1
            row.DetailID2 = tr.AccWarehouseRow.PersonDetailID2
         End If
      Else
         ' The order key is looked up once here for the remaining types. Those other than
         ' Points_Reward use this result directly, falling back to the raw order key when it is
         ' Nothing.
         Dim FoundAcc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2, True, False)
         ' Points_Reward credits the InOutDocument account corresponding to the order key when
         ' UseTotalFinalForDoc is on with a positive final TotalID, falling back to the raw order
         ' key. Otherwise it takes FixedOutAccount if configured, or else the person account, the
         ' same rule the debit side applies to issues.
         If Type = AccTypes.WarehouseType.Points_Reward Then
            If AppConfig.Warehouse.UseTotalFinalForDoc AndAlso AppConfig.Warehouse.TotalAccountFinal.TotalID > 0 Then
               FoundAcc = SharedData.FindAccListRow(tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2, True, False)
               FoundAcc = Common.GetCorespondAcc(Common.AccountType.InOutDocument, tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2)
               If FoundAcc Is Nothing Then
                  row.TotalID = tr.OrderTotalID
                  row.ControlID = tr.OrderControlID
                  row.DetailID1 = tr.OrderDetailID1
                  row.DetailID2 = tr.OrderDetailID2
               Else
                  row.TotalID = FoundAcc.TotalID
                  row.ControlID = FoundAcc.ControlID
                  row.DetailID1 = FoundAcc.DetailID1
                  row.DetailID2 = FoundAcc.DetailID2
               End If

            Else
               If AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
                  row.TotalID = AppConfig.Warehouse.FixedOutAccount.TotalID
                  row.ControlID = AppConfig.Warehouse.FixedOutAccount.ControlID
                  row.DetailID1 = AppConfig.Warehouse.FixedOutAccount.DetailID1
                  row.DetailID2 = AppConfig.Warehouse.FixedOutAccount.DetailID2
               Else
                  row.TotalID = tr.AccWarehouseRow.PersonTotalID
                  row.ControlID = tr.AccWarehouseRow.PersonControlID
                  row.DetailID1 = tr.AccWarehouseRow.PersonDetailID1
                  row.DetailID2 = tr.AccWarehouseRow.PersonDetailID2
               End If
            End If

         Else
            If FoundAcc Is Nothing Then
               row.TotalID = tr.OrderTotalID
               row.ControlID = tr.OrderControlID
               row.DetailID1 = tr.OrderDetailID1
               row.DetailID2 = tr.OrderDetailID2
            Else
               row.TotalID = FoundAcc.TotalID
               row.ControlID = FoundAcc.ControlID
               row.DetailID1 = FoundAcc.DetailID1
               row.DetailID2 = FoundAcc.DetailID2
            End If
         End If
      End If

      row.Credit = tr.TotalPrice
      row.Debit = 0
      row.Description = DocDescription
      row.RelationID = 0
      row.HeaderID = 0
      row.ShowOrder = ShowOrder + 1
      row.UpdateDate = Now
      row.Updater = 0
      row.CostCenter = tr.AccWarehouseRow.CostCenter
      row.Project = tr.AccWarehouseRow.Project
      Rs.AddAccDocItemRow(row)

      Return Rs

   End Function

   ''' <summary>
   ''' Builds the Takhfif pair from the header amount Row.Takhfif: a debit line first, then a credit
   ''' line for the same amount. The sides swap with direction. For input types the person (or fixed
   ''' input) account is debited and TakhfifAccount credited; for other types TakhfifAccount is
   ''' debited and the person (or FixedOutAccount) credited.
   ''' </summary>
   Public Function GenerateTakhfifArticle(ByVal Row As AccWinData.dsDoc.AccWarehouseRow, ByVal Type As AccTypes.WarehouseType, ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable


      ' GenerateDocDescription is called here with the header row and a fixed suffix text, not
      ' with a detail row as above.
      Dim DocDescription As String = GenerateDocDescription(Row, Type, "بابت تخفیف ")
      Dim itemRow As AccWinData.dsDoc.AccDocItemRow
      Dim Rs As AccWinData.dsDoc.AccDocItemDataTable
      Dim FixedInAccount As AccConfigurationValues.Account

      Rs = New AccWinData.dsDoc.AccDocItemDataTable
      itemRow = Rs.NewAccDocItemRow
      ' Unlike GenerateDetailedArticle, Points_Reward gets no special case here; the fixed input
      ' account is used only for InWarehouseDocument with a non-zero TotalID.
      If TypeIsInput(Type) Then
         FixedInAccount = AccConfigurationValues.GetFixedInAccount(CInt(Row.WarehouseID))
         If Type = AccTypes.WarehouseType.InWarehouseDocument AndAlso FixedInAccount.TotalID <> 0 Then
            itemRow.TotalID = FixedInAccount.TotalID
            itemRow.ControlID = FixedInAccount.ControlID
            itemRow.DetailID1 = FixedInAccount.DetailID1
            itemRow.DetailID2 = FixedInAccount.DetailID2
         Else
            itemRow.TotalID = Row.PersonTotalID
            itemRow.ControlID = Row.PersonControlID
            itemRow.DetailID1 = Row.PersonDetailID1
            itemRow.DetailID2 = Row.PersonDetailID2
         End If
      Else
         itemRow.TotalID = AppConfig.Warehouse.TakhfifAccount.TotalID
         itemRow.ControlID = AppConfig.Warehouse.TakhfifAccount.ControlID
         itemRow.DetailID1 = AppConfig.Warehouse.TakhfifAccount.DetailID1
         itemRow.DetailID2 = AppConfig.Warehouse.TakhfifAccount.DetailID2
      End If

      itemRow.Credit = 0
      itemRow.Debit = Row.Takhfif
      itemRow.Description = DocDescription
      itemRow.RelationID = 0
      itemRow.HeaderID = 0
      itemRow.ShowOrder = ShowOrder
      ' As in GenerateDetailedArticle, the two lines end up with ShowOrder and ShowOrder + 2.
      ShowOrder += 1
      itemRow.UpdateDate = Now
      itemRow.Updater = 0
      itemRow.CostCenter = Row.CostCenter
      itemRow.Project = Row.Project
      Rs.AddAccDocItemRow(itemRow)

      itemRow = Rs.NewAccDocItemRow
      If TypeIsInput(Type) Then
         itemRow.TotalID = AppConfig.Warehouse.TakhfifAccount.TotalID
         itemRow.ControlID = AppConfig.Warehouse.TakhfifAccount.ControlID
         itemRow.DetailID1 = AppConfig.Warehouse.TakhfifAccount.DetailID1
         itemRow.DetailID2 = AppConfig.Warehouse.TakhfifAccount.DetailID2
      Else
         ' FixedOutAccount replaces the person only on OutWarehouseDocument; other non-input types
         ' always credit the person account.
         If Type = AccTypes.WarehouseType.OutWarehouseDocument AndAlso AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
            itemRow.TotalID = AppConfig.Warehouse.FixedOutAccount.TotalID
            itemRow.ControlID = AppConfig.Warehouse.FixedOutAccount.ControlID
            itemRow.DetailID1 = AppConfig.Warehouse.FixedOutAccount.DetailID1
            itemRow.DetailID2 = AppConfig.Warehouse.FixedOutAccount.DetailID2
         Else
            itemRow.TotalID = Row.PersonTotalID
            itemRow.ControlID = Row.PersonControlID
            itemRow.DetailID1 = Row.PersonDetailID1
            itemRow.DetailID2 = Row.PersonDetailID2
         End If
      End If

      itemRow.Credit = Row.Takhfif
      itemRow.Debit = 0
      itemRow.Description = DocDescription
      itemRow.RelationID = 0
      itemRow.HeaderID = 0
      itemRow.ShowOrder = ShowOrder + 1
      itemRow.UpdateDate = Now
      itemRow.Updater = 0
      itemRow.CostCenter = Row.CostCenter
      itemRow.Project = Row.Project
      Rs.AddAccDocItemRow(itemRow)

      Return Rs

   End Function

   ''' <summary>
   ''' Builds the HamlAndOther pair from header values; here the credit line comes first, then the
   ''' debit, both for Row.HamlAndOther. The low three bits of Row.Flags steer the accounts: value 4
   ''' sends the credit to the person, value 2 sends the debit to the person, and value 0 picks the
   ''' person where the type rules would otherwise fall to a fixed account. The HamlDocCredit and
   ''' HamlDocDebit header fields override each side when their TotalID is set and positive.
   ''' </summary>
   Public Function GenerateHamlArticle(ByVal Row As AccWinData.dsDoc.AccWarehouseRow, ByVal Type As AccTypes.WarehouseType, ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable

      Dim DocDescription As String = GenerateDocDescription(Row, Type, "بابت حمل و سایر هزینه‌ها ")
      Dim itemRow As AccWinData.dsDoc.AccDocItemRow
      Dim Rs As AccWinData.dsDoc.AccDocItemDataTable
      Dim FixedInAccount As AccConfigurationValues.Account
      Rs = New AccWinData.dsDoc.AccDocItemDataTable
      itemRow = Rs.NewAccDocItemRow

      ' Only the low three bits of Flags are compared. For example, Flags = 12 gives 12 And 7 = 4,
      ' so the credit goes to the person account, while Flags = 10 gives 2 and leaves this test
      ' false.
      If (Row.Flags And 7) = 4 Then
         itemRow.TotalID = Row.PersonTotalID
         itemRow.ControlID = Row.PersonControlID
         itemRow.DetailID1 = Row.PersonDetailID1
         itemRow.DetailID2 = Row.PersonDetailID2
      Else
         ' Input types credit the fixed input account when the document is InWarehouseDocument and
         ' one is configured. Failing that, a low-bit value of 0 picks the person, and any other
         ' value (1, 2, 3, 5, 6 or 7) copies FixedInAccount exactly as it was returned for this
         ' warehouse.
         If TypeIsInput(Type) Then
            FixedInAccount = AccConfigurationValues.GetFixedInAccount(CInt(Row.WarehouseID))
            If Type = AccTypes.WarehouseType.InWarehouseDocument AndAlso FixedInAccount.TotalID <> 0 Then
               itemRow.TotalID = FixedInAccount.TotalID
               itemRow.ControlID = FixedInAccount.ControlID
               itemRow.DetailID1 = FixedInAccount.DetailID1
               itemRow.DetailID2 = FixedInAccount.DetailID2
            Else
               If (Row.Flags And 7) = 0 Then
                  itemRow.TotalID = Row.PersonTotalID
                  itemRow.ControlID = Row.PersonControlID
                  itemRow.DetailID1 = Row.PersonDetailID1
                  itemRow.DetailID2 = Row.PersonDetailID2
               Else
                  itemRow.TotalID = FixedInAccount.TotalID
                  itemRow.ControlID = FixedInAccount.ControlID
                  itemRow.DetailID1 = FixedInAccount.DetailID1
                  itemRow.DetailID2 = FixedInAccount.DetailID2
               End If

            End If
         Else
            ' Non-input types credit HamlAccount from configuration whenever the low bits are not
            ' 4.
            itemRow.TotalID = AppConfig.Warehouse.HamlAccount.TotalID
            itemRow.ControlID = AppConfig.Warehouse.HamlAccount.ControlID
            itemRow.DetailID1 = AppConfig.Warehouse.HamlAccount.DetailID1
            itemRow.DetailID2 = AppConfig.Warehouse.HamlAccount.DetailID2
         End If

      End If

      ' This runs after all the rules above, so a positive HamlDocCreditTotalID on the header wins
      ' over every Flags and type choice; a null or non-positive TotalID leaves the earlier choice
      ' in place.
      If Not Row.IsHamlDocCreditTotalIDNull AndAlso Row.HamlDocCreditTotalID > 0 Then
         itemRow.TotalID = Row.HamlDocCreditTotalID
         itemRow.ControlID = Row.HamlDocCreditControlID
         itemRow.DetailID1 = Row.HamlDocCreditDetailID1
         itemRow.DetailID2 = Row.HamlDocCreditDetailID2
      End If

      itemRow.Credit = Row.HamlAndOther
      itemRow.Debit = 0
      itemRow.Description = DocDescription
      itemRow.RelationID = 0
      itemRow.HeaderID = 0
      itemRow.ShowOrder = ShowOrder
      ShowOrder += 1
      itemRow.UpdateDate = Now
      itemRow.Updater = 0
      itemRow.CostCenter = Row.CostCenter
      itemRow.Project = Row.Project
      Rs.AddAccDocItemRow(itemRow)

      itemRow = Rs.NewAccDocItemRow
      ' Debit side: a low-bit value of 2 sends it to the person. Otherwise input types debit
      ' HamlAccount, and other types debit FixedOutAccount on an OutWarehouseDocument when one is
      ' configured.
      If (Row.Flags And 7) = 2 Then
         itemRow.TotalID = Row.PersonTotalID
         itemRow.ControlID = Row.PersonControlID
         itemRow.DetailID1 = Row.PersonDetailID1
         itemRow.DetailID2 = Row.PersonDetailID2
      Else
         If TypeIsInput(Type) Then
            itemRow.TotalID = AppConfig.Warehouse.HamlAccount.TotalID
            itemRow.ControlID = AppConfig.Warehouse.HamlAccount.ControlID
            itemRow.DetailID1 = AppConfig.Warehouse.HamlAccount.DetailID1
            itemRow.DetailID2 = AppConfig.Warehouse.HamlAccount.DetailID2
         Else
            If Type = AccTypes.WarehouseType.OutWarehouseDocument AndAlso AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
               itemRow.TotalID = AppConfig.Warehouse.FixedOutAccount.TotalID
               itemRow.ControlID = AppConfig.Warehouse.FixedOutAccount.ControlID
               itemRow.DetailID1 = AppConfig.Warehouse.FixedOutAccount.DetailID1
               itemRow.DetailID2 = AppConfig.Warehouse.FixedOutAccount.DetailID2
            Else
               ' When that falls through, a low-bit value of 0 picks the person and any other
               ' value copies FixedOutAccount as configured, whatever its TotalID.
               If (Row.Flags And 7) = 0 Then
                  itemRow.TotalID = Row.PersonTotalID
                  itemRow.ControlID = Row.PersonControlID
                  itemRow.DetailID1 = Row.PersonDetailID1
                  itemRow.DetailID2 = Row.PersonDetailID2
               Else
                  itemRow.TotalID = AppConfig.Warehouse.FixedOutAccount.TotalID
                  itemRow.ControlID = AppConfig.Warehouse.FixedOutAccount.ControlID
                  itemRow.DetailID1 = AppConfig.Warehouse.FixedOutAccount.DetailID1
                  itemRow.DetailID2 = AppConfig.Warehouse.FixedOutAccount.DetailID2

               End If

            End If
         End If

      End If

      ' Same override rule as the credit side, using the HamlDocDebit fields, so a set header key
      ' beats every Flags and type choice.
      If Not Row.IsHamlDocDebitTotalIDNull AndAlso Row.HamlDocDebitTotalID > 0 Then
         itemRow.TotalID = Row.HamlDocDebitTotalID
         itemRow.ControlID = Row.HamlDocDebitControlID
         itemRow.DetailID1 = Row.HamlDocDebitDetailID1
         itemRow.DetailID2 = Row.HamlDocDebitDetailID2
      End If

      itemRow.Credit = 0
      itemRow.Debit = Row.HamlAndOther
      itemRow.Description = DocDescription
      itemRow.RelationID = 0
      itemRow.HeaderID = 0
      itemRow.ShowOrder = ShowOrder + 1
      itemRow.UpdateDate = Now
      itemRow.Updater = 0
      itemRow.CostCenter = Row.CostCenter
      itemRow.Project = Row.Project
      Rs.AddAccDocItemRow(itemRow)

      Return Rs

   End Function


   ''' <summary>
   ''' Splits the Haml debit per detail row: one debit line for each detail whose Haml is positive,
   ''' then one credit line to HamlAccount (or the HamlDocCredit override) for Row.HamlAndOther. The
   ''' credit is not the sum of the debits, so the lines balance only when HamlAndOther equals the
   ''' total of the positive item Haml values. For example, items with Haml 30, null and 20 yield
   ''' debits of 30 and 20 and a credit of HamlAndOther. Flags is not read here.
   ''' </summary>
   Public Function GenerateHamlArticle2(ByVal Row As AccWinData.dsDoc.AccWarehouseRow, ByVal Type As AccTypes.WarehouseType, ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable

      Dim DocDescription As String = GenerateDocDescription(Row, Type, "بابت حمل و سایر هزینه‌ها ")
      Dim itemRow As AccWinData.dsDoc.AccDocItemRow
      Dim Rs As AccWinData.dsDoc.AccDocItemDataTable

      Rs = New AccWinData.dsDoc.AccDocItemDataTable

      For Each tr As AccWinData.dsDoc.AccWarehouseDetailsRow In Row.GetAccWarehouseDetailsRows
         If tr.IsHamlNull OrElse tr.Haml <= 0 Then
            Continue For
         End If

         itemRow = Rs.NewAccDocItemRow

         ' Each debit goes to FixedOutAccount for OutWarehouseDocument when configured; otherwise
         ' it goes to the item's own order key, written raw without an account-list lookup.
         If Type = AccTypes.WarehouseType.OutWarehouseDocument AndAlso AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
            itemRow.TotalID = AppConfig.Warehouse.FixedOutAccount.TotalID
            itemRow.ControlID = AppConfig.Warehouse.FixedOutAccount.ControlID
            itemRow.DetailID1 = AppConfig.Warehouse.FixedOutAccount.DetailID1
            itemRow.DetailID2 = AppConfig.Warehouse.FixedOutAccount.DetailID2
         Else
            itemRow.TotalID = tr.OrderTotalID
            itemRow.ControlID = tr.OrderControlID
            itemRow.DetailID1 = tr.OrderDetailID1
            itemRow.DetailID2 = tr.OrderDetailID2
         End If

         ' A positive header HamlDocDebitTotalID sends every item's debit to that one account.
         If Not Row.IsHamlDocDebitTotalIDNull AndAlso Row.HamlDocDebitTotalID > 0 Then
            itemRow.TotalID = Row.HamlDocDebitTotalID
            itemRow.ControlID = Row.HamlDocDebitControlID
            itemRow.DetailID1 = Row.HamlDocDebitDetailID1
            itemRow.DetailID2 = Row.HamlDocDebitDetailID2
         End If

         itemRow.Credit = 0
         itemRow.Debit = tr.Haml
         itemRow.Description = DocDescription
         itemRow.RelationID = 0
         itemRow.HeaderID = 0
         ' Every debit line gets ShowOrder + 1 because the counter is only incremented after the
         ' loop: with ShowOrder = 3 all debits show 4 and the credit written later shows 3.
         itemRow.ShowOrder = ShowOrder + 1
         itemRow.UpdateDate = Now
         itemRow.Updater = 0
         itemRow.CostCenter = Row.CostCenter
         itemRow.Project = Row.Project
         Rs.AddAccDocItemRow(itemRow)
      Next

      ' The credit line is added after the debits in the table, but its lower ShowOrder places it
      ' first when sorted by that column. With no qualifying items, the table holds this credit
      ' line alone.
      itemRow = Rs.NewAccDocItemRow
      itemRow.TotalID = AppConfig.Warehouse.HamlAccount.TotalID
      itemRow.ControlID = AppConfig.Warehouse.HamlAccount.ControlID
      itemRow.DetailID1 = AppConfig.Warehouse.HamlAccount.DetailID1
      itemRow.DetailID2 = AppConfig.Warehouse.HamlAccount.DetailID2

      If Not Row.IsHamlDocCreditTotalIDNull AndAlso Row.HamlDocCreditTotalID > 0 Then
         itemRow.TotalID = Row.HamlDocCreditTotalID
         itemRow.ControlID = Row.HamlDocCreditControlID
         itemRow.DetailID1 = Row.HamlDocCreditDetailID1
         itemRow.DetailID2 = Row.HamlDocCreditDetailID2
      End If

      itemRow.Credit = Row.HamlAndOther
      itemRow.Debit = 0
      itemRow.Description = DocDescription
      itemRow.RelationID = 0
      itemRow.HeaderID = 0
      itemRow.ShowOrder = ShowOrder
      ShowOrder += 1
      itemRow.UpdateDate = Now
      itemRow.Updater = 0
      itemRow.CostCenter = Row.CostCenter
      itemRow.Project = Row.Project
      Rs.AddAccDocItemRow(itemRow)

      Return Rs

   End Function


   ''' <summary>
   ''' Builds the Maliat lines from the per-item Maliat values, skipping null, zero or negative
   ''' ones. Input types get one debit per item to the header's MaliatDocDebit key and one total
   ''' credit to MaliatDocCredit. Other types get one total debit to MaliatDocDebit and one credit
   ''' per item to MaliatDocCredit, or to the person when that TotalID is not positive. Values 100,
   ''' null, 50 and -10 give item lines of 100 and 50 against a total of 150.
   ''' </summary>
   Public Function GenerateMaliatArticle(ByVal Row As AccWinData.dsDoc.AccWarehouseRow, ByVal Type As AccTypes.WarehouseType, ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable

      Dim CreditVal As Decimal
      Dim itemRow As AccWinData.dsDoc.AccDocItemRow
      Dim Rs As AccWinData.dsDoc.AccDocItemDataTable
      Dim DocDescription As String

      Rs = New AccWinData.dsDoc.AccDocItemDataTable

      If TypeIsInput(Type) Then
         DocDescription = GenerateDocDescription(Row, Type, "بابت مالیات و عوارض ")
         For Each tr As AccWinData.dsDoc.AccWarehouseDetailsRow In Row.GetAccWarehouseDetailsRows
            If tr.IsMaliatNull OrElse tr.Maliat <= 0 Then
               Continue For
            End If

            itemRow = Rs.NewAccDocItemRow

            ' The input branch writes the MaliatDocDebit and MaliatDocCredit keys as stored on the
            ' header, with no person fallback.
            itemRow.TotalID = Row.MaliatDocDebitTotalID
            itemRow.ControlID = Row.MaliatDocDebitControlID
            itemRow.DetailID1 = Row.MaliatDocDebitDetailID1
            itemRow.DetailID2 = Row.MaliatDocDebitDetailID2
            itemRow.Credit = 0
            itemRow.Debit = tr.Maliat
            ' CreditVal starts at the Decimal default of zero and collects each accepted Maliat as
            ' its debit line is written, so the closing credit equals the sum of these lines.
            CreditVal += tr.Maliat
            itemRow.Description = DocDescription
            itemRow.RelationID = 0
            itemRow.HeaderID = 0
            ' Item lines get ShowOrder + 1 and the total line gets ShowOrder, so the total sorts
            ' ahead of the items even though it is added last.
            itemRow.ShowOrder = ShowOrder + 1
            itemRow.UpdateDate = Now
            itemRow.Updater = 0
            itemRow.CostCenter = Row.CostCenter
            itemRow.Project = Row.Project
            Rs.AddAccDocItemRow(itemRow)
         Next

         itemRow = Rs.NewAccDocItemRow

         itemRow.TotalID = Row.MaliatDocCreditTotalID
         itemRow.ControlID = Row.MaliatDocCreditControlID
         itemRow.DetailID1 = Row.MaliatDocCreditDetailID1
         itemRow.DetailID2 = Row.MaliatDocCreditDetailID2

         itemRow.Credit = CreditVal
         itemRow.Debit = 0
         itemRow.Description = DocDescription
         itemRow.RelationID = 0
         itemRow.HeaderID = 0
         itemRow.ShowOrder = ShowOrder
         ShowOrder += 1
         itemRow.UpdateDate = Now
         itemRow.Updater = 0
         itemRow.CostCenter = Row.CostCenter
         itemRow.Project = Row.Project
         Rs.AddAccDocItemRow(itemRow)

      Else
         DocDescription = GenerateDocDescription(Row, Type, "بابت مالیات و عوارض ")

         For Each tr As AccWinData.dsDoc.AccWarehouseDetailsRow In Row.GetAccWarehouseDetailsRows
            ' This total covers the same rows as the credit lines below: null, zero or negative
            ' tax amounts are left out.
            If Not tr.IsMaliatNull AndAlso tr.Maliat > 0 Then CreditVal += tr.Maliat
         Next

         ' The total debit is written before the item credits. It takes ShowOrder and the counter
         ' is then bumped, so each credit below gets ShowOrder + 2: with ShowOrder = 10 the debit
         ' shows 10 and the credits 12.
         itemRow = Rs.NewAccDocItemRow

         itemRow.TotalID = Row.MaliatDocDebitTotalID
         itemRow.ControlID = Row.MaliatDocDebitControlID
         itemRow.DetailID1 = Row.MaliatDocDebitDetailID1
         itemRow.DetailID2 = Row.MaliatDocDebitDetailID2

         itemRow.Credit = 0
         itemRow.Debit = CreditVal
         itemRow.Description = DocDescription
         itemRow.RelationID = 0
         itemRow.HeaderID = 0
         itemRow.ShowOrder = ShowOrder
         ShowOrder += 1
         itemRow.UpdateDate = Now
         itemRow.Updater = 0
         itemRow.CostCenter = Row.CostCenter
         itemRow.Project = Row.Project
         Rs.AddAccDocItemRow(itemRow)

         For Each tr As AccWinData.dsDoc.AccWarehouseDetailsRow In Row.GetAccWarehouseDetailsRows
            If tr.IsMaliatNull OrElse tr.Maliat <= 0 Then
               Continue For
            End If
            itemRow = Rs.NewAccDocItemRow
            ' Each credit goes to the header's MaliatDocCredit key when its TotalID is positive,
            ' otherwise to the person account; the test reads only header fields, so every item
            ' line gets the same account.
            If Row.MaliatDocCreditTotalID > 0 Then
               itemRow.TotalID = Row.MaliatDocCreditTotalID
               itemRow.ControlID = Row.MaliatDocCreditControlID
               itemRow.DetailID1 = Row.MaliatDocCreditDetailID1
               itemRow.DetailID2 = Row.MaliatDocCreditDetailID2
            Else
               itemRow.TotalID = Row.PersonTotalID
               itemRow.ControlID = Row.PersonControlID
               itemRow.DetailID1 = Row.PersonDetailID1
               itemRow.DetailID2 = Row.PersonDetailID2
            End If

            itemRow.Credit = tr.Maliat
            itemRow.Debit = 0
            CreditVal += tr.Maliat
            itemRow.Description = DocDescription
            itemRow.RelationID = 0
            itemRow.HeaderID = 0
            itemRow.ShowOrder = ShowOrder + 1
            itemRow.UpdateDate = Now
            itemRow.Updater = 0
            itemRow.CostCenter = Row.CostCenter
            itemRow.Project = Row.Project
            Rs.AddAccDocItemRow(itemRow)
         Next


      End If

      ' Both branches write the total line even when no item qualifies, so such a call returns a
      ' single line whose amount is zero.
      Return Rs

   End Function

#End Region

End Class
