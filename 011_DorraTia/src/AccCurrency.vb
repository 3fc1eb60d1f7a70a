''' <summary>
''' Extends AccNumber and, on its first text change, caches the current culture's decimal separator
''' by formatting 1.1 as "#.#" and taking the second character.
''' </summary>
<CLSCompliant(True)> _
Public Class AccCurrency
    Inherits AccNumber

    Private DecimalSeparator As String = ""
    Public Sub New()
        MyBase.New()
    End Sub
    Private Sub AccCurrency_TextChanged(sender As Object, e As EventArgs) Handles MyBase.TextChanged
        If DecimalSeparator = "" Then
            DecimalSeparator = (1.1).ToString("#.#").Substring(1, 1)
        End If

    End Sub
End Class
