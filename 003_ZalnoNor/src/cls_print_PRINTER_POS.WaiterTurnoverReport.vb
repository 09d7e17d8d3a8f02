' Prints a turnover report for the single name in Konobar_Name to the POS receipt printer, using
' an already filled cls_izvj_Fin_KONOBAR_PROMET object. It first runs the shared open, reset,
' logo, header, caption and period steps. Then it prints the name, the bold total, the cash
' deposit for daily reports, and turnover by np_name and by sypl_name_long, each shown only when
' its table has rows. The print interface is closed after the cut or after an exception is logged.
Partial Public Class cls_print_PRINTER_POS

    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_VRSTAMA_PLACANJA_KONOBAR(in_OBJ As cls_izvj_Fin_KONOBAR_PROMET)
        Try
            StartOption_PRINT_INTERFACE_OPEN()

            Dim ii As Integer


            API_PRINT_RESET()
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO) Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()
            If (varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA) Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA + " " + Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KONOBAR_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KONOBAR_2)

            ' This object names its bounds SelectedDay_START and SelectedDay_END; otherwise the
            ' period rules match the other two reports.
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan + " " + in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_START.ToString("dd.MM.yyyy") + "-" + in_OBJ.SelectedDay_END.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_START.ToString("dd.MM.yyyy HH:mm") + "-" + in_OBJ.SelectedDay_END.ToString("dd.MM.yyyy HH:mm"))

            End Select


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_KONOBAR_NAME)
            API_PRINT_BOLD_1_Centered(in_OBJ.Konobar_Name)

            API_PRINT_NORMAL_Enter()
            ' tot_TOTAL is printed as supplied and is not checked against the payment rows below.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()
            ' The deposit line and its trailing blank line appear only for DNEVNO; other period
            ' types go straight to the payment tables.
            If (in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO) Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00"))
                API_PRINT_NORMAL_Enter()
            End If

            ' Unlike the tip report, each section here is left out completely, caption included,
            ' when its table has no rows.
            If (in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count) Then
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
                API_PRINT_NORMAL_Line_Full()

                Dim cnt As Integer
                Dim value_ As Double
                Dim name As String
                cnt = in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                ii = 0
                ' The manual counter visits rows 0 to cnt - 1, just as a For loop would; the
                ' increment at the end of the body is what ends the loop.
                While ii <= cnt - 1
                    value_ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(ii)("TOTAL"))
                    name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(ii)("np_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name, value_.ToString("####,##0.00"))
                    ii += 1
                End While
            End If

            If (in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count) Then
                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
                API_PRINT_NORMAL_Line_Full()

                Dim cnt As Integer
                Dim value_ As Double
                Dim name As String
                cnt = in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                ' ii is reset here because it still holds the previous section's final count.
                ii = 0
                While ii <= cnt - 1
                    value_ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(ii)("TOTAL"))
                    name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(ii)("sypl_name_long"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name, value_.ToString("####,##0.00"))
                    ii += 1
                End While
            End If


            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The exception text is logged under a fixed numeric tag, and then the interface is
            ' closed as on the success path.
            mod_log_ErrorFileWrite("4742447626" + vbNewLine + ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


End Class
