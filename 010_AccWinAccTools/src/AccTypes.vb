''' <summary>
''' Gathers the shared codes of the accounting tools: fixed SQL list fragments for warehouse
''' document kinds, one predicate on factor types, and enums whose integers name books, cheque
''' states, reports, factors, warehouse movements, codes and committees. Nothing here holds state.
''' Many enums give several names to one value, and some continue implicit numbering after an
''' explicit value or reference a member declared later, so a member's number must be worked out
''' from its neighbours before anything is changed. The numeric warehouse fragments use
''' WarehouseType values, and the enums after the class describe bits of a user's access fields.
''' </summary>
<AttributeUsage(AttributeTargets.All, Inherited:=True, AllowMultiple:=False), CLSCompliant(True)> Public Class AccTypes
    ''' <summary>
    ''' Read as WarehouseType values these are Input, Initial, OutReturn, AmaniOurReturn,
    ''' AmaniOther, InTolidReturn, SellReturnOld and SellReturn; with WareTypeOutputs they split 0
    ''' to 13, 120 and 121 between them, and 122 to 132 are in neither list.
    ''' </summary>
    Public Shared ReadOnly Property WareTypeInputs() As String
        Get
            Return "(0,2,4,6,7,10,13,121)"
        End Get
    End Property
    ''' <summary>
    ''' A parenthesised list of N-prefixed Unicode literals whose quotes are doubled, so it reads as
    ''' valid SQL only once placed inside another single-quoted string, where each doubled quote
    ''' stands for one.
    ''' </summary>
    Public Shared ReadOnly Property WareStrTypeInputs() As String
        Get
            Return "(N''رسيد'',N''اول دوره'',N''انتقالی به'',N''ب مصرف'',N''ب اماني ما'',N''اماني ديگران'',N''ب توليد'',N''ب فروش'')"
        End Get
    End Property
    ''' <summary>
    ''' Read as WarehouseType values these are Output, InReturn, AmaniOur, AmaniOtherReturn,
    ''' InTolid, SellOut, MoveFrom and MoveTo; no number appears in both lists.
    ''' </summary>
    Public Shared ReadOnly Property WareTypeOutputs() As String
        Get
            Return "(1,3,5,8,9,11,12,120)"
        End Get
    End Property
    Public Shared ReadOnly Property WareStrTypeOutputs() As String
        Get
            Return "(N''حواله'',N''ب خريد'', N''اماني ما'',N''ب اماني ديگران'', N''توليد'',N''حواله فروش'',N''انتقالی از'')"
        End Get
    End Property
    Public Enum SmallListTypes
        ''' <summary>
        ''' Units is set to 1 and the next ten members count on implicitly, so ProdPacking is 11;
        ''' inserting a member before it shifts every value up to ProdPacking, while PishFactor
        ''' onward are fixed.
        ''' </summary>
        Units = 1
        OrderTypes
        Other
        DocItemDescrption
        City
        Country
        ProdOperation
        ProdTypes
        ProdPhysic
        ProdBase
        ProdPacking
        PishFactor = 20
        Factor = 21
        FactorOther = 24
        SellFactor = 25
        FactorA5 = 27
        FactorOtherA5 = 30
        TaxUnits = 101
        Arz = 202
        Unit = 203
    End Enum
    Public Enum ChequeStatus
        Normal
        Cashed
        WaitToCash
        Returned
        CashedReturned
        All = 255
        NotRecive = 256
        Passed = 257
        Register = 258
        RegisterUnConfirm = 259
        ReturnedCheque = 260
        UnCashed = 261
        UnCashedBackReceived = 262
        havale = 263
        varizShodeh = 264
    End Enum
    Public Enum BookType
        ''' <summary>
        ''' None is -1, so Ledger through Journal are 0 to 4; BalanceBook and BkTarazKol are also 0
        ''' and BkTarazMo to BkTarazTaInTa are 1 to 3, so Enum.ToString may give any of the names
        ''' sharing a value.
        ''' </summary>
        None = -1
        Ledger
        Control
        Detail1
        Detail2
        Journal
        ''' <summary>
        ''' Acc takes 49 from TransferBook, declared further down; likewise Ana is 16, BookTemp 17
        ''' and Gen 48, so renumbering those targets also moves these aliases.
        ''' </summary>
        Acc = TransferBook
        Ana = DetailBook
        BalanceBook = 0
        BkTarazKol = 0
        BkTarazMo = 1
        BkTarazTa = 2
        BkTarazTaInTa = 3
        BookTemp = DetailBook1
        ControlBook = 13
        Controls = 14
        Detail = 15
        DetailBook = 16
        DetailBook1 = 17
        DetailBook2 = 18
        DetailBook3 = 19
        Detaile = 20
        Details1 = 21
        Details2 = 22
        Gen = TotalBook
        JozeAvval = 24
        JozeChaharom = 25
        JozeDovom = 26
        JozeSevom = 27
        Jrn = Journal
        Kol = 29
        KolAndMoeen = 30
        Level1 = 31
        Level2 = 32
        Level3 = 33
        Level4 = 34
        Level5 = 35
        MoeenBalanceBook = 1
        MoeenBook = 37
        Moein = 38
        SanadTafsilBook = 39
        Shop = 40
        Tafsili1 = 41
        Tafsili2 = 42
        Tafsili2BalanceBook = 3
        TafsiliBalanceBook = 2
        TafsiliBook1 = 45
        TafsiliBook2 = 46
        Total = 47
        TotalBook = 48
        TransferBook = 49
    End Enum
    Public Enum AccSellectType
        ''' <summary>
        ''' Only Full, Control, Detail1 and Detail2 are distinct (0 to 3); every other name is 0, so
        ''' a test for None or All is also true for Full.
        ''' </summary>
        Full
        Control
        Detail1
        Detail2
        Account = Full
        All = Full
        None = Full
        Normal = Full
        Sellect = Full
        Total = Full
    End Enum
    Public Enum AccType
        AccTypePayable
        AccTypeReceivable
        AccTypePerson
        AccTypeCompany
        AccTypeWarehouse
        AccTypePayment
        POSBarCode = 6
    End Enum
    Public Enum ChickenReportType
        ''' <summary>
        ''' List to ByOrder are 0 to 10 here and in SellFactorReportType, but FactorReportType gives
        ''' the same names other numbers (List 14, Address 13, ByOrder 31), so a value cannot be
        ''' carried across those enums as a number.
        ''' </summary>
        List
        Address
        CancelList
        Barnameh
        Trucks
        Documented
        List2
        Form1
        Form2
        Dirkard
        ByOrder
    End Enum
    Public Enum SellFactorReportType
        List
        Address
        CancelList
        Barnameh
        Trucks
        Documented
        List2
        Form1
        Form2
        Dirkard
        ByOrder
        Daily
        Vizitor
        FormMore
        List3
        FVencherName2 = 15
        FactorTrucksse = 16
        SellFactorDetail = 17
    End Enum
    Public Enum FactorReportType
        FactorList
        ReturnList
        PishList
        FactorByOrder
        FactorByPerson
        ReturnByOrder
        ReturnByPerson
        PishByOrder
        PishByPerson
        FactorSummary
        ReturnSummary
        PishSummary
        ByPersonOrder
        Address
        List
        CancelList
        Barnameh
        Trucks
        KharidList
        KharidByOrder
        KharidByPerson
        KharidSummary
        KharidReturnList
        KharidReturnByOrder
        KharidReturnByPerson
        KharidReturnSummary
        KharidGheirRasmiList
        KharidGheirRasmiByOrder
        KharidGheirRasmiByPerson
        KharidGheirRasmiSummary
        FactorOrderList
        ByOrder = 31
        ByPerson = 32
        FactorBook = 33
        FisforushiGheirKala = 34
    End Enum
    Public Enum SellFactorStatisticType
        List
    End Enum
    Public Enum SellFactorBenefitType
        List
    End Enum
    Public Enum SellFactorSummaryType
        fstSeller
        fstBuyer
        fstOrder
        fstSource
        fstAllSeller
        fstAllBuyer
        fstAllOrder
        fstAllSource
        Buy = 8
        BuyerSeller = 9
        Sell = 10
        SellerBuyer = 11
    End Enum
    Public Enum ChequeAccountType
        InCredit
        InOwner
        OutDebit
    End Enum
    Public Enum CodeTypes
        AccCode
        IranCode
        BarCode
        StandardCode
        AccountFull = 4
        All = 5
        Avali = 6
        Detail1 = 7
        IDAccount = 8
        ''' <summary>
        ''' ModulCode skips 9; Ignore, None, Normal and Default all equal AccCode (0) and UserCode
        ''' equals IranCode (1).
        ''' </summary>
        Ignore = AccCode
        ModulCode = 10
        None = AccCode
        Normal = AccCode
        [Default] = AccCode
        UserCode = IranCode
    End Enum
    ''' <summary>
    ''' The committee type a picker lists; ctNone lists every account. The names newer callers
    ''' use for a filter-less picker (All, AllNone, Normal, Default and the class filters this version has
    ''' no committee type for) stand for ctNone.
    ''' </summary>
    Public Enum CommitteeType1
        ctNone
        [Nothing] = ctNone
        ''' <summary>
        ''' Numbering resumes from Nothing, which is 0, so ctCredit is 1 and ctFound 8.
        ''' </summary>
        ctCredit
        ctDebit
        ctIncome
        ctOutcome
        ctSpecial
        ctAgreement
        ctWarehouser
        ctFound
        AccClass_CommitteeID1 = ctNone
        All = ctNone
        AllNone = ctNone
        None = ctNone
        Normal = ctNone
        [Default] = ctNone
        PayableAccount = ctNone
    End Enum
    Public Enum CommitteeType2
        ctNone
        ctDaraeeJari
        ctDaraeeSabetMashhood
        ctDaraeeNamashhood
        ctDaraeeSarmayeBoland
        ctDaraeeSayer
        ctBedehiJari
        ctBedehiBoland
        ctHoghooghSahamdaran
        ctForoshVaDaramad
        ctHazinehTolid
        ctHazinehKhadamat
        ctHazinehEdari
        ctHazinehTozi
        ctHazinehMali
        ctHazinehSayer
        ctEntezami
        ctEntezamiTaraf
        ctGaradadha
        ctGeymatTamamShodeh
    End Enum
    Public Enum WarehouseType
        Input
        Output
        Initial
        InReturn
        OutReturn
        AmaniOur
        AmaniOurReturn
        AmaniOther
        AmaniOtherReturn
        InTolid
        InTolidReturn
        SellOut
        MoveFrom
        SellReturnOld
        ''' <summary>
        ''' MoveTo restarts the numbering at 120, so SellReturn is 121 and 14 to 119 are unused;
        ''' these are the values the WareType lists above use.
        ''' </summary>
        MoveTo = 120
        SellReturn
        InWarehouseDocument = 122
        IncreaseDecrease = 123
        Ordering = 124
        OutWarehouseDocument = 125
        Points_Reward = 126
        Primary = 127
        PurchaseFactor = 128
        ReturnFromSales = 129
        ReturnFromTransfer = 130
        StartInventory = 131
        Transfer = 132
    End Enum
    Public Enum WarehouseReport
        ''' <summary>
        ''' Book and Balance take 0 and 1, so Input to SellOut sit two above their WarehouseType
        ''' namesakes (Input is 2 here, 0 there), and Move and SellReturn (14, 15) match no
        ''' WarehouseType value of the same meaning.
        ''' </summary>
        Book
        Balance
        Input
        Output
        Initial
        InReturn
        OutReturn
        AmaniOur
        AmaniOurReturn
        AmaniOther
        AmaniOtherReturn
        InTolid
        InTolidReturn
        SellOut
        Move
        SellReturn
        Balance8Col
    End Enum
    Public Enum FactorType
        PishFactor
        Factor
        FactorReturn
        PishFrosh
        GheirRasmi
        SellAndBuy
        SellAndBuyPish
        SellAndBuyGheir
        Kharid
        KharidReturn
        KharidGheirRasmi
        ''' <summary>
        ''' Ebtal starts a separate range at 1000; each later name either takes the next number, up
        ''' to 1015, or aliases one of the eleven base kinds, such as Buy and BuyFactor for Kharid
        ''' (8).
        ''' </summary>
        Ebtal = 1000
        AfterSell = 1001
        Back = 1002
        BackSell = FactorReturn
        BackwardBuy = KharidReturn
        BarAvordRalrator = 1003
        Buy = Kharid
        BuyBargasht = KharidReturn
        BuyEstelahi = 1004
        BuyFactor = Kharid
        Buy_pre = 1005
        BuyerStockIn = 1006
        Ersali = 1007
        ForoshReal = 1008
        ForoshVirtual = 1009
        OrderRalrator = 1010
        Order_Bank = 1011
        OtherSell = 1012
        Pish = PishFactor
        Pre = PishFactor
        PreFac = PishFactor
        [Return] = FactorReturn
        Sale = Factor
        Sefaresh = 1013
        Sell = Factor
        SellFactor = Factor
        SellReturnReal = FactorReturn
        SellerDetail = 1014
        WebOrder = 1015
    End Enum
    Public Shared ReadOnly Property SaveableFactorType(Type As AccTypes.FactorType) As Boolean
        Get
            ' False only for SellAndBuy (5), SellAndBuyPish (6) and SellAndBuyGheir (7); every
            ' other value, aliases and undefined numbers included, gives True, for example Buy,
            ' which is Kharid (8).
            Return (Type <> AccTypes.FactorType.SellAndBuy AndAlso Type <> AccTypes.FactorType.SellAndBuyGheir AndAlso Type <> AccTypes.FactorType.SellAndBuyPish)
        End Get
    End Property
    ''' <summary>
    ''' Values of AccAccount.AccType: the account type a picker lists.
    ''' </summary>
    Public Enum AccTebleTypes
        AccWare = AccType.AccTypeWarehouse
    End Enum
    ''' <summary>
    ''' Values of AccAccount.SelectionLevel that pick one level of the chart (11 to 14).
    ''' </summary>
    Public Enum SelectionLevelType
        TotalLevel = 11
    End Enum
    ''' <summary>
    ''' Uses the same 11 to 14 range as SelectionLevelType, so Group equals TotalLevel.
    ''' </summary>
    Public Enum AccountLevel
        Group = 11
        Moein = 12
        Tafzili = 13
        TafziliTafsili = 14
    End Enum
    Public Enum AccListType
        Real
    End Enum
End Class

''' <summary>
''' The print rights of the books in a user's Reports access field.
''' </summary>
Public Enum AccBasicAccess As Long
    ''' <summary>
    ''' Each right is the print bit of one book pair in AccessPermission: PrintGenBook equals Print,
    ''' PrintAccBook Printv2, PrintAnaBook Printv3, PrintTemp Print_DetailBook_v4 and PrintJournal
    ''' PrintJournal.
    ''' </summary>
    PrintGenBook = 2
    PrintAccBook = 8
    PrintAnaBook = 32
    PrintTemp = 128
    PrintJournal = 512
End Enum

''' <summary>
''' The show and print rights of the books in a user's Reports access field, one pair of bits a
''' book: general, control, detail, detail in detail and journal.
''' </summary>
Public Enum AccessPermission As Long
    ''' <summary>
    ''' Each book uses the next two bits, show below print; a field of 12 (4 Or 8) grants show and
    ''' print for the second book only, tested as (field And Printv2) &lt;&gt; 0.
    ''' </summary>
    Show = 1
    Print = 2
    Showv2 = 4
    Printv2 = 8
    Showv3 = 16
    Printv3 = 32
    Show_DetailBook_v4 = 64
    Print_DetailBook_v4 = 128
    ShowJournal = 256
    PrintJournal = 512
End Enum

''' <summary>
''' Rights in a user's Document access field: Search, the right to look documents up, is its
''' view bit (Security.AccessLev.View).
''' </summary>
Public Enum DocumentAccess As Long
    Search = Security.AccessLev.View
End Enum
