Imports AccWin.AccTools
Imports Telerik.WinControls.UI
Imports ComponentFactory.Krypton.Toolkit

Partial Class FactorPanel
    Inherits AccWin.AccTools.BaseFormRad



    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents cbUseGheirRasmi As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cbDocumented As System.Windows.Forms.CheckBox
    Friend WithEvents cbExport As System.Windows.Forms.CheckBox
    Friend WithEvents cbIran As System.Windows.Forms.CheckBox
    Friend WithEvents cbUnWarehoused As System.Windows.Forms.CheckBox
    Friend WithEvents cbWarehoused As System.Windows.Forms.CheckBox
    Friend WithEvents cbUnDocumented As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoPaid As System.Windows.Forms.CheckBox
    Friend WithEvents cbPaid As System.Windows.Forms.CheckBox
    Friend WithEvents cbNotIsPermanent As System.Windows.Forms.CheckBox
    Friend WithEvents cbIsPermanent As System.Windows.Forms.CheckBox
    Friend WithEvents cbVizitorNotNull As System.Windows.Forms.CheckBox
    Friend WithEvents cbForigin As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtWarehouse As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbGroupBy As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents pnlProject As System.Windows.Forms.Panel
    Public WithEvents acProject As AccWin.AccTools.AccAccountFull
    Public WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents pnlCostCenter As System.Windows.Forms.Panel
    Public WithEvents acCostCenter As AccWin.AccTools.AccAccountFull
    Public WithEvents lblCostCenter As System.Windows.Forms.Label
    Friend WithEvents cbProject As System.Windows.Forms.CheckBox
    Friend WithEvents cbCostCenter As System.Windows.Forms.CheckBox
    Friend WithEvents cbByUserNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseKharid As System.Windows.Forms.CheckBox
    Friend WithEvents btnTaxOption As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlTaxOption As Telerik.WinControls.UI.RadPanel
    Friend WithEvents cbTaxIns4 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbTaxIns3 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbTaxIns2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbTaxIns1 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbTaxNotSend As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbTaxSendFailed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbTaxSendSuccess As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection


End Class
