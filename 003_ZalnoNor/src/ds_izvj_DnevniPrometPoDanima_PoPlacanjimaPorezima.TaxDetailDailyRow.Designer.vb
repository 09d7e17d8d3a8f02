Option Strict Off
Option Explicit On

Partial Public Class ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_izvj_fin_rek_poreza_DETALJNODataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_izvj_fin_rek_poreza_DETALJNORow)
        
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
            Dim ds As ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima = New ds_izvj_DnevniPrometPoDanima_PoPlacanjimaPorezima()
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
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_DnevniPrometPoDanimaRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_izvj_DnevniPrometPoDanima As dt_izvj_DnevniPrometPoDanimaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_DnevniPrometPoDanima = CType(Me.Table,dt_izvj_DnevniPrometPoDanimaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_dan() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.rz_danColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_dan' in table 'dt_izvj_DnevniPrometPoDanima' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.rz_danColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PocetniRacunFull() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.PocetniRacunFullColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PocetniRacunFull' in table 'dt_izvj_DnevniPrometPoDanima"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.PocetniRacunFullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ZavrsniRacunFull() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.ZavrsniRacunFullColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZavrsniRacunFull' in table 'dt_izvj_DnevniPrometPoDanima"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.ZavrsniRacunFullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BR_RACUNA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.BR_RACUNAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BR_RACUNA' in table 'dt_izvj_DnevniPrometPoDanima' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.BR_RACUNAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OSNOVICA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.OSNOVICAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICA' in table 'dt_izvj_DnevniPrometPoDanima' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.OSNOVICAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.PDVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_DnevniPrometPoDanima' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.PDVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.PNPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_DnevniPrometPoDanima' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.PNPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_DnevniPrometPoDanima' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLACANJE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLACANJE_NAME' in table 'dt_izvj_DnevniPrometPoDanima' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLACANJE_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLACANJE_TOTAL' in table 'dt_izvj_DnevniPrometPoDanima' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.PLACANJE_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PDV_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PDV_ID' in table 'dt_izvj_DnevniPrometPoDanima' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PDV_Postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_PostotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PDV_Postotak' in table 'dt_izvj_DnevniPrometPoDanim"& _ 
                            "a' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_PostotakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PDV_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PDV_Name' in table 'dt_izvj_DnevniPrometPoDanima' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDV_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PNP_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PNP_ID' in table 'dt_izvj_DnevniPrometPoDanima' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PNP_Postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_PostotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PNP_Postotak' in table 'dt_izvj_DnevniPrometPoDanim"& _ 
                            "a' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_PostotakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PNP_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PNP_Name' in table 'dt_izvj_DnevniPrometPoDanima' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNP_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_Osnovica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_OsnovicaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_Osnovica' in table 'dt_izvj_DnevniPrometPoDanima' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_OsnovicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PDV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PDV' in table 'dt_izvj_DnevniPrometPoDanima' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PDVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_PNP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_PNP' in table 'dt_izvj_DnevniPrometPoDanima' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_PNPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porez_Ukupno() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_UkupnoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Porez_Ukupno' in table 'dt_izvj_DnevniPrometPoDanima' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_DnevniPrometPoDanima.Porez_UkupnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_danNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.rz_danColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_danNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.rz_danColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPocetniRacunFullNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.PocetniRacunFullColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPocetniRacunFullNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.PocetniRacunFullColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZavrsniRacunFullNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_DnevniPrometPoDanima.ZavrsniRacunFullColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZavrsniRacunFullNull()
            Me(Me.tabledt_izvj_DnevniPrometPoDanima.ZavrsniRacunFullColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
