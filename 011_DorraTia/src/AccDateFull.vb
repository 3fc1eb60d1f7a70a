Imports System.ComponentModel
Public Class AccDateFull

    ''' <summary>
    ''' These members pass straight through to the inner text box.
    ''' </summary>
    Public Sub SubDay(Optional ByVal nDay As Integer = 1)
        txtDate.SubDay(nDay)
    End Sub

    Public Sub AddDay(Optional ByVal nDay As Integer = 1)
        txtDate.AddDay(nDay)
    End Sub

    Public Sub SubMonth(Optional ByVal nMonth As Integer = 1)
        txtDate.SubMonth(nMonth)
    End Sub

    Public Sub AddMonth(Optional ByVal nMonth As Integer = 1)
        txtDate.AddMonth(nMonth)
    End Sub

    Public Sub SubYear(Optional ByVal nYear As Integer = 1)
        txtDate.SubYear(nYear)
    End Sub

    Public Sub AddYear(Optional ByVal nYear As Integer = 1)
        txtDate.AddYear(nYear)
    End Sub

    <Category("Behavior")> _
    Public Property [ReadOnly]() As Boolean
        Get
            Return txtDate.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' The button and scroll bar are disabled together with the text box, so neither of
            ' them can change a read-only date.
            txtDate.ReadOnly = value
            btnShowCalendar.Enabled = Not value
            hsScroll.Enabled = Not value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return txtDate.Text
        End Get
        Set(ByVal value As String)
            txtDate.Text = value
        End Set
    End Property

    Public Sub SelectAll()
        txtDate.SelectAll()
    End Sub


    ''' <summary>
    ''' The scroll bar is only a pair of arrows. Value is reset to 1 on every event, so each press
    ''' is measured against 1. The left arrow gives 1 - 0 = +1 day and the right arrow gives 1 - 2 =
    ''' -1 day.
    ''' </summary>
    Private Sub hsScroll_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsScroll.Scroll
        If hsScroll.Value <> e.NewValue Then
            txtDate.AddDay(hsScroll.Value - e.NewValue)
            txtDate.Focus()
        End If

        ' Putting the thumb back at 1 keeps it off both ends, so both arrows always produce a
        ' change.
        e.NewValue = 1
    End Sub

    Private Sub btnPrevDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txtDate.SubDay(1)
        txtDate.Focus()
    End Sub

    Private Sub btnNextDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txtDate.AddDay(1)
        txtDate.Focus()
    End Sub

    Private Sub miLastDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLastDoc.Click
        txtDate.Text = ""
        txtDate.Focus()
    End Sub

    Private Sub miToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miToday.Click
        txtDate.DateValue = New PersianDate
        txtDate.Focus()
    End Sub

    Private Sub miNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNextDay.Click
        btnNextDoc_Click(sender, e)
        txtDate.Focus()
    End Sub

    Private Sub miPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrevDay.Click
        btnPrevDoc_Click(sender, e)
        txtDate.Focus()
    End Sub

    Private Sub miNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNextMonth.Click
        txtDate.AddMonth(1)
        txtDate.Focus()
    End Sub

    Private Sub miPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrevMonth.Click
        txtDate.SubMonth(1)
        txtDate.Focus()
    End Sub

    Private Sub miNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNextYear.Click
        txtDate.AddYear(1)
        txtDate.Focus()
    End Sub

    Private Sub miPrevYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrevYear.Click
        txtDate.SubYear(1)
        txtDate.Focus()
    End Sub

    Private Sub btnPrevDay_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtDate.Focus()
        txtDate.SelectAll()
    End Sub


    ''' <summary>
    ''' Focus is reported from the inner text box, which is the only part meant to hold it.
    ''' </summary>
    Public Overrides ReadOnly Property Focused() As Boolean
        Get
            Return txtDate.Focused
        End Get
    End Property

    Public Property DateValue() As PersianDate
        Get
            Return txtDate.DateValue
        End Get
        Set(ByVal value As PersianDate)
            txtDate.DateValue = value
        End Set
    End Property

    Private Sub AccDateFull_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged

    End Sub

    ''' <summary>
    ''' Focus is sent back to the text box so typing always reaches the date field.
    ''' </summary>
    Private Sub hsScroll_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsScroll.GotFocus
        txtDate.Focus()
    End Sub

    Private Sub AccDateFull_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        txtDate.SelectAll()
    End Sub

#Region "Calendar"
    Private WithEvents frmCalendar As azCalendar
    ''' <summary>
    ''' The button and menu item both toggle the pop-up. A second use closes and disposes it instead
    ''' of opening another.
    ''' </summary>
    Private Sub btnShowCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowCalendar.Click, miShowCalendar.Click
        If frmCalendar Is Nothing OrElse frmCalendar.IsDisposed Then

            frmCalendar = New azCalendar

            Dim pt As System.Drawing.Point = Me.PointToScreen(New Point(0, 0))
            frmCalendar.Top = pt.Y
            ' The pop-up opens to the left of the control. It moves to the right side if it would
            ' start off screen, and above the control if it would run past the working area's
            ' height.
            frmCalendar.Left = pt.X - frmCalendar.Width
            If frmCalendar.Left < 0 Then
                frmCalendar.Left = pt.X + Me.Width
            End If
            If frmCalendar.Top + frmCalendar.Height > System.Windows.Forms.Screen.FromControl(Me).WorkingArea.Height Then
                frmCalendar.Top = pt.Y - frmCalendar.Height
            End If
            frmCalendar.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            frmCalendar.Text = ""
            frmCalendar.ControlBox = False

            ' With its owner set, the pop-up stays above the form that holds this control.
            frmCalendar.Owner = Me.FindForm

            frmCalendar.Show(txtDate.DateValue.GeorgianValue)
        Else
            frmCalendar.Close()
            frmCalendar.Dispose()
        End If
    End Sub

    Private Sub frmCalendar_DateChanged(ByVal sender As Object, ByVal e As DorraTia.azCalendar.DateChangedEventClass) Handles frmCalendar.DateChanged

        txtDate.DateValue = e.NewDate

    End Sub


    ''' <summary>
    ''' The pop-up closes once it loses activation. The check skips a form that is already disposed.
    ''' </summary>
    Private Sub frmCalendar_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmCalendar.Deactivate
        If Not frmCalendar Is Nothing AndAlso Not frmCalendar.IsDisposed Then
            frmCalendar.Close()
            frmCalendar.Dispose()
        End If
    End Sub
#End Region
End Class
