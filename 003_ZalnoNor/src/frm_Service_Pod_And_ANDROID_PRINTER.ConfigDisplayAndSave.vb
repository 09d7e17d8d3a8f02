' Shows a receipt printer configuration object in paired label and text box controls, styles the
' form, and writes edited values back to disk. InitCurrentPrintConfig stores the passed object in
' CurPrintInfoObject and fills each label and text box pair, turning sentinel values such as -1
' into empty text. SaveNewConfigParams later reads txt_sucelje, which InitCurrentPrintConfig
' filled with one of the same interface strings. That value picks the GetNewInsertedConfig_
' builder for the new object, which is then serialized and published to
' varConfig_PRINTER_ANDROID_POS. Display_GUI applies skin styles and shows either the buttons or
' the option labels, depending on program type.
Partial Public Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form

#Region "Display_Config"

    ''' <summary>
    ''' Fills every display control from the given settings object. Numeric properties are assigned
    ''' straight to Text and converted to strings implicitly, so a port of 1 shows as "1".
    ''' </summary>
    Public Sub InitCurrentPrintConfig(InObj As cls_settings_printer_pos_racun)

        Try

            ' SaveNewConfigParams writes this same field to disk when txt_sucelje matches none of
            ' its cases, so the object kept here is what gets saved in that case.
            CurPrintInfoObject = InObj

            '------ PRINTER PORT ------
            ' COM
            ' LPT
            ' FILE
            ' DRIVER = Windows Printer Name

            Select Case CurPrintInfoObject.CurrentPRINTER_INTERFACE

                ' Each branch puts the same interface constant into the label and the text box.
                ' The text box copy is the value SaveNewConfigParams matches on. COM and LPT show
                ' panel_old_printer, DRIVER shows panel_windows_printer, and FILE hides both. An
                ' interface value outside these four cases leaves the texts and panels as they
                ' were.
                Case Enum_PrintInterface.COM

                    lbl_sucelje.Text = str_COM
                    txt_sucelje.Text = str_COM

                    panel_old_printer.Visible = True
                    panel_windows_printer.Visible = False


                Case Enum_PrintInterface.LPT

                    lbl_sucelje.Text = str_LPT
                    txt_sucelje.Text = str_LPT

                    panel_old_printer.Visible = True
                    panel_windows_printer.Visible = False

                Case Enum_PrintInterface.FILE

                    lbl_sucelje.Text = str_DATOTEKA
                    txt_sucelje.Text = str_DATOTEKA

                    panel_old_printer.Visible = False
                    panel_windows_printer.Visible = False

                Case Enum_PrintInterface.DRIVER

                    lbl_sucelje.Text = str_DRIVER
                    txt_sucelje.Text = str_DRIVER

                    panel_old_printer.Visible = False
                    panel_windows_printer.Visible = True

            End Select


            '------ PORT NUMBER -------
            If CurPrintInfoObject.CurrentPRINTER_PORT = -1 Then

                ' -1 marks an unset port and is shown as blank rather than as "-1".
                lbl_port_nr.Text = ""
                txt_port_nr.Text = ""

            Else

                lbl_port_nr.Text = CurPrintInfoObject.CurrentPRINTER_PORT
                txt_port_nr.Text = CurPrintInfoObject.CurrentPRINTER_PORT

            End If

            '------ PORT SPEED -------
            If CurPrintInfoObject.CurrentPRINTER_PORT_SPEED = -1 Then

                ' Speed uses the same -1 rule as the port number, so the two read the same way on
                ' screen.
                lbl_port_speed.Text = ""
                txt_port_speed.Text = ""

            Else

                lbl_port_speed.Text = CurPrintInfoObject.CurrentPRINTER_PORT_SPEED
                txt_port_speed.Text = CurPrintInfoObject.CurrentPRINTER_PORT_SPEED

            End If
            '------ PRINTER ID -------
            '     0 = SERIAL
            '     1 = LPT1
            '     2 = LPT2
            '     3 = FILE
            '     4 = DRIVER
            If CurPrintInfoObject.CurrentPRINTER_ID = -1 Then

                ' For ID -1 the ID label still shows "-1", while the name, type text box and
                ' description are cleared.
                lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                lbl_tip.Text = ""
                txt_tip.Text = ""
                lbl_printer_description.Text = ""

            Else

                lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                lbl_tip.Text = CurPrintInfoObject.CurrentPRINTER_NAME
                txt_tip.Text = CurPrintInfoObject.CurrentPRINTER_NAME
                lbl_printer_description.Text = CurPrintInfoObject.CurrentPRINTER_OPIS

            End If
            '------ PRINT DRAY ------
            If CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms = 0 Then

                ' Print delay treats 0, not -1, as unset. A delay of 0 ms shows as blank and 150
                ' shows as "150".
                lbl_kasnjenje_tiska.Text = ""
                txt_kasnjenje_tiska.Text = ""

            Else

                lbl_kasnjenje_tiska.Text = CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms
                txt_kasnjenje_tiska.Text = CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms

            End If

            '----- KODNA STRANICA ------
            If CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA = -1 Then

                ' A code page of -1 is shown as blank. Any other number is shown as it is.
                txt_kodna_stranica.Text = ""
                lbl_kodna_stranica.Text = ""

            Else

                txt_kodna_stranica.Text = CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA
                lbl_kodna_stranica.Text = CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA

            End If

            '----- KOREKCIJA SPECIJALNIH ZNAKOVA ------
            If CurPrintInfoObject.CurrentPRINTER_CORRECT_CHARS = True Then

                ' The label gets the button caption strings, while the text box gets the short
                ' str_D or str_N values. Both come from the same boolean, so they always agree.
                lbl_SpecCharCorrection.Text = str_Btn_DA
                txt_SpecCharCorrection.Text = str_D

            Else

                lbl_SpecCharCorrection.Text = str_Btn_NE
                txt_SpecCharCorrection.Text = str_N

            End If

            '----- BROJ PRAZNIH LINIJA ------
            If CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = -1 Or CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0 Then

                ' Both -1 and 0 blank lines are shown as empty. A count of 3 shows as "3".
                txt_BrojPraznihLinija.Text = ""
                lbl_BrojPraznihLinija.Text = ""

            Else

                txt_BrojPraznihLinija.Text = CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA
                lbl_BrojPraznihLinija.Text = CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA

            End If


            '----- IME WINDOWS PRINTERA ------
            txt_naziv_printera.Text = CurPrintInfoObject.WinCurrentPRINTER_Name
            ' The Windows printer name is copied without a sentinel check, so whatever the object
            ' holds, including Nothing or an empty string, is shown as it is.
            lbl_naziv_printera.Text = CurPrintInfoObject.WinCurrentPRINTER_Name

            '----- FONTOVI ------
            txt_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_NAME
            ' Font names, like the printer name, are shown unfiltered. Only the sizes below have
            ' the -1 rule.
            lbl_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_NAME

            ' A size of -1 clears both controls. Any other size, such as 10, is shown as "10".
            If Not CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size = -1 Then

                txt_size_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size
                lbl_size_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size

            Else

                txt_size_font_normal.Text = ""
                lbl_size_font_normal.Text = ""

            End If

            txt_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_NAME
            lbl_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_NAME

            ' Same size rule as the normal font, applied to the first bold font.
            If Not CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size = -1 Then

                txt_size_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size
                lbl_size_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size

            Else

                txt_size_font_bold_1.Text = ""
                lbl_size_font_bold_1.Text = ""

            End If

            txt_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_NAME
            lbl_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_NAME


            ' Same size rule again, for the second bold font.
            If Not CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size = -1 Then

                txt_size_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size
                lbl_size_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size

            Else

                txt_size_font_bold_2.Text = ""
                lbl_size_font_bold_2.Text = ""

            End If

            '----- DIMENZIJE POLJA PODATAKA ... LIJEVA MARGINA I SIRINA TRAKE ------
            If CurPrintInfoObject.WinCurrentPRINTER_Dimensions_Use_Custom = True Then

                ' Margin and width are shown only when the custom-dimensions flag is True.
                ' Otherwise both pairs are blanked, even if the object holds numbers.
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
            ' The exception is logged and not rethrown. Controls filled before the failing step
            ' keep their new text, and later ones keep their previous text.
            mod_log_ErrorFileWrite("1244304" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Styles the form's controls through the shared SET_GUI_FORMS_ helpers, grouped by role, then
    ''' picks which input set is visible.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            'LABELS for DISPLAYING
            BackColor = ObjSkin_FORMS.Form_BackColor

            ' Label roles are applied separately: one description label, nineteen static captions,
            ' the value labels paired with the text boxes, and the two option labels.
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

            'TEXT BOXES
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

            'BUTTONS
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

            ' A PC program type hides every on-screen button and shows the two option labels. Any
            ' other type does the reverse, so the two sets are never visible together.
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
            ' As in InitCurrentPrintConfig, a styling error is logged and swallowed, and the form
            ' opens with whatever styling was applied before the failure.
            mod_log_ErrorFileWrite("1244305" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Save current"

    ''' <summary>
    ''' Builds a new settings object from the edited controls, chosen by the interface text in
    ''' txt_sucelje. The text must equal one of the four interface constants exactly. If it matches
    ''' none, CurPrintInfoObject is not replaced, and the object already held is serialized
    ''' unchanged.
    ''' </summary>
    Public Sub SaveNewConfigParams()

        Try

            ' The match is an exact string comparison against the same constants
            ' InitCurrentPrintConfig wrote. Extra spaces or a different case fall through every
            ' branch.
            Select Case txt_sucelje.Text

                Case str_COM

                    CurPrintInfoObject = GetNewInsertedConfig_COM()

                Case str_LPT

                    CurPrintInfoObject = GetNewInsertedConfig_LPT()

                Case str_DATOTEKA

                    CurPrintInfoObject = GetNewInsertedConfig_DATOTEKA()

                Case str_DRIVER

                    CurPrintInfoObject = GetNewInsertedConfig_DRIVER()

            End Select

            'SAVE AS NEW CONFIG
            ' The in-memory configuration is replaced only after this write. If serialization
            ' throws, the program keeps the old settings, matching the file.
            modFile_SaveObject_Serialized(CurPrintInfoObject, app_directory & "\" & str_CONFIG_FILE_NAME_Printer_POS_Android)
            varConfig_PRINTER_ANDROID_POS = CurPrintInfoObject

        Catch ex As Exception
            ' Errors are logged and passed on, so the caller learns that the save failed.
            mod_log_ErrorFileWrite("1244306" & vbNewLine & ex.ToString)
            ' Throw with no argument rethrows the original exception with its stack trace intact.
            ' The caller sees where the save actually failed.
            Throw
        End Try

    End Sub

#End Region

End Class
