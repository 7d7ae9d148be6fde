'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet_mp"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet_mp
    Inherits Global.System.Data.DataSet
    
    Private tabletab_classifiche As tab_classificheDataTable
    
    Private tabletab_tiratori As tab_tiratoriDataTable
    
    Private tabletab_odt As tab_odtDataTable
    
    Private tabletab_num_tiratori_x_naz As tab_num_tiratori_x_nazDataTable
    
    Private tabletab_ep_nomi_wifi As tab_ep_nomi_wifiDataTable
    
    Private tabletab_ep_risultati_wifi As tab_ep_risultati_wifiDataTable
    
    Private tabledt_gare_ddg As dt_gare_ddgDataTable
    
    Private tabletab_appoggio_open As tab_appoggio_openDataTable
    
    Private tabletab_ep_nomi_statini As tab_ep_nomi_statiniDataTable
    
    Private tabletab_log As tab_logDataTable
    
    Private tabletab_medals As tab_medalsDataTable
    
    Private tabletab_menu_campo As tab_menu_campoDataTable
    
    Private tabletab_nomi_da_inviare As tab_nomi_da_inviareDataTable
    
    Private tabletab_odt_2013 As tab_odt_2013DataTable
    
    Private tabletab_odt_manuale As tab_odt_manualeDataTable
    
    Private tabletab_risultati As tab_risultatiDataTable
    
    Private tabletab_squadre As tab_squadreDataTable
    
    Private tabletab_sub_statino As tab_sub_statinoDataTable
    
    Private tabledt_criteri As dt_criteriDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tab_classifiche")) Is Nothing) Then
                MyBase.Tables.Add(New tab_classificheDataTable(ds.Tables("tab_classifiche")))
            End If
            If (Not (ds.Tables("tab_tiratori")) Is Nothing) Then
                MyBase.Tables.Add(New tab_tiratoriDataTable(ds.Tables("tab_tiratori")))
            End If
            If (Not (ds.Tables("tab_odt")) Is Nothing) Then
                MyBase.Tables.Add(New tab_odtDataTable(ds.Tables("tab_odt")))
            End If
            If (Not (ds.Tables("tab_num_tiratori_x_naz")) Is Nothing) Then
                MyBase.Tables.Add(New tab_num_tiratori_x_nazDataTable(ds.Tables("tab_num_tiratori_x_naz")))
            End If
            If (Not (ds.Tables("tab_ep_nomi_wifi")) Is Nothing) Then
                MyBase.Tables.Add(New tab_ep_nomi_wifiDataTable(ds.Tables("tab_ep_nomi_wifi")))
            End If
            If (Not (ds.Tables("tab_ep_risultati_wifi")) Is Nothing) Then
                MyBase.Tables.Add(New tab_ep_risultati_wifiDataTable(ds.Tables("tab_ep_risultati_wifi")))
            End If
            If (Not (ds.Tables("dt_gare_ddg")) Is Nothing) Then
                MyBase.Tables.Add(New dt_gare_ddgDataTable(ds.Tables("dt_gare_ddg")))
            End If
            If (Not (ds.Tables("tab_appoggio_open")) Is Nothing) Then
                MyBase.Tables.Add(New tab_appoggio_openDataTable(ds.Tables("tab_appoggio_open")))
            End If
            If (Not (ds.Tables("tab_ep_nomi_statini")) Is Nothing) Then
                MyBase.Tables.Add(New tab_ep_nomi_statiniDataTable(ds.Tables("tab_ep_nomi_statini")))
            End If
            If (Not (ds.Tables("tab_log")) Is Nothing) Then
                MyBase.Tables.Add(New tab_logDataTable(ds.Tables("tab_log")))
            End If
            If (Not (ds.Tables("tab_medals")) Is Nothing) Then
                MyBase.Tables.Add(New tab_medalsDataTable(ds.Tables("tab_medals")))
            End If
            If (Not (ds.Tables("tab_menu_campo")) Is Nothing) Then
                MyBase.Tables.Add(New tab_menu_campoDataTable(ds.Tables("tab_menu_campo")))
            End If
            If (Not (ds.Tables("tab_nomi_da_inviare")) Is Nothing) Then
                MyBase.Tables.Add(New tab_nomi_da_inviareDataTable(ds.Tables("tab_nomi_da_inviare")))
            End If
            If (Not (ds.Tables("tab_odt_2013")) Is Nothing) Then
                MyBase.Tables.Add(New tab_odt_2013DataTable(ds.Tables("tab_odt_2013")))
            End If
            If (Not (ds.Tables("tab_odt_manuale")) Is Nothing) Then
                MyBase.Tables.Add(New tab_odt_manualeDataTable(ds.Tables("tab_odt_manuale")))
            End If
            If (Not (ds.Tables("tab_risultati")) Is Nothing) Then
                MyBase.Tables.Add(New tab_risultatiDataTable(ds.Tables("tab_risultati")))
            End If
            If (Not (ds.Tables("tab_squadre")) Is Nothing) Then
                MyBase.Tables.Add(New tab_squadreDataTable(ds.Tables("tab_squadre")))
            End If
            If (Not (ds.Tables("tab_sub_statino")) Is Nothing) Then
                MyBase.Tables.Add(New tab_sub_statinoDataTable(ds.Tables("tab_sub_statino")))
            End If
            If (Not (ds.Tables("dt_criteri")) Is Nothing) Then
                MyBase.Tables.Add(New dt_criteriDataTable(ds.Tables("dt_criteri")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_classifiche() As tab_classificheDataTable
        Get
            Return Me.tabletab_classifiche
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_tiratori() As tab_tiratoriDataTable
        Get
            Return Me.tabletab_tiratori
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_odt() As tab_odtDataTable
        Get
            Return Me.tabletab_odt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_num_tiratori_x_naz() As tab_num_tiratori_x_nazDataTable
        Get
            Return Me.tabletab_num_tiratori_x_naz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_ep_nomi_wifi() As tab_ep_nomi_wifiDataTable
        Get
            Return Me.tabletab_ep_nomi_wifi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_ep_risultati_wifi() As tab_ep_risultati_wifiDataTable
        Get
            Return Me.tabletab_ep_risultati_wifi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_gare_ddg() As dt_gare_ddgDataTable
        Get
            Return Me.tabledt_gare_ddg
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_appoggio_open() As tab_appoggio_openDataTable
        Get
            Return Me.tabletab_appoggio_open
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_ep_nomi_statini() As tab_ep_nomi_statiniDataTable
        Get
            Return Me.tabletab_ep_nomi_statini
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_log() As tab_logDataTable
        Get
            Return Me.tabletab_log
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_medals() As tab_medalsDataTable
        Get
            Return Me.tabletab_medals
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_menu_campo() As tab_menu_campoDataTable
        Get
            Return Me.tabletab_menu_campo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_nomi_da_inviare() As tab_nomi_da_inviareDataTable
        Get
            Return Me.tabletab_nomi_da_inviare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_odt_2013() As tab_odt_2013DataTable
        Get
            Return Me.tabletab_odt_2013
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_odt_manuale() As tab_odt_manualeDataTable
        Get
            Return Me.tabletab_odt_manuale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_risultati() As tab_risultatiDataTable
        Get
            Return Me.tabletab_risultati
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_squadre() As tab_squadreDataTable
        Get
            Return Me.tabletab_squadre
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_sub_statino() As tab_sub_statinoDataTable
        Get
            Return Me.tabletab_sub_statino
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_criteri() As dt_criteriDataTable
        Get
            Return Me.tabledt_criteri
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_mp = CType(MyBase.Clone,DataSet_mp)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tab_classifiche")) Is Nothing) Then
                MyBase.Tables.Add(New tab_classificheDataTable(ds.Tables("tab_classifiche")))
            End If
            If (Not (ds.Tables("tab_tiratori")) Is Nothing) Then
                MyBase.Tables.Add(New tab_tiratoriDataTable(ds.Tables("tab_tiratori")))
            End If
            If (Not (ds.Tables("tab_odt")) Is Nothing) Then
                MyBase.Tables.Add(New tab_odtDataTable(ds.Tables("tab_odt")))
            End If
            If (Not (ds.Tables("tab_num_tiratori_x_naz")) Is Nothing) Then
                MyBase.Tables.Add(New tab_num_tiratori_x_nazDataTable(ds.Tables("tab_num_tiratori_x_naz")))
            End If
            If (Not (ds.Tables("tab_ep_nomi_wifi")) Is Nothing) Then
                MyBase.Tables.Add(New tab_ep_nomi_wifiDataTable(ds.Tables("tab_ep_nomi_wifi")))
            End If
            If (Not (ds.Tables("tab_ep_risultati_wifi")) Is Nothing) Then
                MyBase.Tables.Add(New tab_ep_risultati_wifiDataTable(ds.Tables("tab_ep_risultati_wifi")))
            End If
            If (Not (ds.Tables("dt_gare_ddg")) Is Nothing) Then
                MyBase.Tables.Add(New dt_gare_ddgDataTable(ds.Tables("dt_gare_ddg")))
            End If
            If (Not (ds.Tables("tab_appoggio_open")) Is Nothing) Then
                MyBase.Tables.Add(New tab_appoggio_openDataTable(ds.Tables("tab_appoggio_open")))
            End If
            If (Not (ds.Tables("tab_ep_nomi_statini")) Is Nothing) Then
                MyBase.Tables.Add(New tab_ep_nomi_statiniDataTable(ds.Tables("tab_ep_nomi_statini")))
            End If
            If (Not (ds.Tables("tab_log")) Is Nothing) Then
                MyBase.Tables.Add(New tab_logDataTable(ds.Tables("tab_log")))
            End If
            If (Not (ds.Tables("tab_medals")) Is Nothing) Then
                MyBase.Tables.Add(New tab_medalsDataTable(ds.Tables("tab_medals")))
            End If
            If (Not (ds.Tables("tab_menu_campo")) Is Nothing) Then
                MyBase.Tables.Add(New tab_menu_campoDataTable(ds.Tables("tab_menu_campo")))
            End If
            If (Not (ds.Tables("tab_nomi_da_inviare")) Is Nothing) Then
                MyBase.Tables.Add(New tab_nomi_da_inviareDataTable(ds.Tables("tab_nomi_da_inviare")))
            End If
            If (Not (ds.Tables("tab_odt_2013")) Is Nothing) Then
                MyBase.Tables.Add(New tab_odt_2013DataTable(ds.Tables("tab_odt_2013")))
            End If
            If (Not (ds.Tables("tab_odt_manuale")) Is Nothing) Then
                MyBase.Tables.Add(New tab_odt_manualeDataTable(ds.Tables("tab_odt_manuale")))
            End If
            If (Not (ds.Tables("tab_risultati")) Is Nothing) Then
                MyBase.Tables.Add(New tab_risultatiDataTable(ds.Tables("tab_risultati")))
            End If
            If (Not (ds.Tables("tab_squadre")) Is Nothing) Then
                MyBase.Tables.Add(New tab_squadreDataTable(ds.Tables("tab_squadre")))
            End If
            If (Not (ds.Tables("tab_sub_statino")) Is Nothing) Then
                MyBase.Tables.Add(New tab_sub_statinoDataTable(ds.Tables("tab_sub_statino")))
            End If
            If (Not (ds.Tables("dt_criteri")) Is Nothing) Then
                MyBase.Tables.Add(New dt_criteriDataTable(ds.Tables("dt_criteri")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletab_classifiche = CType(MyBase.Tables("tab_classifiche"),tab_classificheDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_classifiche) Is Nothing) Then
                Me.tabletab_classifiche.InitVars
            End If
        End If
        Me.tabletab_tiratori = CType(MyBase.Tables("tab_tiratori"),tab_tiratoriDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_tiratori) Is Nothing) Then
                Me.tabletab_tiratori.InitVars
            End If
        End If
        Me.tabletab_odt = CType(MyBase.Tables("tab_odt"),tab_odtDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_odt) Is Nothing) Then
                Me.tabletab_odt.InitVars
            End If
        End If
        Me.tabletab_num_tiratori_x_naz = CType(MyBase.Tables("tab_num_tiratori_x_naz"),tab_num_tiratori_x_nazDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_num_tiratori_x_naz) Is Nothing) Then
                Me.tabletab_num_tiratori_x_naz.InitVars
            End If
        End If
        Me.tabletab_ep_nomi_wifi = CType(MyBase.Tables("tab_ep_nomi_wifi"),tab_ep_nomi_wifiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_ep_nomi_wifi) Is Nothing) Then
                Me.tabletab_ep_nomi_wifi.InitVars
            End If
        End If
        Me.tabletab_ep_risultati_wifi = CType(MyBase.Tables("tab_ep_risultati_wifi"),tab_ep_risultati_wifiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_ep_risultati_wifi) Is Nothing) Then
                Me.tabletab_ep_risultati_wifi.InitVars
            End If
        End If
        Me.tabledt_gare_ddg = CType(MyBase.Tables("dt_gare_ddg"),dt_gare_ddgDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_gare_ddg) Is Nothing) Then
                Me.tabledt_gare_ddg.InitVars
            End If
        End If
        Me.tabletab_appoggio_open = CType(MyBase.Tables("tab_appoggio_open"),tab_appoggio_openDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_appoggio_open) Is Nothing) Then
                Me.tabletab_appoggio_open.InitVars
            End If
        End If
        Me.tabletab_ep_nomi_statini = CType(MyBase.Tables("tab_ep_nomi_statini"),tab_ep_nomi_statiniDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_ep_nomi_statini) Is Nothing) Then
                Me.tabletab_ep_nomi_statini.InitVars
            End If
        End If
        Me.tabletab_log = CType(MyBase.Tables("tab_log"),tab_logDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_log) Is Nothing) Then
                Me.tabletab_log.InitVars
            End If
        End If
        Me.tabletab_medals = CType(MyBase.Tables("tab_medals"),tab_medalsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_medals) Is Nothing) Then
                Me.tabletab_medals.InitVars
            End If
        End If
        Me.tabletab_menu_campo = CType(MyBase.Tables("tab_menu_campo"),tab_menu_campoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_menu_campo) Is Nothing) Then
                Me.tabletab_menu_campo.InitVars
            End If
        End If
        Me.tabletab_nomi_da_inviare = CType(MyBase.Tables("tab_nomi_da_inviare"),tab_nomi_da_inviareDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_nomi_da_inviare) Is Nothing) Then
                Me.tabletab_nomi_da_inviare.InitVars
            End If
        End If
        Me.tabletab_odt_2013 = CType(MyBase.Tables("tab_odt_2013"),tab_odt_2013DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_odt_2013) Is Nothing) Then
                Me.tabletab_odt_2013.InitVars
            End If
        End If
        Me.tabletab_odt_manuale = CType(MyBase.Tables("tab_odt_manuale"),tab_odt_manualeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_odt_manuale) Is Nothing) Then
                Me.tabletab_odt_manuale.InitVars
            End If
        End If
        Me.tabletab_risultati = CType(MyBase.Tables("tab_risultati"),tab_risultatiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_risultati) Is Nothing) Then
                Me.tabletab_risultati.InitVars
            End If
        End If
        Me.tabletab_squadre = CType(MyBase.Tables("tab_squadre"),tab_squadreDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_squadre) Is Nothing) Then
                Me.tabletab_squadre.InitVars
            End If
        End If
        Me.tabletab_sub_statino = CType(MyBase.Tables("tab_sub_statino"),tab_sub_statinoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_sub_statino) Is Nothing) Then
                Me.tabletab_sub_statino.InitVars
            End If
        End If
        Me.tabledt_criteri = CType(MyBase.Tables("dt_criteri"),dt_criteriDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_criteri) Is Nothing) Then
                Me.tabledt_criteri.InitVars
            End If
        End If
    End Sub
    
End Class
