' Gives derived forms a shared keyboard scheme and lets the user drag the window by any bare part
' of its client area. The form's KeyDown handler drives it: a handler set through
' SetOnKeyDownMethod runs first, then the focused control's own key routine for the custom types
' checked, then built-in keys move focus, close the form or send quick text. BypassKey carries
' whether the key was handled into the KeyPress that follows, which then drops its character.
Option Strict On

<CLSCompliant(True)>
Public Class BaseForm

''' <summary>
''' Win32 hit-test message and its client and caption answers; WndProc turns the first into the
''' second so a press on the client area drags the window.
''' </summary>
Private Const WM_NCHITTEST As Integer = &H84
Private Const HTCLIENT As Integer = &H1
Private Const HTCAPTION As Integer = &H2

Public Sub New()
    InitializeComponent()
    ' This shared property turns off the cross-thread check for every control in the process, not
    ' just this form, each time a form is built.
    Control.CheckForIllegalCrossThreadCalls = False
End Sub

Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
    If Not DesignMode Then
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' The base hit test runs first and only a client result is rewritten, so borders
                ' keep resizing; the Return stops a second base call from overwriting the new
                ' result.
                If m.Result.ToInt32 = HTCLIENT Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
                Return
        End Select
    End If
    MyBase.WndProc(m)
End Sub

''' <summary>
''' When True, Enter, Up and Down are left to the focused control instead of moving focus.
''' </summary>
Private StandardNavigation As Boolean
Private BypassKey As Boolean = False
Public Delegate Sub OnKeyDownType(sender As Object, e As System.Windows.Forms.KeyEventArgs)

Public Property UseStandardNavigation() As Boolean
    Get
        Return StandardNavigation
    End Get
    Set(ByVal Value As Boolean)
        StandardNavigation = Value
    End Set
End Property

''' <summary>
''' KeyDown comes before KeyPress for the same key, so a key handled there, such as an Enter that
''' moved focus, is not also typed into the newly focused control; the flag is cleared after one
''' use.
''' </summary>
Private Sub me_KeyPress(sender As Object, _
           e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    If (Me.DesignMode) Then Return
    If BypassKey Then
        e.Handled = True
        BypassKey = False
    End If
End Sub

Private InheritedOnKeyDown As OnKeyDownType
''' <summary>
''' Holds one handler, replacing any earlier one; it runs before the built-in handling and can stop
''' it by setting e.Handled.
''' </summary>
Public Sub SetOnKeyDownMethod(ByVal method As OnKeyDownType)
    If (Me.DesignMode) Then Return
    InheritedOnKeyDown = method
End Sub
''' <summary>
''' Compares exact runtime types, so subclasses of these controls and all other controls keep their
''' selection after focus moves.
''' </summary>
Private Sub SelectAll(ByVal ctl As Control)
    Select Case ctl.GetType()
        Case GetType(TextBox)
            DirectCast(ctl, TextBox).SelectAll()
        Case GetType(AccDateFull)
            DirectCast(ctl, AccDateFull).SelectAll()
        Case GetType(DorraTia.AccNumber)
            DirectCast(ctl, DorraTia.AccNumber).SelectAll()
        Case GetType(DorraTia.AccCurrency)
            DirectCast(ctl, DorraTia.AccCurrency).SelectAll()
        Case GetType(AccAccountFull)
            DirectCast(ctl, AccAccountFull).SelectAll()
    End Select
End Sub

Private Sub me_KeyDown(sender As Object, _
           e As KeyEventArgs) Handles Me.KeyDown
    If (Me.DesignMode) Then Return
    If ActiveControl Is Nothing Then Return

    If InheritedOnKeyDown IsNot Nothing Then InheritedOnKeyDown(sender, e)

    Dim ctl As Control
    ctl = ActiveControl
    ' Focus inside a SplitContainer is looked up one level down, so keys reach the control in the
    ' panel.
    If (ctl.GetType() Is GetType(SplitContainer)) AndAlso DirectCast(ActiveControl, SplitContainer).ActiveControl IsNot Nothing Then
        ctl = DirectCast(ActiveControl, SplitContainer).ActiveControl
    End If

    ''''''''''''''KeyCompare''''''''''''''''
    If (Not e.Handled) AndAlso ctl.GetType() Is GetType(AccAccountFull) Then
        ' If the account control sets Handled, the grid, list and navigation steps below are all
        ' skipped.
        DirectCast(ctl, AccAccountFull).AccAccount_KeyDown(sender, e)
    End If
    ''''''''''''''KeyNavigate''''''''''''''''
    If (Not e.Handled) AndAlso ctl.Tag IsNot Nothing AndAlso ctl.Tag.GetType() Is GetType(azDataGridViw) Then
        ' A control whose Tag holds an azDataGridViw acts as that grid's editor, so the grid gets
        ' the key; both grid paths return even when the key stays unhandled, so navigation, Escape
        ' and quick text never apply to them.
        DirectCast(ctl.Tag, azDataGridViw).azDataGridViw_KeyDown(sender, e)
        BypassKey = e.Handled
        Return
    ElseIf (Not e.Handled) AndAlso ctl.GetType() Is GetType(azDataGridViw) Then
        DirectCast(ctl, azDataGridViw).azDataGridViw_KeyDown(sender, e)
        BypassKey = e.Handled
        Return
    ElseIf (Not e.Handled) AndAlso ctl.GetType() Is GetType(QuickListTextbox) Then
        DirectCast(ctl, QuickListTextbox).QuickListTextbox_KeyDown(sender, e)
    End If
    If Not e.Handled Then
        Select Case e.KeyCode
            Case Keys.Enter
                ' Any modifier other than Shift alone still navigates, so Ctrl+Enter moves focus
                ' too; the exact DataGrid and DataGridView types keep these keys.
                If e.Modifiers <> Keys.Shift AndAlso Not StandardNavigation AndAlso Not ctl.GetType() Is GetType(DataGrid) AndAlso Not ctl.GetType() Is GetType(DataGridView) Then
                    ProcessTabKey(True)
                    SelectAll(ActiveControl)
                    e.Handled = True
                End If
            Case Keys.Up
                If e.Modifiers <> Keys.Shift AndAlso Not StandardNavigation AndAlso Not ctl.GetType() Is GetType(DataGrid) AndAlso Not ctl.GetType() Is GetType(DataGridView) Then
                    ProcessTabKey(False)
                    SelectAll(ActiveControl)
                    e.Handled = True
                End If
            Case Keys.Down
                If e.Modifiers <> Keys.Shift AndAlso Not StandardNavigation AndAlso Not ctl.GetType() Is GetType(DataGrid) AndAlso Not ctl.GetType() Is GetType(DataGridView) Then
                    ProcessTabKey(True)
                    SelectAll(ActiveControl)
                    e.Handled = True
                End If
            Case Keys.Escape
                ' Only a bare Escape closes, and Handled is left unset.
                If e.Modifiers = Keys.None Then Me.Close()
            Case Keys.F1
                If e.Modifiers = Keys.Control Then
                    ' Each Ctrl+Fn passes the quick text configured for that key to
                    ' SharedData.SendStringToKeyboard; function keys without Control pass through
                    ' unhandled.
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
    BypassKey = e.Handled
End Sub

End Class
