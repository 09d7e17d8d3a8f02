' Copies the form's in-memory DataTables for notes, article-note links, order sequences and shifts
' into the database one row at a time through cls_db, inside the bw_main background worker. Each
' insert routine reports progress through the shared oRes object and checks IsCanceled before each
' row. The lookup helpers turn a source SIMU_ID, code or key into a database key or name by
' scanning the form's DataTables. The order of calls matters: INSERT_Dtable_NAPOMENE writes new
' keys back into Dtable_NAPOMENE, and INSERT_Dtable_NAPOMENE_ARTIKLI reads those keys through
' GetNapomenaID_By_SIMU_ID, so notes must be inserted first. The buttons start the worker after a
' confirmation, raise the cancel flag, or close the dialog.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.ComponentModel
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form
    '****************************************************

    '****************************************************

    Public Function INSERT_Dtable_NAPOMENE() As Boolean
        ' Returns True when the user cancels and False when every row has been attempted. If an
        ' exception escapes the loop, the message box is shown and the function falls through to
        ' the Boolean default, False, so the caller cannot tell that failure from success.
        Try
            Dim oDb As cls_db = New cls_db(var_Pub_DB_Settings)
            Dim iCounter As Integer = 0
            Dim iMAX As Integer = 0
            Dim iRlistic_ID As Integer = 0

            iMAX = Dtable_NAPOMENE.Rows.Count
            ' Counter_MAX is the total for the progress display, and Counter_Curent counts from 1,
            ' so with 5 rows the third row reports 3 of 5.
            oRes.Counter_MAX = iMAX
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NAPOMENE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            ' The section title goes out in a single report and is then cleared, so later reports
            ' carry only the per-row text and any error.
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            For iCounter = 0 To iMAX - 1
                Try
                    ' Cancellation is checked only between rows, so a row already being inserted
                    ' is finished before the loop stops.
                    If IsCanceled = True Then
                        Return True
                    End If

                    ' The error text from a failed earlier row is reset here, so it does not
                    ' appear again on the next successful report.
                    oRes.ErrorString = ""
                    ' If nr_napomena is DBNull, this conversion throws, and the inner handler
                    ' reports the error and skips the row without inserting it.
                    oRes.Curent_Item = Dtable_NAPOMENE.Rows(iCounter)("nr_napomena")
                    oRes.Counter_Curent = iCounter + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    'INSERT
                    iRlistic_ID = oDb.DBase_Insert_NAPOMENA(Dtable_NAPOMENE.Rows(iCounter))

                    ' The new database key is stored on the source row. GetNapomenaID_By_SIMU_ID
                    ' and GetNapomenaName_By_ID later read it. For example, a note with SIMU_ID 7
                    ' that gets key 42 here lets a link row whose napomena_id is 7 resolve to 42.
                    Dtable_NAPOMENE.Rows(iCounter)("nr_id_pk") = iRlistic_ID
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' The pause runs only after a successful row and gives the progress display
                    ' time to show each item. A failed row goes to the handler and skips the
                    ' pause.
                    System.Threading.Thread.Sleep(ProgressWait_miliSec)
                Catch ex As Exception
                    ' A failure on one row is reported and the loop moves on, so that row keeps
                    ' its old nr_id_pk value and later lookups for it return that value.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                End Try
            Next

            Return False

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function INSERT_Dtable_NAPOMENE_ARTIKLI() As Boolean
        ' Works like INSERT_Dtable_NAPOMENE, but first converts each link row's source IDs into
        ' database keys before inserting it.
        Try
            Dim oDb As cls_db = New cls_db(var_Pub_DB_Settings)
            Dim iCounter As Integer = 0
            Dim iMAX As Integer = 0
            Dim iRlistic_ID As Integer = 0

            iMAX = Dtable_NAPOMENE_ARTIKLI.Rows.Count
            oRes.Counter_MAX = iMAX
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NAPOMENE_ARTIKLI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            Dim str_artikal_name As String = ""
            Dim str_napomena_name As String = ""

            For iCounter = 0 To iMAX - 1
                Try
                    If IsCanceled = True Then
                        Return True
                    End If

                    oRes.ErrorString = ""


                    ' Both columns are rewritten in place from SIMU_ID values to database keys.
                    ' This depends on Dtable_ARTIKLI and Dtable_NAPOMENE already holding their
                    ' inserted keys. A SIMU_ID with no match becomes 0, and the insert still runs
                    ' with that 0. Because the conversion overwrites the source values, it is
                    ' meant to run once per table.
                    Dtable_NAPOMENE_ARTIKLI.Rows(iCounter)("artikal_id") = GetArtikalID_By_SIMU_ID(Dtable_NAPOMENE_ARTIKLI.Rows(iCounter)("artikal_id"))
                    Dtable_NAPOMENE_ARTIKLI.Rows(iCounter)("napomena_id") = GetNapomenaID_By_SIMU_ID(Dtable_NAPOMENE_ARTIKLI.Rows(iCounter)("napomena_id"))

                    ' The names are looked up after the conversion, so they are found by database
                    ' key rather than by SIMU_ID. An unmatched key gives an empty name, which
                    ' shows as " ()" parts in the progress text.
                    str_artikal_name = GetArtikalName_By_ID(Dtable_NAPOMENE_ARTIKLI.Rows(iCounter)("artikal_id"))
                    str_napomena_name = GetNapomenaName_By_ID(Dtable_NAPOMENE_ARTIKLI.Rows(iCounter)("napomena_id"))

                    oRes.Curent_Item = str_artikal_name & " (" & str_napomena_name & ")"


                    oRes.Counter_Curent = iCounter + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    'INSERT
                    iRlistic_ID = oDb.DBase_Insert_NAPOMENA_ARTIKAL(Dtable_NAPOMENE_ARTIKLI.Rows(iCounter))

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

    Public Function INSERT_Dtable_NARUDZBE_SLIJEDOVI() As Boolean
        ' Follows the same flow as the other inserts. Here the progress text is built from the
        ' long and short names of the order sequence.
        Try
            Dim oDb As cls_db = New cls_db(var_Pub_DB_Settings)
            Dim iCounter As Integer = 0
            Dim iMAX As Integer = 0
            Dim iRlistic_ID As Integer = 0
            iMAX = Dtable_NARUDZBE_SLIJEDOVI.Rows.Count
            oRes.Counter_MAX = iMAX
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_NARUDZBE_SLIJEDOVI
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            Dim str_ns_naziv_long As String = ""
            Dim str_ns_naziv_short As String = ""

            For iCounter = 0 To iMAX - 1
                Try
                    If IsCanceled = True Then
                        Return True
                    End If
                    oRes.ErrorString = ""

                    ' A DBNull in either name column makes the String conversion throw, so that
                    ' row is reported as an error and is never inserted.
                    str_ns_naziv_long = Dtable_NARUDZBE_SLIJEDOVI.Rows(iCounter)("ns_naziv_long")
                    str_ns_naziv_short = Dtable_NARUDZBE_SLIJEDOVI.Rows(iCounter)("ns_naziv_short")

                    oRes.Curent_Item = str_ns_naziv_long & " (" & str_ns_naziv_short & ")"

                    oRes.Counter_Curent = iCounter + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    'INSERT
                    iRlistic_ID = oDb.DBase_Insert_NARUDZBA_SLIJED(Dtable_NARUDZBE_SLIJEDOVI.Rows(iCounter))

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

    Public Function INSERT_Dtable_SMJENE() As Boolean
        ' Follows the same per-row flow for shifts. The start and end times are read into Date
        ' variables before the insert.
        Try
            Dim oDb As cls_db = New cls_db(var_Pub_DB_Settings)
            Dim iCounter As Integer = 0
            Dim iMAX As Integer = 0
            Dim iRlistic_ID As Integer = 0
            iMAX = Dtable_SMJENE.Rows.Count
            oRes.Counter_MAX = iMAX
            oRes.Counter_Curent = 0
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = str_progress_SMJENE
            oRes.ProgressMessage = ""
            oRes.ErrorString = ""

            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
            oRes.ProgressMAINMessage = ""

            Dim str_sm_name As String
            Dim str_sm_start As Date
            Dim str_sm_end As Date

            str_sm_name = ""
            ' These starting values only initialize the variables. Each row overwrites them before
            ' they are used.
            str_sm_start = Now
            str_sm_end = Now

            For iCounter = 0 To iMAX - 1
                Try
                    If IsCanceled = True Then
                        Return True
                    End If


                    oRes.ErrorString = ""

                    str_sm_name = Dtable_SMJENE.Rows(iCounter)("sm_name")
                    ' A sm_start or sm_end value that is DBNull or cannot be converted to a Date
                    ' throws here, before the insert, so that shift is skipped and the error is
                    ' reported.
                    str_sm_start = Dtable_SMJENE.Rows(iCounter)("sm_start")
                    str_sm_end = Dtable_SMJENE.Rows(iCounter)("sm_end")

                    oRes.Curent_Item = str_sm_name

                    oRes.Counter_Curent = iCounter + 1
                    oRes.ProgressMessage = oRes.Curent_Item
                    'INSERT
                    iRlistic_ID = oDb.DBase_Insert_SMJENA(Dtable_SMJENE.Rows(iCounter))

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
    ''' This lookup and the similar ones below scan their table from the top and return the first
    ''' match. They return 0 when nothing matches, and the caller cannot tell that apart from a real
    ''' key of 0. The cost grows with table size on every call, because nothing is indexed.
    ''' </summary>
    Public Function GetTvrtkaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_TVRTKE.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            ' The column value is an Object, so the comparison with the Integer argument is done
            ' at run time.
            If Dtable_TVRTKE.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_TVRTKE.Rows(i)("tv_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetGrupaArtikalaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_GRUPE_ARTIKALA.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_GRUPE_ARTIKALA.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_GRUPE_ARTIKALA.Rows(i)("ga_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetGrupaSirovinaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_GRUPE_SIROVINA.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_GRUPE_SIROVINA.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_GRUPE_SIROVINA.Rows(i)("gs_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetPDVGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_GRUPE_PDV.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_GRUPE_PDV.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_GRUPE_PDV.Rows(i)("gpdv_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetPNPGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_GRUPE_PNP.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_GRUPE_PNP.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_GRUPE_PNP.Rows(i)("gpnp_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetMjestoIzdavanjaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_MJESTA_IZDAVANJA.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_MJESTA_IZDAVANJA.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_MJESTA_IZDAVANJA.Rows(i)("mi_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    ''' <summary>
    ''' Matches on ar_sifra, the article code, rather than on SIMU_ID. It returns the first article
    ''' that has that code.
    ''' </summary>
    Public Function GetArtikalID_By_Sifra(ByVal Sifra As Integer) As Integer
        Dim iMax As Integer = Dtable_ARTIKLI.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_ARTIKLI.Rows(i)("ar_sifra") = Sifra Then
                strOUT = Dtable_ARTIKLI.Rows(i)("ar_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function
    ''' <summary>
    ''' Returns a correct key only after the articles' ar_id_pk values have been filled in.
    ''' INSERT_Dtable_NAPOMENE_ARTIKLI calls it for every link row.
    ''' </summary>
    Public Function GetArtikalID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim iMax As Integer = Dtable_ARTIKLI.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_ARTIKLI.Rows(i)("SIMU_ID") = simuID Then
                strOUT = Dtable_ARTIKLI.Rows(i)("ar_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    ''' <summary>
    ''' Depends on INSERT_Dtable_NAPOMENE having written nr_id_pk for each note. Before that, it
    ''' returns whatever value the column held.
    ''' </summary>
    Public Function GetNapomenaID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim iMax As Integer = Dtable_NAPOMENE.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_NAPOMENE.Rows(i)("SIMU_ID") = simuID Then
                strOUT = Dtable_NAPOMENE.Rows(i)("nr_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetSirovinaID_By_SIMU_ID(ByVal simuID As Integer) As Integer
        Dim iMax As Integer = Dtable_SIROVINE.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_SIROVINE.Rows(i)("SIMU_ID") = simuID Then
                strOUT = Dtable_SIROVINE.Rows(i)("si_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    ''' <summary>
    ''' Gives the name of the first article with the given code, or an empty string when no article
    ''' has that code.
    ''' </summary>
    Public Function GetArtikalName_By_Sifra(ByVal Sifra As Integer) As String
        Dim iMax As Integer = Dtable_ARTIKLI.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As String = ""
        For i = 0 To iMax - 1
            If Dtable_ARTIKLI.Rows(i)("ar_sifra") = Sifra Then
                strOUT = Dtable_ARTIKLI.Rows(i)("ar_naziv")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    ''' <summary>
    ''' Searches by database key, so it only finds rows whose ar_id_pk has already been filled in.
    ''' </summary>
    Public Function GetArtikalName_By_ID(ByVal inID As Integer) As String
        Dim iMax As Integer = Dtable_ARTIKLI.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As String = ""
        For i = 0 To iMax - 1
            If Dtable_ARTIKLI.Rows(i)("ar_id_pk") = inID Then
                strOUT = Dtable_ARTIKLI.Rows(i)("ar_naziv")
                Exit For
            End If
        Next
        Return strOUT
    End Function
    ''' <summary>
    ''' Used for the progress text of article-note links after napomena_id has been converted. It
    ''' returns an empty string when no note has the key.
    ''' </summary>
    Public Function GetNapomenaName_By_ID(ByVal inID As Integer) As String
        Dim iMax As Integer = Dtable_NAPOMENE.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As String = ""
        For i = 0 To iMax - 1
            If Dtable_NAPOMENE.Rows(i)("nr_id_pk") = inID Then
                strOUT = Dtable_NAPOMENE.Rows(i)("nr_napomena")
                Exit For
            End If
        Next
        Return strOUT
    End Function
    ''' <summary>
    ''' Gives si_ime for the raw material with the given si_id_pk, or an empty string when none
    ''' matches.
    ''' </summary>
    Public Function GetSirovinaName_By_ID(ByVal inID As Integer) As String
        Dim iMax As Integer = Dtable_SIROVINE.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As String = ""
        For i = 0 To iMax - 1
            If Dtable_SIROVINE.Rows(i)("si_id_pk") = inID Then
                strOUT = Dtable_SIROVINE.Rows(i)("si_ime")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetTouchScreenGrupaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As Integer = 0
        For i = 0 To iMax - 1
            If Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function
    ''' <summary>
    ''' Despite the parameter name, the argument is compared against gt_id_pk, the database key, not
    ''' against SIMU_ID.
    ''' </summary>
    Public Function GetTouchScreenGrupaName_By_ID(ByVal SimuID As Integer) As String
        Dim iMax As Integer = Dtable_GRUPE_TOUCH_SCREEN.Rows.Count
        Dim i As Integer = 0
        Dim strOUT As String = ""
        For i = 0 To iMax - 1
            If Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_id_pk") = SimuID Then
                strOUT = Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_name")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    Public Function GetTerasaID_By_SIMU_ID(ByVal SimuID As Integer) As Integer
        Dim iMax As Integer = Dtable_TERASE.Rows.Count
        Dim i As Integer = 0
        ' Unlike the other ID lookups, this one returns -1 when no terrace matches, not 0.
        Dim strOUT As Integer = -1
        For i = 0 To iMax - 1
            If Dtable_TERASE.Rows(i)("SIMU_ID") = SimuID Then
                strOUT = Dtable_TERASE.Rows(i)("ts_id_pk")
                Exit For
            End If
        Next
        Return strOUT
    End Function

    '****************************************************
#Region "MAIN WORKER - START SERVER SETTINGS"

    Private Sub btn_START_Click(sender As Object, e As EventArgs) Handles btn_START.Click
        Try

            ' Nothing runs unless the user confirms. Cancel leaves the form as it is.
            If MessageBox.Show("Pokretanje postupka kreiranja testne baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                ' The log is cleared and the view switches to progress before the worker starts,
                ' so the first report lands in an empty log.
                Frm_Parent.LogMessage_Clear()
                Me.SetView_PROGRESS()
                ' A new worker is created on every start. ReportProgress throws
                ' InvalidOperationException unless WorkerReportsProgress is True, so that flag
                ' must be set before RunWorkerAsync.
                bw_main = New BackgroundWorker
                bw_main.WorkerReportsProgress = True
                bw_main.RunWorkerAsync()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
#End Region


#Region "EXIT"

    Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
        Try
            ' Setting DialogResult closes the form when it was opened with ShowDialog, and the
            ' caller sees Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "CANCEL - STOP Worker"

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Try

            If MessageBox.Show("Zaustavljanje postupka kreiranja testne baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                ' Only raises the flag that the insert loops read. The running insert routine
                ' returns True at its next row check, not at once.
                IsCanceled = True

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region



End Class
