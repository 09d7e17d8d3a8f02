' Fills a POS receipt printer settings form from a settings object, styles its controls, and
' writes edited settings back to disk. InitCurrentPrintConfig keeps the passed object in
' CurPrintInfoObject and copies each setting into a paired label and textbox, turning -1 and some
' other sentinel values into blank text. Display_GUI applies the skin styles and, depending on the
' licensed program type, shows either the on-screen buttons or the two F-option labels.
' SaveNewConfigParams picks a builder by the interface text held in txt_sucelje, serializes the
' result to the printer config file and only then replaces varConfig_PRINTER_POS. Each method logs
' its errors under its own numeric code, and only the save rethrows.
Partial Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a settings object without changing it. Every value is copied as text into a label and
    ''' its matching textbox, so the textboxes start out equal to the labels. The CurPrintInfoObject
    ''' set here is the object that SaveNewConfigParams saves if the interface text matches none of
    ''' its four cases.
    ''' </summary>
    Sub InitCurrentPrintConfig(ByVal InObj As cls_settings_printer_pos_racun)
        Try
            CurPrintInfoObject = InObj

            ' Sets the interface text and which panel is visible. COM and LPT show the old-printer
            ' panel, DRIVER shows the Windows-printer panel, and FILE hides both. A value outside
            ' these four cases changes nothing, so the labels and panels keep whatever they showed
            ' before.
            Select Case CurPrintInfoObject.CurrentPRINTER_INTERFACE
                Case mod_CONSTANTS.Enum_PrintInterface.COM
                    lbl_sucelje.Text = str_COM
                    ' txt_sucelje gets the same constant as the label, and SaveNewConfigParams
                    ' later matches on this exact text to choose how to build the new settings.
                    txt_sucelje.Text = str_COM
                    Panel_Old_Printer.Visible = True
                    Panel_Windows_Printer.Visible = False
                Case mod_CONSTANTS.Enum_PrintInterface.LPT
                    lbl_sucelje.Text = str_LPT
                    txt_sucelje.Text = str_LPT
                    Panel_Old_Printer.Visible = True
                    Panel_Windows_Printer.Visible = False
                Case mod_CONSTANTS.Enum_PrintInterface.FILE
                    lbl_sucelje.Text = str_DATOTEKA
                    txt_sucelje.Text = str_DATOTEKA
                    Panel_Old_Printer.Visible = False
                    Panel_Windows_Printer.Visible = False
                Case mod_CONSTANTS.Enum_PrintInterface.DRIVER
                    lbl_sucelje.Text = str_DRIVER
                    txt_sucelje.Text = str_DRIVER
                    Panel_Old_Printer.Visible = False
                    Panel_Windows_Printer.Visible = True
            End Select

            ' -1 marks an unset port and is shown as blank text rather than the number. Example:
            ' port 1 shows "1" in both controls, while port -1 shows nothing.
            If CurPrintInfoObject.CurrentPRINTER_PORT = -1 Then
                lbl_port_nr.Text = "" : txt_port_nr.Text = ""
            Else
                ' Numeric values are assigned straight to Text, relying on Visual Basic's implicit
                ' number-to-string conversion.
                lbl_port_nr.Text = CurPrintInfoObject.CurrentPRINTER_PORT : txt_port_nr.Text = CurPrintInfoObject.CurrentPRINTER_PORT
            End If

            If CurPrintInfoObject.CurrentPRINTER_PORT_SPEED = -1 Then
                lbl_port_speed.Text = "" : txt_port_speed.Text = ""
            Else
                lbl_port_speed.Text = CurPrintInfoObject.CurrentPRINTER_PORT_SPEED : txt_port_speed.Text = CurPrintInfoObject.CurrentPRINTER_PORT_SPEED
            End If

            ' The ID label is filled even when the ID is -1, so it then shows "-1". Type and
            ' description are blanked in that case and are shown only for a set ID.
            If CurPrintInfoObject.CurrentPRINTER_ID = -1 Then
                lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                lbl_tip.Text = "" : txt_tip.Text = ""
                lbl_printer_description.Text = ""
            Else
                lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                lbl_tip.Text = CurPrintInfoObject.CurrentPRINTER_NAME : txt_tip.Text = CurPrintInfoObject.CurrentPRINTER_NAME
                lbl_printer_description.Text = CurPrintInfoObject.CurrentPRINTER_OPIS
            End If

            ' Comparing with Nothing tests for the type's default value rather than for -1. For a
            ' numeric delay, 0 ms shows as blank and -1 is shown as "-1".
            If CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms = Nothing Then
                lbl_kasnjenje_tiska.Text = "" : txt_kasnjenje_tiska.Text = ""
            Else
                lbl_kasnjenje_tiska.Text = CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms : txt_kasnjenje_tiska.Text = CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms
            End If

            If CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA = -1 Then
                txt_kodna_stranica.Text = "" : lbl_kodna_stranica.Text = ""
            Else
                txt_kodna_stranica.Text = CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA : lbl_kodna_stranica.Text = CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA
            End If

            ' The flag is shown in two forms: the label gets str_Btn_DA or str_Btn_NE, and the
            ' textbox gets the shorter str_D or str_N.
            If CurPrintInfoObject.CurrentPRINTER_CORRECT_CHARS = True Then
                lbl_SpecCharCorrection.Text = str_Btn_DA : txt_SpecCharCorrection.Text = str_D
            Else
                lbl_SpecCharCorrection.Text = str_Btn_NE : txt_SpecCharCorrection.Text = str_N
            End If

            ' Both -1 and 0 leave the line count blank, so on this form a stored count of 0 cannot
            ' be told apart from an unset one. Example: 3 shows "3", while 0 and -1 show nothing.
            If CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = -1 Or CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0 Then
                txt_BrojPraznihLinija.Text = "" : lbl_BrojPraznihLinija.Text = ""
            Else
                txt_BrojPraznihLinija.Text = CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA : lbl_BrojPraznihLinija.Text = CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA
            End If

            ' Windows printer and font names are copied without any sentinel check, so whatever
            ' string the object holds is shown as it is.
            txt_naziv_printera.Text = CurPrintInfoObject.WinCurrentPRINTER_Name
            lbl_naziv_printera.Text = CurPrintInfoObject.WinCurrentPRINTER_Name

            txt_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_NAME
            lbl_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_NAME

            ' Font sizes use -1 as their unset marker, the same pattern as port and speed. Each of
            ' the three fonts has its own name and size pair handled the same way.
            If CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size <> -1 Then
                txt_size_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size
                lbl_size_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size
            Else
                txt_size_font_normal.Text = ""
                lbl_size_font_normal.Text = ""
            End If

            txt_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_NAME
            lbl_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_NAME

            If CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size <> -1 Then
                txt_size_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size
                lbl_size_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size
            Else
                txt_size_font_bold_1.Text = ""
                lbl_size_font_bold_1.Text = ""
            End If

            txt_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_NAME
            lbl_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_NAME

            If CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size <> -1 Then
                txt_size_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size
                lbl_size_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size
            Else
                txt_size_font_bold_2.Text = ""
                lbl_size_font_bold_2.Text = ""
            End If

            ' Margin and tape width are shown only when custom dimensions are turned on. Otherwise
            ' both are blanked, even if the object holds values for them.
            If CurPrintInfoObject.WinCurrentPRINTER_Dimensions_Use_Custom = True Then
                txt_lijeva_margina.Text = CurPrintInfoObject.WinCurrentPRINTER_Dimensions_LEFT_MARGIN
                lbl_lijeva_margina.Text = CurPrintInfoObject.WinCurrentPRINTER_Dimensions_LEFT_MARGIN
                txt_sirina_trake.Text = CurPrintInfoObject.WinCurrentPRINTER_Dimensions_WIDTH
                lbl_sirina_trake.Text = CurPrintInfoObject.WinCurrentPRINTER_Dimensions_WIDTH
            Else
                txt_lijeva_margina.Text = ""
                txt_sirina_trake.Text = ""
                lbl_lijeva_margina.Text = ""
                lbl_sirina_trake.Text = ""
            End If

        Catch ex As Exception
            ' The error is logged under its own code and not rethrown. A failure partway through
            ' leaves some controls filled with the new object and others still showing their
            ' earlier text.
            mod_log_ErrorFileWrite("1200304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies skin styles to the form and then decides which controls are visible. It does not
    ''' read or change the settings object, so it can run before or after InitCurrentPrintConfig.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Controls are grouped by role: static captions, value labels, F-option labels,
            ' textboxes and buttons each get their own styling helper. A new control must be added
            ' to the matching group to follow the skin.
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_14)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_15)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_16)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_17)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_18)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_19)

            SET_GUI_FORMS_LABEL_MAIN(lbl_sucelje)
            SET_GUI_FORMS_LABEL_MAIN(lbl_port_nr)
            SET_GUI_FORMS_LABEL_MAIN(lbl_port_speed)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tip)
            SET_GUI_FORMS_LABEL_MAIN(lbl_printer_description)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kasnjenje_tiska)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kodna_stranica)
            SET_GUI_FORMS_LABEL_MAIN(lbl_SpecCharCorrection)
            SET_GUI_FORMS_LABEL_MAIN(lbl_BrojPraznihLinija)
            SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_printera)
            SET_GUI_FORMS_LABEL_MAIN(lbl_font_normal)
            SET_GUI_FORMS_LABEL_MAIN(lbl_size_font_normal)
            SET_GUI_FORMS_LABEL_MAIN(lbl_font_bold_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_size_font_bold_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_font_bold_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_size_font_bold_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_lijeva_margina)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sirina_trake)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            ' Every textbox starts in the style set by the lost-focus helper.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sucelje)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_port_nr)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_port_speed)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tip)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kasnjenje_tiska)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kodna_stranica)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_SpecCharCorrection)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_BrojPraznihLinija)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv_printera)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_font_normal)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_size_font_normal)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_font_bold_1)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_size_font_bold_1)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_font_bold_2)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_size_font_bold_2)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_lijeva_margina)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sirina_trake)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Interface)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Speed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Type)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_SpecCharCorrection_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_SpecCharCorrection_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_naziv_printera)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_font_normal)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_font_bold_1)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_font_bold_2)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TestPrint)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' The two branches are exact opposites. For the PC program type all sixteen buttons
            ' are hidden and the two F-option labels are shown; for any other type the buttons are
            ' shown and the labels are hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_Interface.Visible = False
                UltraButton_Select_Speed.Visible = False
                UltraButton_Select_Type.Visible = False
                btn_SpecCharCorrection_DA.Visible = False
                btn_SpecCharCorrection_NE.Visible = False
                btn_naziv_printera.Visible = False
                btn_font_normal.Visible = False
                btn_font_bold_1.Visible = False
                btn_font_bold_2.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_TestPrint.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Select_Interface.Visible = True
                UltraButton_Select_Speed.Visible = True
                UltraButton_Select_Type.Visible = True
                btn_SpecCharCorrection_DA.Visible = True
                btn_SpecCharCorrection_NE.Visible = True
                btn_naziv_printera.Visible = True
                btn_font_normal.Visible = True
                btn_font_bold_1.Visible = True
                btn_font_bold_2.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_TestPrint.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            ' The error is logged and swallowed like the errors in InitCurrentPrintConfig. The
            ' form stays open with whatever styling was applied before the failure.
            mod_log_ErrorFileWrite("1200867305" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a new settings object from the form, writes it to the printer config file in the
    ''' application directory, and makes it the program-wide printer setting.
    ''' </summary>
    Sub SaveNewConfigParams()
        Try
            ' The branch is chosen by the textbox text, which must equal one of the four constants
            ' exactly. If it matches none, CurPrintInfoObject keeps the object last given to
            ' InitCurrentPrintConfig or set by an earlier save, and that object is written
            ' unchanged.
            Select Case txt_sucelje.Text
                Case str_COM : CurPrintInfoObject = GetNewInsertedConfig_COM()
                Case str_LPT : CurPrintInfoObject = GetNewInsertedConfig_LPT()
                Case str_DATOTEKA : CurPrintInfoObject = GetNewInsertedConfig_DATOTEKA()
                Case str_DRIVER : CurPrintInfoObject = GetNewInsertedConfig_DRIVER()
            End Select

            ' The global settings are replaced only after the file is written. If serialization fails,
            ' the running program keeps its old values, though the file may already be cut short.
            modFile_SaveObject_Serialized(CurPrintInfoObject, app_directory & "\" & str_CONFIG_FILE_NAME_Printer_POS)
            varConfig_PRINTER_POS = CurPrintInfoObject

        Catch ex As Exception
            ' Save failures are logged and passed on, so the caller learns that the settings
            ' were not saved and keeps the form in edit mode.
            mod_log_ErrorFileWrite("1200309" & vbNewLine & ex.ToString)
            ' Throw without an argument passes on the original exception with its stack trace.
            Throw
        End Try
    End Sub

End Class
