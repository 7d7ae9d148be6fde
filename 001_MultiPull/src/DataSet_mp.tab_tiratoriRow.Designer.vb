Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_tiratoriRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_tiratori As tab_tiratoriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cat() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.catColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cat' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.catColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qua() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.quaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'qua' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.quaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.nazColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.nazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property clu() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.cluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'clu' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.cluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property yer() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.yerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'yer' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.yerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tessera() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.tesseraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tessera' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.tesseraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pettorale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.pettoraleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pettorale' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.pettoraleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.bibColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.bibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property team() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.teamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'team' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.teamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property attributo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.attributoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'attributo' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.attributoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pagato_iscriz() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.pagato_iscrizColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pagato_iscriz' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.pagato_iscrizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pagato_cauzione() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.pagato_cauzioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pagato_cauzione' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.pagato_cauzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pagato_serviziocampo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.pagato_serviziocampoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pagato_serviziocampo' nella tabella 'tab_tiratori' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.pagato_serviziocampoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property issf_id() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.issf_idColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'issf_id' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.issf_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sesso() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.sessoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sesso' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.sessoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.statusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'status' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_iscrizione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.n_iscrizioneColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_iscrizione' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.n_iscrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cellulare() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.cellulareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cellulare' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.cellulareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'email' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.orarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.orarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_nascita() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.data_nascitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_nascita' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.data_nascitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property squadra() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.squadraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'squadra' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.squadraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property team_speciale() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.team_specialeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'team_speciale' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.team_specialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_iscrizione_fitasc() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.n_iscrizione_fitascColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_iscrizione_fitasc' nella tabella 'tab_tiratori' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.n_iscrizione_fitascColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property finale() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.finaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'finale' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.finaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sp1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.sp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sp1' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.sp1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sp2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.sp2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sp2' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.sp2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sp3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.sp3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sp3' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.sp3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pagato_reintegro() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.pagato_reintegroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pagato_reintegro' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.pagato_reintegroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib_finale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.bib_finaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib_finale' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.bib_finaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib_fed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.bib_fedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib_fed' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.bib_fedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ingara() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.ingaraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ingara' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.ingaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anno() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.annoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'anno' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.annoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property premio_riservato() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.premio_riservatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'premio_riservato' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.premio_riservatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_team() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.n_teamColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_team' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.n_teamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property socio_campo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.socio_campoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'socio_campo' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.socio_campoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib_finale_team() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.bib_finale_teamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib_finale_team' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.bib_finale_teamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bandiera() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletab_tiratori.bandieraColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bandiera' nella tabella 'tab_tiratori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_tiratori.bandieraColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
