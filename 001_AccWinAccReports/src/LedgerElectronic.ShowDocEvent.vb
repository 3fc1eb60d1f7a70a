' Handles resizing of the ledger form and defines the event data and delegate used to ask for a
' document to be shown. On each resize, one shared maximum amount and a fixed set of total and
' selection labels are passed to LedgerGrid.FitAmountLabels. ShowDocEvent carries either a header
' and item pair or an item plus a related object, and its Type tells handlers which kind they
' received.
Imports AccData
Imports AccTools
Imports FenletorTools
Imports AccData.DS
Imports Telerik.WinControls.UI
Imports AccWin.AutoGenReports

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

    Private Sub LedgerElectronic_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Being Static, MaxSum keeps its value from one SizeChanged call to the next instead of
        ' starting at zero each time.
        Static MaxSum As Decimal
        LedgerGrid.FitAmountLabels(Me, MaxSum, lblTotalItem, Label20, Label21, Label22, Label23, lblDebitSum, lblCreditSum, lblDebitRem, lblCreditRem,
                                   lblSelDebitSum, lblSelCreditSum, lblSelDebitRem, lblSelCreditRem)
    End Sub

    <DebuggerStepThrough()>
    Public Class ShowDocEvent
        Inherits EventArgs

        ''' <summary>
        ''' Set by the constructor used: 0 for the header and item overloads, 1 for the
        ''' related-object overload.
        ''' </summary>
        Private _Type As Integer
        Private _HeaderID As Long
        Private _ItemID As Long
        Private _RelationTable As Document.RelatedObjectType
        Private _RelationTableID As Long
        Private _FormType As FormType
        Private _AutoGenDoc As Boolean = False
        Private _Silent As Boolean = False

        ''' <summary>
        ''' Form type defaults to Documnet; the relation fields stay at their defaults, and Silent
        ''' and AutoGenDoc stay False.
        ''' </summary>
        Public Sub New(HeaderID As Long, ItemID As Long)
            _Type = 0
            _HeaderID = HeaderID
            _ItemID = ItemID
            _FormType = FormType.Documnet
        End Sub

        Public Sub New(HeaderID As Long, ItemID As Long, FormType As FormType)
            _Type = 0
            _HeaderID = HeaderID
            _ItemID = ItemID
            _FormType = FormType
        End Sub

        ''' <summary>
        ''' Type 1 has no header, so HeaderID is always 0 and handlers must find the target through
        ''' RelationTable and RelationTableID.
        ''' </summary>
        Public Sub New(ItemID As Long, RelationTable As Document.RelatedObjectType, RelationTableID As Long, Silent As Boolean, AutoGenDoc As Boolean)
            _Type = 1
            _HeaderID = 0
            _ItemID = ItemID
            _RelationTable = RelationTable
            _RelationTableID = RelationTableID
            _FormType = FormType.Documnet
            _Silent = Silent
            _AutoGenDoc = AutoGenDoc
        End Sub

        Public ReadOnly Property TypeOfForm As FormType
            Get
                Return _FormType
            End Get
        End Property

        Public ReadOnly Property HeaderID As Long
            Get
                Return _HeaderID
            End Get
        End Property

        Public ReadOnly Property ItemID As Long
            Get
                Return _ItemID
            End Get
        End Property

        Public ReadOnly Property Type As Integer
            Get
                Return _Type
            End Get
        End Property

        Public ReadOnly Property RelationTable As Document.RelatedObjectType
            Get
                Return _RelationTable
            End Get
        End Property

        Public ReadOnly Property RelationTableID As Long
            Get
                Return _RelationTableID
            End Get
        End Property

        Public ReadOnly Property AutoGenDoc As Boolean
            Get
                Return _AutoGenDoc
            End Get
        End Property

        Public ReadOnly Property Silent As Boolean
            Get
                Return _Silent
            End Get
        End Property

        ''' <summary>
        ''' The integer values 0 to 2 are fixed, so TypeOfForm can be compared or stored as a
        ''' number.
        ''' </summary>
        Public Enum FormType As Integer
            Documnet = 0
            SellFactor = 1
            Warehouse = 2
        End Enum
    End Class

    ''' <summary>
    ''' Handlers get the ShowDocEvent and should check Type before reading the header or relation
    ''' fields.
    ''' </summary>
    Public Delegate Sub ShowDocHandler(sender As Object, e As ShowDocEvent)

End Class
