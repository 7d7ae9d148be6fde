Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_classificheRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n_piattelli() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.n_piattelliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n_piattelli' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.n_piattelliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_qualifica() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_qualificaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_qualifica' nella tabella 'tab_classifiche' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_qualificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_finale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.tot_finaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tot_finale' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.tot_finaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property record() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.recordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'record' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.recordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shoot_off_qua() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shoot_off_quaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shoot_off_qua' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shoot_off_quaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shoot_off_fin() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shoot_off_finColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shoot_off_fin' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shoot_off_finColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cod_atleta() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cod_atletaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_atleta' nella tabella 'tab_classifiche' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cod_atletaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISSF_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.ISSF_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ISSF_ID' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.ISSF_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.statusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'status' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sesso() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.sessoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sesso' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.sessoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property premiato() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.premiatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'premiato' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.premiatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property desgara() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.desgaraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desgara' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.desgaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rank() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.rankColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rank' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.rankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property caratteristica() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.caratteristicaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'caratteristica' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.caratteristicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property criterio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.criterioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'criterio' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.criterioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naz() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.nazColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'naz' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.nazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property team() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.teamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'team' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.teamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shf1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shf1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shf1' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shf1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shf2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shf2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shf2' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shf2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shf3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shf3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shf3' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shf3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shf4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shf4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shf4' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shf4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shq1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shq1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shq1' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shq1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shq2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shq2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shq2' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shq2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shq3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shq3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shq3' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shq3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shq4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shq4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shq4' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shq4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shq5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shq5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shq5' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shq5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property medal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.medalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'medal' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.medalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.shmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'shm' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.shmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cbColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb1' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb2' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb3' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb4' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb5' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb6' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb7' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cb8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.cb8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cb8' nella tabella 'tab_classifiche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.cb8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property team_speciale() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_classifiche.team_specialeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'team_speciale' nella tabella 'tab_classifiche' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_classifiche.team_specialeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
