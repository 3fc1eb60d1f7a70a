' Edits one accounting document item row in a single control: account, cost center, project,
' debit, credit, description and show order. Assigning ActiveRow copies the row's fields into the
' child controls. The paint handler then recolors the relation label from the row's Confirmed
' value and locks the account and amount fields when the row's RelationID is above zero. The
' ReadOnly setter and the paint handler both write the children's ReadOnly flags from the shared
' IsReadonly field. Toggling the check box raises Selected, and F8 in the description opens a
' quick list window whose chosen title is inserted at the caret.
Imports AccWinData.dsDoc
Imports System.ComponentModel
<System.CLSCompliant(True)>
<DefaultEvent("Selected")>
Public Class ucDocItems
    ''' <summary>
    ''' Raised from cbSelect_CheckedChanged with the new checked state, so it fires for user clicks
    ''' and also when IsSelected, ActiveRow or a click on lblRelation changes the check box.
    ''' </summary>
    Public Event Selected(ByVal sender As ucDocItems, ByVal IsSelected As Boolean)

    ''' <summary>
    ''' The base check runs first; a control placed directly on pnlMain also counts as contained.
    ''' </summary>
    Public Overloads Function Contains(ByVal control As Control) As Boolean
        Return MyBase.Contains(control) OrElse pnlMain.Controls.Contains(control)
    End Function

    <System.ComponentModel.Category("Action")>
    Public Property IsSelected() As Boolean
        Get
            Return cbSelect.Checked
        End Get
        Set(ByVal value As Boolean)
            cbSelect.Checked = value
        End Set
    End Property
    <System.ComponentModel.Category("Action")>
    Public Property SelectedRow() As DataRow
        Get
            Return acAccTitle.SelectedRow
        End Get
        Set(ByVal value As DataRow)
            acAccTitle.SelectedRow = value
        End Set
    End Property
    ''' <summary>
    ''' The getter reads DetailID1 of the cost center selector's account. The setter puts the id in
    ''' the third SetSelected slot with zeros elsewhere, the same slot ActiveRow fills from the
    ''' row's CostCenter.
    ''' </summary>
    <System.ComponentModel.Category("Action")>
    Public Property SelectedCostCenter As Long
        Get
            Return acCostCenter.SelectedAcc.DetailID1
        End Get
        Set(value As Long)
            acCostCenter.SetSelected(0, 0, value, 0)
        End Set
    End Property
    ''' <summary>
    ''' Same layout as SelectedCostCenter, applied to the project selector.
    ''' </summary>
    <System.ComponentModel.Category("Action")>
    Public Property SelectedProject As Long
        Get
            Return acProject.SelectedAcc.DetailID1
        End Get
        Set(value As Long)
            acProject.SetSelected(0, 0, value, 0)
        End Set
    End Property
    <System.ComponentModel.Category("Appearance")>
    <System.ComponentModel.DefaultValue(True)>
    <System.ComponentModel.Description("True=نمايش داده شود - False=نمايش داده نشود")>
    Public Property p As Boolean
        Get
            Return pShowSelection
        End Get
        Set(ByVal value As Boolean)

            pShowSelection = value

        End Set
    End Property

    Private pShowSelection As Boolean = True

    ''' <summary>
    ''' The requested read-only state. The paint handler re-applies it to the children on every
    ''' paint, so the children's flags can differ from it only until the next repaint.
    ''' </summary>
    Private IsReadonly As Boolean = True
    <System.ComponentModel.Category("Behavior")>
    <System.ComponentModel.DefaultValue(True)>
    Public Overloads Property [ReadOnly]() As Boolean
        Get
            Return IsReadonly
        End Get
        Set(ByVal value As Boolean)
            txtDescription.ReadOnly = value
            If lblRelation.Text = "" Then
                txtCredit.ReadOnly = value
                txtDebit.ReadOnly = value
                acAccTitle.ReadOnly = value
                acCostCenter.ReadOnly = value
                acProject.ReadOnly = value
            Else
                txtCredit.ReadOnly = True
                txtDebit.ReadOnly = True
                acAccTitle.ReadOnly = True
                acCostCenter.ReadOnly = True
                acProject.ReadOnly = True
            End If
            IsReadonly = value
        End Set
    End Property
    <System.ComponentModel.Category("Behavior")>
    <System.ComponentModel.DefaultValue(True)>
    Public Property Multiline As Boolean
        Get
            Return txtDescription.Multiline
        End Get
        Set(ByVal value As Boolean)
            ' Turning on also enables word wrap and vertical scroll bars. Turning off leaves
            ' ScrollBars as it was. SetHeight then adds or removes the extra description height.
            If value Then

                txtDescription.Multiline = True
                txtDescription.WordWrap = True
                txtDescription.ScrollBars = ScrollBars.Vertical
            Else
                txtDescription.WordWrap = False
                txtDescription.Multiline = False

            End If
            SetHeight()

        End Set
    End Property
    ''' <summary>
    ''' Height of the whole control while the description is single line.
    ''' </summary>
    Dim BaseHeight As Integer = 67
    Public Property DeactiveHeight() As Integer
        Get
            Return BaseHeight
        End Get
        Set(ByVal value As Integer)
            BaseHeight = value
            SetHeight()
        End Set
    End Property
    ''' <summary>
    ''' Worked example: BaseHeight 67 with Multiline on gives 99, and 67 with it off. The
    ''' description panel is pinned at 32 pixels. Each size is assigned only when it differs, to
    ''' avoid needless relayouts.
    ''' </summary>
    Private Sub SetHeight()
        Dim h = BaseHeight
        If Multiline Then h += 32
        If Height <> h Then Height = h
        If pnlDescription.Height <> 32 Then pnlDescription.Height = 32
    End Sub
    <System.ComponentModel.Category("Behavior")>
    <System.ComponentModel.DefaultValue("")>
    Public Property CostCenterName As String
        Get
            Return lblCostCenter.Text
        End Get
        Set(ByVal value As String)
            ' The panel is visible only for a non-blank value. A blank value hides it but leaves
            ' the old label text and the height as they were. The value must not be Nothing,
            ' because Trim is called on it.
            If pnlCostCenter.Visible <> value.Trim.Length > 0 Then pnlCostCenter.Visible = value.Trim.Length > 0
            If pnlCostCenter.Visible Then
                lblCostCenter.Text = value
                SetHeight()
            End If

        End Set
    End Property

    <System.ComponentModel.Category("Behavior")>
    <System.ComponentModel.DefaultValue(False)>
    Public Property ProjectName As String
        Get
            Return lblProject.Text
        End Get
        Set(value As String)
            ' Unlike CostCenterName, this always writes the label and recalculates the height,
            ' even for a blank value.
            pnlProject.Visible = value.Trim.Length > 0
            lblProject.Text = value
            SetHeight()
        End Set
    End Property

    <System.ComponentModel.Category("Behavior")>
    <System.ComponentModel.DefaultValue(0)>
    Public Property ItemBackColor As Color
        Get
            ' The getter reads only the account title box. The setter spreads the color over the
            ' title and code parts of all three selectors and the description, but not the debit
            ' and credit boxes.
            Return acAccTitle.txtTitle.BackColor
        End Get
        Set(ByVal value As Color)
            acAccTitle.txtTitle.BackColor = value
            acAccTitle.lblCode.BackColor = value
            txtDescription.BackColor = value
            acCostCenter.txtTitle.BackColor = value
            acCostCenter.lblCode.BackColor = value
            acProject.txtTitle.BackColor = value
            acProject.lblCode.BackColor = value
        End Set

    End Property
    <System.ComponentModel.Category("Behavior")>
    <System.ComponentModel.DefaultValue(65535)>
    Public Property ItemForeColor As Color
        Get
            Return acAccTitle.txtTitle.ForeColor
        End Get
        Set(ByVal value As Color)
            acAccTitle.txtTitle.ForeColor = value
            acAccTitle.lblCode.ForeColor = value
            txtDescription.ForeColor = value
            acCostCenter.txtTitle.ForeColor = value
            acCostCenter.lblCode.ForeColor = value
            acProject.txtTitle.ForeColor = value
            acProject.lblCode.ForeColor = value

        End Set

    End Property

    ''' <summary>
    ''' The label text is the source. Empty or non-numeric text reads as 0, and a setter value of
    ''' zero or less clears it. Since the ReadOnly setter tests this label, set RelationNum before
    ''' ReadOnly to get the linked locking.
    ''' </summary>
    Public Property RelationNum As Integer
        Get
            Dim n As Integer
            If Integer.TryParse(lblRelation.Text, n) Then
                Return n
            Else
                Return 0

            End If

        End Get
        Set(ByVal value As Integer)
            If value > 0 Then
                lblRelation.Text = value
            Else
                lblRelation.Text = ""
            End If

        End Set
    End Property
    ''' <summary>
    ''' Handles paint for the control and two panels and keeps visibility, color and ReadOnly flags
    ''' in step with the row. Every write is guarded by a comparison, because changing a property
    ''' during paint can trigger another repaint.
    ''' </summary>
    Private Sub pnlMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint, pnlMain.Paint, pnlSelection.Paint
        ' Start tick for the timing shown in Label1 when Alt is held.
        Dim x As Long = Date.Now.Ticks
        If cbSelect.Visible <> pShowSelection Then cbSelect.Visible = pShowSelection
        If lblRelation.Visible <> pShowSelection Then lblRelation.Visible = pShowSelection

        ' Deleted and detached rows are skipped, since reading field values of a deleted row
        ' throws.
        If ActiveRow(False) IsNot Nothing AndAlso ActiveRow(False).RowState <> DataRowState.Deleted AndAlso Not ActiveRow(False).RowState = DataRowState.Detached Then
            ' A null or 0 Confirmed gives Lavender, and 1 gives the configured selection color.
            ' Any other value is used as an ARGB color; for example, -65536 (0xFFFF0000) gives
            ' opaque red.
            If Not ActiveRow(False).IsConfirmedNull AndAlso ActiveRow(False).Confirmed <> 0 Then
                If ActiveRow(False).Confirmed = 1 Then
                    If lblRelation.BackColor <> AccToolsSettings.ListSelectionBackColor Then lblRelation.BackColor = AccToolsSettings.ListSelectionBackColor
                Else
                    If lblRelation.BackColor.ToArgb <> ActiveRow(False).Confirmed Then lblRelation.BackColor = Color.FromArgb(ActiveRow(False).Confirmed)
                End If
            Else
                If lblRelation.BackColor <> Color.Lavender Then lblRelation.BackColor = Color.Lavender
            End If

        End If
        ' For a linked row the label shows the relation id and the account, debit and credit are
        ' forced read-only. Description, cost center and project still follow IsReadonly. For any
        ' other row the label is cleared and every field follows IsReadonly.
        If ActiveRow(False) IsNot Nothing AndAlso ActiveRow(False).RowState <> DataRowState.Deleted AndAlso ActiveRow(False).RowState <> DataRowState.Detached AndAlso ActiveRow(False).RelationID > 0 Then
            lblRelation.Text = ActiveRow(False).RelationID.ToString
            If txtDescription.ReadOnly <> IsReadonly Then txtDescription.ReadOnly = IsReadonly

            If Not acAccTitle.ReadOnly Then acAccTitle.ReadOnly = True
            If acCostCenter.ReadOnly <> IsReadonly Then acCostCenter.ReadOnly = IsReadonly
            If acProject.ReadOnly <> IsReadonly Then acProject.ReadOnly = IsReadonly

            If Not txtDebit.ReadOnly Then txtDebit.ReadOnly = True
            If Not txtCredit.ReadOnly Then txtCredit.ReadOnly = True
        Else
            lblRelation.Text = ""
            If txtDescription.ReadOnly <> IsReadonly Then txtDescription.ReadOnly = IsReadonly

            If acAccTitle.ReadOnly <> IsReadonly Then acAccTitle.ReadOnly = IsReadonly
            If acCostCenter.ReadOnly <> IsReadonly Then acCostCenter.ReadOnly = IsReadonly
            If acProject.ReadOnly <> IsReadonly Then acProject.ReadOnly = IsReadonly

            If txtDebit.ReadOnly <> IsReadonly Then txtDebit.ReadOnly = IsReadonly
            If txtCredit.ReadOnly <> IsReadonly Then txtCredit.ReadOnly = IsReadonly


        End If
        ' Ticks are 100 ns, so dividing by 1,000,000 shows the elapsed time in tenths of a second.
        If My.Computer.Keyboard.AltKeyDown Then Label1.Text = ((Date.Now.Ticks - x) / 1000000).ToString("N2")
    End Sub

    ''' <summary>
    ''' The Selected argument matters only to the setter, which copies it into the check box; the
    ''' getter ignores it. Clearing with Nothing resets the fields and disables the control, but
    ''' only when the account code label is non-empty, so a repeated clear does nothing. Assigning a
    ''' row does not set Enabled back to True.
    ''' </summary>
    Public Property ActiveRow(Optional ByVal Selected As Boolean = False) As AccDocItemRow
        Get
            Return _ActiveRow

        End Get
        Set(ByVal Value As AccDocItemRow)
            _ActiveRow = Value
            If _ActiveRow Is Nothing Then
                If acAccTitle.lblCode.Text <> "" Then
                    acAccTitle.SetSelected(0, 0, 0, 0)
                    txtDescription.Text = ""
                    txtCredit.Value = 0
                    txtDebit.Value = 0
                    cbSelect.Visible = pShowSelection
                    If lblRelation.Visible Then lblRelation.Visible = False
                    If Enabled Then Enabled = False
                    If cbSelect.Checked Then cbSelect.Checked = False
                    acCostCenter.SetSelected(0, 0, 0, 0)
                    acProject.SetSelected(0, 0, 0, 0)
                    txtShowOrder.Value = 0
                End If
            Else
                With _ActiveRow
                    acAccTitle.SetSelected(.TotalID, .ControlID, .DetailID1, .DetailID2)
                    txtCredit.Value = .Credit
                    txtDebit.Value = .Debit
                    If .IsDescriptionNull Then
                        txtDescription.Text = String.Empty
                    Else
                        txtDescription.Text = .Description
                    End If
                    cbSelect.Checked = Selected
                    ' Writes the label at once; the paint handler later derives it again from
                    ' RelationID.
                    RelationNum = _ActiveRow.RelationID
                    acCostCenter.SetSelected(0, 0, .CostCenter, 0)
                    acProject.SetSelected(0, 0, .Project, 0)
                    txtShowOrder.Value = .ShowOrder
                End With

            End If
        End Set
    End Property
    Private _ActiveRow As AccDocItemRow
    ''' <summary>
    ''' When the description is blank and Tag holds another ucDocItems (exact type, not a subclass),
    ''' that control's description is copied in. All text is then selected so typing replaces it.
    ''' </summary>
    Private Sub txtDescription_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        If txtDescription.Text.Trim = String.Empty Then
            If Tag IsNot Nothing AndAlso Tag.GetType Is GetType(ucDocItems) Then
                txtDescription.Text = CType(Tag, ucDocItems).txtDescription.Text
            End If
        End If
        txtDescription.SelectAll()
    End Sub

    ''' <summary>
    ''' Gold marks a checked item, Lavender an unchecked one, matching the relation label's default
    ''' color.
    ''' </summary>
    Private Sub cbSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSelect.CheckedChanged
        If cbSelect.Checked Then
            cbSelect.BackColor = Color.Gold
        Else
            cbSelect.BackColor = Color.Lavender
        End If
        RaiseEvent Selected(Me, cbSelect.Checked)
    End Sub
    ''' <summary>
    ''' Each Focus helper returns Control.Focus, which is False when the target cannot take focus,
    ''' for example while it is hidden or disabled.
    ''' </summary>
    Public Function FocusTitle() As Boolean
        Return acAccTitle.txtTitle.Focus
    End Function
    Public Function FocusCode() As Boolean
        Return acAccTitle.lblCode.Focus
    End Function

    Public Function FocusCostCenterTitle() As Boolean
        Return acCostCenter.txtTitle.Focus
    End Function
    Public Function FocusCostCenterCode() As Boolean
        Return acCostCenter.lblCode.Focus
    End Function

    Public Function FocusProjectTitle() As Boolean
        Return acProject.txtTitle.Focus
    End Function
    Public Function FocusProjectCode() As Boolean
        Return acProject.lblCode.Focus
    End Function

    Public Function FocusDebit() As Boolean
        Return txtDebit.Focus
    End Function

    Public Function FocusCredit() As Boolean
        Return txtCredit.Focus
    End Function

    Public Function FocusDescription() As Boolean
        Return txtDescription.Focus
    End Function

    Public Property ScrollBars() As ScrollBars
        Get
            Return txtDescription.ScrollBars
        End Get
        Set(ByVal value As ScrollBars)
            txtDescription.ScrollBars = value
        End Set
    End Property

    Public Property WordWrap() As Boolean
        Get
            Return txtDescription.WordWrap
        End Get
        Set(ByVal value As Boolean)
            txtDescription.WordWrap = value
        End Set
    End Property

    ''' <summary>
    ''' True when focus is anywhere inside, including child controls, not only on the control
    ''' itself.
    ''' </summary>
    Public Overrides ReadOnly Property Focused() As Boolean
        Get
            Return ContainsFocus
        End Get
    End Property
    Public ReadOnly Property FocusedTitle As Boolean
        Get
            Return acAccTitle.Focused
        End Get
    End Property
    Public ReadOnly Property FocusedCostCenter As Boolean
        Get
            Return acCostCenter.Focused
        End Get
    End Property
    Public ReadOnly Property FocusedProject As Boolean
        Get
            Return acProject.Focused
        End Get
    End Property

    Public ReadOnly Property FocusedDescription As Boolean
        Get
            Return txtDescription.Focused
        End Get
    End Property

    Public ReadOnly Property FocusedCredit As Boolean
        Get
            Return txtCredit.Focused
        End Get
    End Property

    Public ReadOnly Property FocusedDebit As Boolean
        Get
            Return txtDebit.Focused
        End Get
    End Property
    ''' <summary>
    ''' Debit wins when positive, otherwise credit. For example, debit 0 and credit 250 give 250,
    ''' and both zero give 0. IIf evaluates both arguments and returns Object, which is converted
    ''' back to Decimal.
    ''' </summary>
    Public ReadOnly Property Value As Decimal
        Get
            Return IIf(txtDebit.Value > 0, txtDebit.Value, txtCredit.Value)

        End Get
    End Property
    Public Property ValueDebit As Decimal
        Get
            Return txtDebit.Value

        End Get
        Set(value As Decimal)
            txtDebit.Value = value

        End Set
    End Property
    Public Property ValueCredit As Decimal
        Get
            Return txtCredit.Value

        End Get
        Set(value As Decimal)
            txtCredit.Value = value
        End Set
    End Property
    ''' <summary>
    ''' TagCredit and TagDebit pass straight through to the amount boxes' own Tag values.
    ''' </summary>
    Public Property TagCredit() As Object
        Get
            Return txtCredit.Tag
        End Get
        Set(ByVal value As Object)
            txtCredit.Tag = value
        End Set
    End Property
    Public Property TagDebit() As Object
        Get
            Return txtDebit.Tag
        End Get
        Set(ByVal value As Object)
            txtDebit.Tag = value
        End Set
    End Property
    Public Sub ShowAccForm()
        acAccTitle.txtTitle.ShowAccForm(False)
    End Sub
    Public Sub ShowCostCenterList()
        acCostCenter.txtTitle.ShowAccForm(False)
    End Sub
    Public Sub ShowProjectList()
        acProject.txtTitle.ShowAccForm(False)
    End Sub

    ''' <summary>
    ''' Clicking the relation number toggles selection, which raises Selected through
    ''' cbSelect_CheckedChanged.
    ''' </summary>
    Private Sub lblRelation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRelation.Click
        cbSelect.Checked = Not cbSelect.Checked
    End Sub
    ''' <summary>
    ''' Created lazily by ShowQLTBWForm and declared WithEvents so RowSelected reaches
    ''' QLTBW_RowSelected.
    ''' </summary>
    Private WithEvents QLTBW As QuickListTextBoxWindow

    ''' <summary>
    ''' Forwards the key to whichever selector has focus. F8 matters only while the description has
    ''' focus.
    ''' </summary>
    Public Sub ucDocItems_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If acAccTitle.Focused Then acAccTitle.AccAccount_KeyDown(sender, e)
        If acCostCenter.Focused Then acCostCenter.AccAccount_KeyDown(sender, e)
        If acProject.Focused Then acProject.AccAccount_KeyDown(sender, e)
        If txtDescription.Focused Then
            If e.KeyCode = Keys.F8 Then
                ShowQLTBWForm()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the window was visible and has just been hidden.
    ''' </summary>
    Public Function HideQLTBWForm() As Boolean
        If QLTBW.Visible Then
            QLTBW.Hide()
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub ShowQLTBWForm()
        ' The window is rebuilt after disposal and owned by the hosting form.
        If QLTBW Is Nothing OrElse QLTBW.IsDisposed Then
            QLTBW = New QuickListTextBoxWindow()
            QLTBW.Owner = FindForm()
        End If
        ' Placement runs only when the window is hidden, so a window already visible keeps its
        ' place while Show is still called below.
        If Not QLTBW.Visible Then
            QLTBW.Left = 5
            QLTBW.Width = Screen.FromControl(Me).WorkingArea.Width \ 2
            Dim y As Integer
            Dim p As Point = New Drawing.Point(0, 0)
            p = PointToScreen(p)
            y = p.Y
            ' Example with a 1080 pixel primary monitor and Height 67: the limit is 540 - 134 =
            ' 406. At y = 300 the window sits below the control (Top 367, Height 703); at y = 600
            ' it fills the space above (Top 5, Height 595). Width uses this control's screen,
            ' while height uses the primary monitor.
            If y < SystemInformation.PrimaryMonitorSize.Height / 2 - 2 * Height Then
                QLTBW.Top = y + Height
                QLTBW.Height = SystemInformation.PrimaryMonitorSize.Height - QLTBW.Top - 10
            Else
                QLTBW.Top = 5
                QLTBW.Height = y - 5

            End If

        End If
        QLTBW.Show(SharedData.MainConnection, "SmallLists", "Title", 0, True, "", "Type=4")
        QLTBW.Text = "انتخاب متن براي شرح بند"
        QLTBW.txtTitle.Visible = True
        QLTBW.Label1.Text = " قبلي ▲ | بعدي ▼"
        QLTBW.TopMost = True
    End Sub

    ''' <summary>
    ''' Reactivates the owning form, replaces the current selection with the chosen title and puts
    ''' the caret after it. For example, "abc def" with the caret at 4 and title "X" gives "abc
    ''' Xdef" with the caret at 5.
    ''' </summary>
    Private Sub QLTBW_RowSelected(sender As Object, e As QuickListTextBoxWindow.QuickListSelectedEvent) Handles QLTBW.RowSelected
        FindForm.Activate()
        Dim selStart As Integer = txtDescription.SelectionStart
        txtDescription.Text = txtDescription.Text.Substring(0, txtDescription.SelectionStart) + e.Title + txtDescription.Text.Substring(txtDescription.SelectionStart + txtDescription.SelectionLength)
        txtDescription.SelectionStart = selStart + e.Title.Length
        txtDescription.SelectionLength = 0
        HideQLTBWForm()
    End Sub

    ''' <summary>
    ''' Finds space-delimited tokens with two dashes (then two slashes) whose three parts parse as
    ''' integers. When the first part is above 31 and the last is at most 31, the parts are swapped,
    ''' so "paid 1402-05-17 cash" becomes "paid 17-5-1402 cash" and leading zeros are lost. A token
    ''' at the very start or end of the trimmed text has no surrounding space and is left alone.
    ''' </summary>
    Private Sub miReverceDates_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles miReverceDates.Click
        Dim tx As String = txtDescription.Text.Trim
        Dim i As Integer = tx.IndexOf("-")
        Dim j As Integer
        If i >= 0 Then j = tx.IndexOf("-", i + 1)
        Dim x1 As Integer
        Dim x2 As Integer
        Dim i1 As Integer
        Dim i2 As Integer
        Dim y0 As Integer
        While i >= 0 AndAlso j >= 0
            x1 = tx.LastIndexOf(" ", i)
            x2 = tx.IndexOf(" ", j + 1)
            If x1 >= 0 AndAlso x2 > x1 Then
                If Integer.TryParse(tx.Substring(x1 + 1, i - x1 - 1), y0) Then
                    If Integer.TryParse(tx.Substring(i + 1, j - i - 1), i1) Then
                        If Integer.TryParse(tx.Substring(j + 1, x2 - j - 1), i2) Then
                            If y0 > 31 AndAlso i2 <= 31 Then tx = tx.Substring(0, x1 + 1) & i2 & "-" & i1 & "-" & y0 & tx.Substring(x2)
                        End If
                    End If
                End If
            End If
            ' The next search starts after the current token. If it had no space on one side,
            ' scanning stops.
            If x2 >= 0 And x1 >= 0 Then
                i = tx.IndexOf("-", x2 + 1)
                j = tx.IndexOf("-", i + 1)

            Else
                Exit While
            End If
        End While
        ' Same pass for slash-separated tokens, run after all dash tokens are done.
        i = tx.IndexOf("/")
        If i >= 0 Then j = tx.IndexOf("/", i + 1)
        While i >= 0 AndAlso j >= 0
            x1 = tx.LastIndexOf(" ", i)
            x2 = tx.IndexOf(" ", j + 1)
            If x1 >= 0 AndAlso x2 > x1 Then
                If Integer.TryParse(tx.Substring(x1 + 1, i - x1 - 1), y0) Then
                    If Integer.TryParse(tx.Substring(i + 1, j - i - 1), i1) Then
                        If Integer.TryParse(tx.Substring(j + 1, x2 - j - 1), i2) Then
                            If y0 > 31 AndAlso i2 <= 31 Then tx = tx.Substring(0, x1 + 1) & i2 & "/" & i1 & "/" & y0 & tx.Substring(x2)
                        End If
                    End If
                End If
            End If
            If x2 >= 0 And x1 >= 0 Then
                i = tx.IndexOf("/", x2 + 1)
                j = tx.IndexOf("/", i + 1)

            Else
                Exit While
            End If
        End While
        txtDescription.Text = tx

    End Sub


    ''' <summary>
    ''' Copies only a non-empty selection, as Unicode text.
    ''' </summary>
    Private Sub miCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCopy.Click
        If txtDescription.SelectedText <> "" Then
            Clipboard.SetText(txtDescription.SelectedText, TextDataFormat.UnicodeText)
        End If
    End Sub

    Private Sub miPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPaste.Click
        ' Replaces the selection, or inserts at the caret when nothing is selected.
        txtDescription.SelectedText = Clipboard.GetText(TextDataFormat.UnicodeText)
    End Sub

    Private Sub miClearDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClearDescription.Click
        txtDescription.Text = ""

    End Sub

    ''' <summary>
    ''' Like copy, but the selected text is removed afterwards.
    ''' </summary>
    Private Sub miCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCut.Click
        If txtDescription.SelectedText <> "" Then
            Clipboard.SetText(txtDescription.SelectedText, TextDataFormat.UnicodeText)
            txtDescription.SelectedText = ""
        End If
    End Sub

End Class
