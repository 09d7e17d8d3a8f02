' Prints one waiter's report for a chosen period on a receipt printer and is the only method shown
' in this part of the class. Data flows one way from the passed report object to the printer
' calls. The steps run in a fixed order: open the print interface, reset the printer, print the
' optional logo, header and heading lines, the period, the waiter name, two tables of amounts, the
' grand total and the optional footer, then feed and cut. On both the success path and the error
' path the interface is closed at the end.
Partial Public Class cls_print_PRINTER_POS
    ''' <summary>
    ''' The caller must fill in_OBJ before calling: the period type, the dates, the waiter name,
    ''' both tables and tot_TOTAL are all read here and none of them is computed.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_NAPOJNICAMA_KONOBAR(ByVal in_OBJ As cls_izvj_Fin_KONOBAR_NAPOJNICE)

        Try
            'OTVORI INTERFACE ZA RAD
            StartOption_PRINT_INTERFACE_OPEN()

            '------------------------------------------------------
            'RESETIRAJ PRINTER
            Call API_PRINT_RESET()

            '------------------------------------------------------
            'PRINT IMAGE ***********************************************************************
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo bitmap and its size come from configuration, so the logo prints only
                ' when that flag is set.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            '------------------------------------------------------


            MAIN_PRINT_HEADER()

            ' The print timestamp uses the current clock, not the report period, so reprinting the
            ' same report gives a different time.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If


            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_NAPOJNICE_1)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_NAPOJNICE_2)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_ZA_KONOBARA)
            '------------------------------------------------------
            Select Case in_OBJ.enum_PeriodType
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO
                    ' A daily report shows one date, while the range cases below show start and
                    ' end, with hours only for the time-based type. Any other enum value prints no
                    ' period line.
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME
                    Call API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))
            End Select

            Call API_PRINT_NORMAL_Enter() '<---------------------------------------------------------------------
            Call API_PRINT_NORMAL_Enter() '<---------------------------------------------------------------------

            Call API_PRINT_NORMAL_Centered(str_PRINT_KONOBAR)
            Call API_PRINT_BOLD_1_Centered(in_OBJ.KONOBAR_NAME)

            Call API_PRINT_NORMAL_Enter() '<---------------------------------------------------------------------
            Call API_PRINT_NORMAL_Enter() '<---------------------------------------------------------------------
            '************************************************************
            Call API_PRINT_NORMAL_Line_Full()

            Call API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
            Call API_PRINT_NORMAL_Centered(str_PRINT_Caption_NAPOJNICE)

            Call API_PRINT_NORMAL_Line_Full()
            '***************************************************************************************************************************
            Dim i As Integer
            Dim D As Double
            Dim pm_name As String
            Dim count As Integer
            ' If a table has no rows, only its caption and separators print. The loop index runs
            ' from 0 to count-1, so 3 rows give i = 0, 1, 2.
            If in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count <> 0 Then
                count = in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count
                '-----------------------------------------------------------------
                For i = 0 To count - 1

                    '##############################################
                    D = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("TOTAL"))
                    ' The first table takes its label from the np_name column and its amount from
                    ' TOTAL. Both values pass through the DB-to-app converters before formatting.
                    pm_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(i).Item("np_name"))
                    ' With comma grouping and a dot decimal in the current culture, an amount of
                    ' 1234.5 formats as "1,234.50" and 0 as "0.00".
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(pm_name, D.ToString("####,##0.00"))


                Next
            End If
            Call API_PRINT_NORMAL_Enter() '<---------------------------------------------------------------------
            '################################################################################################################################################
            Call API_PRINT_NORMAL_Line_Full()

            Call API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            Call API_PRINT_NORMAL_Centered(str_PRINT_Caption_NAPOJNICE)

            Call API_PRINT_NORMAL_Line_Full()
            If in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count <> 0 Then
                count = in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count
                '-----------------------------------------------------------------
                For i = 0 To count - 1

                    D = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("TOTAL"))
                    ' The second table uses the same layout but takes its label from the
                    ' sypl_name_long column, so the two tables need different column names.
                    pm_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(i).Item("sypl_name_long"))
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(pm_name, D.ToString("####,##0.00"))

                Next
            End If
            Call API_PRINT_NORMAL_Enter() '<---------------------------------------------------------------------

            Call API_PRINT_NORMAL_Line_Full()
            ' The grand total is taken as given from tot_TOTAL and is not summed from the rows
            ' printed above, so it matches them only if the caller built it that way.
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))
            Call API_PRINT_NORMAL_Line_Full()
            Dim print As Boolean
            ' The footer line prints only when this layout option is enabled, with a blank line
            ' before it.
            print = varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO
            If print = True Then

                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            ' The feed comes before the cut so that the last printed lines clear the cutter.
            Call API_PRINT_NORMAL_Enter_Feed()
            Call API_PRINT_REZAC()
            '-----------------------------------------------------------
            'ZATVORI INTERFACE
            StartOption_PRINT_INTERFACE_CLOSE()
            '-----------------------------------------------------------

        Catch ex As Exception
            ' The exception text is written to the error log after a fixed prefix string. Anything
            ' already sent to the printer stays printed, and no feed or cut happens on this path.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("47428654" & vbNewLine & ex.ToString)
            ' The interface is closed here as well, so a failure partway through does not leave it
            ' open.
            StartOption_PRINT_INTERFACE_CLOSE()
            Exit Sub
        End Try

    End Sub

End Class
