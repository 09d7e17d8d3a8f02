Partial Class frm_Osnovno_SIROVINE_Item
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_Stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_group As System.Windows.Forms.Label
    Friend WithEvents txt_group As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_PHO As System.Windows.Forms.Label
    Friend WithEvents txt_naziv As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_naziv As System.Windows.Forms.Label
    Friend WithEvents txt_JMJ As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_JMJ As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_minKolicina As System.Windows.Forms.Label
    Friend WithEvents txt_minKolicina As System.Windows.Forms.TextBox
    Friend WithEvents lab_F_options2 As System.Windows.Forms.Label
    Friend WithEvents txt_PHO As System.Windows.Forms.TextBox
    Friend WithEvents lbl_group_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_PHO_ID As System.Windows.Forms.Label
    Friend WithEvents lab_F_options1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_GrupaSirovina_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_GrupaSirovina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Kategorija As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_JMJ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Stat7 As System.Windows.Forms.Label
    Friend WithEvents txt_povratna_naknada As System.Windows.Forms.TextBox
    Friend WithEvents lbl_povratna_naknada As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat8 As System.Windows.Forms.Label
    Friend WithEvents txt_dozvoljen_otpis As System.Windows.Forms.TextBox
    Friend WithEvents lbl_dozvoljen_otpis As System.Windows.Forms.Label
    Friend WithEvents txt_aktivan As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_aktivan_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_aktivan_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_aktivan As System.Windows.Forms.Label
    Friend WithEvents txt_sifra As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat10 As System.Windows.Forms.Label
    Friend WithEvents lbl_sifra As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_GrupaPDV_Clear As Infragistics.Win.Misc.UltraButton
End Class
