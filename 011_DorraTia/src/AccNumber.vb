Imports System.ComponentModel
''' <summary>
''' Text box for decimal amounts. It regroups digits as the text changes, swaps the arrow keys, and
''' turns some keys into scaling commands. Value is the numeric side of the text.
''' </summary>
<CLSCompliant(True)> _
Public Class AccNumber
    Inherits System.Windows.Forms.TextBox
    ''' <summary>
    ''' Text is re-declared Protected so that code holding an AccNumber reference goes through
    ''' Value. A TextBox or Control reference still reaches the base Text.
    ''' </summary>
    Protected Shadows Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property
    Public Shadows Property Value() As Decimal
        Get
            ' A failed TryParse leaves X at 0, so empty or unreadable text reads as 0. The
            ' provider is Nothing, so the current culture's separators apply.
            Dim T As String = Me.Text.Trim
            Dim X As Decimal
            ' The sign is stripped before the "0" prefix is added, because "0-5" would not parse.
            ' A minus at either end makes the result negative, so "1,250-" reads as -1250.
            If T.StartsWith("-") Then
                Decimal.TryParse("0" & T.Substring(1), Globalization.NumberStyles.Number, Nothing, X)
                Return -X
            Else
                If T.EndsWith("-") Then
                    Decimal.TryParse("0" & T.Substring(0, T.Length - 1), Globalization.NumberStyles.Number, Nothing, X)
                    Return -X
                Else
                    Decimal.TryParse("0" & T, Globalization.NumberStyles.Number, Nothing, X)
                    Return X
                End If
            End If
        End Get
        Set(ByVal Value As Decimal)
            ' The value is formatted with grouping and only its significant fraction digits. For
            ' 12.500, the separator is at index 2, so N = 6 - 2 - 1 = 3. Two trailing zeros bring
            ' N down to 1, giving "12.5". Whole numbers skip this block and are grouped by the
            ' TextChanged handler. This relies on DecimalSeparator, which only that handler fills
            ' in.
            Dim T As String = Value.ToString
            Dim N As Integer = T.LastIndexOf(DecimalSeparator)
            If N >= 0 Then
                N = T.Length - N - 1
                ' A trailing minus is removed and not counted as a fraction digit.
                If T.EndsWith("-") Then
                    N -= 1
                    T = T.Substring(0, T.Length - 1)
                End If

                Do While T.EndsWith("0")
                    N -= 1
                    T = T.Substring(0, T.Length - 1)
                Loop
                T = Value.ToString("N" & N)
                If T.EndsWith(DecimalSeparator) Then T = T.Substring(0, T.Length - 1)
            End If
            Me.Text = T
        End Set
    End Property
    Private _AllowThousands As Boolean = True
    Public Property AllowThousands() As Boolean
        Get
            Return Me._AllowThousands
        End Get
        Set(ByVal Value As Boolean)
            Me._AllowThousands = Value
        End Set
    End Property
    Private _AllowNegative As Boolean = False
    Public Property AllowNegative() As Boolean
        Get
            Return Me._AllowNegative
        End Get
        Set(ByVal Value As Boolean)
            Me._AllowNegative = Value
        End Set
    End Property
    Private DecimalSeparator As String = ""
    Protected Overrides Function ProcessKeyEventArgs(ByRef m As System.Windows.Forms.Message) _
        As Boolean
        Select Case m.Msg
            ' &H100 is WM_KEYDOWN. Left and Right are exchanged so the caret follows right-to-left
            ' entry. The KeyDown event raised from here sees the exchanged key.
            Case &H100 : Select Case m.WParam.ToInt32
                    Case Windows.Forms.Keys.Left : m.WParam = Windows.Forms.Keys.Right
                    Case Windows.Forms.Keys.Right : m.WParam = Windows.Forms.Keys.Left
                End Select
        End Select
        Return MyBase.ProcessKeyEventArgs(m)
    End Function
    Private Sub AccNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' If Language.ReversNumFromStandardText changes the text, the caret moves by the length
        ' difference so it stays after the same characters. Assigning Text here re-enters this
        ' handler.
        Dim ReverseText As String = Language.ReversNumFromStandardText(Text)
        If ReverseText <> Text Then
            Dim Start As Integer = Me.SelectionStart
            Dim L As Integer = Text.Length
            Text = ReverseText
            Start += Text.Length - L
            Me.SelectionStart = Start
        End If
        If DecimalSeparator = "" Then
            ' The decimal separator is taken from the current culture by formatting 1.1. Taking
            ' one character assumes a single-character separator.
            DecimalSeparator = (1.1).ToString("#.#").Substring(1, 1)
        End If
        ' While the user is typing, text that holds a separator is not reformatted, so "12." can
        ' be completed as "12.5". Validating passes Nothing for sender to force full formatting.
        If sender IsNot Nothing AndAlso Text.Contains(DecimalSeparator) Then Exit Sub

        If Me.Text.Trim = String.Empty Then Me.Text = "0"
        ' A lone "0" is selected so the next digit replaces it.
        If Me.Text = "0" Then Me.SelectAll()
        Dim SS As Integer = Me.SelectionStart
        ' Text starting with "0" or a group separator is left as it is.
        If Me.Text.StartsWith("0") OrElse Me.Text.StartsWith(Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator) Then Exit Sub
        ' N becomes the number of fraction digits without trailing zeros and sets the "N"
        ' precision. "1234.50" gives N = 1 and then "1,234.5". Without a separator, N is 0.
        Dim N As Integer = Me.Text.LastIndexOf(DecimalSeparator)
        If N = -1 Then
            N = 0
        Else
            If N >= 0 Then
                N = Me.TextLength - N - 1
                If Me.Text.EndsWith("-") Then N -= 1
                Dim T As String = Me.Text
                Do While T.EndsWith("0")
                    N -= 1
                    T = T.Substring(0, T.Length - 1)
                Loop
            End If
        End If
        Dim NewT As String = "0"
        Try
            ' The keypad divide and period keys are accepted as the decimal point. Each Replace
            ' assigns Text, which re-enters this handler.
            If Me.Text.Contains("/") AndAlso DecimalSeparator <> "/" Then Text = Text.Replace("/", DecimalSeparator)
            If Me.Text.Contains(".") AndAlso DecimalSeparator <> "." Then Text = Text.Replace(".", DecimalSeparator)
            If Me.Text.StartsWith("-") Then
                If Me.Text.Trim <> "-" Then
                    NewT = Decimal.Parse(Me.Text, Globalization.NumberStyles.Number).ToString("N" & N)
                    ' While focused, a trailing minus from the culture's format is moved to the
                    ' front, where the user typed it. When not focused, the culture's form is
                    ' kept.
                    If NewT.EndsWith("-") AndAlso Focused Then
                        NewT = "-" & NewT.Substring(0, NewT.Length - 1)
                    End If
                Else
                    ' A lone "-" is kept so the user can go on typing digits.
                    NewT = Me.Text
                End If
            Else
                NewT = Decimal.Parse("0" & Me.Text, Globalization.NumberStyles.Number).ToString("N" & N)
            End If
        Catch ex As Exception
            ' On a parse failure, the rejected text is shown in a message and the box falls back
            ' to "0".
            DalsaTor.Show("شماره " & Text & " قابل شناسايي نيست!", Name)
            NewT = "0"
        End Try

        If Not _AllowThousands Then
            ' With AllowThousands off, group separators are removed after formatting.
            NewT = NewT.Replace(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, "")
        End If
        If Me.Text <> NewT Then
            ' The caret moves by the change in length. Typing the fourth digit of "1234" turns it
            ' into "1,234" and moves the caret one place.
            SS += (NewT.Length - Me.Text.Length)
            Me.Text = NewT
            If SS < 0 Then SS = 0
        End If
        If Me.Focused AndAlso Me.SelectionStart <> SS AndAlso SS >= 0 Then Me.SelectionStart = SS
    End Sub

    ''' <summary>
    ''' Setting Handled in KeyDown does not stop the KeyPress that follows. This flag carries the
    ''' decision over so KeyPress swallows the character too.
    ''' </summary>
    Private BypassKey As Boolean = False
    Public Sub New()
        MyBase.Text = "0"
    End Sub
    Private Sub AccNumber_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If BypassKey Then
            BypassKey = False
            e.Handled = True
        End If
    End Sub
    Private Sub AccNumber_KeyDown(ByVal sender As Object, _
    ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' These keys reach the text box unchanged: digits without modifiers, numpad digits, the
        ' decimal point keys (Decimal, Divide, period, "/"), and editing and navigation keys. P is
        ' a special case. Shift+8 fails the first test and is handled below as multiply.
        If (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso e.Modifiers = 0) _
            OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) _
            OrElse (e.KeyCode = Keys.Decimal OrElse e.KeyCode = Keys.Divide _
            OrElse e.KeyCode = Keys.OemPeriod OrElse e.KeyCode = Keys.OemQuestion _
            OrElse e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete _
            OrElse e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right _
            OrElse e.KeyCode = Keys.Home OrElse e.KeyCode = Keys.End) _
            OrElse e.KeyCode = Keys.P Then
            ' P is always swallowed. The calculator opens only when Ctrl alone is held.
            If e.KeyCode = Keys.P Then
                ShowCalcultor()
                e.Handled = True
                BypassKey = True
            Else
                e.Handled = False
                BypassKey = False
            End If
        Else
            ' With AllowNegative on, the minus keys reach the text box as a sign. With it off,
            ' they divide by 1000.
            If (e.KeyCode <> Keys.Subtract AndAlso e.KeyCode <> Keys.OemMinus) OrElse Not AllowNegative Then
                If e.Modifiers = Keys.Control AndAlso (e.KeyCode = Keys.V OrElse e.KeyCode = Keys.C OrElse e.KeyCode = Keys.X) Then
                    '' Fall Through
                Else
                    ' All other keys are swallowed; some act as commands. The caret moves 4 for
                    ' three zeros plus a group separator, or 3 for two zeros plus one: 12 becomes
                    ' 12,000.
                    Dim SS As Integer = Me.SelectionStart
                    If e.KeyCode = Keys.Add OrElse e.KeyCode = Keys.Oemplus Then
                        ' MaxLength is checked before scaling up. When there is no room, the
                        ' control beeps and the value stays the same.
                        If Me.Text.Length <= Me.MaxLength - 3 Then
                            Value *= 1000
                            SS += 4
                        Else
                            Beep()
                        End If
                    Else
                        If e.KeyCode = Keys.Multiply OrElse (e.KeyCode = Keys.D8 AndAlso e.Modifiers = Keys.Shift) Then
                            If Me.Text.Length <= Me.MaxLength - 2 Then
                                Value *= 100
                                SS += 3
                            Else
                                Beep()
                            End If
                        Else
                            If e.KeyCode = Keys.Subtract OrElse e.KeyCode = Keys.OemMinus Then
                                Value /= 1000
                                SS -= 4
                                If SS < 0 Then SS = 0
                            Else
                                If e.KeyCode = Keys.OemQuestion Then
                                    Value /= 100
                                    SS -= 3
                                    If SS < 0 Then SS = 0
                                End If
                            End If
                        End If
                    End If
                    ' The caret is clamped because dividing can shorten the text.
                    If SS > Me.Text.Length Then SS = Me.Text.Length
                    If Me.Focused AndAlso Me.SelectionStart <> SS AndAlso SS >= 0 Then Me.SelectionStart = SS
                    e.Handled = True
                End If
            End If
        End If
        BypassKey = e.Handled
    End Sub
    Private _ChangingTextAlign As Boolean = False
    Private Sub AccNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        If Not _ChangingTextAlign Then
            ' The flag stops the focus handlers from running again while the alignment changes. It
            ' is exposed through ChangingTextAlign.
            _ChangingTextAlign = True
            Me.SuspendLayout()
            ' Numbers are right-aligned while being edited and left-aligned otherwise. All text is
            ' selected so typing replaces it.
            TextAlign = HorizontalAlignment.Right
            Me.SelectAll()
            Me.ResumeLayout()
            _ChangingTextAlign = False
        End If
    End Sub
    Private Sub AccNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        If Not _ChangingTextAlign Then
            _ChangingTextAlign = True
            TextAlign = HorizontalAlignment.Left
            _ChangingTextAlign = False
        End If
    End Sub
    Public ReadOnly Property ChangingTextAlign() As Boolean
        Get
            Return _ChangingTextAlign
        End Get
    End Property
    ''' <summary>
    ''' One calculator process is shared by every AccNumber, including AccCurrency.
    ''' </summary>
    Public Shared CalcProc As Process
    Private Sub ShowCalcultor()
        If System.Windows.Forms.Control.ModifierKeys <> Keys.Control Then Exit Sub
        Dim CalcText As String = Text.Trim
        ' Parentheses around an accounting-style negative are removed before the text is sent.
        If CalcText.StartsWith("(") Then CalcText = CalcText.Substring(1, CalcText.Length - 2)
        If CalcProc Is Nothing Then
            CalcProc = New Process
        Else
            ' If the calculator has exited, it is disposed and started again. If it is still
            ' running, it is brought forward and the current text is typed into it.
            If CalcProc.HasExited Then
                CalcProc.Close()
                CalcProc.Dispose()
                CalcProc = New Process
            Else
                AppActivate(CalcProc.Id)
                My.Computer.Keyboard.SendKeys(Text, True)
                Exit Sub
            End If
        End If
        With CalcProc
            ' Shell execute lets "CALC.EXE" be resolved without a full path.
            .StartInfo.UseShellExecute = True
            .StartInfo.RedirectStandardOutput = False
            .StartInfo.FileName = "CALC.EXE"
            .Start()
        End With
        ' The calculator window may not exist yet, so activation is tried twice, 800 ms apart, and
        ' errors are ignored. These sleeps block the UI thread for about 1.6 seconds.
        Try
            AppActivate(CalcProc.Id)
        Catch ex As Exception
        End Try
        System.Threading.Thread.Sleep(800)
        Try
            AppActivate(CalcProc.Id)
        Catch ex As Exception
        End Try
        System.Threading.Thread.Sleep(800)
        My.Computer.Keyboard.SendKeys(CalcText, True)
    End Sub

    Private Sub AccNumber_Validating(sender As Object, e As CancelEventArgs) Handles Me.Validating
        ' Calling the handler with sender Nothing applies full formatting even when the text holds
        ' a decimal separator.
        AccNumber_TextChanged(Nothing, Nothing)
    End Sub
End Class
