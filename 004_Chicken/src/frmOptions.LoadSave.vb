' Moves the Chicken settings between the shared configuration object and the options form's
' controls. On load, the form replaces SharedData.AppConfig with a new AccConfigurationValues and
' copies its Chicken values into checkboxes, radio buttons, value boxes and an account picker,
' along with one flag from My.Settings. The OK button writes the same controls back in the same
' grouping, calls Save on the shared configuration and closes the form with an OK result. Three
' buttons fill the document description boxes with default text, and one checkbox handler keeps a
' dependent option usable only while its parent is checked.
Imports AccWin.AccTools

Partial Public Class frmOptions
    Inherits AccWin.AccTools.BaseForm

    Private Sub AccOptions_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Assigning a new instance replaces whatever object SharedData held before, so every value
        ' shown here and every value written by btnOk_Click belongs to this instance.
        SharedData.AppConfig = New AccConfigurationValues()
        With SharedData.AppConfig.Chicken
            cbShowRequestInText.Checked = .ShowRequestInText
            cbChangesDocAsTruckDateChanged.Checked = .ChangesDocAsTruckDateChanged

            cbCanChangeSendDate.Checked = .CanChangeSendDate
            txtOrderDecimals.Value = .Decimals
            txtMaxAddressLenght.Value = .MaxAddressLenght
            cbWarningOnAddressLengh.Checked = .WarningOnAddressLengh
            cbGetEndDate.Checked = .GetEndDate
            cbSetSellBuyTypeByEndDate.Checked = .SetSellBuyTypeByEndDate
            cbAddressByMelliCode.Checked = .AddressByMelliCode
            cbShowOrderDateInTrucks.Checked = .ShowOrderDateInTrucks
            cbShowSellPriceInTrucks.Checked = .ShowSellPriceInTrucks
            cbShowSellTypeInTrucks.Checked = .ShowSellTypeInTrucks
            txtEditByListDays.Value = .EditByListDays
            txtDailyTaskDays.Value = .DailyTaskDays
            rbUseBasePrice.Checked = .UseBasePrice
            ' The integer code picks one of three radio buttons: 0 selects the last-date option
            ' and 1 the current-date option. Any other value, such as 2 or an unexpected 7, falls
            ' to the next-day option, and saving then stores it as 2.
            Select Case .ShowDateType
                Case 0
                    rbShowLastDate.Checked = True
                Case 1
                    rbShowCurDate.Checked = True
                Case Else
                    rbShowNextDayDate.Checked = True
            End Select
            ' Uses the same 0, 1, anything-else mapping as ShowDateType, so an out-of-range stored
            ' code is normalised to 2 on the next save.
            Select Case .CreateDocType
                Case 0
                    rbCreateDocInOrderDate.Checked = True
                Case 1
                    rbCreateDocInCurDate.Checked = True
                Case Else
                    rbCreateDocInNew.Checked = True
            End Select
            'From Account Parametr
            txtBaseWeight.Value = .BaseWeight
            txtBasePrice.Value = .BasePrice
            txtWeightUp.Value = .WeightUp
            txtPriceUp.Value = .PriceUp
            txtMeanMin.Value = .MeanMin
            txtMeanMax.Value = .MeanMax
            txtBaseBuyPriceDay.Value = .BaseBuyPriceDay
            ' Each IsFix radio chooses between the fixed amount and the percent for that period.
            ' Both value boxes are loaded and saved whatever the radio shows.
            rbBuy10DayFix.Checked = .Buy10DayIsFix
            txtBuy10DayFix.Value = .Buy10DayFix
            txtBuy10DayPercent.Value = .Buy10DayPercent
            rbBuyVarizFix.Checked = .BuyVarizIsFix
            txtBuyVarizFix.Value = .BuyVarizFix
            txtBuyVarizPercent.Value = .BuyVarizPercent
            rbBuyMonthFix.Checked = .BuyMonthIsFix
            txtBuyMonthFix.Value = .BuyMonthFix
            txtBuyMonthPercent.Value = .BuyMonthPercent
            txtBaseSellPriceDay.Value = .BaseSellPriceDay
            rbSell10DayFix.Checked = .Sell10DayIsFix
            txtSell10DayFix.Value = .Sell10DayFix
            txtSell10DayPercent.Value = .Sell10DayPercent
            rbSellVarizFix.Checked = .SellVarizIsFix
            txtSellVarizFix.Value = .SellVarizFix
            txtSellVarizPercent.Value = .SellVarizPercent
            rbSellMonthFix.Checked = .SellMonthIsFix
            txtSellMonthFix.Value = .SellMonthFix
            txtSellMonthPercent.Value = .SellMonthPercent
            txtDocDecBuy.Text = .DocDecBuy
            txtDocDecSell.Text = .DocDecSell
            txtDocDecHaml.Text = .DocDecHaml
            cbAutoCalculate.Checked = .AutoCalculate

            ' The picker is positioned from the stored account record. The ShowOldValues checkbox
            ' that follows reads My.Settings, not AppConfig.
            acSellTruckAcc.SetSelected(.SellTruckAcc)
            'Setting
            chShowOldValues.Checked = My.Settings.ShowOldValues


        End With
    End Sub

    ''' <summary>
    ''' Returns True for any form state, so btnOk_Click always goes on to save.
    ''' </summary>
    Private Function ValidateValues() As Boolean
        Return True
    End Function

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        ' When validation fails nothing is written and the form stays open.
        If ValidateValues() Then
            With SharedData.AppConfig.Chicken
                .ShowRequestInText = cbShowRequestInText.Checked
                .ChangesDocAsTruckDateChanged = cbChangesDocAsTruckDateChanged.Checked
                .CanChangeSendDate = cbCanChangeSendDate.Checked
                .Decimals = txtOrderDecimals.Value
                .MaxAddressLenght = txtMaxAddressLenght.Value
                .WarningOnAddressLengh = cbWarningOnAddressLengh.Checked
                .GetEndDate = cbGetEndDate.Checked
                .SetSellBuyTypeByEndDate = cbSetSellBuyTypeByEndDate.Checked
                .AddressByMelliCode = cbAddressByMelliCode.Checked
                .ShowOrderDateInTrucks = cbShowOrderDateInTrucks.Checked
                .ShowSellPriceInTrucks = cbShowSellPriceInTrucks.Checked
                .ShowSellTypeInTrucks = cbShowSellTypeInTrucks.Checked
                .EditByListDays = txtEditByListDays.Value
                .DailyTaskDays = txtDailyTaskDays.Value
                .UseBasePrice = rbUseBasePrice.Checked
                ' The nested IIf reverses the load-time Select Case. Last date gives 0 and current
                ' date gives 1. If neither of those is checked, the result is 2.
                .ShowDateType = IIf(rbShowLastDate.Checked, 0, IIf(rbShowCurDate.Checked, 1, 2))
                ' Follows the same order as ShowDateType: order date gives 0, current date gives
                ' 1, and anything else gives 2.
                .CreateDocType = IIf(rbCreateDocInOrderDate.Checked, 0, IIf(rbCreateDocInCurDate.Checked, 1, 2))
                'From Account Parametr
                .BaseWeight = txtBaseWeight.Value
                .BasePrice = txtBasePrice.Value
                .WeightUp = txtWeightUp.Value
                .PriceUp = txtPriceUp.Value
                .MeanMin = txtMeanMin.Value
                .MeanMax = txtMeanMax.Value
                .BaseBuyPriceDay = txtBaseBuyPriceDay.Value
                .Buy10DayIsFix = rbBuy10DayFix.Checked
                .Buy10DayFix = txtBuy10DayFix.Value
                .Buy10DayPercent = txtBuy10DayPercent.Value
                .BuyVarizIsFix = rbBuyVarizFix.Checked
                .BuyVarizFix = txtBuyVarizFix.Value
                .BuyVarizPercent = txtBuyVarizPercent.Value
                .BuyMonthIsFix = rbBuyMonthFix.Checked
                .BuyMonthFix = txtBuyMonthFix.Value
                .BuyMonthPercent = txtBuyMonthPercent.Value
                .BaseSellPriceDay = txtBaseSellPriceDay.Value
                .Sell10DayIsFix = rbSell10DayFix.Checked
                .Sell10DayFix = txtSell10DayFix.Value
                .Sell10DayPercent = txtSell10DayPercent.Value
                .SellVarizIsFix = rbSellVarizFix.Checked
                .SellVarizFix = txtSellVarizFix.Value
                .SellVarizPercent = txtSellVarizPercent.Value
                .SellMonthIsFix = rbSellMonthFix.Checked
                .SellMonthFix = txtSellMonthFix.Value
                .SellMonthPercent = txtSellMonthPercent.Value
                .DocDecBuy = txtDocDecBuy.Text
                .DocDecSell = txtDocDecSell.Text
                .DocDecHaml = txtDocDecHaml.Text
                .AutoCalculate = cbAutoCalculate.Checked

                ' With no row selected, all four account IDs are set to zero rather than keeping
                ' the earlier account.
                If acSellTruckAcc.SelectedRow IsNot Nothing Then
                    ' The selected row is cast to AccListRow once for each of the four IDs it
                    ' supplies.
                    .SellTruckAcc.TotalID = CType(acSellTruckAcc.SelectedRow, AccWinData.dsAccounts.AccListRow).TotalID
                    .SellTruckAcc.ControlID = CType(acSellTruckAcc.SelectedRow, AccWinData.dsAccounts.AccListRow).ControlID
                    .SellTruckAcc.DetailID1 = CType(acSellTruckAcc.SelectedRow, AccWinData.dsAccounts.AccListRow).DetailID1
                    .SellTruckAcc.DetailID2 = CType(acSellTruckAcc.SelectedRow, AccWinData.dsAccounts.AccListRow).DetailID2
                Else
                    .SellTruckAcc.TotalID = 0
                    .SellTruckAcc.ControlID = 0
                    .SellTruckAcc.DetailID1 = 0
                    .SellTruckAcc.DetailID2 = 0
                End If

                'Setting
                My.Settings.ShowOldValues = chShowOldValues.Checked

            End With


            ' Persists only the AppConfig instance. ShowOldValues was written above to
            ' My.Settings, which is a separate store.
            SharedData.AppConfig.Save(0)

            ' Setting DialogResult to OK lets a caller using ShowDialog tell a confirmed save
            ' apart from a plain close.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub cbGetEndDate_CheckedChanged(sender As Object, e As EventArgs) Handles cbGetEndDate.CheckedChanged
        ' CheckedChanged fires only when the value actually changes. If the value loaded at
        ' startup matches the designer's initial state, this line does not run then, and the
        ' enabled state stays as designed.
        cbSetSellBuyTypeByEndDate.Enabled = cbGetEndDate.Checked
    End Sub

    Private Sub btnDetailIn_Click(sender As Object, e As EventArgs) Handles btnDetailIn.Click
        ' Replaces the buy description with default text made of «…»-marked fields; any text the
        ' user typed is discarded.
        txtDocDecBuy.Text = "خريد «سفارش» وزن «وزن» كيلوگرم كاميون «شماره خودرو» " &
            "في «في خريد» («مدت خريد») شماره «شماره» سررسيد «سررسيد» «توضیحات»"
    End Sub

    Private Sub btnDetailOut_Click(sender As Object, e As EventArgs) Handles btnDetailOut.Click
        ' Works like btnDetailIn_Click for the sell description, whose default text has one more
        ' «…» field than the buy text.
        txtDocDecSell.Text = "فروش «سفارش» وزن «وزن» كيلوگرم كاميون «شماره خودرو» " &
            "في «في فروش» («مدت فروش») گيرنده «گیرنده» شماره «شماره» سررسيد «سررسيد» «توضیحات»"
    End Sub

    Private Sub btnTotalIn_Click(sender As Object, e As EventArgs) Handles btnTotalIn.Click
        ' Fills the Haml description box, which is saved as DocDecHaml, with its own default
        ' «…»-marked text and overwrites the current contents.
        txtDocDecHaml.Text = "کرایه حمل «سفارش» وزن «وزن» كيلوگرم" &
            " كاميون «شماره خودرو» حمل  «هزينه حمل» شماره «شماره» سررسيد «سررسيد» «توضیحات»"
    End Sub

End Class
