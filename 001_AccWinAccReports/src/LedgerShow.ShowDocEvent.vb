' Packages the details a ShowDocHandler receives when a ledger entry's source record should be
' opened. The constructor copies the ledger item ID, the related object type, that object's ID and
' two flags into fields, and the read-only properties hand them back unchanged, so each value is
' fixed once the event is built.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports AccTools
Imports Tax
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad

    ' for showing documnet or sellfactor
    Public Delegate Sub ShowDocHandler(ByVal sender As Object, ByVal e As ShowDocEvent)

    Partial Public Class ShowDocEvent
        Inherits EventArgs

        ''' <summary>
        ''' The values 0 to 2 are set explicitly, so any stored or compared integer keeps its
        ''' meaning if the members are reordered.
        ''' </summary>
        Public Enum FormType
            Documnet = 0
            SellFactor = 1
            Warehouse = 2
        End Enum

        Public Sub New(ByVal ItemID As Long, ByVal RelationTable As Document.RelatedObjectType, ByVal RelationTableID As Long, ByVal Silent As Boolean, ByVal AutoGenDoc As Boolean)
            _ItemID = ItemID
            _RelationTable = RelationTable
            _RelationTableID = RelationTableID
            ' Whatever the caller passes, the form type starts as Documnet, so this constructor
            ' never selects SellFactor or Warehouse.
            _FormType = FormType.Documnet
            _Silent = Silent
            _AutoGenDoc = AutoGenDoc
        End Sub

        ''' <summary>
        ''' The constructor does not assign these, so Type reads 1 and HeaderID reads 0 unless they
        ''' are set elsewhere in the class.
        ''' </summary>
        Private _Type As Integer = 1
        Private _HeaderID As Long = 0

        Public ReadOnly Property TypeOfForm() As FormType
            Get
                Return _FormType
            End Get
        End Property

        Public ReadOnly Property HeaderID() As Long
            Get
                Return _HeaderID
            End Get
        End Property

        Public ReadOnly Property ItemID() As Long
            Get
                Return _ItemID
            End Get
        End Property

        Public ReadOnly Property Type() As Integer
            Get
                Return _Type
            End Get
        End Property

        Public ReadOnly Property RelationTable() As Document.RelatedObjectType
            Get
                Return _RelationTable
            End Get
        End Property

        Public ReadOnly Property RelationTableID() As Long
            Get
                Return _RelationTableID
            End Get
        End Property

        Public ReadOnly Property AutoGenDoc() As Boolean
            Get
                Return _AutoGenDoc
            End Get
        End Property

        Public ReadOnly Property Silent() As Boolean
            Get
                Return _Silent
            End Get
        End Property

    End Class


End Class
