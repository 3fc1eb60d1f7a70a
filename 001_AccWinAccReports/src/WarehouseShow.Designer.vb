Partial Class WarehouseShow
    Inherits AccWin.AccTools.BaseForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblRequestInItem As DorraTia.AccRialLabel
    Friend WithEvents dsMain As AccWinData.dsReports2
    Friend WithEvents lblRequestInRem As DorraTia.AccRialLabel
    Friend WithEvents lblRequestInSum As DorraTia.AccRialLabel
    Friend WithEvents lblRequestOutRem As DorraTia.AccRialLabel
    Friend WithEvents lblRequestOutSum As DorraTia.AccRialLabel
    Friend WithEvents btnShowDoc As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents lblRequestOutItem As DorraTia.AccRialLabel
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents miShowDoc As System.Windows.Forms.MenuItem
    Friend WithEvents miSelect As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch As System.Windows.Forms.MenuItem
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblCoName As System.Windows.Forms.Label
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblToValue As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFromValue As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSelRequestInRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelRequestInSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelRequestOutRem As DorraTia.AccRialLabel
    Friend WithEvents lblSelRequestOutSum As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents daViwAccWareHouse As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents dgcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSelCount As DorraTia.AccRialLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRialRequestOutRem As DorraTia.AccRialLabel
    Friend WithEvents lblRialRequestOutSum As DorraTia.AccRialLabel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRialRequestInRem As DorraTia.AccRialLabel
    Friend WithEvents lblRialRequestInSum As DorraTia.AccRialLabel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
