Partial Class BalancePanel
    Inherits AccWin.AccTools.BaseFormRad

    Friend WithEvents rbProjectDar As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents pnlProjectOption As System.Windows.Forms.Panel
    Friend WithEvents rbCostCenterRange As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rbProjectRange As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadThemeManager1 As Telerik.WinControls.RadThemeManager
    Friend WithEvents cbShowLastLevel As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents Label8 As Telerik.WinControls.UI.RadLabel

End Class
