' Combined date editor that shows the same date in a Persian editor and a Latin picker. Whichever
' part the user validates copies its value to the other. DateValue reads from the Latin picker and
' writes to both parts.
Imports DorraTia

''' <summary>
''' کنترل نویسنده و ویرایشگر تاریخ ترکیبی فارسی ـ لاتین
''' </summary>
Public Class AccDateLatinPersian

    ''' <summary>
    ''' Gets Or set date value 
    ''' </summary>
    Public Property DateValue() As Date
        Get
            Return LatDate.Value
        End Get
        Set(ByVal mValue As Date)
            PerDate.GeorgianValue = mValue
            LatDate.Value = mValue
        End Set
    End Property

    Private Sub AccDateLatinPersian_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Width > 15 Then
            ' The Persian part gets half of the width beyond 15 pixels, plus 15. For example, a
            ' width of 215 gives it 115.
            PerDate.Width = (Width - 15) / 2 + 15
        End If
    End Sub

    ''' <summary>
    ''' Set while one part is being copied into the other, so the Validated handler of the receiving
    ''' part does not copy the value straight back.
    ''' </summary>
    Dim IChanging As Boolean = False

    Private Sub PerDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerDate.Validated
        If IChanging Then
            Exit Sub
        End If
        IChanging = True
        LatDate.Value = PerDate.DateValue.GeorgianValue
        IChanging = False
    End Sub

    Private Sub LatDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles LatDate.Validated
        If IChanging Then
            Exit Sub
        End If
        IChanging = True
        PerDate.GeorgianValue = LatDate.Value
        IChanging = False
    End Sub

End Class
