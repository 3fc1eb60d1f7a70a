Imports Telerik.WinControls.UI

Partial Class LedgerPanel
    Inherits AccTools.BaseFormRad

    Friend WithEvents btnThisMonth As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbFromForm As RadCheckBox
    Friend WithEvents daDocumentGoods As SqlClient.SqlDataAdapter
End Class
