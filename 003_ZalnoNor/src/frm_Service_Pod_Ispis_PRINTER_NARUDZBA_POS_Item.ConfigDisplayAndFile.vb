' Fills a POS receipt-printer settings form from a settings object, styles the form's controls for
' the current skin and program type, and builds a default settings object for printing to a file.
' InitCurrentPrintConfig keeps the passed object and issuing-location values in form fields and
' copies each setting into a text box or label, showing blank text wherever the stored value is a
' sentinel such as -1 or 0. Display_GUI applies skin colours and styles, then either shows the
' on-screen buttons or hides them and shows function-key labels instead, depending on the program
' type. GetNewInsertedConfig_DATOTEKA reads only the special-character and blank-line boxes from
' the form and fills every other field with fixed defaults, using the same sentinels that
' InitCurrentPrintConfig blanks out. Each method catches its own errors and logs them under a
' numeric code instead of passing them on.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports Microsoft.Reporting.WinForms
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one printer configuration on the form; the passed object is kept in
    ''' CurPrintInfoObject, and the location ID and name are kept in Cur_MjIzdavanja_ID and
    ''' Cur_MjIzdavanja_Name.
    ''' </summary>
    Public Sub InitCurrentPrintConfig(MjIzdavanjaID As Integer, MjIzdavanjaName As String, InObj As cls_settings_printer_pos_racun)

        Try
            ' If InObj is Nothing, the first read of CurrentPRINTER_INTERFACE below throws; the
            ' error is logged and the form ends up with the location filled in but the printer
            ' fields unchanged.
            CurPrintInfoObject = InObj

            Cur_MjIzdavanja_ID = MjIzdavanjaID
            Cur_MjIzdavanja_Name = MjIzdavanjaName

            ' An ID of -1 means no issuing location is set, so the label is left empty; for
            ' example, an ID of 7 shows "7".
            If MjIzdavanjaID = -1 Then
                lbl_mjesto_izdavanja_ID.Text = ""
            Else
                ' The Integer is assigned straight to Text, which relies on VB's implicit
                ' conversion to String.
                lbl_mjesto_izdavanja_ID.Text = MjIzdavanjaID
            End If
            txt_mjesto_izdavanja_name.Text = MjIzdavanjaName

            ' Only the interface caption is set here. An interface value outside these four cases
            ' leaves txt_sucelje showing whatever it held before.
            Select Case CurPrintInfoObject.CurrentPRINTER_INTERFACE
                Case Enum_PrintInterface.COM
                    txt_sucelje.Text = str_COM
                Case Enum_PrintInterface.LPT
                    txt_sucelje.Text = str_LPT
                Case Enum_PrintInterface.FILE
                    txt_sucelje.Text = str_DATOTEKA
                Case Enum_PrintInterface.DRIVER
                    txt_sucelje.Text = str_DRIVER
            End Select

            ' Picks the visible panel: COM and LPT show the old-printer panel, DRIVER shows the
            ' Windows printer panel, and FILE hides both.
            Select Case CurPrintInfoObject.CurrentPRINTER_INTERFACE
                Case Enum_PrintInterface.COM
                    panel_windows_printer.Visible = False
                    panel_old_printer.Visible = True

                    ' -1 marks an unset port or speed and is shown as empty text rather than "-1".
                    If CurPrintInfoObject.CurrentPRINTER_PORT = -1 Then
                        txt_port_nr.Text = ""
                    Else
                        txt_port_nr.Text = CurPrintInfoObject.CurrentPRINTER_PORT
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_PORT_SPEED = -1 Then
                        txt_port_speed.Text = ""
                    Else
                        txt_port_speed.Text = CurPrintInfoObject.CurrentPRINTER_PORT_SPEED
                    End If
                    ' When the printer ID is -1, the ID label still receives the value, so it
                    ' reads "-1", while the type and description are blanked.
                    If CurPrintInfoObject.CurrentPRINTER_ID = -1 Then
                        lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                        txt_tip.Text = ""
                        lbl_printer_description.Text = ""
                    Else
                        lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                        txt_tip.Text = CurPrintInfoObject.CurrentPRINTER_NAME
                        lbl_printer_description.Text = CurPrintInfoObject.CurrentPRINTER_OPIS
                    End If

                    ' For the delay, the sentinel is 0 rather than -1, so a stored -1 would show
                    ' as "-1".
                    If CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms = 0 Then
                        txt_kasnjenje_tiska.Text = ""
                    Else
                        txt_kasnjenje_tiska.Text = CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA = -1 Then
                        txt_kodna_stranica.Text = ""
                    Else
                        txt_kodna_stranica.Text = CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA
                    End If
                    ' Turns the Boolean into str_D or str_N. GetNewInsertedConfig_DATOTEKA reads
                    ' this same box back by comparing it with str_D.
                    If CurPrintInfoObject.CurrentPRINTER_CORRECT_CHARS = True Then
                        txt_SpecCharCorrection.Text = str_D
                    Else
                        txt_SpecCharCorrection.Text = str_N
                    End If
                    ' Both 0 and -1 blank lines display as empty; a stored 3 shows "3".
                    If CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = -1 Or CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0 Then
                        txt_BrojPraznihLinija.Text = ""
                    Else
                        txt_BrojPraznihLinija.Text = CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA
                    End If
                ' The LPT branch fills exactly the same fields in the same way as COM, so a change
                ' to one branch needs the same change in the other to keep both displays
                ' consistent.
                Case Enum_PrintInterface.LPT
                    panel_windows_printer.Visible = False
                    panel_old_printer.Visible = True

                    If CurPrintInfoObject.CurrentPRINTER_PORT = -1 Then
                        txt_port_nr.Text = ""
                    Else
                        txt_port_nr.Text = CurPrintInfoObject.CurrentPRINTER_PORT
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_PORT_SPEED = -1 Then
                        txt_port_speed.Text = ""
                    Else
                        txt_port_speed.Text = CurPrintInfoObject.CurrentPRINTER_PORT_SPEED
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_ID = -1 Then
                        lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                        txt_tip.Text = ""
                        lbl_printer_description.Text = ""
                    Else
                        lbl_pisac_ID.Text = CurPrintInfoObject.CurrentPRINTER_ID
                        txt_tip.Text = CurPrintInfoObject.CurrentPRINTER_NAME
                        lbl_printer_description.Text = CurPrintInfoObject.CurrentPRINTER_OPIS
                    End If

                    If CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms = 0 Then
                        txt_kasnjenje_tiska.Text = ""
                    Else
                        txt_kasnjenje_tiska.Text = CurPrintInfoObject.CurrentPRINTER_PrintDelay_ms
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA = -1 Then
                        txt_kodna_stranica.Text = ""
                    Else
                        txt_kodna_stranica.Text = CurPrintInfoObject.CurrentPRINTER_KODNA_STRANICA
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_CORRECT_CHARS = True Then
                        txt_SpecCharCorrection.Text = str_D
                    Else
                        txt_SpecCharCorrection.Text = str_N
                    End If
                    If CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = -1 Or CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0 Then
                        txt_BrojPraznihLinija.Text = ""
                    Else
                        txt_BrojPraznihLinija.Text = CurPrintInfoObject.CurrentPRINTER_BR_PRAZNIH_LINIJA
                    End If
                ' For FILE, none of the port, type, delay, code-page or blank-line boxes are
                ' touched, so they keep any text from an earlier call while their panel is hidden.
                Case Enum_PrintInterface.FILE
                    panel_windows_printer.Visible = False
                    panel_old_printer.Visible = False

                Case Enum_PrintInterface.DRIVER
                    panel_windows_printer.Visible = True
                    panel_old_printer.Visible = False

            End Select
            ' The Windows printer fields are filled for every interface, even when their panel is
            ' hidden, so switching to DRIVER later shows stored values rather than empty boxes.
            txt_naziv_printera.Text = CurPrintInfoObject.WinCurrentPRINTER_Name
            txt_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_NAME
            ' A font size of 0 or -1 is treated as unset and shown empty; the same rule applies to
            ' both bold fonts below.
            If CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size = 0 Or CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size = -1 Then
                txt_size_font_normal.Text = ""
            Else
                txt_size_font_normal.Text = CurPrintInfoObject.WinCurrentPRINTER_FontNormal_Size
            End If
            txt_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_NAME
            If CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size = 0 Or CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size = -1 Then
                txt_size_font_bold_1.Text = ""
            Else
                txt_size_font_bold_1.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold1_Size
            End If
            txt_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_NAME
            If CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size = 0 Or CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size = -1 Then
                txt_size_font_bold_2.Text = ""
            Else
                txt_size_font_bold_2.Text = CurPrintInfoObject.WinCurrentPRINTER_FontBold2_Size
            End If

            ' The margin and strip width are shown only when custom dimensions are switched on.
            ' Otherwise both boxes are blank, even if non-zero values are stored.
            If CurPrintInfoObject.WinCurrentPRINTER_Dimensions_Use_Custom = True Then
                txt_lijeva_margina.Text = CurPrintInfoObject.WinCurrentPRINTER_Dimensions_LEFT_MARGIN
                txt_sirina_trake.Text = CurPrintInfoObject.WinCurrentPRINTER_Dimensions_WIDTH
            Else
                txt_lijeva_margina.Text = ""
                txt_sirina_trake.Text = ""
            End If
        Catch ex As Exception
            ' The exception is logged with its code and not rethrown, so the caller is not told
            ' that the form may be only partly filled.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190904" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Applies the skin first and then sets control visibility, so the visibility choice below is
    ''' the last word whatever the style helpers do.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            ' Each label is styled by its own call, so a label added to the form keeps its
            ' designer look until a matching call is added here.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_00)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_01)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_11)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_14)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_15)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_16)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_17)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_19)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_20)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_21)


            ' These two labels carry the function-key hints that replace the touch buttons in PC
            ' mode.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            ' Every display text box gets the lost-focus style, covering both the old-printer
            ' fields and the Windows printer fields.
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mjesto_izdavanja_name)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sucelje)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_port_nr)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_port_speed)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tip)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kasnjenje_tiska)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kodna_stranica)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_SpecCharCorrection)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_BrojPraznihLinija)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv_printera)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_font_normal)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_size_font_normal)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_font_bold_1)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_size_font_bold_1)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_font_bold_2)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_size_font_bold_2)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_lijeva_margina)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_sirina_trake)


            ' Buttons are styled even when they are about to be hidden, so they already have the
            ' skin if the program type shows them.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_MjIzdavanja)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Interface)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Speed)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Type)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_SpecCharCorrection_DA)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_SpecCharCorrection_NE)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_naziv_printera)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_font_normal)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_font_bold_1)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_font_bold_2)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' In the PC program type every on-screen button is hidden, including OK and Cancel,
            ' and the function-key labels are shown. Any other type does the exact reverse, so
            ' each control's visibility is set explicitly on both paths.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_MjIzdavanja.Visible = False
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

                UltraButton_OK.Visible = False

                UltraButton_Cancel.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

            Else
                UltraButton_Select_MjIzdavanja.Visible = True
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

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190905" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Returns a new settings object set up for file output. Only the special-character flag and
    ''' the blank-line count come from the form; everything else is fixed.
    ''' </summary>
    Public Function GetNewInsertedConfig_DATOTEKA() As cls_settings_printer_pos_racun

        Dim CustomObjectPrinterRacuni As New cls_settings_printer_pos_racun

        Try
            ' The ID, port and speed of -1 and the delay of 0 are the values
            ' InitCurrentPrintConfig treats as unset, so loading this object back displays those
            ' fields as empty.
            CustomObjectPrinterRacuni.CurrentPRINTER_INTERFACE = Enum_PrintInterface.FILE
            CustomObjectPrinterRacuni.CurrentPRINTER_ID = -1
            CustomObjectPrinterRacuni.CurrentPRINTER_NAME = ""
            CustomObjectPrinterRacuni.CurrentPRINTER_OPIS = ""
            CustomObjectPrinterRacuni.CurrentPRINTER_PORT = -1
            CustomObjectPrinterRacuni.CurrentPRINTER_PORT_SPEED = -1
            CustomObjectPrinterRacuni.CurrentPRINTER_PrintDelay_ms = 0

            ' A code page of -1 likewise shows as an empty box when this object is loaded back.
            CustomObjectPrinterRacuni.CurrentPRINTER_KODNA_STRANICA = -1
            ' The text is upper-cased before it is compared with str_D. Any other text, including
            ' an empty box, gives False.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                CustomObjectPrinterRacuni.CurrentPRINTER_CORRECT_CHARS = True
            Else
                CustomObjectPrinterRacuni.CurrentPRINTER_CORRECT_CHARS = False
            End If
            ' The inner Try keeps a bad count from aborting the whole build. "12" gives 12, while
            ' text CInt cannot convert, such as "abc", throws here and is stored as 0.
            Try
                ' An empty box also gives 0, which InitCurrentPrintConfig shows as empty, just as
                ' it does for -1.
                If txt_BrojPraznihLinija.Text = "" Then
                    CustomObjectPrinterRacuni.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    CustomObjectPrinterRacuni.CurrentPRINTER_BR_PRAZNIH_LINIJA = CInt(txt_BrojPraznihLinija.Text)
                End If
            Catch ex As Exception
                CustomObjectPrinterRacuni.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            ' The Windows printer name and fonts are cleared with sizes of -1, which
            ' InitCurrentPrintConfig displays as blank size boxes.
            CustomObjectPrinterRacuni.WinCurrentPRINTER_Name = ""
            CustomObjectPrinterRacuni.WinCurrentPRINTER_FontNormal_NAME = ""
            CustomObjectPrinterRacuni.WinCurrentPRINTER_FontNormal_Size = -1

            CustomObjectPrinterRacuni.WinCurrentPRINTER_FontBold1_NAME = ""
            CustomObjectPrinterRacuni.WinCurrentPRINTER_FontBold1_Size = -1

            CustomObjectPrinterRacuni.WinCurrentPRINTER_FontBold2_NAME = ""
            CustomObjectPrinterRacuni.WinCurrentPRINTER_FontBold2_Size = -1

            ' With custom dimensions off, the margin and width of 0 are never displayed, because
            ' InitCurrentPrintConfig blanks both boxes whenever Use_Custom is False.
            CustomObjectPrinterRacuni.WinCurrentPRINTER_Dimensions_Use_Custom = False
            CustomObjectPrinterRacuni.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            CustomObjectPrinterRacuni.WinCurrentPRINTER_Dimensions_WIDTH = 0
            ' All control strings and their source strings are emptied, so no special sequences
            ' are set for normal or bold text or for the entries named Ladica and Rezac.
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_TextNormal = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_TextBold_1 = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_TextBold_2 = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_Ladica = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_Rezac = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
            CustomObjectPrinterRacuni.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""
            ' The normal line is 48 characters wide and splits into a 30-character left part and
            ' an 18-character right part; the three columns add up the same way, 25 + 11 + 12 =
            ' 48.
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = 48
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = 30
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = 18
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = 25
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = 11
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = 12

            ' The four-column layouts also total 48: 25 + 7 + 7 + 9 on the left-aligned set and 16
            ' + 10 + 10 + 12 on the right-aligned set.
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = 25
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = 7
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = 7
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = 9
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = 16
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = 10
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = 10
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = 12


            ' Both bold styles use the same 48 = 30 + 18 split as normal text.
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = 48
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = 30
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = 18

            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = 48
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = 30
            CustomObjectPrinterRacuni.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = 18
            Return CustomObjectPrinterRacuni

        Catch ex As Exception
            ' A caught failure returns the object as filled up to the failing step rather than
            ' Nothing, so callers always get an instance but may find some fields still at their
            ' initial values.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8190909" & vbNewLine & ex.ToString)
            Return CustomObjectPrinterRacuni

        End Try

    End Function

End Class
