' Prints two sales reports to a POS printer from report objects that already hold their rows and
' totals: a list of sold articles for a day or a period, and one article's sales broken down by
' day. Both methods follow the same sequence: open the print interface, reset, optional logo, the
' shared header, optional print time, captions and date range, a row block only when the view has
' rows, totals read straight from the report object, optional footer, feed, API_PRINT_REZAC, then
' close. Layout choices come from the shared varConfig_PRINT_OPTIONS and varConfig_IZGLED_RACUNA
' settings.
Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints the top-list report for In_Obj. Rows are printed in the order ArticlesDView_FULL
    ''' already holds, and nothing here sorts or filters them.
    ''' </summary>
    Sub MAIN_PRINT_IZVJ_POS_IZVJESCE_TOP_LISTA_ARTIKALA(In_Obj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)

        Try

            Dim var_ARTICLE_sifra_INT As Integer = 0
            Dim var_ARTICLE_Naziv As String = ""
            Dim var_ARTICLE_Cijena As Double = 0
            Dim var_ARTICLE_Kolicina As Double = 0
            Dim var_ARTICLE_Total As Double = 0
            Dim v_total_kolicina As Double = 0
            Dim v_total_Osnovica As Double = 0
            Dim v_total_PDV As Double = 0
            Dim v_total_PNP As Double = 0
            Dim v_tmp_ArtCategory As String = ""
            Dim v_tmp_Line As String = ""
            Dim v_tmp_Line2 As String = ""
            Dim CNT2 As Integer = 0


            ' Opened first, then closed both at the end of the Try and in the Catch, so the
            ' interface is released whether printing succeeds or fails partway.
            StartOption_PRINT_INTERFACE_OPEN()

            ' Reset runs before any content so that formatting left over from an earlier job does
            ' not carry into this report.
            API_PRINT_RESET()

            ' The logo is printed only when it is enabled, and before the shared header, so it
            ' sits at the very top.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' Print time uses the current clock with a two-digit day and month, a four-digit
                ' year and a 24-hour time.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_TOP_LISTA_PROD_ARTIKALA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_TOP_LISTA_PROD_ARTIKALA_2)

            'by day
            If In_Obj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' Daily reports show only SelDate. Every other period type falls to the Else
                ' branch and prints SelDate_Start-SelDate_End on its own line.
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & In_Obj.SelDate.ToString("dd.MM.yyyy"))
            Else 'by period
                API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                API_PRINT_BOLD_1_Centered(In_Obj.SelDate_Start.ToString("dd.MM.yyyy") & "-" & In_Obj.SelDate_End.ToString("dd.MM.yyyy"))
            End If

            ' The count is printed even when it is zero. In that case the whole article block
            ' below is skipped and only the totals follow.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.ArticlesDView_FULL.Count)


            '--------------------------------------------------------------------------------------------------------------------------------
            '-------------- SHOW ARTICLES ------------------------------------------------
            '--------------------------------------------------------------------------------------------------------------------------------
            If In_Obj.ArticlesDView_FULL.Count <> 0 Then

                ' Two Line_Full calls bracket the column header, and a third closes the rows after
                ' the loop.
                API_PRINT_NORMAL_Line_Full()

                'option
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE Then


                    ' Two-line layout: the first line holds the name, optionally prefixed with the
                    ' code, on the left and the quantity on the right. The second line holds price
                    ' and amount, each padded with three spaces toward the centre. This header
                    ' mirrors the row format in the loop, so both settings must be read the same
                    ' way in both places.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then

                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")

                    Else

                        API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    End If


                Else


                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then

                        ' The single-line layout puts name, price, quantity and amount in four
                        ' columns, in the same order the loop's 4-column rows use.
                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                    Else

                        API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    End If

                End If


                API_PRINT_NORMAL_Line_Full()

                ' Each row's fields are read by column name, so the view must expose ar_sifra,
                ' ar_naziv, ar_cijena, Kolicina and Total.
                For CNT2 = 0 To In_Obj.ArticlesDView_FULL.Count - 1

                    ' Values pass through the mod_convert_data_DB_To_APP_Get_* helpers, which turn
                    ' each database field into the app type before it is formatted.
                    var_ARTICLE_sifra_INT = mod_convert_data_DB_To_APP_Get_INTEGER(In_Obj.ArticlesDView_FULL.Item(CNT2).Item("ar_sifra"))
                    var_ARTICLE_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.ArticlesDView_FULL.Item(CNT2).Item("ar_naziv"))
                    var_ARTICLE_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_FULL.Item(CNT2).Item("ar_cijena"))
                    var_ARTICLE_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_FULL.Item(CNT2).Item("Kolicina"))
                    var_ARTICLE_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.ArticlesDView_FULL.Item(CNT2).Item("Total"))


                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE Then

                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then

                            ' The code is joined to the name with a hyphen, so code 17 and name
                            ' Kava print as 17-Kava. Numbers use ####,##0.00, so 1234.5 prints as
                            ' 1,234.50 under comma grouping with a dot decimal, and 0 prints as
                            ' 0.00.
                            API_PRINT_NORMAL_LeftAndRight(var_ARTICLE_sifra_INT & "-" & var_ARTICLE_Naziv, var_ARTICLE_Kolicina.ToString("####,##0.00"))

                            API_PRINT_NORMAL_LeftAndRight("   " & var_ARTICLE_Cijena.ToString("####,##0.00"), var_ARTICLE_Total.ToString("####,##0.00") & "   ")

                        Else

                            API_PRINT_NORMAL_LeftAndRight(var_ARTICLE_Naziv, var_ARTICLE_Kolicina.ToString("####,##0.00"))

                            API_PRINT_NORMAL_LeftAndRight("   " & var_ARTICLE_Cijena.ToString("####,##0.00"), var_ARTICLE_Total.ToString("####,##0.00") & "   ")

                        End If

                    Else


                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then

                            API_PRINT_NORMAL_4_Columns(var_ARTICLE_sifra_INT & "-" & var_ARTICLE_Naziv, var_ARTICLE_Cijena.ToString("####,##0.00"), var_ARTICLE_Kolicina.ToString("####,##0.00"), var_ARTICLE_Total.ToString("####,##0.00"))

                        Else

                            API_PRINT_NORMAL_4_Columns(var_ARTICLE_Naziv, var_ARTICLE_Cijena.ToString("####,##0.00"), var_ARTICLE_Kolicina.ToString("####,##0.00"), var_ARTICLE_Total.ToString("####,##0.00"))
                        End If

                    End If


                Next

                API_PRINT_NORMAL_Line_Full()

            End If


            ' Totals are printed from the precomputed fields on In_Obj, not summed from the
            ' printed rows, so they appear even when the list is empty.
            API_PRINT_NORMAL_Enter()


            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00"))

            ' Only the PDV line depends on Config_SHOW_POREZI. The PNP line below is printed
            ' regardless.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v__T_O_T_A_L__PDV.ToString("####,##0.00"))

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v__T_O_T_A_L__PNP.ToString("####,##0.00"))

            ' The grand total is the only bold line in the totals block.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v__T_O_T_A_L.ToString("####,##0.00"))


            ' Optional footer, separated from the totals by an empty line.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            ' Feed, API_PRINT_REZAC and the interface close run in this order as the last steps of
            ' a successful print.
            API_PRINT_NORMAL_Enter_Feed()

            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' On any exception the log entry gets a fixed code, different from the one in the
            ' per-day report, followed by the full exception text. The interface is then closed
            ' and the exception is not rethrown, so the caller sees no failure.
            mod_log_ErrorFileWrite("474200014" & vbNewLine & ex.ToString)

            StartOption_PRINT_INTERFACE_CLOSE()

        End Try

    End Sub


    ''' <summary>
    ''' Prints one article's sales per day from Selected_Day_Start to Selected_Day_End. The
    ''' article's details come first, then one row per day from ResultDView, then totals taken from
    ''' InObj.
    ''' </summary>
    Sub MAIN_PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA(InObj As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA)

        Try

            ' Nothing gives a Date its default value. Each loop pass overwrites it before use.
            Dim var_Selected_Day As Date = Nothing
            Dim var_Total_KOLICINA As Double = 0
            Dim var_Total_UKUPNO As Double = 0
            Dim CNT2 As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRODAJA_ARTIKLA_PO_DANIMA_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRODAJA_ARTIKLA_PO_DANIMA_2)

            API_PRINT_NORMAL_Enter()
            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' This report always prints a start-end range; unlike the top list, it has no
            ' single-day form.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))




            '--------------------------------------------------------------------------------------------------------------------------------
            '-------------- SIFRA & NAZIV & kategorija ------------------------------------------------
            '--------------------------------------------------------------------------------------------------------------------------------
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_Cap_PODACI_O_ARTIKLU)

            ' Missing article details print as a dash: an empty name or category, or -1 for SIFRA1
            ' or Cijena. A real price of -1 would therefore also print as a dash.
            If InObj.Selected_Article.Naziv <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_ARTIKLA, InObj.Selected_Article.Naziv)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_ARTIKLA, "-")
            End If

            If InObj.Selected_Article.SIFRA1 <> -1 Then
                ' CStr turns the code into plain text without the thousands format used for the
                ' price.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIFRA, CStr(InObj.Selected_Article.SIFRA1))
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIFRA, "-")
            End If

            If InObj.Selected_Article.Cijena <> -1 Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_CIJENA, InObj.Selected_Article.Cijena.ToString("####,##0.00"))
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_CIJENA, "-")
            End If

            If InObj.Selected_Article.Kategorija_Naziv <> "" Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KATEGORIJA, InObj.Selected_Article.Kategorija_Naziv)
            Else
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KATEGORIJA, "-")
            End If


            '--------------------------------------------------------------------------------------------------------------------------------
            '-------------- LIST ------------------------------------------------
            '--------------------------------------------------------------------------------------------------------------------------------
            API_PRINT_NORMAL_Enter()
            ' The row count and sort description are printed even when the list is empty. The
            ' description is taken from InObj as text, and rows print in the order ResultDView
            ' already has.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.ResultDView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)


            If InObj.ResultDView.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()

                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NADNEVAK, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                API_PRINT_NORMAL_Line_Full()


                For CNT2 = 0 To InObj.ResultDView.Count - 1

                    ' Each row needs the columns rz_dan, KOLICINA and TOTAL. The date prints as
                    ' dd.MM.yyyy and both numbers with ####,##0.00.
                    var_Selected_Day = mod_convert_data_DB_To_APP_Get_DATE(InObj.ResultDView.Item(CNT2).Item("rz_dan"))
                    var_Total_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(CNT2).Item("KOLICINA"))
                    var_Total_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(CNT2).Item("TOTAL"))

                    'iznos za dan
                    API_PRINT_NORMAL_3_Columns(var_Selected_Day.ToString("dd.MM.yyyy"), var_Total_KOLICINA.ToString("####,##0.00"), var_Total_UKUPNO.ToString("####,##0.00"))

                Next


                API_PRINT_NORMAL_Line_Full()
            End If

            ' The bold quantity total comes from Result_Total_KOLICINA, not from summing the rows,
            ' and is printed before the money totals, which follow after an empty line.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_KOLICINA, InObj.Result_Total_KOLICINA.ToString("####,##0.00"))


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Result_Total_OSNOVICA.ToString("####,##0.00"))

            ' As in the top list, only PDV is switched by Config_SHOW_POREZI.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Result_Total_PDV.ToString("####,##0.00"))

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Result_Total_PNP.ToString("####,##0.00"))

            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Result_Total_UKUPNO.ToString("####,##0.00"))


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' Logs with this method's own code, then closes the interface. The error is swallowed,
            ' as in the top-list method.
            mod_log_ErrorFileWrite("474200015" & vbNewLine & ex.ToString)

            StartOption_PRINT_INTERFACE_CLOSE()

        End Try

    End Sub


End Class
