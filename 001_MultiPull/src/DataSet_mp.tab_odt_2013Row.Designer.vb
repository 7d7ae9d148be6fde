Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_odt_2013Row
        Inherits Global.System.Data.DataRow
        
        Private tabletab_odt_2013 As tab_odt_2013DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property time11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.time11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'time11' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.time11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property time12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.time12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'time12' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.time12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo1' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo2' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo3' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo4' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo5' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo6' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo7' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo8' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo9' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo10' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo11' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property campo12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.campo12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'campo12' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.campo12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria1' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria2' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria3' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria4' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria5' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria6' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria7' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria8' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria9' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria10' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria11' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batteria12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.batteria12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'batteria12' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.batteria12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara1' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara2' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara3' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara4' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara5' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara6' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara7' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara8' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara9' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara10' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara11' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gara12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletab_odt_2013.gara12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'gara12' nella tabella 'tab_odt_2013' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_odt_2013.gara12Column) = value
            End Set
        End Property
        
    End Class
    
End Class
