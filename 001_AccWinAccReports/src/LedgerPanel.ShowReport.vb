' Builds and opens a ledger report from the panel's selections. ShowReport checks the input with
' ValidateOk, opens a LedgerShow window under the same MDI parent, and relays that window's
' ShowDocument event through the panel. ComputeLedgerFilter turns the panel's controls into SQL
' condition strings. It also walks an account range one account per call, keeping its position in
' Static locals, the UseRow field and the shared AccList.DefaultView. A caller that wants every
' account in the range calls it again while it returns True.
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia
Imports Telerik.WinControls.UI

Partial Public Class LedgerPanel
    Inherits AccWin.AccTools.BaseFormRad

    ''' <summary>
    ''' Passes the display window's ShowDocument event on to the panel's own ShowDocument event,
    ''' with the same sender and arguments. Code that listens on the panel then hears requests from
    ''' windows that ShowReport opened.
    ''' </summary>
    Private Sub frmLedgerShow_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)

        RaiseEvent ShowDocument(sender, e)

    End Sub

    ''' <summary>
    ''' Stops without opening anything when ValidateOk fails; ValidateOk has already shown its
    ''' message by then.
    ''' </summary>
    Public Sub ShowReport()

        If ValidateOk() = False Then Exit Sub
        With New LedgerShow()
            AddHandler .ShowDocument, AddressOf frmLedgerShow_ShowDocument
            .MdiParent = Me.MdiParent
            ' Stays False unless the book is a journal and combined reports are off.
            Dim ShowFactorNum As Boolean = False


            If Type = AccTypes.BookType.Journal AndAlso Not AccToolsSettings.UseCombinedReports Then
                ' JournalFactorNumShow chooses the behaviour: 1 hides factor numbers, 2 shows
                ' them, and 3 asks the user. Any other value leaves ShowFactorNum False.
                Select Case SharedData.AppConfig.Global.JournalFactorNumShow
                    Case 1
                        ShowFactorNum = False
                    Case 2
                        ShowFactorNum = True
                    Case 3
                        Using fr As New LedgerSelectFactorType()
                            ' Only a Yes result turns factor numbers on; any other dialog result
                            ' gives False. The Using block disposes the dialog once ShowDialog
                            ' returns.
                            ShowFactorNum = (fr.ShowDialog() = Windows.Forms.DialogResult.Yes)
                        End Using
                End Select
            End If

            .Show(Me, ShowFactorNum, _PreSelectItems)
        End With
    End Sub


    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnShow.Click
        ' Takes the same path as a call to ShowReport from code, including validation.
        ShowReport()
    End Sub


    ''' <summary>
    ''' Returns three conditions through ByRef. FilterFull carries every condition plus the date or
    ''' number bound. FilterBefore carries the same conditions but keeps only rows before the start
    ''' of that bound. FilterNoDate has no date or number bound. True means another account in the
    ''' range is still waiting, so the next call builds the filter for that account.
    ''' </summary>
    Public Function ComputeLedgerFilter(ByRef FilterFull As String, ByRef FilterBefore As String,
                                        ByRef FilterNoDate As String) As Boolean

        ' MoreAccounts and Idx are Static, so they survive between calls on this panel. Together
        ' they let repeated calls walk an account range one account per call.
        Static MoreAccounts As Boolean = False
        Static Idx As Integer

        ' Every later part is appended with AND or OR after this base, so the string stays one
        ' valid condition.
        FilterFull = " not TotalID is null "

        ' The range is only set up when no walk is in progress, and only in normal mode with
        ' both a start and an end account chosen. The shared AccList.DefaultView keeps this filter and sort
        ' between calls until the last account is taken.
        If MoreAccounts = False Then
            If acAccountTo.SelectedRow IsNot Nothing AndAlso acAccount.SelectedRow IsNot Nothing AndAlso rbTypeNormal.IsChecked Then
                ' Sorting by Code makes Idx visit the accounts in code order. Code is compared as
                ' text, so with From '1' and To '2' the code '15' falls inside the range.
                SharedData.dsoAccounts.AccList.DefaultView.Sort = "Code"
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter =
                    " Code >= '" & acAccount.SelectedRow("Code") & "' AND Code <= '" & acAccountTo.SelectedRow("Code") _
                    & "'"
                ' Restricts the walk to accounts whose key fields fit the book: TotalBook needs
                ' ControlID=0, TransferBook needs ControlID>0 and DetailID1=0, and so on down the
                ' levels.
                Select Case Type
                    Case AccTypes.BookType.TotalBook
                        SharedData.dsoAccounts.AccList.DefaultView.RowFilter &= " AND ControlID=0 "
                    Case AccTypes.BookType.TransferBook
                        SharedData.dsoAccounts.AccList.DefaultView.RowFilter &=
                            " AND ControlID>0 AND DetailID1=0"
                    Case AccTypes.BookType.DetailBook
                        SharedData.dsoAccounts.AccList.DefaultView.RowFilter &= " AND DetailID1>0 AND DetailID2=0"
                    Case AccTypes.BookType.DetailBook1
                        SharedData.dsoAccounts.AccList.DefaultView.RowFilter &= " AND DetailID2>0"

                End Select
                ' If no account falls in the range, MoreAccounts stays False and the single selected
                ' account is used below.
                MoreAccounts = SharedData.dsoAccounts.AccList.DefaultView.Count > 0
                Idx = 0
            End If
        End If
        If MoreAccounts Then
            ' Takes the row at Idx and then advances. Example with 3 accounts in range: the first
            ' call moves Idx from 0 to 1 and returns True, and the second moves it to 2 and
            ' returns True. The third moves it to 3, which is not below 3, so the filter is
            ' cleared and the call returns False.
            UseRow = SharedData.dsoAccounts.AccList.DefaultView(Idx).Row
            Idx += 1
            If Idx >= SharedData.dsoAccounts.AccList.DefaultView.Count Then
                ' Clearing the RowFilter once the last account is taken gives the shared view back
                ' unfiltered; the Code sort stays.
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter = String.Empty
                MoreAccounts = False
            End If
        Else
            SharedData.dsoAccounts.AccList.DefaultView.RowFilter = String.Empty
            ' UseRow can be Nothing here when no account is chosen. Then the single-account
            ' branches below add no account condition.
            UseRow = acAccount.SelectedRow
        End If
        ' For each book type, normal mode matches an account by the key fields copied from its
        ' row. The other mode matches the row's own ID against the one column for that level. With
        ' more than one control in AccForm, the conditions from every AccAccountFull control are
        ' joined with OR.
        Select Case Type
            Case AccTypes.BookType.TotalBook
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then
                        ' Starting the OR list with "1=0" keeps the parentheses valid even when no
                        ' control has a selection; that list then matches nothing. Example:
                        ' controls with TotalID 4 and 7 give " AND (1=0 OR TotalID=4 OR
                        ' TotalID=7)".
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            ' The exact type test skips controls of classes derived from
                            ' AccAccountFull.
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then FilterFull &= " OR TotalID=" & .SelectedRow("TotalID")
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        ' Only this single-account branch reads UseRow, so only this branch
                        ' follows the range walk.
                        If UseRow IsNot Nothing Then FilterFull &= " AND TotalID=" & UseRow("TotalID")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then FilterFull &= " OR TotalID=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then FilterFull &= " AND TotalID=" & UseRow("ID")
                    End If
                End If
            Case AccTypes.BookType.TransferBook
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing _
                                        Then _
                                        FilterFull &=
                                            " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" &
                                            .SelectedRow("ControlID") & ")"
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then _
                            FilterFull &=
                                " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing _
                                        Then _
                                        FilterFull &= " OR ControlID=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then FilterFull &= " AND ControlID=" & UseRow("ID")
                    End If
                End If
            Case AccTypes.BookType.DetailBook
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing _
                                        Then _
                                        FilterFull &=
                                            " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" &
                                            .SelectedRow("ControlID") _
                                            & " AND DetailID1=" & .SelectedRow("DetailID1") & ")"
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then _
                            FilterFull &=
                                " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") &
                                " AND DetailID1=" & UseRow("DetailID1")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing _
                                        Then _
                                        FilterFull &= " OR DetailID1=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then FilterFull &= " AND DetailID1=" & UseRow("ID")
                    End If
                End If

            Case AccTypes.BookType.DetailBook1
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing _
                                        Then _
                                        FilterFull &=
                                            " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" &
                                            .SelectedRow("ControlID") _
                                            & " AND DetailID1=" & .SelectedRow("DetailID1") & " AND DetailID2=" &
                                            .SelectedRow("DetailID2") & ")"
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then _
                            FilterFull &=
                                " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") &
                                " AND DetailID1=" & UseRow("DetailID1") _
                                & " AND DetailID2=" & UseRow("DetailID2")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        FilterFull &= " AND (1=0"
                        For Each C As Control In AccForm.Controls
                            If C.GetType Is GetType(AccAccountFull) Then
                                With DirectCast(C, AccAccountFull)
                                    If .SelectedRow IsNot Nothing _
                                        Then _
                                        FilterFull &= " OR DetailID2=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        FilterFull &= ")"
                    Else
                        If UseRow IsNot Nothing Then FilterFull &= " AND DetailID2=" & UseRow("ID")
                    End If
                End If

            ' A journal adds no account condition, only ID>0.
            Case AccTypes.BookType.Journal
                FilterFull &= " AND ID>0 "

            Case Else

        End Select
        ' Keeps rows whose ItemID appears under the chosen goods account, in either of two places.
        ' In AccSelAndBuyForm1, ControlID and the detail IDs are added only when they are above
        ' zero, so a higher-level goods account also matches the accounts below it. In sell-factor
        ' trucks, all four Order fields must match exactly, zeros included. The WITH(NOLOCK) hints
        ' mean this string is for SQL Server.
        If acGoodsType.Enabled AndAlso acGoodsType.SelectedRow IsNot Nothing Then
            Dim X As dsAccounts.AccListRow = acGoodsType.SelectedRow
            FilterFull &=
                " AND ( ItemID in (Select DocItemID from AccSelAndBuyForm1 WITH(NOLOCK) where TotalID=" & X.TotalID
            If X.ControlID > 0 Then FilterFull &= " AND ControlID=" & X.ControlID
            If X.DetailID1 > 0 Then FilterFull &= " AND DetailID1=" & X.DetailID1
            If X.DetailID2 > 0 Then FilterFull &= " AND DetailID2=" & X.DetailID2
            ' Closes the first subquery; the OR part below closes its own two subqueries and the
            ' outer parenthesis opened above.
            FilterFull &= ")"

            FilterFull &= "       OR ItemID in (Select DocItemID from AccSellFactorTrucks WITH(NOLOCK) where SellFactorID in (Select ID from AccSellFactor WITH(NOLOCK) WHERE OrderTotalID=" &
                          X.TotalID &
                          " AND OrderControlID=" & X.ControlID & " AND OrderDetailID1=" & X.DetailID1 &
                          " AND OrderDetailID2=" & X.DetailID2 & " )))"
            X = Nothing
        End If
        ' When checked, rows with IsPermanent set are left out.
        If cbPermanent.IsChecked Then FilterFull &= " AND IsPermanent=0 "
        ' Each cleared box drops one Flags value: 0, 2 or 3. Rows with any other Flags value
        ' always pass.
        If cbNote.IsChecked = False Then FilterFull &= " and Flags <> 0 "
        If cbInitial.IsChecked = False Then FilterFull &= " and Flags <> 2 "
        If cbTerminator.IsChecked = False Then FilterFull &= " and Flags <> 3 "
        ' Three-state box: checked keeps rows with a RelationID, unchecked keeps rows without one,
        ' and the indeterminate state adds nothing.
        Select Case cbFromForm.CheckState
            Case CheckState.Checked
                FilterFull &= " and RelationID <> 0"
            Case CheckState.Unchecked
                FilterFull &= " and RelationID = 0"
        End Select


        ' These defaults accept null or any value above -1. They are used when the feature is
        ' shown but no option is chosen.
        Dim FCostCenter As String = "CostCenter is null OR  CostCenter > -1"
        Dim FProject As String = "Project is null OR Project > -1"
        If SharedData.AppConfig.DefDocument.ShowCostCenter Then
            If rbCostCenterDar.IsChecked Then
                FCostCenter = "CostCenter > 0"
            ElseIf rbCostCenterNaDar.IsChecked Then
                FCostCenter = "CostCenter is NULL OR CostCenter = 0"
            ElseIf acCostCenterFrom.SelectedRow IsNot Nothing Then
                ' A From value alone matches that one ID. From plus To matches the ID list that
                ' SharedData.FindCostCenterIDs returns for the two codes.
                If acCostCenterTo.SelectedRow Is Nothing Then
                    FCostCenter = "CostCenter = " & acCostCenterFrom.SelectedRow("ID")
                Else
                    FCostCenter = "CostCenter in (" &
                                  SharedData.FindCostCenterIDs(acCostCenterFrom.SelectedRow("Code"),
                                                               acCostCenterTo.SelectedRow("Code")) & ")"
                End If
            End If
        End If

        If SharedData.AppConfig.DefDocument.ShowProject Then
            If rbProjectDar.IsChecked Then
                FProject = "Project > 0"
            ElseIf rbProjectNaDar.IsChecked Then
                FProject = "Project is null OR Project = 0"
            ElseIf acProjectFrom.SelectedRow IsNot Nothing Then
                ' Works like the cost-center choice above: a single From ID, or the list that
                ' SharedData.FindProjectIDs returns for a From and To pair.
                If acProjectTo.SelectedRow Is Nothing Then
                    FProject = "Project = " & acProjectFrom.SelectedRow("ID")
                Else
                    FProject = "Project in (" & SharedData.FindProjectIDs(acProjectFrom.SelectedRow("Code"),
                                                                          acProjectTo.SelectedRow("Code")) & ")"
                End If
            End If
        End If

        If SharedData.AppConfig.DefDocument.ShowCostCenter Then
            ' The parentheses keep the OR inside each piece from escaping the surrounding ANDs.
            FilterFull &= "AND (" & FCostCenter & ")"
        End If

        If SharedData.AppConfig.DefDocument.ShowProject Then
            FilterFull &= "AND (" & FProject & ")"
        End If

        ' Copied before any date or number bound is added, so it holds every other condition.
        FilterNoDate = FilterFull
        If rbByDate.IsChecked Then
            ' Style 111 in Convert reads the text as yyyy/mm/dd. The end bound is the start of
            ' the day after the end date, so rows at any time on the last day still pass.
            FilterBefore =
                FilterFull & " AND DocDate <  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) &
                "', 111)"
            FilterFull &=
                " AND DocDate >=  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) &
                "', 111) AND DocDate < Convert(datetime,'" &
                txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
        ElseIf rbByDocNo.IsChecked Then
            ' The number range includes both ends. Example: From 10 and To 20 give "Number >= 10
            ' AND Number <=20", and FilterBefore gets "Number < 10".
            FilterBefore = FilterFull & " AND Number < " & txtDocFrom.Value
            FilterFull &= " AND Number >= " & txtDocFrom.Value & " AND Number <=" & txtDocTo.Value
        Else
            ' With neither mode selected, FilterFull gets no bound, but FilterBefore still stops
            ' before the From date.
            FilterBefore = FilterFull & " AND DocDate <  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
        End If
        ' Reports whether more accounts remain after the one just used, not whether this call took
        ' part in a walk.
        Return MoreAccounts
    End Function

    ''' <summary>
    ''' The first check applies only while acAccount is enabled. It passes when an account, a start
    ''' cost center or a start project is chosen. The second check runs only in normal mode and
    ''' refuses an account whose RemSumCredit is null. Each failure shows a message through
    ''' DalsaTor.Show and returns False.
    ''' </summary>
    Private Function ValidateOk() As Boolean

        If acAccount.Enabled AndAlso acAccount.SelectedRow Is Nothing AndAlso acCostCenterFrom.SelectedRow Is Nothing _
            AndAlso acProjectFrom.SelectedRow Is Nothing Then
            DalsaTor.Show("لازم است حساب را مشخص نمایید.", "توجه نمایید")
            Return False
        End If

        If acAccount.SelectedRow IsNot Nothing AndAlso rbTypeNormal.IsChecked AndAlso
           DirectCast(acAccount.SelectedRow, dsAccounts.AccListRow).IsRemSumCreditNull() Then
            DalsaTor.Show("شما مجوز مشاهده اطلاعات این حساب را ندارید." & vbCrLf & "لطفاً حساب دیگری انتخاب كنید.", "توجه نمایید")
            Return False
        End If

        Return True
    End Function


End Class
