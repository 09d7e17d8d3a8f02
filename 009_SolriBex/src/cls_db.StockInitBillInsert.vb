' Loads the starting state of three kinds of stock document (an issue, a write-off and an
' inventory) and inserts a complete bill, all through stored procedures. Each method creates its
' own cls_db_API from the current connection string and disposes it on both the success path and
' the catch path. Every call follows the same order: clear Command, set SQL, call
' InitializeCommand, add parameters, run, then read the output parameters back from the same
' Command. The three loaders map the first row of the first result table to a header object, or
' fill defaults when it is empty. They then attach the second result table and its DefaultView as
' the item list and derive the totals from it.
Imports System.Data.SqlClient

Imports SolriBex.mod_convert_data

Partial Public Class cls_db


#Region " --------------------- DATABASE: GET SKLADISTE ------------------------- "

    ''' <summary>
    ''' Builds an issue document object. The procedure must return at least two result tables:
    ''' Tables(0) holds the header and Tables(1) holds the item rows. If either is missing, the
    ''' indexer throws and the catch block rewraps the error.
    ''' </summary>
    Public Function DBase_Skladiste_Get_IZDATNICA_INIT() As cls_sklad_izdatnica
        ' Each call gets its own API object, so nothing on the connection is shared between these
        ' methods.
        Dim CURRENT_DB As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim inventura_ds As Data.DataSet
        Dim izdatnica_obj As cls_sklad_izdatnica

        Dim loop_max, loop_cur As Integer

        Dim RetVal As Integer


        Try
            izdatnica_obj = New cls_sklad_izdatnica
            inventura_ds = New Data.DataSet

            ' Command is cleared and SQL set before InitializeCommand. The @RetVal lookup further
            ' down reads CURRENT_DB.Command, so it must be the command that was actually run.
            CURRENT_DB.Command = Nothing
            CURRENT_DB.SQL = "Skladiste_Get_INIT_IZDATNICA"

            CURRENT_DB.InitializeCommand()
            ' The only parameter is the integer output @RetVal. For a fixed-length type such as
            ' Int, SqlClient does not use the size argument to shape the value.
            CURRENT_DB.AddParameter_Output("@RetVal", SqlDbType.Int, 16, DBNull.Value)

            ' Runs the procedure and loads its result tables into the DataSet. The output
            ' parameter is read only after this call returns.
            CURRENT_DB.FillDataSet(inventura_ds, "izdatnica_info")

            'rezultat @RetVal
            If Not (CURRENT_DB.Command.Parameters("@RetVal").Value Is DBNull.Value) Then
                ' A non-null output is cast to Integer. A DBNull output becomes -1 on the next
                ' branch, so RetVal always holds a number before the header is built.
                RetVal = CType(CURRENT_DB.Command.Parameters("@RetVal").Value, Integer)
            Else
                RetVal = -1
            End If


            'header informacije o izdatnici
            If inventura_ds.Tables(0).Rows.Count <> 0 Then

                ' Only row 0 of the header table is read and any further rows are ignored. Each
                ' column passes through the matching DB_To_APP converter before it reaches the
                ' object.
                izdatnica_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(inventura_ds.Tables(0).Rows(0)("iz_id_pk"))
                izdatnica_obj.Broj = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("iz_broj"))
                izdatnica_obj.Time = mod_convert_data_DB_To_APP_Get_DATE(inventura_ds.Tables(0).Rows(0)("iz_datum"))
                izdatnica_obj.MjestoOtpremeID = mod_convert_data_DB_To_APP_Get_INTEGER(inventura_ds.Tables(0).Rows(0)("iz_mo_id_fk"))
                izdatnica_obj.MjestoOtpremeName = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("mo_oznaka"))
                izdatnica_obj.Opis = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("iz_opis"))
                izdatnica_obj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("iz_napomena"))
                izdatnica_obj.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(inventura_ds.Tables(0).Rows(0)("iz_proknjizeno"))
                izdatnica_obj.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(inventura_ds.Tables(0).Rows(0)("iz_time_created"))

            Else
                ' With no header row, ID -1 marks that no stored header was found. Broj receives
                ' RetVal, so an output of 17 gives Broj 17 and a null output gives -1.
                izdatnica_obj.ID = -1
                izdatnica_obj.Broj = RetVal
                izdatnica_obj.Time = Nothing
                izdatnica_obj.MjestoOtpremeID = -1
                izdatnica_obj.MjestoOtpremeName = ""
                izdatnica_obj.Opis = ""
                izdatnica_obj.Napomena = ""
                izdatnica_obj.Proknjizeno = False
                izdatnica_obj.CreationTime = Nothing
            End If

            'tb_skl_sirovine_izdatnice_items_temp(1)
            izdatnica_obj.SirovineList_DTable = inventura_ds.Tables(1)


            'recalculate loop
            izdatnica_obj.Count_POV_NAK = 0
            ' The totals are zeroed before summing, so the loop starts from a known base.
            izdatnica_obj.Count_OSNOVICA = 0
            izdatnica_obj.Count_PDV = 0
            izdatnica_obj.Count_TOTAL = 0

            izdatnica_obj.Count_POV_NAK = 0

            ' loop_max is the item row count. An empty item table skips the loop and leaves every
            ' total at 0.
            loop_max = izdatnica_obj.SirovineList_DTable.Rows.Count
            For loop_cur = 0 To loop_max - 1
                ' Each row adds its four column values, converted to Double, to the running
                ' totals. For example, two rows with is_tot_ukupno 10.5 and 4.5 give Count_TOTAL
                ' 15.0.
                izdatnica_obj.Count_POV_NAK += mod_convert_data_DB_To_APP_Get_DOUBLE((izdatnica_obj.SirovineList_DTable.Rows(loop_cur)("is_tot_pov_nak")))
                izdatnica_obj.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE((izdatnica_obj.SirovineList_DTable.Rows(loop_cur)("is_tot_osnovica")))
                izdatnica_obj.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE((izdatnica_obj.SirovineList_DTable.Rows(loop_cur)("is_tot_pdv")))
                izdatnica_obj.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE((izdatnica_obj.SirovineList_DTable.Rows(loop_cur)("is_tot_ukupno")))
            Next


            ' The view is the table's own DefaultView, so filtering or sorting through it works on
            ' the same rows the totals were summed from.
            izdatnica_obj.SirovineList_DView = izdatnica_obj.SirovineList_DTable.DefaultView

            ' Disposed before the return, because the catch block only disposes on the error path.
            CURRENT_DB.Dispose()

            Return izdatnica_obj

        Catch ex As Exception
            ' Disposed here as well, so the API object is released when any step above throws.
            CURRENT_DB.Dispose()
            ' The caller gets a plain Exception that carries the original message and the
            ' original's InnerException.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Same flow as the issue loader, but for a write-off. Broj is read through the INTEGER
    ''' converter, there is no dispatch-place field, the DozvoljeniOtpis flag is added and only
    ''' three totals are kept.
    ''' </summary>
    Public Function DBase_Skladiste_Get_OTPIS_INIT() As cls_sklad_otpis
        ' A per-call API object, disposed on both paths like the other methods.
        Dim CURRENT_DB As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim inventura_ds As Data.DataSet
        Dim otpis_obj As cls_sklad_otpis

        Dim loop_max, loop_cur As Integer

        Dim RetVal As Integer


        Try
            otpis_obj = New cls_sklad_otpis
            inventura_ds = New Data.DataSet

            CURRENT_DB.Command = Nothing
            CURRENT_DB.SQL = "Skladiste_Get_INIT_OTPIS"

            CURRENT_DB.InitializeCommand()
            ' The integer output @RetVal is read after FillDataSet, exactly as in the issue
            ' loader.
            CURRENT_DB.AddParameter_Output("@RetVal", SqlDbType.Int, 16, DBNull.Value)

            CURRENT_DB.FillDataSet(inventura_ds, "otpis_info")

            'rezultat @RetVal
            If Not (CURRENT_DB.Command.Parameters("@RetVal").Value Is DBNull.Value) Then
                ' A null output falls to -1 on the next branch, and that value becomes Broj when
                ' no header row comes back.
                RetVal = CType(CURRENT_DB.Command.Parameters("@RetVal").Value, Integer)
            Else
                RetVal = -1
            End If


            'header informacije o otpisu
            If inventura_ds.Tables(0).Rows.Count <> 0 Then

                ' Only the first header row is mapped. The ot_dopusteni column feeds
                ' DozvoljeniOtpis.
                otpis_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(inventura_ds.Tables(0).Rows(0)("ot_id_pk"))
                otpis_obj.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(inventura_ds.Tables(0).Rows(0)("ot_broj"))
                otpis_obj.Time = mod_convert_data_DB_To_APP_Get_DATE(inventura_ds.Tables(0).Rows(0)("ot_datum"))
                otpis_obj.Opis = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("ot_opis"))
                otpis_obj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("ot_napomena"))
                otpis_obj.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(inventura_ds.Tables(0).Rows(0)("ot_proknjizeno"))
                otpis_obj.DozvoljeniOtpis = mod_convert_data_DB_To_APP_Get_BOOLEAN(inventura_ds.Tables(0).Rows(0)("ot_dopusteni"))
                otpis_obj.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(inventura_ds.Tables(0).Rows(0)("ot_time_created"))
            Else
                ' Defaults for the no-header case: ID -1, Broj taken from RetVal, empty texts, not
                ' posted.
                otpis_obj.ID = -1
                otpis_obj.Broj = RetVal
                otpis_obj.Time = Nothing
                otpis_obj.Opis = ""
                otpis_obj.Napomena = ""
                otpis_obj.Proknjizeno = False
                ' DozvoljeniOtpis defaults to True here, while Proknjizeno defaults to False.
                otpis_obj.DozvoljeniOtpis = True
                otpis_obj.CreationTime = Nothing
            End If


            ' The second result table becomes the item list. The totals below are computed from
            ' it, not read from the header.
            otpis_obj.SirovineList_DTable = inventura_ds.Tables(1)


            'recalculate loop
            otpis_obj.Count_OSNOVICA = 0
            ' Only three totals are reset and summed here. This class has no equivalent of the
            ' issue document's Count_POV_NAK.
            otpis_obj.Count_PDV = 0
            otpis_obj.Count_TOTAL = 0

            ' Sums the os_tot_* columns over every item row. With zero rows, all three totals stay
            ' at 0.
            loop_max = otpis_obj.SirovineList_DTable.Rows.Count
            For loop_cur = 0 To loop_max - 1
                otpis_obj.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE((otpis_obj.SirovineList_DTable.Rows(loop_cur)("os_tot_osnovica")))
                otpis_obj.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE((otpis_obj.SirovineList_DTable.Rows(loop_cur)("os_tot_pdv")))
                otpis_obj.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE((otpis_obj.SirovineList_DTable.Rows(loop_cur)("os_tot_ukupno")))
            Next

            ' The view shares the rows of the item table.
            otpis_obj.SirovineList_DView = otpis_obj.SirovineList_DTable.DefaultView

            ' Released before the object is returned.
            CURRENT_DB.Dispose()

            Return otpis_obj

        Catch ex As Exception
            ' The API object is released before the error is rewrapped with the original message
            ' and inner exception.
            CURRENT_DB.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads the starting inventory. Unlike the other two loaders, it leaves the total to the
    ''' object's own RecalculateTotalValue instead of summing the rows inline.
    ''' </summary>
    Public Function DBase_Skladiste_Get_INVENTURA_INIT() As cls_sklad_inventura
        Dim CURRENT_DB As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Dim inventura_ds As Data.DataSet
        Dim inventura_obj As cls_sklad_inventura

        Dim RetVal As Integer

        Try
            inventura_obj = New cls_sklad_inventura
            inventura_ds = New Data.DataSet

            CURRENT_DB.Command = Nothing
            CURRENT_DB.SQL = "Skladiste_Get_INIT_INVENTURA"

            CURRENT_DB.InitializeCommand()
            ' The output @RetVal is declared with size 12. For an Int parameter this has the same
            ' effect as the 16 used elsewhere.
            CURRENT_DB.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            ' The procedure's result tables land in inventura_ds, with the header table first and
            ' the item list second.
            CURRENT_DB.FillDataSet(inventura_ds, "inventura_info")

            'rezultat @RetVal
            If Not (CURRENT_DB.Command.Parameters("@RetVal").Value Is DBNull.Value) Then
                ' A null output leaves RetVal at -1 through the else branch.
                RetVal = CType(CURRENT_DB.Command.Parameters("@RetVal").Value, Integer)
            Else
                RetVal = -1
            End If


            'header informacije o inventuri
            If inventura_ds.Tables(0).Rows.Count <> 0 Then

                ' The header is mapped from row 0 only. No creation time is read for an inventory.
                inventura_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(inventura_ds.Tables(0).Rows(0)("in_id_pk"))
                inventura_obj.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(inventura_ds.Tables(0).Rows(0)("in_broj"))
                inventura_obj.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(inventura_ds.Tables(0).Rows(0)("in_nadnevak"))
                inventura_obj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(inventura_ds.Tables(0).Rows(0)("in_napomena"))
                inventura_obj.Knjizenje = mod_convert_data_DB_To_APP_Get_BOOLEAN(inventura_ds.Tables(0).Rows(0)("in_knjizenje"))
                inventura_obj.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(inventura_ds.Tables(0).Rows(0)("in_proknjizeno"))

            Else
                ' With no header row, ID is -1 and Broj comes from RetVal. Nadnevak gets the
                ' current local time instead of an empty date, and Knjizenje defaults to True.
                inventura_obj.ID = -1
                inventura_obj.Broj = RetVal
                inventura_obj.Nadnevak = Now
                inventura_obj.Napomena = ""
                inventura_obj.Proknjizeno = False
                inventura_obj.Knjizenje = True
            End If


            'preuzimanje popisa sirovina
            inventura_obj.SirovineList_DTable = inventura_ds.Tables(1)
            ' The view is set before the recalculation, so both the table and the view are in
            ' place when RecalculateTotalValue runs.
            inventura_obj.SirovineList_DView = inventura_obj.SirovineList_DTable.DefaultView
            ' The total is derived by the object's own method rather than a loop here, so any rule
            ' for how rows add up lives in that class.
            inventura_obj.RecalculateTotalValue()


            ' The API object is released on the success path.
            CURRENT_DB.Dispose()

            Return inventura_obj

        Catch ex As Exception
            ' The API object is released before the error goes up with the original message.
            CURRENT_DB.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Inserts a bill with its fiscal data, payment splits and item rows in one procedure call. It
    ''' writes the generated ID and bill numbers back into the same object passed in, and returns
    ''' that object.
    ''' </summary>
    Public Function DBase_Insert_RACUN(ByVal inRacun As cls_temp_racun) As cls_temp_racun
        ' A per-call API object. It is disposed both after a successful run and in the catch
        ' block.
        Dim CURRENT_DB As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            ' The same Command reset and initialize order as the loaders, so the output parameters
            ' added next belong to the command that runs.
            CURRENT_DB.Command = Nothing
            CURRENT_DB.SQL = "Konobar_Insert_RACUN_ALL"
            CURRENT_DB.InitializeCommand()

            ' Three outputs are declared: the new row ID, the numeric bill number and the full
            ' bill number as text of up to 50 characters.
            CURRENT_DB.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 16, DBNull.Value)
            CURRENT_DB.AddParameter_Output("@RetVal_BillNr", SqlDbType.Int, 16, DBNull.Value)
            CURRENT_DB.AddParameter_Output("@RetVal_BillNrFull", SqlDbType.NVarChar, 50, DBNull.Value)

            ' Dates, IDs and texts pass through the APP_To_DB converters before binding.
            CURRENT_DB.AddParameter("@rz_vrijeme", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.Racun_Vrijeme))
            CURRENT_DB.AddParameter("@rz_day", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.Racun_Dan))
            CURRENT_DB.AddParameter("@rz_kasa_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Kasa_ID))
            CURRENT_DB.AddParameter("@rz_konobar_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Konobar_ID))
            CURRENT_DB.AddParameter("@rz_stol_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Stol_ID))
            CURRENT_DB.AddParameter("@rz_placanje_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Placanje_ID))
            CURRENT_DB.AddParameter("@rz_iznos", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Total))
            CURRENT_DB.AddParameter("@rz_pdv", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Total_PDV))
            CURRENT_DB.AddParameter("@rz_pnp", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Total_PNP))
            CURRENT_DB.AddParameter("@rz_popust", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Popust))
            CURRENT_DB.AddParameter("@rz_iznos_bez_popusta", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Total_Bez_Popusta))

            CURRENT_DB.AddParameter("@rz_tvrtka_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Tvrtka_ID))
            CURRENT_DB.AddParameter("@rz_narucitelj_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Racun_Narucitelj_ID))
            CURRENT_DB.AddParameter("@rz_datum_dospijeca", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.DatumDospijeca))
            CURRENT_DB.AddParameter("@rz_nadnevak_isporuke", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.DatumIsporuke))
            ' The note is bound as NVarChar with a size of 200.
            CURRENT_DB.AddParameter("@rz_napomena", SqlDbType.NVarChar, 200, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Napomena))

            ' The fiscal UUID, protective code and JIR are bound as NVarChar 50, and the send and
            ' processing times as DateTime.
            CURRENT_DB.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_uuid))
            CURRENT_DB.AddParameter("@rz_fis_zastitni_kod", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_zastitni_kod))
            CURRENT_DB.AddParameter("@rz_fis_vrijeme_slanja", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.fis_vrijeme_slanja))
            CURRENT_DB.AddParameter("@rz_fis_vrijeme_obrade", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.fis_vrijeme_obrade))
            CURRENT_DB.AddParameter("@rz_fis_jir", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_jir))
            CURRENT_DB.AddParameter("@rz_fis_paragon_broj", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_paragon_broj))

            CURRENT_DB.AddParameter("@rz_fis_ozn_pos_pros", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_ozn_pos_pros))
            CURRENT_DB.AddParameter("@rz_fis_ozn_nap_uredaja", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_ozn_nap_uredaja))

            ' The Bit parameters (fis_naknadna_dostava, rz_fis_nap_fiskalizirano,
            ' rz_fis_nap_naknadna_dostava and u_Sustavu_PDVa) are passed as-is, without a
            ' converter, unlike the surrounding fields.
            CURRENT_DB.AddParameter("@rz_fis_naknadna_dostava", SqlDbType.Bit, 1, inRacun.fis_naknadna_dostava)
            ' The storno sign and payment-type code are single-character NVarChar values.
            CURRENT_DB.AddParameter("@rz_fis_storno_sign", SqlDbType.NVarChar, 1, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_storno_sign))
            CURRENT_DB.AddParameter("@rz_fis_racun_source_id", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.fis_racun_source_id))
            CURRENT_DB.AddParameter("@rz_fis_np", SqlDbType.NVarChar, 1, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.fis_np))

            ' Up to three payment splits are sent, each as a payment-type ID and an amount.
            CURRENT_DB.AddParameter("@rz_pl_1_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.np_1_ID))
            CURRENT_DB.AddParameter("@rz_pl_1_iznos", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.np_1_TOTAL))
            CURRENT_DB.AddParameter("@rz_pl_2_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.np_2_ID))
            CURRENT_DB.AddParameter("@rz_pl_2_iznos", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.np_2_TOTAL))
            CURRENT_DB.AddParameter("@rz_pl_3_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.np_3_ID))
            CURRENT_DB.AddParameter("@rz_pl_3_iznos", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.np_3_TOTAL))

            ' The second fiscalization group, with its own UUID, times, amount, payment ID, code
            ' and flags.
            CURRENT_DB.AddParameter("@rz_fis_nap_uuid", SqlDbType.NVarChar, 50, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.rz_fis_nap_uuid))
            CURRENT_DB.AddParameter("@rz_fis_nap_vrijeme_slanja", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.rz_fis_nap_vrijeme_slanja))

            CURRENT_DB.AddParameter("@rz_fis_nap_iznos", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.rz_fis_nap_iznos))
            CURRENT_DB.AddParameter("@rz_fis_nap_pl_id_fk", SqlDbType.Int, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.rz_fis_nap_pl_id_fk))

            CURRENT_DB.AddParameter("@rz_fis_nap_np", SqlDbType.NVarChar, 1, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.rz_fis_nap_np))

            CURRENT_DB.AddParameter("@rz_fis_nap_fiskalizirano", SqlDbType.Bit, 1, inRacun.rz_fis_nap_fiskalizirano)
            CURRENT_DB.AddParameter("@rz_fis_nap_naknadna_dostava", SqlDbType.Bit, 1, inRacun.rz_fis_nap_naknadna_dostava)
            CURRENT_DB.AddParameter("@rz_fis_nap_vrijeme_obrade", SqlDbType.DateTime, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_DATE(inRacun.rz_fis_nap_vrijeme_obrade))


            ' Fiscal ID, intermediary and order number are bound with sizes 12, 15 and 30.
            CURRENT_DB.AddParameter("@rz_fis2_id", SqlDbType.NVarChar, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk2_ID))
            CURRENT_DB.AddParameter("@rz_fis2_posrednik", SqlDbType.NVarChar, 15, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk2_POSREDNIK))
            CURRENT_DB.AddParameter("@rz_fis2_br_narudzbenice", SqlDbType.NVarChar, 30, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inRacun.Fisk2_BROJ_NARUDZBENICE))

            ' The fiscalization type is an integer. The VAT-system flag is a Bit taken straight
            ' from u_Sustavu_PDVa.
            CURRENT_DB.AddParameter("@rz_fis_type", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRacun.Fisk_Type))
            CURRENT_DB.AddParameter("@rz_sustav_pdva", SqlDbType.Bit, 1, inRacun.u_Sustavu_PDVa)


            ' The bill items go as a single table-valued parameter built from StavkeRacunaDTable.
            ' Its column layout must match the table type the procedure expects.
            CURRENT_DB.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_datatables_db.mod_Pub_Get_DataTable_For_DB_RACUN_ARCHIVE(inRacun.StavkeRacunaDTable))

            ' Runs the insert. All three output parameters are read only after this returns.
            CURRENT_DB.ExecuteStoredProcedure()


            With inRacun
                'return value
                If Not (CURRENT_DB.Command.Parameters("@RetVal_ID").Value Is DBNull.Value) Then
                    ' A returned ID such as 5021 is stored in Racun_ID, and a null output becomes
                    ' -1.
                    .Racun_ID = CType(CURRENT_DB.Command.Parameters("@RetVal_ID").Value, Integer)
                Else
                    .Racun_ID = -1
                End If

                If Not (CURRENT_DB.Command.Parameters("@RetVal_BillNr").Value Is DBNull.Value) Then
                    ' A null bill number becomes -1, which matches the ID's fallback.
                    .Racun_Broj = CType(CURRENT_DB.Command.Parameters("@RetVal_BillNr").Value, Integer)
                Else
                    .Racun_Broj = -1
                End If

                If Not (CURRENT_DB.Command.Parameters("@RetVal_BillNrFull").Value Is DBNull.Value) Then
                    ' A null full bill number becomes an empty string rather than Nothing.
                    .Racun_BrojFull = CType(CURRENT_DB.Command.Parameters("@RetVal_BillNrFull").Value, String)
                Else
                    .Racun_BrojFull = ""
                End If
            End With

            ' Disposed only after all outputs have been read from the command.
            CURRENT_DB.Dispose()

            ' The caller's own reference already holds the updated ID and numbers, because the
            ' same instance is returned.
            Return inRacun

        Catch ex As Exception
            ' The API object is released, then the error is rewrapped with the original message
            ' and inner exception.
            CURRENT_DB.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

End Class
