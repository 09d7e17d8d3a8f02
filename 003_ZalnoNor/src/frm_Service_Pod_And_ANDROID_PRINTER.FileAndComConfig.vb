' Builds printer settings objects of type cls_settings_printer_pos_racun from the form's current
' state, one for FILE output and one for COM output. The FILE builder takes only the
' special-character flag and the blank-line count from text boxes and fills every other value with
' fixed defaults, such as 48 characters per line split into columns. The COM builder reads port,
' speed, delay and code page from text boxes. It takes printer identity, control strings and
' column widths either from SelectedPrinterRow or, when no row is selected, from
' CurPrintInfoObject. When the row is used, column widths are derived from each style's line
' length by fixed percentages, with the first column taking the remainder so every split adds up
' to the full line. On failure the FILE builder logs the error and returns the partly filled
' object, while the COM builder logs it and rethrows.
Option Explicit On
Option Strict Off

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Windows.Forms

Partial Public Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns a new FILE-interface config. Any exception is logged and swallowed, and the object
    ''' filled up to that point is returned, so callers always get an object back, never an
    ''' exception.
    ''' </summary>
    Public Function GetNewInsertedConfig_DATOTEKA() As cls_settings_printer_pos_racun


        Dim clsNewInsertedDeviceObj As New cls_settings_printer_pos_racun

        Try

            ' ID, port, speed and code page are set to -1 and the delay to 0, because none of
            ' these is read from the form for file output.
            clsNewInsertedDeviceObj.CurrentPRINTER_INTERFACE = Enum_PrintInterface.FILE
            clsNewInsertedDeviceObj.CurrentPRINTER_ID = -1
            clsNewInsertedDeviceObj.CurrentPRINTER_NAME = ""
            clsNewInsertedDeviceObj.CurrentPRINTER_OPIS = ""
            clsNewInsertedDeviceObj.CurrentPRINTER_PORT = -1
            clsNewInsertedDeviceObj.CurrentPRINTER_PORT_SPEED = -1
            clsNewInsertedDeviceObj.CurrentPRINTER_PrintDelay_ms = 0
            clsNewInsertedDeviceObj.CurrentPRINTER_KODNA_STRANICA = -1

            ' The text is upper-cased before it is compared with str_D. Only a match turns
            ' character correction on; any other text, including empty, turns it off.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                clsNewInsertedDeviceObj.CurrentPRINTER_CORRECT_CHARS = True
            Else
                clsNewInsertedDeviceObj.CurrentPRINTER_CORRECT_CHARS = False
            End If

            ' This inner Try lets a non-numeric blank-line entry fall back to 0 instead of
            ' reaching the outer handler. For example, "" gives 0, "abc" gives 0 and "3" gives 3.
            Try
                If txt_BrojPraznihLinija.Text = "" Then
                    clsNewInsertedDeviceObj.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    ' The text is converted to a number implicitly here, which Option Strict Off
                    ' allows.
                    clsNewInsertedDeviceObj.CurrentPRINTER_BR_PRAZNIH_LINIJA = txt_BrojPraznihLinija.Text
                End If

            Catch ex As Exception
                clsNewInsertedDeviceObj.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            'WINDOWS ustavke
            clsNewInsertedDeviceObj.WinCurrentPRINTER_Name = ""
            ' The Windows-printer name and fonts are blanked, font sizes are set to -1 and custom
            ' dimensions are switched off. The COM builder sets exactly the same values.
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontNormal_NAME = ""
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontNormal_Size = -1
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold1_NAME = ""
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold1_Size = -1
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold2_NAME = ""
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold2_Size = -1

            clsNewInsertedDeviceObj.WinCurrentPRINTER_Dimensions_Use_Custom = False
            clsNewInsertedDeviceObj.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            clsNewInsertedDeviceObj.WinCurrentPRINTER_Dimensions_WIDTH = 0

            ' File output gets empty control strings, in both the converted CONTROL_ fields and
            ' the CONTROL_SOURCE_ fields.
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextNormal = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextBold_1 = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextBold_2 = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_Ladica = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_Rezac = ""

            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
            clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""

            ' The fixed defaults all add up to a 48-character line. Left and right are 30+18. The
            ' three columns are 25+11+12, the four columns are 25+7+7+9, and the right-side four
            ' columns are 16+10+10+12. These are the same values the COM builder's percentages
            ' produce for a line length of 48.
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = 48
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = 30
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = 18

            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = 25
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = 11
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = 12

            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = 25
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = 7
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = 7
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = 9

            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = 16
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = 10
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = 10
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = 12


            ' Both bold styles use the same 48-character line split 30/18 as normal text.
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = 48
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = 30
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = 18

            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = 48
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = 30
            clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = 18

            Return clsNewInsertedDeviceObj

        Catch ex As Exception
            ' The log entry is the numeric code followed by the full exception text. Execution
            ' then continues to return the partly built object.
            mod_log_ErrorFileWrite("1244307" & vbNewLine & ex.ToString)
            Return clsNewInsertedDeviceObj
        End Try

    End Function

    ''' <summary>
    ''' Returns a new COM-interface config. The source for identity, control strings and widths is
    ''' chosen by testing SelectedPrinterRow for Nothing three separate times. Unlike the FILE
    ''' builder, this one rethrows after logging, so callers must handle exceptions.
    ''' </summary>
    Public Function GetNewInsertedConfig_COM() As cls_settings_printer_pos_racun


        Dim clsNewInsertedDeviceObj As New cls_settings_printer_pos_racun

        Try

            clsNewInsertedDeviceObj.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM

            ' With no grid row selected, CurPrintInfoObject must be set. Otherwise the read below
            ' throws, and the outer catch logs the error and passes it on.
            If SelectedPrinterRow Is Nothing Then
                'GLOBALNA VARIABLE
                clsNewInsertedDeviceObj.CurrentPRINTER_ID = CurPrintInfoObject.CurrentPRINTER_ID
                clsNewInsertedDeviceObj.CurrentPRINTER_NAME = CurPrintInfoObject.CurrentPRINTER_NAME
                clsNewInsertedDeviceObj.CurrentPRINTER_OPIS = CurPrintInfoObject.CurrentPRINTER_OPIS
            Else
                'UZIMA IZ LISTE
                clsNewInsertedDeviceObj.CurrentPRINTER_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_id_pk").Value)
                ' With a row selected, name and description come from the row's sypr_* cells,
                ' passed through the database-to-application conversion helpers.
                clsNewInsertedDeviceObj.CurrentPRINTER_NAME = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_name").Value)
                clsNewInsertedDeviceObj.CurrentPRINTER_OPIS = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_description").Value)
            End If
         

            ' With Option Strict Off the text is converted here at run time. If the text is not a
            ' number, the conversion throws and the outer handler logs it and passes it on, so no
            ' partly filled config is returned. Only the blank-lines field has its own fallback.
            clsNewInsertedDeviceObj.CurrentPRINTER_PORT = txt_port_nr.Text
            ' Port speed is converted the same way as the port number, with no fallback for empty
            ' text.
            clsNewInsertedDeviceObj.CurrentPRINTER_PORT_SPEED = txt_port_speed.Text

            ' An empty delay field means 0 ms, for example "" gives 0 and "150" gives 150.
            ' Non-numeric text is not caught here and goes to the outer handler.
            If txt_kasnjenje_tiska.Text = "" Then
                clsNewInsertedDeviceObj.CurrentPRINTER_PrintDelay_ms = 0
            Else
                clsNewInsertedDeviceObj.CurrentPRINTER_PrintDelay_ms = txt_kasnjenje_tiska.Text
            End If

            ' An empty code page gives -1, the same value the FILE builder always uses.
            If txt_kodna_stranica.Text = "" Then
                clsNewInsertedDeviceObj.CurrentPRINTER_KODNA_STRANICA = -1
            Else
                clsNewInsertedDeviceObj.CurrentPRINTER_KODNA_STRANICA = txt_kodna_stranica.Text
            End If

          

            ' This follows the same str_D rule as the FILE builder: the upper-cased text must
            ' match exactly for correction to be on.
            If txt_SpecCharCorrection.Text.ToUpper = str_D Then
                clsNewInsertedDeviceObj.CurrentPRINTER_CORRECT_CHARS = True
            Else
                clsNewInsertedDeviceObj.CurrentPRINTER_CORRECT_CHARS = False
            End If

            ' This is the same local fallback as in the FILE builder: empty or unparsable text
            ' gives 0 blank lines without aborting the build.
            Try
                If txt_BrojPraznihLinija.Text = "" Then
                    clsNewInsertedDeviceObj.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
                Else
                    clsNewInsertedDeviceObj.CurrentPRINTER_BR_PRAZNIH_LINIJA = txt_BrojPraznihLinija.Text
                End If

            Catch ex As Exception
                clsNewInsertedDeviceObj.CurrentPRINTER_BR_PRAZNIH_LINIJA = 0
            End Try

            'WINDOWS ustavke
            clsNewInsertedDeviceObj.WinCurrentPRINTER_Name = ""
            ' These Windows-printer values are identical to the FILE builder's: names are blank,
            ' sizes are -1 and custom dimensions are off.
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontNormal_NAME = ""
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontNormal_Size = -1
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold1_NAME = ""
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold1_Size = -1
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold2_NAME = ""
            clsNewInsertedDeviceObj.WinCurrentPRINTER_FontBold2_Size = -1

            clsNewInsertedDeviceObj.WinCurrentPRINTER_Dimensions_Use_Custom = False
            clsNewInsertedDeviceObj.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
            clsNewInsertedDeviceObj.WinCurrentPRINTER_Dimensions_WIDTH = 0

            'CONTROLS i commande

            If SelectedPrinterRow Is Nothing Then
                ' With no row selected, both the converted and the source control strings are
                ' copied from CurPrintInfoObject as they are, without passing through
                ' GetControlStringForPrinter again.
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextNormal
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_1
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_TextBold_2
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_Ladica
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_Rezac

                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextNormal = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextNormal
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_1
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_TextBold_2
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_Ladica = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Ladica
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_Rezac = CurPrintInfoObject.PrintSettingsObj.CONTROL_SOURCE_Rezac
            Else
                ' With a row selected, each stored control text is passed through
                ' GetControlStringForPrinter to fill the CONTROL_ field. The untouched text is
                ' kept separately in the matching CONTROL_SOURCE_ field below, so both forms stay
                ' available.
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextNormal = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value))
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextBold_1 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value))
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_TextBold_2 = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value))
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_Ladica = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value))
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_Rezac = GetControlStringForPrinter(mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value))

                ' Each control cell is read a second time here and stored without conversion as
                ' the source text.
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextNormal = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_normal").Value)
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_1").Value)
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_text_bold_2").Value)
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_Ladica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_ladica").Value)
                clsNewInsertedDeviceObj.PrintSettingsObj.CONTROL_SOURCE_Rezac = mod_convert_data_DB_To_APP_Get_TEXT(SelectedPrinterRow.Cells("sypr_cntr_rezac").Value)
            End If

            If SelectedPrinterRow Is Nothing Then
                ' Without a row, every width is copied unchanged from CurPrintInfoObject, so none
                ' of the percentage splits below are applied.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING

                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING

                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING

                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING

                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = CurPrintInfoObject.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING

            Else
                ' The normal-text line length from cell sypr_N drives every normal-style split
                ' that follows, including the three-column and four-column layouts. If it is 0,
                ' every derived width is 0.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_N").Value)
                ' CInt of a Double rounds halves to the nearest even number. So 48/2 gives 24,
                ' 41/2 = 20.5 gives 20 and 43/2 = 21.5 gives 22. The right part takes the
                ' remainder, so left plus right always equals the total; for example, 41 gives
                ' 20+21.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = CInt(clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER / 2)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING


                ' The three-column split gives column 3 26% and column 2 23%, and column 1 takes
                ' what is left. It must be computed after the other two. For 48: 1248/100 = 12.48
                ' gives 12, 1104/100 = 11.04 gives 11, and column 1 is 48-11-12 = 25.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = CInt((26 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = CInt((23 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING - clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING

                ' The four-column split gives column 4 19% and columns 3 and 2 15% each, with
                ' column 1 taking the remainder. For 48: 9.12 gives 9, 7.2 gives 7 and 7.2 gives
                ' 7, so column 1 is 48-7-7-9 = 25.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = CInt((19 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = CInt((15 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = CInt((15 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                ' Because column 1 is the remainder, rounding in the other columns never makes the
                ' sum differ from the line length.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING - clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING

                ' The right-side four-column split gives column 4 25% and columns 3 and 2 20%
                ' each, with column 1 as the remainder. For 48: 12, then 9.6 gives 10 and 9.6
                ' gives 10, so column 1 is 48-10-10-12 = 16.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = CInt((25 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = CInt((20 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = CInt((20 * clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER) / 100)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING - clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING


                ' The first bold style's line length comes from cell sypr_B1 and is halved with
                ' the same rounding as normal text; the right side gets the remainder.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B1").Value)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = CInt(clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER / 2)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING

                ' The second bold style reads cell sypr_B2 and uses the same half split, so, for
                ' example, 42 gives 21+21 and 33 gives 16+17.
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedPrinterRow.Cells("sypr_B2").Value)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = CInt(clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER / 2)
                clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER - _
                    clsNewInsertedDeviceObj.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING
            End If
           

            ' The config is returned only when every step above succeeded; a failure anywhere
            ' leaves through the handler below instead.
            Return clsNewInsertedDeviceObj

        Catch ex As Exception
            ' The error is logged with its own numeric code, distinct from the FILE builder's. A
            ' bare Throw then rethrows the original exception with its stack trace intact, so the
            ' caller never receives a partly filled config.
            mod_log_ErrorFileWrite("1244308" & vbNewLine & ex.ToString)
            Throw
        End Try

    End Function

End Class
