Partial Public Class ds_izvj_fin_PoKategorijamaArtikala
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_izvj_fin_rek_poreza_DETALJNODataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_fin_rek_poreza_DETALJNORow)
        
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property syak_id_pkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsyak_id_pk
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_izvj_fin_rek_poreza_DETALJNORow
            Get
                Return CType(Me.Rows(index),dt_izvj_fin_rek_poreza_DETALJNORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_rek_poreza_DETALJNORowChanging As dt_izvj_fin_rek_poreza_DETALJNORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_rek_poreza_DETALJNORowChanged As dt_izvj_fin_rek_poreza_DETALJNORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_rek_poreza_DETALJNORowDeleting As dt_izvj_fin_rek_poreza_DETALJNORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_rek_poreza_DETALJNORowDeleted As dt_izvj_fin_rek_poreza_DETALJNORowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_izvj_fin_rek_poreza_DETALJNORow(ByVal row As dt_izvj_fin_rek_poreza_DETALJNORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_izvj_fin_rek_poreza_DETALJNORow(ByVal TOTAL As Double, ByVal OSNOVICA As Double, ByVal PDV As Double, ByVal PNP As Double, ByVal gpdv_name As String, ByVal gpdv_postotak As Double, ByVal gpnp_name As String, ByVal gpnp_postotak As Double, ByVal gpdv_id_fk As Integer, ByVal gpnp_id_fk As Integer, ByVal syak_id_pk As Integer, ByVal syak_name As String) As dt_izvj_fin_rek_poreza_DETALJNORow
            Dim rowdt_izvj_fin_rek_poreza_DETALJNORow As dt_izvj_fin_rek_poreza_DETALJNORow = CType(Me.NewRow,dt_izvj_fin_rek_poreza_DETALJNORow)
            Dim columnValuesArray() As Object = New Object() {TOTAL, OSNOVICA, PDV, PNP, gpdv_name, gpdv_postotak, gpnp_name, gpnp_postotak, gpdv_id_fk, gpnp_id_fk, syak_id_pk, syak_name}
            rowdt_izvj_fin_rek_poreza_DETALJNORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_izvj_fin_rek_poreza_DETALJNORow)
            Return rowdt_izvj_fin_rek_poreza_DETALJNORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_izvj_fin_rek_poreza_DETALJNODataTable = CType(MyBase.Clone,dt_izvj_fin_rek_poreza_DETALJNODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_izvj_fin_rek_poreza_DETALJNODataTable()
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
            Me.columngpdv_id_fk = MyBase.Columns("gpdv_id_fk")
            Me.columngpnp_id_fk = MyBase.Columns("gpnp_id_fk")
            Me.columnsyak_id_pk = MyBase.Columns("syak_id_pk")
            Me.columnsyak_name = MyBase.Columns("syak_name")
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
            Me.columngpdv_id_fk = New Global.System.Data.DataColumn("gpdv_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_id_fk)
            Me.columngpnp_id_fk = New Global.System.Data.DataColumn("gpnp_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_id_fk)
            Me.columnsyak_id_pk = New Global.System.Data.DataColumn("syak_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsyak_id_pk)
            Me.columnsyak_name = New Global.System.Data.DataColumn("syak_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsyak_name)
            Me.columnsyak_id_pk.Caption = "ga_id_pk"
            Me.columnsyak_name.Caption = "ga_name"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_izvj_fin_rek_poreza_DETALJNORow() As dt_izvj_fin_rek_poreza_DETALJNORow
            Return CType(Me.NewRow,dt_izvj_fin_rek_poreza_DETALJNORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_izvj_fin_rek_poreza_DETALJNORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_izvj_fin_rek_poreza_DETALJNORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dt_izvj_fin_rek_poreza_DETALJNORowChanged(Me, New dt_izvj_fin_rek_poreza_DETALJNORowChangeEvent(CType(e.Row,dt_izvj_fin_rek_poreza_DETALJNORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dt_izvj_fin_rek_poreza_DETALJNORowChanging(Me, New dt_izvj_fin_rek_poreza_DETALJNORowChangeEvent(CType(e.Row,dt_izvj_fin_rek_poreza_DETALJNORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dt_izvj_fin_rek_poreza_DETALJNORowDeleted(Me, New dt_izvj_fin_rek_poreza_DETALJNORowChangeEvent(CType(e.Row,dt_izvj_fin_rek_poreza_DETALJNORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dt_izvj_fin_rek_poreza_DETALJNORowDeleting(Me, New dt_izvj_fin_rek_poreza_DETALJNORowChangeEvent(CType(e.Row,dt_izvj_fin_rek_poreza_DETALJNORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_izvj_fin_rek_poreza_DETALJNORow(ByVal row As dt_izvj_fin_rek_poreza_DETALJNORow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_izvj_fin_PoKategorijamaArtikala = New ds_izvj_fin_PoKategorijamaArtikala()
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
            attribute2.FixedValue = "dt_izvj_fin_rek_poreza_DETALJNODataTable"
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
    
End Class
