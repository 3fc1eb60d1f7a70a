' Builds the panel with a Factor data object, aligns both date boxes with the company's date mask
' and calendar type, and frees designer components on disposal.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWin.AccData
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports DorraTia

Partial Public Class FactorPanel
    Inherits AccWin.AccTools.BaseFormRad

    Sub New()
        MyBase.New()

        DataObj = New Factor

        InitializeComponent()

        ' Only txtDateTo's mask is checked; when it differs, both date boxes get the company's
        ' Shamsi flag and mask.
        If txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed on both paths, even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents cmMain As System.Windows.Forms.ContextMenu

End Class
