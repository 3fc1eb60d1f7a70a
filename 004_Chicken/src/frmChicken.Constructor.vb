Partial Public Class frmChicken
    Inherits AccWin.AccTools.BaseForm

    'Required by the Windows Form Designer

    Dim InitialID As Int64 = -1 'منبع که استفاده میشه برای بررسی ریکورد استفاده شده 
    Dim _CloseAfterSave As Boolean = False
    Dim _AutoGenerate As Boolean = False
    Dim _AutoSave As Boolean = False
    Dim _UseCurrentValuesInForm As Boolean = False
    Dim _RefID As Int64 = 0

    Dim UseDocNum As Int64 = 0 'هر عددی غیر از صفر در این متغیر نشانه تنظیم نشدن شماره سربرگ سند است
    Dim ShowingData As Boolean = False
    Dim BypassKey As Boolean = False
    Dim IsNewRelationID As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first. The date controls read below are created there, and
    ''' touching them earlier throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Only txtOrderDate's mask is compared, yet all five date fields are updated inside this
        ' block. If txtOrderDate already matches the company mask, the other four keep their
        ' designer masks, so all five must share the same designer mask.
        If txtOrderDate.Mask <> AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask Then
            ' Each date field gets IsShamsi and Mask from the same company settings. A new date
            ' field added to the form needs the same pair of lines here.
            txtOrderDate.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtOrderDate.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
            txtSellEndDate.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtSellEndDate.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
            txtBuyEndDate.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtBuyEndDate.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
            txtCancelDate.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtCancelDate.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
            txtSendDate.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtSendDate.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' components stays Nothing when the designer created no container, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
