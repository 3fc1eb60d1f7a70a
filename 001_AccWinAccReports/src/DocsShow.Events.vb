' Handles the user events of the DocsShow document list: grid navigation, live text filtering of
' the AccDocs table view, toggling panels, reloading, and saving column widths on close. The
' search box and the selection-sum panel share one piece of state,
' dsMain.AccDocs.DefaultView.RowFilter: typing writes it, and an empty box or hiding the panel
' resets it to empty. Several menu items just call the matching button handler, so each action
' runs through one code path. ShowDocEvent and the ShowDocHandler delegate carry a document
' reference, either as header and item IDs or as an item and related-object IDs.
Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class DocsShow
    Inherits AccWin.AccTools.BaseFormKryp

    ''' <summary>
    ''' Moves the grid selection one row forward; the Previous button mirrors it with
    ''' MovePrevSelected.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click
        grdMainNoAutoSize.MoveNextSelected()
    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        grdMainNoAutoSize.MovePrevSelected()
    End Sub

    ''' <summary>
    ''' Brackets the LIKE wildcards * and % and the brackets themselves, and doubles each single
    ''' quote so a quote typed by the user stays inside the RowFilter string literal instead of
    ''' closing it, e.g. O'Neil becomes O''Neil. Nothing is returned unchanged and concatenates as
    ''' an empty string.
    ''' </summary>
    Private Shared Function EscapeFilterValue(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return WarehouseInOutShow.EscapeLike(value).Replace("'", "''")
    End Function

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Whitespace-only input trims to empty and falls to the Else branch, so the view shows
        ' every row again.
        If txtSearch.Text.Trim <> "" Then
            ' Two normalized forms of the trimmed text that differ only in the third StandardText
            ' flag; each title column below is matched against both.
            Dim vSearch As String = Language.StandardText(txtSearch.Text.Trim, True, False)
            Dim vSearch_Per = Language.StandardText(txtSearch.Text.Trim, True, True)

            ' If the text does not parse as a decimal, vSearchNormal_Per keeps the raw, untrimmed
            ' box text and vSearchNormalNum keeps the ReversNumFromStandardText result.
            Dim vSearchNormal_Per As String = txtSearch.Text
            Dim vSearchNormalNum As String = Language.ReversNumFromStandardText(txtSearch.Text.Trim)
            Dim vOut As Decimal
            ' When it parses, the number is reformatted with Common.NumberFormat(5) and then
            ' normalized both ways, so Description can match a number however it was typed.
            If Decimal.TryParse(vSearchNormalNum, vOut) Then
                vSearchNormalNum = vOut.ToString(Common.NumberFormat(5))
                vSearchNormal_Per = Language.StandardText(vSearchNormalNum, True, True)
                vSearchNormalNum = Language.StandardText(vSearchNormalNum, True, False)
            End If

            ' One OR filter over all columns. Text columns use '%value%' (contains). Debit, Credit
            ' and Rem are converted to strings and use 'value%' (starts with). Number must equal
            ' the text exactly. DocDatePer is tried with the text as typed and as passed through
            ' Common.StrRevBySeparator on "/". For example, typing 12 matches a Debit of 1200 but
            ' not one of 312, and only document number 12. Every value goes through
            ' EscapeFilterValue, because a raw quote or bracket could leave the filter expression
            ' invalid.
            dsMain.AccDocs.DefaultView.RowFilter = " (Description like '%" & EscapeFilterValue(vSearch) & _
            "%' OR Description like '%" & EscapeFilterValue(vSearch_Per) & _
            "%' OR Description like '%" & EscapeFilterValue(vSearchNormalNum) & _
            "%' OR Description like '%" & EscapeFilterValue(vSearchNormal_Per) & _
                    "%' OR gTitle like '%" & EscapeFilterValue(vSearch) & _
                    "%' OR gTitle like '%" & EscapeFilterValue(vSearch_Per) & _
                    "%' OR tTitle like '%" & EscapeFilterValue(vSearch) & _
                    "%' OR tTitle like '%" & EscapeFilterValue(vSearch_Per) & _
                    "%' OR cTitle like '%" & EscapeFilterValue(vSearch) & _
                    "%' OR cTitle like '%" & EscapeFilterValue(vSearch_Per) & _
                    "%' OR d1Title like '%" & EscapeFilterValue(vSearch) & _
                    "%' OR d1Title like '%" & EscapeFilterValue(vSearch_Per) & _
                    "%' OR d2Title like '%" & EscapeFilterValue(vSearch) & _
                    "%' OR d2Title like '%" & EscapeFilterValue(vSearch_Per) & _
                    "%' OR Convert(Debit, 'System.String') like '" & EscapeFilterValue(txtSearch.Text.Trim) & _
                    "%'  OR Convert(Credit, 'System.String') like '" & EscapeFilterValue(txtSearch.Text.Trim) & _
                    "%'  OR Convert(Rem, 'System.String') like '" & EscapeFilterValue(txtSearch.Text.Trim) & _
                    "%'  OR Convert(Number, 'System.String') = '" & EscapeFilterValue(txtSearch.Text.Trim) & _
                    "'  OR DocDatePer like '%" & EscapeFilterValue(txtSearch.Text.Trim) & _
                    "%' OR DocDatePer like '%" & EscapeFilterValue(Common.StrRevBySeparator(txtSearch.Text.Trim, "/")) & "%')"
        Else
            dsMain.AccDocs.DefaultView.RowFilter = String.Empty
        End If
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        grdMainNoAutoSize.UnSelectAll()
    End Sub

    ''' <summary>
    ''' The menu item is passed on as sender, so the button handler receives it rather than the
    ''' button.
    ''' </summary>
    Private Sub miShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowDoc.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub miExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miExit.Click
        btnEnd_Click(sender, e)
    End Sub

    Private Sub DocsShow_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs after the form is first displayed. The row-selection handler is then called with
        ' Nothing for both arguments so that selection-dependent state is set before any click,
        ' which means that handler has to accept null arguments.
        grdMainNoAutoSize.SetSelectRowsColor()
        grdMainNoAutoSize_RowSelected(Nothing, Nothing)
    End Sub

    Private Sub DocsShow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' These widths persist in user settings for the next DocsShow; the Debit column's width is
        ' stored as the number-column width.
        My.Settings.NumberColumnWidth = dgcDebit.Width
        My.Settings.DateColumnWidth = dgcDocDatePer.Width
        My.Settings.DocNoColumnWidth = dgcNumber.Width
        My.Settings.Save()
    End Sub

    Private Sub btnCloseSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    Private Sub miShowFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowFull.Click
        ' The two panels flip together, so the list fills the form when both are hidden. The
        ' caption is chosen from pnlUp alone, which assumes both panels start in the same state.
        pnlUp.Visible = Not pnlUp.Visible
        pnlDown.Visible = Not pnlDown.Visible

        miShowFull.Text = IIf(pnlUp.Visible, "نمایش تمام صفحه لیست", "نمایش عادی لیست")
    End Sub

    Private Sub miCreateExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miCreateExcel.Click
        btnExcel_Click(sender, e)
    End Sub

    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        If Not pnlSelectionSum.Visible Then
            ' Hiding the panel clears any RowFilter on the view, including one from the search
            ' box, but leaves the text in txtSearch.
            If dsMain.AccDocs.DefaultView.RowFilter <> "" Then
                dsMain.AccDocs.DefaultView.RowFilter = String.Empty
            End If
            btnShowSelected.Text = "انتخاب شده‌ها"
        Else
            ' Placed relative to the form's current size. For an 800 by 600 form and a 200 by 100
            ' panel, Top = 600 - 100 - 70 = 430 and Left = 800 - 200 - 190 = 410.
            pnlSelectionSum.Top = Me.Height - pnlSelectionSum.Height - 70
            pnlSelectionSum.Left = Me.Width - pnlSelectionSum.Width - 190
        End If
    End Sub

    Private Sub btnChangeAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
            If ParentForm IsNot Nothing Then
                If ParentForm.MdiChildren.Length > 2 Then
                    DalsaTor.Show("برای استفاده از این امکان باید سایر فرم‌ها بسته شده باشند.", "توجه")
                Else

                End If
            Else

            End If
        Else

        End If
    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        LoadReport()
        grdMainNoAutoSize.Focus()
    End Sub

    Private Sub miReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miReload.Click
        btnReload_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Event data naming one document to show; the debugger steps over its members.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class ShowDocEvent
        Inherits EventArgs

        ''' <summary>
        ''' _Type records which constructor ran: 0 for the header-and-item forms and 1 for the
        ''' related-object form. Fields a constructor did not set keep their defaults, so read Type
        ''' before HeaderID or RelationTable.
        ''' </summary>
        Private _Type As Integer
        Private _HeaderID As Long
        Private _ItemID As Long
        Private _RelationTable As Document.RelatedObjectType
        Private _RelationTableID As Long
        Private _FormType As FormType

        ''' <summary>
        ''' Header-and-item form; TypeOfForm defaults to Documnet.
        ''' </summary>
        Public Sub New(ByVal HeaderID As Long, ByVal ItemID As Long)
            _Type = 0
            _HeaderID = HeaderID
            _ItemID = ItemID
            _FormType = FormType.Documnet
        End Sub

        Public Sub New(ByVal HeaderID As Long, ByVal ItemID As Long, ByVal FormType As FormType)
            _Type = 0
            _HeaderID = HeaderID
            _ItemID = ItemID
            _FormType = FormType
        End Sub

        ''' <summary>
        ''' Related-object form; HeaderID is never set here and reads 0.
        ''' </summary>
        Public Sub New(ByVal ItemID As Long, ByVal RelationTable As Document.RelatedObjectType, ByVal RelationTableID As Long)
            _Type = 1
            _ItemID = ItemID
            _RelationTable = RelationTable
            _RelationTableID = RelationTableID
            _FormType = FormType.Documnet
        End Sub

        Public ReadOnly Property TypeOfForm() As FormType
            Get
                Return _FormType
            End Get
        End Property

        Public ReadOnly Property HeaderID() As Long
            Get
                Return _HeaderID
            End Get
        End Property

        Public ReadOnly Property ItemID() As Long
            Get
                Return _ItemID
            End Get
        End Property

        Public ReadOnly Property [Type]() As Integer
            Get
                Return _Type
            End Get
        End Property

        Public ReadOnly Property RelationTable() As Document.RelatedObjectType
            Get
                Return _RelationTable
            End Get
        End Property

        Public ReadOnly Property RelationTableID() As Long
            Get
                Return _RelationTableID
            End Get
        End Property

        Public Enum FormType As Integer
            Documnet = 0
            SellFactor = 1
        End Enum
    End Class

    ''' <summary>
    ''' Handler signature for events that carry a ShowDocEvent.
    ''' </summary>
    Public Delegate Sub ShowDocHandler(ByVal sender As Object, ByVal e As ShowDocEvent)

End Class
