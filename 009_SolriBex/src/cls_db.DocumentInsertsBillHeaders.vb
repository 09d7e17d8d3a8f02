' Sends finished documents to SQL Server stored procedures, one call per document. The header's
' scalar fields become typed parameters, and the item rows go as a single Structured
' (table-valued) parameter built by mod_datatables_db from the object's DataView. Every insert
' follows the same sequence on a fresh cls_db_API: clear Command, set the procedure name,
' InitializeCommand, register output parameters, add inputs, execute, then read the outputs back
' from the same Command before Dispose. An output that comes back DBNull is replaced by a
' sentinel, which differs per method (-1, 0 or an empty string). The last region reads
' RACUNI_ZAGLAVLJE rows into a DataTable and updates single columns of one row with inline
' parameterized UPDATE statements.
Imports System.Text
Imports System.Data.SqlClient

Partial Public Class cls_db

#Region "Skladiste Insert procedures"

    Public Function DBase_Insert_PRIMKA(ByVal InObj As cls_sklad_primka) As cls_sklad_primka

        ' Each call creates its own cls_db_API on the current connection string, so no command
        ' state is shared between calls. It is disposed on both the success and the failure path,
        ' which is why Dispose appears twice.
        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            ' Command is cleared and the procedure name set before InitializeCommand runs. In
            ' every method here, parameters are added only after InitializeCommand.
            cSQL.Command = Nothing
            cSQL.SQL = "Skladiste_Insert_PRIMKA_ALL"
            cSQL.InitializeCommand()

            ' The output parameter is registered before execution and read back from
            ' cSQL.Command.Parameters afterwards. The same Command object must therefore still be
            ' in place after the call.
            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 16, DBNull.Value)

            ' Integer, text and date values pass through mod_convert_data helpers before binding,
            ' while the decimal amounts below are bound exactly as the object holds them.
            cSQL.AddParameter("@pr_sys_broj", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.RedniBrojUSistemu))
            cSQL.AddParameter("@pr_broj", SqlDbType.NVarChar, 25, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Broj))
            cSQL.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Dobavljac_ID))
            cSQL.AddParameter("@pr_datum", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            cSQL.AddParameter("@pr_datum_knjizenja", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Knjizenja))
            cSQL.AddParameter("@pr_datum_dospijeca", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Dospijece))

            cSQL.AddParameter("@pr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            cSQL.AddParameter("@pr_povratna_naknada", SqlDbType.Decimal, 12, InObj.Iznos_POV_NAK)
            cSQL.AddParameter("@pr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            cSQL.AddParameter("@pr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)

            cSQL.AddParameter("@pr_napomena", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            cSQL.AddParameter("@pr_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)

            ' The creation time comes from the client machine's clock at the moment of the call,
            ' not from the object.
            cSQL.AddParameter("@pr_time_created", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(Now))
            ' Status is always sent as False for a new PRIMKA, whatever the object contains.
            cSQL.AddParameter("@pr_status", SqlDbType.Bit, 1, False)

            'SIROVINE
            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_PRIMKA(InObj.SirovineList_DView))

            'IZVRSI INSERT
            InObj.ID = cSQL.ExecuteScalar()

            'DOHVATI VRIJEDNOST ID-A O VRACENIM VRIJEDNOSTIMA 
            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                ' This overrides the value ExecuteScalar just put into ID, so callers see the
                ' procedure's @RetVal_ID. For example, an output of 57 leaves ID = 57 whatever the
                ' scalar result was.
                InObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                ' -1 marks an insert whose procedure returned no @RetVal_ID. The method does not
                ' throw in that case, so callers have to test for it.
                InObj.ID = -1
            End If

            cSQL.Dispose()

            'Return
            Return InObj

        Catch ex As Exception

            cSQL.Dispose()
            ' Callers receive a new Exception carrying the original message and inner exception.
            ' They cannot catch by the original exception type, such as SqlException.
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    Public Function DBase_Insert_OTPIS(ByVal InObj As cls_sklad_otpis) As cls_sklad_otpis

        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            cSQL.Command = Nothing
            cSQL.SQL = "Skladiste_Insert_OTPIS_ALL"
            cSQL.InitializeCommand()

            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 16, DBNull.Value)

            cSQL.AddParameter("@ot_broj", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            cSQL.AddParameter("@ot_datum", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            cSQL.AddParameter("@ot_opis", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            cSQL.AddParameter("@ot_napomena", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            cSQL.AddParameter("@ot_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            ' @ot_dopusteni carries the object's DozvoljeniOtpis flag alongside the Proknjizeno
            ' flag.
            cSQL.AddParameter("@ot_dopusteni", SqlDbType.Bit, 1, InObj.DozvoljeniOtpis)
            ' Now is bound directly here, without the mod_convert_data date helper used for the
            ' other date parameters, and with size 20 rather than 12.
            cSQL.AddParameter("@ot_time_created", SqlDbType.DateTime, 20, Now)

            'SIROVINE
            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_OTPIS(InObj.SirovineList_DView))

            'IZVRSI INSERT
            InObj.ID = cSQL.ExecuteScalar()

            'DOHVATI VRIJEDNOST ID-A O VRACENIM VRIJEDNOSTIMA 
            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                InObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                InObj.ID = -1
            End If

            cSQL.Dispose()

            'Return
            Return InObj

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    Public Function DBase_Insert_IZDATNICA(ByVal InObj As cls_sklad_izdatnica) As cls_sklad_izdatnica

        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            cSQL.Command = Nothing
            cSQL.SQL = "Skladiste_Insert_IZDATNICA_ALL"
            cSQL.InitializeCommand()

            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 16, DBNull.Value)

            cSQL.AddParameter("@iz_broj", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            cSQL.AddParameter("@iz_datum", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            cSQL.AddParameter("@iz_mo_id_fk", SqlDbType.Int, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.MjestoOtpremeID))
            cSQL.AddParameter("@iz_opis", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            cSQL.AddParameter("@iz_napomena", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))

            cSQL.AddParameter("@iz_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)

            ' As in PRIMKA, the creation time is the client clock converted through the date
            ' helper.
            cSQL.AddParameter("@iz_time_created", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(Now))

            'SIROVINE
            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_IZDATNICA(InObj.SirovineList_DView))

            'IZVRSI INSERT
            InObj.ID = cSQL.ExecuteScalar()

            'DOHVATI VRIJEDNOST ID-A O VRACENIM VRIJEDNOSTIMA 
            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                InObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                InObj.ID = -1
            End If

            cSQL.Dispose()

            'Return
            Return InObj

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    ''' <summary>
    ''' Unlike the other document inserts, this returns only the Integer ID (or -1), although it
    ''' also writes that ID onto InObj.
    ''' </summary>
    Public Function DBase_Insert_INVENTURA(ByVal InObj As cls_sklad_inventura) As Integer

        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            cSQL.Command = Nothing
            cSQL.SQL = "Skladiste_Insert_INVENTURA_ALL"
            cSQL.InitializeCommand()

            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 16, DBNull.Value)

            cSQL.AddParameter("@in_broj", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            cSQL.AddParameter("@in_nadnevak", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(InObj.Nadnevak))
            ' @in_knjizenje takes the object's Knjizenje flag, while @in_proknjizeno below is
            ' always True regardless of the object.
            cSQL.AddParameter("@in_knjizenje", SqlDbType.Bit, 1, InObj.Knjizenje)
            cSQL.AddParameter("@in_proknjizeno", SqlDbType.Bit, 1, True)
            cSQL.AddParameter("@in_napomena", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))


            'SIROVINE
            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_INVENTURA(InObj.SirovineList_DView))

            'IZVRSI INSERT
            InObj.ID = cSQL.ExecuteScalar()

            'DOHVATI VRIJEDNOST ID-A O VRACENIM VRIJEDNOSTIMA 
            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                InObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                InObj.ID = -1
            End If

            cSQL.Dispose()

            'Return
            Return InObj.ID

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    ''' <summary>
    ''' Runs Konobar_Insert_NARUDZBA_ALL through ExecuteStoredProcedure rather than ExecuteScalar.
    ''' All results come from three output parameters: the ID, a daily number and a full number.
    ''' </summary>
    Public Function DBase_Konobar_Insert_NARUDZBA_ALL(ByVal InObj As cls_man_NARUDZBA_Full) As cls_man_NARUDZBA_Full

        ' Input fields (except the action type) are read from OutObj, and the results are written
        ' onto it before it is returned.
        Dim OutObj As cls_man_NARUDZBA_Full = InObj

        'INSERT JELA
        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try

            cSQL.Command = Nothing
            cSQL.SQL = "Konobar_Insert_NARUDZBA_ALL"

            cSQL.InitializeCommand()
            ' CommandTimeout is in seconds. A procedure running past 30 seconds fails with an
            ' exception that ends in the Catch block.
            cSQL.Command.CommandTimeout = 30

            ' All three outputs must be registered before execution so they can be read back after
            ' it.
            cSQL.AddParameter_Output("@RetVal_BrojFull", SqlDbType.Int, 12, DBNull.Value)
            cSQL.AddParameter_Output("@RetVal_BrojDnevni", SqlDbType.Int, 12, DBNull.Value)
            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            ' The action type is bound as text of up to 15 characters, taken from str_ACTION_TYPE.
            cSQL.AddParameter("@nz_action_type", SqlDbType.NVarChar, 15, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(InObj.str_ACTION_TYPE))
            cSQL.AddParameter("@nz_vrijeme", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(OutObj.Vrijeme))
            cSQL.AddParameter("@nz_dan", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(OutObj.Nadnevak))
            cSQL.AddParameter("@nz_kasa_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(OutObj.Kasa_ID))
            cSQL.AddParameter("@nz_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(OutObj.Konobar_ID))
            cSQL.AddParameter("@nz_stol_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(OutObj.Stol_ID))
            ' The three totals are bound independently. This method does not check that they agree
            ' with each other or with the item rows.
            cSQL.AddParameter("@nz_iznos", SqlDbType.Decimal, 12, OutObj.Total_Ukupno)
            cSQL.AddParameter("@nz_popust", SqlDbType.Decimal, 12, OutObj.Total_Popust)
            cSQL.AddParameter("@nz_iznos_bez_popusta", SqlDbType.Decimal, 12, OutObj.Total_Bez_Popusta)

            ' Item rows come from ArticleDTable_Full, converted into the shape the procedure's
            ' table parameter expects.
            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_NARUDZBA(OutObj.ArticleDTable_Full))

            'IZVRSI INSERT
            cSQL.ExecuteStoredProcedure()

            'DOHVATI VRIJEDNOST ID-A O VRACENIM VRIJEDNOSTIMA
            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                OutObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                OutObj.ID = -1
            End If

            If cSQL.Command.Parameters("@RetVal_BrojDnevni").Value IsNot DBNull.Value Then
                OutObj.Broj_Dnevni = CInt(cSQL.Command.Parameters("@RetVal_BrojDnevni").Value)
            Else
                ' A missing daily number becomes 0 here, whereas
                ' DBase_Konobar_Insert_KONZUMACIJA_ALL uses -1 for the same case.
                OutObj.Broj_Dnevni = 0
            End If

            If cSQL.Command.Parameters("@RetVal_BrojFull").Value IsNot DBNull.Value Then
                ' The value is converted through a string before CInt. For example, an output of
                ' 1234 becomes "1234" and then 1234.
                OutObj.Broj_Total = CInt(CStr(cSQL.Command.Parameters("@RetVal_BrojFull").Value))
            Else
                OutObj.Broj_Total = 0
            End If

            cSQL.Dispose()

            'Return
            Return OutObj

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    ''' <summary>
    ''' Inserts a cls_man_KONZUMACIJA_Item with its StavkeDView items through
    ''' Konobar_Insert_KONZUMACIJA_ALL. It reads back the ID, daily number and full number the same
    ''' way the NARUDZBA insert does.
    ''' </summary>
    Public Function DBase_Konobar_Insert_KONZUMACIJA_ALL(ByVal inKonzumacijaObj As cls_man_KONZUMACIJA_Item) As cls_man_KONZUMACIJA_Item

        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try

            cSQL.Command = Nothing
            cSQL.SQL = "Konobar_Insert_KONZUMACIJA_ALL"

            cSQL.InitializeCommand()
            cSQL.Command.CommandTimeout = 30

            cSQL.AddParameter_Output("@RetVal_BrojFull", SqlDbType.Int, 12, DBNull.Value)
            cSQL.AddParameter_Output("@RetVal_BrojDnevni", SqlDbType.Int, 12, DBNull.Value)
            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            cSQL.AddParameter("@kzz_racun_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Racun_ID))
            cSQL.AddParameter("@kzz_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Konobar_ID))
            cSQL.AddParameter("@kzz_stol_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Stol_ID))
            cSQL.AddParameter("@kzz_tvrtka_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Tvrtka_ID))
            cSQL.AddParameter("@kzz_narucitelj_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Narucitelj_ID))
            cSQL.AddParameter("@kzz_kasa_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inKonzumacijaObj.Kasa_ID))
            cSQL.AddParameter("@kzz_vrijeme", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inKonzumacijaObj.Vrijeme))
            cSQL.AddParameter("@kzz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inKonzumacijaObj.Nadnevak))
            ' @kzz_popust is bound from Total_Popust_Postotak, while the NARUDZBA insert binds its
            ' @nz_popust from Total_Popust.
            cSQL.AddParameter("@kzz_popust", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_Popust_Postotak)
            cSQL.AddParameter("@kzz_iznos_bez_popusta", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_Bez_Popusta)
            cSQL.AddParameter("@kzz_iznos", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_Ukupno)
            cSQL.AddParameter("@kzz_pdv", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_PDV)
            cSQL.AddParameter("@kzz_pnp", SqlDbType.Decimal, 12, inKonzumacijaObj.Total_PNP)
            ' The note is limited to 30 characters here, compared with 50 for the warehouse
            ' documents and 100 for PONUDA.
            cSQL.AddParameter("@kzz_napomena", SqlDbType.NVarChar, 30, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inKonzumacijaObj.Napomena))

            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_KONZUMACIJA(inKonzumacijaObj.StavkeDView))

            cSQL.ExecuteStoredProcedure()

            ' outObj is taken from the input only after execution succeeds, so a failed call never
            ' reaches these assignments.
            Dim outObj As cls_man_KONZUMACIJA_Item = inKonzumacijaObj

            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                outObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                outObj.ID = -1
            End If
            If cSQL.Command.Parameters("@RetVal_BrojDnevni").Value IsNot DBNull.Value Then
                outObj.Broj_Dnevni = CInt(cSQL.Command.Parameters("@RetVal_BrojDnevni").Value)
            Else
                ' A missing daily number is -1 here, not 0 as in the NARUDZBA insert.
                outObj.Broj_Dnevni = -1
            End If

            If cSQL.Command.Parameters("@RetVal_BrojFull").Value IsNot DBNull.Value Then
                ' Broj_Full is a String in this class. An output of 57 becomes "57", and a DBNull
                ' output becomes an empty string.
                outObj.Broj_Full = CStr(CInt(cSQL.Command.Parameters("@RetVal_BrojFull").Value))
            Else
                outObj.Broj_Full = ""
            End If

            cSQL.Dispose()

            'Return
            Return outObj

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

#End Region

#Region "Management_Add New Data"
    Public Function DBase_Management_Insert_PONUDA_ALL(ByVal inObj As cls_man_PONUDA_Item) As cls_man_PONUDA_Item

        Dim cSQL As cls_db_API
        cSQL = New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try


            Dim newObj As cls_man_PONUDA_Item = inObj

            '###########################################################
            'PONUDA ### PONUDA
            '###########################################################
            cSQL.Command = Nothing
            cSQL.SQL = "Management_Insert_PONUDA_ALL"
            cSQL.InitializeCommand()
            ' Uses the same 30-second limit as the Konobar inserts, while the Skladiste inserts
            ' leave the timeout to cls_db_API.
            cSQL.Command.CommandTimeout = 30

            cSQL.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            cSQL.AddParameter("@pnz_broj", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Broj))
            cSQL.AddParameter("@pnz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
            cSQL.AddParameter("@pnz_kn_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            cSQL.AddParameter("@pnz_tv_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tvrtka_ID))
            ' Napomena is allowed 100 characters here.
            cSQL.AddParameter("@pnz_napomena", SqlDbType.NVarChar, 100, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))

            cSQL.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_PONUDA(inObj.Stavke_Ponuda_DView))

            'IZVRSI INSERT
            newObj.ID = cSQL.ExecuteScalar()

            ' As in the warehouse inserts, the output parameter replaces whatever ExecuteScalar
            ' assigned to ID.
            If cSQL.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                newObj.ID = CInt(cSQL.Command.Parameters("@RetVal_ID").Value)
            Else
                newObj.ID = -1
            End If

            cSQL.Dispose()

            'Return
            Return newObj

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

#End Region

#Region "Pregled Racuna"
    ''' <summary>
    ''' Fills a DataSet from Pregledi_Get_RACUNI_ZAGLAVLJE and returns its first table.
    ''' </summary>
    Public Function DBase_Get_RACUNI_ZAGLAVLJE() As DataTable
        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim m_DBDS As New DataSet

            cSQL.Command = Nothing
            cSQL.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            cSQL.InitializeCommand()
            ' The date range is a fixed, very wide constant window rather than a caller-chosen
            ' range, so callers cannot narrow the result through this method.
            cSQL.AddParameter("@day_start", SqlDbType.DateTime, 12, New Date(2000, 1, 1))
            cSQL.AddParameter("@day_end", SqlDbType.DateTime, 12, New Date(2100, 1, 1))
            ' The results are loaded under the name res_list into a DataSet created empty just
            ' above, so Tables(0) is the table this call filled.
            cSQL.FillDataSet(m_DBDS, "res_list")
            cSQL.Dispose()

            Return m_DBDS.Tables(0)
        Catch ex As Exception
            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function

    ''' <summary>
    ''' Sets rz_fis_type on the RACUNI_ZAGLAVLJE row whose rz_id_pk equals Rn_ID, using an inline
    ''' UPDATE instead of a stored procedure.
    ''' </summary>
    Public Sub DBase_Set_RACUNI_ZAGLAVLJE_FISK_TYPE(ByVal Rn_ID As Integer, ByVal FiskType As Integer)
        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim res As Integer

            cSQL.Command = Nothing

            Dim cmd_args As New StringBuilder
            cmd_args.Append("")
            ' Both values are bound as named parameters rather than concatenated into the text.
            cmd_args.Append("update RACUNI_ZAGLAVLJE set rz_fis_type = @rz_fis_type where rz_id_pk = @rz_id_pk")

            cSQL.SQL = cmd_args.ToString

            ' InitializeCommand_SQLscript is used instead of InitializeCommand because cSQL.SQL
            ' holds a statement here, not a procedure name.
            cSQL.InitializeCommand_SQLscript()

            ' SqlClient binds parameters by name, so adding @rz_id_pk before @rz_fis_type does not
            ' have to match their order in the statement.
            cSQL.AddParameter("@rz_id_pk", SqlDbType.Int, 12, Rn_ID)
            cSQL.AddParameter("@rz_fis_type", SqlDbType.Int, 12, FiskType)

            ' An Rn_ID that matches no row makes the UPDATE change nothing, and the statement
            ' itself raises no error for that.
            res = cSQL.ExecuteStoredProcedure()

            cSQL.Dispose()

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try
    End Sub

    ''' <summary>
    ''' Sets rz_fis_uuid on the RACUNI_ZAGLAVLJE row with rz_id_pk = Rn_ID, using the same
    ''' inline-UPDATE pattern as DBase_Set_RACUNI_ZAGLAVLJE_FISK_TYPE.
    ''' </summary>
    Public Sub DBase_Set_RACUNI_ZAGLAVLJE_GUUID(ByVal Rn_ID As Integer, ByVal newGUUID As String)
        Dim cSQL As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim res As Integer

            cSQL.Command = Nothing

            Dim cmd_args As New StringBuilder
            cmd_args.Append("")
            cmd_args.Append("update RACUNI_ZAGLAVLJE set rz_fis_uuid = @rz_fis_uuid where rz_id_pk = @rz_id_pk")

            cSQL.SQL = cmd_args.ToString

            cSQL.InitializeCommand_SQLscript()

            cSQL.AddParameter("@rz_id_pk", SqlDbType.Int, 12, Rn_ID)
            ' The value is bound as NVarChar with size 50, matching the width declared for this
            ' parameter.
            cSQL.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 50, newGUUID)

            res = cSQL.ExecuteStoredProcedure()

            cSQL.Dispose()

        Catch ex As Exception

            cSQL.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)

        End Try
    End Sub

#End Region

End Class
