' Declares the controls and state of a balance report form, as one part of a partial class that
' derives from AccTools.BaseFormRad. The declarations include layout panels and group boxes,
' Telerik buttons with parallel context-menu items, and a grid. They also include a typed report
' dataset with a SQL adapter, command and connection, plus AccRialLabel totals for the whole
' report and for a selection. No logic lives here: other parts of the class react to the
' WithEvents members and keep the Decimal fields below.
Imports Telerik.WinControls
Imports ComponentFactory.Krypton.Toolkit
Imports AccWinData.dsReports
Imports DorraTia
Partial Public Class BalanceShow
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' Standard designer container for the form's non-visual components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Typed dataset from AccWinData, and its AccBalanceReport table supplies the row type used by
    ''' SumRow.
    ''' </summary>
    Friend WithEvents dsMain As AccWinData.dsReports
    Friend WithEvents btnShowDoc As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnGoods As Telerik.WinControls.UI.RadButton
    ''' <summary>
    ''' Adapter, select command and connection are separate WithEvents fields, so Handles clauses
    ''' elsewhere in the class can attach to each of them independently.
    ''' </summary>
    Friend WithEvents daBalanceReport As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents grdMainNoAutoSize As AccTools.azDataGridViw
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miShowDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miGoods As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblCoName As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblToValue As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFromValue As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' These four labels show debit and credit sums and remainders for a selection, kept apart from
    ''' the whole-report totals in lblDebitSum, lblCreditSum and the remainder labels further down.
    ''' </summary>
    Friend WithEvents lblSelDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCreditSum As DorraTia.AccRialLabel
    Friend WithEvents lblDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblItem As System.Windows.Forms.Label
    Friend WithEvents lblAccTitle As System.Windows.Forms.Label
    Friend WithEvents lblAccCode As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblCreditRemSum As DorraTia.AccRialLabel
    Friend WithEvents lblDebitRemSum As DorraTia.AccRialLabel
    Friend WithEvents lblCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblDebitRem As DorraTia.AccRialLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnPrintContinues As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShowSelected As Telerik.WinControls.UI.RadButton
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents btnUnselectAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents SqlSelectCommand1 As SqlClient.SqlCommand

    ''' <summary>
    ''' Holds a BalancePanel reference, which stays Nothing until some code assigns it.
    ''' </summary>
    Private _BalanceForm As BalancePanel

    ''' <summary>
    ''' Subscribers must match the LedgerShow.ShowDocHandler delegate, so this form raises the
    ''' request without knowing what the handler does with it.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler

    ''' <summary>
    ''' Typed row of the AccBalanceReport table, Nothing until assigned.
    ''' </summary>
    Dim SumRow As AccBalanceReportRow
    ''' <summary>
    ''' These six Decimal fields live for the form's lifetime, start at zero and keep their values
    ''' between method calls; they cover credit, debit, both remainders and both First sums.
    ''' </summary>
    Dim LastCreditSum As Decimal
    Dim LastDebitSum As Decimal
    Dim LastRemDebitSum As Decimal
    Dim LastRemCreditSum As Decimal
    Dim LastFirstCreditSum As Decimal
    Dim LastFirstDebitSum As Decimal
End Class
