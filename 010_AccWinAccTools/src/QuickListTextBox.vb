' Completes typed text from a QuickListTextBoxWindow list, which gets its values through the
' SqlConnection with the configured table and field names. Each non-empty edit shows the window
' and mirrors the text into it, then hides it again when its grid has no rows. Home, End, PageUp
' and PageDown move through the list, Escape closes it, and Enter takes the selected value and
' moves focus on. The window exists from construction, is recreated after disposal, and gets the
' reload flag only on the first Show after Reload is set; focus loss, validation and handle
' destruction hide it.
Imports System.ComponentModel.Design
Imports AccWin.QuickSelect.QuickListTextBoxWindow
Imports AccDataAccess
Imports FenletorTools.Language
Imports System.Data.SqlClient
Imports AccWin.Common

Public Class QuickListTextbox
  Inherits TextBox

  Private components As System.ComponentModel.IContainer

  Public Sub New()
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' The list window is hidden here and, when disposing, disposed.
  ''' </summary>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If components IsNot Nothing Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
    HideListForm()
    If disposing AndAlso frmSelect IsNot Nothing Then
      frmSelect.Dispose()
    End If
  End Sub

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    components = New System.ComponentModel.Container()
  End Sub
  Private SQLConn As SqlConnection

  ''' <summary>
  ''' Passed to the window on every ShowListForm; nothing here opens or checks it.
  ''' </summary>
  <ComponentModel.Category("Data")> _
  Public Property Conn() As SqlConnection
    Get
      Return SQLConn
    End Get
    Set(ByVal value As SqlConnection)
      SQLConn = value
    End Set
  End Property

  Private TName As String = "AccSellFactor"

  <ComponentModel.Category("Data"), ComponentModel.DefaultValue("AccSellFactor")> _
  Public Property TableName() As String
    Get
      Return TName
    End Get
    Set(ByVal value As String)
      TName = value
    End Set
  End Property

  Private AltTName As String = "AccSellFactorAddress"

  <ComponentModel.Category("Data"), ComponentModel.DefaultValue("AccSellFactorAddress")> _
  Public Property AltTableName() As String
    Get
      Return AltTName
    End Get
    Set(ByVal value As String)
      AltTName = value
    End Set
  End Property

  Private TField As String = "Address"

  <ComponentModel.Category("Data"), ComponentModel.DefaultValue("Address")> _
  Public Property FiledOfTable() As String
    Get
      Return TField
    End Get
    Set(ByVal value As String)
      TField = value
    End Set
  End Property

  ''' <summary>
  ''' Passed to the window's Show together with the other settings; this control does not use it
  ''' itself.
  ''' </summary>
  Private MinLen As Integer = 5

  <ComponentModel.Category("Data"), ComponentModel.DefaultValue(5)> _
  Public Property MinLenToShow() As Integer
    Get
      Return MinLen
    End Get
    Set(ByVal value As Integer)
      MinLen = value
    End Set
  End Property

  ''' <summary>
  ''' When False, ShowListForm only hides the window, so typing never opens the list.
  ''' </summary>
  Private ShowSelection As Boolean = True

  <ComponentModel.Category("Data"), ComponentModel.DefaultValue(True)> _
  Public Property ShowSelectionList() As Boolean
    Get
      Return ShowSelection
    End Get
    Set(ByVal value As Boolean)
      ShowSelection = value
    End Set
  End Property

  ''' <summary>
  ''' True asks the window to reload on the next Show; ShowListForm clears it right after, so Reload
  ''' must be set again to refresh.
  ''' </summary>
  Private DoReload As Boolean = True

  Public Property Reload() As Boolean
    Get
      Return DoReload
    End Get
    Set(ByVal value As Boolean)
      DoReload = value
    End Set
  End Property

  Public Sub SetFilter(ByVal Text As String)
    ' frmSelect is created with the control, so a filter can be set before the list is ever shown.
    frmSelect.Filter = Text
  End Sub

  Private WithEvents frmSelect As New QuickListTextBoxWindow

  Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
    ' Base handlers run first; empty text hides the list, and a change made by the window's title
    ' box is written back, which re-enters once with equal text.
    MyBase.OnTextChanged(e)
    If DesignMode Then
      Exit Sub
    End If
    Dim Text As String = MyBase.Text
    If Text = String.Empty Then
      HideListForm()
      Exit Sub
    End If
    ShowListForm()
    frmSelect.txtTitle.Text = MyBase.Text
    If frmSelect.txtTitle.Text <> MyBase.Text Then
      MyBase.Text = frmSelect.txtTitle.Text
      Me.Select(MyBase.Text.Length, 0)
    End If
    ' An empty grid means nothing matched the text, so the list is hidden again.
    If frmSelect.grdMainNoAutoSize.RowCount <= 0 Then
      HideListForm()
    End If
  End Sub

  Public Function HideListForm() As Boolean
    If frmSelect.Visible Then
      frmSelect.Hide()
      Return True
    End If
    Return False
  End Function
  Public Sub ShowListForm()
    If Not ShowSelection Then
      HideListForm()
      Exit Sub
    End If
    If frmSelect.IsDisposed Then
      frmSelect = New QuickListTextBoxWindow
      frmSelect.BeepCount = 0
    End If
    If Not frmSelect.Visible Then
      frmSelect.Left = 5
      ' Spans the full working-area width of the box's screen with 5-pixel margins; the vertical
      ' rule matches AccGetDescription, with a threshold of half the primary screen height minus
      ' two box heights.
      frmSelect.Width = Screen.FromControl(Me).WorkingArea.Width - 10
      Dim Point As New Point()
      Point = Me.PointToScreen(Point)
      Dim ControlTop As Integer = Point.Y
      If ControlTop < SystemInformation.PrimaryMonitorSize.Height / 2 - 2 * Me.Height Then
        frmSelect.Top = ControlTop + Me.Height
        frmSelect.Height = SystemInformation.PrimaryMonitorSize.Height - frmSelect.Top - 10
      Else
        frmSelect.Top = 5
        frmSelect.Height = ControlTop - 5
      End If
      frmSelect.BeepCount = 0
    End If

    frmSelect.Show(Conn, TName, TField, MinLen, DoReload, AltTName, "")
    ' Cleared after the first Show so later shows reuse the loaded list.
    DoReload = False
    frmSelect.TopMost = True
    If Me.FindForm IsNot Nothing Then
      Me.FindForm.Activate()
    End If

    Me.Focus()
  End Sub
  Private Sub QuickListTextbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
  End Sub
  ''' <summary>
  ''' Set when KeyDown handled a key, so the KeyPress of that same key is swallowed and no character
  ''' reaches the text.
  ''' </summary>
  Private BypassKey As Boolean = False
  Private Sub QuickListTextbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    If BypassKey Then
      e.Handled = True
      BypassKey = False
    End If
  End Sub
  Public Sub QuickListTextbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.Handled Then Return
    If frmSelect.Visible Then
      ' Home and End drive the list's Up and Down instead of the caret; Enter is not marked
      ' handled, so its KeyPress still runs.
      Select Case e.KeyCode
        Case Keys.Home
          frmSelect.Up()
          e.Handled = True
        Case Keys.End
          frmSelect.Down()
          e.Handled = True
        Case Keys.PageUp
          frmSelect.PageUp()
          e.Handled = True
        Case Keys.PageDown
          frmSelect.PageDown()
          e.Handled = True
        Case Keys.Escape
          If frmSelect.Visible Then
            HideListForm()
            e.Handled = True
          End If
        Case Keys.Enter
          If frmSelect.GetSelected IsNot String.Empty Then
            Me.Text = frmSelect.GetSelected
          End If
          HideListForm()
          FindForm.SelectNextControl(Me, True, True, False, True)
      End Select
    Else
      ' Without Ctrl, Alt or Shift a navigation key first opens the list; with any of them these
      ' keys keep their normal editing meaning.
      If Not (e.Control = True Or e.Alt = True Or e.Shift = True) Then
        Select Case e.KeyCode
          Case Keys.Home
            ShowListForm()
            frmSelect.Up()
            e.Handled = True
          Case Keys.End
            ShowListForm()
            frmSelect.Down()
            e.Handled = True
          Case Keys.PageUp
            ShowListForm()
            frmSelect.PageUp()
            e.Handled = True
          Case Keys.PageDown
            ShowListForm()
            frmSelect.PageDown()
            e.Handled = True
        End Select
      End If
    End If
    BypassKey = e.Handled
  End Sub
  Private Sub QuickListTextbox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
    ' Hides only when focus has left both the owner form and the list window.
    If Not Me.FindForm.ContainsFocus AndAlso Not frmSelect.ContainsFocus Then
      HideListForm()
    End If
  End Sub
  Private Sub QuickListTextbox_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed
    HideListForm()
  End Sub

  Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
    MyBase.OnValidating(e)
    HideListForm()
  End Sub

  Private Sub frmSelect_RowSelected(ByVal sender As Object, ByVal e As QuickListTextBoxWindow.QuickListSelectedEvent) Handles frmSelect.RowSelected
    ' Setting Text runs OnTextChanged, which reshows and refocuses the list, before Enter is sent
    ' to the activated form.
    Me.FindForm.Activate()
    Me.Text = e.Title
    SendKeys.Send("{ENTER}")
  End Sub

End Class
