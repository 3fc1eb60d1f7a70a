Partial Class DocsShow
    Inherits AccTools.BaseFormKryp

    Public Sub New()
        LastNumber = 0
        Recalc = False
        _DocNumber = 0
        _SaveExcel = False
        dsoDoc = New AccWinData.dsDoc()
        BypassKey = True
        InitializeComponent()
        If txtDateTo.Mask <> AccTools.SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDebitItem As DorraTia.AccRialLabel
    Friend WithEvents dsMain As AccWinData.dsReports2
    Friend WithEvents lblDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnShowDoc As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents lblTotalItem As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditItem As DorraTia.AccRialLabel
    Friend WithEvents daDocumentGoods As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents grdMainNoAutoSize As AccTools.azDataGridViw
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSelDebitRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelDebitSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelCreditSum As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents pnlBalanced As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnShowSelected As System.Windows.Forms.Button
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSearch As DorraTia.SearchBox
    Friend WithEvents btnUnselectAll As System.Windows.Forms.Button
    Friend WithEvents miShowDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblComputing As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
