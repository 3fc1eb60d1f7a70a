Partial Public Class BalanceShow
    Inherits AccWin.AccTools.BaseFormRad

End Class
