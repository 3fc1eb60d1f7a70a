Imports System.ComponentModel
''' <summary>
''' Variant that formats only on Validating and keeps trailing fraction zeros. Keys that are neither
''' allowed nor commands, such as letters and plain minus, are left to the text box.
''' </summary>
<CLSCompliant(True)> _
Public Class AccNumber2
    Inherits System.Windows.Forms.TextBox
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
            ' Reading Value can rewrite Text, replacing "." with the culture's separator.
            If Me.Text.Contains(".") AndAlso DecimalSeparator <> "." Then Text = Text.Replace(".", DecimalSeparator)
            Dim X As Decimal
            If Me.Text.StartsWith("-") Then
                ' A leading minus is parsed directly. Other text gets a "0" prefix so that empty
                ' text reads as 0. A failed parse gives 0.
                Decimal.TryParse(Me.Text, Globalization.NumberStyles.Number, Nothing, X)
            Else
                Decimal.TryParse("0" & Me.Text, Globalization.NumberStyles.Number, Nothing, X)
            End If
            Return X
        End Get
        Set(ByVal Value As Decimal)
            ' Formatting happens in the Validating routine. The fresh CancelEventArgs means a
            ' parse failure here cannot cancel anything.
            Me.Text = Value.ToString
            AccNumber2_Validating(Nothing, New System.ComponentModel.CancelEventArgs)
        End Set
    End Property
    Protected Overrides Function ProcessKeyEventArgs(ByRef m As System.Windows.Forms.Message) _
        As Boolean
        Select Case m.Msg
            Case &H100 : Select Case m.WParam.ToInt32
                    Case Windows.Forms.Keys.Left : m.WParam = Windows.Forms.Keys.Right
                    Case Windows.Forms.Keys.Right : m.WParam = Windows.Forms.Keys.Left
                End Select
        End Select
        Return MyBase.ProcessKeyEventArgs(m)
    End Function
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
        If (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso e.Modifiers = 0) _
            OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) _
            OrElse (e.KeyCode = Keys.Decimal OrElse e.KeyCode = Keys.Divide _
            OrElse e.KeyCode = Keys.OemPeriod OrElse e.KeyCode = Keys.OemQuestion _
            OrElse e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete _
            OrElse e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right _
            OrElse e.KeyCode = Keys.Home OrElse e.KeyCode = Keys.End) _
            OrElse e.KeyCode = Keys.P Then
            ' P is swallowed even when Ctrl is not held and no calculator opens.
            If e.KeyCode = Keys.P Then
                ShowCalcultor()
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            Dim SS As Integer = Me.SelectionStart
            If e.KeyCode = Keys.Add OrElse e.KeyCode = Keys.Oemplus Then
                If Me.Text.Length <= Me.MaxLength - 3 Then
                    Value *= 1000
                    SS += 4
                    e.Handled = True
                Else
                    Beep()
                    e.Handled = True
                End If
            Else
                If e.KeyCode = Keys.Multiply OrElse (e.KeyCode = Keys.D8 AndAlso e.Modifiers = Keys.Shift) Then
                    If Me.Text.Length <= Me.MaxLength - 2 Then
                        Value *= 100
                        SS += 3
                        e.Handled = True
                    Else
                        Beep()
                        e.Handled = True
                    End If
                Else
                    ' Ctrl is required here, so plain minus still types a sign.
                    If e.Control AndAlso (e.KeyCode = Keys.Subtract OrElse e.KeyCode = Keys.OemMinus) Then
                        Value /= 1000
                        SS -= 4
                        If SS < 0 Then SS = 0
                        e.Handled = True
                    Else
                        If e.KeyCode = Keys.OemQuestion Then
                            Value /= 100
                            SS -= 3
                            If SS < 0 Then SS = 0
                            e.Handled = True
                        End If
                    End If
                End If
            End If
            If SS > Me.Text.Length Then SS = Me.Text.Length
            If Me.Focused AndAlso Me.SelectionStart <> SS AndAlso SS >= 0 Then Me.SelectionStart = SS
        End If
        ' Carries the decision to KeyPress, which swallows the matching character.
        BypassKey = e.Handled
    End Sub
    Private _ChangingTextAlign As Boolean = False
    Private Sub AccNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        If Not _ChangingTextAlign Then
            _ChangingTextAlign = True
            Me.SuspendLayout()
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
    Public Shared CalcProc As Process
    Private Sub ShowCalcultor()
        If System.Windows.Forms.Control.ModifierKeys <> Keys.Control Then Exit Sub
        Dim CalcText As String = Text.Trim
        If CalcText.StartsWith("(") Then CalcText = CalcText.Substring(1, CalcText.Length - 2)
        If CalcProc Is Nothing Then
            CalcProc = New Process
        Else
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
            .StartInfo.UseShellExecute = True
            .StartInfo.RedirectStandardOutput = False
            .StartInfo.FileName = "CALC.EXE"
            .Start()
        End With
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
    Private DecimalSeparator As String = ""
    ''' <summary>
    ''' Unlike AccNumber, trailing fraction zeros are counted. "12.50" gives N = 2 and stays
    ''' "12.50".
    ''' </summary>
    Private Sub AccNumber2_Validating(sender As Object, e As CancelEventArgs) Handles Me.Validating
        If DecimalSeparator = "" Then
            DecimalSeparator = (1.1).ToString("#.#").Substring(1, 1)
        End If

        If Me.Text.Trim = String.Empty Then Me.Text = "0"
        If Me.Text = "0" Then Me.SelectAll()
        Dim SS As Integer = Me.SelectionStart
        If Me.Text.StartsWith("0") OrElse Me.Text.StartsWith(Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator) Then Exit Sub
        Dim N As Integer = Me.Text.LastIndexOf(DecimalSeparator)
        If N = -1 Then
            N = 0
        Else
            If N >= 0 Then
                N = Me.TextLength - N - 1
            End If
        End If
        Dim NewT As String = "0"
        Try
            ' The sign is moved to the front. "5-" parses as -5, is negated to 5, and is shown as
            ' "-5". "-1234" becomes "-1,234".
            If Me.Text.StartsWith("-") OrElse Value < 0 Then
                If Me.Text.Trim <> "-" Then
                    NewT = "-" & Decimal.Negate(Decimal.Parse(Me.Text, Globalization.NumberStyles.Number)).ToString("N" & N)
                Else
                    NewT = Me.Text
                End If
            Else
                NewT = Decimal.Parse("0" & Me.Text, Globalization.NumberStyles.Number).ToString("N" & N)
            End If
        Catch ex As Exception
            DalsaTor.Show("شماره " & Text & " قابل شناسايي نيست!", Name)
            ' Cancel keeps focus in the box. NewT is still "0", so the text is replaced with "0"
            ' below.
            e.Cancel = True
        End Try
        If Me.Text <> NewT Then
            N = Me.Text.Length
            SS += (NewT.Length - Me.Text.Length)
            Me.Text = NewT
            If SS < 0 Then SS = 0
        End If
        If Me.Focused AndAlso Me.SelectionStart <> SS AndAlso SS >= 0 Then Me.SelectionStart = SS
    End Sub

End Class
