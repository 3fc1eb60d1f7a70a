Imports System.Runtime.CompilerServices

''' <summary>
''' String functions called on the string itself: the text cleaning of DorraTia.Language.
''' </summary>
Public Module CStringFunctions
    <Extension()>
    Public Function StandardText(ByVal sValue As String, Optional ByVal ForSelect As Boolean = False, Optional ByVal ConvertDigit As Boolean = True) As String
        Return DorraTia.Language.StandardText(sValue, ForSelect, ConvertDigit)
    End Function
End Module
