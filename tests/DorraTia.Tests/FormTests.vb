' Checks the exception dialog while Show blocks. A WinForms timer polls the open forms, reads the
' dialog's message, height and detail-button image, then clicks Close, so that Show returns and
' the asserts see the recorded values.
Imports Xunit
Imports System.Windows.Forms

Public Class FormTests
    <Fact>
    Public Sub ExceptionFormOpensWithItsResources()
        Dim seen As String = Nothing, height As Integer, image As Drawing.Image = Nothing
        ' Keeps ticking every 300 ms until the dialog exists.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.OfType(Of DorraTia.azExceptionShow)().FirstOrDefault
                               If f Is Nothing Then Exit Sub
                               t.Stop()
                               seen = f.Controls.Find("lblMsg", True)(0).Text
                               height = f.Height
                               image = DirectCast(f.Controls.Find("btnDetail", True)(0), Button).Image
                               DirectCast(f.Controls.Find("btnClose", True)(0), Button).PerformClick()
                           End Sub
        ' Started before Show, since Show doesn't return until the dialog closes.
        t.Start()
        ' An empty message shows the exception's own.
        DorraTia.azExceptionShow.Show(New InvalidOperationException("boom"), "T", "")
        Assert.Equal("boom", seen)
        Assert.Equal(285, height)
        Assert.NotNull(image)
    End Sub
End Class
