Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_odt_manualeRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_odt_manuale As tab_odt_manualeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo_10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.campo_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo_10' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.campo_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo_11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.campo_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo_11' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.campo_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo_12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.campo_12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo_12' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.campo_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_1' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_2' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_3' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_4' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_5' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_6' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_7' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_8' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_9' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_10' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_11' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serie_12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.serie_12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'serie_12' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.serie_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria1' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria2' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria3' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria4' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria5' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria6' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria7' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria8' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria9' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria10' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria11' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.batteria12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria12' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.batteria12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property indice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.indiceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'indice' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.indiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_1' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_2' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_3' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_4' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_5' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_6' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_7' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_8' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara_9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_manuale.gara_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara_9' nella tabella 'tab_odt_manuale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_manuale.gara_9Column) = value
            End Set
        End Property
        
    End Class
    
End Class
