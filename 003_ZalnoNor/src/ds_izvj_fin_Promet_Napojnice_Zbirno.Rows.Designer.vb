'------------------------------------------------------------------------------
' ds_izvj_fin_Promet_Napojnice_Zbirno: the members of the typed DataSet (System.Data.Design.TypedDataSetGenerator
' pattern) that none of its pieces holds, written as the generator writes them for the other
' tables of this dataset and its siblings; the columns are those of each table's own pieces.
' Pieces: ds_izvj_fin_Promet_Napojnice_Zbirno.SysAndWaiterTips.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.WaiterTipsFullPayments.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.FullPaymentsAndWaiters.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.FullWaitersSysPayments.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.FullSysPaymentTables.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.FullWaiterSysPayments.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.TaxTotalWaiterRows.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.TipsAndFullRows.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.TaxTotalWaiterPayments.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.WaiterPaymentsAndWaiters.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.WaitersAndDetailPayments.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.DetailPaymentsTaxSummary.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.TaxSummaryWaiterTips.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.WaiterTipTables.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.WaiterAndPaymentTips.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.PaymentTipTables.Designer.vb, ds_izvj_fin_Promet_Napojnice_Zbirno.Designer.vb
'------------------------------------------------------------------------------

Option Strict Off
Option Explicit On

Partial Public Class ds_izvj_fin_Promet_Napojnice_Zbirno
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL = CType(MyBase.Tables("dt_izvj_fin_Detaljno_rek_poreza_TOTAL"),dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Detaljno_konobariPlacanja = CType(MyBase.Tables("dt_izvj_fin_Detaljno_konobariPlacanja"),dt_izvj_fin_Detaljno_konobariPlacanjaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_konobariPlacanja) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.InitVars
            End If
        End If
        Me.tabledt_izvj_fin_Detaljno_konobari = CType(MyBase.Tables("dt_izvj_fin_Detaljno_konobari"),dt_izvj_fin_Detaljno_konobariDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_izvj_fin_Detaljno_konobari) Is Nothing) Then
                Me.tabledt_izvj_fin_Detaljno_konobari.InitVars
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
        Me.tabledt_Napojnice_NaciniPlacanjaKonobari = CType(MyBase.Tables("dt_Napojnice_NaciniPlacanjaKonobari"),dt_Napojnice_NaciniPlacanjaKonobariDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Napojnice_NaciniPlacanjaKonobari) Is Nothing) Then
                Me.tabledt_Napojnice_NaciniPlacanjaKonobari.InitVars
            End If
        End If
        Me.tabledt_Napojnice_Konobari = CType(MyBase.Tables("dt_Napojnice_Konobari"),dt_Napojnice_KonobariDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Napojnice_Konobari) Is Nothing) Then
                Me.tabledt_Napojnice_Konobari.InitVars
            End If
        End If
        Me.tabledt_Napojnice_NaciniPlacanja_Osnovno = CType(MyBase.Tables("dt_Napojnice_NaciniPlacanja_Osnovno"),dt_Napojnice_NaciniPlacanja_OsnovnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Napojnice_NaciniPlacanja_Osnovno) Is Nothing) Then
                Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.InitVars
            End If
        End If
        Me.tabledt_Napojnice_NaciniPlacanja_Sys = CType(MyBase.Tables("dt_Napojnice_NaciniPlacanja_Sys"),dt_Napojnice_NaciniPlacanja_SysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Napojnice_NaciniPlacanja_Sys) Is Nothing) Then
                Me.tabledt_Napojnice_NaciniPlacanja_Sys.InitVars
            End If
        End If
        Me.tabledt_Napojnice_NaciniPlacanjaKonobari1 = CType(MyBase.Tables("dt_Napojnice_NaciniPlacanjaKonobari1"),dt_Napojnice_NaciniPlacanjaKonobari1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_Napojnice_NaciniPlacanjaKonobari1) Is Nothing) Then
                Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.InitVars
            End If
        End If
        Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno = CType(MyBase.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno"),dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno) Is Nothing) Then
                Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.InitVars
            End If
        End If
        Me.tabledt_PrometNapojnice_Full_Konobari = CType(MyBase.Tables("dt_PrometNapojnice_Full_Konobari"),dt_PrometNapojnice_Full_KonobariDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_PrometNapojnice_Full_Konobari) Is Nothing) Then
                Me.tabledt_PrometNapojnice_Full_Konobari.InitVars
            End If
        End If
        Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys = CType(MyBase.Tables("dt_PrometNapojnice_Full_NaciniPlacanja_Sys"),dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys) Is Nothing) Then
                Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.InitVars
            End If
        End If
        Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys = CType(MyBase.Tables("dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys"),dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys) Is Nothing) Then
                Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.InitVars
            End If
        End If
        Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys = CType(MyBase.Tables("ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys"),ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys) Is Nothing) Then
                Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_izvj_fin_Promet_Napojnice_Zbirno"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_izvj_fin_Promet_Napojnice_Zbirno.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL = New dt_izvj_fin_Detaljno_rek_poreza_TOTALDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_rek_poreza_TOTAL)
        Me.tabledt_izvj_fin_Detaljno_konobariPlacanja = New dt_izvj_fin_Detaljno_konobariPlacanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja)
        Me.tabledt_izvj_fin_Detaljno_konobari = New dt_izvj_fin_Detaljno_konobariDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_Detaljno_konobari)
        Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja = New dt_izvj_fin_DetaljnoDet_nacini_placanjaDataTable()
        MyBase.Tables.Add(Me.tabledt_izvj_fin_DetaljnoDet_nacini_placanja)
        Me.tabledt_rekap_poreza_ukupno = New dt_rekap_poreza_ukupnoDataTable()
        MyBase.Tables.Add(Me.tabledt_rekap_poreza_ukupno)
        Me.tabledt_Napojnice_NaciniPlacanjaKonobari = New dt_Napojnice_NaciniPlacanjaKonobariDataTable()
        MyBase.Tables.Add(Me.tabledt_Napojnice_NaciniPlacanjaKonobari)
        Me.tabledt_Napojnice_Konobari = New dt_Napojnice_KonobariDataTable()
        MyBase.Tables.Add(Me.tabledt_Napojnice_Konobari)
        Me.tabledt_Napojnice_NaciniPlacanja_Osnovno = New dt_Napojnice_NaciniPlacanja_OsnovnoDataTable()
        MyBase.Tables.Add(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno)
        Me.tabledt_Napojnice_NaciniPlacanja_Sys = New dt_Napojnice_NaciniPlacanja_SysDataTable()
        MyBase.Tables.Add(Me.tabledt_Napojnice_NaciniPlacanja_Sys)
        Me.tabledt_Napojnice_NaciniPlacanjaKonobari1 = New dt_Napojnice_NaciniPlacanjaKonobari1DataTable()
        MyBase.Tables.Add(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1)
        Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno = New dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable()
        MyBase.Tables.Add(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno)
        Me.tabledt_PrometNapojnice_Full_Konobari = New dt_PrometNapojnice_Full_KonobariDataTable()
        MyBase.Tables.Add(Me.tabledt_PrometNapojnice_Full_Konobari)
        Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys = New dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable()
        MyBase.Tables.Add(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys)
        Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys = New dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable()
        MyBase.Tables.Add(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys)
        Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys = New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable()
        MyBase.Tables.Add(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_rek_poreza_TOTAL() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_konobariPlacanja() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_izvj_fin_Detaljno_konobari() As Boolean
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
    Private Function ShouldSerializedt_Napojnice_NaciniPlacanjaKonobari() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_Napojnice_Konobari() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_Napojnice_NaciniPlacanja_Osnovno() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_Napojnice_NaciniPlacanja_Sys() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_Napojnice_NaciniPlacanjaKonobari1() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_PrometNapojnice_Full_NaciniPlacanja_Osnovno() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_PrometNapojnice_Full_Konobari() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_PrometNapojnice_Full_NaciniPlacanja_Sys() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys() As Boolean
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
        Dim ds As ds_izvj_fin_Promet_Napojnice_Zbirno = New ds_izvj_fin_Promet_Napojnice_Zbirno()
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
    Public Delegate Sub dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Detaljno_konobariPlacanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_konobariPlacanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_Detaljno_konobariRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_Detaljno_konobariRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_fin_DetaljnoDet_nacini_placanjaRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_rekap_poreza_ukupnoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_rekap_poreza_ukupnoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_Napojnice_NaciniPlacanjaKonobariRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_Napojnice_NaciniPlacanjaKonobariRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_Napojnice_KonobariRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_Napojnice_KonobariRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_Napojnice_NaciniPlacanja_OsnovnoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_Napojnice_NaciniPlacanja_OsnovnoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_Napojnice_NaciniPlacanja_SysRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_Napojnice_NaciniPlacanja_SysRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_Napojnice_NaciniPlacanjaKonobari1RowChangeEventHandler(ByVal sender As Object, ByVal e As dt_Napojnice_NaciniPlacanjaKonobari1RowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_PrometNapojnice_Full_KonobariRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_PrometNapojnice_Full_KonobariRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_PrometNapojnice_Full_NaciniPlacanja_SysRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_PrometNapojnice_Full_NaciniPlacanja_SysRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEventHandler(ByVal sender As Object, ByVal e As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent)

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

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChanging As dt_izvj_fin_Detaljno_rek_poreza_TOTALRowChangeEventHandler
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

    Partial Public Class dt_izvj_fin_Detaljno_konobariPlacanjaRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_totalNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.kn_totalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_totalNull()
            Me(Me.tabledt_izvj_fin_Detaljno_konobariPlacanja.kn_totalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_konobariPlacanjaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_konobariPlacanjaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_konobariPlacanjaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_konobariPlacanjaRow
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
    Partial Public Class dt_izvj_fin_Detaljno_konobariRow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_fin_Detaljno_konobari As dt_izvj_fin_Detaljno_konobariDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_fin_Detaljno_konobari = CType(Me.Table,dt_izvj_fin_Detaljno_konobariDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_konobari.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_fin_Detaljno_konobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_konobari.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_fin_Detaljno_konobari.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_izvj_fin_Detaljno_konobari' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_fin_Detaljno_konobari.kn_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_konobari.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_fin_Detaljno_konobari.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_fin_Detaljno_konobari.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_izvj_fin_Detaljno_konobari.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_fin_Detaljno_konobariRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_fin_Detaljno_konobariRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_fin_Detaljno_konobariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_fin_Detaljno_konobariRow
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_Napojnice_NaciniPlacanjaKonobariRow
        Inherits Global.System.Data.DataRow

        Private tabledt_Napojnice_NaciniPlacanjaKonobari As dt_Napojnice_NaciniPlacanjaKonobariDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_Napojnice_NaciniPlacanjaKonobari = CType(Me.Table,dt_Napojnice_NaciniPlacanjaKonobariDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_Napojnice_NaciniPlacanjaKonobari' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_id_pk' in table 'dt_Napojnice_NaciniPlacanjaKonobari'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_short() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_shortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_short' in table 'dt_Napojnice_NaciniPlacanjaKono"& _ 
                            "bari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_shortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'dt_Napojnice_NaciniPlacanjaKonob"& _ 
                            "ari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_longColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_sort' in table 'dt_Napojnice_NaciniPlacanjaKonobari' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_sortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_konobar_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_konobar_id_fk' in table 'dt_Napojnice_NaciniPlacanjaKon"& _ 
                            "obari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_Napojnice_NaciniPlacanjaKonobari' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.kn_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_id_pkNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_shortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_shortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_shortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_shortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_longColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_sortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_sortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_sortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.sypl_sortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_konobar_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_konobar_id_fkNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.rz_konobar_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_Napojnice_NaciniPlacanjaKonobariRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_Napojnice_NaciniPlacanjaKonobariRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_Napojnice_NaciniPlacanjaKonobariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_Napojnice_NaciniPlacanjaKonobariRow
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
    Partial Public Class dt_Napojnice_KonobariRow
        Inherits Global.System.Data.DataRow

        Private tabledt_Napojnice_Konobari As dt_Napojnice_KonobariDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_Napojnice_Konobari = CType(Me.Table,dt_Napojnice_KonobariDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_Konobari.kn_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_id_pk' in table 'dt_Napojnice_Konobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_Konobari.kn_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_Konobari.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_Napojnice_Konobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_Konobari.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_Konobari.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_Napojnice_Konobari' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_Konobari.kn_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_Konobari.kn_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_id_pkNull()
            Me(Me.tabledt_Napojnice_Konobari.kn_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_Konobari.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_Napojnice_Konobari.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_Konobari.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_Napojnice_Konobari.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_Napojnice_KonobariRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_Napojnice_KonobariRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_Napojnice_KonobariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_Napojnice_KonobariRow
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
    Partial Public Class dt_Napojnice_NaciniPlacanja_OsnovnoRow
        Inherits Global.System.Data.DataRow

        Private tabledt_Napojnice_NaciniPlacanja_Osnovno As dt_Napojnice_NaciniPlacanja_OsnovnoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_Napojnice_NaciniPlacanja_Osnovno = CType(Me.Table,dt_Napojnice_NaciniPlacanja_OsnovnoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'dt_Napojnice_NaciniPlacanja_Osnovno' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_Napojnice_NaciniPlacanja_Osnovno' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_sort' in table 'dt_Napojnice_NaciniPlacanja_Osnovno' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_sortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_Napojnice_NaciniPlacanja_Osnovno' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_sortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_sortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_sortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.np_sortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Osnovno.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_Napojnice_NaciniPlacanja_OsnovnoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_Napojnice_NaciniPlacanja_OsnovnoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_Napojnice_NaciniPlacanja_OsnovnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_Napojnice_NaciniPlacanja_OsnovnoRow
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

    Partial Public Class dt_Napojnice_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_Napojnice_NaciniPlacanja_Sys = CType(Me.Table,dt_Napojnice_NaciniPlacanja_SysDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_Napojnice_NaciniPlacanja_Sys' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_id_pk' in table 'dt_Napojnice_NaciniPlacanja_Sys' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_id_pkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_short() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_shortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_short' in table 'dt_Napojnice_NaciniPlacanja_Sys"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_shortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'dt_Napojnice_NaciniPlacanja_Sys'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_longColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_sort' in table 'dt_Napojnice_NaciniPlacanja_Sys' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_sortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Sys.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_id_pkNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_shortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_shortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_shortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_shortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_longColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_sortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_sortColumn)
        End Function
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_Napojnice_NaciniPlacanja_SysRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_Napojnice_NaciniPlacanja_SysRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_Napojnice_NaciniPlacanja_SysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_Napojnice_NaciniPlacanja_SysRow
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
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_Napojnice_NaciniPlacanjaKonobari1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_Napojnice_NaciniPlacanjaKonobari1Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_Napojnice_NaciniPlacanjaKonobari1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_Napojnice_NaciniPlacanjaKonobari1Row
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
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRow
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
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_PrometNapojnice_Full_KonobariRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_PrometNapojnice_Full_KonobariRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_PrometNapojnice_Full_KonobariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_PrometNapojnice_Full_KonobariRow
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

    Partial Public Class dt_PrometNapojnice_Full_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'dt_PrometNapojnice_Full_NaciniPl"& _ 
                            "acanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_longColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_sort' in table 'dt_PrometNapojnice_Full_NaciniPlacanj"& _ 
                            "a_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_sortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_id_pkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_id_pkNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_id_pkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_shortNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_shortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_shortNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_shortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_longColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_sortNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_sortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_sortNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_sortColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_PrometNapojnice_Full_NaciniPlacanja_SysRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_PrometNapojnice_Full_NaciniPlacanja_SysRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_PrometNapojnice_Full_NaciniPlacanja_SysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_PrometNapojnice_Full_NaciniPlacanja_SysRow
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
    Partial Public Class dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow

        Private tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys = CType(Me.Table,dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_PrometNapojnice_Full_Konobari_Nacini"& _ 
                            "Placanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.np_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_PrometNapojnice_Full_Konobari_NaciniPl"& _ 
                            "acanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_PrometNapojnice_Full_Konobari_Nacini"& _ 
                            "Placanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.np_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.np_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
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

    Partial Public Class ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable
        Inherits Global.System.Data.TypedTableBase(Of ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys"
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
        Public ReadOnly Property sypl_name_longColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsypl_name_long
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
        Public ReadOnly Property kn_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkn_name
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
            Get
                Return CType(Me.Rows(index),ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow(ByVal row As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow(ByVal sypl_name_long As String, ByVal TOTAL As Double, ByVal kn_name As String) As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
            Dim rowds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow = CType(Me.NewRow,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)
            Dim columnValuesArray() As Object = New Object() {sypl_name_long, TOTAL, kn_name}
            rowds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)
            Return rowds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable = CType(MyBase.Clone,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnsypl_name_long = MyBase.Columns("sypl_name_long")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnkn_name = MyBase.Columns("kn_name")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnsypl_name_long = New Global.System.Data.DataColumn("sypl_name_long", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsypl_name_long)
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnkn_name = New Global.System.Data.DataColumn("kn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_name)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow() As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
            Return CType(Me.NewRow,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChanged(Me, New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangingEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChanging(Me, New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowDeletedEvent) Is Nothing) Then
                RaiseEvent ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowDeleted(Me, New ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent(CType(e.Row,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow), e.Action))
            End If
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow

        Private tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys = CType(Me.Table,ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'ds_izvj_fin_Promet_Napojnice_Zbi"& _ 
                            "rno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.sypl_name_longColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'ds_izvj_fin_Promet_Napojnice_Zbirno_dt_Pr"& _ 
                            "ometNapojnice_Full_Konobari_NaciniPlacanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'ds_izvj_fin_Promet_Napojnice_Zbirno_dt_"& _ 
                            "PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.sypl_name_longColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tableds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_SysRow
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
