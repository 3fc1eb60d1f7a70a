' A TextBox for picking an account row by typing. Each user edit pushes the text into an AccSelect
' popup, created when first needed, which is placed beside the box; a row picked there comes back
' through RowSelected into SelectedRow. SelectedRow is the shared state: its setter writes the
' row's Title while _IChangingText is set, so OnTextChanged returns before raising TextChanged and
' writes from code never reopen the popup. SetSelected resolves rows from IDs by SelectionLevel.
' GotFocus and Validating try to resolve free text to a single row, and Validating clears text
' that matches none. Text starting with a digit is right-aligned and its separator characters are
' normalised.
Imports System.ComponentModel
Imports DorraTia

''' <summary>
''' DefaultEvent makes AccSelected the event the Windows Forms designer opens when the control is
''' double-clicked.
''' </summary>
<AttributeUsage(AttributeTargets.All, Inherited:=True, AllowMultiple:=False)> _
<DefaultEvent("AccSelected")> _
<CLSCompliant(True)> _
Public Class AccAccount
    Inherits System.Windows.Forms.TextBox

    Public Enum AccountInputTypes
        UpDown = 0
        DownUp = 1
    End Enum

    ''' <summary>
    ''' Carries the chosen row for AccSelected; the row is fixed at construction and only read
    ''' afterwards.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class AccSelectedEventClass
        Inherits System.EventArgs

        Dim SelectedRow As DataRow
        Sub New(ByVal row As DataRow)
            SelectedRow = row
        End Sub
        ReadOnly Property Row() As DataRow
            Get
                Return SelectedRow
            End Get
        End Property
    End Class
    Public Delegate Sub AccSelectedHandler(ByVal sender As Object, ByVal e As AccSelectedEventClass)
    Public Event AccSelected As AccSelectedHandler

    ''' <summary>
    ''' Set only while OnTextChanged changes TextAlign; OnGotFocus reads it through
    ''' ChangingTextAlign and skips SelectAll during that window.
    ''' </summary>
    Private _ChangingTextAlign As Boolean
    ''' <summary>
    ''' Re-entrancy guard: while True, OnTextChanged returns before calling the base method, so no
    ''' TextChanged event is raised and no separator rewrite runs. The SelectedRow setter, SetText
    ''' and the rewrite itself set it around their own Text writes.
    ''' </summary>
    Private _IChangingText As Boolean
    ''' <summary>
    ''' May still hold a row that was later detached or deleted; SelectedRow, SetSelected and
    ''' SelectedRowParent treat such a row as no selection.
    ''' </summary>
    Private _SelectedRow As DataRow
    Private _CommType As AccTypes.CommitteeType1
    ''' <summary>
    ''' Chooses what SetSelected searches: 11 to 14 look up AccTotal, AccControl or AccDetail by a
    ''' single ID, and any other value searches AccList by all four IDs.
    ''' </summary>
    Private _SelectionLevel As Integer
    Private _AccType As Integer = -1
    Private _CodeType As AccTypes.CodeTypes = AccTypes.CodeTypes.AccCode
    Private _ShowList As Boolean = True
    ''' <summary>
    ''' Code handed to the popup by the one-argument ShowAccForm overload, which the TextChanged
    ''' handler uses.
    ''' </summary>
    Private _AccTotal As String
    ''' <summary>
    ''' Passed unchanged to AccSelect.Show each time the popup is shown.
    ''' </summary>
    Private _TotalIDs, _ControlIDs, _Detail1IDs, _Detail2IDs As String

    ''' <summary>
    ''' Created on first need by ShowAccForm or OnValidating and recreated if disposed; WithEvents
    ''' wires its RowSelected to frmAccSelect_RowSelected.
    ''' </summary>
    Public WithEvents frmAccSelect As AccSelect

    Private _InputType As AccountInputTypes
    Private i As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Brings the selection in line with the given IDs and returns it. A lookup happens only when
    ''' the stored row is missing or carries different IDs, so repeated calls with the same IDs keep
    ''' the row and do not rewrite Text. An ID of zero at the chosen level clears the selection.
    ''' Assigning through SelectedRow rather than the field updates Text to the row's Title without
    ''' raising TextChanged.
    ''' </summary>
    Public Function SetSelected(ByVal TotalID As Int64, ByVal ControlID As Int64, ByVal DetailID1 As Int64, ByVal DetailID2 As Int64) As DataRow

        If DesignMode Then Return SelectedRow
        ' A row detached or deleted since it was stored is dropped first, so its ID columns are
        ' never read below.
        If _SelectedRow IsNot Nothing Then
            If _SelectedRow.RowState = DataRowState.Detached OrElse _SelectedRow.RowState = DataRowState.Deleted Then _SelectedRow = Nothing
        End If
        Select Case _SelectionLevel
            Case 11 'Total
                If TotalID = 0 Then
                    SelectedRow = Nothing
                Else
                    If _SelectedRow Is Nothing OrElse CLng(_SelectedRow!ID) <> TotalID Then
                        SelectedRow = SharedData.dsoAccounts.AccTotal.FindByID(TotalID)
                    End If
                End If
            Case 12 'Control
                If ControlID = 0 Then
                    SelectedRow = Nothing
                Else
                    If _SelectedRow Is Nothing OrElse CLng(_SelectedRow!ID) <> ControlID Then
                        SelectedRow = SharedData.dsoAccounts.AccControl.FindByID(ControlID)
                    End If
                End If

            Case 13 'Detail1
                If DetailID1 = 0 Then
                    SelectedRow = Nothing
                Else
                    If _SelectedRow Is Nothing OrElse CLng(_SelectedRow!ID) <> DetailID1 Then
                        SelectedRow = SharedData.dsoAccounts.AccDetail.FindByID(DetailID1)
                    End If
                End If

            Case 14 'Detail2
                If DetailID2 = 0 Then
                    SelectedRow = Nothing
                Else
                    If _SelectedRow Is Nothing OrElse CLng(_SelectedRow!ID) <> DetailID2 Then
                        SelectedRow = SharedData.dsoAccounts.AccDetail.FindByID(DetailID2)
                    End If
                End If

            ' For example, IDs (5, 3, 0, 0) with a stored row (5, 3, 2, 0) differ in DetailID1, so
            ' FindAccListRow is called for (5, 3, 0, 0). A zero TotalID clears the selection
            ' whatever the other IDs are.
            Case Else 'Total, Control and Detail1
                If TotalID = 0 Then
                    SelectedRow = Nothing
                Else
                    If _SelectedRow Is Nothing OrElse _
                    CLng(_SelectedRow!TotalID) <> TotalID OrElse _
                    CLng(_SelectedRow!ControlID) <> ControlID OrElse _
                    CLng(_SelectedRow!DetailID1) <> DetailID1 OrElse _
                    CLng(_SelectedRow!DetailID2) <> DetailID2 Then
                        SelectedRow = SharedData.FindAccListRow(TotalID, ControlID, DetailID1, DetailID2, False, True)
                    End If
                End If

        End Select
        Return SelectedRow

    End Function
    Public Property CommType() As AccTypes.CommitteeType1
        Get
            Return _CommType
        End Get
        Set(ByVal Value As AccTypes.CommitteeType1)
            _CommType = Value
        End Set
    End Property

    Public Property AccType() As Integer
        Get
            Return _AccType
        End Get
        Set(ByVal Value As Integer)
            _AccType = Value
        End Set
    End Property

    Public Property AccTotal() As String
        Get
            Return _AccTotal
        End Get
        Set(ByVal Value As String)
            _AccTotal = Value
        End Set
    End Property
    Public Property TotalIDs() As String
        Get
            Return _TotalIDs
        End Get
        Set(ByVal Value As String)
            _TotalIDs = Value
        End Set
    End Property
    Public Property ControlIDs() As String
        Get
            Return _ControlIDs
        End Get
        Set(ByVal Value As String)
            _ControlIDs = Value
        End Set
    End Property
    Public Property Detail1IDs() As String
        Get
            Return _Detail1IDs
        End Get
        Set(ByVal Value As String)
            _Detail1IDs = Value
        End Set
    End Property
    Public Property Detail2IDs() As String
        Get
            Return _Detail2IDs
        End Get
        Set(ByVal Value As String)
            _Detail2IDs = Value
        End Set
    End Property
    Public Property CodeType() As AccTypes.CodeTypes
        Get
            Return _CodeType
        End Get
        Set(ByVal Value As AccTypes.CodeTypes)
            _CodeType = Value
        End Set
    End Property

    Public Property ShowList() As Boolean
        Get
            Return _ShowList
        End Get
        Set(ByVal Value As Boolean)
            _ShowList = Value
        End Set
    End Property
    Public Property SelectionLevel() As Integer
        Get
            Return _SelectionLevel
        End Get
        Set(ByVal Value As Integer)
            _SelectionLevel = Value
        End Set
    End Property

    Public Property InputType() As AccountInputTypes
        Get
            Return _InputType
        End Get
        Set(ByVal Value As AccountInputTypes)
            _InputType = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns False when the trimmed code is found in the current user's AccountNotViewFilter,
    ''' otherwise True; Code must not be Nothing because Trim is called on it.
    ''' </summary>
    Public Function AccountCodeIsValid(ByVal Code As String) As Boolean
        If PublicValues.CurUser.Access.AccountNotViewFilter.IndexOf(Code.Trim) >= 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Reading reports a detached or deleted row as Nothing without clearing the field. Writing
    ''' stores the row and sets Text to its Title, or to empty for Nothing, under _IChangingText, so
    ''' the change raises no TextChanged and leaves the popup alone.
    ''' </summary>
    Property SelectedRow() As DataRow
        Get
            If _SelectedRow Is Nothing OrElse _SelectedRow.RowState = DataRowState.Detached OrElse _SelectedRow.RowState = DataRowState.Deleted Then
                Return Nothing
            Else
                Return _SelectedRow
            End If
        End Get
        Set(ByVal Value As DataRow)
            _SelectedRow = Value
            _IChangingText = True
            If _SelectedRow IsNot Nothing Then
                Text = CStr(_SelectedRow!Title)
            Else
                Text = String.Empty
            End If
            _IChangingText = False
        End Set
    End Property

    ''' <summary>
    ''' For an AccListRow, finds the row one level up by zeroing the deepest non-zero ID: (5, 3, 2,
    ''' 7) gives (5, 3, 2, 0), (5, 3, 2, 0) gives (5, 3, 0, 0), and (5, 3, 0, 0) gives (5, 0, 0, 0);
    ''' (5, 0, 0, 0) looks up the same IDs again. Rows of other tables are returned as they are, and
    ''' a detached or deleted row is cleared from the field and yields Nothing.
    ''' </summary>
    ReadOnly Property SelectedRowParent() As DataRow
        Get
            If _SelectedRow IsNot Nothing Then
                If _SelectedRow.RowState = DataRowState.Detached OrElse _SelectedRow.RowState = DataRowState.Deleted Then
                    _SelectedRow = Nothing
                End If
            End If
            If _SelectedRow IsNot Nothing Then
                If TypeOf _SelectedRow Is AccWinData.dsAccounts.AccListRow Then
                    With CType(_SelectedRow, AccWinData.dsAccounts.AccListRow)
                        Dim ThisTotalID As Int64 = .TotalID
                        Dim ThisControlID As Int64 = .ControlID
                        Dim ThisDetailID1 As Int64 = .DetailID1
                        Dim ThisDetailID2 As Int64 = .DetailID2
                        If ThisDetailID2 <> 0 Then
                            ThisDetailID2 = 0
                        ElseIf ThisDetailID1 <> 0 Then
                            ThisDetailID1 = 0
                        Else
                            ThisControlID = 0
                        End If
                        Return SharedData.FindAccListRow(ThisTotalID, ThisControlID, ThisDetailID1, ThisDetailID2, False, True)
                    End With
                Else
                    Return _SelectedRow
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Order matters here. The base call raises TextChanged, so AccCodeText_TextChanged updates the
    ''' popup, and may replace Text, before the alignment and separator code below reads Text. The
    ''' two returns before the base call are what keep writes from code from raising the event at
    ''' all.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        If DesignMode Then Return
        If _IChangingText Then Exit Sub
        MyBase.OnTextChanged(e)
        Dim ThisText As String = Text
        If ThisText = String.Empty Then Exit Sub
        ' Text starting with a digit is right-aligned and anything else left-aligned; OnGotFocus
        ' skips SelectAll while the flag is set.
        _ChangingTextAlign = True
        If Char.IsDigit(ThisText.Chars(0)) Then
            TextAlign = HorizontalAlignment.Right
        Else
            TextAlign = HorizontalAlignment.Left
        End If
        _ChangingTextAlign = False
        ' Runs only for right-aligned text. It leaves each separator as the full sequence:
        ' fragments are removed and a lone s(1) is expanded. CursorPos shifts by the number of
        ' characters removed or inserted before it, so the caret stays beside the same typed
        ' character.
        If Not _IChangingText AndAlso TextAlign = HorizontalAlignment.Right AndAlso Common.CodeSeparator.Length > 2 Then
            _IChangingText = True
            Dim CursorPos As Integer
            CursorPos = SelectionStart
            Dim sepIndex As Integer
            Dim s() As Char = Common.CodeSeparator.ToCharArray
            sepIndex = ThisText.IndexOfAny(s)
            ' Each pass handles the separator fragment at sepIndex, and the next search starts
            ' from sepIndex again, so whatever character moves into that slot after a removal is
            ' checked too. Only a complete separator is skipped, by three characters. s(0), s(1)
            ' and s(2) are indexed, so a shorter Common.CodeSeparator skips this rewrite.
            Do While sepIndex >= 0
                Select Case ThisText.Chars(sepIndex)
                    Case s(0)
                        If ThisText.Length > sepIndex + 1 Then
                            If ThisText.Chars(sepIndex + 1) = s(1) Then 'Detail1
                                If ThisText.Length > sepIndex + 2 Then
                                    If ThisText.Chars(sepIndex + 2) = s(2) Then 'Detail2
                                        sepIndex += 3
                                    Else    'Detail2
                                        ' An incomplete s(0)s(1) pair in the middle is removed as
                                        ' a whole, e.g. "1" & s(0) & s(1) & "2" becomes "12".
                                        ThisText = ThisText.Substring(0, sepIndex) & ThisText.Substring(sepIndex + 2)
                                        If CursorPos > sepIndex + 1 Then
                                            CursorPos -= 2
                                        ElseIf CursorPos > sepIndex Then
                                            CursorPos -= 1
                                        End If
                                    End If
                                Else
                                    ' A trailing s(0)s(1) is what remains when the last character
                                    ' of a separator is deleted, so the whole separator is
                                    ' dropped. For example, "12" & s(0) & s(1) becomes "12" and
                                    ' a caret after it moves to the end.
                                    ThisText = ThisText.Substring(0, sepIndex)
                                    If CursorPos > sepIndex Then
                                        CursorPos = sepIndex
                                    End If
                                End If
                            ElseIf ThisText.Chars(sepIndex + 1) = s(2) Then 'Detail2
                                ' An s(0)s(2) pair, with s(1) missing, is removed the same way.
                                ThisText = ThisText.Substring(0, sepIndex) & ThisText.Substring(sepIndex + 2)
                                If CursorPos > sepIndex + 1 Then
                                    CursorPos -= 2
                                ElseIf CursorPos > sepIndex Then
                                    CursorPos -= 1
                                End If
                            Else
                                ' A lone s(0) followed by ordinary text is removed.
                                ThisText = ThisText.Substring(0, sepIndex) & ThisText.Substring(sepIndex + 1)
                                If CursorPos > sepIndex Then
                                    CursorPos -= 1
                                End If
                            End If
                        Else
                            ' A trailing lone s(0) is removed.
                            ThisText = ThisText.Substring(0, sepIndex)
                            If CursorPos > sepIndex Then
                                CursorPos -= 1
                            End If
                        End If
                    ' A lone s(1), not preceded by s(0), is expanded into the full separator, e.g.
                    ' "12" & s(1) & "3" becomes "12" & Common.CodeSeparator & "3", and a caret
                    ' after it moves right by two.
                    Case s(1)
                        If ThisText.Length > sepIndex + 1 AndAlso ThisText.Chars(sepIndex + 1) = s(2) Then 'Detail2
                            ThisText = ThisText.Substring(0, sepIndex) & ThisText.Substring(sepIndex + 2)
                            If CursorPos > sepIndex Then CursorPos = Math.Max(sepIndex, CursorPos - 2)
                        Else
                            If ThisText.Length >= sepIndex + 2 Then
                                ThisText = ThisText.Substring(0, sepIndex) & Common.CodeSeparator & ThisText.Substring(sepIndex + 1)
                            Else
                                ThisText = ThisText.Substring(0, sepIndex) & Common.CodeSeparator
                            End If
                            If CursorPos > sepIndex Then
                                CursorPos += 2
                            End If
                            sepIndex += 3
                        End If
                    ' A lone s(2) is removed.
                    Case s(2)
                        ThisText = ThisText.Substring(0, sepIndex) & ThisText.Substring(sepIndex + 1)
                        If CursorPos > sepIndex Then
                            CursorPos -= 1
                        End If
                End Select
                sepIndex = ThisText.IndexOfAny(s, sepIndex)
            Loop
            ' Written back while _IChangingText is still True, so this write neither re-enters the
            ' rewrite nor raises TextChanged.
            Text = ThisText
            If CursorPos >= 0 Then
                SelectionStart = CursorPos + SelectionLength
                SelectionLength = 0
            End If
            _IChangingText = False
        End If
    End Sub

    ''' <summary>
    ''' MyBase.OnGotFocus raises GotFocus, so AccCodeText_GotFocus runs before the text is selected.
    ''' </summary>
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        If Not ChangingTextAlign Then SelectAll()
    End Sub

    Public ReadOnly Property ChangingTextAlign() As Boolean
        Get
            Return _ChangingTextAlign
        End Get
    End Property

    ''' <summary>
    ''' Replaces the text without raising TextChanged, so the popup is neither shown nor refilled
    ''' and no alignment or separator rewrite happens; SelectedRow is left unchanged.
    ''' </summary>
    Public Sub SetText(ByVal Text As String)
        _IChangingText = True
        Me.Text = Text
        _IChangingText = False
    End Sub

    ''' <summary>
    ''' Runs from the base OnTextChanged, so only for user edits. If the popup's search box changes
    ''' the text when it is assigned, that changed text is copied back and selected, and that
    ''' assignment re-enters OnTextChanged as a normal edit.
    ''' </summary>
    Private Sub AccCodeText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ShowAccForm(False)
        If _ShowList Then
            frmAccSelect.txtTitle.Text = Text
            If frmAccSelect.txtTitle.Text <> Text Then
                'User typed something that don't change the accounts
                'try to type it and select whole of it
                Text = frmAccSelect.txtTitle.Text
                [Select](0, Text.Length)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when it actually hid a visible popup; returns False in design mode or when
    ''' there is nothing to hide.
    ''' </summary>
    Public Function HideAccForm() As Boolean
        If DesignMode Then Return False

        If frmAccSelect IsNot Nothing AndAlso frmAccSelect.Visible Then
            frmAccSelect.Hide()
            Return True
        End If
        Return False

    End Function

    Public Sub ShowAccForm(ByVal Force As Boolean)
        ShowAccForm(_AccTotal, Force)
    End Sub
    ''' <summary>
    ''' Creates the popup when it is missing or disposed, copying CodeType only at creation, so a
    ''' later CodeType change reaches only a new popup. Position and size are set only while the
    ''' popup is hidden, so it does not jump while the user types.
    ''' </summary>
    Public Sub ShowAccForm(ByVal AccCode As String, ByVal Force As Boolean)
        If DesignMode Then Exit Sub
        If frmAccSelect Is Nothing OrElse frmAccSelect.IsDisposed Then
            frmAccSelect = New AccSelect
            frmAccSelect.CodeType = _CodeType
        End If

        If _ShowList Then
            If Not frmAccSelect.Visible Then
                frmAccSelect.Left = 10
                Dim h As Integer
                Dim p As Point = New Point(0, 0)
                p = Me.PointToScreen(p)
                h = p.Y
                ' With a 1000-pixel-high primary screen and a 20-pixel box the limit is 460. A box
                ' at screen Y 300 gets Top 320 and Height 670, ending 10 pixels above the bottom.
                ' A box at Y 700 gets Top 10 and Height 690, ending at the box's top edge.
                If h < SystemInformation.PrimaryMonitorSize.Height / 2 - 2 * Height Then
                    frmAccSelect.Top = h + Height
                    If frmAccSelect.Top < 0 Then
                        frmAccSelect.Height = -frmAccSelect.Top - 10
                    Else
                        frmAccSelect.Height = SystemInformation.PrimaryMonitorSize.Height - frmAccSelect.Top - 10
                    End If
                Else
                    frmAccSelect.Top = 10
                    frmAccSelect.Height = h - 10
                End If
            End If
            ' Showing the popup activates it, so the host form is reactivated and the box
            ' refocused with the caret at the end. Typing then continues in the box while the
            ' popup stays on top. A disabled or read-only box never shows the popup.
            If Enabled AndAlso Not [ReadOnly] Then
                frmAccSelect.Show(_CommType, _SelectionLevel, _AccType, _CodeType, AccCode, _TotalIDs, _ControlIDs, _Detail1IDs, _Detail2IDs)
                frmAccSelect.TopMost = True
                FindForm.Activate()
                Focus()
                [Select](Text.Length, 0)
                frmAccSelect.txtTitle.Text = Text
            End If
        End If

    End Sub
    ''' <summary>
    ''' Tries to turn leftover text into a selection when no row is selected. The text is matched
    ''' against TitleNoSpace and, when that filter is longer than two characters, also against Code
    ''' or Code2 depending on CodeType. Only a single match is taken, and it goes straight into the
    ''' field so Text is not rewritten; no match or several matches leave the selection empty.
    ''' </summary>
    Private Sub AccCodeText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        If SelectedRow Is Nothing AndAlso Text.Trim <> "" Then
            Dim accrows() As DataRow
            Dim accdata As DataTable = SharedData.dsoAccounts.AccList
            If accdata Is Nothing Then Exit Sub
            Dim txtfilter As String
            txtfilter = Language.MakeFilterString("TitleNoSpace", Language.StandardText(Text, True, SharedData.AppConfig.Global.ChangeDigitShapes), Not SharedData.AppConfig.AccList.SearchAnywhere, SharedData.AppConfig.Global.SearchSeparator, False)
            Dim txtcodefilter As String
            If _CodeType = AccTypes.CodeTypes.AccCode Then
                txtcodefilter = Language.MakeFilterString("Code", Language.StandardText(Text, True, False), True, "", True)
            Else
                txtcodefilter = Language.MakeFilterString("Code2", Language.StandardText(Text, True, False), True, "", True)
            End If
            If txtfilter.Trim.Length > 2 Then
                txtfilter &= " OR " & txtcodefilter
            End If
            accrows = accdata.Select(txtfilter)
            If accrows.Length = 1 Then
                _SelectedRow = accrows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the popup only when focus has left both the host form and the popup, so moving into
    ''' the popup keeps it open.
    ''' </summary>
    Private Sub AccCodeText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        If _ShowList Then
            If frmAccSelect IsNot Nothing AndAlso Not FindForm.ContainsFocus AndAlso Not frmAccSelect.ContainsFocus Then
                HideAccForm()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides the popup once the box's window handle is destroyed, so the popup does not stay on
    ''' screen without it.
    ''' </summary>
    Private Sub AccAccount_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed
        HideAccForm()
    End Sub

    ''' <summary>
    ''' Validation never cancels. After the base validation and hiding the popup, text that differs
    ''' from the selected row's title (both trimmed) is looked up through the popup's FindByText. A
    ''' hit replaces the text with that row's Title; a miss clears both the selection and the text,
    ''' so the box never keeps text that names no row.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnValidating(e)
        HideAccForm()
        If Text.Trim <> String.Empty AndAlso (SelectedRow Is Nothing OrElse CStr(SelectedRow!Title).Trim <> Text.Trim) Then
            If frmAccSelect Is Nothing OrElse frmAccSelect.IsDisposed Then
                frmAccSelect = New AccSelect
                frmAccSelect.CodeType = _CodeType
            End If
            SelectedRow = frmAccSelect.FindByText(Text)
            If SelectedRow IsNot Nothing Then
                Text = CStr(SelectedRow!Title)
            Else
                Text = String.Empty
            End If
        End If
    End Sub
    ''' <summary>
    ''' A row picked in the popup reactivates the host form and becomes the selection, with its
    ''' Title as text and no TextChanged. An Enter keystroke is then queued through SendKeys to the
    ''' now active form.
    ''' </summary>
    Private Sub frmAccSelect_RowSelected(ByVal sender As Object, ByVal e As AccSelect.AccRowSelectedEvent) Handles frmAccSelect.RowSelected
        FindForm.Activate()
        SelectedRow = e.Row
        SendKeys.Send("{ENTER}")

    End Sub

End Class
