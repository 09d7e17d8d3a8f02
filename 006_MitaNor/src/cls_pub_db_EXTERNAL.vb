''' <summary>
''' Reads article and raw-material lists from an external SQL Server database through table-valued
''' functions, and writes daily sales, goods receipts and orders through stored procedures. Each
''' data method first checks PubVar_settings_IS_DEMO; when it is set, the method returns canned demo
''' data, or sleeps for one second and returns 1, without touching the database. Each real call
''' builds its own cls_pub_db_API from the constructor's connection string, then sets SQL,
''' initializes a command, adds parameters and executes. The receipt and order writers insert a
''' header, read back the key it generates, and insert every line with that key inside one
''' transaction on one shared connection. Failures are rethrown as a new Exception that keeps the
''' original message and inner exception.
''' </summary>
Public Class cls_pub_db_EXTERNAL

    Dim DB_obj As cls_pub_db_API
    ''' <summary>
    ''' Command timeout in seconds, applied to the header and single-row write commands; line-item
    ''' commands do not set it.
    ''' </summary>
    Dim DB_timeout As Integer = 30
    ''' <summary>
    ''' Only the connection string is kept between calls; every method opens its own cls_pub_db_API
    ''' from it, so no connection or transaction outlives a single method call.
    ''' </summary>
    Dim InConnString As String = ""

    ''' <summary>
    ''' Only stores the string and opens nothing, so a bad connection string surfaces at the first
    ''' non-demo call, not here.
    ''' </summary>
    Public Sub New(In_ConnString As String)
        InConnString = In_ConnString
    End Sub


    ''' <summary>
    ''' Returns a three-table DataSet in the same layout as the demo data, with the live
    ''' raw-material list placed in table 1.
    ''' </summary>
    Public Function DBase_Ugo_Get_LISTA_ARTIKALA() As DataSet
        Try

            ' In demo mode the full demo DataSet is returned as is, including any rows in its
            ' tables 0 and 2.
            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Return mod_Public_Get_Ugo_LISTA_ARTIKALA_DEMO()
            End If

            Dim Sql As String = ""
            Dim DB_obj As New cls_pub_db_API(InConnString)


            Dim DS_object_from_PROC As New DataSet
            ' Calls the database function _BlueListaSirovina with no arguments;
            ' InitializeCommand_SQLscript is used because this is a query text, not a procedure
            ' name.
            Sql = "select * from _BlueListaSirovina ()"

            DB_obj.Command = Nothing
            DB_obj.SQL = Sql
            DB_obj.InitializeCommand_SQLscript()
            ' The result lands in a table named artikli_list, and it is read back below as
            ' Tables(0) because it is the only table in this fresh DataSet.
            DB_obj.FillDataSet(DS_object_from_PROC, "artikli_list")
            DB_obj.Dispose()

            'ubaci prazne tablice iz DEMO verzije i vrati
            Dim ds_temp As DataSet = mod_Public_Get_Ugo_LISTA_ARTIKALA_DEMO()
            Dim ds As New DataSet
            ' Clone copies columns but no rows, so table 0 of the result is always empty in live
            ' mode.
            ds.Tables.Add(ds_temp.Tables(0).Clone) 'table0 labeli
            ' Copy brings both the schema and the rows, so the returned table does not depend on
            ' DS_object_from_PROC after it goes out of scope.
            ds.Tables.Add(DS_object_from_PROC.Tables(0).Copy) 'table1 rađeni iz stored proc
            ' Table 2 is an empty clone, like table 0. Callers that index tables 0 to 2 get the
            ' same positions in demo and live mode.
            ds.Tables.Add(ds_temp.Tables(2).Clone) 'table2 ostatak labela

            Return ds

        Catch ex As Exception
            ' Wraps the error in a new Exception with the same message and the original's
            ' InnerException; the caught exception itself is not passed on as the inner one.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Writes one sold article through _BlueDnevniUtrosak and returns whatever
    ''' ExecuteStoredProcedure reports; the demo path returns 1 after a one-second pause.
    ''' </summary>
    Public Function DBase_Ugo_Insert_PRODANI_ARTIKLI(in_Nadnevak As String, _
                            in_Sifra_Artikla As Integer, in_Sifra_Placanja As Integer, _
                             in_PDV_postotak As Double, in_PNP_postotak As Double, _
                            in_Cijena_Artikla As Double, in_Kolicina As Double, _
                             in_Ukupno_PDV As Double, in_Ukupno_PNP As Double, in_Ukupno_TOTAL As Double) As Integer
        Try

            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Threading.Thread.Sleep(1000) 'imitacija upis
                ' The fixed 1 lets callers treat a demo write like a successful live one.
                Return 1
            End If


            Dim DB_obj As New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "_BlueDnevniUtrosak"
            DB_obj.InitializeCommand()
            ' Set after InitializeCommand, because the command object exists only from that call
            ' onwards.
            DB_obj.Command.CommandTimeout = Me.DB_timeout 'insert timeout

            ' The branch code sent to the procedure is the program ID setting, not a value passed
            ' in by the caller.
            DB_obj.AddParameter("@cUtr_sifra_poslovnice", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(PubVar_settings_PROGRAM_ID))
            ' CDate parses the incoming text with the current culture; text it cannot parse throws
            ' before any database call and is rewrapped by the Catch below.
            DB_obj.AddParameter("@dUtr_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(CDate(in_Nadnevak)))
            ' The integer article code is sent as text because the procedure parameter is
            ' NVarChar(20).
            DB_obj.AddParameter("@cUtr_sifra_artikla", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(CStr(in_Sifra_Artikla)))
            DB_obj.AddParameter("@nUtr_sifra_placanja", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(in_Sifra_Placanja))
            DB_obj.AddParameter("@nUtr_pdv_postotak", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_PDV_postotak))
            DB_obj.AddParameter("@nUtr_pnp_postotak", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_PNP_postotak))
            DB_obj.AddParameter("@nUtr_cijena_artikla_mpc", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_Cijena_Artikla))
            DB_obj.AddParameter("@nUtr_kolicina ", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_Kolicina))

            ' No output or error parameter is read here, so rejection by the procedure shows up
            ' only through an exception or through this return value.
            Dim retvalue As Integer = DB_obj.ExecuteStoredProcedure
            DB_obj.Dispose()

            Return retvalue

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Inserts a goods receipt header through _BluePrimkaZag and one _BluePrimkaStavke call for
    ''' each raw-material row, all in one transaction; returns 1 once committed.
    ''' </summary>
    Public Function DBase_Ugo_Insert_PRIMKA(InObj As cls_ugo_PRIMKA) As Integer
        Dim DB_tran As SqlClient.SqlTransaction = Nothing
        Try

            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Threading.Thread.Sleep(1000) 'imitacija upis
                Return 1
            End If

            ' Drops the time of day, so a booking time of 14:30 on any day is sent as midnight of
            ' that day.
            Dim datum_knjizenja As New DateTime(InObj.Time_Knjizenja.Year, InObj.Time_Knjizenja.Month, InObj.Time_Knjizenja.Day)
            ' Year 1 marks an unset DateTime (its default value), so an unset document date falls
            ' back to the booking date.
            Dim datum As DateTime = If(InObj.Time.Year <> 1, New DateTime(InObj.Time.Year, InObj.Time.Month, InObj.Time.Day), datum_knjizenja)
            ' An unset due date stays as the default DateTime rather than borrowing another date;
            ' DB_App_To_Database_GetDate decides how that value is sent.
            Dim VDatum As DateTime = If(InObj.Time_Dospijece.Year <> 1, New DateTime(InObj.Time_Dospijece.Year, InObj.Time_Dospijece.Month, InObj.Time_Dospijece.Day), New DateTime)


            Dim DB_obj As New cls_pub_db_API(InConnString)
            ' Header and lines go in one transaction on this connection: a rejected line rolls
            ' the header and the earlier lines back.
            DB_obj.OpenConnection()
            ' BeginTransaction needs an open connection, which is why OpenConnection comes first.
            DB_tran = DB_obj.Connection.BeginTransaction()

            DB_obj.Command = Nothing
            DB_obj.SQL = "_BluePrimkaZag"
            DB_obj.InitializeCommand()
            ' Every command run on a connection with a pending local transaction must have that
            ' transaction assigned, or SqlClient refuses to execute it.
            DB_obj.Command.Transaction = DB_tran
            DB_obj.Command.CommandTimeout = Me.DB_timeout 'insert timeout

            ' The procedure fills @cKljuc with the new header key, 13 characters at most; it is
            ' read back after execution and passed to each line.
            DB_obj.AddParameter_Output("@cKljuc", SqlDbType.NVarChar, 13, DBNull.Value)
            DB_obj.AddParameter("@cPr_sifra_poslovnice", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(PubVar_settings_PROGRAM_ID))
            DB_obj.AddParameter("@cPr_broj", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(InObj.Broj))
            DB_obj.AddParameter("@nPr_sys_broj", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.RedniBrojUSistemu))
            DB_obj.AddParameter("@nPr_dobavljac_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.Dobavljac_ID))
            DB_obj.AddParameter("@dPr_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(datum))
            DB_obj.AddParameter("@dPr_Datum_knjizenja", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(datum_knjizenja))
            DB_obj.AddParameter("@dPr_Datum_dospijeca", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(VDatum))
            ' The four amounts go in unconverted, unlike the text, number and date fields that
            ' pass through DB_App_To_Database helpers.
            DB_obj.AddParameter("@nPr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            DB_obj.AddParameter("@nPr_povratna_naknada", SqlDbType.Decimal, 12, InObj.Iznos_PovratnaNaknada)
            DB_obj.AddParameter("@nPr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            DB_obj.AddParameter("@nPr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)
            DB_obj.AddParameter("@cPr_napomena", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(InObj.Napomena))

            ' This header return value is not used; the method's result is the fixed 1 after the
            ' commit.
            Dim retvalue As Integer = DB_obj.ExecuteStoredProcedure

            'vrati ključ zaglavlja
            Dim cKljuc As String = ""
            ' If the procedure leaves the key null, cKljuc stays empty and the lines are still
            ' sent with an empty key.
            If DB_obj.Command.Parameters("@cKljuc").Value IsNot DBNull.Value Then
                cKljuc = DB_obj.Command.Parameters("@cKljuc").Value
                cKljuc = cKljuc.Trim
            End If


            '######################################################STAVKE

            'spremi stavke
            Dim DB_obj_Stavke As New cls_pub_db_API(InConnString)
            ' Reusing the header's connection puts the line inserts in the same transaction; a
            ' separate connection could not see or join it.
            DB_obj_Stavke.Connection = DB_obj.Connection
            Dim DB_retVal_Stavke As Integer
            Dim DB_retMSG_Stavke As String = ""
            ' Runs once per row of the view, in view order; with zero rows, only the header is
            ' written and committed.
            For i = 0 To InObj.SirovineList_DView.Count - 1

                ' Clearing Command before InitializeCommand rebuilds the command for each row, so
                ' each row's parameters are added to a fresh command and do not pile up on the
                ' previous row's.
                DB_obj_Stavke.Command = Nothing
                DB_obj_Stavke.SQL = "_BluePrimkaStavke"
                DB_obj_Stavke.InitializeCommand()
                ' The transaction is assigned again on each new command, for the same SqlClient
                ' rule as for the header command.
                DB_obj_Stavke.Command.Transaction = DB_tran

                ' The line procedure reports rejection through this 100-character output text, not
                ' through an exception.
                DB_obj_Stavke.AddParameter_Output("@cError", SqlDbType.NVarChar, 100, DBNull.Value)
                DB_obj_Stavke.AddParameter("@cKljuc", SqlDbType.NVarChar, 13, cKljuc)
                DB_obj_Stavke.AddParameter("@nPs_zaglavlje_sys_broj", SqlDbType.Int, 20, DB_App_To_Database_GetNumeric(InObj.RedniBrojUSistemu))
                ' Row values are read by column name from the DataView and passed raw; a missing
                ' column throws, and the Catch then rolls the transaction back.
                DB_obj_Stavke.AddParameter("@cPs_si_sifra", SqlDbType.NVarChar, 20, InObj.SirovineList_DView.Item(i).Item("si_sifra"))
                DB_obj_Stavke.AddParameter("@nPs_si_nabavljena_kolicina", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("ps_si_nabavljena_kolicina"))
                DB_obj_Stavke.AddParameter("@nPs_si_osnovica_netto", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("ps_si_cijena_osnovna_netto"))
                DB_obj_Stavke.AddParameter("@nPs_pdv_postotak", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("gpdv_postotak"))
                DB_obj_Stavke.AddParameter("@nPs_tot_osnovica", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("ps_tot_osnovica"))
                DB_obj_Stavke.AddParameter("@nPs_tot_pdv", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("ps_tot_pdv"))
                DB_obj_Stavke.AddParameter("@nPs_tot_ukupno", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("ps_tot_ukupno"))
                DB_obj_Stavke.AddParameter("@nPs_tot_povratna_naknada", SqlDbType.Decimal, 20, InObj.SirovineList_DView.Item(i).Item("ps_tot_povratna_naknada"))


                DB_retVal_Stavke = DB_obj_Stavke.ExecuteStoredProcedure

                ' A null or empty @cError means the line was accepted; any text counts as a
                ' rejection message.
                If DB_obj_Stavke.Command.Parameters("@cError").Value IsNot DBNull.Value Then
                    DB_retMSG_Stavke = DB_obj_Stavke.Command.Parameters("@cError").Value
                Else
                    DB_retMSG_Stavke = ""
                End If
                ' Stops at the first rejected line and rolls back the header and earlier lines.
                If DB_retMSG_Stavke <> "" Then
                    ' After this rollback the transaction's Connection becomes Nothing, so the
                    ' check in the Catch that the Throw below reaches skips a second rollback.
                    DB_tran.Rollback()
                    DB_obj.Dispose()
                    DB_obj_Stavke.Dispose()
                    ' The procedure's own message becomes the exception text, and the Catch
                    ' rewraps it with the same message.
                    Throw New Exception(DB_retMSG_Stavke)
                End If
            Next

            ' Commit comes only after every line was accepted, so header and lines are stored
            ' together or not at all.
            DB_tran.Commit()
            DB_obj.Dispose()
            DB_obj_Stavke.Dispose()


            ' Returns 1 whatever the header and line procedures reported.
            Return 1


        Catch ex As Exception
            ' A failure before Commit that left the transaction open rolls it back here.
            If DB_tran IsNot Nothing AndAlso DB_tran.Connection IsNot Nothing Then DB_tran.Rollback()
            ' Runs after the rollback check, so the caller gets the message only after the
            ' database work is undone.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Returns only the live article table for this branch, not the three-table layout that the
    ''' raw-material reader builds.
    ''' </summary>
    Public Function DBase_Mal_Get_LISTA_ARTIKALA() As DataTable
        Try

            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Return mod_Public_Get_Mal_LISTA_ARTIKALA_DEMO
            End If

            Dim DB_obj As New cls_pub_db_API(InConnString)

            '####DOHVATI LISTU
            Dim DS_object_from_DB As New DataSet

            ' The function takes the branch code as a parameter, so each program ID sees its own
            ' article list.
            Dim Sql As String = "select * from _BlueListaArtikala (@cSifra_poslovnice)"

            DB_obj.Command = Nothing
            DB_obj.SQL = Sql
            DB_obj.InitializeCommand_SQLscript()
            ' The program ID is passed as is here, without the DB_App_To_Database_GetText
            ' conversion used for the write calls.
            DB_obj.AddParameter("@cSifra_poslovnice", SqlDbType.NVarChar, 20, PubVar_settings_PROGRAM_ID)
            DB_obj.FillDataSet(DS_object_from_DB, "artikli_list")
            DB_obj.Dispose()

            ' Tables(0) is the artikli_list table just filled, since this DataSet starts empty.
            Return DS_object_from_DB.Tables(0)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    Public Function DBase_Mal_Insert_PRODANI_ARTIKLI(in_Nadnevak As String, _
                            in_Sifra_Artikla As Integer, in_Sifra_Placanja As Integer, _
                             in_PDV_postotak As Double, _
                            in_Cijena_Artikla As Double, in_Kolicina As Double, _
                             in_Ukupno_PDV As Double, in_Ukupno_POVRATNA_NAKNADA As Double, in_Ukupno_TOTAL As Double) As Integer
        Try

            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Threading.Thread.Sleep(1000) 'imitacija upis
                Return 1
            End If

            'obrana
            Dim DB_retMSG As String = ""

            Dim DB_obj As New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "_BlueDnevniUtrosak"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = Me.DB_timeout 'insert timeout

            ' Declared before the input parameters, as in the line-item writers, so the procedure
            ' can return a rejection message here.
            DB_obj.AddParameter_Output("@cError", SqlDbType.NVarChar, 100, DBNull.Value)

            DB_obj.AddParameter("@cUtr_sifra_poslovnice", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(PubVar_settings_PROGRAM_ID))
            DB_obj.AddParameter("@dUtr_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(CDate(in_Nadnevak)))
            DB_obj.AddParameter("@cUtr_sifra_artikla", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(CStr(in_Sifra_Artikla)))
            DB_obj.AddParameter("@nUtr_sifra_placanja", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(in_Sifra_Placanja))
            DB_obj.AddParameter("@nUtr_pdv_postotak", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_PDV_postotak))
            DB_obj.AddParameter("@nUtr_pnp_postotak", SqlDbType.Decimal, 12, DBNull.Value) 'FAKE---VODITI DA NEMA POVRATNE NAKNADE
            DB_obj.AddParameter("@nUtr_cijena_artikla_mpc", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_Cijena_Artikla))
            DB_obj.AddParameter("@nUtr_kolicina ", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(in_Kolicina))

            Dim retvalue As Integer = DB_obj.ExecuteStoredProcedure

            ' A non-null @cError value is taken as the message; null counts as no error.
            If DB_obj.Command.Parameters("@cError").Value IsNot DBNull.Value Then
                DB_retMSG = DB_obj.Command.Parameters("@cError").Value
            Else
                DB_retMSG = ""
            End If
            ' Any non-empty message is raised as an exception after the API object is released, so
            ' callers never get a return value for a rejected sale.
            If DB_retMSG <> "" Then
                DB_obj.Dispose()
                Throw New Exception(DB_retMSG)
            End If

            DB_obj.Dispose()


            ' Reached only when @cError came back null or empty.
            Return retvalue

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Same header-then-lines transaction as the raw-material receipt writer, but the rows come
    ''' from ArtikliList_DView and the return-fee amounts are sent as zero.
    ''' </summary>
    Public Function DBase_Mal_Insert_PRIMKA(InObj As cls_mal_PRIMKA) As Integer
        Dim DB_tran As SqlClient.SqlTransaction = Nothing
        Try

            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Threading.Thread.Sleep(1000) 'imitacija upis
                Return 1
            End If

            ' Same date handling as the raw-material receipt: the time of day is dropped, and
            ' unset dates (year 1) fall back as there.
            Dim datum_knjizenja As New DateTime(InObj.Time_Knjizenja.Year, InObj.Time_Knjizenja.Month, InObj.Time_Knjizenja.Day)
            Dim datum As DateTime = If(InObj.Time.Year <> 1, New DateTime(InObj.Time.Year, InObj.Time.Month, InObj.Time.Day), datum_knjizenja)
            Dim VDatum As DateTime = If(InObj.Time_Dospijece.Year <> 1, New DateTime(InObj.Time_Dospijece.Year, InObj.Time_Dospijece.Month, InObj.Time_Dospijece.Day), New DateTime)


            Dim DB_obj As New cls_pub_db_API(InConnString)
            ' Header and lines go in one transaction on this connection: a rejected line rolls
            ' the header and the earlier lines back.
            DB_obj.OpenConnection()
            ' The transaction is stored in DB_tran, declared before Try, so the Catch can still
            ' roll it back.
            DB_tran = DB_obj.Connection.BeginTransaction()

            DB_obj.Command = Nothing
            DB_obj.SQL = "_BluePrimkaZag"
            DB_obj.InitializeCommand()
            DB_obj.Command.Transaction = DB_tran
            DB_obj.Command.CommandTimeout = Me.DB_timeout 'insert timeout

            DB_obj.AddParameter_Output("@cKljuc", SqlDbType.NVarChar, 13, DBNull.Value)
            DB_obj.AddParameter("@cPr_sifra_poslovnice", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(PubVar_settings_PROGRAM_ID))
            DB_obj.AddParameter("@cPr_broj", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(InObj.Broj))
            DB_obj.AddParameter("@nPr_sys_broj", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.RedniBrojUSistemu))
            DB_obj.AddParameter("@nPr_dobavljac_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.Dobavljac_ID))
            DB_obj.AddParameter("@dPr_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(datum))
            DB_obj.AddParameter("@dPr_Datum_knjizenja", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(datum_knjizenja))
            DB_obj.AddParameter("@dPr_Datum_dospijeca", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(VDatum))
            DB_obj.AddParameter("@nPr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            ' The header return fee is fixed at 0 here, where the raw-material receipt sends the
            ' object's own amount.
            DB_obj.AddParameter("@nPr_povratna_naknada", SqlDbType.Decimal, 12, 0)
            DB_obj.AddParameter("@nPr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            DB_obj.AddParameter("@nPr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)
            DB_obj.AddParameter("@cPr_napomena", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(InObj.Napomena))

            Dim retvalue As Integer = DB_obj.ExecuteStoredProcedure

            'vrati ključ zaglavlja
            Dim cKljuc As String = ""
            ' A null key leaves cKljuc empty, and the lines are then sent with an empty key.
            If DB_obj.Command.Parameters("@cKljuc").Value IsNot DBNull.Value Then
                cKljuc = DB_obj.Command.Parameters("@cKljuc").Value
                cKljuc = cKljuc.Trim
            End If


            '######################################################STAVKE

            'spremi stavke
            Dim DB_obj_Stavke As New cls_pub_db_API(InConnString)
            ' Sharing the header's connection keeps every line in the same transaction.
            DB_obj_Stavke.Connection = DB_obj.Connection
            Dim DB_retVal_Stavke As Integer
            Dim DB_retMSG_Stavke As String = ""
            ' Loops over the article view; with no rows, only the header is committed.
            For i = 0 To InObj.ArtikliList_DView.Count - 1

                DB_obj_Stavke.Command = Nothing
                DB_obj_Stavke.SQL = "_BluePrimkaStavke"
                DB_obj_Stavke.InitializeCommand()
                DB_obj_Stavke.Command.Transaction = DB_tran

                DB_obj_Stavke.AddParameter_Output("@cError", SqlDbType.NVarChar, 100, DBNull.Value)
                DB_obj_Stavke.AddParameter("@cKljuc", SqlDbType.NVarChar, 13, cKljuc)
                DB_obj_Stavke.AddParameter("@nPs_zaglavlje_sys_broj", SqlDbType.Int, 20, DB_App_To_Database_GetNumeric(InObj.RedniBrojUSistemu))
                ' Article columns (ar_sifra, ps_ar_kolicina, ps_ar_cijena_vpc) feed the same
                ' procedure parameters that the raw-material receipt fills from its si_ columns.
                DB_obj_Stavke.AddParameter("@cPs_si_sifra", SqlDbType.NVarChar, 20, InObj.ArtikliList_DView.Item(i).Item("ar_sifra"))
                DB_obj_Stavke.AddParameter("@nPs_si_nabavljena_kolicina", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("ps_ar_kolicina"))
                DB_obj_Stavke.AddParameter("@nPs_si_osnovica_netto", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("ps_ar_cijena_vpc"))
                DB_obj_Stavke.AddParameter("@nPs_pdv_postotak", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("gpdv_postotak"))
                DB_obj_Stavke.AddParameter("@nPs_tot_osnovica", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("ps_tot_osnovica"))
                DB_obj_Stavke.AddParameter("@nPs_tot_pdv", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("ps_tot_pdv"))
                DB_obj_Stavke.AddParameter("@nPs_tot_ukupno", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("ps_tot_ukupno"))
                'pekara nema povratne naknade, vec je ubrojana u iznos
                DB_obj_Stavke.AddParameter("@nPs_tot_povratna_naknada", SqlDbType.Decimal, 20, 0)

                DB_retVal_Stavke = DB_obj_Stavke.ExecuteStoredProcedure

                If DB_obj_Stavke.Command.Parameters("@cError").Value IsNot DBNull.Value Then
                    DB_retMSG_Stavke = DB_obj_Stavke.Command.Parameters("@cError").Value
                Else
                    DB_retMSG_Stavke = ""
                End If
                If DB_retMSG_Stavke <> "" Then
                    ' Rollback here clears the transaction's Connection, so the Catch reached by
                    ' the Throw below does not roll back twice.
                    DB_tran.Rollback()
                    DB_obj.Dispose()
                    DB_obj_Stavke.Dispose()
                    Throw New Exception(DB_retMSG_Stavke)
                End If
            Next

            ' Commit only after all lines were accepted; the method then returns 1 whatever the
            ' procedures returned.
            DB_tran.Commit()
            DB_obj.Dispose()
            DB_obj_Stavke.Dispose()


            Return 1


        Catch ex As Exception
            ' A failure before Commit that left the transaction open rolls it back here.
            If DB_tran IsNot Nothing AndAlso DB_tran.Connection IsNot Nothing Then DB_tran.Rollback()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Inserts an order header through _BlueNarudzbaZag and one _BlueNarudzbaStavke call for each
    ''' article row in a single transaction; returns 1 once committed.
    ''' </summary>
    Public Function DBase_Mal_Insert_NARUDZBENICA(InObj As cls_mal_NARUDZBENICA) As Integer
        Dim DB_tran As SqlClient.SqlTransaction = Nothing
        Try

            If PubVar_settings_IS_DEMO = True Then
                'automatski DEMO
                Threading.Thread.Sleep(1000) 'imitacija upis
                Return 1
            End If

            ' The order date is Nadnevak with the time of day removed; unlike the receipts, there
            ' is no fallback for an unset date.
            Dim datum_knjizenja As New DateTime(InObj.Nadnevak.Year, InObj.Nadnevak.Month, InObj.Nadnevak.Day)


            Dim DB_obj As New cls_pub_db_API(InConnString)
            ' Header and lines go in one transaction on this connection: a rejected line rolls
            ' the header and the earlier lines back.
            DB_obj.OpenConnection()
            ' Opening the connection and starting the transaction before the header keeps header
            ' and lines atomic.
            DB_tran = DB_obj.Connection.BeginTransaction()

            DB_obj.Command = Nothing
            DB_obj.SQL = "_BlueNarudzbaZag"
            DB_obj.InitializeCommand()
            DB_obj.Command.Transaction = DB_tran
            DB_obj.Command.CommandTimeout = Me.DB_timeout 'insert timeout

            DB_obj.AddParameter_Output("@cKljuc", SqlDbType.NVarChar, 13, DBNull.Value)
            DB_obj.AddParameter("@cNz_sifra_poslovnice", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(PubVar_settings_PROGRAM_ID))
            ' The order number goes to the header as text through CStr, while each line below
            ' sends the same number as an Int.
            DB_obj.AddParameter("@nNz_broj", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(CStr(InObj.Broj)))
            DB_obj.AddParameter("@dNz_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(datum_knjizenja))
            DB_obj.AddParameter("@cNz_napomena", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(InObj.Napomena))

            Dim retvalue As Integer = DB_obj.ExecuteStoredProcedure

            'vrati ključ zaglavlja
            Dim cKljuc As String = ""
            ' The generated header key is trimmed before use; a null key leaves it empty.
            If DB_obj.Command.Parameters("@cKljuc").Value IsNot DBNull.Value Then
                cKljuc = DB_obj.Command.Parameters("@cKljuc").Value
                cKljuc = cKljuc.Trim
            End If


            '######################################################STAVKE

            'spremi stavke
            Dim DB_obj_Stavke As New cls_pub_db_API(InConnString)
            ' Lines share the header's connection so that they can join its transaction.
            DB_obj_Stavke.Connection = DB_obj.Connection
            Dim DB_retVal_Stavke As Integer
            Dim DB_retMSG_Stavke As String = ""
            ' One line call per article row; with an empty view, only the header is stored.
            For i = 0 To InObj.ArtikliList_DView.Count - 1

                DB_obj_Stavke.Command = Nothing
                DB_obj_Stavke.SQL = "_BlueNarudzbaStavke"
                DB_obj_Stavke.InitializeCommand()
                DB_obj_Stavke.Command.Transaction = DB_tran

                DB_obj_Stavke.AddParameter_Output("@cError", SqlDbType.NVarChar, 100, DBNull.Value)
                DB_obj_Stavke.AddParameter("@cKljuc", SqlDbType.NVarChar, 13, cKljuc)
                ' Lines are tied to the header by both the returned key and the numeric order
                ' number.
                DB_obj_Stavke.AddParameter("@nNs_zaglavlje_broj", SqlDbType.Int, 20, DB_App_To_Database_GetNumeric(InObj.Broj))
                DB_obj_Stavke.AddParameter("@cNs_sifra", SqlDbType.NVarChar, 20, InObj.ArtikliList_DView.Item(i).Item("ar_sifra"))
                ' The quantity is taken raw from the ns_kolicina column of the current row.
                DB_obj_Stavke.AddParameter("@nNs_kolicina", SqlDbType.Decimal, 20, InObj.ArtikliList_DView.Item(i).Item("ns_kolicina"))


                DB_retVal_Stavke = DB_obj_Stavke.ExecuteStoredProcedure

                If DB_obj_Stavke.Command.Parameters("@cError").Value IsNot DBNull.Value Then
                    DB_retMSG_Stavke = DB_obj_Stavke.Command.Parameters("@cError").Value
                Else
                    DB_retMSG_Stavke = ""
                End If
                If DB_retMSG_Stavke <> "" Then
                    ' This rollback clears the transaction's Connection, so the Catch check after
                    ' the Throw skips a second rollback.
                    DB_tran.Rollback()
                    DB_obj.Dispose()
                    DB_obj_Stavke.Dispose()
                    Throw New Exception(DB_retMSG_Stavke)
                End If
            Next

            ' Commit runs once every line returned no error text; the method then returns the
            ' fixed 1.
            DB_tran.Commit()
            DB_obj.Dispose()
            DB_obj_Stavke.Dispose()


            Return 1


        Catch ex As Exception
            ' A failure before Commit that left the transaction open rolls it back here.
            If DB_tran IsNot Nothing AndAlso DB_tran.Connection IsNot Nothing Then DB_tran.Rollback()
            ' Rethrows with the original message after any rollback, matching the other writers.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


End Class
