Partial Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

#Region "Izvještaj o prometu po konobarima i vrsti plaćanja"

#Region "Izvještaji - PROMET"

#Region "UI"

    Friend WithEvents rtxt_osnovno As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel_Graph_promet As System.Windows.Forms.Panel
    Private WithEvents ultraChart_promet_po_konobarima As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraChart_promet_po_placanjima As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lbl_stanje_gotovine As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_dnevni_polog As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_PROMET As System.Windows.Forms.Label
    Friend WithEvents lbl_pnp As System.Windows.Forms.Label
    Friend WithEvents lbl_pdv As System.Windows.Forms.Label
    Friend WithEvents lbl_osnovica As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_zavrsni_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_pocetni_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_broj_racuna As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_graf_type As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
#End Region


#End Region

#Region "Izvještaj o prometu detaljno"

    Friend WithEvents rtxt_detaljno As System.Windows.Forms.RichTextBox
    Friend WithEvents panel_container As System.Windows.Forms.Panel
    Friend WithEvents panel_promet As System.Windows.Forms.Panel
    Friend WithEvents lbl_main_IZVJESTAJ_PROMETA As System.Windows.Forms.Label

#End Region

#Region "Izvještaj o prometu i napojnici"

    Friend WithEvents panel_promet_i_napojnice As System.Windows.Forms.Panel
    Friend WithEvents lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA As System.Windows.Forms.Label
    Friend WithEvents rtxt_napojnice_promet_osnovno As System.Windows.Forms.RichTextBox
    Friend WithEvents rtxt_napojnice_promet_detaljno As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel_Graph_promet_i_napojnice As System.Windows.Forms.Panel
    Private WithEvents ultraChart_promet_i_napojnice_po_konobarima As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraChart_promet_i_napojnice_po_placanjima As Infragistics.Win.UltraWinChart.UltraChart

#End Region

#Region "Izvještaj o konzumaciji napojnica"

    Friend WithEvents panel_napojnice As System.Windows.Forms.Panel
    Friend WithEvents lbl_main_IZVJESTAJ_NAPOJNICA As System.Windows.Forms.Label
    Friend WithEvents rtxt_napojnice_osnovno As System.Windows.Forms.RichTextBox
    Friend WithEvents rtxt_napojnice_detaljno As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel_Graph_napojnice As System.Windows.Forms.Panel
    Private WithEvents ultraChart_napojnice_po_konobarima As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraChart_napojnice_po_placanjima As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents btn_prikaz_prometa As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_prikaz_napojnica As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_prikaz_prometa_i_napojnica As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_uk_PROMET_I_NAPOJNICE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_NAPOJNICE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label

#End Region

#End Region

End Class
