Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_sub_statinoDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_sub_statinoRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_sub_statinoRowChanging As tab_sub_statinoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_sub_statinoRowChanged As tab_sub_statinoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_sub_statinoRowDeleting As tab_sub_statinoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_sub_statinoRowDeleted As tab_sub_statinoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtab_sub_statinoRow(ByVal row As tab_sub_statinoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtab_sub_statinoRow( _
                    ByVal nome As String,  _
                    ByVal bib As Integer,  _
                    ByVal naz As String,  _
                    ByVal cat As String,  _
                    ByVal piattello1 As String,  _
                    ByVal piattello2 As String,  _
                    ByVal piattello3 As String,  _
                    ByVal piattello4 As String,  _
                    ByVal piattello5 As String,  _
                    ByVal piattello6 As String,  _
                    ByVal piattello7 As String,  _
                    ByVal piattello8 As String,  _
                    ByVal piattello9 As String,  _
                    ByVal piattello10 As String,  _
                    ByVal piattello11 As String,  _
                    ByVal piattello12 As String,  _
                    ByVal piattello13 As String,  _
                    ByVal piattello14 As String,  _
                    ByVal piattello15 As String,  _
                    ByVal piattello16 As String,  _
                    ByVal piattello17 As String,  _
                    ByVal piattello18 As String,  _
                    ByVal piattello19 As String,  _
                    ByVal piattello20 As String,  _
                    ByVal piattello21 As String,  _
                    ByVal piattello22 As String,  _
                    ByVal piattello23 As String,  _
                    ByVal piattello24 As String,  _
                    ByVal piattello25 As String) As tab_sub_statinoRow
            Dim rowtab_sub_statinoRow As tab_sub_statinoRow = CType(Me.NewRow,tab_sub_statinoRow)
            Dim columnValuesArray() As Object = New Object() {nome, bib, naz, cat, piattello1, piattello2, piattello3, piattello4, piattello5, piattello6, piattello7, piattello8, piattello9, piattello10, piattello11, piattello12, piattello13, piattello14, piattello15, piattello16, piattello17, piattello18, piattello19, piattello20, piattello21, piattello22, piattello23, piattello24, piattello25}
            rowtab_sub_statinoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_sub_statinoRow)
            Return rowtab_sub_statinoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_sub_statinoDataTable = CType(MyBase.Clone,tab_sub_statinoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_sub_statinoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnome = MyBase.Columns("nome")
            Me.columnbib = MyBase.Columns("bib")
            Me.columnnaz = MyBase.Columns("naz")
            Me.columncat = MyBase.Columns("cat")
            Me.columnpiattello1 = MyBase.Columns("piattello1")
            Me.columnpiattello2 = MyBase.Columns("piattello2")
            Me.columnpiattello3 = MyBase.Columns("piattello3")
            Me.columnpiattello4 = MyBase.Columns("piattello4")
            Me.columnpiattello5 = MyBase.Columns("piattello5")
            Me.columnpiattello6 = MyBase.Columns("piattello6")
            Me.columnpiattello7 = MyBase.Columns("piattello7")
            Me.columnpiattello8 = MyBase.Columns("piattello8")
            Me.columnpiattello9 = MyBase.Columns("piattello9")
            Me.columnpiattello10 = MyBase.Columns("piattello10")
            Me.columnpiattello11 = MyBase.Columns("piattello11")
            Me.columnpiattello12 = MyBase.Columns("piattello12")
            Me.columnpiattello13 = MyBase.Columns("piattello13")
            Me.columnpiattello14 = MyBase.Columns("piattello14")
            Me.columnpiattello15 = MyBase.Columns("piattello15")
            Me.columnpiattello16 = MyBase.Columns("piattello16")
            Me.columnpiattello17 = MyBase.Columns("piattello17")
            Me.columnpiattello18 = MyBase.Columns("piattello18")
            Me.columnpiattello19 = MyBase.Columns("piattello19")
            Me.columnpiattello20 = MyBase.Columns("piattello20")
            Me.columnpiattello21 = MyBase.Columns("piattello21")
            Me.columnpiattello22 = MyBase.Columns("piattello22")
            Me.columnpiattello23 = MyBase.Columns("piattello23")
            Me.columnpiattello24 = MyBase.Columns("piattello24")
            Me.columnpiattello25 = MyBase.Columns("piattello25")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnome = New Global.System.Data.DataColumn("nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome)
            Me.columnbib = New Global.System.Data.DataColumn("bib", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib)
            Me.columnnaz = New Global.System.Data.DataColumn("naz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz)
            Me.columncat = New Global.System.Data.DataColumn("cat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat)
            Me.columnpiattello1 = New Global.System.Data.DataColumn("piattello1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello1)
            Me.columnpiattello2 = New Global.System.Data.DataColumn("piattello2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello2)
            Me.columnpiattello3 = New Global.System.Data.DataColumn("piattello3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello3)
            Me.columnpiattello4 = New Global.System.Data.DataColumn("piattello4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello4)
            Me.columnpiattello5 = New Global.System.Data.DataColumn("piattello5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello5)
            Me.columnpiattello6 = New Global.System.Data.DataColumn("piattello6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello6)
            Me.columnpiattello7 = New Global.System.Data.DataColumn("piattello7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello7)
            Me.columnpiattello8 = New Global.System.Data.DataColumn("piattello8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello8)
            Me.columnpiattello9 = New Global.System.Data.DataColumn("piattello9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello9)
            Me.columnpiattello10 = New Global.System.Data.DataColumn("piattello10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello10)
            Me.columnpiattello11 = New Global.System.Data.DataColumn("piattello11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello11)
            Me.columnpiattello12 = New Global.System.Data.DataColumn("piattello12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello12)
            Me.columnpiattello13 = New Global.System.Data.DataColumn("piattello13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello13)
            Me.columnpiattello14 = New Global.System.Data.DataColumn("piattello14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello14)
            Me.columnpiattello15 = New Global.System.Data.DataColumn("piattello15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello15)
            Me.columnpiattello16 = New Global.System.Data.DataColumn("piattello16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello16)
            Me.columnpiattello17 = New Global.System.Data.DataColumn("piattello17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello17)
            Me.columnpiattello18 = New Global.System.Data.DataColumn("piattello18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello18)
            Me.columnpiattello19 = New Global.System.Data.DataColumn("piattello19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello19)
            Me.columnpiattello20 = New Global.System.Data.DataColumn("piattello20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello20)
            Me.columnpiattello21 = New Global.System.Data.DataColumn("piattello21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello21)
            Me.columnpiattello22 = New Global.System.Data.DataColumn("piattello22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello22)
            Me.columnpiattello23 = New Global.System.Data.DataColumn("piattello23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello23)
            Me.columnpiattello24 = New Global.System.Data.DataColumn("piattello24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello24)
            Me.columnpiattello25 = New Global.System.Data.DataColumn("piattello25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiattello25)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtab_sub_statinoRow() As tab_sub_statinoRow
            Return CType(Me.NewRow,tab_sub_statinoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_sub_statinoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_sub_statinoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tab_sub_statinoRowChangedEvent) Is Nothing) Then
                RaiseEvent tab_sub_statinoRowChanged(Me, New tab_sub_statinoRowChangeEvent(CType(e.Row,tab_sub_statinoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tab_sub_statinoRowChangingEvent) Is Nothing) Then
                RaiseEvent tab_sub_statinoRowChanging(Me, New tab_sub_statinoRowChangeEvent(CType(e.Row,tab_sub_statinoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tab_sub_statinoRowDeletedEvent) Is Nothing) Then
                RaiseEvent tab_sub_statinoRowDeleted(Me, New tab_sub_statinoRowChangeEvent(CType(e.Row,tab_sub_statinoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tab_sub_statinoRowDeletingEvent) Is Nothing) Then
                RaiseEvent tab_sub_statinoRowDeleting(Me, New tab_sub_statinoRowChangeEvent(CType(e.Row,tab_sub_statinoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetab_sub_statinoRow(ByVal row As tab_sub_statinoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_mp = New DataSet_mp()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tab_sub_statinoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    Partial Public Class dt_criteriDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_criteriRow)
        
        Private columncriterio As Global.System.Data.DataColumn
        
        Private columndescrizione As Global.System.Data.DataColumn
        
        Private columnn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_criteri"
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
        Public ReadOnly Property criterioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncriterio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property descrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_criteriRow
            Get
                Return CType(Me.Rows(index),dt_criteriRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_criteriRowChanging As dt_criteriRowChangeEventHandler
        
    End Class
    
End Class
