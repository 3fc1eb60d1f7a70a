' Extends a masked text box into a date entry box that holds a PersianDate and shows it in either
' Shamsi or Gregorian form. Typed text is parsed only during Validating. That step accepts three
' slash-separated numeric parts in year-first or day-first order, widens a short year with the
' current century, and asks for confirmation of unusual years before SetText rewrites the text.
' Focus, text-change and key handlers reset empty input, select the whole date, and turn * and /
' into next-day and previous-day steps. Every setter and arithmetic method ends in SetText, which
' also refreshes the tooltip with both calendars.
Option Explicit On 
Option Infer On

Imports System.ComponentModel
Imports DorraTia

<System.CLSCompliant(True), AttributeUsage(AttributeTargets.All)>
Partial Public Class AccDate

    ''' <summary>
    ''' The value behind the text: SetText renders it, Validating replaces it, and the Add and Sub
    ''' methods change it in place.
    ''' </summary>
    Private _Date As New PersianDate
    ''' <summary>
    ''' Index 0 is shown when the text lacks three parts or the date is rejected, and index 1 when a
    ''' part is not numeric.
    ''' </summary>
    Private Msgs As String() = {"تاريخ صحيح نيست. تاريخ را بصورت 20/1/85 وارد نماييد", "تاريخ صحيح نيست. در ورود تاريخ، بجز /، فقط از رقم‌ها استفاده نماييد "}
    ''' <summary>
    ''' KeyDown sets this when it has consumed * or /, so that the KeyPress which follows drops the
    ''' character instead of typing it.
    ''' </summary>
    Private BypassKey As Boolean = False
    Private IsShamsi As Boolean

    ''' <summary>
    ''' Registers with the designer container so that the container disposes the control along with
    ''' its owner.
    ''' </summary>
    Public Sub New(ByVal Container As IContainer)
        Me.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Acts only on key-down messages (256). Right and Left are swapped, so the caret moves the
    ''' opposite way. A minus typed at caret position 1, 3 or 5 first advances the caret by one
    ''' before normal processing.
    ''' </summary>
    Protected Overrides Function ProcessKeyEventArgs(ByRef m As System.Windows.Forms.Message) As Boolean
        Select Case m.Msg
            Case 256
                Select Case m.WParam.ToInt32
                    Case Keys.Right
                        m.WParam = CType(37, System.IntPtr)
                    Case Keys.Left
                        m.WParam = CType(39, System.IntPtr)
                    Case Keys.OemMinus
                        If SelectionStart = 1 OrElse SelectionStart = 3 OrElse SelectionStart = 5 Then
                            SelectionStart += 1
                        End If
                End Select
        End Select
        Return MyBase.ProcessKeyEventArgs(m)
    End Function


    Private Sub AccDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        Dim strArr() As String

        strArr = Text.Split(CChar("/"))
        _ErrorDisp.SetError(Me, "")
        ' Text that does not split into exactly three parts cancels validation, which keeps focus
        ' in the box.
        If strArr.Length <> 3 Then
            e.Cancel = True
            _tooltip.SetToolTip(Me, Msgs(0))
            _ErrorDisp.SetError(Me, Msgs(0))
            _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
            Exit Sub
        End If
        If IsNumeric(strArr(0)) = False OrElse IsNumeric(strArr(1)) = False OrElse IsNumeric(strArr(2)) = False Then
            e.Cancel = True
            _tooltip.SetToolTip(Me, Msgs(1))
            _ErrorDisp.SetError(Me, Msgs(1))
            _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
            Exit Sub
        End If
        ' A negative month is made positive, since IsNumeric accepts a leading sign.
        If Integer.Parse(strArr(1)) < 0 Then
            strArr(1) = (-Integer.Parse(strArr(1))).ToString
        End If

        ' A last part above 31 cannot be a day, so the input is read as day-first and the parts
        ' are passed reversed: 15/3/1402 builds PersianDate(1402, 3, 15).
        If Integer.Parse(strArr(2)) > 31 AndAlso Not Integer.Parse(strArr(0)) > 31 Then
            _Date = New PersianDate(Integer.Parse(strArr(2)), Integer.Parse(strArr(1)), Integer.Parse(strArr(0)))
        Else
            ' A one- or two-digit year takes the century of the current value, but only while Tag
            ' is Nothing, meaning the text was not edited with focus since the last successful
            ' validation. With 1402 held, 85/1/20 gives 1402 \ 100 * 100 = 1400, and the
            ' string-plus-integer addition yields 1485.
            If strArr(0).Length <= 2 Then
                If DateValue.Year > 1000 Then
                    If Tag Is Nothing Then
                        strArr(0) = ((DateValue.Year \ 100 * 100).ToString + Integer.Parse(strArr(0))).ToString
                    End If
                End If
            End If
            _Date = New PersianDate(Integer.Parse(strArr(0)), Integer.Parse(strArr(1)), Integer.Parse(strArr(2)))
        End If
        ' A non-zero ErrorValue marks a date that PersianDate rejected.
        If _Date.ErrorValue <> 0 Then
            e.Cancel = True
            _tooltip.SetToolTip(Me, Msgs(0))
            _ErrorDisp.SetError(Me, Msgs(0))
            _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
            Exit Sub
        End If
        ' A year outside 1300–1500 needs confirmation, and No is the default. On No, the error is
        ' shown and e.Cancel is set so focus stays, and _Date keeps the new value while the text is
        ' not reformatted.
        If _Date.Year > 1500 OrElse _Date.Year < 1300 Then
            If DalsaTor.Show("سال " & _Date.Year & " وارد شده است." & vbCrLf & vbCrLf & "آيا صحيح است؟" _
                , "احتمال ثبت اطلاعات اشتباه" _
                , MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                _tooltip.SetToolTip(Me, "سال " & _Date.Year & " وارد شده است.")
                _ErrorDisp.SetError(Me, "سال " & _Date.Year & " وارد شده است.")
                _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
                Exit Sub
            End If
        End If
        ' Only a fully accepted date reaches this point. The text is rewritten in canonical form,
        ' and Tag is cleared so the next short year is widened again.
        SetText()
        Tag = Nothing
    End Sub

    Private Sub AccDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' Leaving an empty box, or one holding only the mask's slashes, resets it to a new
        ' PersianDate instead of leaving blank text.
        If Not Focused AndAlso (Text.Trim = String.Empty OrElse Text.Trim = "/  /") Then
            _Date = New PersianDate
            SetText()
            SelectAll()
        Else
            If DateValue IsNot Nothing Then
                ' Marks the text as edited with focus, so Validating skips century widening.
                If Focused Then Tag = True
            End If
        End If
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ' An empty box on entry gets the same reset as in TextChanged.
        If MyBase.Text.Trim = String.Empty OrElse MyBase.Text.Trim = "/  /" Then
            _Date = New PersianDate
            SetText()
            SelectAll()
        Else
            ' Text equal to the rendered current date is selected whole so that typing replaces
            ' it, while edited text keeps the caret where it is.
            If MyBase.Text.Trim = _Date.Value(IsShamsi, , Mask.Length = 8, "/") Then
                SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mono's MaskedTextBox clears its text whenever Mask is set, even to the mask it has; the date
    ''' is written again under the new mask, as .NET keeps it.
    ''' </summary>
    Public Shadows Property Mask() As String
        Get
            Return MyBase.Mask
        End Get
        Set(ByVal value As String)
            Dim HadDate As Boolean = MyBase.MaskCompleted
            MyBase.Mask = value
            If HadDate Then SetText()
        End Set
    End Property

    Protected Sub SetText()
        ' The third argument is true only for an 8-character mask, and the separator is always /.
        ' IsShamsi picks which calendar the text shows, and the tooltip lists the other calendar
        ' after it.
        MyBase.Text = _Date.Value(IsShamsi, , Mask.Length = 8, "/")
        If IsShamsi Then
            _tooltip.SetToolTip(Me, _Date.GetLongDate(3) & vbCrLf & "معادل با" & vbCrLf & _Date.GeorgianValue.ToLongDateString)
        Else
            _tooltip.SetToolTip(Me, _Date.GeorgianValue.ToLongDateString & vbCrLf & "معادل با" & vbCrLf & _Date.GetLongDate(3))
        End If
    End Sub

    Private Sub AccDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If BypassKey Then
            BypassKey = False
            e.Handled = True
        End If
    End Sub

    Private Sub AccDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' www.dreamincode.net/forums/topic/389796-put-shift-key-with-keycode/
        Dim SelStart As Integer
        SelStart = SelectionStart
        ' Numpad * or Shift+8 steps forward one day. The slash steps back only when the text
        ' already fills the mask; otherwise it passes through as a separator.
        If (e.KeyCode = Keys.Multiply OrElse (e.KeyCode = Keys.D8 AndAlso e.Modifiers = Keys.Shift)) Then
            AddDay()
            e.Handled = True
        ElseIf (e.KeyCode = Keys.Divide OrElse e.KeyCode = Keys.OemQuestion) Then
            If Text.Length >= Mask.Length Then
                AddDay(-1)
                e.Handled = True
            End If
        End If
        ' Setting e.Handled in KeyDown does not stop KeyPress, so this flag carries the decision
        ' there.
        BypassKey = e.Handled
    End Sub

    Public Property Shamsi() As Boolean
        Get
            Return IsShamsi
        End Get
        Set(ByVal value As Boolean)
            ' Changing the calendar does not rewrite the text; it takes effect at the next
            ' SetText.
            IsShamsi = value
        End Set
    End Property


    Public Property GeorgianStr() As String
        Get
            Return DateValue.GeorgianStr
        End Get
        Set(ByVal Value As String)
            ' A failed assignment only beeps, and SetText is skipped, so the text is not
            ' refreshed.
            Try
                DateValue.GeorgianStr = Value
                SetText()
            Catch ex As System.Exception
                Beep()
            End Try
        End Set
    End Property

    Public Property GeorgianValue() As Date
        Get
            Return DateValue.GeorgianValue
        End Get
        Set(ByVal Value As Date)
            ' Failures are handled the same way as in GeorgianStr.
            Try
                DateValue.GeorgianValue = Value
                SetText()
            Catch ex As System.Exception
                Beep()
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Subtraction delegates to PersianDate.Add with a negated count, so SubDay(n) equals
    ''' AddDay(-n). The month and year pairs follow the same pattern.
    ''' </summary>
    Public Sub SubDay(Optional ByVal nDay As Integer = 1)
        _Date.Add("Day", -nDay)
        SetText()
    End Sub
    Public Sub AddDay(Optional ByVal nDay As Integer = 1)
        _Date.Add("Day", nDay)
        SetText()
    End Sub

    Public Sub SubMonth(Optional ByVal nMonth As Integer = 1)
        _Date.Add("Month", -nMonth)
        SetText()
    End Sub
    Public Sub AddMonth(Optional ByVal nMonth As Integer = 1)
        _Date.Add("Month", nMonth)
        SetText()
    End Sub

    Public Sub SubYear(Optional ByVal nYear As Integer = 1)
        _Date.Add("Year", -nYear)
        SetText()
    End Sub
    Public Sub AddYear(Optional ByVal nYear As Integer = 1)
        _Date.Add("Year", nYear)
        SetText()
    End Sub

    Public Property DateValue() As PersianDate
        Get
            Return _Date
        End Get
        Set(ByVal Value As PersianDate)
            ' The object is stored as given, so later changes made through the caller's reference
            ' appear in the text only at the next SetText.
            _Date = Value
            SetText()
        End Set
    End Property
End Class
