<System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("ds_izvj_fin_Promet_Napojnice_Zbirno"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_izvj_fin_Promet_Napojnice_Zbirno
    Inherits Global.System.Data.DataSet
    
    Private tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL As dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable
    
    Private tabledt_izvj_fin_Detaljno_konobariPlacanja As dt_izvj_fin_Detaljno_konobariPlacanjaDataTable
    
    Private tabledt_izvj_fin_Detaljno_konobari As dt_izvj_fin_Detaljno_konobariDataTable
    
    Private tabledt_izvj_fin_DetaljnoDet_nacini_placanja As dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable
    
    Private tabledt_rekap_poreza_ukupno As dt_rekap_poreza_ukupnoDataTable
    
    Private tabledt_Napojnice_NaciniPlacanjaKonobari As dt_Napojnice_NaciniPlacanjaKonobariDataTable
    
    Private tabledt_Napojnice_Konobari As dt_Napojnice_KonobariDataTable
    
    Private tabledt_Napojnice_NaciniPlacanja_Osnovno As dt_Napojnice_NaciniPlacanja_OsnovnoDataTable
    
    Private tabledt_Napojnice_NaciniPlacanja_Sys As dt_Napojnice_NaciniPlacanja_SysDataTable
    
    Private tabledt_Napojnice_NaciniPlacanjaKonobari1 As dt_Napojnice_NaciniPlacanjaKonobari1DataTable
    
    Private tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable
    
    Private tabledt_PrometNapojnice_Full_Konobari As dt_PrometNapojnice_Full_KonobariDataTable
    
    Private tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys As dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable
    
    Private tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable
    
    Private tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable
    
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
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable(ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_konobariPlacanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_konobariPlacanjaDataTable(ds.Tables("dt_izvj_fin_Detaljno_konobariPlacanja")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_konobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_konobariDataTable(ds.Tables("dt_izvj_fin_Detaljno_konobari")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanjaKonobariDataTable(ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari")))
            End If
            If (Not (ds.Tables("dt_Napojnice_Konobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_KonobariDataTable(ds.Tables("dt_Napojnice_Konobari")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanja_Osnovno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanja_OsnovnoDataTable(ds.Tables("dt_Napojnice_NaciniPlacanja_Osnovno")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanja_SysDataTable(ds.Tables("dt_Napojnice_NaciniPlacanja_Sys")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari1")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanjaKonobari1DataTable(ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari1")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable(ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_Konobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_KonobariDataTable(ds.Tables("dt_PrometNapojnice_Full_Konobari")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable(ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Sys")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable(ds.Tables("dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable(ds.Tables("ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")))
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
    Public ReadOnly Property dt_izvj_fin_Detaljno_rek_poreza_TOTAL() As dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_Detaljno_konobariPlacanja() As dt_izvj_fin_Detaljno_konobariPlacanjaDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_konobariPlacanja
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_Detaljno_konobari() As dt_izvj_fin_Detaljno_konobariDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_konobari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_DetaljnoDet_nacini_placanja() As dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable
        Get
            Return Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_rekap_poreza_ukupno() As dt_rekap_poreza_ukupnoDataTable
        Get
            Return Me.tabledt_rekap_poreza_ukupno
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Napojnice_NaciniPlacanjaKonobari() As dt_Napojnice_NaciniPlacanjaKonobariDataTable
        Get
            Return Me.tabledt_Napojnice_NaciniPlacanjaKonobari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Napojnice_Konobari() As dt_Napojnice_KonobariDataTable
        Get
            Return Me.tabledt_Napojnice_Konobari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Napojnice_NaciniPlacanja_Osnovno() As dt_Napojnice_NaciniPlacanja_OsnovnoDataTable
        Get
            Return Me.tabledt_Napojnice_NaciniPlacanja_Osnovno
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Napojnice_NaciniPlacanja_Sys() As dt_Napojnice_NaciniPlacanja_SysDataTable
        Get
            Return Me.tabledt_Napojnice_NaciniPlacanja_Sys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_Napojnice_NaciniPlacanjaKonobari1() As dt_Napojnice_NaciniPlacanjaKonobari1DataTable
        Get
            Return Me.tabledt_Napojnice_NaciniPlacanjaKonobari1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno() As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable
        Get
            Return Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_PrometNapojnice_Full_Konobari() As dt_PrometNapojnice_Full_KonobariDataTable
        Get
            Return Me.tabledt_PrometNapojnice_Full_Konobari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_PrometNapojnice_Full_NaciniPlacanja_Sys() As dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable
        Get
            Return Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys() As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable
        Get
            Return Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys() As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable
        Get
            Return Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys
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
        Dim cln As ds_izvj_fin_Promet_Napojnice_Zbirno = CType(MyBase.Clone,ds_izvj_fin_Promet_Napojnice_Zbirno)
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
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable(ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_konobariPlacanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_konobariPlacanjaDataTable(ds.Tables("dt_izvj_fin_Detaljno_konobariPlacanja")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_konobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_konobariDataTable(ds.Tables("dt_izvj_fin_Detaljno_konobari")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanjaKonobariDataTable(ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari")))
            End If
            If (Not (ds.Tables("dt_Napojnice_Konobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_KonobariDataTable(ds.Tables("dt_Napojnice_Konobari")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanja_Osnovno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanja_OsnovnoDataTable(ds.Tables("dt_Napojnice_NaciniPlacanja_Osnovno")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanja_SysDataTable(ds.Tables("dt_Napojnice_NaciniPlacanja_Sys")))
            End If
            If (Not (ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari1")) Is Nothing) Then
                MyBase.Tables.Add(New dt_Napojnice_NaciniPlacanjaKonobari1DataTable(ds.Tables("dt_Napojnice_NaciniPlacanjaKonobari1")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable(ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_Konobari")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_KonobariDataTable(ds.Tables("dt_PrometNapojnice_Full_Konobari")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable(ds.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Sys")))
            End If
            If (Not (ds.Tables("dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable(ds.Tables("dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable(ds.Tables("ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys")))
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
    
End Class
