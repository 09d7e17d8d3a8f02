Partial Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents udd_osn_narudzbe As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_osn_lokacije As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btn_osn_nacini_placanja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents udd_ser_info As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_preg_radni_racuni As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_preg_detaljna_lista As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_manag_rezervacije As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents panel_back_1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents picbox_logo As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents GroupBox_OsnovniPodaci As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelMain As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_BluePOS_server_activity As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_licence_expire As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_stat_kontrolni_centar As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox_SUBMAIN As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents GroupBox_Servis As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBox_Management As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBox_Skladiste As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBox_Izvjestaji As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBox_Pregledi As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBox_Main As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_nap_posl_prostor_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nap_uredaj_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_BUSS_year As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_ObjectName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nefiskal_racuni_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_stat_3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_ObjectType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_certifikat_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_fiskalizacija_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel_Bottom As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_plavo1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_plavo2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_time As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelBottom_PleaseWait As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_pleaseWait As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents picBox_PleaseWait As System.Windows.Forms.PictureBox
End Class
