Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_classificheDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_classificheRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columngruppo = New Global.System.Data.DataColumn("gruppo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngruppo)
            Me.columnserie_rif = New Global.System.Data.DataColumn("serie_rif", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie_rif)
            Me.columnspecialita = New Global.System.Data.DataColumn("specialita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspecialita)
            Me.columngara = New Global.System.Data.DataColumn("gara", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngara)
            Me.columncod_gruppo = New Global.System.Data.DataColumn("cod_gruppo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_gruppo)
            Me.columnposizione = New Global.System.Data.DataColumn("posizione", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnposizione)
            Me.columnnome = New Global.System.Data.DataColumn("nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome)
            Me.columnpettorale = New Global.System.Data.DataColumn("pettorale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpettorale)
            Me.columntotale = New Global.System.Data.DataColumn("totale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotale)
            Me.columnserie1 = New Global.System.Data.DataColumn("serie1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie1)
            Me.columnserie2 = New Global.System.Data.DataColumn("serie2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie2)
            Me.columnserie3 = New Global.System.Data.DataColumn("serie3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie3)
            Me.columnserie4 = New Global.System.Data.DataColumn("serie4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie4)
            Me.columnserie5 = New Global.System.Data.DataColumn("serie5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie5)
            Me.columnserie6 = New Global.System.Data.DataColumn("serie6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie6)
            Me.columnserie7 = New Global.System.Data.DataColumn("serie7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie7)
            Me.columnserie8 = New Global.System.Data.DataColumn("serie8", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie8)
            Me.columnflag = New Global.System.Data.DataColumn("flag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnflag)
            Me.columnn_piattelli = New Global.System.Data.DataColumn("n_piattelli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_piattelli)
            Me.columntot_qualifica = New Global.System.Data.DataColumn("tot_qualifica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_qualifica)
            Me.columntot_finale = New Global.System.Data.DataColumn("tot_finale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_finale)
            Me.columnrecord = New Global.System.Data.DataColumn("record", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrecord)
            Me.columnshoot_off_qua = New Global.System.Data.DataColumn("shoot_off_qua", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshoot_off_qua)
            Me.columnshoot_off_fin = New Global.System.Data.DataColumn("shoot_off_fin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshoot_off_fin)
            Me.columncod_atleta = New Global.System.Data.DataColumn("cod_atleta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_atleta)
            Me.columnISSF_ID = New Global.System.Data.DataColumn("ISSF_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISSF_ID)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnsesso = New Global.System.Data.DataColumn("sesso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsesso)
            Me.columnpremiato = New Global.System.Data.DataColumn("premiato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpremiato)
            Me.columndesgara = New Global.System.Data.DataColumn("desgara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesgara)
            Me.columnrank = New Global.System.Data.DataColumn("rank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrank)
            Me.columncaratteristica = New Global.System.Data.DataColumn("caratteristica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaratteristica)
            Me.columncriterio = New Global.System.Data.DataColumn("criterio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncriterio)
            Me.columnnaz = New Global.System.Data.DataColumn("naz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnaz)
            Me.columnteam = New Global.System.Data.DataColumn("team", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteam)
            Me.columnshf1 = New Global.System.Data.DataColumn("shf1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshf1)
            Me.columnshf2 = New Global.System.Data.DataColumn("shf2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshf2)
            Me.columnshf3 = New Global.System.Data.DataColumn("shf3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshf3)
            Me.columnshf4 = New Global.System.Data.DataColumn("shf4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshf4)
            Me.columnshq1 = New Global.System.Data.DataColumn("shq1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshq1)
            Me.columnshq2 = New Global.System.Data.DataColumn("shq2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshq2)
            Me.columnshq3 = New Global.System.Data.DataColumn("shq3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshq3)
            Me.columnshq4 = New Global.System.Data.DataColumn("shq4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshq4)
            Me.columnshq5 = New Global.System.Data.DataColumn("shq5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshq5)
            Me.columnmedal = New Global.System.Data.DataColumn("medal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmedal)
            Me.columnshm = New Global.System.Data.DataColumn("shm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshm)
            Me.columncb = New Global.System.Data.DataColumn("cb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb)
            Me.columncb1 = New Global.System.Data.DataColumn("cb1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb1)
            Me.columncb2 = New Global.System.Data.DataColumn("cb2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb2)
            Me.columncb3 = New Global.System.Data.DataColumn("cb3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb3)
            Me.columncb4 = New Global.System.Data.DataColumn("cb4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb4)
            Me.columncb5 = New Global.System.Data.DataColumn("cb5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb5)
            Me.columncb6 = New Global.System.Data.DataColumn("cb6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb6)
            Me.columncb7 = New Global.System.Data.DataColumn("cb7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb7)
            Me.columncb8 = New Global.System.Data.DataColumn("cb8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb8)
            Me.columnteam_speciale = New Global.System.Data.DataColumn("team_speciale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteam_speciale)
            Me.columntot_qualifica_vista = New Global.System.Data.DataColumn("tot_qualifica_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_qualifica_vista)
            Me.columntot_finale_vista = New Global.System.Data.DataColumn("tot_finale_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_finale_vista)
            Me.columntot_medal_vista = New Global.System.Data.DataColumn("tot_medal_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_medal_vista)
            Me.columningara = New Global.System.Data.DataColumn("ingara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columningara)
            Me.columncbf = New Global.System.Data.DataColumn("cbf", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncbf)
            Me.columntipo_finale = New Global.System.Data.DataColumn("tipo_finale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_finale)
            Me.columnnote = New Global.System.Data.DataColumn("note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote)
            Me.columnshf5 = New Global.System.Data.DataColumn("shf5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshf5)
            Me.columnn_team = New Global.System.Data.DataColumn("n_team", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_team)
            Me.columntot_qua_fin_vista = New Global.System.Data.DataColumn("tot_qua_fin_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_qua_fin_vista)
            Me.columntot_qua_fin = New Global.System.Data.DataColumn("tot_qua_fin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_qua_fin)
            Me.columntot_quarti = New Global.System.Data.DataColumn("tot_quarti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_quarti)
            Me.columntot_semi = New Global.System.Data.DataColumn("tot_semi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_semi)
            Me.columntot_MB = New Global.System.Data.DataColumn("tot_MB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_MB)
            Me.columntot_MG = New Global.System.Data.DataColumn("tot_MG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_MG)
            Me.columntot_quarti_vista = New Global.System.Data.DataColumn("tot_quarti_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_quarti_vista)
            Me.columntot_MB_vista = New Global.System.Data.DataColumn("tot_MB_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_MB_vista)
            Me.columntot_MG_vista = New Global.System.Data.DataColumn("tot_MG_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_MG_vista)
            Me.columntot_semi_vista = New Global.System.Data.DataColumn("tot_semi_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_semi_vista)
            Me.columntot_fin_vista = New Global.System.Data.DataColumn("tot_fin_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_fin_vista)
            Me.columnn_iscrizione = New Global.System.Data.DataColumn("n_iscrizione", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_iscrizione)
            Me.columnserie9 = New Global.System.Data.DataColumn("serie9", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie9)
            Me.columnserie10 = New Global.System.Data.DataColumn("serie10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie10)
            Me.columnserie11 = New Global.System.Data.DataColumn("serie11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie11)
            Me.columnserie12 = New Global.System.Data.DataColumn("serie12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie12)
            Me.columncb9 = New Global.System.Data.DataColumn("cb9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb9)
            Me.columncb10 = New Global.System.Data.DataColumn("cb10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb10)
            Me.columncb11 = New Global.System.Data.DataColumn("cb11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb11)
            Me.columncb12 = New Global.System.Data.DataColumn("cb12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncb12)
            Me.columns1 = New Global.System.Data.DataColumn("s1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns1)
            Me.columns2 = New Global.System.Data.DataColumn("s2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns2)
            Me.columnsh1 = New Global.System.Data.DataColumn("sh1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsh1)
            Me.columnsh2 = New Global.System.Data.DataColumn("sh2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsh2)
            Me.columntot_semi1_vista = New Global.System.Data.DataColumn("tot_semi1_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_semi1_vista)
            Me.columntot_semi2_vista = New Global.System.Data.DataColumn("tot_semi2_vista", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_semi2_vista)
            Me.columngruppo.MaxLength = 50
            Me.columnserie_rif.MaxLength = 4
            Me.columnspecialita.MaxLength = 25
            Me.columnnome.MaxLength = 50
            Me.columnrecord.MaxLength = 25
            Me.columnshoot_off_qua.MaxLength = 25
            Me.columnshoot_off_fin.MaxLength = 25
            Me.columncod_atleta.MaxLength = 25
            Me.columnISSF_ID.MaxLength = 25
            Me.columnsesso.MaxLength = 1
            Me.columnpremiato.MaxLength = 25
            Me.columndesgara.MaxLength = 50
            Me.columncaratteristica.MaxLength = 7
            Me.columncriterio.MaxLength = 7
            Me.columnnaz.MaxLength = 3
            Me.columnteam.MaxLength = 25
            Me.columnteam_speciale.MaxLength = 50
            Me.columntot_qualifica_vista.MaxLength = 50
            Me.columntot_finale_vista.MaxLength = 50
            Me.columntot_medal_vista.MaxLength = 50
            Me.columningara.MaxLength = 100
            Me.columnnote.MaxLength = 50
            Me.columntot_qua_fin_vista.Caption = "tot_qua_fin"
            Me.columntot_MB_vista.Caption = "tot_quarti_vista"
            Me.columntot_MG_vista.Caption = "tot_quarti_vista"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtab_classificheRow() As tab_classificheRow
            Return CType(Me.NewRow,tab_classificheRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_classificheRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_classificheRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tab_classificheRowChanged(Me, New tab_classificheRowChangeEvent(CType(e.Row,tab_classificheRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tab_classificheRowChanging(Me, New tab_classificheRowChangeEvent(CType(e.Row,tab_classificheRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tab_classificheRowDeleted(Me, New tab_classificheRowChangeEvent(CType(e.Row,tab_classificheRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tab_classificheRowDeleting(Me, New tab_classificheRowChangeEvent(CType(e.Row,tab_classificheRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetab_classificheRow(ByVal row As tab_classificheRow)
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
            attribute2.FixedValue = "tab_classificheDataTable"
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
    Partial Public Class tab_tiratoriDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_tiratoriRow)
        
        Private columngara As Global.System.Data.DataColumn
        
        Private columnnome As Global.System.Data.DataColumn
        
        Private columncat As Global.System.Data.DataColumn
        
        Private columnqua As Global.System.Data.DataColumn
        
        Private columnnaz As Global.System.Data.DataColumn
        
        Private columnclu As Global.System.Data.DataColumn
        
        Private columnyer As Global.System.Data.DataColumn
        
        Private columntessera As Global.System.Data.DataColumn
        
        Private columnpettorale As Global.System.Data.DataColumn
        
        Private columnbib As Global.System.Data.DataColumn
        
        Private columnteam As Global.System.Data.DataColumn
        
        Private columnattributo As Global.System.Data.DataColumn
        
        Private columnpagato_iscriz As Global.System.Data.DataColumn
        
        Private columnpagato_cauzione As Global.System.Data.DataColumn
        
        Private columnpagato_serviziocampo As Global.System.Data.DataColumn
        
        Private columnissf_id As Global.System.Data.DataColumn
        
        Private columnsesso As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columnn_iscrizione As Global.System.Data.DataColumn
        
        Private columncellulare As Global.System.Data.DataColumn
        
        Private columnemail As Global.System.Data.DataColumn
        
        Private columnorario As Global.System.Data.DataColumn
        
        Private columndata_nascita As Global.System.Data.DataColumn
        
        Private columnsquadra As Global.System.Data.DataColumn
        
        Private columnteam_speciale As Global.System.Data.DataColumn
        
        Private columnn_iscrizione_fitasc As Global.System.Data.DataColumn
        
        Private columnfinale As Global.System.Data.DataColumn
        
        Private columnsp1 As Global.System.Data.DataColumn
        
        Private columnsp2 As Global.System.Data.DataColumn
        
        Private columnsp3 As Global.System.Data.DataColumn
        
        Private columnpagato_reintegro As Global.System.Data.DataColumn
        
        Private columnbib_finale As Global.System.Data.DataColumn
        
        Private columnbib_fed As Global.System.Data.DataColumn
        
        Private columningara As Global.System.Data.DataColumn
        
        Private columnanno As Global.System.Data.DataColumn
        
        Private columnpremio_riservato As Global.System.Data.DataColumn
        
        Private columnn_team As Global.System.Data.DataColumn
        
        Private columnsocio_campo As Global.System.Data.DataColumn
        
        Private columnbib_finale_team As Global.System.Data.DataColumn
        
        Private columnbandiera As Global.System.Data.DataColumn
        
        Private columnAMPM As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columngara_descrizione As Global.System.Data.DataColumn
        
        Private columnbib_semifinale As Global.System.Data.DataColumn
        
        Private columncod_fis As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_tiratori"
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
        Public ReadOnly Property garaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngara
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property catColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property quaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqua
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nazColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnaz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cluColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property yerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnyer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tesseraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntessera
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_tiratoriRowChanging As tab_tiratoriRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_tiratoriRowChanged As tab_tiratoriRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_tiratoriRowDeleting As tab_tiratoriRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tab_tiratoriRowDeleted As tab_tiratoriRowChangeEventHandler
        
    End Class
    
End Class
