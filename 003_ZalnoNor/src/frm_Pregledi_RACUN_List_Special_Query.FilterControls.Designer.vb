Partial Class frm_Pregledi_RACUN_List_Special_Query
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_stat3_time As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2_time As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_nacin_placanja As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_tvrtka As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1_narucitelj As System.Windows.Forms.Label
    Friend WithEvents lbl_tvrtka_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_narucitelj_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_nacin_placanja_ID As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Date_Start As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum_START As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraButton_Date_End As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum_END As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents txt_konobar As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Konobar_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Konobar_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Placanje_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Placanje_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_placanje As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Osoba_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Osoba_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_osoba As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Tvrtka_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tvrtka_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_tvrtka As System.Windows.Forms.TextBox
    Friend WithEvents UltraCalendarInfoMain_START As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraCalendarInfoMain_END As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraButton_Stol_CLEAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Stol_SELECT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_stol As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stol_ID As System.Windows.Forms.Label
End Class
