-- Create_Database: the schema of a company database (tables, functions, views and procedures).
-- Common.CreateNewDB runs it on the new, empty database, batch by batch at each GO line.
-- Scalar functions used inside the program's SQL.
-- Persian (solar hijri) date of a datetime as 'yyyy/MM/dd'.
CREATE FUNCTION [dbo].[FARSI_DATE2] (@Date datetime)
RETURNS nvarchar(10)
AS
BEGIN
	IF @Date IS NULL RETURN NULL
	DECLARE @Days int, @JY int, @JM int, @JD int
	SET @Days = 1049628 + DATEDIFF(day, '19000101', @Date)
	SET @JY = -1595 + 33 * (@Days / 12053)
	SET @Days = @Days % 12053
	SET @JY = @JY + 4 * (@Days / 1461)
	SET @Days = @Days % 1461
	IF @Days > 365
	BEGIN
		SET @JY = @JY + (@Days - 1) / 365
		SET @Days = (@Days - 1) % 365
	END
	IF @Days < 186
	BEGIN
		SET @JM = 1 + @Days / 31
		SET @JD = 1 + @Days % 31
	END
	ELSE
	BEGIN
		SET @JM = 7 + (@Days - 186) / 30
		SET @JD = 1 + (@Days - 186) % 30
	END
	RETURN CAST(@JY AS nvarchar(4)) + N'/' + RIGHT(N'0' + CAST(@JM AS nvarchar(2)), 2) + N'/' + RIGHT(N'0' + CAST(@JD AS nvarchar(2)), 2)
END
GO
-- Persian year and month of a datetime as 'yyyy/MM' (a grouping key per Persian month).
CREATE FUNCTION [dbo].[FARSI_DATE_MON] (@Date datetime)
RETURNS nvarchar(7)
AS
BEGIN
	RETURN LEFT([dbo].[FARSI_DATE2](@Date), 7)
END
GO
-- Persian year and season of a datetime as 'yyyy/S', S from 1 (spring) to 4 (winter).
CREATE FUNCTION [dbo].[GetPersianSeason] (@Date datetime)
RETURNS nvarchar(6)
AS
BEGIN
	DECLARE @P nvarchar(10)
	SET @P = [dbo].[FARSI_DATE2](@Date)
	IF @P IS NULL RETURN NULL
	RETURN LEFT(@P, 4) + N'/' + CAST((CAST(SUBSTRING(@P, 6, 2) AS int) + 2) / 3 AS nvarchar(1))
END
GO
-- The Saturday on or before the date (the first day of the Persian week), without the time.
CREATE FUNCTION [dbo].[GetWeekStartSaturday] (@Date datetime)
RETURNS datetime
AS
BEGIN
	IF @Date IS NULL RETURN NULL
	-- 1900-01-06 was a Saturday.
	RETURN DATEADD(day, -(DATEDIFF(day, '19000106', @Date) % 7), DATEADD(day, DATEDIFF(day, '19000101', @Date), '19000101'))
END
GO
-- 1 for a zero (or missing) value, otherwise 0: groups debit and credit lines apart.
CREATE FUNCTION [dbo].[IsZero] (@Value decimal(18, 4))
RETURNS int
AS
BEGIN
	IF ISNULL(@Value, 0) = 0 RETURN 1
	RETURN 0
END
GO
-- Item @Index (0 = first) of FormData, whose items are separated by ';'. NULL when there is none.
-- Cash and Paya lines hold: 0 'Cash'/'Paya' + type (1 in, 2 out), 1 form date (yyyy/MM/dd),
-- 2 value, 3 ForType (1 = a warehouse receipt), 4 ForID, ..., 11 form number.
CREATE FUNCTION [dbo].[GetFormdataItem] (@FormData nvarchar(4000), @Index int)
RETURNS nvarchar(4000)
AS
BEGIN
	DECLARE @Rest nvarchar(4000), @Pos int, @I int
	SET @Rest = @FormData
	SET @I = 0
	WHILE @I < @Index AND @Rest IS NOT NULL
	BEGIN
		SET @Pos = CHARINDEX(';', @Rest)
		IF @Pos = 0 SET @Rest = NULL ELSE SET @Rest = SUBSTRING(@Rest, @Pos + 1, 4000)
		SET @I = @I + 1
	END
	IF @Rest IS NULL RETURN NULL
	SET @Pos = CHARINDEX(';', @Rest)
	IF @Pos = 0 RETURN @Rest
	RETURN LEFT(@Rest, @Pos - 1)
END
GO
CREATE FUNCTION [dbo].[ValueOfCashInFormdata] (@FormData nvarchar(4000))
RETURNS decimal(18, 4)
AS
BEGIN
	RETURN CAST(ISNULL(NULLIF([dbo].[GetFormdataItem](@FormData, 2), ''), '0') AS decimal(18, 4))
END
GO
CREATE FUNCTION [dbo].[ForTypeOfCashInFormdata] (@FormData nvarchar(4000))
RETURNS int
AS
BEGIN
	RETURN CAST(ISNULL(NULLIF([dbo].[GetFormdataItem](@FormData, 3), ''), '0') AS int)
END
GO
CREATE FUNCTION [dbo].[ForIDOfCashInFormdata] (@FormData nvarchar(4000))
RETURNS bigint
AS
BEGIN
	RETURN CAST(ISNULL(NULLIF([dbo].[GetFormdataItem](@FormData, 4), ''), '0') AS bigint)
END
GO
CREATE FUNCTION [dbo].[ValueOfPayaInFormdata] (@FormData nvarchar(4000))
RETURNS decimal(18, 4)
AS
BEGIN
	RETURN [dbo].[ValueOfCashInFormdata](@FormData)
END
GO
CREATE FUNCTION [dbo].[ForTypeOfPayaInFormdata] (@FormData nvarchar(4000))
RETURNS int
AS
BEGIN
	RETURN [dbo].[ForTypeOfCashInFormdata](@FormData)
END
GO
CREATE FUNCTION [dbo].[ForIDOfPayaInFormdata] (@FormData nvarchar(4000))
RETURNS bigint
AS
BEGIN
	RETURN [dbo].[ForIDOfCashInFormdata](@FormData)
END
GO
-- Warehouse form types (AccWarehouse.InOROut) that bring goods in: Input 0, Initial 2,
-- OutReturn 4, AmaniOurReturn 6, AmaniOther 7, InTolid 9, SellReturnOld 13, MoveTo 120,
-- SellReturn 121. All other types take goods out.
CREATE FUNCTION [dbo].[WareIsIn] (@FormType int)
RETURNS int
AS
BEGIN
	IF @FormType IN (0, 2, 4, 6, 7, 9, 13, 120, 121) RETURN 1
	RETURN 0
END
GO
CREATE TABLE [dbo].[AccCommittee] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Code] nvarchar(20) NULL,
	[Title] nvarchar(200) NULL,
	[Type] int NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccCommittee] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccTotal] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Code] nvarchar(20) NULL,
	[Title] nvarchar(200) NULL,
	[Type] int NULL DEFAULT (0),
	[CreditType] int NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[CommitteRef] bigint NULL DEFAULT (0),
	[Credit] decimal(18, 4) NULL DEFAULT (0),
	[Debit] decimal(18, 4) NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[AttachPath] nvarchar(500) NULL,
	[TitleNoSpace] nvarchar(200) NULL,
	-- Read only by the view ViwPOSDetail that POSData.ClearErrorData writes; nothing stores them.
	[Group1ID] AS (CONVERT(bigint, NULL)),
	[Name] AS (CONVERT(nvarchar(200), NULL)),
	[AccTitle] AS (CONVERT(nvarchar(200), NULL)),
	CONSTRAINT [PK_AccTotal] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccControl] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Code] nvarchar(20) NULL,
	[Title] nvarchar(200) NULL,
	[Type] int NULL DEFAULT (0),
	[CreditType] int NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[Credit] decimal(18, 4) NULL DEFAULT (0),
	[Debit] decimal(18, 4) NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Active] bit NULL DEFAULT (0),
	[AttachPath] nvarchar(500) NULL,
	[TitleNoSpace] nvarchar(200) NULL,
	-- Read only by the view ViwPOSDetail that POSData.ClearErrorData writes; nothing stores them.
	[TotalID] AS (CONVERT(bigint, NULL)),
	[Name] AS (CONVERT(nvarchar(200), NULL)),
	[ControlTitle] AS (CONVERT(nvarchar(200), NULL)),
	CONSTRAINT [PK_AccControl] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccDetail] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Code] nvarchar(20) NULL,
	[Title] nvarchar(200) NULL,
	[Type] int NULL DEFAULT (0),
	[CreditType] int NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[Credit] decimal(18, 4) NULL DEFAULT (0),
	[Debit] decimal(18, 4) NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Active] bit NULL DEFAULT (0),
	[AttachPath] nvarchar(500) NULL,
	[TitleNoSpace] nvarchar(200) NULL,
	-- Read only by the view ViwPOSDetail that POSData.ClearErrorData writes; nothing stores them.
	[ControlID] AS (CONVERT(bigint, NULL)),
	[Group1ID] AS (CONVERT(bigint, NULL)),
	[Group2ID] AS (CONVERT(bigint, NULL)),
	[L1Name] AS (CONVERT(nvarchar(200), NULL)),
	[L2Name] AS (CONVERT(nvarchar(200), NULL)),
	[L3Name] AS (CONVERT(nvarchar(200), NULL)),
	[L4Name] AS (CONVERT(nvarchar(200), NULL)),
	[L1Level] AS (CONVERT(int, NULL)),
	[L2Level] AS (CONVERT(int, NULL)),
	[L3Level] AS (CONVERT(int, NULL)),
	[L4Level] AS (CONVERT(int, NULL)),
	CONSTRAINT [PK_AccDetail] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccTotalControl] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccTotalControl] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccControlDetail] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccControlDetail] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccDetailDetail] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccDetailDetail] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccPersonInfo] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Type] tinyint NULL DEFAULT (0),
	[AccID] bigint NULL DEFAULT (0),
	[Address] nvarchar(250) NULL,
	[Tel1] nvarchar(250) NULL,
	[Tel2] nvarchar(250) NULL,
	[Mobile] nvarchar(250) NULL,
	[Fax] nvarchar(250) NULL,
	[Email] nvarchar(250) NULL,
	[MaxCredit] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[FinancialCode] nvarchar(20) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Web] nvarchar(100) NULL,
	[MelliID] nvarchar(20) NULL,
	[Name] nvarchar(50) NULL,
	[Code] nvarchar(20) NULL,
	[Country] bigint NULL DEFAULT (0),
	[City] bigint NULL DEFAULT (0),
	[InIran] bit NULL DEFAULT (0),
	[RealOrCompany] bit NULL DEFAULT (0),
	[CompanyType] int NULL DEFAULT (0),
	[GroupType] int NULL DEFAULT (0),
	[OtherGroupType] bigint NULL DEFAULT (0),
	[VizitorTotalID] bigint NULL,
	[VizitorControlID] bigint NULL,
	[VizitorDetailID1] bigint NULL,
	[VizitorDetailID2] bigint NULL,
	[CodePosti] nvarchar(10) NULL,
	[CodeSabt] nvarchar(20) NULL,
	[VizitorPercent] float NULL DEFAULT (0),
	[TotalID] bigint NULL,
	[ControlID] bigint NULL,
	[DetailID1] bigint NULL,
	[DetailID2] bigint NULL,
	[DiscontPercent] float NULL DEFAULT (0),
	[Branch] nvarchar(250) NULL,
	CONSTRAINT [PK_AccPersonInfo] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccWarehouseInfo] (
	[ControlID] bigint NULL,
	[DetailID1] bigint NULL,
	[DetailID2] bigint NULL,
	[TotalID] bigint NULL,
	[AccID] bigint NULL DEFAULT (0),
	[Avarez] decimal(18, 4) NULL DEFAULT (0),
	[BarCode] nvarchar(20) NULL,
	[Base] bigint NULL DEFAULT (0),
	[Code] nvarchar(20) NULL,
	[ControlID1] bigint NULL,
	[Description] nvarchar(2000) NULL,
	[DetailID11] bigint NULL,
	[DetailID21] bigint NULL,
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[IranCode] nvarchar(20) NULL,
	[MinimumIn] decimal(18, 4) NULL DEFAULT (0),
	[Name] nvarchar(50) NULL,
	[Oft] float NULL DEFAULT (0),
	[OrderPoint] decimal(18, 4) NULL DEFAULT (0),
	[Pakaging] int NULL DEFAULT (0),
	[Phisics] bigint NULL DEFAULT (0),
	[Price] decimal(18, 4) NULL DEFAULT (0),
	[PriceSell] decimal(18, 4) NULL DEFAULT (0),
	[ProdType] bigint NULL DEFAULT (0),
	[RotubatFasli] int NULL DEFAULT (0),
	[RotubatPayeh] int NULL DEFAULT (0),
	[StandardCode] nvarchar(20) NULL,
	[StandardFormula] bit NULL DEFAULT (0),
	[TotalID1] bigint NULL,
	[Type] bigint NULL DEFAULT (0),
	[Unit] bigint NULL DEFAULT (0),
	[UnitSecondary] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[UseLocallRotubatSetting] bit NULL DEFAULT (0),
	[WareAddress] nvarchar(500) NULL,
	CONSTRAINT [PK_AccWarehouseInfo] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccDocHeader] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Number] bigint NULL DEFAULT (0),
	[UserNumber] bigint NULL DEFAULT (0),
	[DocDate] datetime NULL,
	[DocValue] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[Flags] int NULL DEFAULT (0),
	[IsPermanent] bit NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] int NULL DEFAULT (0),
	[DocDatePer] nvarchar(10) NULL,
	[TempDate] datetime NULL,
	[TempNumber] int NULL DEFAULT (0),
	CONSTRAINT [PK_AccDocHeader] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccDocItem] (
	[Confirmed] int NULL DEFAULT (0),
	[ControlID] int NULL DEFAULT (0),
	[CostCenter] int NULL DEFAULT (0),
	[Credit] decimal(18, 4) NULL DEFAULT (0),
	[Debit] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[DetailID1] int NULL DEFAULT (0),
	[DetailID2] int NULL DEFAULT (0),
	[FormData] nvarchar(4000) NULL,
	[HeaderID] bigint NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Project] int NULL DEFAULT (0),
	[RelationID] int NULL DEFAULT (0),
	[RelationTable] int NULL DEFAULT (0),
	[RelationTableID] bigint NULL DEFAULT (0),
	[ShowOrder] int NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] int NULL DEFAULT (0),
	CONSTRAINT [PK_AccDocItem] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccDocAttach] (
	[Description] nvarchar(2000) NULL,
	[DocHeaderID] bigint NULL DEFAULT (0),
	[FilePath] nvarchar(500) NULL,
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Image] nvarchar(max) NULL,
	[Name] nvarchar(250) NULL,
	[Path] nvarchar(500) NULL,
	[Size] nvarchar(50) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccDocAttach] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccSellFactor] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Number] bigint NULL DEFAULT (0),
	[OrderDate] datetime NULL,
	[OrderTotalID] bigint NULL DEFAULT (0),
	[OrderControlID] bigint NULL DEFAULT (0),
	[OrderDetailID1] bigint NULL DEFAULT (0),
	[OrderDetailID2] bigint NULL DEFAULT (0),
	[Type] bigint NULL DEFAULT (0),
	[Source] nvarchar(100) NULL,
	[BuyerTotalID] bigint NULL DEFAULT (0),
	[BuyerControlID] bigint NULL DEFAULT (0),
	[BuyerDetailID1] bigint NULL DEFAULT (0),
	[BuyerDetailID2] bigint NULL DEFAULT (0),
	[SellerTotalID] bigint NULL DEFAULT (0),
	[SellerControlID] bigint NULL DEFAULT (0),
	[SellerDetailID1] bigint NULL DEFAULT (0),
	[SellerDetailID2] bigint NULL DEFAULT (0),
	[Request] decimal(18, 4) NULL DEFAULT (0),
	[RequestUnit] bigint NULL DEFAULT (0),
	[RequestText] nvarchar(100) NULL,
	[SendDate] datetime NULL,
	[ControlA] bit NULL DEFAULT (0),
	[ControlB] bit NULL DEFAULT (0),
	[ControlC] bit NULL DEFAULT (0),
	[ControlD] bit NULL DEFAULT (0),
	[SellType] int NULL DEFAULT (0),
	[SellTime] int NULL DEFAULT (0),
	[SellPrice] decimal(18, 4) NULL DEFAULT (0),
	[BuyType] int NULL DEFAULT (0),
	[BuyTime] int NULL DEFAULT (0),
	[BuyPrice] decimal(18, 4) NULL DEFAULT (0),
	[City] nvarchar(50) NULL,
	[Destination] nvarchar(100) NULL,
	[Address] nvarchar(250) NULL,
	[DocItemID] bigint NULL DEFAULT (0),
	[DocItemRelationID] int NULL DEFAULT (0),
	[DocItemType] int NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Trailer] bit NULL DEFAULT (0),
	[PrintCount] int NULL DEFAULT (0),
	[CancelDate] datetime NULL,
	[ProfitType] smallint NULL DEFAULT (0),
	[BuyerRef] bigint NULL DEFAULT (0),
	[AddDescriptionToDoc] bit NULL DEFAULT (0),
	[BuyerPaid] bit NULL DEFAULT (0),
	[SellerPaid] bit NULL DEFAULT (0),
	[IsPermanent] bit NULL DEFAULT (0),
	[MelliCode] nvarchar(15) NULL,
	[Tel] nvarchar(50) NULL,
	[BuyPrice2] decimal(18, 4) NULL DEFAULT (0),
	[SellPrice2] decimal(18, 4) NULL DEFAULT (0),
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[Barbari] nvarchar(100) NULL,
	[Canceler] bigint NULL DEFAULT (0),
	[PermanentDate] datetime NULL,
	[Permanenter] bigint NULL DEFAULT (0),
	[Sender] bigint NULL DEFAULT (0),
	[WareOutID] bigint NULL DEFAULT (0),
	[WareInID] bigint NULL DEFAULT (0),
	[PostalCode] nvarchar(10) NULL,
	[FinancialCode] nvarchar(20) NULL,
	[AddDestinitionToDoc] bit NULL DEFAULT (0),
	[WareOrderID] bigint NULL DEFAULT (0),
	[AppData] nvarchar(4000) NULL,
	[FactorID] bigint NULL DEFAULT (0),
	[Sign1User] bigint NULL DEFAULT (0),
	[Sign1Date] datetime NULL,
	[Sign2User] bigint NULL DEFAULT (0),
	[Sign2Date] datetime NULL,
	[Flags] bigint NULL DEFAULT (0),
	[IsFalsi] bit NULL DEFAULT (0),
	[Zir5Darsad] bit NULL DEFAULT (0),
	[HaghAmalKari] bit NULL DEFAULT (0),
	[Type1Code] int NULL DEFAULT (0),
	[CityCode] nvarchar(7) NULL,
	[KalaTypeID] int NULL DEFAULT (0),
	[DestCode] nvarchar(12) NULL,
	[MoreStr0] nvarchar(500) NULL,
	[MoreStr1] nvarchar(500) NULL,
	[MoreStr2] nvarchar(500) NULL,
	[MoreStr3] nvarchar(500) NULL,
	[MoreStr4] nvarchar(500) NULL,
	[MoreStr5] nvarchar(500) NULL,
	[MoreStr6] nvarchar(500) NULL,
	[MoreStr7] nvarchar(500) NULL,
	[MoreStr8] nvarchar(500) NULL,
	[MoreStr9] nvarchar(500) NULL,
	[MoreNum0] nvarchar(30) NULL,
	[MoreNum1] nvarchar(30) NULL,
	[MoreNum2] nvarchar(30) NULL,
	[MoreNum3] nvarchar(30) NULL,
	[MoreNum4] nvarchar(30) NULL,
	[MoreNum5] nvarchar(30) NULL,
	[MoreNum6] nvarchar(30) NULL,
	[MoreNum7] nvarchar(30) NULL,
	[MoreNum8] nvarchar(30) NULL,
	[MoreNum9] nvarchar(30) NULL,
	[MoreDate0] datetime NULL,
	[MoreDate1] datetime NULL,
	[MoreDate2] datetime NULL,
	[MoreDate3] datetime NULL,
	[MoreDate4] datetime NULL,
	[MoreDate5] datetime NULL,
	[MoreDate6] datetime NULL,
	[MoreDate7] datetime NULL,
	[MoreDate8] datetime NULL,
	[MoreDate9] datetime NULL,
	[MoreFlags] bigint NULL DEFAULT (0),
	[Cottage] nvarchar(10) NULL,
	[BuyerCostCenter] bigint NULL DEFAULT (0),
	[BuyerProject] bigint NULL DEFAULT (0),
	[SellerCostCenter] bigint NULL DEFAULT (0),
	[SellerProject] bigint NULL DEFAULT (0),
	[BPeygiri] nvarchar(15) NULL,
	[BOstan] int NULL DEFAULT (0),
	[BShahr] int NULL DEFAULT (0),
	[BPardakhti] decimal(18, 4) NULL DEFAULT (0),
	[BKhShomHesab] nvarchar(25) NULL,
	[BShivPardakht] nvarchar(10) NULL,
	[BShenArzeh] nvarchar(20) NULL,
	[BKhShenasMelli] nvarchar(11) NULL,
	[BKhCodePosti] nvarchar(10) NULL,
	[BKhAddress] nvarchar(250) NULL,
	[BShenVariz] nvarchar(15) NULL,
	[BKhMobile] nvarchar(50) NULL,
	[BKhYekta] nvarchar(15) NULL,
	[BTak] bit NULL DEFAULT (0),
	[BJoft] bit NULL DEFAULT (0),
	[BBarnamehNashodeh] decimal(18, 4) NULL DEFAULT (0),
	[BTakhsis] nvarchar(15) NULL,
	[AvarezSeller] float NULL DEFAULT (0),
	[AvarezBuyer] float NULL DEFAULT (0),
	[HamlCode] int NULL DEFAULT (0),
	[CompanyCode] int NULL DEFAULT (0),
	[PrintDesc] nvarchar(250) NULL,
	[FactorLazem] int NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[TaghirStatus] int NULL DEFAULT (0),
	[VizTotalID] bigint NULL DEFAULT (0),
	[VizControlID] bigint NULL DEFAULT (0),
	[VizDetailID1] bigint NULL DEFAULT (0),
	[VizDetailID2] bigint NULL DEFAULT (0),
	[VizValue] decimal(18, 4) NULL DEFAULT (0),
	CONSTRAINT [PK_AccSellFactor] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccSellFactorTrucks] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[SellFactorID] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	[TruckNo] nvarchar(25) NULL,
	[Weigh] decimal(18, 4) NULL DEFAULT (0),
	[Unit] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[DocItemRelationID] int NULL DEFAULT (0),
	[DocHeaderID] bigint NULL DEFAULT (0),
	[Status] smallint NULL DEFAULT (0),
	[Flags] int NULL DEFAULT (0),
	[BarName] nvarchar(25) NULL,
	[Description] nvarchar(2000) NULL,
	[ReportDate] datetime NULL,
	[Pack] int NULL DEFAULT (0),
	[TruckTel] nvarchar(200) NULL,
	[HamlTotalID] bigint NULL DEFAULT (0),
	[HamlControlID] bigint NULL DEFAULT (0),
	[HamlDetailID1] bigint NULL DEFAULT (0),
	[HamlDetailID2] bigint NULL DEFAULT (0),
	[HamlPrice] decimal(18, 4) NULL DEFAULT (0),
	[ChaperTotalID] bigint NULL DEFAULT (0),
	[ChaperControlID] bigint NULL DEFAULT (0),
	[ChaperDetailID1] bigint NULL DEFAULT (0),
	[ChaperDetailID2] bigint NULL DEFAULT (0),
	[ChaperPrice] decimal(18, 4) NULL DEFAULT (0),
	[ShipID] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[CancelDate] datetime NULL,
	[Canceler] bigint NULL DEFAULT (0),
	[IsSaved] bit NULL DEFAULT (0),
	[FactorID] bigint NULL DEFAULT (0),
	[BSK] nvarchar(20) NULL,
	[WareOutID] bigint NULL DEFAULT (0),
	[WareInID] bigint NULL DEFAULT (0),
	[TruckName] nvarchar(100) NULL,
	[BarnameSerial] nvarchar(25) NULL,
	[TaghirMaghsad] bit NULL DEFAULT (0),
	[BarnameAvval] nvarchar(25) NULL,
	[BarnameSerialAvval] nvarchar(25) NULL,
	[DestinationAvval] nvarchar(100) NULL,
	[CottageAvval] nvarchar(10) NULL,
	[NumberAvval] bigint NULL DEFAULT (0),
	[BKharidId] bigint NULL DEFAULT (0),
	[BTakhsisId] bigint NULL DEFAULT (0),
	[ShomNameh] nvarchar(50) NULL,
	[TarikhNameh] datetime NULL,
	[companyCode] nvarchar(50) NULL,
	[wH1] decimal(18, 4) NULL DEFAULT (0),
	[wH2] decimal(18, 4) NULL DEFAULT (0),
	[Kra1] nvarchar(50) NULL,
	[Kra2] nvarchar(50) NULL,
	[ka_E_Code] nvarchar(50) NULL,
	[tarGetName] nvarchar(50) NULL,
	[barExp] nvarchar(50) NULL,
	[mbkhaal] nvarchar(50) NULL,
	[ghErtebat] nvarchar(50) NULL,
	[kaGrp] nvarchar(50) NULL,
	[receiverShKharid] nvarchar(50) NULL,
	[receiverShTakhsis] nvarchar(50) NULL,
	[n52] nvarchar(50) NULL,
	[billofLadingCoutageCode] nvarchar(50) NULL,
	[billLadingPlaceCode] nvarchar(50) NULL,
	[billLadingPlaceName] nvarchar(50) NULL,
	CONSTRAINT [PK_AccSellFactorTrucks] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccSellFactorShip] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Keshti] nvarchar(150) NULL,
	[Barbari] nvarchar(100) NULL,
	[Anbar] nvarchar(100) NULL,
	[KalaTotalID] bigint NULL DEFAULT (0),
	[KalaControlID] bigint NULL DEFAULT (0),
	[KalaDetailID1] bigint NULL DEFAULT (0),
	[KalaDetailID2] bigint NULL DEFAULT (0),
	[Shomareh] nvarchar(30) NULL,
	[TarikhShoro] datetime NULL,
	[Commision] decimal(18, 4) NULL DEFAULT (0),
	[Parvaneh] nvarchar(30) NULL,
	[Vazn] decimal(18, 4) NULL DEFAULT (0),
	[Oft] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Cottage] nvarchar(10) NULL,
	[CottageDate] datetime NULL,
	[VaznCottage] decimal(18, 4) NULL DEFAULT (0),
	[Froshandeh] nvarchar(100) NULL,
	[TarikhVorodKeshti] datetime NULL,
	[TarikhParvaneh] datetime NULL,
	[TarikhMojKhoroj] datetime NULL,
	[TarikhDarkhastBazarghah] datetime NULL,
	[TarkhisKar] nvarchar(100) NULL,
	[txtParvaneh] nvarchar(15) NULL,
	[PishForosh] bit NULL DEFAULT (0),
	[Flags] int NULL DEFAULT (0),
	[ShomarehDakheli] nvarchar(20) NULL,
	[ShomSabtJahad] nvarchar(20) NULL,
	[ShomarehNameJahad] nvarchar(20) NULL,
	CONSTRAINT [PK_AccSellFactorShip] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccSellFactorAddress] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Address] nvarchar(500) NULL,
	[NoSpace] nvarchar(500) NULL,
	[Selected] bit NULL DEFAULT (0),
	CONSTRAINT [PK_AccSellFactorAddress] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccFactor] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Type] int NULL DEFAULT (0),
	[Number] bigint NULL DEFAULT (0),
	[UserNumber] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	[SeriallID] bigint NULL DEFAULT (0),
	[PersonTotalID] bigint NULL DEFAULT (0),
	[PersonControlID] bigint NULL DEFAULT (0),
	[PersonDetailID1] bigint NULL DEFAULT (0),
	[PersonDetailID2] bigint NULL DEFAULT (0),
	[PersonAddress] nvarchar(500) NULL,
	[PersonFinancialCode] nvarchar(20) NULL,
	[PersonTel] nvarchar(30) NULL,
	[PersonFax] nvarchar(30) NULL,
	[PersonEmail] nvarchar(100) NULL,
	[PersonWeb] nvarchar(100) NULL,
	[Description] nvarchar(2000) NULL,
	[Discont] decimal(18, 4) NULL DEFAULT (0),
	[DiscontIsPercent] bit NULL DEFAULT (0),
	[PayType] bit NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[DiscontTotalID] bigint NULL DEFAULT (0),
	[DiscontControlID] bigint NULL DEFAULT (0),
	[DiscontDetailID1] bigint NULL DEFAULT (0),
	[DiscontDetailID2] bigint NULL DEFAULT (0),
	[WarehouseID] bigint NULL DEFAULT (0),
	[WareOutID] bigint NULL DEFAULT (0),
	[FromWarehouse] bit NULL DEFAULT (0),
	[Avarez] decimal(18, 4) NULL DEFAULT (0),
	[AvarezIsPercent] bit NULL DEFAULT (0),
	[AvarezTotalID] bigint NULL DEFAULT (0),
	[AvarezControlID] bigint NULL DEFAULT (0),
	[AvarezDetailID1] bigint NULL DEFAULT (0),
	[AvarezDetailID2] bigint NULL DEFAULT (0),
	[Haml] decimal(18, 4) NULL DEFAULT (0),
	[HamlIsPercent] bit NULL DEFAULT (0),
	[HamlTotalID] bigint NULL DEFAULT (0),
	[HamlControlID] bigint NULL DEFAULT (0),
	[HamlDetailID1] bigint NULL DEFAULT (0),
	[HamlDetailID2] bigint NULL DEFAULT (0),
	[PayTime] smallint NULL DEFAULT (0),
	[Paid] bit NULL DEFAULT (0),
	[IsPermanent] bit NULL DEFAULT (0),
	[VizitorTotalID] bigint NULL DEFAULT (0),
	[VizitorControlID] bigint NULL DEFAULT (0),
	[VizitorDetailID1] bigint NULL DEFAULT (0),
	[VizitorDetailID2] bigint NULL DEFAULT (0),
	[SellType] int NULL DEFAULT (0),
	[PersonCodePosti] nvarchar(15) NULL,
	[PersonSabt] nvarchar(20) NULL,
	[PersonShenase] nvarchar(20) NULL,
	[CostCenter] bigint NULL DEFAULT (0),
	[Project] bigint NULL DEFAULT (0),
	[OrderID] bigint NULL DEFAULT (0),
	[Irtaxid] nvarchar(50) NULL,
	[TaxID] nvarchar(50) NULL,
	[TaxIns] int NULL DEFAULT (0),
	[TaxUID] nvarchar(50) NULL,
	[UID] uniqueidentifier NULL,
	[IsFalsi] bit NULL DEFAULT (0),
	[Zir5Darsad] bit NULL DEFAULT (0),
	[HaghAmalKari] bit NULL DEFAULT (0),
	[Type1Code] int NULL DEFAULT (0),
	[CityCode] nvarchar(7) NULL,
	[KalaTypeID] int NULL DEFAULT (0),
	[PrePayment] decimal(18, 4) NULL DEFAULT (0),
	[IrID] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccFactor] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccFactorDetail] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[FactorID] bigint NULL DEFAULT (0),
	[OrderTotalID] bigint NULL DEFAULT (0),
	[OrderControlID] bigint NULL DEFAULT (0),
	[OrderDetailID1] bigint NULL DEFAULT (0),
	[OrderDetailID2] bigint NULL DEFAULT (0),
	[Request] decimal(18, 4) NULL DEFAULT (0),
	[RequestUnit] bigint NULL DEFAULT (0),
	[NetPrice] decimal(18, 4) NULL DEFAULT (0),
	[TotalPrice] decimal(18, 4) NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[DocItemRelationID] int NULL DEFAULT (0),
	[DocHeaderID] bigint NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[OtherTotalID] bigint NULL DEFAULT (0),
	[OtherControlID] bigint NULL DEFAULT (0),
	[OtherDetailID1] bigint NULL DEFAULT (0),
	[OtherDetailID2] bigint NULL DEFAULT (0),
	[Value2] decimal(18, 4) NULL DEFAULT (0),
	[Unit2] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Discont] decimal(18, 4) NULL DEFAULT (0),
	[Maliat] decimal(18, 4) NULL DEFAULT (0),
	[Avarez] decimal(18, 4) NULL DEFAULT (0),
	[Heigh] decimal(18, 4) NULL DEFAULT (0),
	[Lenght] decimal(18, 4) NULL DEFAULT (0),
	[Width] decimal(18, 4) NULL DEFAULT (0),
	[ZowjInUnit] decimal(18, 4) NULL DEFAULT (0),
	[Pakaging] int NULL DEFAULT (0),
	[Oft] float NULL DEFAULT (0),
	[WarehouseNo] bigint NULL DEFAULT (0),
	[SumInFactor] bit NULL DEFAULT (0),
	[OrderID] bigint NULL DEFAULT (0),
	[Number] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	CONSTRAINT [PK_AccFactorDetail] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccFactorPay] (
	[DocHeaderID] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[FactorID] bigint NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[PayDate] datetime NULL,
	[PayValue] decimal(18, 4) NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccFactorPay] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccWarehouse] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[InOROut] smallint NULL DEFAULT (0),
	[Number] bigint NULL DEFAULT (0),
	[UserNumber] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	[WarehouseID] bigint NULL DEFAULT (0),
	[PersonTotalID] bigint NULL DEFAULT (0),
	[PersonControlID] bigint NULL DEFAULT (0),
	[PersonDetailID1] bigint NULL DEFAULT (0),
	[PersonDetailID2] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[WarehouseIDTo] bigint NULL DEFAULT (0),
	[FormID] bigint NULL DEFAULT (0),
	[FromForm] int NULL DEFAULT (0),
	[OutID] bigint NULL DEFAULT (0),
	[Takhfif] decimal(18, 4) NULL DEFAULT (0),
	[HamlAndOther] decimal(18, 4) NULL DEFAULT (0),
	[TakhfifDocItemID] bigint NULL DEFAULT (0),
	[TakhfifDocHeaderID] bigint NULL DEFAULT (0),
	[HamlDocItemID] bigint NULL DEFAULT (0),
	[HamlDocHeaderID] bigint NULL DEFAULT (0),
	[CostCenter] bigint NULL DEFAULT (0),
	[Project] bigint NULL DEFAULT (0),
	[Flags] bigint NULL DEFAULT (0),
	[HamlDocDebitTotalID] bigint NULL DEFAULT (0),
	[HamlDocDebitControlID] bigint NULL DEFAULT (0),
	[HamlDocDebitDetailID1] bigint NULL DEFAULT (0),
	[HamlDocDebitDetailID2] bigint NULL DEFAULT (0),
	[HamlDocCreditTotalID] bigint NULL DEFAULT (0),
	[HamlDocCreditControlID] bigint NULL DEFAULT (0),
	[HamlDocCreditDetailID1] bigint NULL DEFAULT (0),
	[HamlDocCreditDetailID2] bigint NULL DEFAULT (0),
	[IsFalsi] bit NULL DEFAULT (0),
	[Zir5Darsad] bit NULL DEFAULT (0),
	[HaghAmalKari] bit NULL DEFAULT (0),
	[Type1Code] int NULL DEFAULT (0),
	[CityCode] nvarchar(7) NULL,
	[KalaTypeID] int NULL DEFAULT (0),
	[PrintDesc] nvarchar(250) NULL,
	[NoteDesc] nvarchar(250) NULL,
	[MaliatDocItemID] bigint NULL DEFAULT (0),
	[MaliatDocHeaderID] bigint NULL DEFAULT (0),
	[AvarezDocItemID] bigint NULL DEFAULT (0),
	[AvarezDocHeaderID] bigint NULL DEFAULT (0),
	[MaliatDocDebitTotalID] bigint NULL DEFAULT (0),
	[MaliatDocDebitControlID] bigint NULL DEFAULT (0),
	[MaliatDocDebitDetailID1] bigint NULL DEFAULT (0),
	[MaliatDocDebitDetailID2] bigint NULL DEFAULT (0),
	[MaliatDocCreditTotalID] bigint NULL DEFAULT (0),
	[MaliatDocCreditControlID] bigint NULL DEFAULT (0),
	[MaliatDocCreditDetailID1] bigint NULL DEFAULT (0),
	[MaliatDocCreditDetailID2] bigint NULL DEFAULT (0),
	[AvarezDocDebitTotalID] bigint NULL DEFAULT (0),
	[AvarezDocDebitControlID] bigint NULL DEFAULT (0),
	[AvarezDocDebitDetailID1] bigint NULL DEFAULT (0),
	[AvarezDocDebitDetailID2] bigint NULL DEFAULT (0),
	[AvarezDocCreditTotalID] bigint NULL DEFAULT (0),
	[AvarezDocCreditControlID] bigint NULL DEFAULT (0),
	[AvarezDocCreditDetailID1] bigint NULL DEFAULT (0),
	[AvarezDocCreditDetailID2] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccWarehouse] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccWarehouseDetails] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[WarehouseID] bigint NULL DEFAULT (0),
	[OrderTotalID] bigint NULL DEFAULT (0),
	[OrderControlID] bigint NULL DEFAULT (0),
	[OrderDetailID1] bigint NULL DEFAULT (0),
	[OrderDetailID2] bigint NULL DEFAULT (0),
	[Request] decimal(18, 4) NULL DEFAULT (0),
	[RequestUnit] bigint NULL DEFAULT (0),
	[NetPrice] decimal(18, 4) NULL DEFAULT (0),
	[TotalPrice] decimal(18, 4) NULL DEFAULT (0),
	[IsSaved] bit NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[DocHeaderID] bigint NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[OtherTotalID] bigint NULL DEFAULT (0),
	[OtherDetailID2] bigint NULL DEFAULT (0),
	[OtherDetailID1] bigint NULL DEFAULT (0),
	[OtherControlID] bigint NULL DEFAULT (0),
	[Value2] decimal(18, 4) NULL DEFAULT (0),
	[Unit2] bigint NULL DEFAULT (0),
	[SerialFrom] nvarchar(20) NULL,
	[SerialTo] nvarchar(20) NULL,
	[Oft] float NULL DEFAULT (0),
	[Routobat] float NULL DEFAULT (0),
	[OftPayeh] float NULL DEFAULT (0),
	[RoutobatPayeh] float NULL DEFAULT (0),
	[RequestPayeh] decimal(18, 4) NULL DEFAULT (0),
	[Time] int NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UserNumber] nvarchar(10) NULL,
	[Haml] decimal(18, 4) NULL DEFAULT (0),
	[Takhfif] decimal(18, 4) NULL DEFAULT (0),
	[PrdDate] datetime NULL,
	[ExpDate] datetime NULL,
	[WarehouseNo] bigint NULL DEFAULT (0),
	[SFKeshti] nvarchar(100) NULL,
	[SFMojavez] nvarchar(30) NULL,
	[SFTonaj] decimal(18, 4) NULL DEFAULT (0),
	[SFBarbari] nvarchar(100) NULL,
	[SFMabda] nvarchar(100) NULL,
	[SFCommision] float NULL DEFAULT (0),
	[SFAnbarStart] datetime NULL,
	[SFAnbarEnd1] datetime NULL,
	[SFAnbarEnd2] datetime NULL,
	[SFAfzayeshType] int NULL DEFAULT (0),
	[SFAfzayesh1] decimal(18, 4) NULL DEFAULT (0),
	[SFAfzayesh2] decimal(18, 4) NULL DEFAULT (0),
	[SFSarak] float NULL DEFAULT (0),
	[VRequest] decimal(18, 4) NULL DEFAULT (0),
	[VDate] datetime NULL,
	[VUpdater] bigint NULL DEFAULT (0),
	[Maliat] decimal(18, 4) NULL DEFAULT (0),
	[Avarez] decimal(18, 4) NULL DEFAULT (0),
	[Date] datetime NULL,
	CONSTRAINT [PK_AccWarehouseDetails] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccWarehouseDelivery] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[WareDetailsID] bigint NULL DEFAULT (0),
	[Flags] int NULL DEFAULT (0),
	[VSerialFrom] nvarchar(20) NULL,
	[VSerialTo] nvarchar(20) NULL,
	[VRequest] decimal(18, 4) NULL DEFAULT (0),
	[VDate] datetime NULL,
	[VUpdater] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	CONSTRAINT [PK_AccWarehouseDelivery] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeIn] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[DebitTotalID] bigint NULL DEFAULT (0),
	[DebitControlID] bigint NULL DEFAULT (0),
	[DebitDetailID1] bigint NULL DEFAULT (0),
	[DebitDetailID2] bigint NULL DEFAULT (0),
	[CreditTotalID] bigint NULL DEFAULT (0),
	[CreditControlID] bigint NULL DEFAULT (0),
	[CreditDetailID1] bigint NULL DEFAULT (0),
	[CreditDetailID2] bigint NULL DEFAULT (0),
	[OwnerTotalID] bigint NULL DEFAULT (0),
	[OwnerControlID] bigint NULL DEFAULT (0),
	[OwnerDetailID1] bigint NULL DEFAULT (0),
	[OwnerDetailID2] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[DocItemRelationID] int NULL DEFAULT (0),
	[BankName] nvarchar(100) NULL,
	[BankBranch] nvarchar(100) NULL,
	[ChequeNo] bigint NULL DEFAULT (0),
	[ChequeDate] datetime NULL,
	[ChequeValue] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[Status] int NULL DEFAULT (0),
	[CashDate] datetime NULL,
	[CashDocItemID] bigint NULL DEFAULT (0),
	[CashItemRelationID] int NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[PrintCount] int NULL DEFAULT (0),
	[Flags] int NULL DEFAULT (0),
	[ReturnDate] datetime NULL,
	[ReturnDocItemID] bigint NULL DEFAULT (0),
	[ReturnItemRelationID] int NULL DEFAULT (0),
	[ValueDivStatus] int NULL DEFAULT (0),
	[Account] nvarchar(20) NULL,
	[CostCenter] bigint NULL DEFAULT (0),
	[Project] bigint NULL DEFAULT (0),
	[Type] int NULL DEFAULT (0),
	[ParentID] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeIn] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeInOwner] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[ChequeInID] bigint NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeInOwner] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeInCredit] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[ChequeInID] bigint NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Value] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeInCredit] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeInfo] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[BankName] nvarchar(100) NULL,
	[BankBranch] nvarchar(100) NULL,
	[Account] nvarchar(20) NULL,
	[NoFrom] bigint NULL DEFAULT (0),
	[NoTo] bigint NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeInfo] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeOut] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[DocItemID] bigint NULL DEFAULT (0),
	[DocItemRelationID] int NULL DEFAULT (0),
	[DebitTotalID] bigint NULL DEFAULT (0),
	[DebitControlID] bigint NULL DEFAULT (0),
	[DebitDetailID1] bigint NULL DEFAULT (0),
	[DebitDetailID2] bigint NULL DEFAULT (0),
	[CreditTotalID] bigint NULL DEFAULT (0),
	[CreditControlID] bigint NULL DEFAULT (0),
	[CreditDetailID1] bigint NULL DEFAULT (0),
	[CreditDetailID2] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[CostCenter] bigint NULL DEFAULT (0),
	[Project] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeOut] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeOutItemInfo] (
	[CashDocItemID] bigint NULL DEFAULT (0),
	[CashDocItemRelationID] int NULL DEFAULT (0),
	[ChequeNo] bigint NULL DEFAULT (0),
	[ReturnDocItemID] bigint NULL DEFAULT (0),
	[ReturnItemRelationID] int NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[CashDate] datetime NULL,
	[ChequeDate] datetime NULL,
	[ChequeInfoID] bigint NULL DEFAULT (0),
	[ChequeOutID] bigint NULL DEFAULT (0),
	[ChequeValue] decimal(18, 4) NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Flags] int NULL DEFAULT (0),
	[ForID] bigint NULL DEFAULT (0),
	[ForType] smallint NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[PrintCount] int NULL DEFAULT (0),
	[ReturnDate] datetime NULL,
	[TotalID] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	CONSTRAINT [PK_AccChequeOutItemInfo] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeOutDebit] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[ChequeOutID] bigint NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Value] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeOutDebit] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeFree] (
	[ChequeDate] datetime NULL,
	[DocItemID] bigint NULL DEFAULT (0),
	[ChequeNo] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeFree] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeReceipt] (
	[Description] nvarchar(2000) NULL,
	[ForWhat] nvarchar(250) NULL,
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[Numbr] bigint NULL DEFAULT (0),
	[ReceiptDate] datetime NULL,
	[Recipient] nvarchar(250) NULL,
	[Text] nvarchar(4000) NULL,
	[Title] nvarchar(250) NULL,
	[Type] int NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[ChequeDate] datetime NULL,
	[DocItemID] bigint NULL DEFAULT (0),
	[CashDocItemID] bigint NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	CONSTRAINT [PK_AccChequeReceipt] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccChequeReceiptItem] (
	[AccountNo] nvarchar(250) NULL,
	[BankBranch] nvarchar(100) NULL,
	[BankName] nvarchar(100) NULL,
	[ChequeDate] datetime NULL,
	[ChequeNo] nvarchar(50) NULL,
	[ChequeValue] decimal(18, 4) NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[ReceiptID] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[ChequeReceiptID] AS ([ReceiptID]),
	CONSTRAINT [PK_AccChequeReceiptItem] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccPaiedFor] (
	[ActionID] bigint NULL DEFAULT (0),
	[ActionType] int NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[PaiedID] bigint NULL DEFAULT (0),
	[PayedType] int NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccPaiedFor] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccSelAndBuyForm1] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[DocItemID] bigint NULL DEFAULT (0),
	[TimeType] int NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[TruckNo] nvarchar(25) NULL,
	[Request] decimal(18, 4) NULL DEFAULT (0),
	[Price] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccSelAndBuyForm1] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccWareProductTree] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[MainTotalID] bigint NULL DEFAULT (0),
	[MainControlID] bigint NULL DEFAULT (0),
	[MainDetailID1] bigint NULL DEFAULT (0),
	[MainDetailID2] bigint NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Type] int NULL DEFAULT (0),
	[Value] decimal(18, 4) NULL DEFAULT (0),
	[WarehouseNo] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccWareProductTree] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccBenefitList] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	[Value] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_AccBenefitList] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[TaxFactorHeader] (
	[MyID] bigint IDENTITY(1, 1) NOT NULL,
	[ID] bigint NULL DEFAULT (0),
	[Number] bigint NULL DEFAULT (0),
	[UserNumber] bigint NULL DEFAULT (0),
	[Taxid] nvarchar(50) NULL,
	[Date] datetime NULL,
	[DatePer] nvarchar(12) NULL,
	[Indatim] bigint NULL DEFAULT (0),
	[CreateDate] datetime NULL,
	[CreateDatePer] nvarchar(12) NULL,
	[Indati2m] bigint NULL DEFAULT (0),
	[Inty] int NULL DEFAULT (0),
	[Inno] nvarchar(50) NULL,
	[Irtaxid] nvarchar(50) NULL,
	[Inp] int NULL DEFAULT (0),
	[Ins] int NULL DEFAULT (0),
	[Tins] nvarchar(50) NULL,
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Tob] int NULL DEFAULT (0),
	[Bid] nvarchar(50) NULL,
	[Tinb] nvarchar(50) NULL,
	[Sbc] nvarchar(22) NULL,
	[Bpc] nvarchar(12) NULL,
	[Bbc] nvarchar(22) NULL,
	[Ft] int NULL DEFAULT (0),
	[Bpn] nvarchar(50) NULL,
	[Scln] nvarchar(12) NULL,
	[Scc] nvarchar(12) NULL,
	[Crn] nvarchar(50) NULL,
	[Billid] nvarchar(50) NULL,
	[PersonTitle] nvarchar(1000) NULL,
	[TprdisTotalPrice] decimal(18, 4) NULL DEFAULT (0),
	[TdisDiscont] decimal(18, 4) NULL DEFAULT (0),
	[Tadis] decimal(18, 4) NULL DEFAULT (0),
	[TvamMaliatAfzodeh] decimal(18, 4) NULL DEFAULT (0),
	[TodamSayerMaliat] decimal(18, 4) NULL DEFAULT (0),
	[TbillPaid] decimal(18, 4) NULL DEFAULT (0),
	[Setm] int NULL DEFAULT (0),
	[CapNaghdi] decimal(18, 4) NULL DEFAULT (0),
	[InspNesieh] decimal(18, 4) NULL DEFAULT (0),
	[TvopPaiedTax] decimal(18, 4) NULL DEFAULT (0),
	[Tax17] decimal(18, 4) NULL DEFAULT (0),
	[Cdcn] nvarchar(22) NULL,
	[Cdcd] int NULL DEFAULT (0),
	[Tonw] decimal(18, 4) NULL DEFAULT (0),
	[Torv] decimal(18, 4) NULL DEFAULT (0),
	[Tocv] decimal(18, 4) NULL DEFAULT (0),
	[UID] uniqueidentifier NULL,
	[ReferenceNumber] nvarchar(100) NULL,
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_TaxFactorHeader] PRIMARY KEY ([MyID])
)
GO

CREATE TABLE [dbo].[TaxFactorBody] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[HeaderID] bigint NULL DEFAULT (0),
	[Sstid] nvarchar(13) NULL,
	[Sstt] nvarchar(400) NULL,
	[Mu] nvarchar(8) NULL,
	[Am] decimal(18, 4) NULL DEFAULT (0),
	[Fee] decimal(18, 4) NULL DEFAULT (0),
	[Cfee] decimal(18, 4) NULL DEFAULT (0),
	[Cut] nvarchar(3) NULL,
	[Exr] decimal(18, 4) NULL DEFAULT (0),
	[Prdis] decimal(18, 4) NULL DEFAULT (0),
	[Dis] decimal(18, 4) NULL DEFAULT (0),
	[Adis] decimal(18, 4) NULL DEFAULT (0),
	[Vra] decimal(18, 4) NULL DEFAULT (0),
	[Vam] decimal(18, 4) NULL DEFAULT (0),
	[Odt] nvarchar(255) NULL,
	[Odr] decimal(18, 4) NULL DEFAULT (0),
	[Odam] decimal(18, 4) NULL DEFAULT (0),
	[Olt] nvarchar(255) NULL,
	[Olr] decimal(18, 4) NULL DEFAULT (0),
	[Olam] decimal(18, 4) NULL DEFAULT (0),
	[Consfee] decimal(18, 4) NULL DEFAULT (0),
	[Spro] decimal(18, 4) NULL DEFAULT (0),
	[Bros] decimal(18, 4) NULL DEFAULT (0),
	[Tcpbs] decimal(18, 4) NULL DEFAULT (0),
	[Cop] decimal(18, 4) NULL DEFAULT (0),
	[Vop] decimal(18, 4) NULL DEFAULT (0),
	[Bsrn] nvarchar(12) NULL,
	[Tsstam] decimal(18, 4) NULL DEFAULT (0),
	[Nw] decimal(18, 4) NULL DEFAULT (0),
	[Ssrv] decimal(18, 4) NULL DEFAULT (0),
	[Sscv] decimal(18, 4) NULL DEFAULT (0),
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[HeaderLogID] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_TaxFactorBody] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[TaxResults] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[UID] uniqueidentifier NULL,
	[ReferenceNumber] nvarchar(100) NULL,
	[Type] nvarchar(250) NULL,
	[Status] nvarchar(250) NULL,
	[code] nvarchar(250) NULL,
	[msg] nvarchar(4000) NULL,
	[detail] nvarchar(4000) NULL,
	[FAILED] nvarchar(4000) NULL,
	[ConfirmationReferenceId] nvarchar(250) NULL,
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_TaxResults] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[WareCount] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[WarehouseID] bigint NULL DEFAULT (0),
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Unit] bigint NULL DEFAULT (0),
	[Count1] decimal(18, 4) NULL DEFAULT (0),
	[Count2] decimal(18, 4) NULL DEFAULT (0),
	[Count3] decimal(18, 4) NULL DEFAULT (0),
	[ExistCount] decimal(18, 4) NULL DEFAULT (0),
	[Mean] decimal(18, 4) NULL DEFAULT (0),
	[Date] datetime NULL,
	[Description] nvarchar(2000) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_WareCount] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[Chicken] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Number] bigint NULL DEFAULT (0),
	[OrderDate] datetime NULL,
	[FormPrice] decimal(18, 4) NULL DEFAULT (0),
	[BasePrice] decimal(18, 4) NULL DEFAULT (0),
	[PrintCount] int NULL DEFAULT (0),
	[OrderTotalID] bigint NULL DEFAULT (0),
	[OrderControlID] bigint NULL DEFAULT (0),
	[OrderDetailID1] bigint NULL DEFAULT (0),
	[OrderDetailID2] bigint NULL DEFAULT (0),
	[SellerTotalID] bigint NULL DEFAULT (0),
	[SellerControlID] bigint NULL DEFAULT (0),
	[SellerDetailID1] bigint NULL DEFAULT (0),
	[SellerDetailID2] bigint NULL DEFAULT (0),
	[BuyerTotalID] bigint NULL DEFAULT (0),
	[BuyerControlID] bigint NULL DEFAULT (0),
	[BuyerDetailID1] bigint NULL DEFAULT (0),
	[BuyerDetailID2] bigint NULL DEFAULT (0),
	[Request] decimal(18, 4) NULL DEFAULT (0),
	[Box] int NULL DEFAULT (0),
	[EachBox] int NULL DEFAULT (0),
	[TotalCount] int NULL DEFAULT (0),
	[Mean] decimal(18, 4) NULL DEFAULT (0),
	[UsedMean] decimal(18, 4) NULL DEFAULT (0),
	[BuyType] int NULL DEFAULT (0),
	[BuyPrice] decimal(18, 4) NULL DEFAULT (0),
	[BuyPriceTypeAdd] decimal(18, 4) NULL DEFAULT (0),
	[BuyPriceActual] decimal(18, 4) NULL DEFAULT (0),
	[SellType] int NULL DEFAULT (0),
	[SellPrice] decimal(18, 4) NULL DEFAULT (0),
	[SellPriceTypeAdd] decimal(18, 4) NULL DEFAULT (0),
	[SellPriceActual] decimal(18, 4) NULL DEFAULT (0),
	[TruckNo] nvarchar(25) NULL,
	[TruckRunner] nvarchar(50) NULL,
	[TruckBarName] nvarchar(25) NULL,
	[TruckTel] nvarchar(200) NULL,
	[TruckPrice] decimal(18, 4) NULL DEFAULT (0),
	[TruckPrice2] decimal(18, 4) NULL DEFAULT (0),
	[TruckTotalID] bigint NULL DEFAULT (0),
	[TruckControlID] bigint NULL DEFAULT (0),
	[TruckDetailID1] bigint NULL DEFAULT (0),
	[TruckDetailID2] bigint NULL DEFAULT (0),
	[Source] nvarchar(100) NULL,
	[SendDate] datetime NULL,
	[BuyPayTime] datetime NULL,
	[SellPayTime] datetime NULL,
	[Canceled] bit NULL DEFAULT (0),
	[CancelDate] datetime NULL,
	[MelliCode] nvarchar(15) NULL,
	[City] nvarchar(50) NULL,
	[Destination] nvarchar(100) NULL,
	[Address] nvarchar(250) NULL,
	[Description] nvarchar(2000) NULL,
	[BuyerPaid] bit NULL DEFAULT (0),
	[SellerPaid] bit NULL DEFAULT (0),
	[IsPermanent] bit NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[DocItemRelationID] int NULL DEFAULT (0),
	[DocHeaderID] bigint NULL DEFAULT (0),
	[InsertDate] datetime NULL,
	[Inserter] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[ReportDate] datetime NULL,
	[BuyerRef] bigint NULL DEFAULT (0),
	[DocIsValid] bit NULL DEFAULT (0),
	[MeanMin] decimal(18, 4) NULL DEFAULT (0),
	[MeanMax] decimal(18, 4) NULL DEFAULT (0),
	[BaseWeight] decimal(18, 4) NULL DEFAULT (0),
	[PriceUp] decimal(18, 4) NULL DEFAULT (0),
	[WeightUp] decimal(18, 4) NULL DEFAULT (0),
	[BaseBuyMonth] decimal(18, 4) NULL DEFAULT (0),
	[BuyIsFix] bit NULL DEFAULT (0),
	[BuyFix] decimal(18, 4) NULL DEFAULT (0),
	[BuyPercent] decimal(18, 4) NULL DEFAULT (0),
	[BaseSellMonth] decimal(18, 4) NULL DEFAULT (0),
	[SellIsFix] bit NULL DEFAULT (0),
	[SellFix] decimal(18, 4) NULL DEFAULT (0),
	[SellPercent] decimal(18, 4) NULL DEFAULT (0),
	[Morghdari] nvarchar(50) NULL,
	[BuyDays] int NULL DEFAULT (0),
	[SellDays] int NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[Zayeat] decimal(18, 4) NULL DEFAULT (0),
	[ControlA] bit NULL DEFAULT (0),
	[ControlB] bit NULL DEFAULT (0),
	[ControlC] bit NULL DEFAULT (0),
	[ControlD] bit NULL DEFAULT (0),
	[Flags] smallint NULL DEFAULT (0),
	[TruckDate] datetime NULL,
	CONSTRAINT [PK_Chicken] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[POSMain] (
	[CashDate] datetime NULL,
	[CashIDCredit] bigint NULL DEFAULT (0),
	[CashIDPay] bigint NULL DEFAULT (0),
	[CashIDPos] bigint NULL DEFAULT (0),
	[CashName] nvarchar(50) NULL,
	[CashNo] int NULL DEFAULT (0),
	[Date] datetime NULL,
	[Description] nvarchar(2000) NULL,
	[Discont] decimal(18, 4) NULL DEFAULT (0),
	[DiscontIsPercent] bit NULL DEFAULT (0),
	[DocHeaderID] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Number] bigint NULL DEFAULT (0),
	[PayCash] decimal(18, 4) NULL DEFAULT (0),
	[PayPOS] decimal(18, 4) NULL DEFAULT (0),
	[PersonControlID] bigint NULL DEFAULT (0),
	[PersonDetailID1] bigint NULL DEFAULT (0),
	[PersonDetailID2] bigint NULL DEFAULT (0),
	[PersonTotalID] bigint NULL DEFAULT (0),
	[PrintFormatID] bigint NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[CashID] bigint NULL DEFAULT (0),
	[Type] int NULL DEFAULT (0),
	[POSDate] datetime NULL,
	[Name] nvarchar(50) NULL,
	[NationalNo] nvarchar(15) NULL,
	[PhoneNumber] nvarchar(50) NULL,
	[Address] nvarchar(500) NULL,
	[PayCredit] decimal(18, 4) NULL DEFAULT (0),
	[DiscountAccBuy] bigint NULL DEFAULT (0),
	[DiscountAccSell] bigint NULL DEFAULT (0),
	[DiscountType] int NULL DEFAULT (0),
	[CustomerID] bigint NULL DEFAULT (0),
	[SalePrint] bit NULL DEFAULT (0),
	CONSTRAINT [PK_POSMain] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[POSDetail] (
	[MainID] bigint NULL DEFAULT (0),
	[NetPrice] decimal(18, 4) NULL DEFAULT (0),
	[OrderControlID] bigint NULL DEFAULT (0),
	[OrderDetailID1] bigint NULL DEFAULT (0),
	[OrderDetailID2] bigint NULL DEFAULT (0),
	[OrderTotalID] bigint NULL DEFAULT (0),
	[Request] decimal(18, 4) NULL DEFAULT (0),
	[Status] int NULL DEFAULT (0),
	[TotalPrice] decimal(18, 4) NULL DEFAULT (0),
	[Unit] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Number] bigint NULL DEFAULT (0),
	[Date] datetime NULL,
	[RowOrder] int NULL DEFAULT (0),
	[POSNo] int NULL DEFAULT (0),
	[Time] int NULL DEFAULT (0),
	[Type] int NULL DEFAULT (0),
	[OrderID1] bigint NULL DEFAULT (0),
	[OrderID2] bigint NULL DEFAULT (0),
	[OrderID3] bigint NULL DEFAULT (0),
	[OrderID4] bigint NULL DEFAULT (0),
	[UnitPrice1] decimal(18, 4) NULL DEFAULT (0),
	[UnitPrice2] decimal(18, 4) NULL DEFAULT (0),
	[UnitPrice3] decimal(18, 4) NULL DEFAULT (0),
	[UnitPrice4] decimal(18, 4) NULL DEFAULT (0),
	[BuyPrice] decimal(18, 4) NULL DEFAULT (0),
	[BWithdrawn] decimal(18, 4) NULL DEFAULT (0),
	[BNumber] decimal(18, 4) NULL DEFAULT (0),
	[Debit] decimal(18, 4) NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[DocHeaderID] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[SalePercent] decimal(18, 4) NULL DEFAULT (0),
	[BonusPercent] decimal(18, 4) NULL DEFAULT (0),
	[SaleOrderID] bigint NULL DEFAULT (0),
	[SaleAmount] decimal(18, 4) NULL DEFAULT (0),
	[BonusAmount] decimal(18, 4) NULL DEFAULT (0),
	CONSTRAINT [PK_POSDetail] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[POSCash] (
	[Action] int NULL DEFAULT (0),
	[CashDate] datetime NULL,
	[CashName] nvarchar(50) NULL,
	[DocHeaderID] bigint NULL DEFAULT (0),
	[DocItemID] bigint NULL DEFAULT (0),
	[Inserter] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[Value] decimal(18, 4) NULL DEFAULT (0),
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	CONSTRAINT [PK_POSCash] PRIMARY KEY ([ID])
)
GO

-- Groups, directories, list accounts and items read by the view ViwPOSDetail that POSData.ClearErrorData writes.
CREATE TABLE [dbo].[AccGroup1] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Name] nvarchar(200) NULL,
	CONSTRAINT [PK_AccGroup1] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccGroup2] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Name] nvarchar(200) NULL,
	CONSTRAINT [PK_AccGroup2] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccDirectory] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Name] nvarchar(200) NULL,
	CONSTRAINT [PK_AccDirectory] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AccList] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[DirectoryID] bigint NULL DEFAULT (0),
	[sLevel1] nvarchar(20) NULL,
	[sLevel2] nvarchar(20) NULL,
	[sLevel3] nvarchar(20) NULL,
	[sLevel4] nvarchar(20) NULL,
	[Nature] int NULL DEFAULT (0),
	[AssetFlow] int NULL DEFAULT (0),
	[CashFlow] int NULL DEFAULT (0),
	CONSTRAINT [PK_AccList] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[WarehouseItem] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[AccListID] bigint NULL DEFAULT (0),
	[CodeFileID] bigint NULL DEFAULT (0),
	[Code] nvarchar(20) NULL,
	[Title] nvarchar(200) NULL,
	[PrimaryBuyPrice] decimal(18, 4) NULL DEFAULT (0),
	[PrimarySalePrice] decimal(18, 4) NULL DEFAULT (0),
	[SupportionBuyPercent] decimal(18, 4) NULL DEFAULT (0),
	[SupportBuyPrice] decimal(18, 4) NULL DEFAULT (0),
	[AverageBuyPrice] decimal(18, 4) NULL DEFAULT (0),
	[AverageSalePrice] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice1] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice1] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice2] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice2] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice3] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice3] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice4] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice4] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice5] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice5] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice6] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice6] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice7] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice7] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice8] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice8] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice9] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice9] decimal(18, 4) NULL DEFAULT (0),
	[ListBuyPrice10] decimal(18, 4) NULL DEFAULT (0),
	[ListSalePrice10] decimal(18, 4) NULL DEFAULT (0),
	[SaleOrderMinDiscountPercent] decimal(18, 4) NULL DEFAULT (0),
	[SaleOrderMaxDiscountPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultSaleTaxPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultPurchaseTaxPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultSaleDutyPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultPurchaseDutyPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultSaleAdditionsPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultPurchaseAdditionsPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultSaleDeductionsPercent] decimal(18, 4) NULL DEFAULT (0),
	[DefaultPurchaseDeductionsPercent] decimal(18, 4) NULL DEFAULT (0),
	[PrintOrder] int NULL DEFAULT (0),
	[ActivePrices] int NULL DEFAULT (0),
	[Group1ID] bigint NULL DEFAULT (0),
	[Group2ID] bigint NULL DEFAULT (0),
	[Group3ID] bigint NULL DEFAULT (0),
	[Group4ID] bigint NULL DEFAULT (0),
	[Group5ID] bigint NULL DEFAULT (0),
	[Group6ID] bigint NULL DEFAULT (0),
	[Group7ID] bigint NULL DEFAULT (0),
	[Group8ID] bigint NULL DEFAULT (0),
	[Group9ID] bigint NULL DEFAULT (0),
	[Group10ID] bigint NULL DEFAULT (0),
	[Description] nvarchar(2000) NULL,
	[Address] nvarchar(250) NULL,
	[OrderUnitID] bigint NULL DEFAULT (0),
	[StorUnitID] bigint NULL DEFAULT (0),
	[UseOrderUnit] bit NULL DEFAULT (0),
	[TaxationCodeList] nvarchar(250) NULL,
	[TaxationCodeTitle] nvarchar(250) NULL,
	[IsVariableAmount] bit NULL DEFAULT (0),
	[IsExact] bit NULL DEFAULT (0),
	[OrderQuantity] decimal(18, 4) NULL DEFAULT (0),
	[OrderMaxQuantity] decimal(18, 4) NULL DEFAULT (0),
	[StoreQuantity] decimal(18, 4) NULL DEFAULT (0),
	[ForeignQuantity] decimal(18, 4) NULL DEFAULT (0),
	[AccDocItemID] bigint NULL DEFAULT (0),
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	[systemItem] bit NULL DEFAULT (0),
	[DiscontAgreeSale] bit NULL DEFAULT (0),
	[DiscontAgreeBuy] bit NULL DEFAULT (0),
	[POSAllow] bit NULL DEFAULT (0),
	[AllowPOSText] bit NULL DEFAULT (0),
	[AllowPOSRTL] bit NULL DEFAULT (0),
	[AllowPOSNumeric] bit NULL DEFAULT (0),
	[MaxWidthPOS] int NULL DEFAULT (0),
	[UseInSale] bit NULL DEFAULT (0),
	[NoDiscount] bit NULL DEFAULT (0),
	[NoAddDeduct] bit NULL DEFAULT (0),
	CONSTRAINT [PK_WarehouseItem] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[AppSetting] (
	[Name] nvarchar(50) NOT NULL,
	[Description] nvarchar(100) NULL,
	[TheValue] nvarchar(4000) NULL,
	[UserID] bigint NOT NULL DEFAULT (0),
	[ImageValue] varbinary(max) NULL,
	[DateValue] datetime NULL,
	[NumberValue] decimal(28, 10) NULL DEFAULT (0),
	CONSTRAINT [PK_AppSetting] PRIMARY KEY ([Name], [UserID])
)
GO

CREATE TABLE [dbo].[SecUser] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[UserName] nvarchar(50) NULL,
	[Name] nvarchar(50) NULL,
	[Family] nvarchar(50) NULL,
	[Password] nvarchar(100) NULL,
	[OldPassword] nvarchar(100) NULL,
	[IsAdminUser] bit NULL DEFAULT (0),
	[AccessAccount] int NULL DEFAULT (0),
	[AccessAccountNotView] nvarchar(4000) NULL,
	[AccessAccountView] nvarchar(4000) NULL,
	[AccessDocument] int NULL DEFAULT (0),
	[AccessMenuSystem] int NULL DEFAULT (0),
	[AccessReports] int NULL DEFAULT (0),
	[AccessSellAndBuy] int NULL DEFAULT (0),
	[AccessWarehouse] int NULL DEFAULT (0),
	[AccessDocumentsEditByDay] int NULL DEFAULT (0),
	[DocsCannotView] nvarchar(4000) NULL,
	[AccessCheque] int NULL DEFAULT (0),
	[AccessFactor] int NULL DEFAULT (0),
	[AccessKharid] int NULL DEFAULT (0),
	[AccessPayroll] int NULL DEFAULT (0),
	[Warehouses] nvarchar(500) NULL,
	[UpdateDate] datetime NULL,
	[Updater] bigint NULL DEFAULT (0),
	CONSTRAINT [PK_SecUser] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SmallLists] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Type] int NULL DEFAULT (0),
	[Title] nvarchar(250) NULL,
	[OrderBy] int NULL DEFAULT (0),
	[Description] nvarchar(max) NULL,
	CONSTRAINT [PK_SmallLists] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[UnitConvertor] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[TotalID] bigint NULL DEFAULT (0),
	[ControlID] bigint NULL DEFAULT (0),
	[DetailID1] bigint NULL DEFAULT (0),
	[DetailID2] bigint NULL DEFAULT (0),
	[Unit1] bigint NULL DEFAULT (0),
	[Unit2] bigint NULL DEFAULT (0),
	[Value] decimal(18, 4) NULL DEFAULT (0),
	CONSTRAINT [PK_UnitConvertor] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[UserNotes] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[UserID] bigint NULL DEFAULT (0),
	[NoteDate] datetime NULL,
	[Subject] nvarchar(250) NULL,
	[Description] nvarchar(2000) NULL,
	[Status] int NULL DEFAULT (0),
	CONSTRAINT [PK_UserNotes] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[MelliCards] (
	[ID] bigint IDENTITY(1, 1) NOT NULL,
	[Name] nvarchar(50) NULL,
	[NameNoSpace] nvarchar(250) NULL,
	[MelliCode] nvarchar(15) NULL,
	[Description] nvarchar(2000) NULL,
	CONSTRAINT [PK_MelliCards] PRIMARY KEY ([ID])
)
GO
-- Code and title of an account given by its four levels (the deepest level given names it).
CREATE FUNCTION [dbo].[GetAccCode] (@TotalID bigint, @ControlID bigint, @DetailID1 bigint, @DetailID2 bigint)
RETURNS nvarchar(100)
AS
BEGIN
	DECLARE @Code nvarchar(100)
	SELECT @Code = RTRIM(Code) FROM AccTotal WHERE ID = @TotalID
	IF ISNULL(@ControlID, 0) > 0 SELECT @Code = ISNULL(@Code, N'') + N'-' + RTRIM(Code) FROM AccControl WHERE ID = @ControlID
	IF ISNULL(@DetailID1, 0) > 0 SELECT @Code = ISNULL(@Code, N'') + N'-' + RTRIM(Code) FROM AccDetail WHERE ID = @DetailID1
	IF ISNULL(@DetailID2, 0) > 0 SELECT @Code = ISNULL(@Code, N'') + N'-' + RTRIM(Code) FROM AccDetail WHERE ID = @DetailID2
	RETURN @Code
END
GO
CREATE FUNCTION [dbo].[GetAccTitle] (@TotalID bigint, @ControlID bigint, @DetailID1 bigint, @DetailID2 bigint)
RETURNS nvarchar(200)
AS
BEGIN
	DECLARE @Title nvarchar(200)
	IF ISNULL(@DetailID2, 0) > 0 SELECT @Title = Title FROM AccDetail WHERE ID = @DetailID2
	ELSE IF ISNULL(@DetailID1, 0) > 0 SELECT @Title = Title FROM AccDetail WHERE ID = @DetailID1
	ELSE IF ISNULL(@ControlID, 0) > 0 SELECT @Title = Title FROM AccControl WHERE ID = @ControlID
	ELSE SELECT @Title = Title FROM AccTotal WHERE ID = @TotalID
	RETURN @Title
END
GO
-- Voucher lines with their header.
CREATE VIEW [dbo].[ViwDocument]
AS
SELECT H.Number, H.UserNumber, H.DocDate, H.DocValue, H.ID AS Expr, H.Flags, H.IsPermanent,
	I.ID, I.HeaderID, I.TotalID, I.ControlID, I.DetailID1, I.DetailID2, I.Credit, I.Debit, I.Description,
	I.ShowOrder, I.RelationID, I.UpdateDate, I.Updater, [dbo].[FARSI_DATE2](H.DocDate) AS DocDatePer, CAST(0 AS bit) AS Selected
FROM AccDocHeader H INNER JOIN AccDocItem I ON I.HeaderID = H.ID
WHERE H.ID > 0
GO
-- Voucher lines for DocsShow: header, type, codes and titles of each level, the total account's
-- group (AccCommittee), cost center and project (first-level details). Code1 is the line's code
-- down to its first detail, Code2 its full code.
CREATE VIEW [dbo].[AccDocs]
AS
SELECT H.DocDate, [dbo].[FARSI_DATE2](H.DocDate) AS DocDatePer, H.Number, H.UserNumber, H.ID,
	CASE H.Flags WHEN 2 THEN N'افتتاحیه' WHEN 3 THEN N'اختتامیه' WHEN 0 THEN N'یادداشت' ELSE N'عادی' END AS DocType,
	[dbo].[GetAccCode](I.TotalID, I.ControlID, I.DetailID1, 0) AS Code1, [dbo].[GetAccCode](I.TotalID, I.ControlID, I.DetailID1, I.DetailID2) AS Code2,
	G.Code AS gCode, G.Title AS gTitle, RTRIM(T.Code) AS tCode, T.Title AS tTitle, RTRIM(C.Code) AS cCode, C.Title AS cTitle,
	RTRIM(D1.Code) AS d1Code, D1.Title AS d1Title, RTRIM(D2.Code) AS d2Code, D2.Title AS d2Title,
	I.Description, I.Debit, I.Credit, I.ID AS ItemID, I.RelationID, I.ShowOrder,
	I.CostCenter, CC.Code AS ccCode, CC.Title AS ccTitle, I.Project, PR.Code AS prCode, PR.Title AS prTitle, CAST(0 AS bit) AS Selected
FROM AccDocHeader H INNER JOIN AccDocItem I ON I.HeaderID = H.ID
	LEFT OUTER JOIN AccTotal T ON T.ID = I.TotalID
	LEFT OUTER JOIN AccCommittee G ON G.ID = T.CommitteRef
	LEFT OUTER JOIN AccControl C ON C.ID = I.ControlID
	LEFT OUTER JOIN AccDetail D1 ON D1.ID = I.DetailID1
	LEFT OUTER JOIN AccDetail D2 ON D2.ID = I.DetailID2
	LEFT OUTER JOIN AccDetail CC ON CC.ID = I.CostCenter
	LEFT OUTER JOIN AccDetail PR ON PR.ID = I.Project
WHERE H.ID > 0
GO
-- Voucher lines with header, codes and titles (ledger and journal reports).
CREATE VIEW [dbo].[AccDocumentGoods]
AS
SELECT H.ID, H.Number, H.UserNumber, H.DocDate, H.Flags, H.IsPermanent, H.TempNumber, H.TempDate,
	I.ID AS ItemID, I.TotalID, I.ControlID, I.DetailID1, I.DetailID2, I.Credit, I.Debit, I.Description,
	I.RelationID, I.ShowOrder, I.Confirmed, I.CostCenter, I.Project, I.RelationTable, I.RelationTableID,
	[dbo].[FARSI_DATE2](H.DocDate) AS DocDatePer, T.Code AS TotalCode, C.Code AS ControlCode, D1.Code AS DetailCode1, D2.Code AS DetailCode2,
	ISNULL(T.Title, N'') AS TotalTitle, ISNULL(C.Title, N'') AS ControlTitle, ISNULL(D1.Title, N'') AS Detail1Title, ISNULL(D2.Title, N'') AS Detail2Title,
	COALESCE(D2.Title, D1.Title, C.Title, T.Title) AS AccTitle, CAST(0 AS bit) AS Selected
FROM AccDocHeader H INNER JOIN AccDocItem I ON I.HeaderID = H.ID
	LEFT OUTER JOIN AccTotal T ON T.ID = I.TotalID
	LEFT OUTER JOIN AccControl C ON C.ID = I.ControlID
	LEFT OUTER JOIN AccDetail D1 ON D1.ID = I.DetailID1
	LEFT OUTER JOIN AccDetail D2 ON D2.ID = I.DetailID2
WHERE H.ID > 0
GO
-- The same lines without the opening and closing vouchers' zero lines.
CREATE VIEW [dbo].[AccDocumentGoodsPhase2]
AS
SELECT * FROM [dbo].[AccDocumentGoods] WHERE Debit <> 0 OR Credit <> 0
GO
-- Cash and bank-transfer lines: voucher lines whose FormData starts with 'Cash' or 'Paya'.
CREATE VIEW [dbo].[ViwCashinoutList]
AS
SELECT I.*, CAST(SUBSTRING(I.FormData, 5, 1) AS int) AS Type, CAST([dbo].[GetFormdataItem](I.FormData, 1) AS datetime) AS FormDate,
	[dbo].[ValueOfCashInFormdata](I.FormData) AS Value, [dbo].[ForTypeOfCashInFormdata](I.FormData) AS ForType,
	[dbo].[ForIDOfCashInFormdata](I.FormData) AS ForID, CAST([dbo].[GetFormdataItem](I.FormData, 11) AS bigint) AS Number,
	H.Number AS DocNumber, [dbo].[GetAccTitle](I.TotalID, I.ControlID, I.DetailID1, I.DetailID2) AS AccTitle
FROM AccDocItem I LEFT OUTER JOIN AccDocHeader H ON H.ID = I.HeaderID
WHERE I.FormData LIKE 'Cash%'
GO
CREATE VIEW [dbo].[ViwPayainoutList]
AS
SELECT I.*, CAST(SUBSTRING(I.FormData, 5, 1) AS int) AS Type, CAST([dbo].[GetFormdataItem](I.FormData, 1) AS datetime) AS FormDate,
	[dbo].[ValueOfPayaInFormdata](I.FormData) AS Value, [dbo].[ForTypeOfPayaInFormdata](I.FormData) AS ForType,
	[dbo].[ForIDOfPayaInFormdata](I.FormData) AS ForID, CAST([dbo].[GetFormdataItem](I.FormData, 11) AS bigint) AS Number,
	H.Number AS DocNumber, [dbo].[GetAccTitle](I.TotalID, I.ControlID, I.DetailID1, I.DetailID2) AS AccTitle
FROM AccDocItem I LEFT OUTER JOIN AccDocHeader H ON H.ID = I.HeaderID
WHERE I.FormData LIKE 'Paya%'
GO
-- Trucks of a sell order with their order's fields.
CREATE VIEW [dbo].[AccSellFactorTrucksView]
AS
SELECT T.*, H.Number AS DocNumber, H.Number AS UsedDocNumber, CAST(0 AS bit) AS Selected,
	[dbo].[FARSI_DATE2](T.UpdateDate) AS FUpdateDate, [dbo].[FARSI_DATE2](T.InsertDate) AS FInsertDate,
	[dbo].[FARSI_DATE2](T.CancelDate) AS FCancelDate, [dbo].[FARSI_DATE2](T.ReportDate) AS FReportDate,
	[dbo].[FARSI_DATE2](T.TarikhNameh) AS FTarikhNameh, [dbo].[FARSI_DATE2](T.[Date]) AS FDate, U.Title AS UnitName, F.Number AS FactorNum,
	WI.Number AS WareInNum, WO.Number AS WareOutNum, S.Keshti
FROM AccSellFactorTrucks T LEFT OUTER JOIN AccDocHeader H ON H.ID = T.DocHeaderID
	LEFT OUTER JOIN SmallLists U ON U.ID = T.Unit
	LEFT OUTER JOIN AccFactor F ON F.ID = T.FactorID
	LEFT OUTER JOIN AccWarehouse WI ON WI.ID = T.WareInID
	LEFT OUTER JOIN AccWarehouse WO ON WO.ID = T.WareOutID
	LEFT OUTER JOIN AccSellFactorShip S ON S.ID = T.ShipID
GO
-- Sell orders with the summed weight of their trucks.
CREATE VIEW [dbo].[ViwAccSellFactor]
AS
SELECT O.*, ISNULL(TR.TrucksWeight, 0) AS TrucksWeight, TR.TrucksPack, TR.TrucksDocItemID, TR.MinDate, TR.MaxDate,
	[dbo].[FARSI_DATE2](O.OrderDate) AS OrderDatePer, CAST(0 AS bit) AS Selected,
	[dbo].[GetAccTitle](O.BuyerTotalID, O.BuyerControlID, O.BuyerDetailID1, O.BuyerDetailID2) AS BuyerName,
	[dbo].[GetAccTitle](O.SellerTotalID, O.SellerControlID, O.SellerDetailID1, O.SellerDetailID2) AS SellerName,
	[dbo].[GetAccTitle](O.OrderTotalID, O.OrderControlID, O.OrderDetailID1, O.OrderDetailID2) AS OrderName,
	[dbo].[GetAccCode](O.BuyerTotalID, O.BuyerControlID, O.BuyerDetailID1, O.BuyerDetailID2) AS BuyerCode,
	[dbo].[GetAccCode](O.SellerTotalID, O.SellerControlID, O.SellerDetailID1, O.SellerDetailID2) AS SellerCode,
	[dbo].[GetAccCode](O.OrderTotalID, O.OrderControlID, O.OrderDetailID1, O.OrderDetailID2) AS OrderCode,
	U.Title AS UnitName, O.ID AS MainBuyerRef
FROM AccSellFactor O
	LEFT OUTER JOIN (SELECT SellFactorID, SUM(Weigh) AS TrucksWeight, SUM(Pack) AS TrucksPack, MIN(DocItemID) AS TrucksDocItemID,
		MIN([Date]) AS MinDate, MAX([Date]) AS MaxDate FROM AccSellFactorTrucks GROUP BY SellFactorID) TR ON TR.SellFactorID = O.ID
	LEFT OUTER JOIN SmallLists U ON U.ID = O.RequestUnit
GO
CREATE VIEW [dbo].[ViwAccSellFactorTrucks]
AS
SELECT * FROM [dbo].[ViwAccSellFactor]
GO
-- One row per truck of a sell order (sell-order detail reports).
CREATE VIEW [dbo].[ViwSellFactorDetail]
AS
SELECT O.*, T.ID AS TrucksID, T.[Date] AS TrucksDate, T.TruckNo, T.Weigh AS TrucksWeigh, T.Weigh AS TrucksWeight,
	T.DocItemID AS TrucksDocItemID, T.DocItemRelationID AS TrucksDocItemRelationID, T.DocHeaderID AS TrucksDocHeaderID,
	T.Status AS TrucksStatus, T.Flags AS TrucksFlags, T.BarName, T.Description AS TrucksDescription, T.ReportDate, T.Pack,
	T.TruckTel, T.TruckName, T.FactorID AS TrucksFactorID, T.WareOutID AS TrucksWareOutID, T.WareInID AS TrucksWareInID,
	T.ShipID, T.Unit, T.BSK, [dbo].[FARSI_DATE2](T.[Date]) AS FDate, [dbo].[FARSI_DATE2](T.[Date]) AS TrucksDatePer, [dbo].[FARSI_DATE2](O.OrderDate) AS OrderDatePer,
	CAST(0 AS bit) AS Selected,
	[dbo].[GetAccTitle](O.BuyerTotalID, O.BuyerControlID, O.BuyerDetailID1, O.BuyerDetailID2) AS BuyerName,
	[dbo].[GetAccTitle](O.SellerTotalID, O.SellerControlID, O.SellerDetailID1, O.SellerDetailID2) AS SellerName,
	[dbo].[GetAccTitle](O.OrderTotalID, O.OrderControlID, O.OrderDetailID1, O.OrderDetailID2) AS OrderName,
	T.Weigh * O.BuyPrice AS TotalBuyPrice, T.Weigh * O.SellPrice AS TotalSellPrice
FROM AccSellFactor O INNER JOIN AccSellFactorTrucks T ON T.SellFactorID = O.ID
GO
-- Trucks not yet written into a voucher.
CREATE VIEW [dbo].[ViwSellFactorTrucksUnDocumented]
AS
SELECT * FROM AccSellFactorTrucks WHERE ISNULL(DocItemID, 0) = 0 AND ISNULL(Status, 0) = 0
GO
-- Warehouse form lines with their form.
CREATE VIEW [dbo].[ViwAccWarehouseDetails]
AS
SELECT D.*, W.[Date], W.InOROut, W.Number AS FormNumber, H.Number AS DocNumber, H.Number AS UsedDocNumber,
	U.Title AS UnitName, U2.Title AS UnitName2, U2.Title AS Unit2Name,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderTitle,
	[dbo].[GetAccCode](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderCode,
	[dbo].[GetAccTitle](D.OtherTotalID, D.OtherControlID, D.OtherDetailID1, D.OtherDetailID2) AS OtherTitle,
	[dbo].[GetAccCode](D.OtherTotalID, D.OtherControlID, D.OtherDetailID1, D.OtherDetailID2) AS OtherCode,
	CAST(0 AS bit) AS Selected, [dbo].[FARSI_DATE2](D.SFAnbarStart) AS SFAnbarStartPer,
	[dbo].[FARSI_DATE2](D.SFAnbarEnd1) AS SFAnbarEnd1Per, [dbo].[FARSI_DATE2](D.SFAnbarEnd2) AS SFAnbarEnd2Per
FROM AccWarehouseDetails D INNER JOIN AccWarehouse W ON W.ID = D.WarehouseID
	LEFT OUTER JOIN AccDocHeader H ON H.ID = D.DocHeaderID
	LEFT OUTER JOIN SmallLists U ON U.ID = D.RequestUnit
	LEFT OUTER JOIN SmallLists U2 ON U2.ID = D.Unit2
GO
-- Warehouse forms, one row per line (InOROut 0 = in, 1 = out).
CREATE VIEW [dbo].[ViwAccWareHouse]
AS
SELECT
	W.[ID], W.[InOROut], W.[Number], W.[UserNumber], W.[Date], W.[WarehouseID], W.[PersonTotalID], W.[PersonControlID],
	W.[PersonDetailID1], W.[PersonDetailID2], W.[Description], W.[UpdateDate], W.[Updater], W.[WarehouseIDTo], W.[FormID],
	W.[FromForm], W.[OutID], W.[Takhfif], W.[HamlAndOther], W.[TakhfifDocItemID], W.[TakhfifDocHeaderID], W.[HamlDocItemID],
	W.[HamlDocHeaderID], W.[CostCenter], W.[Project], W.[Flags], W.[HamlDocDebitTotalID], W.[HamlDocDebitControlID],
	W.[HamlDocDebitDetailID1], W.[HamlDocDebitDetailID2], W.[HamlDocCreditTotalID], W.[HamlDocCreditControlID],
	W.[HamlDocCreditDetailID1], W.[HamlDocCreditDetailID2], W.[IsFalsi], W.[Zir5Darsad], W.[HaghAmalKari], W.[Type1Code],
	W.[CityCode], W.[KalaTypeID], W.[PrintDesc], W.[NoteDesc], W.[MaliatDocItemID], W.[MaliatDocHeaderID],
	W.[AvarezDocItemID], W.[AvarezDocHeaderID], W.[MaliatDocDebitTotalID], W.[MaliatDocDebitControlID],
	W.[MaliatDocDebitDetailID1], W.[MaliatDocDebitDetailID2], W.[MaliatDocCreditTotalID], W.[MaliatDocCreditControlID],
	W.[MaliatDocCreditDetailID1], W.[MaliatDocCreditDetailID2], W.[AvarezDocDebitTotalID], W.[AvarezDocDebitControlID],
	W.[AvarezDocDebitDetailID1], W.[AvarezDocDebitDetailID2], W.[AvarezDocCreditTotalID], W.[AvarezDocCreditControlID],
	W.[AvarezDocCreditDetailID1], W.[AvarezDocCreditDetailID2],
	D.ID AS DetailID, W.InOROut AS FormType, D.WarehouseNo, D.Request, D.NetPrice, D.TotalPrice, D.RequestUnit, D.OrderTotalID, D.OrderControlID,
	D.OrderDetailID1, D.OrderDetailID2, D.DocItemID, D.DocHeaderID, D.Value2, D.Unit2, D.Status, D.SerialFrom, D.SerialTo,
	D.Description AS DetailDescription, D.VRequest, D.VDate,
	CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE 0 END AS RequestIn, CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Request END AS RequestOut,
	CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Value2 ELSE 0 END AS RequestIn2, CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Value2 END AS RequestOut2,
	[dbo].[FARSI_DATE2](W.[Date]) AS DatePer, H.Number AS DocNumber, U.Title AS UnitName,
	[dbo].[GetAccTitle](W.PersonTotalID, W.PersonControlID, W.PersonDetailID1, W.PersonDetailID2) AS PersonTitle,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderTitle,
	[dbo].[GetAccCode](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS Code,
	CAST(0 AS bit) AS Selected
FROM AccWarehouse W INNER JOIN AccWarehouseDetails D ON D.WarehouseID = W.ID
	LEFT OUTER JOIN AccDocHeader H ON H.ID = D.DocHeaderID
	LEFT OUTER JOIN SmallLists U ON U.ID = D.RequestUnit
GO
-- In, out and delivered quantities per good and warehouse.
CREATE VIEW [dbo].[ViwAccWarehouseRem]
AS
SELECT D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2, D.WarehouseNo,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE 0 END) AS RequestIn, SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Request END) AS RequestOut,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE -D.Request END) AS Request,
	SUM(ISNULL(D.VRequest, 0)) AS DeliveryValue,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE -D.Request END) AS RequestRem,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE -D.Request END) AS WareRem,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Request - ISNULL(D.VRequest, 0) END) AS DeliveryRem,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE -ISNULL(D.VRequest, 0) END) AS TotalDiff,
	SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Request - ISNULL(D.VRequest, 0) END) AS Diff,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderTitle
FROM AccWarehouseDetails D INNER JOIN AccWarehouse W ON W.ID = D.WarehouseID
GROUP BY D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2, D.WarehouseNo
GO
CREATE VIEW [dbo].[ViwAccWarehouseRem2]
AS
SELECT OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, SUM(RequestIn) AS RequestIn, SUM(RequestOut) AS RequestOut,
	SUM(Request) AS Request, SUM(DeliveryValue) AS DeliveryValue, SUM(RequestRem) AS RequestRem, SUM(WareRem) AS WareRem,
	SUM(DeliveryRem) AS DeliveryRem, SUM(TotalDiff) AS TotalDiff, SUM(Diff) AS Diff
FROM [dbo].[ViwAccWarehouseRem]
GROUP BY OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2
GO
-- Quantity and mean price of each good over its input lines.
CREATE VIEW [dbo].[ViwAccWarehouseSumAccount]
AS
SELECT D.OrderTotalID AS TotalID, D.OrderControlID AS ControlID, D.OrderDetailID1 AS DetailID1, D.OrderDetailID2 AS DetailID2,
	SUM(D.TotalPrice) AS Price, SUM(D.Request) AS Request, CASE WHEN SUM(D.Request) = 0 THEN 0 ELSE SUM(D.TotalPrice) / SUM(D.Request) END AS MeanPrice,
	SUM(D.Value2) AS Request2, CASE WHEN SUM(D.Value2) = 0 THEN 0 ELSE SUM(D.TotalPrice) / SUM(D.Value2) END AS MeanPrice2,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS AccTitle,
	[dbo].[GetAccCode](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS AccCode
FROM AccWarehouseDetails D INNER JOIN AccWarehouse W ON W.ID = D.WarehouseID
WHERE [dbo].[WareIsIn](W.InOROut) = 1
GROUP BY D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2
GO
-- Goods with their account codes and unit names.
CREATE VIEW [dbo].[ViwAccWarehouseInfo]
AS
SELECT I.*, U.Title AS UnitName, [dbo].[GetAccTitle](I.TotalID, I.ControlID, I.DetailID1, I.DetailID2) AS Title,
	[dbo].[GetAccCode](I.TotalID, I.ControlID, I.DetailID1, I.DetailID2) AS AccCode,
	T.Code AS TotalCode, C.Code AS ControlCode, D.Code AS DetailCode
FROM AccWarehouseInfo I LEFT OUTER JOIN SmallLists U ON U.ID = I.Unit
	LEFT OUTER JOIN AccTotal T ON T.ID = I.TotalID
	LEFT OUTER JOIN AccControl C ON C.ID = I.ControlID
	LEFT OUTER JOIN AccDetail D ON D.ID = I.DetailID1
GO
-- Stock counts with the goods' codes and titles.
CREATE VIEW [dbo].[ViwWareCount]
AS
SELECT W.*, [dbo].[FARSI_DATE2](W.[Date]) AS DatePer, [dbo].[GetAccTitle](W.TotalID, W.ControlID, W.DetailID1, W.DetailID2) AS Title,
	[dbo].[GetAccCode](W.TotalID, W.ControlID, W.DetailID1, W.DetailID2) AS Code, U.Title AS UnitName
FROM WareCount W LEFT OUTER JOIN SmallLists U ON U.ID = W.Unit
GO
-- Invoices, one row per line.
CREATE VIEW [dbo].[ViwAccFactor]
AS
SELECT
	F.[ID], F.[Type], F.[Number], F.[UserNumber], F.[Date], F.[SeriallID], F.[PersonTotalID], F.[PersonControlID],
	F.[PersonDetailID1], F.[PersonDetailID2], F.[PersonAddress], F.[PersonFinancialCode], F.[PersonTel], F.[PersonFax],
	F.[PersonEmail], F.[PersonWeb], F.[Description], F.[Discont], F.[DiscontIsPercent], F.[PayType], F.[UpdateDate],
	F.[Updater], F.[DiscontTotalID], F.[DiscontControlID], F.[DiscontDetailID1], F.[DiscontDetailID2], F.[WarehouseID],
	F.[WareOutID], F.[FromWarehouse], F.[Avarez], F.[AvarezIsPercent], F.[AvarezTotalID], F.[AvarezControlID],
	F.[AvarezDetailID1], F.[AvarezDetailID2], F.[Haml], F.[HamlIsPercent], F.[HamlTotalID], F.[HamlControlID],
	F.[HamlDetailID1], F.[HamlDetailID2], F.[PayTime], F.[Paid], F.[IsPermanent], F.[VizitorTotalID], F.[VizitorControlID],
	F.[VizitorDetailID1], F.[VizitorDetailID2], F.[SellType], F.[PersonCodePosti], F.[PersonSabt], F.[PersonShenase],
	F.[CostCenter], F.[Project], F.[OrderID], F.[Irtaxid], F.[TaxID], F.[TaxIns], F.[TaxUID], F.[UID], F.[IsFalsi],
	F.[Zir5Darsad], F.[HaghAmalKari], F.[Type1Code], F.[CityCode], F.[KalaTypeID], F.[PrePayment], F.[IrID],
	D.ID AS FactorDetailID, D.FactorID, D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2, D.Request,
	D.RequestUnit, D.NetPrice, D.TotalPrice, D.DocItemID, D.DocHeaderID, D.Status, D.Unit2, D.Value2, D.Maliat, D.Discont AS FactorDiscont,
	D.Avarez AS FactorAvarez, D.Heigh, D.Lenght, D.Width, D.ZowjInUnit, D.Pakaging, D.Oft, D.WarehouseNo, D.SumInFactor,
	F.ID AS FactorNo, [dbo].[FARSI_DATE2](F.[Date]) AS DatePer, U.Title AS UnitName, U2.Title AS Unit2Name,
	[dbo].[GetAccTitle](F.PersonTotalID, F.PersonControlID, F.PersonDetailID1, F.PersonDetailID2) AS PersonTitle,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderTitle,
	[dbo].[GetAccTitle](D.OtherTotalID, D.OtherControlID, D.OtherDetailID1, D.OtherDetailID2) AS OtherTitle,
	CAST(0 AS bit) AS Selected
FROM AccFactor F INNER JOIN AccFactorDetail D ON D.FactorID = F.ID
	LEFT OUTER JOIN SmallLists U ON U.ID = D.RequestUnit
	LEFT OUTER JOIN SmallLists U2 ON U2.ID = D.Unit2
GO
CREATE VIEW [dbo].[ViwAccFactorDetail]
AS
SELECT D.*, H.Number AS DocNumber, H.Number AS UsedDocNumber, U.Title AS UnitName, U2.Title AS UnitName2, U2.Title AS Unit2Name,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderTitle,
	[dbo].[GetAccTitle](D.OtherTotalID, D.OtherControlID, D.OtherDetailID1, D.OtherDetailID2) AS OtherTitle,
	D.RequestUnit AS Unit, CAST(0 AS bit) AS Selected
FROM AccFactorDetail D LEFT OUTER JOIN AccDocHeader H ON H.ID = D.DocHeaderID
	LEFT OUTER JOIN SmallLists U ON U.ID = D.RequestUnit
	LEFT OUTER JOIN SmallLists U2 ON U2.ID = D.Unit2
GO
CREATE VIEW [dbo].[ViwAccFactorFactorDetail]
AS
SELECT F.[Type], F.Number, F.UserNumber, F.[Date], F.SeriallID, F.PersonTotalID, F.PersonControlID, F.PersonDetailID1, F.PersonDetailID2,
	F.PersonAddress, F.PersonFinancialCode, F.PersonTel, F.PersonFax, F.PersonEmail, F.PersonWeb, F.Description, F.Discont, F.DiscontIsPercent,
	F.PayType, F.UpdateDate AS FactorUpdateDate, F.Updater AS FactorUpdater, F.DiscontTotalID, F.DiscontControlID, F.DiscontDetailID1,
	F.DiscontDetailID2, F.WarehouseID, F.WareOutID, F.FromWarehouse, F.Avarez, F.AvarezIsPercent, F.AvarezTotalID, F.AvarezControlID,
	F.AvarezDetailID1, F.AvarezDetailID2, F.Haml, F.HamlIsPercent, F.HamlTotalID, F.HamlControlID, F.HamlDetailID1, F.HamlDetailID2,
	[dbo].[FARSI_DATE2](F.[Date]) AS DatePer, D.ID, D.FactorID, D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2,
	D.Request, D.RequestUnit, D.NetPrice, D.TotalPrice, D.DocItemID, D.DocHeaderID, D.Status, D.OtherTotalID, D.OtherControlID,
	D.OtherDetailID1, D.OtherDetailID2, D.Value2, D.Unit2 AS Unit, D.UpdateDate, D.Updater,
	F.Paid, F.IsPermanent, F.SellType, F.VizitorTotalID, F.CostCenter, F.Project, F.TaxIns, F.TaxUID, F.[UID],
	[dbo].[GetAccCode](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderCode,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderName
FROM AccFactor F INNER JOIN AccFactorDetail D ON D.FactorID = F.ID
GO
-- Received cheques with the vouchers that hold them.
CREATE VIEW [dbo].[ViewChequeInReport]
AS
SELECT C.ID, C.DebitTotalID, C.DebitControlID, C.DebitDetailID1, C.DebitDetailID2, C.CreditTotalID, C.CreditControlID, C.CreditDetailID1,
	C.CreditDetailID2, H.Number AS DocNumber, C.DocItemRelationID, C.BankName, C.BankBranch, C.ChequeNo, C.ChequeDate, C.ChequeValue,
	C.Description, C.Status, C.CashDate, CH.Number AS CashDocNumber, CH.Flags AS CashFlag, CH.IsPermanent AS CashIsPermanent,
	C.CashItemRelationID, C.UpdateDate, C.Updater, [dbo].[FARSI_DATE2](C.ChequeDate) AS ChequeDatePer, CAST(0 AS bit) AS Selected,
	H.Flags, H.IsPermanent, C.CashDocItemID, C.DocItemID, I.Description AS ItemDescription, CI.Description AS CashItemDescription,
	C.CostCenter, C.Project, C.ReturnDocItemID, RH.Number AS ReturnNumber, RI.Description AS ReturnDescription,
	I.HeaderID AS DocHeaderID, CI.HeaderID AS CashDocHeaderID, RI.HeaderID AS ReturnDocHeaderID,
	C.OwnerTotalID, C.OwnerControlID, C.OwnerDetailID1, C.OwnerDetailID2,
	C.CreditTotalID AS PersonTotalID, C.CreditControlID AS PersonControlID, C.CreditDetailID1 AS PersonDetailID1, C.CreditDetailID2 AS PersonDetailID2
FROM AccChequeIn C LEFT OUTER JOIN AccDocItem I ON I.ID = C.DocItemID LEFT OUTER JOIN AccDocHeader H ON H.ID = I.HeaderID
	LEFT OUTER JOIN AccDocItem CI ON CI.ID = C.CashDocItemID LEFT OUTER JOIN AccDocHeader CH ON CH.ID = CI.HeaderID
	LEFT OUTER JOIN AccDocItem RI ON RI.ID = C.ReturnDocItemID LEFT OUTER JOIN AccDocHeader RH ON RH.ID = RI.HeaderID
GO
-- Paid cheques (one row per cheque leaf) with the vouchers that hold them.
CREATE VIEW [dbo].[ViewChequeOutReport]
AS
SELECT L.ID, O.DebitTotalID, O.DebitControlID, O.DebitDetailID1, O.DebitDetailID2, O.CreditTotalID, O.CreditControlID, O.CreditDetailID1,
	O.CreditDetailID2, H.Number AS DocNumber, O.DocItemRelationID, N.BankName, N.BankBranch, L.ChequeNo, L.ChequeDate, L.ChequeValue,
	ISNULL(L.Description, O.Description) AS Description, L.Status, L.CashDate, CH.Number AS CashDocNumber, L.CashDocItemRelationID,
	L.UpdateDate, L.Updater, [dbo].[FARSI_DATE2](L.ChequeDate) AS ChequeDatePer, CAST(0 AS bit) AS Selected, H.Flags, H.IsPermanent,
	CH.Flags AS CashFlag, CH.IsPermanent AS CashIsPermanent, L.CashDocItemID, O.DocItemID, I.Description AS ItemDescription,
	CI.Description AS CashItemDescription, L.TotalID, L.ControlID, L.DetailID1, L.DetailID2,
	O.DebitTotalID AS PersonTotalID, O.DebitControlID AS PersonControlID, O.DebitDetailID1 AS PersonDetailID1, O.DebitDetailID2 AS PersonDetailID2,
	RI.Description AS ReturnDescription, RH.Number AS ReturnNumber, RH.Flags AS ReturnFlags, RH.IsPermanent AS ReturnIsPermanent,
	L.ReturnDocItemID, I.HeaderID AS DocHeaderID, RI.HeaderID AS ReturnDocHeaderID, CI.HeaderID AS CashDocHeaderID, O.CostCenter, O.Project
FROM AccChequeOutItemInfo L INNER JOIN AccChequeOut O ON O.ID = L.ChequeOutID
	LEFT OUTER JOIN AccChequeInfo N ON N.ID = L.ChequeInfoID
	LEFT OUTER JOIN AccDocItem I ON I.ID = O.DocItemID LEFT OUTER JOIN AccDocHeader H ON H.ID = I.HeaderID
	LEFT OUTER JOIN AccDocItem CI ON CI.ID = L.CashDocItemID LEFT OUTER JOIN AccDocHeader CH ON CH.ID = CI.HeaderID
	LEFT OUTER JOIN AccDocItem RI ON RI.ID = L.ReturnDocItemID LEFT OUTER JOIN AccDocHeader RH ON RH.ID = RI.HeaderID
GO
-- Cheques written without a cheque book, with their vouchers.
CREATE VIEW [dbo].[ViewChequeFreeReport]
AS
SELECT C.*, H.Number AS DocNumber, H.Flags, H.IsPermanent, I.Description AS ItemDescription, I.HeaderID AS DocHeaderID,
	I.TotalID, I.ControlID, I.DetailID1, I.DetailID2, I.Debit, I.Credit, ISNULL(I.Debit, 0) + ISNULL(I.Credit, 0) AS ChequeValue,
	[dbo].[FARSI_DATE2](C.ChequeDate) AS ChequeDatePer, CAST(0 AS bit) AS Selected, CASE WHEN I.Debit > 0 THEN 1 ELSE 0 END AS CashDocItemID,
	I.TotalID AS DebitTotalID, I.ControlID AS DebitControlID, I.DetailID1 AS DebitDetailID1, I.DetailID2 AS DebitDetailID2
FROM AccChequeFree C LEFT OUTER JOIN AccDocItem I ON I.ID = C.DocItemID LEFT OUTER JOIN AccDocHeader H ON H.ID = I.HeaderID
GO
-- Persons with their account code and title.
CREATE VIEW [dbo].[ViwAccPersonInfo]
AS
SELECT P.*, [dbo].[GetAccTitle](P.TotalID, P.ControlID, P.DetailID1, P.DetailID2) AS Title,
	[dbo].[GetAccCode](P.TotalID, P.ControlID, P.DetailID1, P.DetailID2) AS AccCode
FROM AccPersonInfo P
GO
-- Poultry loads with the names of their accounts.
CREATE VIEW [dbo].[viwChicken]
AS
SELECT C.*, CAST(0 AS bit) AS Selected, H.Number AS DocNumber,
	[dbo].[GetAccTitle](C.SellerTotalID, C.SellerControlID, C.SellerDetailID1, C.SellerDetailID2) AS SellerName,
	[dbo].[GetAccTitle](C.BuyerTotalID, C.BuyerControlID, C.BuyerDetailID1, C.BuyerDetailID2) AS BuyerName,
	[dbo].[GetAccTitle](C.OrderTotalID, C.OrderControlID, C.OrderDetailID1, C.OrderDetailID2) AS OrderName,
	[dbo].[FARSI_DATE2](C.SendDate) AS SendDatePer, [dbo].[FARSI_DATE2](C.OrderDate) AS OrderDateStr, [dbo].[FARSI_DATE2](C.ReportDate) AS ReportDateStr
FROM Chicken C LEFT OUTER JOIN AccDocHeader H ON H.ID = C.DocHeaderID
GO
-- Point-of-sale lines with their sale.
CREATE VIEW [dbo].[ViwPOSDetail]
AS
SELECT D.*, M.PersonTotalID, M.PersonControlID, M.PersonDetailID1, M.PersonDetailID2, M.CashName, M.CashNo,
	M.DocHeaderID AS DocHeaderIDM, M.DocItemID AS DocItemIDM, M.Status AS MainStatus,
	[dbo].[GetAccTitle](D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2) AS OrderTitle
FROM POSDetail D INNER JOIN POSMain M ON M.ID = D.MainID
GO
-- Balance of the accounts one level below the given parent, over the vouchers in range.
-- Voucher Flags: 0 note, 1 normal, 2 opening (initial), 3 closing (final).
-- @TotalID 0 lists total accounts, @TotalID > 0 its control accounts, @ControlID > 0 its first
-- details, @DetailID > 0 its second details. Codes are @ParentCode-Code.
CREATE PROCEDURE [dbo].[AccBalanceReport]
	@UseInitial bit = 1, @UseFinal bit = 1, @UsePermanent bit = 1, @UseNote bit = 1, @ByDate bit = 1,
	@StartNum bigint = 0, @EndNum bigint = 2000000000, @StartDate datetime = '19000101', @EndDate datetime = '29991231',
	@TotalID bigint = 0, @ControlID bigint = 0, @DetailID bigint = 0, @ParentCode nvarchar(100) = N'',
	@CostCenterFilter nvarchar(2000) = N'', @ProjectFilter nvarchar(2000) = N'', @SellFactorSellBuyType nvarchar(2000) = N''
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Sql nvarchar(4000)
	CREATE TABLE #Items (AccID bigint, CostCenter bigint, Project bigint, Debit decimal(18, 4), Credit decimal(18, 4))
	INSERT INTO #Items (AccID, CostCenter, Project, Debit, Credit)
	SELECT CASE WHEN ISNULL(@DetailID, 0) > 0 THEN I.DetailID2 WHEN ISNULL(@ControlID, 0) > 0 THEN I.DetailID1
			WHEN ISNULL(@TotalID, 0) > 0 THEN I.ControlID ELSE I.TotalID END,
		ISNULL(I.CostCenter, 0), ISNULL(I.Project, 0), ISNULL(I.Debit, 0), ISNULL(I.Credit, 0)
	FROM AccDocItem I INNER JOIN AccDocHeader H ON H.ID = I.HeaderID
	WHERE H.ID > 0
		AND ((@ByDate = 1 AND H.DocDate BETWEEN @StartDate AND @EndDate) OR (@ByDate = 0 AND H.Number BETWEEN @StartNum AND @EndNum))
		AND (@UseInitial = 1 OR ISNULL(H.Flags, 0) <> 2)
		AND (@UseFinal = 1 OR ISNULL(H.Flags, 0) <> 3)
		AND (@UseNote = 1 OR ISNULL(H.Flags, 0) <> 0)
		AND (@UsePermanent = 1 OR H.IsPermanent = 1)
		AND (ISNULL(@TotalID, 0) <= 0 OR I.TotalID = @TotalID)
		AND (ISNULL(@ControlID, 0) <= 0 OR I.ControlID = @ControlID)
		AND (ISNULL(@DetailID, 0) <= 0 OR I.DetailID1 = @DetailID)
	IF ISNULL(@CostCenterFilter, N'') <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #Items WHERE NOT (' + @CostCenterFilter + N')'
		EXEC (@Sql)
	END
	IF ISNULL(@ProjectFilter, N'') <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #Items WHERE NOT (' + @ProjectFilter + N')'
		EXEC (@Sql)
	END
	SELECT CAST(0 AS bit) AS Selected, S.Debit, S.Credit,
		CASE WHEN S.Debit > S.Credit THEN S.Debit - S.Credit ELSE 0 END AS RemDebit,
		CASE WHEN S.Credit > S.Debit THEN S.Credit - S.Debit ELSE 0 END AS RemCredit,
		S.AccID,
		CASE WHEN ISNULL(@ParentCode, N'') = N'' THEN RTRIM(A.Code) ELSE RTRIM(@ParentCode) + N'-' + RTRIM(A.Code) END AS AccCode,
		A.Title, CAST(0 AS int) AS ReportCount, CAST(0 AS decimal(18, 4)) AS FirstDebit, CAST(0 AS decimal(18, 4)) AS FirstCredit
	FROM (SELECT AccID, SUM(Debit) AS Debit, SUM(Credit) AS Credit FROM #Items WHERE AccID > 0 GROUP BY AccID) S
		INNER JOIN (SELECT ID, Code, Title, 0 AS Lvl FROM AccTotal UNION ALL SELECT ID, Code, Title, 1 FROM AccControl
			UNION ALL SELECT ID, Code, Title, 2 FROM AccDetail) A
		ON A.ID = S.AccID AND A.Lvl = CASE WHEN ISNULL(@ControlID, 0) > 0 OR ISNULL(@DetailID, 0) > 0 THEN 2 WHEN ISNULL(@TotalID, 0) > 0 THEN 1 ELSE 0 END
	ORDER BY AccCode
	DROP TABLE #Items
END
GO
-- Opening balances for the six-column balance: the vouchers before the range and the opening vouchers.
CREATE PROCEDURE [dbo].[AccBalanceReportInitial]
	@UsePermanent bit = 1, @ByDate bit = 1,
	@StartNum bigint = 0, @EndNum bigint = 2000000000, @StartDate datetime = '19000101', @EndDate datetime = '29991231',
	@TotalID bigint = 0, @ControlID bigint = 0, @DetailID bigint = 0, @ParentCode nvarchar(100) = N'',
	@CostCenterFilter nvarchar(2000) = N'', @ProjectFilter nvarchar(2000) = N''
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Sql nvarchar(4000)
	CREATE TABLE #Items (AccID bigint, CostCenter bigint, Project bigint, Debit decimal(18, 4), Credit decimal(18, 4))
	INSERT INTO #Items (AccID, CostCenter, Project, Debit, Credit)
	SELECT CASE WHEN ISNULL(@DetailID, 0) > 0 THEN I.DetailID2 WHEN ISNULL(@ControlID, 0) > 0 THEN I.DetailID1
			WHEN ISNULL(@TotalID, 0) > 0 THEN I.ControlID ELSE I.TotalID END,
		ISNULL(I.CostCenter, 0), ISNULL(I.Project, 0), ISNULL(I.Debit, 0), ISNULL(I.Credit, 0)
	FROM AccDocItem I INNER JOIN AccDocHeader H ON H.ID = I.HeaderID
	WHERE H.ID > 0 AND ISNULL(H.Flags, 0) <> 3
		AND (ISNULL(H.Flags, 0) = 2 OR (@ByDate = 1 AND H.DocDate < @StartDate) OR (@ByDate = 0 AND H.Number < @StartNum))
		AND (@UsePermanent = 1 OR H.IsPermanent = 1)
		AND (ISNULL(@TotalID, 0) <= 0 OR I.TotalID = @TotalID)
		AND (ISNULL(@ControlID, 0) <= 0 OR I.ControlID = @ControlID)
		AND (ISNULL(@DetailID, 0) <= 0 OR I.DetailID1 = @DetailID)
	IF ISNULL(@CostCenterFilter, N'') <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #Items WHERE NOT (' + @CostCenterFilter + N')'
		EXEC (@Sql)
	END
	IF ISNULL(@ProjectFilter, N'') <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #Items WHERE NOT (' + @ProjectFilter + N')'
		EXEC (@Sql)
	END
	SELECT CAST(0 AS bit) AS Selected, S.Debit, S.Credit,
		CASE WHEN S.Debit > S.Credit THEN S.Debit - S.Credit ELSE 0 END AS RemDebit,
		CASE WHEN S.Credit > S.Debit THEN S.Credit - S.Debit ELSE 0 END AS RemCredit,
		S.AccID,
		CASE WHEN ISNULL(@ParentCode, N'') = N'' THEN RTRIM(A.Code) ELSE RTRIM(@ParentCode) + N'-' + RTRIM(A.Code) END AS AccCode,
		A.Title, CAST(0 AS int) AS ReportCount, CAST(0 AS decimal(18, 4)) AS FirstDebit, CAST(0 AS decimal(18, 4)) AS FirstCredit
	FROM (SELECT AccID, SUM(Debit) AS Debit, SUM(Credit) AS Credit FROM #Items WHERE AccID > 0 GROUP BY AccID) S
		INNER JOIN (SELECT ID, Code, Title, 0 AS Lvl FROM AccTotal UNION ALL SELECT ID, Code, Title, 1 FROM AccControl
			UNION ALL SELECT ID, Code, Title, 2 FROM AccDetail) A
		ON A.ID = S.AccID AND A.Lvl = CASE WHEN ISNULL(@ControlID, 0) > 0 OR ISNULL(@DetailID, 0) > 0 THEN 2 WHEN ISNULL(@TotalID, 0) > 0 THEN 1 ELSE 0 END
	ORDER BY AccCode
	DROP TABLE #Items
END
GO
-- Balance per cost centre (@ByProject = 0) or per project (@ByProject = 1), both AccDetail rows.
-- @WhereStr filters the voucher lines, named Docs.
CREATE PROCEDURE [dbo].[AccBalanceCostCenterReport]
	@UseInitial bit = 1, @UseFinal bit = 1, @UsePermanent bit = 1, @UseNote bit = 1, @ByDate bit = 1,
	@StartNum bigint = 0, @EndNum bigint = 2000000000, @StartDate datetime = '19000101', @EndDate datetime = '29991231',
	@ByProject bit = 0, @WhereStr nvarchar(1000) = N'1=1'
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Sql nvarchar(4000)
	CREATE TABLE #Items (AccID bigint, Debit decimal(18, 4), Credit decimal(18, 4), TotalID bigint, ControlID bigint, DetailID1 bigint, DetailID2 bigint)
	INSERT INTO #Items (AccID, Debit, Credit, TotalID, ControlID, DetailID1, DetailID2)
	SELECT CASE WHEN @ByProject = 1 THEN ISNULL(I.Project, 0) ELSE ISNULL(I.CostCenter, 0) END, ISNULL(I.Debit, 0), ISNULL(I.Credit, 0),
		I.TotalID, I.ControlID, I.DetailID1, I.DetailID2
	FROM AccDocItem I INNER JOIN AccDocHeader H ON H.ID = I.HeaderID
	WHERE H.ID > 0
		AND ((@ByDate = 1 AND H.DocDate BETWEEN @StartDate AND @EndDate) OR (@ByDate = 0 AND H.Number BETWEEN @StartNum AND @EndNum))
		AND (@UseInitial = 1 OR ISNULL(H.Flags, 0) <> 2)
		AND (@UseFinal = 1 OR ISNULL(H.Flags, 0) <> 3)
		AND (@UseNote = 1 OR ISNULL(H.Flags, 0) <> 0)
		AND (@UsePermanent = 1 OR H.IsPermanent = 1)
	-- The caller names the lines Docs; the filter runs on the copied lines.
	IF ISNULL(@WhereStr, N'') <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #Items WHERE NOT (' + REPLACE(@WhereStr, N'Docs.', N'') + N')'
		EXEC (@Sql)
	END
	SELECT CAST(0 AS bit) AS Selected, S.Debit, S.Credit,
		CASE WHEN S.Debit > S.Credit THEN S.Debit - S.Credit ELSE 0 END AS RemDebit,
		CASE WHEN S.Credit > S.Debit THEN S.Credit - S.Debit ELSE 0 END AS RemCredit,
		S.AccID, RTRIM(D.Code) AS AccCode, D.Title
	FROM (SELECT AccID, SUM(Debit) AS Debit, SUM(Credit) AS Credit FROM #Items WHERE AccID > 0 GROUP BY AccID) S
		INNER JOIN AccDetail D ON D.ID = S.AccID
	ORDER BY AccCode
	DROP TABLE #Items
END
GO
CREATE PROCEDURE [dbo].[AccBalanceCostCenterReportInitial]
	@UsePermanent bit = 1, @ByDate bit = 1,
	@StartNum bigint = 0, @EndNum bigint = 2000000000, @StartDate datetime = '19000101', @EndDate datetime = '29991231',
	@ByProject bit = 0
AS
BEGIN
	SET NOCOUNT ON
	SELECT CAST(0 AS bit) AS Selected, S.Debit, S.Credit,
		CASE WHEN S.Debit > S.Credit THEN S.Debit - S.Credit ELSE 0 END AS RemDebit,
		CASE WHEN S.Credit > S.Debit THEN S.Credit - S.Debit ELSE 0 END AS RemCredit,
		S.AccID, RTRIM(D.Code) AS AccCode, D.Title
	FROM (SELECT CASE WHEN @ByProject = 1 THEN ISNULL(I.Project, 0) ELSE ISNULL(I.CostCenter, 0) END AS AccID,
			SUM(ISNULL(I.Debit, 0)) AS Debit, SUM(ISNULL(I.Credit, 0)) AS Credit
		FROM AccDocItem I INNER JOIN AccDocHeader H ON H.ID = I.HeaderID
		WHERE H.ID > 0 AND ISNULL(H.Flags, 0) <> 3
			AND (ISNULL(H.Flags, 0) = 2 OR (@ByDate = 1 AND H.DocDate < @StartDate) OR (@ByDate = 0 AND H.Number < @StartNum))
			AND (@UsePermanent = 1 OR H.IsPermanent = 1)
		GROUP BY CASE WHEN @ByProject = 1 THEN ISNULL(I.Project, 0) ELSE ISNULL(I.CostCenter, 0) END) S
		INNER JOIN AccDetail D ON D.ID = S.AccID
	ORDER BY AccCode
END
GO
-- Debit and credit sums of one account (its given levels) over a date range.
CREATE PROCEDURE [dbo].[AccGetValues]
	@TotalID bigint = 0, @ControlID bigint = 0, @DetailID1 bigint = 0, @DetailID2 bigint = 0,
	@ByDate bit = 1, @StartDate datetime = '19000101', @EndDate datetime = '29991231',
	@StartNum bigint = 0, @EndNum bigint = 2000000000, @UseNote bit = 1, @UsePermanent bit = 1,
	@UseInitial bit = 1, @UseFinal bit = 1, @CostCenterID bigint = 0, @ProjectID bigint = 0
AS
BEGIN
	SET NOCOUNT ON
	SELECT ISNULL(SUM(I.Debit), 0) AS Debit, ISNULL(SUM(I.Credit), 0) AS Credit
	FROM AccDocItem I INNER JOIN AccDocHeader H ON H.ID = I.HeaderID
	WHERE H.ID > 0 AND I.TotalID = @TotalID
		AND (ISNULL(@ControlID, 0) <= 0 OR I.ControlID = @ControlID)
		AND (ISNULL(@DetailID1, 0) <= 0 OR I.DetailID1 = @DetailID1)
		AND (ISNULL(@DetailID2, 0) <= 0 OR I.DetailID2 = @DetailID2)
		AND ((ISNULL(@ByDate, 1) = 1 AND H.DocDate BETWEEN @StartDate AND @EndDate) OR (@ByDate = 0 AND H.Number BETWEEN @StartNum AND @EndNum))
		AND (@UseInitial = 1 OR ISNULL(H.Flags, 0) <> 2)
		AND (@UseFinal = 1 OR ISNULL(H.Flags, 0) <> 3)
		AND (ISNULL(@UseNote, 1) = 1 OR ISNULL(H.Flags, 0) <> 4)
		AND (ISNULL(@UsePermanent, 1) = 1 OR H.IsPermanent = 1)
		AND (ISNULL(@CostCenterID, 0) <= 0 OR I.CostCenter = @CostCenterID)
		AND (ISNULL(@ProjectID, 0) <= 0 OR I.Project = @ProjectID)
END
GO
-- First result: the number of unbalanced vouchers; second: their numbers.
CREATE PROCEDURE [dbo].[UnBalancedDocs]
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #Docs (Number bigint)
	INSERT INTO #Docs (Number)
	SELECT H.Number FROM AccDocHeader H INNER JOIN AccDocItem I ON I.HeaderID = H.ID
	WHERE H.ID > 0
	GROUP BY H.ID, H.Number
	HAVING SUM(ISNULL(I.Debit, 0)) <> SUM(ISNULL(I.Credit, 0))
	SELECT COUNT(*) FROM #Docs
	SELECT Number FROM #Docs ORDER BY Number
	DROP TABLE #Docs
END
GO
-- Sets TempNumber and TempDate of every voucher: the vouchers from @StartDate on fall into
-- periods of @DAYS days; TempNumber counts the periods from 1 and TempDate is the period's start.
CREATE PROCEDURE [dbo].[CreateBreifByDateNumbers]
	@DAYS int, @StartDate datetime
AS
BEGIN
	SET NOCOUNT ON
	IF ISNULL(@DAYS, 0) < 1 SET @DAYS = 1
	UPDATE AccDocHeader SET TempNumber = DATEDIFF(day, @StartDate, DocDate) / @DAYS + 1,
		TempDate = DATEADD(day, (DATEDIFF(day, @StartDate, DocDate) / @DAYS) * @DAYS, @StartDate)
	WHERE ID > 0 AND DocDate >= @StartDate
	UPDATE AccDocHeader SET TempNumber = 0, TempDate = @StartDate WHERE ID > 0 AND DocDate < @StartDate
END
GO
-- The opposite lines of a voucher line: the lines of the same voucher and relation on the other side.
CREATE PROCEDURE [dbo].[FillOtherArticle]
	@BaseID bigint
AS
BEGIN
	SET NOCOUNT ON
	SELECT G.* FROM AccDocumentGoods G INNER JOIN AccDocItem B ON B.HeaderID = G.ID
	WHERE B.ID = @BaseID AND G.ItemID <> B.ID AND ISNULL(G.RelationID, 0) = ISNULL(B.RelationID, 0)
		AND ((ISNULL(B.Debit, 0) <> 0 AND ISNULL(G.Credit, 0) <> 0) OR (ISNULL(B.Credit, 0) <> 0 AND ISNULL(G.Debit, 0) <> 0))
END
GO
-- The form a voucher line was written from (@Result, a RelatedObjectType) and its ID.
CREATE PROCEDURE [dbo].[FindRelatedObject]
	@ItemID bigint, @Result int OUTPUT, @ResultID bigint OUTPUT
AS
BEGIN
	SET NOCOUNT ON
	SET @Result = 0
	SET @ResultID = NULL
	IF ISNULL(@ItemID, 0) <= 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 1 FROM AccSellFactor WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 2 FROM AccSellFactorTrucks WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 3 FROM AccChequeIn WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 4 FROM AccChequeIn WHERE CashDocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 5 FROM AccChequeIn WHERE ReturnDocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 6 FROM AccChequeOut WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ChequeOutID, @Result = 7 FROM AccChequeOutItemInfo WHERE CashDocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ChequeOutID, @Result = 8 FROM AccChequeOutItemInfo WHERE ReturnDocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = WarehouseID, @Result = 9 FROM AccWarehouseDetails WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 10 FROM AccWarehouse
	WHERE HamlDocItemID = @ItemID OR TakhfifDocItemID = @ItemID OR MaliatDocItemID = @ItemID OR AvarezDocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 11 FROM AccChequeFree WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = FactorID, @Result = 12 FROM AccFactorDetail WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = FactorID, @Result = 13 FROM AccFactorPay WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 14 FROM POSMain WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = M.ID, @Result = 15 FROM POSCash C INNER JOIN POSMain M ON M.DocHeaderID = C.DocHeaderID WHERE C.DocItemID = @ItemID
	IF @Result > 0 RETURN
	SELECT TOP 1 @ResultID = ID, @Result = 18 FROM Chicken WHERE DocItemID = @ItemID
	IF @Result > 0 RETURN
	SET @Result = 0
END
GO
-- The placeholder rows with ID 0 that the forms load to get an empty voucher; returns the header row.
CREATE PROCEDURE [dbo].[AccAddZeroRows]
AS
BEGIN
	SET NOCOUNT ON
	IF NOT EXISTS (SELECT ID FROM AccDocHeader WHERE ID = 0)
	BEGIN
		SET IDENTITY_INSERT AccDocHeader ON
		INSERT INTO AccDocHeader (ID, Number, UserNumber, DocDate, DocValue, Description, Flags, IsPermanent, UpdateDate, Updater, DocDatePer, TempNumber)
		VALUES (0, 0, 0, GETDATE(), 0, N'', 0, 0, GETDATE(), 0, N'', 0)
		SET IDENTITY_INSERT AccDocHeader OFF
	END
	IF NOT EXISTS (SELECT ID FROM AccDocItem WHERE ID = 0)
	BEGIN
		SET IDENTITY_INSERT AccDocItem ON
		INSERT INTO AccDocItem (ID, HeaderID, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, RelationID,
			UpdateDate, Updater, RelationTable, RelationTableID, Confirmed, CostCenter, Project, FormData)
		VALUES (0, 0, 0, 0, 0, 0, 0, 0, N'', 0, 0, GETDATE(), 0, 0, 0, 0, 0, 0, N'')
		SET IDENTITY_INSERT AccDocItem OFF
	END
	SELECT * FROM AccDocHeader WHERE ID = 0
END
GO
-- Removes the zero lines of a voucher, and the voucher itself when no line and no attachment is left.
CREATE PROCEDURE [dbo].[DeleteZeroDocs]
	@DocID bigint
AS
BEGIN
	SET NOCOUNT ON
	IF ISNULL(@DocID, 0) <= 0 RETURN
	DELETE FROM AccDocItem WHERE HeaderID = @DocID AND ISNULL(Debit, 0) = 0 AND ISNULL(Credit, 0) = 0
	IF NOT EXISTS (SELECT ID FROM AccDocItem WHERE HeaderID = @DocID) AND NOT EXISTS (SELECT ID FROM AccDocAttach WHERE DocHeaderID = @DocID)
		DELETE FROM AccDocHeader WHERE ID = @DocID
END
GO
-- Moves every line of voucher @IDFrom into voucher @IDTo (after its lines, with its relations
-- renumbered after the target's), points the forms at the target and removes @IDFrom.
CREATE PROCEDURE [dbo].[CombineDocsInto]
	@IDFrom bigint, @IDTo bigint, @Moved int OUTPUT
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @MaxOrder int, @MaxRelation int
	SET @Moved = 0
	IF ISNULL(@IDFrom, 0) <= 0 OR ISNULL(@IDTo, 0) <= 0 OR @IDFrom = @IDTo RETURN
	IF NOT EXISTS (SELECT ID FROM AccDocHeader WHERE ID = @IDTo) RETURN
	SELECT @MaxOrder = ISNULL(MAX(ShowOrder), 0), @MaxRelation = ISNULL(MAX(RelationID), 0) FROM AccDocItem WHERE HeaderID = @IDTo
	SELECT @Moved = COUNT(*) FROM AccDocItem WHERE HeaderID = @IDFrom
	UPDATE AccDocItem SET HeaderID = @IDTo, ShowOrder = ISNULL(ShowOrder, 0) + @MaxOrder,
		RelationID = CASE WHEN ISNULL(RelationID, 0) > 0 THEN RelationID + @MaxRelation ELSE RelationID END
	WHERE HeaderID = @IDFrom
	UPDATE AccSellFactorTrucks SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE AccWarehouseDetails SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE AccWarehouse SET HamlDocHeaderID = @IDTo WHERE HamlDocHeaderID = @IDFrom
	UPDATE AccWarehouse SET TakhfifDocHeaderID = @IDTo WHERE TakhfifDocHeaderID = @IDFrom
	UPDATE AccWarehouse SET MaliatDocHeaderID = @IDTo WHERE MaliatDocHeaderID = @IDFrom
	UPDATE AccWarehouse SET AvarezDocHeaderID = @IDTo WHERE AvarezDocHeaderID = @IDFrom
	UPDATE AccFactorDetail SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE AccFactorPay SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE Chicken SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE POSMain SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE POSCash SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE AccDocAttach SET DocHeaderID = @IDTo WHERE DocHeaderID = @IDFrom
	UPDATE AccDocHeader SET DocValue = (SELECT ISNULL(SUM(Debit), 0) FROM AccDocItem WHERE HeaderID = @IDTo) WHERE ID = @IDTo
	DELETE FROM AccDocHeader WHERE ID = @IDFrom
END
GO
-- Returns the number of lines moved.
CREATE PROCEDURE [dbo].[CombineDocs]
	@IDFrom bigint, @IDTo bigint
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Moved int
	EXEC [dbo].[CombineDocsInto] @IDFrom, @IDTo, @Moved OUTPUT
	SELECT @Moved
END
GO
-- Combines the ordinary vouchers (Flags 1) of each day from @DateInto to @DateUntil into the
-- first voucher of that day; returns the number of vouchers removed.
CREATE PROCEDURE [dbo].[CombineDocsByDate]
	@DateInto datetime, @DateUntil datetime
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @From bigint, @To bigint, @Moved int, @Count int
	SET @Count = 0
	WHILE 1 = 1
	BEGIN
		SET @From = NULL
		SELECT TOP 1 @From = H.ID, @To = (SELECT MIN(T.ID) FROM AccDocHeader T WHERE T.ID > 0 AND ISNULL(T.Flags, 1) = 1
				AND DATEDIFF(day, T.DocDate, H.DocDate) = 0)
		FROM AccDocHeader H
		WHERE H.ID > 0 AND ISNULL(H.Flags, 1) = 1 AND H.DocDate >= @DateInto AND H.DocDate < DATEADD(day, 1, @DateUntil)
			AND H.ID > (SELECT MIN(T.ID) FROM AccDocHeader T WHERE T.ID > 0 AND ISNULL(T.Flags, 1) = 1 AND DATEDIFF(day, T.DocDate, H.DocDate) = 0)
		ORDER BY H.ID
		IF @From IS NULL BREAK
		EXEC [dbo].[CombineDocsInto] @From, @To, @Moved OUTPUT
		SET @Count = @Count + 1
	END
	SELECT @Count
END
GO
-- Moves the lines of the vouchers listed in @DocIDs (IDs separated by commas) into voucher
-- @IDTo, adding @MaxRelationID to their relations; returns the number of lines moved.
CREATE PROCEDURE [dbo].[MoveDocItems]
	@DocIDs varchar(8000), @MaxRelationID int, @IDTo bigint
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Sql nvarchar(4000), @Moved int, @MaxOrder int
	CREATE TABLE #Docs (ID bigint)
	SET @Sql = N'INSERT INTO #Docs (ID) SELECT ID FROM AccDocHeader WHERE ID > 0 AND ID IN (' + @DocIDs + N')'
	EXEC (@Sql)
	DELETE FROM #Docs WHERE ID = @IDTo
	SELECT @MaxOrder = ISNULL(MAX(ShowOrder), 0) FROM AccDocItem WHERE HeaderID = @IDTo
	SELECT @Moved = COUNT(*) FROM AccDocItem WHERE HeaderID IN (SELECT ID FROM #Docs)
	UPDATE AccDocItem SET HeaderID = @IDTo, ShowOrder = ISNULL(ShowOrder, 0) + @MaxOrder,
		RelationID = CASE WHEN ISNULL(RelationID, 0) > 0 THEN RelationID + ISNULL(@MaxRelationID, 0) ELSE RelationID END
	WHERE HeaderID IN (SELECT ID FROM #Docs)
	UPDATE AccSellFactorTrucks SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE AccWarehouseDetails SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE AccFactorDetail SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE AccFactorPay SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE Chicken SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE POSMain SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE POSCash SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	UPDATE AccDocAttach SET DocHeaderID = @IDTo WHERE DocHeaderID IN (SELECT ID FROM #Docs)
	DELETE FROM AccDocHeader WHERE ID IN (SELECT ID FROM #Docs)
	UPDATE AccDocHeader SET DocValue = (SELECT ISNULL(SUM(Debit), 0) FROM AccDocItem WHERE HeaderID = @IDTo) WHERE ID = @IDTo
	DROP TABLE #Docs
	SELECT @Moved
END
GO
-- Deletes lines of voucher @HeaderID (those matching @where when given) and clears the forms'
-- links to them. @DeleteChekDocItem = 0 keeps the cheque lines; @JustNoneComplate = 1 deletes only
-- lines not yet confirmed.
CREATE PROCEDURE [dbo].[SP_DeleteDocDetailFromHeader]
	@HeaderID bigint, @where varchar(500) = '', @DeleteChekDocItem bit = 1, @JustNoneComplate bit = 0
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Sql nvarchar(4000)
	CREATE TABLE #Del (ID bigint)
	SET @Sql = N'INSERT INTO #Del (ID) SELECT ID FROM AccDocItem WHERE ID > 0 AND HeaderID = ' + CAST(@HeaderID AS nvarchar(20))
	IF LTRIM(ISNULL(@where, '')) <> '' SET @Sql = @Sql + N' AND (' + @where + N')'
	EXEC (@Sql)
	IF @DeleteChekDocItem = 0
		DELETE FROM #Del WHERE ID IN (SELECT DocItemID FROM AccChequeIn UNION SELECT CashDocItemID FROM AccChequeIn
			UNION SELECT DocItemID FROM AccChequeOut UNION SELECT CashDocItemID FROM AccChequeOutItemInfo UNION SELECT DocItemID FROM AccChequeFree)
	IF @JustNoneComplate = 1
		DELETE FROM #Del WHERE ID IN (SELECT ID FROM AccDocItem WHERE Confirmed = 1)
	UPDATE AccWarehouse SET HamlDocItemID = 0 WHERE HamlDocItemID IN (SELECT ID FROM #Del)
	UPDATE AccWarehouse SET TakhfifDocItemID = 0 WHERE TakhfifDocItemID IN (SELECT ID FROM #Del)
	UPDATE AccWarehouse SET MaliatDocItemID = 0 WHERE MaliatDocItemID IN (SELECT ID FROM #Del)
	UPDATE AccWarehouse SET AvarezDocItemID = 0 WHERE AvarezDocItemID IN (SELECT ID FROM #Del)
	UPDATE AccWarehouseDetails SET DocItemID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	UPDATE AccSellFactor SET DocItemID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	UPDATE AccSellFactorTrucks SET DocItemID = 0, DocItemRelationID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	UPDATE AccFactorDetail SET DocItemID = 0, DocItemRelationID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	UPDATE Chicken SET DocItemID = 0, DocItemRelationID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	UPDATE POSCash SET DocItemID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	UPDATE POSMain SET DocItemID = 0 WHERE DocItemID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DROP TABLE #Del
END
GO
-- Renumbering: the rows in range get consecutive numbers from @StartNumber in order of date
-- and old number. Each returns the number of rows renumbered.
CREATE PROCEDURE [dbo].[ReorderDocumentNumbers]
	@StartNumber int, @FromNumber int, @ToNumber int
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #N (NewNum int IDENTITY(1, 1), ID bigint)
	INSERT INTO #N (ID) SELECT ID FROM AccDocHeader WHERE ID > 0 AND Number BETWEEN @FromNumber AND @ToNumber ORDER BY DocDate, Number, ID
	UPDATE AccDocHeader SET Number = (SELECT #N.NewNum + @StartNumber - 1 FROM #N WHERE #N.ID = AccDocHeader.ID)
	WHERE ID IN (SELECT ID FROM #N)
	SELECT COUNT(*) FROM #N
	DROP TABLE #N
END
GO
CREATE PROCEDURE [dbo].[ReorderSellFactorNumbers]
	@StartNumber int, @FromNumber int, @ToNumber int
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #N (NewNum int IDENTITY(1, 1), ID bigint)
	INSERT INTO #N (ID) SELECT ID FROM AccSellFactor WHERE Number BETWEEN @FromNumber AND @ToNumber ORDER BY OrderDate, Number, ID
	UPDATE AccSellFactor SET Number = (SELECT #N.NewNum + @StartNumber - 1 FROM #N WHERE #N.ID = AccSellFactor.ID)
	WHERE ID IN (SELECT ID FROM #N)
	SELECT COUNT(*) FROM #N
	DROP TABLE #N
END
GO
CREATE PROCEDURE [dbo].[ReorderFactorNumbers]
	@FormType int, @StartNumber int, @FromNumber int, @ToNumber int
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #N (NewNum int IDENTITY(1, 1), ID bigint)
	INSERT INTO #N (ID) SELECT ID FROM AccFactor WHERE [Type] = @FormType AND Number BETWEEN @FromNumber AND @ToNumber ORDER BY [Date], Number, ID
	UPDATE AccFactor SET Number = (SELECT #N.NewNum + @StartNumber - 1 FROM #N WHERE #N.ID = AccFactor.ID)
	WHERE ID IN (SELECT ID FROM #N)
	SELECT COUNT(*) FROM #N
	DROP TABLE #N
END
GO
-- Warehouse forms of one type (InOROut) in one warehouse, all renumbered from @StartNumber.
CREATE PROCEDURE [dbo].[ReorderWarehouseNumbers]
	@FormType int, @WarehouseNo bigint, @StartNumber int
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #N (NewNum int IDENTITY(1, 1), ID bigint)
	INSERT INTO #N (ID) SELECT ID FROM AccWarehouse WHERE InOROut = @FormType AND WarehouseID = @WarehouseNo ORDER BY [Date], Number, ID
	UPDATE AccWarehouse SET Number = (SELECT #N.NewNum + @StartNumber - 1 FROM #N WHERE #N.ID = AccWarehouse.ID)
	WHERE ID IN (SELECT ID FROM #N)
	SELECT COUNT(*) FROM #N
	DROP TABLE #N
END
GO
-- Deleting a form with what it wrote. Voucher lines of the form are deleted (and vouchers left
-- empty); with @OnlyRelation = 1 the form itself stays. Each returns 1.
-- Warehouse forms written by an invoice have FromForm 1, by a sell order FromForm 2.
CREATE PROCEDURE [dbo].[DeleteWarehouseAndRelations]
	@WarehouseID bigint, @OnlyRelation bit = 0, @wNotFactor bit = 0, @wNotSellFactor bit = 0
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #Del (ID bigint)
	INSERT INTO #Del (ID) SELECT DocItemID FROM AccWarehouseDetails WHERE WarehouseID = @WarehouseID AND DocItemID > 0
	INSERT INTO #Del (ID) SELECT HamlDocItemID FROM AccWarehouse WHERE ID = @WarehouseID AND HamlDocItemID > 0
	INSERT INTO #Del (ID) SELECT TakhfifDocItemID FROM AccWarehouse WHERE ID = @WarehouseID AND TakhfifDocItemID > 0
	INSERT INTO #Del (ID) SELECT MaliatDocItemID FROM AccWarehouse WHERE ID = @WarehouseID AND MaliatDocItemID > 0
	INSERT INTO #Del (ID) SELECT AvarezDocItemID FROM AccWarehouse WHERE ID = @WarehouseID AND AvarezDocItemID > 0
	CREATE TABLE #Heads (ID bigint)
	INSERT INTO #Heads (ID) SELECT DISTINCT HeaderID FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocHeader WHERE ID > 0 AND ID IN (SELECT ID FROM #Heads) AND NOT ID IN (SELECT HeaderID FROM AccDocItem)
	UPDATE AccWarehouseDetails SET DocItemID = 0, DocHeaderID = 0 WHERE WarehouseID = @WarehouseID
	UPDATE AccWarehouse SET HamlDocItemID = 0, HamlDocHeaderID = 0, TakhfifDocItemID = 0, TakhfifDocHeaderID = 0,
		MaliatDocItemID = 0, MaliatDocHeaderID = 0, AvarezDocItemID = 0, AvarezDocHeaderID = 0 WHERE ID = @WarehouseID
	IF @wNotFactor = 0 UPDATE AccFactor SET WareOutID = 0 WHERE WareOutID = @WarehouseID
	IF @wNotSellFactor = 0
	BEGIN
		UPDATE AccSellFactor SET WareOutID = 0 WHERE WareOutID = @WarehouseID
		UPDATE AccSellFactor SET WareInID = 0 WHERE WareInID = @WarehouseID
		UPDATE AccSellFactorTrucks SET WareOutID = 0 WHERE WareOutID = @WarehouseID
		UPDATE AccSellFactorTrucks SET WareInID = 0 WHERE WareInID = @WarehouseID
	END
	IF @OnlyRelation = 0
	BEGIN
		DELETE FROM AccWarehouseDelivery WHERE WareDetailsID IN (SELECT ID FROM AccWarehouseDetails WHERE WarehouseID = @WarehouseID)
		DELETE FROM AccWarehouseDetails WHERE WarehouseID = @WarehouseID
		DELETE FROM AccWarehouse WHERE ID = @WarehouseID
	END
	DROP TABLE #Del
	DROP TABLE #Heads
	SELECT 1
END
GO
CREATE PROCEDURE [dbo].[DeleteFactorAndRelations]
	@FactorID bigint, @OnlyRelation bit = 0, @fNotWare bit = 0, @fNotSellFactor bit = 0
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @WareID bigint
	CREATE TABLE #Del (ID bigint)
	INSERT INTO #Del (ID) SELECT DocItemID FROM AccFactorDetail WHERE FactorID = @FactorID AND DocItemID > 0
	INSERT INTO #Del (ID) SELECT DocItemID FROM AccFactorPay WHERE FactorID = @FactorID AND DocItemID > 0
	CREATE TABLE #Heads (ID bigint)
	INSERT INTO #Heads (ID) SELECT DISTINCT HeaderID FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocHeader WHERE ID > 0 AND ID IN (SELECT ID FROM #Heads) AND NOT ID IN (SELECT HeaderID FROM AccDocItem)
	UPDATE AccFactorDetail SET DocItemID = 0, DocItemRelationID = 0, DocHeaderID = 0 WHERE FactorID = @FactorID
	DROP TABLE #Del
	DROP TABLE #Heads
	IF @fNotWare = 0
	BEGIN
		WHILE 1 = 1
		BEGIN
			SET @WareID = NULL
			SELECT TOP 1 @WareID = ID FROM AccWarehouse WHERE FromForm = 1 AND FormID = @FactorID
			IF @WareID IS NULL BREAK
			EXEC [dbo].[DeleteWarehouseAndRelations] @WareID, 0, 1, 1
		END
		UPDATE AccFactor SET WareOutID = 0 WHERE ID = @FactorID
	END
	IF @fNotSellFactor = 0
	BEGIN
		UPDATE AccSellFactor SET FactorID = 0 WHERE FactorID = @FactorID
		UPDATE AccSellFactorTrucks SET FactorID = 0 WHERE FactorID = @FactorID
	END
	IF @OnlyRelation = 0
	BEGIN
		DELETE FROM AccFactorPay WHERE FactorID = @FactorID
		DELETE FROM AccFactorDetail WHERE FactorID = @FactorID
		DELETE FROM AccFactor WHERE ID = @FactorID
	END
	SELECT 1
END
GO
CREATE PROCEDURE [dbo].[DeleteSellFactorAndRelations]
	@SellFactorID bigint, @OnlyRelation bit = 0, @sNotWare bit = 0, @sNotFactor bit = 0
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @WareID bigint, @FactorID bigint
	CREATE TABLE #Del (ID bigint)
	INSERT INTO #Del (ID) SELECT DocItemID FROM AccSellFactor WHERE ID = @SellFactorID AND DocItemID > 0
	INSERT INTO #Del (ID) SELECT DocItemID FROM AccSellFactorTrucks WHERE SellFactorID = @SellFactorID AND DocItemID > 0
	CREATE TABLE #Heads (ID bigint)
	INSERT INTO #Heads (ID) SELECT DISTINCT HeaderID FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocItem WHERE ID IN (SELECT ID FROM #Del)
	DELETE FROM AccDocHeader WHERE ID > 0 AND ID IN (SELECT ID FROM #Heads) AND NOT ID IN (SELECT HeaderID FROM AccDocItem)
	UPDATE AccSellFactor SET DocItemID = 0, DocItemRelationID = 0 WHERE ID = @SellFactorID
	UPDATE AccSellFactorTrucks SET DocItemID = 0, DocItemRelationID = 0, DocHeaderID = 0 WHERE SellFactorID = @SellFactorID
	DROP TABLE #Del
	DROP TABLE #Heads
	IF @sNotWare = 0
	BEGIN
		WHILE 1 = 1
		BEGIN
			SET @WareID = NULL
			SELECT TOP 1 @WareID = ID FROM AccWarehouse WHERE FromForm = 2 AND FormID = @SellFactorID
			IF @WareID IS NULL BREAK
			EXEC [dbo].[DeleteWarehouseAndRelations] @WareID, 0, 1, 1
		END
	END
	IF @sNotFactor = 0
	BEGIN
		SELECT @FactorID = FactorID FROM AccSellFactor WHERE ID = @SellFactorID
		IF ISNULL(@FactorID, 0) > 0
		BEGIN
			DELETE FROM AccDocItem WHERE ID IN (SELECT DocItemID FROM AccFactorDetail WHERE FactorID = @FactorID AND DocItemID > 0)
			DELETE FROM AccFactorPay WHERE FactorID = @FactorID
			DELETE FROM AccFactorDetail WHERE FactorID = @FactorID
			DELETE FROM AccFactor WHERE ID = @FactorID
			UPDATE AccSellFactor SET FactorID = 0 WHERE FactorID = @FactorID
			UPDATE AccSellFactorTrucks SET FactorID = 0 WHERE FactorID = @FactorID
		END
	END
	IF @OnlyRelation = 0
	BEGIN
		DELETE FROM AccSellFactorTrucks WHERE SellFactorID = @SellFactorID
		DELETE FROM AccSellFactor WHERE ID = @SellFactorID
	END
	SELECT 1
END
GO
-- @RESULT 1 when another truck (not @ExID) has the same day, number, weight and packs, or the
-- same waybill number and serial; otherwise 0.
CREATE PROCEDURE [dbo].[CheckSellFactorTruckDupplicate]
	@ExID bigint, @TruckDate datetime, @TruckNo nvarchar(50), @Weight decimal(18, 4), @Pack int,
	@Barname nvarchar(50), @Serial nvarchar(50), @RESULT int OUTPUT
AS
BEGIN
	SET NOCOUNT ON
	SET @RESULT = 0
	IF EXISTS (SELECT ID FROM AccSellFactorTrucks WHERE ID <> ISNULL(@ExID, 0) AND CancelDate IS NULL
		AND DATEDIFF(day, [Date], @TruckDate) = 0 AND RTRIM(TruckNo) = RTRIM(@TruckNo) AND Weigh = @Weight AND ISNULL(Pack, 0) = ISNULL(@Pack, 0))
		SET @RESULT = 1
	IF @RESULT = 0 AND LTRIM(ISNULL(@Barname, N'')) <> N'' AND EXISTS (SELECT ID FROM AccSellFactorTrucks WHERE ID <> ISNULL(@ExID, 0)
		AND CancelDate IS NULL AND RTRIM(BarName) = RTRIM(@Barname) AND RTRIM(ISNULL(BarnameSerial, N'')) = RTRIM(ISNULL(@Serial, N'')))
		SET @RESULT = 1
END
GO
-- Runs a one-column query and returns its values separated by commas.
CREATE PROCEDURE [dbo].[CreateIDList]
	@@CMD nvarchar(4000), @@RESULT nvarchar(4000) OUTPUT
AS
BEGIN
	SET NOCOUNT ON
	CREATE TABLE #L (V nvarchar(100))
	INSERT INTO #L (V) EXEC (@@CMD)
	SET @@RESULT = N''
	SELECT @@RESULT = @@RESULT + CASE WHEN @@RESULT = N'' THEN N'' ELSE N',' END + LTRIM(RTRIM(V)) FROM #L WHERE V IS NOT NULL
	DROP TABLE #L
END
GO
-- Quantities in and out (and in the second unit) of one good, in one warehouse or (0) in all.
CREATE PROCEDURE [dbo].[AccWarehouseGetInOut]
	@TotalID bigint, @ControlID bigint, @DetailID1 bigint, @DetailID2 bigint, @WarehouseNo bigint = 0
AS
BEGIN
	SET NOCOUNT ON
	SELECT ISNULL(SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Request ELSE 0 END), 0) AS RequestIn,
		ISNULL(SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Request END), 0) AS RequestOut,
		ISNULL(SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN D.Value2 ELSE 0 END), 0) AS RequestIn2,
		ISNULL(SUM(CASE WHEN [dbo].[WareIsIn](W.InOROut) = 1 THEN 0 ELSE D.Value2 END), 0) AS RequestOut2
	FROM AccWarehouseDetails D INNER JOIN AccWarehouse W ON W.ID = D.WarehouseID
	WHERE D.OrderTotalID = @TotalID AND D.OrderControlID = @ControlID AND D.OrderDetailID1 = @DetailID1 AND D.OrderDetailID2 = @DetailID2
		AND (ISNULL(@WarehouseNo, 0) = 0 OR W.WarehouseID = @WarehouseNo)
END
GO
-- Cost price of one good up to a date from its input lines (other than form @WarehouseID):
-- the weighted mean, or with @MeanType 2 / 3 the lowest / highest unit price. The lines' own
-- carriage (Haml) adds to their price and their discount (Takhfif) takes from it unless
-- @UseHaml / @UseTakhfif is 0. @ReqValue is the quantity the caller prices (Warehouse.ComputeNetPrice
-- sends it); these means don't depend on it.
CREATE PROCEDURE [dbo].[WareComputeNetPrice]
	@TotalID bigint, @ControlID bigint, @DetailID1 bigint, @DetailID2 bigint, @UptoDate datetime,
	@MeanType int = 0, @WarehouseID bigint = 0, @WarehouseNo bigint = 0, @MeanOnly bit = 0, @TheMean decimal(18, 4) = 0 OUTPUT,
	@UseHaml bit = 1, @UseTakhfif bit = 1, @ReqValue decimal(18, 4) = 0
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @SumPrice decimal(18, 4), @SumNum decimal(18, 4), @Mean decimal(18, 4)
	SELECT @SumPrice = ISNULL(SUM(ISNULL(D.TotalPrice, 0) + CASE WHEN @UseHaml = 1 THEN ISNULL(D.Haml, 0) ELSE 0 END
			- CASE WHEN @UseTakhfif = 1 THEN ISNULL(D.Takhfif, 0) ELSE 0 END), 0), @SumNum = ISNULL(SUM(D.Request), 0),
		@Mean = CASE WHEN @MeanType = 2 THEN MIN(D.NetPrice) WHEN @MeanType = 3 THEN MAX(D.NetPrice) ELSE NULL END
	FROM AccWarehouseDetails D INNER JOIN AccWarehouse W ON W.ID = D.WarehouseID
	WHERE D.OrderTotalID = @TotalID AND D.OrderControlID = @ControlID AND D.OrderDetailID1 = @DetailID1 AND D.OrderDetailID2 = @DetailID2
		AND [dbo].[WareIsIn](W.InOROut) = 1 AND W.InOROut NOT IN (120, 121) AND W.[Date] < DATEADD(day, 1, @UptoDate)
		AND W.ID <> ISNULL(@WarehouseID, 0) AND (ISNULL(@WarehouseNo, 0) = 0 OR W.WarehouseID = @WarehouseNo)
	IF @Mean IS NULL SET @Mean = CASE WHEN @SumNum = 0 THEN 0 ELSE @SumPrice / @SumNum END
	SET @TheMean = @Mean
	IF ISNULL(@MeanOnly, 0) = 0 SELECT @SumPrice AS SumPrice, @SumNum AS SumNum, @Mean AS Mean
END
GO
-- Eight-column warehouse balance: opening, in and out quantities and values per good (and in
-- the second unit). @TotalID -1 lists every good, 0 the total accounts, otherwise the level
-- below the given parent. @Filter is a condition on FormType; @WarehouseNums limits the
-- warehouses to a comma list; @Flags2 -8 leaves out, 8 keeps only, 0 keeps all note forms.
-- @ByDate 1 takes the forms by date, 0 by form number, NULL by the number of their voucher.
CREATE PROCEDURE [dbo].[AccWarehouse8ColBalance]
	@ByDate bit = 1, @StartNum bigint = 0, @EndNum bigint = 2000000000, @StartDate datetime = '19000101', @EndDate datetime = '29991231',
	@TotalID bigint = 0, @ControlID bigint = 0, @DetailID bigint = 0, @ParentCode nvarchar(100) = N'',
	@WarehouseNo bigint = 0, @Filter nvarchar(1000) = N'', @Flags int = 0, @WarehouseNums nvarchar(1000) = N'', @Flags2 int = 0
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Sql nvarchar(4000)
	CREATE TABLE #W (TotalID bigint, ControlID bigint, DetailID1 bigint, DetailID2 bigint, FormType int, WarehouseNo bigint,
		Phase int, IsIn int, Request decimal(18, 4), Request2 decimal(18, 4), Price decimal(18, 4))
	INSERT INTO #W (TotalID, ControlID, DetailID1, DetailID2, FormType, WarehouseNo, Phase, IsIn, Request, Request2, Price)
	SELECT D.OrderTotalID, D.OrderControlID, D.OrderDetailID1, D.OrderDetailID2, W.InOROut, W.WarehouseID,
		CASE WHEN (@ByDate = 1 AND W.[Date] < @StartDate) OR (@ByDate = 0 AND W.Number < @StartNum) OR (@ByDate IS NULL AND H.Number < @StartNum) THEN 0 ELSE 1 END,
		[dbo].[WareIsIn](W.InOROut), ISNULL(D.Request, 0), ISNULL(D.Value2, 0), ISNULL(D.TotalPrice, 0)
	FROM AccWarehouseDetails D INNER JOIN AccWarehouse W ON W.ID = D.WarehouseID LEFT OUTER JOIN AccDocHeader H ON H.ID = D.DocHeaderID AND H.ID > 0
	WHERE ((@ByDate = 1 AND W.[Date] <= @EndDate) OR (@ByDate = 0 AND W.Number <= @EndNum) OR (@ByDate IS NULL AND H.Number <= @EndNum))
		AND (ISNULL(@WarehouseNo, 0) = 0 OR W.WarehouseID = @WarehouseNo)
		AND (ISNULL(@Flags2, 0) = 0 OR (@Flags2 < 0 AND (ISNULL(W.Flags, 0) & 8) = 0) OR (@Flags2 > 0 AND (ISNULL(W.Flags, 0) & 8) = 8))
		AND (ISNULL(@TotalID, 0) <= 0 OR D.OrderTotalID = @TotalID)
		AND (ISNULL(@ControlID, 0) <= 0 OR D.OrderControlID = @ControlID)
		AND (ISNULL(@DetailID, 0) <= 0 OR D.OrderDetailID1 = @DetailID)
	IF LTRIM(ISNULL(@Filter, N'')) <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #W WHERE Phase = 1 AND NOT (' + @Filter + N')'
		EXEC (@Sql)
	END
	IF LTRIM(ISNULL(@WarehouseNums, N'')) <> N''
	BEGIN
		SET @Sql = N'DELETE FROM #W WHERE NOT WarehouseNo IN (' + @WarehouseNums + N')'
		EXEC (@Sql)
	END
	IF @TotalID = -1
		SELECT CAST(0 AS bit) AS Selected, S.*, 0 AS AccID,
			[dbo].[GetAccCode](S.TotalID, S.ControlID, S.DetailID1, S.DetailID2) AS AccCode,
			[dbo].[GetAccTitle](S.TotalID, S.ControlID, S.DetailID1, S.DetailID2) AS Title
		FROM (SELECT TotalID, ControlID, DetailID1, DetailID2,
			SUM(CASE WHEN Phase = 0 THEN (2 * IsIn - 1) * Request ELSE 0 END) AS RequestFirst,
			SUM(CASE WHEN Phase = 1 AND IsIn = 1 THEN Request ELSE 0 END) AS RequestIn,
			SUM(CASE WHEN Phase = 1 AND IsIn = 0 THEN Request ELSE 0 END) AS RequestOut,
			SUM(CASE WHEN Phase = 0 THEN (2 * IsIn - 1) * Price ELSE 0 END) AS RequestFirstRial,
			SUM(CASE WHEN Phase = 1 AND IsIn = 1 THEN Price ELSE 0 END) AS RequestInRial,
			SUM(CASE WHEN Phase = 1 AND IsIn = 0 THEN Price ELSE 0 END) AS RequestOutRial,
			SUM(CASE WHEN Phase = 0 THEN (2 * IsIn - 1) * Request2 ELSE 0 END) AS RequestFirst2,
			SUM(CASE WHEN Phase = 1 AND IsIn = 1 THEN Request2 ELSE 0 END) AS RequestIn2,
			SUM(CASE WHEN Phase = 1 AND IsIn = 0 THEN Request2 ELSE 0 END) AS RequestOut2,
			0 AS RequestFirstRial2, 0 AS RequestInRial2, 0 AS RequestOutRial2
			FROM #W GROUP BY TotalID, ControlID, DetailID1, DetailID2) S
		ORDER BY AccCode
	ELSE
		SELECT CAST(0 AS bit) AS Selected, S.RequestFirst, S.RequestIn, S.RequestOut, S.RequestFirstRial, S.RequestInRial, S.RequestOutRial,
			S.RequestFirst2, S.RequestIn2, S.RequestOut2, S.RequestFirstRial2, S.RequestInRial2, S.RequestOutRial2, S.AccID,
			CASE WHEN ISNULL(@ParentCode, N'') = N'' THEN RTRIM(A.Code) ELSE RTRIM(@ParentCode) + N'-' + RTRIM(A.Code) END AS AccCode, A.Title
		FROM (SELECT CASE WHEN ISNULL(@DetailID, 0) > 0 THEN DetailID2 WHEN ISNULL(@ControlID, 0) > 0 THEN DetailID1
				WHEN ISNULL(@TotalID, 0) > 0 THEN ControlID ELSE TotalID END AS AccID,
			SUM(CASE WHEN Phase = 0 THEN (2 * IsIn - 1) * Request ELSE 0 END) AS RequestFirst,
			SUM(CASE WHEN Phase = 1 AND IsIn = 1 THEN Request ELSE 0 END) AS RequestIn,
			SUM(CASE WHEN Phase = 1 AND IsIn = 0 THEN Request ELSE 0 END) AS RequestOut,
			SUM(CASE WHEN Phase = 0 THEN (2 * IsIn - 1) * Price ELSE 0 END) AS RequestFirstRial,
			SUM(CASE WHEN Phase = 1 AND IsIn = 1 THEN Price ELSE 0 END) AS RequestInRial,
			SUM(CASE WHEN Phase = 1 AND IsIn = 0 THEN Price ELSE 0 END) AS RequestOutRial,
			SUM(CASE WHEN Phase = 0 THEN (2 * IsIn - 1) * Request2 ELSE 0 END) AS RequestFirst2,
			SUM(CASE WHEN Phase = 1 AND IsIn = 1 THEN Request2 ELSE 0 END) AS RequestIn2,
			SUM(CASE WHEN Phase = 1 AND IsIn = 0 THEN Request2 ELSE 0 END) AS RequestOut2,
			0 AS RequestFirstRial2, 0 AS RequestInRial2, 0 AS RequestOutRial2
			FROM #W
			GROUP BY CASE WHEN ISNULL(@DetailID, 0) > 0 THEN DetailID2 WHEN ISNULL(@ControlID, 0) > 0 THEN DetailID1
				WHEN ISNULL(@TotalID, 0) > 0 THEN ControlID ELSE TotalID END) S
			INNER JOIN (SELECT ID, Code, Title, 0 AS Lvl FROM AccTotal UNION ALL SELECT ID, Code, Title, 1 FROM AccControl
				UNION ALL SELECT ID, Code, Title, 2 FROM AccDetail) A
			ON A.ID = S.AccID AND A.Lvl = CASE WHEN ISNULL(@ControlID, 0) > 0 OR ISNULL(@DetailID, 0) > 0 THEN 2 WHEN ISNULL(@TotalID, 0) > 0 THEN 1 ELSE 0 END
		ORDER BY AccCode
	DROP TABLE #W
END
GO
