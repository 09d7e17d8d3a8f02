' Drives a staged import that writes prepared in-memory tables into the database, one table per
' method, while a background worker reports progress to the form. Each INSERT_Dtable_ method
' announces its stage through the shared oRes object and bw_main.ReportProgress. It then inserts
' every row through a new cls_db and writes the key it gets back into that row's primary key
' column. MainProgressCheck turns a stage name into label colours, greying the previous stage's
' label and lighting the current one, so the stages are expected to run in the order its cases
' list. Cancellation is checked through IsCanceled before each row, and the insert methods return
' True only when cancelled.
Imports System.Data.SqlClient

Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits Form

''' <summary>
''' Each case assumes the case above it was the last stage shown, so it greys exactly one label and
''' lights one. For example, str_progress_GRUPE_PNP greys lbl_stat_GRUPE_PDV and lights
''' lbl_stat_GRUPE_PNP. If the GRUPE_PDV stage were skipped, lbl_stat_KASE would stay lit.
''' </summary>
Public Sub MainProgressCheck(ByVal inString As String)
    Try
        ' An empty string is the normal value for row-level reports, because the insert methods
        ' clear ProgressMAINMessage after the stage report, so it is ignored.
        If inString = "" Then
            ' NISTA
        Else
            ' A string that matches no constant falls through with no case taken and leaves every
            ' label as it was.
            Select Case inString
                Case str_progress_KASE
                    ' First stage of the chain: nothing comes before it to grey out.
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

                Case str_progress_GRUPE_MJ_IZDAVANJA
                    lbl_stat_GRUPE_TOUCH.ForeColor = foreColor_DISABLED
                    ' The label names do not follow the stage names here: the MJ_IZDAVANJA stage
                    ' lights lbl_stat_LOK_ISPORUKE.
                    lbl_stat_LOK_ISPORUKE.ForeColor = foreColor_ACTIVE

                Case str_progress_GRUPE_MJ_OTPREME
                    lbl_stat_LOK_ISPORUKE.ForeColor = foreColor_DISABLED
                    ' Likewise, MJ_OTPREME greys the LOK_ISPORUKE label and lights
                    ' lbl_stat_UDALJENE_LOK.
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

                Case str_progress_NARUCITELJI
                    lbl_stat_DOBAVLJACI.ForeColor = foreColor_DISABLED
                    ' NARUCITELJI lights lbl_stat_OSOBE, and the STOLOVI case that follows greys
                    ' that same label.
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
                    ' Last stage in the chain: no later case greys lbl_stat_SMJENE, so it stays in
                    ' the active colour.
                    lbl_stat_SMJENE.ForeColor = foreColor_ACTIVE



            End Select
        End If

    Catch ex As Exception
        ' Only the message text is shown here, while the insert methods show the full exception
        ' text including its stack trace.
        MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
End Sub


#Region "DTable_INSERT"


''' <summary>
''' Inserts every row of Dtable_KASE and writes the new key into ks_id_pk. It returns True if
''' cancelled part way and False after the loop finishes. If an outer exception occurs, it also
''' returns False, because the Boolean result is never set.
''' </summary>
Public Function INSERT_Dtable_KASE() As Boolean
    Try
        ' A new cls_db is built from var_Pub_DB_Settings on every call, so each stage uses its own
        ' instance.
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        ' The row count is read once, so Counter_MAX and the loop bounds both use this value.
        iCount = Dtable_KASE.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        ' This stage name is sent only in this first report, and it is what MainProgressCheck
        ' switches on.
        oRes.ProgressMAINMessage = str_progress_KASE
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        ' With an empty table this is the only report: the loop body never runs and the method
        ' returns False.
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        ' Cleared right after the stage report, so the row reports that follow carry an empty
        ' stage name.
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                ' Checked before each row's insert, so rows already inserted stay in the database
                ' and keep their keys, while later rows are left untouched. The GoTo jumps past
                ' the line that would set False.
                If Me.IsCanceled = True Then
                    INSERT_Dtable_KASE = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                ' Reading the name happens before the insert. If this read throws, Curent_Item and
                ' Counter_Curent still hold the previous row's values when the error is reported.
                oRes.Curent_Item = Dtable_KASE.Rows(iD)("ks_name")
                ' The counter is one-based. With 5 rows, the reports show 1 of 5 through 5 of 5.
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                ' The row's name and description are passed as stored, and the returned integer is
                ' taken as the new record's key.
                CurentID = VDOXDB.DBase_Insert_KASA(Dtable_KASE.Rows(iD)("ks_name"), Dtable_KASE.Rows(iD)("ks_description"))
                ' Writing the key back leaves the in-memory table holding the database-assigned
                ' keys once the stage ends. A row whose insert failed keeps its old value.
                Dtable_KASE.Rows(iD)("ks_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                ' Pauses the worker thread after every row. With, say, 20 rows and a 50 ms wait,
                ' the stage lasts at least one extra second.
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                ' A failed row is reported with its error and the loop goes on to the next row.
                ' ErrorString is cleared again at the top of the next iteration.
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_KASE = False

    Catch ex As Exception
        ' Only failures outside the per-row handler get here, such as building cls_db or reading
        ' the row count.
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

' Both the cancel jump and normal completion end here. Only the cancel path leaves the result
' True.
IsCanceled:

End Function

''' <summary>
''' Same flow as INSERT_Dtable_KASE for Dtable_GRUPE_PDV, keyed into gpdv_id_pk.
''' </summary>
Public Function INSERT_Dtable_GRUPE_PDV() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_GRUPE_PDV.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_PDV
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_GRUPE_PDV = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                oRes.Curent_Item = Dtable_GRUPE_PDV.Rows(iD)("gpdv_name")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                ' Four columns of the row (name, percentage, type and tax-obligation text) go to
                ' the insert as stored, without conversion here.
                CurentID = VDOXDB.DBase_Insert_PDV_GRUPA(Dtable_GRUPE_PDV.Rows(iD)("gpdv_name"), _
                                                              Dtable_GRUPE_PDV.Rows(iD)("gpdv_postotak"), _
                                                              Dtable_GRUPE_PDV.Rows(iD)("gpdv_type"), _
                                                              Dtable_GRUPE_PDV.Rows(iD)("gpdv_text_porezne_obveze"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_GRUPE_PDV.Rows(iD)("gpdv_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_GRUPE_PDV = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

IsCanceled:

End Function

''' <summary>
''' Same flow for Dtable_GRUPE_PNP: only the name and percentage are sent, and the key lands in
''' gpnp_id_pk.
''' </summary>
Public Function INSERT_Dtable_GRUPE_PNP() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_GRUPE_PNP.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_PNP
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_GRUPE_PNP = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                oRes.Curent_Item = Dtable_GRUPE_PNP.Rows(iD)("gpnp_name")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                CurentID = VDOXDB.DBase_Insert_PNP_GRUPA(Dtable_GRUPE_PNP.Rows(iD)("gpnp_name"), _
                                                              Dtable_GRUPE_PNP.Rows(iD)("gpnp_postotak"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_GRUPE_PNP.Rows(iD)("gpnp_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_GRUPE_PNP = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

IsCanceled:

End Function

''' <summary>
''' Same flow for Dtable_GRUPE_ARTIKALA, keyed into ga_id_pk.
''' </summary>
Public Function INSERT_Dtable_GRUPE_ARTIKALA() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_GRUPE_ARTIKALA.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_ARTIKALA
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_GRUPE_ARTIKALA = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                oRes.Curent_Item = Dtable_GRUPE_ARTIKALA.Rows(iD)("ga_name")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                ' ga_syak_id_fk is passed exactly as it stands in the row, so it must already hold
                ' the referenced key before this stage runs. ga_order_index is passed alongside
                ' it.
                CurentID = VDOXDB.DBase_Insert_GRUPA_ARTIKALA(Dtable_GRUPE_ARTIKALA.Rows(iD)("ga_name"), _
                                                              Dtable_GRUPE_ARTIKALA.Rows(iD)("ga_syak_id_fk"), _
                                                              Dtable_GRUPE_ARTIKALA.Rows(iD)("ga_order_index"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_GRUPE_ARTIKALA.Rows(iD)("ga_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_GRUPE_ARTIKALA = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

IsCanceled:

End Function

''' <summary>
''' Same flow for Dtable_GRUPE_SIROVINA, sending name and gs_order_index and storing the key in
''' gs_id_pk.
''' </summary>
Public Function INSERT_Dtable_GRUPE_SIROVINA() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_GRUPE_SIROVINA.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_SIROVINA
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_GRUPE_SIROVINA = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                oRes.Curent_Item = Dtable_GRUPE_SIROVINA.Rows(iD)("gs_name")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                CurentID = VDOXDB.DBase_Insert_GRUPA_SIROVINA(Dtable_GRUPE_SIROVINA.Rows(iD)("gs_name"), _
                                                              Dtable_GRUPE_SIROVINA.Rows(iD)("gs_order_index"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_GRUPE_SIROVINA.Rows(iD)("gs_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_GRUPE_SIROVINA = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

IsCanceled:

End Function

''' <summary>
''' Same flow for Dtable_GRUPE_TOUCH_SCREEN, sending name, order index and colour index and storing
''' the key in gt_id_pk.
''' </summary>
Public Function INSERT_Dtable_GRUPE_TOUCH_SCREEN() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_TOUCH_SCREEN
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_GRUPE_TOUCH_SCREEN = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                oRes.Curent_Item = Dtable_GRUPE_TOUCH_SCREEN.Rows(iD)("gt_name")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                CurentID = VDOXDB.DBase_Insert_TOUCH_SCREEN_GRUPA(Dtable_GRUPE_TOUCH_SCREEN.Rows(iD)("gt_name"), _
                                                              Dtable_GRUPE_TOUCH_SCREEN.Rows(iD)("gt_order_index"), _
                                                              Dtable_GRUPE_TOUCH_SCREEN.Rows(iD)("gt_color_index"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_GRUPE_TOUCH_SCREEN.Rows(iD)("gt_id_pk") = CurentID

                ' Unlike the other stages, no pause follows this report, so rows go through as
                ' fast as the inserts return.
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_GRUPE_TOUCH_SCREEN = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

IsCanceled:

End Function

''' <summary>
''' Same flow for Dtable_MJESTA_IZDAVANJA. It announces str_progress_GRUPE_MJ_IZDAVANJA and stores
''' the key in mi_id_pk.
''' </summary>
Public Function INSERT_Dtable_MJESTA_IZDAVANJA() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_MJESTA_IZDAVANJA.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_MJ_IZDAVANJA
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_MJESTA_IZDAVANJA = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                ' mi_oznaka serves both as the item shown in progress and as the first insert
                ' argument. This table has no name column.
                oRes.Curent_Item = Dtable_MJESTA_IZDAVANJA.Rows(iD)("mi_oznaka")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                CurentID = VDOXDB.DBase_Insert_MJESTA_IZDAVANJA(Dtable_MJESTA_IZDAVANJA.Rows(iD)("mi_oznaka"), _
                                                                Dtable_MJESTA_IZDAVANJA.Rows(iD)("mi_note"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_MJESTA_IZDAVANJA.Rows(iD)("mi_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_MJESTA_IZDAVANJA = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

IsCanceled:

End Function

''' <summary>
''' Same flow for Dtable_MJESTA_OTPREME. It announces str_progress_GRUPE_MJ_OTPREME and stores the
''' key in mo_id_pk.
''' </summary>
Public Function INSERT_Dtable_MJESTA_OTPREME() As Boolean
    Try
        Dim VDOXDB As New cls_db(var_Pub_DB_Settings)

        Dim iD As Integer = 0
        Dim iCount As Integer = 0
        Dim intCounter As Integer = 0

        Dim CurentID As Integer = 0

        iCount = Dtable_MJESTA_OTPREME.Rows.Count
        'Inform hase
        oRes.Counter_MAX = iCount
        oRes.Counter_Curent = 0
        oRes.Curent_Item = ""
        oRes.ProgressMAINMessage = str_progress_GRUPE_MJ_OTPREME
        oRes.ProgressMessage = ""
        oRes.ErrorString = ""
        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
        oRes.ProgressMAINMessage = ""

        For iD = 0 To iCount - 1
            Try

                If Me.IsCanceled = True Then
                    INSERT_Dtable_MJESTA_OTPREME = True
                    GoTo IsCanceled
                End If

                oRes.ErrorString = ""
                oRes.Curent_Item = Dtable_MJESTA_OTPREME.Rows(iD)("mo_oznaka")
                oRes.Counter_Curent = iD + 1
                oRes.ProgressMessage = oRes.Curent_Item

                ' The mo_oznaka and mo_note columns are passed as stored, mirroring the
                ' MJESTA_IZDAVANJA insert.
                CurentID = VDOXDB.DBase_Insert_MJESTA_OTPREME(Dtable_MJESTA_OTPREME.Rows(iD)("mo_oznaka"), _
                                                                Dtable_MJESTA_OTPREME.Rows(iD)("mo_note"))
                'Insert into correspodvaju cell in DTABLE record ID
                Dtable_MJESTA_OTPREME.Rows(iD)("mo_id_pk") = CurentID

                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                System.Threading.Thread.Sleep(ProgressWait_miliSec)

            Catch ex As Exception
                oRes.ErrorString = ex.Message
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            End Try
        Next

        'Return false
        INSERT_Dtable_MJESTA_OTPREME = False

    Catch ex As Exception
        MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

' End point for both cancellation and normal completion. Only the cancel path returns True.
IsCanceled:

End Function

#End Region

End Class
