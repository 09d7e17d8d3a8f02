' Applies the current skin to the administrator control and lays out its menu columns whenever
' their group boxes change size. Display_GUI takes the control's own colours from ObjSkin_UC, then
' passes each label, panel, picture box, group box, button, dropdown and the toolbar manager to
' the SET_GUI_UC_ULTRA routine that matches its role. The resize handlers refit the fonts of two
' header labels and split the height of two group boxes into equal slots. These handlers share the
' class-level fields CurParentHeigth, CalcButtonHeigth, NrOfButtons, SpaceBetweenButtons,
' StartUpOffset and Button_X_Location. Every method catches any exception and writes it to the
' error log under its own numeric code instead of rethrowing it.
Imports Newtonsoft.Json
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography


Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region " GUI functions admin"

    ''' <summary>
    ''' Sets the control's own BackColor and ForeColor first and then styles each child control. All
    ''' calls sit in one Try block, so an exception in any styling call skips every control after it
    ''' and is logged under code 90101.
    ''' </summary>
    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_UC.Main_Panel_BackColor_1
            Me.ForeColor = ObjSkin_UC.Labels_ForeColor_Main


            SET_GUI_UC_ULTRA_PANEL_MAIN(panel_back_1)


            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_ObjectType)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_ObjectName)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_stat_3)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_stat_4)

            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_BUSS_year)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_u_sustavu_pdv)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_stat_kontrolni_centar)
            ' The licence-expiry label is the only label styled with the error variant. The labels
            ' next to it use either the static or the main variant.
            SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_licence_expire)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_BluePOS_server_activity)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nefiskal_racuni_info)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nefiskal_napojnice_info)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_fiskalizacija_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_certifikat_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nap_uredaj_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nap_posl_prostor_settings)

            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(PictureBox_SUBMAIN)
            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(picbox_logo)

            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(PanelTop)
            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(PanelMain)

            ' The bottom-bar labels use three separate bottom variants: plain, static and
            ' please-wait.
            SET_GUI_UC_ULTRA_LABEL_BOTTOM(lbl_time)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM_STATIC(lbl_plavo1)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM(lbl_plavo2)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM_PLEASE_WAIT(lbl_pleaseWait)

            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_Main)
            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_OsnovniPodaci)
            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_Pregledi)
            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_Izvjestaji)
            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_Skladiste)
            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_Management)
            SET_GUI_UC_ULTRA_GROUPBOX(GroupBox_Servis)

            ' Each menu section mixes buttons and dropdowns. Each control must get the BUTTON or
            ' the DROPDOWN ADMIN_LOST_FOCUS routine that matches its actual control type. The
            ' blocks follow the group boxes in order: basic data, reviews, reports, management,
            ' warehouse and service.
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_exit)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_artikli)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_osn_konobari)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_narudzbe)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_sirovine)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_grupe)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_partneri)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_osn_stolovi)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_terase)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_osn_lokacije)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_osn_nacini_placanja)

            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_svi_racuni)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_dnevna_lista)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_preg_detaljna_lista)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_preg_radni_racuni)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_posebna_lista)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_racuni_za_tvrtke)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_racuni_za_kred_kartice)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_racuni_za_nacin_placanja)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_racuni_za_pojed_tvrtke)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_preg_stornirani_racuni)

            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_fin_dnevno)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_fin_period)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_mat_dnevno)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_mat_period)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_izvj_UdioSirovinaUNormativima)

            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_posebna_izvjesca)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_dnevni_prometi)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_napojnica)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_izvj_prometa_i_napojnica)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_izvj_knjiga_normativa)

            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_rezervacije)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_narudzbe)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_ured_racuni)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_e_racuni)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_fisk_racuni)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_fisk_napojnice)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_manag_ponude)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_manag_nabavni_nalog)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_manag_otvoreni_racuni)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_konzumacije)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_manag_napojnice)

            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_primke)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_otpis)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_izdatnice)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_inventure)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_sklad_Eksterne_Primke)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_izvjestaji)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_stanje_osnovno)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_stanje_detaljno)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_sklad_alati)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_sklad_uvoz_primki)

            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_ser_administrators)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_ser_dnevni_polog)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_ser_podesavanje)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_ser_baza_podataka)
            SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(btn_ser_poslovna_godina)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_ser_info)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_ser_auto_zadaci)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_ser_dod_izvj)
            SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(udd_ser_ext_sustavi)

            ' The toolbar manager and the bottom panel are styled last.
            SET_GUI_UC_ULTRA_TOOLBAR_ADMIN(UltraToolbarsManager)
            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Panel_Bottom)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("90101" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "EVENTS"

    ''' <summary>
    ''' One handler serves both Resize and TextChanged on two labels, because a longer text can need
    ''' a smaller font even when the label keeps its size. The handler branches on the control's
    ''' Name string, so renaming either label in the designer makes it silently do nothing. The type
    ''' label passes 10 as the second argument to mod_public_Update_LabelFont_ToFit, and the name
    ''' label passes 14.
    ''' </summary>
    Private Sub lbl_ALL_Resize(sender As Object, e As EventArgs) Handles lbl_ObjectType.Resize, lbl_ObjectName.Resize, lbl_ObjectType.TextChanged, lbl_ObjectName.TextChanged
        Try
            ' The implicit conversion from Object throws InvalidCastException if the sender is not
            ' an UltraLabel. That exception is caught below and logged under code 10450039300.
            Dim tmp_lbl As Infragistics.Win.Misc.UltraLabel = sender
            Select Case tmp_lbl.Name

                Case "lbl_ObjectType"
                    mod_PUBLIC_FUNCTIONS.mod_public_Update_LabelFont_ToFit(lbl_ObjectType, 10)

                Case "lbl_ObjectName"
                    mod_PUBLIC_FUNCTIONS.mod_public_Update_LabelFont_ToFit(lbl_ObjectName, 14)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10450039300" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Divides the group box's height into NrOfButtons equal slots below StartUpOffset, with
    ''' SpaceBetweenButtons pixels after each slot. For example, with height 420, offset 20, ten
    ''' buttons and spacing 5, the slot height is (400 − 50) / 10 = 35. CInt rounds half to even, so
    ''' a result of 34.5 becomes 34.
    ''' </summary>
    Private Sub GroupBox_OsnovniPodaci_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles GroupBox_OsnovniPodaci.Resize
        Try
            ' CurParentHeigth and CalcButtonHeigth are overwritten by each group box's resize
            ' handler. They hold this box's values only until the next resize event.
            CurParentHeigth = GroupBox_OsnovniPodaci.Height
            CalcButtonHeigth = CInt(((CurParentHeigth - StartUpOffset) - (NrOfButtons * SpaceBetweenButtons)) / NrOfButtons)
            udd_osn_artikli.Height = CalcButtonHeigth
            udd_osn_sirovine.Height = CalcButtonHeigth
            btn_osn_konobari.Height = CalcButtonHeigth
            udd_osn_narudzbe.Height = CalcButtonHeigth
            udd_osn_grupe.Height = CalcButtonHeigth
            udd_osn_partneri.Height = CalcButtonHeigth
            btn_osn_stolovi.Height = CalcButtonHeigth
            udd_osn_terase.Height = CalcButtonHeigth
            udd_osn_lokacije.Height = CalcButtonHeigth
            btn_osn_nacini_placanja.Height = CalcButtonHeigth

            ' Slot k starts at StartUpOffset + k × (CalcButtonHeigth + SpaceBetweenButtons). With
            ' the numbers above, the tops are 20, 60, 100 … 380, and the last control ends at 415.
            ' The ten controls fill slots 0 to 9, so the column fills the box only when
            ' NrOfButtons is 10. The top-to-bottom order comes from these multipliers, not from
            ' the order of the height assignments above. For example, konobari gets its height
            ' third but sits in slot 7.
            udd_osn_artikli.Location = New Point(Button_X_Location, StartUpOffset)
            udd_osn_sirovine.Location = New Point(Button_X_Location, StartUpOffset + CalcButtonHeigth + SpaceBetweenButtons)
            udd_osn_grupe.Location = New Point(Button_X_Location, StartUpOffset + (2 * CalcButtonHeigth) + (2 * SpaceBetweenButtons))
            udd_osn_partneri.Location = New Point(Button_X_Location, StartUpOffset + (3 * CalcButtonHeigth) + (3 * SpaceBetweenButtons))
            udd_osn_narudzbe.Location = New Point(Button_X_Location, StartUpOffset + (4 * CalcButtonHeigth) + (4 * SpaceBetweenButtons))
            udd_osn_lokacije.Location = New Point(Button_X_Location, StartUpOffset + (5 * CalcButtonHeigth) + (5 * SpaceBetweenButtons))
            udd_osn_terase.Location = New Point(Button_X_Location, StartUpOffset + (6 * CalcButtonHeigth) + (6 * SpaceBetweenButtons))
            btn_osn_konobari.Location = New Point(Button_X_Location, StartUpOffset + (7 * CalcButtonHeigth) + (7 * SpaceBetweenButtons))
            btn_osn_stolovi.Location = New Point(Button_X_Location, StartUpOffset + (8 * CalcButtonHeigth) + (8 * SpaceBetweenButtons))
            btn_osn_nacini_placanja.Location = New Point(Button_X_Location, StartUpOffset + (9 * CalcButtonHeigth) + (9 * SpaceBetweenButtons))

        Catch ex As Exception
            ' Any layout exception in this group box is logged under code 90108, and the remaining
            ' positions in the handler are skipped.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("90108" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same slot arithmetic as the basic-data column, applied to the reviews group box.
    ''' Here the visual order from slot 0 to slot 9 matches the order in which the heights are
    ''' assigned.
    ''' </summary>
    Private Sub GroupBox_Pregledi_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles GroupBox_Pregledi.Resize
        Try
            CurParentHeigth = GroupBox_Pregledi.Height
            ' The result is written back to the shared CalcButtonHeigth before the controls are
            ' sized. Both group boxes therefore use the same StartUpOffset, NrOfButtons and
            ' SpaceBetweenButtons, and differ only in their own height.
            CalcButtonHeigth = CInt(((CurParentHeigth - StartUpOffset) - (NrOfButtons * SpaceBetweenButtons)) / NrOfButtons)
            btn_preg_svi_racuni.Height = CalcButtonHeigth
            btn_preg_dnevna_lista.Height = CalcButtonHeigth
            udd_preg_detaljna_lista.Height = CalcButtonHeigth
            udd_preg_radni_racuni.Height = CalcButtonHeigth
            btn_preg_posebna_lista.Height = CalcButtonHeigth
            btn_preg_racuni_za_tvrtke.Height = CalcButtonHeigth
            btn_preg_racuni_za_kred_kartice.Height = CalcButtonHeigth
            btn_preg_racuni_za_nacin_placanja.Height = CalcButtonHeigth
            btn_preg_racuni_za_pojed_tvrtke.Height = CalcButtonHeigth
            btn_preg_stornirani_racuni.Height = CalcButtonHeigth

            ' Every control is placed at the same Button_X_Location, so only the vertical
            ' positions change on resize. Widths are left as they were.
            btn_preg_svi_racuni.Location = New Point(Button_X_Location, StartUpOffset)
            btn_preg_dnevna_lista.Location = New Point(Button_X_Location, StartUpOffset + CalcButtonHeigth + SpaceBetweenButtons)
            udd_preg_detaljna_lista.Location = New Point(Button_X_Location, StartUpOffset + (2 * CalcButtonHeigth) + (2 * SpaceBetweenButtons))
            udd_preg_radni_racuni.Location = New Point(Button_X_Location, StartUpOffset + (3 * CalcButtonHeigth) + (3 * SpaceBetweenButtons))
            btn_preg_posebna_lista.Location = New Point(Button_X_Location, StartUpOffset + (4 * CalcButtonHeigth) + (4 * SpaceBetweenButtons))
            btn_preg_racuni_za_tvrtke.Location = New Point(Button_X_Location, StartUpOffset + (5 * CalcButtonHeigth) + (5 * SpaceBetweenButtons))
            btn_preg_racuni_za_kred_kartice.Location = New Point(Button_X_Location, StartUpOffset + (6 * CalcButtonHeigth) + (6 * SpaceBetweenButtons))
            btn_preg_racuni_za_nacin_placanja.Location = New Point(Button_X_Location, StartUpOffset + (7 * CalcButtonHeigth) + (7 * SpaceBetweenButtons))
            btn_preg_racuni_za_pojed_tvrtke.Location = New Point(Button_X_Location, StartUpOffset + (8 * CalcButtonHeigth) + (8 * SpaceBetweenButtons))
            btn_preg_stornirani_racuni.Location = New Point(Button_X_Location, StartUpOffset + (9 * CalcButtonHeigth) + (9 * SpaceBetweenButtons))
        Catch ex As Exception
            ' Layout exceptions in the reviews column are logged under code 90109.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("90109" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
