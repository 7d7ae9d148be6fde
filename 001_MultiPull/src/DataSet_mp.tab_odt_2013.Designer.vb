Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_odt_2013DataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_odt_2013Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria2
            End Get
        End Property
        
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
        Public ReadOnly Property gara1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gara12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngara12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie12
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
        Public ReadOnly Property giornoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngiorno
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tab_odt_2013Row
            Get
                Return CType(Me.Rows(index),tab_odt_2013Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtab_odt_2013Row(ByVal row As tab_odt_2013Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtab_odt_2013Row( _
                    ByVal time1 As String,  _
                    ByVal time2 As String,  _
                    ByVal time3 As String,  _
                    ByVal time4 As String,  _
                    ByVal time5 As String,  _
                    ByVal time6 As String,  _
                    ByVal time7 As String,  _
                    ByVal time8 As String,  _
                    ByVal time9 As String,  _
                    ByVal time10 As String,  _
                    ByVal time11 As String,  _
                    ByVal time12 As String,  _
                    ByVal campo1 As String,  _
                    ByVal campo2 As String,  _
                    ByVal campo3 As String,  _
                    ByVal campo4 As String,  _
                    ByVal campo5 As String,  _
                    ByVal campo6 As String,  _
                    ByVal campo7 As String,  _
                    ByVal campo8 As String,  _
                    ByVal campo9 As String,  _
                    ByVal campo10 As String,  _
                    ByVal campo11 As String,  _
                    ByVal campo12 As String,  _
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
                    ByVal gara1 As String,  _
                    ByVal gara2 As String,  _
                    ByVal gara3 As String,  _
                    ByVal gara4 As String,  _
                    ByVal gara5 As String,  _
                    ByVal gara6 As String,  _
                    ByVal gara7 As String,  _
                    ByVal gara8 As String,  _
                    ByVal gara9 As String,  _
                    ByVal gara10 As String,  _
                    ByVal gara11 As String,  _
                    ByVal gara12 As String,  _
                    ByVal serie1 As String,  _
                    ByVal serie2 As String,  _
                    ByVal serie3 As String,  _
                    ByVal serie4 As String,  _
                    ByVal serie5 As String,  _
                    ByVal serie6 As String,  _
                    ByVal serie7 As String,  _
                    ByVal serie8 As String,  _
                    ByVal serie9 As String,  _
                    ByVal serie10 As String,  _
                    ByVal serie11 As String,  _
                    ByVal serie12 As String,  _
                    ByVal indice As Integer,  _
                    ByVal giorno As Integer) As tab_odt_2013Row
            Dim rowtab_odt_2013Row As tab_odt_2013Row = CType(Me.NewRow,tab_odt_2013Row)
            Dim columnValuesArray() As Object = New Object() {time1, time2, time3, time4, time5, time6, time7, time8, time9, time10, time11, time12, campo1, campo2, campo3, campo4, campo5, campo6, campo7, campo8, campo9, campo10, campo11, campo12, batteria1, batteria2, batteria3, batteria4, batteria5, batteria6, batteria7, batteria8, batteria9, batteria10, batteria11, batteria12, gara1, gara2, gara3, gara4, gara5, gara6, gara7, gara8, gara9, gara10, gara11, gara12, serie1, serie2, serie3, serie4, serie5, serie6, serie7, serie8, serie9, serie10, serie11, serie12, indice, giorno}
            rowtab_odt_2013Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_odt_2013Row)
            Return rowtab_odt_2013Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_odt_2013DataTable = CType(MyBase.Clone,tab_odt_2013DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_odt_2013DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntime1 = MyBase.Columns("time1")
            Me.columntime2 = MyBase.Columns("time2")
            Me.columntime3 = MyBase.Columns("time3")
            Me.columntime4 = MyBase.Columns("time4")
            Me.columntime5 = MyBase.Columns("time5")
            Me.columntime6 = MyBase.Columns("time6")
            Me.columntime7 = MyBase.Columns("time7")
            Me.columntime8 = MyBase.Columns("time8")
            Me.columntime9 = MyBase.Columns("time9")
            Me.columntime10 = MyBase.Columns("time10")
            Me.columntime11 = MyBase.Columns("time11")
            Me.columntime12 = MyBase.Columns("time12")
            Me.columncampo1 = MyBase.Columns("campo1")
            Me.columncampo2 = MyBase.Columns("campo2")
            Me.columncampo3 = MyBase.Columns("campo3")
            Me.columncampo4 = MyBase.Columns("campo4")
            Me.columncampo5 = MyBase.Columns("campo5")
            Me.columncampo6 = MyBase.Columns("campo6")
            Me.columncampo7 = MyBase.Columns("campo7")
            Me.columncampo8 = MyBase.Columns("campo8")
            Me.columncampo9 = MyBase.Columns("campo9")
            Me.columncampo10 = MyBase.Columns("campo10")
            Me.columncampo11 = MyBase.Columns("campo11")
            Me.columncampo12 = MyBase.Columns("campo12")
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
            Me.columngara1 = MyBase.Columns("gara1")
            Me.columngara2 = MyBase.Columns("gara2")
            Me.columngara3 = MyBase.Columns("gara3")
            Me.columngara4 = MyBase.Columns("gara4")
            Me.columngara5 = MyBase.Columns("gara5")
            Me.columngara6 = MyBase.Columns("gara6")
            Me.columngara7 = MyBase.Columns("gara7")
            Me.columngara8 = MyBase.Columns("gara8")
            Me.columngara9 = MyBase.Columns("gara9")
            Me.columngara10 = MyBase.Columns("gara10")
            Me.columngara11 = MyBase.Columns("gara11")
            Me.columngara12 = MyBase.Columns("gara12")
            Me.columnserie1 = MyBase.Columns("serie1")
            Me.columnserie2 = MyBase.Columns("serie2")
            Me.columnserie3 = MyBase.Columns("serie3")
            Me.columnserie4 = MyBase.Columns("serie4")
            Me.columnserie5 = MyBase.Columns("serie5")
            Me.columnserie6 = MyBase.Columns("serie6")
            Me.columnserie7 = MyBase.Columns("serie7")
            Me.columnserie8 = MyBase.Columns("serie8")
            Me.columnserie9 = MyBase.Columns("serie9")
            Me.columnserie10 = MyBase.Columns("serie10")
            Me.columnserie11 = MyBase.Columns("serie11")
            Me.columnserie12 = MyBase.Columns("serie12")
            Me.columnindice = MyBase.Columns("indice")
            Me.columngiorno = MyBase.Columns("giorno")
        End Sub
        
    End Class
    
End Class
