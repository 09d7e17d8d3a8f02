' Skins and updates a bill-entry user control. Display_GUI pulls every color and style from the
' shared skin object ObjSkin_UC through the SET_GUI_* helpers. The other public Set* methods are
' called from outside to refresh the date and time, the counts of unsigned receipts, the
' fiscalization settings and the remote-order status label. UC_KeyDown turns Escape and F1–F12
' into the control's option routines, but only while the bill-closing flag is off. Each method
' wraps its work in Try/Catch and logs any exception with its own numeric tag, so errors are
' written to the log instead of reaching the caller.
Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

#Region "Display_GUI"
    'GUI
    Public Sub Display_GUI()
        ' Styles panels, labels and the grid from the skin; controls added later are not covered
        ' unless they are added to this list.
        Try

            ' The control's own colors come from the skin, so child controls that leave BackColor
            ' and ForeColor unset inherit them.
            Me.BackColor = ObjSkin_UC.Main_Panel_BackColor_1
            Me.ForeColor = ObjSkin_UC.Labels_ForeColor_Main

            SET_GUI_UC_ULTRA_PANEL_MAIN(panel_back_1)
            SET_GUI_UC_ULTRA_PANEL_MAIN_2(panel_back_2)

            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(PictureBox_BLUEPOS)


            ' These status labels get the STATIC_2 style; their colors are changed again at run
            ' time by the Set* methods below.
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nefiskal_racuni_info)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nefiskal_napojnice_info)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_plavo_BluePOS_server)

            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_fiskalizacija_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_certifikat_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_uredaj_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_posl_prostor_settings)


            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_ObjectName)
            SET_GUI_UC_ULTRA_LABEL_STATIC_3(lbl_date)
            SET_GUI_UC_ULTRA_LABEL_STATIC_3(lbl_Time)
            SET_GUI_UC_ULTRA_LABEL_STATIC_3(lbl_ObjectType)


            ' This label is styled a second time here with the STATIC_3 variant; because this call
            ' comes later, its settings win wherever the two styles overlap.
            SET_GUI_UC_ULTRA_LABEL_STATIC_3(lbl_plavo_BluePOS_server)

            SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_popust)

            SET_GUI_PC_ULTRA_LABEL_F_OPTION(lbl_F_option_1)
            SET_GUI_PC_ULTRA_LABEL_F_OPTION(lbl_F_option_2)
            SET_GUI_PC_ULTRA_LABEL_F_OPTION(lbl_F_option_3)

            SET_GUI_UC_ULTRA_GRID_PC(UltraGrid_Main)

            'Bill labels
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_discount_stat)
            ' Caption labels use STATIC_2 and the matching value labels below use the MAIN style,
            ' which keeps captions and amounts visually distinct.
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_iznos_bez_popusta_static)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_kon_static)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_table_static)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_napomena_static)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_pdv_static)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_pnp_static)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_pred_racun_iznos_stat)
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_current_slijed)

            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_discount)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_Price_BezPopusta)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_kon)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_table)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_napomena)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_PDV_total)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_PNP_total)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_TotalPrice)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_pred_racun_broj)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_pred_racun_iznos)

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Sub_KeyDown"
    ''' <summary>
    ''' Handles keys on the control itself; each F key maps to exactly one option routine.
    ''' </summary>
    Public Sub UC_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Any key with Alt held is left unhandled, so Alt shortcuts are not mistaken for the
            ' plain F-key options below.
            If e.Alt = True Then Return
            ' No option can start while this flag is True; every key is ignored until it is
            ' cleared.
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then Return

            Select Case e.KeyCode
                Case Keys.Escape
                    ' Escape runs the return option only when no grid cell is active or the active
                    ' cell is not being edited; during an edit, Escape is left to the grid itself.
                    If UltraGrid_Main.ActiveCell Is Nothing Then
                        e.Handled = True
                        StartOptionMain_POVRATAK()
                    Else
                        If UltraGrid_Main.ActiveCell.IsInEditMode = False Then
                            e.Handled = True
                            StartOptionMain_POVRATAK()
                        End If
                    End If
                ' Unlike Escape, the F-key cases do not set e.Handled.
                Case Keys.F1
                    StartOption_STAVKA_RACUNA_OPCIJE()
                Case Keys.F2
                    StartSelectedOption_IZBORNIK()
                Case Keys.F3
                    StartOption_UNOS_ARTIKLA("0"c)
                Case Keys.F4
                    StartSelectedOption_ZAKLJUCAK_RACUNA_OPCIJE()
                Case Keys.F5
                    ' F5 takes one of two paths: with the consumption flag on, it closes the
                    ' current bill through the consumption routine; otherwise it uses the normal
                    ' bill-closing routine with the shared info object.
                    If varConfig_RAD_KONZUMACIJE.varConfig_ZAKLJUCAK_GLAVNI_BOTUN = True Then
                        StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(v_Current_RACUN)
                    Else
                        ' The reset must come first, because the lines below only ever set flags
                        ' to True; without it, flags left over from an earlier closing would carry
                        ' over.
                        Pub_ZakljucakInfoObj.ResetAll()
                        If varConfig_RAD_RACUNI.varConfig_OBAVEZAN_ODABIR_PLACANJA = True Then Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then
                            Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                        End If
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    End If
                Case Keys.F6
                    StartSelectedOption_NARUDZBA_CREATE()
                Case Keys.F7
                    StartSelectedOption_NARUDZBA_OPCIJE()
                Case Keys.F8
                    StartOption_BRISI_STAVKU()
                Case Keys.F9
                    StartOption_BRISI_SVE_STAVKE()
                Case Keys.F10
                    StartSelectedOption_AKCIJE()
                Case Keys.F11
                    StartSelectedOption_CUSTOM_1()
                Case Keys.F12
                    StartSelectedOption_CUSTOM_2()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Sub_SetTime"
    Public Sub SetTime(ByVal InTime As Date)
        Try

            ' Fixed patterns with HH give 24-hour time, so a time five minutes past two in the
            ' afternoon shows as 14:05:09; the ':' in a custom format is replaced by the current
            ' culture's time separator.
            lbl_date.Text = InTime.ToString("dd.MM.yyyy")
            lbl_Time.Text = InTime.ToString("HH:mm:ss")

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770008" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Sub_SetNefiskaliziraniRacuniInfo"
    Public Sub SetNefiskaliziraniRacuniInfo(ByVal inObj As cls_fis_NEPOTPISANI_RACUNI_INFO)
        Try
            ' Each counter follows the same rule. A count of 0 shows the "none" text in the OK
            ' style. Any other count uses the error style and adds the count in parentheses. The
            ' hour difference is appended only when it is 10 or more: count 3 with 12 hours gives
            ' " (3)  12 sati", while count 3 with 4 hours gives just " (3)".
            If inObj.Nepotpisani_Racuni_COUNT = 0 Then
                lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_racuni_info)
            Else
                If inObj.Nepotpisani_Racuni_TOP_Sati_Razlika < 10 Then
                    lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_racuni_info)
                Else
                    lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")  " & inObj.Nepotpisani_Racuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_racuni_info)
                End If

            End If

            ' Same rule as above, applied to the second counter pair and its own label and texts.
            If inObj.Nepotpisane_Napojnice_COUNT = 0 Then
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


            ' Same rule again for the third counter pair.
            If inObj.Nepotpisani_ERacuni_COUNT = 0 Then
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
            mod_log_ErrorFileWrite("250119770009" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "FISKALIZACIJA INFO"
    ''' <summary>
    ''' Each of the four text and flag pairs sets its label's text, then picks its color from the
    ''' flag independently of the other three.
    ''' </summary>
    Public Sub SetFiskalizacijaInfo(ByVal inFiskText As String, ByVal inFiskError As Boolean, _
                                    ByVal inCertText As String, ByVal inCertError As Boolean,
                                    ByVal inPoslProsText As String, ByVal inPoslProsError As Boolean, _
                                    ByVal inNapUredajText As String, ByVal inNapUredajError As Boolean)
        Try

            'FISKALIZACIJA
            lbl_fiskalizacija_settings.Text = inFiskText
            ' The error path changes only ForeColor. The else path reapplies the style these
            ' labels got in Display_GUI, which also restores the normal color after an earlier
            ' error.
            If inFiskError = True Then

                lbl_fiskalizacija_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_fiskalizacija_settings)
            End If


            'CERTIFIKAT
            lbl_certifikat_settings.Text = inCertText
            If inCertError = True Then
                lbl_certifikat_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_certifikat_settings)
            End If

            'POSLOVNI PROSTOR
            lbl_nap_posl_prostor_settings.Text = inPoslProsText
            If inPoslProsError = True Then
                lbl_nap_posl_prostor_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_posl_prostor_settings)
            End If

            'NAPLATNI UREDAJ
            lbl_nap_uredaj_settings.Text = inNapUredajText
            If inNapUredajError = True Then
                lbl_nap_uredaj_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_uredaj_settings)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770012" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Remote Order"
    Public Sub SetRemoteOrder_NewOrderText(ByVal inText As String)
        Try

            ' The new text is appended to the standby text after " - ", so the base standby
            ' wording stays visible.
            lbl_plavo_BluePOS_server.Text = str_frmMain_BPOS_Server_StandBy & " - " & inText
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetRemoteOrder_Color_1()
        Try

            ' Color_1 and Color_2 switch the label between two skin colors when called in turn.
            ' Refresh repaints at once, so each switch shows even if the UI thread stays busy
            ' afterwards.
            lbl_plavo_BluePOS_server.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor1
            lbl_plavo_BluePOS_server.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetRemoteOrder_Color_2()
        Try

            lbl_plavo_BluePOS_server.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor2
            lbl_plavo_BluePOS_server.Refresh()

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetRemoteOrder_Standby()
        Try
            ' Restores both the standby text and the STATIC_2 style, undoing any color set by
            ' Color_1 or Color_2.
            lbl_plavo_BluePOS_server.Text = str_frmMain_BPOS_Server_StandBy
            SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_plavo_BluePOS_server)
            lbl_plavo_BluePOS_server.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetRemoteOrder_Unvisible()
        Try

            ' Shows a different text with the STATIC_3 style, the same style Display_GUI applies
            ' last to this label.
            lbl_plavo_BluePOS_server.Text = str_UC_Konobar_LblStat_PlavoInfo
            SET_GUI_UC_ULTRA_LABEL_STATIC_3(lbl_plavo_BluePOS_server)
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770017" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
