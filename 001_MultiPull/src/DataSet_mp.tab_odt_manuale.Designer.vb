Option Strict Off
Option Explicit On


Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_odt_manualeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_odt_manualeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vista_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvista_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tab_odt_manualeRow
            Get
                Return CType(Me.Rows(index),tab_odt_manualeRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtab_odt_manualeRow(ByVal row As tab_odt_manualeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtab_odt_manualeRow( _
                    ByVal time As String,  _
                    ByVal campo_1 As String,  _
                    ByVal campo_2 As String,  _
                    ByVal campo_3 As String,  _
                    ByVal campo_4 As String,  _
                    ByVal campo_5 As String,  _
                    ByVal campo_6 As String,  _
                    ByVal campo_7 As String,  _
                    ByVal campo_8 As String,  _
                    ByVal campo_9 As String,  _
                    ByVal campo_10 As String,  _
                    ByVal campo_11 As String,  _
                    ByVal campo_12 As String,  _
                    ByVal serie_1 As String,  _
                    ByVal serie_2 As String,  _
                    ByVal serie_3 As String,  _
                    ByVal serie_4 As String,  _
                    ByVal serie_5 As String,  _
                    ByVal serie_6 As String,  _
                    ByVal serie_7 As String,  _
                    ByVal serie_8 As String,  _
                    ByVal serie_9 As String,  _
                    ByVal serie_10 As String,  _
                    ByVal serie_11 As String,  _
                    ByVal serie_12 As String,  _
                    ByVal batteria1 As String,  _
                    ByVal batteria2 As String,  _
                    ByVal batteria3 As String,  _
                    ByVal batteria4 As String,  _
                    ByVal batteria5 As String,  _
                    ByVal batteria6 As String,  _
                    ByVal batteria7 As String,  _
                    ByVal batteria8 As String,  _
                    ByVal batteria9 As String,  _
                    ByVal batteria10 As String,  _
                    ByVal batteria11 As String,  _
                    ByVal batteria12 As String,  _
                    ByVal indice As Integer,  _
                    ByVal gara_1 As String,  _
                    ByVal gara_2 As String,  _
                    ByVal gara_3 As String,  _
                    ByVal gara_4 As String,  _
                    ByVal gara_5 As String,  _
                    ByVal gara_6 As String,  _
                    ByVal gara_7 As String,  _
                    ByVal gara_8 As String,  _
                    ByVal gara_9 As String,  _
                    ByVal gara_10 As String,  _
                    ByVal gara_11 As String,  _
                    ByVal gara_12 As String,  _
                    ByVal vista_1 As String,  _
                    ByVal vista_2 As String,  _
                    ByVal vista_3 As String,  _
                    ByVal vista_4 As String,  _
                    ByVal vista_5 As String,  _
                    ByVal vista_6 As String,  _
                    ByVal vista_7 As String,  _
                    ByVal vista_8 As String,  _
                    ByVal vista_9 As String,  _
                    ByVal vista_10 As String,  _
                    ByVal vista_11 As String,  _
                    ByVal vista_12 As String) As tab_odt_manualeRow
            Dim rowtab_odt_manualeRow As tab_odt_manualeRow = CType(Me.NewRow,tab_odt_manualeRow)
            Dim columnValuesArray() As Object = New Object() {time, campo_1, campo_2, campo_3, campo_4, campo_5, campo_6, campo_7, campo_8, campo_9, campo_10, campo_11, campo_12, serie_1, serie_2, serie_3, serie_4, serie_5, serie_6, serie_7, serie_8, serie_9, serie_10, serie_11, serie_12, batteria1, batteria2, batteria3, batteria4, batteria5, batteria6, batteria7, batteria8, batteria9, batteria10, batteria11, batteria12, indice, gara_1, gara_2, gara_3, gara_4, gara_5, gara_6, gara_7, gara_8, gara_9, gara_10, gara_11, gara_12, vista_1, vista_2, vista_3, vista_4, vista_5, vista_6, vista_7, vista_8, vista_9, vista_10, vista_11, vista_12}
            rowtab_odt_manualeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_odt_manualeRow)
            Return rowtab_odt_manualeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As  tab_odt_manualeDataTable = CType(MyBase.Clone,tab_odt_manualeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_odt_manualeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntime = MyBase.Columns("time")
            Me.columncampo_1 = MyBase.Columns("campo_1")
            Me.columncampo_2 = MyBase.Columns("campo_2")
            Me.columncampo_3 = MyBase.Columns("campo_3")
            Me.columncampo_4 = MyBase.Columns("campo_4")
            Me.columncampo_5 = MyBase.Columns("campo_5")
            Me.columncampo_6 = MyBase.Columns("campo_6")
            Me.columncampo_7 = MyBase.Columns("campo_7")
            Me.columncampo_8 = MyBase.Columns("campo_8")
            Me.columncampo_9 = MyBase.Columns("campo_9")
            Me.columncampo_10 = MyBase.Columns("campo_10")
            Me.columncampo_11 = MyBase.Columns("campo_11")
            Me.columncampo_12 = MyBase.Columns("campo_12")
            Me.columnserie_1 = MyBase.Columns("serie_1")
            Me.columnserie_2 = MyBase.Columns("serie_2")
            Me.columnserie_3 = MyBase.Columns("serie_3")
            Me.columnserie_4 = MyBase.Columns("serie_4")
            Me.columnserie_5 = MyBase.Columns("serie_5")
            Me.columnserie_6 = MyBase.Columns("serie_6")
            Me.columnserie_7 = MyBase.Columns("serie_7")
            Me.columnserie_8 = MyBase.Columns("serie_8")
            Me.columnserie_9 = MyBase.Columns("serie_9")
            Me.columnserie_10 = MyBase.Columns("serie_10")
            Me.columnserie_11 = MyBase.Columns("serie_11")
            Me.columnserie_12 = MyBase.Columns("serie_12")
            Me.columnbatteria1 = MyBase.Columns("batteria1")
            Me.columnbatteria2 = MyBase.Columns("batteria2")
            Me.columnbatteria3 = MyBase.Columns("batteria3")
            Me.columnbatteria4 = MyBase.Columns("batteria4")
            Me.columnbatteria5 = MyBase.Columns("batteria5")
            Me.columnbatteria6 = MyBase.Columns("batteria6")
            Me.columnbatteria7 = MyBase.Columns("batteria7")
            Me.columnbatteria8 = MyBase.Columns("batteria8")
            Me.columnbatteria9 = MyBase.Columns("batteria9")
            Me.columnbatteria10 = MyBase.Columns("batteria10")
            Me.columnbatteria11 = MyBase.Columns("batteria11")
            Me.columnbatteria12 = MyBase.Columns("batteria12")
            Me.columnindice = MyBase.Columns("indice")
            Me.columngara_1 = MyBase.Columns("gara_1")
            Me.columngara_2 = MyBase.Columns("gara_2")
            Me.columngara_3 = MyBase.Columns("gara_3")
            Me.columngara_4 = MyBase.Columns("gara_4")
            Me.columngara_5 = MyBase.Columns("gara_5")
            Me.columngara_6 = MyBase.Columns("gara_6")
            Me.columngara_7 = MyBase.Columns("gara_7")
            Me.columngara_8 = MyBase.Columns("gara_8")
            Me.columngara_9 = MyBase.Columns("gara_9")
            Me.columngara_10 = MyBase.Columns("gara_10")
            Me.columngara_11 = MyBase.Columns("gara_11")
            Me.columngara_12 = MyBase.Columns("gara_12")
            Me.columnvista_1 = MyBase.Columns("vista_1")
            Me.columnvista_2 = MyBase.Columns("vista_2")
            Me.columnvista_3 = MyBase.Columns("vista_3")
            Me.columnvista_4 = MyBase.Columns("vista_4")
            Me.columnvista_5 = MyBase.Columns("vista_5")
            Me.columnvista_6 = MyBase.Columns("vista_6")
            Me.columnvista_7 = MyBase.Columns("vista_7")
            Me.columnvista_8 = MyBase.Columns("vista_8")
            Me.columnvista_9 = MyBase.Columns("vista_9")
            Me.columnvista_10 = MyBase.Columns("vista_10")
            Me.columnvista_11 = MyBase.Columns("vista_11")
            Me.columnvista_12 = MyBase.Columns("vista_12")
        End Sub
        
    End Class
    
End Class
