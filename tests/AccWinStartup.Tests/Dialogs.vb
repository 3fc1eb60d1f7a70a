Imports System.Windows.Forms

''' <summary>
''' Answers the program's message boxes (DalsaTor, azExceptionShow) and hands any other dialog to
''' Fill while a test runs, keeping what they said.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Said As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public Fill As Action(Of Form)
    Private WithEvents Tick As New Timer With {.Interval = 200, .Enabled = True}

    Private Sub Tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        For Each F In Application.OpenForms.Cast(Of Form).ToList
            If Not F.Modal OrElse Not F.Visible Then Continue For
            If TypeOf F Is DorraTia.DalsaTor OrElse TypeOf F Is DorraTia.azExceptionShow Then
                Said.Add(Text(F))
                F.DialogResult = Answer
            ElseIf Fill IsNot Nothing Then
                Dim Filling = Fill
                Fill = Nothing
                Filling(F)
            End If
        Next
    End Sub

    Private Shared Function Text(ByVal C As Control) As String
        Return C.Text & " " & String.Join(" ", C.Controls.Cast(Of Control).Select(AddressOf Text))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
