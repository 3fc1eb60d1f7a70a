' Shared helper routines for a desktop app: account-number format checks, spelling non-negative
' amounts as Persian words, choosing a readable text colour, beeps, editing one value in an XML
' config file, and evaluating typed arithmetic. Num2Alphabet calls Break, which cuts the rounded
' number into three-digit groups held in a TripletCollection, lowest group first. Each Triplet
' spells its own group, and Num2Alphabet joins the groups with the scale words in TMB. The only
' shared mutable state is the pair of default beep settings, which SystemBeep() and MultiBeep
' read.
Imports System.Data.OleDb
Imports System.Xml

Public Class Tools
#Region "Public Methods"

    ''' <summary>
    ''' Defaults used by the parameterless SystemBeep and MultiBeep. Console.Beep throws if the
    ''' frequency is outside 37–32767 Hz or the duration is not positive.
    ''' </summary>
    Public Shared SystemBeepFreq As Integer = 150
    Public Shared SystemBeepDuration As Integer = 50
    ''' <summary>
    ''' Scale word for each group position, indexed by group order: thousands at 1, millions at 2,
    ''' and so on. Index 0 is empty, so the lowest group gets no suffix.
    ''' </summary>
    Private Shared TMB() As String = {"", " هزار", " ميليون", " ميليارد", " تريليارد"}

    ''' <summary>
    ''' Checks only length, the leading digit and the two zeros just before the last character; the
    ''' other characters are not checked. Msg is written only when the result is False.
    ''' </summary>
    Public Shared Function CheckBankMelliPersonAccount(ByVal Account As String, ByRef Msg As String) As Boolean
        Account = Account.Trim

        If Account.Length <> 12 AndAlso Account.Length <> 13 Then
            Msg = "طول شماره حساب نادرست است. طول آن «" & Account.Length.ToString & "» است."
            Return False
        End If

        If Account.Length = 13 Then
            If Not Account.StartsWith("0") Then
                If Account.StartsWith("21") Then
                    Msg = "شماره حساب داده شده، يك حساب دولتي است."
                Else
                    Msg = "شماره حساب داده شده، صحيح نيست. بايد با صفر شروع شود."
                End If

                Return False
            End If

            ' With 13 characters the last index is 12, so indexes 10–11 are the pair just before
            ' it. The 12-character case below uses 9–10.
            If Account.Substring(10, 2) <> "00" Then
                Msg = "شماره حساب داده شده، صحيح نيست. بايد قبل از رقم آخر، 00 (دو صفر) باشد."
                Return False
            End If
        End If

        If Account.Length = 12 Then
            If Not Account.StartsWith("1") AndAlso Not Account.StartsWith("3") Then
                If Account.StartsWith("2") OrElse Account.StartsWith("4") Then
                    Msg = "شماره حساب داده شده، يك حساب سپرده است."
                Else
                    Msg = "شماره حساب داده شده، صحيح نيست. بايد با 1 يا 3 شروع شود."
                End If

                Return False
            End If

            If Account.Substring(9, 2) <> "00" Then
                Msg = "شماره حساب داده شده، صحيح نيست. بايد قبل از رقم آخر، 00 (دو صفر) باشد."
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns n zeros; zero or a negative n gives an empty string.
    ''' </summary>
    Public Shared Function Zeros(ByVal n As Integer) As String
        Dim s As String = ""
        For i As Integer = 1 To n
            s &= "0"
        Next
        Return s
    End Function

    Public Shared Function Font2Str4Print(ByVal f As Drawing.Font) As String
        ' Produces "name;boldFlag;size", e.g. "Tahoma;1;9". Size uses the current culture's
        ' decimal separator.
        Return f.Name & ";" & IIf(f.Bold, 1, 0).ToString & ";" & f.Size.ToString
    End Function

    Public Shared Function IdealTextColor(ByVal bg As Color) As Color
        Const threshold As Integer = 105
        ' Weighted luminance, 0–255. Yellow (255,255,0) gives 76.2 + 149.7 = 226, so 255 − 226 =
        ' 29 < 105 and the result is black. Pure blue gives 29, so 226 ≥ 105 and the result is
        ' white.
        Dim bgDelta As Integer = Convert.ToInt32((bg.R * 0.299) + (bg.G * 0.587) + (bg.B * 0.114))

        Return If((((255 - bgDelta) < threshold)), Color.Black, Color.White)
    End Function

    ''' <summary>
    ''' Typed wrapper over CollectionBase, so that For Each in Num2Alphabet yields Triplet items in
    ''' the order Break added them.
    ''' </summary>
    Private Class TripletCollection
        Inherits CollectionBase

        Default Public Property Item(ByVal Index As Integer) As Triplet
            Get
                Return List(Index)
            End Get

            Set(ByVal value As Triplet)
                List(Index) = value
            End Set
        End Property

        Public Function Add(ByVal value As Triplet) As Integer
            Return List.Add(value)
        End Function

        Public Function IndexOf(ByVal value As Triplet) As Integer
            Return List.IndexOf(value)
        End Function

        Public Sub Remove(ByVal value As Triplet)
            List.Remove(value)
        End Sub
    End Class

    Private Class Triplet
        Private _Value As String
        ''' <summary>
        ''' Word tables indexed by digit. Yekan holds units 1–9, Dakghan1 holds 10–19 indexed by the
        ''' units digit, Dakghan2 holds tens from 20 up, and Sadghan holds hundreds. Index 0 is
        ''' empty where a zero digit adds no word.
        ''' </summary>
        Private Yekan() As String = New String() {"", "يك", "دو", "سه", "چهار", "پنج", "شش", "هفت", "هشت", "نه"}
        Private Dakghan1() As String = New String() {"ده", "يازده", "دوازده", "سيزده", "چهارده", "پانزده", "شانزده", "هفده", "هجده", "نوزده"}
        Private Dakghan2() As String = New String() {"", "", "بيست", "سي", "چهل", "پنجاه", "شصت", "هفتاد", "هشتاد", "نود"}
        Private Sadghan() As String = New String() {"", "يكصد", "دويست", "سيصد", "چهارصد", "پانصد", "ششصد", "هفتصد", "هشتصد", "نهصد"}
        ''' <summary>
        ''' Left-pads to exactly three characters, e.g. 5 becomes "005". Break only passes values
        ''' from 0 to 999.
        ''' </summary>
        Public Sub New(ByVal Number As Integer)
            If Number.ToString.Length > 3 Then Exit Sub

            Select Case Number.ToString.Length
                Case 0
                    _Value = "000"
                Case 1
                    _Value = "00" & Number.ToString
                Case 2
                    _Value = "0" & Number.ToString
                Case 3
                    _Value = Number.ToString
            End Select
        End Sub

        Public Function GetEquivalent() As String
            Try
                Dim s() As Char = _Value.ToCharArray
                ' Digits are passed in units, tens, hundreds order. A group of "000" yields
                ' Yekan(0), an empty string, which Num2Alphabet skips.
                Return Equivalent(Byte.Parse(s(2)), Byte.Parse(s(1)), Byte.Parse(s(0)))
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Joins the non-empty parts with " و ". A tens digit of 1 selects the teens table, so 214
        ''' becomes hundreds plus the word for fourteen.
        ''' </summary>
        Private Function Equivalent(ByVal Y As Byte, ByVal D As Byte, ByVal S As Byte) As String
            If S = 0 Then
                If D = 1 Then
                    Return Dakghan1(Y)
                ElseIf D = 0 Then
                    Return Yekan(Y)
                Else
                    If Y = 0 Then
                        Return Dakghan2(D)
                    Else
                        Return Dakghan2(D) & " و " & Yekan(Y)
                    End If
                End If
            Else
                If D = 1 Then
                    Return Sadghan(S) & " و " & Dakghan1(Y)
                ElseIf D = 0 Then
                    If Y = 0 Then
                        Return Sadghan(S)
                    Else
                        Return Sadghan(S) & " و " & Yekan(Y)
                    End If
                Else
                    If Y = 0 Then
                        Return Sadghan(S) & " و " & Dakghan2(D)
                    Else
                        Return Sadghan(S) & " و " & Dakghan2(D) & " و " & Yekan(Y)
                    End If
                End If
            End If
        End Function
    End Class

    Private Shared Sub Beep2(ByVal dwfreq As Integer, ByVal dwduration As Integer)
        Console.Beep(dwfreq, dwduration)
    End Sub

    Public Shared Sub MultiBeep()
        ' Plays the tone and then the standard Visual Basic beep.
        Beep2(SystemBeepFreq, SystemBeepDuration)
        ' Beep is the Visual Basic Interaction beep, not Console.Beep.
        Beep()
    End Sub

    Public Shared Sub SystemBeep(ByVal Freq As Integer, ByVal Duration As Integer)
        Beep2(Freq, Duration)
    End Sub

    Public Shared Sub SystemBeep()
        Beep2(SystemBeepFreq, SystemBeepDuration)
    End Sub

    Public Shared Function CharToByte(ByVal c As Char) As Byte
        Return Asc(c)
    End Function

    ''' <summary>
    ''' Looks for the first applicationSettings element, takes its first child as the section, and
    ''' matches entries by their name attribute. The first child of the match, the value element,
    ''' gets NewValue. If no name matches, the file is still saved and True is returned. Any
    ''' exception returns False, and details appear only while Alt is held.
    ''' </summary>
    Public Shared Function ChangeApplicationSetting(ByVal ConfigFile As String, ByVal Setting As String, ByVal NewValue As String) As Boolean
        Dim oDoc As New XmlDocument

        Try
            oDoc.Load(ConfigFile)

            Dim applicationSettings As XmlNode = oDoc.GetElementsByTagName("applicationSettings")(0)
            Dim SettingCount As Integer = applicationSettings.FirstChild.ChildNodes.Count

            For i As Integer = 0 To SettingCount - 1
                If applicationSettings.FirstChild.ChildNodes(i).Attributes("name").Value = Setting Then
                    applicationSettings.FirstChild.ChildNodes(i).ChildNodes(0).InnerText = NewValue
                    Exit For
                End If
            Next

            oDoc.Save(ConfigFile)
            Return True
        Catch ex As Exception
            If Control.ModifierKeys = Keys.Alt Then azExceptionShow.Show(ex, ConfigFile & "-" & Setting, ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Example: 1234005 splits into groups 005, 234 and 001. Group 0 gives the word for five. Group
    ''' 1 gives the words for 234 plus the thousand suffix, joined with " و " before the earlier
    ''' result. Group 2 gives one plus the million suffix. Zero gives an empty string.
    ''' </summary>
    Public Shared Function Num2Alphabet(ByVal Num As Decimal) As String
        If Num < 0 Then Return ""
        Dim Result As String = ""
        Dim Eq As TripletCollection = Break(Num)
        Dim n As Integer = 0
        For Each Tr As Triplet In Eq
            If Tr.GetEquivalent <> "" Then
                If Result = "" Then
                    Result = Tr.GetEquivalent & TMB(n) & Result
                Else : Result = Tr.GetEquivalent & TMB(n) & " و " & Result
                End If
            End If
            n += 1
            ' Groups above the fourth position reuse the last scale word rather than indexing past
            ' TMB.
            If n > 4 Then n = 4
        Next

        ' Math.Round on Decimal rounds half to even, so 2.5 is spelled as two. Any fractional
        ' input is flagged with a trailing "...".
        If Math.Round(Num) <> Num Then Result &= "..."
        Return Result
    End Function

    Private Shared Function Break(ByVal Number As Decimal) As TripletCollection
        Dim n As String = Math.Round(Number).ToString
        Dim Result As New TripletCollection

        ' Takes three digits from the right until one or two remain. E.g. "12345" adds 345, then
        ' the remaining "12" becomes the final group.
        Do Until n.Length <= 2
            Result.Add(New Triplet(Integer.Parse(n.Substring(n.Length - 3, 3))))
            n = n.Substring(0, n.Length - 3)
        Loop

        If n <> "" Then Result.Add(New Triplet(Integer.Parse(n)))

        Return Result
    End Function

    ''' <summary>
    ''' Matches column names case-insensitively and returns the first match, or -1 when no column
    ''' has that name.
    ''' </summary>
    Public Shared Function GetReaderIndex(ByRef dbReader As OleDbDataReader, ByVal Name As String) As Integer
        Name = Name.ToLower
        For i As Integer = 0 To dbReader.FieldCount - 1
            If dbReader.GetName(i).ToLower = Name Then Return i
        Next
        Return -1
    End Function

    Public Shared Function Computer() As Microsoft.VisualBasic.Devices.Computer
        Return My.Computer
    End Function

    ''' <summary>
    ''' An empty string returns True. Char.IsDigit also accepts non-Latin decimal digits such as
    ''' Arabic-Indic ones.
    ''' </summary>
    Public Shared Function AllIsDigit(ByVal s As String) As Boolean
        For Each c As Char In s.ToCharArray
            If Not Char.IsDigit(c) Then Return False
        Next

        Return True
    End Function

    Public Shared Function AllIsDigitOrSlash(ByVal s As String) As Boolean
        For Each c As Char In s.ToCharArray
            If Not Char.IsDigit(c) AndAlso c <> "/" Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Strips the characters Windows forbids in file names; other characters are kept.
    ''' </summary>
    Public Shared Function FileNameClear(ByVal FileName As String) As String
        FileName = FileName.Replace("/", "")
        FileName = FileName.Replace("\", "")
        FileName = FileName.Replace(":", "")
        FileName = FileName.Replace("*", "")
        FileName = FileName.Replace("?", "")
        FileName = FileName.Replace("""", "")
        FileName = FileName.Replace("<", "")
        FileName = FileName.Replace(">", "")
        FileName = FileName.Replace("|", "")
        FileName = FileName.Replace("/", "")
        FileName = FileName.Replace("/", "")
        FileName = FileName.Replace("/", "")

        Return FileName
    End Function

    ''' <summary>
    ''' Evaluates s as a DataColumn expression over a one-row table. The result is formatted with
    ''' ten decimals, then trailing zeros and a bare separator are trimmed. E.g. "7/2" gives
    ''' "3.5000000000", which becomes "3.5"; "10" gives "10.0000000000", which becomes "10".
    ''' </summary>
    Public Shared Function CalcFloat(ByVal s As String) As String
        Dim Dt As New DataTable("tbl")
        Try
            s = s.Replace(My.Application.Culture.NumberFormat.NumberGroupSeparator, "")
            ' Gives the expression's final number a decimal point. The overflow hint below refers
            ' to the Int32 limit on integer literals.
            If Not s.Contains(".") Then s &= "."
            s = s.Replace("/00", "")

            Dt.Columns.Add(New DataColumn("calc", Type.GetType("System.Decimal"), s))
            Dim Dr As DataRow = Dt.NewRow()
            Dt.Rows.Add(Dr)

            Dim r As String = CDec(Dt.Rows(0).Item("calc")).ToString("N10")
            ' Trimming runs only when a decimal separator is present, so zeros in a whole result
            ' such as "100" are not removed.
            If r.Contains(My.Application.Culture.NumberFormat.NumberDecimalSeparator) Then
                Do While r.EndsWith("0")
                    r = r.Substring(0, r.Length - 1)
                Loop

                If r.EndsWith(My.Application.Culture.NumberFormat.NumberDecimalSeparator) Then r = r.Substring(0, r.Length - 1)
            End If
            Return r
        Catch ex As OverflowException
            DalsaTor.Show("نتیجه محاسبات بیش از حد بزرگ یا کوچک شده است." & IIf(ex.Message.Contains("'Int32'"), vbCrLf & "<B>راهنمایی</B>:<GRN>برای کار با حروف بزرگتر، از اعشار استفاده کنید</GRN>", "") & vbCrLf & vbCrLf & ex.Message, "خطا در محاسبات")
            ' On any failure, a message is shown and the already-edited string is returned, not
            ' the caller's original text.
            Return s
        Catch ex As SyntaxErrorException
            DalsaTor.Show("از علامت یا حرف غیر قابل شناسایی استفاده شده است" & vbCrLf & vbCrLf & ex.Message, "خطا در محاسبات")
            Return s
        Catch ex As EvaluateException
            DalsaTor.Show("از علامت یا حرف غیر قابل شناسایی استفاده شده است" & vbCrLf & vbCrLf & ex.Message, "خطا در محاسبات")
            Return s
        Catch ex As Exception
            azExceptionShow.Show(ex, "خطا در محاسبات", "")
            Return s
        Finally
            Dt.Dispose()
        End Try
    End Function
#End Region
End Class
