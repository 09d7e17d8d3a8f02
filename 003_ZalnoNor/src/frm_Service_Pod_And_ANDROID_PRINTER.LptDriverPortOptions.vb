' Builds receipt-printer settings objects from this form's fields and runs the pick-lists that
' fill those fields. GetNewInsertedConfig_LPT and GetNewInsertedConfig_DRIVER each return a new
' cls_settings_printer_pos_racun for one interface, and set the other interface's fields to
' blanks, -1 or 0. The LPT builder takes model data from SelectedPrinterRow, which
' StartOption_PRINTER_TYPE sets, and turns the stored control text into raw characters through
' GetControlStringForPrinter. When no model has been picked, it copies those values from
' CurPrintInfoObject. StartOption_INTERFACE_TYPE writes default font, size, margin and width text
' that the DRIVER builder later parses, so the pick-lists must run before the builders read their
' results.
Partial Public Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form

#Region "Samo funkcije"
    ''' <summary>
    ''' Returns a new LPT config from the text boxes and, when SelectedPrinterRow is set, from the
    ''' picked model's grid row. The port box goes straight through CInt, so empty or non-numeric
    ''' port text throws into the outer catch. Port speed is always stored as -1, whatever
    ''' txt_port_speed holds.
    ''' </summary>
    Public Function GetNewInsertedConfig_LPT() As cls_settings_printer_pos_racun
        Dim tmpConfigObject As New cls_settings_printer_pos_racun
        Try

            '************************************************
            '************************************************

            '************************************************
            '*** POSTAVKE ZA LPT INTERFACE
            '************************************************
            tmpConfigObject.CurrentPRINTER_INTERFACE = Enum_PrintInterface.LPT


            '*** driver printanja
            If SelectedPrinterRow Is Nothing Then
                ' No printer model was picked on this screen, so identity and codes are carried
                ' over from the current config. CurPrintInfoObject must then be set. If it is not,
                ' the outer catch logs the error and passes it on.
                tmpConfigObject.CurrentPRINTER_ID = CurPrintInfoObject.CurrentPRINTER_ID
                tmpConfigObject.CurrentPRINTER_NAME = CurPrintInfoObject.CurrentPRINTER_NAME
                tmpConfigObject.CurrentPRINTER_OPIS = CurPrintInfoObject.CurrentPRINTER_OPIS
            Else
                ' The cells are read by column name, so the row from the printer pick-list must
                ' carry the sypr_* columns used here and below. The conversion helpers turn the
                ' raw cell values into app types before CInt.
                tmpConfigObject.CurrentPRINTER_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_id_pk").Value))
                tmpConfigObject.CurrentPRINTER_NAME = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                tmpConfigObject.CurrentPRINTER_OPIS = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)
            End If

            '*** port na koji je spojen printer
            tmpConfigObject.CurrentPRINTER_PORT = CInt(Me.txt_port_nr.Text)

            '*** port speed
            tmpConfigObject.CurrentPRINTER_PORT_SPEED = -1

            '*** delay 
            If Me.txt_kasnjenje_tiska.Text = "" Then
                tmpConfigObject.CurrentPRINTER_PrintDelay_ms = 0
            Else
                ' Blank delay means 0 ms. Text that CInt cannot parse throws into the outer catch,
                ' unlike the blank-lines count below, which has its own fallback.
                tmpConfigObject.CurrentPRINTER_PrintDelay_ms = CInt(Me.txt_kasnjenje_tiska.Text)
            End If


            ' A blank code page is stored as -1, the same "not set" value this builder uses for
            ' port speed.
            If Me.txt_kodna_stranica.Text = "" Then
                tmpConfigObject.CurrentPRINTER_KODNA_STRANICA = -1
            Else
                tmpConfigObject.CurrentPRINTER_KODNA_STRANICA = CInt(Me.txt_kodna_stranica.Text)
            End If

            '*** popravi hrvatske znakove
            If Me.txt_SpecCharCorrection.Text.ToUpper = mod_LANGUAGE.str_D Then
                ' The flag is True only when the upper-cased text equals mod_LANGUAGE.str_D. Any
                ' other text, including empty, gives False.
                tmpConfigObject.CurrentPRINTER_CORRECT_CHARS = True
            Else
                tmpConfigObject.CurrentPRINTER_CORRECT_CHARS = False
            End If

            ' This inner Try lets a bad blank-line count fall back to 0 so the rest of the config
            ' is still built. A bad delay or code page instead aborts the whole method.
            Try
                '*** broj praznih linija na kraju ispisa
                If Me.txt_BrojPraznihLinija.Text = "" Then
                    tmpConfigObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    tmpConfigObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = CInt(Me.txt_BrojPraznihLinija.Text)
                End If
            Catch ex As Exception
                tmpConfigObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            '***********************************************
            '***********************************************

            '************************************************
            '*** POSTAVKE ZA DRIVER INTERFACE
            '************************************************
            '*** naziv printera
            tmpConfigObject.WinCurrentPRINTER_Name = ""

            '*** font za normalne informacije (0)
            tmpConfigObject.WinCurrentPRINTER_FontNormal_NAME = ""
            ' The DRIVER fields are not used by an LPT config, so font names are left empty and
            ' sizes set to -1.
            tmpConfigObject.WinCurrentPRINTER_FontNormal_Size = -1

            '*** font za informacije bold level1 (1)
            tmpConfigObject.WinCurrentPRINTER_FontBold1_NAME = ""
            tmpConfigObject.WinCurrentPRINTER_FontBold1_Size = -1

            '*** font za informacije bold level2 (2)
            tmpConfigObject.WinCurrentPRINTER_FontBold2_NAME = ""
            tmpConfigObject.WinCurrentPRINTER_FontBold2_Size = -1

            '*** postavke dimenzija
            tmpConfigObject.WinCurrentPRINTER_Dimensions_Use_Custom = False
            ' Custom dimensions are turned off, and margin and width are zeroed to match.
            tmpConfigObject.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            tmpConfigObject.WinCurrentPRINTER_Dimensions_WIDTH = 0
            '************************************************
            '*** END - POSTAVKE ZA DRIVER INTERFACE
            '************************************************

            '************************************************


            '************************************************
            '*** izmjene vezane uz printanje
            '************************************************
            If SelectedPrinterRow Is Nothing Then
                ' With no model picked, both the converted control strings and their source text
                ' are copied from the current config, so nothing is converted again.
                tmpConfigObject.PrintSettingsObj.CONTROL_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextNormal
                tmpConfigObject.PrintSettingsObj.CONTROL_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_1
                tmpConfigObject.PrintSettingsObj.CONTROL_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_2
                tmpConfigObject.PrintSettingsObj.CONTROL_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_Ladica
                tmpConfigObject.PrintSettingsObj.CONTROL_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_Rezac

                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Ladica
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Rezac
            Else
                ' Each stored control text, such as a "chr(27)+chr(64)" form, is turned into raw
                ' characters by GetControlStringForPrinter. Text it cannot parse becomes an empty
                ' control string, not an error.
                tmpConfigObject.PrintSettingsObj.CONTROL_TextNormal = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value))
                tmpConfigObject.PrintSettingsObj.CONTROL_TextBold_1 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value))
                tmpConfigObject.PrintSettingsObj.CONTROL_TextBold_2 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value))
                tmpConfigObject.PrintSettingsObj.CONTROL_Ladica = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value))
                tmpConfigObject.PrintSettingsObj.CONTROL_Rezac = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value))

                ' The same cells are read again and kept unconverted as the SOURCE values, next to
                ' the converted strings above.
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value)
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value)
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value)
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_Ladica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value)
                tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_Rezac = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value)
            End If


            If SelectedPrinterRow Is Nothing Then
                ' All column widths are copied as stored, with no recalculation from the totals.
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING
            Else
                '*** Postavke length-a za stance
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_N").Value))
                ' Left takes CInt(total / 2) and right takes the remainder, so left + right always
                ' equals the total. CInt rounds halves to even: a total of 42 gives 21 and 21, and
                ' a total of 33 gives 16.5 → 16 left and 17 right.
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CInt(tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 2)
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
                ' Three-column split: col3 gets 26 % and col2 gets 23 % of the normal total, each
                ' rounded by CInt, and col1 gets the remainder so the three add up to the total.
                ' For 42: col3 = 10.92 → 11, col2 = 9.66 → 10, col1 = 42 − 10 − 11 = 21.
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CInt(26 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CInt(23 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING - tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

                ' Four-column split: col4 gets 19 %, col3 and col2 get 15 % each, and col1 gets
                ' the remainder. For 42: col4 = 7.98 → 8, col3 = col2 = 6.3 → 6, col1 = 42 − 6 − 6
                ' − 8 = 22.
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CInt(19 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CInt(15 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CInt(15 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING - tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING - tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING

                ' Right-aligned four-column split: col4 gets 25 %, col3 and col2 get 20 % each,
                ' and col1 gets the remainder. For 42: col4 = 10.5 → 10 (half to even), col3 =
                ' col2 = 8.4 → 8, col1 = 42 − 8 − 8 − 10 = 16.
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CInt(25 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CInt(20 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CInt(20 * tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
                tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING - tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING - tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

                ' The bold-1 width comes from its own column, sypr_B1, and is halved by the same
                ' rule as the normal total. For 21: left = 10.5 → 10, right = 11. The column
                ' splits above always use the normal total, never the bold ones.
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B1").Value))
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CInt(tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER / 2)
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING

                ' Bold-2 uses sypr_B2 with the same half-and-remainder split.
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B2").Value))
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CInt(tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER / 2)
                tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
            End If



            '************************************************
            '*** vrati objekt
            '************************************************
            Return tmpConfigObject
            '************************************************
            '************************************************

        Catch ex As Exception
            ' Each method logs its own numeric tag. The exception is then passed on, so no
            ' partly filled config reaches the caller.
            mod_log_ErrorFileWrite("1244309" & vbNewLine & ex.ToString)
            ' A bare Throw passes the original exception on with its stack trace.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns a new DRIVER config. It fixes every LPT field to -1, empty, 0 or False, and takes
    ''' the printer name, fonts, sizes and dimensions from the text boxes after trimming them.
    ''' </summary>
    Public Function GetNewInsertedConfig_DRIVER() As cls_settings_printer_pos_racun
        Dim tmpConfigObject As New cls_settings_printer_pos_racun
        Try

            '************************************************
            '************************************************
            '*** POSTAVKE ZA LPT INTERFACE -> prazne jer se ne koriste !
            '************************************************
            tmpConfigObject.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER

            '*** odabrani printer info
            tmpConfigObject.CurrentPRINTER_ID = -1
            ' A DRIVER config has no model, so ID -1 with an empty name and description mark "none
            ' picked". SelectedPrinterRow is ignored here.
            tmpConfigObject.CurrentPRINTER_NAME = ""
            tmpConfigObject.CurrentPRINTER_OPIS = ""

            '*** port na koji je spojen printer
            tmpConfigObject.CurrentPRINTER_PORT = -1

            '*** port speed
            tmpConfigObject.CurrentPRINTER_PORT_SPEED = -1

            '*** printer delay
            tmpConfigObject.CurrentPRINTER_PrintDelay_ms = 0

            '*** kodna stranica
            tmpConfigObject.CurrentPRINTER_KODNA_STRANICA = -1

            '*** popravi hrvatske znakove
            tmpConfigObject.CurrentPRINTER_CORRECT_CHARS = False

            '*** broj praznih linija na kraju ispisa
            tmpConfigObject.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            '************************************************
            '*** END - POSTAVKE ZA LPT INTERFACE -> prazne jer se ne koriste !
            '************************************************

            '************************************************
            '************************************************

            '************************************************
            '*** POSTAVKE ZA DRIVER INTERFACE
            '************************************************
            '*** naziv printera
            tmpConfigObject.WinCurrentPRINTER_Name = Me.txt_naziv_printera.Text.Trim

            '*** font za normalne informacije (0)
            tmpConfigObject.WinCurrentPRINTER_FontNormal_NAME = Me.txt_font_normal.Text.Trim
            ' Empty or non-numeric size text throws into the outer catch, which logs it and passes
            ' it on. Choosing DRIVER in StartOption_INTERFACE_TYPE fills these boxes first.
            tmpConfigObject.WinCurrentPRINTER_FontNormal_Size = CInt(Me.txt_size_font_normal.Text.Trim)

            '*** font za informacije bold level1 (1)
            tmpConfigObject.WinCurrentPRINTER_FontBold1_NAME = Me.txt_font_bold_1.Text.Trim
            ' Like the normal size, the bold sizes must be numeric text, or CInt throws into the
            ' outer catch.
            tmpConfigObject.WinCurrentPRINTER_FontBold1_Size = CInt(Me.txt_size_font_bold_1.Text.Trim)

            '*** font za informacije bold level2 (2)
            tmpConfigObject.WinCurrentPRINTER_FontBold2_NAME = Me.txt_font_bold_2.Text.Trim
            tmpConfigObject.WinCurrentPRINTER_FontBold2_Size = CInt(Me.txt_size_font_bold_2.Text.Trim)

            '*** postavke dimenzija
            If Me.txt_lijeva_margina.Text.Trim <> "" And Me.txt_sirina_trake.Text.Trim <> "" Then
                ' Custom dimensions are used only when both margin and width are non-blank. If
                ' only one is filled, both are ignored and 0 is stored. The defaults that
                ' StartOption_INTERFACE_TYPE writes ("0" and "280") fill both boxes, so that path
                ' turns custom dimensions on.
                tmpConfigObject.WinCurrentPRINTER_Dimensions_Use_Custom = True
                tmpConfigObject.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = CInt(Me.txt_lijeva_margina.Text.Trim)
                tmpConfigObject.WinCurrentPRINTER_Dimensions_WIDTH = CInt(Me.txt_sirina_trake.Text.Trim)
            Else
                tmpConfigObject.WinCurrentPRINTER_Dimensions_Use_Custom = False
                tmpConfigObject.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
                tmpConfigObject.WinCurrentPRINTER_Dimensions_WIDTH = 0
            End If
            '************************************************
            '*** END - POSTAVKE ZA DRIVER INTERFACE
            '************************************************

            '************************************************
            '*** izmjene vezane uz printanje
            '************************************************
            tmpConfigObject.PrintSettingsObj.CONTROL_TextNormal = ""
            ' A DRIVER config sends no control strings, so all converted strings are empty.
            tmpConfigObject.PrintSettingsObj.CONTROL_TextBold_1 = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_TextBold_2 = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_Ladica = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_Rezac = ""

            ' The source text is empty too, matching the converted strings.
            tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
            tmpConfigObject.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""

            ' Every width total and split is -1, the value used here for fields the interface does
            ' not use.
            tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = -1
            tmpConfigObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = -1

            '************************************************
            '*** vrati objekt
            '************************************************
            Return tmpConfigObject
            '************************************************
            '************************************************

        Catch ex As Exception
            ' Like the LPT builder, this logs its own tag and passes the exception on.
            mod_log_ErrorFileWrite("1244310" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Splits the text on "+", then lowercases and trims each token. A token of the form chr(n)
    ''' becomes the single character with code n, and any other token is appended as its lowercased
    ''' text. For example, "CHR(27) + chr(64)" gives two characters with codes 27 and 64. Any
    ''' failure returns "" for the whole string.
    ''' </summary>
    Public Function GetControlStringForPrinter(ByVal inString As String) As String
        Try
            Dim RezultatString As String = ""
            ' Empty input returns "" at once, so empty database text gives an empty control
            ' string.
            If inString = "" Then
                Return ""
            End If

            '*** raspakiraj string
            Dim tmpArray() As String = inString.Split("+"c)
            For i As Int32 = 0 To tmpArray.Length - 1
                ' Lowercasing lets "CHR(" match the prefix test below, but it also lowercases any
                ' literal text tokens in the result.
                tmpArray(i) = tmpArray(i).ToLower.Trim
            Next

            '*** dodaj u control string
            For i As Int32 = 0 To tmpArray.Length - 1
                If tmpArray(i).StartsWith("chr(") Then
                    ' Removing the four-character prefix and the last character leaves just the
                    ' number: "chr(27)" → "27".
                    tmpArray(i) = tmpArray(i).Remove(0, 4)
                    tmpArray(i) = tmpArray(i).Remove(tmpArray(i).Length - 1, 1)
                    ' If the number text is not an integer, or is outside the range Chr accepts,
                    ' the exception goes to the catch below.
                    RezultatString &= CStr(Chr(CInt(tmpArray(i))))
                Else
                    RezultatString &= tmpArray(i)
                End If
            Next

            '*** vrati rezultat
            Return RezultatString
        Catch ex As Exception
            ' Errors are swallowed, so a malformed control text silently becomes an empty control
            ' string in the config.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Shows the small pick-list of interfaces from PrinterTarget_DTable and writes the chosen name
    ''' into txt_sucelje. If the choice is DRIVER, it also fills the font, size, margin and width
    ''' boxes with defaults that GetNewInsertedConfig_DRIVER later parses.
    ''' </summary>
    Public Sub StartOption_INTERFACE_TYPE()
        Try


            ' Using disposes the dialog once its selected row has been read.
            Using frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.PRINT_INTERFACE
            frm.SetData(PrinterTarget_DTable)

            frm.ShowDialog()

            If frm.DialogResult = DialogResult.OK Then
                ' The selected row must have the Interface_Const and Interface_name columns. A
                ' missing column or a value CInt or CStr cannot convert lands in the catch.
                Dim varIdInterface As Integer = CInt(frm.sel_SortByRow.Cells("Interface_Const").Value)
                Dim varNameInterface As String = CStr(frm.sel_SortByRow.Cells("Interface_name").Value)
                Me.txt_sucelje.Text = varNameInterface
                ' The name check ignores case. The defaults overwrite whatever the user had typed
                ' in these boxes, and choosing any other interface leaves them as they are.
                If varNameInterface.ToUpper = "DRIVER" Then
                    Me.txt_font_normal.Text = "Microsoft Sans Serif"
                    Me.txt_size_font_normal.Text = "9"
                    Me.txt_font_bold_1.Text = "Microsoft Sans Serif"
                    Me.txt_size_font_bold_1.Text = "12"
                    Me.txt_font_bold_2.Text = "Microsoft Sans Serif"
                    Me.txt_size_font_bold_2.Text = "14"
                    Me.txt_lijeva_margina.Text = "0"
                    ' Margin "0" and width "280" are both non-blank, so the DRIVER builder turns
                    ' custom dimensions on with these values.
                    Me.txt_sirina_trake.Text = "280"

                End If
            End If
            End Using
        Catch ex As Exception
            ' The error is logged and not passed on, so the form keeps whatever values it had
            ' before the pick.
            mod_log_ErrorFileWrite("1244312" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the small pick-list of port speeds from ComSpeed_DTable and writes the chosen speed
    ''' into txt_port_speed. The LPT builder in this class does not read this box.
    ''' </summary>
    Public Sub StartOption_COM_SPEED()
        Try


            Using frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.COM_PORT_SPEED
            frm.SetData(ComSpeed_DTable)

            frm.ShowDialog()

            If frm.DialogResult = DialogResult.OK Then
                ' Passing the value through CInt and then CStr writes the speed as plain integer
                ' text. A non-numeric COMspeed cell throws into the catch.
                Dim varNamePrinterType As Integer = CInt(frm.sel_SortByRow.Cells("COMspeed").Value)
                Me.txt_port_speed.Text = CStr(varNamePrinterType)
            End If
            End Using
        Catch ex As Exception
            ' Logged and swallowed, like the interface pick-list.
            mod_log_ErrorFileWrite("1244313" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the big printer pick-list over Printers_List.Lista_DView. On OK it keeps the chosen
    ''' grid row in SelectedPrinterRow and shows its name and description.
    ''' </summary>
    Public Sub StartOption_PRINTER_TYPE()
        Try


            Dim frm As New frm_Pub_LIST_SELECT_BIG
            frm.enum_FormSelectBig = Enum_SelectListBig.PRINTERS
            frm.SetData(Printers_List.Lista_DView)

            frm.ShowDialog()

            If frm.DialogResult = DialogResult.OK Then
                ' Once this is set, GetNewInsertedConfig_LPT takes ID, name, control strings and
                ' widths from this row instead of CurPrintInfoObject. Cancel leaves any earlier
                ' selection in place.
                SelectedPrinterRow = frm.sel_Row


                ' Name and description are read here only for display. The LPT builder reads the
                ' same cells again when it runs.
                Dim varNamePrinterType As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                Dim varDescriptionPrinterType As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)

                Me.txt_tip.Text = varNamePrinterType
                Me.lbl_printer_description.Text = varDescriptionPrinterType

            End If
        Catch ex As Exception
            ' If reading the row fails after SelectedPrinterRow has been assigned, the new row
            ' stays selected even though the labels were not updated.
            mod_log_ErrorFileWrite("1244314" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
