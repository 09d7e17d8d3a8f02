'------------------------------------------------------------------------------
' ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima: the members of the typed DataSet (System.Data.Design.TypedDataSetGenerator
' pattern) that none of its pieces holds, written as the generator writes them for the other
' tables of this dataset and its siblings; the columns are those of each table's own pieces.
' Pieces: ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.PaymentRows.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.DailyAndDailyTax.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.DailyTaxAndPayments.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.PaymentsAndSysPayments.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.SysAndDetailPayments.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.DetailPaymentsTable.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.MainPaymentsTaxSummary.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.TaxSummaryAndDetail.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.TaxDetailDailyRow.Designer.vb, ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.Designer.vb
'------------------------------------------------------------------------------

Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima
    Inherits Global.System.Data.DataSet

    Private tabledt_izvj_DnevniPrometPoDanima_RekPor As dt_izvj_DnevniPrometPoDanima_RekPorDataTable

    Private tabledt_izvj_fin_Detaljno_nacini_placanja As dt_izvj_fin_Detaljno_nacini_placanjaDataTable

    Private tabledt_izvj_fin_Detaljno_nacini_placanja_sys As dt_izvj_fin_Detaljno_nacini_placanja_sysDataTable

    Private tabledt_izvj_fin_DetaljnoDet_nacini_placanja As dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable

    Private tabledt_izvj_DnevniPrometPoDanima As dt_izvj_DnevniPrometPoDanimaDataTable

    Private tabledt_izvj_fin_Main_nacini_placanja As dt_izvj_fin_Main_nacini_placanjaDataTable

    Private tabledt_rekap_poreza_ukupno As dt_rekap_poreza_ukupnoDataTable

    Private tabledt_izvj_fin_rek_poreza_DETALJNO As dt_izvj_fin_rek_poreza_DETALJNODataTable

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
            If (Not (ds.Tables("dt_izvj_DnevniPrometPoDanima_RekPor")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_DnevniPrometPoDanima_RekPorDataTable(ds.Tables("dt_izvj_DnevniPrometPoDanima_RekPor")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja_sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_nacini_placanja_sysDataTable(ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja_sys")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_izvj_DnevniPrometPoDanima")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_DnevniPrometPoDanimaDataTable(ds.Tables("dt_izvj_DnevniPrometPoDanima")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Main_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Main_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_Main_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_rek_poreza_DETALJNO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_rek_poreza_DETALJNODataTable(ds.Tables("dt_izvj_fin_rek_poreza_DETALJNO")))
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
    Public ReadOnly Property dt_izvj_DnevniPrometPoDanima_RekPor() As dt_izvj_DnevniPrometPoDanima_RekPorDataTable
        Get
            Return Me.tabledt_izvj_DnevniPrometPoDanima_RekPor
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_Detaljno_nacini_placanja() As dt_izvj_fin_Detaljno_nacini_placanjaDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_nacini_placanja
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_Detaljno_nacini_placanja_sys() As dt_izvj_fin_Detaljno_nacini_placanja_sysDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_nacini_placanja_sys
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
    Public ReadOnly Property dt_izvj_DnevniPrometPoDanima() As dt_izvj_DnevniPrometPoDanimaDataTable
        Get
            Return Me.tabledt_izvj_DnevniPrometPoDanima
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_Main_nacini_placanja() As dt_izvj_fin_Main_nacini_placanjaDataTable
        Get
            Return Me.tabledt_izvj_fin_Main_nacini_placanja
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
    Public ReadOnly Property dt_izvj_fin_rek_poreza_DETALJNO() As dt_izvj_fin_rek_poreza_DETALJNODataTable
        Get
            Return Me.tabledt_izvj_fin_rek_poreza_DETALJNO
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
        Dim cln As ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima = CType(MyBase.Clone,ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima)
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
            If (Not (ds.Tables("dt_izvj_DnevniPrometPoDanima_RekPor")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_DnevniPrometPoDanima_RekPorDataTable(ds.Tables("dt_izvj_DnevniPrometPoDanima_RekPor")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja_sys")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_nacini_placanja_sysDataTable(ds.Tables("dt_izvj_fin_Detaljno_nacini_placanja_sys")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_izvj_DnevniPrometPoDanima")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_DnevniPrometPoDanimaDataTable(ds.Tables("dt_izvj_DnevniPrometPoDanima")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Main_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Main_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_Main_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_rek_poreza_DETALJNO")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_rek_poreza_DETALJNODataTable(ds.Tables("dt_izvj_fin_rek_poreza_DETALJNO")))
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
        Me.tabledt_izvj_DnevniPrometPoDanima_RekPor = CType(MyBase.Tables("dt_izvj_DnevniPrometPoDanima_RekPor"),dt_izvj_DnevniPrometPoDanima_RekPorDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_DnevniPrometPoDanima_RekPor) Is Nothing) Then
                Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Detaljno_nacini_placanja = CType(MyBase.Tables("dt_izvj_fin_Detaljno_nacini_placanja"),dt_izvj_fin_Detaljno_nacini_placanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_nacini_placanja) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_nacini_placanja.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Detaljno_nacini_placanja_sys = CType(MyBase.Tables("dt_izvj_fin_Detaljno_nacini_placanja_sys"),dt_izvj_fin_Detaljno_nacini_placanja_sysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_nacini_placanja_sys) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_nacini_placanja_sys.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja = CType(MyBase.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja"),dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja) Is Nothing) Then
                Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.InitVars
            End If
        End If
        Me.tabledt_izvj_DnevniPrometPoDanima = CType(MyBase.Tables("dt_izvj_DnevniPrometPoDanima"),dt_izvj_DnevniPrometPoDanimaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_DnevniPrometPoDanima) Is Nothing) Then
                Me.tabledt_izvj_DnevniPrometPoDanima.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Main_nacini_placanja = CType(MyBase.Tables("dt_izvj_fin_Main_nacini_placanja"),dt_izvj_fin_Main_nacini_placanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Main_nacini_placanja) Is Nothing) Then
                Me.tabledt_izvj_fin_Main_nacini_placanja.InitVars
            End If
        End If
        Me.tabledt_rekap_poreza_ukupno = CType(MyBase.Tables("dt_rekap_poreza_ukupno"),dt_rekap_poreza_ukupnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_rekap_poreza_ukupno) Is Nothing) Then
                Me.tabledt_rekap_poreza_ukupno.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_rek_poreza_DETALJNO = CType(MyBase.Tables("dt_izvj_fin_rek_poreza_DETALJNO"),dt_izvj_fin_rek_poreza_DETALJNODataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_rek_poreza_DETALJNO) Is Nothing) Then
                Me.tabledt_izvj_fin_rek_poreza_DETALJNO.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_izvj_DnevniPrometPoDanima_RekPor = New dt_izvj_DnevniPrometPoDanima_RekPorDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor)
        Me.tabledt_izvj_fin_Detaljno_nacini_placanja = New dt_izvj_fin_Detaljno_nacini_placanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_nacini_placanja)
        Me.tabledt_izvj_fin_Detaljno_nacini_placanja_sys = New dt_izvj_fin_Detaljno_nacini_placanja_sysDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_nacini_placanja_sys)
        Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja = New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja)
        Me.tabledt_izvj_DnevniPrometPoDanima = New dt_izvj_DnevniPrometPoDanimaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_DnevniPrometPoDanima)
        Me.tabledt_izvj_fin_Main_nacini_placanja = New dt_izvj_fin_Main_nacini_placanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Main_nacini_placanja)
        Me.tabledt_rekap_poreza_ukupno = New dt_rekap_poreza_ukupnoDataTable()
        MyBase.Tables.Add(Me.tabledt_rekap_poreza_ukupno)
        Me.tabledt_izvj_fin_rek_poreza_DETALJNO = New dt_izvj_fin_rek_poreza_DETALJNODataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_rek_poreza_DETALJNO)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_DnevniPrometPoDanima_RekPor() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_nacini_placanja() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_nacini_placanja_sys() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_DetaljnoDet_nacini_placanja() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_DnevniPrometPoDanima() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Main_nacini_placanja() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_rekap_poreza_ukupno() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_rek_poreza_DETALJNO() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_DnevniPrometPoDanima_RekPorRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_DnevniPrometPoDanima_RekPorRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Detaljno_nacini_placanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_nacini_placanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Detaljno_nacini_placanja_sysRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_nacini_placanja_sysRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_DnevniPrometPoDanimaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_DnevniPrometPoDanimaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Main_nacini_placanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Main_nacini_placanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_rekap_poreza_ukupnoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_rekap_poreza_ukupnoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_rek_poreza_DETALJNORowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_rek_poreza_DETALJNORowChangeEvent)

    Partial Public Class dt_izvj_DnevniPrometPoDanima_RekPorRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_DnevniPrometPoDanima_RekPor = CType(Me.Table,dt_izvj_DnevniPrometPoDanima_RekPorDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_DnevniPrometPoDanima_RekPor' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OSNOVICA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.OSNOVICAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICA' in table 'dt_izvj_DnevniPrometPoDanima_RekPor' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.OSNOVICAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PDVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_DnevniPrometPoDanima_RekPor' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PNPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_DnevniPrometPoDanima_RekPor' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_DnevniPrometPoDanima_RekPor' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_DnevniPrometPoDanima_RekP"& _ 
                            "or' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_izvj_DnevniPrometPoDanima_RekPor' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_izvj_DnevniPrometPoDanima_RekP"& _ 
                            "or' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_DnevniPrometPoDanima_RekPor'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_DnevniPrometPoDanima_RekPor'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima_RekPor.gpnp_id_fkColumn)
        End Function
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_DnevniPrometPoDanima_RekPorRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_DnevniPrometPoDanima_RekPorRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_DnevniPrometPoDanima_RekPorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_DnevniPrometPoDanima_RekPorRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_nacini_placanjaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_nacini_placanjaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_nacini_placanjaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_nacini_placanjaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_nacini_placanja_sysRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_nacini_placanja_sysRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_nacini_placanja_sysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_nacini_placanja_sysRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class dt_izvj_fin_DetaljnoDet_nacini_placanjaRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROVIZIJANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.PROVIZIJAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROVIZIJANull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.PROVIZIJAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_kar_provizijaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_kar_provizijaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_kar_provizijaNull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_kar_provizijaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_category_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_category_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_category_fkNull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_category_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.sypl_name_longColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_DetaljnoDet_nacini_placanjaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_DetaljnoDet_nacini_placanjaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_DetaljnoDet_nacini_placanjaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class dt_izvj_DnevniPrometPoDanimaRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBR_RACUNANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.BR_RACUNAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBR_RACUNANull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.BR_RACUNAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPLACANJE_NAMENull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_NAMEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPLACANJE_NAMENull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPLACANJE_TOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPLACANJE_TOTALNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PDV_IDNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_IDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PDV_IDNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_IDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PDV_PostotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_PostotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PDV_PostotakNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_PostotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PDV_NameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PDV_NameNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PNP_IDNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_IDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PNP_IDNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_IDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PNP_PostotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_PostotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PNP_PostotakNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_PostotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PNP_NameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PNP_NameNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_OsnovicaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_OsnovicaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_OsnovicaNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_OsnovicaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PDVNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_PNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_PNPNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPorez_UkupnoNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_UkupnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPorez_UkupnoNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_UkupnoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_DnevniPrometPoDanimaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_DnevniPrometPoDanimaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_DnevniPrometPoDanimaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_DnevniPrometPoDanimaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dt_izvj_fin_Main_nacini_placanjaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_fin_Main_nacini_placanjaRow)

        Private columnnp_id_pk As Global.System.Data.DataColumn

        Private columnTOTAL As Global.System.Data.DataColumn

        Private columnPDV As Global.System.Data.DataColumn

        Private columnPNP As Global.System.Data.DataColumn

        Private columnPROVIZIJA As Global.System.Data.DataColumn

        Private columnnp_name As Global.System.Data.DataColumn

        Private columnnp_kar_provizija As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_izvj_fin_Main_nacini_placanja"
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
        Public ReadOnly Property np_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_id_pk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PDVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPDV
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PNPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPNP
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROVIZIJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROVIZIJA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property np_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property np_kar_provizijaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_kar_provizija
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_izvj_fin_Main_nacini_placanjaRow
            Get
                Return CType(Me.Rows(index),dt_izvj_fin_Main_nacini_placanjaRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_Main_nacini_placanjaRowChanging As dt_izvj_fin_Main_nacini_placanjaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_Main_nacini_placanjaRowChanged As dt_izvj_fin_Main_nacini_placanjaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_Main_nacini_placanjaRowDeleting As dt_izvj_fin_Main_nacini_placanjaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_Main_nacini_placanjaRowDeleted As dt_izvj_fin_Main_nacini_placanjaRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_izvj_fin_Main_nacini_placanjaRow(ByVal row As dt_izvj_fin_Main_nacini_placanjaRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_izvj_fin_Main_nacini_placanjaRow(ByVal np_id_pk As Integer, ByVal TOTAL As Double, ByVal PDV As Double, ByVal PNP As Double, ByVal PROVIZIJA As Double, ByVal np_name As String, ByVal np_kar_provizija As Double) As dt_izvj_fin_Main_nacini_placanjaRow
            Dim rowdt_izvj_fin_Main_nacini_placanjaRow As dt_izvj_fin_Main_nacini_placanjaRow = CType(Me.NewRow,dt_izvj_fin_Main_nacini_placanjaRow)
            Dim columnValuesArray() As Object = New Object() {np_id_pk, TOTAL, PDV, PNP, PROVIZIJA, np_name, np_kar_provizija}
            rowdt_izvj_fin_Main_nacini_placanjaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_izvj_fin_Main_nacini_placanjaRow)
            Return rowdt_izvj_fin_Main_nacini_placanjaRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_izvj_fin_Main_nacini_placanjaDataTable = CType(MyBase.Clone,dt_izvj_fin_Main_nacini_placanjaDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_izvj_fin_Main_nacini_placanjaDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnp_id_pk = MyBase.Columns("np_id_pk")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnPDV = MyBase.Columns("PDV")
            Me.columnPNP = MyBase.Columns("PNP")
            Me.columnPROVIZIJA = MyBase.Columns("PROVIZIJA")
            Me.columnnp_name = MyBase.Columns("np_name")
            Me.columnnp_kar_provizija = MyBase.Columns("np_kar_provizija")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnp_id_pk = New Global.System.Data.DataColumn("np_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_id_pk)
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnPDV = New Global.System.Data.DataColumn("PDV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPDV)
            Me.columnPNP = New Global.System.Data.DataColumn("PNP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNP)
            Me.columnPROVIZIJA = New Global.System.Data.DataColumn("PROVIZIJA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVIZIJA)
            Me.columnnp_name = New Global.System.Data.DataColumn("np_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_name)
            Me.columnnp_kar_provizija = New Global.System.Data.DataColumn("np_kar_provizija", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_kar_provizija)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_izvj_fin_Main_nacini_placanjaRow() As dt_izvj_fin_Main_nacini_placanjaRow
            Return CType(Me.NewRow,dt_izvj_fin_Main_nacini_placanjaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_izvj_fin_Main_nacini_placanjaRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_izvj_fin_Main_nacini_placanjaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dt_izvj_fin_Main_nacini_placanjaRowChangedEvent) Is Nothing) Then
                RaiseEvent dt_izvj_fin_Main_nacini_placanjaRowChanged(Me, New dt_izvj_fin_Main_nacini_placanjaRowChangeEvent(CType(e.Row,dt_izvj_fin_Main_nacini_placanjaRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dt_izvj_fin_Main_nacini_placanjaRowChangingEvent) Is Nothing) Then
                RaiseEvent dt_izvj_fin_Main_nacini_placanjaRowChanging(Me, New dt_izvj_fin_Main_nacini_placanjaRowChangeEvent(CType(e.Row,dt_izvj_fin_Main_nacini_placanjaRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dt_izvj_fin_Main_nacini_placanjaRowDeletedEvent) Is Nothing) Then
                RaiseEvent dt_izvj_fin_Main_nacini_placanjaRowDeleted(Me, New dt_izvj_fin_Main_nacini_placanjaRowChangeEvent(CType(e.Row,dt_izvj_fin_Main_nacini_placanjaRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dt_izvj_fin_Main_nacini_placanjaRowDeletingEvent) Is Nothing) Then
                RaiseEvent dt_izvj_fin_Main_nacini_placanjaRowDeleting(Me, New dt_izvj_fin_Main_nacini_placanjaRowChangeEvent(CType(e.Row,dt_izvj_fin_Main_nacini_placanjaRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_izvj_fin_Main_nacini_placanjaRow(ByVal row As dt_izvj_fin_Main_nacini_placanjaRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_fin_Main_nacini_placanjaRow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_fin_Main_nacini_placanja As dt_izvj_fin_Main_nacini_placanjaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_fin_Main_nacini_placanja = CType(Me.Table,dt_izvj_fin_Main_nacini_placanjaDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'dt_izvj_fin_Main_nacini_placanja' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_fin_Main_nacini_placanja' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PDVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_fin_Main_nacini_placanja' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PNPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_fin_Main_nacini_placanja' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVIZIJA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PROVIZIJAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROVIZIJA' in table 'dt_izvj_fin_Main_nacini_placanja' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PROVIZIJAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_izvj_fin_Main_nacini_placanja' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_kar_provizija() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_kar_provizijaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_kar_provizija' in table 'dt_izvj_fin_Main_nacini_placan"& _ 
                            "ja' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_kar_provizijaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.np_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROVIZIJANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.PROVIZIJAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROVIZIJANull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.PROVIZIJAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_kar_provizijaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Main_nacini_placanja.np_kar_provizijaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_kar_provizijaNull()
            Me(Me.tabledt_izvj_fin_Main_nacini_placanja.np_kar_provizijaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Main_nacini_placanjaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Main_nacini_placanjaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Main_nacini_placanjaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Main_nacini_placanjaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_rekap_poreza_ukupnoRow
        Inherits Global.System.Data.DataRow

        Private tabledt_rekap_poreza_ukupno As dt_rekap_poreza_ukupnoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_rekap_poreza_ukupno = CType(Me.Table,dt_rekap_poreza_ukupnoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_rekap_poreza_ukupno.nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'name' in table 'dt_rekap_poreza_ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_rekap_poreza_ukupno.nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_rekap_poreza_ukupno.postotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postotak' in table 'dt_rekap_poreza_ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_rekap_poreza_ukupno.postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property osnovica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_rekap_poreza_ukupno.osnovicaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'osnovica' in table 'dt_rekap_poreza_ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_rekap_poreza_ukupno.osnovicaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property porez() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_rekap_poreza_ukupno.porezColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porez' in table 'dt_rekap_poreza_ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_rekap_poreza_ukupno.porezColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsnameNull() As Boolean
            Return Me.IsNull(Me.tabledt_rekap_poreza_ukupno.nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetnameNull()
            Me(Me.tabledt_rekap_poreza_ukupno.nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IspostotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_rekap_poreza_ukupno.postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetpostotakNull()
            Me(Me.tabledt_rekap_poreza_ukupno.postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsosnovicaNull() As Boolean
            Return Me.IsNull(Me.tabledt_rekap_poreza_ukupno.osnovicaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetosnovicaNull()
            Me(Me.tabledt_rekap_poreza_ukupno.osnovicaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsporezNull() As Boolean
            Return Me.IsNull(Me.tabledt_rekap_poreza_ukupno.porezColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetporezNull()
            Me(Me.tabledt_rekap_poreza_ukupno.porezColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_rekap_poreza_ukupnoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_rekap_poreza_ukupnoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_rekap_poreza_ukupnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_rekap_poreza_ukupnoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_fin_rek_poreza_DETALJNORow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_fin_rek_poreza_DETALJNO As dt_izvj_fin_rek_poreza_DETALJNODataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_fin_rek_poreza_DETALJNO = CType(Me.Table,dt_izvj_fin_rek_poreza_DETALJNODataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OSNOVICA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.OSNOVICAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICA' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.OSNOVICAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PDVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PNPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_fin_rek_poreza_DETALJNO' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_izvj_fin_rek_poreza_DETALJNO' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_izvj_fin_rek_poreza_DETALJNO' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_izvj_fin_rek_poreza_DETALJNO.np_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_rek_poreza_DETALJNORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_rek_poreza_DETALJNORow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_rek_poreza_DETALJNORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_rek_poreza_DETALJNORow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
