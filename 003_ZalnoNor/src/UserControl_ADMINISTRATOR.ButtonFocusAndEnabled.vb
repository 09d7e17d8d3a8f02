' Sets how the administrator control's menu buttons and drop-down buttons take focus and whether
' they are enabled, based on the licensed program type. SetAllButtons_ACCEPT_FOCUS switches
' AcceptsFocus on for the whole menu set when the type is PC, and off for every other type. The
' two private helpers record a disabled state by putting "NO" in AccessibleName. They set Enabled
' to False only when the type is not PC, then call the matching lost-focus styling routine for
' that button. Each method catches its own exceptions and logs them with a distinct numeric code
' instead of passing them on.
Imports Infragistics.Win.Misc

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl


#Region "SET GUI BUTTONS ACCEPT FOCUS LIST"

    ''' <summary>
    ''' Applies one AcceptsFocus value to every menu control, chosen only by the licensed program
    ''' type and not by any per-button state, so it can be called again at any time to bring all
    ''' buttons back in line.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        ' Any exception, such as a control that has not been created yet, stops the remaining
        ' assignments. Controls later in the list then keep their previous AcceptsFocus value, and
        ' the error is only logged.
        Try
            'ladjenje i misanje (FOCUS)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' Under the PC program type, every menu control accepts focus, which allows
                ' keyboard navigation between them.
                btn_exit.AcceptsFocus = True

                udd_osn_artikli.AcceptsFocus = True
                btn_osn_konobari.AcceptsFocus = True
                udd_osn_narudzbe.AcceptsFocus = True
                udd_osn_sirovine.AcceptsFocus = True
                udd_osn_grupe.AcceptsFocus = True
                udd_osn_partneri.AcceptsFocus = True
                btn_osn_stolovi.AcceptsFocus = True
                udd_osn_terase.AcceptsFocus = True
                udd_osn_lokacije.AcceptsFocus = True
                btn_osn_nacini_placanja.AcceptsFocus = True

                btn_preg_svi_racuni.AcceptsFocus = True
                btn_preg_dnevna_lista.AcceptsFocus = True
                udd_preg_detaljna_lista.AcceptsFocus = True
                udd_preg_radni_racuni.AcceptsFocus = True
                btn_preg_posebna_lista.AcceptsFocus = True
                btn_preg_racuni_za_tvrtke.AcceptsFocus = True
                btn_preg_racuni_za_kred_kartice.AcceptsFocus = True
                btn_preg_racuni_za_nacin_placanja.AcceptsFocus = True
                btn_preg_racuni_za_pojed_tvrtke.AcceptsFocus = True
                btn_preg_stornirani_racuni.AcceptsFocus = True

                udd_izvj_fin_dnevno.AcceptsFocus = True
                udd_izvj_fin_period.AcceptsFocus = True
                udd_izvj_mat_dnevno.AcceptsFocus = True
                udd_izvj_mat_period.AcceptsFocus = True
                btn_izvj_UdioSirovinaUNormativima.AcceptsFocus = True
                udd_izvj_posebna_izvjesca.AcceptsFocus = True
                udd_izvj_dnevni_prometi.AcceptsFocus = True
                udd_izvj_napojnica.AcceptsFocus = True
                udd_izvj_prometa_i_napojnica.AcceptsFocus = True
                btn_izvj_knjiga_normativa.AcceptsFocus = True

                udd_manag_rezervacije.AcceptsFocus = True
                udd_manag_narudzbe.AcceptsFocus = True
                btn_manag_otvoreni_racuni.AcceptsFocus = True
                udd_manag_ured_racuni.AcceptsFocus = True
                udd_manag_e_racuni.AcceptsFocus = True
                udd_manag_fisk_racuni.AcceptsFocus = True
                udd_manag_fisk_napojnice.AcceptsFocus = True
                btn_manag_ponude.AcceptsFocus = True
                btn_manag_nabavni_nalog.AcceptsFocus = True
                udd_manag_konzumacije.AcceptsFocus = True
                udd_manag_napojnice.AcceptsFocus = True

                udd_sklad_primke.AcceptsFocus = True
                udd_sklad_otpis.AcceptsFocus = True
                udd_sklad_izdatnice.AcceptsFocus = True
                udd_sklad_inventure.AcceptsFocus = True
                btn_sklad_Eksterne_Primke.AcceptsFocus = True
                udd_sklad_izvjestaji.AcceptsFocus = True
                udd_sklad_stanje_osnovno.AcceptsFocus = True
                udd_sklad_stanje_detaljno.AcceptsFocus = True
                udd_sklad_alati.AcceptsFocus = True
                btn_sklad_uvoz_primki.AcceptsFocus = True

                btn_ser_administrators.AcceptsFocus = True
                btn_ser_dnevni_polog.AcceptsFocus = True
                udd_ser_podesavanje.AcceptsFocus = True
                udd_ser_baza_podataka.AcceptsFocus = True
                btn_ser_poslovna_godina.AcceptsFocus = True
                udd_ser_info.AcceptsFocus = True
                udd_ser_auto_zadaci.AcceptsFocus = True
                udd_ser_dod_izvj.AcceptsFocus = True
                udd_ser_ext_sustavi.AcceptsFocus = True

            Else

                ' This branch sets the same controls, in the same order, as the PC branch. A
                ' button added to the menu must be added to both lists, or it keeps whatever
                ' AcceptsFocus value it had before for one of the program types.
                btn_exit.AcceptsFocus = False

                udd_osn_artikli.AcceptsFocus = False
                btn_osn_konobari.AcceptsFocus = False
                udd_osn_narudzbe.AcceptsFocus = False
                udd_osn_sirovine.AcceptsFocus = False
                udd_osn_grupe.AcceptsFocus = False
                udd_osn_partneri.AcceptsFocus = False
                btn_osn_stolovi.AcceptsFocus = False
                udd_osn_terase.AcceptsFocus = False
                udd_osn_lokacije.AcceptsFocus = False
                btn_osn_nacini_placanja.AcceptsFocus = False

                btn_preg_svi_racuni.AcceptsFocus = False
                btn_preg_dnevna_lista.AcceptsFocus = False
                udd_preg_detaljna_lista.AcceptsFocus = False
                udd_preg_radni_racuni.AcceptsFocus = False
                btn_preg_posebna_lista.AcceptsFocus = False
                btn_preg_racuni_za_tvrtke.AcceptsFocus = False
                btn_preg_racuni_za_kred_kartice.AcceptsFocus = False
                btn_preg_racuni_za_nacin_placanja.AcceptsFocus = False
                btn_preg_racuni_za_pojed_tvrtke.AcceptsFocus = False
                btn_preg_stornirani_racuni.AcceptsFocus = False

                udd_izvj_fin_dnevno.AcceptsFocus = False
                udd_izvj_fin_period.AcceptsFocus = False
                udd_izvj_mat_dnevno.AcceptsFocus = False
                udd_izvj_mat_period.AcceptsFocus = False
                btn_izvj_UdioSirovinaUNormativima.AcceptsFocus = False
                udd_izvj_posebna_izvjesca.AcceptsFocus = False
                udd_izvj_dnevni_prometi.AcceptsFocus = False
                udd_izvj_napojnica.AcceptsFocus = False
                udd_izvj_prometa_i_napojnica.AcceptsFocus = False
                btn_izvj_knjiga_normativa.AcceptsFocus = False

                udd_manag_rezervacije.AcceptsFocus = False
                udd_manag_narudzbe.AcceptsFocus = False
                btn_manag_otvoreni_racuni.AcceptsFocus = False
                udd_manag_ured_racuni.AcceptsFocus = False
                udd_manag_e_racuni.AcceptsFocus = False
                udd_manag_fisk_racuni.AcceptsFocus = False
                udd_manag_fisk_napojnice.AcceptsFocus = False
                btn_manag_ponude.AcceptsFocus = False
                btn_manag_nabavni_nalog.AcceptsFocus = False
                udd_manag_konzumacije.AcceptsFocus = False
                udd_manag_napojnice.AcceptsFocus = False

                udd_sklad_primke.AcceptsFocus = False
                udd_sklad_otpis.AcceptsFocus = False
                udd_sklad_izdatnice.AcceptsFocus = False
                udd_sklad_inventure.AcceptsFocus = False
                btn_sklad_Eksterne_Primke.AcceptsFocus = False
                udd_sklad_izvjestaji.AcceptsFocus = False
                udd_sklad_stanje_osnovno.AcceptsFocus = False
                udd_sklad_stanje_detaljno.AcceptsFocus = False
                udd_sklad_alati.AcceptsFocus = False
                btn_sklad_uvoz_primki.AcceptsFocus = False

                btn_ser_administrators.AcceptsFocus = False
                btn_ser_dnevni_polog.AcceptsFocus = False
                udd_ser_podesavanje.AcceptsFocus = False
                udd_ser_baza_podataka.AcceptsFocus = False
                btn_ser_poslovna_godina.AcceptsFocus = False
                udd_ser_info.AcceptsFocus = False
                udd_ser_auto_zadaci.AcceptsFocus = False
                udd_ser_dod_izvj.AcceptsFocus = False
                udd_ser_ext_sustavi.AcceptsFocus = False

            End If


        Catch ex As Exception
            ' The code "94101" marks failures from this method in the error log. Other methods in
            ' this class use different codes.
            Call mod_log_ErrorFileWrite("94101" & vbCrLf & ex.ToString())
        End Try

    End Sub

#End Region

#Region "OVERLOAD ENABLED BUTTONS"


    ' ''' <summary>
    ' ''' function for enable button 
    ' ''' </summary>
    Private Sub UltraButton_SET_ENABLED(ByVal inButton As UltraButton, ByVal IsEnabled As Boolean)
        Try

            ' enable / disable button
            If IsEnabled = True Then
                ' Clearing AccessibleName is how an enabled button is marked. The value "NO" is
                ' the only disabled marker this method writes.
                inButton.AccessibleName = Nothing
            Else
                ' The marker is written for every program type. On PC it is the only record that
                ' the button is meant to be disabled, because Enabled is forced to True below.
                inButton.AccessibleName = "NO"
            End If


            'enable/disable for touch screen 
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC the button always stays clickable, whatever IsEnabled says. For example,
                ' IsEnabled = False gives AccessibleName "NO" with Enabled = True on PC. On any
                ' other program type it gives AccessibleName "NO" with Enabled = False.
                inButton.Enabled = True
            Else
                ' For program types other than PC, Enabled simply copies IsEnabled. The If/Else is
                ' equivalent to assigning IsEnabled directly.
                If IsEnabled = False Then
                    inButton.Enabled = False
                Else
                    inButton.Enabled = True
                End If
            End If

            ' The lost-focus styling is called last, after AccessibleName and Enabled have both
            ' been updated, so it runs against the button's new state.
            Call SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(inButton)

        Catch ex As Exception
            ' The code "9434016" marks failures in the plain-button helper. The drop-down helper
            ' logs its own code.
            Call mod_log_ErrorFileWrite("9434016" & vbCrLf & ex.ToString())
        End Try
    End Sub

    ' ''' <summary>
    ' ''' function for enable dropdown button 
    ' ''' </summary>
    Private Sub UltraDropButton_SET_ENABLED(ByVal inDropButton As UltraDropDownButton, ByVal IsEnabled As Boolean)
        ' Follows the same steps as UltraButton_SET_ENABLED, but for UltraDropDownButton. It is a
        ' separate method because the drop-down type needs its own lost-focus styling routine.
        ' Changes to the enable rules should be made in both helpers.
        Try

            ' enable / disable button
            If IsEnabled = True Then
                inDropButton.AccessibleName = Nothing
            Else
                ' The same "NO" marker as for plain buttons is used here, so both button kinds
                ' carry the disabled state in AccessibleName in the same way.
                inDropButton.AccessibleName = "NO"
            End If


            'enable/disable for touch screen 
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' As with plain buttons, the PC program type keeps the drop-down enabled even when
                ' IsEnabled is False. Only the AccessibleName marker reflects the requested state.
                inDropButton.Enabled = True
            Else
                If IsEnabled = False Then
                    inDropButton.Enabled = False
                Else
                    inDropButton.Enabled = True
                End If
            End If

            ' The drop-down lost-focus styling is called after both properties are set, which
            ' keeps the order the same as in the plain-button helper.
            Call SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(inDropButton)

        Catch ex As Exception
            ' The code "9821016" marks failures in the drop-down helper. If an exception happens
            ' before the styling call, the button keeps whatever properties were already set at
            ' that point.
            Call mod_log_ErrorFileWrite("9821016" & vbCrLf & ex.ToString())
        End Try
    End Sub

#End Region

End Class
