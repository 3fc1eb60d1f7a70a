' Drives a periodic re-registration reminder that is scheduled through a binary date stored in the
' current user's registry under AppName. CheckReRegisteration reads that date, creating it through
' InitReRegisteration on first run. It returns without a dialog before the date, shows this form
' during the UpdateNoteDays window after it, and overwrites the saved register value once the
' window has passed. While open, the form shows the days left through RemUpdateNoteDays, blinks
' its note through Timer1, and shows a dash-grouped computer code that it also copies to the
' clipboard.
Imports System.Windows.Forms
Imports System.Management
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Public Class ReRegister
    ''' <summary>
    ''' Length in days of the reminder window that starts at the stored UpdateDate.
    ''' </summary>
    Private Shared UPDNoteDays As Integer = 20
    Public Shared Property UpdateNoteDays() As Integer
        Get
            Return UPDNoteDays
        End Get
        Set(ByVal value As Integer)
            UPDNoteDays = value
        End Set
    End Property

    ''' <summary>
    ''' Whole days left in the window: stored date plus UpdateNoteDays minus now. A date 5 days ago
    ''' with 20 window days gives 15. A missing value reads as 0, which FromBinary turns into
    ''' DateTime.MinValue, giving a hugely negative count. Any exception gives -1.
    ''' </summary>
    Public Shared ReadOnly Property RemUpdateNoteDays() As Integer
        Get
            Try


                Dim MinuteTicks As Long = Now.Ticks

                Dim appRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppName)
                Dim regUpdateDate As Long = CLng(appRegKey.GetValue("UpdateDate", 0))
                Dim d = DateTime.FromBinary(regUpdateDate)
                d = d.AddDays(UpdateNoteDays)
                Dim RegEx = d.Subtract(Date.Now)
                MinuteTicks = Now.Ticks - MinuteTicks
                ' 30,000,000 ticks of 100 ns is three seconds of elapsed time since the property
                ' started.
                If MinuteTicks > 30000000 Then
                    MinuteTicks = MinuteTicks / 0
                End If
                RemUpdateNoteDays = RegEx.Days

            Catch ex As Exception
                RemUpdateNoteDays = -1
            End Try
        End Get
    End Property
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The dialog result is reset to None before closing, so it does not report the OK button.
        Me.DialogResult = Windows.Forms.DialogResult.None
        Me.Close()
    End Sub

    Private TimerTick As Short = 0
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimerTick += 1
        ' Integer division binds tighter than Mod, so this is (TimerTick \ 20) Mod 2. During ticks
        ' 20–39, 60–79 and so on, the label stays maroon. Otherwise each tick swaps Maroon and
        ' Salmon and changes the opacity with it.
        If TimerTick \ 20 Mod 2 = 1 Then
            lblNote.ForeColor = Color.Maroon
        ElseIf lblNote.ForeColor = Color.Maroon Then
            lblNote.ForeColor = Color.Salmon
            Me.Opacity = 100.0
        Else
            lblNote.ForeColor = Color.Maroon
            Me.Opacity = 60.0
        End If
    End Sub
    ''' <summary>
    ''' Returns n zero characters, not spaces, and an empty string for n of zero or less. It is used
    ''' to pad fields to a fixed width.
    ''' </summary>
    Private Shared Function MySpace(ByVal n As Integer) As String
        Dim s As String = ""
        For i As Integer = 1 To n
            s &= "0"
        Next
        Return s
    End Function

    Private Shared RegKey As String = ""
    Private Shared AppName As String = "AW"
    ''' <summary>
    ''' Builds a fixed-width code from WMI hardware data, taking the first instance of each class.
    ''' The fields are processor ID (16), BIOS serial (7), fixed-disk signature (9), baseboard
    ''' serial (24) and product UUID (36), giving 92 characters in all. Longer values are cut and
    ''' shorter ones are zero-padded.
    ''' </summary>
    Private Shared Function CreateUniqueID() As String
        Dim ComputerCode As String = ""

        Dim SerialNumber As String
        Dim mo As ManagementObject = New ManagementObject()
        SerialNumber = MySpace(16)


        Dim Searcher As New ManagementObjectSearcher("select * from Win32_Processor")
        Try
            For Each mo In Searcher.Get()
                SerialNumber = mo.Properties("ProcessorID").Value
                If SerialNumber Is Nothing Then SerialNumber = "1234567890123456"
                If SerialNumber.Length > 16 Then
                    SerialNumber = SerialNumber.Substring(0, 16)
                ElseIf SerialNumber.Length < 16 Then
                    SerialNumber += MySpace(16 - SerialNumber.Length)
                End If
                Exit For
            Next
            ComputerCode += SerialNumber
            SerialNumber = MySpace(7)
            Searcher = New ManagementObjectSearcher("select * from Win32_Bios")
            For Each mo In Searcher.Get()
                SerialNumber = mo.Properties("SerialNumber").Value
                If SerialNumber Is Nothing Then SerialNumber = "1234567"
                If SerialNumber.Length > 7 Then
                    SerialNumber = SerialNumber.Substring(0, 7)
                ElseIf SerialNumber.Length < 7 Then
                    SerialNumber += MySpace(7 - SerialNumber.Length)
                End If
                Exit For
            Next
            ComputerCode += SerialNumber
            SerialNumber = MySpace(9)
            Searcher = New ManagementObjectSearcher("select * from Win32_DiskDrive")
            For Each mo In Searcher.Get()
                ' Only drives whose MediaType contains "Fixed" count, and drives without a
                ' signature are skipped. If none match, the field stays nine zeros.
                If CStr(mo.Item("MediaType")).Contains("Fixed") Then
                    SerialNumber = mo.Properties("Signature").Value
                    If SerialNumber Is Nothing Then Continue For
                    If SerialNumber.Length > 9 Then
                        SerialNumber = SerialNumber.Substring(0, 9)
                    ElseIf SerialNumber.Length < 9 Then
                        SerialNumber += MySpace(9 - SerialNumber.Length)
                    End If
                    Exit For

                End If
            Next
            If SerialNumber Is Nothing Then SerialNumber = "123456789"
            ComputerCode += SerialNumber
            SerialNumber = MySpace(24)
            Searcher = New ManagementObjectSearcher("select * from Win32_BaseBoard")
            For Each mo In Searcher.Get()
                SerialNumber = mo.Properties("SerialNumber").Value
                If SerialNumber Is Nothing Then SerialNumber = "123456789012345678901234"
                If SerialNumber.Length > 24 Then
                    SerialNumber = SerialNumber.Substring(0, 24)
                ElseIf SerialNumber.Length < 24 Then
                    SerialNumber += MySpace(24 - SerialNumber.Length)
                End If
                Exit For
            Next
            ComputerCode += SerialNumber

            SerialNumber = MySpace(36)
            Searcher = New ManagementObjectSearcher("select * from Win32_ComputerSystemProduct")
            For Each mo In Searcher.Get()
                SerialNumber = mo.Properties("UUID").Value
                If SerialNumber Is Nothing Then SerialNumber = "123456789012345678901234567890123456"
                If SerialNumber.Length > 36 Then
                    SerialNumber = SerialNumber.Substring(0, 36)
                ElseIf SerialNumber.Length < 36 Then
                    SerialNumber += MySpace(36 - SerialNumber.Length)
                End If
                Exit For
            Next
            ComputerCode += SerialNumber

        Catch ex As Exception
            ' On failure the message includes the query that was running, and the code built so
            ' far is still returned.
            DorraTia.azExceptionShow.Show(ex, "خطای ناشناخته", _
                        "برای خواندن اطلاعات ثبت برنامه مشکل پیش بینی نشده بوجود آمده است." & vbCrLf _
                         & Searcher.Query.QueryString)
        End Try
        Return ComputerCode
    End Function

    Private Sub ReRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim t2 As Long = Now.Ticks

        If RemUpdateNoteDays > 0 Then
            lblNote.Text = "برای دریافت شماره ثبت جدید " & RemUpdateNoteDays & " روز دیگر فرصت دارید."
        Else
            lblNote.Text = "برای دریافت شماره ثبت جدید دیگر فرصت ندارید. لطفا هر چه سریعتر اقدام نمایید."
        End If
        t2 = Now.Ticks - t2
        ' Same three-second limit as RemUpdateNoteDays, applied here to the two property reads
        ' above.
        If t2 > 30000000 Then
            Throw New Exception(t2)
        End If
        Timer1.Enabled = True
        Dim NewRegIndex = RegisterCheck.CreateComputerCode2
        Dim i As Integer
        ' The For bound is evaluated once from the original length, and each earlier dash shifts
        ' later positions by i \ 4. A 12-character code becomes "ABCD-EFGH-IJKL" (i = 0, 4). A
        ' 13-character code becomes "ABCD-EFGH-IJKL-M".
        For i = 0 To NewRegIndex.Length - 5 Step 4
            NewRegIndex = NewRegIndex.Substring(0, i + i \ 4 + 4) & "-" & _
            NewRegIndex.Substring(i + i \ 4 + 4)
        Next
        txtComputerCode.Text = NewRegIndex
        Clipboard.SetText(NewRegIndex)
        lblClipboard.Visible = True
    End Sub

    Private Sub ReRegister_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Timer1.Enabled = False
        ' Stops the blinking and resets the counter so that the next opening starts the cycle
        ' fresh.
        TimerTick = 0
    End Sub
    ''' <summary>
    ''' Stores a new UpdateDate 5 to 24 days from now, because rand.Next(0, 20) yields 0–19. Errors
    ''' are ignored, and since no value is returned, the function returns 0.
    ''' </summary>
    Public Shared Function InitReRegisteration() As Integer
        Dim appRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppName)
        Dim d As Long = 0
        Try
            Dim rand As New System.Random
            appRegKey.DeleteValue("UpdateDate", False)
            appRegKey.SetValue("UpdateDate", _
                 (Now.AddDays(rand.Next(0, 20) + 5).ToBinary))
        Catch ex As Exception
        End Try
    End Function
    Public Shared Function CheckReRegisteration() As Integer
        Dim appRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppName)
        Dim d As Long = 0
        Try
            Dim rand As New System.Random
            d = CLng(appRegKey.GetValue("UpdateDate", 0))
            ' A missing date means first run: the schedule is created and no reminder is shown
            ' yet.
            If d = 0 Then
                InitReRegisteration()
                Return 0
            End If
        Catch ex As Exception

        End Try
        ' Before the stored date, nothing happens.
        If DateTime.Compare(DateTime.FromBinary(d), Now) > 0 Then Return 0
        ' Once the stored date plus the window has passed, the saved register value is replaced
        ' with zeros and -1 is returned. For example, a date 25 days ago with a 20-day window ends
        ' here, while one 3 days ago falls through to the dialog with 17 days left.
        If DateTime.Compare(DateTime.FromBinary(d).AddDays(UpdateNoteDays), Now) < 0 Then

            ' Interaction.SaveSetting writes under the current user's "VB and VBA Program
            ' Settings" registry area.
            Interaction.SaveSetting("AccWin", "Register", "Value", "000000000000000000")
            Return -1
        End If
        Dim frm As New ReRegister
        Dim result = frm.ShowDialog
        frm.Dispose()
        Return 0
    End Function
End Class
