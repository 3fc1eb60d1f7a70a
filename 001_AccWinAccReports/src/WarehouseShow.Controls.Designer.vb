Partial Class WarehouseShow
    Inherits AccWin.AccTools.BaseForm

    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents lblSelRialRequestInSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelRialRequestInRem As DorraTia.AccRialLabel
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents lblSelRialRequestOutSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelRialRequestOutRem As DorraTia.AccRialLabel
    Friend WithEvents SqlCommand1 As SqlClient.SqlCommand

    Friend WithEvents btnShowSelected As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlMsg As Panel
    Friend WithEvents lblMsg As Label
    Friend WithEvents btnSaveList As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCloseSum As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbSortOn As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents lblSortOn As Label
    Friend WithEvents txtSearch As DorraTia.SearchBox
    Friend WithEvents btnPrint2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents RadDropDownButton1 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnGroupChange As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnReload As Telerik.WinControls.UI.RadButton
    Friend WithEvents miShowFactor As MenuItem
    Friend WithEvents dgcSelected As DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents dgcWarehouseName As DataGridViewTextBoxColumn
    Friend WithEvents dgcNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcDate As DataGridViewTextBoxColumn
    Friend WithEvents dgcCode As DataGridViewTextBoxColumn
    Friend WithEvents dgcDescription As DataGridViewTextBoxColumn
    Friend WithEvents dgcOtherTitle As DataGridViewTextBoxColumn
    Friend WithEvents dgcIn As DataGridViewTextBoxColumn
    Friend WithEvents dgcOut As DataGridViewTextBoxColumn
    Friend WithEvents dgcPrice As DataGridViewTextBoxColumn
    Friend WithEvents dgcFactorFee As DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalPrice As DataGridViewTextBoxColumn
    Friend WithEvents dgcFactorProfit As DataGridViewTextBoxColumn
    Friend WithEvents dgcRem As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrderTitle As DataGridViewTextBoxColumn
    Friend WithEvents DetailDescription As DataGridViewTextBoxColumn
    Friend WithEvents Description As DataGridViewTextBoxColumn
    Friend WithEvents dgcWarehouse As DataGridViewTextBoxColumn
    Friend WithEvents dgcFactorNum As DataGridViewTextBoxColumn
    Friend WithEvents SqlSelectCommand1 As SqlClient.SqlCommand
End Class
