Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnFactorNo = MyBase.Columns("FactorNo")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnPersonTitle = MyBase.Columns("PersonTitle")
            Me.columnID = MyBase.Columns("ID")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnUnit2 = MyBase.Columns("Unit2")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnUnit2Name = MyBase.Columns("Unit2Name")
            Me.columnMaliat = MyBase.Columns("Maliat")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnPaid = MyBase.Columns("Paid")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnPayTime = MyBase.Columns("PayTime")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSeriallID = MyBase.Columns("SeriallID")
            Me.columnPersonAddress = MyBase.Columns("PersonAddress")
            Me.columnPersonFinancialCode = MyBase.Columns("PersonFinancialCode")
            Me.columnPersonTel = MyBase.Columns("PersonTel")
            Me.columnPersonFax = MyBase.Columns("PersonFax")
            Me.columnPersonEmail = MyBase.Columns("PersonEmail")
            Me.columnPersonWeb = MyBase.Columns("PersonWeb")
            Me.columnFactorDiscont = MyBase.Columns("FactorDiscont")
            Me.columnDiscontIsPercent = MyBase.Columns("DiscontIsPercent")
            Me.columnDiscontTotalID = MyBase.Columns("DiscontTotalID")
            Me.columnDiscontControlID = MyBase.Columns("DiscontControlID")
            Me.columnDiscontDetailID1 = MyBase.Columns("DiscontDetailID1")
            Me.columnDiscontDetailID2 = MyBase.Columns("DiscontDetailID2")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnFromWarehouse = MyBase.Columns("FromWarehouse")
            Me.columnFactorAvarez = MyBase.Columns("FactorAvarez")
            Me.columnAvarezIsPercent = MyBase.Columns("AvarezIsPercent")
            Me.columnAvarezTotalID = MyBase.Columns("AvarezTotalID")
            Me.columnAvarezControlID = MyBase.Columns("AvarezControlID")
            Me.columnAvarezDetailID1 = MyBase.Columns("AvarezDetailID1")
            Me.columnAvarezDetailID2 = MyBase.Columns("AvarezDetailID2")
            Me.columnHaml = MyBase.Columns("Haml")
            Me.columnHamlIsPercent = MyBase.Columns("HamlIsPercent")
            Me.columnHamlTotalID = MyBase.Columns("HamlTotalID")
            Me.columnHamlControlID = MyBase.Columns("HamlControlID")
            Me.columnHamlDetailID1 = MyBase.Columns("HamlDetailID1")
            Me.columnHamlDetailID2 = MyBase.Columns("HamlDetailID2")
            Me.columnVizitorTotalID = MyBase.Columns("VizitorTotalID")
            Me.columnVizitorControlID = MyBase.Columns("VizitorControlID")
            Me.columnVizitorDetailID1 = MyBase.Columns("VizitorDetailID1")
            Me.columnVizitorDetailID2 = MyBase.Columns("VizitorDetailID2")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnOtherTitle = MyBase.Columns("OtherTitle")
            Me.columnHeigh = MyBase.Columns("Heigh")
            Me.columnLenght = MyBase.Columns("Lenght")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnZowjInUnit = MyBase.Columns("ZowjInUnit")
            Me.columnPakaging = MyBase.Columns("Pakaging")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
            Me.columnSumInFactor = MyBase.Columns("SumInFactor")
            Me.columnPersonCodePosti = MyBase.Columns("PersonCodePosti")
            Me.columnPersonSabt = MyBase.Columns("PersonSabt")
            Me.columnPersonShenase = MyBase.Columns("PersonShenase")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnOrderID = MyBase.Columns("OrderID")
            Me.columnIsFalsi = MyBase.Columns("IsFalsi")
            Me.columnZir5Darsad = MyBase.Columns("Zir5Darsad")
            Me.columnHaghAmalKari = MyBase.Columns("HaghAmalKari")
            Me.columnType1Code = MyBase.Columns("Type1Code")
            Me.columnCityCode = MyBase.Columns("CityCode")
            Me.columnKalaTypeID = MyBase.Columns("KalaTypeID")
            Me.columnPrePayment = MyBase.Columns("PrePayment")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnFactorNo = New Global.System.Data.DataColumn("FactorNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorNo)
            Me.columnPersonTotalID = New Global.System.Data.DataColumn("PersonTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTotalID)
            Me.columnPersonControlID = New Global.System.Data.DataColumn("PersonControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonControlID)
            Me.columnPersonDetailID1 = New Global.System.Data.DataColumn("PersonDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID1)
            Me.columnPersonDetailID2 = New Global.System.Data.DataColumn("PersonDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID2)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnPersonTitle = New Global.System.Data.DataColumn("PersonTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTitle)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnUnit2 = New Global.System.Data.DataColumn("Unit2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnUnit2Name = New Global.System.Data.DataColumn("Unit2Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2Name)
            Me.columnMaliat = New Global.System.Data.DataColumn("Maliat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliat)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnPaid = New Global.System.Data.DataColumn("Paid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaid)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnPayTime = New Global.System.Data.DataColumn("PayTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTime)
            Me.columnPayType = New Global.System.Data.DataColumn("PayType", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayType)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnSeriallID = New Global.System.Data.DataColumn("SeriallID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriallID)
            Me.columnPersonAddress = New Global.System.Data.DataColumn("PersonAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonAddress)
            Me.columnPersonFinancialCode = New Global.System.Data.DataColumn("PersonFinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonFinancialCode)
            Me.columnPersonTel = New Global.System.Data.DataColumn("PersonTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTel)
            Me.columnPersonFax = New Global.System.Data.DataColumn("PersonFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonFax)
            Me.columnPersonEmail = New Global.System.Data.DataColumn("PersonEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonEmail)
            Me.columnPersonWeb = New Global.System.Data.DataColumn("PersonWeb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonWeb)
            Me.columnFactorDiscont = New Global.System.Data.DataColumn("FactorDiscont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorDiscont)
            Me.columnDiscontIsPercent = New Global.System.Data.DataColumn("DiscontIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontIsPercent)
            Me.columnDiscontTotalID = New Global.System.Data.DataColumn("DiscontTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontTotalID)
            Me.columnDiscontControlID = New Global.System.Data.DataColumn("DiscontControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontControlID)
            Me.columnDiscontDetailID1 = New Global.System.Data.DataColumn("DiscontDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontDetailID1)
            Me.columnDiscontDetailID2 = New Global.System.Data.DataColumn("DiscontDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontDetailID2)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnFromWarehouse = New Global.System.Data.DataColumn("FromWarehouse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromWarehouse)
            Me.columnFactorAvarez = New Global.System.Data.DataColumn("FactorAvarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorAvarez)
            Me.columnAvarezIsPercent = New Global.System.Data.DataColumn("AvarezIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezIsPercent)
            Me.columnAvarezTotalID = New Global.System.Data.DataColumn("AvarezTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezTotalID)
            Me.columnAvarezControlID = New Global.System.Data.DataColumn("AvarezControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezControlID)
            Me.columnAvarezDetailID1 = New Global.System.Data.DataColumn("AvarezDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDetailID1)
            Me.columnAvarezDetailID2 = New Global.System.Data.DataColumn("AvarezDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDetailID2)
            Me.columnHaml = New Global.System.Data.DataColumn("Haml", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaml)
            Me.columnHamlIsPercent = New Global.System.Data.DataColumn("HamlIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlIsPercent)
            Me.columnHamlTotalID = New Global.System.Data.DataColumn("HamlTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlTotalID)
            Me.columnHamlControlID = New Global.System.Data.DataColumn("HamlControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlControlID)
            Me.columnHamlDetailID1 = New Global.System.Data.DataColumn("HamlDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID1)
            Me.columnHamlDetailID2 = New Global.System.Data.DataColumn("HamlDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID2)
            Me.columnVizitorTotalID = New Global.System.Data.DataColumn("VizitorTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorTotalID)
            Me.columnVizitorControlID = New Global.System.Data.DataColumn("VizitorControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorControlID)
            Me.columnVizitorDetailID1 = New Global.System.Data.DataColumn("VizitorDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID1)
            Me.columnVizitorDetailID2 = New Global.System.Data.DataColumn("VizitorDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID2)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnOtherTitle = New Global.System.Data.DataColumn("OtherTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherTitle)
            Me.columnHeigh = New Global.System.Data.DataColumn("Heigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeigh)
            Me.columnLenght = New Global.System.Data.DataColumn("Lenght", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLenght)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnZowjInUnit = New Global.System.Data.DataColumn("ZowjInUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZowjInUnit)
            Me.columnPakaging = New Global.System.Data.DataColumn("Pakaging", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPakaging)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnSumInFactor = New Global.System.Data.DataColumn("SumInFactor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumInFactor)
            Me.columnPersonCodePosti = New Global.System.Data.DataColumn("PersonCodePosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonCodePosti)
            Me.columnPersonSabt = New Global.System.Data.DataColumn("PersonSabt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonSabt)
            Me.columnPersonShenase = New Global.System.Data.DataColumn("PersonShenase", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonShenase)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnOrderID = New Global.System.Data.DataColumn("OrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderID)
            Me.columnIsFalsi = New Global.System.Data.DataColumn("IsFalsi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFalsi)
            Me.columnZir5Darsad = New Global.System.Data.DataColumn("Zir5Darsad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZir5Darsad)
            Me.columnHaghAmalKari = New Global.System.Data.DataColumn("HaghAmalKari", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaghAmalKari)
            Me.columnType1Code = New Global.System.Data.DataColumn("Type1Code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType1Code)
            Me.columnCityCode = New Global.System.Data.DataColumn("CityCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCityCode)
            Me.columnKalaTypeID = New Global.System.Data.DataColumn("KalaTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaTypeID)
            Me.columnPrePayment = New Global.System.Data.DataColumn("PrePayment", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrePayment)
            Me.columnNumber.AllowDBNull = false
            Me.columnUserNumber.AllowDBNull = false
            Me.columnDate.AllowDBNull = false
            Me.columnDatePer.ReadOnly = true
            Me.columnDatePer.MaxLength = 12
            Me.columnFactorNo.AllowDBNull = false
            Me.columnPersonTotalID.AllowDBNull = false
            Me.columnPersonControlID.AllowDBNull = false
            Me.columnPersonDetailID1.AllowDBNull = false
            Me.columnPersonDetailID2.AllowDBNull = false
            Me.columnDescription.MaxLength = 2000
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnPersonTitle.ReadOnly = true
            Me.columnPersonTitle.MaxLength = 1000
            Me.columnUnitName.MaxLength = 100
            Me.columnOrderTitle.ReadOnly = true
            Me.columnOrderTitle.MaxLength = 1000
            Me.columnSelected.ReadOnly = true
            Me.columnUnit2.ReadOnly = true
            Me.columnValue2.ReadOnly = true
            Me.columnUnit2Name.ReadOnly = true
            Me.columnUnit2Name.MaxLength = 100
            Me.columnSeriallID.AllowDBNull = false
            Me.columnPersonAddress.MaxLength = 500
            Me.columnPersonFinancialCode.MaxLength = 20
            Me.columnPersonTel.MaxLength = 30
            Me.columnPersonFax.MaxLength = 30
            Me.columnPersonEmail.MaxLength = 100
            Me.columnPersonWeb.MaxLength = 100
            Me.columnFactorDiscont.AllowDBNull = false
            Me.columnDiscontIsPercent.AllowDBNull = false
            Me.columnOtherTitle.ReadOnly = true
            Me.columnOtherTitle.MaxLength = 1000
            Me.columnPersonCodePosti.MaxLength = 15
            Me.columnPersonSabt.MaxLength = 20
            Me.columnPersonShenase.MaxLength = 20
            Me.columnIsFalsi.AllowDBNull = false
            Me.columnZir5Darsad.AllowDBNull = false
            Me.columnHaghAmalKari.AllowDBNull = false
            Me.columnCityCode.MaxLength = 7
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewViwAccFactorRow() As ViwAccFactorRow
            Return CType(Me.NewRow,ViwAccFactorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccFactorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccFactorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ViwAccFactorRowChanged(Me, New ViwAccFactorRowChangeEvent(CType(e.Row,ViwAccFactorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ViwAccFactorRowChanging(Me, New ViwAccFactorRowChangeEvent(CType(e.Row,ViwAccFactorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ViwAccFactorRowDeleted(Me, New ViwAccFactorRowChangeEvent(CType(e.Row,ViwAccFactorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ViwAccFactorRowDeleting(Me, New ViwAccFactorRowChangeEvent(CType(e.Row,ViwAccFactorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveViwAccFactorRow(ByVal row As ViwAccFactorRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
