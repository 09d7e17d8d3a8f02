Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_izvj_mat_ProdaniArtikli"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_izvj_mat_ProdaniArtikli
    Inherits Global.System.Data.DataSet
    
    Private tabledt_izvj_mat_ProdaniArtikli_PICE As dt_izvj_mat_ProdaniArtikli_PICEDataTable
    
    Private tabledt_izvj_mat_ProdaniArtikli_HRANA As dt_izvj_mat_ProdaniArtikli_HRANADataTable
    
    Private tabledt_izvj_mat_ProdaniArtikli_OSTALO As dt_izvj_mat_ProdaniArtikli_OSTALODataTable
    
    Private tabledt_izvj_mat_RekPoreza_PICE As dt_izvj_mat_RekPoreza_PICEDataTable
    
    Private tabledt_izvj_mat_RekPoreza_OSTALO As dt_izvj_mat_RekPoreza_OSTALODataTable
    
    Private tabledt_izvj_mat_RekPoreza_HRANA As dt_izvj_mat_RekPoreza_HRANADataTable
    
    Private tabledt_izvj_mat_RekPoreza_UKUPNO As dt_izvj_mat_RekPoreza_UKUPNODataTable
    
    Private tabledt_rekap_poreza_ukupno As dt_rekap_poreza_ukupnoDataTable
    
    Private tabledt_izvj_mat_ProdaniArtikli_TRGOVINA As dt_izvj_mat_ProdaniArtikli_TRGOVINADataTable
    
    Private tabledt_izvj_mat_RekPoreza_TRGOVINA As dt_izvj_mat_RekPoreza_TRGOVINADataTable
    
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
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_PICE")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_PICEDataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_PICE")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_HRANA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_HRANADataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_HRANA")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_OSTALO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_OSTALODataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_OSTALO")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_PICE")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_PICEDataTable(ds.Tables("dt_izvj_mat_RekPoreza_PICE")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_OSTALO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_OSTALODataTable(ds.Tables("dt_izvj_mat_RekPoreza_OSTALO")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_HRANA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_HRANADataTable(ds.Tables("dt_izvj_mat_RekPoreza_HRANA")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_UKUPNO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_UKUPNODataTable(ds.Tables("dt_izvj_mat_RekPoreza_UKUPNO")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_TRGOVINA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_TRGOVINADataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_TRGOVINA")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_TRGOVINA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_TRGOVINADataTable(ds.Tables("dt_izvj_mat_RekPoreza_TRGOVINA")))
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
    Public ReadOnly Property dt_izvj_mat_ProdaniArtikli_PICE() As dt_izvj_mat_ProdaniArtikli_PICEDataTable
        Get
            Return Me.tabledt_izvj_mat_ProdaniArtikli_PICE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_ProdaniArtikli_HRANA() As dt_izvj_mat_ProdaniArtikli_HRANADataTable
        Get
            Return Me.tabledt_izvj_mat_ProdaniArtikli_HRANA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_ProdaniArtikli_OSTALO() As dt_izvj_mat_ProdaniArtikli_OSTALODataTable
        Get
            Return Me.tabledt_izvj_mat_ProdaniArtikli_OSTALO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_RekPoreza_PICE() As dt_izvj_mat_RekPoreza_PICEDataTable
        Get
            Return Me.tabledt_izvj_mat_RekPoreza_PICE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_RekPoreza_OSTALO() As dt_izvj_mat_RekPoreza_OSTALODataTable
        Get
            Return Me.tabledt_izvj_mat_RekPoreza_OSTALO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_RekPoreza_HRANA() As dt_izvj_mat_RekPoreza_HRANADataTable
        Get
            Return Me.tabledt_izvj_mat_RekPoreza_HRANA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_RekPoreza_UKUPNO() As dt_izvj_mat_RekPoreza_UKUPNODataTable
        Get
            Return Me.tabledt_izvj_mat_RekPoreza_UKUPNO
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
    Public ReadOnly Property dt_izvj_mat_ProdaniArtikli_TRGOVINA() As dt_izvj_mat_ProdaniArtikli_TRGOVINADataTable
        Get
            Return Me.tabledt_izvj_mat_ProdaniArtikli_TRGOVINA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_mat_RekPoreza_TRGOVINA() As dt_izvj_mat_RekPoreza_TRGOVINADataTable
        Get
            Return Me.tabledt_izvj_mat_RekPoreza_TRGOVINA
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
        Dim cln As ds_izvj_mat_ProdaniArtikli = CType(MyBase.Clone,ds_izvj_mat_ProdaniArtikli)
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
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_PICE")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_PICEDataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_PICE")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_HRANA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_HRANADataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_HRANA")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_OSTALO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_OSTALODataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_OSTALO")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_PICE")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_PICEDataTable(ds.Tables("dt_izvj_mat_RekPoreza_PICE")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_OSTALO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_OSTALODataTable(ds.Tables("dt_izvj_mat_RekPoreza_OSTALO")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_HRANA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_HRANADataTable(ds.Tables("dt_izvj_mat_RekPoreza_HRANA")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_UKUPNO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_UKUPNODataTable(ds.Tables("dt_izvj_mat_RekPoreza_UKUPNO")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_ProdaniArtikli_TRGOVINA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_ProdaniArtikli_TRGOVINADataTable(ds.Tables("dt_izvj_mat_ProdaniArtikli_TRGOVINA")))
            End If
            If (Not (ds.Tables("dt_izvj_mat_RekPoreza_TRGOVINA")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_mat_RekPoreza_TRGOVINADataTable(ds.Tables("dt_izvj_mat_RekPoreza_TRGOVINA")))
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
        Me.tabledt_izvj_mat_ProdaniArtikli_PICE = CType(MyBase.Tables("dt_izvj_mat_ProdaniArtikli_PICE"),dt_izvj_mat_ProdaniArtikli_PICEDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_ProdaniArtikli_PICE) Is Nothing) Then
                Me.tabledt_izvj_mat_ProdaniArtikli_PICE.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_ProdaniArtikli_HRANA = CType(MyBase.Tables("dt_izvj_mat_ProdaniArtikli_HRANA"),dt_izvj_mat_ProdaniArtikli_HRANADataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_ProdaniArtikli_HRANA) Is Nothing) Then
                Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_ProdaniArtikli_OSTALO = CType(MyBase.Tables("dt_izvj_mat_ProdaniArtikli_OSTALO"),dt_izvj_mat_ProdaniArtikli_OSTALODataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_ProdaniArtikli_OSTALO) Is Nothing) Then
                Me.tabledt_izvj_mat_ProdaniArtikli_OSTALO.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_RekPoreza_PICE = CType(MyBase.Tables("dt_izvj_mat_RekPoreza_PICE"),dt_izvj_mat_RekPoreza_PICEDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_RekPoreza_PICE) Is Nothing) Then
                Me.tabledt_izvj_mat_RekPoreza_PICE.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_RekPoreza_OSTALO = CType(MyBase.Tables("dt_izvj_mat_RekPoreza_OSTALO"),dt_izvj_mat_RekPoreza_OSTALODataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_RekPoreza_OSTALO) Is Nothing) Then
                Me.tabledt_izvj_mat_RekPoreza_OSTALO.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_RekPoreza_HRANA = CType(MyBase.Tables("dt_izvj_mat_RekPoreza_HRANA"),dt_izvj_mat_RekPoreza_HRANADataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_RekPoreza_HRANA) Is Nothing) Then
                Me.tabledt_izvj_mat_RekPoreza_HRANA.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_RekPoreza_UKUPNO = CType(MyBase.Tables("dt_izvj_mat_RekPoreza_UKUPNO"),dt_izvj_mat_RekPoreza_UKUPNODataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_RekPoreza_UKUPNO) Is Nothing) Then
                Me.tabledt_izvj_mat_RekPoreza_UKUPNO.InitVars
            End If
        End If
        Me.tabledt_rekap_poreza_ukupno = CType(MyBase.Tables("dt_rekap_poreza_ukupno"),dt_rekap_poreza_ukupnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_rekap_poreza_ukupno) Is Nothing) Then
                Me.tabledt_rekap_poreza_ukupno.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_ProdaniArtikli_TRGOVINA = CType(MyBase.Tables("dt_izvj_mat_ProdaniArtikli_TRGOVINA"),dt_izvj_mat_ProdaniArtikli_TRGOVINADataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_ProdaniArtikli_TRGOVINA) Is Nothing) Then
                Me.tabledt_izvj_mat_ProdaniArtikli_TRGOVINA.InitVars
            End If
        End If
        Me.tabledt_izvj_mat_RekPoreza_TRGOVINA = CType(MyBase.Tables("dt_izvj_mat_RekPoreza_TRGOVINA"),dt_izvj_mat_RekPoreza_TRGOVINADataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_mat_RekPoreza_TRGOVINA) Is Nothing) Then
                Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_izvj_mat_ProdaniArtikli"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_izvj_mat_ProdaniArtikli.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_izvj_mat_ProdaniArtikli_PICE = New dt_izvj_mat_ProdaniArtikli_PICEDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_ProdaniArtikli_PICE)
        Me.tabledt_izvj_mat_ProdaniArtikli_HRANA = New dt_izvj_mat_ProdaniArtikli_HRANADataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA)
        Me.tabledt_izvj_mat_ProdaniArtikli_OSTALO = New dt_izvj_mat_ProdaniArtikli_OSTALODataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_ProdaniArtikli_OSTALO)
        Me.tabledt_izvj_mat_RekPoreza_PICE = New dt_izvj_mat_RekPoreza_PICEDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_RekPoreza_PICE)
        Me.tabledt_izvj_mat_RekPoreza_OSTALO = New dt_izvj_mat_RekPoreza_OSTALODataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_RekPoreza_OSTALO)
        Me.tabledt_izvj_mat_RekPoreza_HRANA = New dt_izvj_mat_RekPoreza_HRANADataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_RekPoreza_HRANA)
        Me.tabledt_izvj_mat_RekPoreza_UKUPNO = New dt_izvj_mat_RekPoreza_UKUPNODataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_RekPoreza_UKUPNO)
        Me.tabledt_rekap_poreza_ukupno = New dt_rekap_poreza_ukupnoDataTable()
        MyBase.Tables.Add(Me.tabledt_rekap_poreza_ukupno)
        Me.tabledt_izvj_mat_ProdaniArtikli_TRGOVINA = New dt_izvj_mat_ProdaniArtikli_TRGOVINADataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_ProdaniArtikli_TRGOVINA)
        Me.tabledt_izvj_mat_RekPoreza_TRGOVINA = New dt_izvj_mat_RekPoreza_TRGOVINADataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_mat_ProdaniArtikli_PICE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_mat_ProdaniArtikli_HRANA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_mat_ProdaniArtikli_OSTALO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_mat_RekPoreza_PICE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_mat_RekPoreza_OSTALO() As Boolean
        Return false
    End Function
    
End Class
