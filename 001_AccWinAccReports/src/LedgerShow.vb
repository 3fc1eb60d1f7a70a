' Holds the designer controls and private per-instance state of a partial form class derived from
' AccTools.BaseFormRad; the code that reads and writes these fields lives in the class's other
' parts. The grid columns, menu items, colour dialog and SQL command are WithEvents fields, so any
' method in the class can bind to their events with a Handles clause. Reassigning one of these
' fields moves those bindings to the new object. No field has an initializer, so each holds its
' type's default until another part of the class sets it.
Imports System.Data.SqlClient
Imports System.Data
Imports Telerik.WinControls.UI
Imports System.Windows.Forms
Imports Telerik.WinControls
Imports AccWin.Tax
Imports AccWin.CrmJoin
Imports DorraTia
Partial Public Class LedgerShow
    Inherits AccTools.BaseFormRad

#Region "Controls"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents dgcAccTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcControlCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetailCode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetailCode2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcControlTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail1Title As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail2Title As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDebitMil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCreditMil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSelectionColor As Telerik.WinControls.UI.RadButton
    Friend WithEvents ColorSelect As Telerik.WinControls.RadColorDialog
    Friend WithEvents RadDropDownButton2 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnSelectAll As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnUnselectAll2 As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnSelectRev As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnSaveSelect As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnLoadSelect As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnClearSelect As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents RadMenuSeparatorItem1 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents btnSelectDebit As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnSelectCredit As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents RadMenuSeparatorItem2 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
#End Region

#Region "Variables"
    ''' <summary>
    ''' LastNumber starts at 0 and Recalc at False, so any code that reads them before assigning
    ''' them sees those values.
    ''' </summary>
    Private LastNumber As Long
    Private Recalc As Boolean

    Private _LedgerForm As LedgerPanel
    Private _SearchForm As DocSearchPanel
    Private _ShowFactorNum As Boolean
    Private _TableName As String
    ''' <summary>
    ''' The array has no declared size, so it is Nothing, not empty, until assigned; a For Each over
    ''' it before then throws NullReferenceException.
    ''' </summary>
    Private _PreSelectItems() As Long
    Private _Filter As String
    Private _EndDateFilter As String


    ''' <summary>
    ''' These sums are Decimal, so adding amounts keeps exact base-ten values without the rounding
    ''' that Double would add; both start at 0.
    ''' </summary>
    Private SumCreditPrev As Decimal
    Private SumDebitPrev As Decimal
    ''' <summary>
    ''' DocIDs is Nothing until assigned; joining it with the &amp; operator treats Nothing as an
    ''' empty string, so the first join does not fail.
    ''' </summary>
    Private DocIDs As String
    Private dsoDoc As AccWinData.dsDoc
    Private UseRow As DataRow
    Private BotPanelSize As Integer
    Private BypassKey As Boolean

    ''' <summary>
    ''' The panels that open this form AddHandler it to pass the request on. RaiseEvent with no
    ''' handler attached does nothing and throws nothing.
    ''' </summary>
    Public Event ShowDocument As ShowDocHandler

    Private frmSellFactorStatusShow As SellFactorStatusShow
    Private SumRow As AccWinData.dsReports.AccDocumentGoodsRow
    ''' <summary>
    ''' These four Decimal totals are separate from SumCreditPrev and SumDebitPrev, so each set
    ''' keeps its own values; all start at 0.
    ''' </summary>
    Private LastCreditSum As Decimal
    Private LastDebitSum As Decimal
    Private LastFirstCreditSum As Decimal
    Private LastFirstDebitSum As Decimal

#End Region


End Class
