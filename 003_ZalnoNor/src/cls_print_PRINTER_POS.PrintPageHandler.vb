' Routes each page-print event of PrintDocument1 to the routine that draws one kind of document,
' report or list. Before printing starts, the caller stores the document kind in var_PrintIndex
' and the data in var_PrintObject, plus var_PrintObject2 and var_PrintObject3 for some order
' cases. The handler reads these fields on every PrintPage event and casts them to the type the
' chosen MAIN_PRINT routine takes. For the DRIVER interface the page settings are applied and the
' vertical cursor Cur_Position_Y is reset first, so drawing starts at the top of the page. Any
' exception is written to the error log and is not rethrown.
Imports Gma.QrCodeNet.Encoding.Windows.Render
Imports Newtonsoft.Json

Partial Public Class cls_print_PRINTER_POS
    ''' <summary>
    ''' Runs once per PrintPage event raised by PrintDocument1, so a multi-page job enters it again
    ''' for each page with the same var_PrintIndex and stored objects. Only the driver set-up call
    ''' receives the event arguments e; the MAIN_PRINT routines receive just the data object.
    ''' </summary>
    Private Sub Print_Handler_PRINT(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' Set-up and cursor reset happen only for the DRIVER interface. For any other value of
            ' CurrentPRINTER_INTERFACE, Cur_Position_Y keeps whatever value it already had and the
            ' routines run without this per-page configuration.
            If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then
                ' Runs before the Select so that the configuration taken from this page's event
                ' arguments is in place before any routine draws.
                Me.StartPrivate_PRINTER_DRIVER_SET_ALL_CONFIG_PARAMS(e)

                ' Cur_Position_Y lives outside this handler, so without this reset a second
                ' PrintPage event would start where the previous page stopped. For example, if a
                ' page ended at Y = 800, the next page's first line would land at 800 instead of
                ' 0.
                Cur_Position_Y = 0
            End If

            ' Each case pairs one Enum_PrintIndex value with one data type and one routine. A
            ' value not listed here matches no case, so the event finishes with nothing drawn and
            ' nothing logged. A new document kind needs its own case here.
            Select Case var_PrintIndex
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA
                    ' Assigning the Object field to a typed variable converts it at run time. If
                    ' the caller stored a different type, an InvalidCastException is raised before
                    ' the routine runs and is handled by the Catch below.
                    Dim ret As cls_osn_ARTIKAL_List = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_LISTA_ARTIKALA(ret)

                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO
                    ' Uses the same list type as the plain article list, and only the routine
                    ' differs. The caller therefore chooses the layout purely through
                    ' var_PrintIndex.
                    Dim ret As cls_osn_ARTIKAL_List = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO(ret)

                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA
                    ' The raw-material list has its own list type, so an article list stored under
                    ' this index fails the conversion rather than printing.
                    Dim ret As cls_osn_SIROVINA_List = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_LISTA_SIROVINA(ret)

                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA
                    Dim ret As cls_osn_KONOBAR_List = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_LISTA_KONOBARA(ret)

                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_DOBAVLJACA
                    Dim ret As cls_osn_DOBAVLJAC_List = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_LISTA_DOBAVLJACA(ret)

                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI
                    Dim ret As cls_osn_TVRTKA_List = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_LISTA_TVRTKI(ret)

                Case Enum_PrintIndex.PRINT_OSNOVNO_ARTIKAL_NORMATIV
                    Dim ret As cls_osn_ARTIKAL_Normativ = var_PrintObject
                    Me.MAIN_PRINT_OSNOVNO_ARTIKAL_NORMATIV(ret)


                Case Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO
                    ' From here through the daily-turnover cases, each report routine takes its
                    ' own report type, so the stored object must match the case exactly.
                    Dim ret As cls_izvj_Fin_OSNOVNO = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_OSNOVNO(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA
                    Dim ret As cls_izvj_Fin_KONOBARI = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KONOBARIMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA
                    Dim ret As cls_izvj_Fin_KONOBARI_PLACANJA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA
                    Dim ret As cls_izvj_Fin_GRUPE_ARTIKALA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_GRUPAMA_ARTIKALA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA
                    Dim ret As cls_izvj_Fin_KASE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KASAMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA
                    Dim ret As cls_izvj_Fin_KASE_PLACANJA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KASAMA_PLACANJA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA
                    Dim ret As cls_izvj_Fin_KATEGORIJA_ARTIKALA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KATEGORIJAMA_ARTIKALA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU
                    Dim ret As cls_izvj_Fin_PREZ_NA_POTROSNJU = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_POREZ_NA_POTROSNJU(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA
                    Dim ret As cls_izvj_Fin_VRSTE_PLACANJA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_VRSTAMA_PLACANJA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI
                    Dim ret As cls_izvj_Fin_VRSTE_PLACANJA_POREZI = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(ret)


                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA
                    ' The shift report follows the same rule. Its object is not interchangeable
                    ' with the cash-register or waiter reports above, even though all of them are
                    ' financial summaries.
                    Dim ret As cls_izvj_Fin_SMJENE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_SMJENAMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_KONOBAR
                    Dim ret As cls_izvj_Fin_KONOBAR_PROMET = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_VRSTAMA_PLACANJA_KONOBAR(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE
                    Dim ret As cls_izvj_Fin_NAPOJNICE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_NAPOJNICAMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR
                    Dim ret As cls_izvj_Fin_KONOBAR_NAPOJNICE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PO_NAPOJNICAMA_KONOBAR(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO
                    Dim ret As cls_izvj_Fin_PROMET_I_NAPOJNICE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PROMET_NAPOJNICE_ZBIRNO(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO_KONOBAR
                    Dim ret As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_FINANCIJSKO_PROMET_NAPOJNICE_ZBIRNO_ZA_KONOBARA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI
                    ' From this case on, the material reports begin. Each case still takes its own
                    ' type, except for the top list further down.
                    Dim ret As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_MATERIJALNO_PRODANI_ARTIKLI(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE
                    Dim ret As cls_izvj_Mat_UTROSAK_SIROVINE = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_MATERIJALNO_UTROSAK_SIROVINE(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE
                    Dim ret As cls_izvj_Mat_POSEBNO = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_MATERIJALNO_POSEBNO_IZVJESCE(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA
                    Dim ret As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA(ret)


                Case Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA
                    ' Shares cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno with
                    ' PRINT_IZVJ_MAT_PRODANI_ARTIKLI. The same report object can be printed either
                    ' as the sold-articles report or as the top list, depending only on
                    ' var_PrintIndex.
                    Dim ret As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_POS_IZVJESCE_TOP_LISTA_ARTIKALA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA
                    Dim ret As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA
                    Dim ret As cls_izvj_Rest_PRODAJA_PO_SATIMA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_PRODAJA_PO_SATIMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO
                    ' The four daily-turnover cases each take a different list type. Days built
                    ' for one of these indexes cannot be printed under another without building
                    ' the matching object.
                    Dim ret As cls_izvj_List_DNEVNI_PROMETI_Osnovno = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA
                    Dim ret As cls_izvj_List_DNEVNI_PROMETI_Placanja = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA(ret)


                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA
                    Dim ret As cls_izvj_List_DNEVNI_PROMETI_Porezi = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA
                    Dim ret As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA
                    Dim ret As cls_izvj_Rest_PRODAJA_PO_MJESECIMA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_PROMET_PO_MJESECIMA(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_PROFIT_OSNOVNO
                    Dim ret As cls_izvj_Rest_PROFIT = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_PROFIT_OSNOVNO(ret)

                Case Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA
                    Dim ret As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA = var_PrintObject
                    Me.MAIN_PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA
                    ' The receipt-list cases each expect their own list type. Lists with similar
                    ' content are still not interchangeable between these indexes.
                    Dim ret As cls_preg_Racuni_POSEBNA_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE
                    Dim ret As cls_preg_Racuni_TVRTKE_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE
                    Dim ret As cls_preg_Racuni_KARTICE_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA
                    Dim ret As cls_preg_Racuni_VRSTA_PLACANJA_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE
                    Dim ret As cls_preg_Racuni_TVRTKA_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO
                    Dim ret As cls_preg_Racuni_STORNO_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_STORNO(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA
                    Dim ret As cls_preg_Racuni_DNEVNA_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO_BEZ_STAVKI
                    Dim ret As cls_preg_Racuni_DETALJNA_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO_BEZ_STAVKI(ret)


                Case Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS
                    ' Unlike the surrounding list cases, this one prints a single cls_main_RACUN
                    ' rather than a list.
                    Dim ret As cls_main_RACUN = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_TISAK_RACUNA(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI
                    Dim ret As cls_preg_Racuni_FISK_NEPOTPISANI_List = var_PrintObject
                    ' The three fiscalisation cases likewise take three separate list types, one
                    ' per index.
                    Me.MAIN_PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI
                    Dim ret As cls_preg_Racuni_FISK_PARAGON_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI(ret)

                Case Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI
                    Dim ret As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List = var_PrintObject
                    Me.MAIN_PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI(ret)


                Case Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA
                    Dim ret As cls_ser_POKRETANJE_PROGRAMA = var_PrintObject
                    Me.MAIN_PRINT_MANAGEMENT_POKRETANJE_PROGRAMA(ret)

                Case Enum_PrintIndex.PRINT_MANAG_POLOG
                    ' Takes a single cls_ser_DNEVNI_POLOG_Item rather than a list.
                    Dim ret As cls_ser_DNEVNI_POLOG_Item = var_PrintObject
                    Me.MAIN_PRINT_MANAGEMENT_POLOG(ret)

                Case Enum_PrintIndex.PRINT_MANAG_PONUDA
                    Dim ret As cls_man_PONUDA_Item = var_PrintObject
                    Me.MAIN_PRINT_MANAGEMENT_PONUDA(ret)

                Case Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG
                    Dim ret As cls_man_NABAVNI_NALOG_Item = var_PrintObject
                    Me.MAIN_PRINT_MANAGEMENT_NABAVNI_NALOG(ret)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA
                    ' From here on the cases use DirectCast. It accepts only the named type or a
                    ' type derived from it and performs no value conversion. A stored Nothing
                    ' passes through as Nothing to the routine.
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Full)
                    ' CInt converts the second slot. Nothing becomes 0, and a Boolean True becomes
                    ' -1, not 1, so the routine receives -1 if the caller stored True.
                    Dim Flag_Print_Cijene_EUR = CInt(var_PrintObject2)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA(Narudzba, Flag_Print_Cijene_EUR)


                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_STAVKA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Full)
                    ' In this case the second slot holds the item index and the EUR flag moves to
                    ' the third slot, so the slot order differs from PRINT_MANAG_NARUDZBA. A
                    ' caller that fills the slots in the NARUDZBA order would pass the flag as the
                    ' index.
                    Dim index_Stavke = CInt(var_PrintObject2)
                    Dim Flag_Print_Cijene_EUR = CInt(var_PrintObject3)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_STAVKA(Narudzba, index_Stavke, Flag_Print_Cijene_EUR)


                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UKUPNA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Full)
                    ' Only the first slot is read here. Anything left in var_PrintObject2 or
                    ' var_PrintObject3 from an earlier job is ignored.
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_UKUPNA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_PORUKA
                    ' Expects a message type instead of cls_man_NARUDZBA_Full, so storing a full
                    ' order under this index fails the DirectCast.
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Poruka)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_PORUKA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_List)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_LIST(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Utrosak_Artikala)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_ARTIKALA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Utrosak_Artikala_Razlika)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Utrosak_Sirovina)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_SIROVINA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika)
                    Me.MAIN_PRINT_MANAGEMENT_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA
                    Dim Narudzba = DirectCast(var_PrintObject, cls_man_KONZUMACIJA_Item)
                    Me.MAIN_PRINT_MANAGEMENT_KONZUMACIJA(Narudzba)

                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA_UKUPNA
                    ' The consumption total takes a cls_man_KONZUMACIJA_Naplata object, not the
                    ' cls_man_KONZUMACIJA_Item used by the case just above.
                    Dim Naplata = DirectCast(var_PrintObject, cls_man_KONZUMACIJA_Naplata)
                    Me.MAIN_PRINT_MANAGEMENT_KONZUMACIJA_UKUPNA(Naplata)

                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA
                    Dim List = DirectCast(var_PrintObject, cls_man_KONZUMACIJA_List)
                    Me.MAIN_PRINT_MANAGEMENT_KONZUMACIJE_LISTA(List)

                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_ARTIKALA
                    Dim List = DirectCast(var_PrintObject, cls_man_KONZUMACIJA_Utrosak_Artikala)
                    Me.MAIN_PRINT_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA(List)

                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA
                    Dim List = DirectCast(var_PrintObject, cls_man_KONZUMACIJA_Utrosak_Sirovina)
                    Me.MAIN_PRINT_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA(List)

                Case Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA
                    ' The warehouse document cases take single items first and their lists further
                    ' down. An Item type stored under a LISTA index fails the DirectCast, and the
                    ' failure is logged.
                    Dim Item = DirectCast(var_PrintObject, cls_sklad_PRIMKA_MAIN_Item)
                    Me.MAIN_PRINT_SKLADISTE_PRIMKA(Item)

                Case Enum_PrintIndex.PRINT_SKLADISTE_OTPIS
                    Dim Item = DirectCast(var_PrintObject, cls_sklad_OTPIS_Item)
                    Me.MAIN_PRINT_SKLADISTE_OTPIS(Item)

                Case Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA
                    Dim Item = DirectCast(var_PrintObject, cls_sklad_IZDATNICA_Item)
                    Me.MAIN_PRINT_SKLADISTE_IZDATNICA(Item)

                Case Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA
                    Dim Item = DirectCast(var_PrintObject, cls_sklad_INVENTURA_Item)
                    Me.MAIN_PRINT_SKLADISTE_INVENTURA(Item)

                Case Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY
                    ' Takes the same cls_sklad_INVENTURA_Item as the inventory case above. The
                    ' routine selected through var_PrintIndex decides what is printed from it.
                    Dim Item = DirectCast(var_PrintObject, cls_sklad_INVENTURA_Item)
                    Me.MAIN_PRINT_SKLADISTE_INVENTURA_EMPTY(Item)

                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI
                    Dim List = DirectCast(var_PrintObject, cls_sklad_PRIMKA_MAIN_List)
                    Me.MAIN_PRINT_SKLADISTE_LISTA_PRIMKI(List)

                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA
                    Dim List = DirectCast(var_PrintObject, cls_sklad_OTPIS_List)
                    Me.MAIN_PRINT_SKLADISTE_LISTA_OTPISA(List)

                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA
                    Dim List = DirectCast(var_PrintObject, cls_sklad_IZDATNICA_List)
                    Me.MAIN_PRINT_SKLADISTE_LISTA_IZDATNICA(List)

                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA
                    Dim List = DirectCast(var_PrintObject, cls_sklad_INVENTURA_List)
                    Me.MAIN_PRINT_SKLADISTE_LISTA_INVENTURA(List)

                Case Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO
                    ' The stock-state reports use separate types for the basic and detailed
                    ' versions, so switching the index alone does not switch the report.
                    Dim Report = DirectCast(var_PrintObject, cls_sklad_REPORT_Stanje_Osnovno)
                    Me.MAIN_PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO(Report)

                Case Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO
                    Dim Report = DirectCast(var_PrintObject, cls_sklad_REPORT_Stanje_Detaljno)
                    Me.MAIN_PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO(Report)

                Case Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE
                    Dim Report = DirectCast(var_PrintObject, cls_sklad_REPORT_Sirovina_Info_Full)
                    Me.MAIN_PRINT_SKLADISTE_MAT_KARTICA_SIROVINE(Report)

                Case Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE
                    Dim Report = DirectCast(var_PrintObject, cls_sklad_REPORT_Nabava_Utrosak_Sirovine)
                    Me.MAIN_PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE(Report)

                Case Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE
                    Dim Report = DirectCast(var_PrintObject, cls_sklad_SERVIS_Neuskladene_Sirovine)
                    Me.MAIN_PRINT_SKLADISTE_NEUSKLADENE_SIROVINE(Report)

                Case Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA
                    ' The calculation cases split the same way: a list type for the list index and
                    ' an item type for the single-item index.
                    Dim List = DirectCast(var_PrintObject, cls_man_KALKULACIJA_ARTIKLA_List)
                    Me.MAIN_PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA(List)

                Case Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM
                    Dim Item = DirectCast(var_PrintObject, cls_man_KALKULACIJA_ARTIKLA_Item)
                    Me.MAIN_PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM(Item)

                Case Enum_PrintIndex.PRINT_SERVIS_LICENCA
                    Dim ret = DirectCast(var_PrintObject, cls_settings_licence)
                    Me.MAIN_PRINT_SERVIS_LICENCA(ret)

                Case Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG
                    Dim ret = DirectCast(var_PrintObject, cls_ser_POVIJEST_AKTIVNOSTI_List)
                    Me.MAIN_PRINT_SERVIS_ACTIVITY_LOG(ret)

                Case Enum_PrintIndex.PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT
                    Dim Document = DirectCast(var_PrintObject, cls_fis_INTERNI_AKT)
                    Me.MAIN_PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT(Document)

                Case Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE
                    Dim List = DirectCast(var_PrintObject, cls_M2PAY_TRANSAKCIJE_List)
                    ' Both M2PAY cases read from var_PrintObject but expect different types: a
                    ' transaction list here and a single transaction result below.
                    Me.MAIN_PRINT_CUSTOM_2PAY_TRANSAKCIJE(List)

                Case Enum_PrintIndex.PRINT_M2PAY_SALE_INFO
                    Dim Transaction = DirectCast(var_PrintObject, cls_M2PAY_TRANSACTION_RESULT)
                    Me.MAIN_PRINT_CUSTOM_2PAY_POTVRDA_TRANSAKCIJE(Transaction)

                Case Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI
                    Dim List = DirectCast(var_PrintObject, cls_osn_ARTIKAL_KPD_List)
                    Me.MAIN_PRINT_REST_KPD_SIFRARNIK_ARTIKLI(List)

                Case Enum_PrintIndex.PRINT___L_A_D_I_CA
                    ' The drawer case reads no stored data, so var_PrintObject may hold anything,
                    ' including Nothing.
                    Me.MAIN_PRINT_LADICA()

                Case Enum_PrintIndex.PRINT___T_E_S_T
                    ' The test print receives a printer settings object instead of business data.
                    Dim ret = DirectCast(var_PrintObject, cls_settings_printer_pos_racun)
                    Me.MAIN_PRINT_TEST(ret)

            End Select
        Catch ex As Exception
            ' The exception text is logged with a fixed numeric prefix and then swallowed.
            ' PrintDocument1 never sees the failure, so the event returns normally with whatever
            ' was drawn before the error, and the caller receives no exception.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6333255624" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
