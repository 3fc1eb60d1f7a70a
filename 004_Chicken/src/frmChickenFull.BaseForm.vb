Partial Public Class frmChickenFull
    Inherits AccWin.AccTools.BaseForm

End Class
