' Loads prepared rows from form-level DataTables into the database one by one, and resolves IDs
' and names between those in-memory tables. Each INSERT_Dtable_ function opens its own cls_db,
' resets the shared progress object oRes, and reports through bw_main after every row, pausing
' ProgressWait_miliSec each time. Every loop checks IsCanceled at the start of each row, and
' btn_cancel_Click is what sets it. Order matters: INSERT_Dtable_NAPOMENE writes database IDs back
' into Dtable_NAPOMENE, and INSERT_Dtable_NAPOMENE_ARTIKLI then uses them through
' GetNapomenaID_By_SIMU_ID. The Get functions are linear scans that return the first matching
' row's value or a default.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form

#Region "     Insert Dtables into DBase                        --        Poocetak "

    ''' <summary>
    ''' Inserts every Dtable_NAPOMENE row and returns True if cancelled partway, otherwise False. A
    ''' row that throws is reported through oRes.ErrorString and skipped, and the loop carries on
    ''' with the next row.
    ''' </summary>
    Function INSERT_Dtable_NAPOMENE() As Boolean
        Try

            Dim DBase As New cls_db(var_Pub_DB_Settings)
            Dim I As Integer
            Dim ROWS_COUNT As Integer
            Dim NEW_ID As Integer

            I = 0
            ROWS_COUNT = 0
            NEW_ID = 0

            ROWS_COUNT = Dtable_NAPOMENE.Rows.Count

            ' oRes is shared by all the insert functions, so each one resets every field first.
            ' Otherwise the previous table's counter, item or error would show in the first
            ' report.
            oRes.Counter_MAX = ROWS_COUNT
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NAPOMENE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            ' The first report carries only the section title. ProgressMAINMessage is then
            ' blanked, so later per-row reports send an empty main message and the receiver can
            ' tell a section start apart from a row update.
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            For I = 0 To ROWS_COUNT - 1
                Try
                    ' Cancellation is checked only between rows, so a row whose insert has already
                    ' started always finishes before the function returns True.
                    If IsCanceled Then Return True

                    ' Clears the error left by a previously failed row, so a successful row does
                    ' not report a stale message.
                    oRes.ErrorString = ""
                    oRes.Curent_Item = Dtable_NAPOMENE.Rows(I).Item("nr_napomena")
                    ' Counter_Curent is one-based against Counter_MAX, so the last of 10 rows
                    ' reports 10 of 10.
                    oRes.Counter_Curent = I + 1                                        ' just to be more logical
                    oRes.ProgressMessage = oRes.Curent_Item

                    NEW_ID = DBase.DBase_Insert_NAPOMENA(Dtable_NAPOMENE.Rows(I))
                    ' Replaces the row's nr_id_pk with the ID returned by the database.
                    ' GetNapomenaID_By_SIMU_ID and GetNapomenaName_By_ID read this column, so the
                    ' links inserted later resolve to real database IDs only after this loop has
                    ' run.
                    Dtable_NAPOMENE.Rows(I).Item("nr_id_pk") = NEW_ID

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' Runs on the worker thread after each report, so it slows the whole import by
                    ' ProgressWait_miliSec per row and leaves the UI free to redraw.
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    ' The failure is reported with the counters of the row that failed, and the
                    ' loop continues. No rollback happens here.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False                            'All OK 

        Catch ex As Exception
            ' After this message box the function ends without a Return, so VB returns the default
            ' False, the same value as a completed run.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region


#Region "  Insert Dtables into DBase                     --       Poocetak "
    'tb_sw.nr_id_pk, tb_sw.nr_id_ad, tb_sw.nr_napomena , tb_sw.nr_type , tb_sw.nr_colorR , tb_sw.nr_colorG, tb_sw.nr_colorB  

    Function INSERT_Dtable_NAPOMENE_ARTIKLI() As Boolean
        ' Inserts the links between articles and notes. Before each insert, both foreign keys in
        ' the row are translated from SIMU IDs to database IDs. It returns True on cancel and
        ' False otherwise, and per-row failures are reported the same way as in
        ' INSERT_Dtable_NAPOMENE.
        Try

            Dim DBase As New cls_db(var_Pub_DB_Settings)
            Dim I As Integer
            Dim ROWS_COUNT As Integer
            Dim NEW_ID As Integer
            Dim ArticleName As String
            Dim NapomenaName As String

            I = 0
            ROWS_COUNT = 0
            NEW_ID = 0

            ROWS_COUNT = Dtable_NAPOMENE_ARTIKLI.Rows.Count

            oRes.Counter_MAX = ROWS_COUNT
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NAPOMENE_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            ArticleName = ""
            NapomenaName = ""

            For I = 0 To ROWS_COUNT - 1
                Try
                    If IsCanceled Then Return True

                    oRes.ErrorString = ""

                    ' The row is changed in place before the insert. For example, if artikal_id is
                    ' 5 and the Dtable_ARTIKLI row with SIMU_ID 5 has ar_id_pk 42, the column
                    ' becomes 42. A miss writes 0. Because the overwrite stays even when the
                    ' insert below fails, running this loop a second time would try to map 42 as a
                    ' SIMU ID.
                    Dtable_NAPOMENE_ARTIKLI.Rows(I).Item("artikal_id") = GetArtikalID_By_SIMU_ID(Dtable_NAPOMENE_ARTIKLI.Rows(I).Item("artikal_id"))
                    ' Depends on INSERT_Dtable_NAPOMENE having already stored database IDs in
                    ' Dtable_NAPOMENE.nr_id_pk.
                    Dtable_NAPOMENE_ARTIKLI.Rows(I).Item("napomena_id") = GetNapomenaID_By_SIMU_ID(Dtable_NAPOMENE_ARTIKLI.Rows(I).Item("napomena_id"))

                    ' The lookups use the columns just remapped, so they search by database ID. An
                    ' unmatched ID produces an empty name and a progress text like " ()".
                    ArticleName = GetArtikalName_By_ID(Dtable_NAPOMENE_ARTIKLI.Rows(I).Item("artikal_id"))
                    NapomenaName = GetNapomenaName_By_ID(Dtable_NAPOMENE_ARTIKLI.Rows(I).Item("napomena_id"))
                    oRes.Curent_Item = ArticleName & " (" & NapomenaName & ")"
                    oRes.Counter_Curent = I + 1                                        ' just to be more logical
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' The returned ID is not stored anywhere. No later lookup in this file depends
                    ' on these rows.
                    NEW_ID = DBase.DBase_Insert_NAPOMENA_ARTIKAL(Dtable_NAPOMENE_ARTIKLI.Rows(I))

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False                            'All OK 

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Inserts Dtable_NARUDZBE_SLIJEDOVI rows and shows the long and short names of each as the
    ''' progress item. It returns True on cancel and False when the loop completes.
    ''' </summary>
    Function INSERT_Dtable_NARUDZBE_SLIJEDOVI() As Boolean
        Try

            Dim DBase As New cls_db(var_Pub_DB_Settings)
            Dim I As Integer
            Dim ROWS_COUNT As Integer
            Dim NEW_ID As Integer
            Dim ArticleName As String
            Dim ArticleCode As String

            I = 0
            ROWS_COUNT = 0
            NEW_ID = 0

            ROWS_COUNT = Dtable_NARUDZBE_SLIJEDOVI.Rows.Count

            oRes.Counter_MAX = ROWS_COUNT
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NARUDZBE_SLIJEDOVI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            ArticleName = ""
            ArticleCode = ""

            For I = 0 To ROWS_COUNT - 1
                Try
                    If IsCanceled Then Return True

                    oRes.ErrorString = ""

                    ' These columns are converted to String before the insert. A value that cannot
                    ' be converted throws, and that row is reported as failed and not inserted.
                    ArticleName = Dtable_NARUDZBE_SLIJEDOVI.Rows(I).Item("ns_naziv_long")
                    ArticleCode = Dtable_NARUDZBE_SLIJEDOVI.Rows(I).Item("ns_naziv_short")

                    oRes.Curent_Item = ArticleName & " (" & ArticleCode & ")"
                    oRes.Counter_Curent = I + 1                                        ' just to be more logical
                    oRes.ProgressMessage = oRes.Curent_Item

                    ' The new ID is not written back to the DataTable.
                    NEW_ID = DBase.DBase_Insert_NARUDZBA_SLIJED(Dtable_NARUDZBE_SLIJEDOVI.Rows(I))

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False                            'All OK 

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ' tb_sw.ns_id_pk, tb_sw.ns_id_ad, tb_sw.ns_pid, tb_sw.ns_level, tb_sw.ns_naziv_long, tb_sw.ns_naziv_short , tb_sw.ns_destination_refference
    '               , tb_sw.ns_destination_otv_ref , tb_sw.ns_printing_type 
    Function INSERT_Dtable_SMJENE() As Boolean
        ' Inserts Dtable_SMJENE rows, showing each sm_name as the progress item. It returns True
        ' on cancel and False otherwise.
        Try

            Dim DBase As New cls_db(var_Pub_DB_Settings)
            Dim I As Integer
            Dim ROWS_COUNT As Integer
            Dim NEW_ID As Integer
            Dim sm_name As String
            Dim sm_start As DateTime
            Dim sm_end As DateTime

            I = 0
            ROWS_COUNT = 0
            NEW_ID = 0

            ROWS_COUNT = Dtable_SMJENE.Rows.Count

            oRes.Counter_MAX = ROWS_COUNT
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_SMJENE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            sm_name = ""
            sm_start = Now
            sm_end = Now

            For I = 0 To ROWS_COUNT - 1
                Try
                    If IsCanceled Then Return True

                    oRes.ErrorString = ""
                    sm_name = Dtable_SMJENE.Rows(I).Item("sm_name")
                    ' Both times are converted to DateTime here, so a row whose value cannot
                    ' convert fails in the per-row Catch before DBase_Insert_SMJENA is called.
                    sm_start = Dtable_SMJENE.Rows(I).Item("sm_start")
                    sm_end = Dtable_SMJENE.Rows(I).Item("sm_end")
                    oRes.Curent_Item = sm_name
                    oRes.Counter_Curent = I + 1                                        ' just to be more logical
                    oRes.ProgressMessage = oRes.Curent_Item

                    NEW_ID = DBase.DBase_Insert_SMJENA(Dtable_SMJENE.Rows(I))

                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    Threading.Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            Return False                            'All OK 

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    '  sm_id_pk , sm_id_ad , sm_name , sm_start , sm_end 

#End Region

#Region "  Some Functions                                                --          POCETAK"

    ''' <summary>
    ''' Scans Dtable_TVRTKE in row order and returns tv_id_pk of the first row whose SIMU_ID equals
    ''' SimuID, or 0 when nothing matches or the table is empty. The lookup functions below follow
    ''' this same pattern with their own table, key column and result column.
    ''' </summary>
    Function GetTvrtkaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetTvrtkaID_By_SIMU_ID = 0
        rows_count = Dtable_TVRTKE.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_TVRTKE.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetTvrtkaID_By_SIMU_ID = Dtable_TVRTKE.Rows(IndexCounter).Item("tv_id_pk")
                Exit For
            End If
        Next
    End Function

    Function GetGrupaArtikalaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetGrupaArtikalaID_By_SIMU_ID = 0
        rows_count = Dtable_GRUPE_ARTIKALA.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_GRUPE_ARTIKALA.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetGrupaArtikalaID_By_SIMU_ID = Dtable_GRUPE_ARTIKALA.Rows(IndexCounter).Item("ga_id_pk")
                Exit For
            End If
        Next
    End Function

    Function GetGrupaSirovinaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetGrupaSirovinaID_By_SIMU_ID = 0
        rows_count = Dtable_GRUPE_SIROVINA.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_GRUPE_SIROVINA.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetGrupaSirovinaID_By_SIMU_ID = Dtable_GRUPE_SIROVINA.Rows(IndexCounter).Item("gs_id_pk")
                Exit For
            End If
        Next
    End Function


    Function GetPDVGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetPDVGrupaID_By_SIMU_ID = 0
        rows_count = Dtable_GRUPE_PDV.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_GRUPE_PDV.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetPDVGrupaID_By_SIMU_ID = Dtable_GRUPE_PDV.Rows(IndexCounter).Item("gpdv_id_pk")
                Exit For
            End If
        Next
    End Function

    Function GetPNPGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetPNPGrupaID_By_SIMU_ID = 0
        rows_count = Dtable_GRUPE_PNP.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_GRUPE_PNP.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetPNPGrupaID_By_SIMU_ID = Dtable_GRUPE_PNP.Rows(IndexCounter).Item("gpnp_id_pk")
                Exit For
            End If
        Next
    End Function

    Function GetMjestoIzdavanjaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetMjestoIzdavanjaID_By_SIMU_ID = 0
        rows_count = Dtable_MJESTA_IZDAVANJA.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_MJESTA_IZDAVANJA.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetMjestoIzdavanjaID_By_SIMU_ID = Dtable_MJESTA_IZDAVANJA.Rows(IndexCounter).Item("mi_id_pk")
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Matches on the article code column ar_sifra, not on SIMU_ID, and returns 0 on a miss.
    ''' </summary>
    Function GetArtikalID_By_Sifra(ByVal Sifra As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetArtikalID_By_Sifra = 0
        rows_count = Dtable_ARTIKLI.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_sifra") = Sifra Then
                GetArtikalID_By_Sifra = Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_id_pk")
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns ar_id_pk, so the result is a database ID only after something has written those IDs
    ''' into Dtable_ARTIKLI.
    ''' </summary>
    Function GetArtikalID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetArtikalID_By_SIMU_ID = 0
        rows_count = Dtable_ARTIKLI.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_ARTIKLI.Rows(IndexCounter).Item("SIMU_ID") = simuID Then
                GetArtikalID_By_SIMU_ID = Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_id_pk")
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns 0 on a miss. A result of 0 is also what ends up in napomena_id during
    ''' INSERT_Dtable_NAPOMENE_ARTIKLI.
    ''' </summary>
    Function GetNapomenaID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetNapomenaID_By_SIMU_ID = 0
        rows_count = Dtable_NAPOMENE.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_NAPOMENE.Rows(IndexCounter).Item("SIMU_ID") = simuID Then
                GetNapomenaID_By_SIMU_ID = Dtable_NAPOMENE.Rows(IndexCounter).Item("nr_id_pk")
                Exit For
            End If
        Next
    End Function

    Function GetSirovinaID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetSirovinaID_By_SIMU_ID = 0
        rows_count = Dtable_SIROVINE.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_SIROVINE.Rows(IndexCounter).Item("SIMU_ID") = simuID Then
                GetSirovinaID_By_SIMU_ID = Dtable_SIROVINE.Rows(IndexCounter).Item("si_id_pk")
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns an empty string when no row has this ar_sifra.
    ''' </summary>
    Function GetArtikalName_By_Sifra(ByVal Sifra As Integer) As String
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetArtikalName_By_Sifra = ""
        rows_count = Dtable_ARTIKLI.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_sifra") = Sifra Then
                GetArtikalName_By_Sifra = Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_naziv")
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Looks up by ar_id_pk, so it expects an ID that has already been remapped, as in
    ''' INSERT_Dtable_NAPOMENE_ARTIKLI.
    ''' </summary>
    Function GetArtikalName_By_ID(ByVal inID As Integer) As String
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetArtikalName_By_ID = ""
        rows_count = Dtable_ARTIKLI.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_id_pk") = inID Then
                GetArtikalName_By_ID = Dtable_ARTIKLI.Rows(IndexCounter).Item("ar_naziv")
                Exit For
            End If
        Next

    End Function

    Function GetNapomenaName_By_ID(ByVal inID As Integer) As String
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetNapomenaName_By_ID = ""
        rows_count = Dtable_NAPOMENE.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_NAPOMENE.Rows(IndexCounter).Item("nr_id_pk") = inID Then
                GetNapomenaName_By_ID = Dtable_NAPOMENE.Rows(IndexCounter).Item("nr_napomena")
                Exit For
            End If
        Next
    End Function

    Function GetSirovinaName_By_ID(ByVal inID As Integer) As String
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetSirovinaName_By_ID = ""
        rows_count = Dtable_SIROVINE.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_SIROVINE.Rows(IndexCounter).Item("si_id_pk") = inID Then
                GetSirovinaName_By_ID = Dtable_SIROVINE.Rows(IndexCounter).Item("si_ime")
                Exit For
            End If
        Next
    End Function


    Function GetTouchScreenGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetTouchScreenGrupaID_By_SIMU_ID = 0
        rows_count = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_GRUPE_TOUCH_SCREEN.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetTouchScreenGrupaID_By_SIMU_ID = Dtable_GRUPE_TOUCH_SCREEN.Rows(IndexCounter).Item("gt_id_pk")
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Despite its name, the parameter is compared with gt_id_pk, so callers must pass the
    ''' touch-screen group's own ID. A miss returns an empty string.
    ''' </summary>
    Function GetTouchScreenGrupaName_By_ID(ByVal SimuID As Integer) As String
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        GetTouchScreenGrupaName_By_ID = ""
        rows_count = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_GRUPE_TOUCH_SCREEN.Rows(IndexCounter).Item("gt_id_pk") = SimuID Then
                GetTouchScreenGrupaName_By_ID = Dtable_GRUPE_TOUCH_SCREEN.Rows(IndexCounter).Item("gt_name")
                Exit For
            End If
        Next
    End Function

    Function GetTerasaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim IndexCounter As Integer
        Dim rows_count As Integer

        ' Unlike the other ID lookups, a miss returns -1 here, so callers can tell "not found"
        ' apart from an ID of 0.
        GetTerasaID_By_SIMU_ID = -1
        rows_count = Dtable_TERASE.Rows.Count
        For IndexCounter = 0 To rows_count - 1
            If Dtable_TERASE.Rows(IndexCounter).Item("SIMU_ID") = SimuID Then
                GetTerasaID_By_SIMU_ID = Dtable_TERASE.Rows(IndexCounter).Item("ts_id_pk")
                Exit For
            End If
        Next
    End Function

#End Region

#Region "   START -- Controls and Buttons                                     START "

    ''' <summary>
    ''' After confirmation it clears the parent's log, switches the form to its progress view, and
    ''' starts a new BackgroundWorker. The import work runs on that worker and not in this handler.
    ''' </summary>
    Private Sub btn_START_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_START.Click
        Try
            If MessageBox.Show("Pokretanje postupka kreiranja testne baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub

            'CLEAR LOG ECRAN
            Frm_Parent.LogMessage_Clear()
            SetView_PROGRESS()
            'Pokreni progres u background worker-u
            bw_main = New System.ComponentModel.BackgroundWorker

            ' A new worker replaces the previous one on every start, so each run gets a fresh
            ' worker object. The click returns at once and the form stays responsive.
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_EXIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_EXIT.Click
        Try
            ' Setting DialogResult closes the form when it was opened with ShowDialog and hands
            ' Cancel back to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            If MessageBox.Show("Zaustavljanje postupka kreiranja testne baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub

            ' Only raises the flag. Each insert loop notices it before its next row and returns
            ' True, so a row already being written still finishes.
            IsCanceled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


End Class
