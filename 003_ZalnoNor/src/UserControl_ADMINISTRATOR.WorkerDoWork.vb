' Runs one long job of the administrator control off the UI thread, picked by a numeric index. The
' caller stores the index in the shared field Current_BWindex and then starts bw_main. The DoWork
' handler reads that index once and calls exactly one matching DoWork_ routine. The routines are
' grouped by index range: 1–25 DoWork_OSN_PODACI_, 30–91 DoWork_IZVJESCE_, 200–215
' DoWork_PREGLEDI_, 300–322 DoWork_SKLADISTE_, 401–435 DoWork_MANAGEMENT_, and 500–504 and 600
' DoWork_SERVIS_. Outcome reaches the completion side only through the shared fields
' var_IsPleaseWaitActive and Current_BW_Error_String, which this handler sets before dispatching.
Imports BluePOS.ALL_FUNCTIONS
Imports BluePOS.G
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinEditors

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Runs one job, chosen by Current_BWindex, on the BackgroundWorker's thread-pool thread.
    ''' Because of that, the DoWork_ routines must not touch controls directly. Any exception is
    ''' caught and logged here, and its message is kept in Current_BW_Error_String when the job set
    ''' none. RunWorkerCompleted therefore gets e.Error = Nothing even when a job failed, and
    ''' Current_BW_Error_String is the only failure signal that reaches it.
    ''' </summary>
    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        ' The flag and error-string assignments sit inside the Try as well, so nothing thrown
        ' anywhere in this handler can propagate out to the BackgroundWorker.
        Try

            ' Raised before any job starts, so the flag is already True for the whole run of
            ' whichever routine is chosen; this handler never sets it back to False, on success or
            ' after an exception.
            var_IsPleaseWaitActive = True
            ' Cleared on every run so that a message left by an earlier job is not reported again
            ' for this one; a routine may put its own text here, and the Catch below keeps that
            ' text rather than overwriting it.
            Current_BW_Error_String = ""

            ' Select Case evaluates Current_BWindex once, so the index must be set before bw_main
            ' is started; there is no Case Else, so an index that matches no Case (for example 26,
            ' 39, 207 or 503) runs nothing and leaves the error string empty.
            Select Case Current_BWindex

                ' Indices 1 to 25 form one contiguous block with one DoWork_OSN_PODACI_ routine
                ' each; 26 to 29 are not handled by any Case.
                Case 1
                    DoWork_OSN_PODACI_ARTIKLI_LISTA()
                Case 2
                    DoWork_OSN_PODACI_ARTIKLI_IMAGE_INFO()
                Case 3
                    DoWork_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK()
                Case 4
                    DoWork_OSN_PODACI_SIROVINE()
                Case 5
                    DoWork_OSN_PODACI_SIR_EXT_SIROVINE()
                Case 6
                    DoWork_OSN_PODACI_SIR_EXT_EXTERNAL()
                Case 7
                    DoWork_OSN_PODACI_KONOBARI()
                Case 8
                    DoWork_OSN_PODACI_DOBAVLJACI()
                Case 9
                    DoWork_OSN_PODACI_TVRTKE()
                Case 10
                    DoWork_OSN_PODACI_NARUCITELJI()
                Case 11
                    DoWork_OSN_PODACI_NAPOMENE_LIST()
                Case 12
                    DoWork_OSN_PODACI_NAPOMENE_ARTIKLI()
                Case 13
                    DoWork_OSN_PODACI_NARUDZBE_SLIJEDOVI()
                Case 14
                    DoWork_OSN_PODACI_PDV_GRUPE()
                Case 15
                    DoWork_OSN_PODACI_PNP_GRUPE()
                Case 16
                    DoWork_OSN_PODACI_TOUCH_SCREEN_GRUPE()
                Case 17
                    DoWork_OSN_PODACI_SMJENE()
                Case 18
                    DoWork_OSN_PODACI_GRUPE_ARTIKALA()
                Case 19
                    DoWork_OSN_PODACI_GRUPE_SIROVINA()
                Case 20
                    DoWork_OSN_PODACI_STOLOVI()
                Case 21
                    DoWork_OSN_PODACI_NACINI_PLACANJA()
                Case 22
                    DoWork_OSN_PODACI_MJESTA_OTPREME()
                Case 23
                    DoWork_OSN_PODACI_MJESTA_IZDAVANJA()
                Case 24
                    DoWork_OSN_PODACI_TERASE()
                Case 25
                    DoWork_OSN_PODACI_TERASE_STOLOVI()


                ' Within 30–61 each DNEVNO routine has a PERIOD counterpart exactly 16 higher, for
                ' example 30 OSNOVNO maps to 46 and 41 SMJENI_KONOBARIMA_PLACANJA maps to 57; 39
                ' and 55 have no Case.
                Case 30
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO()
                Case 31
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA()
                Case 32
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA()
                ' The Case values appear out of numeric order here (34 before 33, 50 before 49
                ' further down), which is harmless because Select Case matches by value and no
                ' value is listed twice.
                Case 34
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA()
                Case 33
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA()
                Case 35
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA()
                Case 36
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI()
                Case 37
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA()
                Case 38
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA()
                Case 40
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA()
                Case 41
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA()

                Case 46
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO()
                Case 47
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA()
                Case 48
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA()
                Case 50
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA()
                Case 49
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA()
                Case 51
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA()
                Case 52
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI()
                Case 53
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA()
                Case 54
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA()
                Case 56
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA()
                Case 57
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA()


                ' The material reports use an offset of 8 instead: each DNEVNO index 62–69 has its
                ' PERIOD counterpart at 70–77, so 62 PRODANI_ARTIKLI pairs with 70 and 69 pairs
                ' with 77.
                Case 62
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI()
                Case 63
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE()
                Case 64
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU()
                Case 65
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA()
                Case 66
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
                Case 67
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE()
                Case 68
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA()
                Case 69
                    DoWork_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()

                Case 70
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI()
                Case 71
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE()
                Case 72
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU()
                Case 73
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA()
                Case 74
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
                Case 75
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE()
                Case 76
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA()
                Case 77
                    DoWork_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()


                ' 79 to 91 are standalone report routines without daily/period pairs; 78 has no
                ' Case, and the order here (83 before 82, 88 before 84) does not affect matching.
                Case 79
                    DoWork_IZVJESCE_POREZ_NA_POTROSNJU()

                Case 83
                    DoWork_IZVJESCE_KNJIGA_NORMATIVA()
                Case 82
                    DoWork_IZVJESCE_ARTIKALI_ODREDENE_SIROVINE()

                Case 80
                    DoWork_IZVJESCE_TOP_LISTA_ARTIKALA()
                Case 81
                    DoWork_IZVJESCE_PRODAJA_PO_SATIMA()
                Case 88
                    DoWork_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA()

                Case 84
                    DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO()
                Case 85
                    DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA()
                Case 86
                    DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA()
                Case 87
                    DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA()

                Case 89
                    DoWork_IZVJESCE_MJESECNI_PROMETI()

                Case 90
                    DoWork_IZVJESCE_PROFIT()

                Case 91
                    DoWork_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA()


                ' 42–45 and their PERIOD partners 58–61 are listed separately from the other
                ' financial cases but keep the same +16 pairing, for example 43 NAPOJNICE_KONOBAR
                ' pairs with 59.
                Case 42
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE()
                Case 58
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE()

                Case 43
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR()
                Case 59
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR()

                Case 44
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE()
                Case 60
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE()

                Case 45
                    DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR()
                Case 61
                    DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR()


                ' The PREGLEDI block runs from 200 to 215 with no Case for 207.
                Case 200
                    DoWork_PREGLEDI_SVI_RACUNI()
                Case 201
                    DoWork_PREGLEDI_SVI_RACUNI_ZA_DAN()
                Case 202
                    DoWork_PREGLEDI_POSEBNI_RACUNI()
                Case 203
                    DoWork_PREGLEDI_RACUNI_ZA_TVRTKE()
                Case 204
                    DoWork_PREGLEDI_RACUNI_ZA_KRED_KARTICE()
                Case 205
                    DoWork_PREGLEDI_RACUNI_PO_NACINU_PLACANJA()
                Case 206
                    DoWork_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA()

                Case 208
                    DoWork_PREGLEDI_STORNIRANI_RACUNI()
                Case 209
                    DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO()
                Case 210
                    DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD()
                Case 211
                    DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME()
                Case 212
                    DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI()
                Case 213
                    DoWork_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI()
                Case 214
                    DoWork_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI()
                Case 215
                    DoWork_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI()


                ' In the SKLADISTE block each UPIS index has its PREGLED partner one higher:
                ' 307/308, 309/310, 311/312 and 314/315.
                Case 307
                    DoWork_SKLADISTE_PRIMKE_UPIS()
                Case 311
                    DoWork_SKLADISTE_IZDATNICE_UPIS()
                Case 309
                    DoWork_SKLADISTE_OTPIS_UPIS()

                Case 308
                    DoWork_SKLADISTE_PRIMKE_PREGLED()
                Case 312
                    DoWork_SKLADISTE_IZDATNICE_PREGLED()
                Case 310
                    DoWork_SKLADISTE_OTPIS_PREGLED()

                Case 314
                    DoWork_SKLADISTE_INVENTURA_UPIS()
                Case 315
                    DoWork_SKLADISTE_INVENTURA_PREGLED()

                Case 318
                    DoWork_SKLADISTE_NEUSKLADENE_SIROVINE()

                Case 319
                    DoWork_SKLADISTE_ANALIZA_SKLADISTA()
                Case 320
                    DoWork_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE()
                Case 321
                    DoWork_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA()

                ' 300–303 pair a TRENUTNO routine with a POVIJEST routine one higher, first for
                ' DETALJNO (300/301) and then for OSNOVNO (302/303).
                Case 300
                    DoWork_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO()
                Case 301
                    DoWork_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST()

                Case 302
                    DoWork_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO()
                Case 303
                    DoWork_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST()

                Case 316
                    DoWork_SKLADISTE_KALKULACIJA_ARTIKALA()
                Case 317
                    DoWork_SKLADISTE_KALKULACIJA_ARTIKLA()
                Case 313
                    DoWork_SKLADISTE_NABAVA_UTROSAK_SIROVINE()

                ' 304 and 305 call two different DoWork_SKLADISTE_KARTICA_ routines and are
                ' separate indices, so the caller picks between them by setting 304 or 305.
                Case 304

                    DoWork_SKLADISTE_KARTICA_SIROVINE()
                Case 305

                    DoWork_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF()
                Case 306
                    DoWork_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA()
                Case 322
                    DoWork_SKLADISTE_EKSTERNE_PRIMKE()


                ' The MANAGEMENT block covers 401–435, but 403–405, 407, 408, 424 and 425 are not
                ' listed and would fall through with nothing run.
                Case 412
                    DoWork_MANAGEMENT_KONZUMACIJE_LISTA()
                Case 413
                    DoWork_MANAGEMENT_KONZUMACIJE_NAPLATA()
                Case 414
                    DoWork_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA()
                Case 415
                    DoWork_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA()

                Case 416
                    DoWork_MANAGEMENT_NAPOJNICE_IZDAVANJE()


                Case 409
                    DoWork_MANAGEMENT_E_RACUN_LISTA_BLUEPOS()
                Case 410
                    DoWork_MANAGEMENT_E_RACUN_LISTA_CEKANJE()
                Case 411
                    DoWork_MANAGEMENT_E_RACUN_LISTA_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE()

                ' 417–421 are consecutive DoWork_MANAGEMENT_FISKALIZACIJA_ routines; 418/419 and
                ' 420/421 each pair a NEPOTPISANIH routine with an ODABRANIH or ODABRANE one.
                Case 417
                    DoWork_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA()
                Case 418
                    DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA()
                Case 419
                    DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA()

                Case 420
                    DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA()
                Case 421
                    DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE()

                ' 401, 402 and 406 are the RACUN_UREDIVANJE routines; the remaining cases from 422
                ' to 435 each dispatch to one MANAGEMENT routine.
                Case 401
                    DoWork_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE()
                Case 402
                    DoWork_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA()
                Case 406
                    DoWork_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE()
                Case 422
                    DoWork_MANAGEMENT_DNEVNI_POLOG()
                Case 423
                    DoWork_MANAGEMENT_OTVORENI_STOLOVI()
                Case 426
                    DoWork_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO()
                Case 427
                    DoWork_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD()
                Case 428
                    DoWork_MANAGEMENT_NARUDZBE_LISTA()
                Case 429
                    DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA()
                Case 430
                    DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA()
                Case 431
                    DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL()
                Case 432
                    DoWork_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA()
                Case 433
                    DoWork_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA()
                Case 434
                    DoWork_MANAGEMENT_PONUDE()
                Case 435
                    DoWork_MANAGEMENT_NABAVNI_NALOZI()

                'Servis
                Case 500
                    ' SERVIS indices are 500, 501, 502 and 504, listed out of order; 503 has no
                    ' Case.
                    DoWork_SERVIS_START_TIME_LOG()
                Case 502
                    DoWork_SERVIS_PODESAVANJE_ID_KASE()

                Case 501
                    DoWork_SERVIS_LOG()



                Case 504
                    DoWork_SERVIS_ADMINISTRATORI()


                ' 600 is the only index above the SERVIS block and maps to a single routine.
                Case 600
                    DoWork_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY()

            End Select

        Catch ex As Exception
            ' The log entry holds the fixed prefix "90124", a line break and the full ex.ToString
            ' text with type and stack trace, while only the shorter ex.Message can go into the
            ' error string below.
            mod_log_ErrorFileWrite("90124" & vbNewLine & ex.ToString)
            ' A message a routine stored before throwing takes precedence: if a job sets
            ' Current_BW_Error_String to "X" and then throws, "X" is kept and the exception's own
            ' message only reaches the log file.
            If Current_BW_Error_String = "" Then Current_BW_Error_String = ex.Message

        End Try
    End Sub


End Class
