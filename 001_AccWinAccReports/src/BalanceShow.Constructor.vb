' Sets up the balance form: fields hold a report dataset, four empty balance-report tables, a
' ledger panel and a search form, and the constructor routes the ledger panel's ShowDocument event
' to this form's handler.
Imports AccWin.AccTools
Imports AccWinData
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports AccWin.AccData
Imports AccWin.AccTools.Tools

Partial Public Class BalanceShow
    Inherits AccTools.BaseFormRad
    Dim dsMainInitial As New dsReports
    Dim dtTemp As New dsReports.AccBalanceReportDataTable
    Dim dtTemp2 As New dsReports.AccBalanceReportDataTable
    Dim dtTemp3 As New dsReports.AccBalanceReportDataTable
    Dim dtTemp4 As New dsReports.AccBalanceReportDataTable
    Dim frmLedgerPanel As New LedgerPanel
    Dim frmSearch As New BalanceSearch

    Public Sub New()
        InitializeComponent()
        ' The panel exists before this runs, so each form instance subscribes to its own panel.
        AddHandler frmLedgerPanel.ShowDocument, AddressOf frmBalanceShow_ShowDocument
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer


End Class
