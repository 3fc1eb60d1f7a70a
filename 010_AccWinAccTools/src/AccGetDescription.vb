' Lets the user pick a row of a code/description table by typing: each edit is mirrored into a
' pop-up AccCodeDescriptionSelect form placed above or below the box, and that pop-up, not this
' control, holds the chosen row. Text that starts with a digit is right-aligned and treated as a
' code, and its separator characters are normalised on each edit; other text is treated as a
' title. On focus the text is matched against DataSource to preselect a row. On validation it is
' resolved through the pop-up and replaced by that row's title or cleared. The pop-up is created
' lazily, recreated after disposal, and hidden on focus loss, validation and handle destruction.
Imports AccWin.Common
Imports AccWinData.dsApplication
Imports DorraTia.Language

<System.CLSCompliant(True)>
<AttributeUsage(AttributeTargets.All)>
<System.ComponentModel.DefaultEvent("AccSelected")>
Public Class AccGetDescription
  Inherits System.Windows.Forms.TextBox

#Region "About"
  ''' <summary>
  ''' Holds designer components only; the pop-up form is never added to it.
  ''' </summary>
  Private components As System.ComponentModel.IContainer
#End Region
  Public Enum AccountInputTypes
    UpDown
    DownUp
  End Enum

  Public Sub New()
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' The pop-up is a separate top-level form outside components, so disposing the container does
  ''' not close it; it is disposed here separately.
  ''' </summary>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If components IsNot Nothing Then
        components.Dispose()
      End If
      If frmSelect IsNot Nothing Then
        frmSelect.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
    HideAccForm()
  End Sub

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    components = New System.ComponentModel.Container
  End Sub
  Public Delegate Sub AccSelectedHandler(ByVal sender As Object, ByVal e As AccSelectedEventClass)
  Public Event AccSelected As AccSelectedHandler
  ''' <summary>
  ''' Nothing until ShowAccForm or OnValidating creates it; SelectedRow reads and writes go through
  ''' this form.
  ''' </summary>
  Public WithEvents frmSelect As AccCodeDescriptionSelect
  ''' <summary>
  ''' True only while OnTextChanged switches TextAlign, so OnGotFocus skips SelectAll during that
  ''' switch.
  ''' </summary>
  Private _ChangingTextAlign As Boolean
  ''' <summary>
  ''' While True, OnTextChanged returns at once, so text written by the separator rewrite or by
  ''' SetText skips the rewrite and raises no TextChanged.
  ''' </summary>
  Private _IChangingText As Boolean

  ''' <summary>
  ''' Event argument that carries one CodeDescriptionRow for AccSelected handlers.
  ''' </summary>
  <System.Diagnostics.DebuggerStepThrough()>
  Public Class AccSelectedEventClass
    Inherits EventArgs
    Private SelectedRow As CodeDescriptionRow
    Public Sub New(ByVal row As CodeDescriptionRow)
      SelectedRow = row
    End Sub
    Public Overloads ReadOnly Property Row() As CodeDescriptionRow
      Get
        Return SelectedRow
      End Get
    End Property
  End Class 'SelectedEventClass
  Private _DataSource As CodeDescriptionDataTable
  Private _InputType As AccountInputTypes
  ''' <summary>
  ''' A pop-up that already exists gets the new table at once; one created later receives it through
  ''' its constructor.
  ''' </summary>
  Public Property DataSource() As CodeDescriptionDataTable
    Get
      Return _DataSource
    End Get
    Set(ByVal value As CodeDescriptionDataTable)
      _DataSource = value
      If frmSelect IsNot Nothing Then
        frmSelect.DataSource = _DataSource
      End If
    End Set
  End Property

  Public Property InputType() As AccountInputTypes
    Get
      Return _InputType
    End Get
    Set(ByVal value As AccountInputTypes)
      _InputType = value
    End Set
  End Property

  ''' <summary>
  ''' Reads Nothing and silently drops writes while no pop-up exists.
  ''' </summary>
  Public Property SelectedRow() As CodeDescriptionRow
    Get
      If frmSelect Is Nothing Then
        Return Nothing
      End If
      Return frmSelect.SelectedRow
    End Get
    Set(ByVal value As CodeDescriptionRow)
      If frmSelect IsNot Nothing Then
        frmSelect.SelectedRow = value
      End If
    End Set
  End Property

  Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
    If Me.DesignMode Then
      Return
    End If
    If _IChangingText Then
      Return
    End If
    ' The base call raises TextChanged, so AccCodeText_TextChanged shows the pop-up with the text
    ' as typed, before the separator rewrite below.
    MyBase.OnTextChanged(e)
    Dim Text As String = MyBase.Text
    If Text = String.Empty Then
      Return
    End If
    _ChangingTextAlign = True
    If Char.IsDigit(Text.Chars(0)) Then
      MyBase.TextAlign = HorizontalAlignment.Right
    Else
      MyBase.TextAlign = HorizontalAlignment.Left
    End If
    _ChangingTextAlign = False
    ' Only right-aligned (code) text is rewritten. Each separator occurrence is checked: the full
    ' three-character run is kept, stray pieces are dropped, and a lone second character is
    ' expanded. SelectionStart moves by the characters added or removed before it, so the caret
    ' keeps its place.
    If Not _IChangingText AndAlso Me.TextAlign = HorizontalAlignment.Right AndAlso Common.CodeSeparator.Length > 2 Then
      _IChangingText = True
      Dim SelectionStart As Int32 = MyBase.SelectionStart
      Dim Location As Int32
      ' Common.CodeSeparator is read here as first, second and third; a shorter one skips this
      ' rewrite.
      Dim SepC() As Char = Common.CodeSeparator.ToCharArray
      Location = Text.IndexOfAny(SepC)
      ' After a removal Location stays put, so the character that slid into that index is checked
      ' next; after a kept or inserted run it jumps past the three characters.
      While Location >= 0
        Dim C As Char = Text(Location)
        Select Case C
          ' Select Case takes the first matching case, so if two separator characters were equal
          ' the earlier branch would win.
          Case SepC(0) 'First Separator
            If Text.Length > Location + 1 Then
              If Text(Location + 1) = SepC(1) Then
                If Text.Length > Location + 2 Then
                  If Text(Location + 2) = SepC(2) Then
                    'First + Second + Next is thired => is thired again.
                    Location += 3
                  Else
                    'First + Second + Other Char => must remove First and Second
                    Text = Text.Substring(0, Location) & Text.Substring(Location + 2)
                    ' Characters at Location and Location+1 were removed: a caret after both moves
                    ' back two, a caret between them moves back one.
                    If SelectionStart > Location + 1 Then
                      SelectionStart -= 2
                    ElseIf SelectionStart > Location Then
                      SelectionStart -= 1
                    End If
                  End If
                Else
                  'First + Second => can not find third, so must remove both
                  Text = Text.Substring(0, Location)
                  ' Everything from Location on was cut, so a caret beyond it is clamped to
                  ' Location.
                  If SelectionStart > Location Then
                    SelectionStart = Location
                  End If
                End If
              ElseIf Text(Location + 1) = SepC(2) Then 'First + Thired => must remove both
                Text = Text.Substring(0, Location) & Text.Substring(Location + 2)
                If SelectionStart > Location + 1 Then
                  SelectionStart -= 2
                ElseIf SelectionStart > Location Then
                  SelectionStart -= 1
                End If
              Else
                'First + Next is other char => must remove First
                Text = Text.Substring(0, Location) & Text.Substring(Location + 1)
                If SelectionStart > Location Then
                  SelectionStart -= 1
                End If
              End If
            Else
              'First is last char => Must remove
              Text = Text.Substring(0, Location)
              If SelectionStart > Location Then
                SelectionStart -= 1
              End If
            End If
          ' Example with separator characters S1 S2 S3: typing "12S24" with the caret at 3 gives
          ' "12S1S2S34", the caret moves to 5 and the scan resumes at index 5, where nothing more
          ' is found.
          Case SepC(1) 'Second Separator
            If Text.Length > Location + 1 AndAlso Text(Location + 1) = SepC(2) Then
              'Second + Thired is not allowed, so we must neglect both of them
              Text = Text.Substring(0, Location) & Text.Substring(Location + 2)
              If SelectionStart > Location + 1 Then
                SelectionStart -= 2
              ElseIf SelectionStart > Location Then
                SelectionStart -= 1
              End If
            Else
              'Second alone is not allowed, so we must convert second to first and add thired after it
              If Text.Length < Location + 2 Then
                'Second is last char => first + thired
                Text = Text.Substring(0, Location) & Common.CodeSeparator
              Else
                Text = Text.Substring(0, Location) & Common.CodeSeparator & Text.Substring(Location + 1)
              End If
              If SelectionStart > Location Then
                ' One character was replaced by the whole CodeSeparator; the shift of two and the
                ' skip of three match a three-character separator.
                SelectionStart += 2
              End If
              Location += 3
            End If
          Case SepC(2) 'Third Separator
            'Third separator is always invalid, so it must removed
            Text = Text.Substring(0, Location) & Text.Substring(Location + 1)
            If SelectionStart > Location Then
              SelectionStart -= 1
            End If
        End Select
        Location = Text.IndexOfAny(SepC, Location)
      End While
      ' Written while _IChangingText is still True, so this assignment neither re-enters the
      ' rewrite nor raises TextChanged.
      MyBase.Text = Text
      If SelectionStart >= 0 Then
        MyBase.SelectionStart = SelectionStart
      End If
      _IChangingText = False
    End If
  End Sub

  ''' <summary>
  ''' Single quotes are doubled so the DataTable filter literal stays intact; only the first match
  ''' is used, and no match leaves the selection unchanged.
  ''' </summary>
  Public Sub SetSelectedRow(ByVal Code As String)
    Dim Rows As CodeDescriptionRow() = _DataSource.Select("Code = '" & Code.Replace("'", "''") & "'")
    If Rows.Length > 0 Then
      SelectedRow = Rows(0)
    End If
  End Sub

  Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
    MyBase.OnGotFocus(e)
    If Not ChangingTextAlign Then
      MyBase.SelectAll()
    End If
  End Sub

  Public ReadOnly Property ChangingTextAlign() As Boolean
    Get
      Return _ChangingTextAlign
    End Get
  End Property

  ''' <summary>
  ''' Changes the text without the separator rewrite, the alignment change or a TextChanged event.
  ''' </summary>
  Public Sub SetText(ByVal Text As String)
    _IChangingText = True
    MyBase.Text = Text
    _IChangingText = False
  End Sub

  ''' <summary>
  ''' If the pop-up's title box alters the text, the altered text is written back and the caret
  ''' moved to the end; that write comes through here again with equal text, so it stops there.
  ''' </summary>
  Private Sub AccCodeText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
    ShowAccForm()
    If frmSelect IsNot Nothing Then
      frmSelect.txtTitle.Text = Text
      If frmSelect.txtTitle.Text <> Text Then
        Text = frmSelect.txtTitle.Text
        Me.Select(Text.Length, 0)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Returns True only when a visible pop-up was actually hidden.
  ''' </summary>
  Public Function HideAccForm() As Boolean
    If Not DesignMode AndAlso frmSelect IsNot Nothing AndAlso frmSelect.Visible Then
      frmSelect.Hide()
      Return True
    End If
    Return False
  End Function

  Public Sub ShowAccForm()
    If Not DesignMode Then
      If (frmSelect Is Nothing) OrElse frmSelect.IsDisposed Then
        frmSelect = New AccCodeDescriptionSelect(_DataSource)
      End If
      If Not frmSelect.Visible Then
        frmSelect.Left = 10
        Dim Point As New Point()
        Point = Me.PointToScreen(Point)
        Dim ControlTop As Integer = Point.Y
        ' Placement example: primary screen height 1080 and box height 20 give a threshold of 500;
        ' a box at screen Y 300 puts the pop-up at top 320 with height 750, one at Y 700 gets top
        ' 10 and height 690.
        If ControlTop < SystemInformation.PrimaryMonitorSize.Height / 2 - 2 * Me.Height Then
          frmSelect.Top = ControlTop + Me.Height
          frmSelect.Height = SystemInformation.PrimaryMonitorSize.Height - frmSelect.Top - 10
        Else
          frmSelect.Top = 10
          frmSelect.Height = ControlTop - 10
        End If
      End If


      ' The owner form is reactivated and the box refocused after Show, so typing keeps going to
      ' the box with the caret at the end.
      If Me.Enabled AndAlso Not Me.ReadOnly Then
        frmSelect.Show()
        frmSelect.TopMost = True
        Me.FindForm.Activate()
        Me.Focus()
        Me.Select(Text.Length, 0)
      End If
    End If
  End Sub

  Private Sub AccCodeText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    ' Only a single match is taken: leading-digit text must equal Code exactly, other text must
    ' equal TitleNoSpace after StandardText and RemoveSpace are applied.
    If SelectedRow Is Nothing AndAlso Text.Trim <> "" Then
      If _DataSource Is Nothing Then
        Exit Sub
      End If
      With _DataSource
        Dim Rows As CodeDescriptionRow()
        If IsNumeric(Text.Substring(0, 1)) Then
          Rows = .Select("Code = '" & Text.Replace("'", "''") & "'")
        Else
          Rows = .Select("TitleNoSpace = '" & RemoveSpace(StandardText(Text, True, SharedData.AppConfig.Global.ChangeDigitShapes)).Replace("'", "''") & "'")
        End If
        If Rows.Length = 1 Then
          SelectedRow = Rows(0)
        End If
      End With
    End If
  End Sub

  Private Sub AccCodeText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
    ' Focus moving into the pop-up keeps it open; it is hidden only when both the owner form and
    ' the pop-up have lost focus.
    If Not Me.FindForm.ContainsFocus AndAlso (frmSelect Is Nothing OrElse Not frmSelect.ContainsFocus) Then
      HideAccForm()
    End If
  End Sub

  Private Sub AccGetDescription_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleDestroyed
    HideAccForm()
  End Sub

  Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
    MyBase.OnValidating(e)
    HideAccForm()
    ' Runs when the text is non-empty and differs, trimmed, from the selected row's Title; the box
    ' then shows the found row's Title or becomes empty, both through SetText. e.Cancel is never
    ' set, so focus may always leave.
    If Text.Trim <> String.Empty AndAlso (SelectedRow Is Nothing OrElse CStr(SelectedRow.Item("Title")).Trim <> Text.Trim) Then
      ' A hidden pop-up is created if needed because FindByText and SelectedRow both work through
      ' it.
      If (frmSelect Is Nothing) OrElse frmSelect.IsDisposed Then
        frmSelect = New AccCodeDescriptionSelect(_DataSource)
      End If
      SelectedRow = frmSelect.FindByText(Text)
      If SelectedRow IsNot Nothing Then
        SetText(CStr(SelectedRow.Item("Title")))
      Else
        SetText(String.Empty)
      End If
    End If
  End Sub

  Private Sub frmSelect_RowSelected(ByVal sender As Object, ByVal e As AccCodeDescriptionSelect.AccCodeDescriptionRowSelectEvent) Handles frmSelect.RowSelected
    ' The owner form is activated first because SendKeys delivers the Enter key to the active
    ' window.
    Me.FindForm.Activate()
    SelectedRow = e.Row
    SendKeys.Send("{ENTER}")
  End Sub

End Class
