Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_nomi_da_inviareDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_nomi_da_inviareRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnn_campo = MyBase.Columns("n_campo")
            Me.columnbatteria = MyBase.Columns("batteria")
            Me.columnn_piattelli = MyBase.Columns("n_piattelli")
            Me.columnsquadra = MyBase.Columns("squadra")
            Me.columnnome1 = MyBase.Columns("nome1")
            Me.columnnome2 = MyBase.Columns("nome2")
            Me.columnnome3 = MyBase.Columns("nome3")
            Me.columnnome4 = MyBase.Columns("nome4")
            Me.columnnome5 = MyBase.Columns("nome5")
            Me.columnnome6 = MyBase.Columns("nome6")
            Me.columnpett1 = MyBase.Columns("pett1")
            Me.columnpett2 = MyBase.Columns("pett2")
            Me.columnpett3 = MyBase.Columns("pett3")
            Me.columnpett4 = MyBase.Columns("pett4")
            Me.columnpett5 = MyBase.Columns("pett5")
            Me.columnpett6 = MyBase.Columns("pett6")
            Me.columnnaz1 = MyBase.Columns("naz1")
            Me.columnnaz2 = MyBase.Columns("naz2")
            Me.columnnaz3 = MyBase.Columns("naz3")
            Me.columnnaz4 = MyBase.Columns("naz4")
            Me.columnnaz5 = MyBase.Columns("naz5")
            Me.columnnaz6 = MyBase.Columns("naz6")
            Me.columnqua1 = MyBase.Columns("qua1")
            Me.columnqua2 = MyBase.Columns("qua2")
            Me.columnqua3 = MyBase.Columns("qua3")
            Me.columnqua4 = MyBase.Columns("qua4")
            Me.columnqua5 = MyBase.Columns("qua5")
            Me.columnqua6 = MyBase.Columns("qua6")
            Me.columncodice = MyBase.Columns("codice")
            Me.columnpett_vero1 = MyBase.Columns("pett_vero1")
            Me.columnpett_vero2 = MyBase.Columns("pett_vero2")
            Me.columnpett_vero3 = MyBase.Columns("pett_vero3")
            Me.columnpett_vero4 = MyBase.Columns("pett_vero4")
            Me.columnpett_vero5 = MyBase.Columns("pett_vero5")
            Me.columnpett_vero6 = MyBase.Columns("pett_vero6")
            Me.columncat1 = MyBase.Columns("cat1")
            Me.columncat2 = MyBase.Columns("cat2")
            Me.columncat3 = MyBase.Columns("cat3")
            Me.columncat4 = MyBase.Columns("cat4")
            Me.columncat5 = MyBase.Columns("cat5")
            Me.columncat6 = MyBase.Columns("cat6")
            Me.columnclub1 = MyBase.Columns("club1")
            Me.columnclub2 = MyBase.Columns("club2")
            Me.columnclub3 = MyBase.Columns("club3")
            Me.columnclub4 = MyBase.Columns("club4")
            Me.columnclub5 = MyBase.Columns("club5")
            Me.columnclub6 = MyBase.Columns("club6")
            Me.columnserie = MyBase.Columns("serie")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnn_campo = New Global.System.Data.DataColumn("n_campo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_campo)
            Me.columnbatteria = New Global.System.Data.DataColumn("batteria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria)
            Me.columnn_piattelli = New Global.System.Data.DataColumn("n_piattelli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_piattelli)
            Me.columnsquadra = New Global.System.Data.DataColumn("squadra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsquadra)
            Me.columnnome1 = New Global.System.Data.DataColumn("nome1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome1)
            Me.columnnome2 = New Global.System.Data.DataColumn("nome2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome2)
            Me.columnnome3 = New Global.System.Data.DataColumn("nome3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome3)
            Me.columnnome4 = New Global.System.Data.DataColumn("nome4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome4)
            Me.columnnome5 = New Global.System.Data.DataColumn("nome5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome5)
            Me.columnnome6 = New Global.System.Data.DataColumn("nome6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome6)
            Me.columnpett1 = New Global.System.Data.DataColumn("pett1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett1)
            Me.columnpett2 = New Global.System.Data.DataColumn("pett2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett2)
            Me.columnpett3 = New Global.System.Data.DataColumn("pett3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett3)
            Me.columnpett4 = New Global.System.Data.DataColumn("pett4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett4)
            Me.columnpett5 = New Global.System.Data.DataColumn("pett5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett5)
            Me.columnpett6 = New Global.System.Data.DataColumn("pett6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett6)
            Me.columnnaz1 = New Global.System.Data.DataColumn("naz1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz1)
            Me.columnnaz2 = New Global.System.Data.DataColumn("naz2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz2)
            Me.columnnaz3 = New Global.System.Data.DataColumn("naz3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz3)
            Me.columnnaz4 = New Global.System.Data.DataColumn("naz4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz4)
            Me.columnnaz5 = New Global.System.Data.DataColumn("naz5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz5)
            Me.columnnaz6 = New Global.System.Data.DataColumn("naz6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz6)
            Me.columnqua1 = New Global.System.Data.DataColumn("qua1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqua1)
            Me.columnqua2 = New Global.System.Data.DataColumn("qua2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqua2)
            Me.columnqua3 = New Global.System.Data.DataColumn("qua3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqua3)
            Me.columnqua4 = New Global.System.Data.DataColumn("qua4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqua4)
            Me.columnqua5 = New Global.System.Data.DataColumn("qua5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqua5)
            Me.columnqua6 = New Global.System.Data.DataColumn("qua6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqua6)
            Me.columncodice = New Global.System.Data.DataColumn("codice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodice)
            Me.columnpett_vero1 = New Global.System.Data.DataColumn("pett_vero1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett_vero1)
            Me.columnpett_vero2 = New Global.System.Data.DataColumn("pett_vero2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett_vero2)
            Me.columnpett_vero3 = New Global.System.Data.DataColumn("pett_vero3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett_vero3)
            Me.columnpett_vero4 = New Global.System.Data.DataColumn("pett_vero4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett_vero4)
            Me.columnpett_vero5 = New Global.System.Data.DataColumn("pett_vero5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett_vero5)
            Me.columnpett_vero6 = New Global.System.Data.DataColumn("pett_vero6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpett_vero6)
            Me.columncat1 = New Global.System.Data.DataColumn("cat1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat1)
            Me.columncat2 = New Global.System.Data.DataColumn("cat2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat2)
            Me.columncat3 = New Global.System.Data.DataColumn("cat3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat3)
            Me.columncat4 = New Global.System.Data.DataColumn("cat4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat4)
            Me.columncat5 = New Global.System.Data.DataColumn("cat5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat5)
            Me.columncat6 = New Global.System.Data.DataColumn("cat6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncat6)
            Me.columnclub1 = New Global.System.Data.DataColumn("club1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclub1)
            Me.columnclub2 = New Global.System.Data.DataColumn("club2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclub2)
            Me.columnclub3 = New Global.System.Data.DataColumn("club3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclub3)
            Me.columnclub4 = New Global.System.Data.DataColumn("club4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclub4)
            Me.columnclub5 = New Global.System.Data.DataColumn("club5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclub5)
            Me.columnclub6 = New Global.System.Data.DataColumn("club6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclub6)
            Me.columnserie = New Global.System.Data.DataColumn("serie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie)
            Me.columnpett1.Caption = "pettorale1"
            Me.columnpett2.Caption = "pettorale2"
            Me.columnpett3.Caption = "pettorale3"
            Me.columnpett4.Caption = "pettorale4"
            Me.columnpett5.Caption = "pettorale5"
            Me.columnpett6.Caption = "pettorale6"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtab_nomi_da_inviareRow() As tab_nomi_da_inviareRow
            Return CType(Me.NewRow,tab_nomi_da_inviareRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_nomi_da_inviareRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_nomi_da_inviareRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tab_nomi_da_inviareRowChanged(Me, New tab_nomi_da_inviareRowChangeEvent(CType(e.Row,tab_nomi_da_inviareRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tab_nomi_da_inviareRowChanging(Me, New tab_nomi_da_inviareRowChangeEvent(CType(e.Row,tab_nomi_da_inviareRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tab_nomi_da_inviareRowDeleted(Me, New tab_nomi_da_inviareRowChangeEvent(CType(e.Row,tab_nomi_da_inviareRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tab_nomi_da_inviareRowDeleting(Me, New tab_nomi_da_inviareRowChangeEvent(CType(e.Row,tab_nomi_da_inviareRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetab_nomi_da_inviareRow(ByVal row As tab_nomi_da_inviareRow)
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
            attribute2.FixedValue = "tab_nomi_da_inviareDataTable"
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
    Partial Public Class tab_odt_2013DataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_odt_2013Row)
        
        Private columntime1 As Global.System.Data.DataColumn
        
        Private columntime2 As Global.System.Data.DataColumn
        
        Private columntime3 As Global.System.Data.DataColumn
        
        Private columntime4 As Global.System.Data.DataColumn
        
        Private columntime5 As Global.System.Data.DataColumn
        
        Private columntime6 As Global.System.Data.DataColumn
        
        Private columntime7 As Global.System.Data.DataColumn
        
        Private columntime8 As Global.System.Data.DataColumn
        
        Private columntime9 As Global.System.Data.DataColumn
        
        Private columntime10 As Global.System.Data.DataColumn
        
        Private columntime11 As Global.System.Data.DataColumn
        
        Private columntime12 As Global.System.Data.DataColumn
        
        Private columncampo1 As Global.System.Data.DataColumn
        
        Private columncampo2 As Global.System.Data.DataColumn
        
        Private columncampo3 As Global.System.Data.DataColumn
        
        Private columncampo4 As Global.System.Data.DataColumn
        
        Private columncampo5 As Global.System.Data.DataColumn
        
        Private columncampo6 As Global.System.Data.DataColumn
        
        Private columncampo7 As Global.System.Data.DataColumn
        
        Private columncampo8 As Global.System.Data.DataColumn
        
        Private columncampo9 As Global.System.Data.DataColumn
        
        Private columncampo10 As Global.System.Data.DataColumn
        
        Private columncampo11 As Global.System.Data.DataColumn
        
        Private columncampo12 As Global.System.Data.DataColumn
        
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
        
        Private columngara1 As Global.System.Data.DataColumn
        
        Private columngara2 As Global.System.Data.DataColumn
        
        Private columngara3 As Global.System.Data.DataColumn
        
        Private columngara4 As Global.System.Data.DataColumn
        
        Private columngara5 As Global.System.Data.DataColumn
        
        Private columngara6 As Global.System.Data.DataColumn
        
        Private columngara7 As Global.System.Data.DataColumn
        
        Private columngara8 As Global.System.Data.DataColumn
        
        Private columngara9 As Global.System.Data.DataColumn
        
        Private columngara10 As Global.System.Data.DataColumn
        
        Private columngara11 As Global.System.Data.DataColumn
        
        Private columngara12 As Global.System.Data.DataColumn
        
        Private columnserie1 As Global.System.Data.DataColumn
        
        Private columnserie2 As Global.System.Data.DataColumn
        
        Private columnserie3 As Global.System.Data.DataColumn
        
        Private columnserie4 As Global.System.Data.DataColumn
        
        Private columnserie5 As Global.System.Data.DataColumn
        
        Private columnserie6 As Global.System.Data.DataColumn
        
        Private columnserie7 As Global.System.Data.DataColumn
        
        Private columnserie8 As Global.System.Data.DataColumn
        
        Private columnserie9 As Global.System.Data.DataColumn
        
        Private columnserie10 As Global.System.Data.DataColumn
        
        Private columnserie11 As Global.System.Data.DataColumn
        
        Private columnserie12 As Global.System.Data.DataColumn
        
        Private columnindice As Global.System.Data.DataColumn
        
        Private columngiorno As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_odt_2013"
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
        Public ReadOnly Property time1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property time12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntime12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property campo12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncampo12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteria1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria1
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_2013RowChanging As tab_odt_2013RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_2013RowChanged As tab_odt_2013RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_2013RowDeleting As tab_odt_2013RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_odt_2013RowDeleted As tab_odt_2013RowChangeEventHandler
        
    End Class
    
End Class
