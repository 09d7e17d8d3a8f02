' Saves a receipt, an order or a consumption record, each with its line items, through one
' stored-procedure call per method. The server-assigned id and numbers are then copied back onto
' the object that was passed in, which is returned. Every method follows the same order: open a
' new cls_db_DATABASE_API on DB_settings.v_CONNECTION_STRING, name the procedure, build the
' command and set DB_timeout. Next it registers the output parameters, then the scalar inputs
' through the mod_convert_data_APP_To_DB_Get_* helpers, then the items as a structured table
' parameter built by a mod_get_datatable_DB_* helper. It then executes and reads the outputs back.
' A DBNull output is replaced by a fallback value that differs per method and field, and any
' failure disposes the API object before rethrowing.
Imports BluePOS.cls_main_RACUN
Imports BluePOS.cls_man_KONZUMACIJA_Item
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_DATATABLE_GET_TO_DB
Imports BluePOS.mod_VARIABLE
Imports System.Data.SqlClient


Partial Public Class cls_db_DATABASE

#Region "FUNCTIONS - DB PROCEDURES"


    ''' <summary>
    ''' Writes a whole receipt in one call: header fields, fiscal data, up to three split payments
    ''' and the item table all go to Konobar_Insert_RACUN_ALL. Afterwards Racun_ID, Racun_Broj and
    ''' Racun_Full_Nr are set from the procedure's outputs on the object taken from inRacun, and
    ''' that object is returned.
    ''' </summary>
    Public Function DBase_Konobar_Insert_RACUN_ALL(ByVal inRacun As cls_main_RACUN) As cls_main_RACUN
        Dim database_api As cls_db_DATABASE_API = Nothing
        Try
            ' A new API object is created on each call, so nothing is shared between calls except
            ' the connection string and DB_timeout.
            database_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            ' Command is cleared before InitializeCommand and then used on the next lines.
            ' InitializeCommand therefore has to build the command from the SQL name set just
            ' above; otherwise the CommandTimeout assignment would fail on Nothing.
            database_api.Command = Nothing
            database_api.SQL = "Konobar_Insert_RACUN_ALL"
            database_api.InitializeCommand()
            database_api.Command.CommandTimeout = DB_timeout

            ' The output parameters start as DBNull and are read back by name after execution, so
            ' these three names must match the ones checked after ExecuteStoredProcedure.
            database_api.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            database_api.AddParameter_Output("@RetVal_BillNr", SqlDbType.Int, 12, DBNull.Value)
            database_api.AddParameter_Output("@RetVal_BillNrFull", SqlDbType.NVarChar, 50, DBNull.Value)

            ' Dates, integer ids and texts go through the conversion helpers, while decimal
            ' amounts and Bit flags are passed as the raw property values.
            database_api.AddParameter("@rz_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Nadnevak_Vrijeme))
            database_api.AddParameter("@rz_day", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Nadnevak_Dan))
            database_api.AddParameter("@rz_kasa_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Kasa_ID))
            database_api.AddParameter("@rz_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Konobar_ID))
            database_api.AddParameter("@rz_stol_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Stol_ID))
            database_api.AddParameter("@rz_placanje_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Placanje_ID))
            ' Total, VAT, PNP, discount and pre-discount amount are sent exactly as the object
            ' holds them; nothing here recomputes or checks that they add up.
            database_api.AddParameter("@rz_iznos", SqlDbType.Decimal, 12, inRacun.Total_Ukupno)
            database_api.AddParameter("@rz_pdv", SqlDbType.Decimal, 12, inRacun.Total_PDV)
            database_api.AddParameter("@rz_pnp", SqlDbType.Decimal, 12, inRacun.Total_PNP)
            database_api.AddParameter("@rz_popust", SqlDbType.Decimal, 12, inRacun.Popust)
            database_api.AddParameter("@rz_iznos_bez_popusta", SqlDbType.Decimal, 12, inRacun.Total_Bez_Popusta)
            database_api.AddParameter("@rz_tvrtka_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Tvrtka_ID))
            database_api.AddParameter("@rz_narucitelj_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Narucitelj_ID))
            database_api.AddParameter("@rz_datum_dospijeca", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Nadnevak_Dospijece))
            database_api.AddParameter("@rz_nadnevak_isporuke", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Nadnevak_Isporuke))
            database_api.AddParameter("@rz_napomena", SqlDbType.NVarChar, 200, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Napomena))
            database_api.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_uuid))
            database_api.AddParameter("@rz_fis_zastitni_kod", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_zastitni_kod))
            database_api.AddParameter("@rz_fis_vrijeme_slanja", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Fisk_fis_vrijeme_slanja))
            database_api.AddParameter("@rz_fis_vrijeme_obrade", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Fisk_fis_vrijeme_obrade))
            database_api.AddParameter("@rz_fis_jir", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_fis_jir))
            database_api.AddParameter("@rz_fis_paragon_broj", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_fis_paragon_broj))
            database_api.AddParameter("@rz_fis_ozn_pos_pros", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_ozn_pos_pros))
            database_api.AddParameter("@rz_fis_ozn_nap_uredaja", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_ozn_nap_uredaja))
            ' Fisk_naknadna_dostava is passed directly as a Bit, with no conversion helper.
            database_api.AddParameter("@rz_fis_naknadna_dostava", SqlDbType.Bit, 1, inRacun.Fisk_naknadna_dostava)
            database_api.AddParameter("@rz_fis_storno_sign", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_storno_sign))
            database_api.AddParameter("@rz_fis_racun_source_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Fisk_racun_source_id))
            database_api.AddParameter("@rz_fis_np", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_fis_np))
            ' Three payment slots, each an id and an amount, are always sent, including slots the
            ' receipt does not use; the integer helper handles their ids.
            database_api.AddParameter("@rz_pl_1_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Placanje_1_ID))
            database_api.AddParameter("@rz_pl_1_iznos", SqlDbType.Decimal, 12, inRacun.Racun_Placanje_1_IZNOS)
            database_api.AddParameter("@rz_pl_2_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Placanje_2_ID))
            database_api.AddParameter("@rz_pl_2_iznos", SqlDbType.Decimal, 12, inRacun.Racun_Placanje_2_IZNOS)
            database_api.AddParameter("@rz_pl_3_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Placanje_3_ID))
            database_api.AddParameter("@rz_pl_3_iznos", SqlDbType.Decimal, 12, inRacun.Racun_Placanje_3_IZNOS)

            ' The Fisk_Nap_* group is a second set of fiscal fields with its own uuid, send and
            ' processing times, amount, payment id and flags.
            database_api.AddParameter("@rz_fis_nap_uuid", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_Nap_uuid))
            database_api.AddParameter("@rz_fis_nap_vrijeme_slanja", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Fisk_Nap_vrijeme_slanja))
            database_api.AddParameter("@rz_fis_nap_vrijeme_obrade", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inRacun.Fisk_Nap_vrijeme_obrade))
            database_api.AddParameter("@rz_fis_nap_iznos", SqlDbType.Decimal, 12, inRacun.Fisk_Nap_Iznos)
            database_api.AddParameter("@rz_fis_nap_pl_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Fisk_Nap_Placanje_ID))
            database_api.AddParameter("@rz_fis_nap_np", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk_Nap_np))
            database_api.AddParameter("@rz_fis_nap_fiskalizirano", SqlDbType.Bit, 1, inRacun.Fisk_Nap_Fiskalizirano)
            database_api.AddParameter("@rz_fis_nap_naknadna_dostava", SqlDbType.Bit, 1, inRacun.Fisk_Nap_NaknadnaDostava)
            database_api.AddParameter("@rz_fis2_id", SqlDbType.NVarChar, 12, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk2_ID))
            database_api.AddParameter("@rz_fis2_posrednik", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk2_POSREDNIK))
            database_api.AddParameter("@rz_fis2_br_narudzbenice", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk2_BROJ_NARUDZBENICE))
            database_api.AddParameter("@rz_fis_type", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Fisk_Type))


            ' The receipt's item DataTable is reshaped by mod_get_datatable_DB_RACUN_ARCHIVE into
            ' the structured table the procedure takes, so the header and items reach the server
            ' in one round trip.
            database_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_RACUN_ARCHIVE(inRacun.StavkeRacunaDTable))
            database_api.AddParameter("@rz_sustav_pdva", SqlDbType.Bit, 1, inRacun.U_Sustavu_PDVa)
            ' The output parameters only hold the server's values after this call returns.
            database_api.ExecuteStoredProcedure()

            Dim RetVAL = inRacun

            ' If the procedure leaves @RetVal_ID unset, Racun_ID becomes -1, so callers can tell
            ' that no id was assigned.
            If database_api.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                RetVAL.Racun_ID = database_api.Command.Parameters("@RetVal_ID").Value
            Else
                RetVAL.Racun_ID = -1
            End If


            ' The bill number has the same fallback: a DBNull output gives Racun_Broj = -1.
            If database_api.Command.Parameters("@RetVal_BillNr").Value IsNot DBNull.Value Then
                RetVAL.Racun_Broj = database_api.Command.Parameters("@RetVal_BillNr").Value
            Else
                RetVAL.Racun_Broj = -1
            End If

            ' The full bill number is text; a DBNull output gives an empty string rather than
            ' Nothing.
            If database_api.Command.Parameters("@RetVal_BillNrFull").Value IsNot DBNull.Value Then
                RetVAL.Racun_Full_Nr = database_api.Command.Parameters("@RetVal_BillNrFull").Value
            Else
                RetVAL.Racun_Full_Nr = ""
            End If

            ' There is no Finally block, so disposal is written out both here on success and in
            ' the Catch on failure.
            database_api.Dispose()
            Return RetVAL
        Catch ex As Exception
            If database_api IsNot Nothing Then database_api.Dispose()
            ' The new exception carries ex.Message and ex's own InnerException, so callers get a
            ' plain Exception whatever type was thrown.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves an order header and its items through Konobar_Insert_NARUDZBA_ALL. RetVal is assigned
    ''' from InObj before the call, so the inputs read from RetVal and the outputs written back both
    ''' go through the object the caller passed.
    ''' </summary>
    Public Function DBase_Konobar_Insert_NARUDZBA_ALL(ByVal InObj As cls_man_NARUDZBA_Full) As cls_man_NARUDZBA_Full
        Dim RetVal As cls_man_NARUDZBA_Full
        RetVal = InObj
        Dim database_api As cls_db_DATABASE_API = Nothing
        Try
            database_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            database_api.Command = Nothing
            database_api.SQL = "Konobar_Insert_NARUDZBA_ALL"
            database_api.InitializeCommand()
            database_api.Command.CommandTimeout = DB_timeout

            ' The output names here differ from the receipt method, and the declaration order does
            ' not matter because they are read back by name.
            database_api.AddParameter_Output("@RetVal_BrojFull", SqlDbType.Int, 12, DBNull.Value)
            database_api.AddParameter_Output("@RetVal_BrojDnevni", SqlDbType.Int, 12, DBNull.Value)
            database_api.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            ' The action type is passed to the procedure as text of up to 15 characters; this
            ' method does not branch on it.
            database_api.AddParameter("@nz_action_type", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(InObj.str_ACTION_TYPE))
            database_api.AddParameter("@nz_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(RetVal.Vrijeme))
            database_api.AddParameter("@nz_dan", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(RetVal.Nadnevak))
            database_api.AddParameter("@nz_kasa_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(RetVal.Kasa_ID))
            database_api.AddParameter("@nz_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(RetVal.Konobar_ID))
            database_api.AddParameter("@nz_stol_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(RetVal.Stol_ID))
            database_api.AddParameter("@nz_iznos", SqlDbType.Decimal, 12, RetVal.Total_Ukupno)
            database_api.AddParameter("@nz_popust", SqlDbType.Decimal, 12, RetVal.Total_Popust)
            database_api.AddParameter("@nz_iznos_bez_popusta", SqlDbType.Decimal, 12, RetVal.Total_Bez_Popusta)

            ' Order items come from ArticleDTable_Full and are converted by
            ' mod_get_datatable_DB_NARUDZBA into the structured parameter.
            database_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_NARUDZBA(RetVal.ArticleDTable_Full))
            database_api.ExecuteStoredProcedure()

            If database_api.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                RetVal.ID = database_api.Command.Parameters("@RetVal_ID").Value
            Else
                RetVal.ID = -1
            End If

            If database_api.Command.Parameters("@RetVal_BrojDnevni").Value IsNot DBNull.Value Then
                RetVal.Broj_Dnevni = database_api.Command.Parameters("@RetVal_BrojDnevni").Value
            Else
                ' The daily number falls back to 0 here, while the consumption method uses -1 for
                ' the same output.
                RetVal.Broj_Dnevni = 0
            End If

            If database_api.Command.Parameters("@RetVal_BrojFull").Value IsNot DBNull.Value Then
                ' @RetVal_BrojFull is declared Int, and its value goes through text back to
                ' Integer. For example, 1234 becomes "1234" and then 1234 in Broj_Total, and
                ' DBNull gives 0.
                RetVal.Broj_Total = CInt(CStr(database_api.Command.Parameters("@RetVal_BrojFull").Value))
            Else
                RetVal.Broj_Total = 0
            End If

            database_api.Dispose()
            Return RetVal
        Catch ex As Exception
            If database_api IsNot Nothing Then database_api.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves a consumption record and its items through Konobar_Insert_KONZUMACIJA_ALL, sending the
    ''' receipt id held in inKonzumacijaObj.Racun_ID. ID, Broj_Dnevni and Broj_Full are filled from
    ''' the outputs on the object taken from inKonzumacijaObj.
    ''' </summary>
    Public Function DBase_Konobar_Insert_KONZUMACIJA_ALL(ByVal inKonzumacijaObj As cls_man_KONZUMACIJA_Item) As cls_man_KONZUMACIJA_Item
        Dim database_api As cls_db_DATABASE_API = Nothing
        Try
            database_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            database_api.Command = Nothing
            database_api.SQL = "Konobar_Insert_KONZUMACIJA_ALL"
            database_api.InitializeCommand()
            database_api.Command.CommandTimeout = DB_timeout
            database_api.AddParameter_Output("@RetVal_BrojFull", SqlDbType.Int, 12, DBNull.Value)
            database_api.AddParameter_Output("@RetVal_BrojDnevni", SqlDbType.Int, 12, DBNull.Value)
            database_api.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            database_api.AddParameter("@kzz_racun_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Racun_ID))
            database_api.AddParameter("@kzz_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Konobar_ID))
            database_api.AddParameter("@kzz_stol_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Stol_ID))
            database_api.AddParameter("@kzz_tvrtka_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Tvrtka_ID))
            database_api.AddParameter("@kzz_narucitelj_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Narucitelj_ID))
            database_api.AddParameter("@kzz_kasa_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Kasa_ID))
            database_api.AddParameter("@kzz_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inKonzumacijaObj.Vrijeme))
            database_api.AddParameter("@kzz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inKonzumacijaObj.Nadnevak))
            ' @kzz_popust takes Total_Popust_Postotak, while the other amounts take the Total_*
            ' values, all passed without conversion.
            database_api.AddParameter("@kzz_popust", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_Popust_Postotak)
            database_api.AddParameter("@kzz_iznos_bez_popusta", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_Bez_Popusta)
            database_api.AddParameter("@kzz_iznos", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_Ukupno)
            database_api.AddParameter("@kzz_pdv", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_PDV)
            database_api.AddParameter("@kzz_pnp", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_PNP)
            ' The note here is declared with size 30, against 200 for the receipt note.
            database_api.AddParameter("@kzz_napomena", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inKonzumacijaObj.Napomena))
            ' Items come from StavkeDView and are converted by mod_get_datatable_DB_KONZUMACIJA
            ' into the structured parameter.
            database_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_KONZUMACIJA(inKonzumacijaObj.StavkeDView))
            database_api.ExecuteStoredProcedure()

            Dim RetVal = inKonzumacijaObj

            If database_api.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                RetVal.ID = database_api.Command.Parameters("@RetVal_ID").Value
            Else
                ' A DBNull id gives -1, matching the fallback in the other two methods.
                RetVal.ID = -1
            End If

            If database_api.Command.Parameters("@RetVal_BrojDnevni").Value IsNot DBNull.Value Then
                RetVal.Broj_Dnevni = database_api.Command.Parameters("@RetVal_BrojDnevni").Value
            Else
                ' A DBNull daily number gives -1 here, not 0 as in the order method.
                RetVal.Broj_Dnevni = -1
            End If

            If database_api.Command.Parameters("@RetVal_BrojFull").Value IsNot DBNull.Value Then
                ' The Int output is converted to Integer and then to text for Broj_Full. For
                ' example, 57 becomes "57", and DBNull gives an empty string.
                RetVal.Broj_Full = CStr(CInt(database_api.Command.Parameters("@RetVal_BrojFull").Value))
            Else
                RetVal.Broj_Full = ""
            End If

            database_api.Dispose()
            Return RetVal

        Catch ex As Exception
            ' Disposal happens only when construction succeeded, since database_api stays Nothing
            ' if the constructor throws.
            If database_api IsNot Nothing Then database_api.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

End Class
