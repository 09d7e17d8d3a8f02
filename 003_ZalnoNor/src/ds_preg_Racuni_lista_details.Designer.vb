Option Strict Off
Option Explicit On

Partial Public Class ds_preg_Racuni_lista_details
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_preg_Racuni_lista_detailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dt_preg_Racuni_lista_detailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrz_id_pk = MyBase.Columns("rz_id_pk")
            Me.columnrz_broj = MyBase.Columns("rz_broj")
            Me.columnrz_broj_full = MyBase.Columns("rz_broj_full")
            Me.columnrz_vrijeme = MyBase.Columns("rz_vrijeme")
            Me.columnrz_dan = MyBase.Columns("rz_dan")
            Me.columnrz_konobar_id_fk = MyBase.Columns("rz_konobar_id_fk")
            Me.columnrz_stol_id_fk = MyBase.Columns("rz_stol_id_fk")
            Me.columnrz_placanje_id_fk = MyBase.Columns("rz_placanje_id_fk")
            Me.columnrz_kasa_id_fk = MyBase.Columns("rz_kasa_id_fk")
            Me.columnrz_iznos = MyBase.Columns("rz_iznos")
            Me.columnrz_pdv = MyBase.Columns("rz_pdv")
            Me.columnrz_pnp = MyBase.Columns("rz_pnp")
            Me.columnrz_popust = MyBase.Columns("rz_popust")
            Me.columnrz_iznos_bez_popusta = MyBase.Columns("rz_iznos_bez_popusta")
            Me.columnrz_tvrtka_id_fk = MyBase.Columns("rz_tvrtka_id_fk")
            Me.columnrz_narucitelj_id_fk = MyBase.Columns("rz_narucitelj_id_fk")
            Me.columnrz_datum_dospijeca = MyBase.Columns("rz_datum_dospijeca")
            Me.columnrz_napomena = MyBase.Columns("rz_napomena")
            Me.columnnp_name = MyBase.Columns("np_name")
            Me.columnks_name = MyBase.Columns("ks_name")
            Me.columnst_description = MyBase.Columns("st_description")
            Me.columnst_name = MyBase.Columns("st_name")
            Me.columnkn_name = MyBase.Columns("kn_name")
            Me.columnkn_oznaka = MyBase.Columns("kn_oznaka")
            Me.columnkn_oib = MyBase.Columns("kn_oib")
            Me.columnkn_status = MyBase.Columns("kn_status")
            Me.columntv_ime = MyBase.Columns("tv_ime")
            Me.columntv_adresa = MyBase.Columns("tv_adresa")
            Me.columntv_mjesto = MyBase.Columns("tv_mjesto")
            Me.columntv_maticni_broj = MyBase.Columns("tv_maticni_broj")
            Me.columntv_iban = MyBase.Columns("tv_iban")
            Me.columntv_oib = MyBase.Columns("tv_oib")
            Me.columnna_ime = MyBase.Columns("na_ime")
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
            Me.columnar_id_pk = MyBase.Columns("ar_id_pk")
            Me.columnar_naziv = MyBase.Columns("ar_naziv")
            Me.columnar_sifra = MyBase.Columns("ar_sifra")
            Me.columnrs_cijena_bez_popusta = MyBase.Columns("rs_cijena_bez_popusta")
            Me.columnrs_popust = MyBase.Columns("rs_popust")
            Me.columnrs_cijena = MyBase.Columns("rs_cijena")
            Me.columnrs_kolicina = MyBase.Columns("rs_kolicina")
            Me.columnrs_iznos_bez_popusta = MyBase.Columns("rs_iznos_bez_popusta")
            Me.columnrs_iznos = MyBase.Columns("rs_iznos")
            Me.columnrs_pdv = MyBase.Columns("rs_pdv")
            Me.columnrs_pnp = MyBase.Columns("rs_pnp")
            Me.columnrs_gpdv_id_fk = MyBase.Columns("rs_gpdv_id_fk")
            Me.columngpdv_name = MyBase.Columns("gpdv_name")
            Me.columngpdv_postotak = MyBase.Columns("gpdv_postotak")
            Me.columnrs_gpnp_id_fk = MyBase.Columns("rs_gpnp_id_fk")
            Me.columngpnp_name = MyBase.Columns("gpnp_name")
            Me.columngpnp_postotak = MyBase.Columns("gpnp_postotak")
            Me.columnnp_category_fk = MyBase.Columns("np_category_fk")
            Me.columntv_email = MyBase.Columns("tv_email")
            Me.columntv_adresa_broj = MyBase.Columns("tv_adresa_broj")
            Me.columntv_mjesto_postanski_broj = MyBase.Columns("tv_mjesto_postanski_broj")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrz_id_pk = New Global.System.Data.DataColumn("rz_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_id_pk)
            Me.columnrz_broj = New Global.System.Data.DataColumn("rz_broj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_broj)
            Me.columnrz_broj_full = New Global.System.Data.DataColumn("rz_broj_full", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_broj_full)
            Me.columnrz_vrijeme = New Global.System.Data.DataColumn("rz_vrijeme", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_vrijeme)
            Me.columnrz_dan = New Global.System.Data.DataColumn("rz_dan", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_dan)
            Me.columnrz_konobar_id_fk = New Global.System.Data.DataColumn("rz_konobar_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_konobar_id_fk)
            Me.columnrz_stol_id_fk = New Global.System.Data.DataColumn("rz_stol_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_stol_id_fk)
            Me.columnrz_placanje_id_fk = New Global.System.Data.DataColumn("rz_placanje_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_placanje_id_fk)
            Me.columnrz_kasa_id_fk = New Global.System.Data.DataColumn("rz_kasa_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_kasa_id_fk)
            Me.columnrz_iznos = New Global.System.Data.DataColumn("rz_iznos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_iznos)
            Me.columnrz_pdv = New Global.System.Data.DataColumn("rz_pdv", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pdv)
            Me.columnrz_pnp = New Global.System.Data.DataColumn("rz_pnp", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_pnp)
            Me.columnrz_popust = New Global.System.Data.DataColumn("rz_popust", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_popust)
            Me.columnrz_iznos_bez_popusta = New Global.System.Data.DataColumn("rz_iznos_bez_popusta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_iznos_bez_popusta)
            Me.columnrz_tvrtka_id_fk = New Global.System.Data.DataColumn("rz_tvrtka_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_tvrtka_id_fk)
            Me.columnrz_narucitelj_id_fk = New Global.System.Data.DataColumn("rz_narucitelj_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_narucitelj_id_fk)
            Me.columnrz_datum_dospijeca = New Global.System.Data.DataColumn("rz_datum_dospijeca", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_datum_dospijeca)
            Me.columnrz_napomena = New Global.System.Data.DataColumn("rz_napomena", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrz_napomena)
            Me.columnnp_name = New Global.System.Data.DataColumn("np_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_name)
            Me.columnks_name = New Global.System.Data.DataColumn("ks_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnks_name)
            Me.columnst_description = New Global.System.Data.DataColumn("st_description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_description)
            Me.columnst_name = New Global.System.Data.DataColumn("st_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_name)
            Me.columnkn_name = New Global.System.Data.DataColumn("kn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_name)
            Me.columnkn_oznaka = New Global.System.Data.DataColumn("kn_oznaka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_oznaka)
            Me.columnkn_oib = New Global.System.Data.DataColumn("kn_oib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_oib)
            Me.columnkn_status = New Global.System.Data.DataColumn("kn_status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkn_status)
            Me.columntv_ime = New Global.System.Data.DataColumn("tv_ime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_ime)
            Me.columntv_adresa = New Global.System.Data.DataColumn("tv_adresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_adresa)
            Me.columntv_mjesto = New Global.System.Data.DataColumn("tv_mjesto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_mjesto)
            Me.columntv_maticni_broj = New Global.System.Data.DataColumn("tv_maticni_broj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_maticni_broj)
            Me.columntv_iban = New Global.System.Data.DataColumn("tv_iban", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_iban)
            Me.columntv_oib = New Global.System.Data.DataColumn("tv_oib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_oib)
            Me.columnna_ime = New Global.System.Data.DataColumn("na_ime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnna_ime)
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
            Me.columnar_id_pk = New Global.System.Data.DataColumn("ar_id_pk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_id_pk)
            Me.columnar_naziv = New Global.System.Data.DataColumn("ar_naziv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_naziv)
            Me.columnar_sifra = New Global.System.Data.DataColumn("ar_sifra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnar_sifra)
            Me.columnrs_cijena_bez_popusta = New Global.System.Data.DataColumn("rs_cijena_bez_popusta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_cijena_bez_popusta)
            Me.columnrs_popust = New Global.System.Data.DataColumn("rs_popust", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_popust)
            Me.columnrs_cijena = New Global.System.Data.DataColumn("rs_cijena", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_cijena)
            Me.columnrs_kolicina = New Global.System.Data.DataColumn("rs_kolicina", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_kolicina)
            Me.columnrs_iznos_bez_popusta = New Global.System.Data.DataColumn("rs_iznos_bez_popusta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_iznos_bez_popusta)
            Me.columnrs_iznos = New Global.System.Data.DataColumn("rs_iznos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_iznos)
            Me.columnrs_pdv = New Global.System.Data.DataColumn("rs_pdv", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_pdv)
            Me.columnrs_pnp = New Global.System.Data.DataColumn("rs_pnp", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_pnp)
            Me.columnrs_gpdv_id_fk = New Global.System.Data.DataColumn("rs_gpdv_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_gpdv_id_fk)
            Me.columngpdv_name = New Global.System.Data.DataColumn("gpdv_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_name)
            Me.columngpdv_postotak = New Global.System.Data.DataColumn("gpdv_postotak", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpdv_postotak)
            Me.columnrs_gpnp_id_fk = New Global.System.Data.DataColumn("rs_gpnp_id_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrs_gpnp_id_fk)
            Me.columngpnp_name = New Global.System.Data.DataColumn("gpnp_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_name)
            Me.columngpnp_postotak = New Global.System.Data.DataColumn("gpnp_postotak", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngpnp_postotak)
            Me.columnnp_category_fk = New Global.System.Data.DataColumn("np_category_fk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnp_category_fk)
            Me.columntv_email = New Global.System.Data.DataColumn("tv_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_email)
            Me.columntv_adresa_broj = New Global.System.Data.DataColumn("tv_adresa_broj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_adresa_broj)
            Me.columntv_mjesto_postanski_broj = New Global.System.Data.DataColumn("tv_mjesto_postanski_broj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntv_mjesto_postanski_broj)
            Me.columnrz_id_pk.Caption = "Column1"
            Me.columnrz_broj.Caption = "Column1"
            Me.columnrz_broj_full.Caption = "Column1"
            Me.columnrz_vrijeme.Caption = "Column1"
            Me.columnrz_dan.Caption = "Column1"
            Me.columnrz_konobar_id_fk.Caption = "Column1"
            Me.columnrz_stol_id_fk.Caption = "Column1"
            Me.columnrz_placanje_id_fk.Caption = "Column1"
            Me.columnrz_iznos.Caption = "Column1"
            Me.columnrz_pdv.Caption = "Column1"
            Me.columnrz_pnp.Caption = "Column1"
            Me.columnrz_popust.Caption = "Column1"
            Me.columnrz_iznos_bez_popusta.Caption = "Column1"
            Me.columnrz_tvrtka_id_fk.Caption = "Column1"
            Me.columnrz_narucitelj_id_fk.Caption = "Column1"
            Me.columnrz_datum_dospijeca.Caption = "Column2"
            Me.columnnp_name.Caption = "Column1"
            Me.columnst_name.Caption = "Column1"
            Me.columnkn_name.Caption = "Column1"
            Me.columntv_ime.Caption = "Column1"
            Me.columntv_adresa.Caption = "Column1"
            Me.columntv_mjesto.Caption = "Column1"
            Me.columntv_maticni_broj.Caption = "Column1"
            Me.columntv_iban.Caption = "Column1"
            Me.columntv_oib.Caption = "Column1"
            Me.columnna_ime.Caption = "Column1"
            Me.columnar_naziv.Caption = "Column1"
            Me.columnar_sifra.Caption = "Column1"
            Me.columnrs_cijena_bez_popusta.Caption = "Column1"
            Me.columnrs_cijena.Caption = "Column1"
            Me.columnrs_kolicina.Caption = "Column1"
            Me.columnrs_iznos_bez_popusta.Caption = "Column1"
            Me.columnrs_iznos.Caption = "Column1"
            Me.columnrs_pdv.Caption = "Column1"
            Me.columnrs_pnp.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newdt_preg_Racuni_lista_detailsRow() As dt_preg_Racuni_lista_detailsRow
            Return CType(Me.NewRow,dt_preg_Racuni_lista_detailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dt_preg_Racuni_lista_detailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dt_preg_Racuni_lista_detailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dt_preg_Racuni_lista_detailsRowChangedEvent) Is Nothing) Then
                RaiseEvent dt_preg_Racuni_lista_detailsRowChanged(Me, New dt_preg_Racuni_lista_detailsRowChangeEvent(CType(e.Row,dt_preg_Racuni_lista_detailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dt_preg_Racuni_lista_detailsRowChangingEvent) Is Nothing) Then
                RaiseEvent dt_preg_Racuni_lista_detailsRowChanging(Me, New dt_preg_Racuni_lista_detailsRowChangeEvent(CType(e.Row,dt_preg_Racuni_lista_detailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dt_preg_Racuni_lista_detailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent dt_preg_Racuni_lista_detailsRowDeleted(Me, New dt_preg_Racuni_lista_detailsRowChangeEvent(CType(e.Row,dt_preg_Racuni_lista_detailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dt_preg_Racuni_lista_detailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent dt_preg_Racuni_lista_detailsRowDeleting(Me, New dt_preg_Racuni_lista_detailsRowChangeEvent(CType(e.Row,dt_preg_Racuni_lista_detailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removedt_preg_Racuni_lista_detailsRow(ByVal row As dt_preg_Racuni_lista_detailsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
