' Declares the settings types that AccConfigurationValues carries: structures for window layout,
' cheque printing, e-mail, SMS, background, POS, documents, cheques and invoices, plus the enums
' that give their fields allowed values. Most of the structures only hold fields, and the logic
' sits in three places. SMSValue.IsValid maps the digits of a string to other characters and looks
' the result up in Valids. FactorValues packs many Boolean options into one Long bit field behind
' paired get/set properties, picks a watermark option per FactorType, and chooses between two tax
' UIDs from the web-service text. Because all of these are structures, assignment copies them, so
' a change made on a copy does not reach the original.
Imports AccWin.AccTools.Lib
Imports AccWin.AccTools.AccTypes
Imports AccData.AccDataSet
Imports System.Drawing
Imports System.Windows.Forms
Imports Tools
Imports Telerik.WinControls.Themes
Imports System.Drawing.Drawing2D

Partial Public Class AccConfigurationValues

    ''' <summary>
    ''' Layout of the main window: its FormWindowState and the width and hidden state of the right
    ''' panel. A new instance is Normal state, width 0 and not hidden.
    ''' </summary>
    Public Structure MainValues
        Public WindowState As FormWindowState
        Public RightPanleWidth As Integer
        Public RightPanleHide As Boolean
    End Structure

    ''' <summary>
    ''' Bit flags for cheque printing. The Invert members use bits 0 to 7 and the Show members use
    ''' bits 8 to 16. For example, ShowDate Or ShowValue Or Landscape is 256 + 4096 + 2097152 =
    ''' 2101504, and each option is tested with And.
    ''' </summary>
    <FlagsAttribute()> Public Enum ChequePrintFlag
        None = 0
        InvertDate = 1
        InvertDateStr = 2
        InvertOwner = 4
        InvertValue = 8
        InvertValueLat = 16
        InvertValueStr = 32
        InvertValueToman = 64
        InvertDescription = 128
        ShowDate = 256
        ShowDateStr = 512
        ShowOwner = 1024
        ShowReply = 2048
        ShowValue = 4096
        ShowValueLat = 8192
        ShowValueStr = 16384
        ShowValueToman = 32768
        ShowDescription = 65536
        ''' <summary>
        ''' The values jump from 65536 to 1048576, so bits 17 to 19 are free. A new flag can take
        ''' one of them without moving any existing value.
        ''' </summary>
        KeepRight = 1048576
        Landscape = 2097152
        TomanInRial = 4194304
    End Enum

    ''' <summary>
    ''' Print settings for each printable part of a cheque: a Font, a color and, for some parts, a
    ''' filler string. Whether a part is drawn at all is decided by the bits in Flags, not by these
    ''' fields.
    ''' </summary>
    Public Structure ChequePrintValue
        Public DateStrFont As Font
        Public DateFont As Font
        Public ValueStrFont As Font
        Public OwnerFont As Font
        Public ReplyFont As Font
        Public ValueFont As Font
        Public ValueLatFont As Font
        Public ValueTomanFont As Font
        Public DescriptionFont As Font
        ''' <summary>
        ''' Colors are kept as Integer rather than Color, so they must be converted wherever a brush
        ''' or pen is built from them.
        ''' </summary>
        Public DateStrColor As Integer
        Public DateColor As Integer
        Public ValueStrColor As Integer
        Public OwnerColor As Integer
        Public ReplyColor As Integer
        Public ValueColor As Integer
        Public ValueLatColor As Integer
        Public ValueTomanColor As Integer
        Public DescriptionColor As Integer
        ''' <summary>
        ''' Only five parts have a filler string. Date, description and toman text have none.
        ''' </summary>
        Public ValueStrFiller As String
        Public OwnerFiller As String
        Public ReplyFiller As String
        Public ValueFiller As String
        Public ValueLatFiller As String
        ''' <summary>
        ''' DateFormat is an Integer code, not a format string. The meaning of each code lives with
        ''' whatever reads it.
        ''' </summary>
        Public DateFormat As Integer
        Public HideCentury As Boolean
        Public IsSayyad As Boolean
        Public Move2Right As Integer
        Public Move2Down As Integer
        ''' <summary>
        ''' The two DontRepeat switches exist only for the owner text and the value text.
        ''' </summary>
        Public OwnerDontRepeat As Boolean
        Public ValueStrDontRepeat As Boolean
        ''' <summary>
        ''' Combined ChequePrintFlag bits for this cheque layout. A new instance has None (0), so
        ''' nothing is shown or inverted until bits are set.
        ''' </summary>
        Public Flags As ChequePrintFlag
    End Structure

    ''' <summary>
    ''' Account settings for mail: the POP3 and SMTP server names with their own ports, credentials,
    ''' SSL and a timeout. Ports and timeout start at 0 in a new instance, so callers must fill them
    ''' before use.
    ''' </summary>
    Public Structure EmailValue
        Public EMail As String
        Public Name As String
        Public POP3 As String
        Public SMTP As String
        Public UserName As String
        Public Password As String
        ''' <summary>
        ''' SavePassword is stored beside Password but is not applied inside this structure. Whoever
        ''' persists the value must honour it.
        ''' </summary>
        Public SavePassword As Boolean
        Public PortPop3 As Integer
        Public PortSMTP As Integer
        Public UseSSL As Boolean
        Public LoginOnSend As Boolean
        Public Timeout As Integer
    End Structure

    ''' <summary>
    ''' SMS sending settings: credentials, a line number, message templates, contact lists and
    ''' schedule switches. IsValid checks a string against Valids.
    ''' </summary>
    Public Structure SMSValue
        Public Valids As String
        Public UserName As String
        Public Password As String
        Public LineNumber As Long
        Public TextTemplate As String
        Public TextLastMsg As String
        ''' <summary>
        ''' ExceptionList and SendOnlyList are plain strings. UseException and UseSendOnly below
        ''' decide whether each list is applied.
        ''' </summary>
        Public ExceptionList As String
        Public SendOnlyList As String
        Public SampleText As String
        ''' <summary>
        ''' MinDebit is a Decimal threshold. A new instance has 0.
        ''' </summary>
        Public MinDebit As Decimal
        Public SavePassword As Boolean
        Public SendOnSave As Boolean
        Public SendDailyIfChange As Boolean
        Public SendDaily As Boolean
        Public SendPersons As Boolean
        Public SendCompany As Boolean
        ''' <summary>
        ''' SendTime is nullable. Nothing means no time has been chosen, and that is also the value
        ''' in a new instance.
        ''' </summary>
        Public SendTime As Date?
        ''' <summary>
        ''' Seven Boolean schedule switches, SendShanbeh through SendJome, each read separately;
        ''' there is no single day mask.
        ''' </summary>
        Public SendShanbeh As Boolean
        Public SendYekSh As Boolean
        Public SendDoSh As Boolean
        Public SendSeSh As Boolean
        Public SendCharSh As Boolean
        Public SendPanjSh As Boolean
        Public SendJome As Boolean
        Public UseSendOnly As Boolean
        Public UseException As Boolean
        ''' <summary>
        ''' Returns True when the digit-mapped form of UN, wrapped in percent signs, occurs anywhere
        ''' in Valids. Any character other than 0 to 9 passes through unchanged.
        ''' </summary>
        Public Function IsValid(UN As String) As Boolean
            Dim S = UN
            ' None of the replacement characters is a digit, so no later Replace can touch an
            ' earlier result. The order of the ten calls therefore does not affect the output.
            S = S.Replace("0", "+")
            S = S.Replace("1", "*")
            S = S.Replace("2", "b")
            S = S.Replace("3", "e")
            S = S.Replace("4", "h")
            S = S.Replace("5", "k")
            S = S.Replace("6", "n")
            S = S.Replace("7", "q")
            S = S.Replace("8", "u")
            S = S.Replace("9", "x")
            ' For UN = "2019" the mapped text is "b+*x", and the method searches Valids for
            ' "%b+*x%". The percent delimiters stop a short entry from matching inside a longer
            ' one.
            Return Me.Valids.IndexOf("%" & S & "%") >= 0
        End Function
    End Structure

    ''' <summary>
    ''' None is 0, so a new SystemBackgrounVisuals has no background until Type is set.
    ''' </summary>
    Public Enum SystemBackgrounTypes
        None
        Color
        Picture
    End Enum

    ''' <summary>
    ''' Background settings. Color1, Color2 and Mode describe a two-color LinearGradientMode fill
    ''' for the Color type. PicturePath, SizeMode and UseRandomPicture are for the Picture type. All
    ''' fields are stored whatever Type is.
    ''' </summary>
    Public Structure SystemBackgrounVisuals
        Public Type As SystemBackgrounTypes
        Public Color1 As Integer
        Public Color2 As Integer
        Public Mode As LinearGradientMode
        Public PicturePath As String
        Public SizeMode As PictureBoxSizeMode
        Public UseRandomPicture As Boolean
        Public ColorStatus As Boolean
    End Structure

    ''' <summary>
    ''' Twelve text slots named F1 to F12, held as separate fields rather than an array, so code
    ''' that loops over them must name each one.
    ''' </summary>
    Public Structure QuickTextInfo
        Public F1 As String
        Public F2 As String
        Public F3 As String
        Public F4 As String
        Public F5 As String
        Public F6 As String
        Public F7 As String
        Public F8 As String
        Public F9 As String
        Public F10 As String
        Public F11 As String
        Public F12 As String
    End Structure

    ''' <summary>
    ''' Implicit values 0 to 4 in declaration order. Inserting a member in the middle changes the
    ''' numbers of every member after it.
    ''' </summary>
    Public Enum SellingArticlesTypes
        FourArticle
        DetailedFourArticle
        DetailedThreeArticle
        Detailed2SellArticle
        Detailed2BuyArticle
    End Enum

    ''' <summary>
    ''' Point-of-sale settings: nine posting accounts, code and value length rules, discount values,
    ''' receipt notes and a set of print switches.
    ''' </summary>
    Public Structure POSValues
        Public CashAccount As Account
        Public DiscontAccount As Account
        Public AvarezAccount As Account
        Public AddAccount As Account
        Public BankAccount As Account
        Public BankPOSAccount As Account
        Public MissedAccount As Account
        Public OutAccount As Account
        Public SellAccount As Account
        Public DocGeneration As WarehouseDocGenerationTypes
        Public SellerName As String
        Public POSLogoFile As String
        ''' <summary>
        ''' HundredDiscont and HundredValue are stored as a pair and are not tied together inside
        ''' this structure.
        ''' </summary>
        Public HundredDiscont As Boolean
        Public HundredValue As Integer
        Public POSName As String
        ''' <summary>
        ''' CodeLen, ValueLen and FixedLen are Integer lengths whose use depends on FixedDecimal and
        ''' on whatever code parses the input.
        ''' </summary>
        Public CodeLen As Integer
        Public FixedDecimal As Boolean
        Public ValueLen As Integer
        Public FixedLen As Integer
        Public POSDiscription As String
        Public POSDiscont As Integer
        Public AvarezPercent As Integer
        Public UseCode As CodeTypes
        ''' <summary>
        ''' The ShowPay* switches are separate from the matching PrintPay* switches, so what is
        ''' shown on screen and what is printed can differ.
        ''' </summary>
        Public ShowPayAsRial As Boolean
        Public ShowPayLetterAsRial As Boolean
        Public PrintCodeType As CodeTypes
        ''' <summary>
        ''' Three numbered notes and a closing note, each held as free text.
        ''' </summary>
        Public Note1 As String
        Public Note2 As String
        Public Note3 As String
        Public NoteEnd As String
        Public PrintCode As Boolean
        Public PrintNetPrice As Boolean
        Public PrintRequest As Boolean
        Public PrintTitle As Boolean
        Public PrintTotalPrice As Boolean
        Public PrintUnit As Boolean
        Public PrintPayAsRial As Boolean
        Public PrintPayLetterAsRial As Boolean
        Public PrintPayAsType As Boolean
        Public PrintPayLetterAsType As Boolean
        Public PrintPayableInRectangle As Boolean
        Public PrintPayableInAlphabetRectangle As Boolean
    End Structure

    ''' <summary>
    ''' Holds only whether the sell and buy form opens in advanced mode.
    ''' </summary>
    Public Structure DocSellAndBuyValues
        Public InAdvancedMode As Boolean
    End Structure

    ''' <summary>
    ''' Size is stored as a Point rather than a Size. The readers of this value decide which
    ''' coordinate is which.
    ''' </summary>
    Public Structure AccSelectValues
        Public Size As Point
    End Structure

    Public Structure AccListValues
        Public Size As Point
        Public ShowColor As Boolean
        Public SearchAnywhere As Boolean
    End Structure

    ''' <summary>
    ''' Splitter position between two panes, held as an Integer top offset. The next two structures
    ''' hold the same kind of value for other pane pairs.
    ''' </summary>
    Public Structure AccControl2DetailRelationValues
        Public SplitTop As Integer
    End Structure

    Public Structure AccTotal2ControlRelationValues
        Public SplitTop As Integer
    End Structure

    Public Structure AccDetail2DetailRelationValues
        Public SplitTop As Integer
    End Structure

    ''' <summary>
    ''' This structure and the seven after it each remember a single window Location as a Point, one
    ''' for each dialog.
    ''' </summary>
    Public Structure AccListFilterValues
        Public Location As Point
    End Structure

    Public Structure AccListRowDetailValues
        Public Location As Point
    End Structure

    Public Structure AccWarehouseInfoValues
        Public Location As Point
    End Structure

    Public Structure AccPersonInfoValues
        Public Location As Point
    End Structure

    Public Structure AccListPrintFilterValues
        Public Location As Point
    End Structure

    Public Structure SelectCommitteeValues
        Public Location As Point
    End Structure

    Public Structure DefineCommitteeFilterValues
        Public Location As Point
    End Structure

    Public Structure DefineTotalFilterValues
        Public Location As Point
    End Structure

    ''' <summary>
    ''' One color rule: an Integer type code, an Integer time and an Integer color. No access
    ''' modifier is given, unlike most neighbouring structures.
    ''' </summary>
    Structure SellAndBuyColors
        Public Type As Integer
        Public Time As Integer
        Public Color As Integer
    End Structure

    ''' <summary>
    ''' Display options for sell and buy lists. Exactly nine rules are held in fixed fields
    ''' DisplayColors01 to DisplayColors09, so supporting a tenth means adding a field and every
    ''' place that reads them.
    ''' </summary>
    Public Structure SellAndBuyValues

        Public ColorizeF9 As Boolean
        Public UseGhafas As Boolean
        Public ColorizeFactor As Boolean

        ''' <summary>
        ''' Color used when no rule applies, stored as an Integer like the rule colors.
        ''' </summary>
        Public DefaultDisplayColor As Integer

        Public DisplayColors01 As SellAndBuyColors
        Public DisplayColors02 As SellAndBuyColors
        Public DisplayColors03 As SellAndBuyColors
        Public DisplayColors04 As SellAndBuyColors
        Public DisplayColors05 As SellAndBuyColors
        Public DisplayColors06 As SellAndBuyColors
        Public DisplayColors07 As SellAndBuyColors
        Public DisplayColors08 As SellAndBuyColors
        Public DisplayColors09 As SellAndBuyColors
    End Structure

    ''' <summary>
    ''' Normal, Shoe and Carton take the implicit values 0, 1 and 2, and the explicit numbers from
    ''' ABCD = 3 continue that sequence. Inserting an implicit member before ABCD would collide with
    ''' the value 3.
    ''' </summary>
    Public Enum SellingTypes
        Normal
        Shoe
        Carton
        ABCD = 3
        Hard = 4
        Kharidari = 5
        LHW = 6
        SizeSelling = 7
        Soft = 8
        Tolid = 9
        Unit = 10
        ZowjInUnit = 11
        Zowjkol = 12
        tedadi = 13
        vaznSize = 14
    End Enum

    ''' <summary>
    ''' Settings for one trade type: display switches, day counts, base weight and price steps, and
    ''' buy and sell pricing rules.
    ''' </summary>
    Public Structure ChickenType
        Public ShowRequestInText As Boolean
        Public ChangesDocAsTruckDateChanged As Boolean
        Public CanChangeSendDate As Boolean
        Public Decimals As Integer
        ''' <summary>
        ''' MaxAddressLenght is an Integer limit that goes with the WarningOnAddressLengh switch.
        ''' Nothing here enforces it.
        ''' </summary>
        Public MaxAddressLenght As Integer
        Public WarningOnAddressLengh As Boolean
        Public GetEndDate As Boolean
        Public SetSellBuyTypeByEndDate As Boolean
        Public AddressByMelliCode As Boolean
        Public ShowOrderDateInTrucks As Boolean
        Public ShowSellPriceInTrucks As Boolean
        Public ShowSellTypeInTrucks As Boolean
        Public EditByListDays As Integer
        Public DailyTaskDays As Integer
        Public UseBasePrice As Boolean
        Public ShowDateType As Integer
        Public CreateDocType As Integer
        ''' <summary>
        ''' BaseWeight, BasePrice, WeightUp and PriceUp are Decimal values kept together. MeanMin
        ''' and MeanMax form a range whose order is not checked here.
        ''' </summary>
        Public BaseWeight As Decimal
        Public BasePrice As Decimal
        Public WeightUp As Decimal
        Public PriceUp As Decimal
        Public MeanMin As Decimal
        Public MeanMax As Decimal
        Public BaseBuyPriceDay As Decimal

        ''' <summary>
        ''' Each pricing rule is a triple: an IsFix switch, a Fix amount and a Percent amount. Both
        ''' amounts are stored whatever the switch says, so the reader picks one by the switch. The
        ''' same triple repeats for Variz and Month and again on the sell side.
        ''' </summary>
        Public Buy10DayIsFix As Boolean
        Public Buy10DayFix As Decimal
        Public Buy10DayPercent As Decimal

        Public BuyVarizIsFix As Boolean
        Public BuyVarizFix As Decimal
        Public BuyVarizPercent As Decimal

        Public BuyMonthIsFix As Boolean
        Public BuyMonthFix As Decimal
        Public BuyMonthPercent As Decimal

        Public BaseSellPriceDay As Decimal

        Public Sell10DayIsFix As Boolean
        Public Sell10DayFix As Decimal
        Public Sell10DayPercent As Decimal

        Public SellVarizIsFix As Boolean
        Public SellVarizFix As Decimal
        Public SellVarizPercent As Decimal

        Public SellMonthIsFix As Boolean
        Public SellMonthFix As Decimal
        Public SellMonthPercent As Decimal

        ''' <summary>
        ''' Description templates for the generated buy, sell and Haml documents.
        ''' </summary>
        Public DocDecBuy As String
        Public DocDecSell As String
        Public DocDecHaml As String
        Public AutoCalculate As Boolean
        ''' <summary>
        ''' Account used for truck sales, of the Account type from the imported libraries.
        ''' </summary>
        Public SellTruckAcc As Account

        Public NewByDailyList As Boolean
        Public FormTypeSimple As Boolean
        Public UseAllCitys As Boolean
        Public KoshtarDays As Integer
    End Structure

    ''' <summary>
    ''' Defaults for accounting documents: display switches, three signature captions, a default
    ''' cost center and project, and the IDSets that restrict their totals.
    ''' </summary>
    Public Structure DefDocumentValues
        Public ShowDocBackground As Boolean
        Public MoveToLastItemOnEnter As Boolean
        Public MoveToLastItemOnReload As Boolean
        Public ShowActiveMultiline As Boolean
        Public ShowNotes As Boolean
        Public UseLastDocDate As Boolean
        Public PrintCodeColumn As Boolean
        Public DocUseUserFonts As Boolean
        Public Sign1 As String
        Public Sign2 As String
        Public Sign3 As String
        Public CostCenter As String
        Public Project As String
        Public ShowCostCenter As Boolean
        Public ShowProject As Boolean
        ''' <summary>
        ''' CostCenterTotals and ProjectTotals are IDSets. Their filtering meaning is defined by
        ''' that type, not here.
        ''' </summary>
        Public CostCenterTotals As IDSets
        Public ProjectTotals As IDSets
    End Structure

    ''' <summary>
    ''' Cheque handling defaults: a list period, black and yellow name lists, description templates
    ''' per direction and kind, totals filters and four posting accounts.
    ''' </summary>
    Public Structure ChequeValues
        Public ChequeListDefaultTime As Integer
        ''' <summary>
        ''' BlackList and YellowList are single strings. EnforceBlackList decides whether the black
        ''' list blocks or only warns.
        ''' </summary>
        Public BlackList As String
        Public YellowList As String
        Public EnforceBlackList As Boolean
        Public AddNamesMultiInCheques As Boolean
        Public AddNamesMultiOutCheques As Boolean
        Public PrintReciptAsList As Boolean
        Public CashBuilding As Boolean
        Public DescOutCash As String
        Public DescInCash As String
        Public DescOutPaya As String
        Public DescInPaya As String
        Public DescOutCheque As String
        Public DescInCheque As String
        Public PayTotals As IDSets
        Public RecTotals As IDSets
        Public SandoghAccount As Account
        Public DaryaftAccount As Account
        Public PardakhtAccount As Account
        Public KarmozdAccount As Account
        Public Karmozdkhodkar As Boolean
    End Structure

    ''' <summary>
    ''' Flag options for printing a buyer's remainder. Print is bit 0 and the placement and summing
    ''' choices are higher bits, so several can be combined. For example, Print Or Last is 5.
    ''' </summary>
    <FlagsAttribute()> Public Enum PrintBuyerRemainderTypes
        None = 0
        Print = 1
        First = 2
        Last = 4
        Alone = 8
        SumCurrent = 16
    End Enum

    ''' <summary>
    ''' LastLevel and Full take implicit values 1 and 2, and KodHesabKol and No continue explicitly
    ''' at 3 and 4.
    ''' </summary>
    Public Enum FactorPrintCodeType
        None
        LastLevel
        Full
        KodHesabKol = 3
        No = 4
    End Enum

    ''' <summary>
    ''' Standard is 0 and StandardOnForm is 1, with explicit values 2 to 5 after them. New members
    ''' should keep that sequence so that stored numbers stay stable.
    ''' </summary>
    Public Enum FactorFormatType
        Standard
        StandardOnForm
        Darman = 2
        Dovom = 3
        Iranian = 4
        Yek = 5
    End Enum

    ''' <summary>
    ''' Two groups with near-identical names are separate values: AccCode to BarCode are 0 to 3, and
    ''' the underscored names are 4 to 7. AccCode and Acc_Code therefore never compare equal.
    ''' </summary>
    Public Enum PrintCodeTypeStruct
        AccCode
        IranCode
        StandardCode
        BarCode
        Acc_Code = 4
        Bar_Code = 5
        Iran_Code = 6
        Standard_Code = 7
    End Enum

    ''' <summary>
    ''' Invoice (factor) settings: names, percentages, images, print switches, accounts, tax service
    ''' data and a Long bit field. The bit field is reached through Boolean properties and through
    ''' ShowWatermakImage and ShowWatermakText. As a structure, every copy carries its own Flags.
    ''' </summary>
    Public Structure FactorValues
        Public DocGeneration As WarehouseDocGenerationTypes
        Public Use2Unit As Boolean
        Public SellerName As String
        Public FactorName As String
        Public PishFactorName As String
        Public FactorReturnName As String
        Public FactorGheiRasmiName As String
        Public KharidName As String
        Public FactorPishFroshName As String
        Public KharidReturnName As String
        Public KharidGheirRasmiName As String
        Public BuyerEmailName As String
        Public BuyerSiteName As String
        Public SellerEmailName As String
        Public SellerSiteName As String
        ''' <summary>
        ''' Discount, Avarez, Maliat and Haml percentages are Double values. Nothing here limits
        ''' their range.
        ''' </summary>
        Public FactorDiscont As Double
        Public PishDiscont As Double
        Public AvarezPercent As Double
        Public MaliatPercent As Double
        Public AvarezAfterDiscont As Boolean
        Public HamlPercent As Double
        Public FactorLogoFile As String
        ''' <summary>
        ''' Each image is held both as a file path and as a Byte array. The two are not kept in step
        ''' by this structure.
        ''' </summary>
        Public FactorLogoImg As Byte()
        Public FactorHeaderFile As String
        Public FactorWatermarkFile As String
        Public HeaderImg As Byte()
        Public WatermarkImg As Byte()
        Public BuyerSignFile As String
        Public BuyerSignImg As Byte()
        Public SellerSignFile As String
        Public SellerSignImg As Byte()
        Public SellerInRight As Boolean
        Public CanChangeTotal As Boolean
        Public GetTotalOnly As Boolean
        Public FactorDiscription As String
        Public PishDiscription As String
        Public ReturnDiscription As String
        Public FactorFormat As FactorFormatType
        Public PrintAccCode As FactorPrintCodeType
        Public PrintCodeType As PrintCodeTypeStruct
        Public PrintFullPage As Boolean
        Public PrintForDarman As Boolean
        Public PrintAutoRowHeight As Boolean
        Public PrintA4andA5 As Boolean
        ''' <summary>
        ''' A combination of PrintBuyerRemainderTypes bits, not a single choice.
        ''' </summary>
        Public PrintBuyerRemainder As PrintBuyerRemainderTypes
        Public BuyerSign As String
        Public SellerSign As String
        Public PrintSellerLogo As Boolean
        Public PrintSeller As Boolean
        Public PrintSellerName As Boolean
        Public PrintSellerAccNo As Boolean
        Public PrintSellerAddress As Boolean
        Public PrintSellerTel As Boolean
        Public PrintSellerFax As Boolean
        Public PrintSellerEmail As Boolean
        Public PrintUserNumber As Boolean
        Public DebitAccount As Account
        Public DiscontAccount As Account
        Public AvarezAccount As Account
        Public HamlAccount As Account
        Public PrePaymentAccount As Account
        ''' <summary>
        ''' When DebitAccountIsVariable is set, DebitAccount acts only as a default. That choice is
        ''' made by the code that posts invoices.
        ''' </summary>
        Public DebitAccountIsVariable As Boolean
        Public WarehouseID As Long
        Public EditByListDays As Integer
        Public UseNewTax As Boolean
        Public UniqueUnit As Boolean
        Public UseCode As CodeTypes
        Public ShowAccList As Boolean
        Public NewOrderLoop As Boolean
        Public CreateSellOut As Boolean
        Public CheckWarehouse As Boolean
        Public CheckWarehouseStop As Boolean
        Public RepeatOrderWarning As Boolean

        ''' <summary>
        ''' The enum is a Long because values from WateImgPish (2147483648) upward do not fit in a
        ''' 32-bit Integer. Bits 3 and 15 (values 8 and 32768) are unassigned.
        ''' </summary>
        <Flags()> Enum FactorFlags As Long
            None = 0
            WareStopFactor = 1
            WareStopGheirRasmi = 2
            WareStopPishFactor = 4
            CreateDocsOnSave = 16
            CreateWareOutOnSave = 32
            ShowPrePayment = 64
            TrimLastDash = 128
            TrimLastBraces = 256
            PrintSignBox = 512
            RoundVat = 1024
            AvarezZero = 2048
            ShowSignAllPage = 4096
            ShowSumAllPage = 8192
            HardToken = 16384
            WatermarkFactor = 65536
            WatermarkGheir = 131072
            WatermarkPish = 262144
            WatermarkBarghast = 524288
            WarehouseRemDisctinct = 1048576
            WatermarkKharid = 2097152
            WatermarkKharidBarghast = 4194304
            WatermarkKharidGheir = 8388608
            PrintLastTitle = 16777216
            TaxSendType2 = 33554432
            TaxSendNaghdi = 67108864
            TaxSendNoneExport = 134217728
            SkipMaliat = 268435456

            ''' <summary>
            ''' Image watermark bits, one per invoice kind, matching the text watermark bits above.
            ''' They are used by ShowWatermakImage.
            ''' </summary>
            WateImgFactor = 536870912
            WateImgGheir = 1073741824
            WateImgPish = 2147483648
            WateImgBarghast = 4294967296
            WateImgKharid = 8589934592
            WateImgKharidBarghast = 17179869184
            WateImgKharidGheir = 34359738368

            ''' <summary>
            ''' The highest bits are print switches. PrintTaxs is 2^38, so adding flags later has
            ''' room left up to bit 62.
            ''' </summary>
            PrintSum = 68719476736
            PrintFormNums = 137438953472
            PrintTaxs = 274877906944

        End Enum
        ''' <summary>
        ''' Private storage for every FactorFlags option. It is read and written only through
        ''' GetFlags, SetFlags and FlagsValue, and a new structure has None (0), so every flag
        ''' property starts as False.
        ''' </summary>
        Private Flags As FactorFlags
        ''' <summary>
        ''' True only when every bit of Flag is set. For example, with Flags = 5, GetFlags(4) gives
        ''' 5 And 4 = 4, which is True, while GetFlags(2) gives 0, which is False.
        ''' </summary>
        Private Function GetFlags(Flag As FactorFlags) As Boolean
            Return (Flags And Flag) = Flag
        End Function
        ''' <summary>
        ''' Turns the given bits on with Or, or turns them off when Value is False. Any other bits
        ''' are left unchanged.
        ''' </summary>
        Private Sub SetFlags(Flag As FactorFlags, Value As Boolean)
            If Value Then
                Flags = Flags Or Flag
            ElseIf (Flags And Flag) = Flag Then
                ' Xor clears the bits only because the check above found them all set. Without
                ' that check, clearing an unset flag would switch it on; for example, Flags = 1
                ' with Flag = 2 would become 3.
                Flags = Flags Xor Flag
            End If
        End Sub

        ''' <summary>
        ''' Reads or replaces the whole bit set in one step, so it suits loading and saving the
        ''' options as a single Long. Setting it overwrites every Boolean flag property at once.
        ''' </summary>
        Property FlagsValue As FactorFlags
            Get
                Return Flags
            End Get
            Set(value As FactorFlags)
                Flags = value
            End Set
        End Property

        ''' <summary>
        ''' Each Boolean property from here on maps one FactorFlags bit through GetFlags and
        ''' SetFlags. Setting one property changes only its own bit.
        ''' </summary>
        Property WareStopFactor As Boolean
            Get
                Return GetFlags(FactorFlags.WareStopFactor)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WareStopFactor, value)
            End Set
        End Property

        Property WareStopGheirRasmi As Boolean
            Get
                Return GetFlags(FactorFlags.WareStopGheirRasmi)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WareStopGheirRasmi, value)
            End Set
        End Property

        Property WareStopPishFactor As Boolean
            Get
                Return GetFlags(FactorFlags.WareStopPishFactor)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WareStopPishFactor, value)
            End Set
        End Property

        Property CreateDocsOnSave As Boolean
            Get
                Return GetFlags(FactorFlags.CreateDocsOnSave)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.CreateDocsOnSave, value)
            End Set
        End Property

        Property CreateWareOutOnSave As Boolean
            Get
                Return GetFlags(FactorFlags.CreateWareOutOnSave)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.CreateWareOutOnSave, value)
            End Set
        End Property

        Property ShowPrePayment As Boolean
            Get
                Return GetFlags(FactorFlags.ShowPrePayment)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.ShowPrePayment, value)
            End Set
        End Property

        Property TrimLastDash As Boolean
            Get
                Return GetFlags(FactorFlags.TrimLastDash)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.TrimLastDash, value)
            End Set
        End Property

        Property TrimLastBraces As Boolean
            Get
                Return GetFlags(FactorFlags.TrimLastBraces)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.TrimLastBraces, value)
            End Set
        End Property

        Property PrintSignBox As Boolean
            Get
                Return GetFlags(FactorFlags.PrintSignBox)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.PrintSignBox, value)
            End Set
        End Property

        Property RoundVat As Boolean
            Get
                Return GetFlags(FactorFlags.RoundVat)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.RoundVat, value)
            End Set
        End Property

        Property AvarezZero As Boolean
            Get
                Return GetFlags(FactorFlags.AvarezZero)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.AvarezZero, value)
            End Set
        End Property

        ''' <summary>
        ''' SkipMaliat uses bit 28 even though it is declared here among the lower bits. The order
        ''' of the properties does not matter, only the enum value.
        ''' </summary>
        Property SkipMaliat As Boolean
            Get
                Return GetFlags(FactorFlags.SkipMaliat)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.SkipMaliat, value)
            End Set
        End Property

        Property ShowSignAllPage As Boolean
            Get
                Return GetFlags(FactorFlags.ShowSignAllPage)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.ShowSignAllPage, value)
            End Set
        End Property

        Property ShowSumAllPage As Boolean
            Get
                Return GetFlags(FactorFlags.ShowSumAllPage)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.ShowSumAllPage, value)
            End Set
        End Property

        Property HardToken As Boolean
            Get
                Return GetFlags(FactorFlags.HardToken)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.HardToken, value)
            End Set
        End Property

        Property WatermarkFactor As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkFactor)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkFactor, value)
            End Set
        End Property

        Property WatermarkGheir As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkGheir)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkGheir, value)
            End Set
        End Property

        Property WatermarkPish As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkPish)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkPish, value)
            End Set
        End Property
        Property WatermarkBarghast As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkBarghast)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkBarghast, value)
            End Set
        End Property

        Property WatermarkKharid As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkKharid)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkKharid, value)
            End Set
        End Property
        Property WatermarkKharidBarghast As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkKharidBarghast)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkKharidBarghast, value)
            End Set
        End Property
        Property WatermarkKharidGheir As Boolean
            Get
                Return GetFlags(FactorFlags.WatermarkKharidGheir)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WatermarkKharidGheir, value)
            End Set
        End Property

        Property PrintSum As Boolean
            Get
                Return GetFlags(FactorFlags.PrintSum)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.PrintSum, value)
            End Set
        End Property
        Property PrintFormNums As Boolean
            Get
                Return GetFlags(FactorFlags.PrintFormNums)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.PrintFormNums, value)
            End Set
        End Property
        Property PrintTaxs As Boolean
            Get
                Return GetFlags(FactorFlags.PrintTaxs)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.PrintTaxs, value)
            End Set
        End Property

        ''' <summary>
        ''' Default indexed property, so callers can write values(type). It returns the image
        ''' watermark switch for the given invoice kind. A kind not listed leaves the Get without a
        ''' Return, so the Boolean default False comes back.
        ''' </summary>
        Default ReadOnly Property ShowWatermakImage(Type As FactorType) As Boolean
            Get
                Select Case Type
                    Case FactorType.Factor
                        Return WateImgFactor
                    Case FactorType.FactorReturn
                        Return WateImgBarghast
                    ' Both of these kinds share the WateImgPish bit, so they cannot be set apart.
                    Case FactorType.PishFactor, FactorType.PishFrosh
                        Return WateImgPish
                    Case FactorType.GheirRasmi
                        Return WateImgGheir
                    Case FactorType.Kharid
                        Return WateImgKharid
                    Case FactorType.KharidGheirRasmi
                        Return WateImgKharidGheir
                    Case FactorType.KharidReturn
                        Return WateImgKharidBarghast
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Same mapping as ShowWatermakImage but for the text watermark bits. Unlike the image
        ''' version, it has a fallback branch.
        ''' </summary>
        ReadOnly Property ShowWatermakText(Type As FactorType) As Boolean
            Get
                Select Case Type
                    Case FactorType.Factor
                        Return WatermarkFactor
                    Case FactorType.FactorReturn
                        Return WatermarkBarghast
                    Case FactorType.PishFactor, FactorType.PishFrosh
                        Return WatermarkPish
                    Case FactorType.GheirRasmi
                        Return WatermarkGheir
                    Case FactorType.Kharid
                        Return WatermarkKharid
                    Case FactorType.KharidGheirRasmi
                        Return WatermarkKharidGheir
                    Case FactorType.KharidReturn
                        Return WatermarkKharidBarghast
                    ' A kind not listed falls back to the WatermarkFactor setting instead of
                    ' False.
                    Case Else
                        Return WatermarkFactor
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Seven WateImg properties, one per FactorFlags image bit, follow the same GetFlags and
        ''' SetFlags pattern as the text watermark switches.
        ''' </summary>
        Property WateImgFactor As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgFactor)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgFactor, value)
            End Set
        End Property

        Property WateImgGheir As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgGheir)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgGheir, value)
            End Set
        End Property

        Property WateImgPish As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgPish)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgPish, value)
            End Set
        End Property
        Property WateImgBarghast As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgBarghast)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgBarghast, value)
            End Set
        End Property

        Property WateImgKharid As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgKharid)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgKharid, value)
            End Set
        End Property
        Property WateImgKharidBarghast As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgKharidBarghast)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgKharidBarghast, value)
            End Set
        End Property
        Property WateImgKharidGheir As Boolean
            Get
                Return GetFlags(FactorFlags.WateImgKharidGheir)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WateImgKharidGheir, value)
            End Set
        End Property
        ''' <summary>
        ''' WarehouseRemDisctinct is bit 20, placed between the text and image watermark bits in the
        ''' enum.
        ''' </summary>
        Property WarehouseRemDisctinct As Boolean
            Get
                Return GetFlags(FactorFlags.WarehouseRemDisctinct)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.WarehouseRemDisctinct, value)
            End Set
        End Property

        Property PrintLastTitle As Boolean
            Get
                Return GetFlags(FactorFlags.PrintLastTitle)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.PrintLastTitle, value)
            End Set
        End Property

        ''' <summary>
        ''' The three TaxSend switches are independent bits. Nothing here stops several of them
        ''' being set together.
        ''' </summary>
        Property TaxSendType2 As Boolean
            Get
                Return GetFlags(FactorFlags.TaxSendType2)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.TaxSendType2, value)
            End Set
        End Property

        Property TaxSendNaghdi As Boolean
            Get
                Return GetFlags(FactorFlags.TaxSendNaghdi)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.TaxSendNaghdi, value)
            End Set
        End Property

        Property TaxSendNoneExport As Boolean
            Get
                Return GetFlags(FactorFlags.TaxSendNoneExport)
            End Get
            Set(value As Boolean)
                SetFlags(FactorFlags.TaxSendNoneExport, value)
            End Set
        End Property

        ''' <summary>
        ''' Plain fields resume after the flag properties. They are stored directly in the structure
        ''' and are not part of Flags.
        ''' </summary>
        Public SellingType As SellingTypes
        Public ZowjText As String
        Public DimentionText As String
        Public MainUnitText As String
        Public WidthText As String
        Public HeightText As String
        Public LenghtText As String
        Public ValueText As String
        Public TitleText As String
        Public QRCode As String
        Public PrintRial As Boolean
        Public GenDocForGeneratedByWare As Boolean
        Public SyncDateByDoc As Boolean
        Public DetailText As String
        Public SumBuyerText As String
        Public DiscontText As String
        Public HamlText As String
        Public MaliatText As String
        Public PrePayText As String
        Public PrintRecForNumbers As Boolean
        Public PrintRecForAccNo As Boolean
        Public PrintRecForPostCode As Boolean
        Public PrintRecForID As Boolean
        ''' <summary>
        ''' PrintRecCorners is an Integer setting for the printed rectangles enabled by the four
        ''' PrintRecFor switches above it.
        ''' </summary>
        Public PrintRecCorners As Integer
        Public NumberLen As Integer
        Public ShowOft As Boolean
        Public PrintSellerBuyerAlone As Boolean
        Public FixedAccForDocs As Boolean
        Public FixedAccount As Account
        Public PrintBuyerRemDebitText As String
        Public PrintBuyerRemCreditText As String
        Public FactorRightText As String
        ''' <summary>
        ''' Decimals is an Integer count kept per invoice setup, separate from the Decimals field in
        ''' ChickenType.
        ''' </summary>
        Public Decimals As Integer
        ''' <summary>
        ''' OrderTotals, VizitorTotals and BuyerTotals are IDSets filters, like the totals sets in
        ''' the document and cheque settings.
        ''' </summary>
        Public OrderTotals As IDSets
        Public VizitorTotals As IDSets
        Public BuyerTotals As IDSets
        Public OrderByCode As Boolean
        Public ShowPakaging As Boolean
        Public UseLastDate As Boolean
        Public ShowVisitor As Boolean

        ''' <summary>
        ''' LastSellType is stored as an Integer rather than a SellingTypes value.
        ''' </summary>
        Public LastSellType As Integer
        Public WarehouseNo As Integer
        ''' <summary>
        ''' Tax service settings: the service address text, an order ID, two UIDs, a private key and
        ''' a token ID. ActiveTaxUID chooses between the two UIDs.
        ''' </summary>
        Public TaxWebService As String
        Public TaxOrderID As String
        Public TaxUID As String
        Public TaxPrivateKey As String
        Public TokenID As String
        Public SandTaxUID As String
        ''' <summary>
        ''' Gives SandTaxUID when TaxWebService contains "SAND" in any letter case, and TaxUID
        ''' otherwise. Changing the service text therefore switches which UID callers get, without
        ''' touching either UID field.
        ''' </summary>
        Public ReadOnly Property ActiveTaxUID As String
            Get
                ' ToUpper makes the test case-insensitive, so "sand", "Sand" and "SAND" all select
                ' SandTaxUID.
                If Me.TaxWebService.ToUpper.Contains("SAND") Then
                    Return Me.SandTaxUID
                Else
                    Return Me.TaxUID
                End If
            End Get
        End Property
        ''' <summary>
        ''' Watermark size, transparency and angle are Integer values. No range is enforced here.
        ''' </summary>
        Public WatermarkSize As Integer
        Public WatermarkTransparency As Integer
        Public WatermarkDegre As Integer
        Public TaxUnit As Long
        Public CreditAccount As Account

        ''' <summary>
        ''' Buy-side posting accounts that parallel the sell-side discount, Avarez, Haml and
        ''' prepayment accounts above, so buy invoices can post to different accounts.
        ''' </summary>
        Public BuyDiscontAccount As Account
        Public BuyAvarezAccount As Account
        Public BuyHamlAccount As Account
        Public BuyPrePaymentAccount As Account

        ''' <summary>
        ''' Buy-side description templates for the normal, other and return kinds, paralleling
        ''' FactorDiscription, PishDiscription and ReturnDiscription.
        ''' </summary>
        Public BuyDiscription As String
        Public BuyOtherDescription As String
        Public BuyReturnDescription As String

        ''' <summary>
        ''' Buy-side caption texts that parallel DetailText through PrePayText, so printed buy
        ''' invoices can use their own labels.
        ''' </summary>
        Public BuyDetailText As String
        Public BuySumBuyerText As String
        Public BuyMaliatText As String
        Public BuyDiscontText As String
        Public BuyHamlText As String
        Public BuyPrePayText As String
        ''' <summary>
        ''' Document generation mode for buy invoices, kept apart from DocGeneration, which sits at
        ''' the top of this structure.
        ''' </summary>
        Public BuyDocGeneration As WarehouseDocGenerationTypes
    End Structure

End Class
