' Writes one named setting into an AppSetting table, updating the row found by that name or adding
' a new one when none exists.
Imports AccWin.AccTools.AccConfigurationValues
Imports AccWinData.dsApplicationTableAdapters
Imports AccWinData.dsHRTableAdapters
Imports AccWinData.dsKarkonTableAdapters

Partial Public Class AccConfigurationValues
    Private Sub SaveValue(ByVal dt As AccWinData.dsApplication.AppSettingDataTable, ByVal Name As String, Optional ByVal Description As String = "", Optional ByVal Value As String = "", Optional ByVal ImageValue() As Byte = Nothing, Optional ByVal DateValue As Date = Nothing, Optional ByVal NumberValue As Decimal = 0)
        Dim dr As AccWinData.dsApplication.AppSettingRow
        dr = dt.FindByName(Name)
        ' An omitted date defaults to year 1, so it becomes NullDate, as does any other date
        ' before 1900.
        If Not (IsDBNull(DateValue) = False AndAlso IsNothing(DateValue) = False) OrElse DateValue.Year < 1900 Then DateValue = NullDate
        If dr Is Nothing Then
            ' New rows get 0 as their fourth column value.
            dr = dt.AddAppSettingRow(Name, Description, Value, 0, ImageValue, DateValue, NumberValue)
        Else
            ' Every value field is overwritten, so omitted arguments reset existing values to
            ' their defaults.
            dr.TheValue = Value
            dr.Description = Description
            dr.ImageValue = ImageValue
            dr.DateValue = DateValue
            dr.NumberValue = NumberValue
        End If
    End Sub
End Class
