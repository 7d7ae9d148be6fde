Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_menu_campoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpiattello7Null()
            Me(Me.tabletab_menu_campo.piattello7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispiattello8Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.piattello8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpiattello8Null()
            Me(Me.tabletab_menu_campo.piattello8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispiattello9Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.piattello9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpiattello9Null()
            Me(Me.tabletab_menu_campo.piattello9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispiattello10Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.piattello10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpiattello10Null()
            Me(Me.tabletab_menu_campo.piattello10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdescrizioneNull() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.descrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdescrizioneNull()
            Me(Me.tabletab_menu_campo.descrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio1Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio1Null()
            Me(Me.tabletab_menu_campo.tipo_lancio1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio2Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio2Null()
            Me(Me.tabletab_menu_campo.tipo_lancio2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio3Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio3Null()
            Me(Me.tabletab_menu_campo.tipo_lancio3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio4Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio4Null()
            Me(Me.tabletab_menu_campo.tipo_lancio4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio5Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio5Null()
            Me(Me.tabletab_menu_campo.tipo_lancio5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio6Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio6Null()
            Me(Me.tabletab_menu_campo.tipo_lancio6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio7Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio7Null()
            Me(Me.tabletab_menu_campo.tipo_lancio7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio8Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio8Null()
            Me(Me.tabletab_menu_campo.tipo_lancio8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio9Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio9Null()
            Me(Me.tabletab_menu_campo.tipo_lancio9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istipo_lancio10Null() As Boolean
            Return Me.IsNull(Me.tabletab_menu_campo.tipo_lancio10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settipo_lancio10Null()
            Me(Me.tabletab_menu_campo.tipo_lancio10Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tab_nomi_da_inviareRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_nomi_da_inviare As tab_nomi_da_inviareDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletab_nomi_da_inviare = CType(Me.Table,tab_nomi_da_inviareDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_campo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.n_campoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_campo' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.n_campoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.batteriaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.batteriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_piattelli() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.n_piattelliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_piattelli' nella tabella 'tab_nomi_da_inviare' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.n_piattelliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property squadra() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.squadraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'squadra' nella tabella 'tab_nomi_da_inviare' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.squadraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.nome1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.nome1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.nome2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.nome2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.nome3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.nome3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.nome4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.nome4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.nome5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.nome5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.nome6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.nome6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.naz1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.naz1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.naz2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.naz2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.naz3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.naz3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.naz4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.naz4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.naz5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.naz5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.naz6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.naz6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.qua1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.qua1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.qua2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.qua2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
