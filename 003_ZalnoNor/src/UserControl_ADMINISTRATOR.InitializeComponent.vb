' ===== UserControl_ADMINISTRATOR: InitializeComponent =====
' No piece of the control held its InitializeComponent, though its designer pieces declare the
' controls and its handlers use them. This is its plainest working form, written as the designer writes it:
' - panel_back_1 fills the control; PanelTop (logo, title), PanelMain (the six button groups and GroupBox_Main
'   with the system data and the exit button) and Panel_Bottom (company, clock, please-wait panel) are placed
'   in it as panel_back_1_Resize and Panel_Bottom_Resize expect; the groups' resize handlers size and stack
'   their ten buttons, whose AccessibleDescription ("1".."10") is the row the arrow keys move by.
' - UltraToolbarsManager holds every tool the code names, by the keys UltraToolbarsManager_ToolClick tests;
'   the popup menus are the ones MainToolBar_Set_DropDownButtonsToolItems_BasedOnConfig gives the drop-down
'   buttons, and a main menu bar (one menu a group box) holds them as well.
' - Captions that SetAllStaticStrings sets at run time (button and group texts, tool captions) are left to it.
' - AutoScaleMode is None: the panels have the fixed widths panel_back_1_Resize centres, and font scaling (Mono's
'   fonts measure wider than Tahoma) made them wider than the control.
Partial Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar_Admin")
        Dim PopupMenuTool1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_OsnovniPodaci")
        Dim PopupMenuTool2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Izvjestaji")
        Dim PopupMenuTool3 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Pregledi")
        Dim PopupMenuTool4 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Skladiste")
        Dim PopupMenuTool5 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Management")
        Dim PopupMenuTool6 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Servis")
        Dim PopupMenuTool7 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_OsnovniPodaci")
        Dim PopupMenuTool8 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_artikli")
        Dim PopupMenuTool9 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_sirovine")
        Dim PopupMenuTool10 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_grupe")
        Dim PopupMenuTool11 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_partneri")
        Dim PopupMenuTool12 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_narudzbe")
        Dim PopupMenuTool13 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_lokacije")
        Dim PopupMenuTool14 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_terase")
        Dim PopupMenuTool15 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_artikli")
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_artikli_lista")
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_artikli_image_info")
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_artikli_kpd_sifrarnik")
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_artikli_lista")
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_artikli_image_info")
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_artikli_kpd_sifrarnik")
        Dim PopupMenuTool16 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_sirovine")
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_sirovine_main")
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_sirovine_ext_sirovine")
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_sirovine_ext_external")
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_sirovine_main")
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_sirovine_ext_sirovine")
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_sirovine_ext_external")
        Dim PopupMenuTool17 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_grupe")
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_pdv")
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_pnp")
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_artikala")
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_sirovina")
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_touch_screen")
        Dim ButtonTool18 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_smjene")
        Dim ButtonTool19 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_pdv")
        Dim ButtonTool20 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_pnp")
        Dim ButtonTool21 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_artikala")
        Dim ButtonTool22 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_sirovina")
        Dim ButtonTool23 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_touch_screen")
        Dim ButtonTool24 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_grupe_smjene")
        Dim PopupMenuTool18 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_partneri")
        Dim ButtonTool25 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_partneri_dobavljaci")
        Dim ButtonTool26 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_partneri_tvrtke")
        Dim ButtonTool27 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_partneri_osobe")
        Dim ButtonTool28 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_partneri_dobavljaci")
        Dim ButtonTool29 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_partneri_tvrtke")
        Dim ButtonTool30 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_partneri_osobe")
        Dim PopupMenuTool19 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_narudzbe")
        Dim ButtonTool31 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_narudzbe_napomene_list")
        Dim ButtonTool32 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_narudzbe_napomene_artikli")
        Dim ButtonTool33 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_narudzbe_slijedovi")
        Dim ButtonTool34 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_narudzbe_napomene_list")
        Dim ButtonTool35 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_narudzbe_napomene_artikli")
        Dim ButtonTool36 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_narudzbe_slijedovi")
        Dim PopupMenuTool20 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_lokacije")
        Dim ButtonTool37 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_lokacije_mjesta_otpreme")
        Dim ButtonTool38 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_lokacije_mjesta_izdavanja")
        Dim ButtonTool39 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_lokacije_mjesta_otpreme")
        Dim ButtonTool40 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_lokacije_mjesta_izdavanja")
        Dim PopupMenuTool21 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_osn_terase")
        Dim ButtonTool41 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_terase_list")
        Dim ButtonTool42 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_terase_stolovi")
        Dim ButtonTool43 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_terase_list")
        Dim ButtonTool44 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_osn_terase_stolovi")
        Dim PopupMenuTool22 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Izvjestaji")
        Dim PopupMenuTool23 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_fin_dnev")
        Dim PopupMenuTool24 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_fin_period")
        Dim PopupMenuTool25 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_mat_dnev")
        Dim PopupMenuTool26 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_mat_period")
        Dim PopupMenuTool27 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_pos")
        Dim PopupMenuTool28 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_KnjigaDnevnihPrometa")
        Dim PopupMenuTool29 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_Napojnice")
        Dim PopupMenuTool30 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_Promet_I_Napojnice")
        Dim PopupMenuTool31 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_fin_dnev")
        Dim ButtonTool45 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Osnovno")
        Dim ButtonTool46 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Konobarima")
        Dim ButtonTool47 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Konobarima_Placanja")
        Dim ButtonTool48 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Grupama_Artikala")
        Dim ButtonTool49 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Kateg_Artikala")
        Dim ButtonTool50 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Vrstama_Placanja")
        Dim ButtonTool51 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Vrstama_Placanja_Porezi")
        Dim ButtonTool52 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Kasama")
        Dim ButtonTool53 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Kasama_Placanja")
        Dim ButtonTool54 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Smjenama")
        Dim ButtonTool55 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Smjenama_Detaljno")
        Dim ButtonTool56 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Osnovno")
        Dim ButtonTool57 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Konobarima")
        Dim ButtonTool58 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Konobarima_Placanja")
        Dim ButtonTool59 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Grupama_Artikala")
        Dim ButtonTool60 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Kateg_Artikala")
        Dim ButtonTool61 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Vrstama_Placanja")
        Dim ButtonTool62 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Vrstama_Placanja_Porezi")
        Dim ButtonTool63 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Kasama")
        Dim ButtonTool64 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Kasama_Placanja")
        Dim ButtonTool65 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Smjenama")
        Dim ButtonTool66 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_dnev_Po_Smjenama_Detaljno")
        Dim PopupMenuTool32 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_fin_period")
        Dim ButtonTool67 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Osnovno")
        Dim ButtonTool68 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Konobarima")
        Dim ButtonTool69 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Konobarima_Placanja")
        Dim ButtonTool70 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Grupama_Artikala")
        Dim ButtonTool71 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Kateg_Artikala")
        Dim ButtonTool72 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Vrstama_Placanja")
        Dim ButtonTool73 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Vrstama_Placanja_Porezi")
        Dim ButtonTool74 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Kasama")
        Dim ButtonTool75 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Kasama_Placanja")
        Dim ButtonTool76 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Smjenama")
        Dim ButtonTool77 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Smjenama_Detaljno")
        Dim ButtonTool78 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Osnovno")
        Dim ButtonTool79 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Konobarima")
        Dim ButtonTool80 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Konobarima_Placanja")
        Dim ButtonTool81 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Grupama_Artikala")
        Dim ButtonTool82 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Kateg_Artikala")
        Dim ButtonTool83 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Vrstama_Placanja")
        Dim ButtonTool84 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Vrstama_Placanja_Porezi")
        Dim ButtonTool85 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Kasama")
        Dim ButtonTool86 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Kasama_Placanja")
        Dim ButtonTool87 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Smjenama")
        Dim ButtonTool88 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_fin_period_Po_Smjenama_Detaljno")
        Dim PopupMenuTool33 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_mat_dnev")
        Dim ButtonTool89 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli")
        Dim ButtonTool90 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine")
        Dim ButtonTool91 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine_Po_Placanju")
        Dim ButtonTool92 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine_Bez_Placanja")
        Dim ButtonTool93 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine_SviSkladDok")
        Dim ButtonTool94 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_Filtrirani")
        Dim ButtonTool95 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama")
        Dim ButtonTool96 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama_Konobar")
        Dim ButtonTool97 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_AutoPrint")
        Dim ButtonTool98 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli")
        Dim ButtonTool99 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine")
        Dim ButtonTool100 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine_Po_Placanju")
        Dim ButtonTool101 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine_Bez_Placanja")
        Dim ButtonTool102 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_UtrosakSirovine_SviSkladDok")
        Dim ButtonTool103 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_Filtrirani")
        Dim ButtonTool104 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama")
        Dim ButtonTool105 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama_Konobar")
        Dim ButtonTool106 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_dnev_ProdaniArtikli_AutoPrint")
        Dim PopupMenuTool34 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_mat_period")
        Dim ButtonTool107 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli")
        Dim ButtonTool108 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine")
        Dim ButtonTool109 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine_Po_Placanju")
        Dim ButtonTool110 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine_Bez_Placanja")
        Dim ButtonTool111 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine_SviSkladDok")
        Dim ButtonTool112 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli_Filtrirani")
        Dim ButtonTool113 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli_PoGrupama")
        Dim ButtonTool114 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli_PoGrupama_Konobar")
        Dim ButtonTool115 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli")
        Dim ButtonTool116 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine")
        Dim ButtonTool117 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine_Po_Placanju")
        Dim ButtonTool118 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine_Bez_Placanja")
        Dim ButtonTool119 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_UtrosakSirovine_SviSkladDok")
        Dim ButtonTool120 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli_Filtrirani")
        Dim ButtonTool121 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli_PoGrupama")
        Dim ButtonTool122 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_mat_period_ProdaniArtikli_PoGrupama_Konobar")
        Dim PopupMenuTool35 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_pos")
        Dim ButtonTool123 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_PorezNaPotrosnju")
        Dim ButtonTool124 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_mjesecni_prometi")
        Dim ButtonTool125 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_profit")
        Dim ButtonTool126 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_Prodaja_Po_Satima")
        Dim ButtonTool127 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_prodaja_artikla_po_danima")
        Dim ButtonTool128 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_knjiga_izlaznih_racuna")
        Dim ButtonTool129 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_rang_lista_prodaje")
        Dim ButtonTool130 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_PorezNaPotrosnju")
        Dim ButtonTool131 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_mjesecni_prometi")
        Dim ButtonTool132 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_profit")
        Dim ButtonTool133 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_Prodaja_Po_Satima")
        Dim ButtonTool134 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_prodaja_artikla_po_danima")
        Dim ButtonTool135 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_knjiga_izlaznih_racuna")
        Dim ButtonTool136 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_pos_rang_lista_prodaje")
        Dim PopupMenuTool36 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_KnjigaDnevnihPrometa")
        Dim ButtonTool137 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_Osnovno")
        Dim ButtonTool138 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPorezima")
        Dim ButtonTool139 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Osnovno")
        Dim ButtonTool140 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Sistemsko")
        Dim ButtonTool141 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPlacanjimaPorezima")
        Dim ButtonTool142 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_Osnovno")
        Dim ButtonTool143 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPorezima")
        Dim ButtonTool144 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Osnovno")
        Dim ButtonTool145 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Sistemsko")
        Dim ButtonTool146 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_KnjigaDnevnihPrometa_PoPlacanjimaPorezima")
        Dim PopupMenuTool37 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_Napojnice")
        Dim ButtonTool147 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_DnevniIzvjestaj")
        Dim ButtonTool148 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_PeriodicniIzvjestaj")
        Dim ButtonTool149 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_DnevniIzvjestaj_Konobar")
        Dim ButtonTool150 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_PeriodicniIzvjestaj_Konobar")
        Dim ButtonTool151 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_DnevniIzvjestaj")
        Dim ButtonTool152 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_PeriodicniIzvjestaj")
        Dim ButtonTool153 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_DnevniIzvjestaj_Konobar")
        Dim ButtonTool154 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Napojnice_PeriodicniIzvjestaj_Konobar")
        Dim PopupMenuTool38 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_izv_Promet_I_Napojnice")
        Dim ButtonTool155 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Dnevno")
        Dim ButtonTool156 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Period")
        Dim ButtonTool157 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Konobar_Dnevno")
        Dim ButtonTool158 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Konobar_Period")
        Dim ButtonTool159 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Dnevno")
        Dim ButtonTool160 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Period")
        Dim ButtonTool161 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Konobar_Dnevno")
        Dim ButtonTool162 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_izv_Promet_I_Napojnice_Konobar_Period")
        Dim PopupMenuTool39 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Pregledi")
        Dim PopupMenuTool40 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_racuni_detail")
        Dim PopupMenuTool41 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_racuni_fis")
        Dim PopupMenuTool42 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_racuni_detail")
        Dim ButtonTool163 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_dnevno")
        Dim ButtonTool164 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_period")
        Dim ButtonTool165 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_vrijeme")
        Dim ButtonTool166 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_brojevi")
        Dim ButtonTool167 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_dnevno")
        Dim ButtonTool168 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_period")
        Dim ButtonTool169 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_vrijeme")
        Dim ButtonTool170 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_detail_brojevi")
        Dim PopupMenuTool43 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_racuni_fis")
        Dim ButtonTool171 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_fis_nepotpisani")
        Dim ButtonTool172 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_fis_paragon")
        Dim ButtonTool173 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_fis_naknadno_dostavljeni")
        Dim ButtonTool174 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_fis_nepotpisani")
        Dim ButtonTool175 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_fis_paragon")
        Dim ButtonTool176 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_fis_naknadno_dostavljeni")
        Dim PopupMenuTool44 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Skladiste")
        Dim PopupMenuTool45 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_primke")
        Dim PopupMenuTool46 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_otpis")
        Dim PopupMenuTool47 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_izdatnice")
        Dim PopupMenuTool48 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_inventure")
        Dim PopupMenuTool49 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_izvjestaji")
        Dim PopupMenuTool50 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_stanje_osnovno")
        Dim PopupMenuTool51 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_stanje_detaljno")
        Dim PopupMenuTool52 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_alati")
        Dim PopupMenuTool53 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_primke")
        Dim ButtonTool177 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_primke_upis")
        Dim ButtonTool178 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_primke_list")
        Dim ButtonTool179 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_primke_list_all")
        Dim ButtonTool180 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_primke_upis")
        Dim ButtonTool181 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_primke_list")
        Dim ButtonTool182 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_primke_list_all")
        Dim PopupMenuTool54 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_otpis")
        Dim ButtonTool183 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_otpis_upis")
        Dim ButtonTool184 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_otpis_list")
        Dim ButtonTool185 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_otpis_list_all")
        Dim ButtonTool186 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_otpis_upis")
        Dim ButtonTool187 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_otpis_list")
        Dim ButtonTool188 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_otpis_list_all")
        Dim PopupMenuTool55 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_izdatnice")
        Dim ButtonTool189 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_izdatnice_upis")
        Dim ButtonTool190 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_izdatnice_list")
        Dim ButtonTool191 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_izdatnice_list_all")
        Dim ButtonTool192 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_izdatnice_upis")
        Dim ButtonTool193 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_izdatnice_list")
        Dim ButtonTool194 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_izdatnice_list_all")
        Dim PopupMenuTool56 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_inventure")
        Dim ButtonTool195 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_inventure_upis")
        Dim ButtonTool196 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_inventure_list")
        Dim ButtonTool197 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_inventure_upis")
        Dim ButtonTool198 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_inventure_list")
        Dim PopupMenuTool57 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_izvjestaji")
        Dim ButtonTool199 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kalkulacija_artikala")
        Dim ButtonTool200 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kalkulacija_artikla")
        Dim ButtonTool201 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_nabava_utrosak")
        Dim ButtonTool202 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kartica_sirovine")
        Dim ButtonTool203 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kartica_sirovina_multi_pdf")
        Dim ButtonTool204 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kalkulacija_artikala")
        Dim ButtonTool205 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kalkulacija_artikla")
        Dim ButtonTool206 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_nabava_utrosak")
        Dim ButtonTool207 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kartica_sirovine")
        Dim ButtonTool208 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_kartica_sirovina_multi_pdf")
        Dim PopupMenuTool58 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_stanje_osnovno")
        Dim ButtonTool209 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_osnovno_trenutno")
        Dim ButtonTool210 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_osnovno_povijest")
        Dim ButtonTool211 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_osnovno_trenutno")
        Dim ButtonTool212 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_osnovno_povijest")
        Dim PopupMenuTool59 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_stanje_detaljno")
        Dim ButtonTool213 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_detaljno_trenutno")
        Dim ButtonTool214 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_detaljno_povijest")
        Dim ButtonTool215 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_detaljno_trenutno")
        Dim ButtonTool216 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_stanje_detaljno_povijest")
        Dim PopupMenuTool60 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_sklad_alati")
        Dim ButtonTool217 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_neuskladjene_sirovine")
        Dim ButtonTool218 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_auto_korekcija_normativa")
        Dim ButtonTool219 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_pocetno_stanje_arhiva")
        Dim ButtonTool220 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_analiza_skladista")
        Dim ButtonTool221 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_analiza_nabutr_skladiste")
        Dim ButtonTool222 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_rekalk_sklad_dok")
        Dim ButtonTool223 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_neuskladjene_sirovine")
        Dim ButtonTool224 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_auto_korekcija_normativa")
        Dim ButtonTool225 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_pocetno_stanje_arhiva")
        Dim ButtonTool226 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_analiza_skladista")
        Dim ButtonTool227 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_analiza_nabutr_skladiste")
        Dim ButtonTool228 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_sklad_alati_rekalk_sklad_dok")
        Dim PopupMenuTool61 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Management")
        Dim PopupMenuTool62 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_rac_uredivanje")
        Dim PopupMenuTool63 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_e_racuni")
        Dim PopupMenuTool64 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_fisk")
        Dim PopupMenuTool65 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_fisk_nap")
        Dim PopupMenuTool66 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_narudzbe")
        Dim PopupMenuTool67 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_konzumacije")
        Dim PopupMenuTool68 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_napojnice")
        Dim PopupMenuTool69 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_rezervacije")
        Dim PopupMenuTool70 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_rac_uredivanje")
        Dim ButtonTool229 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rac_uredivanje_storniranje")
        Dim ButtonTool230 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rac_uredivanje_izmjena_placanja")
        Dim ButtonTool231 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rac_uredivanje_karticno_placanje")
        Dim ButtonTool232 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rac_uredivanje_storniranje")
        Dim ButtonTool233 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rac_uredivanje_izmjena_placanja")
        Dim ButtonTool234 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rac_uredivanje_karticno_placanje")
        Dim PopupMenuTool71 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_e_racuni")
        Dim ButtonTool235 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_lista_bpos")
        Dim ButtonTool236 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_lista_cekanje")
        Dim ButtonTool237 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_transracuni_tvrtka")
        Dim ButtonTool238 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_posrednik")
        Dim ButtonTool239 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_lista_bpos")
        Dim ButtonTool240 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_lista_cekanje")
        Dim ButtonTool241 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_transracuni_tvrtka")
        Dim ButtonTool242 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_e_racuni_posrednik")
        Dim PopupMenuTool72 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_fisk")
        Dim ButtonTool243 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_dostava_nepotpisanih_racuna")
        Dim ButtonTool244 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_dostava_odabranog_racuna")
        Dim ButtonTool245 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_unos_paragon_brojeva")
        Dim ButtonTool246 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_dostava_nepotpisanih_racuna")
        Dim ButtonTool247 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_dostava_odabranog_racuna")
        Dim ButtonTool248 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_unos_paragon_brojeva")
        Dim PopupMenuTool73 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_fisk_nap")
        Dim ButtonTool249 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_nap_dostava_nepotpisanih")
        Dim ButtonTool250 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_nap_dostava_odabranog")
        Dim ButtonTool251 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_nap_dostava_nepotpisanih")
        Dim ButtonTool252 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_fisk_nap_dostava_odabranog")
        Dim PopupMenuTool74 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_narudzbe")
        Dim ButtonTool253 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_lista")
        Dim ButtonTool254 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_artikala")
        Dim ButtonTool255 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_artikala_razlika")
        Dim ButtonTool256 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_artikala_razlika_full")
        Dim ButtonTool257 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_sirovina")
        Dim ButtonTool258 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_sirovina_razlika")
        Dim ButtonTool259 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_lista")
        Dim ButtonTool260 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_artikala")
        Dim ButtonTool261 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_artikala_razlika")
        Dim ButtonTool262 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_artikala_razlika_full")
        Dim ButtonTool263 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_sirovina")
        Dim ButtonTool264 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_narudzbe_utrosak_sirovina_razlika")
        Dim PopupMenuTool75 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_konzumacije")
        Dim ButtonTool265 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_lista")
        Dim ButtonTool266 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_naplata")
        Dim ButtonTool267 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_utrosak_artikala")
        Dim ButtonTool268 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_utrosak_sirovina")
        Dim ButtonTool269 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_lista")
        Dim ButtonTool270 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_naplata")
        Dim ButtonTool271 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_utrosak_artikala")
        Dim ButtonTool272 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_konzumacije_utrosak_sirovina")
        Dim PopupMenuTool76 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_napojnice")
        Dim ButtonTool273 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_napojnice_izdavanje")
        Dim ButtonTool274 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_napojnice_izdavanje")
        Dim PopupMenuTool77 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_manag_rezervacije")
        Dim ButtonTool275 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rezervacije_dnevni_prikaz")
        Dim ButtonTool276 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rezervacije_period")
        Dim ButtonTool277 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rezervacije_dnevni_prikaz")
        Dim ButtonTool278 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_manag_rezervacije_period")
        Dim PopupMenuTool78 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_menu_Servis")
        Dim PopupMenuTool79 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod")
        Dim PopupMenuTool80 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext")
        Dim PopupMenuTool81 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_dbase")
        Dim PopupMenuTool82 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_auto_zadaci")
        Dim PopupMenuTool83 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_dod_izvj")
        Dim PopupMenuTool84 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_info")
        Dim PopupMenuTool85 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod")
        Dim PopupMenuTool86 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_rada")
        Dim PopupMenuTool87 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_sys")
        Dim PopupMenuTool88 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_fisk")
        Dim PopupMenuTool89 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ispisa")
        Dim PopupMenuTool90 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_email")
        Dim PopupMenuTool91 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_nivo_cijena")
        Dim PopupMenuTool92 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_touch_grupe")
        Dim PopupMenuTool93 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_android")
        Dim PopupMenuTool94 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_dod")
        Dim PopupMenuTool95 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_rada")
        Dim ButtonTool279 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_osnovno")
        Dim ButtonTool280 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_narudzbe")
        Dim ButtonTool281 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_konzumacija")
        Dim ButtonTool282 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_racuni")
        Dim ButtonTool283 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_napojnice")
        Dim ButtonTool284 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_tablica_racun")
        Dim ButtonTool285 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_prava_konobar")
        Dim ButtonTool286 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_prava_voditelj")
        Dim ButtonTool287 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_osnovno")
        Dim ButtonTool288 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_narudzbe")
        Dim ButtonTool289 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_konzumacija")
        Dim ButtonTool290 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_racuni")
        Dim ButtonTool291 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_napojnice")
        Dim ButtonTool292 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_tablica_racun")
        Dim ButtonTool293 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_prava_konobar")
        Dim ButtonTool294 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_rada_prava_voditelj")
        Dim PopupMenuTool96 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_sys")
        Dim ButtonTool295 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_sys_osnovno")
        Dim ButtonTool296 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_sys_aktivnost_konobara")
        Dim ButtonTool297 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_sys_osnovno")
        Dim ButtonTool298 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_sys_aktivnost_konobara")
        Dim PopupMenuTool97 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_fisk")
        Dim ButtonTool299 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_postavke")
        Dim ButtonTool300 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_certifikat")
        Dim ButtonTool301 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_certifikat_prod")
        Dim ButtonTool302 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_status")
        Dim ButtonTool303 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_interni_akt")
        Dim ButtonTool304 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_postavke")
        Dim ButtonTool305 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_certifikat")
        Dim ButtonTool306 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_certifikat_prod")
        Dim ButtonTool307 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_status")
        Dim ButtonTool308 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_fisk_interni_akt")
        Dim PopupMenuTool98 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ispisa")
        Dim ButtonTool309 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_opcije_ispisa")
        Dim ButtonTool310 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_racuna")
        Dim ButtonTool311 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_ponude")
        Dim ButtonTool312 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_narudzbe")
        Dim ButtonTool313 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_konzumacije")
        Dim ButtonTool314 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_logo_tvrtke")
        Dim ButtonTool315 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_printer_racun")
        Dim ButtonTool316 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_printer_racun_a4")
        Dim ButtonTool317 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_printer_narudzba")
        Dim ButtonTool318 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_opcije_ispisa")
        Dim ButtonTool319 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_racuna")
        Dim ButtonTool320 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_ponude")
        Dim ButtonTool321 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_narudzbe")
        Dim ButtonTool322 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_izgled_konzumacije")
        Dim ButtonTool323 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_logo_tvrtke")
        Dim ButtonTool324 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_printer_racun")
        Dim ButtonTool325 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_printer_racun_a4")
        Dim ButtonTool326 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ispisa_printer_narudzba")
        Dim PopupMenuTool99 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_email")
        Dim ButtonTool327 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_recipients")
        Dim ButtonTool328 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_senders_prilagodeni")
        Dim ButtonTool329 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_senders_predefined")
        Dim ButtonTool330 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_senders_postavke_slanja")
        Dim ButtonTool331 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_text")
        Dim ButtonTool332 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_recipients")
        Dim ButtonTool333 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_senders_prilagodeni")
        Dim ButtonTool334 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_senders_predefined")
        Dim ButtonTool335 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_senders_postavke_slanja")
        Dim ButtonTool336 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_email_text")
        Dim PopupMenuTool100 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_nivo_cijena")
        Dim ButtonTool337 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_nivo_cijena_nazivi")
        Dim ButtonTool338 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_nivo_cijena_postavke")
        Dim ButtonTool339 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_nivo_cijena_nazivi")
        Dim ButtonTool340 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_nivo_cijena_postavke")
        Dim PopupMenuTool101 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_touch_grupe")
        Dim ButtonTool341 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_main")
        Dim ButtonTool342 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_top")
        Dim ButtonTool343 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_font_1")
        Dim ButtonTool344 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_font_2")
        Dim ButtonTool345 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_main")
        Dim ButtonTool346 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_top")
        Dim ButtonTool347 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_font_1")
        Dim ButtonTool348 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_touch_grupe_artikli_font_2")
        Dim PopupMenuTool102 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_android")
        Dim ButtonTool349 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_server")
        Dim ButtonTool350 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_klijenti")
        Dim ButtonTool351 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_postavke")
        Dim ButtonTool352 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_printer")
        Dim ButtonTool353 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_server")
        Dim ButtonTool354 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_klijenti")
        Dim ButtonTool355 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_postavke")
        Dim ButtonTool356 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_android_printer")
        Dim PopupMenuTool103 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_dod")
        Dim ButtonTool357 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_radno_vrijeme")
        Dim ButtonTool358 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_skins")
        Dim ButtonTool359 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_Stolovi")
        Dim ButtonTool360 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_AutoPorez")
        Dim ButtonTool361 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_filtrirani_artikli")
        Dim ButtonTool362 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_filtrirani_artikli_plac_zak")
        Dim ButtonTool363 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_nar_predef_poruke")
        Dim ButtonTool364 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_prilagodene_opcije")
        Dim ButtonTool365 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_kasa")
        Dim ButtonTool366 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_auto_tasks")
        Dim ButtonTool367 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_Jezik")
        Dim ButtonTool368 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_radno_vrijeme")
        Dim ButtonTool369 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_skins")
        Dim ButtonTool370 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_Stolovi")
        Dim ButtonTool371 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_AutoPorez")
        Dim ButtonTool372 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_filtrirani_artikli")
        Dim ButtonTool373 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_filtrirani_artikli_plac_zak")
        Dim ButtonTool374 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_nar_predef_poruke")
        Dim ButtonTool375 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_prilagodene_opcije")
        Dim ButtonTool376 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_kasa")
        Dim ButtonTool377 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_auto_tasks")
        Dim ButtonTool378 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_dod_Jezik")
        Dim PopupMenuTool104 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext")
        Dim PopupMenuTool105 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_uredaji")
        Dim PopupMenuTool106 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_sustavi")
        Dim PopupMenuTool107 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_kartice")
        Dim PopupMenuTool108 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_izvjestaji")
        Dim PopupMenuTool109 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_knjigovodstvo")
        Dim PopupMenuTool110 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_funkcije")
        Dim PopupMenuTool111 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_blue_pos")
        Dim PopupMenuTool112 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_uredaji")
        Dim ButtonTool379 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_barcode")
        Dim ButtonTool380 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_kartica_konobari")
        Dim ButtonTool381 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_display_kupac")
        Dim ButtonTool382 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_vaga")
        Dim ButtonTool383 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_barcode")
        Dim ButtonTool384 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_kartica_konobari")
        Dim ButtonTool385 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_display_kupac")
        Dim ButtonTool386 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_uredaji_vaga")
        Dim PopupMenuTool113 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_sustavi")
        Dim ButtonTool387 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_lanrera")
        Dim ButtonTool388 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_gocrypto")
        Dim ButtonTool389 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_solvevo")
        Dim ButtonTool390 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_qrkod_cjenik")
        Dim PopupMenuTool114 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_sustavi_eracun")
        Dim ButtonTool391 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_lanrera")
        Dim ButtonTool392 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_gocrypto")
        Dim ButtonTool393 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_solvevo")
        Dim ButtonTool394 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_qrkod_cjenik")
        Dim PopupMenuTool115 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_sustavi_eracun")
        Dim ButtonTool395 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_mojeracun")
        Dim ButtonTool396 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_eposlovanje")
        Dim ButtonTool397 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_ieracun")
        Dim ButtonTool398 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_posrednik")
        Dim ButtonTool399 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_podesavanje")
        Dim ButtonTool400 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_mojeracun")
        Dim ButtonTool401 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_eposlovanje")
        Dim ButtonTool402 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_ieracun")
        Dim ButtonTool403 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_posrednik")
        Dim ButtonTool404 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_eracun_podesavanje")
        Dim PopupMenuTool116 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_kartice")
        Dim ButtonTool405 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_kartice_m2pay")
        Dim ButtonTool406 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_kartice_m2pay_rad")
        Dim ButtonTool407 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_kartice_m2pay")
        Dim ButtonTool408 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_kartice_m2pay_rad")
        Dim PopupMenuTool117 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_izvjestaji")
        Dim ButtonTool409 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_izvjestaji_kartice_m2pay")
        Dim ButtonTool410 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_izvjestaji_kartice_m2pay")
        Dim PopupMenuTool118 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_knjigovodstvo")
        Dim ButtonTool411 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_knjigovodstvo_izvjestaji")
        Dim ButtonTool412 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_knjigovodstvo_izvjestaji")
        Dim PopupMenuTool119 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_funkcije")
        Dim ButtonTool413 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_belnerio")
        Dim ButtonTool414 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_calvatec")
        Dim ButtonTool415 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_belnerio")
        Dim ButtonTool416 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_sustavi_calvatec")
        Dim PopupMenuTool120 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_pod_ext_blue_pos")
        Dim ButtonTool417 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_blue_pos_lista_baza")
        Dim ButtonTool418 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_blue_pos_export")
        Dim ButtonTool419 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_blue_pos_lista_baza")
        Dim ButtonTool420 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_blue_pos_export")
        Dim PopupMenuTool121 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_dbase")
        Dim ButtonTool421 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_info")
        Dim ButtonTool422 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_service")
        Dim ButtonTool423 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_backup_mdf")
        Dim ButtonTool424 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_backup_csv")
        Dim ButtonTool425 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_reindex")
        Dim ButtonTool426 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_update")
        Dim PopupMenuTool122 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_dbase_external")
        Dim ButtonTool427 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_info")
        Dim ButtonTool428 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_service")
        Dim ButtonTool429 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_backup_mdf")
        Dim ButtonTool430 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_backup_csv")
        Dim ButtonTool431 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_reindex")
        Dim ButtonTool432 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dbase_update")
        Dim PopupMenuTool123 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_dbase_external")
        Dim ButtonTool433 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_pod_ext_blue_pos_lista_baza")
        Dim PopupMenuTool124 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_auto_zadaci")
        Dim ButtonTool434 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_auto_zadaci_sys_popust")
        Dim ButtonTool435 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_auto_zadaci_ulaz_izlaz_u_pdv")
        Dim ButtonTool436 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_auto_zadaci_zamjena_sirovine")
        Dim ButtonTool437 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_auto_zadaci_sys_popust")
        Dim ButtonTool438 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_auto_zadaci_ulaz_izlaz_u_pdv")
        Dim ButtonTool439 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_auto_zadaci_zamjena_sirovine")
        Dim PopupMenuTool125 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_dod_izvj")
        Dim ButtonTool440 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dod_izvj_pokretanje_programa")
        Dim ButtonTool441 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dod_izvj_povijest_aktivnosti")
        Dim ButtonTool442 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dod_izvj_pokretanje_programa")
        Dim ButtonTool443 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_dod_izvj_povijest_aktivnosti")
        Dim PopupMenuTool126 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tool_ser_info")
        Dim ButtonTool444 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_Kalkulator")
        Dim ButtonTool445 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_Kalendar")
        Dim ButtonTool446 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_licenca_work")
        Dim ButtonTool447 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_licenca_main")
        Dim ButtonTool448 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_O_Programu")
        Dim ButtonTool449 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_EULA")
        Dim ButtonTool450 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_azuriranje")
        Dim ButtonTool451 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_Kalkulator")
        Dim ButtonTool452 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_Kalendar")
        Dim ButtonTool453 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_licenca_work")
        Dim ButtonTool454 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_licenca_main")
        Dim ButtonTool455 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_O_Programu")
        Dim ButtonTool456 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_EULA")
        Dim ButtonTool457 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_ser_info_azuriranje")
        Dim ButtonTool458 As New Infragistics.Win.UltraWinToolbars.ButtonTool("tool_racuni_popust")
        Dim Appearance1 As New Infragistics.Win.Appearance()
        Dim Appearance2 As New Infragistics.Win.Appearance()
        Dim Appearance3 As New Infragistics.Win.Appearance()
        Me.panel_back_1 = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.picbox_logo = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.lbl_stat_kontrolni_centar = New Infragistics.Win.Misc.UltraLabel()
        Me.PictureBox_SUBMAIN = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.PanelMain = New Infragistics.Win.Misc.UltraPanel()
        Me.GroupBox_Main = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btn_exit = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_ObjectType = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectName = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_stat_3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_BUSS_year = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_stat_4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_u_sustavu_pdv = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_fiskalizacija_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_certifikat_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_posl_prostor_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_uredaj_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_racuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_napojnice_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nefiskal_eracuni_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_licence_expire = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_BluePOS_server_activity = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox_OsnovniPodaci = New Infragistics.Win.Misc.UltraGroupBox()
        Me.udd_osn_artikli = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_osn_sirovine = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_osn_grupe = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_osn_partneri = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_osn_narudzbe = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_osn_lokacije = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_osn_terase = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btn_osn_konobari = New Infragistics.Win.Misc.UltraButton()
        Me.btn_osn_stolovi = New Infragistics.Win.Misc.UltraButton()
        Me.btn_osn_nacini_placanja = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox_Izvjestaji = New Infragistics.Win.Misc.UltraGroupBox()
        Me.udd_izvj_fin_dnevno = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_fin_period = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_mat_dnevno = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_mat_period = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_posebna_izvjesca = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_dnevni_prometi = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_napojnica = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_izvj_prometa_i_napojnica = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btn_izvj_UdioSirovinaUNormativima = New Infragistics.Win.Misc.UltraButton()
        Me.btn_izvj_knjiga_normativa = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox_Pregledi = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btn_preg_svi_racuni = New Infragistics.Win.Misc.UltraButton()
        Me.btn_preg_dnevna_lista = New Infragistics.Win.Misc.UltraButton()
        Me.udd_preg_detaljna_lista = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_preg_radni_racuni = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btn_preg_posebna_lista = New Infragistics.Win.Misc.UltraButton()
        Me.btn_preg_racuni_za_tvrtke = New Infragistics.Win.Misc.UltraButton()
        Me.btn_preg_racuni_za_kred_kartice = New Infragistics.Win.Misc.UltraButton()
        Me.btn_preg_racuni_za_nacin_placanja = New Infragistics.Win.Misc.UltraButton()
        Me.btn_preg_racuni_za_pojed_tvrtke = New Infragistics.Win.Misc.UltraButton()
        Me.btn_preg_stornirani_racuni = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox_Skladiste = New Infragistics.Win.Misc.UltraGroupBox()
        Me.udd_sklad_primke = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_otpis = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_izdatnice = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_inventure = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_izvjestaji = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_stanje_osnovno = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_stanje_detaljno = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_sklad_alati = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btn_sklad_Eksterne_Primke = New Infragistics.Win.Misc.UltraButton()
        Me.btn_sklad_uvoz_primki = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox_Management = New Infragistics.Win.Misc.UltraGroupBox()
        Me.udd_manag_ured_racuni = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_e_racuni = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_fisk_racuni = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_fisk_napojnice = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_narudzbe = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_konzumacije = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_napojnice = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_manag_rezervacije = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btn_manag_ponude = New Infragistics.Win.Misc.UltraButton()
        Me.btn_manag_nabavni_nalog = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox_Servis = New Infragistics.Win.Misc.UltraGroupBox()
        Me.udd_ser_podesavanje = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_ser_ext_sustavi = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_ser_baza_podataka = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_ser_auto_zadaci = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_ser_dod_izvj = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.udd_ser_info = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btn_ser_administrators = New Infragistics.Win.Misc.UltraButton()
        Me.btn_ser_poslovna_godina = New Infragistics.Win.Misc.UltraButton()
        Me.btn_ser_dnevni_polog = New Infragistics.Win.Misc.UltraButton()
        Me.btn_manag_otvoreni_racuni = New Infragistics.Win.Misc.UltraButton()
        Me.Panel_Bottom = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_plavo1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_plavo2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_time = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelBottom_PleaseWait = New Infragistics.Win.Misc.UltraPanel()
        Me.picBox_PleaseWait = New System.Windows.Forms.PictureBox()
        Me.lbl_pleaseWait = New Infragistics.Win.Misc.UltraLabel()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.UltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._UserControl_Admin_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_Admin_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_Admin_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.panel_back_1.ClientArea.SuspendLayout()
        Me.panel_back_1.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelMain.ClientArea.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.Panel_Bottom.ClientArea.SuspendLayout()
        Me.Panel_Bottom.SuspendLayout()
        Me.PanelBottom_PleaseWait.ClientArea.SuspendLayout()
        Me.PanelBottom_PleaseWait.SuspendLayout()
        Me.GroupBox_OsnovniPodaci.SuspendLayout()
        Me.GroupBox_Izvjestaji.SuspendLayout()
        Me.GroupBox_Pregledi.SuspendLayout()
        Me.GroupBox_Skladiste.SuspendLayout()
        Me.GroupBox_Management.SuspendLayout()
        Me.GroupBox_Servis.SuspendLayout()
        Me.GroupBox_Main.SuspendLayout()
        CType(Me.picBox_PleaseWait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel_back_1
        '
        '
        'panel_back_1.ClientArea
        '
        Me.panel_back_1.ClientArea.Controls.Add(Me.PanelTop)
        Me.panel_back_1.ClientArea.Controls.Add(Me.PanelMain)
        Me.panel_back_1.ClientArea.Controls.Add(Me.Panel_Bottom)
        Me.panel_back_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_back_1.Location = New System.Drawing.Point(0, 0)
        Me.panel_back_1.Name = "panel_back_1"
        Me.panel_back_1.Size = New System.Drawing.Size(1012, 756)
        Me.panel_back_1.TabIndex = 0
        '
        'PanelTop
        '
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.picbox_logo)
        Me.PanelTop.ClientArea.Controls.Add(Me.lbl_stat_kontrolni_centar)
        Me.PanelTop.ClientArea.Controls.Add(Me.PictureBox_SUBMAIN)
        Me.PanelTop.Location = New System.Drawing.Point(6, 2)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1000, 60)
        Me.PanelTop.TabIndex = 1
        '
        'picbox_logo
        '
        Me.picbox_logo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_logo.Location = New System.Drawing.Point(0, 0)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(60, 60)
        Me.picbox_logo.TabIndex = 2
        '
        'lbl_stat_kontrolni_centar
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lbl_stat_kontrolni_centar.Appearance = Appearance1
        Me.lbl_stat_kontrolni_centar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_kontrolni_centar.Location = New System.Drawing.Point(70, 0)
        Me.lbl_stat_kontrolni_centar.Name = "lbl_stat_kontrolni_centar"
        Me.lbl_stat_kontrolni_centar.Size = New System.Drawing.Size(860, 60)
        Me.lbl_stat_kontrolni_centar.TabIndex = 3
        '
        'PictureBox_SUBMAIN
        '
        Me.PictureBox_SUBMAIN.BorderShadowColor = System.Drawing.Color.Empty
        Me.PictureBox_SUBMAIN.Location = New System.Drawing.Point(940, 0)
        Me.PictureBox_SUBMAIN.Name = "PictureBox_SUBMAIN"
        Me.PictureBox_SUBMAIN.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_SUBMAIN.TabIndex = 4
        '
        'PanelMain
        '
        '
        'PanelMain.ClientArea
        '
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_Main)
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_Servis)
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_Management)
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_Skladiste)
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_Pregledi)
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_Izvjestaji)
        Me.PanelMain.ClientArea.Controls.Add(Me.GroupBox_OsnovniPodaci)
        Me.PanelMain.Location = New System.Drawing.Point(6, 65)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1000, 634)
        Me.PanelMain.TabIndex = 5
        '
        'GroupBox_OsnovniPodaci
        '
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_artikli)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_sirovine)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_grupe)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_partneri)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_narudzbe)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_lokacije)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.udd_osn_terase)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.btn_osn_konobari)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.btn_osn_stolovi)
        Me.GroupBox_OsnovniPodaci.Controls.Add(Me.btn_osn_nacini_placanja)
        Me.GroupBox_OsnovniPodaci.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox_OsnovniPodaci.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_OsnovniPodaci.Name = "GroupBox_OsnovniPodaci"
        Me.GroupBox_OsnovniPodaci.Size = New System.Drawing.Size(130, 634)
        Me.GroupBox_OsnovniPodaci.TabIndex = 6
        '
        'udd_osn_artikli
        '
        Me.udd_osn_artikli.AccessibleDescription = "1"
        Me.udd_osn_artikli.Location = New System.Drawing.Point(8, 20)
        Me.udd_osn_artikli.Name = "udd_osn_artikli"
        Me.udd_osn_artikli.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_artikli.TabIndex = 7
        '
        'udd_osn_sirovine
        '
        Me.udd_osn_sirovine.AccessibleDescription = "2"
        Me.udd_osn_sirovine.Location = New System.Drawing.Point(8, 81)
        Me.udd_osn_sirovine.Name = "udd_osn_sirovine"
        Me.udd_osn_sirovine.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_sirovine.TabIndex = 8
        '
        'udd_osn_grupe
        '
        Me.udd_osn_grupe.AccessibleDescription = "3"
        Me.udd_osn_grupe.Location = New System.Drawing.Point(8, 142)
        Me.udd_osn_grupe.Name = "udd_osn_grupe"
        Me.udd_osn_grupe.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_grupe.TabIndex = 9
        '
        'udd_osn_partneri
        '
        Me.udd_osn_partneri.AccessibleDescription = "4"
        Me.udd_osn_partneri.Location = New System.Drawing.Point(8, 203)
        Me.udd_osn_partneri.Name = "udd_osn_partneri"
        Me.udd_osn_partneri.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_partneri.TabIndex = 10
        '
        'udd_osn_narudzbe
        '
        Me.udd_osn_narudzbe.AccessibleDescription = "5"
        Me.udd_osn_narudzbe.Location = New System.Drawing.Point(8, 264)
        Me.udd_osn_narudzbe.Name = "udd_osn_narudzbe"
        Me.udd_osn_narudzbe.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_narudzbe.TabIndex = 11
        '
        'udd_osn_lokacije
        '
        Me.udd_osn_lokacije.AccessibleDescription = "6"
        Me.udd_osn_lokacije.Location = New System.Drawing.Point(8, 325)
        Me.udd_osn_lokacije.Name = "udd_osn_lokacije"
        Me.udd_osn_lokacije.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_lokacije.TabIndex = 12
        '
        'udd_osn_terase
        '
        Me.udd_osn_terase.AccessibleDescription = "7"
        Me.udd_osn_terase.Location = New System.Drawing.Point(8, 386)
        Me.udd_osn_terase.Name = "udd_osn_terase"
        Me.udd_osn_terase.Size = New System.Drawing.Size(114, 55)
        Me.udd_osn_terase.TabIndex = 13
        '
        'btn_osn_konobari
        '
        Me.btn_osn_konobari.AccessibleDescription = "8"
        Me.btn_osn_konobari.Location = New System.Drawing.Point(8, 447)
        Me.btn_osn_konobari.Name = "btn_osn_konobari"
        Me.btn_osn_konobari.Size = New System.Drawing.Size(114, 55)
        Me.btn_osn_konobari.TabIndex = 14
        '
        'btn_osn_stolovi
        '
        Me.btn_osn_stolovi.AccessibleDescription = "9"
        Me.btn_osn_stolovi.Location = New System.Drawing.Point(8, 508)
        Me.btn_osn_stolovi.Name = "btn_osn_stolovi"
        Me.btn_osn_stolovi.Size = New System.Drawing.Size(114, 55)
        Me.btn_osn_stolovi.TabIndex = 15
        '
        'btn_osn_nacini_placanja
        '
        Me.btn_osn_nacini_placanja.AccessibleDescription = "10"
        Me.btn_osn_nacini_placanja.Location = New System.Drawing.Point(8, 569)
        Me.btn_osn_nacini_placanja.Name = "btn_osn_nacini_placanja"
        Me.btn_osn_nacini_placanja.Size = New System.Drawing.Size(114, 55)
        Me.btn_osn_nacini_placanja.TabIndex = 16
        '
        'GroupBox_Izvjestaji
        '
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_fin_dnevno)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_fin_period)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_mat_dnevno)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_mat_period)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_posebna_izvjesca)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_dnevni_prometi)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_napojnica)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.udd_izvj_prometa_i_napojnica)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.btn_izvj_UdioSirovinaUNormativima)
        Me.GroupBox_Izvjestaji.Controls.Add(Me.btn_izvj_knjiga_normativa)
        Me.GroupBox_Izvjestaji.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox_Izvjestaji.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Izvjestaji.Name = "GroupBox_Izvjestaji"
        Me.GroupBox_Izvjestaji.Size = New System.Drawing.Size(130, 634)
        Me.GroupBox_Izvjestaji.TabIndex = 17
        '
        'udd_izvj_fin_dnevno
        '
        Me.udd_izvj_fin_dnevno.AccessibleDescription = "1"
        Me.udd_izvj_fin_dnevno.Location = New System.Drawing.Point(8, 20)
        Me.udd_izvj_fin_dnevno.Name = "udd_izvj_fin_dnevno"
        Me.udd_izvj_fin_dnevno.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_fin_dnevno.TabIndex = 18
        '
        'udd_izvj_fin_period
        '
        Me.udd_izvj_fin_period.AccessibleDescription = "2"
        Me.udd_izvj_fin_period.Location = New System.Drawing.Point(8, 81)
        Me.udd_izvj_fin_period.Name = "udd_izvj_fin_period"
        Me.udd_izvj_fin_period.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_fin_period.TabIndex = 19
        '
        'udd_izvj_mat_dnevno
        '
        Me.udd_izvj_mat_dnevno.AccessibleDescription = "3"
        Me.udd_izvj_mat_dnevno.Location = New System.Drawing.Point(8, 142)
        Me.udd_izvj_mat_dnevno.Name = "udd_izvj_mat_dnevno"
        Me.udd_izvj_mat_dnevno.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_mat_dnevno.TabIndex = 20
        '
        'udd_izvj_mat_period
        '
        Me.udd_izvj_mat_period.AccessibleDescription = "4"
        Me.udd_izvj_mat_period.Location = New System.Drawing.Point(8, 203)
        Me.udd_izvj_mat_period.Name = "udd_izvj_mat_period"
        Me.udd_izvj_mat_period.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_mat_period.TabIndex = 21
        '
        'udd_izvj_posebna_izvjesca
        '
        Me.udd_izvj_posebna_izvjesca.AccessibleDescription = "5"
        Me.udd_izvj_posebna_izvjesca.Location = New System.Drawing.Point(8, 264)
        Me.udd_izvj_posebna_izvjesca.Name = "udd_izvj_posebna_izvjesca"
        Me.udd_izvj_posebna_izvjesca.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_posebna_izvjesca.TabIndex = 22
        '
        'udd_izvj_dnevni_prometi
        '
        Me.udd_izvj_dnevni_prometi.AccessibleDescription = "6"
        Me.udd_izvj_dnevni_prometi.Location = New System.Drawing.Point(8, 325)
        Me.udd_izvj_dnevni_prometi.Name = "udd_izvj_dnevni_prometi"
        Me.udd_izvj_dnevni_prometi.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_dnevni_prometi.TabIndex = 23
        '
        'udd_izvj_napojnica
        '
        Me.udd_izvj_napojnica.AccessibleDescription = "7"
        Me.udd_izvj_napojnica.Location = New System.Drawing.Point(8, 386)
        Me.udd_izvj_napojnica.Name = "udd_izvj_napojnica"
        Me.udd_izvj_napojnica.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_napojnica.TabIndex = 24
        '
        'udd_izvj_prometa_i_napojnica
        '
        Me.udd_izvj_prometa_i_napojnica.AccessibleDescription = "8"
        Me.udd_izvj_prometa_i_napojnica.Location = New System.Drawing.Point(8, 447)
        Me.udd_izvj_prometa_i_napojnica.Name = "udd_izvj_prometa_i_napojnica"
        Me.udd_izvj_prometa_i_napojnica.Size = New System.Drawing.Size(114, 55)
        Me.udd_izvj_prometa_i_napojnica.TabIndex = 25
        '
        'btn_izvj_UdioSirovinaUNormativima
        '
        Me.btn_izvj_UdioSirovinaUNormativima.AccessibleDescription = "9"
        Me.btn_izvj_UdioSirovinaUNormativima.Location = New System.Drawing.Point(8, 508)
        Me.btn_izvj_UdioSirovinaUNormativima.Name = "btn_izvj_UdioSirovinaUNormativima"
        Me.btn_izvj_UdioSirovinaUNormativima.Size = New System.Drawing.Size(114, 55)
        Me.btn_izvj_UdioSirovinaUNormativima.TabIndex = 26
        '
        'btn_izvj_knjiga_normativa
        '
        Me.btn_izvj_knjiga_normativa.AccessibleDescription = "10"
        Me.btn_izvj_knjiga_normativa.Location = New System.Drawing.Point(8, 569)
        Me.btn_izvj_knjiga_normativa.Name = "btn_izvj_knjiga_normativa"
        Me.btn_izvj_knjiga_normativa.Size = New System.Drawing.Size(114, 55)
        Me.btn_izvj_knjiga_normativa.TabIndex = 27
        '
        'GroupBox_Pregledi
        '
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_svi_racuni)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_dnevna_lista)
        Me.GroupBox_Pregledi.Controls.Add(Me.udd_preg_detaljna_lista)
        Me.GroupBox_Pregledi.Controls.Add(Me.udd_preg_radni_racuni)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_posebna_lista)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_racuni_za_tvrtke)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_racuni_za_kred_kartice)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_racuni_za_nacin_placanja)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_racuni_za_pojed_tvrtke)
        Me.GroupBox_Pregledi.Controls.Add(Me.btn_preg_stornirani_racuni)
        Me.GroupBox_Pregledi.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox_Pregledi.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Pregledi.Name = "GroupBox_Pregledi"
        Me.GroupBox_Pregledi.Size = New System.Drawing.Size(130, 634)
        Me.GroupBox_Pregledi.TabIndex = 28
        '
        'btn_preg_svi_racuni
        '
        Me.btn_preg_svi_racuni.AccessibleDescription = "1"
        Me.btn_preg_svi_racuni.Location = New System.Drawing.Point(8, 20)
        Me.btn_preg_svi_racuni.Name = "btn_preg_svi_racuni"
        Me.btn_preg_svi_racuni.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_svi_racuni.TabIndex = 29
        '
        'btn_preg_dnevna_lista
        '
        Me.btn_preg_dnevna_lista.AccessibleDescription = "2"
        Me.btn_preg_dnevna_lista.Location = New System.Drawing.Point(8, 81)
        Me.btn_preg_dnevna_lista.Name = "btn_preg_dnevna_lista"
        Me.btn_preg_dnevna_lista.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_dnevna_lista.TabIndex = 30
        '
        'udd_preg_detaljna_lista
        '
        Me.udd_preg_detaljna_lista.AccessibleDescription = "3"
        Me.udd_preg_detaljna_lista.Location = New System.Drawing.Point(8, 142)
        Me.udd_preg_detaljna_lista.Name = "udd_preg_detaljna_lista"
        Me.udd_preg_detaljna_lista.Size = New System.Drawing.Size(114, 55)
        Me.udd_preg_detaljna_lista.TabIndex = 31
        '
        'udd_preg_radni_racuni
        '
        Me.udd_preg_radni_racuni.AccessibleDescription = "4"
        Me.udd_preg_radni_racuni.Location = New System.Drawing.Point(8, 203)
        Me.udd_preg_radni_racuni.Name = "udd_preg_radni_racuni"
        Me.udd_preg_radni_racuni.Size = New System.Drawing.Size(114, 55)
        Me.udd_preg_radni_racuni.TabIndex = 32
        '
        'btn_preg_posebna_lista
        '
        Me.btn_preg_posebna_lista.AccessibleDescription = "5"
        Me.btn_preg_posebna_lista.Location = New System.Drawing.Point(8, 264)
        Me.btn_preg_posebna_lista.Name = "btn_preg_posebna_lista"
        Me.btn_preg_posebna_lista.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_posebna_lista.TabIndex = 33
        '
        'btn_preg_racuni_za_tvrtke
        '
        Me.btn_preg_racuni_za_tvrtke.AccessibleDescription = "6"
        Me.btn_preg_racuni_za_tvrtke.Location = New System.Drawing.Point(8, 325)
        Me.btn_preg_racuni_za_tvrtke.Name = "btn_preg_racuni_za_tvrtke"
        Me.btn_preg_racuni_za_tvrtke.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_racuni_za_tvrtke.TabIndex = 34
        '
        'btn_preg_racuni_za_kred_kartice
        '
        Me.btn_preg_racuni_za_kred_kartice.AccessibleDescription = "7"
        Me.btn_preg_racuni_za_kred_kartice.Location = New System.Drawing.Point(8, 386)
        Me.btn_preg_racuni_za_kred_kartice.Name = "btn_preg_racuni_za_kred_kartice"
        Me.btn_preg_racuni_za_kred_kartice.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_racuni_za_kred_kartice.TabIndex = 35
        '
        'btn_preg_racuni_za_nacin_placanja
        '
        Me.btn_preg_racuni_za_nacin_placanja.AccessibleDescription = "8"
        Me.btn_preg_racuni_za_nacin_placanja.Location = New System.Drawing.Point(8, 447)
        Me.btn_preg_racuni_za_nacin_placanja.Name = "btn_preg_racuni_za_nacin_placanja"
        Me.btn_preg_racuni_za_nacin_placanja.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_racuni_za_nacin_placanja.TabIndex = 36
        '
        'btn_preg_racuni_za_pojed_tvrtke
        '
        Me.btn_preg_racuni_za_pojed_tvrtke.AccessibleDescription = "9"
        Me.btn_preg_racuni_za_pojed_tvrtke.Location = New System.Drawing.Point(8, 508)
        Me.btn_preg_racuni_za_pojed_tvrtke.Name = "btn_preg_racuni_za_pojed_tvrtke"
        Me.btn_preg_racuni_za_pojed_tvrtke.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_racuni_za_pojed_tvrtke.TabIndex = 37
        '
        'btn_preg_stornirani_racuni
        '
        Me.btn_preg_stornirani_racuni.AccessibleDescription = "10"
        Me.btn_preg_stornirani_racuni.Location = New System.Drawing.Point(8, 569)
        Me.btn_preg_stornirani_racuni.Name = "btn_preg_stornirani_racuni"
        Me.btn_preg_stornirani_racuni.Size = New System.Drawing.Size(114, 55)
        Me.btn_preg_stornirani_racuni.TabIndex = 38
        '
        'GroupBox_Skladiste
        '
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_primke)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_otpis)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_izdatnice)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_inventure)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_izvjestaji)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_stanje_osnovno)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_stanje_detaljno)
        Me.GroupBox_Skladiste.Controls.Add(Me.udd_sklad_alati)
        Me.GroupBox_Skladiste.Controls.Add(Me.btn_sklad_Eksterne_Primke)
        Me.GroupBox_Skladiste.Controls.Add(Me.btn_sklad_uvoz_primki)
        Me.GroupBox_Skladiste.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox_Skladiste.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Skladiste.Name = "GroupBox_Skladiste"
        Me.GroupBox_Skladiste.Size = New System.Drawing.Size(130, 634)
        Me.GroupBox_Skladiste.TabIndex = 39
        '
        'udd_sklad_primke
        '
        Me.udd_sklad_primke.AccessibleDescription = "1"
        Me.udd_sklad_primke.Location = New System.Drawing.Point(8, 20)
        Me.udd_sklad_primke.Name = "udd_sklad_primke"
        Me.udd_sklad_primke.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_primke.TabIndex = 40
        '
        'udd_sklad_otpis
        '
        Me.udd_sklad_otpis.AccessibleDescription = "2"
        Me.udd_sklad_otpis.Location = New System.Drawing.Point(8, 81)
        Me.udd_sklad_otpis.Name = "udd_sklad_otpis"
        Me.udd_sklad_otpis.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_otpis.TabIndex = 41
        '
        'udd_sklad_izdatnice
        '
        Me.udd_sklad_izdatnice.AccessibleDescription = "3"
        Me.udd_sklad_izdatnice.Location = New System.Drawing.Point(8, 142)
        Me.udd_sklad_izdatnice.Name = "udd_sklad_izdatnice"
        Me.udd_sklad_izdatnice.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_izdatnice.TabIndex = 42
        '
        'udd_sklad_inventure
        '
        Me.udd_sklad_inventure.AccessibleDescription = "4"
        Me.udd_sklad_inventure.Location = New System.Drawing.Point(8, 203)
        Me.udd_sklad_inventure.Name = "udd_sklad_inventure"
        Me.udd_sklad_inventure.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_inventure.TabIndex = 43
        '
        'udd_sklad_izvjestaji
        '
        Me.udd_sklad_izvjestaji.AccessibleDescription = "5"
        Me.udd_sklad_izvjestaji.Location = New System.Drawing.Point(8, 264)
        Me.udd_sklad_izvjestaji.Name = "udd_sklad_izvjestaji"
        Me.udd_sklad_izvjestaji.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_izvjestaji.TabIndex = 44
        '
        'udd_sklad_stanje_osnovno
        '
        Me.udd_sklad_stanje_osnovno.AccessibleDescription = "6"
        Me.udd_sklad_stanje_osnovno.Location = New System.Drawing.Point(8, 325)
        Me.udd_sklad_stanje_osnovno.Name = "udd_sklad_stanje_osnovno"
        Me.udd_sklad_stanje_osnovno.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_stanje_osnovno.TabIndex = 45
        '
        'udd_sklad_stanje_detaljno
        '
        Me.udd_sklad_stanje_detaljno.AccessibleDescription = "7"
        Me.udd_sklad_stanje_detaljno.Location = New System.Drawing.Point(8, 386)
        Me.udd_sklad_stanje_detaljno.Name = "udd_sklad_stanje_detaljno"
        Me.udd_sklad_stanje_detaljno.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_stanje_detaljno.TabIndex = 46
        '
        'udd_sklad_alati
        '
        Me.udd_sklad_alati.AccessibleDescription = "8"
        Me.udd_sklad_alati.Location = New System.Drawing.Point(8, 447)
        Me.udd_sklad_alati.Name = "udd_sklad_alati"
        Me.udd_sklad_alati.Size = New System.Drawing.Size(114, 55)
        Me.udd_sklad_alati.TabIndex = 47
        '
        'btn_sklad_Eksterne_Primke
        '
        Me.btn_sklad_Eksterne_Primke.AccessibleDescription = "9"
        Me.btn_sklad_Eksterne_Primke.Location = New System.Drawing.Point(8, 508)
        Me.btn_sklad_Eksterne_Primke.Name = "btn_sklad_Eksterne_Primke"
        Me.btn_sklad_Eksterne_Primke.Size = New System.Drawing.Size(114, 55)
        Me.btn_sklad_Eksterne_Primke.TabIndex = 48
        '
        'btn_sklad_uvoz_primki
        '
        Me.btn_sklad_uvoz_primki.AccessibleDescription = "10"
        Me.btn_sklad_uvoz_primki.Location = New System.Drawing.Point(8, 569)
        Me.btn_sklad_uvoz_primki.Name = "btn_sklad_uvoz_primki"
        Me.btn_sklad_uvoz_primki.Size = New System.Drawing.Size(114, 55)
        Me.btn_sklad_uvoz_primki.TabIndex = 49
        '
        'GroupBox_Management
        '
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_ured_racuni)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_e_racuni)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_fisk_racuni)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_fisk_napojnice)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_narudzbe)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_konzumacije)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_napojnice)
        Me.GroupBox_Management.Controls.Add(Me.udd_manag_rezervacije)
        Me.GroupBox_Management.Controls.Add(Me.btn_manag_ponude)
        Me.GroupBox_Management.Controls.Add(Me.btn_manag_nabavni_nalog)
        Me.GroupBox_Management.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox_Management.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Management.Name = "GroupBox_Management"
        Me.GroupBox_Management.Size = New System.Drawing.Size(130, 634)
        Me.GroupBox_Management.TabIndex = 50
        '
        'udd_manag_ured_racuni
        '
        Me.udd_manag_ured_racuni.AccessibleDescription = "1"
        Me.udd_manag_ured_racuni.Location = New System.Drawing.Point(8, 20)
        Me.udd_manag_ured_racuni.Name = "udd_manag_ured_racuni"
        Me.udd_manag_ured_racuni.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_ured_racuni.TabIndex = 51
        '
        'udd_manag_e_racuni
        '
        Me.udd_manag_e_racuni.AccessibleDescription = "2"
        Me.udd_manag_e_racuni.Location = New System.Drawing.Point(8, 81)
        Me.udd_manag_e_racuni.Name = "udd_manag_e_racuni"
        Me.udd_manag_e_racuni.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_e_racuni.TabIndex = 52
        '
        'udd_manag_fisk_racuni
        '
        Me.udd_manag_fisk_racuni.AccessibleDescription = "3"
        Me.udd_manag_fisk_racuni.Location = New System.Drawing.Point(8, 142)
        Me.udd_manag_fisk_racuni.Name = "udd_manag_fisk_racuni"
        Me.udd_manag_fisk_racuni.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_fisk_racuni.TabIndex = 53
        '
        'udd_manag_fisk_napojnice
        '
        Me.udd_manag_fisk_napojnice.AccessibleDescription = "4"
        Me.udd_manag_fisk_napojnice.Location = New System.Drawing.Point(8, 203)
        Me.udd_manag_fisk_napojnice.Name = "udd_manag_fisk_napojnice"
        Me.udd_manag_fisk_napojnice.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_fisk_napojnice.TabIndex = 54
        '
        'udd_manag_narudzbe
        '
        Me.udd_manag_narudzbe.AccessibleDescription = "5"
        Me.udd_manag_narudzbe.Location = New System.Drawing.Point(8, 264)
        Me.udd_manag_narudzbe.Name = "udd_manag_narudzbe"
        Me.udd_manag_narudzbe.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_narudzbe.TabIndex = 55
        '
        'udd_manag_konzumacije
        '
        Me.udd_manag_konzumacije.AccessibleDescription = "6"
        Me.udd_manag_konzumacije.Location = New System.Drawing.Point(8, 325)
        Me.udd_manag_konzumacije.Name = "udd_manag_konzumacije"
        Me.udd_manag_konzumacije.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_konzumacije.TabIndex = 56
        '
        'udd_manag_napojnice
        '
        Me.udd_manag_napojnice.AccessibleDescription = "7"
        Me.udd_manag_napojnice.Location = New System.Drawing.Point(8, 386)
        Me.udd_manag_napojnice.Name = "udd_manag_napojnice"
        Me.udd_manag_napojnice.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_napojnice.TabIndex = 57
        '
        'udd_manag_rezervacije
        '
        Me.udd_manag_rezervacije.AccessibleDescription = "8"
        Me.udd_manag_rezervacije.Location = New System.Drawing.Point(8, 447)
        Me.udd_manag_rezervacije.Name = "udd_manag_rezervacije"
        Me.udd_manag_rezervacije.Size = New System.Drawing.Size(114, 55)
        Me.udd_manag_rezervacije.TabIndex = 58
        '
        'btn_manag_ponude
        '
        Me.btn_manag_ponude.AccessibleDescription = "9"
        Me.btn_manag_ponude.Location = New System.Drawing.Point(8, 508)
        Me.btn_manag_ponude.Name = "btn_manag_ponude"
        Me.btn_manag_ponude.Size = New System.Drawing.Size(114, 55)
        Me.btn_manag_ponude.TabIndex = 59
        '
        'btn_manag_nabavni_nalog
        '
        Me.btn_manag_nabavni_nalog.AccessibleDescription = "10"
        Me.btn_manag_nabavni_nalog.Location = New System.Drawing.Point(8, 569)
        Me.btn_manag_nabavni_nalog.Name = "btn_manag_nabavni_nalog"
        Me.btn_manag_nabavni_nalog.Size = New System.Drawing.Size(114, 55)
        Me.btn_manag_nabavni_nalog.TabIndex = 60
        '
        'GroupBox_Servis
        '
        Me.GroupBox_Servis.Controls.Add(Me.udd_ser_podesavanje)
        Me.GroupBox_Servis.Controls.Add(Me.udd_ser_ext_sustavi)
        Me.GroupBox_Servis.Controls.Add(Me.udd_ser_baza_podataka)
        Me.GroupBox_Servis.Controls.Add(Me.udd_ser_auto_zadaci)
        Me.GroupBox_Servis.Controls.Add(Me.udd_ser_dod_izvj)
        Me.GroupBox_Servis.Controls.Add(Me.udd_ser_info)
        Me.GroupBox_Servis.Controls.Add(Me.btn_ser_administrators)
        Me.GroupBox_Servis.Controls.Add(Me.btn_ser_poslovna_godina)
        Me.GroupBox_Servis.Controls.Add(Me.btn_ser_dnevni_polog)
        Me.GroupBox_Servis.Controls.Add(Me.btn_manag_otvoreni_racuni)
        Me.GroupBox_Servis.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox_Servis.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Servis.Name = "GroupBox_Servis"
        Me.GroupBox_Servis.Size = New System.Drawing.Size(130, 634)
        Me.GroupBox_Servis.TabIndex = 61
        '
        'udd_ser_podesavanje
        '
        Me.udd_ser_podesavanje.AccessibleDescription = "1"
        Me.udd_ser_podesavanje.Location = New System.Drawing.Point(8, 20)
        Me.udd_ser_podesavanje.Name = "udd_ser_podesavanje"
        Me.udd_ser_podesavanje.Size = New System.Drawing.Size(114, 55)
        Me.udd_ser_podesavanje.TabIndex = 62
        '
        'udd_ser_ext_sustavi
        '
        Me.udd_ser_ext_sustavi.AccessibleDescription = "2"
        Me.udd_ser_ext_sustavi.Location = New System.Drawing.Point(8, 81)
        Me.udd_ser_ext_sustavi.Name = "udd_ser_ext_sustavi"
        Me.udd_ser_ext_sustavi.Size = New System.Drawing.Size(114, 55)
        Me.udd_ser_ext_sustavi.TabIndex = 63
        '
        'udd_ser_baza_podataka
        '
        Me.udd_ser_baza_podataka.AccessibleDescription = "3"
        Me.udd_ser_baza_podataka.Location = New System.Drawing.Point(8, 142)
        Me.udd_ser_baza_podataka.Name = "udd_ser_baza_podataka"
        Me.udd_ser_baza_podataka.Size = New System.Drawing.Size(114, 55)
        Me.udd_ser_baza_podataka.TabIndex = 64
        '
        'udd_ser_auto_zadaci
        '
        Me.udd_ser_auto_zadaci.AccessibleDescription = "4"
        Me.udd_ser_auto_zadaci.Location = New System.Drawing.Point(8, 203)
        Me.udd_ser_auto_zadaci.Name = "udd_ser_auto_zadaci"
        Me.udd_ser_auto_zadaci.Size = New System.Drawing.Size(114, 55)
        Me.udd_ser_auto_zadaci.TabIndex = 65
        '
        'udd_ser_dod_izvj
        '
        Me.udd_ser_dod_izvj.AccessibleDescription = "5"
        Me.udd_ser_dod_izvj.Location = New System.Drawing.Point(8, 264)
        Me.udd_ser_dod_izvj.Name = "udd_ser_dod_izvj"
        Me.udd_ser_dod_izvj.Size = New System.Drawing.Size(114, 55)
        Me.udd_ser_dod_izvj.TabIndex = 66
        '
        'udd_ser_info
        '
        Me.udd_ser_info.AccessibleDescription = "6"
        Me.udd_ser_info.Location = New System.Drawing.Point(8, 325)
        Me.udd_ser_info.Name = "udd_ser_info"
        Me.udd_ser_info.Size = New System.Drawing.Size(114, 55)
        Me.udd_ser_info.TabIndex = 67
        '
        'btn_ser_administrators
        '
        Me.btn_ser_administrators.AccessibleDescription = "7"
        Me.btn_ser_administrators.Location = New System.Drawing.Point(8, 386)
        Me.btn_ser_administrators.Name = "btn_ser_administrators"
        Me.btn_ser_administrators.Size = New System.Drawing.Size(114, 55)
        Me.btn_ser_administrators.TabIndex = 68
        '
        'btn_ser_poslovna_godina
        '
        Me.btn_ser_poslovna_godina.AccessibleDescription = "8"
        Me.btn_ser_poslovna_godina.Location = New System.Drawing.Point(8, 447)
        Me.btn_ser_poslovna_godina.Name = "btn_ser_poslovna_godina"
        Me.btn_ser_poslovna_godina.Size = New System.Drawing.Size(114, 55)
        Me.btn_ser_poslovna_godina.TabIndex = 69
        '
        'btn_ser_dnevni_polog
        '
        Me.btn_ser_dnevni_polog.AccessibleDescription = "9"
        Me.btn_ser_dnevni_polog.Location = New System.Drawing.Point(8, 508)
        Me.btn_ser_dnevni_polog.Name = "btn_ser_dnevni_polog"
        Me.btn_ser_dnevni_polog.Size = New System.Drawing.Size(114, 55)
        Me.btn_ser_dnevni_polog.TabIndex = 70
        '
        'btn_manag_otvoreni_racuni
        '
        Me.btn_manag_otvoreni_racuni.AccessibleDescription = "10"
        Me.btn_manag_otvoreni_racuni.Location = New System.Drawing.Point(8, 569)
        Me.btn_manag_otvoreni_racuni.Name = "btn_manag_otvoreni_racuni"
        Me.btn_manag_otvoreni_racuni.Size = New System.Drawing.Size(114, 55)
        Me.btn_manag_otvoreni_racuni.TabIndex = 71
        '
        'GroupBox_Main
        '
        Me.GroupBox_Main.Controls.Add(Me.btn_exit)
        Me.GroupBox_Main.Controls.Add(Me.lbl_ObjectType)
        Me.GroupBox_Main.Controls.Add(Me.lbl_ObjectName)
        Me.GroupBox_Main.Controls.Add(Me.lbl_stat_3)
        Me.GroupBox_Main.Controls.Add(Me.lbl_BUSS_year)
        Me.GroupBox_Main.Controls.Add(Me.lbl_stat_4)
        Me.GroupBox_Main.Controls.Add(Me.lbl_u_sustavu_pdv)
        Me.GroupBox_Main.Controls.Add(Me.lbl_fiskalizacija_settings)
        Me.GroupBox_Main.Controls.Add(Me.lbl_certifikat_settings)
        Me.GroupBox_Main.Controls.Add(Me.lbl_nap_posl_prostor_settings)
        Me.GroupBox_Main.Controls.Add(Me.lbl_nap_uredaj_settings)
        Me.GroupBox_Main.Controls.Add(Me.lbl_nefiskal_racuni_info)
        Me.GroupBox_Main.Controls.Add(Me.lbl_nefiskal_napojnice_info)
        Me.GroupBox_Main.Controls.Add(Me.lbl_nefiskal_eracuni_info)
        Me.GroupBox_Main.Controls.Add(Me.lbl_licence_expire)
        Me.GroupBox_Main.Controls.Add(Me.lbl_BluePOS_server_activity)
        Me.GroupBox_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Main.Location = New System.Drawing.Point(780, 0)
        Me.GroupBox_Main.Name = "GroupBox_Main"
        Me.GroupBox_Main.Size = New System.Drawing.Size(220, 634)
        Me.GroupBox_Main.TabIndex = 72
        '
        'lbl_ObjectType
        '
        Me.lbl_ObjectType.Location = New System.Drawing.Point(8, 20)
        Me.lbl_ObjectType.Name = "lbl_ObjectType"
        Me.lbl_ObjectType.Size = New System.Drawing.Size(204, 18)
        Me.lbl_ObjectType.TabIndex = 73
        '
        'lbl_ObjectName
        '
        Me.lbl_ObjectName.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_ObjectName.Location = New System.Drawing.Point(8, 40)
        Me.lbl_ObjectName.Name = "lbl_ObjectName"
        Me.lbl_ObjectName.Size = New System.Drawing.Size(204, 40)
        Me.lbl_ObjectName.TabIndex = 74
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Location = New System.Drawing.Point(8, 82)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(204, 16)
        Me.lbl_stat_3.TabIndex = 75
        '
        'lbl_BUSS_year
        '
        Me.lbl_BUSS_year.Location = New System.Drawing.Point(8, 100)
        Me.lbl_BUSS_year.Name = "lbl_BUSS_year"
        Me.lbl_BUSS_year.Size = New System.Drawing.Size(204, 18)
        Me.lbl_BUSS_year.TabIndex = 76
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Location = New System.Drawing.Point(8, 120)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(204, 16)
        Me.lbl_stat_4.TabIndex = 77
        '
        'lbl_u_sustavu_pdv
        '
        Me.lbl_u_sustavu_pdv.Location = New System.Drawing.Point(8, 138)
        Me.lbl_u_sustavu_pdv.Name = "lbl_u_sustavu_pdv"
        Me.lbl_u_sustavu_pdv.Size = New System.Drawing.Size(204, 18)
        Me.lbl_u_sustavu_pdv.TabIndex = 78
        '
        'lbl_fiskalizacija_settings
        '
        Me.lbl_fiskalizacija_settings.Location = New System.Drawing.Point(8, 158)
        Me.lbl_fiskalizacija_settings.Name = "lbl_fiskalizacija_settings"
        Me.lbl_fiskalizacija_settings.Size = New System.Drawing.Size(204, 30)
        Me.lbl_fiskalizacija_settings.TabIndex = 79
        '
        'lbl_certifikat_settings
        '
        Me.lbl_certifikat_settings.Location = New System.Drawing.Point(8, 190)
        Me.lbl_certifikat_settings.Name = "lbl_certifikat_settings"
        Me.lbl_certifikat_settings.Size = New System.Drawing.Size(204, 30)
        Me.lbl_certifikat_settings.TabIndex = 80
        '
        'lbl_nap_posl_prostor_settings
        '
        Me.lbl_nap_posl_prostor_settings.Location = New System.Drawing.Point(8, 222)
        Me.lbl_nap_posl_prostor_settings.Name = "lbl_nap_posl_prostor_settings"
        Me.lbl_nap_posl_prostor_settings.Size = New System.Drawing.Size(204, 30)
        Me.lbl_nap_posl_prostor_settings.TabIndex = 81
        '
        'lbl_nap_uredaj_settings
        '
        Me.lbl_nap_uredaj_settings.Location = New System.Drawing.Point(8, 254)
        Me.lbl_nap_uredaj_settings.Name = "lbl_nap_uredaj_settings"
        Me.lbl_nap_uredaj_settings.Size = New System.Drawing.Size(204, 30)
        Me.lbl_nap_uredaj_settings.TabIndex = 82
        '
        'lbl_nefiskal_racuni_info
        '
        Me.lbl_nefiskal_racuni_info.Location = New System.Drawing.Point(8, 286)
        Me.lbl_nefiskal_racuni_info.Name = "lbl_nefiskal_racuni_info"
        Me.lbl_nefiskal_racuni_info.Size = New System.Drawing.Size(204, 30)
        Me.lbl_nefiskal_racuni_info.TabIndex = 83
        '
        'lbl_nefiskal_napojnice_info
        '
        Me.lbl_nefiskal_napojnice_info.Location = New System.Drawing.Point(8, 318)
        Me.lbl_nefiskal_napojnice_info.Name = "lbl_nefiskal_napojnice_info"
        Me.lbl_nefiskal_napojnice_info.Size = New System.Drawing.Size(204, 30)
        Me.lbl_nefiskal_napojnice_info.TabIndex = 84
        '
        'lbl_nefiskal_eracuni_info
        '
        Me.lbl_nefiskal_eracuni_info.Location = New System.Drawing.Point(8, 350)
        Me.lbl_nefiskal_eracuni_info.Name = "lbl_nefiskal_eracuni_info"
        Me.lbl_nefiskal_eracuni_info.Size = New System.Drawing.Size(204, 30)
        Me.lbl_nefiskal_eracuni_info.TabIndex = 85
        '
        'lbl_licence_expire
        '
        Me.lbl_licence_expire.Location = New System.Drawing.Point(8, 382)
        Me.lbl_licence_expire.Name = "lbl_licence_expire"
        Me.lbl_licence_expire.Size = New System.Drawing.Size(204, 40)
        Me.lbl_licence_expire.TabIndex = 86
        '
        'lbl_BluePOS_server_activity
        '
        Me.lbl_BluePOS_server_activity.Location = New System.Drawing.Point(8, 424)
        Me.lbl_BluePOS_server_activity.Name = "lbl_BluePOS_server_activity"
        Me.lbl_BluePOS_server_activity.Size = New System.Drawing.Size(204, 30)
        Me.lbl_BluePOS_server_activity.TabIndex = 87
        '
        'btn_exit
        '
        Me.btn_exit.AccessibleDescription = "btn_exit"
        Me.btn_exit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_exit.Location = New System.Drawing.Point(3, 581)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(214, 50)
        Me.btn_exit.TabIndex = 88
        '
        'Panel_Bottom
        '
        '
        'Panel_Bottom.ClientArea
        '
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.PanelBottom_PleaseWait)
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_time)
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_plavo2)
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_plavo1)
        Me.Panel_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Bottom.Location = New System.Drawing.Point(0, 706)
        Me.Panel_Bottom.Name = "Panel_Bottom"
        Me.Panel_Bottom.Size = New System.Drawing.Size(1012, 50)
        Me.Panel_Bottom.TabIndex = 89
        '
        'lbl_plavo1
        '
        Me.lbl_plavo1.Location = New System.Drawing.Point(6, 4)
        Me.lbl_plavo1.Name = "lbl_plavo1"
        Me.lbl_plavo1.Size = New System.Drawing.Size(280, 20)
        Me.lbl_plavo1.TabIndex = 90
        '
        'lbl_plavo2
        '
        Me.lbl_plavo2.Location = New System.Drawing.Point(6, 26)
        Me.lbl_plavo2.Name = "lbl_plavo2"
        Me.lbl_plavo2.Size = New System.Drawing.Size(280, 20)
        Me.lbl_plavo2.TabIndex = 91
        '
        'lbl_time
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lbl_time.Appearance = Appearance2
        Me.lbl_time.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_time.Location = New System.Drawing.Point(812, 0)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(200, 50)
        Me.lbl_time.TabIndex = 92
        '
        'PanelBottom_PleaseWait
        '
        '
        'PanelBottom_PleaseWait.ClientArea
        '
        Me.PanelBottom_PleaseWait.ClientArea.Controls.Add(Me.lbl_pleaseWait)
        Me.PanelBottom_PleaseWait.ClientArea.Controls.Add(Me.picBox_PleaseWait)
        Me.PanelBottom_PleaseWait.Location = New System.Drawing.Point(306, 0)
        Me.PanelBottom_PleaseWait.Name = "PanelBottom_PleaseWait"
        Me.PanelBottom_PleaseWait.Size = New System.Drawing.Size(400, 50)
        Me.PanelBottom_PleaseWait.TabIndex = 93
        Me.PanelBottom_PleaseWait.Visible = False
        '
        'picBox_PleaseWait
        '
        Me.picBox_PleaseWait.BackColor = System.Drawing.Color.Transparent
        Me.picBox_PleaseWait.Location = New System.Drawing.Point(4, 9)
        Me.picBox_PleaseWait.Name = "picBox_PleaseWait"
        Me.picBox_PleaseWait.Size = New System.Drawing.Size(32, 32)
        Me.picBox_PleaseWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBox_PleaseWait.TabStop = False
        '
        'lbl_pleaseWait
        '
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_pleaseWait.Appearance = Appearance3
        Me.lbl_pleaseWait.Location = New System.Drawing.Point(40, 0)
        Me.lbl_pleaseWait.Name = "lbl_pleaseWait"
        Me.lbl_pleaseWait.Size = New System.Drawing.Size(356, 50)
        Me.lbl_pleaseWait.TabIndex = 94
        '
        'UltraToolbarsManager
        '
        Me.UltraToolbarsManager.DesignerFlags = 1
        Me.UltraToolbarsManager.DockWithinContainer = Me
        Me.UltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.UserControl)
        Me.UltraToolbarsManager.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6})
        UltraToolbar1.Text = "Admin"
        Me.UltraToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool7.SharedPropsInternal.Caption = "Izbornik"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool8, PopupMenuTool9, PopupMenuTool10, PopupMenuTool11, PopupMenuTool12, PopupMenuTool13, PopupMenuTool14})
        PopupMenuTool15.SharedPropsInternal.Caption = "Artikli"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        PopupMenuTool16.SharedPropsInternal.Caption = "Sirovine"
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9})
        PopupMenuTool17.SharedPropsInternal.Caption = "Grupe"
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18})
        PopupMenuTool18.SharedPropsInternal.Caption = "Partneri"
        PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27})
        PopupMenuTool19.SharedPropsInternal.Caption = "Narudžbe"
        PopupMenuTool19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool31, ButtonTool32, ButtonTool33})
        PopupMenuTool20.SharedPropsInternal.Caption = "Lokacije"
        PopupMenuTool20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool37, ButtonTool38})
        PopupMenuTool21.SharedPropsInternal.Caption = "Terase"
        PopupMenuTool21.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool41, ButtonTool42})
        PopupMenuTool22.SharedPropsInternal.Caption = "Izvještaji"
        PopupMenuTool22.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool23, PopupMenuTool24, PopupMenuTool25, PopupMenuTool26, PopupMenuTool27, PopupMenuTool28, PopupMenuTool29, PopupMenuTool30})
        PopupMenuTool31.SharedPropsInternal.Caption = "Dnevni promet"
        PopupMenuTool31.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55})
        PopupMenuTool32.SharedPropsInternal.Caption = "Periodični promet"
        PopupMenuTool32.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77})
        PopupMenuTool33.SharedPropsInternal.Caption = "Dnevno robno"
        PopupMenuTool33.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97})
        PopupMenuTool34.SharedPropsInternal.Caption = "Periodično robno"
        PopupMenuTool34.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ButtonTool114})
        PopupMenuTool35.SharedPropsInternal.Caption = "Specifični izvještaji"
        PopupMenuTool35.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ButtonTool127, ButtonTool128, ButtonTool129})
        PopupMenuTool36.SharedPropsInternal.Caption = "Knj. dnevnih prometa"
        PopupMenuTool36.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool137, ButtonTool138, ButtonTool139, ButtonTool140, ButtonTool141})
        PopupMenuTool37.SharedPropsInternal.Caption = "Napojnice"
        PopupMenuTool37.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool147, ButtonTool148, ButtonTool149, ButtonTool150})
        PopupMenuTool38.SharedPropsInternal.Caption = "Promet i napojnice"
        PopupMenuTool38.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool155, ButtonTool156, ButtonTool157, ButtonTool158})
        PopupMenuTool39.SharedPropsInternal.Caption = "Računi"
        PopupMenuTool39.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool40, PopupMenuTool41})
        PopupMenuTool42.SharedPropsInternal.Caption = "Detaljna lista računa"
        PopupMenuTool42.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool163, ButtonTool164, ButtonTool165, ButtonTool166})
        PopupMenuTool43.SharedPropsInternal.Caption = "Radne liste računa"
        PopupMenuTool43.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool171, ButtonTool172, ButtonTool173})
        PopupMenuTool44.SharedPropsInternal.Caption = "Skladište"
        PopupMenuTool44.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool45, PopupMenuTool46, PopupMenuTool47, PopupMenuTool48, PopupMenuTool49, PopupMenuTool50, PopupMenuTool51, PopupMenuTool52})
        PopupMenuTool53.SharedPropsInternal.Caption = "Primke"
        PopupMenuTool53.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool177, ButtonTool178, ButtonTool179})
        PopupMenuTool54.SharedPropsInternal.Caption = "Otpisi"
        PopupMenuTool54.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool183, ButtonTool184, ButtonTool185})
        PopupMenuTool55.SharedPropsInternal.Caption = "Izdatnice"
        PopupMenuTool55.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool189, ButtonTool190, ButtonTool191})
        PopupMenuTool56.SharedPropsInternal.Caption = "Inventure"
        PopupMenuTool56.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool195, ButtonTool196})
        PopupMenuTool57.SharedPropsInternal.Caption = "Skladišni izvještaji"
        PopupMenuTool57.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool199, ButtonTool200, ButtonTool201, ButtonTool202, ButtonTool203})
        PopupMenuTool58.SharedPropsInternal.Caption = "Skladište Osnovno"
        PopupMenuTool58.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool209, ButtonTool210})
        PopupMenuTool59.SharedPropsInternal.Caption = "Skladište Detaljno"
        PopupMenuTool59.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool213, ButtonTool214})
        PopupMenuTool60.SharedPropsInternal.Caption = "Skladišni alati"
        PopupMenuTool60.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool217, ButtonTool218, ButtonTool219, ButtonTool220, ButtonTool221, ButtonTool222})
        PopupMenuTool61.SharedPropsInternal.Caption = "Uređivanje"
        PopupMenuTool61.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool62, PopupMenuTool63, PopupMenuTool64, PopupMenuTool65, PopupMenuTool66, PopupMenuTool67, PopupMenuTool68, PopupMenuTool69})
        PopupMenuTool70.SharedPropsInternal.Caption = "Uređivanje računa"
        PopupMenuTool70.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool229, ButtonTool230, ButtonTool231})
        PopupMenuTool71.SharedPropsInternal.Caption = "E-Računi"
        PopupMenuTool71.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool235, ButtonTool236, ButtonTool237, ButtonTool238})
        PopupMenuTool72.SharedPropsInternal.Caption = "Fiskalizacija računa"
        PopupMenuTool72.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool243, ButtonTool244, ButtonTool245})
        PopupMenuTool73.SharedPropsInternal.Caption = "Fiskalizacija napojnica"
        PopupMenuTool73.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool249, ButtonTool250})
        PopupMenuTool74.SharedPropsInternal.Caption = "Narudžbe"
        PopupMenuTool74.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool253, ButtonTool254, ButtonTool255, ButtonTool256, ButtonTool257, ButtonTool258})
        PopupMenuTool75.SharedPropsInternal.Caption = "Konzumacije"
        PopupMenuTool75.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool265, ButtonTool266, ButtonTool267, ButtonTool268})
        PopupMenuTool76.SharedPropsInternal.Caption = "Napojnice"
        PopupMenuTool76.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool273})
        PopupMenuTool77.SharedPropsInternal.Caption = "Rezervacije stolova"
        PopupMenuTool77.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool275, ButtonTool276})
        PopupMenuTool78.SharedPropsInternal.Caption = "Alati"
        PopupMenuTool78.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool79, PopupMenuTool80, PopupMenuTool81, PopupMenuTool82, PopupMenuTool83, PopupMenuTool84})
        PopupMenuTool85.SharedPropsInternal.Caption = "Postavke programa"
        PopupMenuTool85.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool86, PopupMenuTool87, PopupMenuTool88, PopupMenuTool89, PopupMenuTool90, PopupMenuTool91, PopupMenuTool92, PopupMenuTool93, PopupMenuTool94})
        PopupMenuTool95.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool279, ButtonTool280, ButtonTool281, ButtonTool282, ButtonTool283, ButtonTool284, ButtonTool285, ButtonTool286})
        PopupMenuTool96.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool295, ButtonTool296})
        PopupMenuTool97.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool299, ButtonTool300, ButtonTool301, ButtonTool302, ButtonTool303})
        PopupMenuTool98.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool309, ButtonTool310, ButtonTool311, ButtonTool312, ButtonTool313, ButtonTool314, ButtonTool315, ButtonTool316, ButtonTool317})
        PopupMenuTool99.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool327, ButtonTool328, ButtonTool329, ButtonTool330, ButtonTool331})
        PopupMenuTool100.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool337, ButtonTool338})
        PopupMenuTool101.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool341, ButtonTool342, ButtonTool343, ButtonTool344})
        PopupMenuTool102.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool349, ButtonTool350, ButtonTool351, ButtonTool352})
        PopupMenuTool103.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool357, ButtonTool358, ButtonTool359, ButtonTool360, ButtonTool361, ButtonTool362, ButtonTool363, ButtonTool364, ButtonTool365, ButtonTool366, ButtonTool367})
        PopupMenuTool104.SharedPropsInternal.Caption = "Eksterni sustavi"
        PopupMenuTool104.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool105, PopupMenuTool106, PopupMenuTool107, PopupMenuTool108, PopupMenuTool109, PopupMenuTool110, PopupMenuTool111})
        PopupMenuTool112.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool379, ButtonTool380, ButtonTool381, ButtonTool382})
        PopupMenuTool113.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool387, ButtonTool388, ButtonTool389, ButtonTool390, PopupMenuTool114})
        PopupMenuTool115.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool395, ButtonTool396, ButtonTool397, ButtonTool398, ButtonTool399})
        PopupMenuTool116.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool405, ButtonTool406})
        PopupMenuTool117.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool409})
        PopupMenuTool118.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool411})
        PopupMenuTool119.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool413, ButtonTool414})
        PopupMenuTool120.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool417, ButtonTool418})
        PopupMenuTool121.SharedPropsInternal.Caption = "Baza podataka"
        PopupMenuTool121.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool421, ButtonTool422, ButtonTool423, ButtonTool424, ButtonTool425, ButtonTool426, PopupMenuTool122})
        PopupMenuTool123.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool433})
        PopupMenuTool124.SharedPropsInternal.Caption = "Auto zadaci"
        PopupMenuTool124.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool434, ButtonTool435, ButtonTool436})
        PopupMenuTool125.SharedPropsInternal.Caption = "Dodatni izvještaji"
        PopupMenuTool125.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool440, ButtonTool441})
        PopupMenuTool126.SharedPropsInternal.Caption = "Info"
        PopupMenuTool126.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool444, ButtonTool445, ButtonTool446, ButtonTool447, ButtonTool448, ButtonTool449, ButtonTool450})
        Me.UltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool7, PopupMenuTool15, ButtonTool4, ButtonTool5, ButtonTool6, PopupMenuTool16, ButtonTool10, ButtonTool11, ButtonTool12, PopupMenuTool17, _
            ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, PopupMenuTool18, ButtonTool28, ButtonTool29, ButtonTool30, _
            PopupMenuTool19, ButtonTool34, ButtonTool35, ButtonTool36, PopupMenuTool20, ButtonTool39, ButtonTool40, PopupMenuTool21, ButtonTool43, ButtonTool44, _
            PopupMenuTool22, PopupMenuTool31, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, _
            ButtonTool64, ButtonTool65, ButtonTool66, PopupMenuTool32, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, _
            ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, PopupMenuTool33, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, _
            ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, PopupMenuTool34, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, _
            ButtonTool119, ButtonTool120, ButtonTool121, ButtonTool122, PopupMenuTool35, ButtonTool130, ButtonTool131, ButtonTool132, ButtonTool133, ButtonTool134, _
            ButtonTool135, ButtonTool136, PopupMenuTool36, ButtonTool142, ButtonTool143, ButtonTool144, ButtonTool145, ButtonTool146, PopupMenuTool37, ButtonTool151, _
            ButtonTool152, ButtonTool153, ButtonTool154, PopupMenuTool38, ButtonTool159, ButtonTool160, ButtonTool161, ButtonTool162, PopupMenuTool39, PopupMenuTool42, _
            ButtonTool167, ButtonTool168, ButtonTool169, ButtonTool170, PopupMenuTool43, ButtonTool174, ButtonTool175, ButtonTool176, PopupMenuTool44, PopupMenuTool53, _
            ButtonTool180, ButtonTool181, ButtonTool182, PopupMenuTool54, ButtonTool186, ButtonTool187, ButtonTool188, PopupMenuTool55, ButtonTool192, ButtonTool193, _
            ButtonTool194, PopupMenuTool56, ButtonTool197, ButtonTool198, PopupMenuTool57, ButtonTool204, ButtonTool205, ButtonTool206, ButtonTool207, ButtonTool208, _
            PopupMenuTool58, ButtonTool211, ButtonTool212, PopupMenuTool59, ButtonTool215, ButtonTool216, PopupMenuTool60, ButtonTool223, ButtonTool224, ButtonTool225, _
            ButtonTool226, ButtonTool227, ButtonTool228, PopupMenuTool61, PopupMenuTool70, ButtonTool232, ButtonTool233, ButtonTool234, PopupMenuTool71, ButtonTool239, _
            ButtonTool240, ButtonTool241, ButtonTool242, PopupMenuTool72, ButtonTool246, ButtonTool247, ButtonTool248, PopupMenuTool73, ButtonTool251, ButtonTool252, _
            PopupMenuTool74, ButtonTool259, ButtonTool260, ButtonTool261, ButtonTool262, ButtonTool263, ButtonTool264, PopupMenuTool75, ButtonTool269, ButtonTool270, _
            ButtonTool271, ButtonTool272, PopupMenuTool76, ButtonTool274, PopupMenuTool77, ButtonTool277, ButtonTool278, PopupMenuTool78, PopupMenuTool85, PopupMenuTool95, _
            ButtonTool287, ButtonTool288, ButtonTool289, ButtonTool290, ButtonTool291, ButtonTool292, ButtonTool293, ButtonTool294, PopupMenuTool96, ButtonTool297, _
            ButtonTool298, PopupMenuTool97, ButtonTool304, ButtonTool305, ButtonTool306, ButtonTool307, ButtonTool308, PopupMenuTool98, ButtonTool318, ButtonTool319, _
            ButtonTool320, ButtonTool321, ButtonTool322, ButtonTool323, ButtonTool324, ButtonTool325, ButtonTool326, PopupMenuTool99, ButtonTool332, ButtonTool333, _
            ButtonTool334, ButtonTool335, ButtonTool336, PopupMenuTool100, ButtonTool339, ButtonTool340, PopupMenuTool101, ButtonTool345, ButtonTool346, ButtonTool347, _
            ButtonTool348, PopupMenuTool102, ButtonTool353, ButtonTool354, ButtonTool355, ButtonTool356, PopupMenuTool103, ButtonTool368, ButtonTool369, ButtonTool370, _
            ButtonTool371, ButtonTool372, ButtonTool373, ButtonTool374, ButtonTool375, ButtonTool376, ButtonTool377, ButtonTool378, PopupMenuTool104, PopupMenuTool112, _
            ButtonTool383, ButtonTool384, ButtonTool385, ButtonTool386, PopupMenuTool113, ButtonTool391, ButtonTool392, ButtonTool393, ButtonTool394, PopupMenuTool115, _
            ButtonTool400, ButtonTool401, ButtonTool402, ButtonTool403, ButtonTool404, PopupMenuTool116, ButtonTool407, ButtonTool408, PopupMenuTool117, ButtonTool410, _
            PopupMenuTool118, ButtonTool412, PopupMenuTool119, ButtonTool415, ButtonTool416, PopupMenuTool120, ButtonTool419, ButtonTool420, PopupMenuTool121, ButtonTool427, _
            ButtonTool428, ButtonTool429, ButtonTool430, ButtonTool431, ButtonTool432, PopupMenuTool123, PopupMenuTool124, ButtonTool437, ButtonTool438, ButtonTool439, _
            PopupMenuTool125, ButtonTool442, ButtonTool443, PopupMenuTool126, ButtonTool451, ButtonTool452, ButtonTool453, ButtonTool454, ButtonTool455, ButtonTool456, _
            ButtonTool457, ButtonTool458})
        '
        '_UserControl_Admin_Toolbars_Dock_Area_Left
        '
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.Name = "_UserControl_Admin_Toolbars_Dock_Area_Left"
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 756)
        Me._UserControl_Admin_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_Admin_Toolbars_Dock_Area_Right
        '
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1012, 0)
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.Name = "_UserControl_Admin_Toolbars_Dock_Area_Right"
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 756)
        Me._UserControl_Admin_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_Admin_Toolbars_Dock_Area_Bottom
        '
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 756)
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.Name = "_UserControl_Admin_Toolbars_Dock_Area_Bottom"
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1012, 0)
        Me._UserControl_Admin_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_Admin_Toolbars_Dock_Area_Top
        '
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.Name = "_UserControl_Admin_Toolbars_Dock_Area_Top"
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1012, 0)
        Me._UserControl_Admin_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left
        '
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.Name = "_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left"
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 756)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right
        '
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1012, 0)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.Name = "_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right"
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 756)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom
        '
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 756)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.Name = "_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom"
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1012, 0)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top
        '
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.Name = "_UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top"
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1012, 0)
        Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager
        '
        'UserControl_ADMINISTRATOR
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.panel_back_1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Controls.Add(Me._UserControl_Admin_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._UserControl_Admin_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._UserControl_Admin_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._UserControl_Admin_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top)
        Me.Name = "UserControl_ADMINISTRATOR"
        Me.Size = New System.Drawing.Size(1012, 756)
        Me.PanelBottom_PleaseWait.ClientArea.ResumeLayout(False)
        Me.PanelBottom_PleaseWait.ResumeLayout(False)
        Me.Panel_Bottom.ClientArea.ResumeLayout(False)
        Me.Panel_Bottom.ResumeLayout(False)
        Me.PanelMain.ClientArea.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.panel_back_1.ClientArea.ResumeLayout(False)
        Me.panel_back_1.ResumeLayout(False)
        Me.GroupBox_OsnovniPodaci.ResumeLayout(False)
        Me.GroupBox_Izvjestaji.ResumeLayout(False)
        Me.GroupBox_Pregledi.ResumeLayout(False)
        Me.GroupBox_Skladiste.ResumeLayout(False)
        Me.GroupBox_Management.ResumeLayout(False)
        Me.GroupBox_Servis.ResumeLayout(False)
        Me.GroupBox_Main.ResumeLayout(False)
        CType(Me.picBox_PleaseWait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
