Partial Public Class ds_izvj_mat_ProdaniArtikli_PoGrupama
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_izvj_mat_ProdaniArtikliDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_mat_ProdaniArtikliRow)
        
        Private columnar_sifra As Global.System.Data.DataColumn
        
        Private columnar_naziv As Global.System.Data.DataColumn
        
        Private columnKolicina As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnPDV As Global.System.Data.DataColumn
        
        Private columnPNP As Global.System.Data.DataColumn
        
        Private columngpdv_name As Global.System.Data.DataColumn
        
        Private columngpdv_postotak As Global.System.Data.DataColumn
        
        Private columnar_grupa_fk As Global.System.Data.DataColumn
        
        Private columnga_name As Global.System.Data.DataColumn
        
        Private columnar_kategorija_fk As Global.System.Data.DataColumn
        
        Private columnar_cijena As Global.System.Data.DataColumn
        
        Private columnsyak_name As Global.System.Data.DataColumn
        
        Private columnTOT_OSNOVICA As Global.System.Data.DataColumn
        
        Private columnTOT_PDV As Global.System.Data.DataColumn
        
        Private columnTOT_PNP As Global.System.Data.DataColumn
        
        Private columnTOT_UKUPNO As Global.System.Data.DataColumn
        
        Private columnTOT_COUNT As Global.System.Data.DataColumn
        
        Private columnTOT_COUNT_KOLICINA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As dt_izvj_mat_ProdaniArtikliRow
            Get
                Return CType(Me.Rows(index),dt_izvj_mat_ProdaniArtikliRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_ProdaniArtikliRowChanging As dt_izvj_mat_ProdaniArtikliRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_ProdaniArtikliRowChanged As dt_izvj_mat_ProdaniArtikliRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_ProdaniArtikliRowDeleting As dt_izvj_mat_ProdaniArtikliRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_mat_ProdaniArtikliRowDeleted As dt_izvj_mat_ProdaniArtikliRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_izvj_mat_ProdaniArtikliRow(ByVal row As dt_izvj_mat_ProdaniArtikliRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_izvj_mat_ProdaniArtikliRow( _
                    ByVal ar_sifra As Integer,  _
                    ByVal ar_naziv As String,  _
                    ByVal Kolicina As Double,  _
                    ByVal Total As Double,  _
                    ByVal PDV As Double,  _
                    ByVal PNP As Double,  _
                    ByVal gpdv_name As String,  _
                    ByVal gpdv_postotak As Decimal,  _
                    ByVal ar_grupa_fk As Integer,  _
                    ByVal ga_name As String,  _
                    ByVal ar_kategorija_fk As Integer,  _
                    ByVal ar_cijena As Double,  _
                    ByVal syak_name As String,  _
                    ByVal TOT_OSNOVICA As Double,  _
                    ByVal TOT_PDV As Double,  _
                    ByVal TOT_PNP As Double,  _
                    ByVal TOT_UKUPNO As Double,  _
                    ByVal TOT_COUNT As Double,  _
                    ByVal TOT_COUNT_KOLICINA As Decimal) As dt_izvj_mat_ProdaniArtikliRow
            Dim rowdt_izvj_mat_ProdaniArtikliRow As dt_izvj_mat_ProdaniArtikliRow = CType(Me.NewRow,dt_izvj_mat_ProdaniArtikliRow)
            Dim columnValuesArray() As Object = New Object() {ar_sifra, ar_naziv, Kolicina, Total, PDV, PNP, gpdv_name, gpdv_postotak, ar_grupa_fk, ga_name, ar_kategorija_fk, ar_cijena, syak_name, TOT_OSNOVICA, TOT_PDV, TOT_PNP, TOT_UKUPNO, TOT_COUNT, TOT_COUNT_KOLICINA}
            rowdt_izvj_mat_ProdaniArtikliRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_izvj_mat_ProdaniArtikliRow)
            Return rowdt_izvj_mat_ProdaniArtikliRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_izvj_mat_ProdaniArtikliDataTable = CType(MyBase.Clone,dt_izvj_mat_ProdaniArtikliDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_izvj_mat_ProdaniArtikliDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnar_sifra = MyBase.Columns("ar_sifra")
            Me.columnar_naziv = MyBase.Columns("ar_naziv")
            Me.columnKolicina = MyBase.Columns("Kolicina")
            Me.columnTotal = MyBase.Columns("TOTAL")
            Me.columnPDV = MyBase.Columns("PDV")
            Me.columnPNP = MyBase.Columns("PNP")
            Me.columngpdv_name = MyBase.Columns("gpdv_name")
            Me.columngpdv_postotak = MyBase.Columns("gpdv_postotak")
            Me.columnar_grupa_fk = MyBase.Columns("ar_grupa_fk")
            Me.columnga_name = MyBase.Columns("ga_name")
            Me.columnar_kategorija_fk = MyBase.Columns("ar_kategorija_fk")
            Me.columnar_cijena = MyBase.Columns("ar_cijena")
            Me.columnsyak_name = MyBase.Columns("syak_name")
            Me.columnTOT_OSNOVICA = MyBase.Columns("TOT_OSNOVICA")
            Me.columnTOT_PDV = MyBase.Columns("TOT_PDV")
            Me.columnTOT_PNP = MyBase.Columns("TOT_PNP")
            Me.columnTOT_UKUPNO = MyBase.Columns("TOT_UKUPNO")
            Me.columnTOT_COUNT = MyBase.Columns("TOT_COUNT")
            Me.columnTOT_COUNT_KOLICINA = MyBase.Columns("TOT_COUNT_KOLICINA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnar_sifra = New Global.System.Data.DataColumn("ar_sifra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_sifra)
            Me.columnar_naziv = New Global.System.Data.DataColumn("ar_naziv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_naziv)
            Me.columnKolicina = New Global.System.Data.DataColumn("Kolicina", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKolicina)
            Me.columnTotal = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.columnTotal.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Total")
            Me.columnTotal.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "TotalColumn")
            Me.columnTotal.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnTotal")
            Me.columnTotal.ExtendedProperties.Add("Generator_UserColumnName", "TOTAL")
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnPDV = New Global.System.Data.DataColumn("PDV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPDV)
            Me.columnPNP = New Global.System.Data.DataColumn("PNP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNP)
            Me.columngpdv_name = New Global.System.Data.DataColumn("gpdv_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_name)
            Me.columngpdv_postotak = New Global.System.Data.DataColumn("gpdv_postotak", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_postotak)
            Me.columnar_grupa_fk = New Global.System.Data.DataColumn("ar_grupa_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_grupa_fk)
            Me.columnga_name = New Global.System.Data.DataColumn("ga_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnga_name)
            Me.columnar_kategorija_fk = New Global.System.Data.DataColumn("ar_kategorija_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_kategorija_fk)
            Me.columnar_cijena = New Global.System.Data.DataColumn("ar_cijena", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_cijena)
            Me.columnsyak_name = New Global.System.Data.DataColumn("syak_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsyak_name)
            Me.columnTOT_OSNOVICA = New Global.System.Data.DataColumn("TOT_OSNOVICA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_OSNOVICA)
            Me.columnTOT_PDV = New Global.System.Data.DataColumn("TOT_PDV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_PDV)
            Me.columnTOT_PNP = New Global.System.Data.DataColumn("TOT_PNP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_PNP)
            Me.columnTOT_UKUPNO = New Global.System.Data.DataColumn("TOT_UKUPNO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_UKUPNO)
            Me.columnTOT_COUNT = New Global.System.Data.DataColumn("TOT_COUNT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_COUNT)
            Me.columnTOT_COUNT_KOLICINA = New Global.System.Data.DataColumn("TOT_COUNT_KOLICINA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_COUNT_KOLICINA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_izvj_mat_ProdaniArtikliRow() As dt_izvj_mat_ProdaniArtikliRow
            Return CType(Me.NewRow,dt_izvj_mat_ProdaniArtikliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_izvj_mat_ProdaniArtikliRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_izvj_mat_ProdaniArtikliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dt_izvj_mat_ProdaniArtikliRowChanged(Me, New dt_izvj_mat_ProdaniArtikliRowChangeEvent(CType(e.Row,dt_izvj_mat_ProdaniArtikliRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dt_izvj_mat_ProdaniArtikliRowChanging(Me, New dt_izvj_mat_ProdaniArtikliRowChangeEvent(CType(e.Row,dt_izvj_mat_ProdaniArtikliRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dt_izvj_mat_ProdaniArtikliRowDeleted(Me, New dt_izvj_mat_ProdaniArtikliRowChangeEvent(CType(e.Row,dt_izvj_mat_ProdaniArtikliRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dt_izvj_mat_ProdaniArtikliRowDeleting(Me, New dt_izvj_mat_ProdaniArtikliRowChangeEvent(CType(e.Row,dt_izvj_mat_ProdaniArtikliRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_izvj_mat_ProdaniArtikliRow(ByVal row As dt_izvj_mat_ProdaniArtikliRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_izvj_mat_ProdaniArtikli_PoGrupama = New ds_izvj_mat_ProdaniArtikli_PoGrupama()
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
            attribute2.FixedValue = "dt_izvj_mat_ProdaniArtikliDataTable"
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
