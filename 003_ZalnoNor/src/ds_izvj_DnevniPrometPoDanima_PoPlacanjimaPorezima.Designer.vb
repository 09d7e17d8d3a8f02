Option Strict Off
Option Explicit On

Partial Public Class ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As New ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima()
        Dim type As New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As New Global.System.IO.MemoryStream()
            Dim s2 As New Global.System.IO.MemoryStream()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dt_izvj_DnevniPrometPoDanimaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_DnevniPrometPoDanimaRow)
        
        Private columnrz_dan As Global.System.Data.DataColumn
        
        Private columnPocetniRacunFull As Global.System.Data.DataColumn
        
        Private columnZavrsniRacunFull As Global.System.Data.DataColumn
        
        Private columnBR_RACUNA As Global.System.Data.DataColumn
        
        Private columnOSNOVICA As Global.System.Data.DataColumn
        
        Private columnPDV As Global.System.Data.DataColumn
        
        Private columnPNP As Global.System.Data.DataColumn
        
        Private columnTOTAL As Global.System.Data.DataColumn
        
        Private columnPLACANJE_NAME As Global.System.Data.DataColumn
        
        Private columnPLACANJE_TOTAL As Global.System.Data.DataColumn
        
        Private columnPorez_PDV_ID As Global.System.Data.DataColumn
        
        Private columnPorez_PDV_Postotak As Global.System.Data.DataColumn
        
        Private columnPorez_PDV_Name As Global.System.Data.DataColumn
        
        Private columnPorez_PNP_ID As Global.System.Data.DataColumn
        
        Private columnPorez_PNP_Postotak As Global.System.Data.DataColumn
        
        Private columnPorez_PNP_Name As Global.System.Data.DataColumn
        
        Private columnPorez_Osnovica As Global.System.Data.DataColumn
        
        Private columnPorez_PDV As Global.System.Data.DataColumn
        
        Private columnPorez_PNP As Global.System.Data.DataColumn
        
        Private columnPorez_Ukupno As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dt_izvj_DnevniPrometPoDanima"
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
        Public ReadOnly Property rz_danColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrz_dan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocetniRacunFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocetniRacunFull
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZavrsniRacunFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZavrsniRacunFull
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BR_RACUNAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBR_RACUNA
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
        Public ReadOnly Property TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLACANJE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLACANJE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLACANJE_TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLACANJE_TOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PDV_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PDV_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PDV_PostotakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PDV_Postotak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PDV_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PDV_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PNP_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PNP_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PNP_PostotakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PNP_Postotak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PNP_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PNP_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_OsnovicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_Osnovica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PDVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PDV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_PNPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_PNP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Porez_UkupnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorez_Ukupno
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dt_izvj_DnevniPrometPoDanimaRow
            Get
                Return CType(Me.Rows(index),dt_izvj_DnevniPrometPoDanimaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_DnevniPrometPoDanimaRowChanging As dt_izvj_DnevniPrometPoDanimaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_DnevniPrometPoDanimaRowChanged As dt_izvj_DnevniPrometPoDanimaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_DnevniPrometPoDanimaRowDeleting As dt_izvj_DnevniPrometPoDanimaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_DnevniPrometPoDanimaRowDeleted As dt_izvj_DnevniPrometPoDanimaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Adddt_izvj_DnevniPrometPoDanimaRow(ByVal row As dt_izvj_DnevniPrometPoDanimaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Adddt_izvj_DnevniPrometPoDanimaRow( _
                    ByVal rz_dan As Date,  _
                    ByVal PocetniRacunFull As String,  _
                    ByVal ZavrsniRacunFull As String,  _
                    ByVal BR_RACUNA As Integer,  _
                    ByVal OSNOVICA As Double,  _
                    ByVal PDV As Decimal,  _
                    ByVal PNP As Decimal,  _
                    ByVal TOTAL As Decimal,  _
                    ByVal PLACANJE_NAME As String,  _
                    ByVal PLACANJE_TOTAL As Decimal,  _
                    ByVal Porez_PDV_ID As Integer,  _
                    ByVal Porez_PDV_Postotak As Decimal,  _
                    ByVal Porez_PDV_Name As String,  _
                    ByVal Porez_PNP_ID As Integer,  _
                    ByVal Porez_PNP_Postotak As Decimal,  _
                    ByVal Porez_PNP_Name As String,  _
                    ByVal Porez_Osnovica As Decimal,  _
                    ByVal Porez_PDV As Decimal,  _
                    ByVal Porez_PNP As Decimal,  _
                    ByVal Porez_Ukupno As Decimal) As dt_izvj_DnevniPrometPoDanimaRow
            Dim rowdt_izvj_DnevniPrometPoDanimaRow As dt_izvj_DnevniPrometPoDanimaRow = CType(Me.NewRow,dt_izvj_DnevniPrometPoDanimaRow)
            Dim columnValuesArray() As Object = New Object() {rz_dan, PocetniRacunFull, ZavrsniRacunFull, BR_RACUNA, OSNOVICA, PDV, PNP, TOTAL, PLACANJE_NAME, PLACANJE_TOTAL, Porez_PDV_ID, Porez_PDV_Postotak, Porez_PDV_Name, Porez_PNP_ID, Porez_PNP_Postotak, Porez_PNP_Name, Porez_Osnovica, Porez_PDV, Porez_PNP, Porez_Ukupno}
            rowdt_izvj_DnevniPrometPoDanimaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdt_izvj_DnevniPrometPoDanimaRow)
            Return rowdt_izvj_DnevniPrometPoDanimaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dt_izvj_DnevniPrometPoDanimaDataTable = CType(MyBase.Clone,dt_izvj_DnevniPrometPoDanimaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dt_izvj_DnevniPrometPoDanimaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrz_dan = MyBase.Columns("rz_dan")
            Me.columnPocetniRacunFull = MyBase.Columns("PocetniRacunFull")
            Me.columnZavrsniRacunFull = MyBase.Columns("ZavrsniRacunFull")
            Me.columnBR_RACUNA = MyBase.Columns("BR_RACUNA")
            Me.columnOSNOVICA = MyBase.Columns("OSNOVICA")
            Me.columnPDV = MyBase.Columns("PDV")
            Me.columnPNP = MyBase.Columns("PNP")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnPLACANJE_NAME = MyBase.Columns("PLACANJE_NAME")
            Me.columnPLACANJE_TOTAL = MyBase.Columns("PLACANJE_TOTAL")
            Me.columnPorez_PDV_ID = MyBase.Columns("Porez_PDV_ID")
            Me.columnPorez_PDV_Postotak = MyBase.Columns("Porez_PDV_Postotak")
            Me.columnPorez_PDV_Name = MyBase.Columns("Porez_PDV_Name")
            Me.columnPorez_PNP_ID = MyBase.Columns("Porez_PNP_ID")
            Me.columnPorez_PNP_Postotak = MyBase.Columns("Porez_PNP_Postotak")
            Me.columnPorez_PNP_Name = MyBase.Columns("Porez_PNP_Name")
            Me.columnPorez_Osnovica = MyBase.Columns("Porez_Osnovica")
            Me.columnPorez_PDV = MyBase.Columns("Porez_PDV")
            Me.columnPorez_PNP = MyBase.Columns("Porez_PNP")
            Me.columnPorez_Ukupno = MyBase.Columns("Porez_Ukupno")
        End Sub
        
    End Class
    
End Class
