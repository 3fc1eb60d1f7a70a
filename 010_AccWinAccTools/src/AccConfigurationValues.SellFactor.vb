Partial Public Class AccConfigurationValues
    Public NotInheritable Class Simple3Des
        Private TripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Private Function TruncateHash(key As String,
                                      length As Integer) As Byte()

            Dim sha1 As New System.Security.Cryptography.SHA1CryptoServiceProvider

            ' Hash the key.
            Dim keyBytes() As Byte =
                System.Text.Encoding.Unicode.GetBytes(key)
            Dim hash() As Byte = sha1.ComputeHash(keyBytes)

            ' Truncate or pad the hash.
            ReDim Preserve hash(length - 1)
            Return hash
        End Function
        Sub New(ByVal Key As String)
            'Initialize the crypto provider.
            If Key = String.Empty Then Key = "YOUR_ENCRYPTION_KEY"
            TripleDes.Key = TruncateHash(Key, TripleDes.KeySize \ 8)
            TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
        End Sub
        Sub New()
            'Initialize the crypto provider.
            Dim Key As String = "YOUR_ENCRYPTION_KEY"
            TripleDes.Key = TruncateHash(Key, TripleDes.KeySize \ 8)
            TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
        End Sub

        Public Function EncryptData(ByVal plaintext As String) As String
            ' Convert the plaintext string to a byte array.
            Dim plaintextBytes() As Byte = System.Text.Encoding.Unicode.GetBytes(plaintext)
            ' Create the stream.
            Dim ms As New System.IO.MemoryStream
            ' Create the encoder to write to the stream.
            Dim encStream As New System.Security.Cryptography.CryptoStream(ms, TripleDes.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
            ' Use the crypto stream to write the byte array to the stream.
            encStream.Write(plaintextBytes, 0, plaintextBytes.Length)
            encStream.FlushFinalBlock()
            ' Convert the encrypted stream to a printable string.
            Return Convert.ToBase64String(ms.ToArray)
        End Function

        ''' <summary>
        ''' The reverse of EncryptData with the same key: the Base64 text back to the plain text.
        ''' </summary>
        Public Function DecryptData(ByVal encryptedtext As String) As String
            Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)
            Dim ms As New System.IO.MemoryStream
            Dim decStream As New System.Security.Cryptography.CryptoStream(ms, TripleDes.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
            decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
            decStream.FlushFinalBlock()
            Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
        End Function
    End Class


    Public Structure Account
        Public TotalID As Long
        Public ControlID As Long
        Public DetailID1 As Long
        Public DetailID2 As Long
        Private IsSet As Boolean
        Public Sub Empty()
            Me.TotalID = 0
            Me.ControlID = 0
            Me.DetailID1 = 0
            Me.DetailID2 = 0
            IsSet = False
        End Sub
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Me.TotalID <= 0 AndAlso Me.ControlID <= 0 AndAlso Me.DetailID1 <= 0 AndAlso
                    Me.DetailID2 <= 0
            End Get
        End Property
        Public ReadOnly Property IsSetByString As Boolean
            Get
                Return Me.IsSet
            End Get
        End Property
        Public Property StringValue As String
            Get
                Return TotalID.ToString & "," & ControlID.ToString & "," & DetailID1.ToString & "," & DetailID2.ToString
            End Get
            Set(value As String)
                Dim ids As String() = value.Split(CChar(","))
                Me.Empty()
                If ids.Length > 0 AndAlso IsNumeric(ids(0)) Then TotalID = CLng(ids(0))
                If ids.Length > 1 AndAlso IsNumeric(ids(1)) Then ControlID = CLng(ids(1))
                If ids.Length > 2 AndAlso IsNumeric(ids(2)) Then DetailID1 = CLng(ids(2))
                If ids.Length > 3 AndAlso IsNumeric(ids(3)) Then DetailID2 = CLng(ids(3))
                IsSet = True
            End Set
        End Property
        Public ReadOnly Property [Level] As AccTypes.BookType
            Get
                If TotalID > 0 Then
                    If ControlID > 0 Then
                        If DetailID1 > 0 Then
                            If DetailID2 > 0 Then Return AccTypes.BookType.Detail2 Else Return AccTypes.BookType.Detail1
                        Else
                            Return AccTypes.BookType.Control
                        End If
                    Else
                        Return AccTypes.BookType.Ledger
                    End If
                Else
                    Return AccTypes.BookType.None
                End If
            End Get
        End Property
    End Structure
    Public Structure IDSets
        Private valTotalIDs As String
        Private valControlIDs As String
        Private valDetail1IDs As String
        Private valDetail2IDs As String
        Private Const NullIDs As String = "3,4,3,6"
        Private IsSet As Boolean
        Public Sub Empty()
            valTotalIDs = String.Empty
            valControlIDs = String.Empty
            valDetail1IDs = String.Empty
            valDetail2IDs = String.Empty
            IsSet = False
        End Sub
        Private Function RemoveComma(IDs As String) As String
            RemoveComma = IDs
            While RemoveComma.Contains(",,")
                RemoveComma = RemoveComma.Replace(",,", ",")
            End While
            If RemoveComma.StartsWith(",") Then RemoveComma = RemoveComma.Substring(1)
        End Function
        Public Function TotalIDs() As String
            TotalIDs = valTotalIDs
        End Function
        Public Function ControlIDs() As String
            ControlIDs = valControlIDs
        End Function
        Public Function Detail1IDs() As String
            Detail1IDs = valDetail1IDs
        End Function
        Public Function Detail2IDs() As String
            Detail2IDs = valDetail2IDs
        End Function
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Me.valTotalIDs = String.Empty AndAlso Me.valControlIDs = String.Empty AndAlso
                    Me.valDetail1IDs = String.Empty AndAlso Me.valDetail2IDs = String.Empty
            End Get
        End Property
        Public ReadOnly Property IsSetByString As Boolean
            Get
                Return Me.IsSet
            End Get
        End Property
        Public Property StringValue As String
            Get
                Dim TotalIDs As String() = If(Me.valTotalIDs, String.Empty).Split(CChar(","))
                Dim ControlIDs As String() = If(Me.valControlIDs, String.Empty).Split(CChar(","))
                Dim Detail1IDs As String() = If(Me.valDetail1IDs, String.Empty).Split(CChar(","))
                Dim Detail2IDs As String() = If(Me.valDetail2IDs, String.Empty).Split(CChar(","))
                Dim Result As String = String.Empty
                Dim Index As Integer = 0
                For Each TotalID As String In TotalIDs
                    If Result.Length > 0 Then Result &= ","
                    Result &= TotalID
                    If ControlIDs(Index) <> String.Empty Then Result &= "#" & ControlIDs(Index)
                    If Detail1IDs(Index) <> String.Empty Then Result &= "#" & Detail1IDs(Index)
                    If Detail2IDs(Index) <> String.Empty Then Result &= "#" & Detail2IDs(Index)
                    Index += 1
                Next
                Return Result
            End Get
            Set(value As String)
                Dim Accs As String() = value.Split(CChar(","))
                Me.valTotalIDs = String.Empty
                Me.valControlIDs = String.Empty
                Me.valDetail1IDs = String.Empty
                Me.valDetail2IDs = String.Empty
                For Each acc As String In Accs
                    Dim AccIDs As String() = acc.Split(CChar("#"))
                    If Me.valTotalIDs.Length > 0 Then
                        Me.valTotalIDs &= ","
                        Me.valControlIDs &= ","
                        Me.valDetail1IDs &= ","
                        Me.valDetail2IDs &= ","
                    End If
                    Me.valTotalIDs &= AccIDs(0)
                    If AccIDs.Length > 1 Then
                        Me.valControlIDs &= AccIDs(1)
                    End If
                    If AccIDs.Length > 2 Then Me.valDetail1IDs &= AccIDs(2)
                    If AccIDs.Length > 3 Then Me.valDetail2IDs &= AccIDs(3)
                Next
                IsSet = True
            End Set
        End Property
    End Structure

    Partial Public Structure SellFactorType

        Private Flags As OrderFlags
        Public Price2Code As Integer
        Public Buyer As String
        Public Unit As Long
        Public TruckUnit As Long
        Public UnitMultiply As Long
        Public UnitAbr As String
        Public ValueFrom As Decimal
        Public ValueTo As Decimal
        Public PercentFrom As Integer
        Public PercentTo As Integer
        Public Conditions As Integer
        Public TaghirFee As TaghirEnum
        Public TaghirVazn As TaghirEnum
        Public EditByListDays As Integer
        Public DailyTaskDays As Integer
        Public SellFactorTrailerText As String
        Public SellFactorTakText As String
        Public SellFactorJoftText As String
        Public SellFactorShowNumber As Boolean
        Public SellFactorDeleteParentheses As Boolean
        Public SellFactorFilterAddressByDest As Boolean
        Public ShowOrderDateInTrucks As Boolean
        Public ShowSellPriceInTrucks As Boolean
        Public ShowSellTypeInTrucks As Boolean
        Public ShowBarnamehInTrucks As Boolean
        Public ExportOnlyIsOrder As Boolean
        Public ShowBenefit As Boolean
        Public SaveGenerateDoc As Boolean
        Public ChangesDocAsTruckDateChanged As Boolean
        Public TruckDateEqualDocDate As Boolean
        Public TruckDocDateIsInsertDate As Boolean
        Public CanChangeSendDate As Boolean
        Public OrderDecimals As Integer
        Public MaxAddressLenght As Integer
        Public WarningOnAddressLengh As Boolean
        Public UseHamlAndChaper As Boolean
        Public GetEndDate As Boolean
        Public SetSellBuyTypeByEndDate As Boolean
        Public AddressByMelliCode As Boolean
        Public AddressByPostalCode As Boolean
        Public AddressByDestinistion As Boolean
        Public NotShowFilledAddress As Boolean
        Public FillTell As Boolean
        Public MailOrderSubject As String
        Public MailOrderBody As String
        Public MailTrucksSubject As String
        Public MailTrucksBody As String
        Public TrucksUniqueFlags As AccConfigurationValues.TrucksUniqueFlagsType
        Public ModallalCustCode As Integer
        Public ImportOrderCustCodeFromBuyer As Integer
        Public BandarHamlCode As Integer
        Public ImportOrderHamlCodeFromSeller As Integer
        Public ImportOrderChangePrices As Boolean
        Public ImportOrderReplaceZeroWithOne As Boolean
        Public UseUsance As Boolean
        Public UsanceRate As UsanceBill.azLoanCalculator.RateTypes
        Public UsanceLoan As UsanceBill.azLoanCalculator.LoanTypes
        Public UsancePartial As UsanceBill.azLoanCalculator.PartialTypes
        Public UsanceRateValue As Decimal
        Public UsanceHandicap As Decimal
        Public DescBuy As String
        Public DescSell As String
        Public DescSood As String
        Public DescZian As String
        Public DescHaml As String
        Public DescChapper As String
        Public DescBuyMain As String
        Public DescSellMain As String
        Public DescSoodMain As String
        Public DescZianMain As String
        Public DescAvarezBuyer As String
        Public DescAvarezSeller As String
        Public DescAvarezBuyerMain As String
        Public DescAvarezSellerMain As String
        Public AllSameUnit As Boolean
        Public HamlAndChaperIsTotal As Boolean
        Public FactorSellerIsFormSeller As Boolean
        Public FactorDestinitionIsBuyer As Boolean
        Public DestinitionIsAccount As Boolean
        Public FactorBuyPriceAsWeb As Boolean
        Public FactorGetNumber As Boolean
        Public DocUseSellAccount As Boolean
        Public ShahrCanEmpty As Boolean
        Public OrderLoadPrevYear As Boolean
        Public CreateCostCenter As Boolean
        Public ModifyInsertDate As Boolean
        Public SeparetProlongedSalesProfit As Boolean
        Public Morvarid As Boolean
        Public WareOutDetail As Boolean
        Public SMSOrder2BuyerText As String
        Public SMSTruck2BuyerText As String
        Public SMSOrder2Buyer As Boolean
        Public SMSTruck2Buyer As Boolean
        Public UnionDocs As Boolean
        Public Sign As Byte()
        Public SignFile As String
        Public UseSign1 As Boolean
        Public UseSign2 As Boolean
        Public Sign1Text As String
        Public Sign2Text As String
        Public Sign1 As Byte()
        Public Sign2 As Byte()
        Public Sign1File As String
        Public Sign2File As String
        Public BuyPrice2Title As String
        Public SellPrice2Title As String
        Public UserDefinedFields As String()
        Public UserDefinedFieldLogos As Byte()()
        Public UserFiledsText As String
        Public BazargahName1 As String
        Public BazargahUserName1 As String
        Public BazargahPassword1 As String
        Public BazargahName2 As String
        Public BazargahUserName2 As String
        Public BazargahPassword2 As String
        Public BazargahName3 As String
        Public BazargahUserName3 As String
        Public BazargahPassword3 As String
        Public BazargahName4 As String
        Public BazargahUserName4 As String
        Public BazargahPassword4 As String
        Public BazargahName5 As String
        Public BazargahUserName5 As String
        Public BazargahPassword5 As String
        Public KharidId As String
        Public GoID As String()
        Public AuthUser As String()
        Public Authentication As String()
        Public CompanyCode As String()
        Public WebUserName As String()
        Public WebUserPass As String()
        Public CCBuyerDoc As Integer
        Public CCSellerDoc As Integer
        Public PrjBuyerDoc As Integer
        Public PrjSellerDoc As Integer
        Public FactorOptionsDateDaysAdd As Integer
        Public FactorOptionsGenType As AccTypes.FactorType
        Public FactorOptionsDateBy As Integer
        Public WareOptions As String
        Public FactorLazem As Integer

        Private Function GetFlags(ByVal Flag As SellFactorType.OrderFlags) As Boolean
            Return (Flags And Flag) = Flag
        End Function
        Private Sub SetFlags(ByVal Flag As SellFactorType.OrderFlags, ByVal Value As Boolean)
            If Value Then
                Flags = Flags Or Flag
            Else
                If (Flags And Flag) = Flag Then Flags = Flags Xor Flag
            End If
        End Sub
        Public Property FlagsValue() As OrderFlags
            Get
                Return Flags
            End Get
            Set(ByVal value As OrderFlags)
                Flags = value
            End Set
        End Property
        Public Property ShowBuyPrice2() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.ShowBuyPrice2)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.ShowBuyPrice2, value)
            End Set
        End Property
        Public Property ShowSellPrice2() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.ShowSellPrice2)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.ShowSellPrice2, value)
            End Set
        End Property
        Public Property Price2Doc() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.Price2Doc)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.Price2Doc, value)
            End Set
        End Property
        Public Property Price2DocBenefitAccAsOrder() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.Price2DocBenefitAccAsOrder)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.Price2DocBenefitAccAsOrder, value)
            End Set
        End Property
        Public Property Price2CodeIsFixed() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.Price2CodeIsFixed)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.Price2CodeIsFixed, value)
            End Set
        End Property
        Public Property Automatic() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.Automatic)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.Automatic, value)
            End Set
        End Property
        Public Property ShowRequestInText() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.ShowRequestInText)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.ShowRequestInText, value)
            End Set
        End Property
        Public Property SellFactorShowCity() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowCity)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowCity, value)
            End Set
        End Property
        Public Property SellFactorShowDest() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowDest)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowDest, value)
            End Set
        End Property
        Public Property SellFactorShowTel() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowTel)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowTel, value)
            End Set
        End Property
        Public Property SellFactorShowCode() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowCode, value)
            End Set
        End Property
        Public Property SellFactorShowPostalCode() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowPostalCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowPostalCode, value)
            End Set
        End Property
        Public Property SellFactorShowDestCode() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowDestCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowDestCode, value)
            End Set
        End Property
        Public Property SellFactorShowDescription() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorShowDescription)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorShowDescription, value)
            End Set
        End Property
        Public Property SellFactorAdresBuyerShowUpper() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorAdresBuyerShowUpper)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorAdresBuyerShowUpper, value)
            End Set
        End Property
        Public Property SellFactorAdresSellerShowUpper() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorAdresSellerShowUpper)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorAdresSellerShowUpper, value)
            End Set
        End Property
        Public Property SellFactorTruckShowRequestText() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowRequestText)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowRequestText, value)
            End Set
        End Property
        Public Property SellFactorTruckShowCity() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowCity)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowCity, value)
            End Set
        End Property
        Public Property SellFactorTruckShowKharidID() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowKharidID)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowKharidID, value)
            End Set
        End Property
        Public Property SellFactorTruckShowDest() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowDest)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowDest, value)
            End Set
        End Property
        Public Property SellFactorTruckShowTel() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowTel)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowTel, value)
            End Set
        End Property
        Public Property SellFactorTruckShowCode() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowCode, value)
            End Set
        End Property
        Public Property SellFactorTruckShowPostalCode() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowPostalCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowPostalCode, value)
            End Set
        End Property
        Public Property SellFactorTruckShowDestCode() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowDestCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowDestCode, value)
            End Set
        End Property
        Public Property SellFactorTruckShowDescription() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowDescription)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowDescription, value)
            End Set
        End Property
        Public Property SellFactorTruckDeleteParenthes() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckDeleteParenthes)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckDeleteParenthes, value)
            End Set
        End Property
        Public Property SellFactorTruckShowNumber() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SellFactorTruckShowNumber)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SellFactorTruckShowNumber, value)
            End Set
        End Property
        Public Property UseUserFileds As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.UseUserFileds)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.UseUserFileds, value)
            End Set
        End Property
        Public Property CottageInOrder() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.CottageInOrder)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.CottageInOrder, value)
            End Set
        End Property
        Public Property Avarez() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.Avarez)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.Avarez, value)
            End Set
        End Property
        Public Property GenFullDoc() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.GenFullDoc)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.GenFullDoc, value)
            End Set
        End Property
        Public Property SendBarnameh As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SendBarnameh)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SendBarnameh, value)
            End Set
        End Property
        Public Property SendRaily As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.SendRaily)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.SendRaily, value)
            End Set
        End Property
        Public Property ShutBuy As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.ShutBuy)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.ShutBuy, value)
            End Set
        End Property
        Public Property PriceSwap As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.PriceSwap)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.PriceSwap, value)
            End Set
        End Property
        Public Property ChangesExistsDocAsTruckDateChanged() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.ChangesExistsDocAsTruckDateChanged)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.ChangesExistsDocAsTruckDateChanged, value)
            End Set
        End Property
        Public Property ChangesDocToNewAsTruckDateChanged() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.ChangesDocToNewAsTruckDateChanged)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.ChangesDocToNewAsTruckDateChanged, value)
            End Set
        End Property

        Public Property FactorOptionsSaveFactor() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsSaveFactor)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsSaveFactor, value)
            End Set
        End Property
        Public Property FactorOptionsUsePrice1() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsUsePrice1)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsUsePrice1, value)
            End Set
        End Property
        Public Property FactorOptionsUsePrice2() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsUsePrice2)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsUsePrice2, value)
            End Set
        End Property
        Public Property FactorOptionsByOrder() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsByOrder)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsByOrder, value)
            End Set
        End Property
        Public Property FactorOptionsOneRow() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsOneRow)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsOneRow, value)
            End Set
        End Property
        Public Property FactorOptionsFromBazarghah() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsFromBazarghah)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsFromBazarghah, value)
            End Set
        End Property
        Public Property FactorOptionsGenByTruck() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsGenByTruck)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsGenByTruck, value)
            End Set
        End Property
        Public Property FactorOptionsGenByDate() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsGenByDate)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsGenByDate, value)
            End Set
        End Property
        Public Property FactorOptionsGenDoc() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsGenDoc)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsGenDoc, value)
            End Set
        End Property
        Public Property FactorOptionsGenWareOut() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsGenWareOut)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsGenWareOut, value)
            End Set
        End Property
        Public Property FactorOptionsAddCottage() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsAddCottage)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsAddCottage, value)
            End Set
        End Property
        Public Property FactorOptionsAddRequest() As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorOptionsAddRequest)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorOptionsAddRequest, value)
            End Set
        End Property
        Public Property FactorUseSystemOptions As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorUseSystemOptions)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorUseSystemOptions, value)
            End Set
        End Property
        Public Property FactorShowOptions As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.FactorShowOptions)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.FactorShowOptions, value)
            End Set
        End Property
        Public Property WareUseSystemOptions As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.WareUseSystemOptions)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.WareUseSystemOptions, value)
            End Set
        End Property
        Public Property WareShowOptions As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.WareShowOptions)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.WareShowOptions, value)
            End Set
        End Property

        Public Property NotReplaceRequestText As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.NotReplaceRequestText)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.NotReplaceRequestText, value)
            End Set
        End Property
        Public Property UseShomName As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.UseShomName)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.UseShomName, value)
            End Set
        End Property
        Public Property GetFactorNumInCode As Boolean
            Get
                Return GetFlags(SellFactorType.OrderFlags.GetFactorNumInCode)
            End Get
            Set(ByVal value As Boolean)
                SetFlags(SellFactorType.OrderFlags.GetFactorNumInCode, value)
            End Set
        End Property

        Private Function GetTaghirFee(ByVal Flag As TaghirEnum) As Boolean
            Return (TaghirFee And Flag) = Flag
        End Function
        Private Sub SetTaghirFee(ByVal Flag As TaghirEnum, ByVal Value As Boolean)
            If Value Then
                TaghirFee = TaghirFee Or Flag
            Else
                If (TaghirFee And Flag) = Flag Then TaghirFee = TaghirFee Xor Flag
            End If
        End Sub

        Private Function GetTaghirVazn(ByVal Flag As TaghirEnum) As Boolean
            Return (TaghirVazn And Flag) = Flag
        End Function

    End Structure

End Class
