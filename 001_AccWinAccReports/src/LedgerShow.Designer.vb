Partial Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad

    Public Sub New()
        LastNumber = 0L
        Recalc = False
        _ShowFactorNum = True
        _EndDateFilter = ""
        dsoDoc = New AccWinData.dsDoc()
        BotPanelSize = 0
        BypassKey = True
        SumRow = Nothing
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents lblDebitItem As DorraTia.AccRialLabel
    Friend WithEvents dsMain As AccWinData.dsReports
    Friend WithEvents lblDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnShowDoc As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnGoods As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblCreditItem As DorraTia.AccRialLabel
    Friend WithEvents daDocumentGoods As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents grdMainNoAutoSize As AccWin.AccTools.azDataGridViw
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblToValue As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFromValue As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents lblSelDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlBalanced As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnWeightedMean As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShowSelected As Telerik.WinControls.UI.RadButton
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents txtSearch As DorraTia.UcSearchBox
    Friend WithEvents btnUnselectAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents miShowDoc As ToolStripMenuItem
    Friend WithEvents miSelect As ToolStripMenuItem
    Friend WithEvents miSearch As ToolStripMenuItem
End Class
