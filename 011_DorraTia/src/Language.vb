' Normalizes Persian and Arabic text for storage, display and search, builds filter expressions of
' the form field like '%term%', and switches the keyboard input language. StandardText folds
' letter variants to a single form, drops some invisible marks, and can bracket filter special
' characters and turn ASCII digits into Persian ones. The Reverse functions map digits, and some
' letters, back again. MakeFilterString and MakeExactFilterString split search text into terms,
' escape quotes through QuoteLiteral and join one LIKE clause per term with AND. All members are
' Shared, and the DigitConverted flag carries state from one character to the next inside a single
' StandardText call.
Imports System.Globalization
Imports System.Windows.Forms

Public Class Language

    ''' <summary>
    ''' Set while StandardText converts a run of digits, so the rest of the run converts too. It is
    ''' cleared when a character is bracketed and on every return from the three-argument
    ''' StandardText. Being Shared, it is one value for the whole process.
    ''' </summary>
    Private Shared DigitConverted As Boolean = False

    ''' <summary>
    ''' Farsi has the same value as Persian. The Keyboard getter only ever returns Persian or
    ''' English, and the setter asks for the fa-IR layout for every value except English,
    ''' Translation included.
    ''' </summary>
    Public Enum Keyboards As Integer
        Persian = 0
        English = 1
        Farsi = Persian
        Translation = 2
    End Enum

    Public Shared Property Keyboard() As Keyboards
        Get
            ' The full culture name must match exactly. Any other layout reads back as English,
            ' including the ar-sa fallback the setter may choose: set Persian on a machine without
            ' a fa layout, and the getter then returns English.
            Dim lan As String = InputLanguage.CurrentInputLanguage.Culture.Name
            If lan = "fa-IR" Then
                Return Keyboards.Persian
            Else
                Return Keyboards.English
            End If
        End Get
        Set(ByVal value As Keyboards)
            Dim lan As String
            ' Any value other than English, including Translation (2), requests fa-IR.
            If value = Keyboards.English Then lan = "en-US" Else lan = "fa-IR"
            InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(New CultureInfo(lan))
            If value = Keyboards.Persian Then
                ' Only the language part is checked, so any fa layout is kept. Otherwise the
                ' Arabic layout is tried, and only when Persian was asked for.
                If InputLanguage.CurrentInputLanguage.Culture.TwoLetterISOLanguageName <> "fa" Then
                    lan = "ar-sa"
                    InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(New CultureInfo(lan))
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds one LIKE clause per term of sValue, joined with AND, without normalizing the terms.
    ''' Only the first term can be a prefix match. A Nothing sValue fails at Split.
    ''' </summary>
    Public Shared Function MakeExactFilterString(ByVal sFiled As String, ByVal sValue As String, ByVal FromStart As Boolean, ByVal Separator As String) As String
        If Separator = "" Then Separator = " "
        ' Each character of Separator splits on its own, so consecutive separators, or separators
        ' at either end, yield empty pieces.
        Dim MyarValues As String() = sValue.Split(Separator.ToCharArray)
        Dim rtn As String = String.Empty
        For Each Myvalue As String In MyarValues
            If Myvalue.Length <= 0 Then
                ' An empty piece adds no clause, but it turns off prefix matching for every later
                ' term. So " ab" with FromStart True gives a contains match.
                FromStart = False
            Else
                ' From the second clause on, AND is inserted and FromStart is cleared, so only the
                ' first clause can be a prefix match.
                If Not (rtn = String.Empty) Then
                    rtn = rtn & " AND "
                    FromStart = False
                End If
                If FromStart Then
                    rtn = rtn & sFiled & " like '" & QuoteLiteral(Myvalue) & "%'"
                Else
                    rtn = rtn & sFiled & " like '%" & QuoteLiteral(Myvalue) & "%'"
                End If
            End If
        Next
        ' Example: field Name, value "ab cd", FromStart True, separator "" gives Name like 'ab%'
        ' AND Name like '%cd%'. An empty value gives "".
        Return rtn
    End Function

    ''' <summary>
    ''' Same term splitting as MakeExactFilterString, but each term first goes through RemoveSpace.
    ''' With Equal set, it instead compares the whole value for equality.
    ''' </summary>
    Public Shared Function MakeFilterString(ByVal sFiled As String, ByVal sValue As String, ByVal FromStart As Boolean, ByVal Separator As String, Optional ByVal Equal As Boolean = False) As String
        If Separator = "" Then Separator = " "
        Dim rtn As String = String.Empty
        ' Equal ignores Separator and FromStart. The whole value loses its spaces and marks and
        ' becomes one equality test. An empty result still gives field = ''.
        If Equal Then
            Dim FixedValue As String = sValue
            FixedValue = RemoveSpace(FixedValue)
            rtn = rtn & sFiled & " = '" & QuoteLiteral(FixedValue) & "'"
        Else
            Dim MyarValues As String() = sValue.Split(Separator.ToCharArray)
            For Each Myvalue As String In MyarValues
                Dim FixedValue As String = Myvalue
                ' RemoveSpace drops spaces and tabs inside a term, so with a non-space separator
                ' "a b,c" searches for "ab" and "c". A term made only of spaces or marks becomes
                ' empty, which clears FromStart.
                FixedValue = RemoveSpace(FixedValue)
                If FixedValue.Length <= 0 Then
                    FromStart = False
                Else
                    If Not (rtn = String.Empty) Then
                        rtn = rtn & " AND "
                        FromStart = False
                    End If
                    If FromStart Then
                        rtn = rtn & sFiled & " like '" & QuoteLiteral(FixedValue) & "%'"
                    Else
                        rtn = rtn & sFiled & " like '%" & QuoteLiteral(FixedValue) & "%'"
                    End If
                End If
            Next
        End If
        ' Example: field Name, value "x  y", FromStart True, separator " " gives Name like 'x%'
        ' AND Name like '%y%'. The empty middle piece is skipped.
        Return rtn
    End Function

    ''' <summary>
    ''' Single quotes are doubled because the result is placed inside a quoted filter literal.
    ''' A quote that StandardText already wrote for a filter as [''] is first taken back to ['],
    ''' so it stays one bracketed character. Nothing gives an empty string.
    ''' </summary>
    Private Shared Function QuoteLiteral(ByVal sValue As String) As String
        If sValue Is Nothing Then Return ""
        ' Example: a'b becomes a''b. The bracketed quote ['''] written by StandardText becomes [']
        ' and then [''] again, so it passes through unchanged.
        Return sValue.Replace("['']", "[']").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds a search key: whitespace and the listed marks are dropped, and alef and yeh variants
    ''' are folded. Nothing returns "".
    ''' </summary>
    Public Shared Function RemoveSpace(ByVal sValue As String) As String
        If sValue Is Nothing Then Return ""
        Dim chValue As Char() = sValue.ToCharArray
        Dim rtn As String = ""
        For i As Integer = 0 To chValue.Length - 1
            Select Case chValue(i)
                ' Only space and tab count as whitespace here. Other space characters are kept.
                Case ChrW(32), ChrW(9)
                    'do nothing here
                Case ChrW(173), ChrW(727), ChrW(1600), ChrW(1611), ChrW(1612), ChrW(1613), ChrW(1614), ChrW(1615), ChrW(1616), ChrW(1617), ChrW(1618), ChrW(1619), ChrW(1620), ChrW(1621)
                    'do nothing here
                Case ChrW(1570), ChrW(1571), ChrW(1573)
                    'convert to alef
                    rtn = rtn & ChrW(1575)
                ' Maps to code point 1740, the yeh form that StandardText later folds to 1610.
                Case ChrW(1574)
                    'convert yeh hamzeh to yeh
                    rtn = rtn & ChrW(1740)
                ' Every character not listed is copied unchanged, so "a b\tc" becomes "abc".
                Case Else
                    rtn = rtn & chValue(i)
            End Select
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' Folds yeh and keh as StandardText does, but turns Persian digits into ASCII, the opposite
    ''' direction for digits. ForSelect has no effect. A Nothing sValue fails at ToCharArray.
    ''' </summary>
    Public Shared Function StandardTextForAccDate(ByVal sValue As String, Optional ByVal ForSelect As Boolean = False) As String
        Dim chValue As Char() = sValue.ToCharArray
        Dim rtn As String = ""
        For i As Integer = 0 To chValue.Length - 1
            Select Case chValue(i)
                Case Convert.ToChar(1740)
                    'convert yeh
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1705)
                    'convert keh
                    rtn = rtn & Convert.ToChar(1603)
                ' Here 1616 becomes 1609, while the three-argument StandardText drops it.
                Case Convert.ToChar(1616)
                    'convert yeh 2
                    rtn = rtn & Convert.ToChar(1609)
                ' Code points 1776 to 1785 map one to one onto ASCII 48 to 57.
                Case Convert.ToChar(1776)
                    'convert 0
                    rtn = rtn & Convert.ToChar(48)
                Case Convert.ToChar(1777)
                    'convert 1
                    rtn = rtn & Convert.ToChar(49)
                Case Convert.ToChar(1778)
                    'convert 2
                    rtn = rtn & Convert.ToChar(50)
                Case Convert.ToChar(1779)
                    'convert 3
                    rtn = rtn & Convert.ToChar(51)
                Case Convert.ToChar(1780)
                    'convert 4
                    rtn = rtn & Convert.ToChar(52)
                Case Convert.ToChar(1781)
                    'convert 5
                    rtn = rtn & Convert.ToChar(53)
                Case Convert.ToChar(1782)
                    'convert 6
                    rtn = rtn & Convert.ToChar(54)
                Case Convert.ToChar(1783)
                    'convert 7
                    rtn = rtn & Convert.ToChar(55)
                Case Convert.ToChar(1784)
                    'convert 8
                    rtn = rtn & Convert.ToChar(56)
                Case Convert.ToChar(1785)
                    'convert 9
                    rtn = rtn & Convert.ToChar(57)
                Case Else
                    'Return reg value
                    rtn = rtn & chValue(i)
            End Select
        Next
        Return rtn
    End Function

    Public Shared Function StandardText(ByVal sValue As String) As String
        ' Passes all three arguments, which binds the escaping overload with ForSelect False and
        ' digit conversion on.
        Return StandardText(sValue, False, True)
    End Function

    ''' <summary>
    ''' Folds letters, removes some marks, optionally brackets filter special characters (ForSelect)
    ''' and turns ASCII digits into Persian ones (ConvertDigit). Digits directly followed by a '-'
    ''' are kept ASCII. DigitConverted decides this across the characters of one call.
    ''' </summary>
    Public Shared Function StandardText(ByVal sValue As String, Optional ByVal ForSelect As Boolean = False, Optional ByVal ConvertDigit As Boolean = True) As String
        Dim chValue As Char() = sValue.ToCharArray
        Dim rtn As String = ""
        For i As Integer = 0 To chValue.Length - 1
            Select Case chValue(i)
                ' '%' is matched here, before the ForSelect branch, so it always becomes 1642 and
                ' is never bracketed.
                Case Chr(37)
                    'convert precent
                    rtn = rtn & ChrW(1642)
                Case Convert.ToChar(8206)
                    'remove 8206
                Case Convert.ToChar(1740) 'convert yeh
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1609) 'convert yeh 2
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1741) 'convert yeh 3
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1742) 'convert yeh 4
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1744) 'convert yeh 5
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1745) 'convert yeh 6
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1705)
                    'convert keh
                    rtn = rtn & Convert.ToChar(1603)
                ' Dropped with no replacement. The two-argument overload and
                ' StandardTextForAccDate map it to 1609 instead.
                Case Convert.ToChar(1616)
                    'remove 1616
                Case Else
                    ' Marks whether this character has already been written to rtn. When it is
                    ' False at the end, the character is copied as is.
                    Dim vasigh As Boolean = False
                    If ForSelect Then
                        vasigh = True
                        ' Each special character is wrapped in brackets so that a filter reads it
                        ' literally.
                        Select Case chValue(i) 'for remove wildcard from search
                            Case Chr(91)
                                rtn = rtn & "[[]"
                            Case Chr(42)
                                rtn = rtn & "[*]"
                            Case Chr(40)
                                rtn = rtn & "[(]"
                            Case Chr(41)
                                rtn = rtn & "[)]"
                            Case Chr(35)
                                rtn = rtn & "[#]"
                            Case Chr(92)
                                rtn = rtn & "[\]"
                            Case Chr(47)
                                rtn = rtn & "[/]"
                            Case Chr(61)
                                rtn = rtn & "[=]"
                            Case Chr(34)
                                rtn = rtn & "[" & Chr(34) & "]"
                            Case Chr(126)
                                rtn = rtn & "[~]"
                            Case Chr(60)
                                rtn = rtn & "[<]"
                            Case Chr(62)
                                rtn = rtn & "[>]"
                            Case Chr(43)
                                rtn = rtn & "[+]"
                            Case Chr(45)
                                rtn = rtn & "[-]"
                            Case Chr(37)
                                rtn = rtn & "[%]"
                            Case Chr(38)
                                rtn = rtn & "[&]"
                            Case Chr(124)
                                rtn = rtn & "[|]"
                            Case Chr(94)
                                rtn = rtn & "[^]"
                            Case Chr(39)
                                ' The quote is written doubled inside brackets. QuoteLiteral keeps
                                ' this form as it is.
                                rtn = rtn & "['']"
                            Case Else
                                vasigh = False
                        End Select
                    End If
                    ' A bracketed character ends any digit run, so later digits are tested afresh.
                    If vasigh Then DigitConverted = False
                    If ConvertDigit Then 'convert digit
                        ' The character is tested for digit conversion unless a '-' sits one or
                        ' two places ahead. It is tested anyway once a run has started or near the
                        ' end of the string, and OrElse skips the index reads there. Example
                        ' "12-5": '1' has '-' two ahead and '2' has it next, so both stay ASCII.
                        ' '5' is last and becomes 1781. For "123-4", '1' sees no '-' within two
                        ' places, so it converts and the whole run follows.
                        If vasigh = False AndAlso ((DigitConverted OrElse chValue.Length <= i + 2) OrElse (chValue(i + 1) <> Chr(45) AndAlso Not chValue(i + 2) = Chr(45))) Then
                            vasigh = True
                            Select Case chValue(i)
                                Case Convert.ToChar(48)
                                    'convert 0
                                    rtn = rtn & Convert.ToChar(1776)
                                Case Convert.ToChar(49)
                                    'convert 1
                                    rtn = rtn & Convert.ToChar(1777)
                                Case Convert.ToChar(50)
                                    'convert 2
                                    rtn = rtn & Convert.ToChar(1778)
                                Case Convert.ToChar(51)
                                    'convert 3
                                    rtn = rtn & Convert.ToChar(1779)
                                Case Convert.ToChar(52)
                                    'convert 4
                                    rtn = rtn & Convert.ToChar(1780)
                                Case Convert.ToChar(53)
                                    'convert 5
                                    rtn = rtn & Convert.ToChar(1781)
                                Case Convert.ToChar(54)
                                    'convert 6
                                    rtn = rtn & Convert.ToChar(1782)
                                Case Convert.ToChar(55)
                                    'convert 7
                                    rtn = rtn & Convert.ToChar(1783)
                                Case Convert.ToChar(56)
                                    'convert 8
                                    rtn = rtn & Convert.ToChar(1784)
                                Case Convert.ToChar(57)
                                    'convert 9
                                    rtn = rtn & Convert.ToChar(1785)
                                Case Else
                                    vasigh = False
                            End Select
                            ' Only a converted digit starts a run. Letters and unbracketed
                            ' punctuation leave the flag as it is.
                            If vasigh = True Then DigitConverted = True
                        End If
                    Else
                        'No convert Digit
                    End If

                    ' Characters not handled above, including digits left ASCII, are copied
                    ' unchanged.
                    If vasigh = False Then rtn = rtn & chValue(i)
            End Select
        Next
        ' Clears the run so the next call starts fresh.
        DigitConverted = False
        Return rtn
    End Function
    ''' <summary>
    ''' A two-argument call with a Boolean binds here rather than to the optional-parameter
    ''' overload, so the flag means ConvertDigit. There is no bracketing, no '%' mapping and no '-'
    ''' rule: every ASCII digit converts. Here 1616 maps to 1609, and only the 1740 yeh is folded.
    ''' </summary>
    Public Shared Function StandardText(ByVal sValue As String, ByVal ConvertDigit As Boolean) As String
        Dim chValue As Char() = sValue.ToCharArray
        Dim rtn As String = ""
        For i As Integer = 0 To chValue.Length - 1
            Select Case chValue(i)
                Case Convert.ToChar(8206)
                    'remove 8206
                Case Convert.ToChar(1740) 'convert yeh
                    rtn = rtn & Convert.ToChar(1610)
                Case Convert.ToChar(1705)
                    'convert keh
                    rtn = rtn & Convert.ToChar(1603)
                Case Convert.ToChar(1616)
                    'convert yeh
                    rtn = rtn & Convert.ToChar(1609)
                Case Else
                    ' With ConvertDigit False, everything not matched above is copied as is.
                    If ConvertDigit Then
                        Select Case chValue(i)
                            Case Convert.ToChar(48)
                                'convert 0
                                rtn = rtn & Convert.ToChar(1776)
                            Case Convert.ToChar(49)
                                'convert 1
                                rtn = rtn & Convert.ToChar(1777)
                            Case Convert.ToChar(50)
                                'convert 2
                                rtn = rtn & Convert.ToChar(1778)
                            Case Convert.ToChar(51)
                                'convert 3
                                rtn = rtn & Convert.ToChar(1779)
                            Case Convert.ToChar(52)
                                'convert 4
                                rtn = rtn & Convert.ToChar(1780)
                            Case Convert.ToChar(53)
                                'convert 5
                                rtn = rtn & Convert.ToChar(1781)
                            Case Convert.ToChar(54)
                                'convert 6
                                rtn = rtn & Convert.ToChar(1782)
                            Case Convert.ToChar(55)
                                'convert 7
                                rtn = rtn & Convert.ToChar(1783)
                            Case Convert.ToChar(56)
                                'convert 8
                                rtn = rtn & Convert.ToChar(1784)
                            Case Convert.ToChar(57)
                                'convert 9
                                rtn = rtn & Convert.ToChar(1785)
                            Case Else
                                'Return reg value
                                rtn = rtn & chValue(i)
                        End Select
                    Else
                        'Return reg value
                        rtn = rtn & chValue(i)
                    End If
            End Select
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' StandardText with Persian digits, for text shown in the ledger lists ("Create farsi number"):
    ''' letters are folded as everywhere else, so the list's search still matches.
    ''' </summary>
    Public Shared Function StandardTextPer(ByVal sValue As String, ByVal ForSelect As Boolean) As String
        ' All three arguments are given so the call binds the escaping overload. Two arguments
        ' would bind StandardText(String, Boolean) and treat ForSelect as ConvertDigit.
        Return StandardText(sValue, ForSelect, True)
    End Function

    ''' <summary>
    ''' Restores display forms: 1610 goes back to 1740, 1603 to 1705, Persian digits to ASCII, and
    ''' code point 173 to '-'. It does not undo '%' mapping, bracketing or removed marks. Example:
    ''' 1610 followed by 1777 gives 1740 followed by '1'.
    ''' </summary>
    Public Shared Function ReverseStandardText(ByVal sValue As String) As String
        Dim chValue As Char() = sValue.ToCharArray
        Dim rtn As String = ""
        For i As Integer = 0 To chValue.Length - 1
            Select Case chValue(i)
                Case Convert.ToChar(1610) 'convert yeh
                    rtn = rtn & Convert.ToChar(1740)
                Case Convert.ToChar(1603)
                    'convert keh
                    rtn = rtn & Convert.ToChar(1705)
                ' 1609 maps to itself, so the yeh variants that StandardText folded to 1610 all
                ' come back as 1740.
                Case Convert.ToChar(1609)
                    'convert yeh
                    rtn = rtn & Convert.ToChar(1609)
                Case Convert.ToChar(1776)
                    'convert 0
                    rtn = rtn & Convert.ToChar(48)
                Case Convert.ToChar(1777)
                    'convert 1
                    rtn = rtn & Convert.ToChar(49)
                Case Convert.ToChar(1778)
                    'convert 2
                    rtn = rtn & Convert.ToChar(50)
                Case Convert.ToChar(1779)
                    'convert 3
                    rtn = rtn & Convert.ToChar(51)
                Case Convert.ToChar(1780)
                    'convert 4
                    rtn = rtn & Convert.ToChar(52)
                Case Convert.ToChar(1781)
                    'convert 5
                    rtn = rtn & Convert.ToChar(53)
                Case Convert.ToChar(1782)
                    'convert 6
                    rtn = rtn & Convert.ToChar(54)
                Case Convert.ToChar(1783)
                    'convert 7
                    rtn = rtn & Convert.ToChar(55)
                Case Convert.ToChar(1784)
                    'convert 8
                    rtn = rtn & Convert.ToChar(56)
                Case Convert.ToChar(1785)
                    'convert 9
                    rtn = rtn & Convert.ToChar(57)
                ' Code point 173 becomes an ASCII '-'.
                Case ChrW(173)
                    'z convert -
                    rtn = rtn & Chr(45)
                Case Else
                    'Return reg value
                    rtn = rtn & chValue(i)
            End Select
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' Like ReverseStandardText but touches only digits and code point 173. Letters are left as
    ''' they are. A Nothing sValue fails at ToCharArray.
    ''' </summary>
    Public Shared Function ReversNumFromStandardText(ByVal sValue As String) As String
        Dim chValue As Char() = sValue.ToCharArray
        Dim rtn As String = ""
        For i As Integer = 0 To chValue.Length - 1
            Select Case chValue(i)
                Case ChrW(173)
                    'z convert -
                    rtn = rtn & Chr(45)
                Case Convert.ToChar(1776)
                    'convert 0
                    rtn = rtn & Convert.ToChar(48)
                Case Convert.ToChar(1777)
                    'convert 1
                    rtn = rtn & Convert.ToChar(49)
                Case Convert.ToChar(1778)
                    'convert 2
                    rtn = rtn & Convert.ToChar(50)
                Case Convert.ToChar(1779)
                    'convert 3
                    rtn = rtn & Convert.ToChar(51)
                Case Convert.ToChar(1780)
                    'convert 4
                    rtn = rtn & Convert.ToChar(52)
                Case Convert.ToChar(1781)
                    'convert 5
                    rtn = rtn & Convert.ToChar(53)
                Case Convert.ToChar(1782)
                    'convert 6
                    rtn = rtn & Convert.ToChar(54)
                Case Convert.ToChar(1783)
                    'convert 7
                    rtn = rtn & Convert.ToChar(55)
                Case Convert.ToChar(1784)
                    'convert 8
                    rtn = rtn & Convert.ToChar(56)
                Case Convert.ToChar(1785)
                    'convert 9
                    rtn = rtn & Convert.ToChar(57)
                Case Else
                    ' ASCII digits are rebuilt from their code and every other character is
                    ' copied, so both branches give back the same character.
                    Dim vasigh As Integer = AscW(chValue(i).ToString)

                    If 48 <= vasigh AndAlso vasigh <= 57 Then
                        rtn = rtn & Convert.ToChar(vasigh)
                    Else
                        'Return reg value
                        rtn = rtn & chValue(i)
                    End If
            End Select
        Next
        Return rtn
    End Function

End Class
