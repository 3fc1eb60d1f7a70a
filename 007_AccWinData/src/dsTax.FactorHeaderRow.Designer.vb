Option Strict Off
Option Explicit On

Partial Public Class dsTax
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FactorHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableFactorHeader As FactorHeaderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Indatim() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.IndatimColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Indatim' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.IndatimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableFactorHeader.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableFactorHeader.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CreateDatePer() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.CreateDatePerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateDatePer' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.CreateDatePerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Indati2m() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.Indati2mColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Indati2m' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.Indati2mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Inty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.IntyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Inty' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.IntyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Inno() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.InnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Inno' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.InnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Irtaxid() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.IrtaxidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Irtaxid' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.IrtaxidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Inp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.InpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Inp' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.InpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ins() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.InsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ins' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.InsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Tins() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TinsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tins' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TinsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableFactorHeader.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableFactorHeader.UpdateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableFactorHeader.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableFactorHeader.UpdaterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Tob() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TobColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tob' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TobColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bid() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.BidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bid' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.BidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Tinb() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TinbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tinb' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TinbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sbc() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.SbcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sbc' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.SbcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bpc() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.BpcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bpc' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.BpcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bbc() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.BbcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bbc' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.BbcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.FtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ft' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.FtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bpn() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.BpnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bpn' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.BpnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Scln() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.SclnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scln' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.SclnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Scc() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.SccColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scc' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.SccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Crn() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.CrnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Crn' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.CrnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Billid() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.BillidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Billid' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.BillidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.PersonTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonTitle' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.PersonTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TprdisTotalPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TprdisTotalPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TprdisTotalPrice' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TprdisTotalPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Selected() As Boolean
            Get
                If Me.IsSelectedNull Then
                    Return False
                Else
                    Return CType(Me(Me.tableFactorHeader.SelectedColumn),Boolean)
                End If
            End Get
            Set
                Me(Me.tableFactorHeader.SelectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TdisDiscont() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TdisDiscontColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TdisDiscont' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TdisDiscontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Tadis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TadisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tadis' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TadisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TvamMaliatAfzodeh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TvamMaliatAfzodehColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TvamMaliatAfzodeh' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TvamMaliatAfzodehColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TodamSayerMaliat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TodamSayerMaliatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TodamSayerMaliat' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TodamSayerMaliatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TbillPaid() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TbillPaidColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TbillPaid' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TbillPaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Setm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.SetmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Setm' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.SetmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CapNaghdi() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.CapNaghdiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapNaghdi' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.CapNaghdiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property InspNesieh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.InspNesiehColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InspNesieh' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.InspNesiehColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TvopPaiedTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.TvopPaiedTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TvopPaiedTax' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.TvopPaiedTaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Tax17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.Tax17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax17' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.Tax17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Cdcn() As String
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.CdcnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cdcn' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.CdcnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Cdcd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFactorHeader.CdcdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cdcd' in table 'FactorHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFactorHeader.CdcdColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
