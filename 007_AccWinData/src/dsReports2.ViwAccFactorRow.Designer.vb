Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccFactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccFactor As ViwAccFactorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SeriallID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.SeriallIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.SeriallIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.PersonAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonAddress' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonFinancialCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.PersonFinancialCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonFinancialCode' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonFinancialCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonTel() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.PersonTelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonTel' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonTelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.PersonFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonFax' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.PersonEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonEmail' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PersonWeb() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.PersonWebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonWeb' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonWebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FactorDiscont() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.FactorDiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.FactorDiscontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DiscontIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.DiscontIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.DiscontIsPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DiscontTotalID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.DiscontTotalIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscontTotalID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.DiscontTotalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DiscontControlID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.DiscontControlIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscontControlID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.DiscontControlIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DiscontDetailID1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.DiscontDetailID1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscontDetailID1' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.DiscontDetailID1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DiscontDetailID2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.DiscontDetailID2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscontDetailID2' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.DiscontDetailID2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WarehouseID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.WarehouseIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarehouseID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.WarehouseIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WareOutID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.WareOutIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WareOutID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.WareOutIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FromWarehouse() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.FromWarehouseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FromWarehouse' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.FromWarehouseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FactorAvarez() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.FactorAvarezColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FactorAvarez' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.FactorAvarezColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AvarezIsPercent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.AvarezIsPercentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvarezIsPercent' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.AvarezIsPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AvarezTotalID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.AvarezTotalIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvarezTotalID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.AvarezTotalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AvarezControlID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.AvarezControlIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvarezControlID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.AvarezControlIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AvarezDetailID1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.AvarezDetailID1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvarezDetailID1' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.AvarezDetailID1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AvarezDetailID2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.AvarezDetailID2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvarezDetailID2' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.AvarezDetailID2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Haml() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HamlColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Haml' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HamlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HamlIsPercent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HamlIsPercentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HamlIsPercent' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HamlIsPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HamlTotalID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HamlTotalIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HamlTotalID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HamlTotalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HamlControlID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HamlControlIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HamlControlID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HamlControlIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HamlDetailID1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HamlDetailID1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HamlDetailID1' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HamlDetailID1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HamlDetailID2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HamlDetailID2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HamlDetailID2' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HamlDetailID2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VizitorTotalID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.VizitorTotalIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VizitorTotalID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.VizitorTotalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VizitorControlID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.VizitorControlIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VizitorControlID' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.VizitorControlIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VizitorDetailID1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.VizitorDetailID1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VizitorDetailID1' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.VizitorDetailID1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VizitorDetailID2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.VizitorDetailID2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VizitorDetailID2' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.VizitorDetailID2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SellType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.SellTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellType' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.SellTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OtherTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.OtherTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OtherTitle' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.OtherTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Heigh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.HeighColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Heigh' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.HeighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Lenght() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.LenghtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lenght' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.LenghtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Width() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.WidthColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Width' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.WidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ZowjInUnit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViwAccFactor.ZowjInUnitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZowjInUnit' in table 'ViwAccFactor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViwAccFactor.ZowjInUnitColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
