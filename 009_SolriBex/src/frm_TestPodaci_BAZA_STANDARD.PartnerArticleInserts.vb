Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    '####################################################################################################################
    '     INSERT FUNCTIONS
    '####################################################################################################################
#Region "Insert funcitons"
    ''' <summary>
    ''' Loads the terraces row by row. Returns True when stopped by cancel and False when every row
    ''' was tried. If the setup before the loop throws, the message box is shown and the function
    ''' ends with its default value, False.
    ''' </summary>
    Function INSERT_Dtable_TERASE() As Boolean
        ' One cls_db built from var_Pub_DB_Settings serves every row of the loop. If building it
        ' throws, the outer catch shows the message box before any progress is reported.
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ' The count is taken once. The For bound is fixed at this value and does not follow
            ' rows added to or removed from the table during the loop.
            ItemsFound = Dtable_TERASE.Rows.Count()

            ' oRes is one object shared by every insert function here. All five fields are reset
            ' before the header report, so values left by the table loaded before do not show up
            ' under this table's header.
            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_TERASE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            ' The header message goes out once with the counter at 0. It is then cleared so the
            ' row reports carry only the item text. With an empty table this is the only report,
            ' with Counter_MAX 0.
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    ' Cancel is checked only at the start of a row. A row that has begun still
                    ' finishes its insert and report.
                    If IsCanceled = True Then Return True
                    ' Cleared on every row so an error from an earlier row does not show up in
                    ' later reports.
                    oRes.ErrorString = ""
                    ' CStr of a DBNull name throws. The row is then reported as an error and
                    ' skipped, and the loop goes on.
                    oRes.Curent_Item = CStr(Dtable_TERASE.Rows(i).Item("ts_name"))

                    ' Counted from 1, so the last row reports Counter_Curent equal to Counter_MAX.
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' The row is passed as it stands, with its old ts_id_pk. The Integer that
                    ' comes back is taken as the new key.
                    iTypeNewID = mDB.DBase_Insert_TERASA(Dtable_TERASE.Rows(i))
                    ' The key from the database replaces the row's own key in place. If the insert
                    ' throws, this line is not reached and the row keeps the key it had.
                    Dtable_TERASE.Rows(i).Item("ts_id_pk") = iTypeNewID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' Waits after every successful row. For example, 200 rows at 50 ms adds 10
                    ' seconds. The error path does not wait.
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    ' If the name conversion threw, Counter_Curent and ProgressMessage still hold
                    ' the previous row's values, so this report pairs the error with the earlier
                    ' row. For example, a null name on row 3 is reported under counter 2 with row
                    ' 2's name.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            ' Reached after the last row however many rows failed. Per-row errors go only to the
            ' progress reports and do not change the result.
            Return False
        Catch ex As Exception
            ' The full exception text, stack trace included, goes to the box. The per-row reports
            ' carry only ex.Message.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as INSERT_Dtable_TERASE over Dtable_KONOBARI: True only when stopped by cancel,
    ''' False after every row was tried or after a setup failure. kn_name is the progress text and
    ''' kn_id_pk receives the new key.
    ''' </summary>
    Function INSERT_Dtable_KONOBARI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_KONOBARI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_KONOBARI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            ' ReportProgress always gets 0 as the percentage. The position travels in
            ' Counter_Curent and Counter_MAX of the object built from oRes.
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    ' kn_name must hold a value. A DBNull here makes CStr throw, and the row is
                    ' reported as an error before any insert.
                    oRes.Curent_Item = CStr(Dtable_KONOBARI.Rows(i).Item("kn_name"))

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    iTypeNewID = mDB.DBase_Insert_KONOBAR(Dtable_KONOBARI.Rows(i))
                    ' After this line the row holds the database key, not the key it was loaded
                    ' with.
                    Dtable_KONOBARI.Rows(i).Item("kn_id_pk") = iTypeNewID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    ' A failed row is not retried. The loop goes straight on to the next index.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the other single-table loaders, over Dtable_TVRTKE. tv_ime is the progress text
    ''' and tv_id_pk takes the new key.
    ''' </summary>
    Function INSERT_Dtable_TVRTKE() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_TVRTKE.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_TVRTKE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    ' A DBNull tv_ime makes CStr throw, so the row is reported as an error without
                    ' an insert and its tv_id_pk is left unchanged.
                    oRes.Curent_Item = CStr(Dtable_TVRTKE.Rows(i).Item("tv_ime"))

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    iTypeNewID = mDB.DBase_Insert_TVRTKE(Dtable_TVRTKE.Rows(i))
                    ' Only rows whose insert returned reach this line. Failed rows keep their
                    ' loaded tv_id_pk, so the table ends up mixing database keys and loaded keys
                    ' when some rows fail.
                    Dtable_TVRTKE.Rows(i).Item("tv_id_pk") = iTypeNewID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the other single-table loaders, over Dtable_DOBAVLJACI, with do_name as the
    ''' progress text and do_id_pk taking the new key.
    ''' </summary>
    Function INSERT_Dtable_DOBAVLJACI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_DOBAVLJACI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_DOBAVLJACI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_DOBAVLJACI.Rows(i).Item("do_name"))

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' The whole row goes to DBase_Insert_DOBAVLJACI with its loaded do_id_pk still
                    ' in place. That column is overwritten only after the call returns.
                    iTypeNewID = mDB.DBase_Insert_DOBAVLJACI(Dtable_DOBAVLJACI.Rows(i))
                    Dtable_DOBAVLJACI.Rows(i).Item("do_id_pk") = iTypeNewID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Loads Dtable_NARUCITELJI like the loaders above. Each row's na_tvrtka_fk is first rewritten
    ''' in place through GetTvrtkaID_By_SIMU_ID before the row goes to DBase_Insert_NARUCITELJI.
    ''' </summary>
    Function INSERT_Dtable_NARUCITELJI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_NARUCITELJI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NARUCITELJI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    ' The name is converted before the foreign key is mapped. A null na_ime skips
                    ' the row without touching na_tvrtka_fk.
                    oRes.Curent_Item = CStr(Dtable_NARUCITELJI.Rows(i).Item("na_ime"))

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    '*****************************************************************************************
                    Dtable_NARUCITELJI.Rows(i).Item("na_tvrtka_fk") = GetTvrtkaID_By_SIMU_ID(CInt(Dtable_NARUCITELJI.Rows(i).Item("na_tvrtka_fk")))

                    ' The row now carries the mapped na_tvrtka_fk. If the mapping or its CInt
                    ' throws, this insert is skipped. If this insert throws, the row keeps the
                    ' mapped foreign key while na_id_pk keeps its loaded value.
                    iTypeNewID = mDB.DBase_Insert_NARUCITELJI(Dtable_NARUCITELJI.Rows(i))
                    Dtable_NARUCITELJI.Rows(i).Item("na_id_pk") = iTypeNewID
                    '*****************************************************************************************

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    ' The error report carries the current row's counter and name, because both
                    ' were set before the mapping and the insert.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Each row makes two database calls: first the table itself from three column values, then a
    ''' link built from the same row after its keys are rewritten. Only the first call's result is
    ''' stored back in the row.
    ''' </summary>
    Function INSERT_Dtable_STOLOVI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0
            Dim iTypeTSNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_STOLOVI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_STOLOVI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    ' The progress text is st_description, the same column passed as the second
                    ' argument of the first insert.
                    oRes.Curent_Item = CStr(Dtable_STOLOVI.Rows(i).Item("st_description"))

                    oRes.Counter_Curent = i + 1
                    ' CInt is applied to st_name in the insert below, so a name that is not
                    ' numeric throws and the row is skipped before anything is inserted.
                    oRes.ProgressMessage = oRes.Curent_Item

                    '*****************************************************************************************
                    iTypeNewID = mDB.DBase_Insert_STOLOVI(CInt(Dtable_STOLOVI.Rows(i).Item("st_name")), _
                                                          CStr(Dtable_STOLOVI.Rows(i).Item("st_description")), _
                                                          CInt(Dtable_STOLOVI.Rows(i).Item("st_shape_id")))

                    ' Must be set before the link insert below, because that insert receives this
                    ' row and needs the new table key.
                    Dtable_STOLOVI.Rows(i).Item("st_id_pk") = iTypeNewID

                    ' Runs after the table is inserted. If the terrace mapping or the link insert
                    ' throws, the table remains in the database without a terrace link.
                    Dtable_STOLOVI.Rows(i).Item("ts_id_fk") = GetTerasaID_By_SIMU_ID(CInt(Dtable_STOLOVI.Rows(i).Item("ts_id_fk")))
                    iTypeTSNewID = mDB.DBase_Insert_STOLOVI_TERASE(Dtable_STOLOVI.Rows(i))
                    '*****************************************************************************************

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' Reached only when both the table insert and the link insert returned.
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Loads Dtable_ARTIKLI after rewriting up to four foreign-key columns per row in place: group
    ''' and PDV always, PNP and mjesto izdavanja only when present. The row then goes to
    ''' DBase_Insert_ARTIKLI and ar_id_pk takes the returned key.
    ''' </summary>
    Function INSERT_Dtable_ARTIKLI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0
            Dim iTypeNewID_noinserted As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_ARTIKLI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    ' ar_naziv is read before any key is mapped, so a null name skips the row with
                    ' all its foreign keys untouched.
                    oRes.Curent_Item = CStr(Dtable_ARTIKLI.Rows(i).Item("ar_naziv"))

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    '*****************************************************************************************
                    Dtable_ARTIKLI.Rows(i).Item("ar_grupa_fk") = GetGrupaArtikalaID_By_SIMU_ID(CInt(Dtable_ARTIKLI.Rows(i).Item("ar_grupa_fk")))
                    ' ar_pnp_fk is optional. A DBNull value is left as it is, and only a present
                    ' key is mapped.
                    If Not Dtable_ARTIKLI.Rows(i).Item("ar_pnp_fk") Is DBNull.Value Then
                        Dtable_ARTIKLI.Rows(i).Item("ar_pnp_fk") = GetPNPGrupaID_By_SIMU_ID(CInt(Dtable_ARTIKLI.Rows(i).Item("ar_pnp_fk")))
                    End If
                    ' ar_pdv_fk, like ar_grupa_fk above, is mapped without a null check. A DBNull
                    ' in either makes CInt throw and the row is skipped.
                    Dtable_ARTIKLI.Rows(i).Item("ar_pdv_fk") = GetPDVGrupaID_By_SIMU_ID(CInt(Dtable_ARTIKLI.Rows(i).Item("ar_pdv_fk")))

                    ' ar_mjesto_izdavanja_fk is also optional. The Else branch writes DBNull back,
                    ' so a null stays null.
                    If Not Dtable_ARTIKLI.Rows(i).Item("ar_mjesto_izdavanja_fk") Is DBNull.Value Then
                        Dtable_ARTIKLI.Rows(i).Item("ar_mjesto_izdavanja_fk") = GetMjestoIzdavanjaID_By_SIMU_ID(CInt(Dtable_ARTIKLI.Rows(i).Item("ar_mjesto_izdavanja_fk")))
                    Else
                        Dtable_ARTIKLI.Rows(i).Item("ar_mjesto_izdavanja_fk") = DBNull.Value
                    End If

                    ' All the foreign keys have been handled in the row by now. If a mapping
                    ' throws partway, the insert is skipped, but the columns mapped before it stay
                    ' rewritten in Dtable_ARTIKLI.
                    iTypeNewID = mDB.DBase_Insert_ARTIKLI(Dtable_ARTIKLI.Rows(i))
                    Dtable_ARTIKLI.Rows(i).Item("ar_id_pk") = iTypeNewID
                    '*****************************************************************************************

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Loads Dtable_SIROVINE after mapping si_grupa_fk and si_pdv_id_fk in place. The row is
    ''' inserted whole and si_id_pk takes the returned key.
    ''' </summary>
    Function INSERT_Dtable_SIROVINE() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0
            Dim iTypeTSNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_SIROVINE.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_SIROVINE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_SIROVINE.Rows(i).Item("si_ime"))

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    '*****************************************************************************************
                    Dtable_SIROVINE.Rows(i).Item("si_grupa_fk") = GetGrupaSirovinaID_By_SIMU_ID(CInt(Dtable_SIROVINE.Rows(i).Item("si_grupa_fk")))
                    ' Mapped through the same GetPDVGrupaID_By_SIMU_ID used for ar_pdv_fk in
                    ' INSERT_Dtable_ARTIKLI. Neither key here has a null check, so a DBNull in
                    ' either skips the row.
                    Dtable_SIROVINE.Rows(i).Item("si_pdv_id_fk") = GetPDVGrupaID_By_SIMU_ID(CInt(Dtable_SIROVINE.Rows(i).Item("si_pdv_id_fk")))

                    ' If the PDV mapping throws, si_grupa_fk has already been rewritten in the
                    ' row, but no insert takes place.
                    iTypeNewID = mDB.DBase_Insert_SIROVINE(Dtable_SIROVINE.Rows(i))
                    Dtable_SIROVINE.Rows(i).Item("si_id_pk") = iTypeNewID
                    '*****************************************************************************************

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Each row pairs an ar_id_pk with a si_id_pk and a no_kolicina quantity. Both keys are mapped
    ''' in place, read back with their names to build the progress text, and passed with the
    ''' quantity to DBase_Insert_NORMATIV. No key is written back to the row.
    ''' </summary>
    Function INSERT_Dtable_NORMATIVI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iArt_id As Integer
            Dim sArt_name As String
            Dim iSir_id As Integer
            Dim sSir_name As String
            Dim dKolic As Double

            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_NORMATIVI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NORMATIVI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            ' These hold the values of the row being inserted. They start as -1, empty and 0 so
            ' nothing is left unset before the first row.
            iArt_id = -1
            iSir_id = -1
            sArt_name = ""
            sSir_name = ""
            dKolic = 0
            For i = 0 To ItemsFound - 1
                Try
                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""

                    '*****************************************************************************************
                    Dtable_NORMATIVI.Rows(i).Item("ar_id_pk") = GetArtikalID_By_SIMU_ID(CInt(Dtable_NORMATIVI.Rows(i).Item("ar_id_pk")))
                    ' This runs after ar_id_pk is mapped on the line above. If this mapping
                    ' throws, the row keeps the rewritten ar_id_pk and nothing is inserted.
                    Dtable_NORMATIVI.Rows(i).Item("si_id_pk") = GetSirovinaID_By_SIMU_ID(CInt(Dtable_NORMATIVI.Rows(i).Item("si_id_pk")))

                    ' Read back after the mapping, so these are the keys returned by the two
                    ' lookups above, not the loaded ones.
                    iArt_id = CInt(Dtable_NORMATIVI.Rows(i).Item("ar_id_pk"))
                    iSir_id = CInt(Dtable_NORMATIVI.Rows(i).Item("si_id_pk"))
                    ' The name lookups get the mapped keys, not the loaded ones.
                    sArt_name = GetArtikalName_By_ID(CInt(Dtable_NORMATIVI.Rows(i).Item("ar_id_pk")))
                    sSir_name = GetSirovinaName_By_ID(CInt(Dtable_NORMATIVI.Rows(i).Item("si_id_pk")))
                    ' CDbl of DBNull throws, so a row without a quantity is skipped before
                    ' anything is inserted.
                    dKolic = CDbl(Dtable_NORMATIVI.Rows(i).Item("no_kolicina"))

                    ' For example, a quantity of 1234.5 shows as "1,234.500" in a culture with
                    ' comma grouping and a point decimal. It always has three decimals.
                    oRes.Curent_Item = sArt_name + " - " + sSir_name + " (" + dKolic.ToString("####,###0.000") + ")"

                    ' Set only after the mappings and name lookups succeed. If one of them throws,
                    ' the error report shows the previous row's counter and text.
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' Only the new keys and the quantity are passed, not the row.
                    iTypeNewID = mDB.DBase_Insert_NORMATIV(iArt_id, iSir_id, dKolic)
                    '*****************************************************************************************

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Each row links a touch screen group to a product. Both keys are mapped in place, their names
    ''' form the progress text, and the two keys go to DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL with
    ''' a running order number.
    ''' </summary>
    Function INSERT_Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI() As Boolean
        Try
            Dim mDB As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim ItemsFound As Integer = 0
            Dim iTypeNewID As Integer = 0

            ItemsFound = 0
            ItemsFound = Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows.Count()

            oRes.Counter_MAX = ItemsFound
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            Dim sAR_txt As String = ""
            Dim sGT_txt As String = ""
            ' The order number runs over the whole table, not per group. Three rows get 1, 2 and 3
            ' even when they belong to different groups.
            Dim iRedniBr As Integer = 0

            For i = 0 To ItemsFound - 1
                Try
                    ' Incremented before anything that can throw, so a failed row still uses up
                    ' its number and the numbers stay equal to the row index plus 1.
                    iRedniBr += 1

                    If IsCanceled = True Then Return True
                    oRes.ErrorString = ""
                    '*****************************************************************************************
                    Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("ar_id_pk") = GetArtikalID_By_SIMU_ID(CInt(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("ar_id_pk")))
                    ' This runs after ar_id_pk is mapped on the line above. Both columns are
                    ' overwritten in the row, so they hold database keys from here on.
                    Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("gt_id_pk") = GetTouchScreenGrupaID_By_SIMU_ID(CInt(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("gt_id_pk")))

                    ' The names are looked up by the mapped keys and used only for the progress
                    ' text.
                    sAR_txt = GetArtikalName_By_ID(CInt(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("ar_id_pk")))
                    sGT_txt = GetTouchScreenGrupaName_By_ID(CInt(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("gt_id_pk")))

                    ' The group name comes first with the product name in brackets. For example,
                    ' group "A" and product "B" give "A (B)".
                    oRes.Curent_Item = sGT_txt + " (" + sAR_txt + ")"

                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' The group key comes first and the product key second, followed by the order
                    ' number.
                    iTypeNewID = mDB.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(CInt(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("gt_id_pk")), _
                                                                             CInt(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i).Item("ar_id_pk")), _
                                                                             iRedniBr)
                    '*****************************************************************************************

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            ' Reached after the last row however many rows failed. Each failed row has still taken
            ' its order number.
            Return False
        Catch ex As Exception
            ' The full exception text, stack trace included, goes to the box. Because the function
            ' has no Return on this path, it yields False, the same as a completed run.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region


End Class
