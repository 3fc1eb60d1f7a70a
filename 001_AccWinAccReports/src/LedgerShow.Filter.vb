' Builds two SQL Server filter strings for a ledger report from the form's account pickers, book
' level, goods type, flag boxes and date or document-number range. ComputeLedgerFilter is meant to
' be called repeatedly. Its Static state walks a Code range of accounts in the dsoAcc.AccList
' default view one account per call and sets UseRow to the current account. The Boolean result
' tells the caller whether to call again. Filter1 receives the conditions for the chosen period,
' and Filter receives the same base conditions limited to rows before the period start. The view's
' Sort and RowFilter are changed as a side effect.
Option Compare Text

Imports AccWin.AccTools
Imports AccWinData.dsAccounts
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class LedgerShow
    Inherits BaseFormRad

    ''' <summary>
    ''' In range mode the result is True while accounts remain after this one. For example, three
    ''' matching accounts give True, True, False, with UseRow set to view rows 0, 1 and 2. In
    ''' single-account mode True means the From code was found. On a miss the function returns False
    ''' early, so both filters hold only the base condition.
    ''' </summary>
    Public Function ComputeLedgerFilter(ByVal dsoAcc As AccWinData.dsAccounts, ByRef Filter1 As String, ByRef Filter As String) As Boolean
        ' Because these are Static locals in an instance method, they keep their values between
        ' calls on the same form instance. That is what lets a range be resumed on the next call.
        Static MoreAccounts As Boolean = False
        Static AccIndex As Integer
        ComputeLedgerFilter = True

        ' Both strings start with a condition that matches any row with a TotalID, so every later
        ' clause can be appended uniformly with a leading AND.
        Filter1 = " not TotalID is null "
        Filter = " not TotalID is null "

        With _LedgerForm

            If Not MoreAccounts Then

                ' if Both Accounts is not Nothing and Type Is Normal
                If .acAccountTo.SelectedRow IsNot Nothing AndAlso .rbTypeNormal.IsChecked Then
                    ' Sorting by Code makes the AccIndex walk follow code order. The range bounds
                    ' are the codes of the From and To pickers, and both bounds are inclusive.
                    dsoAcc.AccList.DefaultView.Sort = "Code"
                    dsoAcc.AccList.DefaultView.RowFilter = " Code >= '" & .acAccount.SelectedRow("Code") & "' AND Code <= '" & .acAccountTo.SelectedRow("Code") & "'"
                    ' Type of Ledger Form -> Add Type filter condition
                    Select Case .Type
                        ' The level clauses keep only accounts that sit at the report's level.
                        ' Level1 keeps rows with ControlID=0, Level2 keeps rows with ControlID set
                        ' but DetailID1=0, and so on down to Level4.
                        Case AccTypes.BookType.Level1 : dsoAcc.AccList.DefaultView.RowFilter &= " AND ControlID=0 "
                        Case AccTypes.BookType.Level2 : dsoAcc.AccList.DefaultView.RowFilter &= " AND ControlID>0 AND DetailID1=0"
                        Case AccTypes.BookType.Level3 : dsoAcc.AccList.DefaultView.RowFilter &= " AND DetailID1>0 AND DetailID2=0"
                        Case AccTypes.BookType.Level4 : dsoAcc.AccList.DefaultView.RowFilter &= " AND DetailID2>0"
                    End Select
                    ' An empty range leaves MoreAccounts False, so the code below falls back to
                    ' the From account alone.
                    MoreAccounts = dsoAcc.AccList.DefaultView.Count > 0
                    AccIndex = 0
                End If
                ' Outside a running range, the result starts as whether a new range was begun. The
                ' single-account branch below may still override it.
                ComputeLedgerFilter = MoreAccounts
            End If

            If MoreAccounts Then
                ' AccIndex is the position of the next account in the view, which is sorted by
                ' Code so accounts come in code order.
                UseRow = dsoAcc.AccList.DefaultView(AccIndex).Row
                AccIndex += 1
                ' After the last row the view filter is cleared and MoreAccounts reset, so the
                ' next call starts a fresh range from the current pickers.
                If AccIndex >= dsoAcc.AccList.DefaultView.Count Then
                    dsoAcc.AccList.DefaultView.RowFilter = String.Empty
                    MoreAccounts = False
                End If
                ComputeLedgerFilter = MoreAccounts

            Else
                ' This is single-account mode. It is used when no To account is picked, when the
                ' type is not Normal, or when the range was empty. The view is left filtered to
                ' the From code.
                dsoAcc.AccList.DefaultView.RowFilter = "Code='" & .acAccount.SelectedRow("Code") & "'"

                If dsoAcc.AccList.DefaultView.Count > 0 Then
                    UseRow = dsoAcc.AccList.DefaultView(0).Row
                    ComputeLedgerFilter = True
                Else
                    Return False
                End If
            End If

            ' Normal type matches a transaction on the parent IDs copied from the account row. The
            ' other type compares the level's own column with the account's ID. When AccForm holds
            ' more than one item, every AccAccountFull picker on it is ORed in, and UseRow is not
            ' used.
            Select Case .Type
                Case AccTypes.BookType.Level1
                    If .rbTypeNormal.IsChecked Then
                        If .AccForm.Count > 1 Then
                            ' The "(1=0" seed lets each picker add " OR ..." without a special
                            ' first case. Pickers with no selection add nothing, and if none are
                            ' selected the group matches no rows. For example, pickers with
                            ' TotalID 5 and 7 give " AND (1=0 OR TotalID=5 OR TotalID=7)".
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR TotalID=" & .SelectedRow("TotalID")
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND TotalID=" & UseRow("TotalID")
                        End If
                    Else
                        ' Here the picked row's ID column is compared with TotalID, the column for
                        ' this level.
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR TotalID=" & .SelectedRow("ID")
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND TotalID=" & UseRow("ID")
                        End If
                    End If

                Case AccTypes.BookType.Level2
                    ' Level2 Normal must match both TotalID and ControlID, because a ControlID
                    ' alone is paired with its TotalID in the account row.
                    If .rbTypeNormal.IsChecked Then
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & ")"
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID")
                        End If
                    Else
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR ControlID=" & .SelectedRow("ID")
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND ControlID=" & UseRow("ID")
                        End If
                    End If

                Case AccTypes.BookType.Level3
                    ' Level3 Normal adds DetailID1 to the same pairing. Each picker's three IDs
                    ' are grouped in parentheses so they are ANDed with each other before being
                    ' ORed with the other pickers.
                    If .rbTypeNormal.IsChecked Then
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & " AND DetailID1=" & .SelectedRow("DetailID1") & ")"
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") & " AND DetailID1=" & UseRow("DetailID1")
                        End If
                    Else
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR DetailID1=" & .SelectedRow("ID")
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND DetailID1=" & UseRow("ID")
                        End If
                    End If

                Case AccTypes.BookType.Level4
                    ' Level4 Normal pairs all four IDs of each picked account.
                    If .rbTypeNormal.IsChecked Then
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & " AND DetailID1=" & .SelectedRow("DetailID1") & " AND DetailID2=" & .SelectedRow("DetailID2") & ")"
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") & " AND DetailID1=" & UseRow("DetailID1") & " AND DetailID2=" & UseRow("DetailID2")
                        End If
                    Else
                        If .AccForm.Count > 1 Then
                            Filter1 &= " AND (1=0"
                            For Each Ctr As Control In .AccForm.Controls
                                If Ctr.GetType Is GetType(AccTools.AccAccountFull) Then
                                    With DirectCast(Ctr, AccTools.AccAccountFull)
                                        If .SelectedRow IsNot Nothing Then Filter1 &= " OR DetailID2=" & .SelectedRow("ID")
                                    End With
                                End If
                            Next
                            Filter1 &= ")"
                        Else
                            Filter1 &= " AND DetailID2=" & UseRow("ID")
                        End If
                    End If

                Case AccTypes.BookType.Level5
                    ' Level5 uses no account conditions and only requires a positive ID. UseRow is
                    ' still set above.
                    Filter1 &= " AND ID>0 "

            End Select

            ' The goods-type restriction keeps items whose DocItemID is found in either of two
            ' subqueries. The AccSelAndBuyForm1 subquery always matches TotalID and matches deeper
            ' IDs only when they are above zero. The AccSellFactor subquery matches all four Order
            ' IDs exactly, zeros included. The three closing parentheses at the end close the two
            ' nested selects and the outer "AND (".
            If .acGoodsType.Enabled AndAlso .acGoodsType.SelectedRow IsNot Nothing Then
                With DirectCast(.acGoodsType.SelectedRow, AccListRow)
                    Filter1 &= " AND ( ItemID in (Select DocItemID from AccSelAndBuyForm1 WITH(NOLOCK) where TotalID=" & .TotalID
                    If .ControlID > 0 Then Filter1 &= " AND ControlID=" & .ControlID
                    If .DetailID1 > 0 Then Filter1 &= " AND DetailID1=" & .DetailID1
                    If .DetailID2 > 0 Then Filter1 &= " AND DetailID2=" & .DetailID2
                    Filter1 &= ")"
                    Filter1 &= "       OR ItemID in (Select DocItemID from AccSellFactorTrucks WITH(NOLOCK) where SellFactorID in (Select ID from AccSellFactor WITH(NOLOCK) WHERE OrderTotalID=" & .TotalID & " AND OrderControlID=" & .ControlID & " AND OrderDetailID1=" & .DetailID1 & " AND OrderDetailID2=" & .DetailID2 & " )))"
                End With
            End If

            ' Checking this box removes permanent documents, because only rows with IsPermanent=0
            ' are kept.
            If .cbPermanent.IsChecked Then Filter1 &= " AND IsPermanent=0 "

            ' Each unchecked box excludes one Flags value: 0 for notes, 2 for initial and 3 for
            ' terminator.
            If Not .cbNote.IsChecked Then Filter1 &= " and Flags <> 0 "
            If Not .cbInitial.IsChecked Then Filter1 &= " and Flags <> 2 "
            If Not .cbTerminator.IsChecked Then Filter1 &= " and Flags <> 3 "
            ' This is a three-state box. Checked keeps only rows with a RelationID, Unchecked
            ' keeps only rows without one, and Indeterminate adds no condition.
            Select Case .cbFromForm.CheckState
                Case Windows.Forms.CheckState.Checked : Filter1 &= " and RelationID <> 0"
                Case Windows.Forms.CheckState.Unchecked : Filter1 &= " and RelationID = 0"
            End Select

            ' Filter is copied from Filter1 before the period is appended, so the order of these
            ' two lines matters. Filter gets DocDate before From. Filter1 gets From up to but not
            ' including the day after To, so the whole To day is included. For example, a To date
            ' of day D gives DocDate < D+1. The yyyy/MM/dd invariant format matches SQL Server
            ' style 111.
            If .rbByDate.IsChecked Then
                Filter = Filter1 & " AND DocDate < Convert(datetime, '" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
                Filter1 &= " AND DocDate >= Convert(datetime, '" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)" & _
                           " AND DocDate < Convert(datetime, '" & .txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            ' The document-number range is inclusive at both ends for Filter1, while Filter takes
            ' numbers below From. The values are inserted unquoted.
            ElseIf .rbByDocNo.IsChecked Then
                Filter = Filter1 & " AND Number < " & .txtDocFrom.Value
                Filter1 &= " AND Number >= " & .txtDocFrom.Value & " AND Number <=" & .txtDocTo.Value
            Else
                ' With neither option chosen, Filter1 gets no period condition, and only Filter is
                ' limited to DocDate before From.
                Filter = Filter1 & " AND DocDate < Convert(datetime, '" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            End If
        End With
    End Function

End Class
