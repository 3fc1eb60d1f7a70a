Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccSellFactorShipDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorShipRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnKeshti = New Global.System.Data.DataColumn("Keshti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeshti)
            Me.columnBarbari = New Global.System.Data.DataColumn("Barbari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarbari)
            Me.columnAnbar = New Global.System.Data.DataColumn("Anbar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnbar)
            Me.columnKalaTotalID = New Global.System.Data.DataColumn("KalaTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaTotalID)
            Me.columnKalaControlID = New Global.System.Data.DataColumn("KalaControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaControlID)
            Me.columnKalaDetailID1 = New Global.System.Data.DataColumn("KalaDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaDetailID1)
            Me.columnKalaDetailID2 = New Global.System.Data.DataColumn("KalaDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaDetailID2)
            Me.columnShomareh = New Global.System.Data.DataColumn("Shomareh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomareh)
            Me.columnTarikhShoro = New Global.System.Data.DataColumn("TarikhShoro", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhShoro)
            Me.columnCommision = New Global.System.Data.DataColumn("Commision", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommision)
            Me.columnParvaneh = New Global.System.Data.DataColumn("Parvaneh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParvaneh)
            Me.columnVazn = New Global.System.Data.DataColumn("Vazn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVazn)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnKalaName = New Global.System.Data.DataColumn("KalaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaName)
            Me.columnTarikhShoroPer = New Global.System.Data.DataColumn("TarikhShoroPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhShoroPer)
            Me.columnTrucksWeigh = New Global.System.Data.DataColumn("TrucksWeigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWeigh)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnCottage = New Global.System.Data.DataColumn("Cottage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottage)
            Me.columnCottageDate = New Global.System.Data.DataColumn("CottageDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottageDate)
            Me.columnVaznCottage = New Global.System.Data.DataColumn("VaznCottage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVaznCottage)
            Me.columnFroshandeh = New Global.System.Data.DataColumn("Froshandeh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFroshandeh)
            Me.columnTarikhVorodKeshti = New Global.System.Data.DataColumn("TarikhVorodKeshti", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhVorodKeshti)
            Me.columnTarikhParvaneh = New Global.System.Data.DataColumn("TarikhParvaneh", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhParvaneh)
            Me.columnTarikhMojKhoroj = New Global.System.Data.DataColumn("TarikhMojKhoroj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhMojKhoroj)
            Me.columnTarikhDarkhastBazarghah = New Global.System.Data.DataColumn("TarikhDarkhastBazarghah", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhDarkhastBazarghah)
            Me.columnTarkhisKar = New Global.System.Data.DataColumn("TarkhisKar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarkhisKar)
            Me.columntxtParvaneh = New Global.System.Data.DataColumn("txtParvaneh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxtParvaneh)
            Me.columnPishForosh = New Global.System.Data.DataColumn("PishForosh", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPishForosh)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnShomarehDakheli = New Global.System.Data.DataColumn("ShomarehDakheli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomarehDakheli)
            Me.columnShomSabtJahad = New Global.System.Data.DataColumn("ShomSabtJahad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomSabtJahad)
            Me.columnShomarehNameJahad = New Global.System.Data.DataColumn("ShomarehNameJahad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomarehNameJahad)
            Me.columnCottageDatePer = New Global.System.Data.DataColumn("CottageDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottageDatePer)
            Me.columnTarikhVorodKeshtiPer = New Global.System.Data.DataColumn("TarikhVorodKeshtiPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhVorodKeshtiPer)
            Me.columnTarikhParvanehPer = New Global.System.Data.DataColumn("TarikhParvanehPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhParvanehPer)
            Me.columnTarikhMojKhorojPer = New Global.System.Data.DataColumn("TarikhMojKhorojPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhMojKhorojPer)
            Me.columnTarikhDarkhastBazarghahPer = New Global.System.Data.DataColumn("TarikhDarkhastBazarghahPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhDarkhastBazarghahPer)
            Me.columnTarkhisKarPer = New Global.System.Data.DataColumn("TarkhisKarPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarkhisKarPer)
            Me.columnVaznRem = New Global.System.Data.DataColumn("VaznRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVaznRem)
            Me.columnCottageRem = New Global.System.Data.DataColumn("CottageRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottageRem)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnCottageRemReq = New Global.System.Data.DataColumn("CottageRemReq", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottageRemReq)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnKeshti.AllowDBNull = false
            Me.columnKeshti.DefaultValue = CType(" ",String)
            Me.columnKeshti.MaxLength = 150
            Me.columnBarbari.AllowDBNull = false
            Me.columnBarbari.DefaultValue = CType(" ",String)
            Me.columnBarbari.MaxLength = 100
            Me.columnAnbar.AllowDBNull = false
            Me.columnAnbar.DefaultValue = CType(" ",String)
            Me.columnAnbar.MaxLength = 100
            Me.columnKalaTotalID.AllowDBNull = false
            Me.columnKalaTotalID.DefaultValue = CType(0,Long)
            Me.columnKalaControlID.AllowDBNull = false
            Me.columnKalaControlID.DefaultValue = CType(0,Long)
            Me.columnKalaDetailID1.AllowDBNull = false
            Me.columnKalaDetailID1.DefaultValue = CType(0,Long)
            Me.columnKalaDetailID2.AllowDBNull = false
            Me.columnKalaDetailID2.DefaultValue = CType(0,Long)
            Me.columnShomareh.AllowDBNull = false
            Me.columnShomareh.DefaultValue = CType(" ",String)
            Me.columnShomareh.MaxLength = 30
            Me.columnTarikhShoro.AllowDBNull = false
            Me.columnCommision.AllowDBNull = false
            Me.columnCommision.DefaultValue = CType(0,Decimal)
            Me.columnParvaneh.AllowDBNull = false
            Me.columnParvaneh.DefaultValue = CType(" ",String)
            Me.columnParvaneh.MaxLength = 30
            Me.columnVazn.AllowDBNull = false
            Me.columnVazn.DefaultValue = CType(0,Decimal)
            Me.columnOft.AllowDBNull = false
            Me.columnOft.DefaultValue = CType(0,Decimal)
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType(" ",String)
            Me.columnDescription.MaxLength = 1000
            Me.columnInserter.DefaultValue = CType(0,Long)
            Me.columnUpdater.DefaultValue = CType(0,Long)
            Me.columnKalaName.DefaultValue = CType(" ",String)
            Me.columnTarikhShoroPer.DefaultValue = CType(" ",String)
            Me.columnTrucksWeigh.DefaultValue = CType(0,Decimal)
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnCottage.DefaultValue = CType(" ",String)
            Me.columnCottage.MaxLength = 10
            Me.columnVaznCottage.DefaultValue = CType(0,Decimal)
            Me.columnFroshandeh.DefaultValue = CType(" ",String)
            Me.columnFroshandeh.MaxLength = 100
            Me.columnTarkhisKar.DefaultValue = CType(" ",String)
            Me.columnTarkhisKar.MaxLength = 100
            Me.columntxtParvaneh.DefaultValue = CType(" ",String)
            Me.columntxtParvaneh.MaxLength = 15
            Me.columnPishForosh.DefaultValue = CType(true,Boolean)
            Me.columnShomarehDakheli.DefaultValue = CType(" ",String)
            Me.columnShomarehDakheli.MaxLength = 20
            Me.columnShomSabtJahad.DefaultValue = CType(" ",String)
            Me.columnShomSabtJahad.MaxLength = 20
            Me.columnShomarehNameJahad.DefaultValue = CType(" ",String)
            Me.columnShomarehNameJahad.MaxLength = 20
            Me.columnCottageDatePer.Caption = "TarikhShoroPer"
            Me.columnCottageDatePer.DefaultValue = CType(" ",String)
            Me.columnTarikhVorodKeshtiPer.Caption = "TarikhShoroPer"
            Me.columnTarikhVorodKeshtiPer.DefaultValue = CType(" ",String)
            Me.columnTarikhParvanehPer.Caption = "TarikhShoroPer"
            Me.columnTarikhParvanehPer.DefaultValue = CType(" ",String)
            Me.columnTarikhMojKhorojPer.Caption = "TarikhShoroPer"
            Me.columnTarikhMojKhorojPer.DefaultValue = CType(" ",String)
            Me.columnTarikhDarkhastBazarghahPer.Caption = "TarikhShoroPer"
            Me.columnTarikhDarkhastBazarghahPer.DefaultValue = CType(" ",String)
            Me.columnTarkhisKarPer.Caption = "TarikhShoroPer"
            Me.columnTarkhisKarPer.DefaultValue = CType(" ",String)
            Me.columnVaznRem.DefaultValue = CType(0,Decimal)
            Me.columnCottageRem.ReadOnly = true
            Me.columnCottageRem.DefaultValue = CType(0,Decimal)
            Me.columnRequest.DefaultValue = CType(0,Decimal)
            Me.columnCottageRemReq.ReadOnly = true
            Me.columnCottageRemReq.Caption = "CottageRem"
            Me.columnCottageRemReq.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccSellFactorShipRow() As AccSellFactorShipRow
            Return CType(Me.NewRow,AccSellFactorShipRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorShipRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorShipRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.CottageRemColumn.Expression = "VaznCottage-TrucksWeigh"
            Me.CottageRemReqColumn.Expression = "VaznCottage-Request"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorShipRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorShipRowChanged(Me, New AccSellFactorShipRowChangeEvent(CType(e.Row,AccSellFactorShipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorShipRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorShipRowChanging(Me, New AccSellFactorShipRowChangeEvent(CType(e.Row,AccSellFactorShipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorShipRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorShipRowDeleted(Me, New AccSellFactorShipRowChangeEvent(CType(e.Row,AccSellFactorShipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorShipRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorShipRowDeleting(Me, New AccSellFactorShipRowChangeEvent(CType(e.Row,AccSellFactorShipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccSellFactorShipRow(ByVal row As AccSellFactorShipRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AccSellFactorShipDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccSellFactorTrucksViewDelDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksViewDelRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSellFactorID As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnTruckNo As Global.System.Data.DataColumn
        
        Private columnWeigh As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnFDate As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnUsedDocNumber As Global.System.Data.DataColumn
        
        Private columnDocNumber As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnBarName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnReportDate As Global.System.Data.DataColumn
        
        Private columnPack As Global.System.Data.DataColumn
        
        Private columnTruckTel As Global.System.Data.DataColumn
        
        Private columnHamlTotalID As Global.System.Data.DataColumn
        
        Private columnHamlControlID As Global.System.Data.DataColumn
        
        Private columnHamlDetailID1 As Global.System.Data.DataColumn
        
        Private columnHamlDetailID2 As Global.System.Data.DataColumn
        
        Private columnHamlPrice As Global.System.Data.DataColumn
        
        Private columnChaperTotalID As Global.System.Data.DataColumn
        
        Private columnChaperControlID As Global.System.Data.DataColumn
        
        Private columnChaperDetailID1 As Global.System.Data.DataColumn
        
        Private columnChaperDetailID2 As Global.System.Data.DataColumn
        
        Private columnChaperPrice As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnShipID As Global.System.Data.DataColumn
        
        Private columnFUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnFInsertDate As Global.System.Data.DataColumn
        
        Private columnInserter As Global.System.Data.DataColumn
        
        Private columnFCancelDate As Global.System.Data.DataColumn
        
        Private columnCanceler As Global.System.Data.DataColumn
        
        Private columnFReportDate As Global.System.Data.DataColumn
        
        Private columnInsertDate As Global.System.Data.DataColumn
        
        Private columnCancelDate As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnFactorID As Global.System.Data.DataColumn
        
        Private columnBSK As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorTrucksViewDel"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeigh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UsedDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedDocNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPack
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewDelRowChanging As AccSellFactorTrucksViewDelRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewDelRowChanged As AccSellFactorTrucksViewDelRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewDelRowDeleting As AccSellFactorTrucksViewDelRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewDelRowDeleted As AccSellFactorTrucksViewDelRowChangeEventHandler
        
    End Class
    
End Class
