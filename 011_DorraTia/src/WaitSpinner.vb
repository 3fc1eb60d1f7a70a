''' <summary>
''' Keeps one shared spinner form. Show recreates it if it is missing or disposed, sets its owner
''' and displays it, and Hide disposes it.
''' </summary>
Public Class WaitSpinner
    Private Shared f As New WaitSpinner
    Public Overloads Shared Sub Show(ByVal Owner As Form)
        If f Is Nothing OrElse f.IsDisposed Then f = New WaitSpinner
        f.Owner = Owner
        f.Show()
        ' Forces an immediate repaint instead of waiting for queued paint messages.
        f.Refresh()
    End Sub
    Public Shared Shadows Sub Hide()
        If f Is Nothing Then Exit Sub
        f.Dispose()
        f = Nothing
    End Sub

    Private Sub WaitSpinner_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
End Class
