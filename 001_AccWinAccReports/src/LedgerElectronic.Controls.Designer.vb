Partial Class LedgerElectronic
    Inherits AccTools.BaseFormRad

    Friend WithEvents Panel As Panel
    Friend WithEvents dgcTotalCode As DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalTitle As DataGridViewTextBoxColumn
    Friend WithEvents dgcControlCode As DataGridViewTextBoxColumn
    Friend WithEvents dgcControlTitle As DataGridViewTextBoxColumn
    Friend WithEvents dgcDetailCode1 As DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail1Title As DataGridViewTextBoxColumn
    Friend WithEvents dgcDescription As DataGridViewTextBoxColumn
    Friend WithEvents dgcDebitMil As DataGridViewTextBoxColumn
    Friend WithEvents dgcCreditMil As DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As Panel
    Friend WithEvents cbBriefByDate As DorraTia.AzCombobox
    Friend WithEvents cbBriefByAcoount As DorraTia.AzCombobox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtCommonDescription As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtDocStart As DorraTia.AccNumber2
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSearch As DorraTia.UcSearchBox
    Friend WithEvents cbDateSync As CheckBox
    Friend WithEvents SqlSelectCommand1 As SqlClient.SqlCommand
End Class
