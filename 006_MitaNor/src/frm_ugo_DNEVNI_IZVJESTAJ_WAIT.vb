''' <summary>
''' Shows progress while a background worker inserts each row of MainDTable, one daily report's sold
''' articles, into the external database. The caller must set Frm_Parent, MainDTable and CurDay
''' before the form loads, because Load starts the worker immediately. The worker fills the shared
''' ProgObj and reports it once before the loop and once per row. The progress handler updates the
''' labels and bar and forwards each report to the parent's log. The form refuses to close until the
''' worker completes, then closes itself with DialogResult OK.
''' </summary>
Public Class frm_ugo_DNEVNI_IZVJESTAJ_WAIT
    Public Frm_Parent As frm_ugo_DNEVNI_IZVJESTAJ_MAIN

    Dim oRes As New cls_pub_PROGRESS

    ''' <summary>
    ''' Set only when the job fails outside the per-row handling, for example when MainDTable is
    ''' Nothing; single row failures go to Cntr_ERR instead.
    ''' </summary>
    Public m_bw_ErrMess As String = ""
    ''' <summary>
    ''' Pause after every row, so 50 rows take at least 5 seconds.
    ''' </summary>
    Private ThreadWait_MiliSec As Integer = 100
    ''' <summary>
    ''' Stays False while the worker runs, so FormClosing cancels any close; only completion sets
    ''' it.
    ''' </summary>
    Public FormCloseOK As Boolean = False
    Private ProgObj As New cls_pub_PROGRESS

    ''' <summary>
    ''' Number of rows whose read or insert threw, readable by the caller after the dialog returns.
    ''' </summary>
    Public Cntr_ERR As Integer

    Public MainDTable As DataTable
    Public CurDay As Date

    Private Sub frm_Sync_Artikli_PleaseWait_Load(sender As Object,
                                                 e As EventArgs) Handles MyBase.Load
        Try
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            ProgressBar_Main.Value = 0
            lbl_Current_Item_MAIN.Text = CurDay.ToString("dd.MM.yyyy")
            ' Assigning a new instance to the WithEvents field hooks it to the DoWork,
            ' ProgressChanged and RunWorkerCompleted handlers before it is started.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_Sync_Artikli_PleaseWait_FormClosing(sender As Object,
                                                        e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Blocks the user from closing mid-run; an early close would leave the worker
            ' reporting to a disposed form.
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub bw_main_DoWork(sender As Object,
                               e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Must be True before the first ReportProgress call, which otherwise throws.
            bw_main.WorkerReportsProgress = True

            Dim cEXT As New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)

            ProgObj.CurrentItem_MAIN = ""
            ProgObj.Counter_Errors = 0
            Cntr_ERR = 0

            Dim i As Integer

            Dim iRows_COUNT As Integer = MainDTable.Rows.Count

            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ""

            ProgObj.Counter_CURRENT = 0
            ProgObj.Counter_MAX = iRows_COUNT

            ' Each report passes a new object built from ProgObj rather than ProgObj itself, so
            ' the UI thread receives a separate instance from the one this loop keeps changing.
            ' With an empty table this is the only report and Counter_MAX is 0.
            bw_main.ReportProgress(0,
                                   New cls_pub_PROGRESS(ProgObj))

            ' These are declared outside the loop so the error text can show them; if a read fails
            ' partway, later fields still hold the empty values set at the start of the row.
            Dim i_RZ_DAN As Date = Nothing
            Dim s_Naziv As String = ""
            Dim i_Sifra As Integer = 0
            Dim i_Nacin_placanja As Integer = 0
            Dim i_PDV_POSTOTAK As Integer = 0
            Dim i_PNP_POSTOTAK As Integer = 0
            Dim i_Cijena As Double = 0.0#
            Dim i_Kolicina As Double = 0.0#
            Dim i_PDV As Double = 0.0#
            Dim i_PNP As Double = 0.0#
            Dim i_Total As Double = 0.0#

            ' The inner Try makes a failing row count as processed and as an error, and the loop
            ' continues with the next row.
            For i = 0 To iRows_COUNT - 1
                Try

                    ' Resets the fields shown in the error text so a failed row does not display
                    ' the previous row's values.
                    s_Naziv = ""
                    i_Sifra = 0
                    i_Nacin_placanja = 0
                    i_Cijena = 0.0#
                    i_Kolicina = 0.0#

                    i_RZ_DAN = DB_Database_To_App_GetDate(MainDTable.Rows(i).Item("rz_dan"))
                    s_Naziv = DB_Database_To_App_GetText(MainDTable.Rows(i).Item("ar_naziv"))
                    i_Sifra = DB_Database_To_App_GetNumeric(MainDTable.Rows(i).Item("ar_sifra"))
                    i_Nacin_placanja = DB_Database_To_App_GetNumeric(MainDTable.Rows(i).Item("np_sort"))
                    i_PDV_POSTOTAK = DB_Database_To_App_GetNumeric(MainDTable.Rows(i).Item("gpdv_postotak"))
                    i_PNP_POSTOTAK = DB_Database_To_App_GetNumeric(MainDTable.Rows(i).Item("gpnp_postotak"))
                    i_Cijena = DB_Database_To_App_GetDouble(MainDTable.Rows(i).Item("ar_cijena"))
                    i_Kolicina = DB_Database_To_App_GetDouble(MainDTable.Rows(i).Item("Kolicina"))
                    i_PDV = DB_Database_To_App_GetDouble(MainDTable.Rows(i).Item("PDV"))
                    i_PNP = DB_Database_To_App_GetDouble(MainDTable.Rows(i).Item("PNP"))
                    i_Total = DB_Database_To_App_GetDouble(MainDTable.Rows(i).Item("TOTAL"))

                    cEXT.DBase_Ugo_Insert_PRODANI_ARTIKLI(
                        i_RZ_DAN,
                        i_Sifra,
                        i_Nacin_placanja,
                        i_PDV_POSTOTAK,
                        i_PNP_POSTOTAK,
                        i_Cijena,
                        i_Kolicina,
                        i_PDV,
                        i_PNP,
                        i_Total)


                    ProgObj.CurrentItem_MAIN = ""
                    ' Amounts use the format "####,##0.00" in the current culture, so 1234.5 shows
                    ' as 1,234.50 with that culture's separators.
                    ProgObj.CurrentItem = "OBRAĐENO    " +
                                          "Naziv: " + s_Naziv + " - " +
                                          "Šifra: " + i_Sifra.ToString + " - " +
                                          "Kol: " + i_Kolicina.ToString("####,##0.00") + " - " +
                                          "Cijena: " + i_Cijena.ToString("####,##0.00") + " - " +
                                          "Plaćanje: " + i_Nacin_placanja.ToString

                    ProgObj.ErrorText = ""

                    ProgObj.Counter_CURRENT += 1

                    bw_main.ReportProgress(0,
                                           New cls_pub_PROGRESS(ProgObj))
                    Threading.Thread.Sleep(ThreadWait_MiliSec)

                Catch ex As Exception

                    ProgObj.CurrentItem_MAIN = ""
                    ProgObj.CurrentItem = "GREŠKA    " +
                                          "Naziv: " + s_Naziv + " - " +
                                          "Šifra: " + i_Sifra.ToString + " - " +
                                          "Kol: " + i_Kolicina.ToString("####,##0.00") + " - " +
                                          "Cijena: " + i_Cijena.ToString("####,##0.00") + " - " +
                                          "Plaćanje: " + i_Nacin_placanja.ToString

                    ProgObj.ErrorText = ex.Message

                    ProgObj.Counter_CURRENT += 1
                    ProgObj.Counter_Errors += 1
                    Cntr_ERR += 1

                    bw_main.ReportProgress(0,
                                           New cls_pub_PROGRESS(ProgObj))
                    Threading.Thread.Sleep(ThreadWait_MiliSec)
                End Try


            Next

        Catch ex As Exception
            ' Catching here means the completion handler still closes with OK, so a caller tells a
            ' failed run apart only through m_bw_ErrMess and Cntr_ERR.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(sender As Object,
                                        e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            Dim lObj As cls_pub_PROGRESS = e.UserState

            lbl_Current_Item.Text = lObj.CurrentItem


            ' Guards the division when the table was empty.
            If lObj.Counter_MAX <> 0 Then
                lbl_Counter.Text = lObj.Counter_CURRENT & "/" & lObj.Counter_MAX
                ' Rounds to a whole percent with CInt's round-half-to-even, for example 3 of 8
                ' gives 37.5, which becomes 38.
                ProgressBar_Main.Value = CInt(100 * lObj.Counter_CURRENT / lObj.Counter_MAX)
            Else
                lbl_Counter.Text = ""
                ProgressBar_Main.Value = 0
            End If

            ' Every report, success or error, is also written to the parent's log; a missing
            ' Frm_Parent throws here and shows the error box.
            Frm_Parent.InsertLogMessage(lObj)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As Object,
                                           e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            ' Must come before setting DialogResult, since that starts a close that FormClosing
            ' would otherwise cancel.
            FormCloseOK = True

            ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK to
            ' the caller, whether or not rows failed.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
