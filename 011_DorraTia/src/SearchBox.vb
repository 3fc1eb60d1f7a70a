''' <summary>
''' یک تکست باکس صاف برای استفاده در ستون جستجو در فرم‌های نرم افزاری
''' </summary>
<CLSCompliant(True)>
Public Class SearchBox
    Inherits System.Windows.Forms.TextBox
    Dim SearchTitle As String = "«جستجو»"

    Sub New()
        BackColor = Color.Beige
    End Sub

    ''' <summary>
    ''' UserPaint is switched on once the control exists so OnPaint runs and can draw the
    ''' placeholder while the box starts empty.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        SetStyle(ControlStyles.UserPaint, True)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        ' Single quotes are removed on every edit. The caret keeps its old index, clamped to the
        ' new length, e.g. "ab'c" with the caret at 4 becomes "abc" with the caret at 3.
        Dim tempText As String = Text.Replace("'", "")
        If tempText <> Text Then
            Dim newCursorIndex As Integer = SelectionStart

            Me.Text = tempText

            If newCursorIndex > Me.Text.Length Then
                newCursorIndex = Me.Text.Length
            End If

            If newCursorIndex > 0 Then Me.SelectionStart = newCursorIndex
        End If

        MyBase.OnTextChanged(e)

        ' UserPaint is on only while empty: custom painting shows the placeholder, native painting
        ' shows typed text. The style is changed only when it differs.
        If GetStyle(ControlStyles.UserPaint) <> (Text = "") Then
            SetStyle(ControlStyles.UserPaint, Text = "")
        End If
    End Sub

    ''' <summary>
    ''' متنی که در جعبه متن به صورت استاندارد نوشته شده باشد
    ''' </summary>
    Public ReadOnly Property StandardText() As String
        Get
            Return Language.StandardText(Text.Trim, True, False)
        End Get
    End Property

    ''' <summary>
    ''' متنی که در جعبه متن به صورت استاندارد نوشته شده باشد
    ''' </summary>
    Public ReadOnly Property StandardTextAndDigit() As String
        Get
            Return Language.StandardText(Text.Trim, True, True)
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)
        If Text = "" Then
            Dim sf As New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.NoWrap
            pe.Graphics.DrawString(SearchTitle, Font, Brushes.Gray, pe.ClipRectangle, sf)
            sf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' عنوان قابل تنظیمی که می‌توان برای مشخص کردن کاربری این جعبه متن بکار برد
    ''' </summary>
    Default Public Property Title(ByVal Name As String) As String
        Get
            Return SearchTitle
        End Get
        Set(ByVal Value As String)
            SearchTitle = Value
        End Set
    End Property
End Class
