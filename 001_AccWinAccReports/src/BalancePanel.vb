' Builds a balance-report filter form whose tabs, date boxes and cost-center/project controls are
' set up from shared application settings when it is constructed. The constructor drops the unit
' tab when combined reports are off, and drops the cost-center tab when neither cost centers nor
' projects are shown. Otherwise it titles that tab after whichever of the two is enabled. It then
' aligns both date boxes with the company's calendar and mask, runs the current-year handler once,
' and shows and captions the range panels from the same settings.
Partial Public Class BalancePanel
    Inherits AccWin.AccTools.BaseFormRad

    Private components As System.ComponentModel.IContainer

    Private _Type As AccTools.AccTypes.BookType
    Dim DBList As ArrayList
    Dim CurYear As Integer
    Public Event ShowDocument As LedgerShow.ShowDocHandler
    Dim SortOrder As String = ""
    Private FocusAccount As Boolean = True

    Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        If Not AccTools.AccToolsSettings.UseCombinedReports Then
            tcMain.TabPages.Remove(tpUnit)
        End If
        If Not AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter AndAlso
            Not AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
            tcMain.TabPages.Remove(tpCostCenter)
        Else
            ' With both enabled, the tab title joins the two configured names, as in "CostCenter /
            ' Project"; with only one enabled, it shows that name alone.
            If AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter AndAlso AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
                tpCostCenter.Text = AccTools.SharedData.AppConfig.DefDocument.CostCenter & " / " & AccTools.SharedData.AppConfig.DefDocument.Project
            ElseIf AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter Then
                tpCostCenter.Text = AccTools.SharedData.AppConfig.DefDocument.CostCenter
            ElseIf AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
                tpCostCenter.Text = AccTools.SharedData.AppConfig.DefDocument.Project
            End If
        End If
        ' Only txtDateTo's mask is compared, so txtDateFrom is expected to share it; both boxes
        ' are updated together whenever they differ.
        If txtDateTo.Mask <> AccTools.SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
        End If

        ' Runs the checkbox handler directly with Nothing for sender and arguments, so the
        ' year-dependent controls start consistent with the checkbox's initial state; that handler
        ' must not read its arguments.
        cbCurYear_CheckedChanged(Nothing, Nothing)

        pnlCostCenterFrom.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlCostCenterTo.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlCostCenterOption.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter
        pnlProjectFrom.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowProject
        pnlProjectTo.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowProject
        pnlProjectOption.Visible = AccTools.SharedData.AppConfig.DefDocument.ShowProject
        lblCostCenterFrom.Text = AccTools.SharedData.AppConfig.DefDocument.CostCenter
        ' The caption is copied and used in the radio-button texts before the " از:" and " تا:"
        ' suffixes are appended, so the suffixes reach only the two labels and not the option
        ' captions.
        lblCostCenterTo.Text = lblCostCenterFrom.Text
        rbCostCenterRange.Text = "محدوده " & lblCostCenterFrom.Text & " مشخص شده"
        rbCostCenterDar.Text = "دارای " & lblCostCenterFrom.Text
        rbCostCenterNaDar.Text = "بدون " & lblCostCenterFrom.Text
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
        ' Only an explicit Dispose call releases the designer's component container; the base form
        ' is disposed in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlKeys As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label3 As Telerik.WinControls.UI.RadLabel

End Class
