''' <summary>
''' Adds the POS cash records to an accounting voucher chosen by number, optionally only those
''' within a date range. The shared objPOS loads the records into dsoPOS. Each loaded row then
''' becomes one article of the voucher shown in NumDocNumber.
''' </summary>
Public Class POSDocPanel

	Dim objPOS As New POSData
	Private dsoPOS As New dsPOS

	Public Sub New()
		InitializeComponent()

		' Value is zeroed before Maximum is set, so the new Maximum never conflicts with a stale
		' Value; the voucher selector then defaults to the last voucher number.
		NumDocNumber.Minimum = 0
		NumDocNumber.Value = 0
		NumDocNumber.Maximum = objPOS.GetDocLastNumber()
		NumDocNumber.Value = NumDocNumber.Maximum

		If Not txtDateTo.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask Then
			txtDateTo.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
			txtDateTo.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
			txtDateFrom.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
			txtDateFrom.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask

		End If
	End Sub

	Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
		Dim CNFDates As String
		CNFDates = ""
		' The upper bound is the day after the To date and is exclusive, so records at any time on
		' the To date are included; style 111 reads the yyyy/MM/dd text.
		If rbByDate.Checked Then CNFDates = "CashDate >= Convert(datetime,'" & txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND CashDate < Convert(datetime,'" & txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"

		objPOS.FillCash(dsoPOS, CNFDates)
		For Each Row As dsPOS.POSCashRow In dsoPOS.POSCash
			' Each cash row adds one line to the selected voucher. The action's name is no
			' column of the table: it comes from the action, as POSCashShow gives it.
			Row.ActionName = POSCash.ActionName(Row.Action)
			objPOS.CreateArticle(dsoPOS, NumDocNumber.Value, Row)
		Next

	End Sub


	Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByDate.CheckedChanged
		pnlByDate.Enabled = rbByDate.Checked
	End Sub

	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

	Private Sub NumDocNumber_ValueChanged(sender As Object, e As EventArgs) Handles NumDocNumber.ValueChanged
		' This runs on every value change, including the ones made in the constructor.
		lblDocNum.Text = objPOS.GetDocItemCount(NumDocNumber.Value)
	End Sub
End Class
