Option Strict Off
Option Explicit On

Partial Public Class ds_preg_Racuni_lista_details
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_preg_Racuni_listaDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_preg_Racuni_listaRow)
        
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
                    ByVal rz_iznos_bez_popusta As String,  _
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
                    ByVal kn_name As String,  _
                    ByVal kn_oznaka As String,  _
                    ByVal kn_oib As String,  _
                    ByVal kn_status As String,  _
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
            Dim columnValuesArray() As Object = New Object() {rz_id_pk, rz_broj, rz_dan, rz_placanje_id_fk, np_category_fk, rz_konobar_id_fk, rz_stol_id_fk, rz_kasa_id_fk, rz_tvrtka_id_fk, rz_narucitelj_id_fk, rz_iznos_bez_popusta, rz_datum_dospijeca, rz_napomena, rz_broj_full, rz_vrijeme, rz_pdv, rz_pnp, rz_iznos, st_description, st_name, np_name, kn_name, kn_oznaka, kn_oib, kn_status, rz_popust, tv_ime, na_ime, ks_name, rz_fis_uuid, rz_fis_vrijeme_slanja, rz_fis_vrijeme_obrade, rz_fis_jir, rz_fis_paragon_broj, rz_fis_ozn_pos_pros, rz_fis_ozn_nap_uredaja, rz_fis_zastitni_kod, rz_fis_naknadna_dostava, rz_fis_naknadna_dostava_str, rz_fis_storno_sign, rz_fis_racun_source_id, rz_fis_racun_source_broj_full, rz_fis_np, rz_pl_1_id_fk, NP_NAZIV_1, rz_pl_1_iznos, rz_pl_2_id_fk, NP_NAZIV_2, rz_pl_2_iznos, rz_pl_3_id_fk, NP_NAZIV_3, rz_pl_3_iznos, tv_oib}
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
            Me.columnkn_name = MyBase.Columns("kn_name")
            Me.columnkn_oznaka = MyBase.Columns("kn_oznaka")
            Me.columnkn_oib = MyBase.Columns("kn_oib")
            Me.columnkn_status = MyBase.Columns("kn_status")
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
            Me.columnrz_iznos_bez_popusta = New Global.System.Data.DataColumn("rz_iznos_bez_popusta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnkn_name = New Global.System.Data.DataColumn("kn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_name)
            Me.columnkn_oznaka = New Global.System.Data.DataColumn("kn_oznaka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_oznaka)
            Me.columnkn_oib = New Global.System.Data.DataColumn("kn_oib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_oib)
            Me.columnkn_status = New Global.System.Data.DataColumn("kn_status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_status)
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
        
    End Class
    
End Class
