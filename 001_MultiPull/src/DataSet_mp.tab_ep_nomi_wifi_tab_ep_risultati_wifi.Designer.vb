Option Strict Off
Option Explicit On

Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_ep_nomi_wifiDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_ep_nomi_wifiRow)
        
        Private columnn_campo As Global.System.Data.DataColumn
        
        Private columnbatteria As Global.System.Data.DataColumn
        
        Private columndesgara As Global.System.Data.DataColumn
        
        Private columnsquadra As Global.System.Data.DataColumn
        
        Private columnnome1 As Global.System.Data.DataColumn
        
        Private columnnome2 As Global.System.Data.DataColumn
        
        Private columnnome3 As Global.System.Data.DataColumn
        
        Private columnnome4 As Global.System.Data.DataColumn
        
        Private columnnome5 As Global.System.Data.DataColumn
        
        Private columnnome6 As Global.System.Data.DataColumn
        
        Private columnnaz_speso1 As Global.System.Data.DataColumn
        
        Private columnnaz_speso2 As Global.System.Data.DataColumn
        
        Private columnnaz_speso3 As Global.System.Data.DataColumn
        
        Private columnnaz_speso4 As Global.System.Data.DataColumn
        
        Private columnnaz_speso5 As Global.System.Data.DataColumn
        
        Private columnnaz_speso6 As Global.System.Data.DataColumn
        
        Private columnbib1 As Global.System.Data.DataColumn
        
        Private columnbib2 As Global.System.Data.DataColumn
        
        Private columnbib3 As Global.System.Data.DataColumn
        
        Private columnbib4 As Global.System.Data.DataColumn
        
        Private columnbib5 As Global.System.Data.DataColumn
        
        Private columnbib6 As Global.System.Data.DataColumn
        
        Private columndiscipline_atene As Global.System.Data.DataColumn
        
        Private columnn_piattelli As Global.System.Data.DataColumn
        
        Private columnlab169 As Global.System.Data.DataColumn
        
        Private columnserie As Global.System.Data.DataColumn
        
        Private columnorario1 As Global.System.Data.DataColumn
        
        Private columnorario2 As Global.System.Data.DataColumn
        
        Private columnorario3 As Global.System.Data.DataColumn
        
        Private columnorario4 As Global.System.Data.DataColumn
        
        Private columnorario5 As Global.System.Data.DataColumn
        
        Private columnorario6 As Global.System.Data.DataColumn
        
        Private columngara As Global.System.Data.DataColumn
        
        Private columnsquadra_vera As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnn_campo = MyBase.Columns("n_campo")
            Me.columnbatteria = MyBase.Columns("batteria")
            Me.columndesgara = MyBase.Columns("desgara")
            Me.columnsquadra = MyBase.Columns("squadra")
            Me.columnnome1 = MyBase.Columns("nome1")
            Me.columnnome2 = MyBase.Columns("nome2")
            Me.columnnome3 = MyBase.Columns("nome3")
            Me.columnnome4 = MyBase.Columns("nome4")
            Me.columnnome5 = MyBase.Columns("nome5")
            Me.columnnome6 = MyBase.Columns("nome6")
            Me.columnnaz_speso1 = MyBase.Columns("naz_speso1")
            Me.columnnaz_speso2 = MyBase.Columns("naz_speso2")
            Me.columnnaz_speso3 = MyBase.Columns("naz_speso3")
            Me.columnnaz_speso4 = MyBase.Columns("naz_speso4")
            Me.columnnaz_speso5 = MyBase.Columns("naz_speso5")
            Me.columnnaz_speso6 = MyBase.Columns("naz_speso6")
            Me.columnbib1 = MyBase.Columns("bib1")
            Me.columnbib2 = MyBase.Columns("bib2")
            Me.columnbib3 = MyBase.Columns("bib3")
            Me.columnbib4 = MyBase.Columns("bib4")
            Me.columnbib5 = MyBase.Columns("bib5")
            Me.columnbib6 = MyBase.Columns("bib6")
            Me.columndiscipline_atene = MyBase.Columns("discipline_atene")
            Me.columnn_piattelli = MyBase.Columns("n_piattelli")
            Me.columnlab169 = MyBase.Columns("lab169")
            Me.columnserie = MyBase.Columns("serie")
            Me.columnorario1 = MyBase.Columns("orario1")
            Me.columnorario2 = MyBase.Columns("orario2")
            Me.columnorario3 = MyBase.Columns("orario3")
            Me.columnorario4 = MyBase.Columns("orario4")
            Me.columnorario5 = MyBase.Columns("orario5")
            Me.columnorario6 = MyBase.Columns("orario6")
            Me.columngara = MyBase.Columns("gara")
            Me.columnsquadra_vera = MyBase.Columns("squadra_vera")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnn_campo = New Global.System.Data.DataColumn("n_campo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_campo)
            Me.columnbatteria = New Global.System.Data.DataColumn("batteria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatteria)
            Me.columndesgara = New Global.System.Data.DataColumn("desgara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesgara)
            Me.columnsquadra = New Global.System.Data.DataColumn("squadra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnnaz_speso1 = New Global.System.Data.DataColumn("naz_speso1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz_speso1)
            Me.columnnaz_speso2 = New Global.System.Data.DataColumn("naz_speso2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz_speso2)
            Me.columnnaz_speso3 = New Global.System.Data.DataColumn("naz_speso3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz_speso3)
            Me.columnnaz_speso4 = New Global.System.Data.DataColumn("naz_speso4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz_speso4)
            Me.columnnaz_speso5 = New Global.System.Data.DataColumn("naz_speso5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz_speso5)
            Me.columnnaz_speso6 = New Global.System.Data.DataColumn("naz_speso6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz_speso6)
            Me.columnbib1 = New Global.System.Data.DataColumn("bib1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib1)
            Me.columnbib2 = New Global.System.Data.DataColumn("bib2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib2)
            Me.columnbib3 = New Global.System.Data.DataColumn("bib3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib3)
            Me.columnbib4 = New Global.System.Data.DataColumn("bib4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib4)
            Me.columnbib5 = New Global.System.Data.DataColumn("bib5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib5)
            Me.columnbib6 = New Global.System.Data.DataColumn("bib6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbib6)
            Me.columndiscipline_atene = New Global.System.Data.DataColumn("discipline_atene", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiscipline_atene)
            Me.columnn_piattelli = New Global.System.Data.DataColumn("n_piattelli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_piattelli)
            Me.columnlab169 = New Global.System.Data.DataColumn("lab169", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlab169)
            Me.columnserie = New Global.System.Data.DataColumn("serie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie)
            Me.columnorario1 = New Global.System.Data.DataColumn("orario1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorario1)
            Me.columnorario2 = New Global.System.Data.DataColumn("orario2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorario2)
            Me.columnorario3 = New Global.System.Data.DataColumn("orario3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorario3)
            Me.columnorario4 = New Global.System.Data.DataColumn("orario4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorario4)
            Me.columnorario5 = New Global.System.Data.DataColumn("orario5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorario5)
            Me.columnorario6 = New Global.System.Data.DataColumn("orario6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorario6)
            Me.columngara = New Global.System.Data.DataColumn("gara", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara)
            Me.columnsquadra_vera = New Global.System.Data.DataColumn("squadra_vera", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsquadra_vera)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtab_ep_nomi_wifiRow() As tab_ep_nomi_wifiRow
            Return CType(Me.NewRow,tab_ep_nomi_wifiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_ep_nomi_wifiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_ep_nomi_wifiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tab_ep_nomi_wifiRowChangedEvent) Is Nothing) Then
                RaiseEvent tab_ep_nomi_wifiRowChanged(Me, New tab_ep_nomi_wifiRowChangeEvent(CType(e.Row,tab_ep_nomi_wifiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tab_ep_nomi_wifiRowChangingEvent) Is Nothing) Then
                RaiseEvent tab_ep_nomi_wifiRowChanging(Me, New tab_ep_nomi_wifiRowChangeEvent(CType(e.Row,tab_ep_nomi_wifiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tab_ep_nomi_wifiRowDeletedEvent) Is Nothing) Then
                RaiseEvent tab_ep_nomi_wifiRowDeleted(Me, New tab_ep_nomi_wifiRowChangeEvent(CType(e.Row,tab_ep_nomi_wifiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tab_ep_nomi_wifiRowDeletingEvent) Is Nothing) Then
                RaiseEvent tab_ep_nomi_wifiRowDeleting(Me, New tab_ep_nomi_wifiRowChangeEvent(CType(e.Row,tab_ep_nomi_wifiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetab_ep_nomi_wifiRow(ByVal row As tab_ep_nomi_wifiRow)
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
            attribute2.FixedValue = "tab_ep_nomi_wifiDataTable"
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
    Partial Public Class tab_ep_risultati_wifiDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_ep_risultati_wifiRow)
        
        Private columnn_campo As Global.System.Data.DataColumn
        
        Private columnbatteria As Global.System.Data.DataColumn
        
        Private columnpiattelli As Global.System.Data.DataColumn
        
        Private columnmacchine As Global.System.Data.DataColumn
        
        Private columndelay As Global.System.Data.DataColumn
        
        Private columnrt1 As Global.System.Data.DataColumn
        
        Private columnrt2 As Global.System.Data.DataColumn
        
        Private columndisciplina As Global.System.Data.DataColumn
        
        Private columnposizione As Global.System.Data.DataColumn
        
        Private columndesgara As Global.System.Data.DataColumn
        
        Private columnpettorale As Global.System.Data.DataColumn
        
        Private columngara As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_ep_risultati_wifi"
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
        Public ReadOnly Property n_campoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnn_campo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batteriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatteria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property piattelliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpiattelli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property macchineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmacchine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property delayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property disciplinaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisciplina
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property posizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnposizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property desgaraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesgara
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pettoraleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpettorale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property garaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngara
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tab_ep_risultati_wifiRow
            Get
                Return CType(Me.Rows(index),tab_ep_risultati_wifiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_ep_risultati_wifiRowChanging As tab_ep_risultati_wifiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_ep_risultati_wifiRowChanged As tab_ep_risultati_wifiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_ep_risultati_wifiRowDeleting As tab_ep_risultati_wifiRowChangeEventHandler
        
    End Class
    
End Class
