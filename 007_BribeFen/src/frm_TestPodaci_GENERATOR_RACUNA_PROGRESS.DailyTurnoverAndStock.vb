' Generates test data one day at a time on a background worker. One method inserts a day's
' receipts until their running total passes a turnover target drawn for that day. The other
' inserts the day's warehouse documents: ZPC, primka, izdatnica and inventura. Both write into the
' shared oRes object and push it through bw_main.ReportProgress at the start, after each inserted
' record and at the end, with MAIN_Flag_IS_RACUN_OR_DOCUMENT marking receipt or document reports.
' The receipt method advances RACUNI_period_count_TrenutniDan, and the warehouse method tests that
' counter with Mod offsets to pick the days on which ZPC, izdatnica and inventura are made.
Imports System.ComponentModel
Imports System.Threading

Partial Public Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    Inherits Form

    ' Polja za dohvat globalnih vrijednosti settings-a

    ' Javna objekt klasa za rezultate koje se prenosi roditelju

#Region "main task do work"

    ''' <summary>
    ''' Builds and inserts one day's receipts, each one fully populated, until their running total
    ''' exceeds the target drawn for inDate. Daily counters in oRes are reset on each call, while
    ''' the period counters keep accumulating across calls.
    ''' </summary>
    Private Sub bw_main_DoWork_DNEVNI_PROMET(inDate As Date)
        ' *******************************************************************************************************
        ' Temeljna metoda za potpunu izradu dnevnog prometa
        ' *******************************************************************************************************
        '
        '       - preduvjet je da je vec kreiran objekt settings-a (prema trenutnom kontektu)
        '       - ako je generator za dokumentaciju onda se u ovoj metodi ne ubacuje jer to ne spada u PROMET
        '
        Dim oDB As New cls_db(var_Pub_DB_Settings)

        ' Inicijalizacija brojača za trenutni dan
        oRes.MAIN_CurrentDay_String = inDate.ToString("dd.MM.yyyy")
        ' Reassigned from the settings on every call; only TrenutniDan, advanced just below,
        ' carries state from one call to the next.
        oRes.RACUNI_period_count_BrojDana = Me.CurrentGenerRacSettings_Obj.Calc_BrojDana

        ' Povećaj dane i postavi trenutni datum
        oRes.RACUNI_period_count_TrenutniDan += 1
        ' inDate is kept as the day's base value, and each receipt starts with it as Racun_Vrijeme
        ' and Racun_Dan. The increment just above runs before the negative-target check, so a
        ' skipped day still advances TrenutniDan, which bw_main_DoWork_SKLADISTE reads for its Mod
        ' offsets.
        oRes.RACUNI_dnev_count_BrojDana = inDate

        ' Ukupni promet za trenutni dan
        '-- varijanta sa random dnevnim prometom
        oRes.RACUNI_dnev_OcekivaniPromet = Api_Function_REST_Get_Random_Promet_Value(CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet, CurrentGenerRacSettings_Obj.MaxOdstupanje)

        ' The negative check below reads OcekivaniPromet, the loop target. GeneriraniPromet
        ' comes from a separate random call.
        oRes.RACUNI_dnev_GeneriraniPromet = Api_Function_REST_Get_Random_Promet_Value(CurrentGenerRacSettings_Obj.Calc_ProsjecniDnevniPromet, CurrentGenerRacSettings_Obj.MaxOdstupanje)

        ' Provjera da li je maks. očekivani promet manji od 0, što bi značilo da promet već postoji
        If oRes.RACUNI_dnev_OcekivaniPromet < 0 Then
            ' Generiraj poruku za manji promet
            ' ******************************************************************************************************************
            '                    OBAVIJEST - PRESKAČEMO generiranje računa
            ' ******************************************************************************************************************

            Dim sPoruka As String = ""
            ' The notice goes to the receipt channel only; the other two messages are cleared and
            ' the flag is set to True. The daily count fields still hold the previous day's values
            ' on this path, because they are reset only after this check.
            sPoruka = "--------------------------------------------------------------------------" & vbCrLf
            sPoruka = sPoruka & "----------  Nadnevak: " & inDate.ToString("dd.MM.yyyy") & vbCrLf
            sPoruka += "----------  Za trenutni nadnevak nije potrebno dodavati račune " & vbCrLf
            sPoruka += "----------  jer je očekivani promet manji od 0 (promet već postoji u sistemu) " & vbCrLf
            sPoruka += "--------------------------------------------------------------------------" & vbCrLf
            oRes.RACUNI_ProgressMessage = sPoruka
            oRes.MAIN_ProgressMessage = ""
            oRes.DOCUMENT_ProgressMessage = ""
            oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = True
            ' Returning here inserts nothing for the day and leaves the period counters unchanged.
            bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))
            Return
        End If

        ' Inicijalizacija dnevnih brojača prije petlje
        oRes.RACUNI_dnev_count_UkupanBrojRacuna = 0
        ' These two fields drive the exit test at the bottom of the loop and the time share passed
        ' to Api_Function_RACUN_Get_Racun_Vrijeme, so they must be zeroed before the first
        ' receipt.
        oRes.RACUNI_dnev_count_UkupnaFinVrijednost = 0.0

        ' Resetiraj ProgressMessage na početku petlje
        oRes.RACUNI_ProgressMessage = ""
        oRes.MAIN_ProgressMessage = ""
        oRes.DOCUMENT_ProgressMessage = ""
        oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = True
        ' Reports the cleared state once before the first receipt, so the day's first report
        ' carries empty messages.
        bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))

        ' Glavna petlja za generiranje računa ( jedan dan ukljucuje jedno ili vise racuna (ovisno o definirancima))
        Do
            ' Inicijalizacija objekta računa
            Dim oRacun = New cls_temp_racun()
            ' Racun_Vrijeme is replaced further down by a drawn time once the receipt has items,
            ' and Racun_Dan is reassigned the same base date there.
            oRacun.Racun_Vrijeme = oRes.RACUNI_dnev_count_BrojDana
            oRacun.Racun_Dan = oRes.RACUNI_dnev_count_BrojDana

            ' Nacin placanja
            Dim oNP As cls_temp_get_result
            ' Use_NaciniPlacanja chooses between a drawn payment method and the default one. The
            ' result's Result_SubID becomes Placanje_MainCategory_ID, which later selects the
            ' branches for values 1, 3 and 7 and the fiscal payment code.
            If CurrentGenerRacSettings_Obj.Use_NaciniPlacanja = True Then
                oNP = mod_main_object_Get_NACIN_PLACANJA()
            Else
                oNP = mod_main_object_Get_NACIN_PLACANJA_DEFAULT()
            End If
            oRacun.Placanje_ID = oNP.ResultID
            oRacun.Placanje_Name = oNP.ResultName
            oRacun.Placanje_MainCategory_ID = oNP.Result_SubID


            ' *********************************
            '              Djelatnici
            ' *********************************
            If CurrentGenerRacSettings_Obj.Use_Djelatnici = True Then
                ' Without employees, Djelatnik_ID is -1 with an empty name. The same -1/empty pair
                ' marks unused kasa, company, orderer and payment slots below.
                Dim oDjelatnik As cls_temp_get_result = mod_main_object_Get_DJELATNIK()
                oRacun.Djelatnik_ID = oDjelatnik.ResultID
                oRacun.Djelatnik_Name = oDjelatnik.ResultName
            Else
                oRacun.Djelatnik_ID = -1
                oRacun.Djelatnik_Name = ""
            End If

            ' *********************************
            '              Kase
            ' *********************************
            If CurrentGenerRacSettings_Obj.Use_Kase = True Then
                ' Kasa_Name feeds the receipt Sufix and fis_ozn_nap_uredaja below, so with kase
                ' off both carry an empty device name.
                Dim oKasa As cls_temp_get_result = mod_main_object_Get_KASA()
                oRacun.Kasa_ID = oKasa.ResultID
                oRacun.Kasa_Name = oKasa.ResultName
            Else
                oRacun.Kasa_ID = -1
                oRacun.Kasa_Name = ""
            End If

            ' *********************************
            '         Tvrtka i narucitelj
            ' *********************************
            ' Tvrtka se puni u random 20% slučajeva
            Dim iRnd1 As Integer = RandomClass.Next(0, 100)
            ' Only draws below 20 attach a company here. Tvrtka_ID also decides, after the insert,
            ' whether a PONUDA is built from the receipt.
            If iRnd1 < 20 Then
                Dim oTvrtka As cls_temp_get_result = mod_main_object_Get_TVRTKA()
                oRacun.Tvrtka_ID = oTvrtka.ResultID
                oRacun.Tvrtka_Name = oTvrtka.ResultName
                oRacun.Tvrtka_OIB = oTvrtka.ResultSubName
            Else
                oRacun.Tvrtka_ID = -1
                oRacun.Tvrtka_Name = ""
                oRacun.Tvrtka_OIB = ""
            End If

            ' Narucitelj se puni u random slučajevima
            Dim iRnd2 As Integer = RandomClass.Next(0, 100)
            ' Only draws above 80 pick an orderer, and only when Use_Narucitelj is on. The orderer
            ' lookup is passed Tvrtka_ID, which is -1 when no company was drawn. With a draw above
            ' 80 and orderers off, the Narucitelj fields are not assigned and stay as the new
            ' receipt holds them.
            If iRnd2 > 80 Then
                If CurrentGenerRacSettings_Obj.Use_Narucitelj = True Then
                    Dim oNarucitelj As cls_temp_get_result = mod_main_object_Get_OSOBA(oRacun.Tvrtka_ID)
                    oRacun.Narucitelj_ID = oNarucitelj.ResultID
                    oRacun.Narucitelj_Name = oNarucitelj.ResultName
                End If
            Else
                oRacun.Narucitelj_ID = -1
                oRacun.Narucitelj_Name = ""
            End If

            ' ---------- napomena
            oRacun.Napomena = ""
            ' ---------- datum dospijeca
            oRacun.DatumDospijeca = Nothing
            ' ----------- broj kartice
            If oRacun.Placanje_MainCategory_ID = 1 Then
                ' Card number and holder are filled only for Placanje_MainCategory_ID 1; every
                ' other category gets empty strings.
                oRacun.Kartica_Broj = mod_public_GetBrojkartice_CustomValue()
                oRacun.Kartica_Korisnik = mod_public_GetKorisnikKartice_CustomValue()
            Else
                oRacun.Kartica_Broj = ""
                oRacun.Kartica_Korisnik = ""
            End If

            ' *********************************************************************************
            '    ** Stavke računa preko generator filter objekt lista
            oRacun.StavkeRacunaDTable = CurrentGenerRacSettings_Obj.GetArticleList()
            ' GetArticleList supplies this receipt's item table. A table without rows is handled
            ' by the Rows.Count test further down, which skips inserting the receipt.
            oRacun.StavkeRacunaDView = oRacun.StavkeRacunaDTable.DefaultView ' neprocesurana verzija

            ' Items are recalculated before the header totals. Total_Ukupno and Total_PDV are read
            ' only after both calls: by the split payment, the tip, the VAT flag and the day's
            ' running total.
            oRacun.Recalculate_STAVKE()
            ' Recalculate Header values
            oRacun.Recalculate_TOTALS()
            ' Example: premises "PP1" and kasa "K2" give "-PP1-K2"; with kase off Kasa_Name is
            ' empty and the result is "-PP1-".
            oRacun.Sufix = "-" + CurrentGenerRacSettings_Obj.NazivPoslovnogProstora + "-" + oRacun.Kasa_Name

            ' ------------- Specifika za npID = 7
            If oRacun.Placanje_MainCategory_ID = 7 Then
                ' For category 7 the total is spread over the rows returned for it, and these rows
                ' are copied in order into slots 1 to 3. Only two- or three-row results are
                ' copied. Any other row count leaves the np fields as the new receipt holds them,
                ' and two rows leave slot 3 untouched.
                Dim ds_Placanje As DataTable = mod_main_object_Get_NACINI_PLACANJA_TOTAL(oRacun.Total_Ukupno)
                Dim res As Integer = ds_Placanje.Rows.Count
                Select Case res
                    Case 2
                        oRacun.np_1_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(0)("Placanje_ID"))
                        oRacun.np_1_Name = mod_convert_data_DB_To_APP_Get_TEXT(ds_Placanje.Rows(0)("Placanje_Name"))
                        oRacun.np_1_TOTAL = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(0)("Placanje_Total"))
                        oRacun.np_2_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(1)("Placanje_ID"))
                        oRacun.np_2_Name = mod_convert_data_DB_To_APP_Get_TEXT(ds_Placanje.Rows(1)("Placanje_Name"))
                        oRacun.np_2_TOTAL = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(1)("Placanje_Total"))
                    Case 3
                        oRacun.np_1_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(0)("Placanje_ID"))
                        oRacun.np_1_Name = mod_convert_data_DB_To_APP_Get_TEXT(ds_Placanje.Rows(0)("Placanje_Name"))
                        oRacun.np_1_TOTAL = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(0)("Placanje_Total"))

                        oRacun.np_2_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(1)("Placanje_ID"))
                        oRacun.np_2_Name = mod_convert_data_DB_To_APP_Get_TEXT(ds_Placanje.Rows(1)("Placanje_Name"))
                        oRacun.np_2_TOTAL = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(1)("Placanje_Total"))

                        oRacun.np_3_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(2)("Placanje_ID"))
                        oRacun.np_3_Name = mod_convert_data_DB_To_APP_Get_TEXT(ds_Placanje.Rows(2)("Placanje_Name"))
                        oRacun.np_3_TOTAL = mod_convert_data_DB_To_APP_Get_INTEGER(ds_Placanje.Rows(2)("Placanje_Total"))
                End Select
            Else
                ' A single payment method takes the whole total in slot 1; slots 2 and 3 are
                ' marked unused with -1, an empty name and 0.0.
                oRacun.np_1_ID = oRacun.Placanje_ID
                oRacun.np_1_Name = oRacun.Placanje_Name
                oRacun.np_1_TOTAL = oRacun.Total_Ukupno


                oRacun.np_2_ID = -1
                oRacun.np_2_Name = ""
                oRacun.np_2_TOTAL = 0.0
                oRacun.np_3_ID = -1
                oRacun.np_3_Name = ""
                oRacun.np_3_TOTAL = 0.0
            End If

            ' ------------- tvrtka
            If oRacun.Placanje_MainCategory_ID = 3 Then
                ' ako je placanje na tvrtku, dohvatimo to
                Dim oTvrtka As cls_temp_get_result = mod_main_object_Get_TVRTKA()
                ' Category 3 always fetches a company, replacing whatever the random draw above
                ' chose. When its ID is not -1, a PONUDA follows the insert.
                oRacun.Tvrtka_ID = oTvrtka.ResultID
                oRacun.Tvrtka_Name = oTvrtka.ResultName
                oRacun.Tvrtka_OIB = oTvrtka.ResultSubName
            End If

            ' FISKALIZACIJA
            Dim iFiskType As Enum_TIP_FISKALIZACIJE
            ' The fiscal type is computed from the receipt after payment, kasa and totals are set.
            ' It then selects which identifier set is filled below.
            iFiskType = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(oRacun)
            oRacun.Fisk_Type = iFiskType
            oRacun.fis_ozn_pos_pros = CurrentGenerRacSettings_Obj.NazivPoslovnogProstora
            oRacun.fis_ozn_nap_uredaja = oRacun.Kasa_Name

            ' FISKALIZACIJA_1 gets a random fis_zastitni_kod, a UUID and a JIR with empty Fisk2
            ' fields. FISKALIZACIJA_2 gets a Fisk2_ID and a fixed intermediary name with the
            ' first-type fields empty. Any other type leaves all five empty.
            If iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                oRacun.fis_zastitni_kod = Api_Function_RACUN_Get_Random_ZKI()
                oRacun.fis_uuid = Api_Function_RACUN_Get_Random_UUID()
                oRacun.fis_jir = Api_Function_RACUN_Get_DEMO_JIR()
                oRacun.Fisk2_ID = ""
                oRacun.Fisk2_POSREDNIK = ""
            ElseIf iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_2 Then
                oRacun.fis_zastitni_kod = ""
                oRacun.fis_uuid = ""
                oRacun.fis_jir = ""
                oRacun.Fisk2_ID = GetRandom_Fisk2ID()
                oRacun.Fisk2_POSREDNIK = "E-POSLOVANJE"
            Else
                oRacun.fis_zastitni_kod = ""
                oRacun.fis_uuid = ""
                oRacun.fis_jir = ""
                oRacun.Fisk2_ID = ""
                oRacun.Fisk2_POSREDNIK = ""
            End If
            ' Every generated receipt gets an empty storno sign and source id -1, whatever its
            ' fiscal type.
            oRacun.fis_storno_sign = ""
            oRacun.fis_racun_source_id = -1

            If iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                ' Only FISKALIZACIJA_1 receipts get a fiscal payment code, mapped from the payment
                ' main category.
                oRacun.fis_np = Api_Function_RACUN_Get_Fiskalizacija_NacinPlacanja(oRacun.Placanje_MainCategory_ID)
            Else
                oRacun.fis_np = ""
            End If

            If iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                ' Send and processing times exist only with a JIR. They are set further down,
                ' once Racun_Vrijeme holds the receipt's own time.
                If oRacun.fis_jir <> "" Then
                    ' Only the late-delivery flag is drawn here. Without a JIR, or outside
                    ' FISKALIZACIJA_1, the flag is False and both times are Nothing.
                    oRacun.fis_naknadna_dostava = Api_Function_RACUN_Is_NaknadnaDostava()
                Else
                    oRacun.fis_naknadna_dostava = False
                    oRacun.fis_vrijeme_slanja = Nothing
                    oRacun.fis_vrijeme_obrade = Nothing
                End If
            Else
                oRacun.fis_naknadna_dostava = False
                oRacun.fis_vrijeme_slanja = Nothing
                oRacun.fis_vrijeme_obrade = Nothing
            End If
            ' ***************************************************************************************************
            ' Napojnica - treba je generirati u ovom okruženju	            - unos T_RN_FISK_NAPOJNICA
            ' ***************************************************************************************************


            If oRacun.StavkeRacunaDTable.Rows.Count <> 0 Then
                ' fiskalizacija 1 - generiranje brojeva
                If iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                    ' The paragon number is the prefix followed by ParagonRacunCounter. For
                    ' example, prefix "P-" and counter 12 give "P-12" and move the counter to 13.
                    ' The counter is not local, so numbering continues across receipts and days.
                    ' An empty prefix leaves the number empty and the counter unchanged.
                    oRacun.fis_paragon_broj = Api_Function_RACUN_Get_ParagonPrefix()

                    If Not oRacun.fis_paragon_broj = "" Then
                        oRacun.fis_paragon_broj = oRacun.fis_paragon_broj + ParagonRacunCounter.ToString()
                        ParagonRacunCounter += 1
                    End If
                Else
                    oRacun.fis_paragon_broj = ""
                End If


                ' Racun_Dan gets the same base date it was given when the receipt was created.
                oRacun.Racun_Dan = oRes.RACUNI_dnev_count_BrojDana

                Dim iSkipRNDPercentageValue As Double
                If Not oRes.RACUNI_dnev_OcekivaniPromet = 0 Then
                    ' This is the share of the day's target that would be reached with this
                    ' receipt included. For example, 600 already generated plus a receipt of 150
                    ' against a target of 1000 gives 0.75. A target of exactly 0 uses 0, avoiding
                    ' an infinite or NaN share from Double division. A negative target cannot
                    ' reach this point because of the early return.
                    iSkipRNDPercentageValue = (oRes.RACUNI_dnev_count_UkupnaFinVrijednost + oRacun.Total_Ukupno) / oRes.RACUNI_dnev_OcekivaniPromet
                Else
                    iSkipRNDPercentageValue = 0
                End If
                ' The share and the day's base date are passed to draw this receipt's time. The
                ' fiscal send time and the tip send time below are both derived from
                ' Racun_Vrijeme, so this call must come first.
                oRacun.Racun_Vrijeme = Api_Function_RACUN_Get_Racun_Vrijeme(oRes.RACUNI_dnev_count_BrojDana, iSkipRNDPercentageValue)
                ' With a JIR, sending is at the receipt time and processing one second later.
                If oRacun.fis_jir <> "" Then
                    ' Example: a receipt at 10:15:00 gives send 10:15:00 and processing 10:15:01.
                    oRacun.fis_vrijeme_slanja = oRacun.Racun_Vrijeme
                    oRacun.fis_vrijeme_obrade = oRacun.Racun_Vrijeme.AddSeconds(1)
                End If

                ' Izracun Napojnice
                If iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                    ' The tip amount is derived from the receipt total, and only for
                    ' FISKALIZACIJA_1. A zero amount takes the else branch, which blanks every tip
                    ' field with the same -1/empty/False markers used for other fiscal types.
                    oRacun.rz_fis_nap_iznos = Get_NAPOJNICA_DEMO(oRacun.Total_Ukupno)

                    If Not (oRacun.rz_fis_nap_iznos = 0) Then
                        Dim oNapojnicaPlacanje As cls_temp_get_result = Get_NAPOJNICA_Placanje(oRacun)

                        oRacun.rz_fis_nap_uuid = Api_Function_RACUN_Get_Random_UUID()
                        ' The tip's send time is 20 minutes after the receipt, so 10:15:00 gives
                        ' 10:35:00. Its processing time is then derived from that send time.
                        oRacun.rz_fis_nap_vrijeme_slanja = oRacun.Racun_Vrijeme.AddMinutes(20)
                        oRacun.rz_fis_nap_pl_id_fk = oNapojnicaPlacanje.ResultID
                        oRacun.rz_fis_nap_pl_Name = oNapojnicaPlacanje.ResultName
                        oRacun.rz_fis_nap_pl_MainCategory_ID = oNapojnicaPlacanje.Result_SubID
                        ' The tip's payment main category is mapped to a fiscal payment code the
                        ' same way as the receipt's own payment above.
                        oRacun.rz_fis_nap_np = Api_Function_RACUN_Get_Fiskalizacija_NacinPlacanja(oRacun.rz_fis_nap_pl_MainCategory_ID)
                        oRacun.rz_fis_nap_fiskalizirano = Get_NAPOJNICA_FISKALIZIRANO()
                        oRacun.rz_fis_nap_naknadna_dostava = Get_NAPOJNICA_NAKNADNA_DOSTAVA()
                        oRacun.rz_fis_nap_vrijeme_obrade = Get_NAPOJNICA_VRIJEME_OBRADE(oRacun.rz_fis_nap_vrijeme_slanja)
                    Else
                        oRacun.rz_fis_nap_uuid = ""
                        oRacun.rz_fis_nap_vrijeme_slanja = Nothing
                        oRacun.rz_fis_nap_vrijeme_obrade = Nothing
                        oRacun.rz_fis_nap_pl_id_fk = -1
                        oRacun.rz_fis_nap_pl_Name = ""
                        oRacun.rz_fis_nap_np = ""
                        oRacun.rz_fis_nap_pl_MainCategory_ID = -1
                        oRacun.rz_fis_nap_fiskalizirano = False
                        oRacun.rz_fis_nap_naknadna_dostava = False
                    End If

                Else
                    oRacun.rz_fis_nap_iznos = 0
                    oRacun.rz_fis_nap_uuid = ""
                    oRacun.rz_fis_nap_vrijeme_slanja = Nothing
                    oRacun.rz_fis_nap_vrijeme_obrade = Nothing
                    oRacun.rz_fis_nap_pl_id_fk = -1
                    oRacun.rz_fis_nap_pl_Name = ""
                    oRacun.rz_fis_nap_np = ""
                    oRacun.rz_fis_nap_pl_MainCategory_ID = -1
                    oRacun.rz_fis_nap_fiskalizirano = False
                    oRacun.rz_fis_nap_naknadna_dostava = False

                End If

                If iFiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                    ' A tip not marked fiscalised loses its UUID, times and flags but keeps its
                    ' amount and payment fields. For a zero tip this repeats blanking that is
                    ' already done.
                    If Not (oRacun.rz_fis_nap_fiskalizirano = True) Then
                        oRacun.rz_fis_nap_uuid = ""
                        oRacun.rz_fis_nap_vrijeme_slanja = Nothing
                        oRacun.rz_fis_nap_vrijeme_obrade = Nothing
                        oRacun.rz_fis_nap_fiskalizirano = False
                        oRacun.rz_fis_nap_naknadna_dostava = False
                    End If
                End If

                ' Provjera sustava
                If Not (oRacun.Total_PDV = 0) Then
                    ' u_Sustavu_PDVa follows Total_PDV: any non-zero VAT total, negative included,
                    ' sets it to True.
                    oRacun.u_Sustavu_PDVa = True
                Else
                    oRacun.u_Sustavu_PDVa = False
                End If

                ' The insert returns the receipt object used from here on. BrojFull in the
                ' progress text and Total_Ukupno in the counters are read from that returned
                ' object.
                oRacun = oDB.DBase_Insert_RACUN_ALL(oRacun)

                ' ========================================================================================
                '                  KUPCI (PONUDA)
                ' ========================================================================================
                If oRacun.Tvrtka_ID <> -1 Then
                    ' A PONUDA is built from the inserted receipt whenever it carries a company,
                    ' whether that company came from the random draw or from payment category 3.
                    Dim oPonuda As cls_man_PONUDA_Item = mod_object_to_object_Get_PONUDA_From_RACUN(oRacun)
                    oPonuda = oDB.Management_Insert_PONUDA(oPonuda)
                End If

                ' Ažuriranje brojača dnevnog i ukupnog prometa
                oRes.RACUNI_dnev_count_UkupanBrojRacuna += 1
                ' Daily and period counters grow by the same receipt. The daily ones were reset
                ' before the loop, while the period ones are not reset anywhere in this method.
                oRes.RACUNI_dnev_count_UkupnaFinVrijednost += oRacun.Total_Ukupno

                ' Ažuriranje tekućeg perioda
                oRes.RACUNI_period_count_UkupanBrojRacuna += 1
                oRes.RACUNI_period_count_UkupnaFinVrijednost += oRacun.Total_Ukupno

                ' Example: BrojFull "15" and total 1234.5 give "15 (1,234.50)". Group and decimal
                ' separators follow the current culture.
                oRes.RACUNI_dnev_CurrentItem = (oRacun.BrojFull + " (" & oRacun.Total_Ukupno.ToString("####,##0.00")) + ")"
                ' Send progress text
                oRes.RACUNI_ProgressMessage = oRacun.Get_RacunDebugDescriptionString_SHORT()
                oRes.MAIN_ProgressMessage = ""
                oRes.DOCUMENT_ProgressMessage = ""
                oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = True
                bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))
            Else
                ' A receipt can come out empty by chance; the day ends only when no article list
                ' holds an article.
                With CurrentGenerRacSettings_Obj
                    ' If any list still has entries, another receipt is tried with the day's total
                    ' unchanged. If none has, the loop ends, because empty receipts never raise
                    ' the total and the target test below could not be met.
                    If .ListaArtikalaDView_1.Count + .ListaArtikalaDView_2.Count + .ListaArtikalaDView_3.Count + _
                       .ListaArtikalaDView_4.Count + .ListaArtikalaDView_5.Count + .ListaArtikalaDView_6.Count = 0 Then Exit Do
                End With
            End If


            ' Provjera dostizanja ciljanog dnevnog prometa
            If oRes.RACUNI_dnev_count_UkupnaFinVrijednost > oRes.RACUNI_dnev_OcekivaniPromet Then
                ' The target must be strictly exceeded, so the last receipt usually overshoots it.
                ' Example: target 1000 with totals 400, 350 and 300 exits after the third receipt
                ' at 1050. A target of 0 exits after the first receipt with a positive total.
                Exit Do
            End If

            ' provjera da li je prekinuto - visestruka BREAK kontrola
            If UserAbortFlag = True Then
                ' Abort is checked once per receipt, after that receipt has been inserted and
                ' reported; the final clearing report below still runs.
                Exit Do
            End If

            ' Pauza prema konfiguraciji
            Thread.Sleep(ThreadWait_MiliSec)
        Loop

        ' Čišćenje poruka nakon izlaska iz petlje
        oRes.RACUNI_ProgressMessage = ""
        ' Clears all messages and reports once more with the flag True, whether the loop ended on
        ' the target, on empty article lists or on abort. The daily counters keep their final
        ' values in oRes.
        oRes.MAIN_ProgressMessage = ""
        oRes.DOCUMENT_ProgressMessage = ""
        oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = True
        bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))
    End Sub

    ''' <summary>
    ''' Inserts the warehouse documents for one day. A ZPC and an izdatnica and inventura are made
    ''' on days picked by their own offsets, and a primka is attempted every day when enabled. Each
    ''' document is inserted only when its generated table has rows, and each insert raises its own
    ''' DOCUMENT_Counter_Sub_ counter and reports a one-line summary. Days are picked from
    ''' RACUNI_period_count_TrenutniDan, which this method reads but never changes.
    ''' </summary>
    Private Sub bw_main_DoWork_SKLADISTE(in_date As Date)
        ' ****************************************************************************    
        '   Temeljna metoda za izradu skladisnih dokumenata za jedan dan
        ' ****************************************************************************
        '
        '       - preduvjet je da je vec kreiran objekt settings-a (prema trenutnom kontektu)
        '       - ako je generator za dokumentaciju onda se u ovoj metodi NE VODE bilo kakvi dnevni posebni elementi
        '

        ' *************************************
        '        ** Inicijalizacija
        ' *************************************
        bw_main.WorkerReportsProgress = True
        ' WorkerReportsProgress is set just above because BackgroundWorker.ReportProgress throws
        ' InvalidOperationException when it is False. The flag value False marks every report from
        ' this method as a document report.
        oRes.MAIN_CurrentDay_String = in_date.ToString("dd.MM.yyyy")

        oRes.RACUNI_ProgressMessage = ""
        oRes.MAIN_ProgressMessage = ""
        oRes.DOCUMENT_ProgressMessage = ""
        oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False
        oRes.DOCUMENT_Curent_Item = ""
        oRes.DOCUMENT_ProgressMessage = ""
        oRes.DOCUMENT_ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))

        ' Counter_MAX is the period's day count. Counter_Curent is reset to 0 and raised to 1 on
        ' each call, so after every call it reads 1 rather than the day number.
        oRes.DOCUMENT_Counter_MAX = CurrentGenerRacSettings_Obj.Calc_BrojDana
        oRes.DOCUMENT_Counter_Curent = 0
        oRes.DOCUMENT_ErrorString = ""
        oRes.DOCUMENT_ProgressMessage = ""
        oRes.DOCUMENT_SubDescription = ""

        oRes.DOCUMENT_Counter_Curent += 1
        oRes.DOCUMENT_Curent_Item = in_date.ToString("dd.MM.yyyy")


        ' *******************************************************************************************
        '  ZPC - oRes.RACUNI_period_count_TrenutniDan trcei od 1 
        ' *******************************************************************************************
        If CurrentGenerRacSettings_Obj.Use_ZPC = -1 Then
            ' Example: Offset_ZPC 7 gives a ZPC on days 7, 14 and 21 of the period; day 1 Mod 7 is
            ' 1, so no ZPC is made then.
            If oRes.RACUNI_period_count_TrenutniDan Mod CurrentGenerRacSettings_Obj.Offset_ZPC = 0 Then
                ' *******************************************************************************************
                '          ZPC INSERT CODE 
                ' *******************************************************************************************
                Dim ZPC_Resutl_Object = Api_Function_MAIN_Get_Main_Object_ZPC(in_date)

                ' With an empty result table, nothing is inserted, counted or applied to articles
                ' for the day.
                If Not ZPC_Resutl_Object.Result_DTable.Rows.Count = 0 Then

                    ' ****************************************************************
                    ' Uvedemo broj
                    ' ****************************************************************
                    Dim temp_broj_math_Obje As cls_sklad_ZPC_Item = DBobj.DBase_Skladiste_Get_ZPC_INIT()
                    ' The document number is taken from the INIT object before insertion, and the
                    ' summary line shows that same number. The insert's returned object replaces
                    ' the local one and supplies NadnevakVrijeme and the total.
                    ZPC_Resutl_Object.Broj = temp_broj_math_Obje.Broj


                    ' ****************************************************************
                    ' insert
                    ' ****************************************************************
                    ZPC_Resutl_Object = DBobj.DBase_Skladiste_Insert_ZPC(ZPC_Resutl_Object)
                    oRes.DOCUMENT_Counter_Sub_ZPC += 1
                    Dim txt As String
                    ' ****************************************************************
                    ' preview text
                    ' ****************************************************************
                    txt = ""
                    txt += "************   "
                    txt += "ZPC DOKUMENT   "
                    txt += "Broj: " & temp_broj_math_Obje.Broj & "    "
                    txt += "Nadnevak: " & ZPC_Resutl_Object.NadnevakVrijeme.ToString("dd.MM.yyyy") & "    "
                    txt += "Ukupno: " & ZPC_Resutl_Object.Count_Zaduzenje_UKUPNO.ToString("####,##0.00")
                    '************   ZPC DOKUMENT   Broj: 1    Nadnevak: 04.02.2015    Ukupno: 12.00
                    oRes.DOCUMENT_ProgressMessage = txt
                    oRes.RACUNI_ProgressMessage = ""
                    oRes.MAIN_ProgressMessage = ""
                    oRes.DOCUMENT_SubDescription = ""
                    oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False
                    bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))

                    ' ****************************************************************
                    ' UPDATE ARTIKAL
                    ' ****************************************************************
                    Dim iArtId_INT As Integer
                    Dim iPDV_INT As Integer
                    Dim dMPC_DOUBLE, dVPC_DOUBLE As Double
                    ' Each row's new VPC, VAT id and MPC are written to the article in the
                    ' database and applied to the settings object, keeping its article prices in
                    ' step with the database.
                    For Each nRow As DataRow In ZPC_Resutl_Object.Result_DTable.Rows

                        ' -----------------------
                        '   VPC,PDV,MPC
                        ' ----------------------
                        iArtId_INT = mod_convert_data_DB_To_APP_Get_INTEGER(nRow("pcs_ar_id_fk"))
                        dVPC_DOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(nRow("pcs_ar_new_price_vpc"))
                        iPDV_INT = mod_convert_data_DB_To_APP_Get_INTEGER(nRow("pcs_ar_new_pdv_id"))
                        dMPC_DOUBLE = mod_convert_data_DB_To_APP_Get_DOUBLE(nRow("pcs_ar_new_price_mpc"))

                        ' update artikal
                        DBobj.DBase_Update_ARTIKAL_CIJENA(iArtId_INT, iPDV_INT, dVPC_DOUBLE, dMPC_DOUBLE)
                        CurrentGenerRacSettings_Obj.Update_Artikal_Cijena_Because_ZPC(iArtId_INT, dVPC_DOUBLE, iPDV_INT, dMPC_DOUBLE)

                    Next
                End If


            End If
        End If

        ' ********************************************************************************************
        '       Create Primka documenata
        ' ********************************************************************************************

        ' *****************
        '     PRIMKA
        ' *****************

        If CurrentGenerRacSettings_Obj.Use_PRIMKE = True Then
            ' Primka depends only on Use_PRIMKE, with no day offset. Documents are timed 60
            ' seconds after in_date for primka, 2 minutes for izdatnica and 3 minutes for
            ' inventura, so a midnight in_date gives 00:01, 00:02 and 00:03.
            Dim temp_obj_1 As cls_sklad_primka = Api_Function_MAIN_Get_Main_Object_PRIMKA(in_date.AddSeconds(60))
            If temp_obj_1.ArtikliList_DTable.Rows.Count <> 0 Then
                Dim temp_broj_math_Obje As cls_sklad_primka = DBobj.DBase_Skladiste_Get_PRIMKA_INIT()
                ' Primka takes RedniBrojUSistemu from its INIT object, where the other documents
                ' take Broj. The summary shows Broj of the inserted object.
                temp_obj_1.RedniBrojUSistemu = temp_broj_math_Obje.RedniBrojUSistemu
                temp_obj_1 = DBobj.DBase_Skladiste_Insert_PRIMKA(temp_obj_1)
                oRes.DOCUMENT_Counter_Sub_PRIMKE += 1
                ' preview text
                Dim txt As String
                txt = ""
                txt += "************   "
                txt += "PRIMKA   "
                txt += "Broj: " & temp_obj_1.Broj & "    "
                txt += "Nadnevak: " & temp_obj_1.Time_Knjizenja.ToString("dd.MM.yyyy") & "    "
                txt += "Dobavljač ID: " & temp_obj_1.Dobavljac.ID & "    "
                txt += "Ukupno: " & temp_obj_1.Iznos_Total.ToString("####,##0.00")
                oRes.DOCUMENT_ProgressMessage = txt
                oRes.RACUNI_ProgressMessage = ""
                oRes.MAIN_ProgressMessage = ""
                oRes.DOCUMENT_SubDescription = ""
                oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False
                bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))
            End If
        End If
        ' ********************************************************************************************
        '      END PRIMKA
        ' ********************************************************************************************

        ' ********************************************************************************************
        '       Create Izdatnica documenata
        ' ********************************************************************************************

        If CurrentGenerRacSettings_Obj.Use_IZDATNICA = True Then
            ' Example: Offset_IZDATNICA 3 gives izdatnice on days 3, 6 and 9. Numbering and
            ' reporting follow the same INIT-then-insert order as ZPC.
            If oRes.RACUNI_period_count_TrenutniDan Mod CurrentGenerRacSettings_Obj.Offset_IZDATNICA = 0 Then

                Dim temp_obj_1 As cls_sklad_izdatnica = Api_Function_MAIN_Get_Main_Object_IZDATNICA(in_date.AddSeconds(2 * 60))
                If temp_obj_1.Result_DTable.Rows.Count <> 0 Then
                    Dim temp_broj_math_Obje As cls_sklad_izdatnica = DBobj.DBase_Skladiste_Get_IZDATNICA_INIT()
                    temp_obj_1.Broj = temp_broj_math_Obje.Broj
                    temp_obj_1 = DBobj.DBase_Skladiste_Insert_IZDATNICA(temp_obj_1)
                    oRes.DOCUMENT_Counter_Sub_IZDATNICE += 1
                    ' preview text
                    Dim txt As String
                    txt = ""
                    txt += "************   "
                    txt += "IZDATNICA   "
                    txt += "Broj: " & temp_obj_1.Broj & "    "
                    txt += "Nadnevak: " & temp_obj_1.Time.ToString("dd.MM.yyyy") & "    "
                    txt += "Ukupno: " & temp_obj_1.Count_Zaduzenje_UKUPNO.ToString("####,##0.00")
                    oRes.DOCUMENT_ProgressMessage = txt
                    oRes.RACUNI_ProgressMessage = ""
                    oRes.MAIN_ProgressMessage = ""
                    oRes.DOCUMENT_SubDescription = ""
                    oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False
                    bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))
                End If
            End If
        End If

        ' *****************************************************************************
        '   INVENTURA
        ' *****************************************************************************
        If CurrentGenerRacSettings_Obj.Use_INVENTURA = True Then
            ' Inventura uses its own offset on the same day counter. Its summary total is
            ' Count_Razlika_Zaduzenje_UKUPNO, where izdatnica shows Count_Zaduzenje_UKUPNO.
            If oRes.RACUNI_period_count_TrenutniDan Mod CurrentGenerRacSettings_Obj.Offset_INVENTURA = 0 Then
                ' *****************************************************************************************
                '   ********** generiraj inventuru
                ' *****************************************************************************************
                Dim temp_obj_1 As cls_sklad_inventura = Api_Function_MAIN_Get_Main_Object_INVENTURA(in_date.AddSeconds(3 * 60))
                If temp_obj_1.Result_DTable.Rows.Count <> 0 Then

                    Dim temp_broj_math_Obje As cls_sklad_inventura = DBobj.DBase_Skladiste_Get_INVENTURA_INIT()
                    temp_obj_1.Broj = temp_broj_math_Obje.Broj

                    temp_obj_1 = DBobj.DBase_Skladiste_Insert_INVENTURA(temp_obj_1)
                    oRes.DOCUMENT_Counter_Sub_INVENTURE += 1
                    ' preview text
                    Dim txt As String
                    txt = ""
                    txt += "************   "
                    txt += "INVENTURA   "
                    txt += "Broj: " & temp_obj_1.Broj & "    "
                    txt += "Nadnevak: " & temp_obj_1.Nadnevak.ToString("dd.MM.yyyy") & "    "
                    txt += "Ukupno: " & temp_obj_1.Count_Razlika_Zaduzenje_UKUPNO.ToString("####,##0.00")
                    oRes.DOCUMENT_ProgressMessage = txt
                    oRes.RACUNI_ProgressMessage = ""
                    oRes.MAIN_ProgressMessage = ""
                    oRes.DOCUMENT_SubDescription = ""
                    oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False
                    bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))
                End If
            End If
        End If
        ' ********************************************************************************************
        '      END INVENTURA
        ' ********************************************************************************************

        ' provjera da li je prekinuto - visestruka BREAK kontrola
        If UserAbortFlag = True Then
            ' At this point all of the day's documents have already been inserted, so abort here
            ' only skips the closing pause.
            Exit Sub
        End If

        ' Pauses the worker thread for ThreadWait_MiliSec milliseconds after the day's documents.
        Thread.Sleep(ThreadWait_MiliSec)
    End Sub
#End Region


End Class
