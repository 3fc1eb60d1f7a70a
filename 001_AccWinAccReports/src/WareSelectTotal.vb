''' <summary>
''' Wraps the acAccount selector: SelectedRow reads and sets its selected row, ValidateOk accepts
''' any state, and gaining focus puts the cursor in its title box when the selector is enabled.
''' </summary>
Public Class WareSelectTotal

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property SelectedRow As DataRow
        Set(value As DataRow)
            acAccount.SetSelected(value)
        End Set
        Get
            Return acAccount.SelectedRow
        End Get
    End Property

    Private Function ValidateOk() As Boolean
        Return True
    End Function

    Private Sub WareSelectTotal_Activated(sender As Object, e As EventArgs) Handles Me.GotFocus
        If acAccount.Enabled Then acAccount.txtTitle.Focus()
    End Sub
End Class
