' Prints four reports on the POS receipt printer: a costing list for many articles, one article's
' costing with its component list, a licence and service information slip, and an activity log for
' a date range. Every method runs the same sequence: open the print interface, reset, print an
' optional logo, the shared header and an optional print time, then its bold captions, body and
' optional footer, and finally feed, cut and close. The shared config objects
' varConfig_IZGLED_RACUNA and varConfig_PRINT_OPTIONS decide whether the logo, time and footer
' appear. Exceptions are caught inside each method and written to the error log with a numeric tag
' followed by the exception text.
Imports System.Drawing.Printing

Imports System
Imports Microsoft.Reporting.WinForms

Imports Infragistics.Win
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors

Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints two lines per row of InObj.Lista_DView: the article name on the left with its unit on
    ''' the right, then three columns with purchase VPC, selling VPC and margin. Each row must have
    ''' the columns "ar_naziv", "ar_jmj", "UkupnoNab_VPC", "Cijena_VPC" and "Marza". If one is
    ''' missing, the lookup throws, the catch ends the printout and only what was already sent
    ''' remains.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA(InObj As cls_man_KALKULACIJA_ARTIKLA_List)


        ' Any exception in the print sequence is logged with the tag "4054114500" and the full
        ' exception text, and it is not passed to the caller.
        Try

            Dim str_ar_naziv As String
            Dim str_ar_jmj As String

            Dim arX_Cijena_NAB As Double
            Dim arX_Cijena_VPC As Double
            Dim arX_Marza As Double

            ' Loop index for the rows. The For statement overwrites the initial 0.
            Dim iTot_Curr_SART As Integer = 0


            ' Opens the printer interface before any API_PRINT_* call. It is paired with
            ' StartOption_PRINT_INTERFACE_CLOSE at the end of the method.
            Call StartOption_PRINT_INTERFACE_OPEN()

            '// Počni s ispisom ..
            Call API_PRINT_RESET()

            ' The logo is printed only when the flag is set. Its width and height come from the
            ' same config object as the flag.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            ' The header comes after the logo, so the logo stays at the very top of the slip.
            Call MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The timestamp is day.month.year and 24-hour hours:minutes, appended after the
                ' caption with one space.
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_KALKULACIJE_ARTIKALA_1)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_KALKULACIJE_ARTIKALA_2)

            ' The count is printed even when it is zero, so an empty list still gives a slip with
            ' captions and "0".
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & InObj.Lista_DView.Count)


            '// Ako nešto postoji ..

            If InObj.Lista_DView.Count <> 0 Then

                ' The column header repeats the two-line layout of each data row, so the labels
                ' sit above their values.
                Call API_PRINT_NORMAL_Line_Full()

                ' Two trailing spaces after the unit label match the two spaces added after each
                ' row's unit, keeping the right edge aligned.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_JMJ & "  ")

                ' The two leading spaces indent the first column, as in the data rows.
                Call API_PRINT_NORMAL_3_Columns(
                    "  " & str_PRINT_GR_HEAD_NABAVNA_VPC,
                    str_PRINT_GR_HEAD_PRODAJNA_VPC,
                    str_PRINT_GR_HEAD_MARZA)

                ' Rule separating the column header from the rows.
                Call API_PRINT_NORMAL_Line_Full()

                '// Ispis liste tj. svih artikala ..

                For iTot_Curr_SART = 0 To InObj.Lista_DView.Count - 1

                    ' Rows are read by index from the DataView, so they print in the view's
                    ' current sort and filter order.
                    str_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(iTot_Curr_SART).Item("ar_naziv"))
                    str_ar_jmj = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Lista_DView(iTot_Curr_SART).Item("ar_jmj"))

                    ' The three amounts are read through the Get_INTEGER helper into Double. They
                    ' are then formatted with "####,##0.00": group separators and exactly two
                    ' decimals, using the current culture's symbols. For example, 1234.5 prints as
                    ' 1,234.50 under an English culture.
                    arX_Cijena_NAB = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.Lista_DView(iTot_Curr_SART).Item("UkupnoNab_VPC"))
                    arX_Cijena_VPC = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.Lista_DView(iTot_Curr_SART).Item("Cijena_VPC"))
                    arX_Marza = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.Lista_DView(iTot_Curr_SART).Item("Marza"))

                    ' Same two-space padding after the unit as in the header line.
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(str_ar_naziv, str_ar_jmj & "  ")

                    Call API_PRINT_NORMAL_3_Columns(
                        "  " & arX_Cijena_NAB.ToString("####,##0.00"),
                        arX_Cijena_VPC.ToString("####,##0.00"),
                        arX_Marza.ToString("####,##0.00"))

                Next

            End If

            ' The footer line is optional and follows a blank line.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_DORLAVIO)
            End If

            ' The paper is fed before the cut command, so it advances first.
            Call API_PRINT_NORMAL_Enter_Feed()
            Call API_PRINT_REZAC()

            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' Logs with the tag "4054114500" and the exception text.
            Call mod_log_ErrorFileWrite("4054114500" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Prints one article's costing. It shows the article data block, then one line per component
    ''' row of InObj.DTable_Normativ (columns "si_ime" and "Total_VPC"), then four total lines taken
    ''' from InObj.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM(InObj As cls_man_KALKULACIJA_ARTIKLA_Item)

        Try

            '// Podatci o artiklima kalkulacije ..
            Dim str_ar_naziv As String
            ' Holds each component row's Total_VPC value.
            Dim dec_ar_cijena As Double

            '// Brojač sastavnica ..
            Dim iTot_Curr_SART As Integer = 0


            ' Must run before any print call in this method. It is paired with the close call at
            ' the end.
            Call StartOption_PRINT_INTERFACE_OPEN()

            '// Počni s ispisom ..
            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            Call MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            ' Two bold captions print one after another, as in the list report.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KALKULACIJA_ARTIKLA_1)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_KALKULACIJA_ARTIKLA_2)

            Call API_PRINT_NORMAL_Enter()
            Call API_PRINT_NORMAL_Centered(str_PRINT_Cap_PODACI_O_ARTIKLU)

            ' Each article field prints "-" when it has no value. For text, that means an empty
            ' string. For SIFRA1 and Cijena, it means -1.
            If InObj.ArtikalObj.Naziv <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_ARTIKLA, InObj.ArtikalObj.Naziv)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_ARTIKLA, "-")
            End If

            If InObj.ArtikalObj.SIFRA1 <> -1 Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIFRA, InObj.ArtikalObj.SIFRA1)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_SIFRA, "-")
            End If

            If InObj.ArtikalObj.Cijena <> -1 Then
                ' The price uses the same two-decimal format as the list. For example, 12.5 prints
                ' as 12.50.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_CIJENA, InObj.ArtikalObj.Cijena.ToString("####,##0.00"))
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_CIJENA, "-")
            End If

            If InObj.ArtikalObj.Kategorija_Naziv <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KATEGORIJA, InObj.ArtikalObj.Kategorija_Naziv)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KATEGORIJA, "-")
            End If

            ' Blank line between the article block and the component section.
            Call API_PRINT_NORMAL_Enter()

            '// Ako nešto postoji ..

            If InObj.DTable_Normativ.Rows.Count <> 0 Then

                '// Ispiši sastavnice ..

                Call API_PRINT_NORMAL_Line_Full()
                ' The component header and both rules are printed only when the table has rows. An
                ' empty table skips straight to the totals.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_VPC_CIJENA)
                Call API_PRINT_NORMAL_Line_Full()

                For iTot_Curr_SART = 0 To InObj.DTable_Normativ.Rows.Count - 1
                    str_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DTable_Normativ.Rows(iTot_Curr_SART).Item("si_ime"))
                    ' Reads Total_VPC through the Get_INTEGER helper into Double, then formats it
                    ' with two decimals.
                    dec_ar_cijena = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.DTable_Normativ.Rows(iTot_Curr_SART).Item("Total_VPC"))
                    Call API_PRINT_NORMAL_LeftAndRight_Smart(str_ar_naziv, dec_ar_cijena.ToString("####,##0.00"))
                Next
                ' Closing rule under the last component.
                Call API_PRINT_NORMAL_Line_Full()

            End If

            ' The totals always print, even with no components. They are passed without the
            ' "####,##0.00" format, so their text is the value's default string form.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UK_NAB_VPC, InObj.uk_nab_VPC)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PRODAJNA_VPC, InObj.prod_VPC)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MARZA_POSTOTAK, InObj.marza_postotak)
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MARZA, InObj.marza)

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_DORLAVIO)
            End If

            Call API_PRINT_NORMAL_Enter_Feed()
            Call API_PRINT_REZAC()

            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' Logs with the tag "4054009930" and the exception text.
            Call mod_log_ErrorFileWrite("4054009930" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Prints a licence and service slip. It has sections for fiscalisation settings from
    ''' varConfig_FISKALIZACIJA, then the object, company and contact fields from inObjLic, then a
    ''' fixed producer block and a fixed maintainer note. Each section is a full-width rule, a
    ''' centered title and another rule, followed by label/value lines.
    ''' </summary>
    Public Sub MAIN_PRINT_SERVIS_LICENCA(inObjLic As cls_settings_licence)

        ' The catch here logs and also closes the print interface, so an exception mid-slip still
        ' releases it.
        Try

            ' Opens the interface first. Every path through this method, including the catch, ends
            ' with the close call.
            Call StartOption_PRINT_INTERFACE_OPEN()

            '// Počni s ispisom ..
            Call API_PRINT_RESET()


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            Call MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_BLUE_POS_LICENCE)


            '// -------------------------------------------------------------------------- //

            Call API_PRINT_NORMAL_Enter()

            '// Podatci o fiskalizaciji ...

            Call API_PRINT_NORMAL_Line_Full()
            ' This section title, like the contact, producer and maintainer titles, is a literal
            ' string rather than a str_PRINT_ constant.
            Call API_PRINT_NORMAL_Centered("FISKALIZACIJA")
            Call API_PRINT_NORMAL_Line_Full()

            ' These fiscalisation values are printed as stored, with no "-" substitution for empty
            ' values.
            Call API_PRINT_NORMAL_LeftAndRight_Smart("Poslovni prostor:", varConfig_FISKALIZACIJA.v_PoslProstor)
            Call API_PRINT_NORMAL_LeftAndRight_Smart("Naplatni uređaj:", varConfig_FISKALIZACIJA.v_NapUredaj)

            ' The boolean prints as "DA" when True and "NE" otherwise.
            If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart("U Sustavu PDV-a:", "DA")
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart("U Sustavu PDV-a:", "NE")
            End If

            Call API_PRINT_NORMAL_LeftAndRight_Smart("Slijednost računa:", varConfig_FISKALIZACIJA.v_Slijednost)

            '// -------------------------------------------------------------------------- //

            Call API_PRINT_NORMAL_Enter()

            '// Podatci o objektu ...

            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_NORMAL_Centered(str_PRINT_Cap_PODACI_O_OBJEKTU)
            Call API_PRINT_NORMAL_Line_Full()

            ' Each licence field is checked for an empty string and replaced by "-" so the label
            ' line is never left blank.
            If inObjLic.str_CONFIG_ObjectType <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_VRSTA_OBJEKTA, inObjLic.str_CONFIG_ObjectType)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_VRSTA_OBJEKTA, "-")
            End If

            If inObjLic.str_CONFIG_ObjectName <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_OBJEKTA, inObjLic.str_CONFIG_ObjectName)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_OBJEKTA, "-")
            End If

            If inObjLic.str_CONFIG_ObjectAddress_Name <> "" Then
                ' Only the street name is checked. The number is joined after one space. If the
                ' name is empty, the line shows "-" even when a number is set.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ADRESA, inObjLic.str_CONFIG_ObjectAddress_Name & " " & inObjLic.str_CONFIG_ObjectAddress_Broj)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ADRESA, "-")
            End If

            If inObjLic.str_CONFIG_ObjectPlace_Name <> "" Then
                ' The postal code comes first, then the place name. Only the place name decides
                ' between printing both and printing "-".
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MJESTO, inObjLic.str_CONFIG_ObjectPlace_PostanskiBroj & " " & inObjLic.str_CONFIG_ObjectPlace_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MJESTO, "-")
            End If

            '// -------------------------------------------------------------------------- //

            Call API_PRINT_NORMAL_Enter()

            '// Podatci o tvrtci ...

            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_NORMAL_Centered(str_PRINT_Cap_PODACI_O_TVRTCI)
            Call API_PRINT_NORMAL_Line_Full()

            If inObjLic.str_CONFIG_CompanyName <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_TVRTKE, inObjLic.str_CONFIG_CompanyName)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_TVRTKE, "-")
            End If

            If inObjLic.str_CONFIG_CompanyAddress_Name <> "" Then
                ' The company address follows the same rule: street name checked, number appended
                ' after a space.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ADRESA, inObjLic.str_CONFIG_CompanyAddress_Name & " " & inObjLic.str_CONFIG_CompanyAddress_Broj)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ADRESA, "-")
            End If

            If inObjLic.str_CONFIG_CompanyPlace_Name <> "" Then
                ' Postal code, then place name, decided by the place name alone, as in the object
                ' section.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MJESTO, inObjLic.str_CONFIG_CompanyPlace_PostanskiBroj & " " & inObjLic.str_CONFIG_CompanyPlace_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MJESTO, "-")
            End If

            If inObjLic.str_CONFIG_CompanyDirector <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_VLASNIK, inObjLic.str_CONFIG_CompanyDirector)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_VLASNIK, "-")
            End If

            If inObjLic.str_CONFIG_CompanyOIB <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OIB, inObjLic.str_CONFIG_CompanyOIB)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OIB, "-")
            End If

            If inObjLic.str_CONFIG_CompanyTel <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_TEL, inObjLic.str_CONFIG_CompanyTel)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_TEL, "-")
            End If

            If inObjLic.str_CONFIG_CompanyFax <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_FAX, inObjLic.str_CONFIG_CompanyFax)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_FAX, "-")
            End If

            '// -------------------------------------------------------------------------- //

            Call API_PRINT_NORMAL_Enter()

            '// Podatci o kontaktu ...

            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_NORMAL_Centered("PODACI O KONTAKTU")
            Call API_PRINT_NORMAL_Line_Full()

            If inObjLic.str_CONFIG_Kontakt_Name <> "" Then
                ' The contact fields use literal labels, but the same empty-to-"-" rule applies.
                Call API_PRINT_NORMAL_LeftAndRight_Smart("Kontakt osoba:", inObjLic.str_CONFIG_Kontakt_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart("Kontakt osoba:", "-")
            End If

            If inObjLic.str_CONFIG_Kontakt_Mob <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart("Kontakt mob:", inObjLic.str_CONFIG_Kontakt_Mob)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart("Kontakt mob:", "-")
            End If

            If inObjLic.str_CONFIG_Kontakt_Email <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart("Kontakt email:", inObjLic.str_CONFIG_Kontakt_Email)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart("Kontakt email:", "-")
            End If

            '// -------------------------------------------------------------------------- //

            Call API_PRINT_NORMAL_Enter()

            '// Podatci o proivođaču …

            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_NORMAL_Centered("PODACI O PROIZVOĐAČU")
            Call API_PRINT_NORMAL_Line_Full()

            ' The producer block is fixed text and does not read inObjLic.
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NAZIV_TVRTKE, "Primjer d.o.o.")
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ADRESA, "Ulica Primjera 1")
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_MJESTO, "10000 PRIMJERGRAD")
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OIB, "00000000000")

            '// -------------------------------------------------------------------------- //

            Call API_PRINT_NORMAL_Enter()

            '// Podatci o održavatelju …

            Call API_PRINT_NORMAL_Line_Full()
            Call API_PRINT_NORMAL_Centered("PODACI O ODRŽAVATELJU")
            Call API_PRINT_NORMAL_Line_Full()

            ' The maintainer section prints a fixed sentence through the multiline helper instead
            ' of label/value pairs.
            Call API_PRINT_NORMAL_Multiline("Podatke o održavatelju Blue POS blagajne potrebno je ispuniti podacima tvrtke koja održava specifičnu blagajnu.")

            Call API_PRINT_NORMAL_Enter()

            '// -------------------------------------------------------------------------- //

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_DORLAVIO)
            End If

            ' The paper is fed before the cut command.
            Call API_PRINT_NORMAL_Enter_Feed()
            Call API_PRINT_REZAC()

            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' Logs with the tag "474200033", then closes the interface on the next line.
            Call mod_log_ErrorFileWrite("474200033" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

    ''' <summary>
    ''' Prints an activity log. It shows the chosen period, the sort description and the entry
    ''' count, then two lines per row of inObj.ResList_Dview: user and time on the first, action on
    ''' the second. The rows must have the columns "ac_time", "ac_korisnik", "ac_action" and
    ''' "ac_description".
    ''' </summary>
    Public Sub MAIN_PRINT_SERVIS_ACTIVITY_LOG(inObj As cls_ser_POVIJEST_AKTIVNOSTI_List)

        ' The catch logs and then closes the interface, as in the licence slip.
        Try

            Dim ac_time As Date
            Dim ac_korisnik As String
            Dim ac_action As String
            Dim ac_description As String

            ' Row index. The For statement overwrites the initial 0.
            Dim arTotalAKT As Integer = 0

            ' Opens the interface first. The close call runs on both the normal path and the error
            ' path.
            Call StartOption_PRINT_INTERFACE_OPEN()

            '// Počni s ispisom ..
            Call API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            Call MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_POVIJEST_AKTIVNOSTI_1)
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_POVIJEST_AKTIVNOSTI_2)

            Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The start and end days are each formatted as day.month.year and joined by a hyphen
            ' with no spaces. Times of day are not shown here.
            Call API_PRINT_BOLD_1_Centered(inObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & inObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            ' The sort description comes from the list object and is printed as given.
            Call API_PRINT_NORMAL_Centered(inObj.SortBy_Description)
            ' The entry count is printed even when it is zero. The column header and rows are then
            ' skipped.
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & inObj.ResList_Dview.Count)


            '// Ako nešto postoji ..

            If inObj.ResList_Dview.Count <> 0 Then

                Call API_PRINT_NORMAL_Line_Full()

                ' The two header lines mirror each entry: user left with time right, then the
                ' action on its own line.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_KORISNIK, str_PRINT_GR_HEAD_VRIJEME)
                Call API_PRINT_NORMAL(str_PRINT_GR_HEAD_ACTIVITY)
                Call API_PRINT_NORMAL_Line_Full()

                '// Ispis upisa ..

                For arTotalAKT = 0 To inObj.ResList_Dview.Count - 1

                    ' Each column is read through its conversion helper, DATE for the time and
                    ' TEXT for the others.
                    ac_time = mod_convert_data_DB_To_APP_Get_DATE(inObj.ResList_Dview(arTotalAKT).Item("ac_time"))
                    ac_korisnik = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ResList_Dview(arTotalAKT).Item("ac_korisnik"))
                    ac_action = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ResList_Dview(arTotalAKT).Item("ac_action"))
                    ac_description = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ResList_Dview(arTotalAKT).Item("ac_description"))


                    '// Ispiši red ... log

                    Call API_PRINT_NORMAL_LeftAndRight_Smart(ac_korisnik, ac_time.ToString("dd.MM.yyyy HH:mm"))
                    ' The action is printed on a separate line, so each entry takes two lines.
                    Call API_PRINT_NORMAL(ac_action)

                Next

                ' Closing rule under the last entry. It is printed only when entries exist.
                Call API_PRINT_NORMAL_Line_Full()

            End If

            ' The optional footer follows a blank line.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_DORLAVIO)
            End If

            ' The paper is fed before the cut command.
            Call API_PRINT_NORMAL_Enter_Feed()
            Call API_PRINT_REZAC()

            Call StartOption_PRINT_INTERFACE_CLOSE()


        Catch ex As Exception
            ' Logs with the tag "474222177" and the exception text, then closes the interface.
            Call mod_log_ErrorFileWrite("474222177" & vbNewLine & ex.ToString)
            Call StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub


End Class
