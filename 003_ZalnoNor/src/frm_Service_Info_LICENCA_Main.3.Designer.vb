Partial Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_naziv_objekta As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main_hardware_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4_10 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_admin_oib As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_TestData As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OnlineReg As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_skladiste As System.Windows.Forms.TextBox
    Friend WithEvents lbl_skladiste As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3_7 As System.Windows.Forms.Label
    Friend WithEvents txt_android As System.Windows.Forms.TextBox
    Friend WithEvents lbl_android As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3_8 As System.Windows.Forms.Label
    Friend WithEvents txt_IBAN As System.Windows.Forms.TextBox
    Friend WithEvents lbl_IBAN As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2_10 As System.Windows.Forms.Label
    Friend WithEvents txt_add_demo_licenca As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_10_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_add_demo_licenca As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_admin_name As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8_5 As System.Windows.Forms.Label
    Friend WithEvents txt_napomena As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Izmjena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_9_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_lic_ID As System.Windows.Forms.Label
    Friend WithEvents txt_adresa_objekta_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_1_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_adresa_objekta_broj As System.Windows.Forms.Label
    Friend WithEvents txt_mjesto_objekta As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_1_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_objekta As System.Windows.Forms.Label
    Friend WithEvents txt_mjesto_tvrtke As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_2_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_tvrtke As System.Windows.Forms.Label
    Friend WithEvents txt_adresa_tvrtke_broj As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_2_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_adresa_tvrtke_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_program_type As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_korisnik_type As System.Windows.Forms.Label
    Friend WithEvents txt_kontakt_osoba As System.Windows.Forms.TextBox
    Friend WithEvents lbl_kontakt_osoba As System.Windows.Forms.Label

End Class
