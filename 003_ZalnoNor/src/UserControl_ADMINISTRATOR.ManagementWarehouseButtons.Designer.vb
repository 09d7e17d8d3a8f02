Partial Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents btn_ser_administrators As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_izvj_dnevni_prometi As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btn_izvj_UdioSirovinaUNormativima As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_sklad_stanje_detaljno As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_sklad_stanje_osnovno As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_manag_fisk_racuni As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btn_manag_nabavni_nalog As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_manag_ponude As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_manag_konzumacije As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_manag_narudzbe As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents lbl_u_sustavu_pdv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_stat_4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btn_sklad_Eksterne_Primke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_sklad_izvjestaji As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_osn_sirovine As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_sklad_inventure As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_manag_ured_racuni As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_ser_ext_sustavi As Infragistics.Win.Misc.UltraDropDownButton
End Class
