' Builds the electronic ledger form, holding its working fields, and after the designer creates
' the controls it aligns both date boxes with the company's calendar and mask settings.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Windows.Forms
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools
Imports AccTools
Imports Telerik.WinControls.UI

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

    Dim LastNumber As Long = 0
    Dim Recalc As Boolean = False
    Dim _EndDateFilter As String = ""
    Dim docObj As New Document

    Public Sub New()
        BypassKey = True
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Only the To box's mask is checked; when it already matches the company mask, neither
        ' box's calendar or mask is changed.
        If txtDateTo.Mask <> AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AppConfig.Company.TarikhMask

            txtDateFrom.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AppConfig.Company.TarikhMask
        End If
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Designer components are released only on an explicit dispose, not on the finalizer
            ' path, before the base form cleans up.
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
