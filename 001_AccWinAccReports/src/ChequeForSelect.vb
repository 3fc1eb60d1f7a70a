''' <summary>
''' Picks the warehouse receipt (or opening entry) that a cheque or cash payment is for
''' (dsoTemp.ForChequeSelect).
''' </summary>
Public Class ChequeForSelect
    Inherits TempRowSelect

    Public Sub New()
        ' The dsoTemp table name and the window caption are passed to the base class.
        MyBase.New("ForChequeSelect", "انتخاب رسید")
    End Sub

    Public ReadOnly Property Number() As Long
        Get
            ' A Nothing field gives the default: 0 here and for the other values.
            Return CLng(If(Field("Number"), 0))
        End Get
    End Property
    Public ReadOnly Property Remainder() As Decimal
        Get
            Return CDec(If(Field("Remainder"), 0))
        End Get
    End Property
    Public ReadOnly Property ForID() As Long
        Get
            Return CLng(If(Field("ID"), 0))
        End Get
    End Property
    Public ReadOnly Property ForType() As Short
        Get
            ' ForType alone falls back to 1, not 0, when the field is Nothing.
            Return CShort(If(Field("ForType"), 1))
        End Get
    End Property
    Public ReadOnly Property Warehouse() As Integer
        Get
            Return CInt(If(Field("Warehouse"), 0))
        End Get
    End Property
End Class
