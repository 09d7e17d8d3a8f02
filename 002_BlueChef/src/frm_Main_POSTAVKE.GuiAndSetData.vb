' Fills the settings form in three steps: captions from shared string variables, styling through
' the shared SET_GUI_FORM_* helpers, and current setting values copied from a cls_POSTAVKE object
' into value labels. The first two work only on the form's own controls, while Set_Data takes
' every value from the object it is given. Each routine runs its whole body inside one Try block.
' On any exception it writes a log entry with its own numeric code and the full exception text,
' then shows the message in a modal error dialog.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Main_POSTAVKE
    Inherits System.Windows.Forms.Form

#Region "Set All Static Strings"

    ''' <summary>
    ''' Sets caption text on the form, on the section headline labels and on the static row labels.
    ''' The numeric label prefixes follow the sections: 1_xx are the single-order rows, 2_xx the
    ''' all-orders rows, 3_xx the work rows and 4_xx the database rows.
    ''' </summary>
    Private Sub SetAllStaticStrings()
        ' All assignments share one Try block, so an exception on one label skips every label
        ' after it; those keep the text they already had.
        Try
            Me.Text = str_CAP_POSTAVKE_PROGRAMA
            '2500xxx - lbl
            lbl_main.Text = str_CAP_POSTAVKE_PROGRAMA
            lbl_stat_PRIKAZ_NARUDZBE.Text = str_CAP_PRIKAZ_NARUDZBE
            lbl_stat_PRIKAZ_STAVKA_NARUDZBE.Text = str_CAP_PRIKAZ_STAVKE_NARUDZBE
            lbl_stat_PRIKAZ_SVIH_NARUDZBI.Text = str_CAP_PRIKAZ_SVIH_NARUDZBI
            lbl_stat_POSTAVKE_RADA.Text = str_CAP_POSTAVKE_RADA
            lbl_stat_BAZA_PODATAKA.Text = str_CAP_BAZA_PODATAKA
            lbl_stat_ZAGLAVLJE_NARUDZBE.Text = str_CAP_ZAGLAVLJE_NARUDZBE
            lbl_stat_STAVKA_NARUDZBE.Text = str_CAP_STAVKA_NARUDZBE
            lbl_stat_1_01.Text = str_PT_FONT
            lbl_stat_1_02.Text = str_PT_NARUDZBA
            lbl_stat_1_03.Text = str_PT_KONOBAR
            lbl_stat_1_04.Text = str_PT_STOL
            lbl_stat_1_05.Text = str_PT_VRIJEME
            lbl_stat_1_06.Text = str_PT_NAZIV_ARTIKLA
            lbl_stat_1_07.Text = str_PT_KOLICINA_ARTIKLA
            lbl_stat_1_08.Text = str_PT_NAPOMENA_ARTIKLA
            lbl_stat_1_09.Text = str_PT_VRIJEME_ISPORUKE
            lbl_stat_1_10.Text = str_PT_BOTUN_DETALJI
            lbl_stat_1_11.Text = str_PT_VISINA_BOTUN_DETALJI
            lbl_stat_1_12.Text = str_PT_LINIJA_IZMEDJU_STAVKI
            lbl_stat_1_13.Text = str_PT_PRIKAZI_SAMO_NEDOVRSENE_STAVKE
            lbl_stat_1_14.Text = str_PT_PRVO_STAVKE_U_CEKANJU
            lbl_stat_2_01.Text = str_PT_BROJ_KOLONA_NA_EKRANU
            lbl_stat_2_02.Text = str_PT_RAZMAK_IZMJEDJU_NARUDZBI
            lbl_stat_2_03.Text = str_PT_JEDNA_NARUDZBA_PO_KOLONI
            lbl_stat_2_04.Text = str_PT_MAX_BROJ_PRIKAZA_NARUDZBI
            lbl_stat_2_05.Text = str_PT_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI
            lbl_stat_2_06.Text = str_PT_SLIDE_INDEX_POMICANJA
            lbl_stat_3_01.Text = str_PT_INTERVAL_AZURIRANJA
            lbl_stat_3_02.Text = str_PT_MJESTO_IZDAVANJA_ID
            lbl_stat_4_01.Text = str_PT_POSLUZITELJ
            lbl_stat_4_02.Text = str_PT_BAZA_POD
            lbl_stat_4_03.Text = str_PT_KORISNIK
            lbl_stat_4_04.Text = str_PT_ZAPORKA

        Catch exception As Exception
            ' The code 1407002 marks this routine in the shared error log, apart from 1407003
            ' (Display_GUI) and 1407004 (Set_Data). exception.ToString adds the type and stack
            ' trace to the message.
            mod_LOG.mod_log_ErrorFileWrite("1407002" & vbCrLf & exception.ToString)
            ' ShowDialog is modal, so the routine does not return until the user closes the error
            ' box.
            Dim frm As New frm_Pub_MESSAGEBOX(exception.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub


#End Region

#Region "Display GUI"

    ''' <summary>
    ''' Applies the common look to every group of controls by handing each control, one call at a
    ''' time, to the helper for its category: containers, section headlines, row captions, value
    ''' labels and buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            SET_GUI_FORM_PANEL_SUB(panel_narudzbe_item)
            SET_GUI_FORM_PANEL_SUB(panel_narudzbe_item_stavka)
            SET_GUI_FORM_PANEL_SUB(panel_narudzbe_sve)
            SET_GUI_FORM_PANEL_SUB(panel_rad)
            SET_GUI_FORM_PANEL_SUB(panel_database)
            SET_GUI_FORM_PANEL_SUB(panel_database)
            SET_GUI_FORM_PANEL_SUB(panel_database)
            ' The form title label gets the same headline style as the section titles.
            SET_GUI_FORM_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_PRIKAZ_NARUDZBE)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_PRIKAZ_STAVKA_NARUDZBE)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_PRIKAZ_SVIH_NARUDZBI)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_POSTAVKE_RADA)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_BAZA_PODATAKA)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_ZAGLAVLJE_NARUDZBE)
            SET_GUI_FORM_LABEL_HEADLINE(lbl_stat_STAVKA_NARUDZBE)
            ' Row caption labels, whose text SetAllStaticStrings sets.
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_01)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_02)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_03)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_04)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_05)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_06)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_07)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_08)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_09)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_10)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_11)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_12)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_13)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_1_14)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_2_01)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_2_02)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_2_03)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_2_04)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_2_05)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_2_06)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_3_01)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_3_02)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_4_01)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_4_02)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_4_03)
            SET_GUI_FORM_LABEL_STATIC(lbl_stat_4_04)
            ' Value labels that Set_Data fills with the current settings, styled apart from the
            ' captions beside them.
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_font)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_narudzba)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_konobar)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_stol)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_vrijeme)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_naziv_artikla)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_kolicina_artikla)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_napomena_artikla)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_vrijeme_isporuke)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_botun_detalji)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_prikazi_samo_nedovrsene)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_visina_botun_detalji)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_linija_izmedju_stavki)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_item_prvo_stavke_u_cekanju)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_all_broj_kolona)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_all_slide_index)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_all_razmak_narudzbi)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_all_jedna_po_koloni)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_all_prikaz_max_br_nar)
            SET_GUI_FORM_LABEL_MAIN(lbl_nar_all_prikaz_samo_nedov_nar)
            SET_GUI_FORM_LABEL_MAIN(lbl_rad_interval_azuriranja)
            SET_GUI_FORM_LABEL_MAIN(lbl_rad_mjesto_izdavanja_ID)
            SET_GUI_FORM_LABEL_MAIN(lbl_baza_host)
            SET_GUI_FORM_LABEL_MAIN(lbl_baza_database)
            SET_GUI_FORM_LABEL_MAIN(lbl_baza_user)
            SET_GUI_FORM_LABEL_MAIN(lbl_baza_password)
            ' One button per setting row. Boolean settings get a _DA/_NE pair instead of a single
            ' button; these are the same five settings that Set_Data shows through
            ' mod_convert_data_BOOLEAN_To_STRING.
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_font)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_narudzba)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_konobar)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_stol)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_vrijeme)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_naziv_artikla)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_kolicina_artikla)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_napomena_artikla)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_vrijeme_isporuke)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_botun_detalji)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_visina_botun_detalji)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_linija_izmedju_stavki_DA)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_linija_izmedju_stavki_NE)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_prvo_stavke_u_cekanju_DA)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_prvo_stavke_u_cekanju_NE)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_prikazi_samo_nedovrsene_DA)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_item_prikazi_samo_nedovrsene_NE)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_broj_kolona)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_razmak_narudzbi)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_jedna_po_koloni_DA)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_jedna_po_koloni_NE)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_slide_index)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_prikaz_max_br_nar)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_prikaz_samo_nedov_nar_DA)
            SET_GUI_FORM_ULTRA_BUTTON(btn_nar_all_prikaz_samo_nedov_nar_NE)
            SET_GUI_FORM_ULTRA_BUTTON(btn_rad_interval_azuriranja)
            SET_GUI_FORM_ULTRA_BUTTON(btn_rad_mjesto_izdavanja_ID)
            SET_GUI_FORM_ULTRA_BUTTON(btn_baza_host)
            SET_GUI_FORM_ULTRA_BUTTON(btn_baza_database)
            SET_GUI_FORM_ULTRA_BUTTON(btn_baza_user)
            SET_GUI_FORM_ULTRA_BUTTON(btn_baza_password)
            ' The database test button has no value label of its own in Set_Data.
            SET_GUI_FORM_ULTRA_BUTTON(btn_baza_test)
            ' The dialog's Cancel and OK buttons get the same style as the setting buttons.
            SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORM_ULTRA_BUTTON(UltraButton_OK)
        Catch exception As Exception
            ' Log code 1407003 identifies a failure while styling controls.
            mod_LOG.mod_log_ErrorFileWrite("1407003" & vbCrLf & exception.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(exception.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub


#End Region

#Region "Set_FORM_Data"

    ''' <summary>
    ''' Copies each field of inObj into its value label as text. Numbers use ToString, booleans go
    ''' through mod_convert_data_BOOLEAN_To_STRING, and strings are assigned as they are. If inObj
    ''' is Nothing, the first property read throws NullReferenceException before any label changes,
    ''' and the Catch logs it and shows the dialog.
    ''' </summary>
    Public Sub Set_Data(ByVal inObj As cls_POSTAVKE)
        Try

            ' The font name is a string and is shown unchanged; the next nine rows are numeric
            ' font sizes shown with ToString.
            lbl_nar_item_font.Text = inObj.Cnfg_NARUDZBA_ITEM_Font_NAME
            lbl_nar_item_narudzba.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_NARUDZBA.ToString
            lbl_nar_item_konobar.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_KONOBAR.ToString
            lbl_nar_item_stol.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_STOL.ToString
            lbl_nar_item_vrijeme.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_VRIJEME.ToString
            lbl_nar_item_naziv_artikla.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAZIV.ToString
            lbl_nar_item_kolicina_artikla.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_KOLICINA.ToString
            lbl_nar_item_napomena_artikla.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAPOMENA.ToString
            lbl_nar_item_vrijeme_isporuke.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_VRIJEME_ISPORUKE.ToString
            lbl_nar_item_botun_detalji.Text = inObj.Cnfg_NARUDZBA_ITEM_FontSize_BTN_DETALJI.ToString
            ' The Boolean goes through the shared converter, so all five yes/no settings on this
            ' form show the same wording.
            lbl_nar_item_prikazi_samo_nedovrsene.Text = mod_convert_data_BOOLEAN_To_STRING(inObj.Cnfg_NARUDZBA_ITEM_Prikaz_SAMO_NEDOVRSENE)
            ' The detail-button height is a number, not a font size, although it sits among the
            ' order-item rows.
            lbl_nar_item_visina_botun_detalji.Text = inObj.Cnfg_NARUDZBA_ITEM_Dimension_BTN_DETALJI_Heigth.ToString
            lbl_nar_item_linija_izmedju_stavki.Text = mod_convert_data_BOOLEAN_To_STRING(inObj.Cnfg_NARUDZBA_ITEM_Is_Ised_ITEM_LINE)
            lbl_nar_item_prvo_stavke_u_cekanju.Text = mod_convert_data_BOOLEAN_To_STRING(inObj.Cnfg_NARUDZBA_ITEM_Prikaz_PRVO_STAVKE_U_CEKANJU)
            ' The all-orders section: column count, spacing, slide index, one-order-per-column
            ' flag, maximum shown count and unfinished-only flag.
            lbl_nar_all_broj_kolona.Text = inObj.Cnfg_NARUDZBA_ALL_BROJ_KOLONA_EKRAN.ToString
            lbl_nar_all_razmak_narudzbi.Text = inObj.Cnfg_NARUDZBA_ALL_RAZMAK.ToString
            lbl_nar_all_slide_index.Text = inObj.Cnfg_NARUDZBA_ALL_SLIDE_INDEX.ToString
            lbl_nar_all_jedna_po_koloni.Text = mod_convert_data_BOOLEAN_To_STRING(inObj.Cnfg_NARUDZBA_All_JEDNA_NARUDZBA_PO_KOLONI)
            lbl_nar_all_prikaz_max_br_nar.Text = inObj.Cnfg_NARUDZBA_All_MAX_BROJ_PRIKAZANIH_NARUDZBI.ToString
            lbl_nar_all_prikaz_samo_nedov_nar.Text = mod_convert_data_BOOLEAN_To_STRING(inObj.Cnfg_NARUDZBA_All_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI)
            ' The update interval and the issuing-place ID are numbers shown with ToString.
            lbl_rad_interval_azuriranja.Text = inObj.Cnfg_RAD_INTERVAL_AZURIRANJA_SEC.ToString
            lbl_rad_mjesto_izdavanja_ID.Text = inObj.Cnfg_RAD_MJESTO_IZDAVANJA_ID.ToString
            ' Host, database name and user are strings shown unchanged.
            lbl_baza_host.Text = inObj.Cnfg_BAZA_HOST
            lbl_baza_database.Text = inObj.Cnfg_BAZA_DATABASE
            lbl_baza_user.Text = inObj.Cnfg_BAZA_USER
            ' The visible label gets only the starred form of the password from
            ' mod_public_Get_STARS_PASSWORD_STRING.
            lbl_baza_password.Text = mod_public_Get_STARS_PASSWORD_STRING(inObj.Cnfg_BAZA_PSWD)
            ' The real password goes into a hidden label, so the form still holds the value while
            ' the screen shows only the masked text.
            lbl_baza_password_hidden.Text = inObj.Cnfg_BAZA_PSWD

        Catch exception As Exception
            ' Log code 1407004 marks a failure while loading values. Labels assigned before the
            ' exception keep their new text.
            mod_LOG.mod_log_ErrorFileWrite("1407004" & vbCrLf & exception.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(exception.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

#End Region

End Class
