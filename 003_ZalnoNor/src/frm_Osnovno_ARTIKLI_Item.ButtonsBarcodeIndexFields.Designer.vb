Partial Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_AutoNormativ As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_MjestoIzdavanja_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_MjestoIzdavanja_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_PDV_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_PDV_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_PNP_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_PNP_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_Artikala_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_Artikala_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Grupa_Pica_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Vrsta_Artikala_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat14 As System.Windows.Forms.Label
    Friend WithEvents lbl_barcode As System.Windows.Forms.Label
    Friend WithEvents txt_barcode As System.Windows.Forms.TextBox
    Friend WithEvents txt_artikal_aktivan As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_artikal_aktivan_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_artikal_aktivan_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat13 As System.Windows.Forms.Label
    Friend WithEvents lbl_artikal_aktivan As System.Windows.Forms.Label
    Friend WithEvents lbl_stat15 As System.Windows.Forms.Label
    Friend WithEvents txt_opis As System.Windows.Forms.TextBox
    Friend WithEvents lbl_opis As System.Windows.Forms.Label
    Friend WithEvents Barcode_RacunNr As TechnoRiver.BarcodeDeveloper.BarcodeControl
    Friend WithEvents picbox_barcode_empty As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_index_color_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_index_color_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_index_color As System.Windows.Forms.TextBox
    Friend WithEvents lbl_index_color As System.Windows.Forms.Label
    Friend WithEvents lbl_stat18 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_index_size_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_index_size As System.Windows.Forms.TextBox
    Friend WithEvents lbl_index_size As System.Windows.Forms.Label
    Friend WithEvents lbl_stat19 As System.Windows.Forms.Label
    Friend WithEvents lbl_index_color_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_index_size_nr As System.Windows.Forms.Label
End Class
