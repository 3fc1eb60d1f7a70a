' Builds the text of a SQL condition that filters sell-factor rows for the ledger view. The
' conditions come from the goods-type account picked on _LedgerForm, a type bitmask read from
' lblShowSellfactorFlags, and one or more buyer or seller accounts. The Buyer argument picks which
' set of columns the type list and the account conditions use. Every ID is passed through CLng
' before it is joined into the text, so a cell that cannot be converted throws instead of being
' inlined. The conditions are joined with AND, and the method returns an empty string when no type
' bit is set.
Imports AccWin.AccTools
Imports Telerik.WinControls
Imports System.Data.SqlClient
Imports AccWin.AccCrystalReports.Crystal
Imports ComponentFactory.Krypton.Toolkit
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class LedgerShow

    Inherits BaseFormRad

    Public Function SellFactorFilter(ByVal Buyer As Boolean, Optional ByVal DateAsTruckDate As Boolean = False) As String

        'Az Sellfactor-ha Amade: Textbox-e Filter

        Dim RetStr As String = " NOT (TrucksDocItemID>0) "

        ' The goods-type filter is added only when a row is picked. TotalID is always added, and
        ' each deeper level (ControlID, DetailID1, DetailID2) is added only when it is positive,
        ' so a zero level leaves that column open. Example: TotalID 12, ControlID 0 and DetailID1
        ' 7 give " AND OrderTotalID=12 AND OrderDetailID1=7".
        If _LedgerForm IsNot Nothing AndAlso _LedgerForm.acGoodsType.SelectedRow IsNot Nothing Then
            RetStr += " AND OrderTotalID=" & CLng(_LedgerForm.acGoodsType.SelectedRow("TotalID"))
            If CLng(_LedgerForm.acGoodsType.SelectedRow("ControlID")) > 0 Then RetStr += " AND OrderControlID=" & CLng(_LedgerForm.acGoodsType.SelectedRow("ControlID"))
            If CLng(_LedgerForm.acGoodsType.SelectedRow("DetailID1")) > 0 Then RetStr += " AND OrderDetailID1=" & CLng(_LedgerForm.acGoodsType.SelectedRow("DetailID1"))
            If CLng(_LedgerForm.acGoodsType.SelectedRow("DetailID2")) > 0 Then RetStr += " AND OrderDetailID2=" & CLng(_LedgerForm.acGoodsType.SelectedRow("DetailID2"))
        End If

        Dim Str As String = ""
        ' CInt throws if the label text is not a whole number. Each of the low ten bits adds one
        ' or two codes to a list that starts with a comma. Example: lFlags 5 sets bits 1 and 4,
        ' which gives ",0,2,11".
        Dim lFlags As Integer = CInt(lblShowSellfactorFlags.Text) '---------------------------------- 0SellfactorFlags
        If ((lFlags And 1) > 0) Then Str += ",0"                  '---Factor haye Forushi
        If ((lFlags And 2) > 0) Then Str += ",1,10"               '---Factor Maqso'e forush
        If ((lFlags And 4) > 0) Then Str += ",2,11"               '---Factor Maqso'e kharid
        If ((lFlags And 8) > 0) Then Str += ",3"                  '---Factor haye harej
        If ((lFlags And 16) > 0) Then Str += ",4"                 '---Factor haye Mashin
        If ((lFlags And 32) > 0) Then Str += ",5"                 '---Factor haye Amalkard
        If ((lFlags And 64) > 0) Then Str += ",6"                 '---Factor haye montage
        If ((lFlags And 128) > 0) Then Str += ",7"                '---Factor haye Kharidari
        If ((lFlags And 256) > 0) Then Str += ",8"                '---Factor haye Forukhtebari
        If ((lFlags And 512) > 0) Then Str += ",9"                '---Factor haye Varorodi
        ' With no type bit set, the method returns an empty string and drops the goods filter
        ' built above. The caller then gets no conditions at all, not a clause that matches
        ' nothing.
        If Str = String.Empty Then Return ""
        ' Substring(1) drops the leading comma, so ",0,2,11" becomes "(0,2,11)" for the IN list.
        Str = "(" & Str.Substring(1) & ")"

        ' Bit 1024 works in reverse. When it is clear, only factors whose ID appears in
        ' AccSellFactorTrucks are kept; when it is set, no such limit is added.
        If (lFlags And 1024) = 0 Then RetStr += " AND ID in (Select SellFactorID from AccSellFactorTrucks WITH(NOLOCK))"

        ' When Buyer is True the code uses SellType and the Buyer columns; when it is False it
        ' uses BuyType and the Seller columns. Apart from that, both branches build the same
        ' conditions.
        If Buyer Then
            RetStr += " AND SellType in " + Str
            '====================================================================== Codes For Selecting Customer:
            If _LedgerForm IsNot Nothing Then
                ' When AccForm has more than one entry, every selected account is joined with OR.
                ' Starting the group with 1=0 lets each match begin with OR. If no AccAccountFull
                ' has a selection, the group stays (1=0) and matches no rows.
                If _LedgerForm.AccForm.Count > 1 Then
                    RetStr += " AND (1=0"
                    For Each Ctrl As Control In _LedgerForm.AccForm.Controls
                        ' This is an exact type check, so controls whose type derives from
                        ' AccAccountFull are skipped.
                        If Ctrl.GetType() Is GetType(AccAccountFull) Then
                            Dim A As AccAccountFull = CType(Ctrl, AccAccountFull)
                            If A.SelectedRow IsNot Nothing Then
                                ' Each selected account becomes its own parenthesised group, with
                                ' the same rule as above: add a level only if it is positive. The
                                ' group is closed after the last level.
                                RetStr += " OR (BuyerTotalID=" + CLng(A.SelectedRow("TotalID")).ToString
                                If CLng(A.SelectedRow("ControlID")) > 0 Then RetStr += " AND BuyerControlID=" & CLng(A.SelectedRow("ControlID"))
                                If CLng(A.SelectedRow("DetailID1")) > 0 Then RetStr += " AND BuyerDetailID1=" & CLng(A.SelectedRow("DetailID1"))
                                If CLng(A.SelectedRow("DetailID2")) > 0 Then RetStr += " AND BuyerDetailID2=" & CLng(A.SelectedRow("DetailID2"))
                                RetStr += ")"
                            End If
                        End If
                    Next
                    RetStr += ")"

                Else
                    If _LedgerForm.acAccount.SelectedRow IsNot Nothing Then
                        ' When rbTypeNormal is checked, the row holds the full TotalID, ControlID
                        ' and DetailID path. Otherwise the row's single ID is matched against the
                        ' one column that _LedgerForm.Type chooses. A Type outside the four cases
                        ' adds no account condition.
                        If _LedgerForm.rbTypeNormal.IsChecked Then 'AccountType
                            RetStr += " AND BuyerTotalID=" & CLng(_LedgerForm.acAccount.SelectedRow("TotalID"))
                            If CLng(_LedgerForm.acAccount.SelectedRow("ControlID")) > 0 Then RetStr += " AND BuyerControlID=" & CLng(_LedgerForm.acAccount.SelectedRow("ControlID"))
                            If CLng(_LedgerForm.acAccount.SelectedRow("DetailID1")) > 0 Then RetStr += " AND BuyerDetailID1=" & CLng(_LedgerForm.acAccount.SelectedRow("DetailID1"))
                            If CLng(_LedgerForm.acAccount.SelectedRow("DetailID2")) > 0 Then RetStr += " AND BuyerDetailID2=" & CLng(_LedgerForm.acAccount.SelectedRow("DetailID2"))
                        Else
                            Select Case _LedgerForm.Type
                                Case AccTypes.BookType.Kol : RetStr += " AND BuyerTotalID=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                                Case AccTypes.BookType.Moein : RetStr += " AND BuyerControlID=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                                Case AccTypes.BookType.Tafsili1 : RetStr += " AND BuyerDetailID1=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                                Case AccTypes.BookType.Tafsili2 : RetStr += " AND BuyerDetailID2=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                            End Select

                        End If
                    End If
                End If
            End If
            '=======================================================================
        Else
            ' This branch mirrors the buyer branch, using BuyType and the Seller columns.
            RetStr += " AND BuyType in " + Str
            '====================================================================== Code for Selecting Seller:
            If _LedgerForm IsNot Nothing Then
                ' This works the same way as the buyer group above: it starts with 1=0 and ORs one
                ' group for each selected AccAccountFull.
                If _LedgerForm.AccForm.Count > 1 Then
                    RetStr += " AND (1=0"
                    For Each Ctrl As Control In _LedgerForm.AccForm.Controls
                        If Ctrl.GetType() Is GetType(AccAccountFull) Then
                            Dim A As AccAccountFull = CType(Ctrl, AccAccountFull)
                            If A.SelectedRow IsNot Nothing Then
                                RetStr += " OR (SellerTotalID=" + CLng(A.SelectedRow("TotalID")).ToString
                                If CLng(A.SelectedRow("ControlID")) > 0 Then RetStr += " AND SellerControlID=" & CLng(A.SelectedRow("ControlID"))
                                If CLng(A.SelectedRow("DetailID1")) > 0 Then RetStr += " AND SellerDetailID1=" & CLng(A.SelectedRow("DetailID1"))
                                If CLng(A.SelectedRow("DetailID2")) > 0 Then RetStr += " AND SellerDetailID2=" & CLng(A.SelectedRow("DetailID2"))
                                RetStr += ")"
                            End If
                        End If
                    Next
                    RetStr += ")"

                Else
                    If _LedgerForm.acAccount.SelectedRow IsNot Nothing Then
                        ' This is the single-account case. The full path is used when rbTypeNormal
                        ' is checked; otherwise only the ID column picked by Type is used.
                        If _LedgerForm.rbTypeNormal.IsChecked Then 'AccountType
                            RetStr += " AND SellerTotalID=" & CLng(_LedgerForm.acAccount.SelectedRow("TotalID"))
                            If CLng(_LedgerForm.acAccount.SelectedRow("ControlID")) > 0 Then RetStr += " AND SellerControlID=" & CLng(_LedgerForm.acAccount.SelectedRow("ControlID"))
                            If CLng(_LedgerForm.acAccount.SelectedRow("DetailID1")) > 0 Then RetStr += " AND SellerDetailID1=" & CLng(_LedgerForm.acAccount.SelectedRow("DetailID1"))
                            If CLng(_LedgerForm.acAccount.SelectedRow("DetailID2")) > 0 Then RetStr += " AND SellerDetailID2=" & CLng(_LedgerForm.acAccount.SelectedRow("DetailID2"))
                        Else
                            Select Case _LedgerForm.Type
                                Case AccTypes.BookType.Kol : RetStr += " AND SellerTotalID=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                                Case AccTypes.BookType.Moein : RetStr += " AND SellerControlID=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                                Case AccTypes.BookType.Tafsili1 : RetStr += " AND SellerDetailID1=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                                Case AccTypes.BookType.Tafsili2 : RetStr += " AND SellerDetailID2=" & CLng(_LedgerForm.acAccount.SelectedRow("ID"))
                            End Select
                        End If
                    End If
                End If
            End If
            '======================================================================
        End If
        ' This is appended after both branches, so every non-empty result ends with it, whatever
        ' the value of Buyer.
        RetStr += " AND ControlD<>1 "

        ' The text starts with the NOT (TrucksDocItemID>0) condition, not with AND. That means it
        ' can follow WHERE directly, and rows with a positive TrucksDocItemID are always excluded.
        Return RetStr
    End Function

End Class
