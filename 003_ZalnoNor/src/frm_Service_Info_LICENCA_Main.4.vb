' The partial form class controls the look and layout of a licence-information screen. It applies
' shared skin styles to its labels, text boxes, calendar combos and buttons. It swaps editable
' text boxes for read-only labels, and shows or hides the licence start and end date controls
' based on the licence type and the current dialog mode. SetView_READONLY stores the read-only
' mode in enum_FormMode, and TipLicence_Set_Visible_Based_Of_Params reads that field, so the mode
' should be set before the date controls are laid out. Each method catches its own exceptions and
' writes them to the error log with a fixed numeric tag, so a failure skips the method's remaining
' steps without reaching the caller.
Imports BluePOS.frm_dialog_NUMERIC_KEYBOARD
Imports BluePOS.mod_SECURITY
Imports BluePOS.mod_STARTUP
Imports System
Imports LorviLor.Crypto

Partial Public Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form


    '######################### GUI FUNCTIONS ###################################################
    '##############################################################################################

    Public Sub TipLicence_Set_Visible_Based_Of_Params()
        ' The licence type is read back from the text of a hidden-or-shown label rather than from
        ' a stored field, so the label must already hold the type number when this runs.
        Try
            ' The text is trimmed before conversion, so " 2 " becomes 2. A value other than 0, 1,
            ' 2 or 3 matches no Case, and every control keeps whatever visibility it had before.
            Select Case (mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(lbl_licenca_type_int.Text.Trim))
                ' Types 0 and 1 have no start or end date to show. Both caption labels, both date
                ' labels and both calendar combos are hidden, whatever the form mode.
                Case 0
                    lbl_stat_7_1.Visible = False
                    lbl_stat_7_2.Visible = False
                    lbl_licenca_start.Visible = False
                    lbl_licenca_end.Visible = False
                    UltraCalCombo_Datum_Lic_START.Visible = False
                    UltraCalCombo_Datum_Lic_END.Visible = False
                Case 1
                    lbl_stat_7_1.Visible = False
                    lbl_stat_7_2.Visible = False
                    lbl_licenca_start.Visible = False
                    lbl_licenca_end.Visible = False
                    UltraCalCombo_Datum_Lic_START.Visible = False
                    UltraCalCombo_Datum_Lic_END.Visible = False
                ' For type 2 the date row is shown in every handled mode, and the mode chooses the
                ' control. In VIEW_EDIT the calendar combos are shown and the plain date labels
                ' hidden. In VIEW_READONLY it is the other way round. For example, type text "2"
                ' with enum_FormMode = VIEW_READONLY leaves lbl_licenca_start and lbl_licenca_end
                ' visible and both combos hidden.
                Case 2
                    ' Only VIEW_EDIT and VIEW_READONLY are handled. Any other value of
                    ' enum_FormMode leaves the six date controls unchanged for this type.
                    Select Case (enum_FormMode)
                        Case mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT
                            lbl_stat_7_1.Visible = True
                            lbl_stat_7_2.Visible = True
                            lbl_licenca_start.Visible = False
                            lbl_licenca_end.Visible = False
                            UltraCalCombo_Datum_Lic_START.Visible = True
                            UltraCalCombo_Datum_Lic_END.Visible = True
                        Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY
                            lbl_stat_7_1.Visible = True
                            lbl_stat_7_2.Visible = True
                            lbl_licenca_start.Visible = True
                            lbl_licenca_end.Visible = True
                            UltraCalCombo_Datum_Lic_START.Visible = False
                            UltraCalCombo_Datum_Lic_END.Visible = False
                    End Select
                ' Type 3 repeats the type 2 rules exactly, so a change to one branch has to be
                ' copied into the other to keep them matching.
                Case 3
                    Select Case (enum_FormMode)
                        Case mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT
                            lbl_stat_7_1.Visible = True
                            lbl_stat_7_2.Visible = True
                            lbl_licenca_start.Visible = False
                            lbl_licenca_end.Visible = False
                            UltraCalCombo_Datum_Lic_START.Visible = True
                            UltraCalCombo_Datum_Lic_END.Visible = True
                        Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY
                            lbl_stat_7_1.Visible = True
                            lbl_stat_7_2.Visible = True
                            lbl_licenca_start.Visible = True
                            lbl_licenca_end.Visible = True
                            UltraCalCombo_Datum_Lic_START.Visible = False
                            UltraCalCombo_Datum_Lic_END.Visible = False
                    End Select
            End Select

        Catch ex As Exception
            ' The numeric prefix makes this method's failures identifiable in the shared error log
            ' file.
            mod_log_ErrorFileWrite("56337642" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles every control on the form through mod_GUI_MAIN helpers. It only changes appearance,
    ''' not visibility or content, so it can be called before or after the view-mode methods.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            ' The form background comes from the current skin object, so it follows whichever skin
            ' ObjSkin_FORMS holds at call time.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Section heading labels get the STATIC style. lbl_stat_main_6 is not in this list, so
            ' any such label keeps its designer appearance.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_main_10)

            ' Field caption labels get the STATIC2 style. The numbering has gaps in each group,
            ' and only the labels listed here are restyled.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1_6)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_10)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_11)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2_12)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3_8)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_4_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_4_9)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_4_10)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_4_11)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_10_1)

            ' lbl_stat_7_1 and lbl_stat_7_2 are the captions that
            ' TipLicence_Set_Visible_Based_Of_Params shows or hides with the licence dates. They
            ' are styled here whether or not they are currently visible.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_7_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_7_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_8_5)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_9_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_9_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_9_3)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_11_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_11_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_11_3)

            ' Labels that display values get the MAIN style. These are the read-only counterparts
            ' of the text boxes swapped in by SetView_READONLY, so both views of a field share the
            ' skin.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_licenca_type)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_licenca_start)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_licenca_end)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_tip_objekta)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_objekta)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_objekta_naziv)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_objekta_broj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_postanski_broj_objekta)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_mjesto_objekta)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_tvrtke)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_tvrtke_naziv)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_adresa_tvrtke_broj)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_postanski_broj_tvrtke)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_mjesto_tvrtke)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_vlasnik)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_oib)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_IBAN)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_tel)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_fax)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_kontakt_osoba)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_kontakt_mob)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_kontakt_email)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_admin_name)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_admin_oib)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_lic_ID)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_main_hardware_ID)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_calc_hardware_ID)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_datum_registracije)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_program_type)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_korisnik_type)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_program_status)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_activation_code)
            ' The function-key hint label has its own style. SetView_READONLY later fills or
            ' clears its text depending on program type.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)


            ' Editable text boxes get their resting (lost-focus) style here. The lost-focus name
            ' suggests a separate focused style may be applied elsewhere when a box is entered.
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_stolovi)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_narudzba)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_skladiste)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_android)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_korisnik_type)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_licenca_type)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_program_type)


            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tip_objekta)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv_objekta)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_adresa_objekta_naziv)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_adresa_objekta_broj)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_postanski_broj_objekta)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mjesto_objekta)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv_tvrtke)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_adresa_tvrtke_naziv)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_adresa_tvrtke_broj)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_postanski_broj_tvrtke)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mjesto_tvrtke)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_vlasnik)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oib)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_IBAN)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tel)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_fax)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kontakt_osoba)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kontakt_mob)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kontakt_email)
            ' txt_add_demo_licenca and txt_napomena are styled like the other inputs, although
            ' SetView_READONLY hides both.
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_add_demo_licenca)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)

            ' Both licence date combos are styled even when the licence type hides them, so they
            ' look right if a later type or mode change shows them.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_Lic_START)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_Lic_END)

            ' The calendar look object is styled separately from the combos that use it.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            ' All eight buttons are styled regardless of which ones the current view shows.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TestData)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OnlineReg)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)

        Catch ex As Exception
            ' Logged with this method's own tag, so a styling failure can be told apart from a
            ' view-switch failure in the log.
            mod_log_ErrorFileWrite("56007605" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "FORM VIEW OPTIONS"

    ''' <summary>
    ''' Switches the form into read-only display. Each editable text box is hidden and its label
    ''' counterpart shown, and the button row is chosen by program type. It does not touch the
    ''' licence date controls; TipLicence_Set_Visible_Based_Of_Params handles those from the mode
    ''' stored here.
    ''' </summary>
    Private Sub SetView_READONLY()
        Try

            ' The mode is recorded before any control changes, so the field already says
            ' VIEW_READONLY even if a later step throws and the catch block ends the method early.
            enum_FormMode = Enum_DialogMode.VIEW_READONLY

            ' Each field comes as a txt_/lbl_ pair, and exactly one of the two is made visible, so
            ' the same screen position shows either an input or a value.
            txt_program_type.Visible = False
            lbl_program_type.Visible = True

            txt_korisnik_type.Visible = False
            lbl_korisnik_type.Visible = True

            txt_licenca_type.Visible = False
            lbl_licenca_type.Visible = True
            ' The demo-licence pair follows the same swap, with the label shown and the input
            ' hidden.
            lbl_add_demo_licenca.Visible = True
            txt_add_demo_licenca.Visible = False

            txt_stolovi.Visible = False
            lbl_stolovi.Visible = True

            txt_narudzba.Visible = False
            lbl_narudzba.Visible = True

            ' lbl_admin_oib is only made visible here; no text box is hidden alongside it in this
            ' method.
            lbl_admin_oib.Visible = True

            txt_skladiste.Visible = False
            lbl_skladiste.Visible = True

            txt_android.Visible = False
            lbl_android.Visible = True

            txt_tip_objekta.Visible = False
            lbl_tip_objekta.Visible = True

            txt_naziv_objekta.Visible = False
            lbl_naziv_objekta.Visible = True
            txt_adresa_objekta_naziv.Visible = False
            lbl_adresa_objekta_naziv.Visible = True
            txt_adresa_objekta_broj.Visible = False
            lbl_adresa_objekta_broj.Visible = True
            txt_postanski_broj_objekta.Visible = False
            lbl_postanski_broj_objekta.Visible = True
            txt_mjesto_objekta.Visible = False
            lbl_mjesto_objekta.Visible = True

            txt_naziv_tvrtke.Visible = False
            lbl_naziv_tvrtke.Visible = True
            txt_adresa_tvrtke_naziv.Visible = False
            lbl_adresa_tvrtke_naziv.Visible = True
            txt_adresa_tvrtke_broj.Visible = False
            lbl_adresa_tvrtke_broj.Visible = True
            txt_postanski_broj_tvrtke.Visible = False
            lbl_postanski_broj_tvrtke.Visible = True
            txt_mjesto_tvrtke.Visible = False
            lbl_mjesto_tvrtke.Visible = True

            txt_vlasnik.Visible = False
            lbl_vlasnik.Visible = True
            txt_oib.Visible = False
            lbl_oib.Visible = True
            txt_IBAN.Visible = False
            lbl_IBAN.Visible = True
            txt_tel.Visible = False
            lbl_tel.Visible = True
            txt_fax.Visible = False
            lbl_fax.Visible = True
            txt_kontakt_osoba.Visible = False
            lbl_kontakt_osoba.Visible = True
            txt_kontakt_mob.Visible = False
            lbl_kontakt_mob.Visible = True
            txt_kontakt_email.Visible = False
            lbl_kontakt_email.Visible = True

            ' The note caption and its text box are both hidden, and no label replaces them, so
            ' the note is not displayed at all in read-only view.
            lbl_stat_8_5.Visible = False
            txt_napomena.Visible = False


            ' On the PC program type every button is hidden, and the hint label shows the
            ' read-only function-key text from mod_LANGUAGE. Actions on that type are expected
            ' through keys rather than on-screen buttons.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Tisak.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_OnlineReg.Visible = False
                UltraButton_TestData.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lab_F_options.Visible = True
                lab_F_options.Text = mod_LANGUAGE.frm_lic_Foption_READONLY

            Else
                ' On any other program type, only the print, edit and cancel buttons appear.
                ' Online registration, test data, keyboard and the up/down buttons stay hidden.
                ' The hint label is hidden and its text emptied, so no stale function-key text
                ' remains.
                UltraButton_Tisak.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_OnlineReg.Visible = False
                UltraButton_TestData.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lab_F_options.Visible = False
                lab_F_options.Text = ""


            End If
            ' Called last, so any visibility it sets for the object-detail controls overrides what
            ' this method set for the same controls above.
            Detalji_Objekta_Set_Visible_Based_Of_Program_User()

        Catch ex As Exception
            ' A failure here is logged under this tag. Steps after the failing line are skipped,
            ' including the program-user visibility call.
            mod_log_ErrorFileWrite("56007609" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


End Class
