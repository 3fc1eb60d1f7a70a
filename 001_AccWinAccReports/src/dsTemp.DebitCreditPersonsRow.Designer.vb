Option Strict Off
Option Explicit On

Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ForChequeSelectDataTable
        Inherits Global.System.Data.TypedTableBase(Of ForChequeSelectRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ForChequeSelectRowDeleting As ForChequeSelectRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ForChequeSelectRowDeleted As ForChequeSelectRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ForChequeSelectRowDeletedEvent) Is Nothing) Then
                RaiseEvent ForChequeSelectRowDeleted(Me, New ForChequeSelectRowChangeEvent(CType(e.Row,ForChequeSelectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ForChequeSelectRowDeletingEvent) Is Nothing) Then
                RaiseEvent ForChequeSelectRowDeleting(Me, New ForChequeSelectRowChangeEvent(CType(e.Row,ForChequeSelectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveForChequeSelectRow(ByVal row As ForChequeSelectRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTemp = New dsTemp()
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
            attribute2.FixedValue = "ForChequeSelectDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DebitCreditPersonsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDebitCreditPersons As DebitCreditPersonsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDebitCreditPersons = CType(Me.Table,DebitCreditPersonsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableDebitCreditPersons.IDColumn),Long)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalID() As Long
            Get
                If Me.IsTotalIDNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.TotalIDColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TotalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ControlID() As Long
            Get
                If Me.IsControlIDNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.ControlIDColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.ControlIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DetailID1() As Long
            Get
                If Me.IsDetailID1Null Then
                    Return 0
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.DetailID1Column),Long)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DetailID1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DetailID2() As Long
            Get
                If Me.IsDetailID2Null Then
                    Return 0
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.DetailID2Column),Long)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DetailID2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Flags() As Short
            Get
                If Me.IsFlagsNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.FlagsColumn),Short)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.FlagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Code() As String
            Get
                If Me.IsCodeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.CodeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title() As String
            Get
                If Me.IsTitleNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.TitleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TitleNoSpace() As String
            Get
                If Me.IsTitleNoSpaceNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.TitleNoSpaceColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TitleNoSpaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Debit() As Decimal
            Get
                If Me.IsDebitNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.DebitColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChequeIn() As Decimal
            Get
                If Me.IsChequeInNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.ChequeInColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.ChequeInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChequeOut() As Decimal
            Get
                If Me.IsChequeOutNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.ChequeOutColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.ChequeOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellMah() As Decimal
            Get
                If Me.IsOrderSellMahNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellMahColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellMahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellRouz() As Decimal
            Get
                If Me.IsOrderSellRouzNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellRouzColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellRouzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellNaghdi() As Decimal
            Get
                If Me.IsOrderSellNaghdiNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellNaghdiColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellNaghdiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellVarizi() As Decimal
            Get
                If Me.IsOrderSellVariziNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellVariziColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellVariziColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellVaznPool() As Decimal
            Get
                If Me.IsOrderSellVaznPoolNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellVaznPoolColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellVaznPoolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellNamoshakhas() As Decimal
            Get
                If Me.IsOrderSellNamoshakhasNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellNamoshakhasColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellNamoshakhasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderSellHavaleh() As Decimal
            Get
                If Me.IsOrderSellHavalehNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderSellHavalehColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellHavalehColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyMah() As Decimal
            Get
                If Me.IsOrderBuyMahNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyMahColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyMahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyRouz() As Decimal
            Get
                If Me.IsOrderBuyRouzNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyRouzColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyRouzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyNaghdi() As Decimal
            Get
                If Me.IsOrderBuyNaghdiNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyNaghdiColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyNaghdiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyVarizi() As Decimal
            Get
                If Me.IsOrderBuyVariziNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyVariziColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyVariziColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyVaznPool() As Decimal
            Get
                If Me.IsOrderBuyVaznPoolNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyVaznPoolColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyVaznPoolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyNamoshakhas() As Decimal
            Get
                If Me.IsOrderBuyNamoshakhasNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyNamoshakhasColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyNamoshakhasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderBuyHavaleh() As Decimal
            Get
                If Me.IsOrderBuyHavalehNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.OrderBuyHavalehColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyHavalehColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FactorModdat() As Decimal
            Get
                If Me.IsFactorModdatNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.FactorModdatColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.FactorModdatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DebitNow() As Decimal
            Get
                If Me.IsDebitNowNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.DebitNowColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DebitNowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selected() As Boolean
            Get
                If Me.IsSelectedNull Then
                    Return False
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.SelectedColumn),Boolean)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SelectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tel() As String
            Get
                If Me.IsTelNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.TelColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SumFactor() As Decimal
            Get
                If Me.IsSumFactorNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.SumFactorColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SumFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SumPishPardakhtDebit() As Decimal
            Get
                If Me.IsSumPishPardakhtDebitNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.SumPishPardakhtDebitColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SumPishPardakhtDebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SumPishPardakhtCredit() As Decimal
            Get
                If Me.IsSumPishPardakhtCreditNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.SumPishPardakhtCreditColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SumPishPardakhtCreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                If Me.IsDescriptionNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.DescriptionColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalSarresid() As Decimal
            Get
                If Me.IsTotalSarresidNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableDebitCreditPersons.TotalSarresidColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TotalSarresidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TotalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIDNull()
            Me(Me.tableDebitCreditPersons.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.ControlIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControlIDNull()
            Me(Me.tableDebitCreditPersons.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DetailID1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDetailID1Null()
            Me(Me.tableDebitCreditPersons.DetailID1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DetailID2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDetailID2Null()
            Me(Me.tableDebitCreditPersons.DetailID2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.FlagsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFlagsNull()
            Me(Me.tableDebitCreditPersons.FlagsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodeNull()
            Me(Me.tableDebitCreditPersons.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTitleNull()
            Me(Me.tableDebitCreditPersons.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TitleNoSpaceColumn)
        End Function
    End Class
    
End Class
