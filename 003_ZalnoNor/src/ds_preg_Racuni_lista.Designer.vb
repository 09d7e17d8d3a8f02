'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_preg_Racuni_lista"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_preg_Racuni_lista
    Inherits Global.System.Data.DataSet
    
    Private tabledt_preg_Racuni_lista As dt_preg_Racuni_listaDataTable
    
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
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)) With {.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit})
            If (Not (ds.Tables("dt_preg_Racuni_lista")) Is Nothing) Then
                MyBase.Tables.Add(New dt_preg_Racuni_listaDataTable(ds.Tables("dt_preg_Racuni_lista")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)) With {.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit})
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
        Dim cln As ds_preg_Racuni_lista = CType(MyBase.Clone,ds_preg_Racuni_lista)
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
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_preg_Racuni_lista"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_preg_Racuni_lista.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_preg_Racuni_lista = New dt_preg_Racuni_listaDataTable()
        MyBase.Tables.Add(Me.tabledt_preg_Racuni_lista)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_preg_Racuni_lista() As Boolean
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
        Dim ds As ds_preg_Racuni_lista = New ds_preg_Racuni_lista()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class dt_preg_Racuni_listaDataTable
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
        
        Private columnkn_oib As Global.System.Data.DataColumn
        
        Private columnkn_oznaka As Global.System.Data.DataColumn
        
        Private columnkn_name As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property kn_oibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_oib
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
        Public ReadOnly Property kn_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_name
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_listaRowChanged As dt_preg_Racuni_listaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_listaRowDeleting As dt_preg_Racuni_listaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_preg_Racuni_listaRowDeleted As dt_preg_Racuni_listaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_preg_Racuni_listaRow(ByVal row As dt_preg_Racuni_listaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_preg_Racuni_listaRow( _
                    ByVal rz_id_pk As String,  _
                    ByVal rz_broj As String,  _
                    ByVal rz_dan As String,  _
                    ByVal rz_placanje_id_fk As String,  _
                    ByVal np_category_fk As String,  _
                    ByVal rz_konobar_id_fk As String,  _
                    ByVal rz_stol_id_fk As String,  _
                    ByVal rz_kasa_id_fk As String,  _
                    ByVal rz_tvrtka_id_fk As String,  _
                    ByVal rz_narucitelj_id_fk As String,  _
                    ByVal rz_iznos_bez_popusta As Decimal,  _
                    ByVal rz_datum_dospijeca As String,  _
                    ByVal rz_napomena As String,  _
                    ByVal rz_broj_full As String,  _
                    ByVal rz_vrijeme As Date,  _
                    ByVal rz_pdv As Decimal,  _
                    ByVal rz_pnp As Decimal,  _
                    ByVal rz_iznos As Decimal,  _
                    ByVal st_description As String,  _
                    ByVal st_name As String,  _
                    ByVal np_name As String,  _
                    ByVal kn_oib As String,  _
                    ByVal kn_oznaka As String,  _
                    ByVal kn_name As String,  _
                    ByVal rz_popust As Decimal,  _
                    ByVal tv_ime As String,  _
                    ByVal na_ime As String,  _
                    ByVal ks_name As String,  _
                    ByVal rz_fis_uuid As String,  _
                    ByVal rz_fis_vrijeme_slanja As Date,  _
                    ByVal rz_fis_vrijeme_obrade As Date,  _
                    ByVal rz_fis_jir As String,  _
                    ByVal rz_fis_paragon_broj As String,  _
                    ByVal rz_fis_ozn_pos_pros As String,  _
                    ByVal rz_fis_ozn_nap_uredaja As String,  _
                    ByVal rz_fis_zastitni_kod As String,  _
                    ByVal rz_fis_naknadna_dostava As Boolean,  _
                    ByVal rz_fis_naknadna_dostava_str As String,  _
                    ByVal rz_fis_storno_sign As String,  _
                    ByVal rz_fis_racun_source_id As Integer,  _
                    ByVal rz_fis_racun_source_broj_full As String,  _
                    ByVal rz_fis_np As String,  _
                    ByVal rz_pl_1_id_fk As Integer,  _
                    ByVal NP_NAZIV_1 As String,  _
                    ByVal rz_pl_1_iznos As Double,  _
                    ByVal rz_pl_2_id_fk As Integer,  _
                    ByVal NP_NAZIV_2 As String,  _
                    ByVal rz_pl_2_iznos As Double,  _
                    ByVal rz_pl_3_id_fk As Integer,  _
                    ByVal NP_NAZIV_3 As String,  _
                    ByVal rz_pl_3_iznos As Double,  _
                    ByVal tv_oib As String) As dt_preg_Racuni_listaRow
            Dim rowdt_preg_Racuni_listaRow As dt_preg_Racuni_listaRow = CType(Me.NewRow,dt_preg_Racuni_listaRow)
            Dim columnValuesArray() As Object = New Object() {rz_id_pk, rz_broj, rz_dan, rz_placanje_id_fk, np_category_fk, rz_konobar_id_fk, rz_stol_id_fk, rz_kasa_id_fk, rz_tvrtka_id_fk, rz_narucitelj_id_fk, rz_iznos_bez_popusta, rz_datum_dospijeca, rz_napomena, rz_broj_full, rz_vrijeme, rz_pdv, rz_pnp, rz_iznos, st_description, st_name, np_name, kn_oib, kn_oznaka, kn_name, rz_popust, tv_ime, na_ime, ks_name, rz_fis_uuid, rz_fis_vrijeme_slanja, rz_fis_vrijeme_obrade, rz_fis_jir, rz_fis_paragon_broj, rz_fis_ozn_pos_pros, rz_fis_ozn_nap_uredaja, rz_fis_zastitni_kod, rz_fis_naknadna_dostava, rz_fis_naknadna_dostava_str, rz_fis_storno_sign, rz_fis_racun_source_id, rz_fis_racun_source_broj_full, rz_fis_np, rz_pl_1_id_fk, NP_NAZIV_1, rz_pl_1_iznos, rz_pl_2_id_fk, NP_NAZIV_2, rz_pl_2_iznos, rz_pl_3_id_fk, NP_NAZIV_3, rz_pl_3_iznos, tv_oib}
            rowdt_preg_Racuni_listaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_preg_Racuni_listaRow)
            Return rowdt_preg_Racuni_listaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_preg_Racuni_listaDataTable = CType(MyBase.Clone,dt_preg_Racuni_listaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_preg_Racuni_listaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrz_id_pk = MyBase.Columns("rz_id_pk")
            Me.columnrz_broj = MyBase.Columns("rz_broj")
            Me.columnrz_dan = MyBase.Columns("rz_dan")
            Me.columnrz_placanje_id_fk = MyBase.Columns("rz_placanje_id_fk")
            Me.columnnp_category_fk = MyBase.Columns("np_category_fk")
            Me.columnrz_konobar_id_fk = MyBase.Columns("rz_konobar_id_fk")
            Me.columnrz_stol_id_fk = MyBase.Columns("rz_stol_id_fk")
            Me.columnrz_kasa_id_fk = MyBase.Columns("rz_kasa_id_fk")
            Me.columnrz_tvrtka_id_fk = MyBase.Columns("rz_tvrtka_id_fk")
            Me.columnrz_narucitelj_id_fk = MyBase.Columns("rz_narucitelj_id_fk")
            Me.columnrz_iznos_bez_popusta = MyBase.Columns("rz_iznos_bez_popusta")
            Me.columnrz_datum_dospijeca = MyBase.Columns("rz_datum_dospijeca")
            Me.columnrz_napomena = MyBase.Columns("rz_napomena")
            Me.columnrz_broj_full = MyBase.Columns("rz_broj_full")
            Me.columnrz_vrijeme = MyBase.Columns("rz_vrijeme")
            Me.columnrz_pdv = MyBase.Columns("rz_pdv")
            Me.columnrz_pnp = MyBase.Columns("rz_pnp")
            Me.columnrz_iznos = MyBase.Columns("rz_iznos")
            Me.columnst_description = MyBase.Columns("st_description")
            Me.columnst_name = MyBase.Columns("st_name")
            Me.columnnp_name = MyBase.Columns("np_name")
            Me.columnkn_oib = MyBase.Columns("kn_oib")
            Me.columnkn_oznaka = MyBase.Columns("kn_oznaka")
            Me.columnkn_name = MyBase.Columns("kn_name")
            Me.columnrz_popust = MyBase.Columns("rz_popust")
            Me.columntv_ime = MyBase.Columns("tv_ime")
            Me.columnna_ime = MyBase.Columns("na_ime")
            Me.columnks_name = MyBase.Columns("ks_name")
            Me.columnrz_fis_uuid = MyBase.Columns("rz_fis_uuid")
            Me.columnrz_fis_vrijeme_slanja = MyBase.Columns("rz_fis_vrijeme_slanja")
            Me.columnrz_fis_vrijeme_obrade = MyBase.Columns("rz_fis_vrijeme_obrade")
            Me.columnrz_fis_jir = MyBase.Columns("rz_fis_jir")
            Me.columnrz_fis_paragon_broj = MyBase.Columns("rz_fis_paragon_broj")
            Me.columnrz_fis_ozn_pos_pros = MyBase.Columns("rz_fis_ozn_pos_pros")
            Me.columnrz_fis_ozn_nap_uredaja = MyBase.Columns("rz_fis_ozn_nap_uredaja")
            Me.columnrz_fis_zastitni_kod = MyBase.Columns("rz_fis_zastitni_kod")
            Me.columnrz_fis_naknadna_dostava = MyBase.Columns("rz_fis_naknadna_dostava")
            Me.columnrz_fis_naknadna_dostava_str = MyBase.Columns("rz_fis_naknadna_dostava_str")
            Me.columnrz_fis_storno_sign = MyBase.Columns("rz_fis_storno_sign")
            Me.columnrz_fis_racun_source_id = MyBase.Columns("rz_fis_racun_source_id")
            Me.columnrz_fis_racun_source_broj_full = MyBase.Columns("rz_fis_racun_source_broj_full")
            Me.columnrz_fis_np = MyBase.Columns("rz_fis_np")
            Me.columnrz_pl_1_id_fk = MyBase.Columns("rz_pl_1_id_fk")
            Me.columnNP_NAZIV_1 = MyBase.Columns("NP_NAZIV_1")
            Me.columnrz_pl_1_iznos = MyBase.Columns("rz_pl_1_iznos")
            Me.columnrz_pl_2_id_fk = MyBase.Columns("rz_pl_2_id_fk")
            Me.columnNP_NAZIV_2 = MyBase.Columns("NP_NAZIV_2")
            Me.columnrz_pl_2_iznos = MyBase.Columns("rz_pl_2_iznos")
            Me.columnrz_pl_3_id_fk = MyBase.Columns("rz_pl_3_id_fk")
            Me.columnNP_NAZIV_3 = MyBase.Columns("NP_NAZIV_3")
            Me.columnrz_pl_3_iznos = MyBase.Columns("rz_pl_3_iznos")
            Me.columntv_oib = MyBase.Columns("tv_oib")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrz_id_pk = New Global.System.Data.DataColumn("rz_id_pk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_id_pk)
            Me.columnrz_broj = New Global.System.Data.DataColumn("rz_broj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_broj)
            Me.columnrz_dan = New Global.System.Data.DataColumn("rz_dan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_dan)
            Me.columnrz_placanje_id_fk = New Global.System.Data.DataColumn("rz_placanje_id_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_placanje_id_fk)
            Me.columnnp_category_fk = New Global.System.Data.DataColumn("np_category_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_category_fk)
            Me.columnrz_konobar_id_fk = New Global.System.Data.DataColumn("rz_konobar_id_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_konobar_id_fk)
            Me.columnrz_stol_id_fk = New Global.System.Data.DataColumn("rz_stol_id_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_stol_id_fk)
            Me.columnrz_kasa_id_fk = New Global.System.Data.DataColumn("rz_kasa_id_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_kasa_id_fk)
            Me.columnrz_tvrtka_id_fk = New Global.System.Data.DataColumn("rz_tvrtka_id_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_tvrtka_id_fk)
            Me.columnrz_narucitelj_id_fk = New Global.System.Data.DataColumn("rz_narucitelj_id_fk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_narucitelj_id_fk)
            Me.columnrz_iznos_bez_popusta = New Global.System.Data.DataColumn("rz_iznos_bez_popusta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_iznos_bez_popusta)
            Me.columnrz_datum_dospijeca = New Global.System.Data.DataColumn("rz_datum_dospijeca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_datum_dospijeca)
            Me.columnrz_napomena = New Global.System.Data.DataColumn("rz_napomena", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_napomena)
            Me.columnrz_broj_full = New Global.System.Data.DataColumn("rz_broj_full", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_broj_full)
            Me.columnrz_vrijeme = New Global.System.Data.DataColumn("rz_vrijeme", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_vrijeme)
            Me.columnrz_pdv = New Global.System.Data.DataColumn("rz_pdv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pdv)
            Me.columnrz_pnp = New Global.System.Data.DataColumn("rz_pnp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pnp)
            Me.columnrz_iznos = New Global.System.Data.DataColumn("rz_iznos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_iznos)
            Me.columnst_description = New Global.System.Data.DataColumn("st_description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_description)
            Me.columnst_name = New Global.System.Data.DataColumn("st_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_name)
            Me.columnnp_name = New Global.System.Data.DataColumn("np_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_name)
            Me.columnkn_oib = New Global.System.Data.DataColumn("kn_oib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_oib)
            Me.columnkn_oznaka = New Global.System.Data.DataColumn("kn_oznaka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_oznaka)
            Me.columnkn_name = New Global.System.Data.DataColumn("kn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_name)
            Me.columnrz_popust = New Global.System.Data.DataColumn("rz_popust", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_popust)
            Me.columntv_ime = New Global.System.Data.DataColumn("tv_ime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_ime)
            Me.columnna_ime = New Global.System.Data.DataColumn("na_ime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnna_ime)
            Me.columnks_name = New Global.System.Data.DataColumn("ks_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnks_name)
            Me.columnrz_fis_uuid = New Global.System.Data.DataColumn("rz_fis_uuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_uuid)
            Me.columnrz_fis_vrijeme_slanja = New Global.System.Data.DataColumn("rz_fis_vrijeme_slanja", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_vrijeme_slanja)
            Me.columnrz_fis_vrijeme_obrade = New Global.System.Data.DataColumn("rz_fis_vrijeme_obrade", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_vrijeme_obrade)
            Me.columnrz_fis_jir = New Global.System.Data.DataColumn("rz_fis_jir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_jir)
            Me.columnrz_fis_paragon_broj = New Global.System.Data.DataColumn("rz_fis_paragon_broj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_paragon_broj)
            Me.columnrz_fis_ozn_pos_pros = New Global.System.Data.DataColumn("rz_fis_ozn_pos_pros", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_ozn_pos_pros)
            Me.columnrz_fis_ozn_nap_uredaja = New Global.System.Data.DataColumn("rz_fis_ozn_nap_uredaja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_ozn_nap_uredaja)
            Me.columnrz_fis_zastitni_kod = New Global.System.Data.DataColumn("rz_fis_zastitni_kod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_zastitni_kod)
            Me.columnrz_fis_naknadna_dostava = New Global.System.Data.DataColumn("rz_fis_naknadna_dostava", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_naknadna_dostava)
            Me.columnrz_fis_naknadna_dostava_str = New Global.System.Data.DataColumn("rz_fis_naknadna_dostava_str", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_naknadna_dostava_str)
            Me.columnrz_fis_storno_sign = New Global.System.Data.DataColumn("rz_fis_storno_sign", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_storno_sign)
            Me.columnrz_fis_racun_source_id = New Global.System.Data.DataColumn("rz_fis_racun_source_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_racun_source_id)
            Me.columnrz_fis_racun_source_broj_full = New Global.System.Data.DataColumn("rz_fis_racun_source_broj_full", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_racun_source_broj_full)
            Me.columnrz_fis_np = New Global.System.Data.DataColumn("rz_fis_np", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_fis_np)
            Me.columnrz_pl_1_id_fk = New Global.System.Data.DataColumn("rz_pl_1_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pl_1_id_fk)
            Me.columnNP_NAZIV_1 = New Global.System.Data.DataColumn("NP_NAZIV_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNP_NAZIV_1)
            Me.columnrz_pl_1_iznos = New Global.System.Data.DataColumn("rz_pl_1_iznos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pl_1_iznos)
            Me.columnrz_pl_2_id_fk = New Global.System.Data.DataColumn("rz_pl_2_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pl_2_id_fk)
            Me.columnNP_NAZIV_2 = New Global.System.Data.DataColumn("NP_NAZIV_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNP_NAZIV_2)
            Me.columnrz_pl_2_iznos = New Global.System.Data.DataColumn("rz_pl_2_iznos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pl_2_iznos)
            Me.columnrz_pl_3_id_fk = New Global.System.Data.DataColumn("rz_pl_3_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pl_3_id_fk)
            Me.columnNP_NAZIV_3 = New Global.System.Data.DataColumn("NP_NAZIV_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNP_NAZIV_3)
            Me.columnrz_pl_3_iznos = New Global.System.Data.DataColumn("rz_pl_3_iznos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pl_3_iznos)
            Me.columntv_oib = New Global.System.Data.DataColumn("tv_oib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_oib)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_preg_Racuni_listaRow() As dt_preg_Racuni_listaRow
            Return CType(Me.NewRow,dt_preg_Racuni_listaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_preg_Racuni_listaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_preg_Racuni_listaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dt_preg_Racuni_listaRowChanged(Me, New dt_preg_Racuni_listaRowChangeEvent(CType(e.Row,dt_preg_Racuni_listaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dt_preg_Racuni_listaRowChanging(Me, New dt_preg_Racuni_listaRowChangeEvent(CType(e.Row,dt_preg_Racuni_listaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dt_preg_Racuni_listaRowDeleted(Me, New dt_preg_Racuni_listaRowChangeEvent(CType(e.Row,dt_preg_Racuni_listaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dt_preg_Racuni_listaRowDeleting(Me, New dt_preg_Racuni_listaRowChangeEvent(CType(e.Row,dt_preg_Racuni_listaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_preg_Racuni_listaRow(ByVal row As dt_preg_Racuni_listaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_preg_Racuni_lista = New ds_preg_Racuni_lista()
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
            attribute2.FixedValue = "dt_preg_Racuni_listaDataTable"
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
    Public Class dt_preg_Racuni_listaRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_preg_Racuni_lista As dt_preg_Racuni_listaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_preg_Racuni_lista = CType(Me.Table,dt_preg_Racuni_listaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_id_pk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_id_pk' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_broj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_brojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_broj' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_brojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_dan() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_danColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_dan' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_danColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_placanje_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_placanje_id_fk' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_category_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.np_category_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_category_fk' in table 'dt_preg_Racuni_lista' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.np_category_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_konobar_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_konobar_id_fk' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_stol_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_stol_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_kasa_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_kasa_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_kasa_id_fk' in table 'dt_preg_Racuni_lista' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_kasa_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_tvrtka_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_tvrtka_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_tvrtka_id_fk' in table 'dt_preg_Racuni_lista' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_tvrtka_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_narucitelj_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_narucitelj_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_narucitelj_id_fk' in table 'dt_preg_Racuni_lista' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_narucitelj_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_iznos_bez_popusta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_iznos_bez_popustaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_iznos_bez_popusta' in table 'dt_preg_Racuni_lista' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_iznos_bez_popustaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_datum_dospijeca() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_datum_dospijecaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_datum_dospijeca' in table 'dt_preg_Racuni_lista' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_datum_dospijecaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_napomena() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_napomenaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_napomena' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_napomenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_broj_full() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_broj_fullColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_broj_full' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_broj_fullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_vrijeme() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_vrijemeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_vrijeme' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_vrijemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pdv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pdvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pdv' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pdvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pnp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pnpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pnp' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pnpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_iznos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_iznosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st_description() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.st_descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_description' in table 'dt_preg_Racuni_lista' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.st_descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.st_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_name' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.st_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.np_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_oib() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_oibColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_oib' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_oibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_oznaka() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_oznakaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_oznaka' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_oznakaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_popust() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_popustColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_popust' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_popustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_ime() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.tv_imeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_ime' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.tv_imeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property na_ime() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.na_imeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'na_ime' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.na_imeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ks_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.ks_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ks_name' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.ks_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_uuid() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_uuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_uuid' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_uuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_vrijeme_slanja() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_slanjaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_vrijeme_slanja' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_slanjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_vrijeme_obrade() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_obradeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_vrijeme_obrade' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_obradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_jir() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_jirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_jir' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_jirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_paragon_broj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_paragon_brojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_paragon_broj' in table 'dt_preg_Racuni_lista' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_paragon_brojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_ozn_pos_pros() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_pos_prosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_ozn_pos_pros' in table 'dt_preg_Racuni_lista' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_pos_prosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_ozn_nap_uredaja() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_nap_uredajaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_ozn_nap_uredaja' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_nap_uredajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_zastitni_kod() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_zastitni_kodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_zastitni_kod' in table 'dt_preg_Racuni_lista' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_zastitni_kodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_naknadna_dostava() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostavaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_naknadna_dostava' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostavaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_naknadna_dostava_str() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostava_strColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_naknadna_dostava_str' in table 'dt_preg_Racuni_lista"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostava_strColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_storno_sign() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_storno_signColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_storno_sign' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_storno_signColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_racun_source_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_racun_source_id' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_racun_source_broj_full() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_broj_fullColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_racun_source_broj_full' in table 'dt_preg_Racuni_lis"& _ 
                            "ta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_broj_fullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_np() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_npColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_np' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_npColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_1_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_1_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NP_NAZIV_1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NP_NAZIV_1' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_1_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_1_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_2_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_2_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NP_NAZIV_2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NP_NAZIV_2' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_2_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_2_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_3_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_3_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NP_NAZIV_3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NP_NAZIV_3' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_3_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_3_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_oib() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.tv_oibColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_oib' in table 'dt_preg_Racuni_lista' is DBNull.", e) 
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.tv_oibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_id_pkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_brojColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_brojNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_brojColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_danNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_danColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_danNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_danColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_placanje_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_placanje_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_category_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.np_category_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_category_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.np_category_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_konobar_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_konobar_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_stol_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn)
        End Function
        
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
    Public Class dt_preg_Racuni_listaRowChangeEvent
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
End Class
