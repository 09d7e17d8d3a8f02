' Reads receipt, stock and lookup data through stored procedures and turns the results into
' application objects or integer ids. Every method follows one pattern: build a cls_db_API on the
' current connection string, clear its command, name a procedure, call InitializeCommand, add any
' parameters, fill a DataSet, then read values through the mod_convert_data_DB_To_APP helpers. The
' receipt loader copies the first row of the first result set into a cls_main_racun_archive and
' takes the second result set as its line items. The stock method hands the whole DataSet to
' cls_sklad_stanje_osnovno, and the id lookups scan a full list for an exact match. Each method
' disposes its cls_db_API on both the success and the failure path and rethrows failures as a new
' Exception.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Public Class cls_db

#Region "Subs - Functions - MAIN RACUN ARCHIVE"

    ''' <summary>
    ''' Loads one archived receipt by id. It returns Nothing when the procedure yields no row.
    ''' Otherwise only row 0 of the first result set supplies the header fields, so any further rows
    ''' there are ignored.
    ''' </summary>
    Public Function DBase_Get_RACUN_BY_ID(ByVal RacunID As Integer) As cls_main_racun_archive
        ' Created outside the Try so that the Catch block can still reach it and dispose it.
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try

            Dim DS As New DataSet
            db.command = Nothing
            ' The command is cleared and the procedure name is set before InitializeCommand. Every
            ' method in this file uses the same order.
            db.SQL = "Pregledi_Get_RACUN_BY_ID"
            db.InitializeCommand()
            ' db.command was set to Nothing just above, so InitializeCommand must build a fresh
            ' command before its timeout can be set. Only this method sets a timeout, at 30
            ' seconds.
            db.command.CommandTimeout = 30
            '------------------------------------------------------------------------------------------------
            db.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(RacunID))
            '------------------------------------------------------------------------------------------------
            db.FillDataSet(DS, "racuni_list")
            ' Stays Nothing unless a header row is found. Callers must handle a Nothing result for
            ' an unknown id.
            Dim RetVal As cls_main_racun_archive = Nothing
            ' Tables(0) must exist even when it is empty. With no rows, the mapping, the line-item
            ' table and the recalculation below are all skipped.
            If (DS.Tables(0).Rows.Count <> 0) Then
                RetVal = New cls_main_racun_archive
                ' Each column is passed through a type-specific converter rather than cast
                ' directly, so the converter decides how database nulls end up in the object.
                RetVal.Racun_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_id_pk"))
                RetVal.Racun_Full_Nr = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_broj_full"))
                RetVal.Racun_Broj = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_broj"))
                RetVal.Racun_Vrijeme = mod_convert_data_DB_To_APP_Get_DATE(DS.Tables(0).Rows(0).Item("rz_vrijeme"))
                RetVal.Racun_Dan = mod_convert_data_DB_To_APP_Get_DATE(DS.Tables(0).Rows(0).Item("rz_dan"))
                RetVal.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_konobar_id_fk"))
                RetVal.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("kn_name"))
                RetVal.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("kn_oib"))
                RetVal.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("kn_oznaka"))
                RetVal.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("kn_status"))
                RetVal.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_stol_id_fk"))
                ' The table number is read from the st_name column through the integer converter,
                ' while the display name comes from st_description.
                RetVal.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("st_name"))
                RetVal.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("st_description"))
                RetVal.Kasa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_kasa_id_fk"))
                RetVal.Kasa_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("ks_name"))
                RetVal.Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(DS.Tables(0).Rows(0).Item("rz_popust"))
                RetVal.Racun_Placanje_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_placanje_id_fk"))
                RetVal.Racun_Placanje_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("np_name"))
                RetVal.Racun_Placanje_MainCategory_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("np_category_fk"))
                ' Up to three split payments are stored side by side. Each one has an id, a name
                ' taken from NP_NAZIV_n and an amount.
                RetVal.Racun_Pl_1_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_pl_1_id_fk"))
                RetVal.Racun_Pl_1_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("NP_NAZIV_1"))
                RetVal.Racun_Pl_1_IZNOS = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_pl_1_iznos"))
                RetVal.Racun_Pl_2_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_pl_2_id_fk"))
                RetVal.Racun_Pl_2_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("NP_NAZIV_2"))
                RetVal.Racun_Pl_2_IZNOS = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_pl_2_iznos"))
                RetVal.Racun_Pl_3_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_pl_3_id_fk"))
                RetVal.Racun_Pl_3_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("NP_NAZIV_3"))
                RetVal.Racun_Pl_3_IZNOS = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_pl_3_iznos"))
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
                RetVal.Racun_Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_tvrtka_id_fk"))
                ' Company header fields used on the receipt, all read as text.
                RetVal.Racun_Tvrtka_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_ime"))
                RetVal.Racun_Tvrtka_Address = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_adresa"))
                RetVal.Racun_Tvrtka_Place = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_mjesto"))
                RetVal.Racun_Tvrtka_MB = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_maticni_broj"))
                RetVal.Racun_Tvrtka_OIB = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_oib"))
                RetVal.Racun_Tvrtka_Drzava = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_state"))
                RetVal.Racun_Tvrtka_PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("tv_porezni_broj"))
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
                RetVal.Racun_Narucitelj_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_narucitelj_id_fk"))
                ' Orderer id and name, followed by the free-text remark.
                RetVal.Racun_Narucitelj_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("na_ime"))
                RetVal.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_napomena"))
                ' The amount before discount, PDV, PNP and the grand total are read from stored
                ' columns. The base amount is not stored and is derived below.
                RetVal.Total_Bez_Popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(DS.Tables(0).Rows(0).Item("rz_iznos_bez_popusta"))
                RetVal.Total_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DS.Tables(0).Rows(0).Item("rz_pdv"))
                RetVal.Total_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DS.Tables(0).Rows(0).Item("rz_pnp"))
                RetVal.Total_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DS.Tables(0).Rows(0).Item("rz_iznos"))
                ' The base is the grand total minus PDV minus PNP. For example, a total of 125.00
                ' with PDV 20.00 and PNP 5.00 gives a base of 100.00.
                RetVal.Total_Osnovica = RetVal.Total_Ukupno - RetVal.Total_PDV - RetVal.Total_PNP
                ' Rounded to two decimals because subtracting Doubles can leave binary tails. A
                ' result such as 99.99999999 therefore becomes 100.00.
                RetVal.Total_Osnovica = Math.Round(RetVal.Total_Osnovica, 2)
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
                RetVal.Fisk_uuid = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_uuid"))
                ' Fiscalisation data for the receipt: send and processing times, the JIR, the
                ' protective code, the device and premises marks, the late-delivery flag, and the
                ' storno link to a source receipt.
                RetVal.Fisk_fis_vrijeme_slanja = mod_convert_data_DB_To_APP_Get_DATE(DS.Tables(0).Rows(0).Item("rz_fis_vrijeme_slanja"))
                RetVal.Fisk_fis_vrijeme_obrade = mod_convert_data_DB_To_APP_Get_DATE(DS.Tables(0).Rows(0).Item("rz_fis_vrijeme_obrade"))
                RetVal.Fisk_fis_jir = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_jir"))
                RetVal.Fisk_fis_paragon_broj = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_paragon_broj"))
                RetVal.Fisk_ozn_pos_pros = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_ozn_pos_pros"))
                RetVal.Fisk_ozn_nap_uredaja = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_ozn_nap_uredaja"))
                RetVal.Fisk_zastitni_kod = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_zastitni_kod"))
                RetVal.Fisk_naknadna_dostava = mod_convert_data_DB_To_APP_Get_BOOLEAN(DS.Tables(0).Rows(0).Item("rz_fis_naknadna_dostava"))
                RetVal.Fisk_storno_sign = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_storno_sign"))
                RetVal.Fisk_racun_source_id = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_fis_racun_source_id"))
                RetVal.Fisk_racun_source_full_nr = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_racun_source_broj_full"))
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
                RetVal.Fisk_fis_np = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_np"))
                ' A second block of fiscal fields with the rz_fis_nap prefix. It holds its own
                ' uuid, send time, amount, payment id, text and a fiscalised flag.
                RetVal.rz_fis_nap_uuid1 = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_nap_uuid"))
                RetVal.rz_fis_nap_vrijeme_slanja = mod_convert_data_DB_To_APP_Get_DATE(DS.Tables(0).Rows(0).Item("rz_fis_nap_vrijeme_slanja"))
                RetVal.rz_fis_nap_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(DS.Tables(0).Rows(0).Item("rz_fis_nap_iznos"))
                RetVal.rz_fis_nap_pl_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(0).Rows(0).Item("rz_fis_nap_pl_id_fk"))
                RetVal.rz_fis_nap_np = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(0).Item("rz_fis_nap_np"))
                RetVal.rz_fis_nap_fiskalizirano = mod_convert_data_DB_To_APP_Get_BOOLEAN(DS.Tables(0).Rows(0).Item("rz_fis_nap_fiskalizirano"))
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
                RetVal.StavkeRacunaDTable = DS.Tables(1)
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
                RetVal.RekapitulacijaPoreza_RecalculateAll()
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------
            End If
            ' The DataSet has already been filled, so the returned object keeps its data after the
            ' db object is disposed.
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            ' The caller receives a plain Exception that carries the original message and the
            ' original InnerException. The original exception object, its type and its stack trace
            ' are not passed on. All methods below rethrow the same way.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#Region "Subs - Functions - MAIN OSNOVNO"

#Region "GRAFOVI ZALIHA"

    ''' <summary>
    ''' Fetches stock quantities for the DateStart to DateEnd range. No rows are read here: the
    ''' whole DataSet and both dates go to the cls_sklad_stanje_osnovno constructor. An error thrown
    ''' while it is built is also rewrapped by the Catch.
    ''' </summary>
    Public Function DBase_Get_STANJE_SKLADISTA_OSNOVNO(ByVal DateStart As Date, ByVal DateEnd As Date) As cls_sklad_stanje_osnovno
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DS As New DataSet
            db.command = Nothing
            ' The DataSet is filled under the table name sirovine_list. Which result sets it holds
            ' is decided by the procedure.
            db.SQL = "Skladiste_Get_STANJE_SKLADISTA_KOLICINE"
            db.InitializeCommand()
            '------------------------------------------------------------------------------------------------
            db.AddParameter("@dateStart", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            ' Both bounds pass through the same APP_To_DB date converter as DateTime parameters.
            ' The procedure decides how it treats the range ends.
            db.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            '------------------------------------------------------------------------------------------------
            db.FillDataSet(DS, "sirovine_list")
            ' Construction happens before Dispose, so the new object reads from the
            ' already-filled, disconnected DataSet.
            Dim RetVal As New cls_sklad_stanje_osnovno(DS, DateStart, DateEnd)
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#Region "get id from name"

    ''' <summary>
    ''' Returns the gs_id_pk of the first raw-material group whose gs_name equals in_name. It
    ''' returns -1 when nothing matches or the list is empty. With duplicate names, the first row in
    ''' the procedure's order wins.
    ''' </summary>
    Public Function DBase_Get_GRUPA_SIROVINA_ID_BY_NAME(ByVal in_name As String) As Integer
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DS As New DataSet
            db.command = Nothing
            ' No parameters are added. Every call loads the full group list and filters it in
            ' memory.
            db.SQL = "Osnovno_Get_GRUPE_SIROVINA"
            db.InitializeCommand()
            db.FillDataSet(DS, "grupa_sirovina")
            '----------------------------------------------------------------------------
            db.Dispose()
            ' -1 is the not-found marker, and callers must test for it before using the id.
            Dim RetVal As Integer = -1
            ' An empty table means the loop body never runs, so the -1 default is returned.
            For Each row As DataRow In DS.Tables(0).Rows
                Dim tmp_name As String = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("gs_name"))
                ' The match uses a whole-string = comparison, so a name differing by spaces does
                ' not match.
                If (tmp_name = in_name) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(row.Item("gs_id_pk"))
                    Exit For
                End If
            Next
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the do_id_pk of the first supplier whose do_name equals in_name, or -1 when there is
    ''' none. The full supplier list is loaded on every call.
    ''' </summary>
    Public Function DBase_Get_DOBAVLJAC_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' Set before the query so that a missing match, or an empty list, returns -1.
            Dim RetVal As Integer = -1
            Dim DS As New DataSet
            db.command = Nothing
            db.SQL = "Osnovno_Get_DOBAVLJACI"
            db.InitializeCommand()
            db.FillDataSet(DS, "list")
            '----------------------------------------------------------------------------
            Dim count As Integer = DS.Tables(0).Rows.Count
            ' The row count is taken once before the loop. With zero rows the range is 0 To -1, so
            ' the loop runs no iterations and RetVal stays -1.
            For i As Integer = 0 To count - 1
                Dim name As String = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("do_name"))
                If (in_name = name) Then
                    ' The id is read through the text converter and assigned to an Integer. Option
                    ' Strict Off allows this implicit conversion. Text that is not numeric would
                    ' raise an error, which the Catch rewraps.
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("do_id_pk"))
                    Exit For
                End If
            Next
            '----------------------------------------------------------------------------
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the tv_id_pk of the first company whose tv_ime equals in_name, or -1. It uses the
    ''' same full-list scan and first-match rule as the supplier lookup.
    ''' </summary>
    Public Function DBase_Get_TVRTKA_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1
            Dim DS As New DataSet
            db.command = Nothing
            db.SQL = "Osnovno_Get_TVRTKE"
            db.InitializeCommand()
            db.FillDataSet(DS, "list")
            '----------------------------------------------------------------------------
            Dim count As Integer = DS.Tables(0).Rows.Count
            For i As Integer = 0 To count - 1
                Dim name As String = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("tv_ime"))
                If (in_name = name) Then
                    ' The id again goes from text to Integer through the implicit conversion that
                    ' Option Strict Off permits.
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("tv_id_pk"))
                    Exit For
                End If
            Next
            '----------------------------------------------------------------------------
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Looks waiters up by OIB rather than by name. It returns the kn_id_pk of the first row whose
    ''' kn_oib equals in_oib, or -1.
    ''' </summary>
    Public Function DBase_Get_KONOBAR_ID_FROM_OIB(ByVal in_oib As String) As Integer
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1
            Dim DS As New DataSet
            db.command = Nothing
            db.SQL = "Osnovno_Get_KONOBARI"
            db.InitializeCommand()
            db.FillDataSet(DS, "list")
            '----------------------------------------------------------------------------
            Dim count As Integer = DS.Tables(0).Rows.Count
            For i As Integer = 0 To count - 1
                ' The OIB is compared as text with =, so the value passed in must match the stored
                ' format exactly.
                Dim OIB As String = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("kn_oib"))
                If (in_oib = OIB) Then
                    ' The text-to-Integer assignment relies on Option Strict Off, as in the
                    ' lookups above.
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("kn_id_pk"))
                    Exit For
                End If
            Next
            '----------------------------------------------------------------------------
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the gt_id_pk of the first touch-screen article group whose gt_name equals in_name,
    ''' or -1 when nothing matches or the list is empty.
    ''' </summary>
    Public Function DBase_Get_GRUPA_TOUCH_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1
            Dim DS As New DataSet
            db.command = Nothing
            db.SQL = "Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI"
            db.InitializeCommand()
            db.FillDataSet(DS, "list")
            '----------------------------------------------------------------------------
            Dim count As Integer = DS.Tables(0).Rows.Count
            For i As Integer = 0 To count - 1
                Dim NAME As String = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("gt_name"))
                If (in_name = NAME) Then
                    ' The first match ends the scan, so a duplicate name later in the list is
                    ' never reached.
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("gt_id_pk"))
                    Exit For
                End If
            Next
            '----------------------------------------------------------------------------
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the ga_id_pk of the first article group whose ga_name equals in_name, or -1. It
    ''' loads the whole group list on every call.
    ''' </summary>
    Public Function DBase_Get_GRUPA_ARTIKALA_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim db As New cls_db_API(Me.Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1
            Dim DS As New DataSet
            db.command = Nothing
            db.SQL = "Osnovno_Get_GRUPE_ARTIKALA"
            db.InitializeCommand()
            db.FillDataSet(DS, "list")
            '----------------------------------------------------------------------------
            Dim count As Integer = DS.Tables(0).Rows.Count
            For i As Integer = 0 To count - 1
                Dim NAME As String = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("ga_name"))
                If (in_name = NAME) Then
                    ' The id is converted implicitly from the text converter's result to Integer,
                    ' and the loop exits on the first match.
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(0).Rows(i).Item("ga_id_pk"))
                    Exit For
                End If
            Next
            '----------------------------------------------------------------------------
            db.Dispose()
            Return RetVal
        Catch ex As Exception
            db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#End Region

End Class
