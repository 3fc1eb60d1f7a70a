' Declares the designer-managed controls and the private state of a partial WinForms form class
' derived from BaseForm, which works with a typed dsChicken dataset. Each control is a Friend
' WithEvents field, so methods of the class can attach to its events with Handles clauses. The
' private fields hold two ChickenRow references, a new-record flag, an AccDocItemRow with its own
' null flag, a Chicken report object, a Document object and saved Long values.
Imports AccWin.AccTools
Imports AccWin.AccReports
Imports AccWinData.dsChicken
Imports DorraTia
Imports Telerik.WinControls.UI
Imports AccWinData
Imports AccWin.AccTools.CStringFunctions



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChicken
    Inherits AccWin.AccTools.BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields automatically detaches
    ''' the Handles-bound event handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents pnlKeys As Panel
    Friend WithEvents btnCancel As Button
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents epMain As ErrorProvider
    Friend WithEvents lblDescription As Label
    Friend WithEvents lblOrder As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblBuyer As Label
    Friend WithEvents lblSeller As Label
    Friend WithEvents txtOrderDate As AccWin.AccTools.AccDateFull
    Friend WithEvents Label21 As Label
    Friend WithEvents acOrder As AccWin.AccTools.AccAccountFull
    Friend WithEvents acSeller As AccWin.AccTools.AccAccountFull
    Friend WithEvents acBuyer As AccWin.AccTools.AccAccountFull
    Friend WithEvents btnSave As Button
    Friend WithEvents btnComplete As Button
    ''' <summary>
    ''' The Imports of AccWinData.dsChicken are what let the row fields below name the nested
    ''' ChickenRow type without qualifying it with the dataset class.
    ''' </summary>
    Friend WithEvents dsMain As AccWinData.dsChicken
    Friend WithEvents btnDelete As Button
    Friend WithEvents txtNumber As DorraTia.AccNumber
    Friend WithEvents hsNumber As HScrollBar
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnShowDoc As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents lblPrintCount As Label
    Friend WithEvents btnUser As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents miComplete As ToolStripMenuItem
    Friend WithEvents miSave As ToolStripMenuItem
    Friend WithEvents miDelete As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents miCancel As ToolStripMenuItem
    Friend WithEvents dgcSelected As DataGridViewCheckBoxColumn
    Friend WithEvents dgcDate As DataGridViewTextBoxColumn
    Friend WithEvents dgcTruckNo As DataGridViewTextBoxColumn
    Friend WithEvents dgcWeigh As DataGridViewTextBoxColumn
    Friend WithEvents dgcDocNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcUsedDocNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcUnitName As DataGridViewTextBoxColumn
    Friend WithEvents cbIsPermanent As CheckBox
    Friend WithEvents cbSellerPaid As CheckBox
    Friend WithEvents cbBuyerPaid As CheckBox
    Friend WithEvents btnPrint As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents txtTotalCount As DorraTia.AccNumber
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTruckNo As TextBox
    Friend WithEvents lblCity As Label
    Friend WithEvents txtCity As TextBox
    Friend WithEvents lblMorghdari As Label
    Friend WithEvents txtMorghdari As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtMean As DorraTia.AccNumber
    Friend WithEvents Label1 As Label
    Friend WithEvents txtZayeat As DorraTia.AccNumber
    Friend WithEvents Panel2 As Panel

    ''' <summary>
    ''' Both fields are references of the same ChickenRow type and start as Nothing until assigned.
    ''' </summary>
    Private ActiveRow As ChickenRow
    Private OldRow As ChickenRow
    Private IsNew As Boolean
    ''' <summary>
    ''' UsedItemIsNull is a Boolean that defaults to False and is kept apart from UsedItem, which is
    ''' a reference that defaults to Nothing, so the two can disagree unless both are set together.
    ''' </summary>
    Private UsedItemIsNull As Boolean
    Private UsedItem As dsChicken.AccDocItemRow

    '-------------------------------------------------------------------------------------------------------------------------
    Private _NewRelationID As Long

    '-------------------------------------------------------------------------------------------------------------------------
    Private DataObj As AccWin.AccReports.Chicken
    ''' <summary>
    ''' SavedID and SavedNumber are Long fields and both start at 0.
    ''' </summary>
    Private SavedID As Long
    Private SavedNumber As Long
    Private DocObj As Document

End Class
