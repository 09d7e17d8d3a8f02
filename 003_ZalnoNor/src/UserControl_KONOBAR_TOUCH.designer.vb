Partial Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_KONOBAR_TOUCH))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_id_pk")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_wks_id_fk")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_artikal_id_fk")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pdv_id_fk")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pnp_id_fk")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_kolicina")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_popust")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_cijena_bez_popusta")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_cijena")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pdv")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pnp")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_iznos_bez_popusta")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_iznos")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_ns_id_pk")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_naruceno")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_status")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_napomena")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_izdavanja")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_prihvacanja")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_spremnosti")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_dostave")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_slijed_name")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_slijed_oznaka")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_slijed_priority")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_sifra", 0)
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_barcode", 1)
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_naziv", 2)
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_jmj", 3)
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena", 4)
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust", 5)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust_2", 6)
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust_3", 7)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_mjesto_izdavanja_fk", 8)
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_postotak", 9)
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_name", 10)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_postotak", 11)
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_name", 12)
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mi_oznaka", 13)
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_kpd_sifra", 14)
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_type", 15)
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_text_porezne_obveze", 16)
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_id_pk")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_wks_id_fk")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_artikal_id_fk")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pdv_id_fk")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pnp_id_fk")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_kolicina")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_popust")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_cijena_bez_popusta")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_cijena")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pdv")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_pnp")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_iznos_bez_popusta")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_iznos")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_ns_id_pk")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_naruceno")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_status")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_napomena")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_izdavanja")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_prihvacanja")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_spremnosti")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_vrijeme_dostave")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_slijed_name")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_slijed_oznaka")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("wkss_nar_slijed_priority")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_sifra", 0)
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_barcode", 1)
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_naziv", 2)
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_jmj", 3)
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena", 4)
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust", 5)
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust_2", 6)
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust_3", 7)
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_mjesto_izdavanja_fk", 8)
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_postotak", 9)
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_name", 10)
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_postotak", 11)
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_name", 12)
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mi_oznaka", 13)
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_kpd_sifra", 14)
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_type", 15)
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_text_porezne_obveze", 16)
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_sifra", 0)
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_barcode", 1)
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_naziv", 2)
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_jmj", 3)
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena", 4)
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust", 5)
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust_2", 6)
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_cijena_popust_3", 7)
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_mjesto_izdavanja_fk", 8)
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_postotak", 9)
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_name", 10)
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_postotak", 11)
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_name", 12)
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mi_oznaka", 13)
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_main_CUSTOM_1 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_NARUDZBA_OPCIJE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_POVRATAK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_IZBORNIK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_ZAKLJUCAK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_CUSTOM_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_AKCIJE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_ZAKLJUCAK_OPCIJE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_NARUDZBA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_CIJENA_STAVKE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_POPUST_NA_STAVKU = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_NAPOMENA_NARUDZBA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_UNOS_SIFRE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_UNOS_ARTIKLA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_BRISI_SVE_STAVKE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_BRISI_STAVKU = New Infragistics.Win.Misc.UltraButton()
        Me.panelultra_main_FULL = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_table_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_popust = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Kon_Static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_date = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectType = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_table = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectName = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Time = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ZalnoNor_server_activity = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_kon = New Infragistics.Win.Misc.UltraLabel()
        Me.picbox_logo = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.lbl_bottom_right_2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_bottom_right_1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_fiskalizacija_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_certifikat_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_uredaj_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_posl_prostor_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.panelultra_back_MAIN = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraGrid_Main_VIEW_2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.panel_MAIN_TOUCH_ARTIKLI = New System.Windows.Forms.Panel()
        Me.panel_SUB_ARTIKLI = New System.Windows.Forms.Panel()
        Me.panel_SUB_TOUCH_GRUPE = New System.Windows.Forms.Panel()
        Me.panel_MAIN_VIEW_1 = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_1_BUTTONS_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_1_GRID_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_1_TOTAL_LABELS = New System.Windows.Forms.Panel()
        Me.panel_SRC_TOTAL_LABELS_FULL = New System.Windows.Forms.Panel()
        Me.lbl_nefiskal_eracuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_napojnice_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_racuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.panelultra_SRC_TOTAL_LABELS = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_pred_racun = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_discount_stat = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_PDV_total = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_napomena = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Price_BezPopusta = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pdv_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_iznos_bez_popusta_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_discount = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_PNP_total = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_pnp_static = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_TotalPrice = New Infragistics.Win.Misc.UltraLabel()
        Me.panel_MAIN_VIEW_2 = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_2_TOTAL_LABELS = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_2_BUTTONS_REST = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_2_GRID_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_VIEW_2_BUTTONS_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SRC_GRID_MAIN_FULL = New System.Windows.Forms.Panel()
        Me.panel_SRC_BUTTONS_REST_A_2 = New System.Windows.Forms.Panel()
        Me.panel_SRC_BUTTONS_REST_A_1 = New System.Windows.Forms.Panel()
        Me.btn_list_KOL_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_KOL_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_KOL = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_DOWN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_UP = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main_VIEW_1_B = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGrid_Main_VIEW_1_A = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.panel_SRC_BUTTONS_REST_B_FULL = New System.Windows.Forms.Panel()
        Me.panel_SRC_BUTTONS_REST_B_1 = New System.Windows.Forms.Panel()
        Me.btn_list_KOL_PLUS_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_KOL_MINUS_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_KOL_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_DOWN_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_UP_2 = New Infragistics.Win.Misc.UltraButton()
        Me.panel_SRC_BUTTONS_REST_B_2 = New System.Windows.Forms.Panel()
        Me.btn_list_CIJENA_STAVKE_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_UNOS_SIFRE_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_UNOS_ARTIKLA_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_POPUST_NA_STAVKU_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_BRISI_SVE_STAVKE_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_BRISI_STAVKU_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_list_NAPOMENA_NARUDZBA_2 = New Infragistics.Win.Misc.UltraButton()
        Me.panel_SRC_BUTTONS_MAIN = New System.Windows.Forms.Panel()
        Me.btn_main_CUSTOM_4 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_CUSTOM_3 = New Infragistics.Win.Misc.UltraButton()
        Me.panelultra_main_FULL.ClientArea.SuspendLayout()
        Me.panelultra_main_FULL.SuspendLayout()
        Me.panelultra_back_MAIN.ClientArea.SuspendLayout()
        Me.panelultra_back_MAIN.SuspendLayout()
        CType(Me.UltraGrid_Main_VIEW_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_MAIN_TOUCH_ARTIKLI.SuspendLayout()
        Me.panel_MAIN_VIEW_1.SuspendLayout()
        Me.panel_SRC_TOTAL_LABELS_FULL.SuspendLayout()
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.SuspendLayout()
        Me.panelultra_SRC_TOTAL_LABELS.SuspendLayout()
        Me.panel_MAIN_VIEW_2.SuspendLayout()
        Me.panel_SRC_GRID_MAIN_FULL.SuspendLayout()
        Me.panel_SRC_BUTTONS_REST_A_2.SuspendLayout()
        Me.panel_SRC_BUTTONS_REST_A_1.SuspendLayout()
        CType(Me.UltraGrid_Main_VIEW_1_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid_Main_VIEW_1_A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_SRC_BUTTONS_REST_B_FULL.SuspendLayout()
        Me.panel_SRC_BUTTONS_REST_B_1.SuspendLayout()
        Me.panel_SRC_BUTTONS_REST_B_2.SuspendLayout()
        Me.panel_SRC_BUTTONS_MAIN.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_main_CUSTOM_1
        '
        Me.btn_main_CUSTOM_1.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_CUSTOM_1.Appearance = Appearance1
        Me.btn_main_CUSTOM_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_CUSTOM_1.Location = New System.Drawing.Point(8, 36)
        Me.btn_main_CUSTOM_1.Name = "btn_main_CUSTOM_1"
        Me.btn_main_CUSTOM_1.ShowOutline = False
        Me.btn_main_CUSTOM_1.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_CUSTOM_1.TabIndex = 3
        Me.btn_main_CUSTOM_1.Text = "x CUST 1"
        Me.btn_main_CUSTOM_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_NARUDZBA_OPCIJE
        '
        Me.btn_main_NARUDZBA_OPCIJE.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_NARUDZBA_OPCIJE.Appearance = Appearance2
        Me.btn_main_NARUDZBA_OPCIJE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_NARUDZBA_OPCIJE.Location = New System.Drawing.Point(95, 101)
        Me.btn_main_NARUDZBA_OPCIJE.Name = "btn_main_NARUDZBA_OPCIJE"
        Me.btn_main_NARUDZBA_OPCIJE.ShowOutline = False
        Me.btn_main_NARUDZBA_OPCIJE.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_NARUDZBA_OPCIJE.TabIndex = 8
        Me.btn_main_NARUDZBA_OPCIJE.Text = "x NARUDZ OPCIJE"
        Me.btn_main_NARUDZBA_OPCIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_POVRATAK
        '
        Me.btn_main_POVRATAK.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_POVRATAK.Appearance = Appearance3
        Me.btn_main_POVRATAK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_POVRATAK.Location = New System.Drawing.Point(8, 3)
        Me.btn_main_POVRATAK.Name = "btn_main_POVRATAK"
        Me.btn_main_POVRATAK.ShowOutline = False
        Me.btn_main_POVRATAK.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_POVRATAK.TabIndex = 0
        Me.btn_main_POVRATAK.Text = "x POVRATAK"
        Me.btn_main_POVRATAK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_IZBORNIK
        '
        Me.btn_main_IZBORNIK.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_IZBORNIK.Appearance = Appearance4
        Me.btn_main_IZBORNIK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_IZBORNIK.Location = New System.Drawing.Point(94, 3)
        Me.btn_main_IZBORNIK.Name = "btn_main_IZBORNIK"
        Me.btn_main_IZBORNIK.ShowOutline = False
        Me.btn_main_IZBORNIK.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_IZBORNIK.TabIndex = 4
        Me.btn_main_IZBORNIK.Text = "xIZBORNIK"
        Me.btn_main_IZBORNIK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_ZAKLJUCAK
        '
        Me.btn_main_ZAKLJUCAK.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_ZAKLJUCAK.Appearance = Appearance5
        Me.btn_main_ZAKLJUCAK.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_ZAKLJUCAK.Location = New System.Drawing.Point(183, 36)
        Me.btn_main_ZAKLJUCAK.Name = "btn_main_ZAKLJUCAK"
        Me.btn_main_ZAKLJUCAK.ShowOutline = False
        Me.btn_main_ZAKLJUCAK.Size = New System.Drawing.Size(168, 95)
        Me.btn_main_ZAKLJUCAK.TabIndex = 6
        Me.btn_main_ZAKLJUCAK.Text = "xZAKLJUČAK"
        Me.btn_main_ZAKLJUCAK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_CUSTOM_2
        '
        Me.btn_main_CUSTOM_2.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_CUSTOM_2.Appearance = Appearance6
        Me.btn_main_CUSTOM_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_CUSTOM_2.Location = New System.Drawing.Point(95, 36)
        Me.btn_main_CUSTOM_2.Name = "btn_main_CUSTOM_2"
        Me.btn_main_CUSTOM_2.ShowOutline = False
        Me.btn_main_CUSTOM_2.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_CUSTOM_2.TabIndex = 5
        Me.btn_main_CUSTOM_2.Text = "x CUST 2"
        Me.btn_main_CUSTOM_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_AKCIJE
        '
        Me.btn_main_AKCIJE.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_AKCIJE.Appearance = Appearance7
        Me.btn_main_AKCIJE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_AKCIJE.Location = New System.Drawing.Point(183, 3)
        Me.btn_main_AKCIJE.Name = "btn_main_AKCIJE"
        Me.btn_main_AKCIJE.ShowOutline = False
        Me.btn_main_AKCIJE.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_AKCIJE.TabIndex = 1
        Me.btn_main_AKCIJE.Text = "X AKCIJE"
        Me.btn_main_AKCIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_ZAKLJUCAK_OPCIJE
        '
        Me.btn_main_ZAKLJUCAK_OPCIJE.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_ZAKLJUCAK_OPCIJE.Appearance = Appearance8
        Me.btn_main_ZAKLJUCAK_OPCIJE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_ZAKLJUCAK_OPCIJE.Location = New System.Drawing.Point(271, 3)
        Me.btn_main_ZAKLJUCAK_OPCIJE.Name = "btn_main_ZAKLJUCAK_OPCIJE"
        Me.btn_main_ZAKLJUCAK_OPCIJE.ShowOutline = False
        Me.btn_main_ZAKLJUCAK_OPCIJE.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_ZAKLJUCAK_OPCIJE.TabIndex = 2
        Me.btn_main_ZAKLJUCAK_OPCIJE.Text = "x ZAKLJUC. OPCIJE"
        Me.btn_main_ZAKLJUCAK_OPCIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_NARUDZBA
        '
        Me.btn_main_NARUDZBA.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_NARUDZBA.Appearance = Appearance9
        Me.btn_main_NARUDZBA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_NARUDZBA.Location = New System.Drawing.Point(8, 102)
        Me.btn_main_NARUDZBA.Name = "btn_main_NARUDZBA"
        Me.btn_main_NARUDZBA.ShowOutline = False
        Me.btn_main_NARUDZBA.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_NARUDZBA.TabIndex = 7
        Me.btn_main_NARUDZBA.Text = "x NARUDZBA"
        Me.btn_main_NARUDZBA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_CIJENA_STAVKE
        '
        Me.btn_list_CIJENA_STAVKE.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_CIJENA_STAVKE.Appearance = Appearance10
        Me.btn_list_CIJENA_STAVKE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_CIJENA_STAVKE.Location = New System.Drawing.Point(258, 0)
        Me.btn_list_CIJENA_STAVKE.Name = "btn_list_CIJENA_STAVKE"
        Me.btn_list_CIJENA_STAVKE.ShowOutline = False
        Me.btn_list_CIJENA_STAVKE.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_CIJENA_STAVKE.TabIndex = 6
        Me.btn_list_CIJENA_STAVKE.Text = "xCIJENA ARTIKLA"
        Me.btn_list_CIJENA_STAVKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_POPUST_NA_STAVKU
        '
        Me.btn_list_POPUST_NA_STAVKU.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_POPUST_NA_STAVKU.Appearance = Appearance11
        Me.btn_list_POPUST_NA_STAVKU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_POPUST_NA_STAVKU.Location = New System.Drawing.Point(216, 0)
        Me.btn_list_POPUST_NA_STAVKU.Name = "btn_list_POPUST_NA_STAVKU"
        Me.btn_list_POPUST_NA_STAVKU.ShowOutline = False
        Me.btn_list_POPUST_NA_STAVKU.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_POPUST_NA_STAVKU.TabIndex = 5
        Me.btn_list_POPUST_NA_STAVKU.Text = "xPOPUST"
        Me.btn_list_POPUST_NA_STAVKU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_NAPOMENA_NARUDZBA
        '
        Me.btn_list_NAPOMENA_NARUDZBA.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_NAPOMENA_NARUDZBA.Appearance = Appearance12
        Me.btn_list_NAPOMENA_NARUDZBA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_NAPOMENA_NARUDZBA.Location = New System.Drawing.Point(174, 0)
        Me.btn_list_NAPOMENA_NARUDZBA.Name = "btn_list_NAPOMENA_NARUDZBA"
        Me.btn_list_NAPOMENA_NARUDZBA.ShowOutline = False
        Me.btn_list_NAPOMENA_NARUDZBA.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_NAPOMENA_NARUDZBA.TabIndex = 4
        Me.btn_list_NAPOMENA_NARUDZBA.Text = "xNAPOMENA ZA NARUDZBU"
        Me.btn_list_NAPOMENA_NARUDZBA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_UNOS_SIFRE
        '
        Me.btn_list_UNOS_SIFRE.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_UNOS_SIFRE.Appearance = Appearance13
        Me.btn_list_UNOS_SIFRE.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_UNOS_SIFRE.Location = New System.Drawing.Point(5, 0)
        Me.btn_list_UNOS_SIFRE.Name = "btn_list_UNOS_SIFRE"
        Me.btn_list_UNOS_SIFRE.ShowOutline = False
        Me.btn_list_UNOS_SIFRE.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_UNOS_SIFRE.TabIndex = 0
        Me.btn_list_UNOS_SIFRE.Text = "xUNOS ŠIFRE"
        Me.btn_list_UNOS_SIFRE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_UNOS_ARTIKLA
        '
        Me.btn_list_UNOS_ARTIKLA.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_UNOS_ARTIKLA.Appearance = Appearance14
        Me.btn_list_UNOS_ARTIKLA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_UNOS_ARTIKLA.Location = New System.Drawing.Point(48, 0)
        Me.btn_list_UNOS_ARTIKLA.Name = "btn_list_UNOS_ARTIKLA"
        Me.btn_list_UNOS_ARTIKLA.ShowOutline = False
        Me.btn_list_UNOS_ARTIKLA.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_UNOS_ARTIKLA.TabIndex = 1
        Me.btn_list_UNOS_ARTIKLA.Text = "xDODAJ ARTIKAL"
        Me.btn_list_UNOS_ARTIKLA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_BRISI_SVE_STAVKE
        '
        Me.btn_list_BRISI_SVE_STAVKE.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_BRISI_SVE_STAVKE.Appearance = Appearance15
        Me.btn_list_BRISI_SVE_STAVKE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_BRISI_SVE_STAVKE.Location = New System.Drawing.Point(132, 0)
        Me.btn_list_BRISI_SVE_STAVKE.Name = "btn_list_BRISI_SVE_STAVKE"
        Me.btn_list_BRISI_SVE_STAVKE.ShowOutline = False
        Me.btn_list_BRISI_SVE_STAVKE.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_BRISI_SVE_STAVKE.TabIndex = 3
        Me.btn_list_BRISI_SVE_STAVKE.Text = "xBRIŠI SVE STAVKE"
        Me.btn_list_BRISI_SVE_STAVKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_BRISI_STAVKU
        '
        Me.btn_list_BRISI_STAVKU.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_BRISI_STAVKU.Appearance = Appearance16
        Me.btn_list_BRISI_STAVKU.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_BRISI_STAVKU.Location = New System.Drawing.Point(90, 0)
        Me.btn_list_BRISI_STAVKU.Name = "btn_list_BRISI_STAVKU"
        Me.btn_list_BRISI_STAVKU.ShowOutline = False
        Me.btn_list_BRISI_STAVKU.Size = New System.Drawing.Size(40, 60)
        Me.btn_list_BRISI_STAVKU.TabIndex = 2
        Me.btn_list_BRISI_STAVKU.Text = "xBRIŠI STAVKU"
        Me.btn_list_BRISI_STAVKU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panelultra_main_FULL
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.panelultra_main_FULL.Appearance = Appearance17
        '
        'panelultra_main_FULL.ClientArea
        '
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_table_static)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_popust)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_Kon_Static)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_date)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_ObjectType)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_table)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_ObjectName)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_Time)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_ZalnoNor_server_activity)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_kon)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.picbox_logo)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_bottom_right_2)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_bottom_right_1)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_fiskalizacija_settings)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_certifikat_settings)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_nap_uredaj_settings)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.lbl_nap_posl_prostor_settings)
        Me.panelultra_main_FULL.ClientArea.Controls.Add(Me.panelultra_back_MAIN)
        Me.panelultra_main_FULL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelultra_main_FULL.Location = New System.Drawing.Point(0, 0)
        Me.panelultra_main_FULL.Name = "panelultra_main_FULL"
        Me.panelultra_main_FULL.Size = New System.Drawing.Size(1024, 768)
        Me.panelultra_main_FULL.TabIndex = 0
        '
        'lbl_table_static
        '
        Me.lbl_table_static.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance18.TextVAlignAsString = "Middle"
        Me.lbl_table_static.Appearance = Appearance18
        Me.lbl_table_static.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_table_static.Location = New System.Drawing.Point(672, 26)
        Me.lbl_table_static.Name = "lbl_table_static"
        Me.lbl_table_static.Size = New System.Drawing.Size(80, 20)
        Me.lbl_table_static.TabIndex = 2
        Me.lbl_table_static.Text = "x Stol:"
        '
        'lbl_popust
        '
        Me.lbl_popust.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.ForeColor = System.Drawing.Color.Yellow
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance19.TextVAlignAsString = "Middle"
        Me.lbl_popust.Appearance = Appearance19
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_popust.Location = New System.Drawing.Point(302, 732)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(507, 16)
        Me.lbl_popust.TabIndex = 4
        Me.lbl_popust.Text = "x Popust: Na artikle sa popustom na cijenu"
        Me.lbl_popust.Visible = False
        '
        'lbl_Kon_Static
        '
        Me.lbl_Kon_Static.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance20.TextVAlignAsString = "Middle"
        Me.lbl_Kon_Static.Appearance = Appearance20
        Me.lbl_Kon_Static.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_Kon_Static.Location = New System.Drawing.Point(672, 5)
        Me.lbl_Kon_Static.Name = "lbl_Kon_Static"
        Me.lbl_Kon_Static.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Kon_Static.TabIndex = 0
        Me.lbl_Kon_Static.Text = "x Konobar:"
        '
        'lbl_date
        '
        Me.lbl_date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance21.TextVAlignAsString = "Middle"
        Me.lbl_date.Appearance = Appearance21
        Me.lbl_date.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_date.Location = New System.Drawing.Point(912, 5)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(102, 20)
        Me.lbl_date.TabIndex = 4
        Me.lbl_date.Text = "23.20.2030"
        '
        'lbl_ObjectType
        '
        Appearance22.ForeColor = System.Drawing.Color.DeepSkyBlue
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance22.TextVAlignAsString = "Middle"
        Me.lbl_ObjectType.Appearance = Appearance22
        Me.lbl_ObjectType.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbl_ObjectType.Location = New System.Drawing.Point(197, 5)
        Me.lbl_ObjectType.Name = "lbl_ObjectType"
        Me.lbl_ObjectType.Size = New System.Drawing.Size(133, 41)
        Me.lbl_ObjectType.TabIndex = 2
        Me.lbl_ObjectType.Text = "Restaurant:"
        '
        'lbl_table
        '
        Me.lbl_table.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(222, Byte), Integer))
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance23.TextVAlignAsString = "Middle"
        Me.lbl_table.Appearance = Appearance23
        Me.lbl_table.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_table.Location = New System.Drawing.Point(753, 26)
        Me.lbl_table.Name = "lbl_table"
        Me.lbl_table.Size = New System.Drawing.Size(156, 20)
        Me.lbl_table.TabIndex = 3
        Me.lbl_table.Text = "x Stol 2"
        '
        'lbl_ObjectName
        '
        Me.lbl_ObjectName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.ForeColor = System.Drawing.Color.Gold
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance24.TextVAlignAsString = "Middle"
        Me.lbl_ObjectName.Appearance = Appearance24
        Me.lbl_ObjectName.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_ObjectName.Location = New System.Drawing.Point(331, 5)
        Me.lbl_ObjectName.Name = "lbl_ObjectName"
        Me.lbl_ObjectName.Size = New System.Drawing.Size(335, 41)
        Me.lbl_ObjectName.TabIndex = 3
        Me.lbl_ObjectName.Text = "RESTORAN PRIMJER"
        '
        'lbl_Time
        '
        Me.lbl_Time.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance25.TextVAlignAsString = "Middle"
        Me.lbl_Time.Appearance = Appearance25
        Me.lbl_Time.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_Time.Location = New System.Drawing.Point(912, 26)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(102, 20)
        Me.lbl_Time.TabIndex = 5
        Me.lbl_Time.Text = "15:42:56"
        '
        'lbl_ZalnoNor_server_activity
        '
        Me.lbl_ZalnoNor_server_activity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.ForeColor = System.Drawing.Color.DarkRed
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance26.TextVAlignAsString = "Middle"
        Me.lbl_ZalnoNor_server_activity.Appearance = Appearance26
        Me.lbl_ZalnoNor_server_activity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_ZalnoNor_server_activity.Location = New System.Drawing.Point(302, 749)
        Me.lbl_ZalnoNor_server_activity.Name = "lbl_ZalnoNor_server_activity"
        Me.lbl_ZalnoNor_server_activity.Size = New System.Drawing.Size(507, 16)
        Me.lbl_ZalnoNor_server_activity.TabIndex = 1
        Me.lbl_ZalnoNor_server_activity.Text = "x Narudzba - Stol 12, Kon: Pero Peric koji moze ici u par linija"
        Me.lbl_ZalnoNor_server_activity.Visible = False
        '
        'lbl_kon
        '
        Me.lbl_kon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(222, Byte), Integer))
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance27.TextVAlignAsString = "Middle"
        Me.lbl_kon.Appearance = Appearance27
        Me.lbl_kon.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_kon.Location = New System.Drawing.Point(753, 5)
        Me.lbl_kon.Name = "lbl_kon"
        Me.lbl_kon.Size = New System.Drawing.Size(156, 20)
        Me.lbl_kon.TabIndex = 1
        Me.lbl_kon.Text = "Ivo Ivic Ivo Ivic"
        '
        'picbox_logo
        '
        Me.picbox_logo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_logo.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), Object)
        Me.picbox_logo.Location = New System.Drawing.Point(2, 4)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(194, 42)
        Me.picbox_logo.TabIndex = 0
        '
        'lbl_bottom_right_2
        '
        Me.lbl_bottom_right_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(211, Byte), Integer))
        Appearance28.TextHAlignAsString = "Center"
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance28.TextVAlignAsString = "Middle"
        Me.lbl_bottom_right_2.Appearance = Appearance28
        Me.lbl_bottom_right_2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_bottom_right_2.Location = New System.Drawing.Point(817, 750)
        Me.lbl_bottom_right_2.Name = "lbl_bottom_right_2"
        Me.lbl_bottom_right_2.Size = New System.Drawing.Size(196, 16)
        Me.lbl_bottom_right_2.TabIndex = 14
        Me.lbl_bottom_right_2.Text = "x Popust: Na artikle sa popustom na cijenu"
        '
        'lbl_bottom_right_1
        '
        Me.lbl_bottom_right_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(211, Byte), Integer))
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance29.TextVAlignAsString = "Middle"
        Me.lbl_bottom_right_1.Appearance = Appearance29
        Me.lbl_bottom_right_1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_bottom_right_1.Location = New System.Drawing.Point(817, 733)
        Me.lbl_bottom_right_1.Name = "lbl_bottom_right_1"
        Me.lbl_bottom_right_1.Size = New System.Drawing.Size(196, 16)
        Me.lbl_bottom_right_1.TabIndex = 13
        Me.lbl_bottom_right_1.Text = "x ZalnoNor - program za ugostiteljstvo"
        '
        'lbl_fiskalizacija_settings
        '
        Me.lbl_fiskalizacija_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance30.TextVAlignAsString = "Middle"
        Me.lbl_fiskalizacija_settings.Appearance = Appearance30
        Me.lbl_fiskalizacija_settings.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_fiskalizacija_settings.Location = New System.Drawing.Point(7, 732)
        Me.lbl_fiskalizacija_settings.Name = "lbl_fiskalizacija_settings"
        Me.lbl_fiskalizacija_settings.Size = New System.Drawing.Size(143, 16)
        Me.lbl_fiskalizacija_settings.TabIndex = 7
        Me.lbl_fiskalizacija_settings.Text = "X Fiskalizacija: DA  DEMO"
        '
        'lbl_certifikat_settings
        '
        Me.lbl_certifikat_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance31.TextHAlignAsString = "Center"
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance31.TextVAlignAsString = "Middle"
        Me.lbl_certifikat_settings.Appearance = Appearance31
        Me.lbl_certifikat_settings.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_certifikat_settings.Location = New System.Drawing.Point(7, 749)
        Me.lbl_certifikat_settings.Name = "lbl_certifikat_settings"
        Me.lbl_certifikat_settings.Size = New System.Drawing.Size(143, 16)
        Me.lbl_certifikat_settings.TabIndex = 8
        Me.lbl_certifikat_settings.Text = "X Certifikat: Greška DEMO"
        '
        'lbl_nap_uredaj_settings
        '
        Me.lbl_nap_uredaj_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance32.TextVAlignAsString = "Middle"
        Me.lbl_nap_uredaj_settings.Appearance = Appearance32
        Me.lbl_nap_uredaj_settings.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_nap_uredaj_settings.Location = New System.Drawing.Point(151, 732)
        Me.lbl_nap_uredaj_settings.Name = "lbl_nap_uredaj_settings"
        Me.lbl_nap_uredaj_settings.Size = New System.Drawing.Size(145, 16)
        Me.lbl_nap_uredaj_settings.TabIndex = 9
        Me.lbl_nap_uredaj_settings.Text = "X Nap.uređaj: 123     Slij: P"
        '
        'lbl_nap_posl_prostor_settings
        '
        Me.lbl_nap_posl_prostor_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance33.TextHAlignAsString = "Center"
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance33.TextVAlignAsString = "Middle"
        Me.lbl_nap_posl_prostor_settings.Appearance = Appearance33
        Me.lbl_nap_posl_prostor_settings.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbl_nap_posl_prostor_settings.Location = New System.Drawing.Point(151, 749)
        Me.lbl_nap_posl_prostor_settings.Name = "lbl_nap_posl_prostor_settings"
        Me.lbl_nap_posl_prostor_settings.Size = New System.Drawing.Size(145, 16)
        Me.lbl_nap_posl_prostor_settings.TabIndex = 10
        Me.lbl_nap_posl_prostor_settings.Text = "X Posl.Prostor: Poslovnica 1"
        '
        'panelultra_back_MAIN
        '
        Me.panelultra_back_MAIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelultra_back_MAIN.Appearance = Appearance34
        '
        'panelultra_back_MAIN.ClientArea
        '
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.UltraGrid_Main_VIEW_2)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_MAIN_TOUCH_ARTIKLI)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_MAIN_VIEW_1)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_SRC_TOTAL_LABELS_FULL)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_MAIN_VIEW_2)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_SRC_GRID_MAIN_FULL)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_SRC_BUTTONS_REST_B_FULL)
        Me.panelultra_back_MAIN.ClientArea.Controls.Add(Me.panel_SRC_BUTTONS_MAIN)
        Me.panelultra_back_MAIN.Location = New System.Drawing.Point(5, 49)
        Me.panelultra_back_MAIN.Name = "panelultra_back_MAIN"
        Me.panelultra_back_MAIN.Size = New System.Drawing.Size(1014, 680)
        Me.panelultra_back_MAIN.TabIndex = 6
        '
        'UltraGrid_Main_VIEW_2
        '
        Me.UltraGrid_Main_VIEW_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(161, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(60, Byte), Integer))
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Appearance = Appearance35
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 8
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 8
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 8
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 8
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 8
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 15
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(84, 0)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Width = 8
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 0)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Width = 8
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(37, 0)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn8.Width = 8
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(86, 0)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn9.Width = 8
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(32, 0)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.Width = 8
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Hidden = True
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(32, 0)
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn11.Width = 8
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.Width = 8
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 19
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(110, 0)
        UltraGridColumn13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 36)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn13.Width = 8
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.Width = 8
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn15.Hidden = True
        UltraGridColumn15.Width = 17
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.Hidden = True
        UltraGridColumn16.Width = 8
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 17
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(114, 0)
        UltraGridColumn17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.Width = 8
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn18.Hidden = True
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(56, 0)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.Width = 17
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn19.Hidden = True
        UltraGridColumn19.Width = 17
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.Hidden = True
        UltraGridColumn20.Width = 17
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.Hidden = True
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(39, 0)
        UltraGridColumn21.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn21.Width = 17
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Hidden = True
        UltraGridColumn22.Width = 8
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn23.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(31, 0)
        UltraGridColumn23.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn23.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn23.Width = 8
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.Hidden = True
        UltraGridColumn24.Width = 8
        UltraGridColumn25.DataType = GetType(Integer)
        UltraGridColumn25.Header.VisiblePosition = 24
        UltraGridColumn25.Hidden = True
        UltraGridColumn25.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn25.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn25.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(96, 0)
        UltraGridColumn25.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn25.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn26.Header.VisiblePosition = 25
        UltraGridColumn26.Hidden = True
        UltraGridColumn26.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn26.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn26.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(115, 0)
        UltraGridColumn26.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn26.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn27.Header.VisiblePosition = 26
        UltraGridColumn27.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn27.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn27.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(405, 0)
        UltraGridColumn27.RowLayoutColumnInfo.SpanX = 19
        UltraGridColumn27.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn28.Header.VisiblePosition = 27
        UltraGridColumn28.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn28.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn28.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(40, 0)
        UltraGridColumn28.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn28.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn28.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn29.DataType = GetType(Decimal)
        UltraGridColumn29.Header.VisiblePosition = 28
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.DataType = GetType(Decimal)
        UltraGridColumn30.Header.VisiblePosition = 29
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.DataType = GetType(Decimal)
        UltraGridColumn31.Header.VisiblePosition = 30
        UltraGridColumn31.Hidden = True
        UltraGridColumn32.DataType = GetType(Decimal)
        UltraGridColumn32.Header.VisiblePosition = 31
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.DataType = GetType(Integer)
        UltraGridColumn33.Header.VisiblePosition = 32
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.DataType = GetType(Decimal)
        UltraGridColumn34.Header.VisiblePosition = 33
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.Header.VisiblePosition = 34
        UltraGridColumn35.Hidden = True
        UltraGridColumn35.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn35.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn35.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(45, 0)
        UltraGridColumn35.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn35.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn36.DataType = GetType(Decimal)
        UltraGridColumn36.Header.VisiblePosition = 35
        UltraGridColumn36.Hidden = True
        UltraGridColumn36.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn36.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn36.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn36.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn37.Header.VisiblePosition = 36
        UltraGridColumn37.Hidden = True
        UltraGridColumn37.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn37.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn37.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 0)
        UltraGridColumn37.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn37.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn38.Header.VisiblePosition = 37
        UltraGridColumn38.Hidden = True
        UltraGridColumn38.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn38.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn38.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(53, 0)
        UltraGridColumn38.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn38.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn39.Header.VisiblePosition = 38
        UltraGridColumn39.Hidden = True
        UltraGridColumn40.Header.VisiblePosition = 39
        UltraGridColumn40.Hidden = True
        UltraGridColumn41.Header.VisiblePosition = 40
        UltraGridColumn41.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41})
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.HeaderAppearance = Appearance36
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.RowAppearance = Appearance37
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectedRowAppearance = Appearance38
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main_VIEW_2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main_VIEW_2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main_VIEW_2.Location = New System.Drawing.Point(451, 515)
        Me.UltraGrid_Main_VIEW_2.Name = "UltraGrid_Main_VIEW_2"
        Me.UltraGrid_Main_VIEW_2.Size = New System.Drawing.Size(544, 133)
        Me.UltraGrid_Main_VIEW_2.TabIndex = 55
        Me.UltraGrid_Main_VIEW_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_MAIN_TOUCH_ARTIKLI
        '
        Me.panel_MAIN_TOUCH_ARTIKLI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_MAIN_TOUCH_ARTIKLI.BackColor = System.Drawing.Color.Silver
        Me.panel_MAIN_TOUCH_ARTIKLI.Controls.Add(Me.panel_SUB_ARTIKLI)
        Me.panel_MAIN_TOUCH_ARTIKLI.Controls.Add(Me.panel_SUB_TOUCH_GRUPE)
        Me.panel_MAIN_TOUCH_ARTIKLI.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_MAIN_TOUCH_ARTIKLI.Location = New System.Drawing.Point(297, 276)
        Me.panel_MAIN_TOUCH_ARTIKLI.Name = "panel_MAIN_TOUCH_ARTIKLI"
        Me.panel_MAIN_TOUCH_ARTIKLI.Size = New System.Drawing.Size(159, 92)
        Me.panel_MAIN_TOUCH_ARTIKLI.TabIndex = 54
        '
        'panel_SUB_ARTIKLI
        '
        Me.panel_SUB_ARTIKLI.BackColor = System.Drawing.Color.SteelBlue
        Me.panel_SUB_ARTIKLI.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_SUB_ARTIKLI.Location = New System.Drawing.Point(5, 5)
        Me.panel_SUB_ARTIKLI.Name = "panel_SUB_ARTIKLI"
        Me.panel_SUB_ARTIKLI.Size = New System.Drawing.Size(132, 49)
        Me.panel_SUB_ARTIKLI.TabIndex = 0
        '
        'panel_SUB_TOUCH_GRUPE
        '
        Me.panel_SUB_TOUCH_GRUPE.BackColor = System.Drawing.Color.LightSteelBlue
        Me.panel_SUB_TOUCH_GRUPE.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_SUB_TOUCH_GRUPE.Location = New System.Drawing.Point(5, 60)
        Me.panel_SUB_TOUCH_GRUPE.Name = "panel_SUB_TOUCH_GRUPE"
        Me.panel_SUB_TOUCH_GRUPE.Size = New System.Drawing.Size(132, 21)
        Me.panel_SUB_TOUCH_GRUPE.TabIndex = 1
        '
        'panel_MAIN_VIEW_1
        '
        Me.panel_MAIN_VIEW_1.BackColor = System.Drawing.Color.Silver
        Me.panel_MAIN_VIEW_1.Controls.Add(Me.panel_SUB_VIEW_1_BUTTONS_MAIN)
        Me.panel_MAIN_VIEW_1.Controls.Add(Me.panel_SUB_VIEW_1_GRID_MAIN)
        Me.panel_MAIN_VIEW_1.Controls.Add(Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI)
        Me.panel_MAIN_VIEW_1.Controls.Add(Me.panel_SUB_VIEW_1_TOTAL_LABELS)
        Me.panel_MAIN_VIEW_1.Location = New System.Drawing.Point(10, 440)
        Me.panel_MAIN_VIEW_1.Name = "panel_MAIN_VIEW_1"
        Me.panel_MAIN_VIEW_1.Size = New System.Drawing.Size(266, 172)
        Me.panel_MAIN_VIEW_1.TabIndex = 53
        '
        'panel_SUB_VIEW_1_BUTTONS_MAIN
        '
        Me.panel_SUB_VIEW_1_BUTTONS_MAIN.BackColor = System.Drawing.Color.LightSteelBlue
        Me.panel_SUB_VIEW_1_BUTTONS_MAIN.Location = New System.Drawing.Point(174, 51)
        Me.panel_SUB_VIEW_1_BUTTONS_MAIN.Name = "panel_SUB_VIEW_1_BUTTONS_MAIN"
        Me.panel_SUB_VIEW_1_BUTTONS_MAIN.Size = New System.Drawing.Size(85, 33)
        Me.panel_SUB_VIEW_1_BUTTONS_MAIN.TabIndex = 3
        '
        'panel_SUB_VIEW_1_GRID_MAIN
        '
        Me.panel_SUB_VIEW_1_GRID_MAIN.BackColor = System.Drawing.Color.DodgerBlue
        Me.panel_SUB_VIEW_1_GRID_MAIN.Location = New System.Drawing.Point(9, 12)
        Me.panel_SUB_VIEW_1_GRID_MAIN.Name = "panel_SUB_VIEW_1_GRID_MAIN"
        Me.panel_SUB_VIEW_1_GRID_MAIN.Size = New System.Drawing.Size(158, 70)
        Me.panel_SUB_VIEW_1_GRID_MAIN.TabIndex = 0
        '
        'panel_SUB_VIEW_1_TOUCH_ARTIKLI
        '
        Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI.BackColor = System.Drawing.Color.Turquoise
        Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI.Location = New System.Drawing.Point(9, 88)
        Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI.Name = "panel_SUB_VIEW_1_TOUCH_ARTIKLI"
        Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI.Size = New System.Drawing.Size(250, 67)
        Me.panel_SUB_VIEW_1_TOUCH_ARTIKLI.TabIndex = 2
        '
        'panel_SUB_VIEW_1_TOTAL_LABELS
        '
        Me.panel_SUB_VIEW_1_TOTAL_LABELS.BackColor = System.Drawing.Color.SteelBlue
        Me.panel_SUB_VIEW_1_TOTAL_LABELS.Location = New System.Drawing.Point(174, 12)
        Me.panel_SUB_VIEW_1_TOTAL_LABELS.Name = "panel_SUB_VIEW_1_TOTAL_LABELS"
        Me.panel_SUB_VIEW_1_TOTAL_LABELS.Size = New System.Drawing.Size(85, 33)
        Me.panel_SUB_VIEW_1_TOTAL_LABELS.TabIndex = 1
        '
        'panel_SRC_TOTAL_LABELS_FULL
        '
        Me.panel_SRC_TOTAL_LABELS_FULL.BackColor = System.Drawing.Color.Silver
        Me.panel_SRC_TOTAL_LABELS_FULL.Controls.Add(Me.lbl_nefiskal_eracuni_info)
        Me.panel_SRC_TOTAL_LABELS_FULL.Controls.Add(Me.lbl_nefiskal_napojnice_info)
        Me.panel_SRC_TOTAL_LABELS_FULL.Controls.Add(Me.lbl_nefiskal_racuni_info)
        Me.panel_SRC_TOTAL_LABELS_FULL.Controls.Add(Me.panelultra_SRC_TOTAL_LABELS)
        Me.panel_SRC_TOTAL_LABELS_FULL.Location = New System.Drawing.Point(625, 10)
        Me.panel_SRC_TOTAL_LABELS_FULL.Name = "panel_SRC_TOTAL_LABELS_FULL"
        Me.panel_SRC_TOTAL_LABELS_FULL.Size = New System.Drawing.Size(360, 172)
        Me.panel_SRC_TOTAL_LABELS_FULL.TabIndex = 2
        '
        'lbl_nefiskal_eracuni_info
        '
        Appearance39.BackColor = System.Drawing.Color.DimGray
        Appearance39.ForeColor = System.Drawing.Color.Red
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance39.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_eracuni_info.Appearance = Appearance39
        Me.lbl_nefiskal_eracuni_info.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_nefiskal_eracuni_info.Location = New System.Drawing.Point(0, 160)
        Me.lbl_nefiskal_eracuni_info.Name = "lbl_nefiskal_eracuni_info"
        Me.lbl_nefiskal_eracuni_info.Size = New System.Drawing.Size(360, 12)
        Me.lbl_nefiskal_eracuni_info.TabIndex = 44
        Me.lbl_nefiskal_eracuni_info.Text = "x Postoje ERacuni na cekanju (12345)"
        '
        'lbl_nefiskal_napojnice_info
        '
        Appearance40.BackColor = System.Drawing.Color.DimGray
        Appearance40.ForeColor = System.Drawing.Color.Red
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance40.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_napojnice_info.Appearance = Appearance40
        Me.lbl_nefiskal_napojnice_info.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_nefiskal_napojnice_info.Location = New System.Drawing.Point(0, 148)
        Me.lbl_nefiskal_napojnice_info.Name = "lbl_nefiskal_napojnice_info"
        Me.lbl_nefiskal_napojnice_info.Size = New System.Drawing.Size(360, 12)
        Me.lbl_nefiskal_napojnice_info.TabIndex = 43
        Me.lbl_nefiskal_napojnice_info.Text = "x Postoje nefiskalizirane napojnice (12345)"
        '
        'lbl_nefiskal_racuni_info
        '
        Appearance41.BackColor = System.Drawing.Color.DimGray
        Appearance41.ForeColor = System.Drawing.Color.Red
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance41.TextVAlignAsString = "Middle"
        Me.lbl_nefiskal_racuni_info.Appearance = Appearance41
        Me.lbl_nefiskal_racuni_info.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.lbl_nefiskal_racuni_info.Location = New System.Drawing.Point(0, 132)
        Me.lbl_nefiskal_racuni_info.Name = "lbl_nefiskal_racuni_info"
        Me.lbl_nefiskal_racuni_info.Size = New System.Drawing.Size(360, 16)
        Me.lbl_nefiskal_racuni_info.TabIndex = 0
        Me.lbl_nefiskal_racuni_info.Text = "x Postoje nefiskalizirani racuni (12345)"
        '
        'panelultra_SRC_TOTAL_LABELS
        '
        Appearance42.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.panelultra_SRC_TOTAL_LABELS.Appearance = Appearance42
        '
        'panelultra_SRC_TOTAL_LABELS.ClientArea
        '
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_pred_racun)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_discount_stat)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_PDV_total)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_napomena)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_Price_BezPopusta)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_pdv_static)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_iznos_bez_popusta_static)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_discount)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_PNP_total)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_pnp_static)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.Controls.Add(Me.lbl_TotalPrice)
        Me.panelultra_SRC_TOTAL_LABELS.Location = New System.Drawing.Point(0, 0)
        Me.panelultra_SRC_TOTAL_LABELS.Name = "panelultra_SRC_TOTAL_LABELS"
        Me.panelultra_SRC_TOTAL_LABELS.Size = New System.Drawing.Size(360, 132)
        Me.panelultra_SRC_TOTAL_LABELS.TabIndex = 42
        '
        'lbl_pred_racun
        '
        Appearance43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(158, Byte), Integer))
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance43.TextVAlignAsString = "Middle"
        Me.lbl_pred_racun.Appearance = Appearance43
        Me.lbl_pred_racun.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_pred_racun.Location = New System.Drawing.Point(5, 105)
        Me.lbl_pred_racun.Name = "lbl_pred_racun"
        Me.lbl_pred_racun.Size = New System.Drawing.Size(212, 26)
        Me.lbl_pred_racun.TabIndex = 7
        Me.lbl_pred_racun.Text = "x 2011081200002 (34.345,34)"
        '
        'lbl_discount_stat
        '
        Appearance44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(158, Byte), Integer))
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance44.TextVAlignAsString = "Middle"
        Me.lbl_discount_stat.Appearance = Appearance44
        Me.lbl_discount_stat.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_discount_stat.Location = New System.Drawing.Point(7, 4)
        Me.lbl_discount_stat.Name = "lbl_discount_stat"
        Me.lbl_discount_stat.Size = New System.Drawing.Size(60, 22)
        Me.lbl_discount_stat.TabIndex = 0
        Me.lbl_discount_stat.Text = "xPopust:"
        '
        'lbl_PDV_total
        '
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.TextHAlignAsString = "Right"
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance45.TextVAlignAsString = "Middle"
        Me.lbl_PDV_total.Appearance = Appearance45
        Me.lbl_PDV_total.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_PDV_total.Location = New System.Drawing.Point(280, 105)
        Me.lbl_PDV_total.Name = "lbl_PDV_total"
        Me.lbl_PDV_total.Size = New System.Drawing.Size(67, 26)
        Me.lbl_PDV_total.TabIndex = 11
        Me.lbl_PDV_total.Text = "435,56"
        '
        'lbl_napomena
        '
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(158, Byte), Integer))
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance46.TextVAlignAsString = "Middle"
        Me.lbl_napomena.Appearance = Appearance46
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.lbl_napomena.Location = New System.Drawing.Point(5, 78)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(212, 26)
        Me.lbl_napomena.TabIndex = 6
        Me.lbl_napomena.Text = "Napomena za racun koja moze imati do 50 znakova koja moze imati do 50 znakova"
        '
        'lbl_Price_BezPopusta
        '
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance47.TextVAlignAsString = "Middle"
        Me.lbl_Price_BezPopusta.Appearance = Appearance47
        Me.lbl_Price_BezPopusta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_Price_BezPopusta.Location = New System.Drawing.Point(274, 4)
        Me.lbl_Price_BezPopusta.Name = "lbl_Price_BezPopusta"
        Me.lbl_Price_BezPopusta.Size = New System.Drawing.Size(73, 22)
        Me.lbl_Price_BezPopusta.TabIndex = 4
        Me.lbl_Price_BezPopusta.Text = "4.134,45"
        '
        'lbl_pdv_static
        '
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(158, Byte), Integer))
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance48.TextVAlignAsString = "Middle"
        Me.lbl_pdv_static.Appearance = Appearance48
        Me.lbl_pdv_static.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_pdv_static.Location = New System.Drawing.Point(220, 105)
        Me.lbl_pdv_static.Name = "lbl_pdv_static"
        Me.lbl_pdv_static.Size = New System.Drawing.Size(60, 26)
        Me.lbl_pdv_static.TabIndex = 9
        Me.lbl_pdv_static.Text = "xPDV:"
        '
        'lbl_iznos_bez_popusta_static
        '
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(158, Byte), Integer))
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance49.TextVAlignAsString = "Middle"
        Me.lbl_iznos_bez_popusta_static.Appearance = Appearance49
        Me.lbl_iznos_bez_popusta_static.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_iznos_bez_popusta_static.Location = New System.Drawing.Point(145, 4)
        Me.lbl_iznos_bez_popusta_static.Name = "lbl_iznos_bez_popusta_static"
        Me.lbl_iznos_bez_popusta_static.Size = New System.Drawing.Size(128, 22)
        Me.lbl_iznos_bez_popusta_static.TabIndex = 3
        Me.lbl_iznos_bez_popusta_static.Text = "xIznos bez popusta:"
        '
        'lbl_discount
        '
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance50.TextVAlignAsString = "Middle"
        Me.lbl_discount.Appearance = Appearance50
        Me.lbl_discount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_discount.Location = New System.Drawing.Point(68, 4)
        Me.lbl_discount.Name = "lbl_discount"
        Me.lbl_discount.Size = New System.Drawing.Size(71, 22)
        Me.lbl_discount.TabIndex = 2
        Me.lbl_discount.Text = "x 34%"
        '
        'lbl_PNP_total
        '
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance51.TextVAlignAsString = "Middle"
        Me.lbl_PNP_total.Appearance = Appearance51
        Me.lbl_PNP_total.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_PNP_total.Location = New System.Drawing.Point(280, 78)
        Me.lbl_PNP_total.Name = "lbl_PNP_total"
        Me.lbl_PNP_total.Size = New System.Drawing.Size(67, 26)
        Me.lbl_PNP_total.TabIndex = 10
        Me.lbl_PNP_total.Text = "435,56"
        '
        'lbl_pnp_static
        '
        Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(158, Byte), Integer))
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance52.TextVAlignAsString = "Middle"
        Me.lbl_pnp_static.Appearance = Appearance52
        Me.lbl_pnp_static.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_pnp_static.Location = New System.Drawing.Point(220, 78)
        Me.lbl_pnp_static.Name = "lbl_pnp_static"
        Me.lbl_pnp_static.Size = New System.Drawing.Size(60, 26)
        Me.lbl_pnp_static.TabIndex = 8
        Me.lbl_pnp_static.Text = "xPNP:"
        '
        'lbl_TotalPrice
        '
        Appearance53.ForeColor = System.Drawing.Color.Black
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance53.TextVAlignAsString = "Bottom"
        Me.lbl_TotalPrice.Appearance = Appearance53
        Me.lbl_TotalPrice.Font = New System.Drawing.Font("Tahoma", 34.0!)
        Me.lbl_TotalPrice.Location = New System.Drawing.Point(7, 2)
        Me.lbl_TotalPrice.Name = "lbl_TotalPrice"
        Me.lbl_TotalPrice.Size = New System.Drawing.Size(343, 75)
        Me.lbl_TotalPrice.TabIndex = 5
        Me.lbl_TotalPrice.Text = "562.435,56"
        '
        'panel_MAIN_VIEW_2
        '
        Me.panel_MAIN_VIEW_2.BackColor = System.Drawing.Color.Silver
        Me.panel_MAIN_VIEW_2.Controls.Add(Me.panel_SUB_VIEW_2_TOTAL_LABELS)
        Me.panel_MAIN_VIEW_2.Controls.Add(Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI)
        Me.panel_MAIN_VIEW_2.Controls.Add(Me.panel_SUB_VIEW_2_BUTTONS_REST)
        Me.panel_MAIN_VIEW_2.Controls.Add(Me.panel_SUB_VIEW_2_GRID_MAIN)
        Me.panel_MAIN_VIEW_2.Controls.Add(Me.panel_SUB_VIEW_2_BUTTONS_MAIN)
        Me.panel_MAIN_VIEW_2.Location = New System.Drawing.Point(10, 262)
        Me.panel_MAIN_VIEW_2.Name = "panel_MAIN_VIEW_2"
        Me.panel_MAIN_VIEW_2.Size = New System.Drawing.Size(266, 172)
        Me.panel_MAIN_VIEW_2.TabIndex = 52
        '
        'panel_SUB_VIEW_2_TOTAL_LABELS
        '
        Me.panel_SUB_VIEW_2_TOTAL_LABELS.BackColor = System.Drawing.Color.SteelBlue
        Me.panel_SUB_VIEW_2_TOTAL_LABELS.Location = New System.Drawing.Point(128, 13)
        Me.panel_SUB_VIEW_2_TOTAL_LABELS.Name = "panel_SUB_VIEW_2_TOTAL_LABELS"
        Me.panel_SUB_VIEW_2_TOTAL_LABELS.Size = New System.Drawing.Size(92, 36)
        Me.panel_SUB_VIEW_2_TOTAL_LABELS.TabIndex = 1
        '
        'panel_SUB_VIEW_2_TOUCH_ARTIKLI
        '
        Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI.BackColor = System.Drawing.Color.Turquoise
        Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI.Location = New System.Drawing.Point(9, 12)
        Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI.Name = "panel_SUB_VIEW_2_TOUCH_ARTIKLI"
        Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI.Size = New System.Drawing.Size(113, 143)
        Me.panel_SUB_VIEW_2_TOUCH_ARTIKLI.TabIndex = 2
        '
        'panel_SUB_VIEW_2_BUTTONS_REST
        '
        Me.panel_SUB_VIEW_2_BUTTONS_REST.BackColor = System.Drawing.Color.DodgerBlue
        Me.panel_SUB_VIEW_2_BUTTONS_REST.Location = New System.Drawing.Point(226, 13)
        Me.panel_SUB_VIEW_2_BUTTONS_REST.Name = "panel_SUB_VIEW_2_BUTTONS_REST"
        Me.panel_SUB_VIEW_2_BUTTONS_REST.Size = New System.Drawing.Size(33, 143)
        Me.panel_SUB_VIEW_2_BUTTONS_REST.TabIndex = 3
        '
        'panel_SUB_VIEW_2_GRID_MAIN
        '
        Me.panel_SUB_VIEW_2_GRID_MAIN.BackColor = System.Drawing.Color.DodgerBlue
        Me.panel_SUB_VIEW_2_GRID_MAIN.Location = New System.Drawing.Point(128, 55)
        Me.panel_SUB_VIEW_2_GRID_MAIN.Name = "panel_SUB_VIEW_2_GRID_MAIN"
        Me.panel_SUB_VIEW_2_GRID_MAIN.Size = New System.Drawing.Size(92, 67)
        Me.panel_SUB_VIEW_2_GRID_MAIN.TabIndex = 0
        '
        'panel_SUB_VIEW_2_BUTTONS_MAIN
        '
        Me.panel_SUB_VIEW_2_BUTTONS_MAIN.BackColor = System.Drawing.Color.LightSteelBlue
        Me.panel_SUB_VIEW_2_BUTTONS_MAIN.Location = New System.Drawing.Point(128, 128)
        Me.panel_SUB_VIEW_2_BUTTONS_MAIN.Name = "panel_SUB_VIEW_2_BUTTONS_MAIN"
        Me.panel_SUB_VIEW_2_BUTTONS_MAIN.Size = New System.Drawing.Size(92, 27)
        Me.panel_SUB_VIEW_2_BUTTONS_MAIN.TabIndex = 1
        '
        'panel_SRC_GRID_MAIN_FULL
        '
        Me.panel_SRC_GRID_MAIN_FULL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_SRC_GRID_MAIN_FULL.BackColor = System.Drawing.Color.Silver
        Me.panel_SRC_GRID_MAIN_FULL.Controls.Add(Me.panel_SRC_BUTTONS_REST_A_2)
        Me.panel_SRC_GRID_MAIN_FULL.Controls.Add(Me.panel_SRC_BUTTONS_REST_A_1)
        Me.panel_SRC_GRID_MAIN_FULL.Controls.Add(Me.UltraGrid_Main_VIEW_1_B)
        Me.panel_SRC_GRID_MAIN_FULL.Controls.Add(Me.UltraGrid_Main_VIEW_1_A)
        Me.panel_SRC_GRID_MAIN_FULL.Location = New System.Drawing.Point(5, 4)
        Me.panel_SRC_GRID_MAIN_FULL.Name = "panel_SRC_GRID_MAIN_FULL"
        Me.panel_SRC_GRID_MAIN_FULL.Size = New System.Drawing.Size(320, 250)
        Me.panel_SRC_GRID_MAIN_FULL.TabIndex = 46
        '
        'panel_SRC_BUTTONS_REST_A_2
        '
        Me.panel_SRC_BUTTONS_REST_A_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_SRC_BUTTONS_REST_A_2.BackColor = System.Drawing.Color.DimGray
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_CIJENA_STAVKE)
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_UNOS_SIFRE)
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_UNOS_ARTIKLA)
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_POPUST_NA_STAVKU)
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_BRISI_SVE_STAVKE)
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_BRISI_STAVKU)
        Me.panel_SRC_BUTTONS_REST_A_2.Controls.Add(Me.btn_list_NAPOMENA_NARUDZBA)
        Me.panel_SRC_BUTTONS_REST_A_2.Location = New System.Drawing.Point(0, 189)
        Me.panel_SRC_BUTTONS_REST_A_2.Name = "panel_SRC_BUTTONS_REST_A_2"
        Me.panel_SRC_BUTTONS_REST_A_2.Size = New System.Drawing.Size(320, 60)
        Me.panel_SRC_BUTTONS_REST_A_2.TabIndex = 37
        '
        'panel_SRC_BUTTONS_REST_A_1
        '
        Me.panel_SRC_BUTTONS_REST_A_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_SRC_BUTTONS_REST_A_1.BackColor = System.Drawing.Color.DimGray
        Me.panel_SRC_BUTTONS_REST_A_1.Controls.Add(Me.btn_list_KOL_PLUS)
        Me.panel_SRC_BUTTONS_REST_A_1.Controls.Add(Me.btn_list_KOL_MINUS)
        Me.panel_SRC_BUTTONS_REST_A_1.Controls.Add(Me.btn_list_KOL)
        Me.panel_SRC_BUTTONS_REST_A_1.Controls.Add(Me.btn_list_DOWN)
        Me.panel_SRC_BUTTONS_REST_A_1.Controls.Add(Me.btn_list_UP)
        Me.panel_SRC_BUTTONS_REST_A_1.Location = New System.Drawing.Point(245, 0)
        Me.panel_SRC_BUTTONS_REST_A_1.Name = "panel_SRC_BUTTONS_REST_A_1"
        Me.panel_SRC_BUTTONS_REST_A_1.Size = New System.Drawing.Size(74, 184)
        Me.panel_SRC_BUTTONS_REST_A_1.TabIndex = 38
        '
        'btn_list_KOL_PLUS
        '
        Me.btn_list_KOL_PLUS.AcceptsFocus = False
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        Appearance54.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance54.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_KOL_PLUS.Appearance = Appearance54
        Me.btn_list_KOL_PLUS.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_KOL_PLUS.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_KOL_PLUS.Location = New System.Drawing.Point(0, 4)
        Me.btn_list_KOL_PLUS.Name = "btn_list_KOL_PLUS"
        Me.btn_list_KOL_PLUS.ShowOutline = False
        Me.btn_list_KOL_PLUS.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_KOL_PLUS.TabIndex = 0
        Me.btn_list_KOL_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_KOL_MINUS
        '
        Me.btn_list_KOL_MINUS.AcceptsFocus = False
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Appearance55.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance55.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_KOL_MINUS.Appearance = Appearance55
        Me.btn_list_KOL_MINUS.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_KOL_MINUS.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_KOL_MINUS.Location = New System.Drawing.Point(0, 30)
        Me.btn_list_KOL_MINUS.Name = "btn_list_KOL_MINUS"
        Me.btn_list_KOL_MINUS.ShowOutline = False
        Me.btn_list_KOL_MINUS.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_KOL_MINUS.TabIndex = 1
        Me.btn_list_KOL_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_KOL
        '
        Me.btn_list_KOL.AcceptsFocus = False
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_KOL.Appearance = Appearance56
        Me.btn_list_KOL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_KOL.Location = New System.Drawing.Point(0, 109)
        Me.btn_list_KOL.Name = "btn_list_KOL"
        Me.btn_list_KOL.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_KOL.TabIndex = 4
        Me.btn_list_KOL.Text = "xKOL."
        Me.btn_list_KOL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_DOWN
        '
        Me.btn_list_DOWN.AcceptsFocus = False
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        Appearance57.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance57.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_DOWN.Appearance = Appearance57
        Me.btn_list_DOWN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_DOWN.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_DOWN.Location = New System.Drawing.Point(0, 83)
        Me.btn_list_DOWN.Name = "btn_list_DOWN"
        Me.btn_list_DOWN.ShowOutline = False
        Me.btn_list_DOWN.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_DOWN.TabIndex = 3
        Me.btn_list_DOWN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_UP
        '
        Me.btn_list_UP.AcceptsFocus = False
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance58.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_UP.Appearance = Appearance58
        Me.btn_list_UP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_UP.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_UP.Location = New System.Drawing.Point(0, 57)
        Me.btn_list_UP.Name = "btn_list_UP"
        Me.btn_list_UP.ShowOutline = False
        Me.btn_list_UP.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_UP.TabIndex = 2
        Me.btn_list_UP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main_VIEW_1_B
        '
        Me.UltraGrid_Main_VIEW_1_B.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(161, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(60, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Appearance = Appearance59
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn42.Header.VisiblePosition = 0
        UltraGridColumn42.Hidden = True
        UltraGridColumn42.Width = 8
        UltraGridColumn43.Header.VisiblePosition = 1
        UltraGridColumn43.Hidden = True
        UltraGridColumn43.Width = 8
        UltraGridColumn44.Header.VisiblePosition = 2
        UltraGridColumn44.Hidden = True
        UltraGridColumn44.Width = 8
        UltraGridColumn45.Header.VisiblePosition = 3
        UltraGridColumn45.Hidden = True
        UltraGridColumn45.Width = 8
        UltraGridColumn46.Header.VisiblePosition = 4
        UltraGridColumn46.Hidden = True
        UltraGridColumn46.Width = 8
        UltraGridColumn47.Header.VisiblePosition = 5
        UltraGridColumn47.RowLayoutColumnInfo.OriginX = 25
        UltraGridColumn47.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn47.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(77, 0)
        UltraGridColumn47.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn47.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn47.Width = 8
        UltraGridColumn48.Header.VisiblePosition = 6
        UltraGridColumn48.RowLayoutColumnInfo.OriginX = 15
        UltraGridColumn48.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn48.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 0)
        UltraGridColumn48.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn48.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn48.Width = 8
        UltraGridColumn49.Header.VisiblePosition = 7
        UltraGridColumn49.RowLayoutColumnInfo.OriginX = 17
        UltraGridColumn49.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn49.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraGridColumn49.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn49.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn49.Width = 8
        UltraGridColumn50.Header.VisiblePosition = 8
        UltraGridColumn50.RowLayoutColumnInfo.OriginX = 17
        UltraGridColumn50.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn50.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(85, 0)
        UltraGridColumn50.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn50.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn50.Width = 8
        UltraGridColumn51.Header.VisiblePosition = 9
        UltraGridColumn51.Hidden = True
        UltraGridColumn51.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn51.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn51.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 0)
        UltraGridColumn51.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn51.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn51.Width = 8
        UltraGridColumn52.Header.VisiblePosition = 10
        UltraGridColumn52.Hidden = True
        UltraGridColumn52.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn52.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn52.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(53, 0)
        UltraGridColumn52.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn52.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn52.Width = 8
        UltraGridColumn53.Header.VisiblePosition = 11
        UltraGridColumn53.Hidden = True
        UltraGridColumn53.Width = 8
        UltraGridColumn54.Header.VisiblePosition = 12
        UltraGridColumn54.RowLayoutColumnInfo.OriginX = 31
        UltraGridColumn54.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn54.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(102, 0)
        UltraGridColumn54.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 36)
        UltraGridColumn54.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn54.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn54.Width = 8
        UltraGridColumn55.Header.VisiblePosition = 13
        UltraGridColumn55.Hidden = True
        UltraGridColumn55.Width = 8
        UltraGridColumn56.Header.VisiblePosition = 14
        UltraGridColumn56.Hidden = True
        UltraGridColumn56.Width = 17
        UltraGridColumn57.Header.VisiblePosition = 15
        UltraGridColumn57.Hidden = True
        UltraGridColumn57.Width = 8
        UltraGridColumn58.Header.VisiblePosition = 16
        UltraGridColumn58.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn58.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn58.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(355, 0)
        UltraGridColumn58.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn58.RowLayoutColumnInfo.SpanX = 7
        UltraGridColumn58.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn58.Width = 8
        UltraGridColumn59.Header.VisiblePosition = 17
        UltraGridColumn59.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn59.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn59.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(94, 0)
        UltraGridColumn59.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn59.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn59.Width = 17
        UltraGridColumn60.Header.VisiblePosition = 18
        UltraGridColumn60.Hidden = True
        UltraGridColumn60.Width = 17
        UltraGridColumn61.Header.VisiblePosition = 19
        UltraGridColumn61.Hidden = True
        UltraGridColumn61.Width = 17
        UltraGridColumn62.Header.VisiblePosition = 20
        UltraGridColumn62.RowLayoutColumnInfo.OriginX = 20
        UltraGridColumn62.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn62.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(82, 0)
        UltraGridColumn62.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn62.RowLayoutColumnInfo.SpanX = 9
        UltraGridColumn62.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn62.Width = 17
        UltraGridColumn63.Header.VisiblePosition = 21
        UltraGridColumn63.Hidden = True
        UltraGridColumn63.Width = 8
        UltraGridColumn64.Header.VisiblePosition = 22
        UltraGridColumn64.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn64.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn64.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(46, 0)
        UltraGridColumn64.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn64.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn64.Width = 8
        UltraGridColumn65.Header.VisiblePosition = 23
        UltraGridColumn65.Hidden = True
        UltraGridColumn65.Width = 8
        UltraGridColumn66.DataType = GetType(Integer)
        UltraGridColumn66.Header.VisiblePosition = 24
        UltraGridColumn66.Hidden = True
        UltraGridColumn66.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn66.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn66.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(96, 0)
        UltraGridColumn66.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn66.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn67.Header.VisiblePosition = 25
        UltraGridColumn67.Hidden = True
        UltraGridColumn67.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn67.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn67.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(115, 0)
        UltraGridColumn67.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn67.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn68.Header.VisiblePosition = 26
        UltraGridColumn68.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn68.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn68.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(404, 0)
        UltraGridColumn68.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn68.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn69.Header.VisiblePosition = 27
        UltraGridColumn69.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn69.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn69.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 0)
        UltraGridColumn69.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn69.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn69.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn70.DataType = GetType(Decimal)
        UltraGridColumn70.Header.VisiblePosition = 28
        UltraGridColumn70.Hidden = True
        UltraGridColumn71.DataType = GetType(Decimal)
        UltraGridColumn71.Header.VisiblePosition = 29
        UltraGridColumn71.Hidden = True
        UltraGridColumn72.DataType = GetType(Decimal)
        UltraGridColumn72.Header.VisiblePosition = 30
        UltraGridColumn72.Hidden = True
        UltraGridColumn73.DataType = GetType(Decimal)
        UltraGridColumn73.Header.VisiblePosition = 31
        UltraGridColumn73.Hidden = True
        UltraGridColumn74.DataType = GetType(Integer)
        UltraGridColumn74.Header.VisiblePosition = 32
        UltraGridColumn74.Hidden = True
        UltraGridColumn75.DataType = GetType(Decimal)
        UltraGridColumn75.Header.VisiblePosition = 33
        UltraGridColumn75.Hidden = True
        UltraGridColumn76.Header.VisiblePosition = 34
        UltraGridColumn76.Hidden = True
        UltraGridColumn76.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn76.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn76.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(61, 0)
        UltraGridColumn76.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn76.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn77.DataType = GetType(Decimal)
        UltraGridColumn77.Header.VisiblePosition = 35
        UltraGridColumn77.Hidden = True
        UltraGridColumn77.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn77.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn77.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn77.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn78.Header.VisiblePosition = 36
        UltraGridColumn78.Hidden = True
        UltraGridColumn78.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn78.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn78.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(69, 0)
        UltraGridColumn78.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn78.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn79.Header.VisiblePosition = 37
        UltraGridColumn79.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn79.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn79.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(93, 0)
        UltraGridColumn79.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn79.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn80.Header.VisiblePosition = 38
        UltraGridColumn80.Hidden = True
        UltraGridColumn80.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn80.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn80.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraGridColumn80.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn80.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn81.Header.VisiblePosition = 39
        UltraGridColumn81.Hidden = True
        UltraGridColumn82.Header.VisiblePosition = 40
        UltraGridColumn82.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82})
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.HeaderAppearance = Appearance60
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.RowAppearance = Appearance61
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectedRowAppearance = Appearance62
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main_VIEW_1_B.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main_VIEW_1_B.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main_VIEW_1_B.Name = "UltraGrid_Main_VIEW_1_B"
        Me.UltraGrid_Main_VIEW_1_B.Size = New System.Drawing.Size(239, 183)
        Me.UltraGrid_Main_VIEW_1_B.TabIndex = 50
        Me.UltraGrid_Main_VIEW_1_B.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main_VIEW_1_A
        '
        Me.UltraGrid_Main_VIEW_1_A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(161, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(60, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Appearance = Appearance63
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn83.DataType = GetType(Integer)
        UltraGridColumn83.Header.VisiblePosition = 0
        UltraGridColumn83.Hidden = True
        UltraGridColumn83.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn83.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn83.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(96, 0)
        UltraGridColumn83.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn83.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn84.Header.VisiblePosition = 1
        UltraGridColumn84.Hidden = True
        UltraGridColumn84.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn84.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn84.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(115, 0)
        UltraGridColumn84.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn84.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn85.Header.VisiblePosition = 2
        UltraGridColumn85.Hidden = True
        UltraGridColumn85.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn85.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn85.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(336, 0)
        UltraGridColumn85.RowLayoutColumnInfo.SpanX = 10
        UltraGridColumn85.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn86.Header.VisiblePosition = 3
        UltraGridColumn86.Hidden = True
        UltraGridColumn86.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn86.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn86.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(42, 0)
        UltraGridColumn86.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 18)
        UltraGridColumn86.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn86.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn87.DataType = GetType(Decimal)
        UltraGridColumn87.Header.VisiblePosition = 4
        UltraGridColumn87.Hidden = True
        UltraGridColumn88.DataType = GetType(Decimal)
        UltraGridColumn88.Header.VisiblePosition = 5
        UltraGridColumn88.Hidden = True
        UltraGridColumn89.DataType = GetType(Decimal)
        UltraGridColumn89.Header.VisiblePosition = 6
        UltraGridColumn89.Hidden = True
        UltraGridColumn90.DataType = GetType(Decimal)
        UltraGridColumn90.Header.VisiblePosition = 7
        UltraGridColumn90.Hidden = True
        UltraGridColumn91.DataType = GetType(Integer)
        UltraGridColumn91.Header.VisiblePosition = 8
        UltraGridColumn91.Hidden = True
        UltraGridColumn92.DataType = GetType(Decimal)
        UltraGridColumn92.Header.VisiblePosition = 9
        UltraGridColumn92.Hidden = True
        UltraGridColumn93.Header.VisiblePosition = 10
        UltraGridColumn93.Hidden = True
        UltraGridColumn93.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn93.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn93.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(79, 0)
        UltraGridColumn93.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn93.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn94.DataType = GetType(Decimal)
        UltraGridColumn94.Header.VisiblePosition = 11
        UltraGridColumn94.Hidden = True
        UltraGridColumn94.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn94.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn94.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn94.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn95.Header.VisiblePosition = 12
        UltraGridColumn95.Hidden = True
        UltraGridColumn95.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn95.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn95.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(72, 0)
        UltraGridColumn95.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn95.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn96.Header.VisiblePosition = 13
        UltraGridColumn96.Hidden = True
        UltraGridColumn96.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn96.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn96.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(88, 0)
        UltraGridColumn96.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn96.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn96})
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.HeaderAppearance = Appearance64
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.RowAppearance = Appearance65
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance66.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance66.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectedRowAppearance = Appearance66
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main_VIEW_1_A.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main_VIEW_1_A.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main_VIEW_1_A.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main_VIEW_1_A.Name = "UltraGrid_Main_VIEW_1_A"
        Me.UltraGrid_Main_VIEW_1_A.Size = New System.Drawing.Size(239, 183)
        Me.UltraGrid_Main_VIEW_1_A.TabIndex = 51
        Me.UltraGrid_Main_VIEW_1_A.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_SRC_BUTTONS_REST_B_FULL
        '
        Me.panel_SRC_BUTTONS_REST_B_FULL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_SRC_BUTTONS_REST_B_FULL.BackColor = System.Drawing.Color.Silver
        Me.panel_SRC_BUTTONS_REST_B_FULL.Controls.Add(Me.panel_SRC_BUTTONS_REST_B_1)
        Me.panel_SRC_BUTTONS_REST_B_FULL.Controls.Add(Me.panel_SRC_BUTTONS_REST_B_2)
        Me.panel_SRC_BUTTONS_REST_B_FULL.Location = New System.Drawing.Point(529, 22)
        Me.panel_SRC_BUTTONS_REST_B_FULL.Name = "panel_SRC_BUTTONS_REST_B_FULL"
        Me.panel_SRC_BUTTONS_REST_B_FULL.Size = New System.Drawing.Size(84, 407)
        Me.panel_SRC_BUTTONS_REST_B_FULL.TabIndex = 49
        '
        'panel_SRC_BUTTONS_REST_B_1
        '
        Me.panel_SRC_BUTTONS_REST_B_1.BackColor = System.Drawing.Color.DimGray
        Me.panel_SRC_BUTTONS_REST_B_1.Controls.Add(Me.btn_list_KOL_PLUS_2)
        Me.panel_SRC_BUTTONS_REST_B_1.Controls.Add(Me.btn_list_KOL_MINUS_2)
        Me.panel_SRC_BUTTONS_REST_B_1.Controls.Add(Me.btn_list_KOL_2)
        Me.panel_SRC_BUTTONS_REST_B_1.Controls.Add(Me.btn_list_DOWN_2)
        Me.panel_SRC_BUTTONS_REST_B_1.Controls.Add(Me.btn_list_UP_2)
        Me.panel_SRC_BUTTONS_REST_B_1.Location = New System.Drawing.Point(0, 4)
        Me.panel_SRC_BUTTONS_REST_B_1.Name = "panel_SRC_BUTTONS_REST_B_1"
        Me.panel_SRC_BUTTONS_REST_B_1.Size = New System.Drawing.Size(74, 144)
        Me.panel_SRC_BUTTONS_REST_B_1.TabIndex = 47
        '
        'btn_list_KOL_PLUS_2
        '
        Me.btn_list_KOL_PLUS_2.AcceptsFocus = False
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Appearance67.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance67.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_KOL_PLUS_2.Appearance = Appearance67
        Me.btn_list_KOL_PLUS_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_KOL_PLUS_2.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_KOL_PLUS_2.Location = New System.Drawing.Point(0, 4)
        Me.btn_list_KOL_PLUS_2.Name = "btn_list_KOL_PLUS_2"
        Me.btn_list_KOL_PLUS_2.ShowOutline = False
        Me.btn_list_KOL_PLUS_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_KOL_PLUS_2.TabIndex = 0
        Me.btn_list_KOL_PLUS_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_KOL_MINUS_2
        '
        Me.btn_list_KOL_MINUS_2.AcceptsFocus = False
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance68.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance68.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_KOL_MINUS_2.Appearance = Appearance68
        Me.btn_list_KOL_MINUS_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_KOL_MINUS_2.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_KOL_MINUS_2.Location = New System.Drawing.Point(0, 30)
        Me.btn_list_KOL_MINUS_2.Name = "btn_list_KOL_MINUS_2"
        Me.btn_list_KOL_MINUS_2.ShowOutline = False
        Me.btn_list_KOL_MINUS_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_KOL_MINUS_2.TabIndex = 1
        Me.btn_list_KOL_MINUS_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_KOL_2
        '
        Me.btn_list_KOL_2.AcceptsFocus = False
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_KOL_2.Appearance = Appearance69
        Me.btn_list_KOL_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_KOL_2.Location = New System.Drawing.Point(0, 109)
        Me.btn_list_KOL_2.Name = "btn_list_KOL_2"
        Me.btn_list_KOL_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_KOL_2.TabIndex = 4
        Me.btn_list_KOL_2.Text = "xKOL."
        Me.btn_list_KOL_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_DOWN_2
        '
        Me.btn_list_DOWN_2.AcceptsFocus = False
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance70.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance70.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_DOWN_2.Appearance = Appearance70
        Me.btn_list_DOWN_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_DOWN_2.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_DOWN_2.Location = New System.Drawing.Point(0, 83)
        Me.btn_list_DOWN_2.Name = "btn_list_DOWN_2"
        Me.btn_list_DOWN_2.ShowOutline = False
        Me.btn_list_DOWN_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_DOWN_2.TabIndex = 3
        Me.btn_list_DOWN_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_UP_2
        '
        Me.btn_list_UP_2.AcceptsFocus = False
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance71.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance71.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_list_UP_2.Appearance = Appearance71
        Me.btn_list_UP_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_UP_2.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_list_UP_2.Location = New System.Drawing.Point(0, 57)
        Me.btn_list_UP_2.Name = "btn_list_UP_2"
        Me.btn_list_UP_2.ShowOutline = False
        Me.btn_list_UP_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_UP_2.TabIndex = 2
        Me.btn_list_UP_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_SRC_BUTTONS_REST_B_2
        '
        Me.panel_SRC_BUTTONS_REST_B_2.BackColor = System.Drawing.Color.DimGray
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_CIJENA_STAVKE_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_UNOS_SIFRE_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_UNOS_ARTIKLA_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_POPUST_NA_STAVKU_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_BRISI_SVE_STAVKE_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_BRISI_STAVKU_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Controls.Add(Me.btn_list_NAPOMENA_NARUDZBA_2)
        Me.panel_SRC_BUTTONS_REST_B_2.Location = New System.Drawing.Point(0, 190)
        Me.panel_SRC_BUTTONS_REST_B_2.Name = "panel_SRC_BUTTONS_REST_B_2"
        Me.panel_SRC_BUTTONS_REST_B_2.Size = New System.Drawing.Size(74, 190)
        Me.panel_SRC_BUTTONS_REST_B_2.TabIndex = 48
        '
        'btn_list_CIJENA_STAVKE_2
        '
        Me.btn_list_CIJENA_STAVKE_2.AcceptsFocus = False
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_CIJENA_STAVKE_2.Appearance = Appearance72
        Me.btn_list_CIJENA_STAVKE_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_CIJENA_STAVKE_2.Location = New System.Drawing.Point(0, 156)
        Me.btn_list_CIJENA_STAVKE_2.Name = "btn_list_CIJENA_STAVKE_2"
        Me.btn_list_CIJENA_STAVKE_2.ShowOutline = False
        Me.btn_list_CIJENA_STAVKE_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_CIJENA_STAVKE_2.TabIndex = 6
        Me.btn_list_CIJENA_STAVKE_2.Text = "xCIJENA ARTIKLA"
        Me.btn_list_CIJENA_STAVKE_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_UNOS_SIFRE_2
        '
        Me.btn_list_UNOS_SIFRE_2.AcceptsFocus = False
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_UNOS_SIFRE_2.Appearance = Appearance73
        Me.btn_list_UNOS_SIFRE_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_UNOS_SIFRE_2.Location = New System.Drawing.Point(0, 0)
        Me.btn_list_UNOS_SIFRE_2.Name = "btn_list_UNOS_SIFRE_2"
        Me.btn_list_UNOS_SIFRE_2.ShowOutline = False
        Me.btn_list_UNOS_SIFRE_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_UNOS_SIFRE_2.TabIndex = 0
        Me.btn_list_UNOS_SIFRE_2.Text = "xUNOS ŠIFRE"
        Me.btn_list_UNOS_SIFRE_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_UNOS_ARTIKLA_2
        '
        Me.btn_list_UNOS_ARTIKLA_2.AcceptsFocus = False
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_UNOS_ARTIKLA_2.Appearance = Appearance74
        Me.btn_list_UNOS_ARTIKLA_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_UNOS_ARTIKLA_2.Location = New System.Drawing.Point(0, 26)
        Me.btn_list_UNOS_ARTIKLA_2.Name = "btn_list_UNOS_ARTIKLA_2"
        Me.btn_list_UNOS_ARTIKLA_2.ShowOutline = False
        Me.btn_list_UNOS_ARTIKLA_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_UNOS_ARTIKLA_2.TabIndex = 1
        Me.btn_list_UNOS_ARTIKLA_2.Text = "xDODAJ ARTIKAL"
        Me.btn_list_UNOS_ARTIKLA_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_POPUST_NA_STAVKU_2
        '
        Me.btn_list_POPUST_NA_STAVKU_2.AcceptsFocus = False
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_POPUST_NA_STAVKU_2.Appearance = Appearance75
        Me.btn_list_POPUST_NA_STAVKU_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_POPUST_NA_STAVKU_2.Location = New System.Drawing.Point(0, 131)
        Me.btn_list_POPUST_NA_STAVKU_2.Name = "btn_list_POPUST_NA_STAVKU_2"
        Me.btn_list_POPUST_NA_STAVKU_2.ShowOutline = False
        Me.btn_list_POPUST_NA_STAVKU_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_POPUST_NA_STAVKU_2.TabIndex = 5
        Me.btn_list_POPUST_NA_STAVKU_2.Text = "xPOPUST"
        Me.btn_list_POPUST_NA_STAVKU_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_BRISI_SVE_STAVKE_2
        '
        Me.btn_list_BRISI_SVE_STAVKE_2.AcceptsFocus = False
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_BRISI_SVE_STAVKE_2.Appearance = Appearance76
        Me.btn_list_BRISI_SVE_STAVKE_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_BRISI_SVE_STAVKE_2.Location = New System.Drawing.Point(0, 78)
        Me.btn_list_BRISI_SVE_STAVKE_2.Name = "btn_list_BRISI_SVE_STAVKE_2"
        Me.btn_list_BRISI_SVE_STAVKE_2.ShowOutline = False
        Me.btn_list_BRISI_SVE_STAVKE_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_BRISI_SVE_STAVKE_2.TabIndex = 3
        Me.btn_list_BRISI_SVE_STAVKE_2.Text = "xBRIŠI SVE STAVKE"
        Me.btn_list_BRISI_SVE_STAVKE_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_BRISI_STAVKU_2
        '
        Me.btn_list_BRISI_STAVKU_2.AcceptsFocus = False
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_BRISI_STAVKU_2.Appearance = Appearance77
        Me.btn_list_BRISI_STAVKU_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_list_BRISI_STAVKU_2.Location = New System.Drawing.Point(0, 52)
        Me.btn_list_BRISI_STAVKU_2.Name = "btn_list_BRISI_STAVKU_2"
        Me.btn_list_BRISI_STAVKU_2.ShowOutline = False
        Me.btn_list_BRISI_STAVKU_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_BRISI_STAVKU_2.TabIndex = 2
        Me.btn_list_BRISI_STAVKU_2.Text = "xBRIŠI STAVKU"
        Me.btn_list_BRISI_STAVKU_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_list_NAPOMENA_NARUDZBA_2
        '
        Me.btn_list_NAPOMENA_NARUDZBA_2.AcceptsFocus = False
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_list_NAPOMENA_NARUDZBA_2.Appearance = Appearance78
        Me.btn_list_NAPOMENA_NARUDZBA_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btn_list_NAPOMENA_NARUDZBA_2.Location = New System.Drawing.Point(0, 105)
        Me.btn_list_NAPOMENA_NARUDZBA_2.Name = "btn_list_NAPOMENA_NARUDZBA_2"
        Me.btn_list_NAPOMENA_NARUDZBA_2.ShowOutline = False
        Me.btn_list_NAPOMENA_NARUDZBA_2.Size = New System.Drawing.Size(74, 25)
        Me.btn_list_NAPOMENA_NARUDZBA_2.TabIndex = 4
        Me.btn_list_NAPOMENA_NARUDZBA_2.Text = "xNAPOMENA ZA NARUDZBU"
        Me.btn_list_NAPOMENA_NARUDZBA_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_SRC_BUTTONS_MAIN
        '
        Me.panel_SRC_BUTTONS_MAIN.BackColor = System.Drawing.Color.Silver
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_CUSTOM_4)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_CUSTOM_3)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_CUSTOM_1)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_POVRATAK)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_CUSTOM_2)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_NARUDZBA_OPCIJE)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_ZAKLJUCAK)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_NARUDZBA)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_AKCIJE)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_ZAKLJUCAK_OPCIJE)
        Me.panel_SRC_BUTTONS_MAIN.Controls.Add(Me.btn_main_IZBORNIK)
        Me.panel_SRC_BUTTONS_MAIN.Location = New System.Drawing.Point(625, 189)
        Me.panel_SRC_BUTTONS_MAIN.Name = "panel_SRC_BUTTONS_MAIN"
        Me.panel_SRC_BUTTONS_MAIN.Size = New System.Drawing.Size(360, 138)
        Me.panel_SRC_BUTTONS_MAIN.TabIndex = 40
        '
        'btn_main_CUSTOM_4
        '
        Me.btn_main_CUSTOM_4.AcceptsFocus = False
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_CUSTOM_4.Appearance = Appearance79
        Me.btn_main_CUSTOM_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_CUSTOM_4.Location = New System.Drawing.Point(94, 69)
        Me.btn_main_CUSTOM_4.Name = "btn_main_CUSTOM_4"
        Me.btn_main_CUSTOM_4.ShowOutline = False
        Me.btn_main_CUSTOM_4.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_CUSTOM_4.TabIndex = 10
        Me.btn_main_CUSTOM_4.Text = "x CUST 4"
        Me.btn_main_CUSTOM_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_CUSTOM_3
        '
        Me.btn_main_CUSTOM_3.AcceptsFocus = False
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_main_CUSTOM_3.Appearance = Appearance80
        Me.btn_main_CUSTOM_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_CUSTOM_3.Location = New System.Drawing.Point(7, 70)
        Me.btn_main_CUSTOM_3.Name = "btn_main_CUSTOM_3"
        Me.btn_main_CUSTOM_3.ShowOutline = False
        Me.btn_main_CUSTOM_3.Size = New System.Drawing.Size(80, 30)
        Me.btn_main_CUSTOM_3.TabIndex = 9
        Me.btn_main_CUSTOM_3.Text = "x CUST 3"
        Me.btn_main_CUSTOM_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UserControl_KONOBAR_TOUCH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.panelultra_main_FULL)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "UserControl_KONOBAR_TOUCH"
        Me.Size = New System.Drawing.Size(1024, 768)
        Me.panelultra_main_FULL.ClientArea.ResumeLayout(False)
        Me.panelultra_main_FULL.ResumeLayout(False)
        Me.panelultra_back_MAIN.ClientArea.ResumeLayout(False)
        Me.panelultra_back_MAIN.ResumeLayout(False)
        CType(Me.UltraGrid_Main_VIEW_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_MAIN_TOUCH_ARTIKLI.ResumeLayout(False)
        Me.panel_MAIN_VIEW_1.ResumeLayout(False)
        Me.panel_SRC_TOTAL_LABELS_FULL.ResumeLayout(False)
        Me.panelultra_SRC_TOTAL_LABELS.ClientArea.ResumeLayout(False)
        Me.panelultra_SRC_TOTAL_LABELS.ResumeLayout(False)
        Me.panel_MAIN_VIEW_2.ResumeLayout(False)
        Me.panel_SRC_GRID_MAIN_FULL.ResumeLayout(False)
        Me.panel_SRC_BUTTONS_REST_A_2.ResumeLayout(False)
        Me.panel_SRC_BUTTONS_REST_A_1.ResumeLayout(False)
        CType(Me.UltraGrid_Main_VIEW_1_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid_Main_VIEW_1_A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_SRC_BUTTONS_REST_B_FULL.ResumeLayout(False)
        Me.panel_SRC_BUTTONS_REST_B_1.ResumeLayout(False)
        Me.panel_SRC_BUTTONS_REST_B_2.ResumeLayout(False)
        Me.panel_SRC_BUTTONS_MAIN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
