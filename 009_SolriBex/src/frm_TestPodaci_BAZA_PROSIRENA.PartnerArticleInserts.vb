' Copies the prepared DataTables of this form into the database one row at a time while reporting
' progress through bw_main. Every INSERT_Dtable_ function follows the same pattern: it announces
' its section through the shared oRes object, walks its table, checks IsCanceled before each row,
' calls the matching cls_db insert and reports progress. Most functions also write the returned
' key back into the row's primary-key column. Before inserting, the NARUCITELJI, STOLOVI, ARTIKLI,
' SIROVINE, NORMATIVI and touch-screen functions replace foreign-key values in the row itself with
' what the Get..._By_SIMU_ID helpers return. A failure on one row is stored in oRes.ErrorString
' and reported, and the loop moves on, while a failure outside the loop is shown in a message box.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form

#Region "IZLAZNI PODACI"

#End Region


#Region "SIROVI PODACI ZA NAPUNITI NOVU TB"


#End Region

#Region "INSERT Dtable"

    ''' <summary>
    ''' Inserts every row of Dtable_TERASE through DBase_Insert_TERASA and stores each returned key
    ''' in ts_id_pk; the functions below reuse this loop shape. Returns True only when IsCanceled
    ''' stops it part way, and rows inserted before that point stay in the database.
    ''' </summary>
    Public Function INSERT_Dtable_TERASE() As Boolean
        Try

            ' One cls_db instance, built from var_Pub_DB_Settings, serves every row of this run.
            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0

            ' The row count is read once. With an empty table the loop body never runs, only the
            ' heading report is sent, and the function returns False.
            loop_max = Dtable_TERASE.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            ' The section heading is set only for this first report and cleared right after it, so
            ' the row reports carry just the item text.
            oRes.ProgressMAINMessage = str_progress_TERASE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1

                Try

                    ' Checked at the top of each pass, before the current row is touched.
                    ' Returning here skips the remaining rows and the final Return False.
                    If IsCanceled Then
                        Return True
                    End If

                    ' Cleared for each row so that the error text from an earlier failed row does
                    ' not ride along with a later successful report.
                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_TERASE.Rows(i)("ts_name")
                    ' The counter is one-based, so with 10 rows the last report shows 10 against a
                    ' Counter_MAX of 10.
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    inserted_id = oDBase.DBase_Insert_TERASA(Dtable_TERASE.Rows(i))
                    ' Writes the database-generated key back into the in-memory row, replacing
                    ' whatever ts_id_pk held before.
                    Dtable_TERASE.Rows(i)("ts_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' Pause after each successful row. It is skipped when the row fails, so
                    ' failures are reported without the delay.
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    ' A failing row does not stop the loop: its message goes out in this report
                    ' and the next row is tried. Counter_Curent and Curent_Item still hold
                    ' whatever was set before the exception.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try


            Next

            ' Reached once every row has been attempted, whether or not some of them failed.
            Return False

        Catch ex As Exception
            ' Catches errors outside the row loop, for example one thrown while building cls_db.
            ' The function then runs past its end and returns the Boolean default False, the same
            ' value as a finished run.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' The same loop as INSERT_Dtable_TERASE, run over Dtable_KONOBARI: rows go through
    ''' DBase_Insert_KONOBAR, new keys go into kn_id_pk, and kn_name is shown as the current item.
    ''' </summary>
    Public Function INSERT_Dtable_KONOBARI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0


            loop_max = Dtable_KONOBARI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_KONOBARI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1

                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_KONOBARI.Rows(i)("kn_name")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item


                    inserted_id = oDBase.DBase_Insert_KONOBAR(Dtable_KONOBARI.Rows(i))
                    Dtable_KONOBARI.Rows(i)("kn_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)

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
    ''' The same pattern for Dtable_TVRTKE, using DBase_Insert_TVRTKE, with tv_ime as the item text
    ''' and new keys written to tv_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_TVRTKE() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0


            loop_max = Dtable_TVRTKE.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_TVRTKE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1

                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_TVRTKE.Rows(i)("tv_ime")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    inserted_id = oDBase.DBase_Insert_TVRTKE(Dtable_TVRTKE.Rows(i))
                    Dtable_TVRTKE.Rows(i)("tv_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)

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
    ''' The same pattern for Dtable_DOBAVLJACI, using DBase_Insert_DOBAVLJACI, with do_name as the
    ''' item text and keys stored in do_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_DOBAVLJACI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0


            loop_max = Dtable_DOBAVLJACI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_DOBAVLJACI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1

                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_DOBAVLJACI.Rows(i)("do_name")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    inserted_id = oDBase.DBase_Insert_DOBAVLJACI(Dtable_DOBAVLJACI.Rows(i))
                    Dtable_DOBAVLJACI.Rows(i)("do_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)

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
    ''' Inserts Dtable_NARUCITELJI. Unlike the tables above, each row carries a foreign key that is
    ''' translated before the insert.
    ''' </summary>
    Public Function INSERT_Dtable_NARUCITELJI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0


            loop_max = Dtable_NARUCITELJI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NARUCITELJI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1


                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_NARUCITELJI.Rows(i)("na_ime")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    ' Replaces na_tvrtka_fk in place with what GetTvrtkaID_By_SIMU_ID returns for
                    ' the stored value, so the insert sees the translated key. Because the row
                    ' itself changes, a second run over the same table would pass already
                    ' translated values into the lookup. If the lookup throws, the row is reported
                    ' as failed and not inserted.
                    Dtable_NARUCITELJI.Rows(i)("na_tvrtka_fk") = GetTvrtkaID_By_SIMU_ID(Dtable_NARUCITELJI.Rows(i)("na_tvrtka_fk"))


                    inserted_id = oDBase.DBase_Insert_NARUCITELJI(Dtable_NARUCITELJI.Rows(i))
                    Dtable_NARUCITELJI.Rows(i)("na_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)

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
    ''' Inserts each row of Dtable_STOLOVI in two steps: first the table record itself, then its
    ''' link record built from ts_id_fk.
    ''' </summary>
    Public Function INSERT_Dtable_STOLOVI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0
            Dim inserted_rez As Integer = 0


            loop_max = Dtable_STOLOVI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_STOLOVI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1


                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    ' The description, not st_name, is shown as the progress item.
                    oRes.Curent_Item = Dtable_STOLOVI.Rows(i)("st_description")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    ' Only the name, description and shape are passed to this call, so the row's
                    ' other columns play no part in the first insert.
                    inserted_id = oDBase.DBase_Insert_STOLOVI(Dtable_STOLOVI.Rows(i)("st_name"), Dtable_STOLOVI.Rows(i)("st_description"), Dtable_STOLOVI.Rows(i)("st_shape_id"))
                    ' Written before the link insert, so the whole row handed to
                    ' DBase_Insert_STOLOVI_TERASE carries the new st_id_pk together with the
                    ' translated ts_id_fk.
                    Dtable_STOLOVI.Rows(i)("st_id_pk") = inserted_id

                    Dtable_STOLOVI.Rows(i)("ts_id_fk") = GetTerasaID_By_SIMU_ID(Dtable_STOLOVI.Rows(i)("ts_id_fk"))
                    ' If this second insert fails, the record from the first insert stays in the
                    ' database and its key stays in st_id_pk. The error is then reported like any
                    ' other row failure.
                    inserted_rez = oDBase.DBase_Insert_STOLOVI_TERASE(Dtable_STOLOVI.Rows(i))


                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)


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
    ''' Inserts Dtable_ARTIKLI after translating four foreign keys per row, two of which may be
    ''' null.
    ''' </summary>
    Public Function INSERT_Dtable_ARTIKLI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0
            Dim inserted_rez As Integer = 0


            loop_max = Dtable_ARTIKLI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1


                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_ARTIKLI.Rows(i)("ar_naziv")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    ' ar_grupa_fk and ar_pdv_fk are translated without a null check, so a DBNull
                    ' in either is passed to its lookup as it stands.
                    Dtable_ARTIKLI.Rows(i)("ar_grupa_fk") = GetGrupaArtikalaID_By_SIMU_ID(Dtable_ARTIKLI.Rows(i)("ar_grupa_fk"))

                    ' ar_pnp_fk is optional: a DBNull stays as it is, and only a present value
                    ' goes through GetPNPGrupaID_By_SIMU_ID.
                    If Not Dtable_ARTIKLI.Rows(i)("ar_pnp_fk") Is DBNull.Value Then
                        Dtable_ARTIKLI.Rows(i)("ar_pnp_fk") = GetPNPGrupaID_By_SIMU_ID(Dtable_ARTIKLI.Rows(i)("ar_pnp_fk"))
                    End If

                    Dtable_ARTIKLI.Rows(i)("ar_pdv_fk") = GetPDVGrupaID_By_SIMU_ID(Dtable_ARTIKLI.Rows(i)("ar_pdv_fk"))

                    If Not Dtable_ARTIKLI.Rows(i)("ar_mjesto_izdavanja_fk") Is DBNull.Value Then
                        Dtable_ARTIKLI.Rows(i)("ar_mjesto_izdavanja_fk") = GetMjestoIzdavanjaID_By_SIMU_ID(Dtable_ARTIKLI.Rows(i)("ar_mjesto_izdavanja_fk"))

                    Else
                        ' The Else branch writes DBNull back onto a column that already holds
                        ' DBNull, so the column stays null for the insert.
                        Dtable_ARTIKLI.Rows(i)("ar_mjesto_izdavanja_fk") = DBNull.Value
                    End If

                    inserted_id = oDBase.DBase_Insert_ARTIKLI(Dtable_ARTIKLI.Rows(i))
                    Dtable_ARTIKLI.Rows(i)("ar_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)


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
    ''' Inserts Dtable_SIROVINE, translating si_grupa_fk and si_pdv_id_fk before each insert and
    ''' storing the new key in si_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_SIROVINE() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0
            Dim inserted_rez As Integer = 0


            loop_max = Dtable_SIROVINE.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_SIROVINE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            For i = 0 To loop_max - 1


                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    oRes.Curent_Item = Dtable_SIROVINE.Rows(i)("si_ime")
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item


                    Dtable_SIROVINE.Rows(i)("si_grupa_fk") = GetGrupaSirovinaID_By_SIMU_ID(Dtable_SIROVINE.Rows(i)("si_grupa_fk"))
                    ' Uses the same lookup as ar_pdv_fk in the ARTIKLI rows.
                    Dtable_SIROVINE.Rows(i)("si_pdv_id_fk") = GetPDVGrupaID_By_SIMU_ID(Dtable_SIROVINE.Rows(i)("si_pdv_id_fk"))


                    inserted_id = oDBase.DBase_Insert_SIROVINE(Dtable_SIROVINE.Rows(i))
                    Dtable_SIROVINE.Rows(i)("si_id_pk") = inserted_id

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)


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
    ''' Inserts Dtable_NORMATIVI. Each row links an ar_id_pk to an si_id_pk with a quantity, and no
    ''' key is written back into the row.
    ''' </summary>
    Public Function INSERT_Dtable_NORMATIVI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_id As Integer = 0


            loop_max = Dtable_NORMATIVI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NORMATIVI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""

            ' Declared outside the loop, these hold the current row's translated keys, its names
            ' and its quantity.
            Dim v_ar_id_pk As Integer = -1
            Dim v_si_id_pk As Integer = -1
            Dim v_ar_naziv As String = ""
            Dim v_si_naziv As String = ""
            Dim v_no_kolicina As Double = 0

            For i = 0 To loop_max - 1


                Try

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    ' Both key columns are overwritten in place with the translated ids, so every
                    ' later read of the row in this pass sees the new values instead of the source
                    ' ones.
                    Dtable_NORMATIVI.Rows(i)("ar_id_pk") = GetArtikalID_By_SIMU_ID(Dtable_NORMATIVI.Rows(i)("ar_id_pk"))
                    Dtable_NORMATIVI.Rows(i)("si_id_pk") = GetSirovinaID_By_SIMU_ID(Dtable_NORMATIVI.Rows(i)("si_id_pk"))

                    ' Implicit conversion from the row's Object values to Integer. A DBNull here
                    ' throws, and the row is reported as failed.
                    v_ar_id_pk = Dtable_NORMATIVI.Rows(i)("ar_id_pk")
                    v_si_id_pk = Dtable_NORMATIVI.Rows(i)("si_id_pk")

                    ' Names are looked up by the translated ids and are used only for the progress
                    ' text.
                    v_ar_naziv = GetArtikalName_By_ID(Dtable_NORMATIVI.Rows(i)("ar_id_pk"))
                    v_si_naziv = GetSirovinaName_By_ID(Dtable_NORMATIVI.Rows(i)("si_id_pk"))

                    v_no_kolicina = Dtable_NORMATIVI.Rows(i)("no_kolicina")

                    ' Example: names X and Y with a quantity of 1234.5 give "X - Y (1,234.500)".
                    ' Group and decimal separators follow the current culture.
                    oRes.Curent_Item = v_ar_naziv & " - " & v_si_naziv & " (" & v_no_kolicina.ToString("####,###0.000") & ")"
                    ' Set only after the lookups, so if a lookup throws, the error report still
                    ' carries the previous row's counter and item text.
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    inserted_id = oDBase.DBase_Insert_NORMATIV(v_ar_id_pk, v_si_id_pk, v_no_kolicina)

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)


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
    ''' Inserts the touch-screen group and article pairs from Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI,
    ''' passing a running sequence number with each pair.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI() As Boolean
        Try

            Dim oDBase As New cls_db(var_Pub_DB_Settings)

            Dim i As Integer = 0
            Dim loop_max As Integer = 0
            Dim inserted_rez As Integer = 0


            loop_max = Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows.Count

            oRes.Counter_MAX = loop_max
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))


            oRes.ProgressMAINMessage = ""
            Dim v_ar_naziv As String = ""
            Dim v_gt_naziv As String = ""

            ' Sequence number for the third argument of DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL.
            ' It is not reset when the group changes.
            Dim v_rb As Integer = 0

            For i = 0 To loop_max - 1


                Try

                    ' Incremented before the cancel check and before anything can fail, so it
                    ' always equals i + 1. With rows (G1, A), (G1, B), (G2, C) the values passed
                    ' are 1, 2 and 3, and a failed row still uses up its number.
                    v_rb = v_rb + 1

                    If IsCanceled Then
                        Return True
                    End If

                    oRes.ErrorString = ""

                    ' Both key columns are translated in place before the names are looked up by
                    ' the new ids.
                    Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk") = GetArtikalID_By_SIMU_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk"))

                    Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk") = GetTouchScreenGrupaID_By_SIMU_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk"))

                    v_ar_naziv = GetArtikalName_By_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk"))
                    v_gt_naziv = GetTouchScreenGrupaName_By_ID(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk"))

                    ' The progress text puts the group name first, for example "G1 (A)".
                    oRes.Curent_Item = v_gt_naziv & " (" & v_ar_naziv & ")"
                    oRes.Counter_Curent = i + 1

                    oRes.ProgressMessage = oRes.Curent_Item

                    ' Keys are read from the row after translation, so the link uses the new ids
                    ' for both the group and the article.
                    inserted_rez = oDBase.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("gt_id_pk"), Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI.Rows(i)("ar_id_pk"), v_rb)

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)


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

#End Region

End Class
