Partial Class frmOptions
    Inherits AccWin.AccTools.BaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Friend WithEvents tcMain As TabControl
    Friend WithEvents Panel1 As AccWin.AccTools.RTLPanel
    Friend WithEvents btnOk As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents tpGeneral As TabPage
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label31 As Label
    Friend WithEvents chShowOldValues As CheckBox
    Friend WithEvents tpTrucksReport As TabPage
    Friend WithEvents tpAddressReport As TabPage
    Friend WithEvents txtBuyer As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbShowRequestInText As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents cbShowSellTypeInTrucks As CheckBox
    Friend WithEvents cbShowSellPriceInTrucks As CheckBox
    Friend WithEvents txtEditByListDays As DorraTia.azNumericUpDown
    Friend WithEvents cbCanChangeSendDate As CheckBox
    Friend WithEvents txtDailyTaskDays As DorraTia.azNumericUpDown
    Friend WithEvents txtMailOrderText As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtMailOrderSubject As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtMailTruckText As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents txtMailTruckSubject As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents txtOrderDecimals As DorraTia.azNumericUpDown
    Friend WithEvents Panel11 As Panel
    Friend WithEvents cbWarningOnAddressLengh As CheckBox
    Friend WithEvents txtMaxAddressLenght As DorraTia.azNumericUpDown
    Friend WithEvents Label32 As Label
    Friend WithEvents tpTrucks As TabPage
    Friend WithEvents cbShowLastTrucksDateOnNew As CheckBox
    Friend WithEvents cbChangesDocAsTruckDateChanged As CheckBox
    Friend WithEvents tpUsance As TabPage
    Friend WithEvents UsanceBindingSource As BindingSource
    Friend WithEvents DsTemp As AccWinData.dsTemp
    Friend WithEvents epMain As ErrorProvider
    Friend WithEvents cmMain As ContextMenuStrip
    Friend WithEvents miCalc As ToolStripMenuItem
    Friend WithEvents tpOther As TabPage
    Friend WithEvents cbGetEndDate As CheckBox
    Friend WithEvents cbSetSellBuyTypeByEndDate As CheckBox
    Friend WithEvents tpDocDescription As TabPage
    Friend WithEvents cbAddressByMelliCode As CheckBox
    Friend WithEvents btnTotalIn As Button
    Friend WithEvents btnDetailOut As Button
    Friend WithEvents btnDetailIn As Button
    Friend WithEvents txtDocDecHaml As TextBox
    Friend WithEvents txtDocDecSell As TextBox
    Friend WithEvents txtDocDecBuy As TextBox
    Friend WithEvents cbShowOrderDateInTrucks As CheckBox
End Class
