Imports System.Windows.Forms

''' <summary>
''' برای ایجاد یک صفحه پیغام با استفاده پشت صحنه!
''' </summary>
Public Class ProgressWaitMessage

    Public Sub New(ByVal Msg As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblMsg.Text = Msg
        ' A step of 1 makes PerformStep advance one unit per call.
        ProgressBar1.Step = 1
    End Sub

    ''' <summary>
    ''' پیغام قابل تغییر
    ''' </summary>
    Public Property Message As String
        Get
            Return lblMsg.Text
        End Get
        Set(ByVal value As String)
            lblMsg.Text = value
        End Set
    End Property

    ''' <summary>
    ''' بیشترین مقدار نوار عملیات
    ''' </summary>
    Public Property Maximum As Integer
        Get
            Return ProgressBar1.Maximum
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Maximum = value
        End Set
    End Property

    ''' <summary>
    ''' کمترین مقدار نوار عملیات
    ''' </summary>
    Public Property Minimum As Integer
        Get
            Return ProgressBar1.Minimum
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Minimum = value
        End Set
    End Property

    ''' <summary>
    ''' مقدار کنونی نوار عملیات
    ''' </summary>
    Public Property Value As Integer
        Get
            Return ProgressBar1.Value
        End Get
        Set(ByVal value As Integer)
            ' The ProgressBar throws ArgumentOutOfRangeException for a value outside Minimum to
            ' Maximum.
            ProgressBar1.Value = value
        End Set
    End Property

    ''' <summary>
    ''' بروز رسانی محتواجات پنجره نمایش
    ''' </summary>
    Public Sub PerformProgressLayout()
        ProgressBar1.PerformLayout()
    End Sub

    ''' <summary>
    ''' افزایش مقدار نوار عملیات به اندازه مقدار گام
    ''' </summary>
    Public Sub PerformStep()
        ProgressBar1.PerformStep()
    End Sub

    ''' <summary>
    ''' افزایش یک واحد از مقدار کنونی نوار پیشرفت عملیات و چک کردن کلید استپ
    ''' </summary>
    Public Sub AddOne()
        ' Never goes past Maximum. Cancel is set only if Ctrl is held at the moment of the call,
        ' so the work loop must call this to notice it.
        If ProgressBar1.Value < ProgressBar1.Maximum Then ProgressBar1.Value += 1
        ' اگر دکمه کنترل برای توقف در این زمان فشرده شده باشد آن را فعال می کند
        If My.Computer.Keyboard.CtrlKeyDown Then Me._Cancel = True
    End Sub

    ''' <summary>
    ''' صد واحد به مقدار کنونی
    ''' </summary>
    Public Sub AddHoundred()
        ' Adds 100 only when more than 100 remains below Maximum. With Maximum 1000 and Value 900,
        ' the value stays 900.
        If ProgressBar1.Value < ProgressBar1.Maximum - 100 Then ProgressBar1.Value += 100
        ' اگر دکمه کنترل برای توقف در این زمان فشرده شده باشد آن را فعال می کند
        If My.Computer.Keyboard.CtrlKeyDown Then Me._Cancel = True
    End Sub

    ''' <summary>
    ''' Cancel is only a flag: nothing here stops the work. The caller must poll it.
    ''' </summary>
    Private _Cancel As Boolean

    ''' <summary>
    ''' در صورت تقاضا برای لغو عملیات در این Property می‌آید.
    ''' </summary>
    ''' <value>درصورت لغو True </value>
    Public Property Cancel As Boolean
        Get
            Return _Cancel
        End Get
        Set(ByVal value As Boolean)
            _Cancel = value
        End Set
    End Property

    Private Sub ProgressWaitMessage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is on, so Escape reaches the form even when a child control has focus.
        If e.KeyCode = Keys.Escape Then Me._Cancel = True
    End Sub

    Private Sub ProgressWaitMessage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Refresh()
    End Sub

    ''' <summary>
    ''' Hides the form only. Cancel is not set here.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Hide()
    End Sub

End Class
