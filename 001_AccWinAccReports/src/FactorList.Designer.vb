Imports Telerik.WinControls.UI

Partial Class FactorList
    Inherits AccWin.AccTools.BaseFormRad

    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbShowEbtali As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cbTaxIrSource As RadCheckBox
    Friend WithEvents cbTaxIns4 As RadCheckBox
    Friend WithEvents cbTaxIns3 As RadCheckBox
    Friend WithEvents cbTaxIns2 As RadCheckBox
    Friend WithEvents cbTaxIns1 As RadCheckBox
    Friend WithEvents cbTaxNotSend As RadCheckBox
    Friend WithEvents cbTaxSendSuccess As RadCheckBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cbTaxSendFailed As RadCheckBox
    Friend WithEvents miRefresh As ToolStripMenuItem
    Friend WithEvents btnExportExcel As RadMenuButtonItem
    Friend WithEvents RadSeparator1 As RadSeparator
    Friend WithEvents RadSeparator2 As RadSeparator
    Friend WithEvents cbSumAll As RadCheckBox
    Friend WithEvents dgcSelected As DataGridViewCheckBoxColumn
    Friend WithEvents dgcID As DataGridViewTextBoxColumn
    Friend WithEvents dgcDate As DataGridViewTextBoxColumn
    Friend WithEvents dgcPerson As DataGridViewTextBoxColumn
    Friend WithEvents dgcPayType As DataGridViewCheckBoxColumn
    Friend WithEvents dgcWareOuted As DataGridViewCheckBoxColumn
    Friend WithEvents dgcFromWarehouse As DataGridViewCheckBoxColumn
    Friend WithEvents DocGenerated As DataGridViewCheckBoxColumn
    Friend WithEvents Paid As DataGridViewCheckBoxColumn
    Friend WithEvents IsPermanent As DataGridViewCheckBoxColumn
    Friend WithEvents dgcRequest As DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalPrice As DataGridViewTextBoxColumn
    Friend WithEvents dgcHaml As DataGridViewTextBoxColumn
    Friend WithEvents dgcAvarez As DataGridViewTextBoxColumn
    Friend WithEvents dgcDiscont As DataGridViewTextBoxColumn
    Friend WithEvents dgcPaiedPrice As DataGridViewTextBoxColumn
    Friend WithEvents dgcSellTypeName As DataGridViewTextBoxColumn
    Friend WithEvents dgcTaxid As DataGridViewTextBoxColumn
    Friend WithEvents dgcVizitorName As DataGridViewTextBoxColumn
    Friend WithEvents dgcDescription As DataGridViewTextBoxColumn
    Friend WithEvents dgcUserNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcValue2 As DataGridViewTextBoxColumn
    Friend WithEvents btnPrintMultiple As RadMenuButtonItem
    Friend WithEvents cbShowAll As RadCheckBox
End Class
