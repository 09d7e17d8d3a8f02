' Turns the port-printer settings typed on the form, plus the printer model row chosen in the
' grid, into a new cls_settings_printer_pos_racun for a serial (COM) or parallel (LPT) connection.
' Both builders run the same steps: identity, port and text fields, blank driver fields, then
' control codes and column widths worked out from the model row. They read two pieces of form
' state, SelectedPrinterRow and CurPrintInfoObject. When no row is selected, CurPrintInfoObject
' must already hold the entry being edited. Callers must check for a Nothing result before using
' it.
Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a serial-port printer configuration from the form fields and the chosen printer model
    ''' row. Any exception below is logged and Nothing is returned.
    ''' </summary>
    Public Function GetNewInsertedConfig_COM() As cls_settings_printer_pos_racun

        ' The object is created outside the Try, but a failure never hands back a half-filled
        ' copy; the Catch returns Nothing instead.
        Dim NewConfig As New cls_settings_printer_pos_racun

        Try

            NewConfig.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM
            ' A selected grid row wins over the stored entry. If no row is selected,
            ' CurPrintInfoObject must not be Nothing here, or the outer Catch returns Nothing.
            If SelectedPrinterRow IsNot Nothing Then
                NewConfig.CurrentPRINTER_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_id_pk").Value)
                NewConfig.CurrentPRINTER_NAME = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                NewConfig.CurrentPRINTER_OPIS = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)
            Else
                NewConfig.CurrentPRINTER_ID = CurPrintInfoObject.CurrentPRINTER_ID
                NewConfig.CurrentPRINTER_NAME = CurPrintInfoObject.CurrentPRINTER_NAME
                NewConfig.CurrentPRINTER_OPIS = CurPrintInfoObject.CurrentPRINTER_OPIS
            End If

            ' Port number and speed have no empty default. Blank or non-numeric text makes CInt
            ' throw, and the whole configuration comes back as Nothing.
            NewConfig.CurrentPRINTER_PORT = CInt(txt_port_nr.Text)
            NewConfig.CurrentPRINTER_PORT_SPEED = CInt(txt_port_speed.Text)

            ' Only the delay text is trimmed before the empty test. The code-page and blank-line
            ' boxes are compared raw, so whitespace there goes to CInt.
            If txt_kasnjenje_tiska.Text.Trim = "" Then
                NewConfig.CurrentPRINTER_PrintDelay_ms = 0
            Else
                NewConfig.CurrentPRINTER_PrintDelay_ms = CInt(txt_kasnjenje_tiska.Text)
            End If

            If txt_kodna_stranica.Text = "" Then
                ' An empty code-page box stores -1, not 0, so "no code page" stays distinct from
                ' page 0.
                NewConfig.CurrentPRINTER_KODNA_STRANICA = -1
            Else
                NewConfig.CurrentPRINTER_KODNA_STRANICA = CInt(txt_kodna_stranica.Text)
            End If

            ' The text is uppercased before comparing with str_D, as in the LPT version. Any other
            ' text turns correction off.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                NewConfig.CurrentPRINTER_CORRECT_CHARS = True
            Else
                NewConfig.CurrentPRINTER_CORRECT_CHARS = False
            End If

            ' This inner Try lets a bad blank-line count fall back to 0 instead of failing the
            ' whole configuration, unlike the port and delay fields.
            Try

                If txt_BrojPraznihLinija.Text = "" Then
                    NewConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    NewConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = CInt(txt_BrojPraznihLinija.Text)
                End If
            Catch ex As Exception
                NewConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try


            ''''''PRINTER DRIVER CONFIG''''''''''

            'printer name
            NewConfig.WinCurrentPRINTER_Name = ""

            'POD ni moguce podesavat
            NewConfig.WinCurrentPRINTER_FontNormal_NAME = ""
            ' All three font names are set empty and their sizes to -1. None of these driver
            ' fields is read from the form for a port printer.
            NewConfig.WinCurrentPRINTER_FontNormal_Size = -1

            'font bold 1
            NewConfig.WinCurrentPRINTER_FontBold1_NAME = ""
            NewConfig.WinCurrentPRINTER_FontBold1_Size = -1

            'font bold 2
            NewConfig.WinCurrentPRINTER_FontBold2_NAME = ""
            NewConfig.WinCurrentPRINTER_FontBold2_Size = -1

            'ukoliko je ovo NE=0 onda se koristi default top margina koju je predvidio developer
            NewConfig.WinCurrentPRINTER_Dimensions_Use_Custom = False
            'margine
            NewConfig.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            ' With Use_Custom False, the left margin and width are stored as 0 rather than taken
            ' from any input.
            NewConfig.WinCurrentPRINTER_Dimensions_WIDTH = 0

            ' With no printer row picked, as when an entry is edited without choosing its model
            ' again, the model's control codes and widths are kept from CurPrintInfoObject.
            If SelectedPrinterRow Is Nothing Then
                ' Early exit: everything below is derived from the model row and is skipped. The
                ' control codes and widths saved earlier are reused as they stand.
                NewConfig.PrintSettingsObj = CurPrintInfoObject.PrintSettingsObj
                Return NewConfig
            End If

            ' Each control column is read twice. Here it goes through GetControlStringForPrinter
            ' into CONTROL_*, and below the raw text is kept in CONTROL_SOURCE_*. A later edit can
            ' then show or rebuild the source form.
            NewConfig.PrintSettingsObj.CONTROL_TextNormal = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value))
            NewConfig.PrintSettingsObj.CONTROL_TextBold_1 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value))
            NewConfig.PrintSettingsObj.CONTROL_TextBold_2 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value))
            NewConfig.PrintSettingsObj.CONTROL_Ladica = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value))
            NewConfig.PrintSettingsObj.CONTROL_Rezac = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value))

            ' The raw values must come from the same five cells as the converted ones above, or
            ' the two sets drift apart.
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_TextNormal = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_Ladica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_Rezac = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value)

            ' sypr_N is the character count per line for normal text. Every normal-text width
            ' below is derived from it.
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_N").Value))
            ' The / operator gives a Double, and CInt rounds half to even. For N = 42 left is 21
            ' and right is 21. For N = 33, 16.5 rounds to 16, so right is 17. For N = 35, 17.5
            ' rounds to 18, so right is 17.
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CInt(NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 2)
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
            ' Three-column split: 26% and 23% are rounded, and column 1 takes the remainder, so
            ' the widths always add up to N. For N = 42: 10.92 gives 11, 9.66 gives 10, and column
            ' 1 is 42 - 10 - 11 = 21.
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CInt(26 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CInt(23 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING - NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

            ' Four-column split of 19%, 15% and 15%, with column 1 taking the remainder. For N =
            ' 42: 7.98 gives 8, and 6.3 gives 6 twice, so column 1 is 42 - 6 - 6 - 8 = 22.
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CInt(19 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CInt(15 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CInt(15 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING

            ' Second four-column split of 25%, 20% and 20%, with the remainder again in column 1.
            ' For N = 42: 10.5 rounds to even, giving 10, and 8.4 gives 8 twice, so column 1 is 42
            ' - 8 - 8 - 10 = 16.
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CInt(25 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CInt(20 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CInt(20 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING - _
                                                                                NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

            ' Bold 1 has its own line length, sypr_B1, and is only halved into left and right.
            ' Rounding is the same as for normal text, so B1 = 21 gives 10 left (10.5 to even) and
            ' 11 right.
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B1").Value))
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CInt(NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER / 2)
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING

            ' Bold 2 repeats the bold 1 halving with sypr_B2.
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B2").Value))
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CInt(NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER / 2)
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING

            ' Only reached when a row was selected; the no-row case returned earlier.
            Return NewConfig

        Catch ex As Exception
            ' The log code differs from the one in the LPT builder, so a log entry shows which
            ' interface failed.
            mod_log_ErrorFileWrite("8190910" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Parallel-port version of GetNewInsertedConfig_COM. It differs only in that it stores no port
    ''' speed. It returns Nothing on exception in the same way.
    ''' </summary>
    Public Function GetNewInsertedConfig_LPT() As cls_settings_printer_pos_racun

        ' Built the same way as the COM version. Keep the two bodies in step when a field or width
        ' rule changes.
        Dim NewConfig As New cls_settings_printer_pos_racun

        Try

            NewConfig.CurrentPRINTER_INTERFACE = Enum_PrintInterface.LPT
            If SelectedPrinterRow IsNot Nothing Then

                NewConfig.CurrentPRINTER_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_id_pk").Value)
                NewConfig.CurrentPRINTER_NAME = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                NewConfig.CurrentPRINTER_OPIS = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)

            Else

                ' As in the COM version, CurPrintInfoObject must be set when no grid row is
                ' selected.
                NewConfig.CurrentPRINTER_ID = CurPrintInfoObject.CurrentPRINTER_ID
                NewConfig.CurrentPRINTER_NAME = CurPrintInfoObject.CurrentPRINTER_NAME
                NewConfig.CurrentPRINTER_OPIS = CurPrintInfoObject.CurrentPRINTER_OPIS

            End If

            ' A blank or non-numeric port number throws, and the function returns Nothing.
            NewConfig.CurrentPRINTER_PORT = CInt(txt_port_nr.Text)
            ' A parallel port has no baud rate field on this path, so the speed is stored as -1
            ' instead of being read from txt_port_speed.
            NewConfig.CurrentPRINTER_PORT_SPEED = -1

            If txt_kasnjenje_tiska.Text.Trim = "" Then
                NewConfig.CurrentPRINTER_PrintDelay_ms = 0
            Else
                NewConfig.CurrentPRINTER_PrintDelay_ms = CInt(txt_kasnjenje_tiska.Text)
            End If

            ' The same -1 code-page rule applies here as in the COM version.
            If txt_kodna_stranica.Text = "" Then
                NewConfig.CurrentPRINTER_KODNA_STRANICA = -1
            Else
                NewConfig.CurrentPRINTER_KODNA_STRANICA = CInt(txt_kodna_stranica.Text)
            End If

            ' The text is uppercased before comparing with str_D, as in the COM version.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                NewConfig.CurrentPRINTER_CORRECT_CHARS = True
            Else
                NewConfig.CurrentPRINTER_CORRECT_CHARS = False
            End If

            Try

                ' A bad blank-line count falls back to 0 here too, without failing the rest of the
                ' configuration.
                If txt_BrojPraznihLinija.Text = "" Then
                    NewConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    NewConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = CInt(txt_BrojPraznihLinija.Text)
                End If
            Catch ex As Exception
                NewConfig.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            ''''''PRINTER DRIVER CONFIG''''''''''

            'printer name
            NewConfig.WinCurrentPRINTER_Name = ""

            'POD ni moguce podesavat
            NewConfig.WinCurrentPRINTER_FontNormal_NAME = ""
            NewConfig.WinCurrentPRINTER_FontNormal_Size = -1

            'font bold 1
            NewConfig.WinCurrentPRINTER_FontBold1_NAME = ""
            NewConfig.WinCurrentPRINTER_FontBold1_Size = -1

            'font bold 2
            NewConfig.WinCurrentPRINTER_FontBold2_NAME = ""
            NewConfig.WinCurrentPRINTER_FontBold2_Size = -1

            'ukoliko je ovo NE=0 onda se koristi default top margina koju je predvidio developer
            NewConfig.WinCurrentPRINTER_Dimensions_Use_Custom = False
            'margine
            NewConfig.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            NewConfig.WinCurrentPRINTER_Dimensions_WIDTH = 0

            ' With no printer row picked, as when an entry is edited without choosing its model
            ' again, the model's control codes and widths are kept from CurPrintInfoObject.
            If SelectedPrinterRow Is Nothing Then
                ' No row was picked, so the saved control codes and widths are reused and the
                ' row-based code below is skipped.
                NewConfig.PrintSettingsObj = CurPrintInfoObject.PrintSettingsObj
                Return NewConfig
            End If

            ' The five control columns are converted exactly as in the COM version. Their raw text
            ' follows in the CONTROL_SOURCE_* fields.
            NewConfig.PrintSettingsObj.CONTROL_TextNormal = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value))
            NewConfig.PrintSettingsObj.CONTROL_TextBold_1 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value))
            NewConfig.PrintSettingsObj.CONTROL_TextBold_2 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value))
            NewConfig.PrintSettingsObj.CONTROL_Ladica = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value))
            NewConfig.PrintSettingsObj.CONTROL_Rezac = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value))

            NewConfig.PrintSettingsObj.CONTROL_SOURCE_TextNormal = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_Ladica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value)
            NewConfig.PrintSettingsObj.CONTROL_SOURCE_Rezac = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value)

            ' The same percentage splits as the COM version, all derived from sypr_N. Column 1 of
            ' each split takes the remainder, so each split adds up to N.
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_N").Value))
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CInt(NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 2)
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CInt(26 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CInt(23 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING - NewConfig.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CInt(19 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CInt(15 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CInt(15 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING - _
                                                                                                                    NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING


            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CInt(25 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CInt(20 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CInt(20 * NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 100)
            ' The right-aligned four-column split is 25%, 20% and 20%, with the remainder in
            ' column 1, as in the COM version.
            NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = NewConfig.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING - _
                                                                                                                  NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING - NewConfig.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

            ' Bold 1 and bold 2 widths are halved with CInt rounding half to even, as in the COM
            ' version.
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B1").Value))
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CInt(NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER / 2)
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING

            NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B2").Value))
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CInt(NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER / 2)
            NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - NewConfig.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING

            Return NewConfig

        Catch ex As Exception
            ' This distinct log code marks a failure in the LPT builder, separate from the COM
            ' one.
            mod_log_ErrorFileWrite("8190911" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function


End Class
