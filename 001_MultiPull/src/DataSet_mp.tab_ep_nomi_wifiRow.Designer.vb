Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_ep_nomi_wifiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_ep_nomi_wifi As tab_ep_nomi_wifiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_campo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.n_campoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_campo' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.n_campoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.batteriaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.batteriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property desgara() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.desgaraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desgara' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.desgaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property squadra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.squadraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'squadra' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.squadraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.nome1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome1' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.nome1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.nome2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome2' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.nome2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.nome3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome3' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.nome3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.nome4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome4' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.nome4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.nome5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome5' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.nome5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.nome6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nome6' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.nome6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz_speso1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.naz_speso1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz_speso1' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.naz_speso1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz_speso2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.naz_speso2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz_speso2' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.naz_speso2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz_speso3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.naz_speso3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz_speso3' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.naz_speso3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz_speso4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.naz_speso4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz_speso4' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.naz_speso4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz_speso5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.naz_speso5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz_speso5' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.naz_speso5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz_speso6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.naz_speso6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz_speso6' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.naz_speso6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.bib1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib1' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.bib1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.bib2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib2' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.bib2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.bib3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib3' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.bib3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.bib4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib4' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.bib4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.bib5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib5' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.bib5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bib6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.bib6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bib6' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.bib6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property discipline_atene() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.discipline_ateneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'discipline_atene' nella tabella 'tab_ep_nomi_wifi' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.discipline_ateneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_piattelli() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.n_piattelliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_piattelli' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.n_piattelliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lab169() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.lab169Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'lab169' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.lab169Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.serieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.serieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.orario1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario1' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.orario1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.orario2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario2' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.orario2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.orario3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario3' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.orario3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.orario4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario4' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.orario4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.orario5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario5' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.orario5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orario6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.orario6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'orario6' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.orario6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.garaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.garaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property squadra_vera() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_ep_nomi_wifi.squadra_veraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'squadra_vera' nella tabella 'tab_ep_nomi_wifi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_ep_nomi_wifi.squadra_veraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isn_campoNull() As Boolean
            Return Me.IsNull(Me.tabletab_ep_nomi_wifi.n_campoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setn_campoNull()
            Me(Me.tabletab_ep_nomi_wifi.n_campoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbatteriaNull() As Boolean
            Return Me.IsNull(Me.tabletab_ep_nomi_wifi.batteriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbatteriaNull()
            Me(Me.tabletab_ep_nomi_wifi.batteriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdesgaraNull() As Boolean
            Return Me.IsNull(Me.tabletab_ep_nomi_wifi.desgaraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdesgaraNull()
            Me(Me.tabletab_ep_nomi_wifi.desgaraColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
