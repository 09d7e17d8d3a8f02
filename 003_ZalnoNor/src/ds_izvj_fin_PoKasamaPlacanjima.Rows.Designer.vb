'------------------------------------------------------------------------------
' ds_izvj_fin_PoKasamaPlacanjima: the members of the typed DataSet (System.Data.Design.TypedDataSetGenerator
' pattern) that none of its pieces holds, written as the generator writes them for the other
' tables of this dataset and its siblings; the columns are those of each table's own pieces.
' Pieces: ds_izvj_fin_PoKasamaPlacanjima.TillPaymentsAndTill.Designer.vb, ds_izvj_fin_PoKasamaPlacanjima.DetailPaymentsTaxSummary.Designer.vb, ds_izvj_fin_PoKasamaPlacanjima.TaxSummaryTotalRow.Designer.vb, ds_izvj_fin_PoKasamaPlacanjima.Designer.vb, ds_izvj_fin_PoKasamaPlacanjima.TillAndDetailPayments.Designer.vb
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
 Global.System.Xml.Serialization.XmlRootAttribute("ds_izvj_fin_PoKasamaPlacanjima"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_izvj_fin_PoKasamaPlacanjima
    Inherits Global.System.Data.DataSet

    Private tabledt_izvj_fin_Detaljno_kasePlacanja As dt_izvj_fin_Detaljno_kasePlacanjaDataTable

    Private tabledt_izvj_fin_Detaljno_kase As dt_izvj_fin_Detaljno_kaseDataTable

    Private tabledt_izvj_fin_DetaljnoDet_nacini_placanja As dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable

    Private tabledt_rekap_poreza_ukupno As dt_rekap_poreza_ukupnoDataTable

    Private tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL As dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable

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
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_kasePlacanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_kasePlacanjaDataTable(ds.Tables("dt_izvj_fin_Detaljno_kasePlacanja")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_kase")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_kaseDataTable(ds.Tables("dt_izvj_fin_Detaljno_kase")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable(ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")))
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
    Public ReadOnly Property dt_izvj_fin_Detaljno_kasePlacanja() As dt_izvj_fin_Detaljno_kasePlacanjaDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_kasePlacanja
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dt_izvj_fin_Detaljno_kase() As dt_izvj_fin_Detaljno_kaseDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_kase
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
    Public ReadOnly Property dt_izvj_fin_Detaljno_rek_poreza_TOTAL() As dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable
        Get
            Return Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL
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
        Dim cln As ds_izvj_fin_PoKasamaPlacanjima = CType(MyBase.Clone,ds_izvj_fin_PoKasamaPlacanjima)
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
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_kasePlacanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_kasePlacanjaDataTable(ds.Tables("dt_izvj_fin_Detaljno_kasePlacanja")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_kase")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_kaseDataTable(ds.Tables("dt_izvj_fin_Detaljno_kase")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable(ds.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja")))
            End If
            If (Not (ds.Tables("dt_rekap_poreza_ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New dt_rekap_poreza_ukupnoDataTable(ds.Tables("dt_rekap_poreza_ukupno")))
            End If
            If (Not (ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable(ds.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL")))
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
        Me.tabledt_izvj_fin_Detaljno_kasePlacanja = CType(MyBase.Tables("dt_izvj_fin_Detaljno_kasePlacanja"),dt_izvj_fin_Detaljno_kasePlacanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_kasePlacanja) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_kasePlacanja.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Detaljno_kase = CType(MyBase.Tables("dt_izvj_fin_Detaljno_kase"),dt_izvj_fin_Detaljno_kaseDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_kase) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_kase.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja = CType(MyBase.Tables("dt_izvj_fin_DetaljnoDet_nacini_placanja"),dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja) Is Nothing) Then
                Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.InitVars
            End If
        End If
        Me.tabledt_rekap_poreza_ukupno = CType(MyBase.Tables("dt_rekap_poreza_ukupno"),dt_rekap_poreza_ukupnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_rekap_poreza_ukupno) Is Nothing) Then
                Me.tabledt_rekap_poreza_ukupno.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL = CType(MyBase.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL"),dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_izvj_fin_PoKasamaPlacanjima"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_izvj_fin_PoKasamaPlacanjima.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_izvj_fin_Detaljno_kasePlacanja = New dt_izvj_fin_Detaljno_kasePlacanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_kasePlacanja)
        Me.tabledt_izvj_fin_Detaljno_kase = New dt_izvj_fin_Detaljno_kaseDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_kase)
        Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja = New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja)
        Me.tabledt_rekap_poreza_ukupno = New dt_rekap_poreza_ukupnoDataTable()
        MyBase.Tables.Add(Me.tabledt_rekap_poreza_ukupno)
        Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL = New dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_kasePlacanja() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_kase() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_DetaljnoDet_nacini_placanja() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_rekap_poreza_ukupno() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_rek_poreza_TOTAL() As Boolean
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
        Dim ds As ds_izvj_fin_PoKasamaPlacanjima = New ds_izvj_fin_PoKasamaPlacanjima()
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
    Public Delegate Sub dt_izvj_fin_Detaljno_kasePlacanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_kasePlacanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Detaljno_kaseRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_kaseRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_rekap_poreza_ukupnoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_rekap_poreza_ukupnoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChangeEvent)

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_fin_Detaljno_kasePlacanjaRow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_fin_Detaljno_kasePlacanja As dt_izvj_fin_Detaljno_kasePlacanjaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_fin_Detaljno_kasePlacanja = CType(Me.Table,dt_izvj_fin_Detaljno_kasePlacanjaDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'dt_izvj_fin_Detaljno_kasePlacanja' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_fin_Detaljno_kasePlacanja' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_izvj_fin_Detaljno_kasePlacanja' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ks_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ks_name' in table 'dt_izvj_fin_Detaljno_kasePlacanja' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ks_total() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_totalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ks_total' in table 'dt_izvj_fin_Detaljno_kasePlacanja' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_totalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isks_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setks_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isks_totalNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_totalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setks_totalNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kasePlacanja.ks_totalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_kasePlacanjaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_kasePlacanjaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_kasePlacanjaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_kasePlacanjaRow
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
    Partial Public Class dt_izvj_fin_Detaljno_kaseRow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_fin_Detaljno_kase As dt_izvj_fin_Detaljno_kaseDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_fin_Detaljno_kase = CType(Me.Table,dt_izvj_fin_Detaljno_kaseDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kase.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_fin_Detaljno_kase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kase.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ks_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_kase.ks_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ks_name' in table 'dt_izvj_fin_Detaljno_kase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_kase.ks_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kase.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kase.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isks_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_kase.ks_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setks_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_kase.ks_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_kaseRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_kaseRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_kaseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_kaseRow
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
    Partial Public Class dt_izvj_fin_DetaljnoDet_nacini_placanjaRow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_fin_DetaljnoDet_nacini_placanja As dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja = CType(Me.Table,dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'dt_izvj_fin_DetaljnoDet_nacini_placanj"& _ 
                            "a' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_fin_DetaljnoDet_nacini_placanja' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVIZIJA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.PROVIZIJAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROVIZIJA' in table 'dt_izvj_fin_DetaljnoDet_nacini_placan"& _ 
                            "ja' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.PROVIZIJAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_izvj_fin_DetaljnoDet_nacini_placanja"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_kar_provizija() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_kar_provizijaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_kar_provizija' in table 'dt_izvj_fin_DetaljnoDet_nacini"& _ 
                            "_placanja' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_kar_provizijaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_category_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_category_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_category_fk' in table 'dt_izvj_fin_DetaljnoDet_nacini_p"& _ 
                            "lacanja' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_category_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'dt_izvj_fin_DetaljnoDet_nacini_p"& _ 
                            "lacanja' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.sypl_name_longColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_fin_Detaljno_rek_poreza_TOTALRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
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
        Public ReadOnly Property OSNOVICAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOSNOVICA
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
        Public ReadOnly Property gpdv_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpdv_id_fk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gpnp_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngpnp_id_fk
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_izvj_fin_Detaljno_rek_poreza_TOTALRow
            Get
                Return CType(Me.Rows(index),dt_izvj_fin_Detaljno_rek_poreza_TOTALRow)
            End Get
        End Property
    End Class

    Partial Public Class dt_izvj_fin_Detaljno_rek_poreza_TOTALRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_fin_Detaljno_rek_poreza_TOTA"& _ 
                            "L' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_fin_Detaljno_rek_poreza_TOTA"& _ 
                            "L' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_rek_poreza_TOTALRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_rek_poreza_TOTALRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_rek_poreza_TOTALRow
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
