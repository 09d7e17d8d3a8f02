' Prints a tip report to the POS receipt printer from an already filled cls_izvj_Fin_NAPOJNICE
' object. It uses the same open, reset, logo, header, caption and period steps as the other report
' printers. Four sections follow, each framed by full lines and captions: totals by kn_name, by
' np_name, by sypl_name_long, and a grouped breakdown in which each table of a DataSet is one
' group with its own rows. The bold grand total comes last, followed by the optional footer, the
' feed and the cut. The print interface is closed whether the routine finishes or an exception is
' logged.
Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Each list section prints its frame lines and captions even when its table is empty; only the
    ''' rows are skipped.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_NAPOJNICAMA(in_OBJ As cls_izvj_Fin_NAPOJNICE)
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

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_NAPOJNICE_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_NAPOJNICE_2)

            ' The period rules match the shift report: DNEVNO gives one bold day, PERIOD gives
            ' bold dates only, VRIJEME gives normal-size lines with hours and minutes, and any
            ' other type prints nothing.
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan + " " + in_OBJ.SelectedDay.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") + "-" + in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") + "-" + in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm"))

            End Select


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA)
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_NAPOJNICE)
            API_PRINT_NORMAL_Line_Full()

            ' A nonzero row count converts to True with Option Strict off; each row needs TOTAL
            ' and kn_name columns.
            If (in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count) Then
                Dim cnt As Integer
                Dim value_ As Double
                Dim name As String
                cnt = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count
                For ii = 0 To cnt - 1
                    value_ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(ii)("TOTAL"))
                    name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(ii)("kn_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name, value_.ToString("####,##0.00"))

                Next
            End If


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA)
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_NAPOJNICE)
            API_PRINT_NORMAL_Line_Full()


            '*ISPIS svih osnovnih oblika NACINPLACANJA
            If (in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count) Then
                ' Basic payment methods take their label from the np_name column.
                Dim cnt As Integer
                Dim value_ As Double
                Dim name As String
                cnt = in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count
                For ii = 0 To cnt - 1
                    value_ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(ii)("TOTAL"))
                    name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(ii)("np_name"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name, value_.ToString("####,##0.00"))

                Next
            End If

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_NAPOJNICE)
            API_PRINT_NORMAL_Line_Full()

            ' System payment types use sypl_name_long, the same column that the grouped section
            ' below reads.
            If (in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count) Then
                Dim cnt As Integer
                Dim value_ As Double
                Dim name As String
                cnt = in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count
                For ii = 0 To cnt - 1
                    value_ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(ii)("TOTAL"))
                    name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(ii)("sypl_name_long"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name, value_.ToString("####,##0.00"))

                Next
            End If

            '*Napojnice po KONOBARIMA - NACIN PLACANJA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA)
            API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_SYS_PLACANJIMA)
            API_PRINT_NORMAL_Centered(str_PRINT_Caption_NAPOJNICE)
            API_PRINT_NORMAL_Line_Full()

            Dim cnt_ As Integer
            Dim cnt__ As Integer
            Dim value__ As Double
            Dim name_ As String
            Dim name_Group As String
            Dim name_Group_value As String
            ' This loop has no row-count guard. Zero tables print nothing after the caption, and a
            ' table with no rows still prints its bold heading and a blank line.
            cnt_ = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Count
            For ii = 0 To cnt_ - 1

                ' Each group's heading comes from table metadata rather than rows: TableName is
                ' printed on the left and Namespace on the right, so whatever builds the DataSet
                ' must set both.
                name_Group = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(ii).TableName
                name_Group_value = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(ii).Namespace

                API_PRINT_BOLD_1_LeftAndRight_Smart(name_Group, name_Group_value)

                cnt__ = in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(ii).Rows.Count
                For jj = 0 To cnt__ - 1
                    name_ = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(ii).Rows(jj)("sypl_name_long"))
                    value__ = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(ii).Rows(jj)("TOTAL"))

                    API_PRINT_NORMAL_LeftAndRight_Smart(name_, value__.ToString("####,##0.00"))
                Next
                ' A blank line separates consecutive groups.
                API_PRINT_NORMAL_Enter()
            Next


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            ' tot_TOTAL comes ready-made from in_OBJ and is not summed from the rows printed
            ' above, so it agrees with them only if the caller computed it that way.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))
            API_PRINT_NORMAL_Line_Full()

            '*FOOTER
            If (varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO) Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' A fixed numeric tag is placed before the exception text in the error log, and then
            ' the interface is closed just as after a normal cut.
            mod_log_ErrorFileWrite("4742447626" + vbNewLine + ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


End Class
