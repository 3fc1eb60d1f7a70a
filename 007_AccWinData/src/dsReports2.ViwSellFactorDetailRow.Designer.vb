Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwSellFactorDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwSellFactorDetail As ViwSellFactorDetailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NumberAvval() As Long
            Get
                If Me.IsNumberAvvalNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableViwSellFactorDetail.NumberAvvalColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.NumberAvvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BKharidId() As Long
            Get
                If Me.IsBKharidIdNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableViwSellFactorDetail.BKharidIdColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKharidIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BTakhsisId() As Long
            Get
                If Me.IsBTakhsisIdNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableViwSellFactorDetail.BTakhsisIdColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BTakhsisIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr0() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr0' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr1() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr1' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr2() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr2' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr3() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr3' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr4() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr4' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr5() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr5' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr6() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr6' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr7() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr7' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr8() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr8' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreStr9() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreStr9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreStr9' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreStr9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum0() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum0' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum1() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum1' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum2() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum2' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum3() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum3' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum4() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum4' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum5() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum5' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum6() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum6' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum7() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum7' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum8() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum8' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreNum9() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreNum9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreNum9' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreNum9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate0() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate0Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate0' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate1' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate2' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate3' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate4' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate5' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate6() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate6Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate6' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate7() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate7Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate7' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate8() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate8Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate8' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreDate9() As Date
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreDate9Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreDate9' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreDate9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MoreFlags() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.MoreFlagsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoreFlags' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MoreFlagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OrderCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.OrderCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCode' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OrderTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.OrderTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderTitle' in table 'ViwSellFactorDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OrderFullCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.OrderFullCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderFullCode' in table 'ViwSellFactorDetail' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderFullCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OrderFullTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwSellFactorDetail.OrderFullTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderFullTitle' in table 'ViwSellFactorDetail' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderFullTitleColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
