Partial Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMain As System.Windows.Forms.GroupBox
    Friend WithEvents UltraButton_Select_Speed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Type As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_Interface As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_sucelje As System.Windows.Forms.TextBox
    Friend WithEvents txt_tip As System.Windows.Forms.TextBox
    Friend WithEvents txt_port_speed As System.Windows.Forms.TextBox
    Friend WithEvents txt_kodna_stranica As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents txt_kasnjenje_tiska As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_printer_description As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents txt_port_nr As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_pisac_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Print As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_MjIzdavanja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_mjesto_izdavanja_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_mjesto_izdavanja_ID As System.Windows.Forms.Label
    Friend WithEvents btn_SpecCharCorrection_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_SpecCharCorrection_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_SpecCharCorrection As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents txt_BrojPraznihLinija As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label
    Friend WithEvents panel_old_printer As System.Windows.Forms.Panel
    Friend WithEvents panel_windows_printer As System.Windows.Forms.Panel
    Friend WithEvents txt_size_font_bold_2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_16 As System.Windows.Forms.Label
End Class
