' Holds one in-memory table, dt_manag_Konzumacija, with 22 typed columns inside a DataSet
' subclass, together with its typed table, row and row-event classes. For a normal construction
' the DataSet builds the table through InitClass. After deserialization, XML reads, cloning, or
' the removal of a table or relation, InitVars re-binds the cached table field instead. The table
' re-binds its cached DataColumn fields in the same way, and every typed row reads and writes
' through those fields. XML serialization can carry the schema inline, and the shared
' schema-provider functions add this DataSet's XSD to a schema set only when no matching copy is
' already there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_manag_Konzumacija"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_manag_Konzumacija
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the typed table, set by InitClass and by InitVars. After InitVars it is
    ''' Nothing when no table named dt_manag_Konzumacija exists, so the dt_manag_Konzumacija
    ''' property can then return Nothing.
    ''' </summary>
    Private tabledt_manag_Konzumacija As dt_manag_KonzumacijaDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema, InitClass sets the same value again, and Clone copies it to the new instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        ' Runs the base constructor first so that Tables and Relations exist before InitClass adds
        ' the typed table to them.
        MyBase.New
        ' InitClass runs inside the BeginInit/EndInit pair of the DataSet's ISupportInitialize
        ' implementation, so the schema it builds is applied as one initialization step.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass, so adding the typed table does not reach
        ' SchemaChanged. From here on, removing any table or relation makes SchemaChanged call
        ' InitVars and re-read the cached table reference.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passes False so that the base constructor does not build the schema itself. This
        ' constructor restores the schema below, either from the binary payload or from the
        ' XmlSchema string in info.
        MyBase.New(info, context, false)
        ' In the binary format the base has already rebuilt the tables, and each typed table's own
        ' deserialization constructor has bound its columns. So InitVars(False) only re-reads the
        ' table reference without re-binding columns.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Leaves early, so the binary path skips both the schema string and
            ' GetSerializationData, and attaches its handlers itself just above.
            Return
        End If
        ' The schema travels as an XSD string stored under the XmlSchema key of info.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' IncludeSchema path: the schema is parsed into a scratch DataSet and the typed table is
        ' created as an empty shell from it. Merge then supplies the columns the shell lacks.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' When the schema holds no table of that name, nothing typed is added, and the later
            ' InitVars leaves the cached table field as Nothing.
            If (Not (ds.Tables("dt_manag_Konzumacija")) Is Nothing) Then
                MyBase.Tables.Add(New dt_manag_KonzumacijaDataTable(ds.Tables("dt_manag_Konzumacija")))
            End If
            ' DataSet-level settings are copied before Merge. The merged schema therefore lands in
            ' a DataSet with the same name, prefix, namespace, locale, case rule and constraint
            ' setting as the source.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add adds every column, and
            ' any other schema element from ds, that the shell table does not have. The copy
            ' constructor copied no columns, so this is where they come from.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars with its default of True binds both the table field and the table's column
            ' fields; the column fields only exist now, after Merge.
            Me.InitVars
        Else
            ' ExcludeSchema path: the schema string is read straight into this instance instead of
            ' going through a scratch DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded from info only after a schema is in place, because the data is read
        ' into the tables and columns defined above.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, after every table addition made during deserialization,
        ' matching the order in the public constructor.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_manag_Konzumacija() As dt_manag_KonzumacijaDataTable
        Get
            ' Returns the field as last set by InitClass or InitVars rather than looking the table
            ' up on each call.
            Return Me.tabledt_manag_Konzumacija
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
            ' Shadows the base property only to mark it Hidden for designer serialization. The
            ' returned collection is the base one, so it holds the same tables that InitVars
            ' searches by name.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Like Tables, this is the base collection, hidden from designer serialization.
            ' Removals from it still raise SchemaChanged through the handler hooked in the
            ' constructors.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' The base DataSet calls this override to have the typed schema rebuilt. It repeats the
        ' constructor's BeginInit, InitClass, EndInit sequence but attaches no SchemaChanged
        ' handlers.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema into a new instance of this same type, so the CType
        ' succeeds. The clone's tables are new objects, so InitVars re-points its cached table and
        ' column fields to them.
        Dim cln As ds_manag_Konzumacija = CType(MyBase.Clone,ds_manag_Konzumacija)
        cln.InitVars
        ' The mode lives in this class's own field, so it is copied across explicitly so that the
        ' clone serializes the same way.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps the Tables contents out of property serialization; InitClass
        ' recreates the table on construction instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Relations are likewise kept out of property serialization; InitClass defines none.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Called when this DataSet is read through IXmlSerializable.
        ' DetermineSchemaSerializationMode inspects the reader to see whether the XML carries an
        ' inline schema.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the existing tables and relations first, so the cached table field is
            ' stale until InitVars runs at the end of this branch.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' Schema and data are read together into a scratch DataSet, then wrapped and merged
            ' exactly as in the deserialization constructor.
            ds.ReadXml(reader)
            ' A table missing from the incoming XML is not recreated, which leaves the cached
            ' field Nothing after InitVars.
            If (Not (ds.Tables("dt_manag_Konzumacija")) Is Nothing) Then
                MyBase.Tables.Add(New dt_manag_KonzumacijaDataTable(ds.Tables("dt_manag_Konzumacija")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge brings across columns and rows; with MissingSchemaAction.Add, the shell table
            ' created above receives its columns here.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an inline schema, the XML is read into this instance's existing tables.
            ' InitVars afterwards re-binds the table and column fields in case reading changed
            ' them.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Writes this DataSet's XSD to memory and reads it back as an XmlSchema object. Both
        ' schema-provider functions rely on this to get the schema they compare and add.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing; without this, XmlSchema.Read would start at the end
        ' and find no document.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' The parameterless form binds both the table reference and the table's column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Looks the table up by its fixed name. The lookup yields Nothing when no such table
        ' exists, and the CType requires that any table found be the typed class.
        Me.tabledt_manag_Konzumacija = CType(MyBase.Tables("dt_manag_Konzumacija"),dt_manag_KonzumacijaDataTable)
        ' initTable False is passed only by the binary deserialization path, where the typed
        ' table's own constructor has already bound its columns.
        If (initTable = true) Then
            ' The Nothing check keeps a DataSet without this table from failing here.
            If (Not (Me.tabledt_manag_Konzumacija) Is Nothing) Then
                Me.tabledt_manag_Konzumacija.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' Builds the schema for a fresh instance: DataSet name, empty prefix, XML namespace,
        ' constraint checking and inline-schema serialization. It then adds one typed table, whose
        ' constructor creates its 22 columns.
        Me.DataSetName = "ds_manag_Konzumacija"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_manag_Konzumacija.xsd"
        ' Constraint checking is switched on, though the table's InitClass defines no keys or
        ' unique constraints.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The new table is stored in the field before it is added, so the dt_manag_Konzumacija
        ' property is valid as soon as InitClass returns.
        Me.tabledt_manag_Konzumacija = New dt_manag_KonzumacijaDataTable
        MyBase.Tables.Add(Me.tabledt_manag_Konzumacija)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_manag_Konzumacija() As Boolean
        ' False keeps the dt_manag_Konzumacija property out of property serialization, consistent
        ' with ShouldSerializeTables.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter here. After a table or relation is taken away, InitVars re-reads
        ' the table by name and leaves Nothing if the typed table itself was removed; additions
        ' and refreshes are ignored.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Named in the XmlSchemaProviderAttribute on this class, so XML serialization calls it to
    ''' describe the type. It returns a complex type whose sequence holds one xs:any limited to the
    ''' DataSet's namespace. The full XSD is added to xs only when no matching copy is present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and, through GetSchemaSerializable, the
        ' complete schema.
        Dim ds As ds_manag_Konzumacija = New ds_manag_Konzumacija
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A comparison is needed only when xs already has a schema for the same target namespace;
        ' otherwise control goes straight to xs.Add.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' Our schema is serialized once into s1; each candidate is then serialized into s2
                ' and compared against it.
                dsSchema.Write(s1)
                ' Walks every schema in xs under that namespace. Example: with two candidates of
                ' 1200 and 1350 bytes and ours at 1350 bytes, the first is skipped on length and
                ' only the second is compared byte by byte.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2, so each candidate is written from the start of a
                    ' reused stream.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Lengths are compared first, so a byte walk is done only for candidates of
                    ' equal size.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Reads one byte from each stream per step and stops at the first unequal
                        ' pair or when s1 runs out. The loop body is empty because ReadByte itself
                        ' advances both positions.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 counts as a match, and the type is returned
                        ' without adding ours, so xs does not get a second copy.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally closes both streams on every exit, including the early Return inside
                ' the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when xs has no schema in that namespace or when none of those schemas matched.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the table's four typed row events; e carries the typed row and the
    ''' DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_manag_KonzumacijaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_manag_KonzumacijaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class dt_manag_KonzumacijaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_manag_KonzumacijaRow)
        
        ''' <summary>
        ''' Integer column kzs_id_pk at ordinal 0. Like every column field here, it is set by
        ''' InitClass and re-read by name in InitVars.
        ''' </summary>
        Private columnkzs_id_pk As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Integer column kzs_kzz_id_fk, ordinal 1.
        ''' </summary>
        Private columnkzs_kzz_id_fk As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Integer column kzs_artikal_id_fk, ordinal 2.
        ''' </summary>
        Private columnkzs_artikal_id_fk As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column ar_naziv, ordinal 3.
        ''' </summary>
        Private columnar_naziv As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Integer column ar_sifra, ordinal 4.
        ''' </summary>
        Private columnar_sifra As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column ar_barcode, ordinal 5.
        ''' </summary>
        Private columnar_barcode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column ar_jmj, ordinal 6.
        ''' </summary>
        Private columnar_jmj As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_kolicina, ordinal 7.
        ''' </summary>
        Private columnkzs_kolicina As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_cijena_bez_popusta, ordinal 8.
        ''' </summary>
        Private columnkzs_cijena_bez_popusta As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_cijena, ordinal 9.
        ''' </summary>
        Private columnkzs_cijena As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_popust, ordinal 10.
        ''' </summary>
        Private columnkzs_popust As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_iznos_bez_popusta, ordinal 11.
        ''' </summary>
        Private columnkzs_iznos_bez_popusta As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_iznos, ordinal 12.
        ''' </summary>
        Private columnkzs_iznos As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_pdv, ordinal 13.
        ''' </summary>
        Private columnkzs_pdv As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column kzs_pnp, ordinal 14.
        ''' </summary>
        Private columnkzs_pnp As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Integer column kzs_gpdv_id_fk, ordinal 15.
        ''' </summary>
        Private columnkzs_gpdv_id_fk As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Integer column kzs_gpnp_id_fk, ordinal 16.
        ''' </summary>
        Private columnkzs_gpnp_id_fk As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column gpdv_name, ordinal 17.
        ''' </summary>
        Private columngpdv_name As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column gpnp_name, ordinal 18.
        ''' </summary>
        Private columngpnp_name As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column gpdv_postotak, ordinal 19.
        ''' </summary>
        Private columngpdv_postotak As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column gpnp_postotak, ordinal 20.
        ''' </summary>
        Private columngpnp_postotak As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column kzs_napomena, ordinal 21, the last position in the ItemArray built by
        ''' Adddt_manag_KonzumacijaRow.
        ''' </summary>
        Private columnkzs_napomena As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Sets TableName before InitClass because the DataSet's InitVars and both
            ' schema-reading paths find the table by exactly this name.
            Me.TableName = "dt_manag_Konzumacija"
            Me.BeginInit
            ' InitClass runs inside BeginInit/EndInit and creates the 22 columns in ordinal order.
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' Shell constructor used when a table arrives from a schema. It copies table-level
            ' settings only, with no columns or rows, and the caller's Merge adds the columns.
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' source's DataSet; otherwise the new table takes them from the DataSet it joins.
            ' table.DataSet is dereferenced, so the source must belong to a DataSet, as tables
            ' from ds.Tables do.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString names, so two culture objects with the
            ' same name count as equal.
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
            ' The base restores columns and rows from info, and InitVars then binds the column
            ' fields by name. This is why the DataSet's binary path passes False to its own
            ' InitVars.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_id_pkColumn() As Global.System.Data.DataColumn
            Get
                ' Each column property returns its cached field. Row properties index through
                ' these, so after InitVars they follow the table's current columns.
                Return Me.columnkzs_id_pk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_kzz_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_kzz_id_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_artikal_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_artikal_id_fk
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
        Public ReadOnly Property ar_barcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnar_barcode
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
        Public ReadOnly Property kzs_kolicinaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_kolicina
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_cijena_bez_popustaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_cijena_bez_popusta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_cijenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_cijena
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_popustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_popust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_iznos_bez_popustaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_iznos_bez_popusta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_iznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_iznos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_pdvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_pdv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_pnpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_pnp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_gpdv_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_gpdv_id_fk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kzs_gpnp_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_gpnp_id_fk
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
        Public ReadOnly Property gpnp_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpnp_name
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
        Public ReadOnly Property kzs_napomenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkzs_napomena
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked Deleted whose deletion has not
                ' yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_manag_KonzumacijaRow
            Get
                ' Indexes Rows by position. The cast holds because NewRowFromBuilder makes every
                ' row of this table typed; an index outside 0 to Count-1 throws from the row
                ' collection.
                Return CType(Me.Rows(index),dt_manag_KonzumacijaRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging with the typed row, after the base RowChanging event has
        ''' fired.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_manag_KonzumacijaRowChanging As dt_manag_KonzumacijaRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after the base RowChanged event; adding a row through Rows.Add
        ''' raises it with action Add.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_manag_KonzumacijaRowChanged As dt_manag_KonzumacijaRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting, before the row's state changes.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_manag_KonzumacijaRowDeleting As dt_manag_KonzumacijaRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted, once the row is marked Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_manag_KonzumacijaRowDeleted As dt_manag_KonzumacijaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_manag_KonzumacijaRow(ByVal row As dt_manag_KonzumacijaRow)
            ' Adds a row made by this table's NewRow; a row that already belongs to a table cannot
            ' be added again.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_manag_KonzumacijaRow(ByVal kzs_id_pk As Integer, ByVal kzs_kzz_id_fk As Integer, ByVal kzs_artikal_id_fk As Integer, ByVal ar_naziv As String, ByVal ar_sifra As Integer, ByVal ar_barcode As String, ByVal ar_jmj As String, ByVal kzs_kolicina As Decimal, ByVal kzs_cijena_bez_popusta As Decimal, ByVal kzs_cijena As Decimal, ByVal kzs_popust As Decimal, ByVal kzs_iznos_bez_popusta As Decimal, ByVal kzs_iznos As Decimal, ByVal kzs_pdv As Decimal, ByVal kzs_pnp As Decimal, ByVal kzs_gpdv_id_fk As Integer, ByVal kzs_gpnp_id_fk As Integer, ByVal gpdv_name As String, ByVal gpnp_name As String, ByVal gpdv_postotak As String, ByVal gpnp_postotak As String, ByVal kzs_napomena As String) As dt_manag_KonzumacijaRow
            ' Builds a row from 22 values: NewRow creates a detached typed row, ItemArray fills it
            ' by position, and Rows.Add attaches it.
            Dim rowdt_manag_KonzumacijaRow As dt_manag_KonzumacijaRow = CType(Me.NewRow,dt_manag_KonzumacijaRow)
            ' The array order must match the ordinal order from InitClass. Example: the eighth
            ' value, kzs_kolicina, lands in the column at ordinal 7. Moving a column in InitClass
            ' without moving its value here would put values in the wrong columns or fail the type
            ' conversion.
            Dim columnValuesArray() As Object = New Object() {kzs_id_pk, kzs_kzz_id_fk, kzs_artikal_id_fk, ar_naziv, ar_sifra, ar_barcode, ar_jmj, kzs_kolicina, kzs_cijena_bez_popusta, kzs_cijena, kzs_popust, kzs_iznos_bez_popusta, kzs_iznos, kzs_pdv, kzs_pnp, kzs_gpdv_id_fk, kzs_gpnp_id_fk, gpdv_name, gpnp_name, gpdv_postotak, gpnp_postotak, kzs_napomena}
            rowdt_manag_KonzumacijaRow.ItemArray = columnValuesArray
            ' Adding raises the base RowChanging and RowChanged notifications, which OnRowChanging
            ' and OnRowChanged forward as typed events.
            Me.Rows.Add(rowdt_manag_KonzumacijaRow)
            Return rowdt_manag_KonzumacijaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance, so it is of this type.
            ' InitVars then binds the copy's own column objects, because the fields still point at
            ' this table's columns.
            Dim cln As dt_manag_KonzumacijaDataTable = CType(MyBase.Clone,dt_manag_KonzumacijaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone produce the typed table instead of a plain
            ' DataTable.
            Return New dt_manag_KonzumacijaDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Re-reads each column by name. A name not present in Columns leaves its field
            ' Nothing, and the row property for that column then fails when used.
            Me.columnkzs_id_pk = MyBase.Columns("kzs_id_pk")
            Me.columnkzs_kzz_id_fk = MyBase.Columns("kzs_kzz_id_fk")
            Me.columnkzs_artikal_id_fk = MyBase.Columns("kzs_artikal_id_fk")
            Me.columnar_naziv = MyBase.Columns("ar_naziv")
            Me.columnar_sifra = MyBase.Columns("ar_sifra")
            Me.columnar_barcode = MyBase.Columns("ar_barcode")
            Me.columnar_jmj = MyBase.Columns("ar_jmj")
            Me.columnkzs_kolicina = MyBase.Columns("kzs_kolicina")
            Me.columnkzs_cijena_bez_popusta = MyBase.Columns("kzs_cijena_bez_popusta")
            Me.columnkzs_cijena = MyBase.Columns("kzs_cijena")
            Me.columnkzs_popust = MyBase.Columns("kzs_popust")
            Me.columnkzs_iznos_bez_popusta = MyBase.Columns("kzs_iznos_bez_popusta")
            Me.columnkzs_iznos = MyBase.Columns("kzs_iznos")
            Me.columnkzs_pdv = MyBase.Columns("kzs_pdv")
            Me.columnkzs_pnp = MyBase.Columns("kzs_pnp")
            Me.columnkzs_gpdv_id_fk = MyBase.Columns("kzs_gpdv_id_fk")
            Me.columnkzs_gpnp_id_fk = MyBase.Columns("kzs_gpnp_id_fk")
            Me.columngpdv_name = MyBase.Columns("gpdv_name")
            Me.columngpnp_name = MyBase.Columns("gpnp_name")
            Me.columngpdv_postotak = MyBase.Columns("gpdv_postotak")
            Me.columngpnp_postotak = MyBase.Columns("gpnp_postotak")
            Me.columnkzs_napomena = MyBase.Columns("kzs_napomena")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Each column gets a name, a type, no expression and MappingType.Element, so it is
            ' written as a child element in XML. The order of Add fixes the ordinal used by
            ' ItemArray, and AllowDBNull keeps its default, so every column accepts DBNull.
            Me.columnkzs_id_pk = New Global.System.Data.DataColumn("kzs_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_id_pk)
            Me.columnkzs_kzz_id_fk = New Global.System.Data.DataColumn("kzs_kzz_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_kzz_id_fk)
            Me.columnkzs_artikal_id_fk = New Global.System.Data.DataColumn("kzs_artikal_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_artikal_id_fk)
            Me.columnar_naziv = New Global.System.Data.DataColumn("ar_naziv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_naziv)
            ' The type given to each column here decides which cast the matching row getter
            ' performs; ar_sifra is Integer while its ar_ neighbours are String.
            Me.columnar_sifra = New Global.System.Data.DataColumn("ar_sifra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_sifra)
            Me.columnar_barcode = New Global.System.Data.DataColumn("ar_barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_barcode)
            Me.columnar_jmj = New Global.System.Data.DataColumn("ar_jmj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_jmj)
            ' The Decimal columns from kzs_kolicina to kzs_pnp occupy ordinals 7 to 14 in one
            ' unbroken run.
            Me.columnkzs_kolicina = New Global.System.Data.DataColumn("kzs_kolicina", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_kolicina)
            Me.columnkzs_cijena_bez_popusta = New Global.System.Data.DataColumn("kzs_cijena_bez_popusta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_cijena_bez_popusta)
            Me.columnkzs_cijena = New Global.System.Data.DataColumn("kzs_cijena", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_cijena)
            Me.columnkzs_popust = New Global.System.Data.DataColumn("kzs_popust", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_popust)
            Me.columnkzs_iznos_bez_popusta = New Global.System.Data.DataColumn("kzs_iznos_bez_popusta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_iznos_bez_popusta)
            Me.columnkzs_iznos = New Global.System.Data.DataColumn("kzs_iznos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_iznos)
            Me.columnkzs_pdv = New Global.System.Data.DataColumn("kzs_pdv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_pdv)
            Me.columnkzs_pnp = New Global.System.Data.DataColumn("kzs_pnp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_pnp)
            ' Two Integer columns follow the Decimal run, at ordinals 15 and 16.
            Me.columnkzs_gpdv_id_fk = New Global.System.Data.DataColumn("kzs_gpdv_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_gpdv_id_fk)
            Me.columnkzs_gpnp_id_fk = New Global.System.Data.DataColumn("kzs_gpnp_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_gpnp_id_fk)
            Me.columngpdv_name = New Global.System.Data.DataColumn("gpdv_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_name)
            Me.columngpnp_name = New Global.System.Data.DataColumn("gpnp_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_name)
            ' gpdv_postotak and gpnp_postotak are String columns, so their row properties return
            ' text rather than numbers.
            Me.columngpdv_postotak = New Global.System.Data.DataColumn("gpdv_postotak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_postotak)
            Me.columngpnp_postotak = New Global.System.Data.DataColumn("gpnp_postotak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_postotak)
            Me.columnkzs_napomena = New Global.System.Data.DataColumn("kzs_napomena", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkzs_napomena)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_manag_KonzumacijaRow() As dt_manag_KonzumacijaRow
            ' The returned row is detached: it uses this table's schema but is not in Rows until
            ' it is passed to Adddt_manag_KonzumacijaRow.
            Return CType(Me.NewRow,dt_manag_KonzumacijaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Called by NewRow; this is what makes every row of the table a
            ' dt_manag_KonzumacijaRow.
            Return New dt_manag_KonzumacijaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class to use when it creates arrays of rows.
            Return GetType(dt_manag_KonzumacijaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first and fires the untyped RowChanged event; the typed event
            ' is then raised with the same row and action.
            MyBase.OnRowChanged(e)
            RaiseEvent dt_manag_KonzumacijaRowChanged(Me, New dt_manag_KonzumacijaRowChangeEvent(CType(e.Row,dt_manag_KonzumacijaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order for changing notifications: base RowChanging first, then the typed event
            ' wrapping the same row and action.
            MyBase.OnRowChanging(e)
            RaiseEvent dt_manag_KonzumacijaRowChanging(Me, New dt_manag_KonzumacijaRowChangeEvent(CType(e.Row,dt_manag_KonzumacijaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires after the row is marked Deleted, so reading column values from e.Row then
            ' requires the Original version.
            MyBase.OnRowDeleted(e)
            RaiseEvent dt_manag_KonzumacijaRowDeleted(Me, New dt_manag_KonzumacijaRowChangeEvent(CType(e.Row,dt_manag_KonzumacijaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the deletion, while the row's current values can still be read
            ' normally.
            MyBase.OnRowDeleting(e)
            RaiseEvent dt_manag_KonzumacijaRowDeleting(Me, New dt_manag_KonzumacijaRowChangeEvent(CType(e.Row,dt_manag_KonzumacijaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_manag_KonzumacijaRow(ByVal row As dt_manag_KonzumacijaRow)
            ' Rows.Remove deletes the row and accepts that change at once, so the row leaves the
            ' collection instead of staying behind as Deleted.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Named by this class's XmlSchemaProviderAttribute. It describes the table as an
            ' optional, repeatable inline schema followed by diffgram data, plus fixed namespace
            ' and tableTypeName attributes. It adds the DataSet's XSD to xs in the same way as
            ' GetTypedDataSetSchema.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ds_manag_Konzumacija = New ds_manag_Konzumacija
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' The first particle admits elements from the XML Schema namespace, which is where an
            ' inline schema is written.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes the particle optional and
            ' unbounded; Lax validates only elements whose schema is known.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' The second particle is the diffgram element that carries the rows, and it is
            ' required once.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' Fixed attribute values record the DataSet namespace and the typed table class name
            ' for whoever consumes the schema.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dt_manag_KonzumacijaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The same add-if-absent comparison as in GetTypedDataSetSchema follows, so calling
            ' either function after the other does not add the XSD again once a matching copy is
            ' present.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Our XSD is serialized once into s1 as the reference for every candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Reuses s2 for each candidate, as in the DataSet version.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only candidates with the same byte length go on to the byte walk.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first differing byte or at the end of s1; ReadByte
                            ' advances both streams, so the body stays empty.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is taken as a match, and the type returns
                            ' without touching xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit path, including the early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Added when no schema in the namespace matched or the namespace was not present at
            ' all.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class dt_manag_KonzumacijaRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table the row belongs to, cached once so that each property reaches its column
        ''' field without a cast.
        ''' </summary>
        Private tabledt_manag_Konzumacija As dt_manag_KonzumacijaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is set by the base constructor from the builder. Rows of this table are
            ' built through NewRowFromBuilder, so the cast holds for them.
            Me.tabledt_manag_Konzumacija = CType(Me.Table,dt_manag_KonzumacijaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_id_pk() As Integer
            Get
                ' Each getter reads the current value and casts it. A DBNull value makes the cast
                ' throw InvalidCastException, which is rethrown as StrongTypingException with the
                ' original inside, so callers check Iskzs_id_pkNull first.
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_id_pk' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                ' Setters write through the row indexer, so the column's type and AllowDBNull
                ' checks and the table's change events apply. Setkzs_id_pkNull is the way to store
                ' DBNull.
                Me(Me.tabledt_manag_Konzumacija.kzs_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_kzz_id_fk() As Integer
            Get
                Try 
                    ' Follows the same read, cast and rethrow pattern. An Integer property cannot
                    ' hold an absent value, hence the paired Is…Null and Set…Null methods.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_kzz_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_kzz_id_fk' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_kzz_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_artikal_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_artikal_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_artikal_id_fk' in table 'dt_manag_Konzumacija' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_artikal_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_naziv() As String
            Get
                Try 
                    ' For String columns only DBNull throws; an empty string is a value and is
                    ' returned as it is.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.ar_nazivColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_naziv' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.ar_nazivColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_sifra() As Integer
            Get
                Try 
                    ' ar_sifra is an Integer column, so this getter returns Integer even though
                    ' the neighbouring ar_ columns are String.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.ar_sifraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_sifra' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.ar_sifraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_barcode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.ar_barcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_barcode' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.ar_barcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_jmj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.ar_jmjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_jmj' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.ar_jmjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_kolicina() As Decimal
            Get
                Try 
                    ' Decimal getters return the stored Decimal unchanged, and DBNull still throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_kolicinaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_kolicina' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_kolicinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_cijena_bez_popusta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_cijena_bez_popustaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    ' The message is split across two literals only by line continuation; at run
                    ' time it is one string.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_cijena_bez_popusta' in table 'dt_manag_Konzumacija' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_cijena_bez_popustaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_cijena() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_cijenaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_cijena' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_cijenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_popust() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_popustColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_popust' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_popustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_iznos_bez_popusta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_iznos_bez_popustaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_iznos_bez_popusta' in table 'dt_manag_Konzumacija' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_iznos_bez_popustaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_iznos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_iznosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_iznos' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_pdv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_pdvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_pdv' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_pdvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_pnp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_pnpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_pnp' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_pnpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_gpdv_id_fk() As Integer
            Get
                Try 
                    ' Integer getter for kzs_gpdv_id_fk, which sits at ordinal 15 right after the
                    ' Decimal run; like the others, it throws on DBNull.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_gpdv_id_fk' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_gpdv_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_gpnp_id_fk' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_gpnp_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.gpdv_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.gpnp_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As String
            Get
                Try 
                    ' gpdv_postotak is read as String because its column is String, so any number
                    ' stored in it stays text.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.gpdv_postotakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.gpdv_postotakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_manag_Konzumacija.gpnp_postotakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.gpnp_postotakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kzs_napomena() As String
            Get
                Try 
                    ' Last of the 22 properties; like all the rest, it throws
                    ' StrongTypingException on DBNull.
                    Return CType(Me(Me.tabledt_manag_Konzumacija.kzs_napomenaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kzs_napomena' in table 'dt_manag_Konzumacija' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_manag_Konzumacija.kzs_napomenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_id_pkNull() As Boolean
            ' IsNull tests the current value for DBNull through the cached column. Call it before
            ' the typed getter to avoid StrongTypingException.
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_id_pkNull()
            ' Stores Convert.DBNull, which is accepted because the column keeps the default
            ' AllowDBNull. This raises the same change events as any other assignment.
            Me(Me.tabledt_manag_Konzumacija.kzs_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_kzz_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_kzz_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_kzz_id_fkNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_kzz_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_artikal_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_artikal_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_artikal_id_fkNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_artikal_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_nazivNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.ar_nazivColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_nazivNull()
            Me(Me.tabledt_manag_Konzumacija.ar_nazivColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_sifraNull() As Boolean
            ' For an Integer column such as ar_sifra, this pair is the only way to tell a missing
            ' value from zero.
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.ar_sifraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_sifraNull()
            Me(Me.tabledt_manag_Konzumacija.ar_sifraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_barcodeNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.ar_barcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_barcodeNull()
            Me(Me.tabledt_manag_Konzumacija.ar_barcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_jmjNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.ar_jmjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_jmjNull()
            Me(Me.tabledt_manag_Konzumacija.ar_jmjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_kolicinaNull() As Boolean
            ' A Decimal zero and DBNull are distinct; only DBNull makes this return True.
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_kolicinaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_kolicinaNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_kolicinaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_cijena_bez_popustaNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_cijena_bez_popustaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_cijena_bez_popustaNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_cijena_bez_popustaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_cijenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_cijenaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_cijenaNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_cijenaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_popustNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_popustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_popustNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_popustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_iznos_bez_popustaNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_iznos_bez_popustaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_iznos_bez_popustaNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_iznos_bez_popustaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_iznosNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_iznosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_iznosNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_iznosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_pdvNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_pdvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_pdvNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_pdvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_pnpNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_pnpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_pnpNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_pnpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_gpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_gpdv_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_gpdv_id_fkNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_gpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_gpnp_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_gpnp_id_fkNull()
            Me(Me.tabledt_manag_Konzumacija.kzs_gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.gpdv_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_manag_Konzumacija.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.gpnp_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_manag_Konzumacija.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            ' True only for DBNull; an empty string in this String column returns False.
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.gpdv_postotakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_manag_Konzumacija.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.gpnp_postotakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_manag_Konzumacija.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskzs_napomenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_manag_Konzumacija.kzs_napomenaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkzs_napomenaNull()
            ' After this call Iskzs_napomenaNull returns True and the kzs_napomena getter throws
            ' until a value is set.
            Me(Me.tabledt_manag_Konzumacija.kzs_napomenaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class dt_manag_KonzumacijaRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row the event concerns, fixed at construction.
        ''' </summary>
        Private eventRow As dt_manag_KonzumacijaRow
        
        ''' <summary>
        ''' The DataRowAction passed on from the base notification, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_manag_KonzumacijaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stores the values exactly as given; the four forwarding methods in the table pass
            ' the typed row and action from the base event.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_manag_KonzumacijaRow
            Get
                ' Returns the typed row; for the Deleted event, its current values can no longer
                ' be read.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Tells handlers which operation caused the event, since the four typed events
                ' share one argument class.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
