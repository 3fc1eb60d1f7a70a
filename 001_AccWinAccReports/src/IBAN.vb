''' <summary>
''' Checks of Iranian account numbers in IBAN (شبا) form: IR, two check digits and 22 digits, the
''' first three of which are the bank code.
''' </summary>
Public Class IBAN

    ''' <summary>
    ''' 1: not 26 characters, 2: does not start with IR, 3: not all digits after IR, 4: check
    ''' digits wrong (ISO 13616: moved to the end, letters as numbers, the whole mod 97 must be 1),
    ''' 5: valid.
    ''' </summary>
    Public Shared Function CheckIBAN(ByVal Value As String) As Integer
        Value = Value.Trim.ToUpperInvariant
        If Value.Length <> 26 Then Return 1
        If Not Value.StartsWith("IR") Then Return 2
        For Each c As Char In Value.Substring(2)
            If Not Char.IsDigit(c) OrElse AscW(c) > 127 Then Return 3
        Next
        ' I is 18 and R is 27 when letters are read as numbers.
        Dim Digits As String = Value.Substring(4) & "1827" & Value.Substring(2, 2)
        Dim Remainder As Integer = 0
        For Each c As Char In Digits
            Remainder = (Remainder * 10 + AscW(c) - 48) Mod 97
        Next
        Return If(Remainder = 1, 5, 4)
    End Function

    ''' <summary>
    ''' The bank that the code in characters 5 to 7 stands for, or the code itself when it is not
    ''' one of the known banks.
    ''' </summary>
    Public Shared Function BankName(ByVal Value As String) As String
        Dim Code As String = Value.Trim.Substring(4, 3)
        Select Case Code
            Case "010" : Return "مرکزی"
            Case "011" : Return "صنعت و معدن"
            Case "012" : Return "ملت"
            Case "013" : Return "رفاه"
            Case "014" : Return "مسکن"
            Case "015" : Return "سپه"
            Case "016" : Return "کشاورزی"
            Case "017" : Return "ملی"
            Case "018" : Return "تجارت"
            Case "019" : Return "صادرات"
            Case "020" : Return "توسعه صادرات"
            Case "021" : Return "پست بانک"
            Case "022" : Return "توسعه تعاون"
            Case "053" : Return "کارآفرین"
            Case "054" : Return "پارسیان"
            Case "055" : Return "اقتصاد نوین"
            Case "057" : Return "پاسارگاد"
            Case "058" : Return "سرمایه"
            Case "060" : Return "مهر ایران"
            Case "063" : Return "انصار"
            Case "066" : Return "دی"
            Case "070" : Return "رسالت"
        End Select
        Return Code
    End Function
End Class
