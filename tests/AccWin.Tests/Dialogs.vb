''' <summary>
''' Answers the modal dialogs the start shows (the first-run AboutMe, message boxes) while a test
''' runs, keeping their types.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Tick As New Timer With {.Interval = 200, .Enabled = True}

    Private Sub Tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        For Each F In Application.OpenForms.Cast(Of Form).ToList
            If F.Modal AndAlso F.Visible Then
                Seen.Add(F.GetType.Name)
                F.DialogResult = Answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
