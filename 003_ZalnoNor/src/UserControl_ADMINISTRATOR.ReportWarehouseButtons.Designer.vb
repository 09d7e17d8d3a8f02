Partial Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents udd_osn_grupe As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_mat_period As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_mat_dnevno As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_fin_period As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_fin_dnevno As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_posebna_izvjesca As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btn_izvj_knjiga_normativa As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_sklad_otpis As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_sklad_izdatnice As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_sklad_primke As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btn_sklad_uvoz_primki As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_ser_baza_podataka As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_ser_podesavanje As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_osn_partneri As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btn_exit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_osn_terase As Infragistics.Win.Misc.UltraDropDownButton
End Class
