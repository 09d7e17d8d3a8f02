' Builds a fresh cls_settings_printer_pos_racun for the receipt printer form, with one builder for
' file output and one for serial (COM) output. The file builder reads only the special-character
' flag and the blank-line count from the form. Everything else in it gets sentinel values and a
' fixed 48-character layout. The serial builder takes identity, control strings and line widths
' from SelectedPrinterRow, or from CurPrintInfoObject when no row is selected, and reads port,
' speed, delay and code page from the text boxes. Both builders clear the Windows printer fields,
' but only the serial builder rethrows after logging.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form


#Region "Setup config after change"
    ''' <summary>
    ''' Returns settings for output to a file. No printer row or port is involved, so ID, port,
    ''' speed and code page get -1 and the name and description are empty. Any exception is logged
    ''' under 1200310, and the object is still returned with whatever fields were set before the
    ''' failure.
    ''' </summary>
    Public Function GetNewInsertedConfig_DATOTEKA() As cls_settings_printer_pos_racun
        Dim CurPrinterSettings As New cls_settings_printer_pos_racun
        Try
            CurPrinterSettings.CurrentPRINTER_INTERFACE = Enum_PrintInterface.FILE
            CurPrinterSettings.CurrentPRINTER_ID = -1
            CurPrinterSettings.CurrentPRINTER_NAME = ""
            CurPrinterSettings.CurrentPRINTER_OPIS = ""
            CurPrinterSettings.CurrentPRINTER_PORT = -1

            CurPrinterSettings.CurrentPRINTER_PORT_SPEED = -1
            CurPrinterSettings.CurrentPRINTER_PrintDelay_ms = 0
            CurPrinterSettings.CurrentPRINTER_KODNA_STRANICA = -1
            ' The text is upper-cased before it is compared with str_D, so lower-case input
            ' matches as well. Any other text, including an empty box, turns character correction
            ' off.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                CurPrinterSettings.CurrentPRINTER_CORRECT_CHARS = True
            Else
                CurPrinterSettings.CurrentPRINTER_CORRECT_CHARS = False
            End If
            ' An empty box gives 0. Text the implicit conversion rejects, such as letters, is
            ' caught here and also gives 0, so a bad blank-line count never reaches the outer
            ' handler.
            Try
                If txt_BrojPraznihLinija.Text = "" Then
                    CurPrinterSettings.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    CurPrinterSettings.CurrentPRINTER_BR_PRAZNIH_LINIJA = txt_BrojPraznihLinija.Text
                End If
            Catch ex As Exception
                CurPrinterSettings.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try
            '-----------------WINDOWS new----------------------
            CurPrinterSettings.WinCurrentPRINTER_Name = ""
            CurPrinterSettings.WinCurrentPRINTER_FontNormal_NAME = ""
            ' -1 marks no font size. Together with the empty names, the new settings keep no
            ' Windows printer font.
            CurPrinterSettings.WinCurrentPRINTER_FontNormal_Size = -1
            CurPrinterSettings.WinCurrentPRINTER_FontBold1_NAME = ""
            CurPrinterSettings.WinCurrentPRINTER_FontBold1_Size = -1
            CurPrinterSettings.WinCurrentPRINTER_FontBold2_NAME = ""
            CurPrinterSettings.WinCurrentPRINTER_FontBold2_Size = -1
            'dodatne postavke printanja - UN-Checked INIT SETTINGS
            CurPrinterSettings.WinCurrentPRINTER_Dimensions_Use_Custom = False
            ' With custom dimensions switched off, the margin and width are zeroed as well.
            CurPrinterSettings.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            CurPrinterSettings.WinCurrentPRINTER_Dimensions_WIDTH = 0
            '--------------PRINT SETTINGS new---------------
            CurPrinterSettings.PrintSettingsObj.CONTROL_TextNormal = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_TextBold_1 = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_TextBold_2 = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_Ladica = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_Rezac = ""

            ' The SOURCE fields hold the control text as stored for the printer. The plain CONTROL
            ' fields hold what GetControlStringForPrinter makes of it in the serial builder. For
            ' file output both are empty.
            CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
            CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""

            ' Fixed layout for file output: a 48-character line split 30/18 into left and right
            ' text. The three-column set 25 + 11 + 12 also adds up to 48.
            CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = 48
            CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = 30
            CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = 18
            CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = 25
            CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = 11
            CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = 12

            ' The four-column layouts also add up to 48: 25 + 7 + 7 + 9 here and 16 + 10 + 10 + 12
            ' for the right-aligned set. These match what the serial builder's percentages give
            ' for a 48-character printer once rounded to whole numbers.
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = 25
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = 7
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = 7
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = 9
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = 16
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = 10
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = 10
            CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = 12


            ' Both bold styles reuse the normal 48 / 30 / 18 split rather than narrower lines.
            CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = 48
            CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = 30
            CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = 18

            CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = 48
            CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = 30
            CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = 18
            Return CurPrinterSettings
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1200310" & vbNewLine & ex.ToString)
            Return CurPrinterSettings
        End Try
    End Function
    ''' <summary>
    ''' Returns settings for a serial printer. Printer identity, control strings and column widths
    ''' come from SelectedPrinterRow when a row is chosen. Otherwise they are copied from
    ''' CurPrintInfoObject, so the current printer is kept when no grid row has been picked.
    ''' </summary>
    Public Function GetNewInsertedConfig_COM() As cls_settings_printer_pos_racun
        Dim CurPrinterSettings As New cls_settings_printer_pos_racun
        Try
            CurPrinterSettings.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM

            ' With no row selected, CurPrintInfoObject must be set. A Nothing object throws here,
            ' and the outer handler logs it and passes it on.
            If SelectedPrinterRow Is Nothing Then
                CurPrinterSettings.CurrentPRINTER_ID = CurPrintInfoObject.CurrentPRINTER_ID
                CurPrinterSettings.CurrentPRINTER_NAME = CurPrintInfoObject.CurrentPRINTER_NAME
                CurPrinterSettings.CurrentPRINTER_OPIS = CurPrintInfoObject.CurrentPRINTER_OPIS
            Else
                ' Cell values pass through the mod_convert_data_DB_To_APP helpers, which read each
                ' grid cell as the integer or text the settings field holds.
                CurPrinterSettings.CurrentPRINTER_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_id_pk").Value)
                CurPrinterSettings.CurrentPRINTER_NAME = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                CurPrinterSettings.CurrentPRINTER_OPIS = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)
            End If

            ' The text is converted implicitly. A blank or non-numeric port or speed throws, the
            ' error is logged as 1200311 and passed on to the caller.
            CurPrinterSettings.CurrentPRINTER_PORT = txt_port_nr.Text

            CurPrinterSettings.CurrentPRINTER_PORT_SPEED = txt_port_speed.Text
            ' An empty delay means no wait, stored as 0 ms. Any other text is converted implicitly
            ' and must be numeric, or the outer handler logs and rethrows.
            If txt_kasnjenje_tiska.Text = "" Then
                CurPrinterSettings.CurrentPRINTER_PrintDelay_ms = 0
            Else
                CurPrinterSettings.CurrentPRINTER_PrintDelay_ms = txt_kasnjenje_tiska.Text
            End If
            ' An empty code page is stored as -1, the same value the file builder uses when no
            ' code page applies.
            If txt_kodna_stranica.Text = "" Then
                CurPrinterSettings.CurrentPRINTER_KODNA_STRANICA = -1
            Else
                CurPrinterSettings.CurrentPRINTER_KODNA_STRANICA = txt_kodna_stranica.Text
            End If
            ' Same case-insensitive comparison with str_D as in the file builder.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                CurPrinterSettings.CurrentPRINTER_CORRECT_CHARS = True
            Else
                CurPrinterSettings.CurrentPRINTER_CORRECT_CHARS = False
            End If
            ' As in the file builder, both an empty and an unconvertible blank-line count end up
            ' as 0 instead of failing the whole build.
            Try
                If txt_BrojPraznihLinija.Text = "" Then
                    CurPrinterSettings.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    CurPrinterSettings.CurrentPRINTER_BR_PRAZNIH_LINIJA = txt_BrojPraznihLinija.Text
                End If
            Catch ex As Exception
                CurPrinterSettings.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try
            '-----------------WINDOWS new----------------------
            CurPrinterSettings.WinCurrentPRINTER_Name = ""
            ' The Windows fields are cleared exactly as in the file builder, so switching to
            ' serial output drops any Windows font and dimension settings.
            CurPrinterSettings.WinCurrentPRINTER_FontNormal_NAME = ""
            CurPrinterSettings.WinCurrentPRINTER_FontNormal_Size = -1
            CurPrinterSettings.WinCurrentPRINTER_FontBold1_NAME = ""
            CurPrinterSettings.WinCurrentPRINTER_FontBold1_Size = -1
            CurPrinterSettings.WinCurrentPRINTER_FontBold2_NAME = ""
            CurPrinterSettings.WinCurrentPRINTER_FontBold2_Size = -1
            'dodatne postavke printanja - UN-Checked INIT SETTINGS
            CurPrinterSettings.WinCurrentPRINTER_Dimensions_Use_Custom = False
            CurPrinterSettings.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            CurPrinterSettings.WinCurrentPRINTER_Dimensions_WIDTH = 0
            '--------------PRINT SETTINGS new---------------
            If SelectedPrinterRow Is Nothing Then
                ' With no row, the converted CONTROL strings and their SOURCE text are both copied
                ' unchanged from the current settings, so each pair stays consistent.
                CurPrinterSettings.PrintSettingsObj.CONTROL_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextNormal
                CurPrinterSettings.PrintSettingsObj.CONTROL_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_1
                CurPrinterSettings.PrintSettingsObj.CONTROL_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_2
                CurPrinterSettings.PrintSettingsObj.CONTROL_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_Ladica
                CurPrinterSettings.PrintSettingsObj.CONTROL_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_Rezac

                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Ladica
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Rezac
            Else
                ' Each control column is read twice. It is passed through
                ' GetControlStringForPrinter for the CONTROL field and kept raw for the
                ' CONTROL_SOURCE field, so the stored source text stays available beside its
                ' converted form.
                CurPrinterSettings.PrintSettingsObj.CONTROL_TextNormal = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value))
                CurPrinterSettings.PrintSettingsObj.CONTROL_TextBold_1 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value))
                CurPrinterSettings.PrintSettingsObj.CONTROL_TextBold_2 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value))
                CurPrinterSettings.PrintSettingsObj.CONTROL_Ladica = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value))
                CurPrinterSettings.PrintSettingsObj.CONTROL_Rezac = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value))

                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextNormal = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value)
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value)
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value)
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_Ladica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value)
                CurPrinterSettings.PrintSettingsObj.CONTROL_SOURCE_Rezac = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value)
            End If

            ' The row test is repeated for the widths. It gives the same branch as for the control
            ' strings because SelectedPrinterRow is not changed in between.
            If SelectedPrinterRow Is Nothing Then
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING

                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING
            Else
                ' Only the three totals, sypr_N, sypr_B1 and sypr_B2, come from the row, and all
                ' other widths are derived from them. Left is total / 2 and right takes the rest,
                ' so left plus right equals the total; for 48, both get 24.
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_N").Value)
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 2
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
                ' COL3 and COL2 must be set before COL1, which takes whatever the two leave, so
                ' the three always add up to the total. / is floating division: 48 * 26 / 100 =
                ' 12.48 and 48 * 23 / 100 = 11.04. Stored as whole numbers these become 12 and 11,
                ' leaving COL1 = 25.
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 26 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 23 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING - CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

                ' Same remainder pattern for four columns: 19 %, 15 % and 15 % of the total, with
                ' COL1 taking the rest. For 48, 9.12, 7.2 and 7.2 become 9, 7 and 7, so COL1 = 25.
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 19 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 15 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 15 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING - CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING - CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING
                ' The right-aligned set uses 25 %, 20 % and 20 %. For 48 this gives 12, then 9.6
                ' becoming 10 twice, leaving RIGHT_COL1 = 48 - 10 - 10 - 12 = 16.
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 25 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 20 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER * 20 / 100
                CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING - CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING - CurPrinterSettings.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

                ' Bold 1 and bold 2 each read their own total from the row and split it in half
                ' the same way, with no column sets.
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B1").Value)
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER / 2
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING


                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B2").Value)
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER / 2
                CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - CurPrinterSettings.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING

            End If
            ' Reached only when every conversion above succeeded, so the caller never receives a
            ' half-built serial configuration.
            Return CurPrinterSettings
        Catch ex As Exception
            ' Code 1200311 marks a failure in the serial builder. Unlike the file builder, the
            ' error is passed on, so no partly filled settings reach the caller.
            Call mod_log_ErrorFileWrite("1200311" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Function
#End Region
End Class
