' Builds the column schema of the AccSellFactor table inside the dsDoc DataSet, whose rows are
' typed as AccSellFactorRow. InitClass creates each DataColumn, stores it in its own columnXxx
' field and adds it to the table in a fixed order. A second pass then makes ID the auto-numbered
' primary key and sets the defaults, null rules and length limits of the other columns. The
' columnXxx fields stay Nothing until InitClass has run, so any code that reads them must run
' after it. Option Strict Off allows implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccSellFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorRow)
        
        ''' <summary>
        ''' Builds the whole schema in one pass and must run only once per table instance: a second
        ''' call would try to add another column named ID, and Columns.Add throws
        ''' DuplicateNameException for that. The column-adding half must come before the settings
        ''' half, because the constraint on ID can only be added once ID belongs to this table.
        ''' DebuggerNonUserCodeAttribute makes the debugger step over this method by default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' Each column is built with a Nothing expression, so it stores values and does not
            ' compute them. MappingType.Element makes WriteXml write each value as a child element
            ' of its row. ID is added first and gets ordinal 0, and each later Add takes the next
            ' ordinal. Inserting a column in the middle therefore shifts the ordinal, and the
            ' ItemArray position, of every column after it.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            ' Number gets a default of 0 further down, but OrderDate gets none, so a freshly
            ' created row holds DBNull.Value in OrderDate until a date is assigned. Reading it
            ' needs an IsNull check first.
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnOrderDate = New Global.System.Data.DataColumn("OrderDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDate)
            ' OrderTotalID, OrderControlID, OrderDetailID1 and OrderDetailID2 form a group of four
            ' Long columns. The Buyer, Seller and Viz groups below repeat the same Total, Control,
            ' Detail1, Detail2 shape, and all sixteen columns default to 0, so a new row never
            ' holds DBNull in any of them.
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            ' Type is a Long that defaults to 0. Source is a String capped at 100 characters whose
            ' default is a single space, not an empty string.
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource)
            Me.columnBuyerTotalID = New Global.System.Data.DataColumn("BuyerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerTotalID)
            Me.columnBuyerControlID = New Global.System.Data.DataColumn("BuyerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerControlID)
            Me.columnBuyerDetailID1 = New Global.System.Data.DataColumn("BuyerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerDetailID1)
            Me.columnBuyerDetailID2 = New Global.System.Data.DataColumn("BuyerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerDetailID2)
            Me.columnSellerTotalID = New Global.System.Data.DataColumn("SellerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerTotalID)
            Me.columnSellerControlID = New Global.System.Data.DataColumn("SellerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerControlID)
            Me.columnSellerDetailID1 = New Global.System.Data.DataColumn("SellerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerDetailID1)
            Me.columnSellerDetailID2 = New Global.System.Data.DataColumn("SellerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerDetailID2)
            ' Request is typed Decimal, so quantities keep exact decimal fractions. Later it is
            ' made non-nullable with a default of 0, so a new row starts at 0 and assigning
            ' DBNull.Value to it throws.
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            ' RequestUnit is a Long defaulting to 0. RequestText is a String limited to 100
            ' characters whose default is a single space.
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnRequestText = New Global.System.Data.DataColumn("RequestText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestText)
            ' SendDate receives no default and stays nullable, so it holds DBNull.Value until it
            ' is set explicitly.
            Me.columnSendDate = New Global.System.Data.DataColumn("SendDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDate)
            ' ControlA to ControlD are four Boolean columns. Each is later made non-nullable with
            ' a default of False, so every new row starts with all four unset and none of them can
            ' be cleared to DBNull.
            Me.columnControlA = New Global.System.Data.DataColumn("ControlA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlA)
            Me.columnControlB = New Global.System.Data.DataColumn("ControlB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlB)
            Me.columnControlC = New Global.System.Data.DataColumn("ControlC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlC)
            Me.columnControlD = New Global.System.Data.DataColumn("ControlD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlD)
            ' The sell side is described by SellType and SellTime as Integers and SellPrice as
            ' Decimal. The buy side below repeats the same three columns. Only the two prices are
            ' non-nullable; the type and time columns merely default to 0.
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnSellTime = New Global.System.Data.DataColumn("SellTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTime)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
            Me.columnBuyTime = New Global.System.Data.DataColumn("BuyTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTime)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            ' City, Destination and Address are free-text Strings limited to 50, 100 and 250
            ' characters. Each defaults to a single space, so a blank test on them must trim
            ' first.
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDestination = New Global.System.Data.DataColumn("Destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            ' DocItemID is a Long while DocItemRelationID and DocItemType are Integers. Copying a
            ' DocItemID into one of the other two is a narrowing conversion, which Option Strict
            ' Off allows implicitly and which throws OverflowException at run time if the value
            ' exceeds the Integer range.
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnDocItemType = New Global.System.Data.DataColumn("DocItemType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemType)
            ' Description allows up to 3000 characters, the largest limit in this table. Longer
            ' text makes the assignment throw ArgumentException.
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            ' UpdateDate and Updater are both later marked non-nullable. Updater gets a default of
            ' 1 but UpdateDate gets none, so a new row must have UpdateDate assigned before it is
            ' added to the table, or Rows.Add throws NoNullAllowedException.
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            ' Trailer is a non-nullable Boolean defaulting to False. PrintCount is an Integer
            ' counter defaulting to 0, and CancelDate has no default, so it stays DBNull until
            ' set.
            Me.columnTrailer = New Global.System.Data.DataColumn("Trailer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailer)
            Me.columnPrintCount = New Global.System.Data.DataColumn("PrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintCount)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            ' ProfitType is the only Short column in the table; its default is written as CType(0,
            ' Short) so the default's type matches the column's type.
            Me.columnProfitType = New Global.System.Data.DataColumn("ProfitType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfitType)
            ' AddDescriptionToDoc, BuyerPaid, SellerPaid and IsPermanent all default to False.
            ' AddDestinitionToDoc, spelled as it stands, is the only Boolean here that defaults to
            ' True, so new rows start with that option switched on.
            Me.columnAddDescriptionToDoc = New Global.System.Data.DataColumn("AddDescriptionToDoc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddDescriptionToDoc)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnBuyerPaid = New Global.System.Data.DataColumn("BuyerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerPaid)
            Me.columnSellerPaid = New Global.System.Data.DataColumn("SellerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerPaid)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnAddDestinitionToDoc = New Global.System.Data.DataColumn("AddDestinitionToDoc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddDestinitionToDoc)
            ' MelliCode is a String with a single-space default and no length limit, because its
            ' MaxLength is never set and so keeps the unlimited -1.
            Me.columnMelliCode = New Global.System.Data.DataColumn("MelliCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelliCode)
            ' BuyPrice2 and SellPrice2 are Decimal like BuyPrice and SellPrice, but unlike those
            ' they are nullable and get no default. New rows therefore hold DBNull in them rather
            ' than 0.
            Me.columnBuyPrice2 = New Global.System.Data.DataColumn("BuyPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice2)
            Me.columnSellPrice2 = New Global.System.Data.DataColumn("SellPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice2)
            ' Tel is capped at 50 characters but has no default, so it starts as DBNull.
            ' InsertDate and Inserter have neither a default nor a null rule and likewise start as
            ' DBNull.
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            ' Barbari is limited to 100 characters with no default. Canceler, PermanentDate,
            ' Permanenter and Sender that follow have no defaults either, so each stays DBNull
            ' until assigned.
            Me.columnBarbari = New Global.System.Data.DataColumn("Barbari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarbari)
            Me.columnCanceler = New Global.System.Data.DataColumn("Canceler", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanceler)
            Me.columnPermanentDate = New Global.System.Data.DataColumn("PermanentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanentDate)
            Me.columnPermanenter = New Global.System.Data.DataColumn("Permanenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanenter)
            Me.columnSender = New Global.System.Data.DataColumn("Sender", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSender)
            ' WareOutID is a Long but WareInID is a ULong, so the two cannot be compared or copied
            ' into each other without a conversion. A negative Long put into WareInID throws
            ' OverflowException, and a ULong above Long.MaxValue put into WareOutID does the same.
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnWareInID = New Global.System.Data.DataColumn("WareInID", GetType(ULong), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInID)
            ' PostalCode is limited to 10 characters and FinancialCode to 20, and both default to
            ' a single space. WareOrderID is a Long defaulting to 0.
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnWareOrderID = New Global.System.Data.DataColumn("WareOrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderID)
            ' AppData is an unbounded String with no default. FactorID is a Long, also without a
            ' default, so both start as DBNull.
            Me.columnAppData = New Global.System.Data.DataColumn("AppData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppData)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            ' Sign1User and Sign1Date pair a Long with a Date, and Sign2User and Sign2Date repeat
            ' that pairing. None of the four gets a default, so an unsigned row holds DBNull in
            ' each.
            Me.columnSign1User = New Global.System.Data.DataColumn("Sign1User", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1User)
            Me.columnSign1Date = New Global.System.Data.DataColumn("Sign1Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1Date)
            Me.columnSign2User = New Global.System.Data.DataColumn("Sign2User", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2User)
            Me.columnSign2Date = New Global.System.Data.DataColumn("Sign2Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2Date)
            ' Flags is a Long with no default and stays nullable, unlike MoreFlags further down,
            ' which defaults to 0. A bit test on Flags must handle DBNull first.
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            ' IsFalsi, Zir5Darsad and HaghAmalKari are Booleans that are later made non-nullable
            ' without a default. Each new row must have all three set before it is added, or the
            ' add throws NoNullAllowedException.
            Me.columnIsFalsi = New Global.System.Data.DataColumn("IsFalsi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFalsi)
            Me.columnZir5Darsad = New Global.System.Data.DataColumn("Zir5Darsad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZir5Darsad)
            Me.columnHaghAmalKari = New Global.System.Data.DataColumn("HaghAmalKari", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaghAmalKari)
            ' Type1Code and KalaTypeID are Integers with no default. CityCode is a String capped
            ' at 7 characters, also without a default.
            Me.columnType1Code = New Global.System.Data.DataColumn("Type1Code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType1Code)
            Me.columnCityCode = New Global.System.Data.DataColumn("CityCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCityCode)
            Me.columnKalaTypeID = New Global.System.Data.DataColumn("KalaTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaTypeID)
            ' DestCode is a String later given an empty default, a 12-character limit and the
            ' Caption "CityCode". That caption is also the default caption of the CityCode column,
            ' so two columns show the same header in a bound grid. Code should locate columns by
            ' ColumnName, not by Caption.
            Me.columnDestCode = New Global.System.Data.DataColumn("DestCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestCode)
            ' MoreStr0 to MoreStr9 are ten free-text String columns. All are later given an
            ' empty-string default and a 500-character limit.
            Me.columnMoreStr0 = New Global.System.Data.DataColumn("MoreStr0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr0)
            Me.columnMoreStr1 = New Global.System.Data.DataColumn("MoreStr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr1)
            Me.columnMoreStr2 = New Global.System.Data.DataColumn("MoreStr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr2)
            Me.columnMoreStr3 = New Global.System.Data.DataColumn("MoreStr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr3)
            Me.columnMoreStr4 = New Global.System.Data.DataColumn("MoreStr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr4)
            Me.columnMoreStr5 = New Global.System.Data.DataColumn("MoreStr5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr5)
            Me.columnMoreStr6 = New Global.System.Data.DataColumn("MoreStr6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr6)
            Me.columnMoreStr7 = New Global.System.Data.DataColumn("MoreStr7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr7)
            Me.columnMoreStr8 = New Global.System.Data.DataColumn("MoreStr8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr8)
            Me.columnMoreStr9 = New Global.System.Data.DataColumn("MoreStr9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr9)
            ' MoreNum0 to MoreNum9 are typed String, not numeric. They default to the text "0"
            ' with a 30-character limit, so arithmetic needs an explicit parse. Sorting or
            ' comparing them orders by text: "10" sorts before "9".
            Me.columnMoreNum0 = New Global.System.Data.DataColumn("MoreNum0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum0)
            Me.columnMoreNum1 = New Global.System.Data.DataColumn("MoreNum1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum1)
            Me.columnMoreNum2 = New Global.System.Data.DataColumn("MoreNum2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum2)
            Me.columnMoreNum3 = New Global.System.Data.DataColumn("MoreNum3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum3)
            Me.columnMoreNum4 = New Global.System.Data.DataColumn("MoreNum4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum4)
            Me.columnMoreNum5 = New Global.System.Data.DataColumn("MoreNum5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum5)
            Me.columnMoreNum6 = New Global.System.Data.DataColumn("MoreNum6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum6)
            Me.columnMoreNum7 = New Global.System.Data.DataColumn("MoreNum7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum7)
            Me.columnMoreNum8 = New Global.System.Data.DataColumn("MoreNum8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum8)
            Me.columnMoreNum9 = New Global.System.Data.DataColumn("MoreNum9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum9)
            ' MoreDate0 to MoreDate9 are Date columns that never get defaults or null rules, so
            ' every one of them starts as DBNull in a new row.
            Me.columnMoreDate0 = New Global.System.Data.DataColumn("MoreDate0", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate0)
            Me.columnMoreDate1 = New Global.System.Data.DataColumn("MoreDate1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate1)
            Me.columnMoreDate2 = New Global.System.Data.DataColumn("MoreDate2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate2)
            Me.columnMoreDate3 = New Global.System.Data.DataColumn("MoreDate3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate3)
            Me.columnMoreDate4 = New Global.System.Data.DataColumn("MoreDate4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate4)
            Me.columnMoreDate5 = New Global.System.Data.DataColumn("MoreDate5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate5)
            Me.columnMoreDate6 = New Global.System.Data.DataColumn("MoreDate6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate6)
            Me.columnMoreDate7 = New Global.System.Data.DataColumn("MoreDate7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate7)
            Me.columnMoreDate8 = New Global.System.Data.DataColumn("MoreDate8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate8)
            Me.columnMoreDate9 = New Global.System.Data.DataColumn("MoreDate9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate9)
            ' MoreFlags is a Long defaulting to 0. Cottage is a String limited to 10 characters
            ' whose default is an empty string rather than a single space.
            Me.columnMoreFlags = New Global.System.Data.DataColumn("MoreFlags", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreFlags)
            Me.columnCottage = New Global.System.Data.DataColumn("Cottage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottage)
            ' BuyerCostCenter, BuyerProject, SellerCostCenter and SellerProject are Long columns
            ' that all default to 0.
            Me.columnBuyerCostCenter = New Global.System.Data.DataColumn("BuyerCostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerCostCenter)
            Me.columnBuyerProject = New Global.System.Data.DataColumn("BuyerProject", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerProject)
            Me.columnSellerCostCenter = New Global.System.Data.DataColumn("SellerCostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerCostCenter)
            Me.columnSellerProject = New Global.System.Data.DataColumn("SellerProject", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerProject)
            ' The columns whose names start with B form their own group. The String ones among
            ' them default to an empty string, each with its own length limit, for example
            ' BPeygiri 15 characters and BKhShomHesab 25. BOstan and BShahr are Integers and
            ' BPardakhti and BBarnamehNashodeh are Decimals, all defaulting to 0.
            Me.columnBPeygiri = New Global.System.Data.DataColumn("BPeygiri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPeygiri)
            Me.columnBOstan = New Global.System.Data.DataColumn("BOstan", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOstan)
            Me.columnBShahr = New Global.System.Data.DataColumn("BShahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShahr)
            Me.columnBPardakhti = New Global.System.Data.DataColumn("BPardakhti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPardakhti)
            Me.columnBKhShomHesab = New Global.System.Data.DataColumn("BKhShomHesab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhShomHesab)
            Me.columnBShivPardakht = New Global.System.Data.DataColumn("BShivPardakht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShivPardakht)
            Me.columnBShenArzeh = New Global.System.Data.DataColumn("BShenArzeh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShenArzeh)
            Me.columnBKhShenasMelli = New Global.System.Data.DataColumn("BKhShenasMelli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhShenasMelli)
            Me.columnBKhCodePosti = New Global.System.Data.DataColumn("BKhCodePosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhCodePosti)
            Me.columnBKhAddress = New Global.System.Data.DataColumn("BKhAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhAddress)
            Me.columnBShenVariz = New Global.System.Data.DataColumn("BShenVariz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShenVariz)
            Me.columnBKhMobile = New Global.System.Data.DataColumn("BKhMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhMobile)
            Me.columnBKhYekta = New Global.System.Data.DataColumn("BKhYekta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhYekta)
            ' BTak and BJoft are Booleans that default to False but remain nullable, so code that
            ' writes DBNull into them is accepted.
            Me.columnBTak = New Global.System.Data.DataColumn("BTak", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTak)
            Me.columnBJoft = New Global.System.Data.DataColumn("BJoft", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBJoft)
            Me.columnBBarnamehNashodeh = New Global.System.Data.DataColumn("BBarnamehNashodeh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBBarnamehNashodeh)
            Me.columnBTakhsis = New Global.System.Data.DataColumn("BTakhsis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsis)
            ' AvarezSeller and AvarezBuyer are Double, while the price columns are Decimal. Binary
            ' floating point cannot hold most decimal fractions exactly; 0.1 + 0.2 gives
            ' 0.30000000000000004. Any value computed from these needs rounding before it is
            ' compared with or stored beside a Decimal amount.
            Me.columnAvarezSeller = New Global.System.Data.DataColumn("AvarezSeller", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezSeller)
            Me.columnAvarezBuyer = New Global.System.Data.DataColumn("AvarezBuyer", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezBuyer)
            ' HamlCode and CompanyCode are Integers defaulting to 0. PrintDesc is an unbounded
            ' String with no default.
            Me.columnHamlCode = New Global.System.Data.DataColumn("HamlCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlCode)
            Me.columnCompanyCode = New Global.System.Data.DataColumn("CompanyCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyCode)
            Me.columnPrintDesc = New Global.System.Data.DataColumn("PrintDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintDesc)
            ' FactorLazem, Status and TaghirStatus are Integers, and each later defaults to 0.
            Me.columnFactorLazem = New Global.System.Data.DataColumn("FactorLazem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorLazem)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnTaghirStatus = New Global.System.Data.DataColumn("TaghirStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaghirStatus)
            ' VizTotalID, VizControlID, VizDetailID1 and VizDetailID2 repeat the four-ID shape of
            ' the Order, Buyer and Seller groups, and VizValue is the Decimal that goes with them.
            ' VizValue is the last column added, so its ordinal is one less than Columns.Count.
            Me.columnVizTotalID = New Global.System.Data.DataColumn("VizTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizTotalID)
            Me.columnVizControlID = New Global.System.Data.DataColumn("VizControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizControlID)
            Me.columnVizDetailID1 = New Global.System.Data.DataColumn("VizDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizDetailID1)
            Me.columnVizDetailID2 = New Global.System.Data.DataColumn("VizDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizDetailID2)
            Me.columnVizValue = New Global.System.Data.DataColumn("VizValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizValue)
            ' The last argument True makes this unique constraint the table's primary key. That
            ' lets Rows.Find look a row up by its ID, and adding a second row with an ID already
            ' present throws ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' New rows are numbered automatically from the seed with the default step of 1: the
            ' first row added gets 10000000, the next 10000001, and so on.
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            ' ID is also made non-nullable, read-only and unique, so code must not try to set it
            ' by hand; each new row takes its value from the auto-increment numbering above.
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            ' Default values are copied into a row when it is created with NewRow, so they decide
            ' what an untouched field holds. Changing a default changes what every new row starts
            ' with, and leaves rows already in the table unchanged.
            Me.columnNumber.DefaultValue = CType(0,Long)
            Me.columnOrderTotalID.DefaultValue = CType(0,Long)
            Me.columnOrderControlID.DefaultValue = CType(0,Long)
            Me.columnOrderDetailID1.DefaultValue = CType(0,Long)
            Me.columnOrderDetailID2.DefaultValue = CType(0,Long)
            Me.columnType.DefaultValue = CType(0,Long)
            ' Source defaults to one space rather than an empty string. String.IsNullOrEmpty
            ' returns False for it, so a blank test must trim first.
            Me.columnSource.DefaultValue = " "
            ' MaxLength is enforced on assignment. Setting Source to a 101-character string throws
            ' ArgumentException instead of truncating the text, so callers must shorten input
            ' themselves.
            Me.columnSource.MaxLength = 100
            Me.columnBuyerTotalID.DefaultValue = CType(0,Long)
            Me.columnBuyerControlID.DefaultValue = CType(0,Long)
            Me.columnBuyerDetailID1.DefaultValue = CType(0,Long)
            Me.columnBuyerDetailID2.DefaultValue = CType(0,Long)
            Me.columnSellerTotalID.DefaultValue = CType(0,Long)
            Me.columnSellerControlID.DefaultValue = CType(0,Long)
            Me.columnSellerDetailID1.DefaultValue = CType(0,Long)
            Me.columnSellerDetailID2.DefaultValue = CType(0,Long)
            ' Request, together with SellPrice and BuyPrice below, is non-nullable with a default
            ' of 0. New rows always start with a usable number in these columns, and DBNull is
            ' rejected.
            Me.columnRequest.AllowDBNull = false
            Me.columnRequest.DefaultValue = CType(0,Decimal)
            Me.columnRequestUnit.DefaultValue = CType(0,Long)
            Me.columnRequestText.DefaultValue = " "
            Me.columnRequestText.MaxLength = 100
            ' ControlA is non-nullable with a False default. ControlB, ControlC and ControlD
            ' repeat the same two settings.
            Me.columnControlA.AllowDBNull = false
            Me.columnControlA.DefaultValue = CType(false,Boolean)
            Me.columnControlB.AllowDBNull = false
            Me.columnControlB.DefaultValue = CType(false,Boolean)
            Me.columnControlC.AllowDBNull = false
            Me.columnControlC.DefaultValue = CType(false,Boolean)
            Me.columnControlD.AllowDBNull = false
            Me.columnControlD.DefaultValue = CType(false,Boolean)
            Me.columnSellType.DefaultValue = CType(0,Integer)
            Me.columnSellTime.DefaultValue = CType(0,Integer)
            Me.columnSellPrice.AllowDBNull = false
            Me.columnSellPrice.DefaultValue = CType(0,Decimal)
            Me.columnBuyType.DefaultValue = CType(0,Integer)
            Me.columnBuyTime.DefaultValue = CType(0,Integer)
            Me.columnBuyPrice.AllowDBNull = false
            Me.columnBuyPrice.DefaultValue = CType(0,Decimal)
            Me.columnCity.DefaultValue = " "
            Me.columnCity.MaxLength = 50
            Me.columnDestination.DefaultValue = " "
            Me.columnDestination.MaxLength = 100
            Me.columnAddress.DefaultValue = " "
            Me.columnAddress.MaxLength = 250
            Me.columnDocItemID.DefaultValue = CType(0,Long)
            Me.columnDocItemRelationID.DefaultValue = CType(0,Integer)
            Me.columnDocItemType.DefaultValue = CType(0,Integer)
            Me.columnDescription.DefaultValue = " "
            Me.columnDescription.MaxLength = 3000
            ' UpdateDate is non-nullable but gets no DefaultValue, so the caller has to fill it on
            ' every new row before adding it to the table.
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            ' Updater defaults to 1 rather than 0, so a row created without setting Updater
            ' records 1 in that column.
            Me.columnUpdater.DefaultValue = CType(1,Long)
            Me.columnTrailer.AllowDBNull = false
            Me.columnTrailer.DefaultValue = CType(false,Boolean)
            Me.columnPrintCount.DefaultValue = CType(0,Integer)
            Me.columnProfitType.DefaultValue = CType(0,Short)
            Me.columnAddDescriptionToDoc.DefaultValue = CType(false,Boolean)
            Me.columnBuyerRef.DefaultValue = CType(0,Long)
            Me.columnBuyerPaid.DefaultValue = CType(false,Boolean)
            Me.columnSellerPaid.DefaultValue = CType(false,Boolean)
            Me.columnIsPermanent.DefaultValue = CType(false,Boolean)
            ' This True default is the one Boolean default that differs from all the False
            ' defaults around it.
            Me.columnAddDestinitionToDoc.DefaultValue = CType(true,Boolean)
            Me.columnMelliCode.DefaultValue = " "
            ' Tel and Barbari get only a length limit: 50 and 100 characters. Without a default
            ' they start as DBNull, and longer values throw on assignment.
            Me.columnTel.MaxLength = 50
            Me.columnBarbari.MaxLength = 100
            Me.columnWareOutID.DefaultValue = CType(0,Long)
            ' The default is written as a ULong so that it has the same type as the WareInID
            ' column; WareOutID above uses a Long 0.
            Me.columnWareInID.DefaultValue = CType(0,ULong)
            Me.columnPostalCode.DefaultValue = " "
            Me.columnPostalCode.MaxLength = 10
            Me.columnFinancialCode.DefaultValue = " "
            Me.columnFinancialCode.MaxLength = 20
            Me.columnWareOrderID.DefaultValue = CType(0,Long)
            ' These three Booleans are made non-nullable, but none of them gets a DefaultValue. A
            ' new row starts with DBNull in each and cannot be added until all three hold True or
            ' False.
            Me.columnIsFalsi.AllowDBNull = false
            Me.columnZir5Darsad.AllowDBNull = false
            Me.columnHaghAmalKari.AllowDBNull = false
            ' CityCode is limited to 7 characters and has no default. DestCode, which shares its
            ' caption, allows 12 characters and defaults to an empty string.
            Me.columnCityCode.MaxLength = 7
            ' Only the caption changes here; the column is still named and indexed as DestCode.
            Me.columnDestCode.Caption = "CityCode"
            Me.columnDestCode.DefaultValue = CType("",String)
            Me.columnDestCode.MaxLength = 12
            ' MoreStr0 to MoreStr9 each get an empty-string default and a 500-character limit,
            ' applied one column at a time through MoreStr9.
            Me.columnMoreStr0.DefaultValue = CType("",String)
            Me.columnMoreStr0.MaxLength = 500
            Me.columnMoreStr1.DefaultValue = CType("",String)
            Me.columnMoreStr1.MaxLength = 500
            Me.columnMoreStr2.DefaultValue = CType("",String)
            Me.columnMoreStr2.MaxLength = 500
            Me.columnMoreStr3.DefaultValue = CType("",String)
            Me.columnMoreStr3.MaxLength = 500
            Me.columnMoreStr4.DefaultValue = CType("",String)
            Me.columnMoreStr4.MaxLength = 500
            Me.columnMoreStr5.DefaultValue = CType("",String)
            Me.columnMoreStr5.MaxLength = 500
            Me.columnMoreStr6.DefaultValue = CType("",String)
            Me.columnMoreStr6.MaxLength = 500
            Me.columnMoreStr7.DefaultValue = CType("",String)
            Me.columnMoreStr7.MaxLength = 500
            Me.columnMoreStr8.DefaultValue = CType("",String)
            Me.columnMoreStr8.MaxLength = 500
            Me.columnMoreStr9.DefaultValue = CType("",String)
            Me.columnMoreStr9.MaxLength = 500
            ' Each MoreNum column defaults to the text "0" with a 30-character limit, so a new
            ' row's MoreNum values parse to zero without a null check.
            Me.columnMoreNum0.DefaultValue = "0"
            Me.columnMoreNum0.MaxLength = 30
            Me.columnMoreNum1.DefaultValue = "0"
            Me.columnMoreNum1.MaxLength = 30
            Me.columnMoreNum2.DefaultValue = "0"
            Me.columnMoreNum2.MaxLength = 30
            Me.columnMoreNum3.DefaultValue = "0"
            Me.columnMoreNum3.MaxLength = 30
            Me.columnMoreNum4.DefaultValue = "0"
            Me.columnMoreNum4.MaxLength = 30
            Me.columnMoreNum5.DefaultValue = "0"
            Me.columnMoreNum5.MaxLength = 30
            Me.columnMoreNum6.DefaultValue = "0"
            Me.columnMoreNum6.MaxLength = 30
            Me.columnMoreNum7.DefaultValue = "0"
            Me.columnMoreNum7.MaxLength = 30
            Me.columnMoreNum8.DefaultValue = "0"
            Me.columnMoreNum8.MaxLength = 30
            Me.columnMoreNum9.DefaultValue = "0"
            Me.columnMoreNum9.MaxLength = 30
            ' MoreFlags defaults to 0, so bit tests on it need no DBNull check in new rows, unlike
            ' Flags.
            Me.columnMoreFlags.DefaultValue = CType(0,Long)
            ' Cottage defaults to an empty string, not a single space, and holds at most 10
            ' characters.
            Me.columnCottage.DefaultValue = ""
            Me.columnCottage.MaxLength = 10
            Me.columnBuyerCostCenter.DefaultValue = CType(0,Long)
            Me.columnBuyerProject.DefaultValue = CType(0,Long)
            Me.columnSellerCostCenter.DefaultValue = CType(0,Long)
            Me.columnSellerProject.DefaultValue = CType(0,Long)
            ' The String columns starting with B get empty defaults and individual limits, for
            ' example BShivPardakht 10 characters, BShenArzeh 20 and BKhAddress 250. The Integer
            ' and Decimal columns among them default to 0.
            Me.columnBPeygiri.DefaultValue = CType("",String)
            Me.columnBPeygiri.MaxLength = 15
            Me.columnBOstan.DefaultValue = CType(0,Integer)
            Me.columnBShahr.DefaultValue = CType(0,Integer)
            Me.columnBPardakhti.DefaultValue = CType(0,Decimal)
            Me.columnBKhShomHesab.DefaultValue = CType("",String)
            Me.columnBKhShomHesab.MaxLength = 25
            Me.columnBShivPardakht.DefaultValue = CType("",String)
            Me.columnBShivPardakht.MaxLength = 10
            Me.columnBShenArzeh.DefaultValue = CType("",String)
            Me.columnBShenArzeh.MaxLength = 20
            Me.columnBKhShenasMelli.DefaultValue = CType("",String)
            ' BKhShenasMelli allows 11 characters and BKhCodePosti 10; a value one character
            ' longer makes the assignment throw ArgumentException.
            Me.columnBKhShenasMelli.MaxLength = 11
            Me.columnBKhCodePosti.DefaultValue = CType("",String)
            Me.columnBKhCodePosti.MaxLength = 10
            Me.columnBKhAddress.DefaultValue = CType("",String)
            Me.columnBKhAddress.MaxLength = 250
            Me.columnBShenVariz.DefaultValue = CType("",String)
            Me.columnBShenVariz.MaxLength = 15
            Me.columnBKhMobile.DefaultValue = CType("",String)
            Me.columnBKhMobile.MaxLength = 50
            Me.columnBKhYekta.DefaultValue = CType("",String)
            Me.columnBKhYekta.MaxLength = 15
            ' BTak and BJoft default to False. BBarnamehNashodeh defaults to a Decimal 0, and
            ' BTakhsis to an empty string of at most 15 characters.
            Me.columnBTak.DefaultValue = CType(false,Boolean)
            Me.columnBJoft.DefaultValue = CType(false,Boolean)
            Me.columnBBarnamehNashodeh.DefaultValue = CType(0,Decimal)
            Me.columnBTakhsis.DefaultValue = CType("",String)
            Me.columnBTakhsis.MaxLength = 15
            ' Both Double columns default to 0.0. Any fractional amount assigned to them is stored
            ' as a binary floating-point value.
            Me.columnAvarezSeller.DefaultValue = CType(0,Double)
            Me.columnAvarezBuyer.DefaultValue = CType(0,Double)
            ' HamlCode, CompanyCode, FactorLazem, Status and TaghirStatus all default to an
            ' Integer 0, so a new row starts with 0 in every one of them.
            Me.columnHamlCode.DefaultValue = CType(0,Integer)
            Me.columnCompanyCode.DefaultValue = CType(0,Integer)
            Me.columnFactorLazem.DefaultValue = CType(0,Integer)
            Me.columnStatus.DefaultValue = CType(0,Integer)
            Me.columnTaghirStatus.DefaultValue = CType(0,Integer)
            ' The four Viz ID columns default to 0, matching the Order, Buyer and Seller ID
            ' groups.
            Me.columnVizTotalID.DefaultValue = CType(0,Long)
            Me.columnVizControlID.DefaultValue = CType(0,Long)
            Me.columnVizDetailID1.DefaultValue = CType(0,Long)
            Me.columnVizDetailID2.DefaultValue = CType(0,Long)
            ' VizValue defaults to a Decimal 0. Its default is the last setting InitClass applies;
            ' columns not given a default anywhere above start as DBNull in every new row.
            Me.columnVizValue.DefaultValue = CType(0,Decimal)
        End Sub
        
    End Class
    
End Class
