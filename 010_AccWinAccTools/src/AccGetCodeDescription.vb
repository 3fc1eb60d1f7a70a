' Combines a title box (txtTitle) that owns the pop-up list and the selected row with a code box
' (lblCode) into one control for choosing a code/description row. The selected row lives on
' txtTitle, and lblCode is refilled from its "Code" column whenever the row is set through
' SelectedRow, committed with Enter in the list, or the control validates. KeyDown drives the
' pop-up while it is visible and opens it with Home or End while it is hidden. It then records
' whether it consumed the key in BypassKey, so that KeyPress can swallow the matching character.
' Leaving the control raises AccSelected with the current row, and leaving the code box looks up
' the typed code and keeps focus there if no row results.
Option Explicit On
Imports FenletorTools.AccountDescription
Imports FenletorTools.clsFunctions
Imports System.ComponentModel
Imports AccWinData.GetTables
Imports AccWinData.DSTableAdapters
Imports AccWinData

<System.AttributeUsage(System.AttributeTargets.All, Inherited:=True, AllowMultiple:=False), DefaultEvent("AccSelected"), CLSCompliant(True)> _
Partial Public Class AccGetCodeDescription
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' AccSelected is raised from the control's Validating, so the row it carries can be Nothing.
    ''' </summary>
    Public Delegate Sub AccSelectedHandler(ByVal sender As Object, ByVal e As AccCodeDescriptionSelectedEventClass)
    Event AccSelected As AccSelectedHandler
    <System.Diagnostics.DebuggerStepThrough()> _
    Class AccCodeDescriptionSelectedEventClass
        Inherits System.EventArgs
        ''' <summary>
        ''' Set only by the constructor and exposed read-only, so a handler cannot swap the row it
        ''' was given.
        ''' </summary>
        Private SelectedRow As DataRow
        Public Sub New(ByVal row As DataRow)
            MyBase.New()
            SelectedRow = row
        End Sub

        Public ReadOnly Property Row() As DataRow
            Get
                Return SelectedRow
            End Get
        End Property
    End Class
    ''' <summary>
    ''' GotFocus and LostFocus are re-raised from txtTitle's own focus events, passing txtTitle
    ''' rather than this control as sender.
    ''' </summary>
    Event GotFocus(sender As System.Object, e As System.EventArgs)

    Event LostFocus(sender As System.Object, e As System.EventArgs)
    ''' <summary>
    ''' Reads and writes the title box only; assigning blank text (outside design mode) also clears
    ''' the code box and the selection through txtTitle_TextChanged.
    ''' </summary>
    Overrides Property Text() As String
        Set(ByVal value As String)
            txtTitle.Text = value
        End Set
        Get
            Text = txtTitle.Text
        End Get
    End Property
    ''' <summary>
    ''' Affects only the title box; the code box has its own ReadOnly, which drives its TabStop.
    ''' </summary>
    <System.ComponentModel.Category("Behavior")> _
    Shadows Property [ReadOnly]() As Boolean
        Get
            Return txtTitle.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txtTitle.ReadOnly = value
        End Set
    End Property

    Shadows Sub SelectAll()
        txtTitle.SelectAll()
    End Sub

    Function HideList() As Boolean
        HideList = txtTitle.HideAccForm
    End Function

    ''' <summary>
    ''' Empties the code box only; the title text and selected row stay.
    ''' </summary>
    Sub Clear()
        lblCode.Text = String.Empty
    End Sub

    Function SetSelected(ByVal Code As String) As AccWinData.dsApplication.CodeDescriptionRow
        txtTitle.SetSelectedRow(Code)
        SetSelected = txtTitle.SelectedRow
    End Function
    ''' <summary>
    ''' Unlike the SelectedRow property, this overload leaves lblCode untouched until the control
    ''' validates.
    ''' </summary>
    Sub SetSelected(ByVal Row As AccWinData.dsApplication.CodeDescriptionRow)
        txtTitle.SelectedRow = Row
    End Sub


    Overloads Property BorderStyle() As BorderStyle
        Set(ByVal value As BorderStyle)
            txtTitle.BorderStyle = value
            lblCode.BorderStyle = value
        End Set
        Get
            Return txtTitle.BorderStyle
        End Get
    End Property

    ''' <summary>
    ''' Carries KeyDown's Handled result to the next KeyPress, which consumes the character once and
    ''' resets the flag.
    ''' </summary>
    Private BypassKey As Boolean = False
    <System.ComponentModel.Category("Action")> _
    Property SelectedRow() As DataRow
        Get
            Return txtTitle.SelectedRow
        End Get
        Set(ByVal value As DataRow)
            txtTitle.SelectedRow = value
            If value Is Nothing Then
                lblCode.Text = ""
            Else
                lblCode.Text = CStr(value.Item("Code"))
            End If
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Sub AccGetCodeDescription_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If DesignMode Then Exit Sub
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    ''' <summary>
    ''' With the list open, Home, End, PageUp and PageDown move through it and Escape closes it;
    ''' with it closed, only Home and End act.
    ''' </summary>
    Sub AccAccount_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If DesignMode Then Exit Sub
        If e.Handled Then Exit Sub
        If txtTitle.frmSelect IsNot Nothing AndAlso txtTitle.frmSelect.Visible Then
            Select Case e.KeyCode
                Case Keys.Home
                    txtTitle.frmSelect.Up()
                    e.Handled = True
                Case Keys.End
                    txtTitle.frmSelect.Down()
                    e.Handled = True
                Case Keys.PageUp
                    txtTitle.frmSelect.PageUp()
                    e.Handled = True
                Case Keys.PageDown
                    txtTitle.frmSelect.PageDown()
                    e.Handled = True
                Case Keys.Escape
                    If txtTitle.frmSelect.Visible Then
                        txtTitle.HideAccForm()
                        e.Handled = True
                    End If
                Case Keys.Enter
                    ' If the list has no current row, Enter stays unhandled, so the list remains
                    ' open and BypassKey stays False.
                    txtTitle.SelectedRow = txtTitle.frmSelect.SelectedRow
                    If Not txtTitle.SelectedRow Is Nothing Then
                        txtTitle.Text = CStr(txtTitle.SelectedRow.Item("Title"))
                        lblCode.Text = CStr(txtTitle.SelectedRow.Item("Code"))
                        txtTitle.HideAccForm()
                        txtTitle.TextAlign = HorizontalAlignment.Left
                        ' Tabbing away sends focus onward, which fires Validating and with it
                        ' AccSelected.
                        SendKeys.Send("{TAB}")
                        e.Handled = True
                    End If
            End Select
        Else
                ' Home or End first opens the list, then moves within it, so one key press both
                ' shows and positions it.
                Select Case e.KeyCode
                    Case Keys.Home
                        txtTitle.ShowAccForm()
                        txtTitle.frmSelect.Up()
                        e.Handled = True
                    Case Keys.End
                        txtTitle.ShowAccForm()
                        txtTitle.frmSelect.Down()
                        e.Handled = True
                End Select

        End If
        BypassKey = e.Handled
    End Sub
    Overloads Function Focus() As Boolean
        Focus = Me.txtTitle.Focus
    End Function

    ReadOnly Property CanFocus() As Boolean
        Get
            Return txtTitle.CanFocus
        End Get
    End Property

    ''' <summary>
    ''' True when the control itself or either child box has focus.
    ''' </summary>
    Overrides ReadOnly Property Focused() As Boolean
        Get
            Return MyBase.Focused OrElse Me.txtTitle.Focused OrElse Me.lblCode.Focused
        End Get
    End Property


    Private Sub txtTitle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.GotFocus
        RaiseEvent GotFocus(sender, e)
    End Sub

    Private Sub txtTitle_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.LostFocus
        RaiseEvent LostFocus(sender, e)
    End Sub
    Private Sub lblCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCode.GotFocus
        HideList()
    End Sub
    ''' <summary>
    ''' Forwards clicks on either child to this control's MouseDown, with coordinates still relative
    ''' to the child that was clicked.
    ''' </summary>
    Private Sub All_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCode.MouseDown, txtTitle.MouseDown
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' Child fonts are set explicitly on each change of the control's Font.
    ''' </summary>
    Private Sub AccGetCodeDescription_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FontChanged
        txtTitle.Font = Font
        lblCode.Font = Font
    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        If DesignMode Then Exit Sub
        ' Example: text "   " trims to empty, so the code box is blanked and the row dropped; any
        ' non-blank text keeps the current row.
        If txtTitle.Text.Trim = String.Empty Then
            lblCode.Text = ""
            txtTitle.SelectedRow = Nothing
        End If
    End Sub

    Public Delegate Sub DefineAccountHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Event DefineAccount As DefineAccountHandler
    ''' <summary>
    ''' The list is hidden before DefineAccount is raised, with this control as sender.
    ''' </summary>
    Private Sub miDefineAccount_Click(sender As System.Object, e As System.EventArgs) Handles miDefineAccount.Click
        HideList()
        RaiseEvent DefineAccount(Me, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs on every validation, even when the row has not changed, so AccSelected handlers see
    ''' each departure.
    ''' </summary>
    Private Sub AccGetCodeDescription_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If DesignMode Then Exit Sub
        If SelectedRow IsNot Nothing Then
            lblCode.Text = CStr(SelectedRow.Item("Code"))
        Else
            lblCode.Text = String.Empty
        End If
        RaiseEvent AccSelected(Me, New AccCodeDescriptionSelectedEventClass(txtTitle.SelectedRow))
    End Sub

    Private Sub btnMoreInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnMoreInfo.Click
        ' With no row selected, a notice is shown and the handler stops.
        If txtTitle.SelectedRow Is Nothing Then
            DorraTia.DalsaTor.Show("براي مشاهده مشخصات تكميلي، ابتدا حساب را مشخص نماييد", "توجه")
            Exit Sub
        End If
    End Sub

    Private Sub lblCode_ReadOnlyChanged(sender As System.Object, e As System.EventArgs) Handles lblCode.ReadOnlyChanged
        ' A read-only code box is skipped by Tab.
        lblCode.TabStop = Not lblCode.ReadOnly
    End Sub

    Private Sub lblCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblCode.TextChanged
        Using g As System.Drawing.Graphics = lblCode.CreateGraphics
            ' Example: with Me.Width 200 the text wraps at 180; a measured width of 42.3 gives
            ' CInt(47.3) = 47.
            Dim textSize As System.Drawing.SizeF = g.MeasureString(lblCode.Text, lblCode.Font, Me.Width - 20)
            lblCode.Width = CInt(textSize.Width + 5)
        End Using
    End Sub

    Private Sub lblCode_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles lblCode.Validating
        ' The selection lives on the pop-up, so it is made here if the list was never opened. A
        ' typed code drops the earlier row first, because a code that finds no row leaves it as
        ' it was.
        If (txtTitle.frmSelect Is Nothing) OrElse txtTitle.frmSelect.IsDisposed Then
            ' The pop-up is created over the title box's DataSource, so the code lookup searches
            ' the same rows the list shows.
            txtTitle.frmSelect = New AccCodeDescriptionSelect(txtTitle.DataSource)
        End If
        If lblCode.Text.Trim <> String.Empty Then txtTitle.SelectedRow = Nothing
        txtTitle.SetSelectedRow(lblCode.Text.Trim)
        If txtTitle.SelectedRow Is Nothing Then
            ' Cancelling keeps focus in the code box until a code that resolves to a row is
            ' entered, or a row is already held when the box is blank.
            e.Cancel = True
        End If
    End Sub
End Class
