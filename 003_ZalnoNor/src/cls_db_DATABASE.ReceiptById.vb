' Loads one receipt by its integer key through the stored procedure Pregledi_Get_RACUN_BY_ID and
' turns the result into a cls_main_RACUN. The method builds a cls_db_DATABASE_API from the
' configured connection string, names the procedure, initializes the command, applies the timeout,
' binds one integer parameter and fills a DataSet. The first row of the first result table
' supplies the header values, including joined waiter, table, register, payment, company, customer
' and fiscal columns. The second result table becomes the receipt's item lines, and
' Recalculate_ALL runs last. When the first table has no rows, the method returns Nothing.
Imports System.Data.SqlClient
Imports BluePOS.Module3

Partial Public Class cls_db_DATABASE
    '//*********************************************************************
    '// GLOBAL VARIABLES
    '//*********************************************************************

#Region "1. SourceFiles.Pregledi"

#Region "2. Procedures.RACUNI"

    ''' <summary>
    ''' Returns Nothing when no receipt row comes back for RacunID, otherwise a filled object. When
    ''' a row is found, the result must hold a second table and every column named below; a missing
    ''' table or column throws inside the Try block, and the exception is rethrown by the Catch.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUN_BY_ID(ByVal RacunID As Integer) As cls_main_RACUN
        Dim mRacun As cls_main_RACUN
        Dim mDbApi As cls_db_DATABASE_API
        Dim cmd_Table As DataSet

        Try
            ' A new API object is created on every call, so no command or connection state is
            ' shared between lookups.
            mDbApi = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            cmd_Table = New DataSet

            ' Clearing Command and setting SQL come before InitializeCommand, which must create
            ' Command, because Command.CommandTimeout is read straight after it and would
            ' otherwise fail on Nothing.
            mDbApi.Command = Nothing
            mDbApi.SQL = "Pregledi_Get_RACUN_BY_ID"
            mDbApi.InitializeCommand()
            ' The shared DB_timeout value applies to this command, so a slow procedure is bounded
            ' by that setting rather than by the command's own default.
            mDbApi.Command.CommandTimeout = DB_timeout

            ' The key is passed through the app-to-DB integer helper before it is bound as the
            ' single Int parameter @rz_id_pk.
            mDbApi.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(RacunID))

            ' The code reads tables by position, not by the name racuni_list: Tables(0) holds the
            ' receipt header and Tables(1) holds its item lines.
            mDbApi.FillDataSet(cmd_Table, "racuni_list")

            ' Starting from Nothing means an empty first table makes the method return Nothing
            ' instead of an empty receipt.
            mRacun = Nothing
            ' Only row 0 is read. Any further rows the procedure returns are ignored.
            If cmd_Table.Tables(0).Rows.Count <> 0 Then
                mRacun = New cls_main_RACUN

                ' Every column passes through a DB-to-app helper matching the property's type:
                ' INTEGER, TEXT, DATE, DOUBLE or BOOLEAN.
                mRacun.Racun_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_id_pk"))
                mRacun.Racun_Full_Nr = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_broj_full"))
                mRacun.Racun_Broj = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_broj"))

                ' The receipt keeps four separate dates: the timestamp, the day, the due date and
                ' the delivery date.
                mRacun.Nadnevak_Vrijeme = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_vrijeme"))
                mRacun.Nadnevak_Dan = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_dan"))
                mRacun.Nadnevak_Dospijece = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_datum_dospijeca"))
                mRacun.Nadnevak_Isporuke = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_nadnevak_isporuke"))

                ' The waiter's key comes from the receipt row, while the name, OIB, label and
                ' status come from joined kn_ columns.
                mRacun.Konobar_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_konobar_id_fk"))
                mRacun.Konobar_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("kn_name"))
                mRacun.Konobar_OIB = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("kn_oib"))
                mRacun.Konobar_Oznaka = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("kn_oznaka"))
                mRacun.Konobar_Status = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("kn_status"))

                mRacun.Stol_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_stol_id_fk"))
                ' st_name goes through the integer helper into Stol_Number, while st_description
                ' becomes Stol_Name.
                mRacun.Stol_Number = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("st_name"))
                mRacun.Stol_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("st_description"))

                mRacun.Kasa_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_kasa_id_fk"))
                mRacun.Kasa_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("ks_name"))

                ' The discount is read as a double, like the totals further down.
                mRacun.Popust = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(cmd_Table.Tables(0).Rows(0).Item("rz_popust"))

                ' The main payment method has its key, its name and the key of its category.
                mRacun.Racun_Placanje_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_placanje_id_fk"))
                mRacun.Racun_Placanje_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("np_name"))
                mRacun.Racun_Placanje_MainCategory_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("np_category_fk"))

                ' Up to three further payment slots follow the same pattern: key, name and amount.
                ' Each amount is read through the integer helper, unlike the double totals.
                mRacun.Racun_Placanje_1_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_pl_1_id_fk"))
                mRacun.Racun_Placanje_1_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("NP_NAZIV_1"))
                mRacun.Racun_Placanje_1_IZNOS = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_pl_1_iznos"))

                mRacun.Racun_Placanje_2_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_pl_2_id_fk"))
                mRacun.Racun_Placanje_2_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("NP_NAZIV_2"))
                mRacun.Racun_Placanje_2_IZNOS = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_pl_2_iznos"))

                mRacun.Racun_Placanje_3_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_pl_3_id_fk"))
                mRacun.Racun_Placanje_3_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("NP_NAZIV_3"))
                mRacun.Racun_Placanje_3_IZNOS = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_pl_3_iznos"))

                ' The company block is filled entirely from joined tv_ columns, keyed by
                ' rz_tvrtka_id_fk.
                mRacun.Racun_Tvrtka_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_tvrtka_id_fk"))
                mRacun.Racun_Tvrtka_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_ime"))
                mRacun.Racun_Tvrtka_Address_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_adresa"))
                mRacun.Racun_Tvrtka_Address_Number = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_adresa_broj"))
                mRacun.Racun_Tvrtka_Mjesto_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_mjesto"))
                mRacun.Racun_Tvrtka_Mjesto_PostanskiBroj = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_mjesto_postanski_broj"))
                mRacun.Racun_Tvrtka_MB = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_maticni_broj"))
                mRacun.Racun_Tvrtka_OIB = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_oib"))
                mRacun.Racun_Tvrtka_Sifra = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_sifra"))
                mRacun.Racun_Tvrtka_Drzava = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_state"))
                mRacun.Racun_Tvrtka_PorezniBroj = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_porezni_broj"))
                mRacun.Racun_Tvrtka_Email = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_email"))
                mRacun.Racun_Tvrtka_Kontakt_Osoba = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("tv_kontakt_osoba"))

                ' The customer block comes from joined na_ columns, keyed by rz_narucitelj_id_fk.
                mRacun.Racun_Narucitelj_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_narucitelj_id_fk"))
                mRacun.Racun_Narucitelj_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("na_ime"))
                mRacun.Racun_Narucitelj_Adresa = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("na_kucna_adresa"))
                mRacun.Racun_Narucitelj_Mjesto = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("na_mjesto"))
                mRacun.Racun_Narucitelj_Napomena = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("na_biljeska"))
                mRacun.Racun_Narucitelj_OIB = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("na_oib"))

                mRacun.Napomena = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_napomena"))

                ' The totals are taken as stored on the receipt, not summed from the item lines
                ' here.
                mRacun.Total_Bez_Popusta = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(cmd_Table.Tables(0).Rows(0).Item("rz_iznos_bez_popusta"))
                mRacun.Total_PDV = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(cmd_Table.Tables(0).Rows(0).Item("rz_pdv"))
                mRacun.Total_PNP = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(cmd_Table.Tables(0).Rows(0).Item("rz_pnp"))
                mRacun.Total_Ukupno = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(cmd_Table.Tables(0).Rows(0).Item("rz_iznos"))

                ' The base is derived, not read. For example, a total of 125.00 with PDV 25.00 and
                ' PNP 3.00 gives 97.00, which is then passed through mod_PUBLIC_ROUND_DOUBLE with
                ' 2 as its precision argument.
                mRacun.Total_Osnovica = mRacun.Total_Ukupno - mRacun.Total_PDV - mRacun.Total_PNP
                mRacun.Total_Osnovica = mod_PUBLIC_ROUND_DOUBLE(mRacun.Total_Osnovica, 2)

                ' The receipt's own fiscal record: identifier, send and process times, JIR,
                ' paragon number, premises and device labels.
                mRacun.Fisk_uuid = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_uuid"))
                mRacun.Fisk_fis_vrijeme_slanja = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_fis_vrijeme_slanja"))
                mRacun.Fisk_fis_vrijeme_obrade = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_fis_vrijeme_obrade"))
                mRacun.Fisk_fis_jir = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_jir"))
                mRacun.Fisk_fis_paragon_broj = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_paragon_broj"))
                mRacun.Fisk_ozn_pos_pros = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_ozn_pos_pros"))
                mRacun.Fisk_ozn_nap_uredaja = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_ozn_nap_uredaja"))

                mRacun.Fisk_zastitni_kod = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_zastitni_kod"))

                ' The late-delivery flag is read as a boolean.
                mRacun.Fisk_naknadna_dostava = mod_CONVERT_DATA_DB_To_APP_Get_BOOLEAN(cmd_Table.Tables(0).Rows(0).Item("rz_fis_naknadna_dostava"))

                ' The storno sign and the source fields link this receipt to another receipt's key
                ' and full number.
                mRacun.Fisk_storno_sign = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_storno_sign"))

                mRacun.Fisk_racun_source_id = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_fis_racun_source_id"))
                mRacun.Fisk_racun_source_full_nr = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_racun_source_broj_full"))

                mRacun.Fisk_fis_np = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_np"))

                ' The Nap block is a second, separate fiscal record with its own identifier,
                ' times, amount, payment method and flags. Its payment name and category come from
                ' their own joined columns, not from np_name.
                mRacun.Fisk_Nap_uuid = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_uuid"))
                mRacun.Fisk_Nap_vrijeme_slanja = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_vrijeme_slanja"))
                mRacun.Fisk_Nap_vrijeme_obrade = mod_CONVERT_DATA_DB_To_APP_Get_DATE(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_vrijeme_obrade"))
                mRacun.Fisk_Nap_Iznos = mod_CONVERT_DATA_DB_To_APP_Get_DOUBLE(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_iznos"))

                mRacun.Fisk_Nap_Placanje_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_pl_id_fk"))
                mRacun.Fisk_Nap_Placanje_Name = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("NP_NAZIV_NAPOJNICA"))
                mRacun.Fisk_Nap_Placanje_MainCategory_ID = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("NP_KATEGORIJA_NAPOJNICA"))

                mRacun.Fisk_Nap_np = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_np"))
                mRacun.Fisk_Nap_Fiskalizirano = mod_CONVERT_DATA_DB_To_APP_Get_BOOLEAN(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_fiskalizirano"))
                mRacun.Fisk_Nap_NaknadnaDostava = mod_CONVERT_DATA_DB_To_APP_Get_BOOLEAN(cmd_Table.Tables(0).Rows(0).Item("rz_fis_nap_naknadna_dostava"))

                ' The Fisk2 identifiers are text, while Fisk_Type is an integer.
                mRacun.Fisk2_ID = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis2_id"))
                mRacun.Fisk2_POSREDNIK = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis2_posrednik"))

                mRacun.Fisk_Type = mod_CONVERT_DATA_DB_To_APP_Get_INTEGER(cmd_Table.Tables(0).Rows(0).Item("rz_fis_type"))
                mRacun.Fisk2_BROJ_NARUDZBENICE = mod_CONVERT_DATA_DB_To_APP_Get_TEXT(cmd_Table.Tables(0).Rows(0).Item("rz_fis2_br_narudzbenice"))

                ' The PDV-system flag is stored per receipt, so it reflects the value held on this
                ' receipt row.
                mRacun.U_Sustavu_PDVa = mod_CONVERT_DATA_DB_To_APP_Get_BOOLEAN(cmd_Table.Tables(0).Rows(0).Item("rz_sustav_pdva"))

                ' The second result table is assigned as the item lines. This must happen before
                ' Recalculate_ALL so that the recalculation sees the items.
                mRacun.StavkeRacunaDTable = cmd_Table.Tables(1)

                ' Called last, after every header value and the item table are set, so it works on
                ' the fully loaded receipt.
                mRacun.Recalculate_ALL()
            End If

            ' The API object is released once the mapping is finished.
            mDbApi.Dispose()

            Return mRacun
        Catch ex As Exception
            ' The original exception is replaced by a plain Exception that carries its message and
            ' its inner exception, so callers see Exception rather than the original type.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#End Region

End Class
