' Holds configuration structures nested in AccConfigurationValues: sell-factor option bits,
' company details with decimal display and rounding modes, lock dates, global display and backup
' options, and warehouse settings. Most structures keep a private flags word, and their Boolean
' properties are thin views over single bits of it. A read tests whether all bits of a mask are
' set; a write ORs the bits in, or XORs them out only when all of them are present. FlagsValue
' exposes each whole word so it can be read or replaced in one assignment. All of these are
' structures, so changing a property on a copy, such as one returned by another property, leaves
' the original unchanged.
Option Explicit On
Imports Tools
Imports AccData.DataBaseAcc
Imports AccWin.AccTools.AccConfigurationValues.GlobalValue
Imports AccWin.AccTools.AccConfigurationValues.CompanyInfo
Imports AccWin.AccTools.AccConfigurationValues.WarehouseValues
Imports AccWin.AccTools.AccConfigurationValues.Account
Imports AccWin.AccTools.AccConfigurationValues.IDSets
Imports AccWin.AccTools.AccConfigurationValues.FactorsValue
Imports AccWin.AccTools.AccConfigurationValues.DocumentValues
Imports AccWin.AccTools.AccConfigurationValues.LockValues
Imports AccWin.AccTools.AccConfigurationValues.SellFactorType
Imports AccWin.AccTools.AccConfigurationValues.FactorTypeSortType
Imports System.Runtime
Imports System.Drawing

Partial Public Class AccConfigurationValues
    Partial Public Structure SellFactorType

#Region "Options SellFactor"

        ''' <summary>
        ''' Sets or clears one TaghirEnum mask in TaghirVazn. Clearing uses XOR only after
        ''' confirming that every bit of the mask is set, so bits that are already clear are never
        ''' flipped on. For example, TaghirVazn = 17 (Dasti Or Khodro) and clearing Khodro gives 17
        ''' And 16 = 16, so 17 Xor 16 = 1. Setting again is idempotent because OR leaves set bits
        ''' set.
        ''' </summary>
        Private Sub SetTaghirVazn(ByVal Flag As TaghirEnum, ByVal Value As Boolean)
            If Value Then
                TaghirVazn = TaghirVazn Or Flag
            Else
                If (TaghirVazn And Flag) = Flag Then
                    TaghirVazn = TaghirVazn Xor Flag
                End If
            End If
        End Sub

        ''' <summary>
        ''' Each TaghirFee property maps one TaghirEnum bit onto a Boolean through GetTaghirFee and
        ''' SetTaghirFee. They follow the same pattern as the TaghirVazn properties below, but use a
        ''' separate bit set, so the same member can be on for fee and off for weight.
        ''' </summary>
        Public Property TaghirFeeDasti() As Boolean
            Get
                Return GetTaghirFee(TaghirEnum.Dasti)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirFee(TaghirEnum.Dasti, Value)
            End Set
        End Property
        Public Property TaghirFeeKhodkar() As Boolean
            Get
                Return GetTaghirFee(TaghirEnum.Khodkar)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirFee(TaghirEnum.Khodkar, Value)
            End Set
        End Property
        Public Property TaghirFeeKhodDasti() As Boolean
            Get
                Return GetTaghirFee(TaghirEnum.KhodDasti)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirFee(TaghirEnum.KhodDasti, Value)
            End Set
        End Property
        Public Property TaghirFeeKhodro() As Boolean
            Get
                Return GetTaghirFee(TaghirEnum.Khodro)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirFee(TaghirEnum.Khodro, Value)
            End Set
        End Property
        Public Property TaghirFeeHour() As Boolean
            Get
                Return GetTaghirFee(TaghirEnum.Hour)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirFee(TaghirEnum.Hour, Value)
            End Set
        End Property
        Public Property TaghirFeeDay() As Boolean
            Get
                Return GetTaghirFee(TaghirEnum.Day)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirFee(TaghirEnum.Day, Value)
            End Set
        End Property


        ''' <summary>
        ''' Boolean views over single TaghirEnum bits of TaghirVazn. Reads go through GetTaghirVazn,
        ''' and writes go through SetTaghirVazn above, which clears a bit only if it is set.
        ''' </summary>
        Public Property TaghirVaznDasti() As Boolean
            Get
                Return GetTaghirVazn(TaghirEnum.Dasti)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirVazn(TaghirEnum.Dasti, Value)
            End Set
        End Property
        Public Property TaghirVaznKhodkar() As Boolean
            Get
                Return GetTaghirVazn(TaghirEnum.Khodkar)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirVazn(TaghirEnum.Khodkar, Value)
            End Set
        End Property
        Public Property TaghirVaznKhodDasti() As Boolean
            Get
                Return GetTaghirVazn(TaghirEnum.KhodDasti)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirVazn(TaghirEnum.KhodDasti, Value)
            End Set
        End Property
        Public Property TaghirVaznKhodro() As Boolean
            Get
                Return GetTaghirVazn(TaghirEnum.Khodro)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirVazn(TaghirEnum.Khodro, Value)
            End Set
        End Property
        Public Property TaghirVaznHour() As Boolean
            Get
                Return GetTaghirVazn(TaghirEnum.Hour)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirVazn(TaghirEnum.Hour, Value)
            End Set
        End Property
        Public Property TaghirVaznDay() As Boolean
            Get
                Return GetTaghirVazn(TaghirEnum.Day)
            End Get
            Set(ByVal Value As Boolean)
                SetTaghirVazn(TaghirEnum.Day, Value)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Option bits for orders and sell factors, one distinct power of two per member from bit 0
        ''' to bit 55. The underlying type is Int64 because members from bit 31 upward cannot be
        ''' represented in a 32-bit Integer. A member is tested as (value And flag) = flag.
        ''' </summary>
        <Flags()>
        Public Enum OrderFlags As System.Int64
            None = 0
            ''' <summary>
            ''' 2 ^ n is evaluated as a Double in Visual Basic, so CLng converts each constant to
            ''' the Int64 the enum requires. For example, 2 ^ 0 = 1.0 becomes 1.
            ''' </summary>
            ShowBuyPrice2 = CLng(2 ^ 0)
            ShowSellPrice2 = CLng(2 ^ 1)
            Price2Doc = CLng(2 ^ 2)
            Price2CodeIsFixed = CLng(2 ^ 3)
            Automatic = CLng(2 ^ 4)
            ShowRequestInText = CLng(2 ^ 5)
            SellFactorShowCity = CLng(2 ^ 6)
            SellFactorShowDest = CLng(2 ^ 7)
            SellFactorShowTel = CLng(2 ^ 8)
            SellFactorShowCode = CLng(2 ^ 9)
            SellFactorShowPostalCode = CLng(2 ^ 10)
            SellFactorShowDescription = CLng(2 ^ 11)
            SellFactorAdresBuyerShowUpper = CLng(2 ^ 12)
            SellFactorAdresSellerShowUpper = CLng(2 ^ 13)
            SellFactorTruckShowRequestText = CLng(2 ^ 14)
            SellFactorTruckShowCity = CLng(2 ^ 15)
            SellFactorTruckShowDest = CLng(2 ^ 16)
            SellFactorTruckShowTel = CLng(2 ^ 17)
            SellFactorTruckShowCode = CLng(2 ^ 18)
            SellFactorTruckShowPostalCode = CLng(2 ^ 19)
            SellFactorTruckShowDescription = CLng(2 ^ 20)
            SellFactorTruckDeleteParenthes = CLng(2 ^ 21)
            SellFactorTruckShowNumber = CLng(2 ^ 22)
            SellFactorShowDestCode = CLng(2 ^ 23)
            SellFactorTruckShowDestCode = CLng(2 ^ 24)
            Price2DocBenefitAccAsOrder = CLng(2 ^ 25)
            UseUserFileds = CLng(2 ^ 26)
            CottageInOrder = CLng(2 ^ 27)
            Avarez = CLng(2 ^ 28)
            GenFullDoc = CLng(2 ^ 29)
            SellFactorTruckShowKharidID = CLng(2 ^ 30)
            ''' <summary>
            ''' 2 ^ 31 = 2147483648 is one more than Int32.MaxValue. This is the first member that
            ''' needs the 64-bit base type.
            ''' </summary>
            SendBarnameh = CLng(2 ^ 31)
            SendRaily = CLng(2 ^ 32)
            ShutBuy = CLng(2 ^ 33)
            PriceSwap = CLng(2 ^ 34)
            ChangesExistsDocAsTruckDateChanged = CLng(2 ^ 35)
            ChangesDocToNewAsTruckDateChanged = CLng(2 ^ 36)
            FactorOptionsSaveFactor = CLng(2 ^ 37)
            FactorOptionsUsePrice1 = CLng(2 ^ 38)
            FactorOptionsUsePrice2 = CLng(2 ^ 39)
            FactorOptionsByOrder = CLng(2 ^ 40)
            FactorOptionsOneRow = CLng(2 ^ 41)
            FactorOptionsFromBazarghah = CLng(2 ^ 42)
            FactorOptionsGenByTruck = CLng(2 ^ 43)
            FactorOptionsGenByDate = CLng(2 ^ 44)
            FactorOptionsGenDoc = CLng(2 ^ 45)
            FactorOptionsGenWareOut = CLng(2 ^ 46)
            FactorOptionsAddCottage = CLng(2 ^ 47)
            FactorOptionsAddRequest = CLng(2 ^ 48)
            FactorUseSystemOptions = CLng(2 ^ 49)
            FactorShowOptions = CLng(2 ^ 50)
            WareUseSystemOptions = CLng(2 ^ 51)
            WareShowOptions = CLng(2 ^ 52)
            NotReplaceRequestText = CLng(2 ^ 53)
            UseShomName = CLng(2 ^ 54)
            GetFactorNumInCode = CLng(2 ^ 55)

        End Enum

#Region "Options Flags"

        ''' <summary>
        ''' Flag values 1, 2, 4, 16, 32 and 64, so bit value 8 is not used by any member. Masks can
        ''' be combined, for example Dasti Or Day = 65.
        ''' </summary>
        <Flags()>
        Public Enum TaghirEnum
            Dasti = 1
            Khodkar = 2
            KhodDasti = 4
            Khodro = 16
            Hour = 32
            Day = 64
        End Enum

#End Region

    End Structure

    ''' <summary>
    ''' Company-wide settings. The numeric display mode and the balance and ledger rounding modes
    ''' are each packed into two bits of Flags, alongside single-bit options and plain public
    ''' fields.
    ''' </summary>
    Public Structure CompanyInfo

#Region "Company"

        ''' <summary>
        ''' Of these members, only None, Round and Cut can be stored or returned by
        ''' RialDecimalBalance and RialDecimalLedger. Setting any other value leaves the flags
        ''' unchanged.
        ''' </summary>
        Public Enum DecimalCutType
            None = 1
            Round = 2
            Cut = 3
            Five = 4
            Float = 5
            Four = 6
            NoDecimal = 7
            RoundTomanNoDecimal = 8
            Show = 9
            ShowOneDecimal = 10
            Three = 11
            Trancate = 12
            Truncate = 13
        End Enum
        ''' <summary>
        ''' None, Variable and TwoDigit have the values 1, 2 and 3. These are exactly the numbers
        ''' the two DecimalShowType bits of Flags hold, so RialDecimal can return the masked bits
        ''' directly.
        ''' </summary>
        Public Enum DecimalShowType
            None = 1
            Variable = 2
            TwoDigit = 3
            NoDecimal = 4
            Rial = 5
            ShowWithDecimal = 6
        End Enum

#Region "Options Flags"

        ''' <summary>
        ''' Bits 0–1 hold the decimal display mode, bits 2–3 the balance cut mode, bits 4–5 the
        ''' ledger cut mode, and bits 6–8 are single options. The 2 ^ n Double constants are
        ''' converted to the Integer base type.
        ''' </summary>
        <Flags()>
        Public Enum MainFlags As Integer
            DecimalShowType1 = 2 ^ 0
            DecimalShowType2 = 2 ^ 1
            DecimalBalanceCutType1 = 2 ^ 2
            DecimalBalanceCutType2 = 2 ^ 3
            DecimalLedgerCutType1 = 2 ^ 4
            DecimalLedgerCutType2 = 2 ^ 5
            Type1CodeIs18 = 2 ^ 6
            ValueNegativeCredit = 2 ^ 7
            ValueNegativeDebit = 2 ^ 8
            ''' <summary>
            ''' A two-bit composite value (384), not a separate bit. Testing it requires both the
            ''' credit and the debit bits to be set.
            ''' </summary>
            ValueNegativeBoth = ValueNegativeCredit Or ValueNegativeDebit
        End Enum

        ''' <summary>
        ''' Starts at 0 in a new structure. That reads as RialDecimal 0 (no named member),
        ''' RialDecimalBalance None, RialDecimalLedger None, and Decimals 0.
        ''' </summary>
        Private Flags As MainFlags
        Public Title, Manager, Tel, Fax, Address, SystemName As String
        ''' <summary>
        ''' True only when every bit of Flag is set. For ValueNegativeBoth that means both bits 7
        ''' and 8, so a single set bit returns False.
        ''' </summary>
        Private Function GetFlags(ByVal Flag As MainFlags) As Boolean
            Return (Flags And Flag) = Flag
        End Function

        ''' <summary>
        ''' For a composite mask, clearing happens only when all of its bits are set. If just one
        ''' bit of the mask is set, nothing is removed.
        ''' </summary>
        Private Sub SetFlags(ByVal Flag As MainFlags, ByVal Value As Boolean)
            If Value Then
                Flags = Flags Or Flag
            Else
                If (Flags And Flag) = Flag Then
                    Flags = Flags Xor Flag
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reads or replaces the whole flag word at once, without checking that the two-bit fields
        ''' hold valid combinations.
        ''' </summary>
        Public Property FlagsValue() As MainFlags
            Get
                Return Flags
            End Get
            Set(ByVal Value As MainFlags)
                Flags = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' SellFactorType is a structure, so this field holds its own copy of the sell-factor
        ''' options. Changes made through a copied CompanyInfo do not reach the original.
        ''' </summary>
        Public SellFactor As SellFactorType
        Public SysName As String
        Public PostalCode, FinancialCode, Email, Web, ShomShenas, ShomSabt, PriceUnit As String
        Public TarikhShamsi As Boolean
        Public SQLDateStyle As Integer
        Public TarikhBaGharn As Boolean
        Public TarikhMask As String
        Public TotalAccountCash, TotalAccountBank, TotalAccountJarianVosul As Account
        Public TotalAccountAshkhas, TotalAccountSherkat, TotalAccountDaryaftani, TotalAccountPardakhtani As Account

#Region "Options"
        Public Property Type1CodeIs18 As Boolean
        Get
                Return GetFlags(MainFlags.Type1CodeIs18)
            End Get

            Set(Value As Boolean)
                SetFlags(MainFlags.Type1CodeIs18, Value)
            End Set
        End Property

        Public Property ValueNegativeCredit() As Boolean
            Get
                Return GetFlags(MainFlags.ValueNegativeCredit)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(MainFlags.ValueNegativeCredit, Value)
            End Set
        End Property
        Public Property ValueNegativeDebit() As Boolean
            Get
                Return GetFlags(MainFlags.ValueNegativeDebit)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(MainFlags.ValueNegativeDebit, Value)
            End Set
        End Property
        ''' <summary>
        ''' Reads True only when both negative bits are set. Setting True turns on both. Setting
        ''' False clears both only if both were set; with only one set, that bit stays on.
        ''' </summary>
        Public Property ValueNegativeBoth() As Boolean
            Get
                Return GetFlags(MainFlags.ValueNegativeBoth)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(MainFlags.ValueNegativeBoth, Value)
            End Set
        End Property

        Public KalaType As Integer
        Public Branch As String
        Public BalanceTolerance As Decimal
        ''' <summary>
        ''' Packs a DecimalShowType into bits 0–1 of Flags. The stored number equals the enum value:
        ''' None stores 1, Variable stores 2, TwoDigit stores 3.
        ''' </summary>
        Public Property RialDecimal() As DecimalShowType
            Get
                ' Masks the two bits and converts the result to the enum. With both bits clear the
                ' result is 0, which matches no named member.
                Return Flags And (MainFlags.DecimalShowType1 Or MainFlags.DecimalShowType2)
            End Get
            Set(ByVal Value As DecimalShowType)
                ' Each branch sets the bits that make up the target value and clears the other
                ' bit. Values other than None, Variable or TwoDigit change nothing.
                If Value = DecimalShowType.None Then
                    Flags = Flags Or MainFlags.DecimalShowType1
                    If (Flags And MainFlags.DecimalShowType2) = MainFlags.DecimalShowType2 Then
                        Flags = Flags Xor MainFlags.DecimalShowType2
                    End If
                ElseIf Value = DecimalShowType.Variable Then
                    Flags = Flags Or MainFlags.DecimalShowType2
                    If (Flags And MainFlags.DecimalShowType1) = MainFlags.DecimalShowType1 Then
                        Flags = Flags Xor MainFlags.DecimalShowType1
                    End If
                ElseIf Value = DecimalShowType.TwoDigit Then
                    ' TwoDigit needs both bits (1 Or 2 = 3), so neither bit is cleared.
                    Flags = Flags Or MainFlags.DecimalShowType1
                    Flags = Flags Or MainFlags.DecimalShowType2
                End If
            End Set
        End Property

        ''' <summary>
        ''' Packs the balance rounding mode into bits 2–3. Cut is both bits, Round is bit 3 alone,
        ''' and None is stored as bit 2 alone. Reading also maps "no bits set" to None.
        ''' </summary>
        Public Property RialDecimalBalance() As DecimalCutType
            Get
                ' Both bits must be checked first, because the test for bit 3 alone would also
                ' match the Cut pattern.
                If (Flags And (MainFlags.DecimalBalanceCutType1 Or MainFlags.DecimalBalanceCutType2)) = (MainFlags.DecimalBalanceCutType1 Or MainFlags.DecimalBalanceCutType2) Then
                    Return DecimalCutType.Cut
                ElseIf (Flags And MainFlags.DecimalBalanceCutType2) = MainFlags.DecimalBalanceCutType2 Then
                    ' Reached when only bit 3 is set, for example Flags = 8.
                    Return DecimalCutType.Round
                Else
                    ' Covers bit 2 alone (the stored None pattern, Flags = 4) and a word with both
                    ' bits clear.
                    Return DecimalCutType.None
                End If
            End Get
            Set(ByVal Value As DecimalCutType)
                ' None is written as bit 2 with bit 3 cleared, which the getter reads back as
                ' None. Values other than None, Round or Cut leave the bits as they are.
                If Value = DecimalCutType.None Then
                    Flags = Flags Or MainFlags.DecimalBalanceCutType1
                    If (Flags And MainFlags.DecimalBalanceCutType2) = MainFlags.DecimalBalanceCutType2 Then
                        Flags = Flags Xor MainFlags.DecimalBalanceCutType2
                    End If
                ElseIf Value = DecimalCutType.Round Then
                    Flags = Flags Or MainFlags.DecimalBalanceCutType2
                    If (Flags And MainFlags.DecimalBalanceCutType1) = MainFlags.DecimalBalanceCutType1 Then
                        Flags = Flags Xor MainFlags.DecimalBalanceCutType1
                    End If
                ElseIf Value = DecimalCutType.Cut Then
                    Flags = Flags Or MainFlags.DecimalBalanceCutType1
                    Flags = Flags Or MainFlags.DecimalBalanceCutType2
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same encoding as RialDecimalBalance, applied to bits 4–5: both bits mean Cut, bit 5
        ''' alone means Round, and bit 4 alone or neither means None.
        ''' </summary>
        Public Property RialDecimalLedger() As DecimalCutType
            Get
                If (Flags And (MainFlags.DecimalLedgerCutType1 Or MainFlags.DecimalLedgerCutType2)) = (MainFlags.DecimalLedgerCutType1 Or MainFlags.DecimalLedgerCutType2) Then
                    Return DecimalCutType.Cut
                ElseIf (Flags And MainFlags.DecimalLedgerCutType2) = MainFlags.DecimalLedgerCutType2 Then
                    Return DecimalCutType.Round
                Else
                    Return DecimalCutType.None
                End If
            End Get
            Set(ByVal Value As DecimalCutType)
                If Value = DecimalCutType.None Then
                    Flags = Flags Or MainFlags.DecimalLedgerCutType1
                    If (Flags And MainFlags.DecimalLedgerCutType2) = MainFlags.DecimalLedgerCutType2 Then
                        Flags = Flags Xor MainFlags.DecimalLedgerCutType2
                    End If
                ElseIf Value = DecimalCutType.Round Then
                    Flags = Flags Or MainFlags.DecimalLedgerCutType2
                    If (Flags And MainFlags.DecimalLedgerCutType1) = MainFlags.DecimalLedgerCutType1 Then
                        Flags = Flags Xor MainFlags.DecimalLedgerCutType1
                    End If
                ElseIf Value = DecimalCutType.Cut Then
                    Flags = Flags Or MainFlags.DecimalLedgerCutType1
                    Flags = Flags Or MainFlags.DecimalLedgerCutType2
                End If
            End Set
        End Property

        ''' <summary>
        ''' Derives a digit count from RialDecimal: None gives 0, TwoDigit gives 2, Variable gives
        ''' 5.
        ''' </summary>
        Public ReadOnly Property Decimals() As Integer
            Get
                Dim res As Integer
                If RialDecimal = DecimalShowType.None Then
                    res = 0
                ElseIf RialDecimal = DecimalShowType.TwoDigit Then
                    res = 2
                ElseIf RialDecimal = DecimalShowType.Variable Then
                    res = 5
                End If
                ' res starts at 0, so any other RialDecimal value, including the 0 of an unset
                ' word, gives 0 digits.
                Return res
            End Get
        End Property
#End Region

#End Region

    End Structure

    ''' <summary>
    ''' Lock dates per area (documents, warehouses, factors, sell factors), a matching set of Ex
    ''' dates, and text fields whose contents IsNumberIn can search.
    ''' </summary>
    Public Structure LockValues
        Public DocsDate As Date
        Public WarehousesDate As Date
        Public FactorsDate As Date
        Public SellFactorsDate As Date
        Public UseSellFactorOrderDate As Boolean

        Public ExDocsDate As Date
        Public ExWarehousesDate As Date
        Public ExFactorsDate As Date
        Public ExSellFactorsDate As Date

        Public ExDocsText, ExWarehousesText, ExFactorsText, ExSellFactorsText As String
        ''' <summary>
        ''' Returns True when Num appears as one whole item in Str, where items are separated by the
        ''' character و. For example, Num 7 in "3و7" splits into "3" and "7" and returns True. Num 7
        ''' in "37" returns False.
        ''' </summary>
        Public Function IsNumberIn(ByVal Num As Integer, ByVal Str As String) As Boolean
            ' Str.Length is read before anything else, so Str must not be Nothing. An empty string
            ' returns False.
            If Str.Length > 0 Then
                ' Splitting on a single character keeps empty items, so "3وو7" yields "3", "" and
                ' "7".
                Dim S = Str.Split("و"c)
                For Each i In S
                    ' The comparison is exact string equality with the decimal text of Num, so
                    ' items with surrounding spaces or leading zeros, such as " 7" or "07", do not
                    ' match.
                    If i = Num.ToString Then
                        Return True
                    End If
                Next
            End If
            Return False
        End Function
    End Structure

    ''' <summary>
    ''' Program-wide display, backup and account settings. The boolean display options are packed
    ''' into Flags, while the remaining settings are plain public fields.
    ''' </summary>
    Public Structure GlobalValue
#Region "Options all"

        Public Enum DateSeparatorType
            None = 0
            FullLine = 1
            DateLine = 2
            InternalTik = 3
            ExternalTik = 4
        End Enum

#Region "Options Flags"
        ''' <summary>
        ''' One bit per option from bit 0 to bit 8. ShowZeroAsZero and ShowZeroAsDash together are
        ''' also read as the three-way ShowZeroAs setting.
        ''' </summary>
        <Flags()>
        Public Enum GlobalFlags
            None = 0
            LedgerDailyRowsFixed = 2 ^ 0
            LedgerRowsFixed = 2 ^ 1
            BookShowRowInPage = 2 ^ 2
            ShowZeroAsZero = 2 ^ 3
            ShowZeroAsDash = 2 ^ 4
            CottageInOrder = 2 ^ 5
            BuyerAccountUseMC = 2 ^ 6
            BuyerAccountUpdateTitle = 2 ^ 7
            ShowRemInSelect = 2 ^ 8

        End Enum

        ''' <summary>
        ''' The single word behind every GlobalFlags property. FlagsValue replaces it wholesale.
        ''' </summary>
        Private Flags As GlobalFlags

        Private Function GetFlags(ByVal Flag As GlobalFlags) As Boolean
            Return (Flags And Flag) = Flag
        End Function

        Private Sub SetFlags(ByVal Flag As GlobalFlags, ByVal Value As Boolean)
            If Value Then
                Flags = Flags Or Flag
            Else
                If (Flags And Flag) = Flag Then
                    Flags = Flags Xor Flag
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns the masked bits as a number rather than a Boolean. For example, with
        ''' ShowZeroAsDash set, it returns 16; otherwise it returns 0.
        ''' </summary>
        Private Function GetIntFlags(ByVal Flag As GlobalFlags) As Integer
            Return Flags And Flag
        End Function

        ''' <summary>
        ''' Integer overload of SetFlags. Any value greater than 0 sets the mask, while 0 or a
        ''' negative value clears it, using the same guarded XOR as the Boolean overload.
        ''' </summary>
        Private Sub SetFlags(ByVal Flag As GlobalFlags, ByVal Value As Integer)
            If Value > 0 Then
                Flags = Flags Or Flag
            Else
                If (Flags And Flag) = Flag Then
                    Flags = Flags Xor Flag
                End If
            End If
        End Sub

        Public Property FlagsValue() As GlobalFlags
            Get
                Return Flags
            End Get
            Set(ByVal Value As GlobalFlags)
                Flags = Value
            End Set
        End Property

        Public Property LedgerDailyRowsFixed() As Boolean
            Get
                Return GetFlags(GlobalFlags.LedgerDailyRowsFixed)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.LedgerDailyRowsFixed, Value)
            End Set
        End Property

        Public Property LedgerRowsFixed() As Boolean
            Get
                Return GetFlags(GlobalFlags.LedgerRowsFixed)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.LedgerRowsFixed, Value)
            End Set
        End Property
        Public Property BookShowRowInPage() As Boolean
            Get
                Return GetFlags(GlobalFlags.BookShowRowInPage)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.BookShowRowInPage, Value)
            End Set
        End Property
        Public Property ShowZeroAsZero() As Boolean
            Get
                Return GetFlags(GlobalFlags.ShowZeroAsZero)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.ShowZeroAsZero, Value)
            End Set
        End Property
        Public Property ShowZeroAsDash() As Boolean
            Get
                Return GetFlags(GlobalFlags.ShowZeroAsDash)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.ShowZeroAsDash, Value)
            End Set
        End Property
        Public Property BuyerAccountUseMC() As Boolean
            Get
                Return GetFlags(GlobalFlags.BuyerAccountUseMC)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.BuyerAccountUseMC, Value)
            End Set
        End Property

        Public Property BuyerAccountUpdateTitle() As Boolean
            Get
                Return GetFlags(GlobalFlags.BuyerAccountUpdateTitle)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.BuyerAccountUpdateTitle, Value)
            End Set
        End Property

        Public Property ShowRemInSelect() As Boolean
            Get
                Return GetFlags(GlobalFlags.ShowRemInSelect)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(GlobalFlags.ShowRemInSelect, Value)
            End Set
        End Property

        ''' <summary>
        ''' Maps the two zero-display bits to 0, 1 or 2. This is an alternative to setting
        ''' ShowZeroAsZero and ShowZeroAsDash separately.
        ''' </summary>
        Public Property ShowZeroAs() As Integer
            Get
                ' Dash is tested first, so if both bits were set through the individual properties
                ' or FlagsValue, the result is 2.
                If GetFlags(GlobalFlags.ShowZeroAsDash) Then
                    Return 2
                ElseIf GetFlags(GlobalFlags.ShowZeroAsZero) Then
                    Return 1
                Else
                    Return 0
                End If
            End Get
            Set(ByVal Value As Integer)
                ' Each branch writes both bits, so after any set at most one of the two is on.
                If Value = 2 Then
                    SetFlags(GlobalFlags.ShowZeroAsDash, True)
                    SetFlags(GlobalFlags.ShowZeroAsZero, False)
                ElseIf Value = 1 Then
                    SetFlags(GlobalFlags.ShowZeroAsDash, False)
                    SetFlags(GlobalFlags.ShowZeroAsZero, True)
                Else
                    ' Any value other than 1 or 2 clears both bits. For example, setting 5 reads
                    ' back as 0.
                    SetFlags(GlobalFlags.ShowZeroAsDash, False)
                    SetFlags(GlobalFlags.ShowZeroAsZero, False)
                End If
            End Set
        End Property


#End Region

        Public LedgerDailyRows As Integer
        Public DefaultUnit, DefaultUnit2, DefaultGoodsType As Long
        Public ProfitAccount, LossAccount, ProfitAccount2, LossAccount2, ProfitAccount3, LossAccount3 As Account
        Public AvarezBuyerAccount, AvarezSellerAccount, BaseBuyerAccount, BaseOrderAccount As Account
        Public SellingArticles As SellingArticlesTypes
        Public OrderTotals, BuyerTotals, SellerTotals As IDSets
        Public SeparetProlongedSalesProfitAccount As Account
        Public MelliCardImageWait As Integer
        Public MaxMelliCardImageSize As Integer
        Public ShowBenefitInForms, SearchSelect As Boolean
        Public JournalFactorNumShow As Integer
        Public LeftMargin As Boolean
        Public ShowConstDescInJournal As Boolean
        Public ShowConstDescInLedgers As Boolean
        Public ShowDocDescInJournal As Boolean
        Public HideNumberInChequeList, HideDateInChequeList As Boolean
        Public StandardBalancReport As Boolean
        Public SumUpInAccList As Boolean
        Public AutoBackupDays, AutoBackupDist, AutoBackupMin, UndeleteableBackupDist As Integer
        Public AutoBackupAsk As Boolean
        Public SearchSeparator As String
        Public ShowAccountPath As Boolean
        Public ShowTooltipOnMouseMove As Boolean
        Public ShowAccountPathOrder As String
        Public AccListFilterAsSearching As Boolean
        Public AccListFilterAsSearchingMin As Integer
        Public UseUniqueWarehouseInfo As Boolean
        Public UseSecondBaseCommitees As Boolean
        Public UseMultilineDescription As Boolean
        Public ChangeDigitShapes As Boolean
        Public UseAllCellsAutosizeRows As Boolean
        Public BookNotPrintSum As Boolean
        Public BookDateSeparatorType, BookDocSeparatorType As DateSeparatorType
        Public DailyTipChangeSeconds As Integer
        Public LastBackup As Date
        Public LastUsedChangeScript As Integer
        Public DayiTaskRefresh As Integer
        Public SystemBeepDuration As Integer
        Public SystemBeepFreq As Integer

        Public RevDate As Boolean
        Public PostalCodeCheckFlags As Integer
        Public LastVersion As Double

#End Region

    End Structure

    ''' <summary>
    ''' Warehouse settings. Three options are packed into the private WareFlags word, and everything
    ''' else is a plain public field.
    ''' </summary>
    Public Structure WarehouseValues
        <Flags()>
        Public Enum WareFlags
            None = 0
            SyncDateByDoc = 2 ^ 0
            UseNewTax = 2 ^ 1
            SearchWareNames = 2 ^ 2
        End Enum

        ''' <summary>
        ''' Shared by SyncDateByDoc, SearchWareNames and UseNewTax. It is 0 in a new structure, so
        ''' all three read False.
        ''' </summary>
        Private Flags As WareFlags
        Public CanChangeTotal As Boolean
        Public GetTotalOnly As Boolean
        Public UseMeanOnly As Boolean
        Public DocGeneration As WarehouseDocGenerationTypes
        Public MeanType As WarehouseMeanTypes
        Public PeriodType As WarehousePeriodType
        Public F9ValuesInDocs, F9GetZeroValue, F9GetZeroPrice As Boolean
        Public Use2Unit, UseUnit2 As Boolean
        Public Decimals As Integer
        Public SignName1, SignName2, SignName3 As String
        Public UseUserNumber As Boolean
        Public CanCreateDoc, ConfirmDocGeneration As Boolean
        Public TotalAccountGoods, TotalAccountBuy, TotalAccountSell, TotalAccountBuyReturn, TotalAccountSellReturn, TotalAccountFinal As Account
        Public TakhfifAccount, HamlAccount As Account
        Public ShowMsgIfNoFactor, UseWarehouseIDAsControlAcc, UseCodeOnly As Boolean
        Public InsertByDoc, UseOtherAsDebit, NotUseWarehouseNo, UnitsAreSame, AddDescription, AddDetailDescription, ExpandProdTreeOnInput As Boolean
        Public DetailHaml, DetailHamlDoc As Boolean
        Public PrintRialOnForms As Boolean
        Public UseCode As AccTypes.CodeTypes
        Public ShowAccList, UseSerialNumbers As Boolean
        Public SerialsLen As Integer
        Public UseLastOrder, UseSalePrice As Boolean
        Public ProductWarehouse As Integer
        Public DetailInText, DetailOutText, TotalInText, TotalOutText As String
        Public WareNames, WareCodes As String()
        Public ShowRemainder, ShowExistance As Boolean
        Public MaxWarehouseCount, SerialRightNumverLen As Integer
        Public WareNetPriceNotUseHaml, WareNetPriceNotUseTakhfif As Boolean
        Public Oft, RotubatPayeh, RotubatFasli As Double
        ''' <summary>
        ''' Only MohasebehStandard is nullable, because it has its own As clause and can hold
        ''' Nothing as well as True or False. The names after it share the final As Boolean.
        ''' </summary>
        Public MohasebehStandard As Boolean?, RoutubatDarResid, OftKiseh, MohasebehVazn, RoutobatAutoCalc, NewOrderLoop, CalcNeghative As Boolean
        Public UseTotalFinalForDoc, CanChangeAccOnGenerate, UseTotalBuyForDoc, ShowOrderCode As Boolean
        Public FixedInAccount1, FixedInAccount2, FixedInAccount3 As Account
        Public FixedInWare1, FixedInWare2, FixedInWare3 As Integer
        Public FixedOutAccount As Account
        Public PersonFromFactor As Account
        Public ConnectToSellFactor, ShowPrdExpDate As Boolean

        Public OrderTotals, OrderAmaniTotals, PersonInTotals, PersonOutTotals As IDSets

#Region "options flags"

        ''' <summary>
        ''' True only when every bit of the mask is set. Each WareFlags member is a single bit, so
        ''' this is a plain bit test.
        ''' </summary>
        Private Function GetFlags(ByVal Flag As WareFlags) As Boolean
            Return (Flags And Flag) = Flag
        End Function

        Private Sub SetFlags(ByVal Flag As WareFlags, ByVal Value As Boolean)
            If Value Then
                Flags = Flags Or Flag
            Else
                If (Flags And Flag) = Flag Then
                    Flags = Flags Xor Flag
                End If
            End If
        End Sub

        ''' <summary>
        ''' Gives the raw WareFlags word for reading or replacing all three options together.
        ''' </summary>
        Public Property FlagsValue() As WareFlags
            Get
                Return Flags
            End Get
            Set(ByVal Value As WareFlags)
                Flags = Value
            End Set
        End Property
        Public Property SyncDateByDoc() As Boolean
            Get
                Return GetFlags(WareFlags.SyncDateByDoc)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(WareFlags.SyncDateByDoc, Value)
            End Set
        End Property
        Public Property SearchWareNames() As Boolean
            Get
                Return GetFlags(WareFlags.SearchWareNames)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(WareFlags.SearchWareNames, Value)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Uses the same flag word and helpers as the properties in the region above, through the
        ''' UseNewTax bit (value 2).
        ''' </summary>
        Public Property UseNewTax() As Boolean
            Get
                Return GetFlags(WareFlags.UseNewTax)
            End Get
            Set(ByVal Value As Boolean)
                SetFlags(WareFlags.UseNewTax, Value)
            End Set
        End Property

    End Structure


End Class
