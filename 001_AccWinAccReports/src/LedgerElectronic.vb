' Declares the controls and private state of a report form that inherits from BaseFormRad. The
' controls are Telerik buttons, custom labels, panels, a grid, a binding navigator with its
' toolstrip items, menu items, and the SQL connection, adapter and typed dataset behind the data.
' The remaining fields are two strings, two Decimal totals, a DataRow, a Boolean flag and a form
' reference, plus a public ShowDocument event. Being Partial, the class combines with its other
' declarations at compile time, so these fields are shared across all of them.
Imports AccWin.AccTools
Imports AccWinData.dsReports
Imports AccWinData.dsReportsTableAdapters
Imports AccWin.AccInterFaces
Imports System.Windows.Forms
Imports AccWin.Tools
Imports DorraTia
Imports FenletorTools
Imports System.Data.SqlClient

Imports AccWin.AccReports.My.Resources
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Data.SqlTypes
Imports Tax

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so methods anywhere in the partial class can bind to
    ''' its events with Handles clauses. Friend scope makes the controls reachable from any code in
    ''' the same assembly.
    ''' </summary>
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents lblDebitItem As DorraTia.AccRialLabel
    ''' <summary>
    ''' This is a typed dataset instance from AccWinData, so its tables and rows carry compile-time
    ''' column types rather than plain DataTable access.
    ''' </summary>
    Friend WithEvents dsMain As AccWinData.dsReports
    Friend WithEvents lblDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnShowDoc As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblCreditItem As DorraTia.AccRialLabel
    ''' <summary>
    ''' The adapter and SqlConnection1 are separate fields, so pointing the adapter at this
    ''' connection has to happen in code that sets up both.
    ''' </summary>
    Friend WithEvents daDocumentGoods As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents grdMainNoAutoSize As AccWin.AccTools.azDataGridViw
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents lblSelDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlBalanced As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnWeightedMean As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShowSelected As Telerik.WinControls.UI.RadButton
    ''' <summary>
    ''' The count label and move-first, previous, next and last buttons declared below belong to
    ''' this navigator's toolstrip.
    ''' </summary>
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnselectAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents miShowDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSaveList As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblComputing As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblSumDebitPrev As DorraTia.AccRialLabel
    Friend WithEvents btnDailyBenefit As Telerik.WinControls.UI.RadButton
    Friend WithEvents miShowFull As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miCreateExcel As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Both strings start as Nothing, not an empty string, until they are assigned.
    ''' </summary>
    Private _TableName As String
    Private _Filter As String
    ''' <summary>
    ''' Both totals are declared on one line, and each Decimal starts at zero until set.
    ''' </summary>
    Private SumCreditPrev, SumDebitPrev As Decimal
    ''' <summary>
    ''' This field is Nothing until a row is assigned, so reading it first needs a null check.
    ''' </summary>
    Private UseRow As DataRow
    ''' <summary>
    ''' This Boolean starts as False.
    ''' </summary>
    Private BypassKey As Boolean

    ''' <summary>
    ''' Raising this event with RaiseEvent when it has no subscribers does nothing and throws no
    ''' error.
    ''' </summary>
    Public Event ShowDocument As ShowDocHandler

    ''' <summary>
    ''' This holds a reference to another form instance and stays Nothing until one is created and
    ''' assigned.
    ''' </summary>
    Private frmSellFactorStatusShow As SellFactorStatusShow

End Class
