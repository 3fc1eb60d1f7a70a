' Prepares the ledger report panel and turns its selections into SQL filter text. Show sets the
' form's size, visible controls, title, account selection level and enabled buttons for the
' requested BookType, and only displays the form when printing or showing is allowed.
' FillSystemList rebuilds pnlList with one checkbox per database entry. ComputeLedgerFilter builds
' two WHERE fragments: Filter1 for rows inside the chosen range and Filter for rows before its
' start. Static state in ComputeLedgerFilter lets a caller walk an account range one account per
' call while it returns True, filtering the shared AccList DefaultView during the walk.
Imports Telerik.WinControls.UI
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Partial Public Class LedgerPanel
    Inherits BaseFormRad

    ''' <summary>
    ''' Show writes the backing field _Type directly, and ComputeLedgerFilter reads Type to pick the
    ''' account level and the shape of each filter clause.
    ''' </summary>
    Public Property Type As BookType

    ''' <summary>
    ''' Rebuilds the database checkbox list from scratch on each call, so boxes from an earlier call
    ''' are removed first.
    ''' </summary>
    Private Sub FillSystemList()
        Me.Cursor = Cursors.WaitCursor
        ' The year argument is CurYear when cbCurYear is checked and 0 otherwise;
        ' AccWinDatabSelist decides what each value returns.
        DBList = PublicValues.AccWinDatabSelist(IIf(cbCurYear.IsChecked, CurYear, 0))
        pnlList.Controls.Clear()
        For i As Integer = 0 To DBList.Count - 1
            Dim chkDatabase As New RadCheckBox
            With chkDatabase
                ' Each entry must hold a comma: the part before it becomes the label and the part
                ' after it is kept in Tag, so "Main,AccDb" gives Text "Main" and Tag "AccDb".
                .Text = CStr(DBList(i)).Split(",")(0)
                .Tag = CStr(DBList(i)).Split(",")(1)
                ' Only a box whose Tag equals the database of the main connection starts checked.
                .Checked = (.Tag = SharedData.MainConnection.Database)
                .Height = 8
                .AutoSize = True
                .Dock = DockStyle.Top
            End With
            pnlList.Controls.Add(chkDatabase)
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Configures the panel for one report type and shows it; PreSelectItems is only stored in
    ''' _PreSelectItems here.
    ''' </summary>
    Public Overloads Sub Show(Type As BookType, Optional PreSelectItems As Long() = Nothing)
        _PreSelectItems = PreSelectItems
        _Type = Type
        ' 570 is the default height; combined mode lowers it to 520 and the Journal case to 457,
        ' and whichever height is left becomes the maximum below.
        Me.Height = 570
        ' Combined mode widens the form and hides the two cheque options and the range-end account
        ' box, so only one account can be chosen.
        If AccToolsSettings.UseCombinedReports Then
            Me.Width = 800
            cbNotSumUnreciveableCheque.Visible = False
            cbSumNonCashed.Visible = False
            acAccountTo.Visible = False
            Me.Height = 520
        Else
            ' As narrow as the form allows (its MinimumSize, which Windows keeps and Mono gives up).
            Me.Width = MinimumSize.Width
        End If
        ' Every control is re-enabled and shown first because a Journal call disables or hides
        ' several of them, and the same form may be shown again with another type.
        acAccount.Enabled = True
        acAccountTo.Enabled = True
        acGoodsType.Enabled = True
        acAccount.Visible = True
        acAccountTo.Visible = Not AccToolsSettings.UseCombinedReports
        acGoodsType.Visible = True
        gbType.Visible = True
        Panel6.Visible = True
        Panel7.Visible = True
        Panel8.Visible = True

        ' Each book type tests its own pair of bits in CurUser.Access.Reports; the And is non-zero
        ' only when that bit is set, so a mask with the print bit but not the show bit enables
        ' only btnPrint. SelectionLevel runs 1 to 4 from TotalBook to DetailBook1.
        Select Case _Type
            Case BookType.TotalBook
                btnPrint.Enabled = (CurUser.Access.Reports And AccessPermission.Print) > 0
                btnShow.Enabled = (CurUser.Access.Reports And AccessPermission.Show) > 0
                Me.Text = "  تهیه دفتر كل"
                acAccount.SelectionLevel = 1
                acAccountTo.SelectionLevel = 1
            Case BookType.TransferBook
                btnPrint.Enabled = (CurUser.Access.Reports And AccessPermission.Printv2) > 0
                btnShow.Enabled = (CurUser.Access.Reports And AccessPermission.Showv2) > 0
                Me.Text = "  تهیه دفتر معین"
                acAccount.SelectionLevel = 2
                acAccountTo.SelectionLevel = 2
            Case BookType.DetailBook
                btnPrint.Enabled = (CurUser.Access.Reports And AccessPermission.Printv3) > 0
                btnShow.Enabled = (CurUser.Access.Reports And AccessPermission.Showv3) > 0
                Me.Text = "  تهیه دفتر تفصیلی"
                acAccount.SelectionLevel = 3
                acAccountTo.SelectionLevel = 3
            Case BookType.DetailBook1
                btnPrint.Enabled = (CurUser.Access.Reports And AccessPermission.Print_DetailBook_v4) > 0
                btnShow.Enabled = (CurUser.Access.Reports And AccessPermission.Show_DetailBook_v4) > 0
                Me.Text = "  تهیه دفتر تفصیلی در تفصیلی"
                acAccount.SelectionLevel = 4
                acAccountTo.SelectionLevel = 4
            ' Journal has no account or goods filter, so those boxes are disabled and the filter
            ' panels and type group hidden; ComputeLedgerFilter adds only ID>0 for this type.
            Case BookType.Journal
                btnPrint.Enabled = (CurUser.Access.Reports And AccessPermission.PrintJournal) > 0
                btnShow.Enabled = (CurUser.Access.Reports And AccessPermission.ShowJournal) > 0
                Me.Text = "  تهیه دفتر روزنامه"
                acAccount.Enabled = False
                acGoodsType.Enabled = False
                acAccountTo.Enabled = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                gbType.Visible = False
                Me.Height = 457
        End Select
        ' Capping MaximumSize at the size just chosen keeps the user from enlarging the form past
        ' the layout for this type.
        MaximumSize = New Size(Width, Height)

        ' When neither action is permitted the form is never shown and no message is given, though
        ' the settings above are already applied.
        If Not btnPrint.Enabled AndAlso Not btnShow.Enabled Then Exit Sub

        miPrint.Enabled = btnPrint.Enabled
        miShow.Enabled = btnShow.Enabled
        MyBase.Show()
    End Sub

    ''' <summary>
    ''' Entering the form and the form gaining focus both run the same Ledger_Activated handler.
    ''' </summary>
    Private Sub LedgerPanel_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        Ledger_Activated(sender, e)
    End Sub

    Private Sub LedgerPanel_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Ledger_Activated(sender, e)
    End Sub

    ''' <summary>
    ''' Filter1 and Filter are outputs; the return value is True while more accounts of a range
    ''' remain for further calls.
    ''' </summary>
    Public Function ComputeLedgerFilter(ByRef Filter1 As String, ByRef Filter As String, AccountTo As AccConfigurationValues.Account, Account As AccConfigurationValues.Account) As Boolean
        ' MoreAccounts and CheckIndex are Static, so they keep their values between calls. A caller walks
        ' an account range by calling again while this returns True, and each call builds filters
        ' for one account.
        Static MoreAccounts As Boolean = False
        Static CheckIndex As Integer
        ' Both outputs start from the same base condition, so every later clause can be appended
        ' with AND.
        Filter1 = " not TotalID is null "
        Filter = " not TotalID is null "

        ' A call made while MoreAccounts is True skips rebuilding the view and goes on to the next row.
        ' The range is built only for a normal-type report with an end account chosen.
        If MoreAccounts OrElse acAccount.SelectedRow Is Nothing OrElse acAccountTo.SelectedRow Is Nothing OrElse rbTypeNormal.IsChecked = False Then GoTo Ads2

        ' Sorting by Code makes CheckIndex walk the range in code order. Codes compare as text, so
        ' with a range from 101 to 105 a code 1015 also falls inside.
        SharedData.dsoAccounts.AccList.DefaultView.Sort = "Code"
        SharedData.dsoAccounts.AccList.DefaultView.RowFilter = " Code >= '" & acAccount.SelectedRow("Code") & "' AND Code <= '" & acAccountTo.SelectedRow("Code") & "'"

        ' Each level keeps rows whose next-deeper ID is zero, so a walk at level 2 skips both
        ' level-1 and level-3 accounts that lie in the range.
        Select Case Type
            Case BookType.TotalBook
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter += " AND ControlID=0 "
            Case BookType.TransferBook
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter += " AND ControlID>0 AND DetailID1=0"
            Case BookType.DetailBook
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter += " AND DetailID1>0 AND DetailID2=0"
            Case BookType.DetailBook1
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter += " AND DetailID2>0"
        End Select
        ' An empty range leaves MoreAccounts False, so the Else branch below uses the start
        ' account alone and the call returns False.
        MoreAccounts = SharedData.dsoAccounts.AccList.DefaultView.Count > 0
        CheckIndex = 0
Ads2:
        If MoreAccounts Then
            ' With three accounts in the view, successive calls use rows 0, 1 and 2 and return
            ' True, True, False; on the third call the filter is cleared and MoreAccounts reset,
            ' so the next call rebuilds the range.
            UseRow = SharedData.dsoAccounts.AccList.DefaultView(CheckIndex).Row
            CheckIndex += 1
            If CheckIndex >= SharedData.dsoAccounts.AccList.DefaultView.Count Then
                ' Clearing RowFilter matters because the AccList view is shared through
                ' SharedData; the Code sort stays in place.
                SharedData.dsoAccounts.AccList.DefaultView.RowFilter = String.Empty
                MoreAccounts = False
            End If
        Else
            ' Without a range walk any filter left on the shared view is cleared and the start
            ' account is used on its own.
            SharedData.dsoAccounts.AccList.DefaultView.RowFilter = String.Empty
            UseRow = acAccount.SelectedRow
        End If

        ' The normal type matches a row by its full ID chain down to its level; the other type
        ' matches the level's own column against the selected row's ID.
        Select Case Type
            Case BookType.TotalBook
                If rbTypeNormal.IsChecked Then
                    ' When AccForm has more than one item, every AccAccountFull on it is ORed in
                    ' and UseRow is ignored. Starting with (1=0 lets each match be appended as OR,
                    ' and with no selected rows the group stays (1=0) and matches nothing.
                    If AccForm.Count>1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            ' The exact type check skips controls of types derived from
                            ' AccAccountFull.
                            If Ctrl.GetType Is GetType(AccWin.AccTools.AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR TotalID=" & .SelectedRow("TotalID")
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        ' With no UseRow no account clause is added, so rows of every account
                        ' pass.
                        If UseRow IsNot Nothing Then Filter1 += " AND TotalID=" & UseRow("TotalID")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR TotalID=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        If UseRow IsNot Nothing Then Filter1 += " AND TotalID=" & UseRow("ID")
                    End If
                End If
            Case BookType.TransferBook
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count>1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccWin.AccTools.AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & ")"
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        If UseRow IsNot Nothing Then Filter1 += " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR ControlID=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        If UseRow IsNot Nothing Then Filter1 += " AND ControlID=" & UseRow("ID")
                    End If
                End If
            Case BookType.DetailBook
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & " AND DetailID1=" & .SelectedRow("DetailID1") & ")"
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        ' A row with TotalID 1, ControlID 4 and DetailID1 7 adds " AND TotalID=1
                        ' AND ControlID=4 AND DetailID1=7".
                        If UseRow IsNot Nothing Then Filter1 += " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") & " AND DetailID1=" & UseRow("DetailID1")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR DetailID1=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        If UseRow IsNot Nothing Then Filter1 += " AND DetailID1=" & UseRow("ID")
                    End If
                End If
            Case BookType.DetailBook1
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & " AND DetailID1=" & .SelectedRow("DetailID1") & " AND DetailID2=" & .SelectedRow("DetailID2") & ")"
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        If UseRow IsNot Nothing Then Filter1 += " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") & " AND DetailID1=" & UseRow("DetailID1") & " AND DetailID2=" & UseRow("DetailID2")
                    End If
                Else
                    If AccForm.Count > 1 Then
                        Filter1 += " AND (1=0"
                        For Each Ctrl As Control In AccForm.Controls
                            If Ctrl.GetType Is GetType(AccAccountFull) Then
                                With CType(Ctrl, AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then Filter1 += " OR DetailID2=" & .SelectedRow("ID")
                                End With
                            End If
                        Next
                        Filter1 += ")"
                    Else
                        If UseRow IsNot Nothing Then Filter1 += " AND DetailID2=" & UseRow("ID")
                    End If
                End If
            Case BookType.Journal
                Filter1 += " AND ID>0 "
        End Select

        ' A selected goods type keeps rows whose ItemID appears in either of two subqueries. The
        ' first adds only the goods row's non-zero IDs, while the second compares all four, zeros
        ' included: TotalID 5, ControlID 2 and DetailID1 0 gives "TotalID=5 AND ControlID=2" first
        ' but requires OrderDetailID1=0 and OrderDetailID2=0 second.
        If acGoodsType.Enabled AndAlso acGoodsType.SelectedRow IsNot Nothing Then
            With CType(acGoodsType.SelectedRow, AccWinData.dsAccounts.AccListRow)
                Filter1 += " AND ( ItemID in (Select DocItemID from AccSelAndBuyForm1 WITH(NOLOCK) where TotalID=" & .TotalID
                If .ControlID > 0 Then Filter1 += " AND ControlID=" & .ControlID
                If .DetailID1 > 0 Then Filter1 += " AND DetailID1=" & .DetailID1
                If .DetailID2 > 0 Then Filter1 += " AND DetailID2=" & .DetailID2
                Filter1 += ")"

                ' The parenthesis opened before the first ItemID closes only with the last of the
                ' three at the end of the next line, so both ItemID tests form one OR group ANDed
                ' onto the rest.
                Filter1 += "       OR ItemID in (Select DocItemID from AccSellFactorTrucks WITH(NOLOCK) where SellFactorID in "
                Filter1 += "(Select ID from AccSellFactor WITH(NOLOCK) WHERE OrderTotalID=" & .TotalID & " AND OrderControlID=" & .ControlID & _
                           " AND OrderDetailID1=" & .DetailID1 & " AND OrderDetailID2=" & .DetailID2 & " )))"
            End With
        End If

        ' Checking cbPermanent excludes rows whose IsPermanent is not 0.
        If cbPermanent.IsChecked Then Filter1 += " AND IsPermanent=0 "
        ' Rows with Flags 0, 2 or 3 are each excluded unless their own checkbox is checked.
        If Not cbNote.IsChecked Then Filter1 += " and Flags <> 0 "
        If Not cbInitial.IsChecked Then Filter1 += " and Flags <> 2 "
        If Not cbTerminator.IsChecked Then Filter1 += " and Flags <> 3 "

        ' The indeterminate state adds no clause, so rows with and without a RelationID both pass.
        Select Case cbFromForm.CheckState
            Case CheckState.Checked
                Filter1 += " and RelationID <> 0"
            Case CheckState.Unchecked
                Filter1 += " and RelationID = 0"
        End Select

        ' Filter takes Filter1's common clauses plus a before-start condition; Filter1 gets the
        ' range. The end bound adds one day and uses <, so any time on the end day still falls
        ' inside. The yyyy/MM/dd text with InvariantCulture matches SQL Server style 111.
        If rbByDate.IsChecked Then
            Filter = Filter1 & " AND DocDate <  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            Filter1 += " AND DocDate >=  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)" & _
                       " AND DocDate < Convert(datetime,'" & txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
        ElseIf rbByDocNo.IsChecked Then
            ' From 10 to 20 gives Filter1 Number >= 10 AND Number <= 20, both ends inclusive, and
            ' Filter Number < 10.
            Filter = Filter1 & " AND Number < " & txtDocFrom.Value
            Filter1 += " AND Number >= " & txtDocFrom.Value & " AND Number <=" & txtDocTo.Value
        Else 'By Period
            ' By period only Filter gets a date condition; Filter1 has no date or number limit.
            Filter = Filter1 & " AND DocDate <  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
        End If

        ' Reports whether rows of the range walk remain, so the caller knows whether to call
        ' again.
        Return MoreAccounts
    End Function

End Class
