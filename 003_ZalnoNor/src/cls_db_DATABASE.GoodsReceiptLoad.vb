' Loads goods receipt documents (primka) from the database into cls_sklad_PRIMKA_MAIN_Item
' objects. It can load the starting state for a new entry or an existing document by its key. Both
' functions call a stored procedure through cls_db_DATABASE_API and expect the header in the first
' result table and the item lines in the second. Each line gets five computed price columns, and
' the line totals are summed and compared with the header amounts to give offset values. The
' detail table and its default view are handed to the item, so the view and the totals work on the
' same rows.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http

Partial Public Class cls_db_DATABASE

#Region "PRIMKA - POCETAK"

    Function DBase_Skladiste_Get_PRIMKA_INIT() As cls_sklad_PRIMKA_MAIN_Item

        ' Declared outside the Try so the Catch block can dispose the wrapper when the failure
        ' happens after it was created.
        Dim db As cls_db_DATABASE_API = Nothing
        Try
            Dim primka As New cls_sklad_PRIMKA_MAIN_Item
            Dim tmpDS As New DataSet
            ' Assigning Nothing to an Integer gives 0. The value is always overwritten below,
            ' either with the procedure's output or with -1.
            Dim tmp_sys_broj As Integer = Nothing
            Dim stmt As String

            ' A new wrapper is created on each call from the shared connection string and is
            ' disposed on both the success and the failure path.
            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db.Command = Nothing
            db.SQL = "Skladiste_Get_INIT_PRIMKA"
            db.InitializeCommand()
            ' This must follow InitializeCommand. Command was set to Nothing just above, so
            ' setting the timeout any earlier would throw.
            db.Command.CommandTimeout = DB_timeout

            ' Output parameter for the sequence number. The initial DBNull is what remains when
            ' the procedure leaves it unset.
            db.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            ' Two result sets are expected: table 0 with the header, of which only row 0 is used,
            ' and table 1 with the lines. Table 1 is read even when table 0 is empty, so the
            ' procedure must return the line set for a new document too.
            db.FillDataSet(tmpDS, "primka_info")

            ' Read only after FillDataSet, because ADO.NET fills output parameters once the result
            ' sets have been consumed. A DBNull result becomes -1, which then becomes the new
            ' document's RedniBrojUSistemu when no header row comes back.
            If db.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                tmp_sys_broj = CType(db.Command.Parameters("@RetVal").Value, Integer)
            Else
                tmp_sys_broj = -1
            End If

            'MASTER TABLE - Napunit podatke iz header-a
            If tmpDS.Tables(0).Rows.Count <> 0 Then
                ' Header row present: every field is taken from row 0 of the first table through
                ' the conversion helpers, and the supplier object is built from the joined do_
                ' columns.
                primka.ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmpDS.Tables(0).Rows(0).Item("pr_id_pk"))
                primka.RedniBrojUSistemu = mod_convert_data_DB_To_APP_Get_INTEGER(tmpDS.Tables(0).Rows(0).Item("pr_sys_broj"))
                primka.Broj = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("pr_broj"))
                primka.Dobavljac = New cls_osn_DOBAVLJAC_Item
                primka.Dobavljac.ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmpDS.Tables(0).Rows(0).Item("pr_dobavljac_id_fk"))
                primka.Dobavljac.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_name"))
                primka.Dobavljac.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_adresa"))
                primka.Dobavljac.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_mjesto"))
                primka.Dobavljac.MB = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_maticni_broj"))
                primka.Dobavljac.OIB = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_oib"))
                primka.Dobavljac.Tel = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_tel"))
                primka.Dobavljac.Fax = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_fax"))
                primka.Dobavljac.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_ziro_racun"))
                primka.Dobavljac.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_kontakt_osoba"))
                primka.Dobavljac.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_kontakt_osoba_mob"))
                primka.Dobavljac.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_biljeska"))
                primka.Dobavljac.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_state"))
                primka.Dobavljac.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_porezni_broj"))
                primka.Time = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_datum"))
                primka.Time_Knjizenja = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_datum_knjizenja"))
                primka.Time_Dospijece = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_datum_dospijeca"))
                primka.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_time_created"))
                primka.Iznos_PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_povratna_naknada"))
                primka.Iznos_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_osnovica"))
                primka.Iznos_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_pdv"))
                primka.Iznos_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_ukupno"))
                primka.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("pr_napomena"))
                primka.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(tmpDS.Tables(0).Rows(0).Item("pr_proknjizeno"))
            Else
                primka.ID = -1 'ovaj ID se update-a prilikom snimanja 
                ' The only place tmp_sys_broj is used. When a header row exists, the stored
                ' pr_sys_broj is used instead.
                primka.RedniBrojUSistemu = tmp_sys_broj
                primka.Broj = "" 'ovaj broj se update-a prilikom snimanja 
                primka.Dobavljac = New cls_osn_DOBAVLJAC_Item
                primka.Dobavljac.ID = -1
                primka.Dobavljac.Naziv = ""
                primka.Dobavljac.Adresa = ""
                primka.Dobavljac.Mjesto = ""
                primka.Dobavljac.MB = ""
                primka.Dobavljac.OIB = ""
                primka.Dobavljac.Tel = ""
                primka.Dobavljac.Fax = ""
                primka.Dobavljac.ZiroRacun = ""
                primka.Dobavljac.KontaktOsoba = ""
                primka.Dobavljac.KontaktOsoba_Mob = ""
                primka.Dobavljac.Zabiljeska = ""
                primka.Time = Nothing
                primka.Time_Knjizenja = Nothing
                primka.Time_Dospijece = Nothing
                primka.CreationTime = Nothing
                primka.Iznos_Netto = 0
                primka.Iznos_PDV = 0
                primka.Iznos_Total = 0
                primka.Napomena = ""
                primka.Proknjizeno = False
            End If

            'DETAIL tabela
            primka.SirovineList_DTable = tmpDS.Tables(1)

            'Dodaj kolone koje nemas u bazi, obracunske kolone
            primka.SirovineList_DTable.Columns.Add("ps_added_rabat_iznos", Type.GetType("System.Double"))
            ' These five computed columns exist only in memory. Columns.Add throws on a duplicate
            ' name, which cannot happen here because tmpDS is a fresh DataSet on each call. The
            ' table is the same object as tmpDS.Tables(1), so the summing loop below sees these
            ' columns.
            primka.SirovineList_DTable.Columns.Add("ps_added_rabat_ukupno", Type.GetType("System.Double"))
            primka.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_neto", Type.GetType("System.Double"))
            primka.SirovineList_DTable.Columns.Add("ps_added_jed_pdv", Type.GetType("System.Double"))
            primka.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_bruto", Type.GetType("System.Double"))

            ' Per-line working values reused on each pass. Each one is reassigned before use, so
            ' nothing carries over from one row to the next.
            Dim tmp_si_cijena_osnovna_netto As Double
            Dim tmp_si_nabavljena_kolicina As Double
            Dim tmp_gpdv_postotak As Double
            Dim tmp_ps_rabat_postotak As Double
            Dim tmp_ps_added_rabat_iznos As Double
            Dim tmp_ps_added_rabat_ukupno As Double
            Dim tmp_ps_added_jed_nab_cijena_neto As Double
            Dim tmp_ps_added_jed_pdv As Double
            Dim tmp_ps_added_jed_nab_cijena_bruto As Double

            ' Runs zero times for a document without lines. The added columns then stay empty and
            ' every sum below stays 0.
            For rowIndex As Integer = 0 To primka.SirovineList_DTable.Rows.Count - 1

                'dohvati podatke
                tmp_si_cijena_osnovna_netto = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("ps_si_cijena_osnovna_netto"))
                tmp_si_nabavljena_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("ps_si_nabavljena_kolicina"))
                tmp_gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("gpdv_postotak"))
                tmp_ps_rabat_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("ps_rabat_postotak"))
                'izracunaj
                tmp_ps_added_rabat_iznos = mod_public_ROUND_DOUBLE(tmp_si_cijena_osnovna_netto * tmp_ps_rabat_postotak / 100, 2)
                ' Example: base net price 12.40, discount 10 %, quantity 3, VAT 25 %. Discount per
                ' unit is round(1.24, 2) = 1.24, discount total is 1.24 * 3 = 3.72, net unit price
                ' is 11.16, unit VAT is round(2.79, 2) = 2.79 and gross unit price is 13.95. The
                ' per-unit discount is rounded before it is multiplied and subtracted, so the net
                ' price matches the shown discount. The total is not rounded again.
                tmp_ps_added_rabat_ukupno = tmp_ps_added_rabat_iznos * tmp_si_nabavljena_kolicina
                tmp_ps_added_jed_nab_cijena_neto = tmp_si_cijena_osnovna_netto - tmp_ps_added_rabat_iznos
                ' VAT is taken from the discounted net unit price, not the base price, and is
                ' rounded per unit. The gross price is therefore the sum of two two-decimal
                ' values.
                tmp_ps_added_jed_pdv = mod_public_ROUND_DOUBLE(tmp_ps_added_jed_nab_cijena_neto * tmp_gpdv_postotak / 100, 2)
                tmp_ps_added_jed_nab_cijena_bruto = tmp_ps_added_jed_nab_cijena_neto + tmp_ps_added_jed_pdv
                'update tabele                 
                primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_rabat_iznos") = tmp_ps_added_rabat_iznos
                primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_rabat_ukupno") = tmp_ps_added_rabat_ukupno
                primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_jed_nab_cijena_neto") = tmp_ps_added_jed_nab_cijena_neto
                primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_jed_pdv") = tmp_ps_added_jed_pdv
                primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_jed_nab_cijena_bruto") = tmp_ps_added_jed_nab_cijena_bruto

            Next

            ' Naknada, netto, PDV and total are summed from the ps_tot_ columns delivered by the
            ' procedure. The discount total instead comes from ps_added_rabat_ukupno, so this loop
            ' must run after the one above that creates and fills that column.
            Dim tmpTotalRabat_Value As Double = 0
            Dim tmpTotalNaknada_Value As Double = 0
            Dim tmpTotalNetto_Value As Double = 0
            Dim tmpTotalPDV_Value As Double = 0
            Dim tmpTotal_Value As Double = 0

            Dim tmpRowCount As Integer
            Dim tmpRowIndex As Integer

            ' tmpDS.Tables(1) and primka.SirovineList_DTable refer to the same DataTable, so the
            ' computed values written through one name are read here through the other.
            tmpRowCount = tmpDS.Tables(1).Rows.Count
            For tmpRowIndex = 0 To tmpRowCount - 1 Step 1
                tmpTotalNaknada_Value = tmpTotalNaknada_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_povratna_naknada"))
                tmpTotalRabat_Value = tmpTotalRabat_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_added_rabat_ukupno"))
                tmpTotalNetto_Value = tmpTotalNetto_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_osnovica"))
                tmpTotalPDV_Value = tmpTotalPDV_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_pdv"))
                tmpTotal_Value = tmpTotal_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_ukupno"))
            Next

            primka.Iznos_Count_PovratnaNaknada = tmpTotalNaknada_Value
            primka.Iznos_Count_Rabat = tmpTotalRabat_Value
            primka.Iznos_Count_Netto = tmpTotalNetto_Value
            primka.Iznos_Count_PDV = tmpTotalPDV_Value
            primka.Iznos_Count_Total = tmpTotal_Value
            ' Each offset is the header amount minus the summed line amounts. For example, a
            ' header total of 100.00 against lines summing to 99.98 gives an offset of 0.02, and 0
            ' means header and lines agree. No discount offset is computed; the discount only gets
            ' a count.
            primka.Iznos_Offset_PovratnaNaknada = primka.Iznos_PovratnaNaknada - primka.Iznos_Count_PovratnaNaknada
            primka.Iznos_Offset_Netto = primka.Iznos_Netto - primka.Iznos_Count_Netto
            primka.Iznos_Offset_PDV = primka.Iznos_PDV - primka.Iznos_Count_PDV
            primka.Iznos_Offset_Total = primka.Iznos_Total - primka.Iznos_Count_Total

            'VIEW
            primka.SirovineList_DView = primka.SirovineList_DTable.DefaultView

            ' Released before returning on the success path. The Catch block handles the failure
            ' path.
            db.Dispose()
            Return primka

        Catch ex As Exception
            ' Callers receive a plain Exception whatever the original type was, carrying the
            ' original message and its inner exception. Handlers that need the specific failure
            ' must inspect those.
            If db IsNot Nothing Then db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Loads an existing goods receipt by its primary key. Returns Nothing when the procedure
    ''' yields no header row, so callers must check the result. When a row is found, the header,
    ''' supplier, computed line columns, totals and offsets are built as in
    ''' DBase_Skladiste_Get_PRIMKA_INIT, and then the tax recapitulation is recalculated on the
    ''' finished item.
    ''' </summary>
    Function DBase_Skladiste_Get_PRIMKA_BY_ID(primkaID As Integer) As cls_sklad_PRIMKA_MAIN_Item

        Dim db As cls_db_DATABASE_API = Nothing
        Try
            Dim tmpDS As New DataSet
            Dim stmt As String
            ' Stays Nothing unless a header row is found, which is how the not-found result is
            ' produced.
            Dim primka As cls_sklad_PRIMKA_MAIN_Item = Nothing
            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db.Command = Nothing
            db.SQL = "Skladiste_Get_PRIMKA_BY_ID"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout

            ' The key is passed through the APP-to-DB conversion helper before being bound as an
            ' Int parameter.
            db.AddParameter("@pr_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(primkaID))

            db.FillDataSet(tmpDS, "primka_info")

            'MASTER TABLE - Napunit podatke iz header-a
            If tmpDS.Tables(0).Rows.Count <> 0 Then

                ' The item is created only inside this branch. The detail table is also read only
                ' here, so when the header row is missing Tables(1) is never touched.
                primka = New cls_sklad_PRIMKA_MAIN_Item
                primka.ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmpDS.Tables(0).Rows(0).Item("pr_id_pk"))
                primka.RedniBrojUSistemu = mod_convert_data_DB_To_APP_Get_INTEGER(tmpDS.Tables(0).Rows(0).Item("pr_sys_broj"))
                primka.Broj = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("pr_broj"))
                primka.Dobavljac.ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmpDS.Tables(0).Rows(0).Item("pr_dobavljac_id_fk"))
                primka.Dobavljac.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_name"))
                primka.Dobavljac.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_adresa"))
                primka.Dobavljac.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_mjesto"))
                primka.Dobavljac.MB = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_maticni_broj"))
                primka.Dobavljac.OIB = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_oib"))
                primka.Dobavljac.Tel = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_tel"))
                primka.Dobavljac.Fax = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_fax"))
                primka.Dobavljac.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_ziro_racun"))
                primka.Dobavljac.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_kontakt_osoba"))
                primka.Dobavljac.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_kontakt_osoba_mob"))
                primka.Dobavljac.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_biljeska"))
                primka.Dobavljac.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_state"))
                primka.Dobavljac.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("do_porezni_broj"))
                primka.Time = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_datum"))
                primka.Time_Knjizenja = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_datum_knjizenja"))
                primka.Time_Dospijece = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_datum_dospijeca"))
                primka.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(tmpDS.Tables(0).Rows(0).Item("pr_time_created"))
                primka.Iznos_PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_povratna_naknada"))
                primka.Iznos_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_osnovica"))
                primka.Iznos_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_pdv"))
                primka.Iznos_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(0).Rows(0).Item("pr_ukupno"))
                primka.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(tmpDS.Tables(0).Rows(0).Item("pr_napomena"))
                primka.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(tmpDS.Tables(0).Rows(0).Item("pr_proknjizeno"))

                'DETAIL tabela
                primka.SirovineList_DTable = tmpDS.Tables(1)

                'Dodaj kolone koje nemas u bazi, obracunske kolone
                primka.SirovineList_DTable.Columns.Add("ps_added_rabat_iznos", Type.GetType("System.Double"))
                ' Same five computed columns as in the INIT path. Keep the two lists in step,
                ' because the summing below reads ps_added_rabat_ukupno by name.
                primka.SirovineList_DTable.Columns.Add("ps_added_rabat_ukupno", Type.GetType("System.Double"))
                primka.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_neto", Type.GetType("System.Double"))
                primka.SirovineList_DTable.Columns.Add("ps_added_jed_pdv", Type.GetType("System.Double"))
                primka.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_bruto", Type.GetType("System.Double"))

                Dim tmp_si_cijena_osnovna_netto As Double
                Dim tmp_si_nabavljena_kolicina As Double
                Dim tmp_gpdv_postotak As Double
                Dim tmp_ps_rabat_postotak As Double
                Dim tmp_ps_added_rabat_iznos As Double
                Dim tmp_ps_added_rabat_ukupno As Double
                Dim tmp_ps_added_jed_nab_cijena_neto As Double
                Dim tmp_ps_added_jed_pdv As Double
                Dim tmp_ps_added_jed_nab_cijena_bruto As Double

                ' Same per-line pricing rule as in the INIT path, including the per-unit rounding
                ' to two decimals. A change to the calculation has to be made in both loops, or
                ' new and loaded documents will show different prices.
                For rowIndex As Integer = 0 To primka.SirovineList_DTable.Rows.Count - 1

                    'dohvati podatke
                    tmp_si_cijena_osnovna_netto = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("ps_si_cijena_osnovna_netto"))
                    tmp_si_nabavljena_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("ps_si_nabavljena_kolicina"))
                    tmp_gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("gpdv_postotak"))
                    tmp_ps_rabat_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(primka.SirovineList_DTable.Rows(rowIndex).Item("ps_rabat_postotak"))
                    'izracunaj
                    tmp_ps_added_rabat_iznos = mod_public_ROUND_DOUBLE(tmp_si_cijena_osnovna_netto * tmp_ps_rabat_postotak / 100, 2)
                    tmp_ps_added_rabat_ukupno = tmp_ps_added_rabat_iznos * tmp_si_nabavljena_kolicina
                    tmp_ps_added_jed_nab_cijena_neto = tmp_si_cijena_osnovna_netto - tmp_ps_added_rabat_iznos
                    tmp_ps_added_jed_pdv = mod_public_ROUND_DOUBLE(tmp_ps_added_jed_nab_cijena_neto * tmp_gpdv_postotak / 100, 2)
                    tmp_ps_added_jed_nab_cijena_bruto = tmp_ps_added_jed_nab_cijena_neto + tmp_ps_added_jed_pdv
                    'update tabele                 
                    primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_rabat_iznos") = tmp_ps_added_rabat_iznos
                    primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_rabat_ukupno") = tmp_ps_added_rabat_ukupno
                    primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_jed_nab_cijena_neto") = tmp_ps_added_jed_nab_cijena_neto
                    primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_jed_pdv") = tmp_ps_added_jed_pdv
                    primka.SirovineList_DTable.Rows(rowIndex).Item("ps_added_jed_nab_cijena_bruto") = tmp_ps_added_jed_nab_cijena_bruto

                Next

                ' The totals read the same columns as in INIT. ps_added_rabat_ukupno is available
                ' only because the loop above created and filled it.
                Dim tmpTotalRabat_Value As Double = 0
                Dim tmpTotalNaknada_Value As Double = 0
                Dim tmpTotalNetto_Value As Double = 0
                Dim tmpTotalPDV_Value As Double = 0
                Dim tmpTotal_Value As Double = 0

                Dim tmpRowCount As Integer
                Dim tmpRowIndex As Integer

                tmpRowCount = tmpDS.Tables(1).Rows.Count
                For tmpRowIndex = 0 To tmpRowCount - 1 Step 1
                    tmpTotalNaknada_Value = tmpTotalNaknada_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_povratna_naknada"))
                    tmpTotalRabat_Value = tmpTotalRabat_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_added_rabat_ukupno"))
                    tmpTotalNetto_Value = tmpTotalNetto_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_osnovica"))
                    tmpTotalPDV_Value = tmpTotalPDV_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_pdv"))
                    tmpTotal_Value = tmpTotal_Value + mod_convert_data_DB_To_APP_Get_DOUBLE(tmpDS.Tables(1).Rows(tmpRowIndex).Item("ps_tot_ukupno"))
                Next

                primka.Iznos_Count_PovratnaNaknada = tmpTotalNaknada_Value
                primka.Iznos_Count_Rabat = tmpTotalRabat_Value
                primka.Iznos_Count_Netto = tmpTotalNetto_Value
                primka.Iznos_Count_PDV = tmpTotalPDV_Value
                primka.Iznos_Count_Total = tmpTotal_Value
                ' Same offset rule as in INIT: header value minus line sum, so a non-zero value
                ' means the stored header and the lines disagree.
                primka.Iznos_Offset_PovratnaNaknada = primka.Iznos_PovratnaNaknada - primka.Iznos_Count_PovratnaNaknada
                primka.Iznos_Offset_Netto = primka.Iznos_Netto - primka.Iznos_Count_Netto
                primka.Iznos_Offset_PDV = primka.Iznos_PDV - primka.Iznos_Count_PDV
                primka.Iznos_Offset_Total = primka.Iznos_Total - primka.Iznos_Count_Total

                'VIEW
                primka.SirovineList_DView = primka.SirovineList_DTable.DefaultView

                'REKAPITULACIJA POREZA
                Call primka.Rekapitulacija_Poreza_RECALCULATE()

            End If
            ' Also reached when no header row was found. The wrapper is released and Nothing is
            ' returned.
            db.Dispose()
            Return primka

        Catch ex As Exception
            ' Same error handling as INIT: dispose the wrapper if it was created, then rethrow
            ' with the original message and inner exception.
            If db IsNot Nothing Then db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

End Class
