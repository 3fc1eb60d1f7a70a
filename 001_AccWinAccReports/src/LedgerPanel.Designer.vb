Partial Class LedgerPanel
    Inherits AccWin.AccTools.BaseFormRad

    Public Sub New()
        DoNext = False
        FocusAccount = True
        AccForm = New AccTools.SelectAccounts()
        InitializeComponent()
        If txtDateTo.Mask <> AccTools.SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateNow.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateNow.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtEndDateFrom.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtEndDateFrom.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtEndDateTo.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtEndDateTo.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateNow.Text = String.Empty
        End If
        If Not AccTools.AccToolsSettings.UseCombinedReports Then tcMain.TabPages.Remove(tpUnit)
        If Not AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter AndAlso Not AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
            tcMain.TabPages.Remove(tpCostCenter)
        Else
            If AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter AndAlso AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
                tpCostCenter.Text = AccTools.SharedData.AppConfig.DefDocument.CostCenter & " / " & AccTools.SharedData.AppConfig.DefDocument.Project
            ElseIf AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter Then
                tpCostCenter.Text = AccTools.SharedData.AppConfig.DefDocument.CostCenter
            ElseIf AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
                tpCostCenter.Text = AccTools.SharedData.AppConfig.DefDocument.Project
            End If
        End If
        pnlCostCenterFrom.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlCostCenterTo.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlCostCenterOption.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlProjectFrom.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowProject
        pnlProjectTo.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowProject
        pnlProjectOption.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowProject
        lblCostCenterFrom.Text = AccTools.SharedData.AppConfig.DefDocument.CostCenter
        lblCostCenterTo.Text = lblCostCenterFrom.Text
        rbCostCenterRange.Text = String.Format("محدوده {0} مشخص شده", lblCostCenterFrom.Text)
        rbCostCenterDar.Text = String.Format("دارای {0}", lblCostCenterFrom.Text)
        rbCostCenterNaDar.Text = String.Format("بدون {0}", lblCostCenterFrom.Text)
        lblCostCenterFrom.Text &= " از:"
        lblCostCenterTo.Text &= " تا:"
        lblProjectFrom.Text = AccTools.SharedData.AppConfig.DefDocument.Project
        lblProjectTo.Text = lblProjectFrom.Text
        rbProjectRange.Text = "محدوده " & lblProjectFrom.Text & " مشخص شده"
        rbProjectDar.Text = "دارای " & lblProjectFrom.Text
        rbProjectNaDar.Text = "بدون " & lblProjectFrom.Text
        lblProjectFrom.Text &= " از:"
        lblProjectTo.Text &= " تا:"
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Public WithEvents txtDateTo As AccTools.AccDateFull
    Public WithEvents txtDateFrom As AccTools.AccDateFull
    Public WithEvents txtDocTo As DorraTia.azNumericUpDown
    Public WithEvents txtDocFrom As DorraTia.azNumericUpDown
    Friend WithEvents acGoodsType As AccTools.AccAccountFull
    Public WithEvents acAccount As AccTools.AccAccountFull
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents cmMain As ContextMenuStrip
    Friend WithEvents miShow As ToolStripMenuItem
    Friend WithEvents miPrint As ToolStripMenuItem
    Friend WithEvents btnMoreAccount As Telerik.WinControls.UI.RadButton
    Friend WithEvents acAccountTo As AccTools.AccAccountFull
    Friend WithEvents Label5 As Label
    Friend WithEvents cbNotSumUnreciveableCheque As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtDateNow As AccTools.AccDateFull
    Friend WithEvents cbCurYear As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents pnlList As Panel
    Friend WithEvents RadioButton1 As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents txtEndDateTo As AccTools.AccDateFull
    Public WithEvents txtEndDateFrom As AccTools.AccDateFull
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents rbBriefByDate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rbBrief As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rbDetailed As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents gbType As GroupBox
    Friend WithEvents cbColapseCheques As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents rbTypeUnCombined As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rbTypeCombined As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rbTypeNormal As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents GroupBox3 As GroupBox
    Public WithEvents cbNote As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbPermanent As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbTerminator As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbInitial As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbSumOfPreviusePage As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbSumNonCashed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbShowEndDate As Telerik.WinControls.UI.RadCheckBox
End Class
