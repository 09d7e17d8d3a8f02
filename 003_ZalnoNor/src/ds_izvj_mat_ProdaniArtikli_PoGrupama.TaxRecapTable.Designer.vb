Option Strict Off
Option Explicit On

Partial Public Class ds_izvj_mat_ProdaniArtikli_PoGrupama
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dt_izvj_mat_RekapitulacijaPorezaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_mat_RekapitulacijaPorezaRow)
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        Private columnOSNOVICA As Global.System.Data.DataColumn
        
        Private columnPDV As Global.System.Data.DataColumn
        
        Private columnPNP As Global.System.Data.DataColumn
        
        Private columngpdv_name As Global.System.Data.DataColumn
        
        Private columngpdv_postotak As Global.System.Data.DataColumn
        
        Private columngpnp_name As Global.System.Data.DataColumn
        
        Private columngpnp_postotak As Global.System.Data.DataColumn
        
        Private columnrs_gpdv_id_fk As Global.System.Data.DataColumn
        
        Private columnrs_gpnp_id_fk As Global.System.Data.DataColumn
        
        Private columnga_id_pk As Global.System.Data.DataColumn
        
        Private columnga_name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_izvj_mat_RekapitulacijaPoreza"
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
        Public ReadOnly Property rs_gpdv_id_fkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs_gpdv_id_fk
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
        Public ReadOnly Property ga_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnga_id_pk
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_izvj_mat_RekapitulacijaPorezaRow
            Get
                Return CType(Me.Rows(index),dt_izvj_mat_RekapitulacijaPorezaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_RekapitulacijaPorezaRowChanging As dt_izvj_mat_RekapitulacijaPorezaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_RekapitulacijaPorezaRowChanged As dt_izvj_mat_RekapitulacijaPorezaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_RekapitulacijaPorezaRowDeleting As dt_izvj_mat_RekapitulacijaPorezaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_RekapitulacijaPorezaRowDeleted As dt_izvj_mat_RekapitulacijaPorezaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_izvj_mat_RekapitulacijaPorezaRow(ByVal row As dt_izvj_mat_RekapitulacijaPorezaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_izvj_mat_RekapitulacijaPorezaRow(ByVal TOTAL As Double, ByVal OSNOVICA As Double, ByVal PDV As Double, ByVal PNP As Double, ByVal gpdv_name As String, ByVal gpdv_postotak As Double, ByVal gpnp_name As String, ByVal gpnp_postotak As Double, ByVal rs_gpdv_id_fk As Integer, ByVal rs_gpnp_id_fk As Integer, ByVal ga_id_pk As Integer, ByVal ga_name As String) As dt_izvj_mat_RekapitulacijaPorezaRow
            Dim rowdt_izvj_mat_RekapitulacijaPorezaRow As dt_izvj_mat_RekapitulacijaPorezaRow = CType(Me.NewRow,dt_izvj_mat_RekapitulacijaPorezaRow)
            Dim columnValuesArray() As Object = New Object() {TOTAL, OSNOVICA, PDV, PNP, gpdv_name, gpdv_postotak, gpnp_name, gpnp_postotak, rs_gpdv_id_fk, rs_gpnp_id_fk, ga_id_pk, ga_name}
            rowdt_izvj_mat_RekapitulacijaPorezaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_izvj_mat_RekapitulacijaPorezaRow)
            Return rowdt_izvj_mat_RekapitulacijaPorezaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_izvj_mat_RekapitulacijaPorezaDataTable = CType(MyBase.Clone,dt_izvj_mat_RekapitulacijaPorezaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_izvj_mat_RekapitulacijaPorezaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnOSNOVICA = MyBase.Columns("OSNOVICA")
            Me.columnPDV = MyBase.Columns("PDV")
            Me.columnPNP = MyBase.Columns("PNP")
            Me.columngpdv_name = MyBase.Columns("gpdv_name")
            Me.columngpdv_postotak = MyBase.Columns("gpdv_postotak")
            Me.columngpnp_name = MyBase.Columns("gpnp_name")
            Me.columngpnp_postotak = MyBase.Columns("gpnp_postotak")
            Me.columnrs_gpdv_id_fk = MyBase.Columns("rs_gpdv_id_fk")
            Me.columnrs_gpnp_id_fk = MyBase.Columns("rs_gpnp_id_fk")
            Me.columnga_id_pk = MyBase.Columns("ga_id_pk")
            Me.columnga_name = MyBase.Columns("ga_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnOSNOVICA = New Global.System.Data.DataColumn("OSNOVICA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOSNOVICA)
            Me.columnPDV = New Global.System.Data.DataColumn("PDV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPDV)
            Me.columnPNP = New Global.System.Data.DataColumn("PNP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNP)
            Me.columngpdv_name = New Global.System.Data.DataColumn("gpdv_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_name)
            Me.columngpdv_postotak = New Global.System.Data.DataColumn("gpdv_postotak", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_postotak)
            Me.columngpnp_name = New Global.System.Data.DataColumn("gpnp_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_name)
            Me.columngpnp_postotak = New Global.System.Data.DataColumn("gpnp_postotak", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_postotak)
            Me.columnrs_gpdv_id_fk = New Global.System.Data.DataColumn("rs_gpdv_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_gpdv_id_fk)
            Me.columnrs_gpnp_id_fk = New Global.System.Data.DataColumn("rs_gpnp_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_gpnp_id_fk)
            Me.columnga_id_pk = New Global.System.Data.DataColumn("ga_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnga_id_pk)
            Me.columnga_name = New Global.System.Data.DataColumn("ga_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnga_name)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_izvj_mat_RekapitulacijaPorezaRow() As dt_izvj_mat_RekapitulacijaPorezaRow
            Return CType(Me.NewRow,dt_izvj_mat_RekapitulacijaPorezaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_izvj_mat_RekapitulacijaPorezaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_izvj_mat_RekapitulacijaPorezaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dt_izvj_mat_RekapitulacijaPorezaRowChanged(Me, New dt_izvj_mat_RekapitulacijaPorezaRowChangeEvent(CType(e.Row,dt_izvj_mat_RekapitulacijaPorezaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dt_izvj_mat_RekapitulacijaPorezaRowChanging(Me, New dt_izvj_mat_RekapitulacijaPorezaRowChangeEvent(CType(e.Row,dt_izvj_mat_RekapitulacijaPorezaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dt_izvj_mat_RekapitulacijaPorezaRowDeleted(Me, New dt_izvj_mat_RekapitulacijaPorezaRowChangeEvent(CType(e.Row,dt_izvj_mat_RekapitulacijaPorezaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dt_izvj_mat_RekapitulacijaPorezaRowDeleting(Me, New dt_izvj_mat_RekapitulacijaPorezaRowChangeEvent(CType(e.Row,dt_izvj_mat_RekapitulacijaPorezaRow), e.Action))
        End Sub
        
    End Class
    
End Class
