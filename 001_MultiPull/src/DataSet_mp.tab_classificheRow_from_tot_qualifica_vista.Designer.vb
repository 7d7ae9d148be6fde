Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_classificheRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_qualifica_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_qualifica_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_qualifica_vista' nella tabella 'tab_classifiche' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_qualifica_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_finale_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_finale_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_finale_vista' nella tabella 'tab_classifiche' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_finale_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_medal_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_medal_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_medal_vista' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_medal_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ingara() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.ingaraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ingara' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.ingaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cbf() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cbfColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cbf' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cbfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipo_finale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tipo_finaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_finale' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tipo_finaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property note() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.noteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'note' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.noteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shf5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shf5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shf5' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shf5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_team() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.n_teamColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_team' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.n_teamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_qua_fin_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_qua_fin_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_qua_fin_vista' nella tabella 'tab_classifiche' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_qua_fin_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_qua_fin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_qua_finColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_qua_fin' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_qua_finColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_quarti() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_quartiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_quarti' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_quartiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_semi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_semiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_semi' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_semiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_MB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_MBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_MB' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_MBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_MG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_MGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_MG' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_MGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_quarti_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_quarti_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_quarti_vista' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_quarti_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_MB_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_MB_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_MB_vista' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_MB_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_MG_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_MG_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_MG_vista' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_MG_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_semi_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_semi_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_semi_vista' nella tabella 'tab_classifiche' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_semi_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_fin_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_fin_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_fin_vista' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_fin_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_iscrizione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.n_iscrizioneColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_iscrizione' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.n_iscrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.serie9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie9' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.serie9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.serie10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie10' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.serie10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.serie11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie11' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.serie11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.serie12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie12' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.serie12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb9' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb10' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb11' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb12' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.s1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's1' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.s1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.s2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's2' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.s2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sh1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.sh1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sh1' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.sh1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sh2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.sh2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sh2' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.sh2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_semi1_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_semi1_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_semi1_vista' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_semi1_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_semi2_vista() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_semi2_vistaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_semi2_vista' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_semi2_vistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tabletab_classifiche.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDNull()
            Me(Me.tabletab_classifiche.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsgruppoNull() As Boolean
            Return Me.IsNull(Me.tabletab_classifiche.gruppoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetgruppoNull()
            Me(Me.tabletab_classifiche.gruppoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isserie_rifNull() As Boolean
            Return Me.IsNull(Me.tabletab_classifiche.serie_rifColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setserie_rifNull()
            Me(Me.tabletab_classifiche.serie_rifColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
