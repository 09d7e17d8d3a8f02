' Runs a product-data synchronisation on a background worker while this form shows progress and
' refuses to close until the work ends. Load creates the worker and starts it; DoWork first sets
' raw materials inactive and then inserts or updates every row of Sirovine_DTable. Every step
' routine writes into the shared ProgObj, resets its counters and reports a new progress object
' built from it, which ProgressChanged shows in the labels and bar and passes to the parent form's
' log. RunWorkerCompleted then allows closing and returns DialogResult.OK, whether or not errors
' were counted.
Imports System.Threading
Public Class frm_ugo_SYNC_ARTIKLI_WAIT
    ''' <summary>
    ''' Receives every progress report through InsertLogMessage, so it must be set before the form
    ''' loads; if it is Nothing, each report raises an exception that ProgressChanged shows in a
    ''' message box.
    ''' </summary>
    Public Frm_Parent As frm_ugo_SYNC_ARTIKLI_MAIN

    Dim oRes As New cls_pub_PROGRESS
    ''' <summary>
    ''' Set only when an exception escapes DoWork itself, for example when Sirovine_DTable is
    ''' Nothing; errors on single rows are counted instead and leave this empty.
    ''' </summary>
    Public m_bw_ErrMess As String = ""

    ''' <summary>
    ''' Source tables read row by row by the insert loops; each loop reads its table's Rows.Count
    ''' before starting, so the table must be assigned before the worker reaches that step.
    ''' </summary>
    Public Artikli_DTable As DataTable
    Public Sirovine_DTable As DataTable
    Public Normativi_DTable As DataTable

    ''' <summary>
    ''' Pause after every row report, so 500 rows take at least 50 seconds.
    ''' </summary>
    Private ThreadWait_MiliSec As Integer = 100
    ''' <summary>
    ''' Stays False while the worker runs so FormClosing cancels any close; only RunWorkerCompleted
    ''' sets it.
    ''' </summary>
    Public FormCloseOK As Boolean = False
    Private ProgObj As New cls_pub_PROGRESS


    ''' <summary>
    ''' Error total kept alongside ProgObj.Counter_Errors and reset with it in DoWork; being public,
    ''' it can be read once the dialog has closed.
    ''' </summary>
    Public Cntr_ERR As Integer

    Private Sub frm_ugo_SYNC_ARTIKLI_WAIT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            lbl_Counter.Text = ""
            lbl_Current_Item.Text = ""
            Me.ProgressBar_Main.Value = 0
            ' Assigning a new worker to the WithEvents field attaches the DoWork, ProgressChanged
            ' and RunWorkerCompleted handlers declared with Handles.
            bw_main = New ComponentModel.BackgroundWorker
            ' Created and started on the UI thread, so ProgressChanged and RunWorkerCompleted are
            ' raised back on that thread and may touch the controls.
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Cancelling here blocks both the user and code from closing the form until the worker has
    ''' finished.
    ''' </summary>
    Private Sub frm_ugo_SYNC_ARTIKLI_WAIT_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If FormCloseOK = False Then e.Cancel = True
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork

        Try
            ' Must be set before the first ReportProgress call; otherwise ReportProgress throws
            ' and the run ends in the catch below.
            bw_main.WorkerReportsProgress = True
            Me.ProgObj.Counter_Errors = 0
            Me.Cntr_ERR = 0

            ' Each step catches and reports its own failure, so the insert still runs after a
            ' failed clear.
            bw_SUB_CLEAR_SIROVINE_INACTIVE_ALL()

            bw_SUB_INSERT_SIROVINE_ALL()

        Catch ex As Exception
            m_bw_ErrMess = ex.Message
            Exit Sub
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try

            ' UserState is always a cls_pub_PROGRESS here, because every ReportProgress call in
            ' this class passes one.
            Dim Progress As cls_pub_PROGRESS = DirectCast(e.UserState, cls_pub_PROGRESS)

            ' Row reports clear CurrentItem_MAIN, so an empty value keeps the section title from
            ' the last header report on screen.
            If Progress.CurrentItem_MAIN <> "" Then
                lbl_Current_Item_MAIN.Text = Progress.CurrentItem_MAIN
            End If

            lbl_Current_Item.Text = Progress.CurrentItem

            ' Header-only steps report Counter_MAX = 0; this branch blanks the counter and avoids
            ' dividing by zero.
            If Progress.Counter_MAX = 0 Then
                lbl_Counter.Text = ""
                Me.ProgressBar_Main.Value = 0
            Else
                lbl_Counter.Text = Progress.Counter_CURRENT & "/" & Progress.Counter_MAX
                ' Percentage of rows done, converted to Integer with rounding: 3 of 8 gives 37.5,
                ' which rounds to 38.
                Me.ProgressBar_Main.Value = (100 * Progress.Counter_CURRENT) / Progress.Counter_MAX
            End If

            Frm_Parent.InsertLogMessage(Progress)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Must be set before Close, or FormClosing would cancel the close.
            Me.FormCloseOK = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    'ARTIKLI
    Public Sub bw_SUB_CLEAR_ARTIKLI_TOUCH_GRUPE()
        ' Same pattern as the other clear routines: report a header with no counter, run one
        ' database call, and on failure count the error and report its message instead of
        ' throwing.
        Try
            Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

            Me.ProgObj.CurrentItem_MAIN = "PONIŠTI - TOUCH GRUPE / ARTIKLI"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ""
            Me.ProgObj.Counter_CURRENT = 0
            Me.ProgObj.Counter_MAX = 0

            ' A new progress object built from ProgObj is passed, so the UI handler gets its own
            ' instance rather than the one this thread keeps changing.
            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            CLS_DB.DBase_Clear_TOUCH_GRUPE_ARTIKLI()

        Catch ex As Exception
            Me.ProgObj.CurrentItem_MAIN = "PONIŠTI - TOUCH GRUPE / ARTIKLI"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ex.Message

            ' Counter_MAX is 0 here, so ProgressChanged still shows no counter; only the error
            ' text and error counts reach the UI.
            Me.ProgObj.Counter_CURRENT += 1
            Me.ProgObj.Counter_Errors += 1
            Me.Cntr_ERR += 1

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            Thread.Sleep(ThreadWait_MiliSec)
        End Try
    End Sub

    Public Sub bw_SUB_CLEAR_ARTIKLI_INACTIVE_ALL()
        Try
            Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

            Me.ProgObj.CurrentItem_MAIN = "POSTAVI - ARTIKLI NEAKTIVNI"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ""
            Me.ProgObj.Counter_CURRENT = 0
            Me.ProgObj.Counter_MAX = 0

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            CLS_DB.DBase_Clear_ARTIKLI_NEAKTIVNI()

        Catch ex As Exception
            Me.ProgObj.CurrentItem_MAIN = "POSTAVI - ARTIKLI NEAKTIVNI"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ex.Message

            Me.ProgObj.Counter_CURRENT += 1
            Me.ProgObj.Counter_Errors += 1
            Me.Cntr_ERR += 1

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            Thread.Sleep(ThreadWait_MiliSec)
        End Try

    End Sub

    ''' <summary>
    ''' Upserts each article row and resolves or creates its VAT, tax, issue place, article group
    ''' and touch-screen group references. Rows fail one at a time: an exception is counted and
    ''' reported and the loop goes on with the next row.
    ''' </summary>
    Public Sub bw_SUB_INSERT_ARTIKLI_ALL()
        Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

        ' Captured once; rows added to the table later are not processed.
        Dim TotalCounter As Integer = Artikli_DTable.Rows.Count

        Me.ProgObj.CurrentItem_MAIN = "ARTIKLI"
        Me.ProgObj.CurrentItem = ""
        Me.ProgObj.ErrorText = ""
        Me.ProgObj.Counter_CURRENT = 0
        Me.ProgObj.Counter_MAX = TotalCounter

        bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

        'BASE ELEMENTS
        Dim Barcode As String
        Dim JMJ As String
        Dim ArikalSifra As Integer
        ' Starts empty so that an error on the very first row, before Naziv is read, reports a
        ' blank name rather than an unset one.
        Dim Naziv As String = ""
        Dim Cijena_PDV As Double
        Dim Cijena_S_Popustom As Double
        Dim KategorijaID As Integer
        Dim PNP_Stopa As String
        Dim PDV_Stopa As String
        Dim MjestoIzdavanja As String
        Dim GrupaArtikala As String
        Dim GrupaPica_ID As Integer


        Dim tmpRow_PDV As DataRow
        Dim tmpRow_PNP As DataRow
        Dim tmpRow_M_IZDAVANJA As DataRow
        Dim tmpRow_GRUPA_ARTIKALA As DataRow
        Dim tmpRow_TOUCH_ARTIKALA As DataRow

        Dim FK_PDV_ID As Integer
        Dim FK_PNP_ID As Integer
        Dim FK_M_IZdavanja_ID As Integer
        Dim FK_GrupaArtikala_ID As Integer
        Dim FK_TOUCH_SCREEN_GRUPA_ID As Integer


        ' One object is reused for all rows; each iteration resets ID to -1 and overwrites every
        ' field it sets.
        Dim UGO_Artikal As New cls_ugo_ARTIKAL
        Dim ARTIKAL_ID As Integer

        Dim I As Integer
        For I = 0 To TotalCounter - 1
            Try
                'BASE ELEMENTS
                ArikalSifra = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_ar_sifra"))
                ' Trimmed below before use, so values that differ only by surrounding spaces match
                ' the same lookup rows.
                Barcode = DB_Database_To_App_GetText(Artikli_DTable.Rows(I).Item("pant_ar_barcode"))
                Naziv = DB_Database_To_App_GetText(Artikli_DTable.Rows(I).Item("pant_ar_naziv"))
                JMJ = DB_Database_To_App_GetText(Artikli_DTable.Rows(I).Item("pant_ar_jmj"))
                Cijena_PDV = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_ar_cijena"))
                Cijena_S_Popustom = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_ar_cijena_popust"))
                KategorijaID = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_ar_kategorija_fk"))
                GrupaPica_ID = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_ar_grupa_pica_fk"))
                PDV_Stopa = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_pdv_stopa"))
                PNP_Stopa = DB_Database_To_App_GetNumeric(Artikli_DTable.Rows(I).Item("pant_pnp_stopa"))
                MjestoIzdavanja = DB_Database_To_App_GetText(Artikli_DTable.Rows(I).Item("pant_mjesto_izdavanja"))
                GrupaArtikala = DB_Database_To_App_GetText(Artikli_DTable.Rows(I).Item("pant_grupa"))

                Barcode = Barcode.Trim
                Naziv = Naziv.Trim
                JMJ = JMJ.Trim
                MjestoIzdavanja = MjestoIzdavanja.Trim
                GrupaArtikala = GrupaArtikala.Trim


                'Provjera PDV-a
                tmpRow_PDV = CLS_DB.DBase_Get_PDV_GRUPA_BY_POSTOTAK(PDV_Stopa)

                'Provjera PNP-a
                tmpRow_PNP = CLS_DB.DBase_Get_PNP_GRUPA_BY_POSTOTAK(PNP_Stopa)

                'MJESTO IZDAVANJA
                tmpRow_M_IZDAVANJA = CLS_DB.DBase_Get_MJESTO_IZDAVANJA_BY_NAME(MjestoIzdavanja)

                'GRUPA ARTIKALA
                tmpRow_GRUPA_ARTIKALA = CLS_DB.DBase_Get_GRUPA_ARTIKALA_BY_NAME(GrupaArtikala)

                'TOUCH GRUPA ARTIKALA
                tmpRow_TOUCH_ARTIKALA = CLS_DB.DBase_Get_TOUCH_SCREEN_GRUPA_BY_NAME(GrupaArtikala)


                ' The lookups above run for every row, but their results are used only when the
                ' value is present. A rate of -1 leaves FK_PDV_ID at -1; a rate with no matching
                ' group creates one named from the rate, so rate 25 gives "PDV (25%)".
                If Not PDV_Stopa = -1 Then 'PDV 0%
                    If tmpRow_PDV Is Nothing Then
                        FK_PDV_ID = CLS_DB.DBase_Insert_PDV_GRUPA("PDV (" & PDV_Stopa.ToString & "%)", PDV_Stopa)
                    Else
                        FK_PDV_ID = tmpRow_PDV.Item("gpdv_id_pk")
                    End If
                Else
                    FK_PDV_ID = -1
                End If

                If Not PNP_Stopa = -1 Then 'PNP 0%
                    If tmpRow_PNP Is Nothing Then
                        FK_PNP_ID = CLS_DB.DBase_Insert_PNP_GRUPA("PNP (" & PNP_Stopa.ToString & "%)", PNP_Stopa)
                    Else
                        FK_PNP_ID = tmpRow_PNP.Item("gpnp_id_pk")
                    End If
                Else
                    FK_PNP_ID = -1
                End If


                ' An empty issue place stores -1; otherwise the name is used for both arguments of
                ' the insert.
                If MjestoIzdavanja <> "" Then
                    If tmpRow_M_IZDAVANJA Is Nothing Then
                        FK_M_IZdavanja_ID = CLS_DB.DBase_Insert_MJESTA_IZDAVANJA(MjestoIzdavanja, MjestoIzdavanja)
                    Else
                        FK_M_IZdavanja_ID = tmpRow_M_IZDAVANJA.Item("mi_id_pk")
                    End If
                Else
                    FK_M_IZdavanja_ID = -1
                End If

                ' The same trimmed group name drives both the article group here and the
                ' touch-screen group below.
                If GrupaArtikala <> "" Then
                    If tmpRow_GRUPA_ARTIKALA Is Nothing Then
                        FK_GrupaArtikala_ID = CLS_DB.DBase_Insert_GRUPA_ARTIKALA(GrupaArtikala, -1)
                    Else
                        FK_GrupaArtikala_ID = tmpRow_GRUPA_ARTIKALA.Item("ga_id_pk")
                    End If
                Else
                    FK_GrupaArtikala_ID = -1
                End If

                If GrupaArtikala <> "" Then
                    If tmpRow_TOUCH_ARTIKALA Is Nothing Then
                        FK_TOUCH_SCREEN_GRUPA_ID = CLS_DB.DBase_Insert_TOUCH_SCREEN_GRUPA(GrupaArtikala)
                    Else
                        FK_TOUCH_SCREEN_GRUPA_ID = tmpRow_TOUCH_ARTIKALA.Item("gt_id_pk")
                    End If
                Else
                    FK_TOUCH_SCREEN_GRUPA_ID = -1
                End If

                UGO_Artikal.ID = -1
                UGO_Artikal.BarCode = Barcode
                UGO_Artikal.SIFRA = ArikalSifra
                UGO_Artikal.JMJ = JMJ
                UGO_Artikal.Naziv = Naziv
                UGO_Artikal.Cijena = Cijena_PDV
                UGO_Artikal.Cijena_Popust = Cijena_S_Popustom
                ' Both extra discount prices take the single discounted price from the source row.
                UGO_Artikal.Cijena_Popust_2 = Cijena_S_Popustom
                UGO_Artikal.Cijena_Popust_3 = Cijena_S_Popustom
                UGO_Artikal.Kategorija_ID = KategorijaID
                UGO_Artikal.GrupaPica_ID = GrupaPica_ID
                UGO_Artikal.GrupaArtikala_ID = FK_GrupaArtikala_ID
                UGO_Artikal.PNP_ID = FK_PNP_ID
                UGO_Artikal.PDV_ID = FK_PDV_ID
                UGO_Artikal.MjestoIzdavanja_ID = FK_M_IZdavanja_ID
                UGO_Artikal.ArtikalAktivan = True

                ' The article code decides between insert and update: -1 means no existing
                ' article.
                ARTIKAL_ID = CLS_DB.DBase_Get_ARTIKAL_ID_BY_SIFRA(UGO_Artikal.SIFRA)

                If ARTIKAL_ID = -1 Then
                    ' The returned object replaces the working one, so its ID is the one linked to
                    ' the touch-screen group below.
                    UGO_Artikal = CLS_DB.DBase_Insert_ARTIKAL(UGO_Artikal)
                Else
                    UGO_Artikal.ID = ARTIKAL_ID
                    CLS_DB.DBase_Update_ARTIKAL(UGO_Artikal)
                End If

                If FK_TOUCH_SCREEN_GRUPA_ID <> -1 Then
                    ' Runs on both paths, so the article's ID must be valid here: taken from the
                    ' insert result or set from the lookup.
                    CLS_DB.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(FK_TOUCH_SCREEN_GRUPA_ID, UGO_Artikal.ID)
                End If

                ' ARTIKAL_ID still holds the lookup result, so it labels the row as a new insert
                ' or an update.
                If ARTIKAL_ID = -1 Then
                    Me.ProgObj.CurrentItem = "UNOS       - " & Naziv
                Else
                    Me.ProgObj.CurrentItem = "AŽURIRANJE - " & Naziv
                End If
                Me.ProgObj.CurrentItem_MAIN = ""
                Me.ProgObj.ErrorText = ""

                Me.ProgObj.Counter_CURRENT += 1

                bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                Thread.Sleep(ThreadWait_MiliSec)

            Catch ex As Exception
                Me.ProgObj.CurrentItem_MAIN = ""
                ' If the failure happens before Naziv is read, this shows the previous row's name.
                Me.ProgObj.CurrentItem = Naziv & "    "
                Me.ProgObj.ErrorText = ex.Message

                Me.ProgObj.Counter_CURRENT += 1
                Me.ProgObj.Counter_Errors += 1
                Me.Cntr_ERR += 1

                bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                Thread.Sleep(ThreadWait_MiliSec)
            End Try
        Next


    End Sub


    ''' <summary>
    ''' Sets raw materials inactive before the insert loop marks each synchronised raw material
    ''' Active again.
    ''' </summary>
    Public Sub bw_SUB_CLEAR_SIROVINE_INACTIVE_ALL()
        Try
            Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

            Me.ProgObj.CurrentItem_MAIN = "POSTAVI - SIROVINE NEAKTIVNE"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ""
            Me.ProgObj.Counter_CURRENT = 0
            Me.ProgObj.Counter_MAX = 0

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            CLS_DB.DBase_Clear_SIROVINE_NEAKTIVNE()

        Catch ex As Exception
            Me.ProgObj.CurrentItem_MAIN = "POSTAVI - SIROVINE NEAKTIVNE"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ex.Message

            Me.ProgObj.Counter_CURRENT += 1
            Me.ProgObj.Counter_Errors += 1
            Me.Cntr_ERR += 1

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            Thread.Sleep(ThreadWait_MiliSec)
        End Try

    End Sub

    ''' <summary>
    ''' Upserts each raw material row by its text code and resolves or creates its group; per-row
    ''' failures are counted and reported and the loop continues.
    ''' </summary>
    Public Sub bw_SUB_INSERT_SIROVINE_ALL()
        Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

        Dim TotalCounter As Integer = Sirovine_DTable.Rows.Count

        Me.ProgObj.CurrentItem_MAIN = "SIROVINE"
        Me.ProgObj.CurrentItem = ""
        Me.ProgObj.ErrorText = ""
        Me.ProgObj.Counter_CURRENT = 0
        Me.ProgObj.Counter_MAX = TotalCounter

        bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

        Dim JMJ As String = ""
        Dim Sifra As String = ""
        Dim Naziv As String = ""
        Dim Kategorija_ID As Integer
        Dim Povratna_Naknada As Double
        Dim Kalo As Double
        Dim GrupaArtikala As String

        Dim TmpRow_Grupa As DataRow
        Dim FK_GrupaSirovina_ID As Integer

        Dim UGO_SIROVINA As New cls_ugo_SIROVINA
        Dim SIROVINA_ID As Integer

        Dim I As Integer
        For I = 0 To TotalCounter - 1
            Try
                Sifra = DB_Database_To_App_GetText(Sirovine_DTable.Rows(I).Item("pant_si_sifra"))
                Naziv = DB_Database_To_App_GetText(Sirovine_DTable.Rows(I).Item("pant_si_naziv"))
                JMJ = DB_Database_To_App_GetText(Sirovine_DTable.Rows(I).Item("pant_si_jmj"))
                Kategorija_ID = DB_Database_To_App_GetNumeric(Sirovine_DTable.Rows(I).Item("pant_si_kategorija_fk"))
                ' Return fee and shrinkage are read as doubles, while the category is read through
                ' the numeric helper.
                Povratna_Naknada = DB_Database_To_App_GetDouble(Sirovine_DTable.Rows(I).Item("pant_si_povratna_naknada"))
                Kalo = DB_Database_To_App_GetDouble(Sirovine_DTable.Rows(I).Item("pant_si_kalo"))
                GrupaArtikala = DB_Database_To_App_GetText(Sirovine_DTable.Rows(I).Item("pant_grupa"))

                Sifra = Sifra.Trim
                Naziv = Naziv.Trim
                JMJ = JMJ.Trim
                GrupaArtikala = GrupaArtikala.Trim

                'GRUPA ARTIKALA
                TmpRow_Grupa = CLS_DB.DBase_Get_GRUPA_SIROVINA_BY_NAME(GrupaArtikala)
                ' An empty group stores -1; otherwise an unknown name creates a new raw-material
                ' group.
                If GrupaArtikala <> "" Then
                    If TmpRow_Grupa Is Nothing Then
                        FK_GrupaSirovina_ID = CLS_DB.DBase_Insert_GRUPA_SIROVINA(GrupaArtikala, -1)
                    Else
                        FK_GrupaSirovina_ID = TmpRow_Grupa.Item("gs_id_pk")
                    End If
                Else
                    FK_GrupaSirovina_ID = -1
                End If


                UGO_SIROVINA.ID = -1
                UGO_SIROVINA.SIFRA = Sifra
                UGO_SIROVINA.JMJ = JMJ
                UGO_SIROVINA.Naziv = Naziv
                UGO_SIROVINA.Kategorija_ID = Kategorija_ID
                UGO_SIROVINA.GrupaSirovina_ID = FK_GrupaSirovina_ID
                ' Minimum quantity is not taken from the source and is always written as 0, on
                ' update as well as insert.
                UGO_SIROVINA.Minimalna_Kolicina = 0
                UGO_SIROVINA.Povratna_Naknada = Povratna_Naknada
                UGO_SIROVINA.Kalo = Kalo
                UGO_SIROVINA.Active = True

                ' The returned ID chooses between insert (-1) and update, and is reused below to
                ' label the report.
                SIROVINA_ID = CLS_DB.DBase_Get_SIROVINA_ID_BY_SIFRA(UGO_SIROVINA.SIFRA)

                If SIROVINA_ID = -1 Then
                    UGO_SIROVINA = CLS_DB.DBase_Insert_SIROVINA(UGO_SIROVINA)
                Else
                    UGO_SIROVINA.ID = SIROVINA_ID
                    CLS_DB.DBase_Update_SIROVINA(UGO_SIROVINA)
                End If


                If SIROVINA_ID = -1 Then
                    Me.ProgObj.CurrentItem = "UNOS       - " & Naziv
                Else
                    Me.ProgObj.CurrentItem = "AŽURIRANJE - " & Naziv
                End If
                Me.ProgObj.CurrentItem_MAIN = ""
                Me.ProgObj.ErrorText = ""
                Me.ProgObj.Counter_CURRENT += 1

                bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                Thread.Sleep(ThreadWait_MiliSec)

            Catch ex As Exception
                Me.ProgObj.CurrentItem_MAIN = ""
                Me.ProgObj.CurrentItem = Naziv & "    "
                Me.ProgObj.ErrorText = ex.Message

                Me.ProgObj.Counter_CURRENT += 1
                Me.ProgObj.Counter_Errors += 1
                Me.Cntr_ERR += 1

                bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                Thread.Sleep(ThreadWait_MiliSec)
            End Try
        Next


    End Sub


    'NORMATIVI
    Public Sub bw_SUB_CLEAR_NORMATIVI_ALL()
        ' Reports a header and runs one database call; on failure it counts the error and reports
        ' its message without throwing.
        Try
            Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

            Me.ProgObj.CurrentItem_MAIN = "PONIŠTI - NORMATIVI SVE"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ""
            Me.ProgObj.Counter_CURRENT = 0
            Me.ProgObj.Counter_MAX = 0

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

            CLS_DB.DBase_Clear_NORMATIVI()

        Catch ex As Exception
            Me.ProgObj.CurrentItem_MAIN = "PONIŠTI - NORMATIVI SVE"
            Me.ProgObj.CurrentItem = ""
            Me.ProgObj.ErrorText = ex.Message

            Me.ProgObj.Counter_CURRENT += 1
            Me.ProgObj.Counter_Errors += 1
            Me.Cntr_ERR += 1

            bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
            Thread.Sleep(ThreadWait_MiliSec)
        End Try

    End Sub

    ''' <summary>
    ''' Links articles to raw materials with a quantity, finding both by code, so it relies on both
    ''' being in the database. Rows whose article or raw material is not found are skipped without
    ''' an error.
    ''' </summary>
    Public Sub bw_SUB_INSERT_NORMATIVI_ALL()

        Dim CLS_DB As cls_ugo_DB = New cls_ugo_DB(mod_public.PubVar_settings_CONN_STRING_BLUE_POS)

        Dim TotalCounter As Integer = Normativi_DTable.Rows.Count

        Me.ProgObj.CurrentItem_MAIN = "NORMATIVI"
        Me.ProgObj.CurrentItem = ""
        Me.ProgObj.ErrorText = ""
        Me.ProgObj.Counter_CURRENT = 0
        Me.ProgObj.Counter_MAX = TotalCounter

        bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

        Dim ArtikalSifra As Integer = 0
        Dim SirovinaSifra As String = ""
        Dim Kolicina As Double
        Dim FK_Part_ID As Integer
        Dim FK_Item_ID As Integer

        Dim I As Integer
        For I = 0 To TotalCounter - 1
            Try
                ArtikalSifra = DB_Database_To_App_GetNumeric(Normativi_DTable.Rows(I).Item("pant_ar_sifra"))
                SirovinaSifra = DB_Database_To_App_GetText(Normativi_DTable.Rows(I).Item("pant_si_sifra"))
                Kolicina = DB_Database_To_App_GetNumeric(Normativi_DTable.Rows(I).Item("pant_normativ_kolicina"))

                FK_Part_ID = CLS_DB.DBase_Get_ARTIKAL_ID_BY_SIFRA(ArtikalSifra)
                FK_Item_ID = CLS_DB.DBase_Get_SIROVINA_ID_BY_SIFRA(SirovinaSifra)

                ' Both IDs must be found; otherwise nothing is inserted and no progress is
                ' reported.
                If FK_Part_ID <> -1 And FK_Item_ID <> -1 Then
                    CLS_DB.DBase_Insert_NORMATIV(FK_Part_ID, FK_Item_ID, Kolicina)
                End If

                ' Skipped rows neither advance Counter_CURRENT nor report, so the bar can end
                ' below 100% and the log shows nothing for them.
                If FK_Part_ID <> -1 And FK_Item_ID <> -1 Then
                    Me.ProgObj.CurrentItem = "NORMATIV - Art: " & ArtikalSifra & "    " & "Sir: " & SirovinaSifra & "    " & "Kol: " & Kolicina
                    Me.ProgObj.CurrentItem_MAIN = ""
                    Me.ProgObj.ErrorText = ""
                    Me.ProgObj.Counter_CURRENT += 1
                    bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))

                End If

                ' The pause applies to every row, including skipped ones.
                Thread.Sleep(ThreadWait_MiliSec)

            Catch ex As Exception
                Me.ProgObj.CurrentItem_MAIN = ""
                ' The values shown are those read before the failure; if reading failed partway,
                ' some still hold the previous row's values.
                Me.ProgObj.CurrentItem = "NORMATIV - Art: " & ArtikalSifra & "    " & "Sir: " & SirovinaSifra & "    " & "Kol: " & Kolicina
                Me.ProgObj.ErrorText = ex.Message

                Me.ProgObj.Counter_CURRENT += 1
                Me.ProgObj.Counter_Errors += 1
                Me.Cntr_ERR += 1

                bw_main.ReportProgress(0, New cls_pub_PROGRESS(Me.ProgObj))
                Thread.Sleep(ThreadWait_MiliSec)
            End Try
        Next


    End Sub


End Class
