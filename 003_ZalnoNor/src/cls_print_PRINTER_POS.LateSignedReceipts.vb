' Prints a receipt-printer list of fiscalized receipts that were signed afterwards, for a selected
' day range. The single method opens the print interface and resets the printer. It then prints an
' optional logo, the shared header, an optional print time, the captions, the range, the row count
' and the sort description. After that it prints a three-line block per receipt row, the total, an
' optional footer, and finally feeds and cuts. The interface is closed both after the cut and in
' the error handler.
Partial Public Class cls_print_PRINTER_POS


#Region "PREGLEDI"


    ''' <summary>
    ''' InObj supplies the rows in ListaRacuna_DView plus the day range, sort description and
    ''' TOT_Total. The printed total is taken from TOT_Total as given, not summed from the rows
    ''' printed here.
    ''' </summary>
    Public Sub MAIN_PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI(ByVal InObj As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List)
        Try


            '--------------------------------------------------------------------
            '--------------------------------------------------------------------
            Dim buff_broj As String = ""
            Dim buff_np As String = ""
            Dim buff_jir As String = ""
            ' Assigning Nothing to a Date gives Date.MinValue. Every row overwrites this before it
            ' is formatted.
            Dim buff_date As Date = Nothing
            Dim buff_datestr As String = ""
            Dim iznos_RN As Double = 0
            Dim index_i As Integer = 0
            '--------------------------------------------------------------------
            '--------------------------------------------------------------------
            Call StartOption_PRINT_INTERFACE_OPEN()
            '--------------------------------------------------------------------

            API_PRINT_RESET()

            '----BMP LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            '----HEADER
            Call MAIN_PRINT_HEADER()
            '----VRIJEME ISPISA
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            '----NAZIV LISTE
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_RACUNA)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NAKNADNO_POTPISANI)

            ' Both ends of the range use the dd.MM.yyyy format and are joined by a hyphen with no
            ' spaces.
            API_PRINT_NORMAL_Centered(str_PRINT_RAZDOBLJE & " " & InObj.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_END.ToString("dd.MM.yyyy"))
            API_PRINT_NORMAL_Centered(str_PRINT_BR_RACUNA_U_LISTI & " " & InObj.ListaRacuna_DView.Count)

            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            ' With an empty list, the column headers and rules are skipped, but the total, footer,
            ' feed and cut still print.
            If Not InObj.ListaRacuna_DView.Count = 0 Then

                '--------------------------------------------------------------------------------------------------
                '------------------------------------------------------------------------------------------------------------------  ITEMS
                '--------------------------------------------------------------------------------------------------
                API_PRINT_NORMAL_Line_Full()
                ' The header lines mirror each row block: number and amount, then time and payment
                ' type, then the JIR on its own line.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ_RACUNA, str_PRINT_GR_HEAD_IZNOS)
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_VRIJEME, str_PRINT_GR_HEAD_VRSTA_PLACANJA)
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_JIR)
                API_PRINT_NORMAL_Line_Full()

                For index_i = 0 To InObj.ListaRacuna_DView.Count - 1

                    '--------------POPULATE DATA

                    buff_broj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(index_i)("rz_broj_full"))
                    ' Fields are read by column name from the current DataView row, so the view
                    ' must expose these column names.
                    buff_date = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InObj.ListaRacuna_DView(index_i)("rz_vrijeme"))
                    buff_jir = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(index_i)("rz_fis_jir"))
                    buff_np = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InObj.ListaRacuna_DView(index_i)("np_name"))
                    ' The amount is later printed with "####,##0.00". For example, 1234.5 prints
                    ' as 1,234.50, with group and decimal signs taken from the current culture.
                    iznos_RN = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ListaRacuna_DView(index_i)("rz_iznos"))

                    ' An empty JIR is printed as a dash so that the third line of the block is
                    ' never blank.
                    If buff_jir = "" Then buff_jir = "-"
                    buff_datestr = buff_date.ToString("dd.MM.yyyy HH:mm:ss")

                    '---------WRITE DATA 
                    API_PRINT_NORMAL_LeftAndRight_Smart(buff_broj, iznos_RN.ToString("####,##0.00"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(buff_datestr, buff_np)
                    API_PRINT_NORMAL(buff_jir)
                    ' An empty line separates one receipt block from the next.
                    API_PRINT_NORMAL_Enter()
                Next
                API_PRINT_NORMAL_Line_Full()

            End If

            '--------------------------------------------------------------------------------------------
            '----UKUPNO
            API_PRINT_NORMAL_Enter()
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.TOT_Total.ToString("####,##0.00"))

            '----PLAVO INFO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            '------------------------------------------ REZAC
            API_PRINT_NORMAL_Enter_Feed()

            ' The slip is fed and cut before the interface is closed.
            API_PRINT_REZAC()
            Call StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' The full exception text is logged. The interface is then closed so that a failure
            ' part way through the print does not leave it open.
            mod_log_ErrorFileWrite("474789123" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

#End Region

End Class
