Partial Class frmChickenFull
    Inherits AccWin.AccTools.BaseForm

    Friend WithEvents dgcDocNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcUsedDocNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcUnitName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblAddressRem As System.Windows.Forms.Label
    Friend WithEvents cbIsPermanent As System.Windows.Forms.CheckBox
    Friend WithEvents cbSellerPaid As System.Windows.Forms.CheckBox
    Friend WithEvents cbBuyerPaid As System.Windows.Forms.CheckBox
    Friend WithEvents txtMelliCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMelliCode As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button

End Class
