' Shows a modal wait form that syncs an article table into the database on a BackgroundWorker and
' mirrors its progress to labels, a progress bar and the parent form's log. Loading the form
' starts the worker. DoWork runs three steps in fixed order: clear touch-group links, mark every
' article inactive, then insert or update each row of Artikli_DTable. Each step reports through
' ProgressChanged, which runs on the UI thread. RunWorkerCompleted is the only place that allows
' the form to close. Callers must set Frm_Parent and Artikli_DTable before showing the form, then
' read m_bw_ErrMess and Cntr_ERR afterwards.
Imports System.ComponentModel

Public Class frm_mal_SYNC_ARTIKLI_WAIT
    ''' <summary>
    ''' Every progress report is forwarded to this form's InsertLogMessage, so it must be set before
    ''' the form loads or each report fails inside the ProgressChanged catch.
    ''' </summary>
    Public Frm_Parent As frm_mal_SYNC_ARTIKLI_MAIN
    Dim oRes As cls_pub_PROGRESS = New cls_pub_PROGRESS
    ''' <summary>
    ''' Holds the message of an exception that escaped DoWork as a whole; per-row and per-step
    ''' errors are counted in Cntr_ERR instead.
    ''' </summary>
    Public m_bw_ErrMess As String = ""
    ''' <summary>
    ''' Source rows for the insert step, read by fixed column names; if it is Nothing, DoWork stops
    ''' there and the message lands in m_bw_ErrMess.
    ''' </summary>
    Public Artikli_DTable As DataTable
    ''' <summary>
    ''' Pause after each report, so 200 rows take at least 20 seconds and the UI thread is not
    ''' flooded with ProgressChanged events.
    ''' </summary>
    Dim ThreadWait_MiliSec As Int32 = 100
    ''' <summary>
    ''' Gate checked by FormClosing; only RunWorkerCompleted sets it, so the user cannot close the
    ''' form while the worker runs.
    ''' </summary>
    Public FormCloseOK As Boolean = False
    ''' <summary>
    ''' Shared by the worker steps as running progress state; each report sends a new
    ''' cls_pub_PROGRESS built from it, not ProgObj itself.
    ''' </summary>
    Private ProgObj As cls_pub_PROGRESS = New cls_pub_PROGRESS
    ''' <summary>
    ''' Counts failures across all three steps and is reset at the start of DoWork, so the caller
    ''' sees the total for this run only.
    ''' </summary>
    Public Cntr_ERR As Integer

    Private Sub frm_Sync_Artikli_PleaseWait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '' FIRST CLEAR DATA
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            ProgressBar_Main.Value = 0

            '' call background worker at the end of the form load
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels every close request until the worker has finished.
    ''' </summary>
    Private Sub frm_Sync_Artikli_PleaseWait_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If FormCloseOK = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub bw_main_DoWork(sender As Object, e As DoWorkEventArgs) Handles bw_main.DoWork
        Try
            '' ENABLE REPORTING
            bw_main.WorkerReportsProgress = True

            ProgObj.Counter_Errors = 0
            Cntr_ERR = 0

            '' delete artikli touch  grupe
            bw_SUB_CLEAR_ARTIKLI_TOUCH_GRUPE()

            '' set artikli na neaktivne
            bw_SUB_CLEAR_ARTIKLI_INACTIVE_ALL()

            '' insert new artikli
            bw_SUB_INSERT_ARTIKLI_ALL()

        Catch ex As Exception
            '' WORKER - error
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can touch controls directly; it reads only the object passed in
    ''' e.UserState.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            '' object sent from report progress / all error, log, info warn  lables are here
            Dim test As cls_pub_PROGRESS = DirectCast(e.UserState, cls_pub_PROGRESS)

            ' Per-item reports send an empty main text, which leaves the current step's header
            ' (for example "ARTIKLI") on screen.
            If (test.CurrentItem_MAIN <> "") Then
                lbl_Current_Item_MAIN.Text = test.CurrentItem_MAIN
            End If
            lbl_Current_Item.Text = test.CurrentItem

            ' The clear steps report with Counter_MAX 0, so this branch avoids a division by zero.
            ' Example: 37 of 200 gives 100*37/200 = 18.5, and CInt rounds to the even value,
            ' giving 18.
            If (test.Counter_MAX <> 0) Then
                lbl_Counter.Text = test.Counter_CURRENT & "/" & test.Counter_MAX
                ProgressBar_Main.Value = CInt(100 * test.Counter_CURRENT / test.Counter_MAX)
            Else
                lbl_Counter.Text = ""
                ProgressBar_Main.Value = 0
            End If

            Frm_Parent.InsertLogMessage(test)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets OK whether or not DoWork stored an error, so the caller has to check m_bw_ErrMess and
    ''' Cntr_ERR to know how the sync went.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            '' close form with ok
            FormCloseOK = True
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reports the step header with zero counters, then asks the database to remove the touch-group
    ''' article links. Any failure is reported as an error with its message, and the worker
    ''' continues.
    ''' </summary>
    Sub bw_SUB_CLEAR_ARTIKLI_TOUCH_GRUPE()
        Try
            '' objects
            Dim db As cls_mal_DB = New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)

            '' clear touch screen groups (artikli)
            ProgObj.CurrentItem_MAIN = "PONIŠTI - TOUCH GRUPE / ARTIKLI"
            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ""
            ProgObj.Counter_CURRENT = 0
            ProgObj.Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))

            db.DBase_Clear_TOUCH_GRUPE_ARTIKLI()
        Catch ex As Exception
            ProgObj.CurrentItem_MAIN = "PONIŠTI - TOUCH GRUPE / ARTIKLI"
            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ex.Message

            ' Counter_MAX is still 0 here, so this increment does not show in the counter label or
            ' bar; only the error text and counts carry the failure.
            ProgObj.Counter_CURRENT += 1
            ProgObj.Counter_Errors += 1
            Cntr_ERR += 1
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
            Threading.Thread.Sleep(ThreadWait_MiliSec)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the touch-group step, but sets every article's active flag to false; the
    ''' insert step sets it back to true for each row it processes.
    ''' </summary>
    Sub bw_SUB_CLEAR_ARTIKLI_INACTIVE_ALL()
        Try
            '' objects
            Dim db As cls_mal_DB = New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)


            '' set artikli aktivan = FALSE
            ProgObj.CurrentItem_MAIN = "POSTAVI - ARTIKLI NEAKTIVNI"
            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ""
            ProgObj.Counter_CURRENT = 0
            ProgObj.Counter_MAX = 0
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))

            db.DBase_Clear_ARTIKLI_NEAKTIVNI()
        Catch ex As Exception
            ProgObj.CurrentItem_MAIN = "POSTAVI - ARTIKLI NEAKTIVNI"
            ProgObj.CurrentItem = ""
            ProgObj.ErrorText = ex.Message

            ProgObj.Counter_CURRENT += 1
            ProgObj.Counter_Errors += 1
            Cntr_ERR += 1
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
            Threading.Thread.Sleep(ThreadWait_MiliSec)
        End Try
    End Sub

    ''' <summary>
    ''' For each row it resolves or creates the VAT groups, the article group and the touch group,
    ''' then inserts or updates the article by its code (sifra) and links it to its touch group.
    ''' There is no outer Try, so a setup failure here ends DoWork through its catch.
    ''' </summary>
    Sub bw_SUB_INSERT_ARTIKLI_ALL()

        '' objects
        Dim db As cls_mal_DB = New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        Dim ArtikliCount As Integer = Artikli_DTable.Rows.Count()

        ProgObj.CurrentItem_MAIN = "ARTIKLI"
        ProgObj.CurrentItem = ""
        ProgObj.ErrorText = ""
        ProgObj.Counter_CURRENT = 0

        '' set max
        ProgObj.Counter_MAX = ArtikliCount
        bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))

        '' loop - insert - update
        Dim I As Integer

        Dim Item_Sifra As Integer
        Dim Item_BarCode As String
        Dim Item_Naziv As String = ""
        Dim Item_JMJ As String
        Dim Item_Cijena_MPC_1 As Double
        Dim Item_Cijena_MPC_2 As Double
        Dim Item_Cijena_MPC_3 As Double
        Dim Item_Povratna_Naknada As Double
        Dim Item_PDV_POSTOTAK As String
        Dim Item_PDV_GRUPA_ARTIKLA As String
        Dim Item_Kategorija_Nr As Integer
        Dim Item_Cijena_Dobavljac_Vpc As Double
        Dim Item_PDV_DOB As Double

        Dim PDV_ROW As DataRow
        Dim PDV_DOBAVLJAC_ROW As DataRow
        Dim GRUPA_ARTIKALA_ROW As DataRow
        Dim TOUCH_SCREEN_GRUPA_ROW As DataRow

        Dim PDV_ROW_ID As Integer
        Dim PDV_DOBAVLJAC_ROW_ID As Integer
        Dim GRUPA_ARTIKALA_ROW_ID As Integer
        Dim TOUCH_SCREEN_GRUPA_ROW_ID As Integer

        ' One instance is reused for every row; the fields below, including ID, are overwritten
        ' each time, so no values carry over between rows.
        Dim NewA As cls_mal_ARTIKAL = New cls_mal_ARTIKAL

        Dim Artikal_ID As Integer


        For I = 0 To ArtikliCount - 1
            Try
                '' get values
                Item_Sifra = CInt(DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_ar_sifra")))
                Item_BarCode = DB_Database_To_App_GetText(Artikli_DTable.Rows(I)("pant_ar_barcode"))
                Item_Naziv = DB_Database_To_App_GetText(Artikli_DTable.Rows(I)("pant_ar_naziv"))
                Item_JMJ = DB_Database_To_App_GetText(Artikli_DTable.Rows(I)("pant_ar_jmj"))
                Item_Cijena_MPC_1 = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_ar_cijena_mpc_1"))
                Item_Cijena_MPC_2 = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_ar_cijena_mpc_2"))
                Item_Cijena_MPC_3 = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_ar_cijena_mpc_3"))
                Item_Povratna_Naknada = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_ar_povratna_naknada"))
                Item_PDV_POSTOTAK = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_pdv_stopa"))
                Item_PDV_GRUPA_ARTIKLA = DB_Database_To_App_GetText(Artikli_DTable.Rows(I)("pant_grupa"))
                Item_Kategorija_Nr = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_ar_kategorija_MAL"))
                ' This column keeps its fractional part, so 3.60 stays 3.60.
                Item_Cijena_Dobavljac_Vpc = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_dobavljac_cijena_vpc"))
                Item_PDV_DOB = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I)("pant_dobavljac_pdv_stopa"))

                '' validation     
                Item_BarCode = Item_BarCode.Trim()
                Item_Naziv = Item_Naziv.Trim()
                Item_JMJ = Item_JMJ.Trim()
                Item_PDV_GRUPA_ARTIKLA = Item_PDV_GRUPA_ARTIKLA.Trim()

                '' get PDV_ID based on PDV_POSTOTAK  -  PDV (25%)
                PDV_ROW = db.DBase_Get_PDV_GRUPA_BY_POSTOTAK(Item_PDV_POSTOTAK)

                ' A rate of -1 means the row has no VAT group: the ID becomes -1 and the net price
                ' below equals the retail price. Otherwise an existing group is reused or a new
                ' one is named from the rate, such as "PDV (25%)".
                If Item_PDV_POSTOTAK <> -1 Then
                    If PDV_ROW Is Nothing Then
                        '' insert PDV new
                        PDV_ROW_ID = db.DBase_Insert_PDV_GRUPA("PDV (" + Item_PDV_POSTOTAK.ToString + "%)", Item_PDV_POSTOTAK)
                    Else
                        '' get PDV ID
                        PDV_ROW_ID = PDV_ROW("gpdv_id_pk")
                    End If
                Else
                    PDV_ROW_ID = -1
                End If

                '' get PDV_ID based on PDV_POSTOTAK  -  PDV_DOB (25%)
                PDV_DOBAVLJAC_ROW = db.DBase_Get_PDV_GRUPA_BY_POSTOTAK(Item_PDV_DOB)

                ' Supplier VAT is resolved the same way and can reuse the very group created just
                ' above when both rates are equal.
                If Item_PDV_DOB <> -1 Then
                    If PDV_DOBAVLJAC_ROW Is Nothing Then
                        '' insert PDV new
                        PDV_DOBAVLJAC_ROW_ID = db.DBase_Insert_PDV_GRUPA("PDV (" + Item_PDV_DOB.ToString + "%)", Item_PDV_DOB)
                    Else
                        '' get PDV ID
                        PDV_DOBAVLJAC_ROW_ID = PDV_DOBAVLJAC_ROW("gpdv_id_pk")
                    End If
                Else
                    PDV_DOBAVLJAC_ROW_ID = -1
                End If

                '' grupa artikala
                '' NE POSTOJI -> INSERT NEW
                '' POSTOJI -> DO NOTHING
                If Item_PDV_GRUPA_ARTIKLA.Trim() <> "" Then
                    '' check if exist - by name
                    GRUPA_ARTIKALA_ROW = db.DBase_Get_GRUPA_ARTIKALA_BY_NAME(Item_PDV_GRUPA_ARTIKLA)

                    If GRUPA_ARTIKALA_ROW Is Nothing Then
                        '' insert new
                        GRUPA_ARTIKALA_ROW_ID = db.DBase_Insert_GRUPA_ARTIKALA(Item_PDV_GRUPA_ARTIKLA, -1)
                    Else
                        '' get exist ID - only ID
                        GRUPA_ARTIKALA_ROW_ID = GRUPA_ARTIKALA_ROW("ga_id_pk")
                    End If
                Else
                    GRUPA_ARTIKALA_ROW_ID = -1
                End If

                '' touch screen grupe -> touch_grupa
                '' NE POSTOJI -> INSERT NEW
                '' POSTOJI -> ID
                If Item_PDV_GRUPA_ARTIKLA.Trim() <> "" Then
                    '' check if exist - by name
                    TOUCH_SCREEN_GRUPA_ROW = db.DBase_Get_TOUCH_SCREEN_GRUPA_BY_NAME(Item_PDV_GRUPA_ARTIKLA)

                    If TOUCH_SCREEN_GRUPA_ROW Is Nothing Then
                        '' insert new
                        TOUCH_SCREEN_GRUPA_ROW_ID = db.DBase_Insert_TOUCH_SCREEN_GRUPA(Item_PDV_GRUPA_ARTIKLA)
                    Else
                        '' get exist ID - only ID
                        TOUCH_SCREEN_GRUPA_ROW_ID = TOUCH_SCREEN_GRUPA_ROW("gt_id_pk")
                    End If
                Else
                    TOUCH_SCREEN_GRUPA_ROW_ID = -1
                End If

                '' save NEW_ARTIKAL
                NewA.ID = -1
                NewA.BarCode = Item_BarCode
                NewA.SIFRA = Item_Sifra
                NewA.JMJ = Item_JMJ
                NewA.Naziv = Item_Naziv
                ' Removes VAT from the first retail price: 125 at 25% gives 100*125/125 = 100.
                If Item_PDV_POSTOTAK <> -1 Then
                    NewA.Cijena_VPC = 100 * Item_Cijena_MPC_1 / (100 + Item_PDV_POSTOTAK)
                Else
                    NewA.Cijena_VPC = Item_Cijena_MPC_1
                End If
                NewA.Cijena_MPC_1 = Item_Cijena_MPC_1
                NewA.Cijena_MPC_2 = Item_Cijena_MPC_2
                NewA.Cijena_MPC_3 = Item_Cijena_MPC_3
                NewA.Povratna_Naknada = Item_Povratna_Naknada
                NewA.Minimalna_Kolicina = 0
                NewA.Kategorija_Nr = Item_Kategorija_Nr
                NewA.ArtikalAktivan = True
                NewA.Cijena_Dobavljac_VPC = Item_Cijena_Dobavljac_Vpc
                NewA.PDV_ID = PDV_ROW_ID
                NewA.PDV_DOB_ID = PDV_DOBAVLJAC_ROW_ID
                NewA.GrupaArtikala_ID = GRUPA_ARTIKALA_ROW_ID

                '' check if exist
                Artikal_ID = db.DBase_Get_ARTIKAL_ID_BY_SIFRA(NewA.SIFRA)

                If Artikal_ID = -1 Then
                    '' insert
                    NewA = db.DBase_Insert_ARTIKAL(NewA)
                Else
                    '' update
                    NewA.ID = Artikal_ID
                    db.DBase_Update_ARTIKAL(NewA)
                End If

                '' add Touch_Screen_grupa_artikal
                If TOUCH_SCREEN_GRUPA_ROW_ID <> -1 Then
                    db.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(TOUCH_SCREEN_GRUPA_ROW_ID, NewA.ID)
                End If

                ' Artikal_ID still holds the lookup result, which tells a new article apart from
                ' an updated one in the log line.
                If Artikal_ID = -1 Then
                    ProgObj.CurrentItem = "UNOS       - " & Item_Naziv
                Else
                    ProgObj.CurrentItem = "AŽURIRANJE - " & Item_Naziv
                End If
                ' An empty main text keeps the "ARTIKLI" header shown.
                ProgObj.CurrentItem_MAIN = ""
                ProgObj.ErrorText = ""

                '' increment
                ProgObj.Counter_CURRENT += 1

                '' report progress
                bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                Threading.Thread.Sleep(ThreadWait_MiliSec)

            Catch ex As Exception
                ''***ERR
                ProgObj.CurrentItem_MAIN = ""
                ' Item_Naziv is declared outside the loop, so this shows the last name read.
                ProgObj.CurrentItem = Item_Naziv & "    "
                ProgObj.ErrorText = ex.Message

                '' increment
                ProgObj.Counter_CURRENT += 1

                '' ERROR rada UPOZORENJE
                ProgObj.Counter_Errors += 1
                Cntr_ERR += 1

                '' report progress
                bw_main.ReportProgress(0, New cls_pub_PROGRESS(ProgObj))
                Threading.Thread.Sleep(ThreadWait_MiliSec)

            End Try

        Next
    End Sub


End Class
