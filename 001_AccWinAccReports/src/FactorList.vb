' Declares the part of the FactorList form that holds its designer-created controls and the
' ShowForm event, through which the form hands an invoice request to any listener. The controls
' are Friend WithEvents fields, so handlers in other parts of this partial class can attach to
' them with Handles clauses, and code elsewhere in the same assembly can reach them. A listener
' receives a ShowFactorEvent whose ID and Type are set once, when it is constructed, and are only
' readable afterwards.
Imports AccWin.AccTools.AccTypes
Imports DorraTia.AzTools
Imports AccWinData
Imports System.Data.SqlClient
Imports DorraTia
Imports Telerik.WinControls.UI
Imports CrystalDecisions.Shared

Partial Public Class FactorList
    Inherits AccWin.AccTools.BaseFormRad

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one. Assigning
    ''' Nothing leaves those handlers bound to nothing.
    ''' </summary>
    Friend WithEvents pnlUp As Panel
    Friend WithEvents pnlMain As Panel
    Friend WithEvents pnlDown As Panel
    Friend WithEvents Label10 As Label
    ''' <summary>
    ''' The typed dataset is held as a WithEvents field like the controls, so its events can also be
    ''' handled with Handles clauses.
    ''' </summary>
    Friend WithEvents dsMain As AccWinData.dsFactor
    Friend WithEvents btnModify As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNew As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnEnd As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTitle As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmMain As ContextMenuStrip
    Friend WithEvents miModify As ToolStripMenuItem
    Friend WithEvents miNew As ToolStripMenuItem
    Friend WithEvents miEnd As ToolStripMenuItem
    Friend WithEvents btnPrintList As Telerik.WinControls.UI.RadButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents miPrintFactor As ToolStripMenuItem
    Friend WithEvents miPrintList As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExport As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents lblSumTakhfif As DorraTia.AccRialLabel
    Friend WithEvents Label5 As Label
    Friend WithEvents lblSumAvarez As DorraTia.AccRialLabel
    Friend WithEvents Label4 As Label
    Friend WithEvents lblSumHaml As DorraTia.AccRialLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents lblSumTotal As DorraTia.AccRialLabel
    Friend WithEvents lblSumPaied As DorraTia.AccRialLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents pnlSelection As Panel
    Friend WithEvents lblSelTakhfif As DorraTia.AccRialLabel
    Friend WithEvents Label6 As Label
    Friend WithEvents lblSelAvarez As DorraTia.AccRialLabel
    Friend WithEvents Label7 As Label
    Friend WithEvents lblSelHaml As DorraTia.AccRialLabel
    Friend WithEvents Label8 As Label
    Friend WithEvents lblSelTotal As DorraTia.AccRialLabel
    Friend WithEvents Label9 As Label
    Friend WithEvents lblSelPaied As DorraTia.AccRialLabel
    Friend WithEvents Label11 As Label
    Friend WithEvents lblComputing As Label
    Friend WithEvents txtSearch As DorraTia.UcSearchBox
    Friend WithEvents RadDropDownButton1 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnPrintFactors As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnPrintFactorsPreview As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnDeleteSelected As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents cbShowStandard As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnToday As Button
    Friend WithEvents btnPrevDay As Button
    Friend WithEvents btnNextDay As Button
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull

    ''' <summary>
    ''' Raising ShowForm does nothing when no handler is attached, because RaiseEvent skips an event
    ''' with no subscribers.
    ''' </summary>
    Public Event ShowForm As ShowFactorHandler
    ''' <summary>
    ''' The handler follows the usual sender-and-arguments pattern, with ShowFactorEvent carrying
    ''' the request's data.
    ''' </summary>
    Public Delegate Sub ShowFactorHandler(ByVal sender As Object, ByVal e As ShowFactorEvent)

    ''' <summary>
    ''' Asks the host to open invoice ID (0 for a new one) of the given type.
    ''' </summary>
    Public Class ShowFactorEvent
        Inherits EventArgs
        ''' <summary>
        ''' These are the only assignments to the backing fields, so an instance's ID and Type
        ''' cannot change after construction.
        ''' </summary>
        Public Sub New(ByVal ID As Long, ByVal Type As AccTypes.FactorType)
            _ID = ID
            _Type = Type
        End Sub
        Private _ID As Long
        ''' <summary>
        ''' Having only a getter keeps the value fixed for each handler that receives the same event
        ''' object.
        ''' </summary>
        Public ReadOnly Property ID() As Long
            Get
                Return _ID
            End Get
        End Property
        Private _Type As AccTypes.FactorType
        ''' <summary>
        ''' The type is passed along unchanged from the constructor argument, and nothing here
        ''' checks it.
        ''' </summary>
        Public ReadOnly Property Type() As AccTypes.FactorType
            Get
                Return _Type
            End Get
        End Property
    End Class

End Class
