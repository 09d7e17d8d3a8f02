Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    Public Sub MainProgressCheck(ByVal inString As String)
        Try
            ' Per-row reports set the step name to an empty string after the first report, so
            ' returning here leaves the current label highlighted while a step's rows are being
            ' inserted.
            If inString = "" Then
                Exit Sub
            End If

            ' Each case dims the label of the step before it and lights its own, so the highlight
            ' moves forward one label per step only while steps arrive in the listed order. A
            ' skipped or reordered step leaves an earlier label lit. A string that matches no case
            ' changes nothing.
            Select Case inString
                Case str_progress_KASE
                    lbl_stat_KASE.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_PDV
                    lbl_stat_KASE.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_PDV.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_PNP
                    lbl_stat_GRUPE_PDV.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_PNP.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_ARTIKALA
                    lbl_stat_GRUPE_PNP.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_ARTIKALA.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_SIROVINA
                    lbl_stat_GRUPE_ARTIKALA.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_SIROVINA.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_TOUCH_SCREEN
                    lbl_stat_GRUPE_SIROVINA.ForeColor = foreColor_DISABLED
                    lbl_stat_GRUPE_TOUCH.ForeColor = foreColor_ACTIVE
                ' Label names differ from step names here: str_progress_GRUPE_MJ_IZDAVANJA lights
                ' lbl_stat_LOK_ISPORUKE, and str_progress_GRUPE_MJ_OTPREME below lights
                ' lbl_stat_UDALJENE_LOK.
                Case str_progress_GRUPE_MJ_IZDAVANJA
                    lbl_stat_GRUPE_TOUCH.ForeColor = foreColor_DISABLED
                    lbl_stat_LOK_ISPORUKE.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_MJ_OTPREME
                    lbl_stat_LOK_ISPORUKE.ForeColor = foreColor_DISABLED
                    lbl_stat_UDALJENE_LOK.ForeColor = foreColor_ACTIVE
                Case str_progress_TERASE
                    lbl_stat_UDALJENE_LOK.ForeColor = foreColor_DISABLED
                    lbl_stat_TERASE.ForeColor = foreColor_ACTIVE
                Case str_progress_KONOBARI
                    lbl_stat_TERASE.ForeColor = foreColor_DISABLED
                    lbl_stat_KONOBARI.ForeColor = foreColor_ACTIVE
                Case str_progress_TVRTKE
                    lbl_stat_KONOBARI.ForeColor = foreColor_DISABLED
                    lbl_stat_TVRTKE.ForeColor = foreColor_ACTIVE
                Case str_progress_DOBAVLJACI
                    lbl_stat_TVRTKE.ForeColor = foreColor_DISABLED
                    lbl_stat_DOBAVLJACI.ForeColor = foreColor_ACTIVE
                ' str_progress_NARUCITELJI lights lbl_stat_OSOBE, and
                ' str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI below lights lbl_stat_TOUCH_ARTIKLI.
                Case str_progress_NARUCITELJI
                    lbl_stat_DOBAVLJACI.ForeColor = foreColor_DISABLED
                    lbl_stat_OSOBE.ForeColor = foreColor_ACTIVE
                Case str_progress_STOLOVI
                    lbl_stat_OSOBE.ForeColor = foreColor_DISABLED
                    lbl_stat_STOLOVI.ForeColor = foreColor_ACTIVE
                Case str_progress_ARTIKLI
                    lbl_stat_STOLOVI.ForeColor = foreColor_DISABLED
                    lbl_stat_ARTIKLI.ForeColor = foreColor_ACTIVE
                Case str_progress_SIROVINE
                    lbl_stat_ARTIKLI.ForeColor = foreColor_DISABLED
                    lbl_stat_SIROVINE.ForeColor = foreColor_ACTIVE
                Case str_progress_NORMATIVI
                    lbl_stat_SIROVINE.ForeColor = foreColor_DISABLED
                    lbl_stat_NORMATIVI.ForeColor = foreColor_ACTIVE
                Case str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
                    lbl_stat_NORMATIVI.ForeColor = foreColor_DISABLED
                    lbl_stat_TOUCH_ARTIKLI.ForeColor = foreColor_ACTIVE
                Case str_progress_NAPOMENE
                    lbl_stat_TOUCH_ARTIKLI.ForeColor = foreColor_DISABLED
                    lbl_stat_NAPOMENE.ForeColor = foreColor_ACTIVE
                Case str_progress_NAPOMENE_ARTIKLI
                    lbl_stat_NAPOMENE.ForeColor = foreColor_DISABLED
                    lbl_stat_NAPOMENE_ARTIKLI.ForeColor = foreColor_ACTIVE
                Case str_progress_NARUDZBE_SLIJEDOVI
                    lbl_stat_NAPOMENE_ARTIKLI.ForeColor = foreColor_DISABLED
                    lbl_stat_NARUDZBE_SLIJEDOVI.ForeColor = foreColor_ACTIVE
                Case str_progress_SMJENE
                    lbl_stat_NARUDZBE_SLIJEDOVI.ForeColor = foreColor_DISABLED
                    lbl_stat_SMJENE.ForeColor = foreColor_ACTIVE

            End Select

        Catch ex As Exception
            ' Only the message is shown here, not the full exception text the insert steps show.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "BACKGROUND INSERT DATA"


    ' ---------------------------------------------------------------------------------------------------------------------------------
    '   _  _______   _____ 
    '  | |/ / ____| | ____|
    '  | ' /|  _|   |  _|
    '  | . \| |___  | |___ 
    '  |_|\_\_____| |_____|
    '                      
    ' ---------------------------------------------------------------------------------------------------------------------------------
    Public Function INSERT_Dtable_KASE() As Boolean
        ' Inserts every row of Dtable_KASE through cls_db and reports progress per row. Returns
        ' True when cancelled, and False after the last row even if some rows failed.
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            ' The row count is read once. Rows added to Dtable_KASE during the loop are not
            ' inserted.
            counter = Dtable_KASE.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            ' Counters travel inside the report object. Every ReportProgress call in these steps
            ' passes 0 as the percentage, so Counter_Curent and Counter_MAX are the only progress
            ' figures.
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            ' The same constant is a case in MainProgressCheck. Only the opening report carries
            ' it. Later reports carry an empty name, so the highlight stays on this step until the
            ' next step's opening report.
            oRes.ProgressMAINMessage = str_progress_KASE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            ' An empty table gives For 0 To -1, so the body never runs. Only the opening report is
            ' sent, cancel is never checked, and the function returns False.
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        ' True tells the caller the run was cancelled. Rows handled before this
                        ' point keep their new keys in Dtable_KASE. Cancel is checked only before
                        ' a row, so an insert that has started always runs to the end first.
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_KASE.Rows(i)("ks_name"))
                    ' Counter_Curent is 1-based. With 5 rows the reports carry 1 through 5 against
                    ' Counter_MAX 5, so the last report equals the maximum.
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' The returned key is written back into ks_id_pk, so the local table holds the
                    ' database key for each register. If the insert throws, ks_id_pk keeps its
                    ' earlier value.
                    currID = ldb.DBase_Insert_KASA(CStr(Dtable_KASE.Rows(i)("ks_name")), CStr(Dtable_KASE.Rows(i)("ks_description")))
                    ' put back into local table - new KASA_ID_PK
                    Dtable_KASE.Rows(i)("ks_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' The pause follows every successful row, so it adds up: 10 rows with a 100 ms
                    ' wait add at least one second to this step.
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    ' A failing row is reported with its message and the loop goes on with the
                    ' next row, so one bad row does not stop the step and the function still
                    ' returns False. If the failure came from reading ks_name (for example a
                    ' DBNull, which CStr cannot convert), this report still shows the previous
                    ' row's item and counter. Failed rows skip the pause.
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            ' Only errors outside the per-row handler reach here, such as creating cls_db or
            ' sending the opening report. The full exception text, with stack trace, is shown
            ' rather than just the message.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as INSERT_Dtable_KASE for Dtable_GRUPE_PDV, with the new key written into
    ''' gpdv_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_PDV() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_GRUPE_PDV.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_PDV
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_GRUPE_PDV.Rows(i)("gpdv_name"))
                    oRes.Counter_Curent = i + 1
                    ' gpdv_postotak goes through CDbl and gpdv_type through CInt. A DBNull or
                    ' non-numeric value in any of the four columns fails only this row, after
                    ' Counter_Curent has already advanced.
                    oRes.ProgressMessage = oRes.Curent_Item
                    'gpdv_name, gpdv_postotak, gpdv_type, gpdv_text_porezne_obveze
                    currID = ldb.DBase_Insert_PDV_GRUPA(CStr(Dtable_GRUPE_PDV.Rows(i)("gpdv_name")), CDbl(Dtable_GRUPE_PDV.Rows(i)("gpdv_postotak")), CInt(Dtable_GRUPE_PDV.Rows(i)("gpdv_type")), CStr(Dtable_GRUPE_PDV.Rows(i)("gpdv_text_porezne_obveze")))
                    ' put back into local table - new ID_PK
                    Dtable_GRUPE_PDV.Rows(i)("gpdv_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern for Dtable_GRUPE_PNP, with the new key written into gpnp_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_PNP() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_GRUPE_PNP.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_PNP
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_GRUPE_PNP.Rows(i)("gpnp_name"))
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' gpnp_postotak goes through CDbl, so a DBNull or non-numeric percentage fails
                    ' only this row.
                    currID = ldb.DBase_Insert_PNP_GRUPA(CStr(Dtable_GRUPE_PNP.Rows(i)("gpnp_name")), CDbl(Dtable_GRUPE_PNP.Rows(i)("gpnp_postotak")))
                    ' put back into local table - new ID_PK
                    Dtable_GRUPE_PNP.Rows(i)("gpnp_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern for Dtable_GRUPE_ARTIKALA, with the new key written into ga_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_ARTIKALA() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_GRUPE_ARTIKALA.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_ARTIKALA
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_GRUPE_ARTIKALA.Rows(i)("ga_name"))
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' ga_syak_id_fk is passed exactly as stored in the table. Nothing in this step
                    ' maps it to a key inserted earlier.
                    currID = ldb.DBase_Insert_GRUPA_ARTIKALA(CStr(Dtable_GRUPE_ARTIKALA.Rows(i)("ga_name")), CInt(Dtable_GRUPE_ARTIKALA.Rows(i)("ga_syak_id_fk")), CInt(Dtable_GRUPE_ARTIKALA.Rows(i)("ga_order_index")))
                    ' put back into local table - new ID_PK
                    Dtable_GRUPE_ARTIKALA.Rows(i)("ga_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern for Dtable_GRUPE_SIROVINA, with the new key written into gs_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_SIROVINA() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_GRUPE_SIROVINA.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_SIROVINA
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_GRUPE_SIROVINA.Rows(i)("gs_name"))
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    currID = ldb.DBase_Insert_GRUPA_SIROVINA(CStr(Dtable_GRUPE_SIROVINA.Rows(i)("gs_name")), CInt(Dtable_GRUPE_SIROVINA.Rows(i)("gs_order_index")))
                    ' put back into local table - new ID_PK
                    Dtable_GRUPE_SIROVINA.Rows(i)("gs_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern for Dtable_GRUPE_TOUCH_SCREEN, with the new key written into gt_id_pk. No pause
    ''' follows each report in this step, so it runs without the ProgressWait_miliSec delay.
    ''' </summary>
    Public Function INSERT_Dtable_GRUPE_TOUCH_SCREEN() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_GRUPE_TOUCH_SCREEN
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_name"))
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    ' gt_order_index and gt_color_index go through CInt. A DBNull in either fails
                    ' only this row.
                    currID = ldb.DBase_Insert_TOUCH_SCREEN_GRUPA(CStr(Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_name")), CInt(Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_order_index")), CInt(Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_color_index")))
                    ' put back into local table - new ID_PK
                    Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for Dtable_MJESTA_IZDAVANJA. mi_oznaka is both the progress text and the
    ''' inserted value, and the new key goes into mi_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_MJESTA_IZDAVANJA() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_MJESTA_IZDAVANJA.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            ' This table's step uses str_progress_GRUPE_MJ_IZDAVANJA, the constant
            ' MainProgressCheck maps to lbl_stat_LOK_ISPORUKE.
            oRes.ProgressMAINMessage = str_progress_GRUPE_MJ_IZDAVANJA
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_MJESTA_IZDAVANJA.Rows(i)("mi_oznaka"))
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    currID = ldb.DBase_Insert_MJESTA_IZDAVANJA(CStr(Dtable_MJESTA_IZDAVANJA.Rows(i)("mi_oznaka")), CStr(Dtable_MJESTA_IZDAVANJA.Rows(i)("mi_note")))
                    ' put back into local table - new ID_PK
                    Dtable_MJESTA_IZDAVANJA.Rows(i)("mi_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern for Dtable_MJESTA_OTPREME. mo_oznaka is both the progress text and the inserted
    ''' value, and the new key goes into mo_id_pk.
    ''' </summary>
    Public Function INSERT_Dtable_MJESTA_OTPREME() As Boolean
        Try
            Dim ldb As New cls_db(var_Pub_DB_Settings)
            Dim i As Integer = 0
            Dim counter As Integer = 0
            Dim currID As Integer = 0

            counter = Dtable_MJESTA_OTPREME.Rows.Count
            '---- we must set: MAIN PROGRESS NAME, MAIN PROGRESS LOOP COUNTER,,, but also ITEM's variables (this will be returned by REPORT progress)
            oRes.Counter_MAX = counter
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            ' This table's step uses str_progress_GRUPE_MJ_OTPREME, the constant MainProgressCheck
            ' maps to lbl_stat_UDALJENE_LOK.
            oRes.ProgressMAINMessage = str_progress_GRUPE_MJ_OTPREME
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            '---- we start MAIN PROGRESS
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            '----- it is important that we prepare MAINmessage only at start
            oRes.ProgressMAINMessage = ""
            For i = 0 To (counter - 1)
                Try
                    ' bw_main.DoWork - looking for CANCEL 
                    If IsCanceled Then
                        Return True
                    End If
                    ' int loop ok, save result, UPDATE Texts .. ,,, no need for ID_FKs here
                    oRes.ErrorString = ""
                    oRes.Curent_Item = CStr(Dtable_MJESTA_OTPREME.Rows(i)("mo_oznaka"))
                    oRes.Counter_Curent = i + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    currID = ldb.DBase_Insert_MJESTA_OTPREME(CStr(Dtable_MJESTA_OTPREME.Rows(i)("mo_oznaka")), CStr(Dtable_MJESTA_OTPREME.Rows(i)("mo_note")))
                    ' put back into local table - new ID_PK
                    Dtable_MJESTA_OTPREME.Rows(i)("mo_id_pk") = currID
                    '--- report progress
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch Exception As Exception
                    oRes.ErrorString = Exception.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next
            'MAIN PROGRES FINISHED
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

#End Region

End Class
