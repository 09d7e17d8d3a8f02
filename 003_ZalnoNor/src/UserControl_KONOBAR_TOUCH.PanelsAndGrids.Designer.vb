Partial Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents panel_SUB_VIEW_2_BUTTONS_REST As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_VIEW_2_TOUCH_ARTIKLI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_VIEW_2_BUTTONS_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_VIEW_2_GRID_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_SRC_BUTTONS_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panelultra_SRC_TOTAL_LABELS As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents panel_SRC_GRID_MAIN_FULL As System.Windows.Forms.Panel
    Friend WithEvents panel_SRC_BUTTONS_REST_A_1 As System.Windows.Forms.Panel
    Friend WithEvents btn_list_KOL_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_KOL_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_KOL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_DOWN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_UP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_SRC_BUTTONS_REST_B_2 As System.Windows.Forms.Panel
    Friend WithEvents btn_list_CIJENA_STAVKE_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_UNOS_SIFRE_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_UNOS_ARTIKLA_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_POPUST_NA_STAVKU_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_BRISI_SVE_STAVKE_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_BRISI_STAVKU_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_NAPOMENA_NARUDZBA_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_SRC_BUTTONS_REST_B_1 As System.Windows.Forms.Panel
    Friend WithEvents btn_list_KOL_PLUS_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_KOL_MINUS_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_KOL_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_DOWN_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_list_UP_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_SRC_BUTTONS_REST_B_FULL As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main_VIEW_1_B As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents panel_SUB_VIEW_2_TOTAL_LABELS As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_VIEW_1_BUTTONS_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_MAIN_VIEW_2 As System.Windows.Forms.Panel
    Friend WithEvents panel_MAIN_VIEW_1 As System.Windows.Forms.Panel
    Friend WithEvents panel_MAIN_TOUCH_ARTIKLI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_ARTIKLI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_TOUCH_GRUPE As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main_VIEW_2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid_Main_VIEW_1_A As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_nefiskal_napojnice_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btn_main_CUSTOM_4 As Infragistics.Win.Misc.UltraButton

End Class
