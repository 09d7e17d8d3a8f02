' Prints a summary report on the selected receipt printer, using the data in in_OBJ. The printout
' runs in a fixed order: an optional logo, the shared header, an optional print time, captions, a
' period line, a name, two tables of per-payment-type totals and a grand total, then an optional
' footer, a feed and a cut. The printer interface is opened first and closed at the end of the
' normal path. It is also closed in the catch block, so an exception at any step is logged and the
' interface is still released. Configuration flags only switch optional sections on or off; all
' report figures come from in_OBJ.
Imports System.Drawing.Printing

Partial Public Class cls_print_PRINTER_POS

    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PROMET_NAPOJNICE_ZBIRNO_ZA_KONOBARA(in_OBJ As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE)

        ' Any exception stops printing at the step that raised it; later sections, the feed and
        ' the cut are then not sent. Examples are a missing column or a TOTAL cell that cannot
        ' convert to Double.
        Try
            '=================================================================================================
            'SELECTED PRINTER INIT
            StartOption_PRINT_INTERFACE_OPEN()
            '=================================================================================================

            API_PRINT_RESET()

            'IMAGE PRINT
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                API_PRINT_IMAGE(mod_CONFIGURATION.varConfig_COMP_LOGO_BMP, 2, mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            'HEADER
            MAIN_PRINT_HEADER()

            'PRINT VRIJEME ISPISA
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' This is the moment of printing, in day.month.year hour:minute form, and has no
                ' link to the reported period.
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            'CAPTION
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE.str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            API_PRINT_BOLD_2_Centered(mod_LANGUAGE_NEW.str_PRINT_Caption_I_NAPOJNICA_ZBIRNO)

            'FOR WHICH PERIOD (DAY)
            Select Case in_OBJ.enum_PeriodType

                ' A single day prints one bold date, and PERIOD prints a bold start-end date
                ' range. VRIJEME prints the range with hours and minutes in normal weight. Any
                ' other enum value prints no period line.
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(mod_LANGUAGE.str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(mod_LANGUAGE.str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))

                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))

            End Select


            '==================================================
            'ime konobara
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_KONOBAR_NAME)
            API_PRINT_BOLD_1_Centered(in_OBJ.KONOBAR_NAME)
            API_PRINT_NORMAL_Enter()

            '==================================================
            'PROMET I NAPOJNICE PO VRSTAMA PLACANJA - OSNOVNO
            API_PRINT_NORMAL_Centered(mod_LANGUAGE_NEW.str_PRINT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_OSNOVNO)
            API_PRINT_NORMAL_Enter()

            ' Both table loops below reuse these locals, and mROWS_COUNT is reassigned before the
            ' second loop.
            Dim mCOUNT As Integer
            Dim PromNapoj_TOTAL As Double
            Dim mROWS_COUNT As Integer


            ' When the table is empty the loop is skipped, but the section caption above has
            ' already printed, so the section appears with no rows.
            If in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count <> 0 Then

                mROWS_COUNT = in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count

                For mCOUNT = 0 To mROWS_COUNT - 1 Step 1

                    ' The TOTAL cell is converted implicitly to Double, so a DBNull value throws
                    ' and control jumps to the catch block.
                    PromNapoj_TOTAL = in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(mCOUNT).Item("TOTAL")
                    ' The format "####,##0.00" groups thousands and keeps two decimals, so 1234.5
                    ' prints as 1,234.50 under the current culture's separators.
                    API_PRINT_NORMAL_LeftAndRight_Smart(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(mCOUNT).Item("np_name")), PromNapoj_TOTAL.ToString("####,##0.00"))

                Next

            End If

            '==================================================
            'PROMET I NAPOJNICE PO VRSTAMA PLACANJA - SYS
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(mod_LANGUAGE_NEW.str_PRINT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_SYS)
            API_PRINT_NORMAL_Enter()

            If in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                mROWS_COUNT = in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count

                For mCOUNT = 0 To mROWS_COUNT - 1 Step 1

                    ' This table is read the same way as the first, using its own TOTAL and
                    ' np_name columns.
                    PromNapoj_TOTAL = in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(mCOUNT).Item("TOTAL")
                    API_PRINT_NORMAL_LeftAndRight_Smart(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.PROMET_I_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(mCOUNT).Item("np_name")), PromNapoj_TOTAL.ToString("####,##0.00"))

                Next

            End If

            '==================================================
            'UKUPNO
            API_PRINT_NORMAL_Enter()
            ' The grand total is read from in_OBJ.tot_TOTAL and is not summed from the printed
            ' rows, so it matches them only if the object computed it that way.
            API_PRINT_NORMAL_LeftAndRight_Smart(mod_LANGUAGE.str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))
            API_PRINT_NORMAL_Enter()

            '============================================================================================================================================================================================
            'PLAVO INFO
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(mod_LANGUAGE.str_PRINT_FOOTER_PLAVO)
            End If

            'line feed before cut
            API_PRINT_NORMAL_Enter_Feed()

            'CASH CUT
            API_PRINT_REZAC()

            '=================================================================================================
            'SELECTED PRINTER CLOSE
            StartOption_PRINT_INTERFACE_CLOSE()
            '=================================================================================================

        Catch ex As Exception
            ' The log entry starts with a fixed numeric marker on its own line, followed by the
            ' full exception text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4096456546" & vbNewLine & ex.ToString)
            ' This mirrors the close on the normal path, so the interface is not left open after
            ' an error.
            StartOption_PRINT_INTERFACE_CLOSE()
            Exit Sub
        End Try

    End Sub

End Class
