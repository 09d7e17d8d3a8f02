'------------------------------------------------------------------------------
' ds_preg_Racuni_lista_details: the members of the typed DataSet (System.Data.Design.TypedDataSetGenerator
' pattern) that none of its pieces holds, written as the generator writes them for the other
' tables of this dataset and its siblings; the columns are those of each table's own pieces.
' Pieces: ds_preg_Racuni_lista_details.BillListTable.Designer.vb, ds_preg_Racuni_lista_details.ListTableDetailsRow.Designer.vb, ds_preg_Racuni_lista_details.DetailsRowProperties.Designer.vb, ds_preg_Racuni_lista_details.DetailsNullsListRow.Designer.vb, ds_preg_Racuni_lista_details.BillListRow.Designer.vb, ds_preg_Racuni_lista_details.Designer.vb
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
 Global.System.Xml.Serialization.XmlRootAttribute("ds_preg_Racuni_lista_details"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_preg_Racuni_lista_details
    Inherits Global.System.Data.DataSet

    Private tabledt_preg_Racuni_lista As dt_preg_Racuni_listaDataTable

    Private tabledt_preg_Racuni_lista_details As dt_preg_Racuni_lista_detailsDataTable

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
            If (Not (ds.Tables("dt_preg_Racuni_lista")) Is Nothing) Then
                MyBase.Tables.Add(New dt_preg_Racuni_listaDataTable(ds.Tables("dt_preg_Racuni_lista")))
            End If
            If (Not (ds.Tables("dt_preg_Racuni_lista_details")) Is Nothing) Then
                MyBase.Tables.Add(New dt_preg_Racuni_lista_detailsDataTable(ds.Tables("dt_preg_Racuni_lista_details")))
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
    Public ReadOnly Property dt_preg_Racuni_lista() As dt_preg_Racuni_listaDataTable
        Get
            Return Me.tabledt_preg_Racuni_lista
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_preg_Racuni_lista_details() As dt_preg_Racuni_lista_detailsDataTable
        Get
            Return Me.tabledt_preg_Racuni_lista_details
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
        Dim cln As ds_preg_Racuni_lista_details = CType(MyBase.Clone,ds_preg_Racuni_lista_details)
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
            If (Not (ds.Tables("dt_preg_Racuni_lista")) Is Nothing) Then
                MyBase.Tables.Add(New dt_preg_Racuni_listaDataTable(ds.Tables("dt_preg_Racuni_lista")))
            End If
            If (Not (ds.Tables("dt_preg_Racuni_lista_details")) Is Nothing) Then
                MyBase.Tables.Add(New dt_preg_Racuni_lista_detailsDataTable(ds.Tables("dt_preg_Racuni_lista_details")))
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
        Me.tabledt_preg_Racuni_lista = CType(MyBase.Tables("dt_preg_Racuni_lista"),dt_preg_Racuni_listaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_preg_Racuni_lista) Is Nothing) Then
                Me.tabledt_preg_Racuni_lista.InitVars
            End If
        End If
        Me.tabledt_preg_Racuni_lista_details = CType(MyBase.Tables("dt_preg_Racuni_lista_details"),dt_preg_Racuni_lista_detailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_preg_Racuni_lista_details) Is Nothing) Then
                Me.tabledt_preg_Racuni_lista_details.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_preg_Racuni_lista_details"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_preg_Racuni_lista_details.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_preg_Racuni_lista = New dt_preg_Racuni_listaDataTable()
        MyBase.Tables.Add(Me.tabledt_preg_Racuni_lista)
        Me.tabledt_preg_Racuni_lista_details = New dt_preg_Racuni_lista_detailsDataTable()
        MyBase.Tables.Add(Me.tabledt_preg_Racuni_lista_details)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_preg_Racuni_lista() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_preg_Racuni_lista_details() As Boolean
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
        Dim ds As ds_preg_Racuni_lista_details = New ds_preg_Racuni_lista_details()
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
    Public Delegate Sub dt_preg_Racuni_listaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_preg_Racuni_listaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_preg_Racuni_lista_detailsRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_preg_Racuni_lista_detailsRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dt_preg_Racuni_listaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_preg_Racuni_listaRow)

        Private columnrz_id_pk As Global.System.Data.DataColumn

        Private columnrz_broj As Global.System.Data.DataColumn

        Private columnrz_dan As Global.System.Data.DataColumn

        Private columnrz_placanje_id_fk As Global.System.Data.DataColumn

        Private columnnp_category_fk As Global.System.Data.DataColumn

        Private columnrz_konobar_id_fk As Global.System.Data.DataColumn

        Private columnrz_stol_id_fk As Global.System.Data.DataColumn

        Private columnrz_kasa_id_fk As Global.System.Data.DataColumn

        Private columnrz_tvrtka_id_fk As Global.System.Data.DataColumn

        Private columnrz_narucitelj_id_fk As Global.System.Data.DataColumn

        Private columnrz_iznos_bez_popusta As Global.System.Data.DataColumn

        Private columnrz_datum_dospijeca As Global.System.Data.DataColumn

        Private columnrz_napomena As Global.System.Data.DataColumn

        Private columnrz_broj_full As Global.System.Data.DataColumn

        Private columnrz_vrijeme As Global.System.Data.DataColumn

        Private columnrz_pdv As Global.System.Data.DataColumn

        Private columnrz_pnp As Global.System.Data.DataColumn

        Private columnrz_iznos As Global.System.Data.DataColumn

        Private columnst_description As Global.System.Data.DataColumn

        Private columnst_name As Global.System.Data.DataColumn

        Private columnnp_name As Global.System.Data.DataColumn

        Private columnkn_name As Global.System.Data.DataColumn

        Private columnkn_oznaka As Global.System.Data.DataColumn

        Private columnkn_oib As Global.System.Data.DataColumn

        Private columnkn_status As Global.System.Data.DataColumn

        Private columnrz_popust As Global.System.Data.DataColumn

        Private columntv_ime As Global.System.Data.DataColumn

        Private columnna_ime As Global.System.Data.DataColumn

        Private columnks_name As Global.System.Data.DataColumn

        Private columnrz_fis_uuid As Global.System.Data.DataColumn

        Private columnrz_fis_vrijeme_slanja As Global.System.Data.DataColumn

        Private columnrz_fis_vrijeme_obrade As Global.System.Data.DataColumn

        Private columnrz_fis_jir As Global.System.Data.DataColumn

        Private columnrz_fis_paragon_broj As Global.System.Data.DataColumn

        Private columnrz_fis_ozn_pos_pros As Global.System.Data.DataColumn

        Private columnrz_fis_ozn_nap_uredaja As Global.System.Data.DataColumn

        Private columnrz_fis_zastitni_kod As Global.System.Data.DataColumn

        Private columnrz_fis_naknadna_dostava As Global.System.Data.DataColumn

        Private columnrz_fis_naknadna_dostava_str As Global.System.Data.DataColumn

        Private columnrz_fis_storno_sign As Global.System.Data.DataColumn

        Private columnrz_fis_racun_source_id As Global.System.Data.DataColumn

        Private columnrz_fis_racun_source_broj_full As Global.System.Data.DataColumn

        Private columnrz_fis_np As Global.System.Data.DataColumn

        Private columnrz_pl_1_id_fk As Global.System.Data.DataColumn

        Private columnNP_NAZIV_1 As Global.System.Data.DataColumn

        Private columnrz_pl_1_iznos As Global.System.Data.DataColumn

        Private columnrz_pl_2_id_fk As Global.System.Data.DataColumn

        Private columnNP_NAZIV_2 As Global.System.Data.DataColumn

        Private columnrz_pl_2_iznos As Global.System.Data.DataColumn

        Private columnrz_pl_3_id_fk As Global.System.Data.DataColumn

        Private columnNP_NAZIV_3 As Global.System.Data.DataColumn

        Private columnrz_pl_3_iznos As Global.System.Data.DataColumn

        Private columntv_oib As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_preg_Racuni_lista"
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
        Public ReadOnly Property rz_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_id_pk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_broj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_danColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_dan
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_placanje_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_placanje_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property np_category_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_category_fk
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
        Public ReadOnly Property rz_stol_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_stol_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_kasa_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_kasa_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_tvrtka_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_tvrtka_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_narucitelj_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_narucitelj_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_iznos_bez_popustaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_iznos_bez_popusta
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_datum_dospijecaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_datum_dospijeca
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_napomenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_napomena
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_broj_fullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_broj_full
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_vrijemeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_vrijeme
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pdvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pdv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pnpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pnp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_description
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_name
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
        Public ReadOnly Property kn_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_oznakaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_oznaka
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_oibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_oib
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_status
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_popustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_popust
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_imeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_ime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property na_imeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnna_ime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ks_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnks_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_uuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_uuid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_vrijeme_slanjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_vrijeme_slanja
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_vrijeme_obradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_vrijeme_obrade
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_jirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_jir
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_paragon_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_paragon_broj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_ozn_pos_prosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_ozn_pos_pros
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_ozn_nap_uredajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_ozn_nap_uredaja
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_zastitni_kodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_zastitni_kod
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_naknadna_dostavaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_naknadna_dostava
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_naknadna_dostava_strColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_naknadna_dostava_str
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_storno_signColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_storno_sign
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_racun_source_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_racun_source_id
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_racun_source_broj_fullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_racun_source_broj_full
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_npColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_np
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_1_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_1_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NP_NAZIV_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNP_NAZIV_1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_1_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_1_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_2_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_2_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NP_NAZIV_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNP_NAZIV_2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_2_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_2_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_3_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_3_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NP_NAZIV_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNP_NAZIV_3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_3_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_3_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_oibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_oib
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_preg_Racuni_listaRow
            Get
                Return CType(Me.Rows(index),dt_preg_Racuni_listaRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_listaRowChanging As dt_preg_Racuni_listaRowChangeEventHandler
    End Class

    Partial Public Class dt_preg_Racuni_listaRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_stol_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_kasa_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_kasa_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_kasa_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_kasa_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_tvrtka_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_tvrtka_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_tvrtka_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_tvrtka_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_narucitelj_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_narucitelj_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_narucitelj_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_narucitelj_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_iznos_bez_popustaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_iznos_bez_popustaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_iznos_bez_popustaNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_iznos_bez_popustaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_datum_dospijecaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_datum_dospijecaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_datum_dospijecaNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_datum_dospijecaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_napomenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_napomenaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_napomenaNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_napomenaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_broj_fullNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_broj_fullColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_broj_fullNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_broj_fullColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_vrijemeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_vrijemeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_vrijemeNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_vrijemeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pdvNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pdvColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pdvNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pdvColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pnpNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pnpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pnpNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pnpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isst_descriptionNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.st_descriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setst_descriptionNull()
            Me(Me.tabledt_preg_Racuni_lista.st_descriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isst_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.st_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setst_nameNull()
            Me(Me.tabledt_preg_Racuni_lista.st_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_preg_Racuni_lista.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_preg_Racuni_lista.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_oznakaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.kn_oznakaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_oznakaNull()
            Me(Me.tabledt_preg_Racuni_lista.kn_oznakaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_oibNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.kn_oibColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_oibNull()
            Me(Me.tabledt_preg_Racuni_lista.kn_oibColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_statusNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.kn_statusColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_statusNull()
            Me(Me.tabledt_preg_Racuni_lista.kn_statusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_popustNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_popustColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_popustNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_popustColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_imeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.tv_imeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_imeNull()
            Me(Me.tabledt_preg_Racuni_lista.tv_imeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isna_imeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.na_imeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setna_imeNull()
            Me(Me.tabledt_preg_Racuni_lista.na_imeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isks_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.ks_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setks_nameNull()
            Me(Me.tabledt_preg_Racuni_lista.ks_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_uuidNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_uuidColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_uuidNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_uuidColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_vrijeme_slanjaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_slanjaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_vrijeme_slanjaNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_slanjaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_vrijeme_obradeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_obradeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_vrijeme_obradeNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_obradeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_jirNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_jirColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_jirNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_jirColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_paragon_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_paragon_brojColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_paragon_brojNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_paragon_brojColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_ozn_pos_prosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_pos_prosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_ozn_pos_prosNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_pos_prosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_ozn_nap_uredajaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_nap_uredajaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_ozn_nap_uredajaNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_nap_uredajaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_zastitni_kodNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_zastitni_kodColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_zastitni_kodNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_zastitni_kodColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_naknadna_dostavaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostavaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_naknadna_dostavaNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostavaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_naknadna_dostava_strNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostava_strColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_naknadna_dostava_strNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostava_strColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_storno_signNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_storno_signColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_storno_signNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_storno_signColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_racun_source_idNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_idColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_racun_source_idNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_idColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_racun_source_broj_fullNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_broj_fullColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_racun_source_broj_fullNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_broj_fullColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_npNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_fis_npColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_npNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_fis_npColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_1_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pl_1_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_1_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNP_NAZIV_1Null() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.NP_NAZIV_1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNP_NAZIV_1Null()
            Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_1_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pl_1_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_1_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_2_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pl_2_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_2_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNP_NAZIV_2Null() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.NP_NAZIV_2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNP_NAZIV_2Null()
            Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_2_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pl_2_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_2_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_3_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pl_3_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_3_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNP_NAZIV_3Null() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.NP_NAZIV_3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNP_NAZIV_3Null()
            Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_3_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_pl_3_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_3_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_oibNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.tv_oibColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_oibNull()
            Me(Me.tabledt_preg_Racuni_lista.tv_oibColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_preg_Racuni_listaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_preg_Racuni_listaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_preg_Racuni_listaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_preg_Racuni_listaRow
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
    Partial Public Class dt_preg_Racuni_lista_detailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_preg_Racuni_lista_detailsRow)

        Private columnrz_id_pk As Global.System.Data.DataColumn

        Private columnrz_broj As Global.System.Data.DataColumn

        Private columnrz_broj_full As Global.System.Data.DataColumn

        Private columnrz_vrijeme As Global.System.Data.DataColumn

        Private columnrz_dan As Global.System.Data.DataColumn

        Private columnrz_konobar_id_fk As Global.System.Data.DataColumn

        Private columnrz_stol_id_fk As Global.System.Data.DataColumn

        Private columnrz_placanje_id_fk As Global.System.Data.DataColumn

        Private columnrz_kasa_id_fk As Global.System.Data.DataColumn

        Private columnrz_iznos As Global.System.Data.DataColumn

        Private columnrz_pdv As Global.System.Data.DataColumn

        Private columnrz_pnp As Global.System.Data.DataColumn

        Private columnrz_popust As Global.System.Data.DataColumn

        Private columnrz_iznos_bez_popusta As Global.System.Data.DataColumn

        Private columnrz_tvrtka_id_fk As Global.System.Data.DataColumn

        Private columnrz_narucitelj_id_fk As Global.System.Data.DataColumn

        Private columnrz_datum_dospijeca As Global.System.Data.DataColumn

        Private columnrz_napomena As Global.System.Data.DataColumn

        Private columnnp_name As Global.System.Data.DataColumn

        Private columnks_name As Global.System.Data.DataColumn

        Private columnst_description As Global.System.Data.DataColumn

        Private columnst_name As Global.System.Data.DataColumn

        Private columnkn_name As Global.System.Data.DataColumn

        Private columnkn_oznaka As Global.System.Data.DataColumn

        Private columnkn_oib As Global.System.Data.DataColumn

        Private columnkn_status As Global.System.Data.DataColumn

        Private columntv_ime As Global.System.Data.DataColumn

        Private columntv_adresa As Global.System.Data.DataColumn

        Private columntv_mjesto As Global.System.Data.DataColumn

        Private columntv_maticni_broj As Global.System.Data.DataColumn

        Private columntv_iban As Global.System.Data.DataColumn

        Private columntv_oib As Global.System.Data.DataColumn

        Private columnna_ime As Global.System.Data.DataColumn

        Private columnrz_fis_uuid As Global.System.Data.DataColumn

        Private columnrz_fis_vrijeme_slanja As Global.System.Data.DataColumn

        Private columnrz_fis_vrijeme_obrade As Global.System.Data.DataColumn

        Private columnrz_fis_jir As Global.System.Data.DataColumn

        Private columnrz_fis_paragon_broj As Global.System.Data.DataColumn

        Private columnrz_fis_ozn_pos_pros As Global.System.Data.DataColumn

        Private columnrz_fis_ozn_nap_uredaja As Global.System.Data.DataColumn

        Private columnrz_fis_zastitni_kod As Global.System.Data.DataColumn

        Private columnrz_fis_naknadna_dostava As Global.System.Data.DataColumn

        Private columnrz_fis_naknadna_dostava_str As Global.System.Data.DataColumn

        Private columnrz_fis_storno_sign As Global.System.Data.DataColumn

        Private columnrz_fis_racun_source_id As Global.System.Data.DataColumn

        Private columnrz_fis_racun_source_broj_full As Global.System.Data.DataColumn

        Private columnrz_fis_np As Global.System.Data.DataColumn

        Private columnrz_pl_1_id_fk As Global.System.Data.DataColumn

        Private columnNP_NAZIV_1 As Global.System.Data.DataColumn

        Private columnrz_pl_1_iznos As Global.System.Data.DataColumn

        Private columnrz_pl_2_id_fk As Global.System.Data.DataColumn

        Private columnNP_NAZIV_2 As Global.System.Data.DataColumn

        Private columnrz_pl_2_iznos As Global.System.Data.DataColumn

        Private columnrz_pl_3_id_fk As Global.System.Data.DataColumn

        Private columnNP_NAZIV_3 As Global.System.Data.DataColumn

        Private columnrz_pl_3_iznos As Global.System.Data.DataColumn

        Private columnar_id_pk As Global.System.Data.DataColumn

        Private columnar_naziv As Global.System.Data.DataColumn

        Private columnar_sifra As Global.System.Data.DataColumn

        Private columnrs_cijena_bez_popusta As Global.System.Data.DataColumn

        Private columnrs_popust As Global.System.Data.DataColumn

        Private columnrs_cijena As Global.System.Data.DataColumn

        Private columnrs_kolicina As Global.System.Data.DataColumn

        Private columnrs_iznos_bez_popusta As Global.System.Data.DataColumn

        Private columnrs_iznos As Global.System.Data.DataColumn

        Private columnrs_pdv As Global.System.Data.DataColumn

        Private columnrs_pnp As Global.System.Data.DataColumn

        Private columnrs_gpdv_id_fk As Global.System.Data.DataColumn

        Private columngpdv_name As Global.System.Data.DataColumn

        Private columngpdv_postotak As Global.System.Data.DataColumn

        Private columnrs_gpnp_id_fk As Global.System.Data.DataColumn

        Private columngpnp_name As Global.System.Data.DataColumn

        Private columngpnp_postotak As Global.System.Data.DataColumn

        Private columnnp_category_fk As Global.System.Data.DataColumn

        Private columntv_email As Global.System.Data.DataColumn

        Private columntv_adresa_broj As Global.System.Data.DataColumn

        Private columntv_mjesto_postanski_broj As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_preg_Racuni_lista_details"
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
        Public ReadOnly Property rz_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_id_pk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_broj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_broj_fullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_broj_full
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_vrijemeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_vrijeme
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_danColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_dan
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
        Public ReadOnly Property rz_stol_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_stol_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_placanje_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_placanje_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_kasa_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_kasa_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pdvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pdv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pnpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pnp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_popustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_popust
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_iznos_bez_popustaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_iznos_bez_popusta
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_tvrtka_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_tvrtka_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_narucitelj_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_narucitelj_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_datum_dospijecaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_datum_dospijeca
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_napomenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_napomena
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
        Public ReadOnly Property ks_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnks_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_description
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_name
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_oznakaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_oznaka
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_oibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_oib
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kn_statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_status
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_imeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_ime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_adresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_adresa
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_mjestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_mjesto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_maticni_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_maticni_broj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_ibanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_iban
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_oibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_oib
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property na_imeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnna_ime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_uuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_uuid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_vrijeme_slanjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_vrijeme_slanja
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_vrijeme_obradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_vrijeme_obrade
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_jirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_jir
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_paragon_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_paragon_broj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_ozn_pos_prosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_ozn_pos_pros
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_ozn_nap_uredajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_ozn_nap_uredaja
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_zastitni_kodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_zastitni_kod
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_naknadna_dostavaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_naknadna_dostava
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_naknadna_dostava_strColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_naknadna_dostava_str
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_storno_signColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_storno_sign
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_racun_source_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_racun_source_id
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_racun_source_broj_fullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_racun_source_broj_full
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_fis_npColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_fis_np
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_1_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_1_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NP_NAZIV_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNP_NAZIV_1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_1_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_1_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_2_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_2_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NP_NAZIV_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNP_NAZIV_2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_2_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_2_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_3_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_3_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NP_NAZIV_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNP_NAZIV_3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rz_pl_3_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_pl_3_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ar_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_id_pk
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
        Public ReadOnly Property ar_sifraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_sifra
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_cijena_bez_popustaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_cijena_bez_popusta
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_popustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_popust
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_cijenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_cijena
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_kolicinaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_kolicina
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_iznos_bez_popustaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_iznos_bez_popusta
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_iznos
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_pdvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_pdv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_pnpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_pnp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_gpdv_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_gpdv_id_fk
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
        Public ReadOnly Property gpdv_postotakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpdv_postotak
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rs_gpnp_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_gpnp_id_fk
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
        Public ReadOnly Property gpnp_postotakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpnp_postotak
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property np_category_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnp_category_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_email
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_adresa_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_adresa_broj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tv_mjesto_postanski_brojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntv_mjesto_postanski_broj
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_preg_Racuni_lista_detailsRow
            Get
                Return CType(Me.Rows(index),dt_preg_Racuni_lista_detailsRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_lista_detailsRowChanging As dt_preg_Racuni_lista_detailsRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_lista_detailsRowChanged As dt_preg_Racuni_lista_detailsRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_lista_detailsRowDeleting As dt_preg_Racuni_lista_detailsRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_lista_detailsRowDeleted As dt_preg_Racuni_lista_detailsRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_preg_Racuni_lista_detailsRow(ByVal row As dt_preg_Racuni_lista_detailsRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_preg_Racuni_lista_detailsRow(ByVal rz_id_pk As Integer, ByVal rz_broj As Integer, ByVal rz_broj_full As String, ByVal rz_vrijeme As Date, ByVal rz_dan As Date, ByVal rz_konobar_id_fk As Integer, ByVal rz_stol_id_fk As Integer, ByVal rz_placanje_id_fk As Integer, ByVal rz_kasa_id_fk As Integer, ByVal rz_iznos As Double, ByVal rz_pdv As Double, ByVal rz_pnp As Double, ByVal rz_popust As Double, ByVal rz_iznos_bez_popusta As Double, ByVal rz_tvrtka_id_fk As Integer, ByVal rz_narucitelj_id_fk As Integer, ByVal rz_datum_dospijeca As Date, ByVal rz_napomena As String, ByVal np_name As String, ByVal ks_name As String, ByVal st_description As String, ByVal st_name As String, ByVal kn_name As String, ByVal kn_oznaka As String, ByVal kn_oib As String, ByVal kn_status As String, ByVal tv_ime As String, ByVal tv_adresa As String, ByVal tv_mjesto As String, ByVal tv_maticni_broj As String, ByVal tv_iban As String, ByVal tv_oib As String, ByVal na_ime As String, ByVal rz_fis_uuid As String, ByVal rz_fis_vrijeme_slanja As Date, ByVal rz_fis_vrijeme_obrade As Date, ByVal rz_fis_jir As String, ByVal rz_fis_paragon_broj As String, ByVal rz_fis_ozn_pos_pros As String, ByVal rz_fis_ozn_nap_uredaja As String, ByVal rz_fis_zastitni_kod As String, ByVal rz_fis_naknadna_dostava As Boolean, ByVal rz_fis_naknadna_dostava_str As String, ByVal rz_fis_storno_sign As String, ByVal rz_fis_racun_source_id As Integer, ByVal rz_fis_racun_source_broj_full As String, ByVal rz_fis_np As String, ByVal rz_pl_1_id_fk As Integer, ByVal NP_NAZIV_1 As String, ByVal rz_pl_1_iznos As Double, ByVal rz_pl_2_id_fk As Integer, ByVal NP_NAZIV_2 As String, ByVal rz_pl_2_iznos As Double, ByVal rz_pl_3_id_fk As Integer, ByVal NP_NAZIV_3 As String, ByVal rz_pl_3_iznos As Double, ByVal ar_id_pk As Integer, ByVal ar_naziv As String, ByVal ar_sifra As Integer, ByVal rs_cijena_bez_popusta As Double, ByVal rs_popust As Double, ByVal rs_cijena As Double, ByVal rs_kolicina As Double, ByVal rs_iznos_bez_popusta As Double, ByVal rs_iznos As Double, ByVal rs_pdv As Double, ByVal rs_pnp As Double, ByVal rs_gpdv_id_fk As Integer, ByVal gpdv_name As String, ByVal gpdv_postotak As Double, ByVal rs_gpnp_id_fk As Integer, ByVal gpnp_name As String, ByVal gpnp_postotak As Double, ByVal np_category_fk As Integer, ByVal tv_email As String, ByVal tv_adresa_broj As String, ByVal tv_mjesto_postanski_broj As String) As dt_preg_Racuni_lista_detailsRow
            Dim rowdt_preg_Racuni_lista_detailsRow As dt_preg_Racuni_lista_detailsRow = CType(Me.NewRow,dt_preg_Racuni_lista_detailsRow)
            Dim columnValuesArray() As Object = New Object() {rz_id_pk, rz_broj, rz_broj_full, rz_vrijeme, rz_dan, rz_konobar_id_fk, rz_stol_id_fk, rz_placanje_id_fk, rz_kasa_id_fk, rz_iznos, rz_pdv, rz_pnp, rz_popust, rz_iznos_bez_popusta, rz_tvrtka_id_fk, rz_narucitelj_id_fk, rz_datum_dospijeca, rz_napomena, np_name, ks_name, st_description, st_name, kn_name, kn_oznaka, kn_oib, kn_status, tv_ime, tv_adresa, tv_mjesto, tv_maticni_broj, tv_iban, tv_oib, na_ime, rz_fis_uuid, rz_fis_vrijeme_slanja, rz_fis_vrijeme_obrade, rz_fis_jir, rz_fis_paragon_broj, rz_fis_ozn_pos_pros, rz_fis_ozn_nap_uredaja, rz_fis_zastitni_kod, rz_fis_naknadna_dostava, rz_fis_naknadna_dostava_str, rz_fis_storno_sign, rz_fis_racun_source_id, rz_fis_racun_source_broj_full, rz_fis_np, rz_pl_1_id_fk, NP_NAZIV_1, rz_pl_1_iznos, rz_pl_2_id_fk, NP_NAZIV_2, rz_pl_2_iznos, rz_pl_3_id_fk, NP_NAZIV_3, rz_pl_3_iznos, ar_id_pk, ar_naziv, ar_sifra, rs_cijena_bez_popusta, rs_popust, rs_cijena, rs_kolicina, rs_iznos_bez_popusta, rs_iznos, rs_pdv, rs_pnp, rs_gpdv_id_fk, gpdv_name, gpdv_postotak, rs_gpnp_id_fk, gpnp_name, gpnp_postotak, np_category_fk, tv_email, tv_adresa_broj, tv_mjesto_postanski_broj}
            rowdt_preg_Racuni_lista_detailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_preg_Racuni_lista_detailsRow)
            Return rowdt_preg_Racuni_lista_detailsRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_preg_Racuni_lista_detailsDataTable = CType(MyBase.Clone,dt_preg_Racuni_lista_detailsDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_preg_Racuni_lista_detailsDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_preg_Racuni_lista_details = New ds_preg_Racuni_lista_details()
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
            attribute2.FixedValue = "dt_preg_Racuni_lista_detailsDataTable"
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

    Partial Public Class dt_preg_Racuni_lista_detailsRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rs_iznos_bez_popusta() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.rs_iznos_bez_popustaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rs_iznos_bez_popusta' in table 'dt_preg_Racuni_lista_detai"& _ 
                            "ls' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.rs_iznos_bez_popustaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rs_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.rs_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rs_iznos' in table 'dt_preg_Racuni_lista_details' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.rs_iznosColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rs_pdv() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.rs_pdvColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rs_pdv' in table 'dt_preg_Racuni_lista_details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.rs_pdvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rs_pnp() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.rs_pnpColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rs_pnp' in table 'dt_preg_Racuni_lista_details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.rs_pnpColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rs_gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.rs_gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rs_gpdv_id_fk' in table 'dt_preg_Racuni_lista_details' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.rs_gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_preg_Racuni_lista_details' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.gpdv_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_preg_Racuni_lista_details' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rs_gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.rs_gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rs_gpnp_id_fk' in table 'dt_preg_Racuni_lista_details' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.rs_gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_preg_Racuni_lista_details' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_preg_Racuni_lista_details' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_category_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.np_category_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_category_fk' in table 'dt_preg_Racuni_lista_details' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.np_category_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_email() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.tv_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_email' in table 'dt_preg_Racuni_lista_details' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.tv_emailColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_adresa_broj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.tv_adresa_brojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_adresa_broj' in table 'dt_preg_Racuni_lista_details' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.tv_adresa_brojColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_mjesto_postanski_broj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista_details.tv_mjesto_postanski_brojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_mjesto_postanski_broj' in table 'dt_preg_Racuni_lista_d"& _ 
                            "etails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista_details.tv_mjesto_postanski_brojColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_id_pkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_brojColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_brojNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_brojColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_broj_fullNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_broj_fullColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_broj_fullNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_broj_fullColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_vrijemeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_vrijemeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_vrijemeNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_vrijemeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_danNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_danColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_danNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_danColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_konobar_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_konobar_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_konobar_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_konobar_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_stol_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_stol_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_stol_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_stol_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_placanje_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_placanje_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_placanje_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_placanje_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_kasa_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_kasa_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_kasa_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_kasa_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pdvNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pdvColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pdvNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pdvColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pnpNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pnpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pnpNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pnpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_popustNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_popustColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_popustNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_popustColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_iznos_bez_popustaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_iznos_bez_popustaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_iznos_bez_popustaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_iznos_bez_popustaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_tvrtka_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_tvrtka_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_tvrtka_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_tvrtka_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_narucitelj_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_narucitelj_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_narucitelj_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_narucitelj_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_datum_dospijecaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_datum_dospijecaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_datum_dospijecaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_datum_dospijecaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_napomenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_napomenaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_napomenaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_napomenaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_preg_Racuni_lista_details.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isks_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.ks_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setks_nameNull()
            Me(Me.tabledt_preg_Racuni_lista_details.ks_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isst_descriptionNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.st_descriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setst_descriptionNull()
            Me(Me.tabledt_preg_Racuni_lista_details.st_descriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isst_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.st_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setst_nameNull()
            Me(Me.tabledt_preg_Racuni_lista_details.st_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_preg_Racuni_lista_details.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_oznakaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.kn_oznakaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_oznakaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.kn_oznakaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_oibNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.kn_oibColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_oibNull()
            Me(Me.tabledt_preg_Racuni_lista_details.kn_oibColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_statusNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.kn_statusColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_statusNull()
            Me(Me.tabledt_preg_Racuni_lista_details.kn_statusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_imeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_imeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_imeNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_imeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_adresaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_adresaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_adresaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_adresaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_mjestoNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_mjestoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_mjestoNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_mjestoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_maticni_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_maticni_brojColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_maticni_brojNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_maticni_brojColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_ibanNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_ibanColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_ibanNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_ibanColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_oibNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_oibColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_oibNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_oibColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isna_imeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.na_imeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setna_imeNull()
            Me(Me.tabledt_preg_Racuni_lista_details.na_imeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_uuidNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_uuidColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_uuidNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_uuidColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_vrijeme_slanjaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_vrijeme_slanjaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_vrijeme_slanjaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_vrijeme_slanjaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_vrijeme_obradeNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_vrijeme_obradeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_vrijeme_obradeNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_vrijeme_obradeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_jirNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_jirColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_jirNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_jirColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_paragon_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_paragon_brojColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_paragon_brojNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_paragon_brojColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_ozn_pos_prosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_ozn_pos_prosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_ozn_pos_prosNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_ozn_pos_prosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_ozn_nap_uredajaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_ozn_nap_uredajaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_ozn_nap_uredajaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_ozn_nap_uredajaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_zastitni_kodNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_zastitni_kodColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_zastitni_kodNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_zastitni_kodColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_naknadna_dostavaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_naknadna_dostavaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_naknadna_dostavaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_naknadna_dostavaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_naknadna_dostava_strNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_naknadna_dostava_strColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_naknadna_dostava_strNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_naknadna_dostava_strColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_storno_signNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_storno_signColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_storno_signNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_storno_signColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_racun_source_idNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_racun_source_idColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_racun_source_idNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_racun_source_idColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_racun_source_broj_fullNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_racun_source_broj_fullColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_racun_source_broj_fullNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_racun_source_broj_fullColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_fis_npNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_fis_npColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_fis_npNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_fis_npColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_1_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pl_1_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_1_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pl_1_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNP_NAZIV_1Null() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.NP_NAZIV_1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNP_NAZIV_1Null()
            Me(Me.tabledt_preg_Racuni_lista_details.NP_NAZIV_1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_1_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pl_1_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_1_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pl_1_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_2_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pl_2_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_2_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pl_2_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNP_NAZIV_2Null() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.NP_NAZIV_2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNP_NAZIV_2Null()
            Me(Me.tabledt_preg_Racuni_lista_details.NP_NAZIV_2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_2_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pl_2_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_2_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pl_2_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_3_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pl_3_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_3_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pl_3_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNP_NAZIV_3Null() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.NP_NAZIV_3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNP_NAZIV_3Null()
            Me(Me.tabledt_preg_Racuni_lista_details.NP_NAZIV_3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_pl_3_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rz_pl_3_iznosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_pl_3_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rz_pl_3_iznosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.ar_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_id_pkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.ar_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_nazivNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.ar_nazivColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_nazivNull()
            Me(Me.tabledt_preg_Racuni_lista_details.ar_nazivColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_sifraNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.ar_sifraColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_sifraNull()
            Me(Me.tabledt_preg_Racuni_lista_details.ar_sifraColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_cijena_bez_popustaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_cijena_bez_popustaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_cijena_bez_popustaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_cijena_bez_popustaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_popustNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_popustColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_popustNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_popustColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_cijenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_cijenaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_cijenaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_cijenaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_kolicinaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_kolicinaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_kolicinaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_kolicinaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_iznos_bez_popustaNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_iznos_bez_popustaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_iznos_bez_popustaNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_iznos_bez_popustaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_iznosColumn)
        End Function
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_preg_Racuni_lista_detailsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_preg_Racuni_lista_detailsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_preg_Racuni_lista_detailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_preg_Racuni_lista_detailsRow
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
