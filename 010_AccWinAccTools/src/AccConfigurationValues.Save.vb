Imports System.Data.SqlClient
Imports AccWinData

Partial Public Class AccConfigurationValues

    ''' <summary>
    ''' Writes every shared setting held by this object into the AppSetting rows whose UserID is 0.
    ''' Each SaveValue call changes only the in-memory table filled by Fill, and the database sees
    ''' nothing until the single Update at the end. An exception anywhere before it therefore leaves
    ''' the stored settings as they were. The calls use fixed argument positions: text in the
    ''' fourth, a second value such as an image or bytes in the fifth, date-like values in the sixth
    ''' and numeric values in the seventh.
    ''' </summary>
    Sub Save(Optional ByVal UserID As Long = 0)

        ' The connection is used only through the adapter's select command. Fill and Update
        ' open and close it as needed.
        Dim Con As SqlConnection = PublicValues.GetConnection(240)
        ' Only rows with UserID = 0 are loaded, so the rows SaveValue finds in dTable are the
        ' shared ones. Per-user rows in the same table are not read by this save, and the Update at
        ' the end has nothing of theirs to send. The NOLOCK hint lets this read run without taking
        ' shared locks, so it does not wait behind other sessions writing to AppSetting.
        Dim Sql As String = "Select * from AppSetting WITH(NOLOCK) where UserID=0"
        Dim dAdap As New SqlDataAdapter()
        Dim dTable As New dsApplication.AppSettingDataTable
        dAdap.SelectCommand = New SqlCommand(Sql, Con)
        ' When Update runs, the command builder derives the INSERT, UPDATE and DELETE statements
        ' from this SELECT. It needs a single-table query whose result includes a primary key or
        ' unique column, and it must stay attached to dAdap until the Update. Turning the query into a
        ' join, or dropping the key column from it, stops it from building the write commands.
        Dim cBuilder As New SqlCommandBuilder(dAdap)
        ' Fill opens the connection if it is closed and closes it again afterwards, leaving it as
        ' it found it. The same holds for Update.
        dAdap.Fill(dTable)

        ' Plain text values go in the fourth argument, and the third is left empty. The key text
        ' is what a reader looks up, so a renamed key must also be renamed wherever that setting
        ' is read.
        SaveValue(dTable, "Company.Title", , Company.Title) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SysName", , Company.SysName) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Manager", , Company.Manager) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Tel", , Company.Tel) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Fax", , Company.Fax) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Address", , Company.Address) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.PostalCode", , Company.PostalCode) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.FinancialCode", , Company.FinancialCode) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Email", , Company.Email) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Web", , Company.Web) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.ShomShenas", , Company.ShomShenas) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.ShomSabt", , Company.ShomSabt) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.PriceUnit", , Company.PriceUnit) 'تنظيمات مربوط به اطلاعات شرکت
        ' Numeric settings such as this flag value go in the seventh argument instead of the text
        ' slot. Company.BalanceTolerance, SellFactor.Price2Code and the Global,
        ' Warehouse and Factor flags use the same position.
        SaveValue(dTable, "Company.FlagsValue", , , , , Company.FlagsValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.TarikhShamsi", , Company.TarikhShamsi.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        ' TarikhBaGharn is a Boolean, so ToString stores it as "True" or "False".
        ' Every Boolean passed through ToString in this method is stored as one of those two
        ' words.
        SaveValue(dTable, "Company.TarikhBaGharn", , Company.TarikhBaGharn.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        ' TarikhMask is not stored. It is recomputed from TarikhBaGharn on every save, so the
        ' in-memory mask follows the flag written above. True gives "0000/00/00" (ten characters,
        ' four digits in the first group), and False gives "00/00/00" (eight characters). This
        ' line touches no row of dTable.
        Company.TarikhMask = If(Company.TarikhBaGharn, "0000/00/00", "00/00/00")  'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.KalaType", , Company.KalaType) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.Branch", , Company.Branch) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.BalanceTolerance", , , , , Company.BalanceTolerance) 'تنظيمات مربوط به اطلاعات شرکت


        'Type TotalAccount
        SaveValue(dTable, "Company.TotalAccountCash", , Company.TotalAccountCash.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.TotalAccountBank", , Company.TotalAccountBank.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.TotalAccountJarianVosul", , Company.TotalAccountJarianVosul.StringValue) 'تنظيمات مربوط به اطلاعات شرکت

        'Type TotalAccount
        SaveValue(dTable, "Company.TotalAccountAshkhas", , Company.TotalAccountAshkhas.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.TotalAccountSherkat", , Company.TotalAccountSherkat.StringValue) 'تنظيمات مربوط به اطلاعات شرکت

        'Type TotalAccount
        SaveValue(dTable, "Company.TotalAccountDaryaftani", , Company.TotalAccountDaryaftani.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.TotalAccountPardakhtani", , Company.TotalAccountPardakhtani.StringValue) 'تنظيمات مربوط به اطلاعات شرکت

        '2.Company.SellFactor
        SaveValue(dTable, "Company.SellFactor.Buyer", , Company.SellFactor.Buyer) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Price2Code", , , , , Company.SellFactor.Price2Code) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Conditions", , Company.SellFactor.Conditions) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.EditByListDays", , Company.SellFactor.EditByListDays) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DailyTaskDays", , Company.SellFactor.DailyTaskDays) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.PercentFrom", , Company.SellFactor.PercentFrom) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.PercentTo", , Company.SellFactor.PercentTo) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Unit", , Company.SellFactor.Unit) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.TruckUnit", , Company.SellFactor.TruckUnit) 'تنظيمات مربوط به اطلاعات شرکت
        ' AllSameUnit and the flags that follow are converted with ToString into the text slot.
        ' Booleans among them are stored as "True" or "False".
        SaveValue(dTable, "Company.SellFactor.AllSameUnit", , Company.SellFactor.AllSameUnit.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.HamlAndChaperIsTotal", , Company.SellFactor.HamlAndChaperIsTotal.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FlagsValue", , , , , Company.SellFactor.FlagsValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.TaghirFee", , , , , Company.SellFactor.TaghirFee) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.TaghirVazn", , , , , Company.SellFactor.TaghirVazn) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FactorSellerIsFormSeller", , Company.SellFactor.FactorSellerIsFormSeller.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FactorDestinitionIsBuyer", , Company.SellFactor.FactorDestinitionIsBuyer.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DestinitionIsAccount", , Company.SellFactor.DestinitionIsAccount.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FactorBuyPriceAsWeb", , Company.SellFactor.FactorBuyPriceAsWeb.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FactorGetNumber", , Company.SellFactor.FactorGetNumber.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DocUseSellAccount", , Company.SellFactor.DocUseSellAccount.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ShahrCanEmpty", , Company.SellFactor.ShahrCanEmpty.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.OrderLoadPrevYear", , Company.SellFactor.OrderLoadPrevYear) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CreateCostCenter", , Company.SellFactor.CreateCostCenter) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ModifyInsertDate", , Company.SellFactor.ModifyInsertDate) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SeparetProlongedSalesProfit", , Company.SellFactor.SeparetProlongedSalesProfit) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Morvarid", , Company.SellFactor.Morvarid) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.WareOutDetail", , Company.SellFactor.WareOutDetail) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SMSOrder2BuyerText", , Company.SellFactor.SMSOrder2BuyerText) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SMSTruck2BuyerText", , Company.SellFactor.SMSTruck2BuyerText) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SMSOrder2Buyer", , Company.SellFactor.SMSOrder2Buyer.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SMSTruck2Buyer", , Company.SellFactor.SMSTruck2Buyer.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UnionDocs", , Company.SellFactor.UnionDocs.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UnitAbr", , Company.SellFactor.UnitAbr) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UnitMultiply", , Company.SellFactor.UnitMultiply) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ValueFrom", , Company.SellFactor.ValueFrom) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ValueTo", , Company.SellFactor.ValueTo) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SellFactorTrailerText", , Company.SellFactor.SellFactorTrailerText) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SellFactorTakText", , Company.SellFactor.SellFactorTakText) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SellFactorJoftText", , Company.SellFactor.SellFactorJoftText) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SellFactorShowNumber", , Company.SellFactor.SellFactorShowNumber) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SellFactorDeleteParentheses", , Company.SellFactor.SellFactorDeleteParentheses) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SellFactorFilterAddressByDest", , Company.SellFactor.SellFactorFilterAddressByDest) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ChangesDocAsTruckDateChanged", , Company.SellFactor.ChangesDocAsTruckDateChanged) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.TruckDateEqualDocDate", , Company.SellFactor.TruckDateEqualDocDate) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.TruckDocDateIsInsertDate", , Company.SellFactor.TruckDocDateIsInsertDate) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CanChangeSendDate", , Company.SellFactor.CanChangeSendDate) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.OrderDecimals", , Company.SellFactor.OrderDecimals) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.MaxAddressLenght", , Company.SellFactor.MaxAddressLenght) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.WarningOnAddressLengh", , Company.SellFactor.WarningOnAddressLengh) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ShowOrderDateInTrucks", , Company.SellFactor.ShowOrderDateInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ShowSellPriceInTrucks", , Company.SellFactor.ShowSellPriceInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ShowSellTypeInTrucks", , Company.SellFactor.ShowSellTypeInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ShowBarnamehInTrucks", , Company.SellFactor.ShowBarnamehInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ExportOnlyIsOrder", , Company.SellFactor.ExportOnlyIsOrder.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ShowBenefit", , Company.SellFactor.ShowBenefit.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SaveGenerateDoc", , Company.SellFactor.SaveGenerateDoc.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UseHamlAndChaper", , Company.SellFactor.UseHamlAndChaper.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.GetEndDate", , Company.SellFactor.GetEndDate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.SetSellBuyTypeByEndDate", , Company.SellFactor.SetSellBuyTypeByEndDate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AddressByMelliCode", , Company.SellFactor.AddressByMelliCode.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AddressByPostalCode", , Company.SellFactor.AddressByPostalCode.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AddressByDestinistion", , Company.SellFactor.AddressByDestinistion.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.NotShowFilledAddress", , Company.SellFactor.NotShowFilledAddress.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FillTell", , Company.SellFactor.FillTell.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.MailOrderSubject", , Company.SellFactor.MailOrderSubject) 'تنظيمات مربوط به اطلاعات شرکت
        ' The key ends in "Text" while the value comes from MailOrderBody. Code that reads this
        ' setting has to use the key text, not the property name, so the key stays as is if the
        ' property is renamed.
        SaveValue(dTable, "Company.SellFactor.MailOrderText", , Company.SellFactor.MailOrderBody) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.MailTrucksSubject", , Company.SellFactor.MailTrucksSubject) 'تنظيمات مربوط به اطلاعات شرکت
        ' Same pattern as 122: "MailTrucksText" holds MailTrucksBody.
        SaveValue(dTable, "Company.SellFactor.MailTrucksText", , Company.SellFactor.MailTrucksBody) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.TrucksUniqueFlags", , Company.SellFactor.TrucksUniqueFlags.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        ' These four codes go in the seventh argument, unlike the text settings on either side.
        SaveValue(dTable, "Company.SellFactor.ModallalCustCode", , , , , Company.SellFactor.ModallalCustCode) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ImportOrderCustCodeFromBuyer", , , , , Company.SellFactor.ImportOrderCustCodeFromBuyer) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BandarHamlCode", , , , , Company.SellFactor.BandarHamlCode) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ImportOrderHamlCodeFromSeller", , , , , Company.SellFactor.ImportOrderHamlCodeFromSeller) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ImportOrderChangePrices", , Company.SellFactor.ImportOrderChangePrices) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.ImportOrderReplaceZeroWithOne", , Company.SellFactor.ImportOrderReplaceZeroWithOne) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UseUsance", , Company.SellFactor.UseUsance.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        ' UsanceRate, UsanceLoan and UsancePartial are converted with ToString, while
        ' UsanceRateValue and UsanceHandicap after them are passed as they are.
        SaveValue(dTable, "Company.SellFactor.UsanceRate", , Company.SellFactor.UsanceRate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UsanceLoan", , Company.SellFactor.UsanceLoan.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UsancePartial", , Company.SellFactor.UsancePartial.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UsanceRateValue", , Company.SellFactor.UsanceRateValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UsanceHandicap", , Company.SellFactor.UsanceHandicap) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescBuy", , Company.SellFactor.DescBuy) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescSell", , Company.SellFactor.DescSell) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescSood", , Company.SellFactor.DescSood) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescZian", , Company.SellFactor.DescZian) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescHaml", , Company.SellFactor.DescHaml) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescChapper", , Company.SellFactor.DescChapper) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescBuyMain", , Company.SellFactor.DescBuyMain) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescSellMain", , Company.SellFactor.DescSellMain) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescSoodMain", , Company.SellFactor.DescSoodMain) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescZianMain", , Company.SellFactor.DescZianMain) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescAvarezBuyer", , Company.SellFactor.DescAvarezBuyer) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescAvarezSeller", , Company.SellFactor.DescAvarezSeller) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescAvarezBuyerMain", , Company.SellFactor.DescAvarezBuyerMain) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.DescAvarezSellerMain", , Company.SellFactor.DescAvarezSellerMain) 'تنظيمات مربوط به اطلاعات شرکت
        ' The sign's file name goes in the text slot and the sign itself in the fifth argument,
        ' under one key. Sign1 and Sign2 below use the same pair of positions, as do the
        ' invoice logo, header, watermark and sign files of Factor.
        SaveValue(dTable, "Company.SellFactor.Sign", , Company.SellFactor.SignFile, Company.SellFactor.Sign) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UseSign1", , Company.SellFactor.UseSign1.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UseSign2", , Company.SellFactor.UseSign2.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Sign1Text", , Company.SellFactor.Sign1Text) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Sign2Text", , Company.SellFactor.Sign2Text) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Sign1", , Company.SellFactor.Sign1File, Company.SellFactor.Sign1) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Sign2", , Company.SellFactor.Sign2File, Company.SellFactor.Sign2) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.WareOptions", , Company.SellFactor.WareOptions) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.FactorLazem", , , , , Company.SellFactor.FactorLazem) 'تنظيمات مربوط به اطلاعات شرکت
        ' This key has no "Company." prefix. It is the only call that fills the argument right
        ' after the key: the sell title goes there, and the buy title goes in the usual text slot.
        ' Both titles therefore share one key.
        SaveValue(dTable, "SellFactor.Price2Title", Company.SellFactor.SellPrice2Title, Company.SellFactor.BuyPrice2Title) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Company.SellFactor.UserFiledsText", , Company.SellFactor.UserFiledsText) 'Save20 user filed 
        ' The twenty user fields are stored under keys numbered 01 to 20, one higher than the
        ' array index. UserDefinedFields(0) goes under "UserDefinedFields01", and index 19 goes
        ' under "UserDefinedFields20". Each call passes the field text in the fourth argument and
        ' the matching UserDefinedFieldLogos entry in the fifth, so both travel under one key.
        ' Both arrays are read at indexes 0 to 19.
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields01", , Company.SellFactor.UserDefinedFields(0), Company.SellFactor.UserDefinedFieldLogos(0)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields02", , Company.SellFactor.UserDefinedFields(1), Company.SellFactor.UserDefinedFieldLogos(1)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields03", , Company.SellFactor.UserDefinedFields(2), Company.SellFactor.UserDefinedFieldLogos(2)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields04", , Company.SellFactor.UserDefinedFields(3), Company.SellFactor.UserDefinedFieldLogos(3)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields05", , Company.SellFactor.UserDefinedFields(4), Company.SellFactor.UserDefinedFieldLogos(4)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields06", , Company.SellFactor.UserDefinedFields(5), Company.SellFactor.UserDefinedFieldLogos(5)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields07", , Company.SellFactor.UserDefinedFields(6), Company.SellFactor.UserDefinedFieldLogos(6)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields08", , Company.SellFactor.UserDefinedFields(7), Company.SellFactor.UserDefinedFieldLogos(7)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields09", , Company.SellFactor.UserDefinedFields(8), Company.SellFactor.UserDefinedFieldLogos(8)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields10", , Company.SellFactor.UserDefinedFields(9), Company.SellFactor.UserDefinedFieldLogos(9)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields11", , Company.SellFactor.UserDefinedFields(10), Company.SellFactor.UserDefinedFieldLogos(10)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields12", , Company.SellFactor.UserDefinedFields(11), Company.SellFactor.UserDefinedFieldLogos(11)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields13", , Company.SellFactor.UserDefinedFields(12), Company.SellFactor.UserDefinedFieldLogos(12)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields14", , Company.SellFactor.UserDefinedFields(13), Company.SellFactor.UserDefinedFieldLogos(13)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields15", , Company.SellFactor.UserDefinedFields(14), Company.SellFactor.UserDefinedFieldLogos(14)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields16", , Company.SellFactor.UserDefinedFields(15), Company.SellFactor.UserDefinedFieldLogos(15)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields17", , Company.SellFactor.UserDefinedFields(16), Company.SellFactor.UserDefinedFieldLogos(16)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields18", , Company.SellFactor.UserDefinedFields(17), Company.SellFactor.UserDefinedFieldLogos(17)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields19", , Company.SellFactor.UserDefinedFields(18), Company.SellFactor.UserDefinedFieldLogos(18)) 'تنظیمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.UserDefinedFields20", , Company.SellFactor.UserDefinedFields(19), Company.SellFactor.UserDefinedFieldLogos(19)) 'تنظیمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Company.SellFactor.BazargahName1", , Company.SellFactor.BazargahName1) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahUserName1", , Company.SellFactor.BazargahUserName1) 'تنظيمات مربوط به اطلاعات شرکت
        ' Each Bazargah password is stored as the output of EnCode, not as typed. The name and
        ' user name beside it are stored as they are. Code that reads the password has to reverse
        ' EnCode before use.
        SaveValue(dTable, "Company.SellFactor.BazargahPassword1", , EnCode(Company.SellFactor.BazargahPassword1)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahName2", , Company.SellFactor.BazargahName2) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahUserName2", , Company.SellFactor.BazargahUserName2) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahPassword2", , EnCode(Company.SellFactor.BazargahPassword2)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahName3", , Company.SellFactor.BazargahName3) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahUserName3", , Company.SellFactor.BazargahUserName3) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahPassword3", , EnCode(Company.SellFactor.BazargahPassword3)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahName4", , Company.SellFactor.BazargahName4) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahUserName4", , Company.SellFactor.BazargahUserName4) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahPassword4", , EnCode(Company.SellFactor.BazargahPassword4)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahName5", , Company.SellFactor.BazargahName5) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahUserName5", , Company.SellFactor.BazargahUserName5) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.BazargahPassword5", , EnCode(Company.SellFactor.BazargahPassword5)) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Company.SellFactor.KharidId", , Company.SellFactor.KharidId) 'تنظيمات مربوط به اطلاعات شرکت
        ' Unlike the user fields above, these arrays are read from index 1, and the key suffix
        ' equals the index: GoID(1) is saved as "GoID1" and GoID(5) as "GoID5". Index 0 is not
        ' saved. The same holds for AuthUser, Authentication, CompanyCode, WebUserName and
        ' WebUserPass below.
        SaveValue(dTable, "Company.SellFactor.GoID1", , Company.SellFactor.GoID(1)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.GoID2", , Company.SellFactor.GoID(2)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.GoID3", , Company.SellFactor.GoID(3)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.GoID4", , Company.SellFactor.GoID(4)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.GoID5", , Company.SellFactor.GoID(5)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AuthUser1", , Company.SellFactor.AuthUser(1)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AuthUser2", , Company.SellFactor.AuthUser(2)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AuthUser3", , Company.SellFactor.AuthUser(3)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AuthUser4", , Company.SellFactor.AuthUser(4)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.AuthUser5", , Company.SellFactor.AuthUser(5)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Authentication1", , Company.SellFactor.Authentication(1)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Authentication2", , Company.SellFactor.Authentication(2)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Authentication3", , Company.SellFactor.Authentication(3)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Authentication4", , Company.SellFactor.Authentication(4)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.Authentication5", , Company.SellFactor.Authentication(5)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CompanyCode1", , Company.SellFactor.CompanyCode(1)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CompanyCode2", , Company.SellFactor.CompanyCode(2)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CompanyCode3", , Company.SellFactor.CompanyCode(3)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CompanyCode4", , Company.SellFactor.CompanyCode(4)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CompanyCode5", , Company.SellFactor.CompanyCode(5)) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.WebUserName1", , Company.SellFactor.WebUserName(1))
        SaveValue(dTable, "Company.SellFactor.WebUserName2", , Company.SellFactor.WebUserName(2))
        SaveValue(dTable, "Company.SellFactor.WebUserName3", , Company.SellFactor.WebUserName(3))
        SaveValue(dTable, "Company.SellFactor.WebUserName4", , Company.SellFactor.WebUserName(4))
        SaveValue(dTable, "Company.SellFactor.WebUserName5", , Company.SellFactor.WebUserName(5))
        SaveValue(dTable, "Company.SellFactor.WebUserPass1", , Company.SellFactor.WebUserPass(1))
        SaveValue(dTable, "Company.SellFactor.WebUserPass2", , Company.SellFactor.WebUserPass(2))
        SaveValue(dTable, "Company.SellFactor.WebUserPass3", , Company.SellFactor.WebUserPass(3))
        SaveValue(dTable, "Company.SellFactor.WebUserPass4", , Company.SellFactor.WebUserPass(4))
        SaveValue(dTable, "Company.SellFactor.WebUserPass5", , Company.SellFactor.WebUserPass(5))
        SaveValue(dTable, "Company.SellFactor.CCBuyerDoc", , Company.SellFactor.CCBuyerDoc) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.CCSellerDoc", , Company.SellFactor.CCSellerDoc) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.PrjBuyerDoc", , Company.SellFactor.PrjBuyerDoc) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Company.SellFactor.PrjSellerDoc", , Company.SellFactor.PrjSellerDoc) 'تنظيمات مربوط به اطلاعات شرکت

        ' These Chicken keys repeat several SellFactor setting names under their own prefix. The
        ' two sets are stored separately, so changing one does not touch the other.
        SaveValue(dTable, "Chicken.EditByListDays", , Chicken.EditByListDays.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.DailyTaskDays", , Chicken.DailyTaskDays.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.ShowRequestInText", , Chicken.ShowRequestInText.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.ChangesDocAsTruckDateChanged", , Chicken.ChangesDocAsTruckDateChanged.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.CanChangeSendDate", , Chicken.CanChangeSendDate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Decimals", , Chicken.Decimals.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.MaxAddressLenght", , Chicken.MaxAddressLenght.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.WarningOnAddressLengh", , Chicken.WarningOnAddressLengh.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.ShowOrderDateInTrucks", , Chicken.ShowOrderDateInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.ShowSellPriceInTrucks", , Chicken.ShowSellPriceInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.ShowSellTypeInTrucks", , Chicken.ShowSellTypeInTrucks.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.GetEndDate", , Chicken.GetEndDate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SetSellBuyTypeByEndDate", , Chicken.SetSellBuyTypeByEndDate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.AddressByMelliCode", , Chicken.AddressByMelliCode.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.UseBasePrice", , Chicken.UseBasePrice.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.ShowDateType", , Chicken.ShowDateType.ToString()) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Chicken.CreateDocType", , Chicken.CreateDocType.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BaseWeight", , Chicken.BaseWeight.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BasePrice", , Chicken.BasePrice.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.WeightUp", , Chicken.WeightUp.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.PriceUp", , Chicken.PriceUp.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        ' MeanMin and MeanMax go in the seventh argument, while the base prices and steps around
        ' them are converted with ToString into the text slot.
        SaveValue(dTable, "Chicken.MeanMin", , , , , Chicken.MeanMin) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.MeanMax", , , , , Chicken.MeanMax) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Chicken.BaseBuyPriceDay", , Chicken.BaseBuyPriceDay.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Buy10DayIsFix", , Chicken.Buy10DayIsFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Buy10DayFix", , Chicken.Buy10DayFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Buy10DayPercent", , Chicken.Buy10DayPercent.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BuyVarizIsFix", , Chicken.BuyVarizIsFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BuyVarizFix", , Chicken.BuyVarizFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BuyVarizPercent", , Chicken.BuyVarizPercent.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BuyMonthIsFix", , Chicken.BuyMonthIsFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BuyMonthFix", , Chicken.BuyMonthFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.BuyMonthPercent", , Chicken.BuyMonthPercent.ToString()) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Chicken.BaseSellPriceDay", , Chicken.BaseSellPriceDay.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Sell10DayIsFix", , Chicken.Sell10DayIsFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Sell10DayFix", , Chicken.Sell10DayFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.Sell10DayPercent", , Chicken.Sell10DayPercent.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellVarizIsFix", , Chicken.SellVarizIsFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellVarizFix", , Chicken.SellVarizFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellVarizPercent", , Chicken.SellVarizPercent.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellMonthIsFix", , Chicken.SellMonthIsFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellMonthFix", , Chicken.SellMonthFix.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellMonthPercent", , Chicken.SellMonthPercent.ToString()) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "Chicken.DocDecBuy", , Chicken.DocDecBuy) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.DocDecSell", , Chicken.DocDecSell) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.DocDecHaml", , Chicken.DocDecHaml) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.AutoCalculate", , Chicken.AutoCalculate.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.SellTruckAcc", , Chicken.SellTruckAcc.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.NewByDailyList", , Chicken.NewByDailyList) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.FormTypeSimple", , Chicken.FormTypeSimple) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.UseAllCitys", , Chicken.UseAllCitys) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Chicken.KoshtarDays", , Chicken.KoshtarDays) 'تنظيمات مربوط به اطلاعات شرکت

        ' One key is stored per function key, F1 to F12.
        SaveValue(dTable, "QuickText.F1", , QuickText.F1) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F2", , QuickText.F2) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F3", , QuickText.F3) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F4", , QuickText.F4) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F5", , QuickText.F5) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F6", , QuickText.F6) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F7", , QuickText.F7) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F8", , QuickText.F8) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F9", , QuickText.F9) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F10", , QuickText.F10) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F11", , QuickText.F11) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "QuickText.F12", , QuickText.F12) 'تنظيمات مربوط به اطلاعات شرکت

        'Global
        SaveValue(dTable, "Global.FlagsValue", , , , , [Global].FlagsValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.LedgerDailyRows", , , , , [Global].LedgerDailyRows) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.DefaultUnit", , [Global].DefaultUnit.ToString()) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.DefaultUnit2", , [Global].DefaultUnit2.ToString()) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.DefaultGoodsType", , [Global].DefaultGoodsType.ToString()) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.SellingArticles", , [Global].SellingArticles.ToString()) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.ProfitAccount", , [Global].ProfitAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.ProfitAccount2", , [Global].ProfitAccount2.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.ProfitAccount3", , [Global].ProfitAccount3.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.LossAccount", , [Global].LossAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.LossAccount2", , [Global].LossAccount2.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.LossAccount3", , [Global].LossAccount3.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.AvarezBuyerAccount", , [Global].AvarezBuyerAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.AvarezSellerAccount", , [Global].AvarezSellerAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.BaseBuyerAccount", , [Global].BaseBuyerAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.BaseOrderAccount", , [Global].BaseOrderAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.SeparetProlongedSalesProfitAccount", , [Global].SeparetProlongedSalesProfitAccount.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.MelliCardImageWait", , [Global].MelliCardImageWait) 'Melli Card Image Wait
        SaveValue(dTable, "Global.MaxMelliCardImageSize", , [Global].MaxMelliCardImageSize) 'Melli Card Image Max Size
        SaveValue(dTable, "Global.ShowBenefitInForms", , [Global].ShowBenefitInForms) 'SaveShow Benefit if foruserRight
        SaveValue(dTable, "Global.OrderTotals", , [Global].OrderTotals.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.BuyerTotals", , [Global].BuyerTotals.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.SellerTotals", , [Global].SellerTotals.StringValue) 'تنظيمات مربوط به کل برنامه
        SaveValue(dTable, "Global.SearchSelect", , [Global].SearchSelect.ToString()) 'SearchSelect
        SaveValue(dTable, "Global.JournalFactorNumShow", , [Global].JournalFactorNumShow.ToString()) 'JournalFactorNumShow
        SaveValue(dTable, "Global.LeftMargin", , [Global].LeftMargin.ToString()) 'LeftMargin
        SaveValue(dTable, "Global.ShowConstDescInJournal", , [Global].ShowConstDescInJournal.ToString()) 'ShowConstDescInJournal
        SaveValue(dTable, "Global.ShowConstDescInLedgers", , [Global].ShowConstDescInLedgers.ToString()) 'ShowConstDescInLedgers
        SaveValue(dTable, "Global.ShowDocDescInJournal", , [Global].ShowDocDescInJournal.ToString()) 'ShowDocDescInJournal
        SaveValue(dTable, "Global.HideNumberInChequeList", , [Global].HideNumberInChequeList.ToString()) 'HideNumberInChequeList
        SaveValue(dTable, "Global.HideDateInChequeList", , [Global].HideDateInChequeList.ToString()) 'HideDateInChequeList
        SaveValue(dTable, "Global.StandardBalancReport", , [Global].StandardBalancReport.ToString()) 'StandardBalancReport
        SaveValue(dTable, "Global.SumUpInAccList", , [Global].SumUpInAccList.ToString()) 'SumUpInAccList
        SaveValue(dTable, "Global.AutoBackupDays", , , , , [Global].AutoBackupDays) 'AutoBackupDays
        SaveValue(dTable, "Global.AutoBackupDist", , , , , [Global].AutoBackupDist) 'AutoBackupDist
        SaveValue(dTable, "Global.AutoBackupMin", , , , , [Global].AutoBackupMin) 'AutoBackupMin
        SaveValue(dTable, "Global.UndeleteableBackupDist", , , , , [Global].UndeleteableBackupDist) 'UndeleteableBackupDist
        SaveValue(dTable, "Global.AutoBackupAsk", , [Global].AutoBackupAsk.ToString()) 'AutoBackupAsk
        ' Trim strips leading and trailing white space, so a separator made only of spaces is
        ' stored as an empty string. SearchSeparator must not be Nothing here, or the Trim call
        ' throws and nothing is written.
        SaveValue(dTable, "Global.SearchSeparator", , [Global].SearchSeparator.Trim()) 'SearchSeparator
        ' LastBackup is passed in the sixth argument. SMS.SendTime and the lock dates
        ' further down use the same position, not the text slot.
        SaveValue(dTable, "Global.LastBackup", , , , [Global].LastBackup) 'LastBackup
        SaveValue(dTable, "Global.LastUsedChangeScript", , [Global].LastUsedChangeScript.ToString()) 'LastUsedChangeScript
        SaveValue(dTable, "Global.DayiTaskRefresh", , [Global].DayiTaskRefresh.ToString()) 'DayiTaskRefresh
        SaveValue(dTable, "Global.SystemBeepFreq", , [Global].SystemBeepFreq.ToString()) 'SystemBeepFreq
        SaveValue(dTable, "Global.PostalCodeCheckFlags", , [Global].PostalCodeCheckFlags) 'PostalCodeCheckFlags
        SaveValue(dTable, "Global.LastVersion", , , , , [Global].LastVersion) 'LastVersion
        SaveValue(dTable, "Global.SystemBeepDuration", , [Global].SystemBeepDuration.ToString()) 'SystemBeepDuration
        SaveValue(dTable, "Global.ShowAccountPath", , [Global].ShowAccountPath.ToString()) 'ShowAccountPath
        SaveValue(dTable, "Global.ShowTooltipOnMouseMove", , [Global].ShowTooltipOnMouseMove.ToString()) 'ShowTooltipWithDescription
        SaveValue(dTable, "Global.ShowAccountPathOrder", , [Global].ShowAccountPathOrder) 'ShowAccountPathOrder
        SaveValue(dTable, "Global.AccListFilterAsSearching", , [Global].AccListFilterAsSearching.ToString()) 'AccListFilterAsSearching
        SaveValue(dTable, "Global.AccListFilterAsSearchingMin", , [Global].AccListFilterAsSearchingMin.ToString()) 'AccListFilterAsSearchingMin
        SaveValue(dTable, "Global.UseUniqueWarehouseInfo", , [Global].UseUniqueWarehouseInfo) 'UseUniqueWarehouseInfo
        SaveValue(dTable, "Global.UseSecondBaseCommitees", , [Global].UseSecondBaseCommitees) 'UseSecondBaseCommitees
        SaveValue(dTable, "Global.UseMultilineDescription", , [Global].UseMultilineDescription) 'UseMultilineDescription
        SaveValue(dTable, "Global.ChangeDigitShapes", , [Global].ChangeDigitShapes) 'ChangeDigitShapes
        SaveValue(dTable, "Global.UseAllCellsAutosizeRows", , [Global].UseAllCellsAutosizeRows) 'UseAllCellsAutosizeRows
        SaveValue(dTable, "Global.BookNotPrintSum", , [Global].BookNotPrintSum) 'BookNotPrintSum
        SaveValue(dTable, "Global.BookDateSeparatorType", , [Global].BookDateSeparatorType.ToString()) 'BookDateSeparatorType
        SaveValue(dTable, "Global.BookDocSeparatorType", , [Global].BookDocSeparatorType.ToString()) 'BookDocSeparatorType

        SaveValue(dTable, "Global.RevDate", , [Global].RevDate) 'RevDate  
        SaveValue(dTable, "Global.DailyTipChangeSeconds", , [Global].DailyTipChangeSeconds) 'DailyTipChangeSeconds  
        SaveValue(dTable, "Main.WindowState", , Main.WindowState)
        SaveValue(dTable, "Main.RightPanleWidth", , Main.RightPanleWidth.ToString())
        SaveValue(dTable, "Main.RightPanleHide", , Main.RightPanleHide.ToString())

        ' Window positions are stored as separate X and Y keys, one row per coordinate.
        SaveValue(dTable, "DefineCommitteeFilter.Location.X", , DefineCommitteeFilter.Location.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "DefineCommitteeFilter.Location.Y", , DefineCommitteeFilter.Location.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "SelectCommittee.Location.X", , SelectCommittee.Location.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "SelectCommittee.Location.Y", , SelectCommittee.Location.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "DefineTotalFilter.Location.X", , DefineTotalFilter.Location.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "DefineTotalFilter.Location.Y", , DefineTotalFilter.Location.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت

        SaveValue(dTable, "AccPersonInfo.Location.X", , AccPersonInfo.Location.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccPersonInfo.Location.Y", , AccPersonInfo.Location.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccWarehouseInfo.Location.X", , AccWarehouseInfo.Location.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccWarehouseInfo.Location.Y", , AccWarehouseInfo.Location.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        ' Each split position is stored under the name of its own relation form.
        SaveValue(dTable, "AccTotal2ControlRelation.SplitTop", , AccTotal2ControlRelation.SplitTop.ToString()) 'ggAllAccRelation
        SaveValue(dTable, "AccControl2DetailRelation.SplitTop", , AccControl2DetailRelation.SplitTop.ToString()) 'ggAllAccRelation
        SaveValue(dTable, "AccDetail2DetailRelation.SplitTop", , AccDetail2DetailRelation.SplitTop.ToString()) 'ggAllAccRelation
        SaveValue(dTable, "SelectRow.Size.X", , SelectRow.Size.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "SelectRow.Size.Y", , SelectRow.Size.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت

        'Type DefDocument
        SaveValue(dTable, "DefDocument.ShowDocBackground", , DefDocument.ShowDocBackground.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.MoveToLastItemOnEnter", , DefDocument.MoveToLastItemOnEnter.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.MoveToLastItemOnReload", , DefDocument.MoveToLastItemOnReload.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.ShowActiveMultiline", , DefDocument.ShowActiveMultiline.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.ShowNotes", , DefDocument.ShowNotes.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.UseLastDocDate", , DefDocument.UseLastDocDate.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.PrintCodeColumn", , DefDocument.PrintCodeColumn.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.DocUseUserFonts", , DefDocument.DocUseUserFonts.ToString()) 'Global Document Settings
        SaveValue(dTable, "DefDocument.Sign1", , DefDocument.Sign1) 'Global Document Settings
        SaveValue(dTable, "DefDocument.Sign2", , DefDocument.Sign2) 'Global Document Settings
        SaveValue(dTable, "DefDocument.Sign3", , DefDocument.Sign3) 'Global Document Settings
        SaveValue(dTable, "DefDocument.CostCenter", , DefDocument.CostCenter) 'Global Document Settings 'AllAccRelation
        SaveValue(dTable, "DefDocument.Project", , DefDocument.Project) 'Global Document Settings 'AllAccRelation
        ' Cost centre and project totals are stored through StringValue, while CostCenter and
        ' Project above are passed as they are.
        SaveValue(dTable, "DefDocument.CostCenterTotals", , DefDocument.CostCenterTotals.StringValue) 'Global Document Settings 'AllAccRelation
        SaveValue(dTable, "DefDocument.ProjectTotals", , DefDocument.ProjectTotals.StringValue) 'Global Document Settings 'AllAccRelation
        'End Type
        SaveValue(dTable, "DocSellAndBuy.InAdvancedMode", , DocSellAndBuy.InAdvancedMode.ToString())
        SaveValue(dTable, "AccList.Size.X", , AccList.Size.X.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccList.Size.Y", , AccList.Size.Y.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccList.SearchAnywhere", , AccList.SearchAnywhere.ToString()) 'AccList.SearchAnywhere
        SaveValue(dTable, "AccList.ShowColor", , AccList.ShowColor.ToString()) 'AccList.ShowColor
        SaveValue(dTable, "AccListFilter.Location.X", , AccListFilter.Location.X) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccListFilter.Location.Y", , AccListFilter.Location.Y) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccListPrintFilter.Location.X", , AccListPrintFilter.Location.X) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccListPrintFilter.Location.Y", , AccListPrintFilter.Location.Y) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccListRowDetail.Location.X", , AccListRowDetail.Location.X) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "AccListRowDetail.Location.Y", , AccListRowDetail.Location.Y) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.ChequeListDefaultTime", , Cheque.ChequeListDefaultTime) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.BlackList", , Cheque.BlackList) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.YellowList", , Cheque.YellowList) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.EnforceBlackList", , Cheque.EnforceBlackList.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.AddNamesMultiInCheques", , Cheque.AddNamesMultiInCheques.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.AddNamesMultiOutCheques", , Cheque.AddNamesMultiOutCheques.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.PrintReciptAsList", , Cheque.PrintReciptAsList.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.CashBuilding", , Cheque.CashBuilding.ToString()) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DescOutCash", , Cheque.DescOutCash) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DescInCash", , Cheque.DescInCash) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DescOutPaya", , Cheque.DescOutPaya) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DescInPaya", , Cheque.DescInPaya) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DescOutCheque", , Cheque.DescOutCheque) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DescInCheque", , Cheque.DescInCheque) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.PayTotals", , Cheque.PayTotals.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.RecTotals", , Cheque.RecTotals.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.Karmozdkhodkar", , Cheque.Karmozdkhodkar) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.SandoghAccount", , Cheque.SandoghAccount.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.DaryaftAccount", , Cheque.DaryaftAccount.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.PardakhtAccount", , Cheque.PardakhtAccount.StringValue) 'تنظيمات مربوط به اطلاعات شرکت
        SaveValue(dTable, "Cheque.KarmozdAccount", , Cheque.KarmozdAccount.StringValue) 'تنظيمات مربوط به اطلاعات شرکت

        'Warehouse
        SaveValue(dTable, "Warehouse.Flags", , , , , Warehouse.FlagsValue) 'Warehouse General Settings       
        SaveValue(dTable, "Warehouse.CanChangeTotal", , Warehouse.CanChangeTotal.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.GetTotalOnly", , Warehouse.GetTotalOnly.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.UseMeanOnly", , Warehouse.UseMeanOnly.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.F9ValuesInDocs", , Warehouse.F9ValuesInDocs.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.F9GetZeroValue", , Warehouse.F9GetZeroValue.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.F9GetZeroPrice", , Warehouse.F9GetZeroPrice.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.Use2Unit", , Warehouse.Use2Unit.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.UseUnit2", , Warehouse.UseUnit2.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.Decimals", , Warehouse.Decimals) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.DocGeneration", , Warehouse.DocGeneration.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.MeanType", , Warehouse.MeanType.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.PeriodType", , Warehouse.PeriodType.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.SignName1", , Warehouse.SignName1) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.SignName2", , Warehouse.SignName2) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.SignName3", , Warehouse.SignName3) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.CanCreateDoc", , Warehouse.CanCreateDoc.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.UseUserNumber", , Warehouse.UseUserNumber.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.ConfirmDocGeneration", , Warehouse.ConfirmDocGeneration.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TotalAccountGoods", , Warehouse.TotalAccountGoods.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TotalAccountBuy", , Warehouse.TotalAccountBuy.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TotalAccountSell", , Warehouse.TotalAccountSell.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TotalAccountBuyReturn", , Warehouse.TotalAccountBuyReturn.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TotalAccountSellReturn", , Warehouse.TotalAccountSellReturn.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TotalAccountFinal", , Warehouse.TotalAccountFinal.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.TakhfifAccount", , Warehouse.TakhfifAccount.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.HamlAccount", , Warehouse.HamlAccount.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedInAccount1", , Warehouse.FixedInAccount1.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedInAccount2", , Warehouse.FixedInAccount2.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedInAccount3", , Warehouse.FixedInAccount3.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedInWare1", , Warehouse.FixedInWare1.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedInWare2", , Warehouse.FixedInWare2.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedInWare3", , Warehouse.FixedInWare3.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.FixedOutAccount", , Warehouse.FixedOutAccount.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.PersonFromFactor", , Warehouse.PersonFromFactor.StringValue) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.ShowMsgIfNoFactor", , Warehouse.ShowMsgIfNoFactor.ToString()) 'Warehouse General Settings
        SaveValue(dTable, "Warehouse.UseWarehouseIDAsControlAcc", , Warehouse.UseWarehouseIDAsControlAcc.ToString()) 'Warehouse UseControlAcc
        SaveValue(dTable, "Warehouse.UseCodeOnly", , Warehouse.UseCodeOnly.ToString()) 'Warehouse UseControlAcc
        SaveValue(dTable, "Warehouse.InsertByDoc", , Warehouse.InsertByDoc.ToString()) 'Warehouse InsertByDoc
        SaveValue(dTable, "Warehouse.UseOtherAsDebit", , Warehouse.UseOtherAsDebit.ToString()) 'Warehouse UseOtherAsDebit
        SaveValue(dTable, "Warehouse.NotUseWarehouseNo", , Warehouse.NotUseWarehouseNo.ToString()) 'Warehouse HamlPercent
        SaveValue(dTable, "Warehouse.UnitsAreSame", , Warehouse.UnitsAreSame.ToString()) 'Warehouse HamlPercent
        SaveValue(dTable, "Warehouse.AddDescription", , Warehouse.AddDescription.ToString()) 'Warehouse Add Description
        SaveValue(dTable, "Warehouse.AddDetailDescription", , Warehouse.AddDetailDescription.ToString()) 'Warehouse AddDetailDescription
        SaveValue(dTable, "Warehouse.ExpandProdTreeOnInput", , Warehouse.ExpandProdTreeOnInput.ToString()) 'ExpandProdTreeOnInput
        SaveValue(dTable, "Warehouse.DetailHaml", , Warehouse.DetailHaml.ToString()) 'DetailHaml
        SaveValue(dTable, "Warehouse.DetailHamlDoc", , Warehouse.DetailHamlDoc.ToString()) 'DetailHamlDoc
        SaveValue(dTable, "Warehouse.PrintRialOnForms", , Warehouse.PrintRialOnForms.ToString()) 'PrintRialOnForms
        SaveValue(dTable, "Warehouse.UseCode", , Warehouse.UseCode.ToString()) 'Warehouse UseCode
        SaveValue(dTable, "Warehouse.ShowAccList", , Warehouse.ShowAccList.ToString()) 'Warehouse ShowAccList
        SaveValue(dTable, "Warehouse.UseSerialNumbers", , Warehouse.UseSerialNumbers.ToString()) 'Warehouse UseSerialNumbers
        ' SerialsLen goes in the seventh argument, like SerialRightNumverLen below.
        SaveValue(dTable, "Warehouse.SerialsLen", , , , , Warehouse.SerialsLen) 'Warehouse SerialsLen
        SaveValue(dTable, "Warehouse.UseLastOrder", , Warehouse.UseLastOrder.ToString()) 'Warehouse UseLastOrder
        SaveValue(dTable, "Warehouse.ProductWarehouse", , Warehouse.ProductWarehouse.ToString()) 'Warehouse ProductWarehouse
        SaveValue(dTable, "Warehouse.UseSalePrice", , Warehouse.UseSalePrice.ToString()) 'Warehouse UseSalePrice
        SaveValue(dTable, "Warehouse.ConnectToSellFactor", , Warehouse.ConnectToSellFactor.ToString()) 'Warehouse UseSellFactor
        SaveValue(dTable, "Warehouse.ShowPrdExpDate", , Warehouse.ShowPrdExpDate.ToString()) 'Warehouse ShowPrdExpDate
        SaveValue(dTable, "Warehouse.OrderTotals", , Warehouse.OrderTotals.StringValue) 'Warehouse OrderTotals
        SaveValue(dTable, "Warehouse.OrderAmaniTotals", , Warehouse.OrderAmaniTotals.StringValue) 'Warehouse OrderTotals
        SaveValue(dTable, "Warehouse.PersonInTotals", , Warehouse.PersonInTotals.StringValue) 'Warehouse PersonInTotals
        SaveValue(dTable, "Warehouse.PersonOutTotals", , Warehouse.PersonOutTotals.StringValue) 'Warehouse PersonOutTotals
        SaveValue(dTable, "Warehouse.DetailInText", , Warehouse.DetailInText) 'Warehouse PersonInTotals
        SaveValue(dTable, "Warehouse.DetailOutText", , Warehouse.DetailOutText) 'Warehouse PersonOutTotals
        SaveValue(dTable, "Warehouse.TotalInText", , Warehouse.TotalInText) 'Warehouse PersonInTotals
        SaveValue(dTable, "Warehouse.TotalOutText", , Warehouse.TotalOutText) 'Warehouse PersonOutTotals

        'Warehouse Names And Codes
        For i As Integer = 1 To 9
            SaveValue(dTable, "Warehouse.WareNames0" & i, , Warehouse.WareNames(i)) 'Warehouse ProductWarehouse
            SaveValue(dTable, "Warehouse.WareCodes0" & i, , Warehouse.WareCodes(i)) 'Warehouse ProductWarehouse
        Next

        ' From 10 upward the number is appended as is, so i = 12 gives "Warehouse.WareNames12".
        ' Past 99 the suffix grows to three digits, as in "Warehouse.WareNames100". If the bound
        ' is below 10, this loop runs zero times. Every index up to the bound is read from
        ' WareNames and WareCodes, so both have to hold that many entries.
        For i As Integer = 10 To SharedData.AppConfig.Warehouse.MaxWarehouseCount
            SaveValue(dTable, "Warehouse.WareNames" & i, , Warehouse.WareNames(i)) 'Warehouse ProductWarehouse
            SaveValue(dTable, "Warehouse.WareCodes" & i, , Warehouse.WareCodes(i)) 'Warehouse ProductWarehouse
        Next
        SaveValue(dTable, "Warehouse.ShowRemainder", , Warehouse.ShowRemainder.ToString()) 'Warehouse ProductWarehouse
        SaveValue(dTable, "Warehouse.ShowExistance", , Warehouse.ShowExistance.ToString()) 'Warehouse ProductWarehouse
        ' The warehouse count is stored in the seventh argument, after the name and code loops
        ' above have written their keys.
        SaveValue(dTable, "Warehouse.MaxWarehouseCount", , , , , Warehouse.MaxWarehouseCount) 'Warehouse MaxWarehouseCount
        SaveValue(dTable, "Warehouse.SerialRightNumverLen", , , , , Warehouse.SerialRightNumverLen) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.Oft", , Warehouse.Oft.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.RotubatPayeh", , Warehouse.RotubatPayeh.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.RotubatFasli", , Warehouse.RotubatFasli.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.MohasebehStandard", , Warehouse.MohasebehStandard.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.RoutubatDarResid", , Warehouse.RoutubatDarResid.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.OftKiseh", , Warehouse.OftKiseh.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.MohasebehVazn", , Warehouse.MohasebehVazn.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.RoutobatAutoCalc", , Warehouse.RoutobatAutoCalc.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.NewOrderLoop", , Warehouse.NewOrderLoop.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.CalcNeghative", , Warehouse.CalcNeghative.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.UseTotalFinalForDoc", , Warehouse.UseTotalFinalForDoc.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.CanChangeAccOnGenerate", , Warehouse.CanChangeAccOnGenerate.ToString()) 'Warehouse SerialRightNumverLen
        SaveValue(dTable, "Warehouse.UseTotalBuyForDoc", , Warehouse.UseTotalBuyForDoc.ToString()) 'UseTotalBuyForDoc
        SaveValue(dTable, "Warehouse.ShowOrderCode", , Warehouse.ShowOrderCode.ToString()) 'ShowOrderCode

        'Factors
        SaveValue(dTable, "Factor.DocGeneration", , Factor.DocGeneration.ToString()) 'Factor DocGeneration
        SaveValue(dTable, "Factor.Use2Unit", , Factor.Use2Unit.ToString()) 'Factor HamlPercent
        SaveValue(dTable, "Factor.SellerName", , Factor.SellerName.ToString()) 'Factors SellerName
        SaveValue(dTable, "Factor.FactorName", , Factor.FactorName.ToString()) 'Factors FactorName
        SaveValue(dTable, "Factor.PishFactorName", , Factor.PishFactorName.ToString()) 'Factors PishFactorName
        SaveValue(dTable, "Factor.FactorReturnName", , Factor.FactorReturnName.ToString()) 'Factors FactorReturnName
        SaveValue(dTable, "Factor.FactorGheiRasmiName", , Factor.FactorGheiRasmiName.ToString()) 'Factors FactorGheiRasmiName
        SaveValue(dTable, "Factor.KharidName", , Factor.KharidName.ToString()) 'Factors KharidName
        SaveValue(dTable, "Factor.KharidReturnName", , Factor.KharidReturnName.ToString()) 'Factors KharidReturnName
        SaveValue(dTable, "Factor.KharidGheirRasmiName", , Factor.KharidGheirRasmiName.ToString()) 'Factors KharidGheirRasmiName
        SaveValue(dTable, "Factor.BuyerEmailName", , Factor.BuyerEmailName.ToString()) 'Factors BuyerEmailName
        SaveValue(dTable, "Factor.BuyerSiteName", , Factor.BuyerSiteName.ToString()) 'Factors BuyerSiteName
        SaveValue(dTable, "Factor.SellerEmailName", , Factor.SellerEmailName.ToString()) 'Factors SellerEmailName
        SaveValue(dTable, "Factor.SellerSiteName", , Factor.SellerSiteName.ToString()) 'Factors SellerSiteName

        SaveValue(dTable, "Factor.FactorDiscont", , Factor.FactorDiscont.ToString()) 'Factor Discont
        SaveValue(dTable, "Factor.PishDiscont", , Factor.PishDiscont.ToString()) 'Factor Discont
        SaveValue(dTable, "Factor.AvarezPercent", , Factor.AvarezPercent.ToString()) 'Factor AvarezPercent
        SaveValue(dTable, "Factor.MaliatPercent", , Factor.MaliatPercent.ToString()) 'Factor MaliatPercent
        SaveValue(dTable, "Factor.AvarezAfterDiscont", , Factor.AvarezAfterDiscont.ToString()) 'Factor MaliatPercent
        SaveValue(dTable, "Factor.HamlPercent", , Factor.HamlPercent.ToString()) 'Factor HamlPercent

        ' FactorLogoFile is converted with ToString and saved together with FactorLogoImg under
        ' one key. The header, watermark and sign files after it follow the same pattern, each
        ' paired with its image.
        SaveValue(dTable, "Factor.FactorLogoFile", , Factor.FactorLogoFile.ToString(), Factor.FactorLogoImg) 'Factor FactorLogoFile
        SaveValue(dTable, "Factor.FactorHeaderFile", , Factor.FactorHeaderFile, Factor.HeaderImg) 'Factor FactorHeaderFile
        SaveValue(dTable, "Factor.FactorWatermarkFile", , Factor.FactorWatermarkFile, Factor.WatermarkImg) 'Factor FactorWatermarkFile
        SaveValue(dTable, "Factor.BuyerSignFile", , Factor.BuyerSignFile, Factor.BuyerSignImg) 'Factor BuyerSignFile
        SaveValue(dTable, "Factor.SellerSignFile", , Factor.SellerSignFile, Factor.SellerSignImg) 'Factor SellerSignFile
        SaveValue(dTable, "Factor.SellerInRight", , Factor.SellerInRight.ToString()) 'Factor SellerInRight
        SaveValue(dTable, "Factor.CanChangeTotal", , Factor.CanChangeTotal.ToString()) 'Factor CanChangeTotal
        SaveValue(dTable, "Factor.GetTotalOnly", , Factor.GetTotalOnly.ToString()) 'Factor GetTotalOnly
        SaveValue(dTable, "Factor.FactorDiscription", , Factor.FactorDiscription) 'Factor Descriptions
        SaveValue(dTable, "Factor.PishDiscription", , Factor.PishDiscription) 'Factor Descriptions
        SaveValue(dTable, "Factor.ReturnDiscription", , Factor.ReturnDiscription) 'Factor Descriptions
        SaveValue(dTable, "Factor.FactorFormat", , Factor.FactorFormat.ToString()) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrintAccCode", , Factor.PrintAccCode.ToString()) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrintCodeType", , Factor.PrintCodeType.ToString()) 'Factor PrintCodeType
        SaveValue(dTable, "Factor.BuyerSign", , Factor.BuyerSign.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.SellerSign", , Factor.SellerSign.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerLogo", , Factor.PrintSellerLogo.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintFullPage", , Factor.PrintFullPage.ToString()) 'Factor
        SaveValue(dTable, "Factor.PrintForDarman", , Factor.PrintForDarman.ToString()) 'Factor
        SaveValue(dTable, "Factor.PrintAutoRowHeight", , Factor.PrintAutoRowHeight.ToString()) 'Factor
        SaveValue(dTable, "Factor.PrintA4andA5", , Factor.PrintA4andA5.ToString()) 'Factor
        SaveValue(dTable, "Factor.PrintBuyerRemainder", , Factor.PrintBuyerRemainder.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSeller", , Factor.PrintSeller.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerName", , Factor.PrintSellerName.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerAccNo", , Factor.PrintSellerAccNo.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerAddress", , Factor.PrintSellerAddress.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerTel", , Factor.PrintSellerTel.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerFax", , Factor.PrintSellerFax.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintSellerEmail", , Factor.PrintSellerEmail.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.PrintUserNumber", , Factor.PrintUserNumber.ToString()) 'Factor CheckFields
        SaveValue(dTable, "Factor.DebitAccount", , Factor.DebitAccount.StringValue) 'Factor Accounts
        SaveValue(dTable, "Factor.DiscontAccount", , Factor.DiscontAccount.StringValue) 'Factor Accounts
        SaveValue(dTable, "Factor.AvarezAccount", , Factor.AvarezAccount.StringValue) 'Factor Accounts
        SaveValue(dTable, "Factor.HamlAccount", , Factor.HamlAccount.StringValue) 'Factor Accounts
        SaveValue(dTable, "Factor.PrePaymentAccount", , Factor.PrePaymentAccount.StringValue) 'Factor Accounts
        SaveValue(dTable, "Factor.DebitAccountIsVariable", , Factor.DebitAccountIsVariable.ToString()) 'Factor DebitAccountIsVariable
        SaveValue(dTable, "Factor.CreditAccount", , Factor.CreditAccount.StringValue) 'Factor Accounts
        SaveValue(dTable, "Factor.BuyDiscontAccount", , Factor.BuyDiscontAccount.StringValue) 'BuyFactor Accounts
        SaveValue(dTable, "Factor.BuyAvarezAccount", , Factor.BuyAvarezAccount.StringValue) 'BuyFactor Accounts
        SaveValue(dTable, "Factor.BuyHamlAccount", , Factor.BuyHamlAccount.StringValue) 'BuyFactor Accounts
        SaveValue(dTable, "Factor.BuyPrePaymentAccount", , Factor.BuyPrePaymentAccount.StringValue) 'BuyFactor Accounts
        SaveValue(dTable, "Factor.BuyDiscription", , Factor.BuyDiscription) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyOtherDescription", , Factor.BuyOtherDescription) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyReturnDescription", , Factor.BuyReturnDescription) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyDetailText", , Factor.BuyDetailText) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuySumBuyerText", , Factor.BuySumBuyerText) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyMaliatText", , Factor.BuyMaliatText) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyDiscontText", , Factor.BuyDiscontText) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyHamlText", , Factor.BuyHamlText) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyPrePayText", , Factor.BuyPrePayText) 'Factor Descriptions
        SaveValue(dTable, "Factor.BuyDocGeneration", , Factor.BuyDocGeneration.ToString()) 'Factor UseControlAcc
        SaveValue(dTable, "Factor.WarehouseID", , Factor.WarehouseID.ToString()) 'Factor UseControlAcc
        SaveValue(dTable, "Factor.EditByListDays", , Factor.EditByListDays.ToString()) 'Factor UseControlAcc

        SaveValue(dTable, "Factor.UseNewTax", , Factor.UseNewTax.ToString()) 'Factor HamlPercent
        SaveValue(dTable, "Factor.UniqueUnit", , Factor.UniqueUnit.ToString()) 'Factor UseControlAcc
        SaveValue(dTable, "Factor.UseCode", , Factor.UseCode.ToString()) 'Factor UseControlAcc
        SaveValue(dTable, "Factor.ShowAccList", , Factor.ShowAccList.ToString()) 'Factor ShowAccList
        SaveValue(dTable, "Factor.NewOrderLoop", , Factor.NewOrderLoop.ToString()) 'Factor NewOrderLoop
        SaveValue(dTable, "Factor.CreateSellOut", , Factor.CreateSellOut.ToString()) 'Factor CreateSellOut
        SaveValue(dTable, "Factor.CheckWarehouse", , Factor.CheckWarehouse.ToString()) 'Factor CheckWarehouse
        SaveValue(dTable, "Factor.CheckWarehouseStop", , Factor.CheckWarehouseStop.ToString()) 'Factor CheckWarehouseStop
        SaveValue(dTable, "Factor.RepeatOrderWarning", , Factor.RepeatOrderWarning.ToString()) 'Factor CheckWarehouseStop
        ' Same naming as 443: "Factor.Flags" holds Factor.FlagsValue.
        SaveValue(dTable, "Factor.Flags", , , , , Factor.FlagsValue) 'Factor ShowAccList
        SaveValue(dTable, "Factor.SellingType", , Factor.SellingType.ToString()) 'Factor Descriptions
        SaveValue(dTable, "Factor.ZowjText", , Factor.ZowjText) 'Factor Descriptions
        SaveValue(dTable, "Factor.DimentionText", , Factor.DimentionText) 'Factor Descriptions
        SaveValue(dTable, "Factor.MainUnitText", , Factor.MainUnitText) 'Factor Descriptions
        SaveValue(dTable, "Factor.WidthText", , Factor.WidthText) 'Factor Descriptions
        SaveValue(dTable, "Factor.HeightText", , Factor.HeightText) 'Factor Descriptions
        SaveValue(dTable, "Factor.LenghtText", , Factor.LenghtText) 'Factor Descriptions
        SaveValue(dTable, "Factor.ValueText", , Factor.ValueText) 'Factor Descriptions
        SaveValue(dTable, "Factor.TitleText", , Factor.TitleText) 'Factor Descriptions


        SaveValue(dTable, "Factor.QRCode", , Factor.QRCode) 'QR Code
        SaveValue(dTable, "Factor.PrintRial", , Factor.PrintRial) 'Factor Descriptions
        SaveValue(dTable, "Factor.SyncDateByDoc", , Factor.SyncDateByDoc) 'Factor Descriptions
        SaveValue(dTable, "Factor.GenDocForGeneratedByWare", , Factor.GenDocForGeneratedByWare) 'Factor Descriptions

        SaveValue(dTable, "Factor.DetailText", , Factor.DetailText) 'Factor Descriptions
        SaveValue(dTable, "Factor.SumBuyerText", , Factor.SumBuyerText) 'Factor Descriptions
        SaveValue(dTable, "Factor.DiscontText", , Factor.DiscontText) 'Factor Descriptions
        SaveValue(dTable, "Factor.HamlText", , Factor.HamlText) 'Factor Descriptions
        SaveValue(dTable, "Factor.MaliatText", , Factor.MaliatText) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrePayText", , Factor.PrePayText) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrintRecForNumbers", , Factor.PrintRecForNumbers) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrintRecForAccNo", , Factor.PrintRecForAccNo) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrintRecForPostCode", , Factor.PrintRecForPostCode) 'Factor Descriptions
        SaveValue(dTable, "Factor.PrintRecForID", , Factor.PrintRecForID) 'Factor PrintRecForID
        SaveValue(dTable, "Factor.PrintRecCorners", , Factor.PrintRecCorners) 'Factor PrintRecCorners
        SaveValue(dTable, "Factor.NumberLen", , Factor.NumberLen) 'Factor PrintRecCorners
        SaveValue(dTable, "Factor.ShowOft", , Factor.ShowOft) 'Factor PrintRecCorners
        SaveValue(dTable, "Factor.PrintSellerBuyerAlone", , Factor.PrintSellerBuyerAlone) 'Factor PrintRecCorners
        SaveValue(dTable, "Factor.FixedAccForDocs", , Factor.FixedAccForDocs) 'Factor FixedAccForDocs
        SaveValue(dTable, "Factor.FixedAccount", , Factor.FixedAccount.StringValue) 'Factor FixedAccount
        SaveValue(dTable, "Factor.PrintBuyerRemDebitText", , Factor.PrintBuyerRemDebitText) 'Factor BuyerRemText
        SaveValue(dTable, "Factor.PrintBuyerRemCreditText", , Factor.PrintBuyerRemCreditText) 'Factor BuyerRemBackText
        SaveValue(dTable, "Factor.FactorRightText", , Factor.FactorRightText) 'Factor FactorRightText
        SaveValue(dTable, "Factor.Decimals", , Factor.Decimals.ToString()) 'Factor FactorRightText

        SaveValue(dTable, "Factor.OrderTotals", , Factor.OrderTotals.StringValue) 'Factor OrderTotals
        SaveValue(dTable, "Factor.VizitorTotals", , Factor.VizitorTotals.StringValue) 'Factor OrderTotals
        SaveValue(dTable, "Factor.BuyerTotals", , Factor.BuyerTotals.StringValue) 'Factor OrderTotals
        SaveValue(dTable, "Factor.OrderByCode", , Factor.OrderByCode.ToString()) 'Factor OrderTotals
        SaveValue(dTable, "Factor.ShowPakaging", , Factor.ShowPakaging.ToString()) 'Factor OrderTotals
        SaveValue(dTable, "Factor.UseLastDate", , Factor.UseLastDate.ToString()) 'Factor UseLastDate
        SaveValue(dTable, "Factor.ShowVisitor", , Factor.ShowVisitor.ToString()) 'Factor UseLastDate
        ' LastSellType and WarehouseNo go in the seventh argument, and so do the watermark size,
        ' transparency and angle values that follow.
        SaveValue(dTable, "Factor.LastSellType", , , , , Factor.LastSellType) 'Factor LastSellType
        SaveValue(dTable, "Factor.WarehouseNo", , , , , Factor.WarehouseNo) 'Factor LastSellType
        SaveValue(dTable, "Factor.WatermarkSize", , , , , Factor.WatermarkSize) 'Factor WatermarkSize
        SaveValue(dTable, "Factor.WatermarkTransparency", , , , , Factor.WatermarkTransparency) 'Factor WatermarkSize
        SaveValue(dTable, "Factor.WatermarkDegre", , , , , Factor.WatermarkDegre) 'Factor WatermarkSize
        SaveValue(dTable, "Factor.TaxWebService", , Factor.TaxWebService) 'Factor WatermarkSize
        SaveValue(dTable, "Factor.TaxOrderID", , Factor.TaxOrderID) 'Factor WatermarkSize
        SaveValue(dTable, "Factor.TaxUID", , Factor.TaxUID) 'Factor WatermarkSize
        SaveValue(dTable, "Factor.SandTaxUID", , Factor.SandTaxUID) 'Factor WatermarkSize
        ' UTF8Encoding.GetBytes never prepends a byte-order mark, so the stored bytes are exactly
        ' the encoded characters of the key.
        Dim UTF8 As New System.Text.UTF8Encoding
        ' The tax private key goes in as bytes in the fifth argument, the position that carries
        ' the sign and logo images, not in the text slot used by the tax fields around it.
        ' GetBytes(String) throws ArgumentNullException when TaxPrivateKey is Nothing. That would
        ' end the save before the Update, so nothing is written. The text comes back only if the bytes
        ' are decoded as UTF-8.
        SaveValue(dTable, "Factor.TaxPrivateKey", , , UTF8.GetBytes(Factor.TaxPrivateKey)) 'Factor WatermarkSize
        ' TaxUnit goes in the seventh argument, while the other tax fields above are stored as
        ' text.
        SaveValue(dTable, "Factor.TaxUnit", , , , , Factor.TaxUnit) 'Factor WatermarkSize
        SaveValue(dTable, "POS.DocGeneration", , POS.DocGeneration.ToString()) 'POS.DocGeneration
        SaveValue(dTable, "POS.CashAccount", , POS.CashAccount.StringValue) 'POS Accounts
        SaveValue(dTable, "POS.DiscontAccount", , POS.DiscontAccount.StringValue) 'POS.DiscontAccount
        SaveValue(dTable, "POS.AvarezAccount", , POS.AvarezAccount.StringValue) 'POS.AvarezAccount
        ' These keys begin with "Pos." while the ones around them begin with "POS.", though all
        ' read the same POS object. Whether the two spellings are treated alike depends on how the
        ' rows are compared when read. Any change to the spelling has to be matched where the
        ' value is read.
        SaveValue(dTable, "Pos.AddAccount", , POS.AddAccount.StringValue) 'POS.AddAccount
        SaveValue(dTable, "Pos.BankAccount", , POS.BankAccount.StringValue) 'POS.BankAccount
        SaveValue(dTable, "Pos.BankPOSAccount", , POS.BankPOSAccount.StringValue) 'POS.BankPOSAccount
        SaveValue(dTable, "Pos.MissedAccount", , POS.MissedAccount.StringValue) 'POS.MissedAccount
        SaveValue(dTable, "Pos.OutAccount", , POS.OutAccount.StringValue) 'POS.OutAccount
        SaveValue(dTable, "Pos.SellAccount", , POS.SellAccount.StringValue) 'POS.SellAccount
        SaveValue(dTable, "POS.HundredDiscont", , POS.HundredDiscont.ToString()) 'POS.HundredDiscont
        SaveValue(dTable, "POS.HundredValue", , POS.HundredValue.ToString()) 'POS.HundredValue
        SaveValue(dTable, "POS.SellerName", , POS.SellerName.ToString()) 'POS.SellerName
        SaveValue(dTable, "POS.POSName", , POS.POSName.ToString()) 'POS.POSName
        SaveValue(dTable, "POS.POSLogoFile", , POS.POSLogoFile.ToString()) 'POS.POSLogoFile
        SaveValue(dTable, "POS.CodeLen", , POS.CodeLen.ToString()) 'POS.CodeLen
        SaveValue(dTable, "POS.FixedDecimal", , POS.FixedDecimal.ToString()) 'POS.CodeLen
        SaveValue(dTable, "POS.ValueLen", , POS.ValueLen.ToString()) 'POS.CodeLen
        SaveValue(dTable, "POS.FixedLen", , POS.FixedLen.ToString()) 'POS.CodeLen
        SaveValue(dTable, "POS.POSDiscription", , POS.POSDiscription) 'POS.POSDiscription
        SaveValue(dTable, "POS.POSDiscont", , POS.POSDiscont.ToString()) 'POS.POSDiscont
        SaveValue(dTable, "POS.AvarezPercent", , POS.AvarezPercent.ToString()) 'POS.AvarezPe
        SaveValue(dTable, "POS.UseCode", , POS.UseCode.ToString()) 'POS.AvarezPe
        SaveValue(dTable, "POS.ShowPayAsRial", , POS.ShowPayAsRial.ToString()) 'POS.ShowPayAsRial
        SaveValue(dTable, "POS.ShowPayLetterAsRial", , POS.ShowPayLetterAsRial.ToString()) 'POS.ShowPayLetterAsRial
        SaveValue(dTable, "POS.PrintCodeType", , POS.PrintCodeType.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.Note1", , POS.Note1) 'POS.Size
        SaveValue(dTable, "POS.Note2", , POS.Note2) 'POS.Size
        SaveValue(dTable, "POS.Note3", , POS.Note3) 'POS.Size
        SaveValue(dTable, "POS.NoteEnd", , POS.NoteEnd) 'POS.Size
        SaveValue(dTable, "POS.PrintCode", , POS.PrintCode.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintNetPrice", , POS.PrintNetPrice.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintRequest", , POS.PrintRequest.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintTitle", , POS.PrintTitle.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintTotalPrice", , POS.PrintTotalPrice.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintUnit", , POS.PrintUnit.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintPayAsRial", , POS.PrintPayAsRial.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintPayLetterAsRial", , POS.PrintPayLetterAsRial.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintPayAsType", , POS.PrintPayAsType.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintPayLetterAsType", , POS.PrintPayLetterAsType.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintPayableInRectangle", , POS.PrintPayableInRectangle.ToString()) 'POS.CheckFields
        SaveValue(dTable, "POS.PrintPayableInAlphabetRectangle", , POS.PrintPayableInAlphabetRectangle.ToString()) 'POS.CheckFields
        'Type POS

        'Type Visuals
        SaveValue(dTable, "Visuals.Background.Color1", , Visuals.Background.Color1) 'Visuals.Background.Color1
        SaveValue(dTable, "Visuals.Background.Color2", , Visuals.Background.Color2) 'Visuals.Background.Color2
        SaveValue(dTable, "Visuals.Background.Mode", , Visuals.Background.Mode.ToString()) 'Visuals.Background.Mode
        SaveValue(dTable, "Visuals.Background.Type", , Visuals.Background.Type.ToString()) 'Visuals.Background.Mode
        SaveValue(dTable, "Visuals.Background.PicturePath", , Visuals.Background.PicturePath) 'Visuals.Background.PicturePath
        SaveValue(dTable, "Visuals.Background.SizeMode", , Visuals.Background.SizeMode.ToString()) 'Visuals.Background.SizeMode
        SaveValue(dTable, "Visuals.Background.UseRandomPicture", , Visuals.Background.UseRandomPicture.ToString()) 'Visuals.Background.SizeMode
        SaveValue(dTable, "Visuals.Background.ColorStatus", , Visuals.Background.ColorStatus.ToString()) 'Visuals.Background.SizeMode

        'Type SellAndBuy
        SaveValue(dTable, "SellAndBuy.ColorizeF9", , SellAndBuy.ColorizeF9.ToString()) 'SellAndBuy.ColorizeF9
        SaveValue(dTable, "SellAndBuy.UseGhafas", , SellAndBuy.UseGhafas.ToString()) 'SellAndBuy.UseGhafas
        SaveValue(dTable, "SellAndBuy.ColorizeFactor", , SellAndBuy.ColorizeFactor.ToString()) 'SellAndBuy.ColorizeFactor
        SaveValue(dTable, "SellAndBuy.DefaultDisplayColor", , SellAndBuy.DefaultDisplayColor) 'SellAndBuy.DefaultDisplayColor
        ' The nine display colour entries are numbered 01 to 09 with two digits. Each entry is
        ' stored as three keys: Type, Time and Color.
        SaveValue(dTable, "SellAndBuy.DisplayColors01.Type", , SellAndBuy.DisplayColors01.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors01.Time", , SellAndBuy.DisplayColors01.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors01.Color", , SellAndBuy.DisplayColors01.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors02.Type", , SellAndBuy.DisplayColors02.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors02.Time", , SellAndBuy.DisplayColors02.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors02.Color", , SellAndBuy.DisplayColors02.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors03.Type", , SellAndBuy.DisplayColors03.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors03.Time", , SellAndBuy.DisplayColors03.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors03.Color", , SellAndBuy.DisplayColors03.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors04.Type", , SellAndBuy.DisplayColors04.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors04.Time", , SellAndBuy.DisplayColors04.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors04.Color", , SellAndBuy.DisplayColors04.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors05.Type", , SellAndBuy.DisplayColors05.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors05.Time", , SellAndBuy.DisplayColors05.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors05.Color", , SellAndBuy.DisplayColors05.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors06.Type", , SellAndBuy.DisplayColors06.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors06.Time", , SellAndBuy.DisplayColors06.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors06.Color", , SellAndBuy.DisplayColors06.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors07.Type", , SellAndBuy.DisplayColors07.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors07.Time", , SellAndBuy.DisplayColors07.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors07.Color", , SellAndBuy.DisplayColors07.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors08.Type", , SellAndBuy.DisplayColors08.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors08.Time", , SellAndBuy.DisplayColors08.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors08.Color", , SellAndBuy.DisplayColors08.Color) 'SellAndBuy.DisplayColors01.Color
        SaveValue(dTable, "SellAndBuy.DisplayColors09.Type", , SellAndBuy.DisplayColors09.Type) 'SellAndBuy.DisplayColors01.Type
        SaveValue(dTable, "SellAndBuy.DisplayColors09.Time", , SellAndBuy.DisplayColors09.Time) 'SellAndBuy.DisplayColors01.Time
        SaveValue(dTable, "SellAndBuy.DisplayColors09.Color", , SellAndBuy.DisplayColors09.Color) 'SellAndBuy.DisplayColors01.Color
        'Type SellAndBuy

        'Type ChequePrint
        SaveValue(dTable, "ChequePrint.DateStrFont", , Font2Str(ChequePrint.DateStrFont)) 'ChequePrint.DateStrFont
        SaveValue(dTable, "ChequePrint.DateFont", , Font2Str(ChequePrint.DateFont)) 'ChequePrint.DateFont
        SaveValue(dTable, "ChequePrint.ValueStrFont", , Font2Str(ChequePrint.ValueStrFont)) 'ChequePrint.ValueFont
        SaveValue(dTable, "ChequePrint.OwnerFont", , Font2Str(ChequePrint.OwnerFont)) 'ChequePrint.ValueFont
        SaveValue(dTable, "ChequePrint.ReplyFont", , Font2Str(ChequePrint.ReplyFont)) 'ChequePrint.ReplyFont
        SaveValue(dTable, "ChequePrint.ValueFont", , Font2Str(ChequePrint.ValueFont)) 'ChequePrint.ValueFont
        SaveValue(dTable, "ChequePrint.ValueLatFont", , Font2Str(ChequePrint.ValueLatFont)) 'ChequePrint.ValueLatFont
        SaveValue(dTable, "ChequePrint.ValueTomanFont", , Font2Str(ChequePrint.ValueTomanFont)) 'ChequePrint.ValueTomanFont
        SaveValue(dTable, "ChequePrint.DescriptionFont", , Font2Str(ChequePrint.DescriptionFont)) 'ChequePrint.DescriptionFont
        SaveValue(dTable, "ChequePrint.DateStrColor", , ChequePrint.DateStrColor) 'ChequePrint.DateColor
        SaveValue(dTable, "ChequePrint.DateColor", , ChequePrint.DateColor) 'ChequePrint.DateColor
        SaveValue(dTable, "ChequePrint.ValueStrColor", , ChequePrint.ValueStrColor) 'ChequePrint.ValueColor
        SaveValue(dTable, "ChequePrint.OwnerColor", , ChequePrint.OwnerColor) 'ChequePrint.ValueColor
        SaveValue(dTable, "ChequePrint.ReplyColor", , ChequePrint.ReplyColor) 'ChequePrint.ReplyColor
        SaveValue(dTable, "ChequePrint.ValueColor", , ChequePrint.ValueColor) 'ChequePrint.ValueColor
        SaveValue(dTable, "ChequePrint.ValueLatColor", , ChequePrint.ValueLatColor) 'ChequePrint.ValueLatColor
        SaveValue(dTable, "ChequePrint.ValueTomanColor", , ChequePrint.ValueTomanColor) 'ChequePrint.ValueTomanColor
        SaveValue(dTable, "ChequePrint.DescriptionColor", , ChequePrint.DescriptionColor) 'ChequePrint.DescriptionColor
        SaveValue(dTable, "ChequePrint.ValueStrFiller", , ChequePrint.ValueStrFiller) 'ChequePrint.ValueStrFont
        SaveValue(dTable, "ChequePrint.OwnerFiller", , ChequePrint.OwnerFiller) 'ChequePrint.OwnerFont
        SaveValue(dTable, "ChequePrint.ReplyFiller", , ChequePrint.ReplyFiller) 'ChequePrint.ReplyFont
        SaveValue(dTable, "ChequePrint.ValueFiller", , ChequePrint.ValueFiller) 'ChequePrint.ValueFont
        SaveValue(dTable, "ChequePrint.ValueLatFiller", , ChequePrint.ValueLatFiller) 'ChequePrint.ValueLatFont
        SaveValue(dTable, "ChequePrint.DateFormat", , ChequePrint.DateFormat) 'ChequePrint.DateFormat
        SaveValue(dTable, "ChequePrint.HideCentury", , ChequePrint.HideCentury) 'ChequePrint.HideCentury
        SaveValue(dTable, "ChequePrint.IsSayyad", , ChequePrint.IsSayyad) 'ChequePrint.HideCentury
        SaveValue(dTable, "ChequePrint.OwnerDontRepeat", , ChequePrint.OwnerDontRepeat) 'ChequePrint.HideCentury
        SaveValue(dTable, "ChequePrint.ValueStrDontRepeat", , ChequePrint.ValueStrDontRepeat) 'ChequePrint.HideCentury
        SaveValue(dTable, "ChequePrint.Move2Down", , ChequePrint.Move2Down) 'ChequePrint.Move2Down
        SaveValue(dTable, "ChequePrint.Move2Right", , ChequePrint.Move2Right) 'ChequePrint.Move2Right
        ' ChequePrint.Flags is passed in the text slot, not in the seventh argument that the other
        ' flag values use. A reader of this key gets it from the text slot.
        SaveValue(dTable, "ChequePrint.Flags", , ChequePrint.Flags) 'ChequePrint.Move2Right
        'Type ChequePrint

        'Type eMail
        SaveValue(dTable, "Email.EMail", , EMail.EMail) 'Email.EMail
        SaveValue(dTable, "Email.LoginOnSend", , EMail.LoginOnSend.ToString()) 'Email.LoginOnSend
        SaveValue(dTable, "Email.Name", , EMail.Name) 'Email.Name
        ' When SavePassword is False, the encoded empty string replaces any password stored
        ' earlier. Turning the option off therefore clears the old value at the next save instead
        ' of leaving it in the table. Both branches pass through EnCode, so the stored value
        ' always has the encoded form.
        SaveValue(dTable, "Email.ePassword", , If(EMail.SavePassword, EnCode(EMail.Password), EnCode(String.Empty))) 'Email.ePassword
        SaveValue(dTable, "Email.POP3", , EMail.POP3) 'Email.POP3
        ' Ports and the timeout are converted with ToString before going into the text slot.
        SaveValue(dTable, "Email.PortPop3", , EMail.PortPop3.ToString()) 'Email.PortPop3
        SaveValue(dTable, "Email.PortSMTP", , EMail.PortSMTP.ToString()) 'Email.PortSMTP
        SaveValue(dTable, "Email.SavePassword", , EMail.SavePassword.ToString()) 'Email.SavePassword
        SaveValue(dTable, "Email.SMTP", , EMail.SMTP) 'Email.SMTP
        SaveValue(dTable, "Email.Timeout", , EMail.Timeout.ToString()) 'Email.Timeout
        SaveValue(dTable, "Email.UserName", , EMail.UserName) 'Email.UserName
        SaveValue(dTable, "Email.UseSSL", , EMail.UseSSL) 'Email.UseSSL
        'Type eMail

        'Type SMS
        SaveValue(dTable, "SMS.UserName", , SMS.UserName) 'SMS.UserName
        ' The SMS password is passed through EnCode like the e-mail password. When SavePassword is
        ' False, the encoded empty string replaces any password stored earlier.
        SaveValue(dTable, "SMS.ePassword", , If(SMS.SavePassword, EnCode(SMS.Password), EnCode(String.Empty))) 'SMS.ePassword
        SaveValue(dTable, "SMS.LineNumber", , SMS.LineNumber) 'SMS.LineNumber
        SaveValue(dTable, "SMS.TextTemplate", , SMS.TextTemplate) 'SMS.TextTemplate
        SaveValue(dTable, "SMS.TextLastMsg", , SMS.TextLastMsg) 'SMS.TextLastMsg
        SaveValue(dTable, "SMS.ExceptionList", , SMS.ExceptionList) 'SMS.TextLastMsg
        SaveValue(dTable, "SMS.SendOnlyList", , SMS.SendOnlyList) 'SMS.TextLastMsg
        SaveValue(dTable, "SMS.SampleText", , SMS.SampleText) 'SMS.SampleText
        SaveValue(dTable, "SMS.MinDebit", , SMS.MinDebit) 'SMS.MinDebit
        SaveValue(dTable, "SMS.SavePassword", , SMS.SavePassword) 'SMS.SavePassword
        SaveValue(dTable, "SMS.SendOnSave", , SMS.SendOnSave) 'SMS.SendOnSave
        SaveValue(dTable, "SMS.SendDailyIfChange", , SMS.SendDailyIfChange) 'SMS.SendDailyIfChange
        SaveValue(dTable, "SMS.SendDaily", , SMS.SendDaily) 'SMS.SendDaily
        SaveValue(dTable, "SMS.SendPersons", , SMS.SendPersons) 'SMS.SendPersons
        SaveValue(dTable, "SMS.SendCompany", , SMS.SendCompany) 'SMS.SendCompany

        ' SendTime is saved in the sixth argument, the same position as LastBackup; a time
        ' that is not set goes in as NullDate.
        SaveValue(dTable, "SMS.SendTime", , , , SMS.SendTime.GetValueOrDefault) 'SMS.SendTime
        SaveValue(dTable, "SMS.SendShanbeh", , SMS.SendShanbeh) 'SMS.SendShanbeh
        SaveValue(dTable, "SMS.SendYekSh", , SMS.SendYekSh) 'SMS.SendYekSh
        SaveValue(dTable, "SMS.SendDoSh", , SMS.SendDoSh) 'SMS.SendDoSh
        SaveValue(dTable, "SMS.SendSeSh", , SMS.SendSeSh) 'SMS.SendSeSh
        SaveValue(dTable, "SMS.SendCharSh", , SMS.SendCharSh) 'SMS.SendCharSh
        SaveValue(dTable, "SMS.SendPanjSh", , SMS.SendPanjSh) 'SMS.SendPanjSh
        SaveValue(dTable, "SMS.SendJome", , SMS.SendJome) 'SMS.SendJome
        SaveValue(dTable, "SMS.UseSendOnly", , SMS.UseSendOnly) 'SMS.UseSendOnly
        SaveValue(dTable, "SMS.UseException", , SMS.UseException) 'SMS.UseException
        'Type SMS

        'Type Locks
        SaveValue(dTable, "Locks.DocsDate", , , , Locks.DocsDate) 'Locks.DocsDate
        SaveValue(dTable, "Locks.WarehousesDate", , , , Locks.WarehousesDate) 'Locks.WarehousesDate
        SaveValue(dTable, "Locks.FactorsDate", , , , Locks.FactorsDate) 'Locks.FactorsDate
        SaveValue(dTable, "Locks.SellFactorsDate", , , , Locks.SellFactorsDate) 'Locks.SellFactorsDate
        ' UseSellFactorOrderDate is a ToString value in the text slot, while the lock dates around
        ' it use the sixth argument.
        SaveValue(dTable, "Locks.UseSellFactorOrderDate", , Locks.UseSellFactorOrderDate.ToString()) 'Locks.UseSellFactorOrderDate

        SaveValue(dTable, "Locks.ExDocsDate", , , , Locks.ExDocsDate) 'Locks.DocsDate
        SaveValue(dTable, "Locks.ExWarehousesDate", , , , Locks.ExWarehousesDate) 'Locks.WarehousesDate
        SaveValue(dTable, "Locks.ExFactorsDate", , , , Locks.ExFactorsDate) 'Locks.FactorsDate
        SaveValue(dTable, "Locks.ExSellFactorsDate", , , , Locks.ExSellFactorsDate) 'Locks.SellFactorsDate

        SaveValue(dTable, "Locks.ExDocsText", , Locks.ExDocsText) 'Locks.ExDocsText
        SaveValue(dTable, "Locks.ExWarehousesText", , Locks.ExWarehousesText) 'Locks.ExWarehousesText
        SaveValue(dTable, "Locks.ExFactorsText", , Locks.ExFactorsText) 'Locks.ExFactorsText
        SaveValue(dTable, "Locks.ExSellFactorsText", , Locks.ExSellFactorsText) 'Locks.ExSellFactorsText

        'Type Locks

        If My.Computer.Keyboard.ShiftKeyDown Then
            ' Holding Shift during the save writes dTable to temp\temp.xml under the application
            ' folder. This happens before Update, so the file shows the values about to be sent.
            ' An existing file of that name is overwritten. WriteXml does not create the temp
            ' folder, and if it is missing a DirectoryNotFoundException ends the save before the Update.
            dTable.WriteXml(Application.StartupPath & "\temp\temp.xml")
        End If
        ' Sends every added, changed or deleted row of dTable in one call, one command per row,
        ' using the commands built by cBuilder. Rows that SaveValue left unchanged produce
        ' no command. No transaction is opened here. If a row fails, Update stops with an
        ' exception on that row by default. Rows already sent stay written, and the rows after it
        ' are not sent. The generated UPDATE compares the values read by Fill, so a row that another
        ' client changed since then makes Update raise a DBConcurrencyException.
        dAdap.Update(dTable)

        ' Fill and Update leave the connection in the state they found it in. These assignments
        ' only drop the local references.
        dAdap = Nothing
        cBuilder = Nothing
        dTable = Nothing
        Con = Nothing
    End Sub


End Class
