''' <summary>
''' Picks one of the addresses stored for a buyer or destination (dsoTemp.FactorSelect).
''' </summary>
Public Class SellFactorAddressSelect
    Inherits TempRowSelect

    Public Sub New()
        ' The base selector is given the FactorSelect table and the window title, and each
        ' property below reads one column of the chosen row.
        MyBase.New("FactorSelect", "انتخاب آدرس")
    End Sub

    Public ReadOnly Property City() As String
        Get
            ' If turns a Nothing from Field into an empty string, so each address property returns
            ' "" rather than Nothing; the same pattern repeats below.
            Return CStr(If(Field("City"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property Destination() As String
        Get
            Return CStr(If(Field("Destination"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property Address() As String
        Get
            Return CStr(If(Field("Address"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property Tel() As String
        Get
            Return CStr(If(Field("Tel"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property CodeMelli() As String
        Get
            Return CStr(If(Field("CodeMelli"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property PostalCode() As String
        Get
            Return CStr(If(Field("PostalCode"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property FinancialCode() As String
        Get
            Return CStr(If(Field("FinancialCode"), String.Empty))
        End Get
    End Property
    Public ReadOnly Property DestCode() As String
        Get
            Return CStr(If(Field("DestCode"), String.Empty))
        End Get
    End Property
End Class
