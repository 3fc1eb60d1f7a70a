<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TimeMessage
    Inherits BaseFormKryp

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMsg As ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
    ''' <summary>
    ''' This timer raises Tick on the UI thread, so its handler can touch controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonSpecAny1 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents btnCloseForce As ComponentFactory.Krypton.Toolkit.ButtonSpecAny

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose components only on an explicit Dispose call, not from the finalizer; components
        ' stays Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must be disposed on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
