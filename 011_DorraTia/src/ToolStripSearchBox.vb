''' <summary>
''' یک تکست باکس صاف برای استفاده در ستون جستجو در فرم‌های نرم افزاری
''' </summary>
<CLSCompliant(True)>
Public Class ToolStripSearchBox
    Inherits System.Windows.Forms.ToolStripTextBox
    Dim SearchTitle As String = "«جستجو»"

    ''' <summary>
    ''' Shadowed as Protected, so Text is not reachable from outside through this type, but a
    ''' base-type reference still reaches it.
    ''' </summary>
    Protected Shadows Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)
        If MyBase.Text = "" Then
            pe.Graphics.DrawString(SearchTitle, Font, Brushes.Gray, pe.ClipRectangle)
        End If
    End Sub
End Class
