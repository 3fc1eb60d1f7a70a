' A composite account picker: the inner title box (txtTitle) holds the account lookup, list form
' and current row, and this control wraps it with a code box, a remainder display, a
' selection-type combo and several buttons. Most public properties pass straight through to
' txtTitle. Selection enters through the SetSelected overloads, a typed code in lblCode, or Enter
' in the popup list, and each path keeps lblCode in step with the chosen row. Validating then
' raises AccSelected, and with SelectLeaf it can hold focus until a leaf account is picked.
' InitialText and OriginalAccTotal are snapshots that the clear button and Validating use to
' restore earlier state.
Imports AccWinData
Imports DorraTia
<AttributeUsage(AttributeTargets.All Or AttributeTargets.All)> _
<System.ComponentModel.DefaultEvent("AccSelected")> _
<CLSCompliant(True)> _
Public Class AccAccountFull
    ''' <summary>
    ''' Raised from Validating every time the control validates, not only when the selection
    ''' changed, with the row taken from txtTitle, which may be Nothing.
    ''' </summary>
    Public Event AccSelected As AccSelectedHandler
    Public Delegate Sub AccSelectedHandler(ByVal sender As Object, ByVal e As AccSelectedEventClass)
    ''' <summary>
    ''' Event data for AccSelected; it only carries the row that was current when validation ran.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class AccSelectedEventClass
        Inherits EventArgs
        Dim SelectedRow As DataRow
        Sub New(row As DataRow)
            SelectedRow = row
        End Sub
        Public ReadOnly Property Row() As DataRow
            Get
                Return SelectedRow
            End Get
        End Property
    End Class
    Public Event GotFocus(ByVal sender As Object, ByVal e As EventArgs)
    Public Event LostFocus(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Text captured when Text is set or after each SetSelected; btnClear_Click puts it back when
    ''' the clear button is in its image state.
    ''' </summary>
    Dim InitialText As Object = String.Empty

    ''' <summary>
    ''' Backing flag for AutohideButtons; the Leave handler reads it to decide whether to hide the
    ''' extra child controls.
    ''' </summary>
    Dim AutohideTheButtons As Boolean = False
    <System.ComponentModel.Category("Values")> _
    Public Overrides Property Text() As String
        Get
            Return txtTitle.Text
        End Get
        Set(ByVal value As String)
            ' Recording the value here lets the clear button restore it later; typing into
            ' txtTitle does not update this snapshot.
            InitialText = value
            txtTitle.Text = value
        End Set
    End Property
    <System.ComponentModel.Category("Values")> _
Public Property AutohideButtons() As Boolean
        Get
            Return AutohideTheButtons
        End Get
        Set(value As Boolean)
            AutohideTheButtons = value
            ' Runs the Leave handler straight away so that switching hiding on takes effect
            ' without waiting for focus to leave. Switching it off shows nothing until the next
            ' Enter.
            AccAccountFull_Leave(Nothing, Nothing)
        End Set
    End Property

    <System.ComponentModel.Category("Values")> _
    Public Property Remaider() As Decimal
        Get
            Return txtRemaider.Value
        End Get
        Set(ByVal value As Decimal)
            txtRemaider.Value = value
        End Set
    End Property
    <System.ComponentModel.Category("Values")> _
    Public Property RemaiderLabel() As String
        Get
            Return lblRemaider.Text
        End Get
        Set(ByVal value As String)
            lblRemaider.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Remembers ShowRemainder, because SetSelected fills the remainder only when this is set and
    ''' the Enter handler uses it to restore visibility after auto-hide.
    ''' </summary>
    Dim swShowReminder As Boolean = False
    <System.ComponentModel.Category("Values")> _
    Public Property ShowRemainder() As Boolean
        Get
            Return swShowReminder
        End Get
        Set(ByVal value As Boolean)
            ' Both the value box and its label follow the flag, so they are always shown or hidden
            ' together.
            txtRemaider.Visible = value
            lblRemaider.Visible = value
            swShowReminder = value
        End Set
    End Property
    ''' <summary>
    ''' Remembered separately from the combo's own Visible, so that Enter can re-show the combo
    ''' after auto-hide has hidden it.
    ''' </summary>
    Dim swShowSellectType As Boolean = False
    <System.ComponentModel.Category("Values")> _
    Public Property ShowSellectType() As Boolean
        Get
            Return swShowSellectType
        End Get
        Set(ByVal value As Boolean)
            cbSellectType.Visible = value
            swShowSellectType = value
        End Set
    End Property

    ''' <summary>
    ''' When set, Validating will not accept a non-leaf account unless Shift is held.
    ''' </summary>
    Dim _SelectLeaf As Boolean
    <System.ComponentModel.Category("Action")> _
    Public Property SelectLeaf() As Boolean
        Get
            Return _SelectLeaf
        End Get
        Set(ByVal value As Boolean)
            _SelectLeaf = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property CommType() As AccTypes.CommitteeType1
        Get
            Return txtTitle.CommType
        End Get
        Set(ByVal value As AccTypes.CommitteeType1)
            txtTitle.CommType = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property AccType() As Integer
        Get
            Return txtTitle.AccType
        End Get
        Set(ByVal value As Integer)
            txtTitle.AccType = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property AccTotal() As String
        Get
            Return txtTitle.AccTotal
        End Get
        Set(ByVal value As String)
            txtTitle.AccTotal = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property TotalIDs() As String
        Get
            Return txtTitle.TotalIDs
        End Get
        Set(ByVal value As String)
            txtTitle.TotalIDs = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property ControlIDs() As String
        Get
            Return txtTitle.ControlIDs
        End Get
        Set(ByVal value As String)
            txtTitle.ControlIDs = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property Detail1IDs() As String
        Get
            Return txtTitle.Detail1IDs
        End Get
        Set(ByVal value As String)
            txtTitle.Detail1IDs = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property Detail2IDs() As String
        Get
            Return txtTitle.Detail2IDs
        End Get
        Set(ByVal value As String)
            txtTitle.Detail2IDs = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property CodeType() As AccTypes.CodeTypes
        Get
            Return txtTitle.CodeType
        End Get
        Set(ByVal value As AccTypes.CodeTypes)
            txtTitle.CodeType = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property SellectType() As AccTypes.AccSellectType

        Get
            ' With nothing selected the getter forces index 0. That raises SelectedIndexChanged,
            ' and if the combo is visible and enabled, SelectionLevel is reset to 0.
            If cbSellectType.SelectedIndex < 0 Then cbSellectType.SelectedIndex = 0
            Return cbSellectType.SelectedIndex
        End Get
        Set(ByVal value As AccTypes.AccSellectType)
            cbSellectType.SelectedIndex = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property ShowList() As Boolean
        Get
            Return txtTitle.ShowList
        End Get
        Set(ByVal value As Boolean)
            txtTitle.ShowList = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property SelectionLevel() As Integer
        Get
            Return txtTitle.SelectionLevel
        End Get
        Set(ByVal value As Integer)
            txtTitle.SelectionLevel = value
        End Set
    End Property
    <System.ComponentModel.Category("Behavior")> _
    Public Shadows Property [ReadOnly]() As Boolean
        Get
            Return txtTitle.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txtTitle.ReadOnly = value
        End Set
    End Property
    Public Sub SelectAll()
        txtTitle.SelectAll()
    End Sub
    ''' <summary>
    ''' Unchecks the menu item so it stays in step with the list, then returns whatever txtTitle
    ''' reports from hiding its list form.
    ''' </summary>
    Public Function HideList() As Boolean
        miShowList.Checked = False
        Return txtTitle.HideAccForm()
    End Function
    ''' <summary>
    ''' All-zero IDs clear the selection through the same path as a real selection, so the code
    ''' label, remainder and InitialText are all reset together.
    ''' </summary>
    Public Sub Clear()
        SetSelected(0, 0, 0, 0)
    End Sub
    Public Function SetSelected(ByVal Account As AccConfigurationValues.Account) As DataRow
        Return SetSelected(Account.TotalID, Account.ControlID, Account.DetailID1, Account.DetailID2)
    End Function
    ''' <summary>
    ''' Consider: 01001002001 , 80101005, 10101009003623 
    '''  هرسطح حساب را ارسال و همه حساب‏های بالادست را نمايش دهد
    ''' </summary>
    Public Function SetSelected(ByVal AccCode As String) As DataRow
        ' FindAccountID splits a code of any level into four IDs, with zero for the levels below
        ' it. For a code it cannot resolve, the selection is cleared instead of being left as it
        ' was.
        Dim TID As Long, CID As Long, DID1 As Long, DID2 As Long
        If Common.FindAccountID(AccCode, TID, CID, DID1, DID2) Then
            Return SetSelected(TID, CID, DID1, DID2)
        Else
            Return SetSelected(0, 0, 0, 0)
        End If

    End Function
    Public Function SetSelected(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As DataRow
        ' txtTitle does the lookup and returns the matching row, or Nothing when no row matches,
        ' for example for all-zero IDs.
        Dim row As DataRow = txtTitle.SetSelected(TotalID, ControlID, DetailID1, DetailID2)
        If row IsNot Nothing Then
            lblCode.Text = row("Code").trim
            If swShowReminder Then
                ' The credit remainder is tried first. Only when it is zero is the debit remainder
                ' shown, and the label's two-letter marker is swapped each way to match. A read or
                ' conversion failure, such as a null column, just blanks the remainder box.
                Try
                    Remaider = row("RemCredit")
                    RemaiderLabel = RemaiderLabel.Replace("بد", "بس")
                    If Remaider = 0 Then
                        Remaider = row("RemDebit")
                        RemaiderLabel = RemaiderLabel.Replace("بس", "بد")
                    End If
                Catch ex As Exception
                    txtRemaider.Text = String.Empty
                End Try
            End If
        Else
            lblCode.Text = String.Empty
            txtRemaider.Text = String.Empty
        End If
        ' Taken after txtTitle has shown the new title, so a later clear can bring back this
        ' selection's text.
        InitialText = txtTitle.Text
        Return row
    End Function
    Public Function SetSelected(ByVal Row As DataRow) As DataRow
        ' A null row returns Nothing and leaves the current selection as it is, unlike the ID
        ' overloads, which clear it.
        If Row Is Nothing Then Return Nothing
        Return SetSelected(Row("TotalID"), Row("ControlID"), Row("DetailID1"), Row("DetailID2"))
    End Function

    ''' <summary>
    ''' Applies the style to the title, code and remainder boxes, but reads it back from the title
    ''' box only.
    ''' </summary>
    Public Shadows Property BorderStyle() As System.Windows.Forms.BorderStyle
        Get
            Return txtTitle.BorderStyle
        End Get
        Set(ByVal value As System.Windows.Forms.BorderStyle)
            If txtTitle.BorderStyle <> value Then txtTitle.BorderStyle = value
            If lblCode.BorderStyle <> value Then lblCode.BorderStyle = value
            If txtRemaider.BorderStyle <> value Then txtRemaider.BorderStyle = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
Public ReadOnly Property SelectedAcc() As AccConfigurationValues.Account
        Get
            ' Converts the current row into a four-ID account. An empty selection gives all zeros,
            ' a full-account row (SelectionLevel below 10) copies its four ID columns, and levels
            ' 11 to 14 put the row's single ID column into the one matching field. For example, at
            ' level 13 a row with ID 57 gives DetailID1 = 57 and zeros elsewhere. Any other level
            ' of 10 or more returns Nothing.
            Dim acc As New AccConfigurationValues.Account
            If txtTitle.SelectedRow Is Nothing Then
                acc.TotalID = 0
                acc.ControlID = 0
                acc.DetailID1 = 0
                acc.DetailID2 = 0
            Else
                If SelectionLevel < 10 Then
                    acc.TotalID = txtTitle.SelectedRow("TotalID")
                    acc.ControlID = txtTitle.SelectedRow("ControlID")
                    acc.DetailID1 = txtTitle.SelectedRow("DetailID1")
                    acc.DetailID2 = txtTitle.SelectedRow("DetailID2")
                Else
                    acc.TotalID = 0
                    acc.ControlID = 0
                    acc.DetailID1 = 0
                    acc.DetailID2 = 0
                    Select Case SelectionLevel
                        Case 11
                            acc.TotalID = txtTitle.SelectedRow("ID")
                        Case 12
                            acc.ControlID = txtTitle.SelectedRow("ID")
                        Case 13
                            acc.DetailID1 = txtTitle.SelectedRow("ID")
                        Case 14
                            acc.DetailID2 = txtTitle.SelectedRow("ID")
                        Case Else
                            Return Nothing
                    End Select
                End If
            End If
            Return acc
        End Get
    End Property
    <System.ComponentModel.Category("Action")> _
    Public Property SelectedRow() As DataRow
        Get
            Return txtTitle.SelectedRow
        End Get
        Set(ByVal value As DataRow)
            ' Unlike SetSelected, this sets lblCode from the Code column whatever CodeType is, and
            ' it leaves the remainder and InitialText alone.
            txtTitle.SelectedRow = value
            If value Is Nothing Then
                lblCode.Text = String.Empty
            Else
                lblCode.Text = value("Code").Trim
            End If
        End Set
    End Property
    <System.ComponentModel.Category("Action")> _
Public ReadOnly Property SelectedRowParent() As DataRow
        Get
            Return txtTitle.SelectedRowParent
        End Get
    End Property
    ''' <summary>
    ''' Swallows the KeyPress that follows a KeyDown this control already handled, so a key such as
    ''' Enter or Escape is not also typed into the text box.
    ''' </summary>
    Private Sub AccAccountFull_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Me.DesignMode Then Exit Sub
        ' BypassKey is cleared after one use, so only the single KeyPress after a handled KeyDown
        ' is suppressed.
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub
    ''' <summary>
    ''' Set from e.Handled at the end of every KeyDown and read by the KeyPress handler that follows
    ''' it.
    ''' </summary>
    Dim BypassKey As Boolean = False
    Sub AccAccount_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.DesignMode Then Exit Sub
        If e.Handled Then Exit Sub
        ' With the list form open, the keys drive the list. With it closed, Home and End open it
        ' first, and Enter in the code box moves on.
        If txtTitle.frmAccSelect IsNot Nothing _
        AndAlso txtTitle.frmAccSelect.Visible Then
            Select Case e.KeyCode
                Case Keys.Home
                    txtTitle.frmAccSelect.Up()
                    e.Handled = True
                Case Keys.End
                    txtTitle.frmAccSelect.Down()
                    e.Handled = True
                Case Keys.PageUp
                    txtTitle.frmAccSelect.PageUp()
                    e.Handled = True
                Case Keys.PageDown
                    txtTitle.frmAccSelect.PageDown()
                    e.Handled = True
                Case Keys.Escape
                    If txtTitle.frmAccSelect.Visible Then
                        txtTitle.HideAccForm()
                        miShowList.Checked = False
                        e.Handled = True
                    End If
                Case Keys.Enter
                    ' Accepts the list's current item. When the list returns nothing, e.Handled
                    ' stays False and the Enter key passes on.
                    txtTitle.SelectedRow = txtTitle.frmAccSelect.GetSelectedAcc
                    If txtTitle.SelectedRow IsNot Nothing Then
                        txtTitle.Text = txtTitle.SelectedRow("Title")
                        ' The code label shows Code or Code2 depending on CodeType; Validating
                        ' uses the same choice.
                        If txtTitle.CodeType = AccTypes.CodeTypes.AccCode Then
                            lblCode.Text = txtTitle.SelectedRow("Code").trim
                        Else
                            lblCode.Text = txtTitle.SelectedRow("Code2").trim
                        End If
                        txtTitle.HideAccForm()
                        miShowList.Checked = False
                        txtTitle.TextAlign = HorizontalAlignment.Left
                        ' Sends a Tab so focus moves to the next control once a choice has been
                        ' made, which then triggers this control's Validating.
                        SendKeys.Send("{TAB}")
                        e.Handled = True
                    End If
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Home
                    ' The list form is opened before Up or Down is called on it, because
                    ' frmAccSelect may not be visible or may not exist before ShowAccForm runs.
                    txtTitle.ShowAccForm(False)
                    miShowList.Checked = True
                    txtTitle.frmAccSelect.Up()
                    e.Handled = True
                Case Keys.End
                    txtTitle.ShowAccForm(False)
                    miShowList.Checked = True
                    txtTitle.frmAccSelect.Down()
                    e.Handled = True
                Case Keys.Enter
                    ' Enter in the code box moves focus back to the title box and then tabs on, so
                    ' focus leaves the whole control rather than stopping inside it.
                    If lblCode.Focused Then
                        txtTitle.Focus()
                        SendKeys.Send("{TAB}")
                        e.Handled = True
                    End If
            End Select
        End If

        ' Records whether this key was consumed, so the matching KeyPress can be dropped.
        BypassKey = e.Handled
    End Sub
    ''' <summary>
    ''' Focus always goes to the title box, so callers focusing this control land in the editable
    ''' part.
    ''' </summary>
    Public Shadows Function Focus() As Boolean
        Return txtTitle.Focus()
    End Function
    Public Shadows ReadOnly Property CanFocus() As Boolean
        Get
            Return txtTitle.CanFocus
        End Get
    End Property
    ''' <summary>
    ''' Counts the control as focused when focus is on the control itself, the title box or the code
    ''' box.
    ''' </summary>
    Public Overrides ReadOnly Property Focused() As Boolean
        Get
            If MyBase.Focused OrElse txtTitle.Focused Then
                Return True
            End If
            If lblCode.Focused Then Return True
            Return False
        End Get
    End Property
    Private Sub txtTitle_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.GotFocus
        RaiseEvent GotFocus(sender, e)
    End Sub
    Private Sub txtTitle_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.LostFocus
        RaiseEvent LostFocus(sender, e)
    End Sub
    Private Sub lblCode_GotFocus(sender As Object, e As EventArgs) Handles lblCode.GotFocus
        ' Moving into the code box closes any open list so it does not stay over the form.
        HideList()
    End Sub

    Private Sub All_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCode.MouseDown, txtTitle.MouseDown
        ' Passes mouse-downs on the child boxes on to this control's own MouseDown, so handlers
        ' attached to the control see clicks on its parts.
        MyBase.OnMouseDown(e)

    End Sub
    ''' <summary>
    ''' Child controls do not follow the user control's font here, so each one is set by hand when
    ''' it changes.
    ''' </summary>
    Private Sub AccAccountFull_FontChanged(sender As Object, e As EventArgs) Handles Me.FontChanged
        txtTitle.Font = Me.Font
        lblCode.Font = Me.Font
        txtRemaider.Font = Me.Font
        lblRemaider.Font = Me.Font
        cbSellectType.Font = Me.Font
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        If Me.DesignMode Then Exit Sub
        ' An emptied title clears the selection on txtTitle directly rather than through
        ' Me.SetSelected. That leaves InitialText untouched, so the clear button can switch to its
        ' image state and restore the previous text.
        If txtTitle.Text.Trim = String.Empty Then
            lblCode.Text = String.Empty
            txtTitle.SetSelected(0, 0, 0, 0)
            ' The image state is used only when there is earlier text to restore.
            If InitialText <> String.Empty Then
                btnClear.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
            End If
        Else
            btnClear.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        End If
    End Sub
    Public Event DefineAccount As DefineAccountHandler
    Public Delegate Sub DefineAccountHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Closes the list first, then lets the host handle defining a new account.
    ''' </summary>
    Private Sub miDefineAccount_Click(sender As Object, e As EventArgs) Handles miDefineAccount.Click
        HideList()
        RaiseEvent DefineAccount(Me, New EventArgs)
    End Sub

    Private Sub AccAccountFull_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If Me.DesignMode Then Exit Sub
        ' Rebuilds the code label from the current row before raising AccSelected, so handlers see
        ' a label that matches the row.
        If SelectedRow IsNot Nothing Then
            If txtTitle.CodeType = AccTypes.CodeTypes.AccCode Then
                lblCode.Text = SelectedRow("Code").trim
            Else
                lblCode.Text = SelectedRow("Code2").trim
            End If
        Else
            lblCode.Text = String.Empty
        End If
        RaiseEvent AccSelected(Me, New AccSelectedEventClass(txtTitle.SelectedRow))

        ' With SelectLeaf on, a non-leaf choice becomes the AccTotal filter on txtTitle, the title
        ' is emptied and validation is cancelled, keeping focus here so a child account can be
        ' picked. Holding Shift accepts the non-leaf row as it is.
        If _SelectLeaf AndAlso SelectedRow IsNot Nothing AndAlso _
            Common.IsAccountLeaf(SelectedRow("Code")) = False Then
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                AccTotal = SelectedRow("Code")
                txtTitle.Text = String.Empty
                e.Cancel = True
            End If
        Else
            ' Any other outcome puts back the AccTotal that was current at Load, undoing a
            ' narrowing left by an earlier non-leaf choice.
            If AccTotal <> OriginalAccTotal Then
                AccTotal = OriginalAccTotal
            End If
        End If
    End Sub

    Private Sub btnMoreInfo_Click(sender As Object, e As EventArgs) Handles btnMoreInfo.Click
        If txtTitle.SelectedRow Is Nothing Then
            DalsaTor.Show("براي مشاهده مشخصات تكميلي، ابتدا حساب را مشخص نماييد", "توجه")
        Else
            ' Extra details need a full-account row (SelectionLevel below 10), because the row is
            ' cast to AccListRow with its Type and four ID columns.
            If SelectionLevel >= 10 Then
                DalsaTor.Show("در وضعيت حاضر، امكان تعيين و نمايش مشخصات تكميلي وجود ندارد", "توجه")
            Else
                With CType(txtTitle.SelectedRow, dsAccounts.AccListRow)
                    ' For types 2 and 3, the deepest non-zero level decides what is shown: the
                    ' ControlID with level 1 when DetailID1 is zero, DetailID1 with level 2 when
                    ' DetailID2 is zero, and otherwise DetailID2 with level 3.
                    If .Type = 2 Or .Type = 3 Then
                        Using frm As New AccPersonInfo
                            If .DetailID1 = 0 Then
                                frm.Show(.ControlID, 1, .Title.Trim, .Code.Trim, False)
                            ElseIf .DetailID2 = 0 Then
                                frm.Show(.DetailID1, 2, .Title.Trim, .Code.Trim, False)
                            ElseIf .DetailID2 > 0 Then
                                frm.Show(.DetailID2, 3, .Title.Trim, .Code.Trim, False)
                            End If
                        End Using
                    ElseIf .Type = 4 Then
                        ' With the global unique-warehouse setting, warehouse info is keyed by
                        ' level just as for types 2 and 3. Without it, the whole row is passed to
                        ' the form.
                        If SharedData.AppConfig.Global.UseUniqueWarehouseInfo Then
                            Using frm As New AccWarehouseInfo
                                If .DetailID1 = 0 Then
                                    frm.Show(.ControlID, 1, .Title.Trim, .Code.Trim, False)
                                ElseIf .DetailID2 = 0 Then
                                    frm.Show(.DetailID1, 2, .Title.Trim, .Code.Trim, False)
                                ElseIf .DetailID2 > 0 Then
                                    frm.Show(.DetailID2, 3, .Title.Trim, .Code.Trim, False)
                                End If
                            End Using
                        Else
                            Dim frm As New AccWarehouseInfo
                            frm.Show(CType(txtTitle.SelectedRow, dsAccounts.AccListRow), False)
                        End If
                    Else
                        ' Other types look up the row of the deepest level in use: the total,
                        ' control or detail table. Both detail levels are found in AccDetail.
                        Dim acc As DataRow = Nothing
                        If .ControlID = 0 Then
                            acc = SharedData.dsoAccounts.AccTotal.FindByID(.TotalID)
                        ElseIf .DetailID1 = 0 Then
                            acc = SharedData.dsoAccounts.AccControl.FindByID(.ControlID)
                        ElseIf .DetailID2 = 0 Then
                            acc = SharedData.dsoAccounts.AccDetail.FindByID(.DetailID1)
                        Else
                            acc = SharedData.dsoAccounts.AccDetail.FindByID(.DetailID2)
                        End If
                        If acc IsNot Nothing Then
                            ' A null or blank AttachPath only shows a message; otherwise a modal
                            ' folder viewer owned by the host form opens at that path.
                            If acc.IsNull("AttachPath") OrElse acc("AttachPath").trim = String.Empty Then
                                DalsaTor.Show("براي اين حساب «محل فايل‌هاي مرتبط» تعريف نشد.", "توجه")
                            Else
                                Dim frm As New ShowDirectoryImage
                                frm.Owner = Me.FindForm
                                frm.InitialPath = acc("AttachPath")
                                frm.ShowDialog()
                                frm.Dispose()
                            End If
                        End If
                    End If
                End With
            End If
        End If
    End Sub
    Private Sub lblCode_ReadOnlyChanged(sender As Object, e As System.EventArgs) Handles lblCode.ReadOnlyChanged
        ' The code box is in the tab order only while it can be edited.
        lblCode.TabStop = Not lblCode.ReadOnly
    End Sub
    Private Sub lblCode_TextChanged(sender As Object, e As EventArgs) Handles lblCode.TextChanged
        ' TextChanged can fire while the control is being torn down, and drawing on a disposed box
        ' would fail.
        If lblCode.IsDisposed Then Exit Sub

        Using g As Drawing.Graphics = lblCode.CreateGraphics
            ' Measures the text wrapped to the control width minus 20 and caps the box at half the
            ' control width. For example, in a 300-pixel control, text 80 pixels wide gives a box
            ' of 85, and text wider than 150 gives 150.
            Dim z As Drawing.SizeF = g.MeasureString(lblCode.Text, lblCode.Font, Me.Width - 20)
            If z.Width > (Me.Width / 2) Then
                lblCode.Width = Me.Width / 2
            Else
                lblCode.Width = z.Width + 5
            End If
        End Using


    End Sub
    Private Sub lblCode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lblCode.Validating
        ' Only a typed code needs resolving; a read-only code box just mirrors the selection.
        If lblCode.ReadOnly Then Exit Sub
        Dim xTotalID As Long, xControlID As Long, xDetailID1 As Long, xDetailID2 As Long
        If Me.SelectionLevel < 10 Then
            ' In full-account mode a code of any level is resolved to four IDs. An unknown code
            ' that is not empty cancels validation, keeping focus in the box, while an empty box
            ' clears the selection.
            If Common.FindAccountID(lblCode.Text.Trim, xTotalID, xControlID, xDetailID1, xDetailID2) Then
                SetSelected(xTotalID, xControlID, xDetailID1, xDetailID2)
            Else
                If lblCode.Text.Trim.Length > 0 Then
                    e.Cancel = True
                Else
                    SetSelected(0, 0, 0, 0)
                End If
            End If
        Else
            Select Case Me.SelectionLevel
                Case 11  'Total Level
                    ' Quotes are doubled so the code can sit inside the DataTable Select filter
                    ' literal. With no match the selection is left unchanged and validation is not
                    ' cancelled.
                    Dim HRow() As dsAccounts.AccTotalRow = SharedData.dsoAccounts.AccTotal.Select("Code='" & lblCode.Text.Trim.Replace("'", "''") & "'")
                    If HRow.Length > 0 Then
                        SetSelected(HRow(0).ID, 0, 0, 0)
                    End If
                Case 12  'Control Level
                    Dim HRow() As dsAccounts.AccControlRow = SharedData.dsoAccounts.AccControl.Select("Code='" & lblCode.Text.Trim.Replace("'", "''") & "'")
                    If HRow.Length > 0 Then
                        SetSelected(0, HRow(0).ID, 0, 0)
                    End If
                Case 13  'Detail1 Level
                    Dim HRow() As dsAccounts.AccDetailRow = SharedData.dsoAccounts.AccDetail.Select("Code='" & lblCode.Text.Trim.Replace("'", "''") & "'")
                    If HRow.Length > 0 Then
                        SetSelected(0, 0, HRow(0).ID, 0)
                    End If
                Case 14  'Detail2 Level
                    ' Level 14 searches the same AccDetail table as level 13 but puts the ID into
                    ' DetailID2.
                    Dim HRow() As dsAccounts.AccDetailRow = SharedData.dsoAccounts.AccDetail.Select("Code='" & lblCode.Text.Trim.Replace("'", "''") & "'")
                    If HRow.Length > 0 Then
                        SetSelected(0, 0, 0, HRow(0).ID)
                    End If
            End Select
        End If
    End Sub

    Private Sub txtRemaider_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemaider.TextChanged
        ' Sizes the remainder box to its text plus 5 pixels, measured with the control width minus
        ' 20 as the wrap width; unlike the code box, there is no upper cap.
        Using g As Drawing.Graphics = txtRemaider.CreateGraphics
            Dim z As Drawing.SizeF = g.MeasureString(txtRemaider.Text, txtRemaider.Font, Me.Width - 20)
            txtRemaider.Width = z.Width + 5
        End Using
    End Sub

    ''' <summary>
    ''' The menu check mark is the only record of whether the list is open, so each path that opens
    ''' or closes the list also updates it.
    ''' </summary>
    Private Sub miShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowList.Click
        If miShowList.Checked Then
            txtTitle.HideAccForm()
            miShowList.Checked = False
        Else
            txtTitle.ShowAccForm(True)
            miShowList.Checked = True
        End If
    End Sub
    Private Sub miDeleteText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDeleteText.Click
        ' Going through the Text property also empties InitialText, so after this the clear button
        ' has nothing to restore.
        Me.Text = String.Empty
    End Sub
    Private Sub txtTitle_AccSelected(ByVal sender As System.Object, ByVal e As AccTools.AccAccount.AccSelectedEventClass)

    End Sub

    Private Sub btnShowList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowList.Click
        txtTitle.ShowAccForm(True)
        miShowList.Checked = True
    End Sub

    Private Sub btnShowList_MouseLeave(sender As Object, e As System.EventArgs) Handles btnShowList.MouseLeave
        ' The hover panel is added to the top-level control, so it has to be removed from there as
        ' well.
        If Me.TopLevelControl.Controls.Contains(pnl) Then
            Me.TopLevelControl.Controls.Remove(pnl)
        End If

    End Sub

    Private Sub btnShowList_MouseHover(sender As Object, e As System.EventArgs) Handles btnShowList.MouseHover
        ' The parent-chain panel needs a parent for screen conversion, a selected row, and
        ' full-account mode, because it reads the row's four ID columns.
        If Me.Parent Is Nothing Then Exit Sub
        If SelectedRow Is Nothing Then Exit Sub
        If SelectionLevel >= 10 Then Exit Sub
        Dim c As Control = Me.TopLevelControl
        Dim row As DataRow = Nothing
        pnl.Size = New Size(Me.Width, 50)
        ' A total-level row (ControlID zero) has no parents, so nothing is shown. Otherwise the
        ' total line always appears, the control line appears when DetailID1 is set, and the
        ' detail line appears when DetailID2 is set. The panel height is the sum of the shown
        ' labels plus 4.
        If SelectedRow("ControlID") > 0 Then
            row = SharedData.dsoAccounts.AccTotal.FindByID(SelectedRow("TotalID"))
            If row Is Nothing Then
                lblTotal.Text = " **حساب کل یافت نشد**"
            Else
                lblTotal.Text = " " & row("Code").Trim & " - " & row("Title")
            End If
            If Not pnl.Controls.Contains(lblTotal) Then
                pnl.Controls.Add(lblTotal)
            End If
            If SelectedRow("DetailID1") > 0 Then
                row = SharedData.dsoAccounts.AccControl.FindByID(SelectedRow("ControlID"))
                If row Is Nothing Then
                    lblControl.Text = "    **حساب معین یافت نشد**"
                Else
                    lblControl.Text = "   " & row("Code").Trim & " - " & row("Title")
                End If
                If Not pnl.Controls.Contains(lblControl) Then
                    pnl.Controls.Add(lblControl)
                End If
                ' BringToFront sets the z-order, and that order decides how the labels docked at
                ' the top stack inside the panel.
                lblControl.BringToFront()
                If SelectedRow("DetailID2") > 0 Then
                    row = SharedData.dsoAccounts.AccDetail.FindByID(SelectedRow("DetailID1"))
                    If row Is Nothing Then
                        lblDetail.Text = "       **حساب تفصیلی یافت نشد**"
                    Else
                        lblDetail.Text = "      " & row("Code").Trim & " - " & row("Title")
                    End If
                    If Not pnl.Controls.Contains(lblDetail) Then
                        pnl.Controls.Add(lblDetail)
                    End If
                    lblDetail.BringToFront()
                    pnl.Height = lblTotal.Height + lblControl.Height + lblDetail.Height + 4
                Else
                    If pnl.Controls.Contains(lblDetail) Then
                        pnl.Controls.Remove(lblDetail)
                    End If
                    pnl.Height = lblTotal.Height + lblControl.Height + 4
                End If
            Else
                If pnl.Controls.Contains(lblDetail) Then
                    pnl.Controls.Remove(lblDetail)
                End If
                If pnl.Controls.Contains(lblControl) Then
                    pnl.Controls.Remove(lblControl)
                End If
                pnl.Height = lblTotal.Height + 4
            End If
        Else
            Exit Sub
        End If
        ' Converts this control's location from its parent into top-level client coordinates, then
        ' lifts the panel to sit just above the control.
        pnl.Location = c.PointToClient(Parent.PointToScreen(Location))
        pnl.Top -= pnl.Height
        ' When there is no room above, the panel moves below instead. For example, a control at y
        ' 30 and 25 high with a 40-high panel gives -10, which becomes 55, right under the
        ' control.
        If pnl.Top < 0 Then
            pnl.Top += pnl.Height + Me.Height
        End If
        If Not c.Controls.Contains(pnl) Then
            c.Controls.Add(pnl)
        End If
        pnl.BringToFront()
    End Sub
    ''' <summary>
    ''' Hover panel and its three labels, created once and reused on every hover; Load sets up their
    ''' styling.
    ''' </summary>
    Dim pnl As New System.Windows.Forms.Panel
    Dim lblTotal As New Label
    Dim lblControl As New Label
    Dim lblDetail As New Label

    Private Sub AccAccountFull_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnl.Name = "pnlAccParentShow"
        pnl.BackColor = SystemColors.Info
        pnl.BorderStyle = BorderStyle.FixedSingle
        lblTotal.AutoSize = False
        lblTotal.Dock = DockStyle.Top
        lblTotal.Name = "lblTotalName"
        lblTotal.ForeColor = SystemColors.InfoText
        lblControl.AutoSize = False
        lblControl.Dock = DockStyle.Top
        lblControl.Name = "lblContolName"
        lblControl.ForeColor = SystemColors.InfoText
        lblDetail.AutoSize = False
        lblDetail.Dock = DockStyle.Top
        lblDetail.Name = "lblDetailName"
        lblDetail.ForeColor = SystemColors.InfoText
        ' Captured at Load, after the host has set its properties, as the filter Validating
        ' restores.
        OriginalAccTotal = AccTotal
    End Sub

    Private Sub miClearAccTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClearAccTotal.Click
        ' Removes the AccTotal filter on txtTitle; Validating may put OriginalAccTotal back on the
        ' next validation.
        txtTitle.AccTotal = String.Empty
    End Sub
    Public Shadows Property Enabled() As Boolean
        Get
            Return txtTitle.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' The getter reports the title box only; the setter also changes the code box, the
            ' list button and the selection combo.
            txtTitle.Enabled = value
            lblCode.Enabled = value
            btnShowList.Enabled = value
            cbSellectType.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Index 0 is full-account mode, and indexes 1 to 3 map to levels 12, 13 and 14. Level 11 is
    ''' never set from here. A selection is cleared when switching from full-account mode to a
    ''' single level, between single levels, or back from a level above 10. The old row has the
    ''' other shape or comes from another table.
    ''' </summary>
    Private Sub cbSellectType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSellectType.SelectedIndexChanged
        ' Index changes made while the combo is hidden or disabled leave SelectionLevel as it is.
        If cbSellectType.Visible AndAlso cbSellectType.Enabled Then
            If cbSellectType.SelectedIndex = 0 Then
                If SelectionLevel > 10 Then
                    SetSelected(0, 0, 0, 0)
                End If
                SelectionLevel = 0
            Else
                Select Case SelectionLevel
                    ' For example, moving from level 13 to index 3 compares 13 with 3 + 11 = 14,
                    ' and the selection is cleared.
                    Case Is < 10, Is <> cbSellectType.SelectedIndex + 11
                        SetSelected(0, 0, 0, 0)
                End Select
                If cbSellectType.SelectedIndex = 1 Then
                    SelectionLevel = 12
                ElseIf cbSellectType.SelectedIndex = 2 Then
                    SelectionLevel = 13
                ElseIf cbSellectType.SelectedIndex = 3 Then
                    SelectionLevel = 14
                End If
            End If
        End If
    End Sub
    Private Sub AccAccountFull_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        ' Hides every extra child, leaving only the title box, until the next Enter.
        If AutohideButtons Then
            lblCode.Visible = False
            btnShowList.Visible = False
            btnMoreInfo.Visible = False
            cbSellectType.Visible = False
            lblRemaider.Visible = False
            txtRemaider.Visible = False
            btnClear.Visible = False
        End If
    End Sub

    Private Sub AccAccountFull_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        ' Re-shows the extras. The combo and remainder show again only if their Show flags are
        ' set, and the clear button's style is recomputed from whether the title holds text.
        If lblCode.Visible = False Then
            lblCode.Visible = True
        End If
        If btnShowList.Visible = False Then
            btnShowList.Visible = True
        End If
        If btnMoreInfo.Visible = False Then
            btnMoreInfo.Visible = True
        End If
        If btnClear.Visible = False Then
            btnClear.Visible = True
            If txtTitle.Text <> String.Empty Then
                btnClear.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
            Else
                btnClear.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
            End If
        End If
        If cbSellectType.Visible <> swShowSellectType Then
            cbSellectType.Visible = swShowSellectType
        End If
        If lblRemaider.Visible <> swShowReminder Then
            lblRemaider.Visible = swShowReminder
            txtRemaider.Visible = swShowReminder
        End If
    End Sub
    ''' <summary>
    ''' AccTotal filter as it stood at Load; Validating restores it after a non-leaf choice has
    ''' narrowed the filter.
    ''' </summary>
    Dim OriginalAccTotal As String = String.Empty
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' The image style means the title was emptied while InitialText held text, so a click
        ' restores that text; in the text style a click empties the title.
        If btnClear.DisplayStyle = Telerik.WinControls.DisplayStyle.Image Then
            txtTitle.Text = InitialText
        Else
            txtTitle.Text = String.Empty
        End If
    End Sub
End Class
