Partial Class WarehouseInOutShow
    Inherits AccWin.AccTools.BaseFormKryp

    Friend WithEvents dgcUsedDocNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcDescription As DataGridViewTextBoxColumn
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents btnGroupOperation As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnPrintFactors As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents btnPrintFactorsPreview As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents RadMenuSeparatorItem1 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents btnDeleteSelected As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents lblMsg As Label
End Class
