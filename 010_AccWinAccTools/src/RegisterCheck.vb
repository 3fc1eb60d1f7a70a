' Licenses the program per machine by turning WMI hardware properties into a digit-only computer
' code and checking a user's register code against it. A valid code yields a 4-digit access
' number, which is turned into a 14-letter A/B feature string stored in SharedData.SystemAccess.
' CheckRegisteration is the startup entry point. It keeps install and last-run timestamps under
' the current user's AW registry key, allows a silent period and then an evaluation period, and
' shows this form when needed. The form's OK button calls Register, which validates the code
' again, stamps the features into a copy of AccTools.dll and saves the code through SaveSetting.
Imports AccData
Imports DorraTia
Imports System.Security.Permissions
Imports System.Management
Imports System.IO
Imports AccWin

Public Class RegisterCheck

   <Flags()>
   Enum AccessFlags
      BaseAccounting = 1
      SellFactor = 2
      Warehouse = 4
      IndWarehouse = 8
      Cheque = 16
      MultiSystem = 32
      Farm = 64
      Factor = 128
      NewTax = 256
      Chicken = 512
      UseDolar = 1024
      Payroll = 2048
      CDC = 4096
      Joojeh = 8192
   End Enum

   ''' <summary>
   ''' The days with no prompt (PreEvaluDays) and the days after that with a prompt (EvaluDays) are
   ''' added together to find the evaluation end. With both at 30, a trial ends 60 days after
   ''' InstallDate.
   ''' </summary>
   Private Shared EvaluDays As Integer = 30
   Private Shared PreEvaluDays As Integer = 30
   Private Shared ReadOnly AppName As String = "AW"
   ''' <summary>
   ''' An empty string means "not registered"; RegisterCheck_Load and CheckRegisteration test its
   ''' length.
   ''' </summary>
   Private Shared RegKey As String = ""
   ''' <summary>
   ''' Set as a side effect of each GetAccess call that passes the first checksum, from the code's
   ''' 5-digit date prefix via ExTar.
   ''' </summary>
   Private Shared RegisterDate As Date
   Private TimerTick As Short = 0
   ''' <summary>
   ''' Per-position digit key used by Encode and Decode; strings passed to them must be no longer
   ''' than this key.
   ''' </summary>
   Private Shared ReadOnly MyStr As String = "0000000000000000000000000000000000"
   Private Const Empty As String = "00000000000"
   ''' <summary>
   ''' Used by CreateComputerCode when Processor1 reports no processor id.
   ''' </summary>
   Private Const BadValue As String = "0000000000000000"
   ''' <summary>
   ''' When the RegisterKey setter receives exactly this value, it starts the re-registration path.
   ''' </summary>
   Private Const NullValue As String = "000000000000000000"

   Public Shared Property EvaluationDays() As Integer
      Get
         Return EvaluDays
      End Get
      Set(ByVal Value As Integer)
         EvaluDays = Value
      End Set
   End Property

   Public Shared Property PreEvaluationDays() As Integer
      Get
         Return PreEvaluDays
      End Get
      Set(ByVal Value As Integer)
         PreEvaluDays = Value
      End Set
   End Property

   ''' <summary>
   ''' Days left in the evaluation, measured from InstallDate plus both period lengths. For example,
   ''' installed 50 days ago with 30 + 30 days gives 10. A negative result means the trial expired
   ''' that many days ago. Any exception gives -1.
   ''' </summary>
   Public Shared ReadOnly Property RemEvaluationDays() As Integer
      Get
         Dim DT1, DT2 As Long
         Dim MySpan As TimeSpan
         Try
            ' Starts a timing check: reading the registry and computing the span must finish
            ' within 30,000,000 ticks (3 seconds).
            DT1 = Now.Ticks

            Dim key As Microsoft.Win32.RegistryKey
            key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppName)
            ' A missing value reads as 0, which FromBinary turns into the year 1, so the span is
            ' hugely negative.
            DT2 = key.GetValue("InstallDate", 0)
            MySpan = (Date.FromBinary(DT2).AddDays(PreEvaluationDays + EvaluationDays).Subtract(Date.Now))
            DT1 = Now.Ticks - DT1
            If DT1 > 30000000 Then
               ' Dividing by zero gives infinity, and CLng then throws an OverflowException. The
               ' Catch turns this into -1, so a slow read counts as an expired trial.
               DT1 = CLng(DT1 / 0)
            End If
            ' Once the install-based span has run out, an UpdateDate value (if any) restarts the
            ' count. Without one, the InstallDate value is reused and the result stays negative.
            If MySpan.Days < 0 Then
               DT2 = key.GetValue("UpdateDate", DT2)
               MySpan = (Date.FromBinary(DT2).AddDays(PreEvaluationDays + EvaluationDays).Subtract(Date.Now))
            End If
            Return MySpan.Days
         Catch ex As Exception
            Return (-1)
         End Try
      End Get
   End Property

   ''' <summary>
   ''' Setting the key validates it against the new-style computer code only. On success it stores
   ''' the key and publishes the feature string to SharedData.SystemAccess. Parse errors from
   ''' GetAccess are not caught here, so they reach the caller.
   ''' </summary>
   Public Shared Property RegisterKey() As String
      Get
         Return RegKey
      End Get
      Set(ByVal value As String)
         Dim val As Integer

         ' Cleared first, so a rejected value leaves the program unregistered rather than keeping
         ' the previous key.
         RegKey = ""
         If value.Trim.Length > 0 Then
            val = GetAccess(value, True)
            If val > 0 Then
               RegKey = value
               ' From here on, value is reused for the feature string; RegKey already holds the
               ' original code.
               value = GetAccessStr(val)
               SharedData.SystemAccess = value
            Else
               If value = NullValue Then
                  val = ReRegister.InitReRegisteration()
                  If val >= 0 Then
                     ' Saved only when InitReRegisteration returns a non-negative result.
                     Interaction.SaveSetting("AccWin", "Register", "Value", "0000000000000000000")
                  End If
               End If
            End If
         End If
      End Set
   End Property

   ''' <summary>
   ''' Returns 1 when registered, 0 when the program may run unregistered (first run, silent period
   ''' or time left in the trial), and -1 when it must stop. A user who registers in the form also
   ''' gets 1.
   ''' </summary>
   Public Shared Function CheckRegisteration() As Integer

      Dim k As Microsoft.Win32.RegistryKey
      Dim DT1 As Long = 0
      Dim DT2 As Long
      Dim val As Integer
      Dim F As RegisterCheck
      Dim DR As System.Windows.Forms.DialogResult

      k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppName)
      Try
         DT1 = k.GetValue("ExecDate", 0)
      Catch ex As Exception

      End Try
      ' No ExecDate means this is the first run, so the About dialog must be accepted before
      ' anything else is checked.
      If DT1 = 0 Then
         Dim frmAbout As New AboutMe
         If frmAbout.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Return (-1)
         End If
      End If
      If RegisterKey.Length > 0 Then
         val = 0
         Try
            ' NewVersionOnly is False here, so a code issued for the legacy computer code is still
            ' accepted at startup. Exceptions are swallowed and leave val at 0, which falls
            ' through to the evaluation checks.
            val = GetAccess(RegisterKey, False)
         Catch ex As Exception

         End Try
         If val > 0 Then
            SharedData.SystemAccess = GetAccessStr(val)
            k.SetValue("ExecDate", Now.ToBinary)
            Return (1)
         End If
      End If

      ' The clock is treated as wound back when the last run is more than 2 days ahead of now.
      ' InstallDate is then moved back by the full evaluation length, so RemEvaluationDays becomes
      ' about 0 and the trial effectively ends.
      If DT1 <> 0 AndAlso Date.FromBinary(DT1).AddDays(-2) > Now Then
         DalsaTor.Show("لطفاً تاریخ رایانه خود را تنظیم نمایید")
         k.SetValue("InstallDate", Now.AddDays(-(PreEvaluationDays + EvaluationDays)).ToBinary)
      End If
      ' Stamped on every unregistered start, so the next run can repeat the clock check.
      k.SetValue("ExecDate", Now.ToBinary)

      DT2 = 0
      Try
         DT2 = k.GetValue("InstallDate", 0)
      Catch ex As Exception

      End Try
      ' The first unregistered run records the install time and is allowed.
      If DT2 = 0 Then
         k.SetValue("InstallDate", Now.ToBinary)
         Return (0)
      End If

      ' Within the silent period no form is shown. With defaults, installed 20 days ago is before
      ' day 30, so the result is 0.
      If Date.FromBinary(DT2).AddDays(PreEvaluationDays) > Now Then
         Return (0)
      End If

      ' Past the silent period the form is shown each start. For example, installed 40 days ago
      ' with 30 + 30 days gives RemEvaluationDays 20. Cancelling still returns 0, while cancelling
      ' after day 60 returns -1.
      F = New RegisterCheck
      DR = F.ShowDialog
      F.Dispose()
      If DR <> System.Windows.Forms.DialogResult.Yes Then
         If RemEvaluationDays >= 0 Then
            Return (0)
         End If
      End If
      If DR = System.Windows.Forms.DialogResult.Yes Then
         Return (1)
      End If
      Return (-1)

   End Function

   Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
      ' Reset first so the dialog stays open unless Register succeeds; Yes closes it and tells
      ' CheckRegisteration that registration happened.
      DialogResult = System.Windows.Forms.DialogResult.None
      Try
         Cursor = Cursors.WaitCursor
         If txtRegisterCode.Text.Trim.Length > 0 Then
            If Register(txtRegisterCode.Text.Trim) Then
               DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
         Else
            DalsaTor.Show("کد ثبت وارد نشده است.", "خطای 124")
         End If

      Catch ex As Exception
         ' Malformed input makes Integer.Parse or Substring throw inside GetAccess, and that ends
         ' up here.
         azExceptionShow.Show(ex, "", "احتمالاً کد ثبت صحیح نیست.")
      Finally
         Cursor = Cursors.Default
      End Try
   End Sub

   ''' <summary>
   ''' Checks the code against the new-style computer code only, stamps the features into
   ''' BAccTools.dll, then keeps the raw code under AccWin/Register/Value. Returns False if any step
   ''' fails; GetAccess has already shown its own message in that case.
   ''' </summary>
   Public Shared Function Register(s As String) As Boolean
      Dim Access As Integer

      Access = GetAccess(s, True)
      If Access > 0 Then
         If SaveRegisteration(Access) Then
            Interaction.SaveSetting("AccWin", "Register", "Value", s)
            DalsaTor.Show("<B>تنظیمات اولیه با موفقیت اعمال گردید." & vbCrLf &
                          vbCrLf &
                          "<RED>   توجه: «کد ثبت» خود را در محل مطمئنی ذخیره نمایید تا در صورت بروز مشکل برای ویندوز و نصب مجدد ویندوز و برنامه استفاده نمایید.   </RED>" & vbCrLf &
                          vbCrLf &
                          "بمنظور تکمیل مراحل انجام تنظیمات، باید برنامه مجدد اجرا شود.</B>", "توجه", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, System.Windows.Forms.RightToLeft.Yes, False)
            Return (True)
         End If
      End If
      Return (False)
   End Function

   Public Shared Property RegDate As Date
      Get
         Return RegisterDate
      End Get
      Set(value As Date)
         RegisterDate = value
      End Set
   End Property

   Public Shared ReadOnly Property MyStr1() As String
      Get
         Return (MyStr)
      End Get
   End Property

   ''' <summary>
   ''' Turns the 5-digit prefix of a decoded register code into a date. The number is (year - 1395)
   ''' * 500 + month * 40 + day, in the Persian calendar. For example, 1111 gives year 1397,
   ''' remainder 111, month 2 and day 31. Non-numeric text gives today.
   ''' </summary>
   Private Shared Function ExTar(s As String) As Date
      Dim i As Integer = 0
      Dim Y, M, d As Integer
      Dim D1 As PersianDate

      If Not Integer.TryParse(s, i) Then Return (Now.Date)
      Y = CInt(Math.Floor(i / 500) + 1395)
      i = i Mod 500
      M = CInt(Math.Floor(i / 40))
      d = i Mod 40
      D1 = New PersianDate(Y, M, d)
      Return (D1.GeorgianValue.Date)
   End Function

   ''' <summary>
   ''' Decoded code layout: digits 0-4 are the date, 5-6 hold the digit sum of everything from index
   ''' 7 on, and 7-9 hold a 2- or 3-digit checksum of the machine code. Digits 10-13 hold the access
   ''' number. Returns that number, or -1 after showing an error.
   ''' </summary>
   Public Shared Function GetAccess(ByVal RegisterStr As String, NewVersionOnly As Boolean) As Integer
      Dim Str As String = RegisterStr
      Dim Access As Integer
      Dim Err As Boolean
      Dim RetVal As String

      Str = Decode(Str)
      ' The first check is independent of the machine: the stored two digits must equal the digit
      ' sum of the rest of the code.
      If Integer.Parse(Str.Substring(5, 2)) <> CheckDigit(Str.Substring(7)) Then
         'ریجستری ثبت اشتباه شده است.
         DalsaTor.Show("کد ثبت صحیح نیست." & vbCrLf, "خطای 125")
         Return (-1)
      Else
         ' Holding Caps Lock and Alt selects the legacy computer code, but only when
         ' NewVersionOnly is False.
         If Not NewVersionOnly AndAlso My.Computer.Keyboard.CapsLock AndAlso My.Computer.Keyboard.AltKeyDown Then
            RetVal = Decode(CreateComputerCode)
         Else
            RetVal = CreateComputerCode2()
            RetVal = Decode(RetVal)
            ' Drops the CheckDigit1 digit that CreateComputerCode2 put in front.
            RetVal = RetVal.Substring(1)
         End If
         RegisterDate = ExTar(Str.Substring(0, 5))
         Str = Str.Substring(7)
         ' The comparison fails only if both the 2-digit and 3-digit readings differ. Substring(1,
         ' 4) skips the architecture digit. Example: machine digits "4821" sum to 15, so the code
         ' must start "15" after index 7.
         Err = Integer.Parse(Str.Substring(0, 2)) <> CheckDigit(RetVal.Substring(1, 4))
         Err = Err And (Integer.Parse(Str.Substring(0, 3)) <> CheckDigit(RetVal.Substring(1, 4)))
         If Not Err Then
            Access = Integer.Parse(Str.Substring(3, 4))
         Else
            ' Fallback for older codes: the same checksum is tried against the legacy
            ' processor-based computer code.
            If Not NewVersionOnly Then
               RetVal = Decode(CreateComputerCode)
               Err = Integer.Parse(Str.Substring(0, 2)) <> CheckDigit(RetVal.Substring(1, 4))
               Err = Err And (Integer.Parse(Str.Substring(0, 3)) <> CheckDigit(RetVal.Substring(1, 4)))
               If Not Err Then
                  Access = Integer.Parse(Str.Substring(3, 4))
               Else
                  DalsaTor.Show("کد ثبت صحیح نیست." & vbCrLf, "خطای 126")
                  Return (-1)
               End If
            Else
               DalsaTor.Show("کد ثبت صحیح نیست." & vbCrLf, "خطای 126")
               Return (-1)
            End If
         End If
         Return (Access)
      End If
   End Function

   ''' <summary>
   ''' Builds the 14-letter feature string in this fixed order; the fourth letter is always A and
   ''' the BaseAccounting bit is not read. For example, Access 6 (SellFactor + Warehouse) gives
   ''' "AABABBBBBBBBBB".
   ''' </summary>
   Public Shared Function GetAccessStr(Access As Integer) As String
      Dim s As String

      s = ""
      s &= CStr(IIf((Access And AccessFlags.SellFactor) > 0, "A", "B")) 'فروش
      s &= CStr(IIf((Access And AccessFlags.Warehouse) > 0, "A", "B")) 'شرکتی
      s &= CStr(IIf((Access And AccessFlags.Cheque) > 0, "A", "B")) 'چک
      s &= CStr("A") 'حسابداری
      s &= CStr(IIf((Access And AccessFlags.MultiSystem) > 0, "A", "B")) 'مجموعه
      s &= CStr(IIf((Access And AccessFlags.Farm) > 0, "A", "B")) 'زراعی
      s &= CStr(IIf((Access And AccessFlags.Factor) > 0, "A", "B"))  'فاکتور
      s &= CStr(IIf((Access And AccessFlags.IndWarehouse) > 0, "A", "B")) 'فردی
      s &= CStr(IIf((Access And AccessFlags.NewTax) > 0, "A", "B"))  'مالیات
      s &= CStr(IIf((Access And AccessFlags.Chicken) > 0, "A", "B"))  'مرغداری
      s &= CStr(IIf((Access And AccessFlags.UseDolar) > 0, "A", "B")) 'ارز
      s &= CStr(IIf((Access And AccessFlags.Payroll) > 0, "A", "B")) 'حقوق و دستمزد
      s &= CStr(IIf((Access And AccessFlags.CDC) > 0, "A", "B")) 'نوسازی
      s &= CStr(IIf((Access And AccessFlags.Joojeh) > 0, "A", "B")) 'جوجه
      Return (s)
   End Function

   ''' <summary>
   ''' Copies AccTools.dll byte by byte into BAccTools.dll, replacing any existing copy. It then
   ''' rewrites the feature letters stored after every match of a fixed marker in the copy. Returns
   ''' True even when no marker is found, and False after showing an error if any file step throws.
   ''' </summary>
   Private Shared Function SaveRegisteration(Access As Integer) As Boolean
      Dim f As System.IO.FileStream
      Dim b As Byte
      Dim rByte0 As Integer
      Dim rByte1 As Integer
      Dim rByte2 As Integer
      Dim rByte3 As Integer
      Dim rByte4 As Integer
      Dim rByte5 As Integer
      Dim rByte6 As Integer
      Dim rByte7 As Integer
      Dim rByte8 As Integer
      Dim rByte9 As Integer
      Dim rByte10 As Integer
      Dim rByte11 As Integer
      Dim rByte12 As Integer

      f = Nothing
      Try
         ' The source is opened read-only with FileShare.Read, so it can be copied even while
         ' another process has it open for reading.
         f = IO.File.Open(My.Application.Info.DirectoryPath & "\AccTools.dll", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
         Dim fw As IO.FileStream = IO.File.Open(My.Application.Info.DirectoryPath & "\BAccTools.dll", IO.FileMode.Create)
         fw.SetLength(0)
         While f.Position < f.Length
            fw.WriteByte(CByte(f.ReadByte))
         End While
         f.Close()
         fw.Close()
         f = IO.File.Open(My.Application.Info.DirectoryPath & "\BAccTools.dll", IO.FileMode.Open)
         While f.Position < f.Length
            b = CByte(f.ReadByte)
            ' The marker is a fixed byte sequence with a zero byte between its characters, so each
            ' letter after it takes two bytes.
            If b = 84 Then
               If f.ReadByte = 0 AndAlso
                     f.ReadByte = 104 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 105 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 115 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 32 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 105 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 115 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 32 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 97 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 32 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 84 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 101 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 115 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 116 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 46 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 46 AndAlso
                     f.ReadByte = 0 AndAlso
                     f.ReadByte = 46 Then

                  ' Reads 13 two-byte pairs and keeps the second byte of each pair. The letters
                  ' only need to be A or B to count as a feature block.
                  rByte0 = f.ReadByte
                  rByte0 = f.ReadByte
                  rByte12 = f.ReadByte
                  rByte12 = f.ReadByte
                  rByte11 = f.ReadByte
                  rByte11 = f.ReadByte
                  rByte1 = f.ReadByte
                  rByte1 = f.ReadByte
                  rByte10 = f.ReadByte
                  rByte10 = f.ReadByte
                  rByte9 = f.ReadByte
                  rByte9 = f.ReadByte
                  rByte2 = f.ReadByte
                  rByte2 = f.ReadByte
                  rByte3 = f.ReadByte
                  rByte3 = f.ReadByte
                  rByte4 = f.ReadByte
                  rByte4 = f.ReadByte
                  rByte5 = f.ReadByte
                  rByte5 = f.ReadByte
                  rByte6 = f.ReadByte
                  rByte6 = f.ReadByte
                  rByte7 = f.ReadByte
                  rByte7 = f.ReadByte
                  rByte8 = f.ReadByte
                  rByte8 = f.ReadByte
                  If (rByte0 = AscW("A"c) OrElse rByte0 = AscW("B"c)) AndAlso
                     (rByte12 = AscW("A"c) OrElse rByte12 = AscW("B"c)) AndAlso
                     (rByte11 = AscW("A"c) OrElse rByte11 = AscW("B"c)) AndAlso
                     (rByte1 = AscW("A"c) OrElse rByte1 = AscW("B"c)) AndAlso
                     (rByte10 = AscW("A"c) OrElse rByte10 = AscW("B"c)) AndAlso
                     (rByte9 = AscW("A"c) OrElse rByte9 = AscW("B"c)) AndAlso
                     (rByte2 = AscW("A"c) OrElse rByte2 = AscW("B"c)) AndAlso
                     (rByte3 = AscW("A"c) OrElse rByte3 = AscW("B"c)) AndAlso
                     (rByte4 = AscW("A"c) OrElse rByte4 = AscW("B"c)) AndAlso
                     (rByte5 = AscW("A"c) OrElse rByte5 = AscW("B"c)) AndAlso
                     (rByte6 = AscW("A"c) OrElse rByte6 = AscW("B"c)) AndAlso
                     (rByte7 = AscW("A"c) OrElse rByte7 = AscW("B"c)) AndAlso
                     (rByte8 = AscW("A"c) OrElse rByte8 = AscW("B"c)) Then
                     ' Steps back 18 bytes from the end of the pairs just read and writes 14
                     ' zero-plus-letter pairs. They follow the GetAccessStr order, except that the
                     ' fourth letter is B here.
                     f.Seek(-18, SeekOrigin.Current)
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.SellFactor) > 0, AscW("A"c), AscW("B"c)))) 'فروش
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Warehouse) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Cheque) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(AscW("B"c))) 'حسابداری
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.MultiSystem) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Farm) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Factor) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.IndWarehouse) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.NewTax) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Chicken) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.UseDolar) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Payroll) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.CDC) > 0, AscW("A"c), AscW("B"c))))
                     f.WriteByte(CByte(0))
                     f.WriteByte(CByte(IIf((Access And AccessFlags.Joojeh) > 0, AscW("A"c), AscW("B"c))))
                  End If
               End If
            End If
         End While
         f.Close()
         f = Nothing
         Return (True)
      Catch ex As Exception
         If f IsNot Nothing Then
            f.Close()
         End If
         azExceptionShow.Show(ex, "خطا در اعمال تنظیمات", "")
      End Try
      Return (False)
   End Function

   ''' <summary>
   ''' Blinks the note: for ticks 0-19, 40-59 and so on, each tick swaps maroon and the background
   ''' colour; for ticks 20-39, 60-79 and so on, it stays maroon. \ binds tighter than Mod, so tick
   ''' 25 gives 1 Mod 2 = 1.
   ''' </summary>
   Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
      TimerTick += CShort(1)

      If TimerTick \ 20 Mod 2 = 1 Then
         lblNote.ForeColor = Color.Maroon
      Else
         If lblNote.ForeColor = Color.Maroon Then
            lblNote.ForeColor = lblNote.BackColor
         Else
            lblNote.ForeColor = Color.Maroon
         End If
      End If

   End Sub

   ''' <summary>
   ''' Returns n zero characters, or an empty string when n is below 1; used as padding and as
   ''' default field values.
   ''' </summary>
   Private Shared Function MySpace(ByVal n As Integer) As String
      Dim s As String
      s = ""
      For i As Integer = 1 To n
         s &= "0"
      Next
      Return (s)
   End Function

   ''' <summary>
   ''' Builds a fixed-width hardware string from the first WMI instance of each class. The fields
   ''' are processor id (16), BIOS serial (7), first fixed disk's signature (9), baseboard serial
   ''' (24) and system UUID (36). Each field is cut or zero-padded to its width. If a query throws,
   ''' only the fields already added are returned.
   ''' </summary>
   Private Shared Function CreateUniqueID() As String
      Dim UniqueID As String = ""
      Dim mo As New ManagementObject
      Dim rv As String
      Dim mos As ManagementObjectSearcher

      rv = MySpace(16)
      mos = New ManagementObjectSearcher("select * from Win32_Processor")
      Try
         For Each mo In mos.Get()
            rv = CStr(mo.Properties("ProcessorID").Value)
            If rv Is Nothing Then
               ' A missing property gets a fixed filler of the field's width, so later fields keep
               ' their offsets.
               rv = ("1234567890123456")
            Else
               If rv.Length > 16 Then
                  rv = rv.Substring(0, 16)
               ElseIf rv.Length < 16 Then
                  rv = rv & MySpace(16 - rv.Length)
               End If
            End If
            Exit For
         Next
         UniqueID &= rv

         rv = MySpace(7)
         mos = New ManagementObjectSearcher("select * from Win32_Bios")
         For Each mo In mos.Get()
            rv = CStr(mo.Properties("SerialNumber").Value)
            If rv Is Nothing Then
               rv = ("1234567")
            ElseIf rv.Length > 7 Then
               rv = rv.Substring(0, 7)
            ElseIf rv.Length < 7 Then
               rv &= MySpace(7 - rv.Length)
            End If
            Exit For
         Next
         UniqueID &= rv

         rv = MySpace(9)
         mos = New ManagementObjectSearcher("select * from Win32_DiskDrive")
         For Each mo In mos.Get()
            ' Only fixed media count; drives without a signature are skipped. If no fixed drive
            ' exists, the 9 zeros from MySpace remain.
            If mo("MediaType") IsNot Nothing AndAlso CStr(mo("MediaType")).Contains("Fixed") Then
               rv = CStr(mo.Properties("Signature").Value)
               If rv Is Nothing Then Continue For
               If rv.Length > 9 Then
                  rv = rv.Substring(0, 9)
               ElseIf rv.Length < 9 Then
                  rv &= MySpace(9 - rv.Length)
               End If
               Exit For
            End If
         Next
         If rv Is Nothing Then
            rv = ("123456789")
         End If
         UniqueID &= rv

         rv = MySpace(24)
         mos = New ManagementObjectSearcher("select * from Win32_BaseBoard")
         For Each mo In mos.Get()
            rv = CStr(mo.Properties("SerialNumber").Value)
            If rv Is Nothing Then
               rv = ("123456789012345678901234")
            ElseIf rv.Length > 24 Then
               rv = rv.Substring(0, 24)
            ElseIf rv.Length < 24 Then
               rv &= MySpace(24 - rv.Length)
            End If
            Exit For
         Next
         UniqueID &= rv

         rv = MySpace(36)
         mos = New ManagementObjectSearcher("select * from Win32_ComputerSystemProduct")
         For Each mo In mos.Get()
            rv = CStr(mo.Properties("UUID").Value)
            If rv Is Nothing Then
               rv = ("123456789012345678901234567890123456")
            ElseIf rv.Length > 36 Then
               rv = rv.Substring(0, 36)
            ElseIf rv.Length < 36 Then
               rv &= MySpace(36 - rv.Length)
            End If
            Exit For
         Next
         UniqueID &= rv
      Catch ex As Exception
         azExceptionShow.Show(ex, "خطا در ثبت برنامه", "برای خواندن اطلاعات ثبت برنامه مشکل پیش بینی نشده بوجود آمده است." & vbCrLf & mos.Query.QueryString)
      End Try
      Return (UniqueID)
   End Function

   ''' <summary>
   ''' Returns 7 digits from the first BIOS serial number that has a value. Digits are kept as they
   ''' are. Any other character becomes the second digit of its upper-case character code, so 'A'
   ''' (65) gives 5. Short results are zero-padded, and an empty result gives 7 zeros.
   ''' </summary>
   Private Shared Function SecondComputerCode() As String
      Dim mo As New ManagementObject
      Dim mos As ManagementObjectSearcher
      Dim PSN As String

      PSN = ""
      mos = New ManagementObjectSearcher("select * from Win32_Bios")
      Try
         For Each mo In mos.Get()
            If mo Is Nothing Then
               DalsaTor.Show("Share is nothing")
            ElseIf mo.Properties Is Nothing Then
               DalsaTor.Show("Share.Properties is nothing")
            ElseIf mo.Properties.Count <= 0 Then
               DalsaTor.Show("Share.Properties.Count is Zero")
            ElseIf mo.Properties("SerialNumber") Is Nothing Then
               DalsaTor.Show("share.Properties.Item(SerialNumber) nothing")
            Else
               If mo.Properties("SerialNumber").Value Is Nothing Then Continue For
               For Each c As Char In CStr(mo.Properties("SerialNumber").Value).ToCharArray
                  Try
                     ' Throws FormatException for non-digits, which sends the character to the
                     ' catch branch.
                     Convert.ToUInt64(CStr(c), 10)
                     PSN &= CStr(c)
                  Catch ex As Exception
                     PSN &= Convert.ToString(AscW(Char.ToUpper(c)), 10).Substring(1, 1)
                  End Try
               Next
               If PSN.Length > 7 Then
                  PSN = PSN.Substring(0, 7)
               ElseIf PSN.Length < 7 Then
                  PSN &= MySpace(7 - PSN.Length)
               End If
               Exit For
            End If
         Next
      Catch ex As Exception
         azExceptionShow.Show(ex, "خطا در ثبت برنامه", "برای خواندن اطلاعات ثبت برنامه مشکل پیش بینی نشده بوجود آمده است.")
      End Try

      If PSN = "" Then
         PSN = MySpace(7)
      End If
      Return (PSN)

   End Function

   ''' <summary>
   ''' Produces the new-style computer code. It sums the character codes of CreateUniqueID and
   ''' appends the 7 BIOS digits. This is wrapped in processor architecture, processor type and the
   ''' first two digits of the clock speed, then prefixed with a digital root and encoded.
   ''' </summary>
   Shared Function CreateComputerCode2() As String
      Dim UniqueID As String
      Dim UniqueID1 As Long = 0
      Dim UniqueID2 As ULong
      Dim Str As String

      UniqueID = CreateUniqueID()
      For Each ch As Char In UniqueID.ToCharArray
         UniqueID1 += AscW(ch)
      Next
      UniqueID = UniqueID1.ToString & SecondComputerCode()
      ' The string is all decimal digits, so reading it as hexadecimal always parses; longer than
      ' 16 digits would overflow.
      UniqueID2 = Convert.ToUInt64(UniqueID, 16)

      Str = CStr(UniqueID2)
      Str = Encode(Str)
      Str = Decode(Str)

      UniqueID2 = Convert.ToUInt64(UniqueID, 16)

      Dim v As New ManagementObject
      Dim v1 As ManagementObjectSearcher
      Dim PSN As String

      v1 = New ManagementObjectSearcher("select * from Win32_Processor")
      PSN = ""
      Try

         For Each v In v1.Get()
            ' Example: architecture 9, sum 4821, BIOS digits 1234567, type 3 and speed 3400 give
            ' "948211234567334". Its digital root is 8, so "8948211234567334" is encoded.
            PSN = CStr(v.Properties("Architecture").Value) & UniqueID & CStr(v.Properties("ProcessorType").Value) & CStr(v.Properties("MaxClockSpeed").Value).Substring(0, 2)
            Exit For
         Next
      Catch ex As Exception
         azExceptionShow.Show(ex, "خطا در ثبت برنامه", "برای خواندن اطلاعات ثبت برنامه مشکل پیش بینی نشده بوجود آمده است.")
      End Try

      If PSN.Length = 0 Then
         ' Fallback used when the WMI read gave nothing: the hex reading in decimal, with a
         ' leading 0 and three trailing zeros.
         PSN = 0 & Convert.ToUInt64(UniqueID, 16) & 0 & 0 & 0
      End If
      PSN = CStr(CheckDigit1(PSN)) & PSN
      Return Encode(PSN)
   End Function

   ''' <summary>
   ''' Legacy computer code: processor architecture, then the last 4 hex digits of the processor id
   ''' as a decimal number, then the maximum clock speed, encoded. For example, 9, "0A1F" (2591) and
   ''' 3400 give "925913400" before encoding.
   ''' </summary>
   Shared Function CreateComputerCode() As String
      Dim UniqueID As String
      Dim UniqueID1 As ULong
      Dim Str As String

      UniqueID = Processor1.ProcessorId
      If UniqueID Is Nothing OrElse UniqueID.Length = 0 Then
         UniqueID = BadValue
      End If
      UniqueID1 = Convert.ToUInt64(UniqueID, 16)

      Str = CStr(UniqueID1)
      Str = Encode(Str)
      Str = Decode(Str)

      UniqueID = UniqueID.Substring(UniqueID.Length - 4, 4)
      UniqueID1 = Convert.ToUInt64(UniqueID, 16)

      UniqueID = CStr(CInt(Processor1.Architecture)) & CStr(UniqueID1) & CStr(Processor1.MaxClockSpeed)

      Return Encode(UniqueID)
   End Function

   ''' <summary>
   ''' Subtracts the key digit at the same position from each digit, modulo 10, which reverses
   ''' Encode. "xxx" or any non-digit character returns the Empty constant instead of throwing.
   ''' </summary>
   Shared Function Decode(ByVal Str As String) As String
      Dim s As String
      Dim i As Short

      If Str = "xxx" Then Return (Empty)
      s = ""
      For n As Integer = 0 To Str.Length - 1
         If Not Short.TryParse(Str(n), i) Then Return (Empty)
         i = CShort(i - Convert.ToInt16(CStr(MyStr1(n)), 10))
         If i < 0 Then i += CShort(10)
         s = s & CStr(i)
      Next
      Return (s)
   End Function

   ''' <summary>
   ''' Adds the key digit at the same position to each digit, modulo 10. Both digits are at most 9,
   ''' so a single subtraction of 10 is enough. A non-digit character throws.
   ''' </summary>
   Shared Function Encode(ByVal Str As String) As String
      Dim s As String
      Dim n As ULong

      s = ""
      For i As Integer = 0 To Str.Length - 1
         n = Convert.ToUInt64(CStr(Str(i)), 10) + Convert.ToUInt64(CStr(MyStr1(i)), 10)
         If n > 9 Then
            n = n - 10
         End If
         s = s & CStr(n)
      Next
      Return (s)
   End Function

   ''' <summary>
   ''' Plain digit sum, for example "3705" gives 15; a non-digit throws and an empty string gives 0.
   ''' </summary>
   Shared Function CheckDigit(ByVal Str As String) As Integer
      Dim r As Integer

      r = 0
      For i As Integer = 0 To Str.Length - 1
         r += Integer.Parse(Str.Substring(i, 1))
      Next
      Return (r)
   End Function

   ''' <summary>
   ''' Digital root as a single character: 62 gives 6 + 2 = 8, repeated until one digit is left; an
   ''' empty string gives "0".
   ''' </summary>
   Shared Function CheckDigit1(ByVal Str As String) As Char
      Dim r As Integer

      r = 0
      For i As Integer = 0 To Str.Length - 1
         r += Integer.Parse(Str.Substring(i, 1))
      Next
      If r > 9 Then
         Return (CheckDigit1(CStr(r)))
      End If
      Return (CChar(r.ToString))
   End Function

   ''' <summary>
   ''' Shows either the registered state or the days left or overdue, then fills in the computer
   ''' code and the current register code.
   ''' </summary>
   Private Sub RegisterCheck_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
      Dim DT1 As Long
      Dim s As String

      DT1 = Now.Ticks
      If RegisterKey.Length > 0 Then
         lblNote.Text = "برنامه ثبت شده است. در صورت نیاز به افزایش امکانات، نیاز به ثبت مجدد است."
         lblNote.ForeColor = Color.DarkCyan
         btnCancel.Text = "خروج"
         Timer1.Enabled = False
      Else
         If RemEvaluationDays >= 0 Then
            lblNote.Text = "برای ثبت این برنامه " & RemEvaluationDays.ToString & " روز دیگر فرصت دارید."
            btnCancel.Text = "بعداً اقدام می‌کنم"
            Timer1.Enabled = True
         Else
            lblNote.Text = "مهلت استفاده از سیستم یکپارچه مدیریت مالی آلفا بصورت ثبت نشده " & (-RemEvaluationDays).ToString & " روز پیش پایان یافته است."
            btnCancel.Text = "خروج"
            Timer1.Enabled = True
         End If
      End If

      ' If this setup took more than 3 seconds, the exception aborts loading the form.
      DT1 = Now.Ticks - DT1
      If DT1 > 30000000 Then
         Throw New Exception(CStr(DT1))
      End If

      If My.Computer.Keyboard.CapsLock AndAlso My.Computer.Keyboard.AltKeyDown Then
         txtComputerCode.Text = CreateComputerCode()
      Else
         s = CreateComputerCode2()
         ' Inserts a dash every 4 characters. The offset i + i \ 4 accounts for dashes already
         ' inserted, and the loop bound is fixed from the original length. For example, 12 digits
         ' become "1234-5678-9012".
         For i As Integer = 0 To s.Length - 5 Step 4
            s = s.Substring(0, i + (i \ 4) + 4) + "-" + s.Substring(i + (i \ 4) + 4)
         Next
         txtComputerCode.Text = s
      End If
      txtRegisterCode.Text = RegisterKey
   End Sub

   Private Sub RegisterCheck_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
      Timer1.Enabled = False
      ' Resetting the counter makes the blink pattern start over the next time the form opens.
      TimerTick = 0
   End Sub

   ''' <summary>
   ''' Both link labels open the same support page in the default browser.
   ''' </summary>
   Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
      Process.Start("https://www.vendor-support.example")
   End Sub
   Private Sub Label5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label5.LinkClicked
      Process.Start("https://www.vendor-support.example")
   End Sub

   Private Sub btnCopyComputerCode_Click(sender As System.Object, e As System.EventArgs) Handles btnCopyComputerCode.Click
      Clipboard.SetText(txtComputerCode.Text)
   End Sub

   Private Sub btnPasteRegisterCode_Click(sender As System.Object, e As System.EventArgs) Handles btnPasteRegisterCode.Click
      ' Clipboard.GetText gives an empty string when the clipboard holds no text, which
      ' btnOk_Click then reports as a missing code.
      txtRegisterCode.Text = Clipboard.GetText
   End Sub

End Class
