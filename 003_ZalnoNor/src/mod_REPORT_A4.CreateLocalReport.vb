' Routes one print request to the routine that fills a LocalReport for it: the caller passes the
' report, the data as a plain Object, and an Enum_PrintIndex value naming the wanted report. The
' Select Case matches that value, casts the object to the one class that case expects, and hands
' the report and the typed object to a matching CreateListReport_ routine. That routine does all
' the report setup; this one sets nothing on the report itself. The caller must pair each enum
' value with an object of the right runtime type, or the cast fails. Any exception from a cast or
' a builder is written to the error log and is not rethrown, so the caller gets no signal beyond
' the log.
Imports System.Management
Imports Microsoft.Reporting.WinForms


Partial Public Module mod_REPORT_A4


    ''' <summary>
    ''' myReport is ByRef, so if a builder that also takes it by reference assigns a new
    ''' LocalReport, the caller's variable follows; this routine never assigns it itself. PrintObj
    ''' stays untyped here because each enum value needs a different class, and the right one is
    ''' only known once a case is chosen.
    ''' </summary>
    Public Sub CreateLocalReport(ByRef myReport As LocalReport, ByVal PrintObj As Object, ByVal Var_PrintIndex As Enum_PrintIndex)
        ' Everything, casts included, runs inside this Try. A mismatched PrintObj or an error
        ' raised deep inside a builder therefore ends in the Catch at the bottom instead of
        ' reaching the caller.
        Try

            ' Exactly one case runs per call. There is no Case Else, so an enum value not listed
            ' below falls through silently: no builder runs, nothing is logged, and myReport is
            ' left as the caller passed it.
            Select Case Var_PrintIndex
                ' CType here is a checked conversion. If PrintObj holds some other class, it
                ' throws InvalidCastException before the builder is reached, and the Catch logs
                ' it. If PrintObj is Nothing, CType gives Nothing without throwing, and the
                ' builder receives Nothing.
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA
                    '-----------------OSNOVNO----------------------
                    Dim Selected_object As cls_osn_ARTIKAL_List = CType(PrintObj, cls_osn_ARTIKAL_List)
                    ' Each Selected_object is declared inside its own Case block, so the same name
                    ' can be redeclared below with a different type in every case without
                    ' clashing.
                    CreateListReport_OSNOVNO_ARTIKLI(myReport, Selected_object)

                ' This case takes the same list class as the case above but calls a different
                ' builder, so one loaded list can feed either report; only the enum value decides
                ' which layout is produced.
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO
                    Dim Selected_object As cls_osn_ARTIKAL_List = CType(PrintObj, cls_osn_ARTIKAL_List)
                    CreateListReport_OSNOVNO_ARTIKLI_IMAGE_INFO(myReport, Selected_object)

                ' Each case from here to the end of the block follows the same cast-then-build
                ' pattern. A new report type needs an enum value, a builder routine and a new Case
                ' of this shape; without the Case, its requests fall through unhandled.
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA
                    Dim Selected_object As cls_osn_SIROVINA_List = CType(PrintObj, cls_osn_SIROVINA_List)
                    CreateListReport_OSNOVNO_SIROVINE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA
                    Dim Selected_object As cls_osn_KONOBAR_List = CType(PrintObj, cls_osn_KONOBAR_List)
                    CreateListReport_OSNOVNO_KONOBARI(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_DOBAVLJACA
                    Dim Selected_object As cls_osn_DOBAVLJAC_List = CType(PrintObj, cls_osn_DOBAVLJAC_List)
                    CreateListReport_OSNOVNO_DOBAVLJACI(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI
                    Dim Selected_object As cls_osn_TVRTKA_List = CType(PrintObj, cls_osn_TVRTKA_List)
                    CreateListReport_OSNOVNO_TVRTKE(myReport, Selected_object)
                ' Unlike its neighbours, this case passes a single normativ object rather than a
                ' list class, yet it still goes to a CreateListReport_ routine. That prefix is
                ' shared by every builder, whether the data is a list or one record.
                Case Enum_PrintIndex.PRINT_OSNOVNO_ARTIKAL_NORMATIV
                    Dim Selected_object As cls_osn_ARTIKAL_Normativ = CType(PrintObj, cls_osn_ARTIKAL_Normativ)
                    CreateListReport_ARTIKAL_NORMATIV(myReport, Selected_object)

                    '-----------------IZVJESCE----------------------
                    '---------------------FINANSIJE-----------------
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO
                    ' Each financial case from here to PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO has
                    ' its own data class, and none shares a type with another case. A caller must
                    ' build the exact class named in each case.
                    Dim Selected_object As cls_izvj_Fin_OSNOVNO = CType(PrintObj, cls_izvj_Fin_OSNOVNO)
                    CreateListReport_IZVJ_FIN_OSNOVNO(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA

                    ' This case and the next concern the same grouping but take distinct classes,
                    ' cls_izvj_Fin_KONOBARI and cls_izvj_Fin_KONOBARI_PLACANJA. Passing one where
                    ' the other is expected fails the cast, even if the data looks alike.
                    Dim Selected_object As cls_izvj_Fin_KONOBARI = CType(PrintObj, cls_izvj_Fin_KONOBARI)
                    CreateListReport_IZVJ_FIN_PO_KONOBARIMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA

                    Dim Selected_object As cls_izvj_Fin_KONOBARI_PLACANJA = CType(PrintObj, cls_izvj_Fin_KONOBARI_PLACANJA)
                    CreateListReport_IZVJ_FIN_PO_KONOBARIMA_PLACANJA(myReport, Selected_object)

                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA
                    Dim Selected_object As cls_izvj_Fin_KATEGORIJA_ARTIKALA = CType(PrintObj, cls_izvj_Fin_KATEGORIJA_ARTIKALA)
                    CreateListReport_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA
                    Dim Selected_object As cls_izvj_Fin_GRUPE_ARTIKALA = CType(PrintObj, cls_izvj_Fin_GRUPE_ARTIKALA)
                    CreateListReport_IZVJ_FIN_PO_GRUPAMA_ARTIKALA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA
                    Dim Selected_object As cls_izvj_Fin_VRSTE_PLACANJA = CType(PrintObj, cls_izvj_Fin_VRSTE_PLACANJA)
                    CreateListReport_IZVJ_FIN_PO_VRSTAMA_PLACANJA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI
                    Dim Selected_object As cls_izvj_Fin_VRSTE_PLACANJA_POREZI = CType(PrintObj, cls_izvj_Fin_VRSTE_PLACANJA_POREZI)
                    ' The builder name ends in POREZIMA while the enum value ends in POREZI. The
                    ' pairing is made by this Case line, not by matching names, so a search for
                    ' one name will not find the other.
                    CreateListReport_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZIMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA
                    Dim Selected_object As cls_izvj_Fin_KASE = CType(PrintObj, cls_izvj_Fin_KASE)
                    CreateListReport_IZVJ_FIN_PO_KASAMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA
                    Dim Selected_object As cls_izvj_Fin_KASE_PLACANJA = CType(PrintObj, cls_izvj_Fin_KASE_PLACANJA)
                    CreateListReport_IZVJ_FIN_PO_KASAMA_PLACANJA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU
                    Dim Selected_object As cls_izvj_Fin_PREZ_NA_POTROSNJU = CType(PrintObj, cls_izvj_Fin_PREZ_NA_POTROSNJU)
                    CreateListReport_IZVJ_FIN_POREZ_NA_POTROSNJU(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PO_SMJENAMA
                    Dim Selected_object As cls_izvj_Fin_SMJENE = CType(PrintObj, cls_izvj_Fin_SMJENE)
                    CreateListReport_IZVJ_FIN_PO_SMJENAMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE
                    Dim Selected_object As cls_izvj_Fin_NAPOJNICE = CType(PrintObj, cls_izvj_Fin_NAPOJNICE)
                    CreateListReport_IZVJ_FIN_NAPOJNICE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR
                    ' The enum value ends in NAPOJNICE_KONOBAR while the class is
                    ' cls_izvj_Fin_KONOBAR_NAPOJNICE, with the word order reversed, which matters
                    ' when searching for the class.
                    Dim Selected_object As cls_izvj_Fin_KONOBAR_NAPOJNICE = CType(PrintObj, cls_izvj_Fin_KONOBAR_NAPOJNICE)
                    CreateListReport_IZVJ_FIN_NAPOJNICE_KONOBAR(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO
                    Dim Selected_object As cls_izvj_Fin_PROMET_I_NAPOJNICE = CType(PrintObj, cls_izvj_Fin_PROMET_I_NAPOJNICE)
                    CreateListReport_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO(myReport, Selected_object)
                    '---------------------MATERIJALNO-----------------
                Case Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI
                    ' cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno is also accepted by the
                    ' PRINT_IZVJ_TOP_LISTA_ARTIKALA case further down. A single object of this
                    ' class can therefore be printed as either report.
                    Dim Selected_object As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = CType(PrintObj, cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)
                    CreateListReport_IZVJ_MAT_PRODANI_ARTIKLI(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_MAT_UTROSAK_SIROVINE
                    Dim Selected_object As cls_izvj_Mat_UTROSAK_SIROVINE = CType(PrintObj, cls_izvj_Mat_UTROSAK_SIROVINE)
                    CreateListReport_IZVJ_MAT_UTROSAK_SIROVINE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_MAT_POSEBNO_IZVJESCE
                    Dim Selected_object As cls_izvj_Mat_POSEBNO = CType(PrintObj, cls_izvj_Mat_POSEBNO)
                    CreateListReport_IZVJ_MAT_POSEBNO_IZVJESCE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA
                    Dim Selected_object As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama = CType(PrintObj, cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama)
                    CreateListReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_TOP_LISTA_ARTIKALA
                    ' Reuses the class of the PRINT_IZVJ_MAT_PRODANI_ARTIKLI case but calls a
                    ' builder with POS in its name. Any change to that shared class affects both
                    ' reports.
                    Dim Selected_object As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = CType(PrintObj, cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno)
                    CreateListReport_IZVJ_POS_TOP_LISTA_ARTIKALA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_ARTIKLI_ODREDENE_SIROVINE
                    ' Several cases from here on cast to cls_izvj_Rest_ classes, while their
                    ' builders carry POS or no such prefix at all. The class prefix and the
                    ' builder name follow no single scheme, so each pairing has to be read from
                    ' its own Case.
                    Dim Selected_object As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA = CType(PrintObj, cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA)
                    CreateListReport_IZVJ_POS_ARTIKLI_ODREDENE_SIROVINE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_KNJIGA_NORMATIVA
                    Dim Selected_object As cls_izvj_Rest_KNJIGA_NORMATIVA = CType(PrintObj, cls_izvj_Rest_KNJIGA_NORMATIVA)
                    CreateListReport_IZVJ_POS_KNJIGA_NORMATIVA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA
                    Dim Selected_object As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA = CType(PrintObj, cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA)
                    CreateListReport_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_PRODAJA_PO_SATIMA
                    Dim Selected_object As cls_izvj_Rest_PRODAJA_PO_SATIMA = CType(PrintObj, cls_izvj_Rest_PRODAJA_PO_SATIMA)
                    CreateListReport_IZVJ_PRODAJA_PO_SATIMA(myReport, Selected_object)
                ' The four DNEVNI_PROMET cases each use a separate cls_izvj_List_DNEVNI_PROMETI_
                ' class. Their suffixes are Osnovno, Porezi, Placanja and Placanja_Porezi,
                ' matching the enum values in order.
                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO
                    Dim Selected_object As cls_izvj_List_DNEVNI_PROMETI_Osnovno = CType(PrintObj, cls_izvj_List_DNEVNI_PROMETI_Osnovno)
                    CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA
                    Dim Selected_object As cls_izvj_List_DNEVNI_PROMETI_Porezi = CType(PrintObj, cls_izvj_List_DNEVNI_PROMETI_Porezi)
                    CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA
                    Dim Selected_object As cls_izvj_List_DNEVNI_PROMETI_Placanja = CType(PrintObj, cls_izvj_List_DNEVNI_PROMETI_Placanja)
                    CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA
                    Dim Selected_object As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi = CType(PrintObj, cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)
                    CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA(myReport, Selected_object)
                ' The enum value says PROMET while the class says PRODAJA; as elsewhere, only this
                ' Case line ties them together.
                Case Enum_PrintIndex.PRINT_IZVJ_PROMET_PO_MJESECIMA
                    Dim Selected_object As cls_izvj_Rest_PRODAJA_PO_MJESECIMA = CType(PrintObj, cls_izvj_Rest_PRODAJA_PO_MJESECIMA)
                    CreateListReport_IZVJ_PROMET_PO_MJESECIMA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA
                    Dim Selected_object As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA = CType(PrintObj, cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA)
                    CreateListReport_IZVJ_KNJIGA_IZLAZNIH_RACUNA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_IZVJ_PROFIT_OSNOVNO
                    Dim Selected_object As cls_izvj_Rest_PROFIT = CType(PrintObj, cls_izvj_Rest_PROFIT)
                    CreateListReport_IZVJ_PROFIT_OSNOVNO(myReport, Selected_object)
                    '---------------------PREGLEDI---------------------
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA
                    ' The PREGLEDI cases each take a distinct cls_preg_Racuni_ list class until
                    ' the two invoice-print cases at the end of this group, which share one type.
                    Dim Selected_object As cls_preg_Racuni_POSEBNA_List = CType(PrintObj, cls_preg_Racuni_POSEBNA_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_POSEBNO(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE
                    Dim Selected_object As cls_preg_Racuni_TVRTKE_List = CType(PrintObj, cls_preg_Racuni_TVRTKE_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE
                    Dim Selected_object As cls_preg_Racuni_KARTICE_List = CType(PrintObj, cls_preg_Racuni_KARTICE_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO
                    Dim Selected_object As cls_preg_Racuni_STORNO_List = CType(PrintObj, cls_preg_Racuni_STORNO_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_STORNO(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA
                    Dim Selected_object As cls_preg_Racuni_VRSTA_PLACANJA_List = CType(PrintObj, cls_preg_Racuni_VRSTA_PLACANJA_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE
                    Dim Selected_object As cls_preg_Racuni_TVRTKA_List = CType(PrintObj, cls_preg_Racuni_TVRTKA_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA
                    Dim Selected_object As cls_preg_Racuni_DNEVNA_List = CType(PrintObj, cls_preg_Racuni_DNEVNA_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO
                    Dim Selected_object As cls_preg_Racuni_DETALJNA_List = CType(PrintObj, cls_preg_Racuni_DETALJNA_List)
                    CreateListReport_PREGLEDI_LISTA_RACUNA_DETALJNO(myReport, Selected_object)
                ' The three FISKALIZACIJA cases also each have their own list class, so one kind
                ' of invoice list cannot be passed where another is expected.
                Case Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI
                    Dim Selected_object As cls_preg_Racuni_FISK_NEPOTPISANI_List = CType(PrintObj, cls_preg_Racuni_FISK_NEPOTPISANI_List)
                    CreateListReport_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI
                    Dim Selected_object As cls_preg_Racuni_FISK_PARAGON_List = CType(PrintObj, cls_preg_Racuni_FISK_PARAGON_List)
                    CreateListReport_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI
                    Dim Selected_object As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List = CType(PrintObj, cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List)
                    CreateListReport_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4
                    ' Unlike the PREGLEDI cases above, this prints one cls_main_RACUN rather than
                    ' a list.
                    Dim Selected_object As cls_main_RACUN = CType(PrintObj, cls_main_RACUN)
                    CreateListReport_RACUN_ARCHIVE_A4(myReport, Selected_object)
                ' Takes the same class and calls the same builder as the case above, so both enum
                ' values lead to an identical call here. Any difference between the two outputs
                ' would have to come from the builder or from what the caller does with the
                ' report.
                Case Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4_FOR_ERACUN
                    Dim Selected_object As cls_main_RACUN = CType(PrintObj, cls_main_RACUN)
                    CreateListReport_RACUN_ARCHIVE_A4(myReport, Selected_object)
                    '---------------------SKLADISTE-----------------
                Case Enum_PrintIndex.PRINT_SKLADISTE_PRIMKA
                    ' The SKLADISTE group mixes single-record _Item classes with _List classes,
                    ' and the enum name does not always show which. For example, PRIMKA takes
                    ' cls_sklad_PRIMKA_MAIN_Item, while LISTA_PRIMKI takes
                    ' cls_sklad_PRIMKA_MAIN_List.
                    Dim Selected_object As cls_sklad_PRIMKA_MAIN_Item = CType(PrintObj, cls_sklad_PRIMKA_MAIN_Item)
                    CreateListReport_SKLADISTE_PRIMKA_ITEM(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_OTPIS
                    Dim Selected_object As cls_sklad_OTPIS_Item = CType(PrintObj, cls_sklad_OTPIS_Item)
                    CreateListReport_SKLADISTE_OTPIS_ITEM(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA
                    Dim Selected_object As cls_sklad_IZDATNICA_Item = CType(PrintObj, cls_sklad_IZDATNICA_Item)
                    CreateListReport_SKLADISTE_IZDATNICA_ITEM(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_PRIMKI
                    Dim Selected_object As cls_sklad_PRIMKA_MAIN_List = CType(PrintObj, cls_sklad_PRIMKA_MAIN_List)
                    CreateListReport_SKLADISTE_PRIMKA_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_OTPISA
                    Dim Selected_object As cls_sklad_OTPIS_List = CType(PrintObj, cls_sklad_OTPIS_List)
                    CreateListReport_SKLADISTE_OTPIS_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_IZDATNICA
                    Dim Selected_object As cls_sklad_IZDATNICA_List = CType(PrintObj, cls_sklad_IZDATNICA_List)
                    CreateListReport_SKLADISTE_IZDATNICA_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO
                    ' The two STANJE cases use separate report classes, Osnovno and Detaljno, each
                    ' with its own builder. The enum values say STANJE_SKLADISTA, while the
                    ' builders say STANJE_NA_DAN.
                    Dim Selected_object As cls_sklad_REPORT_Stanje_Osnovno = CType(PrintObj, cls_sklad_REPORT_Stanje_Osnovno)
                    CreateListReport_SKLADISTE_STANJE_NA_DAN_OSNOVNO(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO
                    Dim Selected_object As cls_sklad_REPORT_Stanje_Detaljno = CType(PrintObj, cls_sklad_REPORT_Stanje_Detaljno)
                    CreateListReport_SKLADISTE_STANJE_NA_DAN_DETALJNO(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_MAT_KARTICA_SIROVINE
                    Dim Selected_object As cls_sklad_REPORT_Sirovina_Info_Full = CType(PrintObj, cls_sklad_REPORT_Sirovina_Info_Full)
                    CreateListReport_SKLADISTE_KARTICA_SIROVINE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE
                    Dim Selected_object As cls_sklad_REPORT_Nabava_Utrosak_Sirovine = CType(PrintObj, cls_sklad_REPORT_Nabava_Utrosak_Sirovine)
                    CreateListReport_SKLADISTE_NABAVA_UTROSAK(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA
                    Dim Selected_object As cls_sklad_INVENTURA_Item = CType(PrintObj, cls_sklad_INVENTURA_Item)
                    CreateListReport_SKLADISTE_INVENTURA_ITEM(myReport, Selected_object)
                ' Same class as the INVENTURA case above, but a different builder with an _EMPTY
                ' suffix. One cls_sklad_INVENTURA_Item can feed either report, and only the enum
                ' value decides which one is produced.
                Case Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY
                    Dim Selected_object As cls_sklad_INVENTURA_Item = CType(PrintObj, cls_sklad_INVENTURA_Item)
                    CreateListReport_SKLADISTE_INVENTURA_ITEM_EMPTY(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA
                    Dim Selected_object As cls_sklad_INVENTURA_List = CType(PrintObj, cls_sklad_INVENTURA_List)
                    CreateListReport_SKLADISTE_INVENTURA_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA
                    ' These two cases sit in the SKLADISTE group but cast to cls_man_ classes, so
                    ' the class prefix does not always mirror the group the enum value belongs to.
                    Dim Selected_object As cls_man_KALKULACIJA_ARTIKLA_List = CType(PrintObj, cls_man_KALKULACIJA_ARTIKLA_List)
                    CreateListReport_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM
                    Dim Selected_object As cls_man_KALKULACIJA_ARTIKLA_Item = CType(PrintObj, cls_man_KALKULACIJA_ARTIKLA_Item)
                    CreateListReport_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SKLADISTE_NEUSKLADENE_SIROVINE
                    Dim Selected_object As cls_sklad_SERVIS_Neuskladene_Sirovine = CType(PrintObj, cls_sklad_SERVIS_Neuskladene_Sirovine)
                    CreateListReport_SKLADISTE_NEUSKLADENE_SIROVINE(myReport, Selected_object)
                    '---------------------MANAGMENT-----------------
                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA
                    ' The four KONZUMACIJA cases take one Item class, one List class and two
                    ' consumption classes, one per case, each with its own builder.
                    Dim Selected_object As cls_man_KONZUMACIJA_Item = CType(PrintObj, cls_man_KONZUMACIJA_Item)
                    CreateListReport_MANAG_KONZUMACIJA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA
                    Dim Selected_object As cls_man_KONZUMACIJA_List = CType(PrintObj, cls_man_KONZUMACIJA_List)
                    CreateListReport_MANAG_KONZUMACIJE_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_ARTIKALA
                    Dim Selected_object As cls_man_KONZUMACIJA_Utrosak_Artikala = CType(PrintObj, cls_man_KONZUMACIJA_Utrosak_Artikala)
                    CreateListReport_MANAG_KONZUMACIJA_UTROSAK_ARTIKALA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA
                    Dim Selected_object As cls_man_KONZUMACIJA_Utrosak_Sirovina = CType(PrintObj, cls_man_KONZUMACIJA_Utrosak_Sirovina)
                    CreateListReport_MANAG_KONZUMACIJA_UTROSAK_SIROVINA(myReport, Selected_object)
                    '---------------------SERVICE-----------------
                Case Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA
                    ' This case sits under the SERVICE heading, yet its enum value and builder
                    ' carry MANAG while its class carries the cls_ser_ prefix. The builder's
                    ' START_LOG suffix does not echo the enum value's POKRETANJE_PROGRAMA.
                    Dim Selected_object As cls_ser_POKRETANJE_PROGRAMA = CType(PrintObj, cls_ser_POKRETANJE_PROGRAMA)
                    CreateListReport_MANAG_START_LOG(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_LIST
                    Dim Selected_object As cls_man_NARUDZBA_List = CType(PrintObj, cls_man_NARUDZBA_List)
                    CreateListReport_MANAG_NARUDZBE_LISTA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA
                    Dim Selected_object As cls_man_NARUDZBA_Utrosak_Artikala = CType(PrintObj, cls_man_NARUDZBA_Utrosak_Artikala)
                    CreateListReport_MANAG_NARUDZBE_UTROSAK_ARTIKALA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA
                    Dim Selected_object As cls_man_NARUDZBA_Utrosak_Artikala_Razlika = CType(PrintObj, cls_man_NARUDZBA_Utrosak_Artikala_Razlika)
                    CreateListReport_MANAG_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL
                    ' The _FULL enum value maps to a builder ending in _DETALJNO. Its class adds
                    ' _Full to the RAZLIKA class of the case above, and the two are distinct types
                    ' that cannot be swapped.
                    Dim Selected_object As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full = CType(PrintObj, cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full)
                    CreateListReport_MANAG_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_DETALJNO(myReport, Selected_object)

                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA
                    Dim Selected_object As cls_man_NARUDZBA_Utrosak_Sirovina = CType(PrintObj, cls_man_NARUDZBA_Utrosak_Sirovina)
                    CreateListReport_MANAG_NARUDZBE_UTROSAK_SIROVINA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA
                    ' Unlike the UTROSAK_SIROVINA case above, this class name includes Racuni, so
                    ' the two SIROVINA cases do not share a data class.
                    Dim Selected_object As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika = CType(PrintObj, cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika)
                    CreateListReport_MANAG_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA(myReport, Selected_object)

                    '---------------------NARUDZBA--------------------
                Case Enum_PrintIndex.PRINT_MANAG_PONUDA
                    ' Both cases under this heading print a single _Item object rather than a
                    ' list.
                    Dim Selected_object As cls_man_PONUDA_Item = CType(PrintObj, cls_man_PONUDA_Item)
                    CreateListReport_MANAG_PONUDA(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_MANAG_NABAVNI_NALOG
                    Dim Selected_object As cls_man_NABAVNI_NALOG_Item = CType(PrintObj, cls_man_NABAVNI_NALOG_Item)
                    CreateListReport_MANAG_NABAVNI_NALOG(myReport, Selected_object)
                    '---------------------SERVIS--------------------
                Case Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG
                    ' The two SERVIS cases route to builders named SERVICE_: this one takes an
                    ' activity list, and the next takes a single cls_fis_INTERNI_AKT object.
                    Dim Selected_object As cls_ser_POVIJEST_AKTIVNOSTI_List = CType(PrintObj, cls_ser_POVIJEST_AKTIVNOSTI_List)
                    CreateListReport_SERVICE_ACTIVITY_LOG(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT
                    Dim Selected_object As cls_fis_INTERNI_AKT = CType(PrintObj, cls_fis_INTERNI_AKT)
                    CreateListReport_SERVICE_FISKALIZACIJA_INTERNI_AKT(myReport, Selected_object)

                    '---------------------CUSTOM--------------------
                Case Enum_PrintIndex.PRINT_BELNERIO_CIGARETE
                    Dim Selected_object As cls_custom_Belnerio_IZVJ_CIGARETE = CType(PrintObj, cls_custom_Belnerio_IZVJ_CIGARETE)
                    CreateListReport_BELNERIO_CIGARETE(myReport, Selected_object)
                Case Enum_PrintIndex.PRINT_BELNERIO_IZVJ_FIN_PO_VRSTAMA_PLACANJA
                    ' This enum value mirrors PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA, but it casts to
                    ' a cls_custom_ class and calls a different builder. The standard
                    ' cls_izvj_Fin_VRSTE_PLACANJA object will therefore fail the cast here.
                    Dim Selected_object As cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA = CType(PrintObj, cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA)
                    CreateListReport_BELNERIO_IZVJ_FIN_PO_VRSTAMA_PLACANJA(myReport, Selected_object)

                    '---------------------M2PAY--------------------
                Case Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE
                    Dim Selected_object As cls_M2PAY_TRANSAKCIJE_List = CType(PrintObj, cls_M2PAY_TRANSAKCIJE_List)
                    CreateListReport_M2PAY_TRANSAKCIJE(myReport, Selected_object)

                    '---------------------REST--------------------
                Case Enum_PrintIndex.PRINT_REST_KPD_SIFRARNIK_ARTIKLI
                    ' The enum value and builder carry REST, while the class is an ARTIKAL KPD
                    ' list from the cls_osn_ family, the same class prefix as the first group of
                    ' cases.
                    Dim Selected_object As cls_osn_ARTIKAL_KPD_List = CType(PrintObj, cls_osn_ARTIKAL_KPD_List)
                    CreateListReport_REST_KPD_SIFRARNIK_ARTIKLI(myReport, Selected_object)

            End Select
        Catch ex As Exception
            ' Every failure from the Try ends here. A fixed code string and a newline are
            ' prepended to ex.ToString, which carries the exception type, message and stack trace,
            ' and the result goes to the error file. The exception is then dropped, so the Sub
            ' returns normally and the caller cannot tell a failed build from a good one except
            ' through the log. myReport may be left partly configured if a builder failed midway.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45007607700" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
