Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_izvj_fin_Napojnice"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_izvj_fin_Napojnice
    Inherits Global.System.Data.DataSet
    
    Private tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable
    
    Private tableds_izvj_fin_Napojnice_dt_Konobari As ds_izvj_fin_Napojnice_dt_KonobariDataTable
    
    Private tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable
    
    Private tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable
    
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
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_Konobari")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_KonobariDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_Konobari")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys")))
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
    Public ReadOnly Property ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari() As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable
        Get
            Return Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ds_izvj_fin_Napojnice_dt_Konobari() As ds_izvj_fin_Napojnice_dt_KonobariDataTable
        Get
            Return Me.tableds_izvj_fin_Napojnice_dt_Konobari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno() As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable
        Get
            Return Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys() As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable
        Get
            Return Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys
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
        Dim cln As ds_izvj_fin_Napojnice = CType(MyBase.Clone,ds_izvj_fin_Napojnice)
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
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_Konobari")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_KonobariDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_Konobari")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno")))
            End If
            If (Not (ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys")) Is Nothing) Then
                MyBase.Tables.Add(New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable(ds.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys")))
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
        Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari = CType(MyBase.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari"),ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari) Is Nothing) Then
                Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.InitVars
            End If
        End If
        Me.tableds_izvj_fin_Napojnice_dt_Konobari = CType(MyBase.Tables("ds_izvj_fin_Napojnice_dt_Konobari"),ds_izvj_fin_Napojnice_dt_KonobariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableds_izvj_fin_Napojnice_dt_Konobari) Is Nothing) Then
                Me.tableds_izvj_fin_Napojnice_dt_Konobari.InitVars
            End If
        End If
        Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno = CType(MyBase.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno"),ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno) Is Nothing) Then
                Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.InitVars
            End If
        End If
        Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys = CType(MyBase.Tables("ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys"),ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys) Is Nothing) Then
                Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_izvj_fin_Napojnice"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_izvj_fin_Napojnice.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari = New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable()
        MyBase.Tables.Add(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari)
        Me.tableds_izvj_fin_Napojnice_dt_Konobari = New ds_izvj_fin_Napojnice_dt_KonobariDataTable()
        MyBase.Tables.Add(Me.tableds_izvj_fin_Napojnice_dt_Konobari)
        Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno = New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable()
        MyBase.Tables.Add(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno)
        Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys = New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable()
        MyBase.Tables.Add(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeds_izvj_fin_Napojnice_dt_Konobari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ds_izvj_fin_Napojnice = New ds_izvj_fin_Napojnice()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEventHandler(ByVal sender As Object, ByVal e As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ds_izvj_fin_Napojnice_dt_KonobariRowChangeEventHandler(ByVal sender As Object, ByVal e As ds_izvj_fin_Napojnice_dt_KonobariRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEventHandler(ByVal sender As Object, ByVal e As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEventHandler(ByVal sender As Object, ByVal e As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable
        Inherits Global.System.Data.TypedTableBase(Of ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        Private columnsypl_id_pk As Global.System.Data.DataColumn
        
        Private columnsypl_name_short As Global.System.Data.DataColumn
        
        Private columnsypl_name_long As Global.System.Data.DataColumn
        
        Private columnsypl_sort As Global.System.Data.DataColumn
        
        Private columnrz_konobar_id_fk As Global.System.Data.DataColumn
        
        Private columnkn_name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari"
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
        Public ReadOnly Property TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_id_pk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_name_shortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_name_short
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_name_longColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_name_long
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_sortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_sort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_konobar_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_konobar_id_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_name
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
            Get
                Return CType(Me.Rows(index),ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChanging As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChanged As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowDeleting As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowDeleted As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow(ByVal TOTAL As Double, ByVal sypl_id_pk As Integer, ByVal sypl_name_short As String, ByVal sypl_name_long As String, ByVal sypl_sort As Integer, ByVal rz_konobar_id_fk As Integer, ByVal kn_name As String) As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
            Dim rowds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow = CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
            Dim columnValuesArray() As Object = New Object() {TOTAL, sypl_id_pk, sypl_name_short, sypl_name_long, sypl_sort, rz_konobar_id_fk, kn_name}
            rowds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
            Return rowds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable = CType(MyBase.Clone,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnsypl_id_pk = MyBase.Columns("sypl_id_pk")
            Me.columnsypl_name_short = MyBase.Columns("sypl_name_short")
            Me.columnsypl_name_long = MyBase.Columns("sypl_name_long")
            Me.columnsypl_sort = MyBase.Columns("sypl_sort")
            Me.columnrz_konobar_id_fk = MyBase.Columns("rz_konobar_id_fk")
            Me.columnkn_name = MyBase.Columns("kn_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnsypl_id_pk = New Global.System.Data.DataColumn("sypl_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_id_pk)
            Me.columnsypl_name_short = New Global.System.Data.DataColumn("sypl_name_short", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_name_short)
            Me.columnsypl_name_long = New Global.System.Data.DataColumn("sypl_name_long", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_name_long)
            Me.columnsypl_sort = New Global.System.Data.DataColumn("sypl_sort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_sort)
            Me.columnrz_konobar_id_fk = New Global.System.Data.DataColumn("rz_konobar_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_konobar_id_fk)
            Me.columnkn_name = New Global.System.Data.DataColumn("kn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_name)
            Me.columnTOTAL.Caption = "PNP"
            Me.columnsypl_id_pk.Caption = "PROVIZIJA"
            Me.columnsypl_name_short.Caption = "np_name"
            Me.columnsypl_name_long.Caption = "np_kar_provizija"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow() As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
            Return CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChanged(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChanging(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowDeletedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowDeleted(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowDeletingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowDeleting(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_izvj_fin_Napojnice = New ds_izvj_fin_Napojnice()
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
            attribute2.FixedValue = "ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable"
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
    Partial Public Class ds_izvj_fin_Napojnice_dt_KonobariDataTable
        Inherits Global.System.Data.TypedTableBase(Of ds_izvj_fin_Napojnice_dt_KonobariRow)
        
        Private columnkn_id_pk As Global.System.Data.DataColumn
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        Private columnkn_name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ds_izvj_fin_Napojnice_dt_Konobari"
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
        Public ReadOnly Property kn_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_id_pk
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
        Public ReadOnly Property kn_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_name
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ds_izvj_fin_Napojnice_dt_KonobariRow
            Get
                Return CType(Me.Rows(index),ds_izvj_fin_Napojnice_dt_KonobariRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_KonobariRowChanging As ds_izvj_fin_Napojnice_dt_KonobariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_KonobariRowChanged As ds_izvj_fin_Napojnice_dt_KonobariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_KonobariRowDeleting As ds_izvj_fin_Napojnice_dt_KonobariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_KonobariRowDeleted As ds_izvj_fin_Napojnice_dt_KonobariRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addds_izvj_fin_Napojnice_dt_KonobariRow(ByVal row As ds_izvj_fin_Napojnice_dt_KonobariRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addds_izvj_fin_Napojnice_dt_KonobariRow(ByVal kn_id_pk As Integer, ByVal TOTAL As Double, ByVal kn_name As String) As ds_izvj_fin_Napojnice_dt_KonobariRow
            Dim rowds_izvj_fin_Napojnice_dt_KonobariRow As ds_izvj_fin_Napojnice_dt_KonobariRow = CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_KonobariRow)
            Dim columnValuesArray() As Object = New Object() {kn_id_pk, TOTAL, kn_name}
            rowds_izvj_fin_Napojnice_dt_KonobariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowds_izvj_fin_Napojnice_dt_KonobariRow)
            Return rowds_izvj_fin_Napojnice_dt_KonobariRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ds_izvj_fin_Napojnice_dt_KonobariDataTable = CType(MyBase.Clone,ds_izvj_fin_Napojnice_dt_KonobariDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ds_izvj_fin_Napojnice_dt_KonobariDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnkn_id_pk = MyBase.Columns("kn_id_pk")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnkn_name = MyBase.Columns("kn_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnkn_id_pk = New Global.System.Data.DataColumn("kn_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_id_pk)
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnkn_name = New Global.System.Data.DataColumn("kn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_name)
            Me.columnkn_id_pk.Caption = "np_id_pk"
            Me.columnTOTAL.Caption = "PNP"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newds_izvj_fin_Napojnice_dt_KonobariRow() As ds_izvj_fin_Napojnice_dt_KonobariRow
            Return CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_KonobariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ds_izvj_fin_Napojnice_dt_KonobariRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ds_izvj_fin_Napojnice_dt_KonobariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_KonobariRowChangedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_KonobariRowChanged(Me, New ds_izvj_fin_Napojnice_dt_KonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_KonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_KonobariRowChangingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_KonobariRowChanging(Me, New ds_izvj_fin_Napojnice_dt_KonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_KonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_KonobariRowDeletedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_KonobariRowDeleted(Me, New ds_izvj_fin_Napojnice_dt_KonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_KonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_KonobariRowDeletingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_KonobariRowDeleting(Me, New ds_izvj_fin_Napojnice_dt_KonobariRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_KonobariRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeds_izvj_fin_Napojnice_dt_KonobariRow(ByVal row As ds_izvj_fin_Napojnice_dt_KonobariRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_izvj_fin_Napojnice = New ds_izvj_fin_Napojnice()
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
            attribute2.FixedValue = "ds_izvj_fin_Napojnice_dt_KonobariDataTable"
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
    Partial Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable
        Inherits Global.System.Data.TypedTableBase(Of ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
        
        Private columnnp_id_pk As Global.System.Data.DataColumn
        
        Private columnnp_name As Global.System.Data.DataColumn
        
        Private columnnp_sort As Global.System.Data.DataColumn
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno"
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
        Public ReadOnly Property np_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property np_sortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_sort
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
            Get
                Return CType(Me.Rows(index),ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChanging As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChanged As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowDeleting As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowDeleted As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow(ByVal np_id_pk As Integer, ByVal np_name As String, ByVal np_sort As Integer, ByVal TOTAL As Double) As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
            Dim rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow = CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
            Dim columnValuesArray() As Object = New Object() {np_id_pk, np_name, np_sort, TOTAL}
            rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
            Return rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable = CType(MyBase.Clone,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnp_id_pk = MyBase.Columns("np_id_pk")
            Me.columnnp_name = MyBase.Columns("np_name")
            Me.columnnp_sort = MyBase.Columns("np_sort")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnp_id_pk = New Global.System.Data.DataColumn("np_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_id_pk)
            Me.columnnp_name = New Global.System.Data.DataColumn("np_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_name)
            Me.columnnp_sort = New Global.System.Data.DataColumn("np_sort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_sort)
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnnp_name.Caption = "TOTAL"
            Me.columnnp_sort.Caption = "PDV"
            Me.columnTOTAL.Caption = "PNP"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow() As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
            Return CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChanged(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChanging(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowDeletedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowDeleted(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowDeletingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowDeleting(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_izvj_fin_Napojnice = New ds_izvj_fin_Napojnice()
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
            attribute2.FixedValue = "ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable"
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
    Partial Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable
        Inherits Global.System.Data.TypedTableBase(Of ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        Private columnsypl_id_pk As Global.System.Data.DataColumn
        
        Private columnsypl_name_short As Global.System.Data.DataColumn
        
        Private columnsypl_name_long As Global.System.Data.DataColumn
        
        Private columnsypl_sort As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys"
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
        Public ReadOnly Property TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_id_pk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_name_shortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_name_short
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_name_longColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_name_long
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypl_sortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_sort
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
            Get
                Return CType(Me.Rows(index),ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChanging As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChanged As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowDeleting As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowDeleted As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow(ByVal TOTAL As Double, ByVal sypl_id_pk As Integer, ByVal sypl_name_short As String, ByVal sypl_name_long As String, ByVal sypl_sort As Integer) As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
            Dim rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow = CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
            Dim columnValuesArray() As Object = New Object() {TOTAL, sypl_id_pk, sypl_name_short, sypl_name_long, sypl_sort}
            rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
            Return rowds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable = CType(MyBase.Clone,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnsypl_id_pk = MyBase.Columns("sypl_id_pk")
            Me.columnsypl_name_short = MyBase.Columns("sypl_name_short")
            Me.columnsypl_name_long = MyBase.Columns("sypl_name_long")
            Me.columnsypl_sort = MyBase.Columns("sypl_sort")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnsypl_id_pk = New Global.System.Data.DataColumn("sypl_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_id_pk)
            Me.columnsypl_name_short = New Global.System.Data.DataColumn("sypl_name_short", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_name_short)
            Me.columnsypl_name_long = New Global.System.Data.DataColumn("sypl_name_long", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_name_long)
            Me.columnsypl_sort = New Global.System.Data.DataColumn("sypl_sort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_sort)
            Me.columnTOTAL.Caption = "PNP"
            Me.columnsypl_id_pk.Caption = "PROVIZIJA"
            Me.columnsypl_name_short.Caption = "np_name"
            Me.columnsypl_name_long.Caption = "np_kar_provizija"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow() As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
            Return CType(Me.NewRow,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChanged(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChanging(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowDeletedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowDeleted(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowDeletingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowDeleting(Me, New ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_izvj_fin_Napojnice = New ds_izvj_fin_Napojnice()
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
            attribute2.FixedValue = "ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
        Inherits Global.System.Data.DataRow
        
        Private tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari = CType(Me.Table,ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonob"& _ 
                            "ari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_id_pk' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacan"& _ 
                            "jaKonobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_short() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_shortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_short' in table 'ds_izvj_fin_Napojnice_dt_Nacin"& _ 
                            "iPlacanjaKonobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_shortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'ds_izvj_fin_Napojnice_dt_Nacini"& _ 
                            "PlacanjaKonobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_longColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_sort' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacan"& _ 
                            "jaKonobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_sortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_konobar_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_konobar_id_fk' in table 'ds_izvj_fin_Napojnice_dt_Nacini"& _ 
                            "PlacanjaKonobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanjaK"& _ 
                            "onobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.kn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_id_pkNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_id_pkNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_shortNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_shortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_shortNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_shortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_longColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_sortNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_sortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_sortNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.sypl_sortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_konobar_id_fkNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_konobar_id_fkNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.kn_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobari.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ds_izvj_fin_Napojnice_dt_KonobariRow
        Inherits Global.System.Data.DataRow
        
        Private tableds_izvj_fin_Napojnice_dt_Konobari As ds_izvj_fin_Napojnice_dt_KonobariDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableds_izvj_fin_Napojnice_dt_Konobari = CType(Me.Table,ds_izvj_fin_Napojnice_dt_KonobariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_id_pk' in table 'ds_izvj_fin_Napojnice_dt_Konobari' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'ds_izvj_fin_Napojnice_dt_Konobari' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'ds_izvj_fin_Napojnice_dt_Konobari' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_id_pkNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_id_pkNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_Konobari.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_Konobari.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
        Inherits Global.System.Data.DataRow
        
        Private tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno = CType(Me.Table,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanj"& _ 
                            "a_Osnovno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanja"& _ 
                            "_Osnovno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_sort' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanja"& _ 
                            "_Osnovno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_sortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Os"& _ 
                            "novno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_sortNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_sortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_sortNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.np_sortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Osnovno.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow
        
        Private tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys = CType(Me.Table,ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sy"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_id_pk' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacan"& _ 
                            "ja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_short() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_shortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_short' in table 'ds_izvj_fin_Napojnice_dt_Nacin"& _ 
                            "iPlacanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_shortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'ds_izvj_fin_Napojnice_dt_Nacini"& _ 
                            "Placanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_longColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_sort' in table 'ds_izvj_fin_Napojnice_dt_NaciniPlacan"& _ 
                            "ja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_sortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_id_pkNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_id_pkNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_shortNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_shortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_shortNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_shortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_longColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_sortNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_sortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_sortNull()
            Me(Me.tableds_izvj_fin_Napojnice_dt_NaciniPlacanja_Sys.sypl_sortColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ds_izvj_fin_Napojnice_dt_NaciniPlacanjaKonobariRow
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
    Public Class ds_izvj_fin_Napojnice_dt_KonobariRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ds_izvj_fin_Napojnice_dt_KonobariRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ds_izvj_fin_Napojnice_dt_KonobariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ds_izvj_fin_Napojnice_dt_KonobariRow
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
    Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_OsnovnoRow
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
    Public Class ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ds_izvj_fin_Napojnice_dt_NaciniPlacanja_SysRow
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
