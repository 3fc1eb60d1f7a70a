''' <summary>
''' A modal dialog over fourteen account controls, ac01 to ac14, each looked up by name. Show copies
''' the given control's selection level to all fourteen and, only when it is enabled, its selected
''' row to the first, then blocks until closed. Count and Clear walk the same fourteen.
''' </summary>
Public Class SelectAccounts
    Public Sub Show(ByVal Ac As AccAccountFull, ByVal Title As String)

        For i As Integer = 1 To 14
            acControls(i).SelectionLevel = Ac.SelectionLevel
        Next
        If Ac.Enabled Then
            acControls(1).SelectedRow = Ac.SelectedRow
        End If
        Me.Text = Title
        Me.ShowDialog()
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            Dim c As Integer
            For i As Integer = 1 To 14
                ' A control counts only when its SelectedRow is not Nothing.
                If Not acControls(i).SelectedRow Is Nothing Then
                    c += 1
                End If
            Next
            Return c
        End Get
    End Property
    Public Sub Clear()
        For i As Integer = 1 To 14
            acControls(i).SetSelected(0, 0, 0, 0)
        Next

    End Sub
    Public Function acControls(ByVal n As Integer) As AccAccountFull
        ' For n = 3 the name is "ac03". Only direct children are searched, and indexing the result
        ' throws if no such control exists.
        Return Me.Controls.Find("ac" & n.ToString("00"), False)(0)
    End Function

    Private Sub SelectAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click

        Me.Close()
    End Sub
End Class
