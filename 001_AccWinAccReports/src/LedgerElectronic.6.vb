Imports AccData
Imports AccTools
Imports FenletorTools
Imports AccData.DS
Imports Telerik.WinControls.UI
Imports AccWin.AutoGenReports

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

    Private Sub LedgerElectronic_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        ' Four equal columns share the space left of lblTotalItem after 150 pixels are held back.
        ' For example, Left = 750 gives (750 - 150) / 4 = 150. The "/" yields a Double that is
        ' rounded to Integer on assignment.
        Dim labelwidth As Integer = (lblTotalItem.Left - 150) / 4
        ' The width is clamped to 101..250, so narrow windows still get 101-pixel labels.
        If labelwidth > 250 Then labelwidth = 250
        If labelwidth < 101 Then labelwidth = 101
        ' Label20 holds the width that was last applied. Resizes that leave the column width
        ' unchanged skip both the relayout and the font check.
        If Label20.Width <> labelwidth Then
            Label20.Width = labelwidth
            Label21.Width = labelwidth
            Label22.Width = labelwidth
            Label23.Width = labelwidth
            lblDebitSum.Width = labelwidth
            lblCreditSum.Width = labelwidth
            lblDebitRem.Width = labelwidth
            lblCreditRem.Width = labelwidth
            lblSelDebitSum.Width = labelwidth
            lblSelCreditSum.Width = labelwidth
            lblSelDebitRem.Width = labelwidth
            lblSelCreditRem.Width = labelwidth
            ' A Static local keeps its value across calls for this form instance. It holds the
            ' largest sum already measured, starting at 0.
            Static mx As Decimal
            ' Text is measured only when a sum exceeds every earlier value. The font is only ever
            ' made smaller here, never larger.
            If lblDebitSum.Value > mx OrElse lblCreditSum.Value > mx Then
                Using gr = CreateGraphics()
                    Dim s1 = gr.MeasureString(lblDebitSum.Text, lblDebitSum.Font)
                    ' Both sums are measured with the debit font because that one font is then
                    ' given to all eight amount labels.
                    Dim s2 = gr.MeasureString(lblCreditSum.Text, lblDebitSum.Font)
                    If s1.Width > lblDebitSum.Width OrElse s2.Width > lblCreditSum.Width Then
                        ' Each pass takes 2 units off the size, in the font's own Unit, until both
                        ' sums fit their labels.
                        Do Until s1.Width <= lblDebitSum.Width AndAlso s2.Width <= lblCreditSum.Width
                            lblDebitSum.Font = New Drawing.Font(lblDebitSum.Font.FontFamily, lblDebitSum.Font.Size - 2, lblDebitSum.Font.Style, lblDebitSum.Font.Unit)
                            s1 = gr.MeasureString(lblDebitSum.Text, lblDebitSum.Font)
                            s2 = gr.MeasureString(lblCreditSum.Text, lblDebitSum.Font)
                        Loop
                        ' The reduced font is copied to each other amount label whose size
                        ' differs, so all the amounts match.
                        If lblCreditSum.Font.Size <> lblDebitSum.Font.Size Then
                            lblCreditSum.Font = lblDebitSum.Font
                        End If
                        If lblDebitRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblDebitRem.Font = lblDebitSum.Font
                        End If
                        If lblCreditRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblCreditRem.Font = lblDebitSum.Font
                        End If
                        If lblSelDebitSum.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelDebitSum.Font = lblDebitSum.Font
                        End If
                        If lblSelCreditSum.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelCreditSum.Font = lblDebitSum.Font
                        End If
                        If lblSelDebitRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelDebitRem.Font = lblDebitSum.Font
                        End If
                        If lblSelCreditRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelCreditRem.Font = lblDebitSum.Font
                        End If
                    End If
                End Using
            End If
            ' The maximum is recorded after measuring, so the next call compares against the
            ' values that now fit.
            If lblDebitSum.Value > mx Then mx = lblDebitSum.Value
            If lblCreditSum.Value > mx Then mx = lblCreditSum.Value
        End If
    End Sub

    ''' <summary>
    ''' The debugger steps over the members of this class.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Class ShowDocEvent
        Inherits EventArgs

        Private _Type As Integer
        Private _HeaderID As Long
        Private _ItemID As Long
        Private _RelationTable As Document.RelatedObjectType
        Private _RelationTableID As Long
        Private _FormType As FormType
        Private _AutoGenDoc As Boolean = False
        Private _Silent As Boolean = False

        ''' <summary>
        ''' Type 0 addresses a header and item, with the form defaulting to Documnet.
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
        ''' This is the only constructor that sets Type to 1. It identifies the target by relation
        ''' table and id, with HeaderID left at 0. Silent and AutoGenDoc are set only here and stay
        ''' False for the other constructors.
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

        Public Enum FormType As Integer
            Documnet = 0
            SellFactor = 1
            Warehouse = 2
        End Enum
    End Class

    Public Delegate Sub ShowDocHandler(sender As Object, e As ShowDocEvent)

End Class
