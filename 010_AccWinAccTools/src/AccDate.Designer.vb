Partial Public Class AccDate
    Inherits MaskedTextBox

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
            _tooltip.Dispose()
            _ErrorDisp.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private _tooltip As New ToolTip
    Private _ErrorDisp As New ErrorProvider
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'tooltip
        '
        _tooltip.AutomaticDelay = 0
        _tooltip.AutoPopDelay = 100000
        _tooltip.InitialDelay = 0
        _tooltip.ReshowDelay = 0
        _tooltip.IsBalloon = True
        _tooltip.ShowAlways = True
        '
        'ErrorDisp
        '
        _ErrorDisp.BlinkStyle = ErrorBlinkStyle.BlinkIfDifferentError
    End Sub
End Class
