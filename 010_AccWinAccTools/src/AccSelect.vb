' Account picker form. Show turns its arguments into a DataView row filter on the shared account
' table, binds the grid to that view and keeps the filter as InitialFilter. Typing in txtTitle
' then either narrows the view or jumps to the first matching row. Double-click, the select button
' or Enter raises RowSelected with the current row and closes the form. The views, sorts and
' settings it changes belong to SharedData, so they outlive the form. Show must run before the
' base Show, because Load reads the view of dt, which Show assigns.
Imports AccWinData.dsAccounts
Imports AccWinData.dsDoc
Imports AccWin
Imports System.Security.Permissions
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports AccWinData

<CLSCompliant(True)> _
Partial Public Class AccSelect

    ''' <summary>
    ''' Raised once per confirmed pick, just before the form closes; the argument carries the chosen
    ''' DataRow with Action set to True.
    ''' </summary>
    Public Event RowSelected As AccRowSelectedHandler
    ''' <summary>
    ''' Table the grid is showing and the search works on. WithEvents lets the form follow a clear
    ''' of the table back to AccList.
    ''' </summary>
    Private WithEvents dt As DataTable
    ''' <summary>
    ''' Baseline filter from Show. The search ANDs its own terms onto it and restores it when the
    ''' search box is emptied.
    ''' </summary>
    Dim InitialFilter As String = ""
    ''' <summary>
    ''' Column that code searches and code sorting use: "Code" normally, "Code2" when a barcode,
    ''' Iran code or standard code is chosen.
    ''' </summary>
    Dim CodeCol As String = "Code"
    Private _CodeType As AccTypes.CodeTypes
    Public Property CodeType() As AccTypes.CodeTypes
        Get
            Return _CodeType
        End Get
        Set(ByVal value As AccTypes.CodeTypes)
            _CodeType = value
            ' Any non-account code type fills Code2 on qualifying rows from their warehouse info,
            ' so that Code2 can be shown and searched.
            If CodeType <> AccTypes.CodeTypes.AccCode Then
                dgcCode2.Visible = True
                CodeCol = "Code2"
                Dim frm As New DorraTia.ProgressWaitMessage("در حال بازسازي ليست")
                ' The bar starts at 1 of Count+1 and advances only for qualifying rows, so it
                ' seldom reaches the end.
                frm.Maximum = SharedData.dsoAccounts.AccList.Count + 1
                frm.Value = 1
                frm.Show()
                frm.Refresh()
                For Each r As AccListRow In SharedData.dsoAccounts.AccList
                    ' Only type-4 rows that are leaves get a Code2; all other rows keep what they
                    ' have.
                    If (r.Type = 4) AndAlso (Common.IsAccountLeaf(r.Code)) Then
                        frm.AddOne()
                        Dim ri As AccWarehouseInfoRow = Common.GetWarehouseInfo(r)
                        If ri IsNot Nothing Then
                            Select Case CodeType
                                Case AccTypes.CodeTypes.BarCode
                                    If r.Code2 = ri.BarCode Then
                                        ' The scan stops at the first qualifying row whose Code2
                                        ' already equals the chosen code, so rows after it are
                                        ' left as they are. The same holds in the other two cases.
                                        Exit For
                                    Else
                                        r.Code2 = ri.BarCode.Trim
                                    End If
                                Case AccTypes.CodeTypes.IranCode
                                    If r.Code2 = ri.IranCode Then
                                        Exit For
                                    Else
                                        r.Code2 = ri.IranCode
                                    End If
                                Case AccTypes.CodeTypes.StandardCode
                                    If r.Code2 = ri.StandardCode Then
                                        Exit For
                                    Else
                                        r.Code2 = ri.StandardCode
                                    End If
                            End Select
                        End If
                    End If
                Next
                frm.Hide()
                frm.Dispose()
            Else
                CodeCol = "Code"
                dgcCode2.Visible = False
            End If
        End Set
    End Property
    Private _SelectionLevel As Integer
    Dim CharWidth As Double = 0

    ''' <summary>
    ''' TotalIDs, ControlIDs, Detail1IDs and Detail2IDs are parallel comma lists. When TotalIDs is
    ''' given, the other three must be non-null and have at least as many entries. Here the CodeType
    ''' parameter shadows the property, so _CodeType is not set by this call.
    ''' </summary>
    Public Overloads Sub Show(ByVal CommType As Integer, ByVal SelectionLevel As Integer, ByVal AccType As Integer, ByVal CodeType As AccTypes.CodeTypes, ByVal AccTotal As String, ByVal TotalIDs As String, ByVal ControlIDs As String, ByVal Detail1IDs As String, ByVal Detail2IDs As String)
        If Me.DesignMode Then Exit Sub
        grdMainNoAutoSize.DataMember = "" 'Prevent Recursive overflow

        _SelectionLevel = SelectionLevel
        Dim Filter As String = "0=0"
        ' A non-zero committee type replaces the neutral "0=0" start, so every later term can
        ' begin with " AND".
        If CommType <> 0 Then Filter = " CommitteeType=" & CommType
        If AccTotal IsNot Nothing AndAlso AccTotal.Trim.Length > 0 Then Filter &= " AND Code like '" & AccTotal & "%'"
        If TotalIDs IsNot Nothing AndAlso TotalIDs.Trim.Length > 0 Then
            Dim TID() As String = TotalIDs.Split(","c)
            Dim CID() As String = ControlIDs.Split(","c)
            Dim d1ID() As String = Detail1IDs.Split(","c)
            Dim d2ID() As String = Detail2IDs.Split(","c)
            Dim indx As Integer = 0
            ' Builds an OR of one group per TotalIDs entry; empty entries in the other lists leave
            ' that column out. Example: TotalIDs "5,7", ControlIDs "3,", Detail lists "," gives "
            ' AND (1=0 OR (TotalID = 5 AND ControlID = 3)  OR (TotalID = 7) ) ".
            Filter &= " AND (1=0"
            For Each tid1 As String In TID
                Filter &= " OR (TotalID = " & tid1
                If Not CID(indx) = "" Then Filter &= " AND ControlID = " & CID(indx)
                If Not d1ID(indx) = "" Then Filter &= " AND DetailID1 = " & d1ID(indx)
                If Not d2ID(indx) = "" Then Filter &= " AND DetailID2 = " & d2ID(indx)
                Filter &= ") "
                indx += 1
            Next
            Filter &= ") "
        End If

        If Not SharedData.AppConfig.Global.ShowTooltipOnMouseMove Then pnlTooltip.Visible = False
        If SelectionLevel > 10 Then pnlTooltip.Visible = False
        If AccType >= 0 Then
            ' Above 9, AccType is a list of single-digit types, one per decimal digit. The values
            ' 21 and 22 are taken whole instead.
            If AccType > 9 Then
                If AccType = 21 OrElse AccType = 22 Then
                    Filter &= " AND Type=" & AccType
                Else
                    Filter &= " AND (0=1"

                    ' Peels digits from the right. Example: 123 adds " OR Type=3", then " OR
                    ' Type=2", and the last digit closes with " OR Type=1)".
                    Do Until AccType <= 9
                        Filter &= " OR Type=" & AccType Mod 10
                        AccType \= 10
                    Loop
                    Filter &= " OR Type=" & AccType Mod 10 & ")"
                End If
            Else
                Filter &= " AND Type=" & AccType Mod 10
            End If
        End If
        ' Level 1 keeps rows with no control part, 2 rows with a control but no first detail, 3
        ' rows with a first detail but no second. Level 6 drops rows with a first detail and 7
        ' drops rows with a second. Other levels add no term.
        If SelectionLevel > 0 Then
            Select Case SelectionLevel
                Case 1
                    Filter &= " AND ControlID=0"
                Case 2
                    Filter &= " AND ControlID<>0 AND DetailID1=0"
                Case 3
                    Filter &= " AND DetailID1<>0 AND DetailID2=0"
                Case 6
                    Filter &= " AND DetailID1=0"
                Case 7
                    Filter &= " AND DetailID2=0"
            End Select
        End If

        ' The filter always goes on AccList's shared view, even when a level above 10 binds
        ' another table. Of those levels, only 13 and 14 also apply it to their own table.
        SharedData.dsoAccounts.AccList.DefaultView.RowFilter = Filter
        dgcCredit.Visible = SharedData.AppConfig.Global.ShowRemInSelect
        dgcRemCredit.Visible = SharedData.AppConfig.Global.ShowRemInSelect
        dgcDebit.Visible = SharedData.AppConfig.Global.ShowRemInSelect
        dgcRemDebit.Visible = SharedData.AppConfig.Global.ShowRemInSelect

        InitialFilter = Filter

        If SelectionLevel < 10 Then
            ' A sort already set on the shared view is kept; TitleNoSpace is only a default.
            If SharedData.dsoAccounts.AccList.DefaultView.Sort.Trim = "" Then
                SharedData.dsoAccounts.AccList.DefaultView.Sort = "TitleNoSpace"
            End If

            grdMainNoAutoSize.DataSource = SharedData.dsoAccounts.AccList.DefaultView
            dt = SharedData.dsoAccounts.AccList
        Else
            ' Levels 11 to 14 bind the total, control or detail tables. Level 10 and levels above
            ' 14 assign no source here.
            Select Case SelectionLevel
                Case 11
                    grdMainNoAutoSize.DataSource = SharedData.dsoAccounts.AccTotal.DefaultView
                    dt = SharedData.dsoAccounts.AccTotal

                Case 12
                    grdMainNoAutoSize.DataSource = SharedData.dsoAccounts.AccControl.DefaultView
                    dt = SharedData.dsoAccounts.AccControl

                Case 13, 14
                    SharedData.dsoAccounts.AccDetail.DefaultView.RowFilter = Filter
                    grdMainNoAutoSize.DataSource = SharedData.dsoAccounts.AccDetail.DefaultView
                    dt = SharedData.dsoAccounts.AccDetail
            End Select
        End If

        ' Same Code2 rebuild as in the CodeType setter, including the early stop on the first row
        ' that already matches. Unlike the setter, it does not trim the barcode.
        If CodeType <> Global.AccWin.AccTools.AccTypes.CodeTypes.AccCode Then
            dgcCode2.Visible = True
            CodeCol = "Code2"
            Dim frm As New DorraTia.ProgressWaitMessage("در حال بازسازي ليست")
            frm.Maximum = SharedData.dsoAccounts.AccList.Count + 1
            frm.Value = 1
            frm.Show()
            frm.Refresh()
            For Each r As AccListRow In SharedData.dsoAccounts.AccList
                If (r.Type = 4) AndAlso (Common.IsAccountLeaf(r.Code)) Then
                    frm.AddOne()
                    Dim ri As AccWarehouseInfoRow = Common.GetWarehouseInfo(r)
                    If ri IsNot Nothing Then
                        Select Case CodeType
                            Case Global.AccWin.AccTools.AccTypes.CodeTypes.BarCode
                                If r.Code2 = ri.BarCode Then
                                    Exit For
                                Else
                                    r.Code2 = ri.BarCode
                                End If
                            Case Global.AccWin.AccTools.AccTypes.CodeTypes.IranCode
                                If r.Code2 = ri.IranCode Then
                                    Exit For
                                Else
                                    r.Code2 = ri.IranCode
                                End If
                            Case Global.AccWin.AccTools.AccTypes.CodeTypes.StandardCode
                                If r.Code2 = ri.StandardCode Then
                                    Exit For
                                Else
                                    r.Code2 = ri.StandardCode
                                End If
                        End Select
                    End If
                End If
            Next
            frm.Hide()
            frm.Dispose()
        Else
            CodeCol = "Code"
            dgcCode2.Visible = False
        End If

        ' The base Show raises Load the first time, after dt and the filter are in place.
        MyBase.Show()
    End Sub


    ''' <summary>
    ''' Takes Debit and Credit from the first matching row of the values-in-documents table, or zero
    ''' for both when nothing matches.
    ''' </summary>
    Private Sub FindValues(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByRef Debit As Decimal, ByRef Credit As Decimal)
        If Me.DesignMode Then Exit Sub

        Dim ValuesInDocs() As AccValuesInDocsRow = CType(SharedData.dtAccValuesInDocs.Select("TotalID=" & TotalID & " AND ControlID=" & ControlID & " AND DetailID1=" & DetailID1 & " AND DetailID2=" & DetailID2), AccValuesInDocsRow())
        If ValuesInDocs.Length > 0 Then
            Credit = ValuesInDocs(0).Credit
            Debit = ValuesInDocs(0).Debit
        Else
            Credit = 0
            Debit = 0
        End If
    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        If Me.DesignMode Then Exit Sub
        ' Elapsed time is measured so that it can be shown in Label1 at the end.
        Dim startTime As Long = Now.Ticks
        If dt Is Nothing Then dt = SharedData.dsoAccounts.AccList
        If dt Is Nothing Then Exit Sub
        Dim strFilter As String
        ' Like-pattern characters are stripped from the typed text before it goes into filter
        ' strings.
        Dim str As String = DorraTia.Language.ReversNumFromStandardText(txtTitle.Text).Replace("%", "").Replace("*", "").Replace("[", "").Replace("]", "").Trim

        ' Tag holds the text handled last time, so an unchanged reference is not searched again.
        ' An empty result restores the baseline filter.
        If Not str = String.Empty AndAlso Not txtTitle.Text Is txtTitle.Tag Then
            ' A leading digit means a code search, so the view is sorted by code. Otherwise it is
            ' sorted by title, and the sort decides which match counts as first.
            If IsNumeric(txtTitle.Text.Substring(0, 1)) Then
                dt.DefaultView.Sort = CodeCol
            Else
                dt.DefaultView.Sort = "TitleNoSpace"
            End If
            strFilter = DorraTia.Language.MakeFilterString("TitleNoSpace", DorraTia.Language.StandardText(str, True, SharedData.AppConfig.Global.ChangeDigitShapes), Not SharedData.AppConfig.AccList.SearchAnywhere, SharedData.AppConfig.Global.SearchSeparator, False)
            ' The code filter is built with "~~" as separator, so ordinary separators are not
            ' split in codes. A row matches if its title or its code matches.
            Dim strFilterCode As String = DorraTia.Language.MakeFilterString(CodeCol, DorraTia.Language.StandardText(str, True, False), Not SharedData.AppConfig.AccList.SearchAnywhere, "~~", False)
            If strFilter.Trim.Length > 0 Then
                If strFilterCode.Trim.Length > 0 Then strFilter &= " OR " & strFilterCode
            Else
                strFilter = strFilterCode
            End If
            ' "0=0" alone is only 3 characters, so the neutral start filter is not prepended.
            If InitialFilter.Trim.Length > 3 Then
                If strFilter.Trim.Length > 0 Then
                    strFilter = InitialFilter & " AND (" & strFilter & ")"
                Else
                    strFilter = InitialFilter
                End If
            End If

            ' With filter-as-you-search on and enough characters typed, the view itself is
            ' narrowed. Otherwise all rows stay visible and the cursor jumps to the first match.
            If SharedData.AppConfig.Global.AccListFilterAsSearching And txtTitle.Text.Length > SharedData.AppConfig.Global.AccListFilterAsSearchingMin Then
                dt.DefaultView.RowFilter = strFilter
                grdMainNoAutoSize.MoveFirst()
            Else
                ' Find on the sorted view returns each match's position. The smallest position is
                ' the match nearest the top.
                Dim dra() As DataRow = dt.Select(strFilter, dt.DefaultView.Sort)
                If dra IsNot Nothing AndAlso dra.Length > 0 Then
                    Dim indx As Integer
                    Dim minPos As Integer = Integer.MaxValue
                    If dt.DefaultView.Sort = "TitleNoSpace" Then
                        For Each DR As DataRow In dra
                            indx = dt.DefaultView.Find(DR("TitleNoSpace"))
                            If indx >= 0 AndAlso indx < minPos Then minPos = indx
                        Next
                    Else
                        For Each DR As DataRow In dra
                            indx = dt.DefaultView.Find(DR(CodeCol))
                            If indx >= 0 AndAlso indx < minPos Then minPos = indx
                        Next
                    End If

                    If minPos < dt.DefaultView.Count AndAlso Not Me.grdMainNoAutoSize.CurrentRowIndex = minPos Then
                        grdMainNoAutoSize.ActivateRow(strFilter)
                    End If
                End If
                ' When nothing matches, or no row is current, the keystroke is undone. The text
                ' goes back to the last accepted value in Tag, the caret moves no earlier than its
                ' end, and a beep sounds.
                If dra IsNot Nothing AndAlso (dra.Length <= 0 OrElse Me.grdMainNoAutoSize.CurrentRowIndex = -1) Then
                    Dim tg As String = If(CStr(txtTitle.Tag), "")
                    If txtTitle.SelectionStart < tg.Length Then txtTitle.SelectionStart = tg.Length
                    If txtTitle.Text <> tg Then txtTitle.Text = tg
                    DorraTia.Tools.MultiBeep()
                End If
            End If
        Else
            dt.DefaultView.RowFilter = InitialFilter
        End If
        Dim delay As Long = Now.Ticks - startTime
        ' Ticks are 100 ns, so this shows tenths of a second. Example: 2,500,000 ticks show 2.5.
        Label1.Text = (delay / 1000000).ToString
        ' Saved as the accepted text for the next comparison and for rollback.
        txtTitle.Tag = txtTitle.Text
    End Sub
    ''' <summary>
    ''' Title and code must both match here, whereas typed search ORs them. A row is returned only
    ''' when exactly one matches; none or several give Nothing. Text must not be Nothing.
    ''' </summary>
    Public Function FindByText(ByVal Text As String) As DataRow
        If Me.DesignMode Then Exit Function
        If dt Is Nothing Then dt = SharedData.dsoAccounts.AccList
        If dt Is Nothing Then Exit Function
        Text = Text.Trim
        Dim strFilter As String
        Dim dra() As DataRow
        If Not Text = String.Empty Then
            strFilter = DorraTia.Language.MakeFilterString("TitleNoSpace", DorraTia.Language.StandardText(Text, True, SharedData.AppConfig.Global.ChangeDigitShapes), Not SharedData.AppConfig.AccList.SearchAnywhere, SharedData.AppConfig.Global.SearchSeparator, False)
            If SharedData.AppConfig.AccList.SearchAnywhere Then
                ' SearchAnywhere chooses a contains match over a prefix match on the code column.
                strFilter &= " AND " & CodeCol & " like '%" & EscapeLikeValue(Text) & "%'"
            Else
                strFilter &= " AND " & CodeCol & " like '" & EscapeLikeValue(Text) & "%'"
            End If


            If IsNumeric(Text.Substring(0, 1)) Then
                dra = dt.Select(strFilter, "Code")
            Else
                dra = dt.Select(strFilter, "TitleNoSpace")
            End If
            If dra.Length = 1 Then Return dra(0)
        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Makes a value literal inside a quoted DataColumn like-expression. Wildcards and brackets are
    ''' wrapped in brackets and a quote is doubled. Example: "50%'s" becomes "50[%]''s".
    ''' </summary>
    Public Shared Function EscapeLikeValue(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder(value.Length)
        For Each c As Char In value
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("["c).Append(c).Append("]"c)
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Up, Down, PageUp and PageDown let callers outside the form move the grid's current row
    ''' without giving it focus.
    ''' </summary>
    Public Sub Up()
        If Me.DesignMode Then Exit Sub
        grdMainNoAutoSize.MovePrev()
    End Sub

    Public Sub Down()
        If Me.DesignMode Then Exit Sub

        grdMainNoAutoSize.MoveNext()

    End Sub

    Public Sub PageDown()
        If Me.DesignMode Then Exit Sub
        grdMainNoAutoSize.MoveNextPage()
    End Sub

    Public Sub PageUp()
        If Me.DesignMode Then Exit Sub
        grdMainNoAutoSize.MovePrevPage()
    End Sub

    ''' <summary>
    ''' Returns the DataRow behind the current grid row, or Nothing when there is none. The bound
    ''' item must be a DataRowView.
    ''' </summary>
    Public Function GetSelectedAcc() As DataRow
        If Me.DesignMode Then Exit Function
        If grdMainNoAutoSize.CurrentRow IsNot Nothing AndAlso grdMainNoAutoSize.CurrentRow.DataBoundItem IsNot Nothing Then
            Return (DirectCast(grdMainNoAutoSize.CurrentRow.DataBoundItem, DataRowView).Row)
        Else
            Return Nothing
        End If
    End Function

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.DoubleClick
        If Me.DesignMode Then Exit Sub
        If sender Is grdMainNoAutoSize Then
            ' The hit test applies only to real double-clicks. The button and Enter handlers pass
            ' another sender and skip it. Clicks outside a cell, or on a column bound to
            ' "selected" (any case), do nothing.
            Dim ht As DataGridView.HitTestInfo = grdMainNoAutoSize.HitTest(grdMainNoAutoSize.PointToClient(Control.MousePosition).X, grdMainNoAutoSize.PointToClient(Control.MousePosition).Y)
            If ht.Type <> DataGridViewHitTestType.Cell OrElse grdMainNoAutoSize.Columns(ht.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        If Not grdMainNoAutoSize.CurrentRowIndex < 0 Then
            ' The row is read through the bound DataView at the current index, so DataSource must
            ' be a DataView.
            RaiseEvent RowSelected(Me, New AccSelect.AccRowSelectedEvent(CType(grdMainNoAutoSize.DataSource, DataView).Item(grdMainNoAutoSize.CurrentRowIndex).Row, True))
            Me.Close()
        End If
    End Sub

    Private Sub dt_TableCleared(ByVal sender As Object, ByVal e As System.Data.DataTableClearEventArgs) Handles dt.TableCleared
        ' Clearing the bound table sends the search back to AccList. Because dt is WithEvents, the
        ' handler then follows the new table.
        dt = SharedData.dsoAccounts.AccList
    End Sub

    Private Sub AccSelect_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The column widths are saved so that Load can restore the code width next time.
        AccToolsSettings.AccListCodeWidth = Me.dgcCode.Width
        AccToolsSettings.AccListTitleWidth = Me.dgcTitle.Width
    End Sub

    Private Sub AccSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Width is raised to at least half the screen's working area. Example: a 1920-pixel
        ' working area gives at least 960.
        If Me.Size.Width < Screen.FromControl(Me).WorkingArea.Width / 2 Then Me.Size = New Size(CInt(Screen.FromControl(Me).WorkingArea.Width / 2), Me.Size.Height)
        ' Reads dt, which Show must have assigned. The baseline comes back as the view's current
        ' filter, so it also holds any filter set since Show.
        InitialFilter = dt.DefaultView.RowFilter
        cbSearchAnyWhere.Checked = SharedData.AppConfig.AccList.SearchAnywhere
        cbFilterAsSearching.Checked = SharedData.AppConfig.Global.AccListFilterAsSearching
        ' A width is restored once one was saved; before that the designer's width stays.
        If AccToolsSettings.AccListCodeWidth > 0 Then dgcCode.Width = AccToolsSettings.AccListCodeWidth
    End Sub

    Private Sub grdMainNoAutoSize_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        grdMain_DoubleClick(sender, e)
    End Sub

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMainNoAutoSize.EnterPressed
        grdMain_DoubleClick(sender, e)
    End Sub

    Private Sub grdMainNoAutoSize_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMainNoAutoSize.CellMouseLeave

    End Sub

    Private Sub grdMainNoAutoSize_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdMainNoAutoSize.MouseMove
        If Me.DesignMode Then Exit Sub
        If Not SharedData.AppConfig.Global.ShowTooltipOnMouseMove Then Exit Sub

        ' Fills the tooltip panel with the parents of the account under the mouse. Only AccList
        ' rows are handled.
        If sender Is grdMainNoAutoSize Then
            Dim ht As DataGridView.HitTestInfo = grdMainNoAutoSize.HitTest(grdMainNoAutoSize.PointToClient(Control.MousePosition).X, grdMainNoAutoSize.PointToClient(Control.MousePosition).Y)
            If ht.RowIndex < 0 Then Exit Sub
            If CType(grdMainNoAutoSize.DataSource, DataView).Item(ht.RowIndex).Row.GetType.Name = "AccListRow" Then
                Dim r As AccListRow = CType(CType(grdMainNoAutoSize.DataSource, DataView).Item(ht.RowIndex).Row, AccListRow)
                ' Each level is shown only when the row goes deeper than it. A control ID shows
                ' the total, a first detail shows the control, and a second detail shows the first
                ' detail. A missing parent shows a fixed not-found text instead.
                If r.ControlID > 0 Then
                    Dim tot As AccTotalRow = SharedData.dsoAccounts.AccTotal.FindByID(r.TotalID)
                    If tot IsNot Nothing Then
                        lblTotal.Text = tot.Code.Trim & " - " & tot.Title
                    Else
                        lblTotal.Text = "«یافت نشد»"

                    End If
                    If r.DetailID1 > 0 Then
                        Dim ctrl As AccControlRow = SharedData.dsoAccounts.AccControl.FindByID(r.ControlID)
                        If ctrl IsNot Nothing Then
                            lblControl.Text = ctrl.Code.Trim & " - " & ctrl.Title
                        Else
                            lblControl.Text = "«یافت نشد»"
                        End If
                        If r.DetailID2 > 0 Then
                            Dim det As AccDetailRow = SharedData.dsoAccounts.AccDetail.FindByID(r.DetailID1)
                            If det IsNot Nothing Then
                                lblDetail.Text = det.Code.Trim & " - " & det.Title
                            Else
                                lblDetail.Text = "«یافت نشد»"
                            End If
                        Else
                            lblDetail.Text = ""
                        End If
                    Else
                        lblControl.Text = ""
                        lblDetail.Text = ""
                    End If
                Else
                    lblTotal.Text = ""
                    lblControl.Text = ""
                    lblDetail.Text = ""
                End If
            End If
        End If

    End Sub

    Private Sub btnCloseTooltip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTooltip.Click
        pnlTooltip.Visible = False
    End Sub

    Private Sub cbSearchAnyWhere_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSearchAnyWhere.CheckStateChanged
        ' Changes made while the form is hidden, such as the initial setting in Load, are not
        ' written back to the shared config.
        If Me.DesignMode OrElse Not Me.Visible Then Exit Sub
        SharedData.AppConfig.AccList.SearchAnywhere = cbSearchAnyWhere.Checked
    End Sub

    Private Sub cbFilterAsSearching_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFilterAsSearching.CheckStateChanged
        If Me.DesignMode OrElse Not Me.Visible Then Exit Sub
        SharedData.AppConfig.Global.AccListFilterAsSearching = cbFilterAsSearching.Checked
    End Sub

    ''' <summary>
    ''' Event data for RowSelected: the picked row and the Action flag given by the raiser.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class AccRowSelectedEvent : Inherits System.EventArgs

        Private eventRow As DataRow
        Private eventAction As Boolean

        Public Sub New(ByVal row As DataRow, ByVal Action As Boolean)
            eventRow = row
            eventAction = Action
        End Sub

        Public ReadOnly Property Row() As DataRow
            Get
                Return eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Boolean
            Get
                Return eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Signature for RowSelected handlers.
    ''' </summary>
    Public Delegate Sub AccRowSelectedHandler(ByVal sender As Object, ByVal e As AccSelect.AccRowSelectedEvent)

End Class
