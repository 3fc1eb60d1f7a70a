' Drives a filter window for reports over incoming and outgoing cheque, cash and Paya documents. A
' caller passes the six kinds to Show, which ticks the checkboxes, lays out the cost-center and
' project panels from AppConfig.DefDocument, and calls the base Show only when btnPrint or btnShow
' is enabled. The checkbox toggle handler sets those buttons from bit flags in the current user's
' Cheque access value, sets acAccount.AccType and rebuilds the window title. On Load, and whenever
' rbDateAll is checked, SetDateRange spans the dates of every selected kind. ValidateOk guards
' both the on-screen view, which opens a ChequeShow window and relays its ShowDocument event, and
' printing through ChequeReport.
Imports AccWinData
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports DorraTia.DalsaTor
Imports DorraTia

Public Class ChequePanel
    Inherits AccTools.BaseFormRad

    Public Sub New()
        InitializeComponent()
        ' Only txtDateTo's mask is tested, and both date boxes get the company mask and Shamsi
        ' flag on that single test, so the two boxes change together.
        If txtDateTo.Mask <> AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AppConfig.Company.TarikhMask
        End If
    End Sub

    ''' <summary>
    ''' These six read-only flags mirror the checkboxes; SetDateRange and the toggle handler read
    ''' them, and the form itself is passed to ChequeReport.FillData.
    ''' </summary>
    Public ReadOnly Property ChequeIn() As Boolean
        Get
            Return cbChequeIn.Checked
        End Get
    End Property

    Public ReadOnly Property ChequeOut() As Boolean
        Get
            Return cbChequeOut.Checked
        End Get
    End Property

    Public ReadOnly Property CashIn() As Boolean
        Get
            Return cbCashIn.Checked
        End Get
    End Property

    Public ReadOnly Property CashOut() As Boolean
        Get
            Return cbCashOut.Checked
        End Get
    End Property
    Public ReadOnly Property PayaIn() As Boolean
        Get
            Return cbPayaIn.Checked
        End Get
    End Property

    Public ReadOnly Property PayaOut() As Boolean
        Get
            Return cbPayaOut.Checked
        End Get
    End Property


    ''' <summary>
    ''' Set by Show; when False, SetDateRange leaves both date boxes as they are.
    ''' </summary>
    Dim _Initilize As Boolean

    ''' <summary>
    ''' Setting Checked raises ToggleStateChanged for each box whose state actually changes, so the
    ''' buttons and title are updated before the Enabled test at the end of this method.
    ''' </summary>
    Public Overloads Sub Show(ByVal ChequeIn As Boolean, ByVal ChequeOut As Boolean, ByVal CashIn As Boolean, _
    ByVal CashOut As Boolean, ByVal PayaIn As Boolean, ByVal PayaOut As Boolean, Optional ByVal Initilize As Boolean = True)
        cbChequeIn.Checked = ChequeIn
        cbChequeOut.Checked = ChequeOut
        cbCashIn.Checked = CashIn
        cbCashOut.Checked = CashOut
        cbPayaIn.Checked = PayaIn
        cbPayaOut.Checked = PayaOut
        _Initilize = Initilize
        ' With neither cost center nor project configured, ccPanel is removed and the form shrinks
        ' to 370; with both, the header shows both names and the height is 650; with one, the
        ' height is 590.
        If Not AppConfig.DefDocument.ShowCostCenter AndAlso Not AppConfig.DefDocument.ShowProject Then
            Controls.Remove(ccPanel)
            Height = 370
        Else
            If AppConfig.DefDocument.ShowCostCenter AndAlso AppConfig.DefDocument.ShowProject Then
                ccPanel.HeaderText = AppConfig.DefDocument.CostCenter & " / " & AppConfig.DefDocument.Project
                Height = 650
            ElseIf AppConfig.DefDocument.ShowCostCenter Then
                ccPanel.Text = AppConfig.DefDocument.CostCenter
                Height = 590
            ElseIf AppConfig.DefDocument.ShowProject Then
                ccPanel.Text = AppConfig.DefDocument.Project
                Height = 590
            End If
        End If

        pnlCostCenterFrom.Visible = AppConfig.DefDocument.ShowCostCenter
        pnlCostCenterTo.Visible = AppConfig.DefDocument.ShowCostCenter
        pnlCostCenterOption.Visible = AppConfig.DefDocument.ShowCostCenter

        pnlProjectFrom.Visible = AppConfig.DefDocument.ShowProject
        pnlProjectTo.Visible = AppConfig.DefDocument.ShowProject
        pnlProjectOption.Visible = AppConfig.DefDocument.ShowProject

        ' Label captions are built from the configured names first; the " از:" and " تا:" suffixes
        ' are appended only after the radio-button captions have used the bare names.
        lblCostCenterFrom.Text = AppConfig.DefDocument.CostCenter
        lblCostCenterTo.Text = lblCostCenterFrom.Text
        rbCostCenterRange.Text = "محدوده " & AppConfig.DefDocument.CostCenter & " مشخص شده"
        rbCostCenterDar.Text = "دارای " & AppConfig.DefDocument.CostCenter
        rbCostCenterNaDar.Text = "بدون " & AppConfig.DefDocument.CostCenter

        lblCostCenterFrom.Text &= " از:"
        lblCostCenterTo.Text &= " تا:"

        lblProjectFrom.Text = AppConfig.DefDocument.Project
        lblProjectTo.Text = lblProjectFrom.Text
        rbProjectRange.Text = "محدوده " & AppConfig.DefDocument.Project & " مشخص شده"
        rbProjectDar.Text = "دارای " & AppConfig.DefDocument.Project
        rbProjectNaDar.Text = "بدون " & AppConfig.DefDocument.Project

        lblProjectFrom.Text &= " از:"
        lblProjectTo.Text &= " تا:"

        ' If the user's access leaves both buttons disabled, the form is never displayed.
        If btnPrint.Enabled OrElse btnShow.Enabled Then MyBase.Show()
    End Sub

    ''' <summary>
    ''' Vaset records whether a range has been set yet: the first selected kind sets both dates, and
    ''' each later kind can only widen them. For example, ChequeOut with 10 Jan to 1 Mar, then
    ''' ChequeIn with 1 Jan to 1 Feb, leaves 1 Jan to 1 Mar. The sources are checked in a fixed
    ''' order: ChequeOut, ChequeIn, cash, then Paya.
    ''' </summary>
    Private Sub SetDateRange()
        Dim Vaset As Boolean = False
        If Me.ChequeOut Then
            Using X As New ChequeOut
                If _Initilize Then
                    txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                    txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                    ' A converted date whose Year is 0 is replaced by a PersianDate from its
                    ' parameterless constructor.
                    If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New DorraTia.PersianDate
                    If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New DorraTia.PersianDate
                    Vaset = True
                End If
            End Using
        End If
        If Me.ChequeIn Then
            Using X As New ChequeIn
                If _Initilize Then
                    If Vaset Then
                        ' Comparisons use the box's GeorgianValue against the source's first and
                        ' last dates, so the From date only moves earlier and the To date only
                        ' moves later.
                        If txtDateFrom.DateValue.GeorgianValue > X.GetFirstDate Then txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                        If txtDateTo.DateValue.GeorgianValue < X.GetLastDate Then txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                    Else
                        txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                        txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                        Vaset = True
                    End If
                    If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New DorraTia.PersianDate
                    If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New DorraTia.PersianDate
                End If
            End Using
        End If
        ' Cash in and out share one CashInOut source, so either checkbox queries it once; Paya
        ' below works the same way.
        If Me.CashIn Or Me.CashOut Then
            Using X As New CashInOut
                If _Initilize Then
                    If Vaset Then
                        If txtDateFrom.DateValue.GeorgianValue > X.GetFirstDate Then txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                        If txtDateTo.DateValue.GeorgianValue < X.GetLastDate Then txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                    Else
                        txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                        txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                        Vaset = True
                    End If
                    If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New DorraTia.PersianDate
                    If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New DorraTia.PersianDate
                End If
            End Using
        End If
        If Me.PayaIn Or Me.PayaOut Then
            Using X As New PayaInOut
                If _Initilize Then
                    If Vaset Then
                        If txtDateFrom.DateValue.GeorgianValue > X.GetFirstDate Then txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                        If txtDateTo.DateValue.GeorgianValue < X.GetLastDate Then txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                    Else
                        txtDateFrom.DateValue = New DorraTia.PersianDate(X.GetFirstDate)
                        txtDateTo.DateValue = New DorraTia.PersianDate(X.GetLastDate)
                        Vaset = True
                    End If
                    If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New DorraTia.PersianDate
                    If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New DorraTia.PersianDate
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The date lookup is skipped in the designer, and the wait cursor covers the queries each
    ''' source runs.
    ''' </summary>
    Private Sub Cheque_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Cursor = Cursors.WaitCursor
            SetDateRange()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' For either account picker that has a selection of Normal type, a row whose RemSumCredit is
    ''' null shows a no-permission message, and Exit Function returns the default False. The account
    ''' picker is checked first, and the first failure stops the check.
    ''' </summary>
    Private Function ValidateOk() As Boolean
        If acAccount.SelectedRow IsNot Nothing Then
            If acAccount.SellectType = AccTypes.AccSellectType.Normal Then
                If CType(acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow).IsRemSumCreditNull Then
                    DalsaTor.Show("شما مجوز مشاهده اطلاعات این حساب را ندارید." & vbCrLf & "لطفاً حساب دیگری انتخاب كنید.", "توجه نمایید")
                    Exit Function
                End If
            End If
        End If
        If acReciver.SelectedRow IsNot Nothing Then
            If acReciver.SellectType = AccTypes.AccSellectType.Normal Then
                If CType(acReciver.SelectedRow, AccWinData.dsAccounts.AccListRow).IsRemSumCreditNull Then
                    DalsaTor.Show("شما مجوز مشاهده اطلاعات این حساب را ندارید." & vbCrLf & "لطفاً حساب دیگری انتخاب كنید.", "توجه نمایید")
                    Exit Function
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Raised again for each ShowDocument event that any ChequeShow window opened from this form
    ''' raises.
    ''' </summary>
    Public Event ShowDocument As ChequeShow.ShowDocHandler

    Private Sub frmChequeShow_ShowDocument(ByVal sender As Object, ByVal e As ChequeShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    ''' <summary>
    ''' Each click opens a new ChequeShow with the same MDI parent and this form as owner, and its
    ''' ShowDocument event is passed on through this form's event.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        If ValidateOk() Then
            Dim ShowPanel As New ChequeShow
            AddHandler ShowPanel.ShowDocument, AddressOf frmChequeShow_ShowDocument

            ShowPanel.MdiParent = Me.MdiParent
            ShowPanel.Show(Me)
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Not ValidateOk() Then Exit Sub
        Dim ds As New AccWinData.dsReports
        ChequeReport.FillData(ds, Me)
        Dim ReportTitle As String
        ' The print title is the window title with its leading "تهیه گزارش" phrase shortened to
        ' "گزارش".
        ReportTitle = Me.Text.Replace("تهیه گزارش", "گزارش")
        ChequeReport.DoPrint(ds, False, Me, ReportTitle)
    End Sub

    ''' <summary>
    ''' The menu items reuse the button handlers; their Enabled state is copied from the buttons at
    ''' the end of the toggle handler.
    ''' </summary>
    Private Sub miShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShow.Click
        btnShow_Click(sender, e)
    End Sub

    Private Sub miPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrint.Click
        btnPrint_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Focus goes to the account title box when that picker is usable, otherwise to the From date.
    ''' </summary>
    Private Sub Cheque_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        If acAccount.Enabled Then
            acAccount.txtTitle.Focus()
        Else
            txtDateFrom.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Out kinds need bit 2097152 to print and 1048576 to show; in kinds need 33554432 and
    ''' 16777216. When both directions are ticked, both bits are required. For example, ChequeIn
    ''' with CashOut needs 2097152 and 33554432 to print. With nothing ticked, both buttons are
    ''' disabled.
    ''' </summary>
    Private Sub cbChequeIn_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles cbChequeIn.ToggleStateChanged, cbChequeOut.ToggleStateChanged, cbCashIn.ToggleStateChanged, cbCashOut.ToggleStateChanged, cbPayaIn.ToggleStateChanged, cbPayaOut.ToggleStateChanged
        If (ChequeOut OrElse CashOut OrElse PayaOut) AndAlso (ChequeIn OrElse CashIn OrElse PayaIn) Then
            btnPrint.Enabled = (PublicValues.CurUser.Access.Cheque And 2097152L) > 0L AndAlso (PublicValues.CurUser.Access.Cheque And 33554432L) > 0L
            btnShow.Enabled = (PublicValues.CurUser.Access.Cheque And 1048576L) > 0L AndAlso (PublicValues.CurUser.Access.Cheque And 16777216L) > 0L
        ElseIf ChequeIn OrElse CashIn OrElse PayaIn Then
            btnPrint.Enabled = (PublicValues.CurUser.Access.Cheque And 33554432L) > 0L
            btnShow.Enabled = (PublicValues.CurUser.Access.Cheque And 16777216L) > 0L
        ElseIf ChequeOut OrElse CashOut OrElse PayaOut Then
            btnPrint.Enabled = (PublicValues.CurUser.Access.Cheque And 2097152L) > 0L
            btnShow.Enabled = (PublicValues.CurUser.Access.Cheque And 1048576L) > 0L
        Else
            btnPrint.Enabled = False
            btnShow.Enabled = False
        End If

        ' Each ticked group appends a fragment ending in " و". Cheque sets AccType to -1 for both
        ' directions, 0 for out only and 1 for in only, but any cash or Paya selection, handled
        ' later, overrides it with -1. With nothing ticked, AccType is left unchanged.
        Text = "تهیه گزارش اسناد "

        If ChequeOut AndAlso ChequeIn Then
            acAccount.AccType = -1
            Me.Text &= " اسناد دریافتنی/پرداختنی و"
        ElseIf ChequeOut Then
            acAccount.AccType = 0
            Me.Text &= " اسناد پرداختنی و"
        ElseIf ChequeIn Then
            acAccount.AccType = 1
            Me.Text &= " اسناد دریافتنی و"
        End If

        If CashOut AndAlso CashIn Then
            acAccount.AccType = -1
            Me.Text &= " دریافت/پرداخت نقدی و"
        ElseIf CashOut Then
            acAccount.AccType = -1
            Me.Text &= " پرداخت نقدی و"
        ElseIf CashIn Then
            acAccount.AccType = -1
            Me.Text &= " دریافت نقدی و"
        End If

        If PayaOut AndAlso PayaIn Then
            acAccount.AccType = -1
            Me.Text &= " دریافت/پرداخت اینترنتی و"
        ElseIf PayaOut Then
            acAccount.AccType = -1
            Me.Text &= " پرداخت اینترنتی و"
        ElseIf PayaIn Then
            acAccount.AccType = -1
            Me.Text &= " دریافت اینترنتی و"
        End If

        ' Removing the last two characters drops the trailing " و"; with nothing ticked, the title
        ' ends in a space and stays as it is.
        If Me.Text.EndsWith("و") Then Me.Text = Me.Text.Substring(0, Me.Text.Length - 2)

        miPrint.Enabled = btnPrint.Enabled
        miShow.Enabled = btnShow.Enabled
    End Sub

    Private Sub rbDateAll_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rbDateAll.ToggleStateChanged
        If rbDateAll.IsChecked Then SetDateRange()
    End Sub

    ''' <summary>
    ''' The From and To cost-center pickers are usable only when the range option is chosen; the
    ''' project handler below does the same for projects.
    ''' </summary>
    Private Sub rbCosCenter_CheckedChanged(sender As Object, e As EventArgs) Handles rbCostCenterDar.CheckedChanged, rbCostCenterNaDar.CheckedChanged, rbCostCenterRange.CheckedChanged
        pnlCostCenterFrom.Enabled = rbCostCenterRange.Checked
        pnlCostCenterTo.Enabled = rbCostCenterRange.Checked
    End Sub

    Private Sub rbProject_CheckedChanged(sender As Object, e As EventArgs) Handles rbProjectDar.CheckedChanged, rbProjectNaDar.CheckedChanged, rbProjectRange.CheckedChanged
        pnlProjectFrom.Enabled = rbProjectRange.Checked
        pnlProjectTo.Enabled = rbProjectRange.Checked
    End Sub

    ''' <summary>
    ''' cbCashed is shown only while the cashed-only option is selected.
    ''' </summary>
    Private Sub rbShowAll_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rbShowUnCashed.ToggleStateChanged, rbShowCashed.ToggleStateChanged, rbShowReturned.ToggleStateChanged, rbShowAll.ToggleStateChanged
        cbCashed.Visible = rbShowCashed.IsChecked
    End Sub
End Class
