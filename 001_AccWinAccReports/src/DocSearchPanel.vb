' Provides a search panel that builds document-number, date, user, value and description ranges
' and opens LedgerShow with them. Load reads the first and last values of each range from Document
' into form fields, and the "All" handlers and the Prev/Next buttons use those fields as bounds.
' Description suggestions are read from the Data\qc XML file when the form loads and are written
' back when it closes. The Show overloads check the search access bit before they display the
' form. Results opened from btnShow have their ShowDocument events passed on to this form's
' subscribers.
Imports System.IO
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia

Public Class DocSearchPanel
    Inherits BaseFormRad

    Public Sub New()
        MyBase.New()
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        If txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    ''' <summary>
    ''' MyBase.Show raises Load on the first display, and Load resets the number range to all
    ''' documents. The single number is therefore applied afterwards, or Load would overwrite it.
    ''' Maximum is lowered before Value so the value stays within range.
    ''' </summary>
    Public Overloads Sub Show(DocNumber As Long)
        If (PublicValues.CurUser.Access.Document And DocumentAccess.Search) > 0 Then
            MyBase.Show()
            txtNumberFrom.Maximum = DocNumber
            txtNumberTo.Maximum = DocNumber
            txtNumberFrom.Value = DocNumber
            txtNumberTo.Value = DocNumber
        End If
    End Sub

    ''' <summary>
    ''' The text is set before Show because Load replaces only the suggestion list, not the text.
    ''' The click runs after Show, so the bound fields are already filled. Blank or whitespace-only
    ''' input opens the panel without searching.
    ''' </summary>
    Public Overloads Sub Show(SearchStr As String)
        If (PublicValues.CurUser.Access.Document And DocumentAccess.Search) > 0 Then
            txtItemDescription.Text = SearchStr
            MyBase.Show()
            If SearchStr.Trim <> String.Empty Then
                btnShow.PerformClick()
            End If

        End If
    End Sub

    ''' <summary>
    ''' These bounds are filled once in Load. If Load returns early because there are no documents,
    ''' they keep their default values (zero and Date.MinValue), and SuggestionsLoaded stays False.
    ''' </summary>
    Dim FirstDocDate As Date
    Dim LastDocDate As Date
    Dim FirstDocNumber As Long
    Dim LastDocNumber As Long
    Dim FirstDocUser As Long
    Dim LastDocUser As Long
    Dim LastValue As Long
    Dim SuggestionsLoaded As Boolean
    Private Sub DocSearchPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not DesignMode Then
            ' If the document count is zero or less, a notice is shown and loading stops before
            ' any bounds, ranges or suggestions are set.
            Using dac As New Document
                If dac.GetCount("") <= 0 Then
                    DalsaTor.Show("اطلاعات اسناد وجود ندارد، ابتدا اسناد را وارد نمایید", "توجه")
                    Return
                End If
                Cursor = Cursors.WaitCursor
                FirstDocDate = dac.GetFirstDate
                LastDocDate = dac.GetLastDate
                FirstDocNumber = dac.GetFirstNumber
                LastDocNumber = dac.GetLastNumber
                FirstDocUser = dac.GetFirstUserNumber
                LastDocUser = dac.GetLastUserNumber
                ' The value range has to cover both sides, so the larger of the two is kept. For
                ' example, a last debit of 500 and a last credit of 800 give 800.
                LastValue = Math.Max(dac.GetLastDebit, dac.GetLastCredit)
            End Using
            ' Calling the "All" handlers directly starts every range at its full extent.
            btnDateAll_Click(Nothing, Nothing)
            btnDebitAll_Click(Nothing, Nothing)
            btnNumberAll_Click(Nothing, Nothing)
            btnUserAll_Click(Nothing, Nothing)
            Dim acSource As New Windows.Forms.AutoCompleteStringCollection
            Dim Path As String = Application.StartupPath() & "\Data\qc"
            ' Without the qc file, the suggestion list starts empty.
            If File.Exists(Path) Then
                Dim dsQL As New dsQuickList
                dsQL.ReadXml(Path)
                For Each QuickRow As dsQuickList.dtQuickListRow In dsQL.dtQuickList
                    acSource.Add(QuickRow.Title)
                Next
            End If
            txtItemDescription.AutoCompleteCustomSource = acSource
            ' FormClosing rewrites qc only when this flag is set, so an early exit from Load never
            ' overwrites the saved list with an empty one.
            SuggestionsLoaded = True
            Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Both the limits and the values are set, so the boxes cannot be moved outside the first to
    ''' last document numbers.
    ''' </summary>
    Private Sub btnNumberAll_Click(sender As Object, e As EventArgs) Handles btnNumberAll.Click
        txtNumberFrom.Minimum = FirstDocNumber
        txtNumberFrom.Maximum = LastDocNumber
        txtNumberTo.Minimum = FirstDocNumber
        txtNumberTo.Maximum = LastDocNumber

        txtNumberFrom.Value = FirstDocNumber
        txtNumberTo.Value = LastDocNumber
    End Sub

    Private Sub btnDateAll_Click(sender As Object, e As EventArgs) Handles btnDateAll.Click
        txtDateFrom.DateValue = New PersianDate(FirstDocDate)
        txtDateTo.DateValue = New PersianDate(LastDocDate)
    End Sub

    Private Sub btnUserAll_Click(sender As Object, e As EventArgs) Handles btnUserAll.Click
        txtUserFrom.Minimum = FirstDocUser
        txtUserFrom.Maximum = LastDocUser
        txtUserTo.Minimum = FirstDocUser
        txtUserTo.Maximum = LastDocUser

        txtUserFrom.Value = FirstDocUser
        txtUserTo.Value = LastDocUser
    End Sub

    ''' <summary>
    ''' Value ranges always start at zero rather than at a stored lower bound.
    ''' </summary>
    Private Sub btnDebitAll_Click(sender As Object, e As EventArgs) Handles btnDebitAll.Click
        txtValueFrom.Value = 0
        txtValueTo.Value = LastValue
    End Sub

    Private Function ValidateOk() As Boolean
        Return True
    End Function

    Public Event ShowDocument As LedgerShow.ShowDocHandler
    Private Sub frmLedgerShow_ShowDocument(sender As Object, e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    ''' <summary>
    ''' Each click opens a new LedgerShow. Its ShowDocument event is forwarded through this form's
    ''' own event.
    ''' </summary>
    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        If ValidateOk() Then
            Dim frmLedgerShow As New LedgerShow
            AddHandler frmLedgerShow.ShowDocument, AddressOf frmLedgerShow_ShowDocument
            Dim ac As AutoCompleteStringCollection = txtItemDescription.AutoCompleteCustomSource
            ' The typed description joins the suggestions only if an identical entry is not
            ' already present, so repeated searches add no duplicates.
            If ac.IndexOf(txtItemDescription.Text) < 0 Then ac.Add(txtItemDescription.Text)
            frmLedgerShow.MdiParent = MdiParent
            frmLedgerShow.Show(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Unlike btnShow, this path adds no suggestion and does not forward ShowDocument. It shows the
    ''' window and then clicks its print button.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If ValidateOk() Then
            Dim frmshowdoc As New LedgerShow
            frmshowdoc.MdiParent = MdiParent
            frmshowdoc.Show(Me, Nothing)
            frmshowdoc.btnPrint.PerformClick()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub miShow_Click(sender As Object, e As EventArgs) Handles miShow.Click
        btnShow_Click(sender, e)
    End Sub

    Private Sub miPrint_Click(sender As Object, e As EventArgs) Handles miPrint.Click
        btnPrint_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Each end moves on its own and stops at the first number. For example, with From at the first
    ''' number and To three above it, one click leaves From as it is and lowers To by one, which
    ''' narrows the range.
    ''' </summary>
    Private Sub btnNumberPrev_Click(sender As Object, e As EventArgs) Handles btnNumberPrev.Click
        If txtNumberFrom.Value > FirstDocNumber Then txtNumberFrom.Value -= 1
        If txtNumberTo.Value > FirstDocNumber Then txtNumberTo.Value -= 1
    End Sub

    Private Sub btnNumberNext_Click(sender As Object, e As EventArgs) Handles btnNumberNext.Click
        If txtNumberFrom.Value < LastDocNumber Then txtNumberFrom.Value += 1
        If txtNumberTo.Value < LastDocNumber Then txtNumberTo.Value += 1
    End Sub

    ''' <summary>
    ''' The "CopyFrom" buttons set the From box from the To box. The "CopyTo" buttons do the
    ''' reverse.
    ''' </summary>
    Private Sub btnNumberCopyFrom_Click(sender As Object, e As EventArgs) Handles btnNumberCopyFrom.Click
        txtNumberFrom.Value = txtNumberTo.Value
    End Sub

    Private Sub btnNumberCopyTo_Click(sender As Object, e As EventArgs) Handles btnNumberCopyTo.Click
        txtNumberTo.Value = txtNumberFrom.Value
    End Sub


    Private Sub btnUserPrev_Click(sender As Object, e As EventArgs) Handles btnUserPrev.Click
        If txtUserFrom.Value > FirstDocUser Then txtUserFrom.Value -= 1
        If txtUserTo.Value > FirstDocUser Then txtUserTo.Value -= 1
    End Sub

    Private Sub btnUserNext_Click(sender As Object, e As EventArgs) Handles btnUserNext.Click
        If txtUserFrom.Value < LastDocUser Then txtUserFrom.Value += 1
        If txtUserTo.Value < LastDocUser Then txtUserTo.Value += 1
    End Sub

    Private Sub btnUserCopyFrom_Click(sender As Object, e As EventArgs) Handles btnUserCopyFrom.Click
        txtUserFrom.Value = txtUserTo.Value
    End Sub

    Private Sub btnUserCopyTo_Click(sender As Object, e As EventArgs) Handles btnUserCopyTo.Click
        txtUserTo.Value = txtUserFrom.Value
    End Sub

    Private Sub btnDebitPrev_Click(sender As Object, e As EventArgs) Handles btnDebitPrev.Click
        ' Zero is the floor here, matching the lower value set by btnDebitAll.
        If txtValueFrom.Value > 0 Then txtValueFrom.Value -= 1
        If txtValueTo.Value > 0 Then txtValueTo.Value -= 1
    End Sub

    Private Sub btnDebitNext_Click(sender As Object, e As EventArgs) Handles btnDebitNext.Click
        ' LastValue is the ceiling, matching the upper value set by btnDebitAll.
        If txtValueFrom.Value < LastValue Then txtValueFrom.Value += 1
        If txtValueTo.Value < LastValue Then txtValueTo.Value += 1
    End Sub

    Private Sub btnDebitCopyFrom_Click(sender As Object, e As EventArgs) Handles btnDebitCopyFrom.Click
        txtValueFrom.Value = txtValueTo.Value
    End Sub

    Private Sub btnDebitCopyTo_Click(sender As Object, e As EventArgs) Handles btnDebitCopyTo.Click
        txtValueTo.Value = txtValueFrom.Value
    End Sub

    ''' <summary>
    ''' Both dates shift by one day. Unlike the number buttons, no first or last document date
    ''' limits them.
    ''' </summary>
    Private Sub btnDatePrev_Click(sender As Object, e As EventArgs) Handles btnPrevDay.Click
        txtDateFrom.AddDay(-1)
        txtDateTo.AddDay(-1)
    End Sub

    ''' <summary>
    ''' The whole file is rebuilt from the current suggestion list, so any suggestion removed from
    ''' the list is dropped from disk too.
    ''' </summary>
    Private Sub DocSearchPanel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not SuggestionsLoaded Then Return
        Dim ac As AutoCompleteStringCollection = txtItemDescription.AutoCompleteCustomSource

        Dim Path As String = Application.StartupPath() & "\Data"
        ' The Data folder is created if missing so that WriteXml has a directory to write into.
        If Not Directory.Exists(Path) Then Directory.CreateDirectory(Path)
        Path &= "\qc"
        Dim dsQL As New dsQuickList
        For Each item As String In ac
            ' Each suggestion is stored with the same text in both columns. Load later reads back
            ' only the Title column.
            dsQL.dtQuickList.AdddtQuickListRow(item, item)
        Next
        ' Writing without the schema keeps the file to plain data, which ReadXml in Load reads
        ' back into the typed dataset.
        dsQL.WriteXml(Path, XmlWriteMode.IgnoreSchema)
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub


    Private Sub btnDateNext_Click(sender As Object, e As EventArgs) Handles btnNextDay.Click
        txtDateFrom.AddDay(1)
        txtDateTo.AddDay(1)
    End Sub


    Private Sub btnDateCopyFrom_Click(sender As Object, e As EventArgs) Handles btnDateCopyFrom.Click
        txtDateFrom.DateValue = txtDateTo.DateValue
    End Sub

    Private Sub btnDateCopyTo_Click(sender As Object, e As EventArgs) Handles btnDateCopyTo.Click
        txtDateTo.DateValue = txtDateFrom.DateValue
    End Sub
End Class
