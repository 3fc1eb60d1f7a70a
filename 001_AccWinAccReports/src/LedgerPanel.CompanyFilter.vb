' Builds the row filters for a ledger report panel and prepares the range controls those filters
' read. ComputeLedgerFilter is called repeatedly. On the first call it narrows the account list
' view to a code range and a book level. Each call then takes the next account into UseRow and
' turns it, or the accounts picked on AccForm, plus the goods, flag and range choices, into two
' filter strings. DoNext and AccIndex hold the walk between calls, and the view's RowFilter stays
' set until the last account is taken. Ledger_Load and the range radio handler fill the date and
' document-number boxes from Document.
Imports AccWin.AccTools.AccTypes
Imports DorraTia

Partial Public Class LedgerPanel
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' Position of the next account to take from the filtered AccList view. It is reset to 0 when a
    ''' new range starts and is read only while DoNext is True.
    ''' </summary>
    Private AccIndex As Integer

    ''' <summary>
    ''' Builds two filter fragments for one account per call. Filter1 selects the rows inside the
    ''' chosen range and Filter selects the rows before it. Both share the account, goods and flag
    ''' conditions. Across an account range, DoNext and AccIndex carry the position between calls, and a
    ''' True result means more accounts remain to be processed.
    ''' </summary>
    Function ComputeLedgerFilter(dsoAcc As AccWinData.dsAccounts, ByRef Filter1 As String, ByRef Filter As String) As Boolean
        ' Both strings start with a condition on TotalID, so every later part can begin with AND.
        ComputeLedgerFilter = True
        Filter1 = " not TotalID is null "
        Filter = " not TotalID is null "

        ' A range is used only when a second account is picked and the normal type is chosen.
        ' Otherwise DoNext stays False and the single-account branch below runs.
        If Not DoNext Then
            If acAccountTo.SelectedRow IsNot Nothing AndAlso rbTypeNormal.IsChecked Then
                dsoAcc.AccList.DefaultView.Sort = "Code"
                ' Codes are compared as strings, so the range follows text order. The Type cases
                ' then keep only accounts of the level the book shows, by which ID columns are
                ' zero or set.
                dsoAcc.AccList.DefaultView.RowFilter = " Code >= '" & acAccount.SelectedRow("Code") & "' AND Code <= '" & acAccountTo.SelectedRow("Code") & "'"
                Select Case Type
                    Case BookType.MoeenBook
                        dsoAcc.AccList.DefaultView.RowFilter &= " AND ControlID=0 "
                    Case BookType.TafsiliBook1
                        dsoAcc.AccList.DefaultView.RowFilter &= " AND ControlID>0 AND DetailID1=0"
                    Case BookType.TafsiliBook2
                        dsoAcc.AccList.DefaultView.RowFilter &= " AND DetailID1>0 AND DetailID2=0"
                    Case BookType.SanadTafsilBook
                        dsoAcc.AccList.DefaultView.RowFilter &= " AND DetailID2>0"
                End Select
                ' An empty range leaves DoNext False, so the same call falls through to the
                ' single-account lookup on acAccount's code.
                DoNext = dsoAcc.AccList.DefaultView.Count > 0
                AccIndex = 0
            End If
            ' The value set here is always overwritten further down, so it has no effect on its
            ' own.
            ComputeLedgerFilter = DoNext
        End If

        If DoNext Then
            ' Takes the current account and advances AccIndex. After the last account it clears the view
            ' filter and returns False, which tells the caller this was the final pass.
            UseRow = dsoAcc.AccList.DefaultView(AccIndex).Row
            AccIndex += 1
            ' With three accounts in range, the calls take rows 0, 1 and 2. The third call makes
            ' AccIndex 3, clears the filter and returns False, yet its filters still belong to
            ' that last account and are meant to be used.
            If AccIndex >= dsoAcc.AccList.DefaultView.Count Then
                dsoAcc.AccList.DefaultView.RowFilter = String.Empty
                DoNext = False
            End If
            ComputeLedgerFilter = DoNext
        Else
            ' For a single account the view is filtered to acAccount's code and left that way. If
            ' no account has that code, the call returns False with both filters still at their
            ' starting value.
            dsoAcc.AccList.DefaultView.RowFilter = "Code='" & acAccount.SelectedRow("Code") & "'"
            If dsoAcc.AccList.DefaultView.Count > 0 Then
                UseRow = dsoAcc.AccList.DefaultView(0).Row
                ComputeLedgerFilter = True
            Else
                Return False
            End If
        End If

        ' Only Filter1 gets the account condition here. Filter receives it later, because every
        ' range branch at the end copies Filter from Filter1.
        Select Case Type
            Case BookType.MoeenBook
                ' The normal type matches by the account row's own TotalID. The other type puts
                ' the picked row's ID into TotalID.
                If rbTypeNormal.IsChecked Then
                    ' With several account controls on AccForm, each one that has a selection adds
                    ' an OR term and UseRow is not used. The leading 1=0 lets every term start
                    ' with OR, and with no selection the group stays (1=0) and matches nothing.
                    ' Example: picks with TotalID 5 and 8 give AND (1=0 OR TotalID=5 OR
                    ' TotalID=8).
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR TotalID=" & .SelectedRow("TotalID")
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND TotalID=" & UseRow("TotalID")
                        End If
                    End If
                Else
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR TotalID=" & .SelectedRow("ID")
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND TotalID=" & UseRow("ID")
                        End If
                    End If
                End If
            Case BookType.TafsiliBook1
                ' Same pattern one level down. The normal type matches TotalID and ControlID
                ' together, and the other type puts the picked ID into ControlID alone.
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & ")"
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID")
                        End If
                    End If
                Else
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR ControlID=" & .SelectedRow("ID")
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND ControlID=" & UseRow("ID")
                        End If
                    End If
                End If
            Case BookType.TafsiliBook2
                ' The normal type adds DetailID1 to the key. The other type matches DetailID1 by
                ' the picked ID.
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & " AND DetailID1=" & .SelectedRow("DetailID1") & ")"
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") & " AND DetailID1=" & UseRow("DetailID1")
                        End If
                    End If
                Else
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR DetailID1=" & .SelectedRow("ID")
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND DetailID1=" & UseRow("ID")
                        End If
                    End If
                End If
            Case BookType.SanadTafsilBook
                ' The normal type uses the full four-part key. The other type matches DetailID2 by
                ' the picked ID.
                If rbTypeNormal.IsChecked Then
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR (TotalID=" & .SelectedRow("TotalID") & " AND ControlID=" & .SelectedRow("ControlID") & " AND DetailID1=" & .SelectedRow("DetailID1") & " AND DetailID2=" & .SelectedRow("DetailID2") & ")"
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND TotalID=" & UseRow("TotalID") & " AND ControlID=" & UseRow("ControlID") & " AND DetailID1=" & UseRow("DetailID1") & " AND DetailID2=" & UseRow("DetailID2")
                        End If
                    End If
                Else
                    If AccForm.Count > 1 Then 'فرم حسابی چند تایی
                        Filter1 &= " AND (1=0"
                        For Each c As Control In AccForm.Controls
                            If c.GetType Is GetType(AccTools.AccAccountFull) Then
                                With CType(c, AccTools.AccAccountFull)
                                    If .SelectedRow IsNot Nothing Then
                                        Filter1 &= " OR DetailID2=" & .SelectedRow("ID")
                                    End If
                                End With
                            End If
                        Next
                        Filter1 &= ")"
                    Else
                        If UseRow IsNot Nothing Then
                            Filter1 &= " AND DetailID2=" & UseRow("ID")
                        End If
                    End If
                End If
            Case BookType.KolAndMoeen
                ' No account condition is added for this book. Only rows with a positive ID pass.
                Filter1 &= " AND ID>0 "
        End Select

        ' Limits rows to items tied to the picked goods type, by either of two routes. Through
        ' AccSelAndBuyForm1, zero ControlID, DetailID1 or DetailID2 are left out, so a
        ' higher-level pick matches every row below it. Through trucks of sell factors, the order
        ' key must equal all four IDs, zeros included.
        If acGoodsType.Enabled AndAlso acGoodsType.SelectedRow IsNot Nothing Then
            With CType(acGoodsType.SelectedRow, AccWinData.dsAccounts.AccListRow)
                Filter1 &= " AND ( ItemID in (Select DocItemID from AccSelAndBuyForm1 WITH(NOLOCK) where TotalID=" & .TotalID
                If .ControlID > 0 Then Filter1 &= " AND ControlID=" & .ControlID
                If .DetailID1 > 0 Then Filter1 &= " AND DetailID1=" & .DetailID1
                If .DetailID2 > 0 Then Filter1 &= " AND DetailID2=" & .DetailID2
                ' Closes the first subquery only. The parenthesis opened after AND is closed at
                ' the end of the next line, so the two ItemID tests form one OR group.
                Filter1 &= ")"

                Filter1 &= "       OR ItemID in (Select DocItemID from AccSellFactorTrucks WITH(NOLOCK) where SellFactorID in (Select ID from AccSellFactor WITH(NOLOCK) WHERE OrderTotalID=" & .TotalID & " AND OrderControlID=" & .ControlID & " AND OrderDetailID1=" & .DetailID1 & " AND OrderDetailID2=" & .DetailID2 & " )))"
            End With
        End If

        ' When checked, only rows with IsPermanent=0 are kept. Each unchecked box below drops the
        ' rows with that Flags value (0, 2 or 3).
        If cbPermanent.IsChecked Then Filter1 &= " AND IsPermanent=0 "
        If Not cbNote.IsChecked Then Filter1 &= " and Flags <> 0 "
        If Not cbInitial.IsChecked Then Filter1 &= " and Flags <> 2 "
        If Not cbTerminator.IsChecked Then Filter1 &= " and Flags <> 3 "
        ' Tri-state: Checked keeps rows with a nonzero RelationID, Unchecked keeps rows where it
        ' is 0, and Indeterminate adds no condition.
        Select Case cbFromForm.CheckState
            Case System.Windows.Forms.CheckState.Checked
                Filter1 &= " and RelationID <> 0"
            Case System.Windows.Forms.CheckState.Unchecked
                Filter1 &= " and RelationID = 0"
        End Select

        ' Filter must be copied before the range is added to Filter1. It keeps every shared
        ' condition but takes the rows before the start, while Filter1 takes the range itself.
        ' Convert style 111 reads the yyyy/MM/dd text, and the invariant culture keeps the
        ' Gregorian calendar and slash separators whatever the user's locale.
        If rbByDate.IsChecked Then
            Filter = Filter1 & " AND DocDate <  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            ' The end bound is the day after txtDateTo, tested with <, so rows at any time on the
            ' last day are included.
            Filter1 &= " AND DocDate >=  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND DocDate < Convert(datetime,'" & txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
        ElseIf rbByDocNo.IsChecked Then
            ' Example: documents 10 to 20 give Filter Number < 10 and Filter1 Number >= 10 AND
            ' Number <=20.
            Filter = Filter1 & " AND Number < " & txtDocFrom.Value
            Filter1 &= " AND Number >= " & txtDocFrom.Value & " AND Number <=" & txtDocTo.Value
        Else
            ' Any other choice, such as rbByAll or rbByEndDate, adds no range to Filter1 and only
            ' the before-start date to Filter.
            Filter = Filter1 & " AND DocDate <  Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
        End If

    End Function

    Private Sub Ledger_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Nothing here runs in the designer.
        If DesignMode Then Exit Sub
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
        acAccount.Select()
        acAccount.Focus()
        Using Doc As New Document
            ' Called with no sender, before the date boxes are checked and filled below.
            cbCurYear_CheckedChanged(Nothing, e)
            If Doc.GetCount("") <= 0 Then
                DalsaTor.Show("اطلاعات اسناد وجود ندارد، ابتدا اسناد را وارد نمایید", "توجه")
            End If
            Me.Cursor = Cursors.WaitCursor
            cbStandardBooks.IsChecked = AccTools.AccToolsSettings.StandardBooks
            ' A start year of 1385 or earlier is replaced by the first document's date. If the
            ' year is then 0, it falls back to a new PersianDate; the end date below follows the
            ' same steps.
            If txtDateFrom.DateValue.Year <= 1385 Then txtDateFrom.DateValue = New PersianDate(Doc.GetFirstDate)
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
            LastDocDate = Doc.GetLastDate
            If txtDateTo.DateValue.Year <= 1385 Then txtDateTo.DateValue = New PersianDate(LastDocDate)
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
            ' Both number boxes share the bounds from 1 to the last document number and start at
            ' the full span. The end-date boxes then copy the chosen dates.
            txtDocFrom.Minimum = 1
            txtDocFrom.Maximum = Doc.GetLastNumber
            txtDocTo.Minimum = txtDocFrom.Minimum
            txtDocTo.Maximum = txtDocFrom.Maximum
            txtDocFrom.Value = txtDocFrom.Minimum
            txtDocTo.Value = txtDocFrom.Maximum
            txtEndDateFrom.DateValue = txtDateFrom.DateValue
            txtEndDateTo.DateValue = txtDateTo.DateValue
            Me.Cursor = Cursors.Default
        End Using
    End Sub

    Private Sub rbByDate_CheckedChanged(sender As Object, e As EventArgs) Handles rbByEndDate.CheckStateChanged, rbByDocNo.CheckStateChanged, rbByDate.CheckStateChanged, rbByAll.CheckStateChanged
        ' Events raised before the form is created are ignored.
        If Not Me.Created Then Exit Sub
        SuspendLayout()
        ' This runs whenever rbByAll raises the event, checked or unchecked, so choosing another
        ' option, which unchecks rbByAll, also resets the ranges to the full span of documents.
        ' txtDocFrom.Minimum is not reset here and keeps its earlier value.
        If sender Is rbByAll Then
            Using Doc As New Document
                txtDateFrom.DateValue = New PersianDate(Doc.GetFirstDate)
                If txtDateFrom.DateValue.Year = 0 Then
                    txtDateFrom.DateValue = New PersianDate
                End If
                txtDateTo.DateValue = New PersianDate(Doc.GetLastDate)
                If txtDateTo.DateValue.Year = 0 Then
                    txtDateTo.DateValue = New PersianDate
                End If
                txtDocFrom.Maximum = Doc.GetLastNumber
                txtDocTo.Minimum = txtDocFrom.Minimum
                txtDocTo.Maximum = txtDocFrom.Maximum
                txtDocFrom.Value = txtDocFrom.Minimum
                txtDocTo.Value = txtDocFrom.Maximum
                txtEndDateFrom.DateValue = txtDateFrom.DateValue
                txtEndDateTo.DateValue = txtDateTo.DateValue
            End Using
        End If
        ' While the end-date option is on, showing the end date is forced on and locked.
        cbShowEndDate.Enabled = Not rbByEndDate.IsChecked
        If rbByEndDate.IsChecked Then cbShowEndDate.IsChecked = True

        ' The four options are kept exclusive by hand: the one that became checked clears the
        ' others. Each clear raises this handler again with that sender unchecked, so these blocks
        ' do nothing on the nested call. The IsChecked test before each set avoids raising events
        ' for boxes that are already clear.
        If sender Is rbByAll AndAlso rbByAll.IsChecked Then
            If rbByDate.IsChecked Then rbByDate.IsChecked = False
            If rbByDocNo.IsChecked Then rbByDocNo.IsChecked = False
            If rbByEndDate.IsChecked Then rbByEndDate.IsChecked = False
        End If
        If sender Is rbByDate AndAlso rbByDate.IsChecked Then
            If rbByAll.IsChecked Then rbByAll.IsChecked = False
            If rbByDocNo.IsChecked Then rbByDocNo.IsChecked = False
            If rbByEndDate.IsChecked Then rbByEndDate.IsChecked = False
        End If
        If sender Is rbByDocNo AndAlso rbByDocNo.IsChecked Then
            If rbByDate.IsChecked Then rbByDate.IsChecked = False
            If rbByAll.IsChecked Then rbByAll.IsChecked = False
            If rbByEndDate.IsChecked Then rbByEndDate.IsChecked = False
        End If
        If sender Is rbByEndDate AndAlso rbByEndDate.IsChecked Then
            If rbByDate.IsChecked Then rbByDate.IsChecked = False
            If rbByDocNo.IsChecked Then rbByDocNo.IsChecked = False
            If rbByAll.IsChecked Then rbByAll.IsChecked = False
        End If
        ResumeLayout()
    End Sub

End Class
