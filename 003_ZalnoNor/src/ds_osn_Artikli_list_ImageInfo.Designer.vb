Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_osn_Artikli_list_ImageInfo"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_osn_Artikli_list_ImageInfo
    Inherits Global.System.Data.DataSet
    
    Private tabledt_osn_Artikli_list_ImageInfo As dt_osn_Artikli_list_ImageInfoDataTable
    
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
            If (Not (ds.Tables("dt_osn_Artikli_list_ImageInfo")) Is Nothing) Then
                MyBase.Tables.Add(New dt_osn_Artikli_list_ImageInfoDataTable(ds.Tables("dt_osn_Artikli_list_ImageInfo")))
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
    Public ReadOnly Property dt_osn_Artikli_list_ImageInfo() As dt_osn_Artikli_list_ImageInfoDataTable
        Get
            Return Me.tabledt_osn_Artikli_list_ImageInfo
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
        Dim cln As ds_osn_Artikli_list_ImageInfo = CType(MyBase.Clone,ds_osn_Artikli_list_ImageInfo)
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
            If (Not (ds.Tables("dt_osn_Artikli_list_ImageInfo")) Is Nothing) Then
                MyBase.Tables.Add(New dt_osn_Artikli_list_ImageInfoDataTable(ds.Tables("dt_osn_Artikli_list_ImageInfo")))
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
        Me.tabledt_osn_Artikli_list_ImageInfo = CType(MyBase.Tables("dt_osn_Artikli_list_ImageInfo"),dt_osn_Artikli_list_ImageInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_osn_Artikli_list_ImageInfo) Is Nothing) Then
                Me.tabledt_osn_Artikli_list_ImageInfo.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_osn_Artikli_list_ImageInfo"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_osn_Artikli_list_ImageInfo.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_osn_Artikli_list_ImageInfo = New dt_osn_Artikli_list_ImageInfoDataTable()
        MyBase.Tables.Add(Me.tabledt_osn_Artikli_list_ImageInfo)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_osn_Artikli_list_ImageInfo() As Boolean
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
        Dim ds As ds_osn_Artikli_list_ImageInfo = New ds_osn_Artikli_list_ImageInfo()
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
    Public Delegate Sub dt_osn_Artikli_list_ImageInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_osn_Artikli_list_ImageInfoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class dt_osn_Artikli_list_ImageInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_osn_Artikli_list_ImageInfoRow)
        
        Private columnar_id_pk As Global.System.Data.DataColumn
        
        Private columnar_sifra As Global.System.Data.DataColumn
        
        Private columnar_naziv As Global.System.Data.DataColumn
        
        Private columnar_jmj As Global.System.Data.DataColumn
        
        Private columnar_cijena As Global.System.Data.DataColumn
        
        Private columnar_cijena_popust As Global.System.Data.DataColumn
        
        Private columnar_kategorija_fk As Global.System.Data.DataColumn
        
        Private columnar_grupa_fk As Global.System.Data.DataColumn
        
        Private columnar_pnp_fk As Global.System.Data.DataColumn
        
        Private columnar_mjesto_izdavanja_fk As Global.System.Data.DataColumn
        
        Private columnar_grupa_pica_fk As Global.System.Data.DataColumn
        
        Private columnar_pdv_fk As Global.System.Data.DataColumn
        
        Private columnsyak_name As Global.System.Data.DataColumn
        
        Private columnga_name As Global.System.Data.DataColumn
        
        Private columnmi_oznaka As Global.System.Data.DataColumn
        
        Private columnsypk_name As Global.System.Data.DataColumn
        
        Private columngpnp_name As Global.System.Data.DataColumn
        
        Private columngpdv_name As Global.System.Data.DataColumn
        
        Private columnNormativItems As Global.System.Data.DataColumn
        
        Private columngpdv_postotak As Global.System.Data.DataColumn
        
        Private columngpnp_postotak As Global.System.Data.DataColumn
        
        Private columnar_time_inserted As Global.System.Data.DataColumn
        
        Private columnar_icon_DESC As Global.System.Data.DataColumn
        
        Private columnar_image_DESC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_osn_Artikli_list_ImageInfo"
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
        Public ReadOnly Property ar_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_id_pk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_sifraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_sifra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_nazivColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_naziv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_jmjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_jmj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_cijenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_cijena
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_cijena_popustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_cijena_popust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_kategorija_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_kategorija_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_grupa_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_grupa_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_pnp_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_pnp_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_mjesto_izdavanja_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_mjesto_izdavanja_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_grupa_pica_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_grupa_pica_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_pdv_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_pdv_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property syak_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsyak_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ga_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnga_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mi_oznakaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmi_oznaka
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sypk_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypk_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gpnp_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpnp_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gpdv_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpdv_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NormativItemsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNormativItems
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gpdv_postotakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpdv_postotak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gpnp_postotakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpnp_postotak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_time_insertedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_time_inserted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_icon_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_icon_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_image_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_image_DESC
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_osn_Artikli_list_ImageInfoRow
            Get
                Return CType(Me.Rows(index),dt_osn_Artikli_list_ImageInfoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_osn_Artikli_list_ImageInfoRowChanging As dt_osn_Artikli_list_ImageInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_osn_Artikli_list_ImageInfoRowChanged As dt_osn_Artikli_list_ImageInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_osn_Artikli_list_ImageInfoRowDeleting As dt_osn_Artikli_list_ImageInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_osn_Artikli_list_ImageInfoRowDeleted As dt_osn_Artikli_list_ImageInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_osn_Artikli_list_ImageInfoRow(ByVal row As dt_osn_Artikli_list_ImageInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_osn_Artikli_list_ImageInfoRow( _
                    ByVal ar_id_pk As Integer,  _
                    ByVal ar_sifra As Integer,  _
                    ByVal ar_naziv As String,  _
                    ByVal ar_jmj As String,  _
                    ByVal ar_cijena As Decimal,  _
                    ByVal ar_cijena_popust As Decimal,  _
                    ByVal ar_kategorija_fk As Integer,  _
                    ByVal ar_grupa_fk As Integer,  _
                    ByVal ar_pnp_fk As Integer,  _
                    ByVal ar_mjesto_izdavanja_fk As Integer,  _
                    ByVal ar_grupa_pica_fk As Integer,  _
                    ByVal ar_pdv_fk As Integer,  _
                    ByVal syak_name As String,  _
                    ByVal ga_name As String,  _
                    ByVal mi_oznaka As String,  _
                    ByVal sypk_name As String,  _
                    ByVal gpnp_name As String,  _
                    ByVal gpdv_name As String,  _
                    ByVal NormativItems As Integer,  _
                    ByVal gpdv_postotak As Decimal,  _
                    ByVal gpnp_postotak As Decimal,  _
                    ByVal ar_time_inserted As Date,  _
                    ByVal ar_icon_DESC As String,  _
                    ByVal ar_image_DESC As String) As dt_osn_Artikli_list_ImageInfoRow
            Dim rowdt_osn_Artikli_list_ImageInfoRow As dt_osn_Artikli_list_ImageInfoRow = CType(Me.NewRow,dt_osn_Artikli_list_ImageInfoRow)
            Dim columnValuesArray() As Object = New Object() {ar_id_pk, ar_sifra, ar_naziv, ar_jmj, ar_cijena, ar_cijena_popust, ar_kategorija_fk, ar_grupa_fk, ar_pnp_fk, ar_mjesto_izdavanja_fk, ar_grupa_pica_fk, ar_pdv_fk, syak_name, ga_name, mi_oznaka, sypk_name, gpnp_name, gpdv_name, NormativItems, gpdv_postotak, gpnp_postotak, ar_time_inserted, ar_icon_DESC, ar_image_DESC}
            rowdt_osn_Artikli_list_ImageInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_osn_Artikli_list_ImageInfoRow)
            Return rowdt_osn_Artikli_list_ImageInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_osn_Artikli_list_ImageInfoDataTable = CType(MyBase.Clone,dt_osn_Artikli_list_ImageInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_osn_Artikli_list_ImageInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnar_id_pk = MyBase.Columns("ar_id_pk")
            Me.columnar_sifra = MyBase.Columns("ar_sifra")
            Me.columnar_naziv = MyBase.Columns("ar_naziv")
            Me.columnar_jmj = MyBase.Columns("ar_jmj")
            Me.columnar_cijena = MyBase.Columns("ar_cijena")
            Me.columnar_cijena_popust = MyBase.Columns("ar_cijena_popust")
            Me.columnar_kategorija_fk = MyBase.Columns("ar_kategorija_fk")
            Me.columnar_grupa_fk = MyBase.Columns("ar_grupa_fk")
            Me.columnar_pnp_fk = MyBase.Columns("ar_pnp_fk")
            Me.columnar_mjesto_izdavanja_fk = MyBase.Columns("ar_mjesto_izdavanja_fk")
            Me.columnar_grupa_pica_fk = MyBase.Columns("ar_grupa_pica_fk")
            Me.columnar_pdv_fk = MyBase.Columns("ar_pdv_fk")
            Me.columnsyak_name = MyBase.Columns("syak_name")
            Me.columnga_name = MyBase.Columns("ga_name")
            Me.columnmi_oznaka = MyBase.Columns("mi_oznaka")
            Me.columnsypk_name = MyBase.Columns("sypk_name")
            Me.columngpnp_name = MyBase.Columns("gpnp_name")
            Me.columngpdv_name = MyBase.Columns("gpdv_name")
            Me.columnNormativItems = MyBase.Columns("NormativItems")
            Me.columngpdv_postotak = MyBase.Columns("gpdv_postotak")
            Me.columngpnp_postotak = MyBase.Columns("gpnp_postotak")
            Me.columnar_time_inserted = MyBase.Columns("ar_time_inserted")
            Me.columnar_icon_DESC = MyBase.Columns("ar_icon_DESC")
            Me.columnar_image_DESC = MyBase.Columns("ar_image_DESC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnar_id_pk = New Global.System.Data.DataColumn("ar_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_id_pk)
            Me.columnar_sifra = New Global.System.Data.DataColumn("ar_sifra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_sifra)
            Me.columnar_naziv = New Global.System.Data.DataColumn("ar_naziv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_naziv)
            Me.columnar_jmj = New Global.System.Data.DataColumn("ar_jmj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_jmj)
            Me.columnar_cijena = New Global.System.Data.DataColumn("ar_cijena", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_cijena)
            Me.columnar_cijena_popust = New Global.System.Data.DataColumn("ar_cijena_popust", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_cijena_popust)
            Me.columnar_kategorija_fk = New Global.System.Data.DataColumn("ar_kategorija_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_kategorija_fk)
            Me.columnar_grupa_fk = New Global.System.Data.DataColumn("ar_grupa_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_grupa_fk)
            Me.columnar_pnp_fk = New Global.System.Data.DataColumn("ar_pnp_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_pnp_fk)
            Me.columnar_mjesto_izdavanja_fk = New Global.System.Data.DataColumn("ar_mjesto_izdavanja_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_mjesto_izdavanja_fk)
            Me.columnar_grupa_pica_fk = New Global.System.Data.DataColumn("ar_grupa_pica_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_grupa_pica_fk)
            Me.columnar_pdv_fk = New Global.System.Data.DataColumn("ar_pdv_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_pdv_fk)
            Me.columnsyak_name = New Global.System.Data.DataColumn("syak_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsyak_name)
            Me.columnga_name = New Global.System.Data.DataColumn("ga_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnga_name)
            Me.columnmi_oznaka = New Global.System.Data.DataColumn("mi_oznaka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmi_oznaka)
            Me.columnsypk_name = New Global.System.Data.DataColumn("sypk_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypk_name)
            Me.columngpnp_name = New Global.System.Data.DataColumn("gpnp_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_name)
            Me.columngpdv_name = New Global.System.Data.DataColumn("gpdv_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_name)
            Me.columnNormativItems = New Global.System.Data.DataColumn("NormativItems", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNormativItems)
            Me.columngpdv_postotak = New Global.System.Data.DataColumn("gpdv_postotak", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_postotak)
            Me.columngpnp_postotak = New Global.System.Data.DataColumn("gpnp_postotak", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_postotak)
            Me.columnar_time_inserted = New Global.System.Data.DataColumn("ar_time_inserted", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_time_inserted)
            Me.columnar_icon_DESC = New Global.System.Data.DataColumn("ar_icon_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_icon_DESC)
            Me.columnar_image_DESC = New Global.System.Data.DataColumn("ar_image_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_image_DESC)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_osn_Artikli_list_ImageInfoRow() As dt_osn_Artikli_list_ImageInfoRow
            Return CType(Me.NewRow,dt_osn_Artikli_list_ImageInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_osn_Artikli_list_ImageInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_osn_Artikli_list_ImageInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dt_osn_Artikli_list_ImageInfoRowChanged(Me, New dt_osn_Artikli_list_ImageInfoRowChangeEvent(CType(e.Row,dt_osn_Artikli_list_ImageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dt_osn_Artikli_list_ImageInfoRowChanging(Me, New dt_osn_Artikli_list_ImageInfoRowChangeEvent(CType(e.Row,dt_osn_Artikli_list_ImageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dt_osn_Artikli_list_ImageInfoRowDeleted(Me, New dt_osn_Artikli_list_ImageInfoRowChangeEvent(CType(e.Row,dt_osn_Artikli_list_ImageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dt_osn_Artikli_list_ImageInfoRowDeleting(Me, New dt_osn_Artikli_list_ImageInfoRowChangeEvent(CType(e.Row,dt_osn_Artikli_list_ImageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_osn_Artikli_list_ImageInfoRow(ByVal row As dt_osn_Artikli_list_ImageInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_osn_Artikli_list_ImageInfo = New ds_osn_Artikli_list_ImageInfo()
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
            attribute2.FixedValue = "dt_osn_Artikli_list_ImageInfoDataTable"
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
    Public Class dt_osn_Artikli_list_ImageInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_osn_Artikli_list_ImageInfo As dt_osn_Artikli_list_ImageInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_osn_Artikli_list_ImageInfo = CType(Me.Table,dt_osn_Artikli_list_ImageInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_id_pk' in table 'dt_osn_Artikli_list_ImageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_sifra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_sifraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_sifra' in table 'dt_osn_Artikli_list_ImageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_sifraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_naziv() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_nazivColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_naziv' in table 'dt_osn_Artikli_list_ImageInfo' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_nazivColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_jmj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_jmjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_jmj' in table 'dt_osn_Artikli_list_ImageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_jmjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_cijena() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijenaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_cijena' in table 'dt_osn_Artikli_list_ImageInfo' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_cijena_popust() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijena_popustColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_cijena_popust' in table 'dt_osn_Artikli_list_ImageInfo' " & _
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijena_popustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_kategorija_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_kategorija_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_kategorija_fk' in table 'dt_osn_Artikli_list_ImageInfo' " & _
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_kategorija_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_grupa_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_grupa_fk' in table 'dt_osn_Artikli_list_ImageInfo' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_pnp_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pnp_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_pnp_fk' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pnp_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_mjesto_izdavanja_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_mjesto_izdavanja_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_mjesto_izdavanja_fk' in table 'dt_osn_Artikli_list_Image" & _
                            "Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_mjesto_izdavanja_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_grupa_pica_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_pica_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_grupa_pica_fk' in table 'dt_osn_Artikli_list_ImageInfo' " & _
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_pica_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_pdv_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pdv_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_pdv_fk' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pdv_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property syak_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.syak_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'syak_name' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.syak_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ga_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ga_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ga_name' in table 'dt_osn_Artikli_list_ImageInfo' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ga_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mi_oznaka() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.mi_oznakaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mi_oznaka' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.mi_oznakaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypk_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.sypk_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypk_name' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.sypk_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_osn_Artikli_list_ImageInfo' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NormativItems() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.NormativItemsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NormativItems' in table 'dt_osn_Artikli_list_ImageInfo' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.NormativItemsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_postotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_osn_Artikli_list_ImageInfo' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_postotakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_postotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_osn_Artikli_list_ImageInfo' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_postotakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_time_inserted() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_time_insertedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_time_inserted' in table 'dt_osn_Artikli_list_ImageInfo' " & _
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_time_insertedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_icon_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_icon_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_icon_DESC' in table 'dt_osn_Artikli_list_ImageInfo' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_icon_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_image_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_image_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_image_DESC' in table 'dt_osn_Artikli_list_ImageInfo' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_image_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_id_pkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_sifraNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_sifraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_sifraNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_sifraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_nazivNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_nazivColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_nazivNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_nazivColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_jmjNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_jmjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_jmjNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_jmjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_cijenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijenaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_cijenaNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijenaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_cijena_popustNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijena_popustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_cijena_popustNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_cijena_popustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_kategorija_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_kategorija_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_kategorija_fkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_kategorija_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_grupa_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_grupa_fkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_pnp_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pnp_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_pnp_fkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pnp_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_mjesto_izdavanja_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_mjesto_izdavanja_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_mjesto_izdavanja_fkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_mjesto_izdavanja_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_grupa_pica_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_pica_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_grupa_pica_fkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_grupa_pica_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_pdv_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pdv_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_pdv_fkNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_pdv_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issyak_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.syak_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsyak_nameNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.syak_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isga_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ga_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setga_nameNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ga_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismi_oznakaNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.mi_oznakaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmi_oznakaNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.mi_oznakaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypk_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.sypk_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypk_nameNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.sypk_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNormativItemsNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.NormativItemsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNormativItemsNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.NormativItemsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_postotakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_postotakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_time_insertedNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_time_insertedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_time_insertedNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_time_insertedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_icon_DESCNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_icon_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_icon_DESCNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_icon_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_image_DESCNull() As Boolean
            Return Me.IsNull(Me.tabledt_osn_Artikli_list_ImageInfo.ar_image_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_image_DESCNull()
            Me(Me.tabledt_osn_Artikli_list_ImageInfo.ar_image_DESCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class dt_osn_Artikli_list_ImageInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dt_osn_Artikli_list_ImageInfoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_osn_Artikli_list_ImageInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_osn_Artikli_list_ImageInfoRow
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
