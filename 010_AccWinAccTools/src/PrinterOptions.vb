' Dialog that collects print options: printer choice, page-range mode, paper size and orientation,
' and two check-box flags. Paper reads and writes one of five paper radio buttons, and
' SetEnablePaper enables or disables them. Each paper change is also written to
' AccToolsSettings.ReportPaperOrient. On load the printer list is filled. Focus and check-state
' handlers keep the printer list, page-range boxes and radio buttons in step, and btnOk_Click
' checks that a printer is chosen before returning OK.
Imports DorraTia

<CLSCompliant(True)> _
Public Class PrinterOptions
	Inherits BaseFormRad

	''' <summary>
	''' Only the first five members (implicit values 0 to 4) have radio buttons, so Paper,
	''' SetEnablePaper and rb_CheckStateChanged handle just those; the numbered members from 5 up
	''' fall through them.
	''' </summary>
	Enum PaperType
		A4Portrait
		A4Landscape
		A3Portrait
		A5Portrait
		A5Landscape
		A3_Landscape = 5
		A3_Portrait = 6
		A4 = 7
		A4_2pp = 8
		A4_Landscape = 9
		A4_Portrait = 10
		A4_V = 11
		A5 = 12
		A5Landspace = 13
		A6Portupine = 14
		Dok = 15
		FLOOR = 16
		Landscape = 17
		Letter = 18
		[Lib] = 19
		Portrait = 20
	End Enum
	''' <summary>
	''' With no paper button checked the getter returns A4Portrait, and setting a value without a
	''' button leaves the current choice unchanged.
	''' </summary>
	Public Property Paper() As PaperType
		Get
			If rbA3Portrait.IsChecked Then Return PaperType.A3Portrait
			If rbA4Landscape.IsChecked Then Return PaperType.A4Landscape
			If rbA4Portrait.IsChecked Then Return PaperType.A4Portrait
			If rbA5Portrait.IsChecked Then Return PaperType.A5Portrait
			If rbA5Landscape.IsChecked Then Return PaperType.A5Landscape
			Return PaperType.A4Portrait
		End Get
		Set(ByVal value As PaperType)
			Select Case value
				Case PaperType.A3Portrait
					rbA3Portrait.IsChecked = True
				Case PaperType.A4Landscape
					rbA4Landscape.IsChecked = True
				Case PaperType.A4Portrait
					rbA4Portrait.IsChecked = True
				Case PaperType.A5Portrait
					rbA5Portrait.IsChecked = True
				Case PaperType.A5Landscape
					rbA5Landscape.IsChecked = True
			End Select
		End Set
	End Property

	''' <summary>
	''' The setter also stores the value in the default user settings, while the getter reads only
	''' the check box.
	''' </summary>
	Public Property MultiLine() As Boolean
		Get
			Return cbMultiLine.Checked
		End Get
		Set(ByVal value As Boolean)
			cbMultiLine.Checked = value
			My.MySettings.Default.PrintOprion_cbMultiLine = value
		End Set
	End Property

	Public Property UseAlternate() As Boolean
		Get
			Return cbUseAlternate.Checked
		End Get
		Set(ByVal value As Boolean)
			cbUseAlternate.Checked = value
			My.MySettings.Default.PrintOprion_cbUseAlternate = value
		End Set
	End Property
	Public Property Note() As String
		Get
			Return lblNote.Text
		End Get
		Set(ByVal value As String)
			' Assigning any note, even an empty one, makes the label visible.
			lblNote.Text = value
			lblNote.Visible = True
		End Set
	End Property

	Public Sub SetEnablePaper(ByVal Paper As PaperType, ByVal Enable As Boolean)
		Select Case Paper
			Case PaperType.A3Portrait
				rbA3Portrait.Enabled = Enable
			Case PaperType.A4Landscape
				rbA4Landscape.Enabled = Enable
			Case PaperType.A4Portrait
				rbA4Portrait.Enabled = Enable
			Case PaperType.A5Portrait
				rbA5Portrait.Enabled = Enable
			Case PaperType.A5Landscape
				rbA5Landscape.Enabled = Enable
		End Select
	End Sub
	''' <summary>
	''' Setting DialogResult to None keeps the modal form open so the user can pick a printer. OK
	''' closes it.
	''' </summary>
	Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
		If rbPrintOn.IsChecked Then
			If cbPrinterList.SelectedIndex < 0 Then
				DalsaTor.Show("چاپگر انتخاب نشده است.", "توجه كنید")
				cbPrinterList.Focus()
				Me.DialogResult = Windows.Forms.DialogResult.None
				Return
			End If
		End If
		Me.DialogResult = Windows.Forms.DialogResult.OK
	End Sub

	''' <summary>
	''' Printer names are loaded at runtime only, so the designer does not query installed printers.
	''' </summary>
	Private Sub PrinterOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		If DesignMode = True Then Return
		Dim pr As System.Drawing.Printing.PrinterSettings
		Dim prints As System.Drawing.Printing.PrinterSettings.StringCollection
		pr = New System.Drawing.Printing.PrinterSettings

		prints = System.Drawing.Printing.PrinterSettings.InstalledPrinters
		pr.PrinterName = Nothing
		If Not prints Is Nothing Then
			For Each cmp As String In prints
				Dim t As Integer = cbPrinterList.Items.Add(cmp)
				' Preselects the list entry whose name equals pr.PrinterName; if none matches,
				' SelectedIndex stays -1.
				If cmp = pr.PrinterName Then cbPrinterList.SelectedIndex = t
			Next
		End If
		' Holding Shift with Caps Lock on selects rbPrintOn and runs the OK logic at once, so the
		' dialog closes straight away if a printer was preselected.
		If My.Computer.Keyboard.ShiftKeyDown Then
			If My.Computer.Keyboard.CapsLock Then
				rbPrintOn.IsChecked = True
				btnOk_Click(sender, e)
			End If
		End If
	End Sub
	Private Sub rbPrintOn_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles rbPrintOn.CheckStateChanged, rbPrintAll.CheckStateChanged
		gbPrintPages.Enabled = rbPrintOn.IsChecked
		gbPrintPages.Enabled = rbPrintOn.IsChecked
		gbPrintPages.Enabled = rbPrintOn.IsChecked
	End Sub

	''' <summary>
	''' Focusing the printer list selects rbPrintOn, which enables gbPrintPages through
	''' rbPrintOn_CheckStateChanged.
	''' </summary>
	Private Sub cbPriterList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPrinterList.GotFocus
		rbPrintOn.IsChecked = True
	End Sub

	''' <summary>
	''' Keeps From no greater than To by clamping whichever box changed: with To at 3, typing 5 into
	''' From sets From back to 3.
	''' </summary>
	Private Sub txtPageFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPageFrom.ValueChanged, txtPageTo.ValueChanged
		If txtPageFrom.Value > txtPageTo.Value Then
			If sender Is txtPageFrom Then
				txtPageFrom.Value = txtPageTo.Value
			Else
				txtPageTo.Value = txtPageFrom.Value
			End If
		End If
	End Sub

	Private Sub txtPageFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPageTo.GotFocus, txtPageFrom.GotFocus
		rbPrintAll.IsChecked = True
	End Sub

	''' <summary>
	''' The stored value is the enum value plus one: A4Portrait (0) gives 1 and A5Landscape (4)
	''' gives 5.
	''' </summary>
	Private Sub rb_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbA4Portrait.CheckStateChanged, rbA4Landscape.CheckStateChanged, rbA3Portrait.CheckStateChanged, rbA5Portrait.CheckStateChanged, rbA5Landscape.CheckStateChanged
		If rbA4Portrait.IsChecked Then
			AccToolsSettings.ReportPaperOrient = 1
		ElseIf rbA4Landscape.IsChecked Then
			AccToolsSettings.ReportPaperOrient = 2
		ElseIf rbA3Portrait.IsChecked Then
			AccToolsSettings.ReportPaperOrient = 3
		ElseIf rbA5Portrait.IsChecked Then
			AccToolsSettings.ReportPaperOrient = 4
		ElseIf rbA5Landscape.IsChecked Then
			AccToolsSettings.ReportPaperOrient = 5
		End If
	End Sub
End Class
