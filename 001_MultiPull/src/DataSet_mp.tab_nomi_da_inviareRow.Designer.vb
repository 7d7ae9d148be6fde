Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_nomi_da_inviareRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.qua3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.qua3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.qua4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.qua4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.qua5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.qua5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.qua6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.qua6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.codiceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'codice' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.codiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett_vero1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett_vero1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett_vero1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett_vero1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett_vero2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett_vero2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett_vero2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett_vero2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett_vero3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett_vero3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett_vero3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett_vero3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett_vero4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett_vero4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett_vero4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett_vero4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett_vero5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett_vero5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett_vero5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett_vero5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pett_vero6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.pett_vero6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pett_vero6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.pett_vero6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.cat1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.cat1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.cat2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.cat2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.cat3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.cat3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.cat4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.cat4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.cat5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.cat5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.cat6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.cat6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property club1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.club1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'club1' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.club1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property club2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.club2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'club2' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.club2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property club3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.club3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'club3' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.club3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property club4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.club4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'club4' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.club4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property club5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.club5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'club5' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.club5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property club6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.club6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'club6' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.club6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_nomi_da_inviare.serieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie' nella tabella 'tab_nomi_da_inviare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_nomi_da_inviare.serieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isn_campoNull() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.n_campoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setn_campoNull()
            Me(Me.tabletab_nomi_da_inviare.n_campoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbatteriaNull() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.batteriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbatteriaNull()
            Me(Me.tabletab_nomi_da_inviare.batteriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isn_piattelliNull() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.n_piattelliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setn_piattelliNull()
            Me(Me.tabletab_nomi_da_inviare.n_piattelliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssquadraNull() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.squadraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsquadraNull()
            Me(Me.tabletab_nomi_da_inviare.squadraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnome1Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.nome1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnome1Null()
            Me(Me.tabletab_nomi_da_inviare.nome1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnome2Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.nome2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnome2Null()
            Me(Me.tabletab_nomi_da_inviare.nome2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnome3Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.nome3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnome3Null()
            Me(Me.tabletab_nomi_da_inviare.nome3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnome4Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.nome4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnome4Null()
            Me(Me.tabletab_nomi_da_inviare.nome4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnome5Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.nome5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnome5Null()
            Me(Me.tabletab_nomi_da_inviare.nome5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnome6Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.nome6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnome6Null()
            Me(Me.tabletab_nomi_da_inviare.nome6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispett1Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.pett1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpett1Null()
            Me(Me.tabletab_nomi_da_inviare.pett1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispett2Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.pett2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpett2Null()
            Me(Me.tabletab_nomi_da_inviare.pett2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispett3Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.pett3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpett3Null()
            Me(Me.tabletab_nomi_da_inviare.pett3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispett4Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.pett4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpett4Null()
            Me(Me.tabletab_nomi_da_inviare.pett4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispett5Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.pett5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpett5Null()
            Me(Me.tabletab_nomi_da_inviare.pett5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispett6Null() As Boolean
            Return Me.IsNull(Me.tabletab_nomi_da_inviare.pett6Column)
        End Function
        
    End Class
    
End Class
