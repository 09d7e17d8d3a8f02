' Applies the colors held in ObjSkin_UC to the touch control's panels, labels, grids and buttons,
' and then keeps a set of status labels up to date. Those labels show the date and time, the
' counts of pending fiscal items, the state of the fiscal settings and remote order activity.
' Display_GUI is the styling pass: it hands each control to a SET_GUI_UC_* helper chosen by that
' control's role. The Set* methods change only text and colors on labels that Display_GUI has
' already styled. Every public method wraps its work in a Try and writes any exception to the
' error log with its own numeric tag, so callers never see an exception.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl


#Region "DISPLAY GUI"


    ''' <summary>
    ''' All of the styling sits inside one Try block. If any helper throws, the pass stops at that
    ''' point: every control listed after the failing one keeps its earlier look, and the error is
    ''' only logged. The helper is chosen by role: MAIN or STATIC for plain labels, IZNOSI for the
    ''' amount labels and their captions, TRANSPARENT for layout panels, and LIST or MAIN for the
    ''' two kinds of buttons. panel_SUB_ARTIKLI is the one panel that goes through
    ''' temp_SET_GUI_UC_PANEL_TOUCH_ARTIKLI rather than the transparent helper.
    ''' </summary>
    Public Sub Display_GUI()


        Try

            ' The control's own background is taken from the skin before any child panel is
            ' styled.
            Me.BackColor = ObjSkin_UC.Main_Panel_BackColor_1

            SET_GUI_UC_ULTRA_PANEL_MAIN(panelultra_main_FULL)


            '==================================================================
            '==================================================================

            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_kon)
            ' lbl_kon and lbl_table get the MAIN label style, while their captions lbl_Kon_Static
            ' and lbl_table_static below get the STATIC style.
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_table)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_date)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_Time)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_Kon_Static)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_table_static)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_bottom_right_1)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_bottom_right_2)


            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_ObjectType)

            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_ObjectName)  ' USED TO DISPLAY CUSTOM BUTTON CLASSIFICATION PATH
            SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_popust)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_ZalnoNor_server_activity)

            '==================================================================
            '<<<<=================================================================================
            '=================================================================================>>>>
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_fiskalizacija_settings)
            ' These four settings labels get a base style here. SetFiskalizacijaInfo later
            ' overrides their text and foreground color.
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_certifikat_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nap_uredaj_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nap_posl_prostor_settings)
            ' The pending-count labels start with the MAIN style. SetNefiskaliziraniRacuniInfo
            ' replaces this with the OK or ERROR style once it receives counts.
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_nefiskal_racuni_info)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_nefiskal_napojnice_info)

            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(picbox_logo)
            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(panelultra_back_MAIN)


            '==================================================================
            '==================================================================

            SET_GUI_UC_PANEL_TRANSPARENT(panel_MAIN_VIEW_1)
            ' The VIEW_1 and VIEW_2 panel groups are styled the same way, whichever of them is
            ' visible.
            SET_GUI_UC_PANEL_TRANSPARENT(panel_MAIN_VIEW_2)

            ''------------------------------------------------
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_2_TOUCH_ARTIKLI)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_2_TOTAL_LABELS)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_2_BUTTONS_MAIN)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_2_BUTTONS_REST)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_2_GRID_MAIN)
            ''------------------------------------------------

            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_1_TOUCH_ARTIKLI)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_1_TOTAL_LABELS)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_1_BUTTONS_MAIN)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_VIEW_1_GRID_MAIN)

            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_BUTTONS_MAIN)

            '==================================================================
            '==================================================================

            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_BUTTONS_REST_A_1)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_BUTTONS_REST_A_2)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_GRID_MAIN_FULL)

            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_BUTTONS_REST_B_1)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_BUTTONS_REST_B_2)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_BUTTONS_REST_B_FULL)

            SET_GUI_UC_PANEL_TRANSPARENT(panel_SRC_TOTAL_LABELS_FULL)


            '==================================================================
            '==================================================================

            '============ P A N E L _ S R C _ T O T A L _ L A B E L S ==========
            SET_GUI_UC_ULTRA_PANEL_IZNOSI(panelultra_SRC_TOTAL_LABELS)
            '==================================================================

            temp_SET_GUI_UC_PANEL_TOUCH_ARTIKLI(panel_SUB_ARTIKLI)

            SET_GUI_UC_PANEL_TRANSPARENT(panel_MAIN_TOUCH_ARTIKLI)
            SET_GUI_UC_PANEL_TRANSPARENT(panel_SUB_TOUCH_GRUPE)


            '==================================================================
            '=========================================================================
            '=======IZNOSI============================================================
            '=========================================================================
            SET_GUI_UC_ULTRA_LABEL_IZNOSI_STATIC(lbl_discount_stat)
            ' The amount captions use the IZNOSI_STATIC helper. The amount values below use the
            ' plain IZNOSI helper, so captions and values can look different.
            SET_GUI_UC_ULTRA_LABEL_IZNOSI_STATIC(lbl_iznos_bez_popusta_static)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI_STATIC(lbl_pdv_static)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI_STATIC(lbl_pnp_static)

            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_discount)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_Price_BezPopusta)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_napomena)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_PDV_total)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_PNP_total)
            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_TotalPrice)

            SET_GUI_UC_ULTRA_LABEL_IZNOSI(lbl_pred_racun)

            ''==================================================================

            SET_GUI_UC_ULTRA_GRID_TOUCH(UltraGrid_Main_VIEW_1_A)
            ' All three grids, including both VIEW_1 grids, share the same touch grid style.
            SET_GUI_UC_ULTRA_GRID_TOUCH(UltraGrid_Main_VIEW_1_B)

            SET_GUI_UC_ULTRA_GRID_TOUCH(UltraGrid_Main_VIEW_2)

            '==================================================================
            '<<<<=================================================================================
            '<<<<<<<<<<<<<<<<<<<<<<<LIST STAVKE BUTTONS <<<<<<<<<<<<<<<<<<<<<<<<<<<
            '=================================================================================>>>>
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_UNOS_SIFRE)
            ' Each list button gets the same LIST style.
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_UNOS_ARTIKLA)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_BRISI_STAVKU)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_BRISI_SVE_STAVKE)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_NAPOMENA_NARUDZBA)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_POPUST_NA_STAVKU)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_CIJENA_STAVKE)

            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_KOL_PLUS)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_KOL_MINUS)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_UP)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_DOWN)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_KOL)

            '==================================================================
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_UNOS_SIFRE_2)
            ' The _2 list buttons mirror the set above one for one and get the same LIST style, so
            ' both views look the same.
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_UNOS_ARTIKLA_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_BRISI_STAVKU_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_BRISI_SVE_STAVKE_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_NAPOMENA_NARUDZBA_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_POPUST_NA_STAVKU_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_CIJENA_STAVKE_2)

            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_KOL_PLUS_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_KOL_MINUS_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_UP_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_DOWN_2)
            SET_GUI_UC_ULTRA_BUTTON_LIST(btn_list_KOL_2)

            '=================================================================================
            '==================================================================
            '<<<<============================<<<<<<<<<<<<<<<<<<=================================================================================
            '<<<<<<<<<<<<<<<<<<<<<<<MAIN BUTTONS <<<<<<<<<<<<<<<<<<<<<<<<<<<
            '=================================================================================>>>>
            '=================================================================================>>>>
            '=================================================================================>>>>

            '==========================================================
            '================== M A I N   B U T T O N S =======================
            '==========================================================

            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_POVRATAK)
            ' Each main action button, including the four custom buttons and btn_main_ZAKLJUCAK,
            ' gets the same MAIN button style.
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_AKCIJE)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_ZAKLJUCAK_OPCIJE)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_NARUDZBA)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_NARUDZBA_OPCIJE)

            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_IZBORNIK)

            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_CUSTOM_1)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_CUSTOM_2)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_CUSTOM_3)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_CUSTOM_4)
            SET_GUI_UC_ULTRA_BUTTON_MAIN(btn_main_ZAKLJUCAK)


        Catch ex As Exception
            ' The error is logged with the full exception text after a fixed tag. Each method in
            ' this file uses its own tag, so the log entry shows which method failed.
            mod_log_ErrorFileWrite("25011976008" & vbNewLine & ex.ToString)
        End Try


    End Sub

#End Region


    ''' <summary>
    ''' Writes the given moment into the two clock labels. The date uses a day.month.year pattern
    ''' and the time uses a 24-hour HH:mm:ss pattern. For example, 14:07:09 shows as "14:07:09" and
    ''' 9 PM shows as "21:..".
    ''' </summary>
    Public Sub SetTime(ByVal InTime As Date)
        Try

            lbl_date.Text = InTime.ToString("dd.MM.yyyy")
            lbl_Time.Text = InTime.ToString("HH:mm:ss")

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760012" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Updates three labels from one info object using the same three-way rule for each. A count of
    ''' zero shows the "none" text with the OK style. A non-zero count whose TOP_Sati_Razlika is
    ''' below 10 shows the "exists" text and the count in parentheses with the ERROR style. From 10
    ''' upward, the hour value and " sati" are appended as well. If inObj is Nothing, the first
    ''' property read throws and is logged, and no label changes.
    ''' </summary>
    Public Sub SetNefiskaliziraniRacuniInfo(ByVal inObj As cls_fis_NEPOTPISANI_RACUNI_INFO)

        Try


            If inObj.Nepotpisani_Racuni_COUNT = 0 Then
                lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_racuni_info)
            Else
                ' This threshold only decides whether the hour value is shown. The ERROR style is
                ' applied in both branches.
                If inObj.Nepotpisani_Racuni_TOP_Sati_Razlika < 10 Then
                    lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_racuni_info)
                Else
                    ' Worked example: a count of 3 with a TOP_Sati_Razlika of 12 gives the
                    ' "exists" text followed by " (3)  12 sati". With a value of 4 it would give
                    ' only " (3)".
                    lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")  " & inObj.Nepotpisani_Racuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_racuni_info)
                End If
            End If
            '=====================================================================
            If inObj.Nepotpisane_Napojnice_COUNT = 0 Then
                ' This uses the same rule as for the first label, applied to the Napojnice count
                ' and hour value.
                lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_napojnice_info)
            Else
                If inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika < 10 Then
                    lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_POSTOJI & " (" & inObj.Nepotpisane_Napojnice_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_napojnice_info)
                Else
                    lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_POSTOJI & " (" & inObj.Nepotpisane_Napojnice_COUNT & ")  " & inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_napojnice_info)
                End If
            End If
            '=====================================================================
            If inObj.Nepotpisani_ERacuni_COUNT = 0 Then
                ' This is the same rule again for the ERacuni count and hour value, shown in
                ' lbl_nefiskal_eracuni_info.
                lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_eracuni_info)
            Else
                If inObj.Nepotpisani_ERacuni_TOP_Sati_Razlika < 10 Then
                    lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_POSTOJI & " (" & inObj.Nepotpisani_ERacuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_eracuni_info)
                Else
                    lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_POSTOJI & " (" & inObj.Nepotpisani_ERacuni_COUNT & ")  " & inObj.Nepotpisani_ERacuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_eracuni_info)
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets four settings labels, each from a text and an error flag. When the flag is True, only
    ''' the foreground color is switched to the skin's error color. When it is False, the STATIC_2
    ''' style is applied again, which replaces the color from any earlier error call. The labels are
    ''' updated in a fixed order, so an exception partway through leaves the later labels unchanged.
    ''' </summary>
    Public Sub SetFiskalizacijaInfo(ByVal inFiskText As String, ByVal inFiskError As Boolean, _
                                    ByVal inCertText As String, ByVal inCertError As Boolean, _
                                    ByVal inPoslProsText As String, ByVal inPoslProsError As Boolean, _
                                    ByVal inNapUredajText As String, ByVal inNapUredajError As Boolean)
        Try

            lbl_fiskalizacija_settings.Text = inFiskText
            ' Only ForeColor is set in the error branch. Other appearance values stay as the last
            ' style left them.
            If inFiskError Then
                lbl_fiskalizacija_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                ' Applying the style again in the non-error branch is what clears an error color
                ' left by an earlier call with the flag set.
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_fiskalizacija_settings)
            End If

            lbl_certifikat_settings.Text = inCertText
            If inCertError Then
                lbl_certifikat_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_certifikat_settings)
            End If

            ' The posl_prostor label is set before the nap_uredaj label, even though the
            ' parameters are listed in a different order in Display_GUI.
            lbl_nap_posl_prostor_settings.Text = inPoslProsText
            If inPoslProsError Then
                lbl_nap_posl_prostor_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_posl_prostor_settings)
            End If

            lbl_nap_uredaj_settings.Text = inNapUredajText
            If inNapUredajError Then
                lbl_nap_uredaj_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_uredaj_settings)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760016" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shows server activity text as str_frmMain_BPOS_Server_StandBy, then " - ", then the given
    ''' text. The label is made visible on every call, so the first message reveals it. Nothing in
    ''' this file hides it again.
    ''' </summary>
    Public Sub SetRemoteOrder_NewOrderText(ByVal inText As String)
        Try
            ' Visibility is set before the text, so the label is shown even if building the text
            ' throws.
            lbl_ZalnoNor_server_activity.Visible = True
            lbl_ZalnoNor_server_activity.Text = str_frmMain_BPOS_Server_StandBy & " - " & inText
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the activity label to the first of two skin colors. Together with
    ''' SetRemoteOrder_Color_2, a caller can alternate between the two colors.
    ''' </summary>
    Public Sub SetRemoteOrder_Color_1()
        Try
            lbl_ZalnoNor_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor1
            ' Refresh repaints the label at once, so the color change appears even when the caller
            ' does not return to the message loop between changes.
            lbl_ZalnoNor_server_activity.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This is the second half of the color pair. It sets the other skin color and repaints the
    ''' label at once in the same way.
    ''' </summary>
    Public Sub SetRemoteOrder_Color_2()
        Try
            lbl_ZalnoNor_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor2
            lbl_ZalnoNor_server_activity.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760019" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
