Option Strict Off
Option Explicit On

Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BandarPardisDataTable
        Inherits Global.System.Data.TypedTableBase(Of BandarPardisRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BandarPardisRow
            Get
                Return CType(Me.Rows(index),BandarPardisRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BandarPardisRowChanging As BandarPardisRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BandarPardisRowChanged As BandarPardisRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BandarPardisRowDeleting As BandarPardisRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BandarPardisRowDeleted As BandarPardisRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddBandarPardisRow(ByVal row As BandarPardisRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddBandarPardisRow( _
                    ByVal Selected As Boolean,  _
                    ByVal Number As Long,  _
                    ByVal Seller As String,  _
                    ByVal Buyer As String,  _
                    ByVal companyCode As String,  _
                    ByVal SellFactorID As Long,  _
                    ByVal barDel As Boolean,  _
                    ByVal barDate As String,  _
                    ByVal barTime As String,  _
                    ByVal bar_n As String,  _
                    ByVal bar_n_s As String,  _
                    ByVal havNum As String,  _
                    ByVal dMeli As String,  _
                    ByVal dTel As String,  _
                    ByVal bbtgHararCode As String,  _
                    ByVal paking As String,  _
                    ByVal kalaDesc As String,  _
                    ByVal gH_Code As String,  _
                    ByVal explain As String,  _
                    ByVal wH1 As Decimal,  _
                    ByVal wH2 As Decimal,  _
                    ByVal many1 As Decimal,  _
                    ByVal netT As Decimal,  _
                    ByVal kaCode As String,  _
                    ByVal barGCode As String,  _
                    ByVal tAmar As String,  _
                    ByVal factory As String,  _
                    ByVal kra1 As String,  _
                    ByVal kra2 As String,  _
                    ByVal pish As String,  _
                    ByVal barArzesh As String,  _
                    ByVal daryafti As String,  _
                    ByVal ghComp As String,  _
                    ByVal comp As String,  _
                    ByVal ghPaia As String,  _
                    ByVal paia As String,  _
                    ByVal afzode As String,  _
                    ByVal barBim As String,  _
                    ByVal barBimAfzode As String,  _
                    ByVal tambar As String,  _
                    ByVal bor As String,  _
                    ByVal dName As String,  _
                    ByVal dFam As String,  _
                    ByVal kind As String,  _
                    ByVal tplk As String,  _
                    ByVal plName As String,  _
                    ByVal tsp As String,  _
                    ByVal dateSals As String,  _
                    ByVal barMabda As String,  _
                    ByVal ostanMabda As String,  _
                    ByVal targetCity As String,  _
                    ByVal ostanMaghsad As String,  _
                    ByVal hazTakh As String,  _
                    ByVal bargiriMab As String,  _
                    ByVal azA2 As String,  _
                    ByVal bus As String,  _
                    ByVal fere_E_Code As String,  _
                    ByVal fere As String,  _
                    ByVal ghFereAdd As String,  _
                    ByVal ka_E_Code As String,  _
                    ByVal tarGetName As String,  _
                    ByVal barExp As String,  _
                    ByVal mbkhaal As String,  _
                    ByVal ghErtebat As String,  _
                    ByVal kaGrp As String,  _
                    ByVal barAdd As String,  _
                    ByVal grpName As String,  _
                    ByVal receiverShKharid As String,  _
                    ByVal receiverShTakhsis As String,  _
                    ByVal billOfLadingCoutageCode As String,  _
                    ByVal billLadingPlaceCode As String,  _
                    ByVal billLadingPlaceName As String,  _
                    ByVal n52 As String) As BandarPardisRow
            Dim rowBandarPardisRow As BandarPardisRow = CType(Me.NewRow,BandarPardisRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Selected, Number, Seller, Buyer, companyCode, SellFactorID, barDel, barDate, barTime, bar_n, bar_n_s, havNum, dMeli, dTel, bbtgHararCode, paking, kalaDesc, gH_Code, explain, wH1, wH2, many1, netT, kaCode, barGCode, tAmar, factory, kra1, kra2, pish, barArzesh, daryafti, ghComp, comp, ghPaia, paia, afzode, barBim, barBimAfzode, tambar, bor, dName, dFam, kind, tplk, plName, tsp, dateSals, barMabda, ostanMabda, targetCity, ostanMaghsad, hazTakh, bargiriMab, azA2, bus, fere_E_Code, fere, ghFereAdd, ka_E_Code, tarGetName, barExp, mbkhaal, ghErtebat, kaGrp, barAdd, grpName, receiverShKharid, receiverShTakhsis, billOfLadingCoutageCode, billLadingPlaceCode, billLadingPlaceName, n52}
            rowBandarPardisRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBandarPardisRow)
            Return rowBandarPardisRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As BandarPardisRow
            Return CType(Me.Rows.Find(New Object() {ID}),BandarPardisRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BandarPardisDataTable = CType(MyBase.Clone,BandarPardisDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BandarPardisDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnSeller = MyBase.Columns("Seller")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columncompanyCode = MyBase.Columns("companyCode")
            Me.columnSellFactorID = MyBase.Columns("SellFactorID")
            Me.columnbarDel = MyBase.Columns("barDel")
            Me.columnbarDate = MyBase.Columns("barDate")
            Me.columnbarTime = MyBase.Columns("barTime")
            Me.columnbar_n = MyBase.Columns("bar_n")
            Me.columnbar_n_s = MyBase.Columns("bar_n_s")
            Me.columnhavNum = MyBase.Columns("havNum")
            Me.columndMeli = MyBase.Columns("dMeli")
            Me.columndTel = MyBase.Columns("dTel")
            Me.columnbbtgHararCode = MyBase.Columns("bbtgHararCode")
            Me.columnpaking = MyBase.Columns("paking")
            Me.columnkalaDesc = MyBase.Columns("kalaDesc")
            Me.columngH_Code = MyBase.Columns("gH_Code")
            Me.columnexplain = MyBase.Columns("explain")
            Me.columnwH1 = MyBase.Columns("wH1")
            Me.columnwH2 = MyBase.Columns("wH2")
            Me.columnmany1 = MyBase.Columns("many1")
            Me.columnnetT = MyBase.Columns("netT")
            Me.columnkaCode = MyBase.Columns("kaCode")
            Me.columnbarGCode = MyBase.Columns("barGCode")
            Me.columntAmar = MyBase.Columns("tAmar")
            Me.columnfactory = MyBase.Columns("factory")
            Me.columnkra1 = MyBase.Columns("kra1")
            Me.columnkra2 = MyBase.Columns("kra2")
            Me.columnpish = MyBase.Columns("pish")
            Me.columnbarArzesh = MyBase.Columns("barArzesh")
            Me.columndaryafti = MyBase.Columns("daryafti")
            Me.columnghComp = MyBase.Columns("ghComp")
            Me.columncomp = MyBase.Columns("comp")
            Me.columnghPaia = MyBase.Columns("ghPaia")
            Me.columnpaia = MyBase.Columns("paia")
            Me.columnafzode = MyBase.Columns("afzode")
            Me.columnbarBim = MyBase.Columns("barBim")
            Me.columnbarBimAfzode = MyBase.Columns("barBimAfzode")
            Me.columntambar = MyBase.Columns("tambar")
            Me.columnbor = MyBase.Columns("bor")
            Me.columndName = MyBase.Columns("dName")
            Me.columndFam = MyBase.Columns("dFam")
            Me.columnkind = MyBase.Columns("kind")
            Me.columntplk = MyBase.Columns("tplk")
            Me.columnplName = MyBase.Columns("plName")
            Me.columntsp = MyBase.Columns("tsp")
            Me.columndateSals = MyBase.Columns("dateSals")
            Me.columnbarMabda = MyBase.Columns("barMabda")
            Me.columnostanMabda = MyBase.Columns("ostanMabda")
            Me.columntargetCity = MyBase.Columns("targetCity")
            Me.columnostanMaghsad = MyBase.Columns("ostanMaghsad")
            Me.columnhazTakh = MyBase.Columns("hazTakh")
            Me.columnbargiriMab = MyBase.Columns("bargiriMab")
            Me.columnazA2 = MyBase.Columns("azA2")
            Me.columnbus = MyBase.Columns("bus")
            Me.columnfere_E_Code = MyBase.Columns("fere_E_Code")
            Me.columnfere = MyBase.Columns("fere")
            Me.columnghFereAdd = MyBase.Columns("ghFereAdd")
            Me.columnka_E_Code = MyBase.Columns("ka_E_Code")
            Me.columntarGetName = MyBase.Columns("tarGetName")
            Me.columnbarExp = MyBase.Columns("barExp")
            Me.columnmbkhaal = MyBase.Columns("mbkhaal")
            Me.columnghErtebat = MyBase.Columns("ghErtebat")
            Me.columnkaGrp = MyBase.Columns("kaGrp")
            Me.columnbarAdd = MyBase.Columns("barAdd")
            Me.columngrpName = MyBase.Columns("grpName")
            Me.columnreceiverShKharid = MyBase.Columns("receiverShKharid")
            Me.columnreceiverShTakhsis = MyBase.Columns("receiverShTakhsis")
            Me.columnbillOfLadingCoutageCode = MyBase.Columns("billOfLadingCoutageCode")
            Me.columnbillLadingPlaceCode = MyBase.Columns("billLadingPlaceCode")
            Me.columnbillLadingPlaceName = MyBase.Columns("billLadingPlaceName")
            Me.columnn52 = MyBase.Columns("n52")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnSeller = New Global.System.Data.DataColumn("Seller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeller)
            Me.columnBuyer = New Global.System.Data.DataColumn("Buyer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyer)
            Me.columncompanyCode = New Global.System.Data.DataColumn("companyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompanyCode)
            Me.columnSellFactorID = New Global.System.Data.DataColumn("SellFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorID)
            Me.columnbarDel = New Global.System.Data.DataColumn("barDel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarDel)
            Me.columnbarDate = New Global.System.Data.DataColumn("barDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarDate)
            Me.columnbarTime = New Global.System.Data.DataColumn("barTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarTime)
            Me.columnbar_n = New Global.System.Data.DataColumn("bar_n", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbar_n)
            Me.columnbar_n_s = New Global.System.Data.DataColumn("bar_n_s", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbar_n_s)
            Me.columnhavNum = New Global.System.Data.DataColumn("havNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhavNum)
            Me.columndMeli = New Global.System.Data.DataColumn("dMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndMeli)
            Me.columndTel = New Global.System.Data.DataColumn("dTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndTel)
            Me.columnbbtgHararCode = New Global.System.Data.DataColumn("bbtgHararCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbbtgHararCode)
            Me.columnpaking = New Global.System.Data.DataColumn("paking", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaking)
            Me.columnkalaDesc = New Global.System.Data.DataColumn("kalaDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkalaDesc)
            Me.columngH_Code = New Global.System.Data.DataColumn("gH_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngH_Code)
            Me.columnexplain = New Global.System.Data.DataColumn("explain", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexplain)
            Me.columnwH1 = New Global.System.Data.DataColumn("wH1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwH1)
            Me.columnwH2 = New Global.System.Data.DataColumn("wH2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwH2)
            Me.columnmany1 = New Global.System.Data.DataColumn("many1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmany1)
            Me.columnnetT = New Global.System.Data.DataColumn("netT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnetT)
            Me.columnkaCode = New Global.System.Data.DataColumn("kaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkaCode)
            Me.columnbarGCode = New Global.System.Data.DataColumn("barGCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarGCode)
            Me.columntAmar = New Global.System.Data.DataColumn("tAmar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAmar)
            Me.columnfactory = New Global.System.Data.DataColumn("factory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfactory)
            Me.columnkra1 = New Global.System.Data.DataColumn("kra1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkra1)
            Me.columnkra2 = New Global.System.Data.DataColumn("kra2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkra2)
            Me.columnpish = New Global.System.Data.DataColumn("pish", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpish)
            Me.columnbarArzesh = New Global.System.Data.DataColumn("barArzesh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarArzesh)
            Me.columndaryafti = New Global.System.Data.DataColumn("daryafti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndaryafti)
            Me.columnghComp = New Global.System.Data.DataColumn("ghComp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnghComp)
            Me.columncomp = New Global.System.Data.DataColumn("comp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomp)
            Me.columnghPaia = New Global.System.Data.DataColumn("ghPaia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnghPaia)
            Me.columnpaia = New Global.System.Data.DataColumn("paia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaia)
            Me.columnafzode = New Global.System.Data.DataColumn("afzode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnafzode)
            Me.columnbarBim = New Global.System.Data.DataColumn("barBim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarBim)
            Me.columnbarBimAfzode = New Global.System.Data.DataColumn("barBimAfzode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarBimAfzode)
            Me.columntambar = New Global.System.Data.DataColumn("tambar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntambar)
            Me.columnbor = New Global.System.Data.DataColumn("bor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbor)
            Me.columndName = New Global.System.Data.DataColumn("dName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndName)
            Me.columndFam = New Global.System.Data.DataColumn("dFam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndFam)
            Me.columnkind = New Global.System.Data.DataColumn("kind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkind)
            Me.columntplk = New Global.System.Data.DataColumn("tplk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntplk)
            Me.columnplName = New Global.System.Data.DataColumn("plName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplName)
            Me.columntsp = New Global.System.Data.DataColumn("tsp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntsp)
            Me.columndateSals = New Global.System.Data.DataColumn("dateSals", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndateSals)
            Me.columnbarMabda = New Global.System.Data.DataColumn("barMabda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarMabda)
            Me.columnostanMabda = New Global.System.Data.DataColumn("ostanMabda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnostanMabda)
            Me.columntargetCity = New Global.System.Data.DataColumn("targetCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntargetCity)
            Me.columnostanMaghsad = New Global.System.Data.DataColumn("ostanMaghsad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnostanMaghsad)
            Me.columnhazTakh = New Global.System.Data.DataColumn("hazTakh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhazTakh)
            Me.columnbargiriMab = New Global.System.Data.DataColumn("bargiriMab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbargiriMab)
            Me.columnazA2 = New Global.System.Data.DataColumn("azA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnazA2)
            Me.columnbus = New Global.System.Data.DataColumn("bus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbus)
            Me.columnfere_E_Code = New Global.System.Data.DataColumn("fere_E_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfere_E_Code)
            Me.columnfere = New Global.System.Data.DataColumn("fere", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfere)
            Me.columnghFereAdd = New Global.System.Data.DataColumn("ghFereAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnghFereAdd)
            Me.columnka_E_Code = New Global.System.Data.DataColumn("ka_E_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnka_E_Code)
            Me.columntarGetName = New Global.System.Data.DataColumn("tarGetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntarGetName)
            Me.columnbarExp = New Global.System.Data.DataColumn("barExp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarExp)
            Me.columnmbkhaal = New Global.System.Data.DataColumn("mbkhaal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmbkhaal)
            Me.columnghErtebat = New Global.System.Data.DataColumn("ghErtebat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnghErtebat)
            Me.columnkaGrp = New Global.System.Data.DataColumn("kaGrp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkaGrp)
            Me.columnbarAdd = New Global.System.Data.DataColumn("barAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarAdd)
            Me.columngrpName = New Global.System.Data.DataColumn("grpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrpName)
            Me.columnreceiverShKharid = New Global.System.Data.DataColumn("receiverShKharid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreceiverShKharid)
            Me.columnreceiverShTakhsis = New Global.System.Data.DataColumn("receiverShTakhsis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreceiverShTakhsis)
            Me.columnbillOfLadingCoutageCode = New Global.System.Data.DataColumn("billOfLadingCoutageCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbillOfLadingCoutageCode)
            Me.columnbillLadingPlaceCode = New Global.System.Data.DataColumn("billLadingPlaceCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbillLadingPlaceCode)
            Me.columnbillLadingPlaceName = New Global.System.Data.DataColumn("billLadingPlaceName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbillLadingPlaceName)
            Me.columnn52 = New Global.System.Data.DataColumn("n52", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn52)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columncompanyCode.AllowDBNull = false
            Me.columncompanyCode.DefaultValue = CType("",String)
            Me.columnSellFactorID.AllowDBNull = false
            Me.columnbar_n.AllowDBNull = false
            Me.columnbar_n.Caption = "TruckNo"
            Me.columnpaking.DefaultValue = CType("0",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewBandarPardisRow() As BandarPardisRow
            Return CType(Me.NewRow,BandarPardisRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BandarPardisRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BandarPardisRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BandarPardisRowChangedEvent) Is Nothing) Then
                RaiseEvent BandarPardisRowChanged(Me, New BandarPardisRowChangeEvent(CType(e.Row,BandarPardisRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BandarPardisRowChangingEvent) Is Nothing) Then
                RaiseEvent BandarPardisRowChanging(Me, New BandarPardisRowChangeEvent(CType(e.Row,BandarPardisRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BandarPardisRowDeletedEvent) Is Nothing) Then
                RaiseEvent BandarPardisRowDeleted(Me, New BandarPardisRowChangeEvent(CType(e.Row,BandarPardisRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
