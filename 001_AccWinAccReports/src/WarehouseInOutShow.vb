' Partial form class that declares the report layout controls, a reports dataset and a rial sum
' label, exposes a ShowDocument event, and overrides Dispose to release designer components.
Imports FenletorTools
Partial Public Class WarehouseInOutShow
    Inherits AccWin.AccTools.BaseFormKryp

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dsMain As AccWinData.dsReports2
    Friend WithEvents lblSum As DorraTia.AccRialLabel

    Dim LastNumber As Long = 0
    Private _WarehouseForm As WarehouseInOutPanel
    Public Event ShowDocument As LedgerShow.ShowDocHandler
    ''' <summary>
    ''' Created with each form instance, before InitializeComponent runs in the constructor.
    ''' </summary>
    Dim frmSearch As New WarehouseSearch

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; the base call below runs in either
        ' case.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
