' Makes a borderless-style form that can be dragged from any empty client area, and adds keyboard
' navigation on top of it. In me_KeyDown, a delegate registered through SetOnKeyDownMethod runs
' first. Next come handlers belonging to particular focused control types, and last the form's own
' keys: Enter/Down/Up move focus, Escape closes, and Ctrl+F1 to Ctrl+F12 type configured text.
' Whether KeyDown handled a key is stored in BypassKey, and me_KeyPress reads it to swallow the
' matching KeyPress. Nothing here runs in design mode.
Imports ComponentFactory.Krypton.Toolkit

<CLSCompliant(True)>
Public Class BaseFormRad
    ''' <summary>
    ''' Windows hit-test message, plus the two result codes it can return for the client area and
    ''' the title bar.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Private StandardNavigation As Boolean
    ''' <summary>
    ''' Set at the end of every KeyDown to e.Handled, then consumed and cleared by the next
    ''' KeyPress.
    ''' </summary>
    Private BypassKey As Boolean = False
    ''' <summary>
    ''' Optional handler that gets every key first; if it sets e.Handled, all later handling in
    ''' me_KeyDown is skipped.
    ''' </summary>
    Private InheritedOnKeyDown As OnKeyDownType
    ''' <summary>
    ''' Reports hits on the form's own client area as caption hits, so the user can drag the window
    ''' from its background. For example, the base returns 1 over empty form space, and that is
    ''' changed to 2. In design mode every message goes straight to the base so the designer keeps
    ''' working.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If Not Me.DesignMode Then
            Select Case m.Msg
                Case WM_NCHITTEST
                    ' The base must run first so a real hit-test result exists; border and resize
                    ' codes pass through unchanged.
                    MyBase.WndProc(m)
                    ' If the WndProc indicates that the mouse is over
                    ' the client area, alter it to indicate the caption.
                    If m.Result.ToInt32() = HTCLIENT Then
                        m.Result = CType(HTCAPTION, IntPtr)
                    End If
                    Exit Select
                Case Else
                    ' Call the base class's WndProc for
                    ' default message handling.
                    MyBase.WndProc(m)
                    Exit Select
            End Select
        Else
            ' Call the base class's WndProc for
            ' default message handling.
            MyBase.WndProc(m)
        End If
    End Sub
    ''' <summary>
    ''' When True, Enter, Up and Down keep their normal behaviour instead of moving focus between
    ''' controls.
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
    ''' Swallows the character produced by a key that KeyDown already handled, so that after Enter
    ''' moves focus the newly focused control doesn't also get the Enter. Clearing the flag limits
    ''' this to a single KeyPress.
    ''' </summary>
    Private Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Not Me.DesignMode Then
            If BypassKey Then
                e.Handled = True
                BypassKey = False
            End If
        End If
    End Sub
    Delegate Sub OnKeyDownType(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    ''' <summary>
    ''' Replaces any earlier handler; passing Nothing removes it. Calls made in design mode are
    ''' ignored.
    ''' </summary>
    Public Sub SetOnKeyDownMethod(ByVal method As OnKeyDownType)
        If Not Me.DesignMode Then
            InheritedOnKeyDown = method
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole contents of the newly focused control. The exact type comparison means
    ''' subclasses of these types are not matched, and other controls are left alone.
    ''' </summary>
    Private Sub SelectAll(ByVal ctl As Control)
        If ctl.GetType Is GetType(TextBox) Then
            CType(ctl, TextBox).SelectAll()
        ElseIf ctl.GetType Is GetType(AccDateFull) Then
            CType(ctl, AccDateFull).SelectAll()
        ElseIf ctl.GetType Is GetType(DorraTia.AccNumber) Then
            CType(ctl, DorraTia.AccNumber).SelectAll()
        ElseIf ctl.GetType Is GetType(DorraTia.AccCurrency) Then
            CType(ctl, DorraTia.AccCurrency).SelectAll()
        ElseIf ctl.GetType Is GetType(AccAccountFull) Then
            CType(ctl, AccAccountFull).SelectAll()
        End If
    End Sub
    Private Sub me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not Me.DesignMode Then
            ' With no active control, nothing runs, including the registered delegate.
            If Not Me.ActiveControl Is Nothing Then
                If Not InheritedOnKeyDown Is Nothing Then
                    InheritedOnKeyDown.Invoke(sender, e)
                End If
                Dim ctl = Me.ActiveControl
                ' When focus sits inside a SplitContainer, its inner active control is used
                ' instead; only one level is unwrapped.
                If ctl.GetType Is GetType(SplitContainer) AndAlso CType(Me.ActiveControl, SplitContainer).ActiveControl IsNot Nothing Then ctl = CType(Me.ActiveControl, SplitContainer).ActiveControl
                If Not e.Handled Then
                    If ctl.GetType Is GetType(AccAccountFull) Then
                        Dim acc = CType(ctl, AccAccountFull)
                        acc.AccAccount_KeyDown(sender, e)
                    End If
                End If
                ' A control whose Tag holds an azDataGridViw sends its keys to that object, and a
                ' focused azDataGridViw handles its own keys. Both branches record BypassKey and
                ' exit early, so the form's navigation and shortcut keys never apply there.
                If Not e.Handled AndAlso (Not ctl.Tag Is Nothing) AndAlso ctl.Tag.GetType Is GetType(azDataGridViw) Then
                    CType(ctl.Tag, azDataGridViw).azDataGridViw_KeyDown(sender, e)
                    BypassKey = e.Handled
                    Exit Sub
                ElseIf Not e.Handled AndAlso ctl.GetType Is GetType(azDataGridViw) Then
                    CType(ctl, azDataGridViw).azDataGridViw_KeyDown(sender, e)
                    BypassKey = e.Handled
                    Exit Sub
                End If
                If Not e.Handled AndAlso ctl.GetType Is GetType(QuickListTextbox) Then
                    CType(ctl, QuickListTextbox).QuickListTextbox_KeyDown(sender, e)
                End If
                If Not e.Handled Then
                    Select Case e.KeyCode
                        Case Keys.Return
                            ' Enter moves focus forward unless Shift is the only modifier.
                            ' Ctrl+Enter also moves focus. Focus does not move under standard
                            ' navigation or when a DataGrid or DataGridView has focus, so grids
                            ' keep Enter for themselves.
                            If e.Modifiers <> Keys.Shift AndAlso Not StandardNavigation AndAlso Not ctl.GetType Is GetType(DataGrid) AndAlso Not ctl.GetType Is GetType(DataGridView) Then
                                Me.ProcessTabKey(True)
                                SelectAll(Me.ActiveControl)
                                e.Handled = True
                            End If
                        Case Keys.Up
                            If e.Modifiers <> Keys.Shift AndAlso Not StandardNavigation AndAlso Not ctl.GetType Is GetType(DataGrid) AndAlso Not ctl.GetType Is GetType(DataGridView) Then
                                ' Up moves focus backward under the same conditions as Enter.
                                Me.ProcessTabKey(False)
                                SelectAll(Me.ActiveControl)
                                e.Handled = True
                            End If
                        Case Keys.Down
                            If e.Modifiers <> Keys.Shift AndAlso Not StandardNavigation AndAlso Not ctl.GetType Is GetType(DataGrid) AndAlso Not ctl.GetType Is GetType(DataGridView) Then
                                Me.ProcessTabKey(True)
                                SelectAll(Me.ActiveControl)
                                e.Handled = True
                            End If
                        ' Escape closes only with no modifiers held; e.Handled stays False, so the
                        ' following KeyPress is not suppressed.
                        Case Keys.Escape
                            If e.Modifiers = Keys.None Then
                                Me.Close()
                            End If

                        ' Ctrl+F1 through Ctrl+F12 each type the quick-text string configured for
                        ' that key into this form; other modifier combinations fall through
                        ' unhandled.
                        Case Keys.F1
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F1)
                                e.Handled = True
                            End If
                        Case Keys.F2
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F2)
                                e.Handled = True
                            End If
                        Case Keys.F3
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F3)
                                e.Handled = True
                            End If
                        Case Keys.F4
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F4)
                                e.Handled = True
                            End If
                        Case Keys.F5
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F5)
                                e.Handled = True
                            End If
                        Case Keys.F6
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F6)
                                e.Handled = True
                            End If
                        Case Keys.F7
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F7)
                                e.Handled = True
                            End If
                        Case Keys.F8
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F8)
                                e.Handled = True
                            End If
                        Case Keys.F9
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F9)
                                e.Handled = True
                            End If
                        Case Keys.F10
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F10)
                                e.Handled = True
                            End If
                        Case Keys.F11
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F11)
                                e.Handled = True
                            End If
                        Case Keys.F12
                            If e.Modifiers = Keys.Control Then
                                SharedData.SendStringToKeyboard(Me, SharedData.AppConfig.QuickText.F12)
                                e.Handled = True
                            End If
                    End Select
                End If
                ' Records the outcome of every path that reaches here, handled or not, for
                ' me_KeyPress.
                BypassKey = e.Handled
            End If
        End If
    End Sub
End Class
