' Frees the form's designer components on disposal, and in the constructor builds the designer
' controls, then copies the company's Shamsi setting and date mask onto its five date text boxes.
Imports AccWin.AccTools
Imports AccWinData
Imports AccWin.Actions
Imports AccWin.Tools
Imports DorraTia


Partial Public Class frmChickenFull
    Inherits AccWin.AccTools.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "New"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If txtOrderDate.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            ' Only the order-date mask is compared; when it already equals the company mask, none
            ' of the five boxes is updated, even if their settings differ.
            txtOrderDate.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtOrderDate.Mask = SharedData.AppConfig.Company.TarikhMask
            txtSellEndDate.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtSellEndDate.Mask = SharedData.AppConfig.Company.TarikhMask
            txtBuyEndDate.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtBuyEndDate.Mask = SharedData.AppConfig.Company.TarikhMask
            txtCancelDate.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtCancelDate.Mask = SharedData.AppConfig.Company.TarikhMask
            txtSendDate.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtSendDate.Mask = SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

#End Region
End Class
