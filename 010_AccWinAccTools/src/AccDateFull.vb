' A composite date-entry control: an inner AccDate text box holds the date, while a date picker, a
' scroll bar, a context menu and a pop-up azCalendar form all edit that same value. IsShamsi
' chooses which editor is visible: the panel holding the text box, or the date picker. Most public
' members forward to the text box. Edits pass between the text box and the picker through their
' change handlers, each of which compares Georgian values before writing, so the two do not keep
' re-triggering each other. The calendar pop-up is created on demand, placed beside the control,
' and disposed when toggled off or deactivated.
Imports System.ComponentModel
Imports DorraTia,
        Telerik.WinControls,
        Telerik.WinControls.UI

<System.AttributeUsage(System.AttributeTargets.All, Inherited:=True, AllowMultiple:=False)>
<System.CLSCompliant(True)>
Public Class AccDateFull
    ''' <summary>
    ''' Backing field for IsShamsi; defaulting to True means the text-box panel is the visible
    ''' editor until a caller changes it.
    ''' </summary>
    Private vIsShamsi As Boolean = True
    Private newPropertyValue As String
    Public Property IsShamsi As Boolean
        Get
            Return vIsShamsi
        End Get
        Set(ByVal value As Boolean)
            vIsShamsi = value
            ' The setter only swaps visibility; txtPerDate.Shamsi is assigned in the constructor
            ' alone.
            pnlPer.Visible = IsShamsi
            dtpDate.Visible = Not IsShamsi
        End Set
    End Property
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        pnlPer.Visible = IsShamsi
        dtpDate.Visible = Not IsShamsi
        txtPerDate.Shamsi = IsShamsi
    End Sub
    ''' <summary>
    ''' Raised from txtDate_TextChanged on every text change of the inner box, after the picker has
    ''' been synchronised.
    ''' </summary>
    Public Event TextChanged As DateFullTextChangedHandler
    Public Property GeorgianStr() As String
        Get
            Return txtPerDate.GeorgianStr
        End Get
        Set(ByVal Value As String)
            ' An exception from the inner control is swallowed and only beeps, so callers never
            ' see a failure; GeorgianValue and Mask setters behave the same way.
            Try
                txtPerDate.GeorgianStr = Value
            Catch ex As Exception
                Beep()
            End Try
        End Set
    End Property
    Public Property GeorgianValue() As Date
        Get
            Return txtPerDate.GeorgianValue
        End Get
        Set(ByVal Value As Date)
            Try
                txtPerDate.GeorgianValue = Value
            Catch ex As Exception
                Beep()
            End Try
        End Set
    End Property
    Public Property Mask As String
        Get
            Return txtPerDate.Mask
        End Get
        Set(value As String)
            Try
                txtPerDate.Mask = value
            Catch ex As Exception
                Beep()
            End Try
        End Set
    End Property
    ''' <summary>
    ''' These six date-arithmetic methods forward to the inner box with a default step of one unit.
    ''' </summary>
    Public Sub SubDay(Optional ByVal nDay As Integer = 1)
        txtPerDate.SubDay(nDay)
    End Sub
    Public Sub AddDay(Optional ByVal nDay As Integer = 1)
        txtPerDate.AddDay(nDay)
    End Sub
    Public Sub SubMonth(Optional ByVal nMonth As Integer = 1)
        txtPerDate.SubMonth(nMonth)
    End Sub
    Public Sub AddMonth(Optional ByVal nMonth As Integer = 1)
        txtPerDate.AddMonth(nMonth)
    End Sub
    Public Sub SubYear(Optional ByVal nYear As Integer = 1)
        txtPerDate.SubYear(nYear)
    End Sub
    Public Sub AddYear(Optional ByVal nYear As Integer = 1)
        txtPerDate.AddYear(nYear)
    End Sub
    <System.ComponentModel.Category("Behavior")>
    Public Property [ReadOnly] As Boolean
        Get
            Return txtPerDate.ReadOnly
        End Get
        Set(value As Boolean)
            ' Read-only also disables the calendar button and the scroll bar, so neither can
            ' change the date while the text is locked.
            txtPerDate.ReadOnly = value
            btnShowCalendar.Enabled = Not value
            hsScroll.Enabled = Not value
        End Set
    End Property
    Public Overrides Property Text As String
        Get
            Return txtPerDate.Text
        End Get
        Set(ByVal value As String)
            txtPerDate.Text = value
        End Set
    End Property
    Public Sub SelectAll()
        txtPerDate.SelectAll()
    End Sub
    Private Sub hsScroll_Scroll(sender As Object, e As ScrollEventArgs) Handles hsScroll.Scroll
        ' The scroll bar acts as a day stepper: with Value at 1 and NewValue 2, AddDay receives 1
        ' - 2 = -1.
        If hsScroll.Value <> e.NewValue Then
            txtPerDate.AddDay(hsScroll.Value - e.NewValue)
            txtPerDate.Focus()
        End If
        ' Resetting NewValue to 1 keeps the thumb in place, so each later scroll step yields a
        ' fresh difference from 1.
        e.NewValue = 1
    End Sub
    ''' <summary>
    ''' This handler and btnNextDoc_Click have no Handles clause; they run only when the day menu
    ''' items call them.
    ''' </summary>
    Private Sub btnPrevDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPerDate.SubDay(1)
        txtPerDate.Focus()
    End Sub
    Private Sub btnNextDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPerDate.AddDay(1)
        txtPerDate.Focus()
    End Sub
    Private Sub miLastDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miLastDoc.Click
        ' Clearing the text raises txtDate_TextChanged, which still raises this control's
        ' TextChanged event.
        txtPerDate.Text = ""
        txtPerDate.Focus()
    End Sub
    Private Sub miToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miToday.Click
        txtPerDate.DateValue = New PersianDate
        ' Reassigning the Georgian value with its Date part drops any time-of-day left by the new
        ' PersianDate.
        txtPerDate.GeorgianValue = txtPerDate.GeorgianValue.Date
        txtPerDate.Focus()
    End Sub
    Private Sub miNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNextDay.Click
        btnNextDoc_Click(sender, e)
        txtPerDate.Focus()
    End Sub
    Private Sub miPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrevDay.Click
        btnPrevDoc_Click(sender, e)
        txtPerDate.Focus()
    End Sub
    Private Sub miNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNextMonth.Click
        txtPerDate.AddMonth(1)
        txtPerDate.Focus()
    End Sub
    Private Sub miPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrevMonth.Click
        txtPerDate.SubMonth(1)
        txtPerDate.Focus()
    End Sub
    Private Sub miNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNextYear.Click
        txtPerDate.AddYear(1)
        txtPerDate.Focus()
    End Sub
    Private Sub miPrevYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrevYear.Click
        txtPerDate.SubYear(1)
        txtPerDate.Focus()
    End Sub
    Private Sub btnPrevDay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtPerDate.Focus()
        txtPerDate.SelectAll()
    End Sub
    ''' <summary>
    ''' Reports focus from the inner text box, since that is where keyboard input lands.
    ''' </summary>
    Public Overrides ReadOnly Property Focused As Boolean
        Get
            Return txtPerDate.Focused
        End Get
    End Property
    Public Property DateValue As PersianDate
        Get
            Return txtPerDate.DateValue
        End Get
        Set(value As PersianDate)
            ' Dates with a year of zero or less are ignored silently; otherwise the picker is
            ' updated only when its value differs.
            If value.Year > 0 Then
                txtPerDate.DateValue = value
                If txtPerDate.DateValue.GeorgianValue <> dtpDate.Value Then dtpDate.Value = txtPerDate.DateValue.GeorgianValue
            End If
        End Set
    End Property
    Private Sub AccDateFull_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
    End Sub

    Private Sub hsScroll_GotFocus(sender As Object, e As EventArgs) Handles hsScroll.GotFocus
        txtPerDate.Focus()
    End Sub

    Private Sub AccDateFull_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        txtPerDate.SelectAll()
    End Sub

    ''' <summary>
    ''' Held between clicks so the button can toggle the pop-up; it is disposed rather than cleared,
    ''' so IsDisposed marks a closed calendar.
    ''' </summary>
    Private WithEvents frmCalendar As azCalendar
    Private Sub btnShowCalendar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowCalendar.Click, miShowCalendar.Click
        ' A live calendar means this click closes it; otherwise a new one is built and shown.
        If frmCalendar IsNot Nothing AndAlso Not frmCalendar.IsDisposed Then
            frmCalendar.Close()
            frmCalendar.Dispose()
        Else

            frmCalendar = New azCalendar
            ' The pop-up opens to the left of the control, top-aligned. Example: control at screen
            ' x = 100, calendar width 250 gives left -150, past a work-area left of 0, so it moves
            ' to 100 + Width. If it overruns the bottom, it is raised by its own height.
            Dim pLoc As Point = PointToScreen(New Point(0, 0))
            frmCalendar.Top = pLoc.Y
            frmCalendar.Left = pLoc.X - frmCalendar.Width
            If frmCalendar.Left < Screen.FromControl(Me).WorkingArea.Left Then
                frmCalendar.Left = pLoc.X + Width
            End If
            If frmCalendar.Top + frmCalendar.Height > Screen.FromControl(Me).WorkingArea.Bottom Then
                frmCalendar.Top = pLoc.Y - frmCalendar.Height
            End If

            ' The final border style is None with no caption or control box, giving a bare
            ' drop-down look; Owner ties it to the hosting form.
            frmCalendar.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            frmCalendar.Text = ""
            frmCalendar.ControlBox = False
            frmCalendar.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            frmCalendar.Owner = FindForm()
            frmCalendar.Show(txtPerDate.DateValue.GeorgianValue, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' A date the picker rejects triggers a message showing that date formatted per IsShamsi, but
    ''' the text box is still set to it below.
    ''' </summary>
    Private Sub frmCalendar_DateChanged(ByVal sender As Object, ByVal e As azCalendar.DateChangedEventClass) Handles frmCalendar.DateChanged
        If e.NewDate.GeorgianValue <> dtpDate.Value Then
            Try
                dtpDate.Value = e.NewDate.GeorgianValue
            Catch ex As Exception
                DalsaTor.Show("تاریخ " & e.NewDate.Value(IsShamsi, False, False, "/") & " قابل قبول نیست.")
            End Try
        End If
        txtPerDate.DateValue = e.NewDate
    End Sub

    Private Sub frmCalendar_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmCalendar.Deactivate
        ' Losing activation closes the pop-up, except when the left button is down over the
        ' calendar button; that click then reaches btnShowCalendar_Click, which does the closing,
        ' so one click does not close and reopen it.
        If frmCalendar IsNot Nothing AndAlso Not frmCalendar.IsDisposed AndAlso Not (Control.MouseButtons = Windows.Forms.MouseButtons.Left AndAlso btnShowCalendar.RectangleToScreen(btnShowCalendar.ClientRectangle).Contains(Control.MousePosition)) Then
            frmCalendar.Close()
            frmCalendar.Dispose()
        End If
    End Sub

    Private Sub txtDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerDate.TextChanged
        ' The picker is synced only for years above 1300; the event is raised either way.
        If txtPerDate.DateValue.Year > 1300 AndAlso txtPerDate.DateValue.GeorgianValue <> dtpDate.Value Then
            dtpDate.Value = txtPerDate.DateValue.GeorgianValue
        End If
        RaiseEvent TextChanged(Me, New DateFullTextChangedEvent)
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        ' The inequality check stops the picker and text box from updating each other in a loop.
        If txtPerDate.DateValue.GeorgianValue <> dtpDate.Value Then
            txtPerDate.DateValue.GeorgianValue = dtpDate.Value
        End If
    End Sub
    ''' <summary>
    ''' Exposes the inner AccDate directly, for members this wrapper does not forward.
    ''' </summary>
    Public ReadOnly Property txtDatex() As AccDate
        Get
            Return txtPerDate
        End Get
    End Property
    Private Sub AccDateFull_FontChanged(sender As Object, e As EventArgs) Handles Me.FontChanged
        ' sender is this control, so its font and style are copied to the text box and then shared
        ' with the picker.
        txtPerDate.Font = New Font(CType(sender, AccDateFull).Font, CType(sender, AccDateFull).Font.Style)
        dtpDate.Font = txtPerDate.Font
    End Sub

    <DebuggerStepThrough()>
    Public Class DateFullTextChangedEvent
        Inherits EventArgs
        Public Sub New()
        End Sub
    End Class
    Public Delegate Sub DateFullTextChangedHandler(sender As Object, e As DateFullTextChangedEvent)
End Class 
