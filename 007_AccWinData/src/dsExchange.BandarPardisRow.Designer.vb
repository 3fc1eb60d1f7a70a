Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BandarPardisRow
        Inherits Global.System.Data.DataRow
        
        Private tableBandarPardis As BandarPardisDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property explain() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.explainColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'explain' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.explainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property wH1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.wH1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wH1' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.wH1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property wH2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.wH2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wH2' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.wH2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property many1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.many1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'many1' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.many1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property netT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.netTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netT' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.netTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property kaCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.kaCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kaCode' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.kaCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property barGCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.barGCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barGCode' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.barGCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property tAmar() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.tAmarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tAmar' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.tAmarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property factory() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.factoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'factory' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.factoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property kra1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.kra1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kra1' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.kra1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property kra2() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.kra2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kra2' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.kra2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property pish() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.pishColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pish' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.pishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property barArzesh() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.barArzeshColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barArzesh' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.barArzeshColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property daryafti() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.daryaftiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'daryafti' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.daryaftiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ghComp() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.ghCompColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ghComp' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.ghCompColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property comp() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.compColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comp' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.compColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ghPaia() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.ghPaiaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ghPaia' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.ghPaiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property paia() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.paiaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paia' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.paiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property afzode() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.afzodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'afzode' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.afzodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property barBim() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.barBimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barBim' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.barBimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property barBimAfzode() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.barBimAfzodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barBimAfzode' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.barBimAfzodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property tambar() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.tambarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tambar' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.tambarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property bor() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.borColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bor' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.borColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property dName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.dNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dName' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.dNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property dFam() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.dFamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dFam' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.dFamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property kind() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.kindColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kind' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.kindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property tplk() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.tplkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tplk' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.tplkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property plName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.plNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'plName' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.plNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property tsp() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.tspColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tsp' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.tspColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property dateSals() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.dateSalsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dateSals' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.dateSalsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property barMabda() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.barMabdaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barMabda' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.barMabdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ostanMabda() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.ostanMabdaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ostanMabda' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.ostanMabdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property targetCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.targetCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'targetCity' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.targetCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ostanMaghsad() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.ostanMaghsadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ostanMaghsad' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.ostanMaghsadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property hazTakh() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.hazTakhColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hazTakh' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.hazTakhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property bargiriMab() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.bargiriMabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bargiriMab' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.bargiriMabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property azA2() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.azA2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'azA2' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.azA2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property bus() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.busColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bus' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.busColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property fere_E_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableBandarPardis.fere_E_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fere_E_Code' in table 'BandarPardis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBandarPardis.fere_E_CodeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
