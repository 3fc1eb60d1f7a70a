' Collects report criteria, either a date range or a document-number range, and opens or prints a
' POSReportShow window with this panel set as its PanelForm. The date boxes take the company's
' date mask and calendar setting when the panel is built.
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools

Public Class POSReportPanel

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not txtDateTo.Mask = AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AppConfig.Company.TarikhMask
        End If
    End Sub

    Private Sub btnShow_Click(sender As System.Object, e As System.EventArgs) Handles btnShow.Click
        ' The Static variable keeps one report window across clicks, and a new window is made only
        ' after the old one is disposed.
        Static reportshow As POSReportShow
        If reportshow Is Nothing OrElse reportshow.IsDisposed Then
            reportshow = New POSReportShow
        End If
        reportshow.MdiParent = Me.MdiParent
        reportshow.PanelForm = Me
        reportshow.Show()
        reportshow.Activate()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Static repPrint As POSReportShow
        If repPrint Is Nothing OrElse repPrint.IsDisposed Then
            repPrint = New POSReportShow
        End If
        repPrint.MdiParent = Me.MdiParent
        repPrint.PanelForm = Me
        repPrint.Show()
        ' The window's own print button is run, then the window is closed and disposed, so the
        ' next print builds a fresh one.
        repPrint.btnPrint.PerformClick()
        repPrint.Close()
        repPrint.Dispose()
    End Sub

    Private Sub rbByDate_CheckedChanged(sender As Object, e As EventArgs) Handles rbByDate.CheckedChanged, rbByDocNo.CheckedChanged
        Me.pnlByDate.Enabled = Me.rbByDate.Checked
        ' Both radio buttons share this handler, so only one criteria panel is enabled at any
        ' time.
        Me.pnlByDocNo.Enabled = Not Me.pnlByDate.Enabled
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
