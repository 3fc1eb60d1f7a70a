Partial Public Class FactorList
    Inherits AccWin.AccTools.BaseFormRad
    Private LastNumber As Long = 0 'بعلت باگ داتا گرید برای نشانی
    Private ReadOnly DataObj As New Factor
    Private ReadOnly dsoMain As New AccWinData.dsFactor
    ''' <summary>
    ''' Sale invoices until Show sets the type to list.
    ''' </summary>
    Private _Type As AccTools.AccTypes.FactorType = AccTools.AccTypes.FactorType.Sale

    ''' <summary>
    ''' InitializeComponent must run first. txtDateTo and txtDateFrom are declared without New, so
    ''' they are Nothing until it runs and would throw here if this order were swapped.
    ''' </summary>
    Public Sub New()
        ' This call is required by the (Windows Form Designer).
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not txtDateTo.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask Then
            ' Only txtDateTo's mask is compared, so txtDateFrom is reconfigured only when
            ' txtDateTo differs. Both boxes are assumed to start with the same designer settings.
            txtDateTo.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AccTools.SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (finalizer path), other managed objects may already be finalized
        ' and must not be touched.
        If disposing Then
            ' components stays Nothing when the designer created no container-owned components.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
