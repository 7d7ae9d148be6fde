Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_odt_2013DataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_odt_2013Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntime1 = New Global.System.Data.DataColumn("time1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime1)
            Me.columntime2 = New Global.System.Data.DataColumn("time2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime2)
            Me.columntime3 = New Global.System.Data.DataColumn("time3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime3)
            Me.columntime4 = New Global.System.Data.DataColumn("time4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime4)
            Me.columntime5 = New Global.System.Data.DataColumn("time5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime5)
            Me.columntime6 = New Global.System.Data.DataColumn("time6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime6)
            Me.columntime7 = New Global.System.Data.DataColumn("time7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime7)
            Me.columntime8 = New Global.System.Data.DataColumn("time8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime8)
            Me.columntime9 = New Global.System.Data.DataColumn("time9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime9)
            Me.columntime10 = New Global.System.Data.DataColumn("time10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime10)
            Me.columntime11 = New Global.System.Data.DataColumn("time11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime11)
            Me.columntime12 = New Global.System.Data.DataColumn("time12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime12)
            Me.columncampo1 = New Global.System.Data.DataColumn("campo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo1)
            Me.columncampo2 = New Global.System.Data.DataColumn("campo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo2)
            Me.columncampo3 = New Global.System.Data.DataColumn("campo3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo3)
            Me.columncampo4 = New Global.System.Data.DataColumn("campo4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo4)
            Me.columncampo5 = New Global.System.Data.DataColumn("campo5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo5)
            Me.columncampo6 = New Global.System.Data.DataColumn("campo6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo6)
            Me.columncampo7 = New Global.System.Data.DataColumn("campo7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo7)
            Me.columncampo8 = New Global.System.Data.DataColumn("campo8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo8)
            Me.columncampo9 = New Global.System.Data.DataColumn("campo9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo9)
            Me.columncampo10 = New Global.System.Data.DataColumn("campo10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo10)
            Me.columncampo11 = New Global.System.Data.DataColumn("campo11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo11)
            Me.columncampo12 = New Global.System.Data.DataColumn("campo12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncampo12)
            Me.columnbatteria1 = New Global.System.Data.DataColumn("batteria1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria1)
            Me.columnbatteria2 = New Global.System.Data.DataColumn("batteria2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria2)
            Me.columnbatteria3 = New Global.System.Data.DataColumn("batteria3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria3)
            Me.columnbatteria4 = New Global.System.Data.DataColumn("batteria4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria4)
            Me.columnbatteria5 = New Global.System.Data.DataColumn("batteria5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria5)
            Me.columnbatteria6 = New Global.System.Data.DataColumn("batteria6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria6)
            Me.columnbatteria7 = New Global.System.Data.DataColumn("batteria7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria7)
            Me.columnbatteria8 = New Global.System.Data.DataColumn("batteria8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria8)
            Me.columnbatteria9 = New Global.System.Data.DataColumn("batteria9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria9)
            Me.columnbatteria10 = New Global.System.Data.DataColumn("batteria10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria10)
            Me.columnbatteria11 = New Global.System.Data.DataColumn("batteria11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria11)
            Me.columnbatteria12 = New Global.System.Data.DataColumn("batteria12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria12)
            Me.columngara1 = New Global.System.Data.DataColumn("gara1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara1)
            Me.columngara2 = New Global.System.Data.DataColumn("gara2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara2)
            Me.columngara3 = New Global.System.Data.DataColumn("gara3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara3)
            Me.columngara4 = New Global.System.Data.DataColumn("gara4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara4)
            Me.columngara5 = New Global.System.Data.DataColumn("gara5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara5)
            Me.columngara6 = New Global.System.Data.DataColumn("gara6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara6)
            Me.columngara7 = New Global.System.Data.DataColumn("gara7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara7)
            Me.columngara8 = New Global.System.Data.DataColumn("gara8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara8)
            Me.columngara9 = New Global.System.Data.DataColumn("gara9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara9)
            Me.columngara10 = New Global.System.Data.DataColumn("gara10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara10)
            Me.columngara11 = New Global.System.Data.DataColumn("gara11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara11)
            Me.columngara12 = New Global.System.Data.DataColumn("gara12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara12)
            Me.columnserie1 = New Global.System.Data.DataColumn("serie1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie1)
            Me.columnserie2 = New Global.System.Data.DataColumn("serie2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie2)
            Me.columnserie3 = New Global.System.Data.DataColumn("serie3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie3)
            Me.columnserie4 = New Global.System.Data.DataColumn("serie4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie4)
            Me.columnserie5 = New Global.System.Data.DataColumn("serie5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie5)
            Me.columnserie6 = New Global.System.Data.DataColumn("serie6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie6)
            Me.columnserie7 = New Global.System.Data.DataColumn("serie7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie7)
            Me.columnserie8 = New Global.System.Data.DataColumn("serie8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie8)
            Me.columnserie9 = New Global.System.Data.DataColumn("serie9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie9)
            Me.columnserie10 = New Global.System.Data.DataColumn("serie10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie10)
            Me.columnserie11 = New Global.System.Data.DataColumn("serie11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie11)
            Me.columnserie12 = New Global.System.Data.DataColumn("serie12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie12)
            Me.columnindice = New Global.System.Data.DataColumn("indice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindice)
            Me.columngiorno = New Global.System.Data.DataColumn("giorno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngiorno)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtab_odt_2013Row() As tab_odt_2013Row
            Return CType(Me.NewRow,tab_odt_2013Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_odt_2013Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_odt_2013Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tab_odt_2013RowChanged(Me, New tab_odt_2013RowChangeEvent(CType(e.Row,tab_odt_2013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tab_odt_2013RowChanging(Me, New tab_odt_2013RowChangeEvent(CType(e.Row,tab_odt_2013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tab_odt_2013RowDeleted(Me, New tab_odt_2013RowChangeEvent(CType(e.Row,tab_odt_2013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tab_odt_2013RowDeleting(Me, New tab_odt_2013RowChangeEvent(CType(e.Row,tab_odt_2013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetab_odt_2013Row(ByVal row As tab_odt_2013Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet_mp = New DataSet_mp
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tab_odt_2013DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tab_odt_manualeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_odt_manualeRow)
        
        Private columntime As Global.System.Data.DataColumn
        
        Private columncampo_1 As Global.System.Data.DataColumn
        
        Private columncampo_2 As Global.System.Data.DataColumn
        
        Private columncampo_3 As Global.System.Data.DataColumn
        
        Private columncampo_4 As Global.System.Data.DataColumn
        
        Private columncampo_5 As Global.System.Data.DataColumn
        
        Private columncampo_6 As Global.System.Data.DataColumn
        
        Private columncampo_7 As Global.System.Data.DataColumn
        
        Private columncampo_8 As Global.System.Data.DataColumn
        
        Private columncampo_9 As Global.System.Data.DataColumn
        
        Private columncampo_10 As Global.System.Data.DataColumn
        
        Private columncampo_11 As Global.System.Data.DataColumn
        
        Private columncampo_12 As Global.System.Data.DataColumn
        
        Private columnserie_1 As Global.System.Data.DataColumn
        
        Private columnserie_2 As Global.System.Data.DataColumn
        
        Private columnserie_3 As Global.System.Data.DataColumn
        
        Private columnserie_4 As Global.System.Data.DataColumn
        
        Private columnserie_5 As Global.System.Data.DataColumn
        
        Private columnserie_6 As Global.System.Data.DataColumn
        
        Private columnserie_7 As Global.System.Data.DataColumn
        
        Private columnserie_8 As Global.System.Data.DataColumn
        
        Private columnserie_9 As Global.System.Data.DataColumn
        
        Private columnserie_10 As Global.System.Data.DataColumn
        
        Private columnserie_11 As Global.System.Data.DataColumn
        
        Private columnserie_12 As Global.System.Data.DataColumn
        
        Private columnbatteria1 As Global.System.Data.DataColumn
        
        Private columnbatteria2 As Global.System.Data.DataColumn
        
        Private columnbatteria3 As Global.System.Data.DataColumn
        
        Private columnbatteria4 As Global.System.Data.DataColumn
        
        Private columnbatteria5 As Global.System.Data.DataColumn
        
        Private columnbatteria6 As Global.System.Data.DataColumn
        
        Private columnbatteria7 As Global.System.Data.DataColumn
        
        Private columnbatteria8 As Global.System.Data.DataColumn
        
        Private columnbatteria9 As Global.System.Data.DataColumn
        
        Private columnbatteria10 As Global.System.Data.DataColumn
        
        Private columnbatteria11 As Global.System.Data.DataColumn
        
        Private columnbatteria12 As Global.System.Data.DataColumn
        
        Private columnindice As Global.System.Data.DataColumn
        
        Private columngara_1 As Global.System.Data.DataColumn
        
        Private columngara_2 As Global.System.Data.DataColumn
        
        Private columngara_3 As Global.System.Data.DataColumn
        
        Private columngara_4 As Global.System.Data.DataColumn
        
        Private columngara_5 As Global.System.Data.DataColumn
        
        Private columngara_6 As Global.System.Data.DataColumn
        
        Private columngara_7 As Global.System.Data.DataColumn
        
        Private columngara_8 As Global.System.Data.DataColumn
        
        Private columngara_9 As Global.System.Data.DataColumn
        
        Private columngara_10 As Global.System.Data.DataColumn
        
        Private columngara_11 As Global.System.Data.DataColumn
        
        Private columngara_12 As Global.System.Data.DataColumn
        
        Private columnvista_1 As Global.System.Data.DataColumn
        
        Private columnvista_2 As Global.System.Data.DataColumn
        
        Private columnvista_3 As Global.System.Data.DataColumn
        
        Private columnvista_4 As Global.System.Data.DataColumn
        
        Private columnvista_5 As Global.System.Data.DataColumn
        
        Private columnvista_6 As Global.System.Data.DataColumn
        
        Private columnvista_7 As Global.System.Data.DataColumn
        
        Private columnvista_8 As Global.System.Data.DataColumn
        
        Private columnvista_9 As Global.System.Data.DataColumn
        
        Private columnvista_10 As Global.System.Data.DataColumn
        
        Private columnvista_11 As Global.System.Data.DataColumn
        
        Private columnvista_12 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_odt_manuale"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property timeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serie_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria2
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_manualeRowChanging As tab_odt_manualeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_manualeRowChanged As tab_odt_manualeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_manualeRowDeleting As tab_odt_manualeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_manualeRowDeleted As tab_odt_manualeRowChangeEventHandler
        
    End Class
    
End Class
