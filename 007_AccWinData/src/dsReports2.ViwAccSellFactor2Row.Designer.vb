Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccSellFactor2Row
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccSellFactor2 As ViwAccSellFactor2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr6() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreStr6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr6' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr7() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreStr7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr7' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr8() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreStr8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr8' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr9() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreStr9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr9' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum0() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum0' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum1() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum1' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum2() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum2' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum3() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum3' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum4() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum4' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum5() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum5' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum6() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum6' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum7() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum7' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum8() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum8' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum9() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreNum9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum9' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreNum9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate0() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate0Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate0' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate1' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate2' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate3' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate4' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate5' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate6() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate6Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate6' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate7() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate7Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate7' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate8() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate8Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate8' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate9() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreDate9Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate9' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreDate9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreFlags() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.MoreFlagsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreFlags' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreFlagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Cottage() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.CottageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cottage' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CottageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BuyerCostCenter() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BuyerCostCenterColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyerCostCenter' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerCostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BuyerProject() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BuyerProjectColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyerProject' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerProjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SellerCostCenter() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.SellerCostCenterColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellerCostCenter' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerCostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SellerProject() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.SellerProjectColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellerProject' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerProjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPeygiri() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BPeygiriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPeygiri' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BPeygiriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BOstan() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BOstanColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BOstan' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BOstanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BShahr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BShahrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BShahr' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BShahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPardakhti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BPardakhtiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPardakhti' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BPardakhtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BKhShomHesab() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BKhShomHesabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BKhShomHesab' in table 'ViwAccSellFactor2' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BKhShomHesabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BShivPardakht() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BShivPardakhtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BShivPardakht' in table 'ViwAccSellFactor2' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BShivPardakhtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BShenArzeh() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccSellFactor2.BShenArzehColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BShenArzeh' in table 'ViwAccSellFactor2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BShenArzehColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
