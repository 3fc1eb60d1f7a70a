' Collects the criteria for a cash-turnover view and opens the view with them: the controls are
' built in code, and each btnShow click creates a new POSCashShow under the same MDI parent,
' handing it this form as PanelForm to read the choices from.
Imports AccWin.AccTools.SharedData

''' <summary>
''' Criteria form of POSCashShow (its PanelForm): all dates or a date range, and a cash name
''' (empty for every cash).
''' </summary>
Public Class POSCashPanel
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Both radio buttons have the form as their parent, so checking one clears the other; all
    ''' dates is the starting choice.
    ''' </summary>
    Public WithEvents rbByAll As New RadioButton With {.Text = "ه&مه", .Checked = True, .Location = New Point(300, 10), .Size = New Size(230, 27)}
    Public WithEvents rbByDate As New RadioButton With {.Text = "بر اساس تاريخ:", .Location = New Point(400, 45), .Size = New Size(130, 27)}
    Public WithEvents txtDateFrom As New AccWin.AccTools.AccDateFull With {.Location = New Point(210, 45), .Size = New Size(140, 27)}
    Public WithEvents txtDateTo As New AccWin.AccTools.AccDateFull With {.Location = New Point(10, 45), .Size = New Size(140, 27)}
    Public WithEvents cbCashNames As New ComboBox With {.Location = New Point(300, 85), .Size = New Size(165, 27)}
    Public WithEvents btnShow As New Button With {.Text = "F10 - ن&مايش", .Location = New Point(420, 125), .Size = New Size(103, 32)}

    Public Sub New()
        Me.Text = "گردش صندوق"
        Me.ClientSize = New Size(544, 170)
        cbCashNames.Items.AddRange(New Object() {"", "يك", "دو"})
        ' The list is editable, so a saved name that is not one of the three items still shows as
        ' text.
        cbCashNames.Text = My.Settings.CashName
        txtDateTo.IsShamsi = AppConfig.Company.TarikhShamsi
        txtDateTo.Mask = AppConfig.Company.TarikhMask
        txtDateFrom.IsShamsi = AppConfig.Company.TarikhShamsi
        txtDateFrom.Mask = AppConfig.Company.TarikhMask
        Me.Controls.AddRange(New Control() {rbByAll, rbByDate, txtDateFrom, txtDateTo, cbCashNames, btnShow})
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        Dim cashF As New POSCashShow
        cashF.MdiParent = Me.MdiParent
        ' Set before Show, which raises the new form's Load.
        cashF.PanelForm = Me
        cashF.Show()
    End Sub

End Class
