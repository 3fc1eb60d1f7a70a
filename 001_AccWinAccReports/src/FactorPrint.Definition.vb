' Declares the layout vocabulary for printing an invoice form. A bit-flag enum selects which
' header, seller, buyer and column parts are shown. A second enum names every placeable element,
' and a structure holds each element's rectangle, column widths, fonts, images and print options.
' The nested comparer orders invoice detail rows by whichever column the row table's
' DefaultView.Sort names, so the printed rows follow the same order as that view.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ComponentFactory.Krypton.Toolkit
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient
Imports AccWin.AccTools.BaseFormRad
Imports AccWin.AccReports.FactorPrint
Imports AccWin.AccLib
Imports AccWin.Veldemex.Personal
Imports AccWinData.dsFactor
Imports AccWin.Veldemex
Imports AccWin.Forosh.FamilyMaliaT
Imports AccWin.Forosh.FactorFooter
Imports AccWin.Moien.PackageCode
Imports System.Drawing.Printing
Imports AccWin.AccTools

Partial Public Class FactorPrint
    Inherits BaseFormRad
#Region "Declarations"
    ''' <summary>
    ''' Each member is a distinct power of two, so any set of options packs into one number and is
    ''' tested with And. VB's ^ yields a Double, which is converted to a Long constant here. Bits 2,
    ''' 3 and 13 to 15 are unassigned.
    ''' </summary>
    <Flags>
    Enum FactorPrintFlags As Long
        None = 0
        ''' <summary>
        ''' ShowLogo is bit 0 (value 1) and ShowCode, declared further down, is bit 1 (value 2).
        ''' Their position in the list does not change their values, because every member is given
        ''' an explicit value.
        ''' </summary>
        ShowLogo = 2 ^ 0
        ''' <summary>
        ''' Seller options occupy bits 4 to 12, from 16 up to 4096.
        ''' </summary>
        ShowSellerName = 2 ^ 4
        ShowSellerFinancialCode = 2 ^ 5
        ShowSellerAddress = 2 ^ 6
        ShowSellerTel = 2 ^ 7
        ShowSellerFax = 2 ^ 8
        ShowSellerEmail = 2 ^ 9
        ShowSellerWeb = 2 ^ 10
        ShowSellerShenas = 2 ^ 11
        ShowSellerPosti = 2 ^ 12
        ''' <summary>
        ''' Combines bits 8 through 12: 256 + 512 + 1024 + 2048 + 4096 = 7936. A test such as (flags
        ''' And ShowSeller) = ShowSeller therefore needs all five of those bits set.
        ''' </summary>
        ShowSeller = ShowSellerFax Or ShowSellerEmail Or ShowSellerWeb Or ShowSellerShenas Or ShowSellerPosti
        ''' <summary>
        ''' Buyer options occupy bits 16 to 24, from 65536 up to 16777216, mirroring the seller
        ''' block shifted by 12 bits.
        ''' </summary>
        ShowBuyerName = 2 ^ 16
        ShowBuyerFinancialCode = 2 ^ 17
        ShowBuyerAddress = 2 ^ 18
        ShowBuyerTel = 2 ^ 19
        ShowBuyerFax = 2 ^ 20
        ShowBuyerEmail = 2 ^ 21
        ShowBuyerWeb = 2 ^ 22
        ShowBuyerShenas = 2 ^ 23
        ShowBuyerPosti = 2 ^ 24
        ''' <summary>
        ''' All nine buyer bits together equal 2^25 - 2^16 = 33554432 - 65536 = 33488896.
        ''' </summary>
        ShowBuyer = ShowBuyerName Or ShowBuyerFinancialCode Or ShowBuyerAddress Or  ShowBuyerTel Or ShowBuyerFax Or ShowBuyerEmail Or ShowBuyerWeb Or ShowBuyerShenas Or ShowBuyerPosti
        ShowCode = 2 ^ 1
        ''' <summary>
        ''' The highest assigned bit is ShowAlphabetRial at 2^26 = 67108864, so every combination
        ''' still fits in the Integer ShowFlag field of FactorDefinitionType.
        ''' </summary>
        ShowUnit2 = 2 ^ 25
        ShowAlphabetRial = 2 ^ 26
    End Enum

    ''' <summary>
    ''' Members have no explicit values, so they are numbered 0, 1, 2 … in declaration order (None =
    ''' 0, Margin = 1, Logo = 2). Inserting or reordering a member renumbers every later one, which
    ''' changes the meaning of any value already stored or compared by number.
    ''' </summary>
    Public Enum ActiveItems
        None
        Margin
        Logo
        Title
        NumberLbl
        Number
        DateOfLbl
        DateOf
        TaxStatusLbl
        TaxStatus
        TaxidLbl
        Taxid
        IrTaxidLbl
        IrTaxid
        IrTaxNumLbl
        IrTaxNum
        TaxRefLbl
        TaxRef
        TaxFormTypeLbl
        TaxFormType
        TolidAzLbl
        TolidAz
        TolidLbl
        Tolid

        ''' <summary>
        ''' Seller and Buyer mark the group rectangles, and the members after each name the labels
        ''' and values inside that group. Most entries come as a "Lbl" caption followed by its
        ''' value.
        ''' </summary>
        Seller
        SellerTitlelbl
        SellerTitle
        SellerName
        SellerFinancialCodeLbl
        SellerFinancialCode
        SellerAddressLbl
        SellerAddress
        SellerTelLbl
        SellerTel
        SellerFaxLbl
        SellerFax
        SellerEmailLbl
        SellerEmail
        SellerWebLbl
        SellerWeb
        SellerShenasLbl
        SellerShenas
        SellerPostiLbl
        SellerPosti

        Buyer
        BuyerTitleLbl
        BuyerTitle
        BuyerName
        BuyerFinancialCodeLbl
        BuyerFinancialCode
        BuyerAddressLbl
        BuyerAddress
        BuyerTelLbl
        BuyerTel
        BuyerFaxLbl
        BuyerFax
        BuyerEmailLbl
        BuyerEmail
        BuyerWebLbl
        BuyerWeb
        BuyerShenasLbl
        BuyerShenas
        BuyerPostiLbl
        BuyerPosti

        ''' <summary>
        ''' From here the entries name detail-table dimensions and column lines rather than boxes,
        ''' then the summary block, totals, signatures and prepayment.
        ''' </summary>
        DetailTitleHeight
        ItemHeight
        GrandTotalLine
        MaliatAvarezLine
        DiscontTotalLine
        DiscontLine
        TotalPriceLine
        NetPriceLine
        UnitLine
        ZowjKolLine
        ZowjInUnitLine
        WidthLine
        LenghtLine
        HeighLine
        ValueLine
        DescriptionLine
        Summary
        SumLine
        SumLbl
        Sum
        DiscontLbl
        Discont
        DiscontTotalLbl
        DiscontTotal
        AvarezLbl
        Avarez
        HamlLbl
        Haml
        PayableLbl
        Payable
        SellTypeLbl
        ValueSum
        SellType
        PayableAlphabet
        DescriptionLbl
        Description
        SellerSign
        BuyerSign
        PrePayLbl
        PrePay
    End Enum


    ''' <summary>
    ''' Being a Structure, assigning or passing it copies every Rectangle and Integer field. The
    ''' Font, SolidBrush and byte-array fields are reference types, though, so the copies share
    ''' those objects.
    ''' </summary>
    Public Structure FactorDefinitionType
        ''' <summary>
        ''' Holds a combination of FactorPrintFlags bits, stored as an Integer instead of the enum's
        ''' Long.
        ''' </summary>
        Public ShowFlag As Integer
        ''' <summary>
        ''' Rectangle fields pair up with ActiveItems members; a "...Lbl..." field is the caption
        ''' box and its neighbour without "Lbl" is the value box.
        ''' </summary>
        Public Margin As System.Drawing.Rectangle
        Public LogoLoc As System.Drawing.Rectangle
        Public TitleLoc As System.Drawing.Rectangle

        Public NumberLblLoc As System.Drawing.Rectangle
        Public NumberLoc As System.Drawing.Rectangle
        Public DateLblLoc As System.Drawing.Rectangle
        Public DateLoc As System.Drawing.Rectangle
        Public TaxStatusLblLoc As System.Drawing.Rectangle
        Public TaxStatusLoc As System.Drawing.Rectangle

        Public TaxidLblLoc As System.Drawing.Rectangle
        Public TaxidLoc As System.Drawing.Rectangle
        Public IrTaxidLblLoc As System.Drawing.Rectangle
        Public IrTaxidLoc As System.Drawing.Rectangle
        Public IrTaxNumLblLoc As System.Drawing.Rectangle
        Public IrTaxNumLoc As System.Drawing.Rectangle
        Public TaxRefLblLoc As System.Drawing.Rectangle
        Public TaxRefLoc As System.Drawing.Rectangle
        Public TaxFormTypeLblLoc As System.Drawing.Rectangle
        Public TaxFormTypeLoc As System.Drawing.Rectangle

        Public TolidAzLblLoc As System.Drawing.Rectangle
        Public TolidAzLoc As System.Drawing.Rectangle
        Public TolidLblLoc As System.Drawing.Rectangle
        Public TolidLoc As System.Drawing.Rectangle

        Public SellerLoc As System.Drawing.Rectangle
        Public SellerTitleLblLoc As System.Drawing.Rectangle
        Public SellerTitleLoc As System.Drawing.Rectangle
        Public SellerFinancialCodeLblLoc As System.Drawing.Rectangle
        Public SellerFinancialCodeLoc As System.Drawing.Rectangle
        Public SellerAddressLblLoc As System.Drawing.Rectangle
        Public SellerAddressLoc As System.Drawing.Rectangle
        Public SellerTelLblLoc As System.Drawing.Rectangle
        Public SellerTelLoc As System.Drawing.Rectangle
        Public SellerFaxLblLoc As System.Drawing.Rectangle
        Public SellerFaxLoc As System.Drawing.Rectangle
        Public SellerEmailLblLoc As System.Drawing.Rectangle
        Public SellerEmailLoc As System.Drawing.Rectangle
        Public SellerWebLblLoc As System.Drawing.Rectangle
        Public SellerWebLoc As System.Drawing.Rectangle
        Public SellerPostiLblLoc As System.Drawing.Rectangle
        Public SellerPostiLoc As System.Drawing.Rectangle
        Public SellerShenasLblLoc As System.Drawing.Rectangle
        Public SellerShenasLoc As System.Drawing.Rectangle

        Public BuyerLoc As System.Drawing.Rectangle
        Public BuyerTitleLblLoc As System.Drawing.Rectangle
        Public BuyerTitleLoc As System.Drawing.Rectangle
        Public BuyerFinancialCodeLblLoc As System.Drawing.Rectangle
        Public BuyerFinancialCodeLoc As System.Drawing.Rectangle
        Public BuyerAddressLblLoc As System.Drawing.Rectangle
        Public BuyerAddressLoc As System.Drawing.Rectangle
        Public BuyerTelLblLoc As System.Drawing.Rectangle
        Public BuyerTelLoc As System.Drawing.Rectangle
        Public BuyerFaxLblLoc As System.Drawing.Rectangle
        Public BuyerFaxLoc As System.Drawing.Rectangle
        Public BuyerEmailLblLoc As System.Drawing.Rectangle
        Public BuyerEmailLoc As System.Drawing.Rectangle
        Public BuyerWebLblLoc As System.Drawing.Rectangle
        Public BuyerWebLoc As System.Drawing.Rectangle
        Public BuyerShenasLblLoc As System.Drawing.Rectangle
        Public BuyerShenasLoc As System.Drawing.Rectangle
        Public BuyerPostiLblLoc As System.Drawing.Rectangle
        Public BuyerPostiLoc As System.Drawing.Rectangle

        ''' <summary>
        ''' Only the detail table as a whole has a rectangle. The per-column sizes that follow are
        ''' bare widths, so a column's position is not stored in this structure.
        ''' </summary>
        Public DetailLoc As System.Drawing.Rectangle

        ''' <summary>
        ''' DetailTitleHeight and ItemHeight correspond to the ActiveItems members of the same name,
        ''' giving the heading band and each row's height inside DetailLoc.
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

        ''' <summary>
        ''' SummaryLoc bounds the totals block. SumWidth is a width, while the other summary entries
        ''' are full rectangles for each caption/value pair.
        ''' </summary>
        Public SummaryLoc As System.Drawing.Rectangle
        Public SumWidth As Integer
        Public SumLblLoc As System.Drawing.Rectangle
        Public SumLoc As System.Drawing.Rectangle
        Public AvarezLblLoc As System.Drawing.Rectangle
        Public AvarezLoc As System.Drawing.Rectangle
        Public HamlLblLoc As System.Drawing.Rectangle
        Public HamlLoc As System.Drawing.Rectangle
        Public PrePayLblLoc As System.Drawing.Rectangle
        Public PrePayLoc As System.Drawing.Rectangle
        Public DiscontLblLoc As System.Drawing.Rectangle
        Public DiscontLoc As System.Drawing.Rectangle
        Public PayableLblLoc As System.Drawing.Rectangle
        Public PayableLoc As System.Drawing.Rectangle
        Public SellTypeLblLoc As System.Drawing.Rectangle
        Public SellTypeLoc As System.Drawing.Rectangle
        Public PayableAlphabetLoc As System.Drawing.Rectangle
        Public DescriptionLblLoc As System.Drawing.Rectangle
        Public DescriptionLoc As System.Drawing.Rectangle

        Public SellerSignLoc As System.Drawing.Rectangle
        Public BuyerSignLoc As System.Drawing.Rectangle

        ''' <summary>
        ''' Fonts are grouped by region: header titles and labels, seller and buyer names, detail
        ''' heading, text and digits, summary, payable amount and its spelled-out form, and the
        ''' description.
        ''' </summary>
        Public TitleFont As System.Drawing.Font
        Public LableFont As System.Drawing.Font
        Public ValueFont As System.Drawing.Font
        Public VerticalTitleFont As System.Drawing.Font
        Public SellerNameFont As System.Drawing.Font
        Public BuyerNameFont As System.Drawing.Font
        Public DetailTitleFont As System.Drawing.Font
        Public DetailTextFont As System.Drawing.Font
        Public DetailDigitFont As System.Drawing.Font
        Public SummaryTextFont As System.Drawing.Font
        Public SummaryDigitFont As System.Drawing.Font
        Public PayableTextFont As System.Drawing.Font
        Public PayableDigitFont As System.Drawing.Font
        Public PayableAlphabetFont As System.Drawing.Font
        Public DescriptionLblFont As System.Drawing.Font
        Public DescriptionFont As System.Drawing.Font

        ''' <summary>
        ''' Images are kept as raw encoded bytes instead of Image objects, so the structure carries
        ''' no GDI image handles. WatermarkImg uses the alternative array syntax but has the same
        ''' type.
        ''' </summary>
        Public LogoImg() As Byte
        Public HeaderImg() As Byte
        Public BuyerSignImg() As Byte
        Public SellerSignImg() As Byte
        Public WatermarkImg As Byte()
        ''' <summary>
        ''' LogiImg name
        ''' </summary>
        Public FactorImage As String

        ''' <summary>
        ''' These widths and rectangles match the ActiveItems entries GrandTotalLine,
        ''' MaliatAvarezLine, DiscontTotalLine, DiscontLine, DiscontTotal and ValueSum.
        ''' </summary>
        Public GrandTotalWidth As Integer
        Public MaliatAvarezWidth As Integer
        Public DiscontTotalWidth As Integer
        Public DiscontWidth As Integer
        Public DiscontTotalLoc As System.Drawing.Rectangle
        Public DiscontTotalLblLoc As System.Drawing.Rectangle
        Public ValueSumLoc As System.Drawing.Rectangle
        ''' <summary>
        ''' SellerBackground and EvenBackground are brushes, so they are shared references and are
        ''' not duplicated when the structure is copied.
        ''' </summary>
        Public SellerBackground As SolidBrush
        ''' <summary>
        ''' DateSeparator and PrintCentury, together with the numeric PrintFormat code, carry
        ''' formatting options next to the layout.
        ''' </summary>
        Public DateSeparator As String
        Public PrintCentury As Boolean
        Public EvenBackground As SolidBrush
        Public PrintFormat As Integer
    End Structure
#End Region
    Partial Public Class RowComparer
        Inherits Comparer(Of dsFactor.ViwAccFactorDetailRow)

        ''' <summary>
        ''' Orders invoice rows by the column named in the row table's DefaultView.Sort. Only
        ''' x's table is read, so both rows are expected to come from the same table.
        ''' </summary>
        Public Overrides Function Compare(ByVal x As ViwAccFactorDetailRow, ByVal y As ViwAccFactorDetailRow) As Integer
            ' The sort text is only trimmed, not parsed, so it must match a case literally,
            ' including brackets and the single space before DESC. For example, "[OrderTitle]
            ' ASC", a multi-column sort or an empty string all fall to Case Else and order by ID.
            Select Case x.Table.DefaultView.Sort.Trim
                ' Each column has an ascending and a DESC pair; DESC simply swaps the 1 and -1
                ' results. Equal values return 0 with no secondary key, so rows tied on the chosen
                ' column keep whatever relative order the sorting routine leaves them in.
                Case "[OrderTitle]"
                    If x.OrderTitle < y.OrderTitle Then Return (-1)
                    If x.OrderTitle > y.OrderTitle Then Return (1)
                    Return (0)
                Case "[OrderTitle] DESC"
                    If x.OrderTitle < y.OrderTitle Then Return (1)
                    If x.OrderTitle > y.OrderTitle Then Return (-1)
                    Return (0)
                Case "[OrderCode]"
                    If x.OrderCode < y.OrderCode Then Return (-1)
                    If x.OrderCode > y.OrderCode Then Return (1)
                    Return (0)
                Case "[OrderCode] DESC"
                    If x.OrderCode < y.OrderCode Then Return (1)
                    If x.OrderCode > y.OrderCode Then Return (-1)
                    Return (0)
                Case "[Request]"
                    If x.Request < y.Request Then Return (-1)
                    If x.Request > y.Request Then Return (1)
                    Return (0)
                Case "[Request] DESC"
                    If x.Request < y.Request Then Return (1)
                    If x.Request > y.Request Then Return (-1)
                    Return (0)
                ' UnitName and OrderTitle are compared with the string < and > operators, which
                ' follow the project's Option Compare setting.
                Case "[UnitName]"
                    If x.UnitName < y.UnitName Then Return (-1)
                    If x.UnitName > y.UnitName Then Return (1)
                    Return (0)
                Case "[UnitName] DESC"
                    If x.UnitName < y.UnitName Then Return (1)
                    If x.UnitName > y.UnitName Then Return (-1)
                    Return (0)
                Case "[NetPrice]"
                    If x.NetPrice < y.NetPrice Then Return (-1)
                    If x.NetPrice > y.NetPrice Then Return (1)
                    Return (0)
                Case "[NetPrice] DESC"
                    If x.NetPrice < y.NetPrice Then Return (1)
                    If x.NetPrice > y.NetPrice Then Return (-1)
                    Return (0)
                Case "[TotalPrice]"
                    If x.TotalPrice < y.TotalPrice Then Return (-1)
                    If x.TotalPrice > y.TotalPrice Then Return (1)
                    Return (0)
                Case "[TotalPrice] DESC"
                    If x.TotalPrice < y.TotalPrice Then Return (1)
                    If x.TotalPrice > y.TotalPrice Then Return (-1)
                    Return (0)
                ' ID acts as the default key. For example, rows with ID 7 and 3 give 1, so row 3
                ' is placed before row 7.
                Case Else
                    If x.ID < y.ID Then
                        Return (-1)
                    ElseIf x.ID > y.ID Then
                        Return (1)
                    Else
                        Return (0)
                    End If
            End Select
        End Function
    End Class
End Class
