Imports System.ComponentModel


''' <summary>
''' A Persian Date Control
''' </summary>
<AttributeUsage(AttributeTargets.All, AllowMultiple:=False, Inherited:=True)> _
<System.CLSCompliantAttribute(True)> _
Public Class AccDate
    Inherits System.Windows.Forms.MaskedTextBox
    Private _Date As New PersianDate
    Private _tooltip As New ToolTip
    Private _ErrorDisp As New ErrorProvider
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Index 0 is used for a bad or invalid date, index 1 for non-numeric parts.
    ''' </summary>
    Private Msgs() As String = {"تاريخ صحيح نيست. تاريخ را بصورت 20/1/85 وارد نماييد", _
                                    "تاريخ صحيح نيست. در ورود تاريخ، بجز /، فقط از رقم‌ها استفاده نماييد "}

    Private BypassKey As Boolean = False
#Region " Initialize Control"
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows.Forms Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        _tooltip.AutomaticDelay = 0
        _tooltip.AutoPopDelay = 100000
        _tooltip.InitialDelay = 0
        _tooltip.ReshowDelay = 0
        _tooltip.IsBalloon = True
        _tooltip.ShowAlways = True
        _tooltip.UseAnimation = True
        _tooltip.UseFading = True
        Me.Mask = "00/00/00"
        _ErrorDisp.BlinkStyle = ErrorBlinkStyle.BlinkIfDifferentError
        _ErrorDisp.RightToLeft = True
    End Sub

    ''' <summary>
    ''' Message 256 is WM_KEYDOWN. Swapping Left and Right here reverses which way the arrow keys
    ''' move the caret, before the base class sees the key.
    ''' </summary>
    Protected Overrides Function ProcessKeyEventArgs(ByRef m As System.Windows.Forms.Message) As Boolean
        Select Case m.Msg
            Case 256
                Select Case m.WParam.ToInt32
                    Case Is = Keys.Right
                        m.WParam = New IntPtr(Keys.Left)
                    Case Is = Keys.Left
                        m.WParam = New IntPtr(Keys.Right)
                End Select
        End Select
        Return MyBase.ProcessKeyEventArgs(m)
    End Function
#End Region
#Region " Validating"
    Private Sub AccDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        Dim dates() As String = Text.Split("/".ToCharArray)
        ' Clears any earlier error before checking again.
        _ErrorDisp.SetError(Me, "")
        If dates.Length <> 3 Then
            e.Cancel = True
            _tooltip.SetToolTip(Me, Msgs(0))
            _ErrorDisp.SetError(Me, Msgs(0))
            _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
            Exit Sub
        End If
        If Not (IsNumeric(dates(0)) AndAlso IsNumeric(dates(1)) AndAlso IsNumeric(dates(2))) Then
            e.Cancel = True
            _tooltip.SetToolTip(Me, Msgs(1))
            _ErrorDisp.SetError(Me, Msgs(1))
            _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
            Exit Sub
        End If
        _Date = New PersianDate( _
                            Integer.Parse(dates(0)), _
                            Integer.Parse(dates(1)), _
                            Integer.Parse(dates(2)))
        ' A nonzero ErrorValue is treated as an invalid date.
        If _Date.ErrorValue <> 0 Then
            e.Cancel = True
            _tooltip.SetToolTip(Me, Msgs(0))
            _ErrorDisp.SetError(Me, Msgs(0))
            _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
            Exit Sub
        End If
        ' Years outside 1300–1500 need confirmation, and No is the default button. Any answer but
        ' Yes sets the error without cancelling, so focus may still leave and the text is not
        ' reformatted.
        If _Date.Year > 1500 OrElse _Date.Year < 1300 Then
            If Not DalsaTor.Show("سال " & _Date.Year & " وارد شده است." & vbCrLf & vbCrLf & "آيا صحيح است؟", _
                        "احتمال ثبت اطلاعات اشتباه", _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                _tooltip.SetToolTip(Me, "سال " & _Date.Year & " وارد شده است.")
                _ErrorDisp.SetError(Me, "سال " & _Date.Year & " وارد شده است.")
                _ErrorDisp.SetIconAlignment(Me, ErrorIconAlignment.MiddleLeft)
                Exit Sub
            End If
        End If

        SetText()
    End Sub

#End Region
#Region " Set value overridden"
    Private Sub AccDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' Only an empty text set while unfocused resets to a new PersianDate. Clearing while
        ' typing is left alone.
        If Not Me.Focused Then
            ' An empty "00/00/00" mask reads "  /  /", which trims to "/  /".
            If Text.Trim = String.Empty OrElse Text.Trim = "/  /" Then
                _Date = New PersianDate
                SetText()
                Me.SelectAll()
            End If
        End If
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        If Me.Text.Trim = String.Empty OrElse Me.Text.Trim = "/  /" Then
            SetText()
            Me.SelectAll()
        ElseIf Me.Text.Trim = _Date(True, False, True, "/") Then
            Me.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the text and tooltip from _Date. Every change to _Date must call this to show.
    ''' </summary>
    Protected Sub SetText()
        Me.Text = _Date(True, False, True, "/")
        _tooltip.SetToolTip(Me, _Date.GetLongDate(3, False) & vbCrLf & "معادل با" & vbCrLf & _
                            _Date.GeorgianValue.ToLongDateString)
    End Sub
#End Region
#Region " Listing key Up & Sown (*/ , 8)"
    Private Sub AccDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If BypassKey Then
            BypassKey = False
            e.Handled = True
        End If
    End Sub
    Private Sub AccDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim pos As Integer = Me.SelectionStart

        ' Numpad * or Shift+8, the main-row *, adds one day.
        If e.KeyCode = Keys.Multiply OrElse (e.KeyCode = Keys.D8 AndAlso e.Modifiers = Keys.Shift) Then
            AddDay()
            e.Handled = True
        ElseIf e.KeyCode = Keys.Divide OrElse e.KeyCode = Keys.OemQuestion Then
            ' "/" steps back a day only once the text fills the mask (8 characters for
            ' "00/00/00"). Before that it passes through as a typed separator.
            If Me.Text.Length >= Me.Mask.Length Then
                AddDay(-1)
                e.Handled = True
            End If
        End If
        ' Setting Handled in KeyDown does not stop the matching KeyPress. This flag makes the next
        ' KeyPress be swallowed, so "*" or "/" is not typed into the mask.
        BypassKey = e.Handled
    End Sub

#End Region
#Region " Add & Sub"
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
#End Region
#Region " Properties"
    Public Property DateValue() As PersianDate
        Get
            Return _Date
        End Get
        Set(ByVal value As PersianDate)
            _Date = value
            SetText()
        End Set
    End Property
#End Region
End Class
