' Defines the layout data for printing a factor. ActiveItems gives each printable element an
' identifying number. FactorDefinitionType stores each element's rectangle along with the detail
' column widths, fonts, images, brushes and date options. FactorPrintFlags packs the optional
' parts to show into one bit set. RowComparer orders detail rows by reading the sort string of the
' rows' own table view, so its result follows whatever sort was last set on that view.
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls

Partial Public Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad
    ''' <summary>
    ''' Members run from 0 to 103 with no gaps or repeats, so a value fits a 104-entry array or a
    ''' range check of 0 to 103. Most labels sit right before the value they caption, so Lbl plus
    ''' one gives its value where both exist.
    ''' </summary>
    Public Enum ActiveItems

        ''' <summary>
        ''' Zero is the default of an uninitialised ActiveItems variable, so None is what such a
        ''' variable holds until it is set.
        ''' </summary>
        None = 0

        Margin = 1

        Logo = 2

        Title = 3

        NumberLbl = 4
        Number = 5

        DateOfLbl = 6
        DateOf = 7

        TaxStatusLbl = 8
        TaxStatus = 9

        TaxidLbl = 10
        Taxid = 11

        IrTaxidLbl = 12
        IrTaxid = 13

        IrTaxNumLbl = 14
        IrTaxNum = 15

        TaxRefLbl = 16
        TaxRef = 17

        TaxFormTypeLbl = 18
        TaxFormType = 19

        TolidAzLbl = 20
        TolidAz = 21

        TolidLbl = 22
        Tolid = 23


        ''' <summary>
        ''' Seller and Buyer are block items with their own rectangles (SellerLoc, BuyerLoc),
        ''' separate from the label and value items that follow them.
        ''' </summary>
        Seller = 24

        SellerTitlelbl = 25
        SellerTitle = 26

        SellerName = 27

        SellerFinancialCodeLbl = 28
        SellerFinancialCode = 29

        SellerAddressLbl = 30
        SellerAddress = 31

        SellerTelLbl = 32
        SellerTel = 33

        SellerFaxLbl = 34
        SellerFax = 35

        SellerEmailLbl = 36
        SellerEmail = 37

        SellerWebLbl = 38
        SellerWeb = 39

        SellerShenasLbl = 40
        SellerShenas = 41

        SellerPostiLbl = 42
        SellerPosti = 43


        Buyer = 44

        BuyerTitleLbl = 45
        BuyerTitle = 46

        BuyerName = 47

        BuyerFinancialCodeLbl = 48
        BuyerFinancialCode = 49

        BuyerAddressLbl = 50
        BuyerAddress = 51

        BuyerTelLbl = 52
        BuyerTel = 53

        BuyerFaxLbl = 54
        BuyerFax = 55

        BuyerEmailLbl = 56
        BuyerEmail = 57

        BuyerWebLbl = 58
        BuyerWeb = 59

        BuyerShenasLbl = 60
        BuyerShenas = 61

        BuyerPostiLbl = 62
        BuyerPosti = 63


        ''' <summary>
        ''' From here on some members name a height or a line width instead of a rectangle, matching
        ''' the Integer fields of FactorDefinitionType.
        ''' </summary>
        DetailTitleHeight = 64
        ItemHeight = 65

        GrandTotalLine = 66
        MaliatAvarezLine = 67
        DiscontTotalLine = 68
        DiscontLine = 69
        TotalPriceLine = 70
        NetPriceLine = 71

        UnitLine = 72
        ZowjKolLine = 73
        ZowjInUnitLine = 74
        WidthLine = 75
        LenghtLine = 76
        HeighLine = 77
        ValueLine = 78
        DescriptionLine = 79
        Summary = 80
        SumLine = 81

        SumLbl = 82
        Sum = 83

        DiscontLbl = 84
        Discont = 85

        DiscontTotalLbl = 86
        DiscontTotal = 87

        AvarezLbl = 88
        Avarez = 89

        HamlLbl = 90
        Haml = 91

        PayableLbl = 92
        Payable = 93

        SellTypeLbl = 94
        ValueSum = 95
        SellType = 96
        PayableAlphabet = 97

        DescriptionLbl = 98
        Description = 99

        SellerSign = 100
        BuyerSign = 101

        PrePayLbl = 102
        PrePay = 103

    End Enum

    ''' <summary>
    ''' Because this is a Structure, assigning it copies the rectangles and integers. Font,
    ''' SolidBrush and Byte() fields are reference types, so copies share those objects, and
    ''' disposing a font through one copy affects every copy.
    ''' </summary>
    Public Structure FactorDefinitionType
        ''' <summary>
        ''' The flag values used here reach 67108864 (2^26), below Integer's limit of 2^31 - 1, so a
        ''' FactorPrintFlags value converts into this Integer without overflow.
        ''' </summary>
        Public ShowFlag As Integer
        ''' <summary>
        ''' A default-initialised structure leaves every Rectangle at zero size at the origin and
        ''' every Font, brush and image field at Nothing, so these must be filled before use.
        ''' </summary>
        Public Margin As Rectangle

        Public LogoLoc As Rectangle

        Public TitleLoc As Rectangle

        Public NumberLblLoc As Rectangle
        Public NumberLoc As Rectangle

        Public DateLblLoc As Rectangle
        Public DateLoc As Rectangle

        Public TaxStatusLblLoc As Rectangle
        Public TaxStatusLoc As Rectangle

        Public TaxidLblLoc As Rectangle
        Public TaxidLoc As Rectangle

        Public IrTaxidLblLoc As Rectangle
        Public IrTaxidLoc As Rectangle

        Public IrTaxNumLblLoc As Rectangle
        Public IrTaxNumLoc As Rectangle

        Public TaxRefLblLoc As Rectangle
        Public TaxRefLoc As Rectangle

        Public TaxFormTypeLblLoc As Rectangle
        Public TaxFormTypeLoc As Rectangle

        Public TolidAzLblLoc As Rectangle
        Public TolidAzLoc As Rectangle


        Public TolidLblLoc As Rectangle
        Public TolidLoc As Rectangle

        Public SellerLoc As Rectangle

        Public SellerTitleLblLoc As Rectangle
        Public SellerTitleLoc As Rectangle

        Public SellerFinancialCodeLblLoc As Rectangle
        Public SellerFinancialCodeLoc As Rectangle

        Public SellerAddressLblLoc As Rectangle
        Public SellerAddressLoc As Rectangle

        Public SellerTelLblLoc As Rectangle
        Public SellerTelLoc As Rectangle

        Public SellerFaxLblLoc As Rectangle
        Public SellerFaxLoc As Rectangle

        Public SellerEmailLblLoc As Rectangle
        Public SellerEmailLoc As Rectangle

        Public SellerWebLblLoc As Rectangle
        Public SellerWebLoc As Rectangle

        Public SellerPostiLblLoc As Rectangle
        Public SellerPostiLoc As Rectangle

        Public SellerShenasLblLoc As Rectangle
        Public SellerShenasLoc As Rectangle

        Public BuyerLoc As Rectangle

        Public BuyerTitleLblLoc As Rectangle
        Public BuyerTitleLoc As Rectangle

        Public BuyerFinancialCodeLblLoc As Rectangle
        Public BuyerFinancialCodeLoc As Rectangle

        Public BuyerAddressLblLoc As Rectangle
        Public BuyerAddressLoc As Rectangle

        Public BuyerTelLblLoc As Rectangle
        Public BuyerTelLoc As Rectangle

        Public BuyerFaxLblLoc As Rectangle
        Public BuyerFaxLoc As Rectangle

        Public BuyerEmailLblLoc As Rectangle
        Public BuyerEmailLoc As Rectangle

        Public BuyerWebLblLoc As Rectangle
        Public BuyerWebLoc As Rectangle

        Public BuyerShenasLblLoc As Rectangle
        Public BuyerShenasLoc As Rectangle

        Public BuyerPostiLblLoc As Rectangle
        Public BuyerPostiLoc As Rectangle


        Public DetailLoc As Rectangle
        ''' <summary>
        ''' These widths hold single Integer sizes, not rectangles. The detail area's position comes
        ''' from DetailLoc and each column keeps only its width.
        ''' </summary>
        Public DetailTitleHeight As Integer
        Public ItemHeight As Integer
        Public TotalPriceWidth As Integer
        Public NetPriceWidth As Integer
        Public UnitWidth As Integer
        Public ValueWidth As Integer
        Public DescriptionWidth As Integer
        Public CodeWidth As Integer
        Public WidthWidth As Integer
        Public LenghtWidth As Integer
        Public HeighWidth As Integer
        Public ZowjKolWidth As Integer
        Public ZowjInUnitLineWidth As Integer

        Public SummaryLoc As Rectangle

        Public SumWidth As Integer
        Public SumLblLoc As Rectangle
        Public SumLoc As Rectangle

        Public AvarezLblLoc As Rectangle
        Public AvarezLoc As Rectangle

        Public HamlLblLoc As Rectangle
        Public HamlLoc As Rectangle

        Public PrePayLblLoc As Rectangle
        Public PrePayLoc As Rectangle


        Public DiscontLblLoc As Rectangle
        Public DiscontLoc As Rectangle

        Public PayableLblLoc As Rectangle
        Public PayableLoc As Rectangle

        Public SellTypeLblLoc As Rectangle
        Public SellTypeLoc As Rectangle
        Public PayableAlphabetLoc As Rectangle

        Public DescriptionLblLoc As Rectangle
        Public DescriptionLoc As Rectangle

        Public SellerSignLoc As Rectangle
        Public BuyerSignLoc As Rectangle

        ''' <summary>
        ''' These fonts are stored per role (label, value, detail text, detail digits and so on), so
        ''' each printed part can be sized independently.
        ''' </summary>
        Public TitleFont As Font
        Public LableFont As Font
        Public ValueFont As Font
        Public VerticalTitleFont As Font
        Public SellerNameFont As Font
        Public BuyerNameFont As Font

        Public DetailTitleFont As Font
        Public DetailTextFont As Font
        Public DetailDigitFont As Font

        Public SummaryTextFont As Font
        Public SummaryDigitFont As Font

        Public PayableTextFont As Font
        Public PayableDigitFont As Font
        Public PayableAlphabetFont As Font

        Public DescriptionLblFont As Font
        Public DescriptionFont As Font

        ''' <summary>
        ''' Images are kept as raw bytes, not Image objects, so the structure stays easy to copy and
        ''' store. They must be decoded before drawing.
        ''' </summary>
        Public LogoImg As Byte()
        Public HeaderImg As Byte()
        Public BuyerSignImg As Byte()
        Public SellerSignImg As Byte()
        Public WatermarkImg As Byte()

        Public FactorImage As String

        Public GrandTotalWidth As Integer
        Public MaliatAvarezWidth As Integer

        Public DiscontTotalWidth As Integer
        Public DiscontWidth As Integer


        Public DiscontTotalLoc As Rectangle
        Public DiscontTotalLblLoc As Rectangle

        Public ValueSumLoc As Rectangle


        Public SellerBackground As SolidBrush
        ''' <summary>
        ''' DateSeparator and PrintCentury are stored alongside the layout, so date formatting is
        ''' part of each definition instead of a global setting.
        ''' </summary>
        Public DateSeparator As String
        Public PrintCentury As Boolean
        Public EvenBackground As SolidBrush

        Public PrintFormat As Integer

    End Structure
    ''' <summary>
    ''' With Flags, values combine with Or and are tested with And. Each single member below is a
    ''' distinct power of two, so setting one never disturbs another.
    ''' </summary>
    <Flags()>
    Public Enum FactorPrintFlags As Long
        None = 0
        ''' <summary>
        ''' ShowCode (2) is declared further down but fills the gap between 1 and 16, so it cannot
        ''' collide with the seller bits.
        ''' </summary>
        ShowLogo = 1

        ShowSellerName = 16
        ShowSellerFinancialCode = 32
        ShowSellerAddress = 64
        ShowSellerTel = 128
        ShowSellerFax = 256
        ShowSellerEmail = 512
        ShowSellerWeb = 1024
        ShowSellerShenas = 2048
        ShowSellerPosti = 4096
        ''' <summary>
        ''' 7936 = 256 + 512 + 1024 + 2048 + 4096, so this mask combines the fax, email, web, shenas
        ''' and posti bits of the seller.
        ''' </summary>
        ShowSeller = 7936

        ShowBuyerName = 65536
        ShowBuyerFinancialCode = 131072
        ShowBuyerAddress = 262144
        ShowBuyerTel = 524288
        ShowBuyerFax = 1048576
        ShowBuyerEmail = 2097152
        ShowBuyerWeb = 4194304
        ShowBuyerShenas = 8388608
        ShowBuyerPosti = 16777216
        ''' <summary>
        ''' 33488896 = 65536 × 511, which is the sum of all nine buyer bits from 65536 through
        ''' 16777216. And-ing a value with this mask keeps only the buyer bits.
        ''' </summary>
        ShowBuyer = 33488896




        ShowCode = 2
        ''' <summary>
        ''' 33554432 is 2^25 and ShowAlphabetRial is 2^26, both above every buyer bit, so they stay
        ''' independent of the ShowBuyer mask.
        ''' </summary>
        ShowUnit2 = 33554432
        ShowAlphabetRial = 67108864
    End Enum

    Partial Public Class RowComparer
        Inherits Collections.Generic.Comparer(Of AccWinData.dsFactor.ViwAccFactorDetailRow)

        ''' <summary>
        ''' The sort rule is read from x's table only, so both rows are expected to come from the
        ''' same table. Changing DefaultView.Sort while a sort is running would change the ordering
        ''' partway through.
        ''' </summary>
        Public Overrides Function Compare(x As AccWinData.dsFactor.ViwAccFactorDetailRow, y As AccWinData.dsFactor.ViwAccFactorDetailRow) As Integer
            ' Only outer spaces are trimmed, so the string must match a case exactly, including
            ' brackets and a single space before DESC. For example, "OrderTitle" or "[OrderTitle]
            ' DESC" falls through to the ID ordering.
            Select Case x.Table.DefaultView.Sort.Trim()
                ' The < and > operators on these fields follow the project's Option Compare
                ' setting for strings. Equal keys return 0, so tie order is left to the caller.
                Case "[OrderTitle]"
                    If x.OrderTitle < y.OrderTitle Then Return -1
                    If x.OrderTitle > y.OrderTitle Then Return 1
                    Return 0
                ' For descending order the return signs are swapped instead of negating an
                ' ascending result.
                Case "[OrderTitle] DESC"
                    If x.OrderTitle < y.OrderTitle Then Return 1
                    If x.OrderTitle > y.OrderTitle Then Return -1
                    Return 0

                Case "[OrderCode]"
                    If x.OrderCode < y.OrderCode Then Return -1
                    If x.OrderCode > y.OrderCode Then Return 1
                    Return 0
                Case "[OrderCode] DESC"
                    If x.OrderCode < y.OrderCode Then Return 1
                    If x.OrderCode > y.OrderCode Then Return -1
                    Return 0

                ' Decimal.Compare returns negative, zero or positive. Descending passes the
                ' arguments in reverse, so with NetPrice 5 for x and 8 for y under "[NetPrice]
                ' DESC" it returns positive and x sorts after y.
                Case "[Request]"
                    Return Decimal.Compare(x.Request, y.Request)
                Case "[Request] DESC"
                    Return Decimal.Compare(y.Request, x.Request)

                Case "[UnitName]"
                    If x.UnitName < y.UnitName Then Return -1
                    If x.UnitName > y.UnitName Then Return 1
                    Return 0
                Case "[UnitName] DESC"
                    If x.UnitName < y.UnitName Then Return 1
                    If x.UnitName > y.UnitName Then Return -1
                    Return 0

                Case "[NetPrice]"
                    Return Decimal.Compare(x.NetPrice, y.NetPrice)
                Case "[NetPrice] DESC"
                    Return Decimal.Compare(y.NetPrice, x.NetPrice)

                Case "[TotalPrice]"
                    Return Decimal.Compare(x.TotalPrice, y.TotalPrice)
                Case "[TotalPrice] DESC"
                    Return Decimal.Compare(y.TotalPrice, x.TotalPrice)

                ' Any other sort string, including an empty one or a multi-column sort, orders
                ' rows by ascending ID. This gives a stable default that is unique per row.
                Case Else
                    If x.ID < y.ID Then
                        Return -1
                    ElseIf x.ID = y.ID Then
                        Return 0
                    Else
                        Return 1
                    End If
            End Select
        End Function

    End Class
End Class
