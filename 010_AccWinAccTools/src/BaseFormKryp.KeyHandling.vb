' Makes a Krypton form keyboard-driven for data entry and lets the user drag it by any empty spot
' of its client area. A key goes through me_KeyDown in a fixed order: first any delegate set with
' SetOnKeyDownMethod, then the focused control's own handler when it is one of several known
' control types, then the form's rules. Those rules are: Enter or Down moves focus forward, Up
' moves it back, Escape may close the form, and Ctrl+F1 to Ctrl+F12 type configured text. Whether
' KeyDown handled the key is kept in BypassKey, so me_KeyPress can swallow the matching character
' event. ProcessKeys, UseStandardNavigation and CloseOnEsc each switch part of this off.
Imports ComponentFactory.Krypton.Toolkit
Imports DorraTia

Partial Public Class BaseFormKryp
    Inherits KryptonForm

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'پر کردن کل فرم با موس
        If Not DesignMode Then
            Select Case m.Msg
                Case WM_NCHITTEST
                    MyBase.WndProc(m)
                    ' The base class computes the hit-test first; a hit on the client area is then
                    ' reported as a caption hit, so pressing the mouse on empty form surface drags
                    ' the window. In the designer this is skipped, so design-time hit-testing is
                    ' unchanged.
                    If m.Result.ToInt32 = HTCLIENT Then m.Result = CType(HTCAPTION, IntPtr)
                    ' Returning here stops the base WndProc from running a second time for the
                    ' same message.
                    Return
            End Select
        End If
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' When True, Enter, Up and Down are left to the focused control instead of moving focus.
    ''' </summary>
    Public Property UseStandardNavigation() As Boolean
        Get
            Return StandardNavigation
        End Get
        Set(ByVal value As Boolean)
            StandardNavigation = value
        End Set
    End Property

    ''' <summary>
    ''' Only decides whether a bare Escape closes the form; Escape is never marked handled either
    ''' way.
    ''' </summary>
    Public Property CloseOnEsc() As Boolean
        Get
            Return CloseFormOnEsc
        End Get
        Set(ByVal value As Boolean)
            CloseFormOnEsc = value
        End Set
    End Property

    ''' <summary>
    ''' When False, me_KeyDown and me_KeyPress both return at once, so neither the registered
    ''' delegate nor any control-specific handler runs.
    ''' </summary>
    Public Property ProcessKeys() As Boolean
        Get
            Return Me.ProcessKeysValue
        End Get
        Set(ByVal value As Boolean)
            Me.ProcessKeysValue = value
        End Set
    End Property

    ''' <summary>
    ''' Second half of the KeyDown/KeyPress pair: a key that me_KeyDown handled, such as Enter,
    ''' would still raise a character. This swallows exactly one KeyPress and clears the flag.
    ''' </summary>
    Private Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Not ProcessKeysValue Then Exit Sub
        If Not DesignMode Then
            If BypassKey Then
                e.Handled = True 'By pass key 
                BypassKey = False
            End If
        End If
    End Sub

    Public Overloads Sub SetOnKeyDownMethod(ByVal method As OnKeyDownType)
        ' There is a single slot, so a later call replaces the earlier delegate; calls made in the
        ' designer are ignored.
        If Not DesignMode Then InheritedOnKeyDown = method
    End Sub

    ''' <summary>
    ''' Matches exact runtime types only, so a subclass of TextBox or of these controls is not
    ''' selected, and any other control is left as is.
    ''' </summary>
    Private Sub SelectAll(ByVal ctl As Control)
        If ctl.GetType Is GetType(TextBox) Then
            CType(ctl, TextBox).SelectAll()
        ElseIf ctl.GetType Is GetType(AccDateFull) Then
            CType(ctl, AccDateFull).SelectAll()
        ElseIf ctl.GetType Is GetType(AccNumber) Then
            CType(ctl, AccNumber).SelectAll()
        ElseIf ctl.GetType Is GetType(AccCurrency) Then
            CType(ctl, AccCurrency).SelectAll()
        ElseIf ctl.GetType Is GetType(AccAccountFull) Then
            CType(ctl, AccAccountFull).SelectAll()
        End If
    End Sub

    Private Sub me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not ProcessKeysValue Then Exit Sub
        If DesignMode Then Exit Sub
        If ActiveControl Is Nothing Then Exit Sub

        ' The registered delegate runs before any built-in handling; if it sets e.Handled, all
        ' handlers and key rules below are skipped and the key is bypassed.
        If InheritedOnKeyDown IsNot Nothing Then InheritedOnKeyDown(sender, e)
        Dim p_ActiveControl As Control = ActiveControl
        ' When focus sits in a SplitContainer, looks one level inside it so the control in the
        ' panel is dispatched; deeper nesting is not followed.
        If p_ActiveControl.GetType Is GetType(SplitContainer) AndAlso CType(ActiveControl, SplitContainer).ActiveControl IsNot Nothing Then p_ActiveControl = CType(ActiveControl, SplitContainer).ActiveControl

        If Not e.Handled AndAlso p_ActiveControl.GetType Is GetType(AccAccountFull) Then CType(p_ActiveControl, AccAccountFull).AccAccount_KeyDown(sender, e)

        ' A control whose Tag holds an azDataGridViw forwards the key to that grid. Both grid
        ' branches exit here, so the form's navigation never applies while a grid gets the key,
        ' even if the grid left it unhandled.
        If Not e.Handled AndAlso p_ActiveControl.Tag IsNot Nothing AndAlso p_ActiveControl.Tag.GetType Is GetType(azDataGridViw) Then 'DataGrid در داخل دیتالیستبیس
            CType(p_ActiveControl.Tag, azDataGridViw).azDataGridViw_KeyDown(sender, e)
            BypassKey = e.Handled
            Exit Sub
        ElseIf Not e.Handled AndAlso p_ActiveControl.GetType Is GetType(azDataGridViw) Then 'DataGrid در داخل دیتالیستبیس
            CType(p_ActiveControl, azDataGridViw).azDataGridViw_KeyDown(sender, e)
            BypassKey = e.Handled
            Exit Sub
        ElseIf Not e.Handled AndAlso p_ActiveControl.GetType Is GetType(QuickListTextbox) Then
            CType(p_ActiveControl, QuickListTextbox).QuickListTextbox_KeyDown(sender, e)
        End If

        If e.Handled Then
            BypassKey = e.Handled
            Exit Sub
        End If
        ' Enter, Up and Down only reject exactly Shift, so Ctrl+Enter still navigates but
        ' Shift+Enter does not; the F-keys need exactly Control, so Ctrl+Shift+F1 does nothing.
        Select Case e.KeyCode
            Case Keys.Enter
                If e.Modifiers <> Keys.Shift Then
                    If Not StandardNavigation Then
                        If p_ActiveControl.GetType IsNot GetType(DataGrid) AndAlso p_ActiveControl.GetType IsNot GetType(DataGridView) Then
                            ' Moves to the next control in tab order; SelectAll then reads
                            ' ActiveControl again, which is the newly focused control, not
                            ' p_ActiveControl.
                            ProcessTabKey(True)
                            SelectAll(ActiveControl)
                            e.Handled = True
                        End If
                    End If
                End If
            Case Keys.Up
                If e.Modifiers <> Keys.Shift Then
                    If Not StandardNavigation Then
                        If p_ActiveControl.GetType IsNot GetType(DataGrid) AndAlso p_ActiveControl.GetType IsNot GetType(DataGridView) Then
                            ' Up is the one navigation key that moves backward in tab order.
                            ProcessTabKey(False)
                            SelectAll(ActiveControl)
                            e.Handled = True
                        End If
                    End If
                End If
            Case Keys.Down
                If e.Modifiers <> Keys.Shift Then
                    If Not StandardNavigation Then
                        If p_ActiveControl.GetType IsNot GetType(DataGrid) AndAlso p_ActiveControl.GetType IsNot GetType(DataGridView) Then
                            ProcessTabKey(True)
                            SelectAll(ActiveControl)
                            e.Handled = True
                        End If
                    End If
                End If
            Case Keys.Escape
                If e.Modifiers = Keys.None Then
                    If CloseFormOnEsc Then Close()
                End If
            Case Keys.F1
                If e.Modifiers = Keys.Control Then
                    ' Types the text configured for this key into the form; the other eleven
                    ' F-keys work the same way.
                    SendStringToKeyboard(Me, AppConfig.QuickText.F1)
                    e.Handled = True
                End If
            Case Keys.F2
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F2)
                    e.Handled = True
                End If
            Case Keys.F3
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F3)
                    e.Handled = True
                End If
            Case Keys.F4
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F4)
                    e.Handled = True
                End If
            Case Keys.F5
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F5)
                    e.Handled = True
                End If
            Case Keys.F6
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F6)
                    e.Handled = True
                End If
            Case Keys.F7
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F7)
                    e.Handled = True
                End If
            Case Keys.F8
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F8)
                    e.Handled = True
                End If
            Case Keys.F9
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F9)
                    e.Handled = True
                End If
            Case Keys.F10
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F10)
                    e.Handled = True
                End If
            Case Keys.F11
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F11)
                    e.Handled = True
                End If
            Case Keys.F12
                If e.Modifiers = Keys.Control Then
                    SendStringToKeyboard(Me, AppConfig.QuickText.F12)
                    e.Handled = True
                End If
        End Select

        ' Passes the outcome to me_KeyPress; an unhandled key also resets any stale True to False.
        BypassKey = e.Handled
    End Sub

    ''' <summary>
    ''' Has the same signature as a KeyDown handler, so an existing handler method can be registered
    ''' directly.
    ''' </summary>
    Public Delegate Sub OnKeyDownType(ByVal sender As Object, ByVal e As KeyEventArgs)
End Class
