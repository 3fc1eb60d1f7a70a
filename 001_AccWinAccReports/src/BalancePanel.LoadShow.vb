' Sets up a balance report panel. Show(Type) picks the report kind, enables the print and show
' actions from the current user's report access bits, and displays the form only when at least one
' of them is allowed. On load, the date and document-number ranges are filled from a Document
' object. btnShow opens a BalanceShow window under the same MDI parent and passes its ShowDocument
' events on through this panel's own ShowDocument event. SellFactorSellBuyType builds an SQL
' filter fragment from application settings, and FillSystemList builds one checkbox per database
' entry.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports DorraTia.PersianDate
Imports System.Windows.Forms

Partial Public Class BalancePanel
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' Exposed as Object, so the setter depends on late-bound conversion of the assigned value to
    ''' Boolean.
    ''' </summary>
    Public Property Is6Col() As Object
        Get
            Return cb6Col.Checked
        End Get
        Set(ByVal Value As Object)
            cb6Col.Checked = Value
        End Set
    End Property
    Public Property type() As AccTypes.BookType
        Get
            Return _Type
        End Get
        Set(ByVal Value As AccTypes.BookType)
            _Type = Value
        End Set
    End Property

#Region "MainProcesure"

    Private Sub FillSystemList()
        ' IIf evaluates both arguments; it passes CurYear when the current-year box is checked and
        ' 0 otherwise.
        DBList = PublicValues.AccWinDatabSelist(IIf(cbCurYear.Checked, CurYear, 0))
        pnlList.Controls.Clear()
        For I As Integer = 0 To DBList.Count - 1
            Dim ch As New System.Windows.Forms.CheckBox
            ' Each entry is split on commas: the first part becomes the caption and the second is
            ' stored in Tag. An entry with no comma throws on index 1.
            ch.Text = CStr(DBList(I)).Split(","c)(0)
            ch.Tag = CStr(DBList(I)).Split(","c)(1)
            ' Pre-checks only the entry whose tag equals the main connection's database name.
            ch.Checked = (ch.Tag = SharedData.MainConnection.Database)
            ch.Height = 8
            ch.AutoSize = True
            ch.Dock = DockStyle.Top
            pnlList.Controls.Add(ch)
        Next
    End Sub

    ''' <summary>
    ''' Shadows the base Show. Each case tests two bits of the Reports mask; for example, BkTarazKol
    ''' needs 524288 to print and 262144 to show. A type matching no case leaves the buttons in
    ''' their earlier state.
    ''' </summary>
    Public Shadows Sub Show(ByVal Type As AccTypes.BookType)
        _Type = Type
        acAccount.Enabled = True
        Select Case _Type
            Case AccTypes.BookType.BkTarazKol
                btnPrint.Enabled = ((PublicValues.CurUser.Access.Reports And 524288) > 0)
                btnShow.Enabled = ((PublicValues.CurUser.Access.Reports And 262144) > 0)
                Me.Text = "تهیه تراز كل"
                ' Only this type disables the account picker, because it was re-enabled above for
                ' every call.
                acAccount.Enabled = False
                acAccount.SelectionLevel = AccTools.AccTypes.AccountLevel.Group
            Case AccTypes.BookType.BkTarazMo
                btnPrint.Enabled = ((PublicValues.CurUser.Access.Reports And 2097152) > 0)
                btnShow.Enabled = ((PublicValues.CurUser.Access.Reports And 1048576) > 0)
                Me.Text = "تهیه تراز معین"
                acAccount.SelectionLevel = AccTools.AccTypes.AccountLevel.Moein
            Case AccTypes.BookType.BkTarazTa
                btnPrint.Enabled = ((PublicValues.CurUser.Access.Reports And 8388608) > 0)
                btnShow.Enabled = ((PublicValues.CurUser.Access.Reports And 4194304) > 0)
                Me.Text = "تهیه تراز تفصیلی"
                acAccount.SelectionLevel = AccTools.AccTypes.AccountLevel.Tafzili
            Case AccTypes.BookType.BkTarazTaInTa
                btnPrint.Enabled = ((PublicValues.CurUser.Access.Reports And 33554432) > 0)
                btnShow.Enabled = ((PublicValues.CurUser.Access.Reports And 16777216) > 0)
                Me.Text = "تهیه تراز تفصیلی در تفصیلی"
                acAccount.SelectionLevel = AccTools.AccTypes.AccountLevel.TafziliTafsili
        End Select
        ' With neither action allowed the form is never shown, and the menu items are left
        ' unchanged.
        If btnPrint.Enabled = False AndAlso btnShow.Enabled = False Then Exit Sub
        miPrint.Enabled = btnPrint.Enabled
        miShow.Enabled = btnShow.Enabled
        MyBase.Show()
    End Sub

    Private Sub BalancePanel_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F7 AndAlso e.Modifiers = Keys.Control Then
            DorraTia.DalsaTor.Show("F7")
        End If
    End Sub

#End Region

#Region "FormMethods"
    ''' <summary>
    ''' A zero document count only produces a warning; loading continues.
    ''' </summary>
    Private Sub Ledger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode = False Then
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            End If

            Using T As New Document
                If T.GetCount("") <= 0 Then
                    DorraTia.DalsaTor.Show("اطلاعات اسناد وجود ندارد، ابتدا اسناد را وارد نمایید", "توجه")
                End If

                Me.Cursor = Cursors.WaitCursor
                txtDateFrom.DateValue = New DorraTia.PersianDate(T.GetFirstDate)
                ' A year of 0 is treated as no usable date, and the control falls back to a
                ' PersianDate built without arguments.
                If txtDateFrom.DateValue.Year = 0 Then
                    txtDateFrom.DateValue = New DorraTia.PersianDate()
                End If
                txtDateTo.DateValue = New DorraTia.PersianDate(T.GetLastDate)
                If txtDateTo.DateValue.Year = 0 Then
                    txtDateTo.DateValue = New DorraTia.PersianDate()
                End If

                ' Both number pickers span 0 to the last document number, and the initial
                ' selection covers that whole range.
                txtDocFrom.Minimum = 0
                txtDocFrom.Maximum = T.GetLastNumber
                txtDocTo.Minimum = txtDocFrom.Minimum
                txtDocTo.Maximum = txtDocFrom.Maximum
                txtDocFrom.Value = txtDocFrom.Minimum
                txtDocTo.Value = txtDocFrom.Maximum
                Me.Cursor = Cursors.Default
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Bound to both the CheckState and ToggleState events of all three radios, so it may run more
    ''' than once per change. It only copies state, so repeats are harmless. When rbByAll is chosen,
    ''' both panels end up disabled.
    ''' </summary>
    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByDocNo.CheckStateChanged, rbByDate.CheckStateChanged, rbByAll.CheckStateChanged, rbByDocNo.ToggleStateChanged, rbByDate.ToggleStateChanged, rbByAll.ToggleStateChanged
        pnlByDate.Enabled = rbByDate.IsChecked
        pnlByDocNo.Enabled = rbByDocNo.IsChecked
    End Sub

#End Region

#Region "Routine"
    Private Function ValidateOk() As Boolean
        'return True if all is Right
        Return True
    End Function

#End Region

#Region "Show & ShowDoc"

    ''' <summary>
    ''' Maps setting bits to BuyType codes: 1→0, 2→1,10, 4→2,11, then 8 through 512→3 through 9.
    ''' Substring(1) drops the leading comma. For example, V=6 yields "BuyType in (1,10,2,11)".
    ''' Returns "" when the setting is unchecked or no type bit is set.
    ''' </summary>
    Public Shared Function SellFactorSellBuyType() As String
        Dim S As String = ""

        If My.MySettings.Default.cbLengerShowSellFactor <> CheckState.Checked Then
            Return ""
        Else
            Dim V As Integer = My.MySettings.Default.LengerShowSellFactorFlags
            If (V And 1) > 0 Then
                S = S & ",0"
            End If
            If (V And 2) > 0 Then
                S = S & ",1,10"
            End If
            If (V And 4) > 0 Then
                S = S & ",2,11"
            End If
            If (V And 8) > 0 Then
                S = S & ",3"
            End If
            If (V And 16) > 0 Then
                S = S & ",4"
            End If
            If (V And 32) > 0 Then
                S = S & ",5"
            End If
            If (V And 64) > 0 Then
                S = S & ",6"
            End If
            If (V And 128) > 0 Then
                S = S & ",7"
            End If
            If (V And 256) > 0 Then
                S = S & ",8"
            End If
            If (V And 512) > 0 Then
                S = S & ",9"
            End If
            If S = String.Empty Then
                Return ""
            End If
            If (V And 1024) > 0 Then
                Return "BuyType in (" & S.Substring(1) & ")"
            End If
            ' Without bit 1024, rows are also limited to O.ID values present in
            ' AccSellFactorTrucks, so the calling query must alias its table as O.
            Return "BuyType in (" & S.Substring(1) & ") AND O.ID in (Select SellFactorID from AccSellFactorTrucks WITH(NOLOCK))"
        End If

    End Function

    Private Sub frmBalanceShow_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        ' Passes a child window's document request on to this panel's listeners, keeping the
        ' original sender.
        RaiseEvent ShowDocument(sender, e)
    End Sub
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        If ValidateOk() = False Then
            Exit Sub
        End If
        ' A new BalanceShow is created on every click. The handler is attached before Show so that
        ' no event is missed.
        With New BalanceShow
            AddHandler .ShowDocument, AddressOf frmBalanceShow_ShowDocument
            .MdiParent = Me.MdiParent
            .Show(Me)
        End With
    End Sub
#End Region


End Class
