' Drives a modal window that runs automatic generation of invoices and warehouse documents on a
' BackgroundWorker and shows its progress. Pressing the main button in idle mode (CurrentMode 1)
' switches to the working layout, logs a header and starts bw_main. Each ProgressChanged report
' carries a progress object whose flag picks whether the invoice section or the document section
' of the window is refreshed, and any messages are sent to the parent form's log. On completion a
' summary built from the shared oRes object is logged, and DialogResult becomes Abort or OK
' depending on UserAbortFlag. The PRIMKA and IZDATNICA builders update oRes and report progress
' once per article row, then return an in-memory document holding the generated line rows, or
' Nothing after showing an error.
Partial Public Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    Inherits System.Windows.Forms.Form

    '/// temp objekt koji sadrzi progress

#Region "Bw - POOL"

    ''' <summary>
    ''' The BackgroundWorker raises this event on the thread that started it, so the handler can set
    ''' controls directly. The percentage argument of ReportProgress is ignored here; every figure
    ''' shown is computed from the fields of the progress object in UserState.
    ''' </summary>
    Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' If UserState is not a cls_temp_generator_racuna_progress, the cast throws, or if it
            ' is Nothing the next field access throws; either way the Catch below shows the full
            ' exception text.
            Dim res As cls_temp_generator_racuna_progress = CType(e.UserState, cls_temp_generator_racuna_progress)

            '///======== RACUNI ============ 
            Dim Racuni_period_count_ProgresPercent As Double = 0
            ' This guard avoids division by zero when the period has no days; the bar then shows
            ' 0.
            If (res.RACUNI_period_count_BrojDana <> 0) Then
                ' The overall percentage is the current day against the number of days in the
                ' period, e.g. day 3 of 10 gives 100*3/10 = 30.
                Racuni_period_count_ProgresPercent = CDbl((100 * res.RACUNI_period_count_TrenutniDan) / res.RACUNI_period_count_BrojDana)
                ' The result is clamped to 100 so the value given to the progress bar stays within
                ' a 0-100 range even if the day counter runs past the day count.
                If (Racuni_period_count_ProgresPercent > 100) Then
                    Racuni_period_count_ProgresPercent = 100
                End If
            Else
                Racuni_period_count_ProgresPercent = 0
            End If

            lbl_uk_progress_current.Text = res.MAIN_CurrentDay_String
            ' Shows the raw "current/total" day pair next to the bar, e.g. "3/10".
            lbl_uk_progress_percent.Text = res.RACUNI_period_count_TrenutniDan & "/" & res.RACUNI_period_count_BrojDana

            ' CInt rounds to the nearest integer, with halves going to the even number, so 12.5 is
            ' shown as 12.
            ProgressBar_UkupniPodaci.Value = CInt(Racuni_period_count_ProgresPercent)


            ' True means the report comes from invoice generation. False means it comes from
            ' document generation, and both document builders below set it to False before every
            ' report.
            If (res.MAIN_Flag_IS_RACUN_OR_DOCUMENT = True) Then
                '/// RACUNI
                lbl_uk_broj_racuna.Text = (res.RACUNI_period_count_UkupanBrojRacuna)
                lbl_uk_iznos.Text = (res.RACUNI_period_count_UkupnaFinVrijednost.ToString("####,##0.00"))

                ' This test compares against white, so the heading text and daily bar are set
                ' again on every invoice report unless the panel colour is white.
                If (Panel_TrenutniNadnevak.BackColor <> Color.White) Then
                    lbl_main.Text = "GENERIRANJE RAČUNA U TIJEKU, PRIČEKAJTE..."
                    ProgressBar_TrenutniNadnevak.Visible = True
                End If

                ' While invoices are generated, the document sub-description is cleared and hidden
                ' unless the waiting panel is gray.
                If (panel_wait_documents.BackColor <> Color.Gray) Then
                    lbl_sub_description2.Text = ""
                    lbl_sub_description2.Visible = False
                End If


                '///
                Dim RACUNI_dnev_ProgresPercent As Double = 0
                ' The daily percentage measures turnover, not item count: the value of the
                ' invoices generated so far against the expected turnover for the day. An expected
                ' turnover of zero gives 0 and avoids division by zero.
                If (res.RACUNI_dnev_OcekivaniPromet <> 0) Then
                    ' Example: 1,500.00 generated against 6,000.00 expected gives 25 percent.
                    ' Overshooting the target is clamped to 100 just below.
                    RACUNI_dnev_ProgresPercent = CDbl(100 * (res.RACUNI_dnev_count_UkupnaFinVrijednost) / res.RACUNI_dnev_OcekivaniPromet)

                    If (RACUNI_dnev_ProgresPercent > 100) Then
                        RACUNI_dnev_ProgresPercent = 100
                    End If
                Else
                    RACUNI_dnev_ProgresPercent = 0
                End If
                ' RACUNI_dnev_count_BrojDana is formatted as a date here, so it holds the day
                ' currently being generated, not a count.
                lbl_tn_nadnevak.Text = (res.RACUNI_dnev_count_BrojDana.ToString("dd.MM.yyyy"))

                lbl_tn_generirani_promet.Text = (res.RACUNI_dnev_GeneriraniPromet.ToString("####,##0.00"))
                lbl_tn_ocekivani_promet.Text = (res.RACUNI_dnev_OcekivaniPromet.ToString("####,##0.00"))

                lbl_tn_br_generiranih_racuna.Text = (res.RACUNI_dnev_count_UkupanBrojRacuna)
                lbl_tn_ukupan_iznos.Text = (res.RACUNI_dnev_count_UkupnaFinVrijednost.ToString("####,##0.00"))

                lbl_tn_progress_current.Text = (res.RACUNI_dnev_CurrentItem)
                ' Shows the raw amounts in default formatting, e.g. "1500/6000", unlike the
                ' grouped two-decimal labels above.
                lbl_tn_progress_percent.Text = (res.RACUNI_dnev_count_UkupnaFinVrijednost) & "/" & res.RACUNI_dnev_OcekivaniPromet

                ProgressBar_TrenutniNadnevak.Value = CInt(RACUNI_dnev_ProgresPercent)


                Dim tmp_Str As String = res.RACUNI_ProgressMessage
                ' Only non-empty invoice messages are sent to the parent log; an empty string
                ' means there is nothing new to log for this report.
                If (tmp_Str = "") Then

                Else
                    Frm_Parent.InsertLogMessage(tmp_Str)
                End If

            Else
                '/// DOCUMENT
                If (Panel_TrenutniNadnevak.BackColor <> Color.Gray) Then
                    ' On switching to document generation the heading changes, and all daily
                    ' invoice labels and the daily bar are blanked and hidden, because they have
                    ' no meaning for documents.
                    lbl_main.Text = "GENERIRANJE DOKUMENATA U TIJEKU, PRIČEKAJTE..."

                    lbl_tn_br_generiranih_racuna.Text = ("")
                    lbl_tn_ukupan_iznos.Text = ("")
                    lbl_tn_progress_percent.Text = ("")
                    lbl_tn_nadnevak.Text = ("")
                    lbl_tn_generirani_promet.Text = ("")
                    lbl_tn_ocekivani_promet.Text = ("")
                    lbl_tn_progress_current.Text = ("")

                    ProgressBar_TrenutniNadnevak.Value = 0
                    ProgressBar_TrenutniNadnevak.Visible = False

                End If

                ' The sub-description label is made visible whenever the waiting panel is not
                ' white; its text is set a few lines below on every document report.
                If (panel_wait_documents.BackColor <> Color.White) Then
                    lbl_sub_description2.Visible = True
                End If

                Dim DOCUMENT_ProgresPercent As Double
                ' This document percentage is current counter against maximum, guarded against a
                ' zero maximum and clamped to 100 like the other bars. It is computed here but not
                ' shown on any control.
                If (res.DOCUMENT_Counter_MAX <> 0) Then
                    DOCUMENT_ProgresPercent = CDbl((100 * res.DOCUMENT_Counter_Curent) / res.DOCUMENT_Counter_MAX)
                    If (DOCUMENT_ProgresPercent > 100) Then
                        DOCUMENT_ProgresPercent = 100
                    End If
                Else
                    DOCUMENT_ProgresPercent = 0
                End If

                ' The builders fill this with text like "PRIMKA 4/120  name", so the user can see
                ' which article row is being processed.
                lbl_sub_description2.Text = (res.DOCUMENT_SubDescription)

                ' The four counters show how many receipts, inventories, issue notes and ZPC
                ' documents exist so far; the same fields feed the final summary.
                lbl_nr_primke.Text = (res.DOCUMENT_Counter_Sub_PRIMKE)
                lbl_nr_inventure.Text = (res.DOCUMENT_Counter_Sub_INVENTURE)
                lbl_nr_izdatnica.Text = (res.DOCUMENT_Counter_Sub_IZDATNICE)
                lbl_nr_zpc.Text = (res.DOCUMENT_Counter_Sub_ZPC)

                '/// log
                Dim ProgressMessage As String = res.DOCUMENT_ProgressMessage

                ' An error takes priority over the plain message: the log gets the current item
                ' and message on one line, then the error text indented on the next. Without an
                ' error, only a non-empty progress message is logged.
                If (res.DOCUMENT_ErrorString <> "") Then
                    Dim MyStr As String = res.DOCUMENT_Curent_Item & "  " & res.DOCUMENT_ProgressMessage & vbNewLine
                    MyStr = MyStr & "     " & res.DOCUMENT_ErrorString

                    Frm_Parent.InsertLogMessage(MyStr)
                ElseIf (ProgressMessage <> "") Then
                    Frm_Parent.InsertLogMessage(ProgressMessage)
                End If

            End If

            '///===============================
            Dim Main_tmp_Str As String = res.MAIN_ProgressMessage
            ' The main message is logged after the invoice or document part, on every report where
            ' it is non-empty, so it is recorded whichever branch ran.
            If (Main_tmp_Str = "") Then

            Else
                Frm_Parent.InsertLogMessage(Main_tmp_Str)
            End If

        Catch ex As Exception
            ' ex.ToString includes the stack trace, unlike the other handlers here, which show
            ' only ex.Message.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' The summary reads the form-level oRes object, not e.Result, so it shows whatever counters
    ''' the generation left there. This includes a run stopped through UserAbortFlag.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            ' Set before the summary so the form counts as closable even if building the log text
            ' fails and the Catch runs.
            FormCloseOK = True

            '///log
            Dim MyFinStr As String = "--------------------------------------------------------------" & vbNewLine

            ' Invoice totals come from the period counters; the turnover uses the same
            ' "####,##0.00" format as the progress labels, e.g. 12345.6 becomes "12,345.60".
            MyFinStr = MyFinStr & "*********** Broj generiranih računa: " & oRes.RACUNI_period_count_UkupanBrojRacuna & vbNewLine
            MyFinStr = MyFinStr & "*********** Financijska vrijednost računa: " & oRes.RACUNI_period_count_UkupnaFinVrijednost.ToString("####,##0.00") & vbNewLine

            MyFinStr = MyFinStr & "*********** " & vbNewLine

            MyFinStr = MyFinStr & "*********** Broj generiranih primki: " & oRes.DOCUMENT_Counter_Sub_PRIMKE & vbNewLine
            MyFinStr = MyFinStr & "*********** Broj generiranih izdatnica: " & oRes.DOCUMENT_Counter_Sub_IZDATNICE & vbNewLine
            MyFinStr = MyFinStr & "*********** Broj generiranih inventura: " & oRes.DOCUMENT_Counter_Sub_INVENTURE & vbNewLine
            MyFinStr = MyFinStr & "*********** Broj generiranih ZPC dokumenata: " & oRes.DOCUMENT_Counter_Sub_ZPC & vbNewLine
            MyFinStr = MyFinStr & "--------------------------------------------------------------"


            Frm_Parent.InsertLogMessage(MyFinStr)


            ' Setting DialogResult on a form shown with ShowDialog closes it, so completion always
            ' ends the dialog. Abort tells the caller the user asked to stop; OK marks a normal
            ' finish.
            If (UserAbortFlag = True) Then
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



#End Region

    ''' <summary>
    ''' Idle layout (mode 1): the progress panels are hidden, the start button is shown, the exit
    ''' button means cancel, and the window is shrunk to 320 pixels high. FormCloseOK is True so the
    ''' form may be closed.
    ''' </summary>
    Public Sub SetView_DONT_WORK()

        Try

            ' CurrentMode is what the two button handlers branch on, so it must match the layout
            ' set here.
            CurrentMode = 1
            FormCloseOK = True

            lbl_main.Visible = False
            Panel_TrenutniNadnevak.Visible = False
            Panel_UkupniPodaci.Visible = False

            btn_EXIT.Text = "Odustani"

            btn_MAIN.Visible = True

            Me.Height = 320

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Working layout (mode 2): the progress panels are shown, the start button is hidden so a
    ''' second run cannot be started, the exit button means stop, and the window is enlarged to 670
    ''' pixels. FormCloseOK is False while work is running.
    ''' </summary>
    Public Sub SetView_WORK()
        Try
            CurrentMode = 2
            FormCloseOK = False

            lbl_main.Visible = True
            Panel_TrenutniNadnevak.Visible = True
            Panel_UkupniPodaci.Visible = True

            btn_EXIT.Text = "Zaustavi"

            btn_MAIN.Visible = False

            Me.Height = 670

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



    ''' <summary>
    ''' Starts a run only from idle mode and only after the user confirms. The log is cleared, the
    ''' view is switched, a header with the start time and the current settings is logged, and then
    ''' the worker starts.
    ''' </summary>
    Private Sub btn_MAIN_Click(sender As System.Object, e As System.EventArgs) Handles btn_MAIN.Click
        Try

            If (CurrentMode = 1) Then
                If (MessageBox.Show("Pokretanje postupka generiranja računa, primki, izdatnica, inventura i ZPC dokumenata?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK) Then

                    Frm_Parent.LogMessage_Clear()

                    ' The view switches before the worker starts, so FormCloseOK is already False
                    ' and the start button is already hidden when the first progress report
                    ' arrives.
                    SetView_WORK()

                    '///
                    Dim StrMain As String = ""
                    StrMain = StrMain & "**********************************************************" & vbNewLine
                    StrMain = StrMain & "***********    POČETAK AUTOMATSKOG GENERIRANJA RAČUNA, PRIMKI, IZDATNICA, INVENTURA I ZPC DOKUMENATA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                    StrMain = StrMain & "**********************************************************" & vbNewLine

                    ' CurrentGenerRacSettings_Obj is turned into readable text, so each log starts
                    ' with the settings the run used.
                    StrMain = StrMain & Api_Function_REST_Get_AutoRacuniSettings_DebugString(CurrentGenerRacSettings_Obj) & vbNewLine
                    StrMain = StrMain & "**********************************************************" & vbNewLine

                    Frm_Parent.InsertLogMessage(StrMain)

                    ' A fresh BackgroundWorker is created for each run. Because bw_main is bound
                    ' through Handles clauses, assigning a new instance attaches this form's
                    ' ProgressChanged and RunWorkerCompleted handlers to it.
                    bw_main = New System.ComponentModel.BackgroundWorker()
                    bw_main.RunWorkerAsync()


                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' In idle mode a confirmed exit closes the dialog with Cancel. While working, a confirmed stop
    ''' only raises UserAbortFlag and the form stays open; on completion that flag turns the result
    ''' into Abort.
    ''' </summary>
    Private Sub btn_EXIT_Click(sender As System.Object, e As System.EventArgs) Handles btn_EXIT.Click
        Try

            If (CurrentMode = 1) Then
                If (MessageBox.Show("Izlaz iz opcije generiranja računa, primki, izdatnica, inventura i ZPC dokumenata?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK) Then

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            Else
                If (MessageBox.Show("Prekid postupka generiranja računa, primki, izdatnica, inventura i ZPC dokumenata?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK) Then

                    UserAbortFlag = True

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub





#Region "GENERATE DOCUMENTS"

    ''' <summary>
    ''' Builds an unsaved receipt (ID and system number -1) dated inDate, whose lines restock
    ''' low-stock articles. It reads the warehouse state from 1/1/2000 up to inDate, reports
    ''' progress for every state row, and adds a line only for category-1 articles with stock below
    ''' 5.
    ''' </summary>
    Private Function Api_Function_MAIN_Get_Main_Object_PRIMKA(inDate As Date) As cls_sklad_primka
        Try
            Dim oPrimka As New cls_sklad_primka

            oPrimka.ID = -1
            oPrimka.RedniBrojUSistemu = -1

            ' The number, supplier, payment term and note all come from helper functions, so the
            ' header values are set by those functions rather than entered here.
            oPrimka.Broj = Api_Function_PRIMKA_Get_BrojPrimke()


            oPrimka.Dobavljac.ID = Api_Function_PRIMKA_Get_Dobavljac_ID()
            oPrimka.Dobavljac.Naziv = ""

            oPrimka.Time = inDate
            oPrimka.Time_Knjizenja = inDate


            oPrimka.Time = inDate


            Dim tmp_RokPlacanja_DayCount As Integer = Api_Function_PRIMKA_Get_Dospijece_DayDifference()
            ' The due date is the document date plus the day offset, e.g. inDate 10.03. plus 30
            ' days gives 09.04.
            oPrimka.Time_Dospijece = inDate.AddDays(tmp_RokPlacanja_DayCount)


            ' -1 and Nothing mark that no ZPC price-change document is linked to this receipt.
            oPrimka.ZPC_ID = -1
            oPrimka.ZPC_Broj = -1
            oPrimka.ZPC_Nadnevak = Nothing

            oPrimka.Napomena = Api_Function_INVENTURA_Get_Napomena()

            oPrimka.Proknjizeno = True

            '///
            oPrimka.ArtikliList_DTable = mod_datatables_empty.mod_datatables_empty_Get_PRIMKA_STAVKE()

            '///
            Dim res_obj As cls_sklad_REPORT_Stanje_Osnovno = DBobj.DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(#1/1/2000#, inDate)
            ' Every row of the stock-state view is visited; the filter further down decides which
            ' rows become receipt lines.
            Dim Rowcounter As Integer = res_obj.DView_STANJE_SKLADISTA.Count

            '///
            Dim CurrentStavke_Artikal_Stanje As Double = 0
            Dim CurrentStavke_Artikl_ID As Integer = 0
            Dim CurrentStavke_Artikl_Naziv As String = ""

            Dim CurrentStavke_Artikl_Kat_ID As Integer = 0
            '///
            Dim Settings_ArtikalStanjeMoreThen As Integer = 5

            '///OTVORE STAVKE
            For I As Integer = 0 To Rowcounter - 1
                CurrentStavke_Artikal_Stanje = mod_convert_data_DB_To_APP_Get_DOUBLE(res_obj.DView_STANJE_SKLADISTA.Item(I).Item("kol_stanje"))

                CurrentStavke_Artikl_ID = mod_convert_data_DB_To_APP_Get_INTEGER(res_obj.DView_STANJE_SKLADISTA.Item(I).Item("ar_id_pk"))
                CurrentStavke_Artikl_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(res_obj.DView_STANJE_SKLADISTA.Item(I).Item("ar_naziv"))
                ' The category comes from a linear search of the cached article table. An article
                ' not found there gets 0 and is therefore never added.
                CurrentStavke_Artikl_Kat_ID = Api_Function_Get_Artikl_Kat_ID(CurrentStavke_Artikl_ID)
                '///
                Dim tmpArtikalInfo As cls_sklad_REPORT_Artikal_Info = Me.DBobj.DBase_Skladiste_Get_ARTIKAL_INFO(#1/1/2000#, inDate, CurrentStavke_Artikl_ID)

                oRes.DOCUMENT_ProgressMessage = ""
                oRes.DOCUMENT_SubDescription = "PRIMKA " & I.ToString & "/" & Rowcounter.ToString & "  " & CurrentStavke_Artikl_Naziv
                oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False

                bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))

                '///
                Dim RasioAmount As Double = Api_Function_PRIMKA_Get_NabavljenaKolicina()

                Dim Rabat As Double = Api_Function_PRIMKA_Get_Marza()


                '/// temp for new value 
                Dim TMP_pov_naknada As Double = 0
                Dim TMP_pdv_id As Integer = tmpArtikalInfo.res_Artikal_Obj.pdv_id
                Dim TMP_pdv_postotak As Double = tmpArtikalInfo.res_Artikal_Obj.pdv_postotak
                Dim TMP_povratna_naknada As Double = tmpArtikalInfo.res_Artikal_Obj.povratna_naknada


                Dim TMP_NabavnaCijena As Object = Api_Function_PRIMKA_Get_NabavnaCijena(tmpArtikalInfo.res_Artikal_Obj.cijena_vpc)

                ' Price chain: the purchase price is reduced by the discount to give the
                ' discounted wholesale price, and that plus VAT gives the retail price. The line
                ' totals are quantity times each price, and VAT is their difference.
                Dim TMP_VpcRabat As Double = mod_kalkulacija_cijena_Get_VPCsaRabatom_From_OsnovnaVPC(TMP_NabavnaCijena, Rabat)
                Dim TMP_MPC As Double = mod_kalkulacija_cijena_Get_MPC_From_VPC(TMP_VpcRabat, TMP_pdv_postotak, 0)
                ' Example: quantity 10 at a discounted wholesale price of 2.50 gives a base of
                ' 25.00. If the retail price is 3.10, the total is 31.00 and the VAT is 31.00 -
                ' 25.00 = 6.00.
                Dim TMP_Tot_Osnovica As Double = RasioAmount * TMP_VpcRabat
                Dim TMP_Tot_MPC As Double = RasioAmount * TMP_MPC
                Dim TMP_Tot_PDV As Double = TMP_Tot_MPC - TMP_Tot_Osnovica

                '///info
                Dim infoCijenaVPC As Double = tmpArtikalInfo.res_Artikal_Obj.cijena_vpc
                Dim infoMPC_1 As Double = tmpArtikalInfo.res_Artikal_Obj.cijena_mpc_1
                Dim infoPDV_id As Integer = tmpArtikalInfo.res_Artikal_Obj.pdv_id
                Dim infoPDV_Postotak As Double = tmpArtikalInfo.res_Artikal_Obj.pdv_postotak

                ' These "info" totals use the article's current list prices, not the new purchase
                ' price, and become the charge (zaduzenje) columns of the line.
                Dim info_Tot_PovratnaNaknada As Double = TMP_povratna_naknada * RasioAmount
                Dim info_Tot_Fin_VPC As Double = tmpArtikalInfo.res_Artikal_Obj.cijena_vpc * RasioAmount
                Dim info_Tot_Fin_MPC As Double = tmpArtikalInfo.res_Artikal_Obj.cijena_mpc_1 * RasioAmount
                ' The charge VAT removes the return fee from the retail total, e.g. 10 units at
                ' retail 2.60, wholesale 2.00 and fee 0.07 gives 26.00 - 0.70 - 20.00 = 5.30.
                Dim info_Tot_Fin_PDV As Double = info_Tot_Fin_MPC - info_Tot_PovratnaNaknada - info_Tot_Fin_VPC


                '///
                Dim calc_JMJ As Double = mod_kalkulacija_cijena_Get_Marza_From_VPC_VALUE(TMP_Tot_Osnovica, TMP_pov_naknada, info_Tot_Fin_VPC)
                Dim calc_TOT_VALUE As Double = mod_kalkulacija_cijena_Get_Marza_From_VPC_VALUE(TMP_VpcRabat, TMP_pov_naknada, infoCijenaVPC)
                Dim calc_TOT_PERCENT As Double = mod_kalkulacija_cijena_Get_Marza_From_VPC_POSTOTAK(TMP_VpcRabat, TMP_pov_naknada, infoCijenaVPC)


                '///
                '///ADD
                If (CurrentStavke_Artikl_Kat_ID = 1 AndAlso CurrentStavke_Artikal_Stanje < Settings_ArtikalStanjeMoreThen) Then
                    '///
                    Dim PrimkaStavka_dr As DataRow = oPrimka.ArtikliList_DTable.NewRow()

                    ' The primary key and the parent receipt key (-1) stay unset until the receipt
                    ' is saved; display-only columns such as code, unit and group are left as
                    ' DBNull.
                    PrimkaStavka_dr.Item("ps_id_pk") = DBNull.Value
                    PrimkaStavka_dr.Item("ps_ar_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(CurrentStavke_Artikl_ID)

                    PrimkaStavka_dr.Item("ar_sifra") = DBNull.Value
                    PrimkaStavka_dr.Item("ar_naziv") = mod_convert_data_APP_To_DB_Get_TEXT(CurrentStavke_Artikl_Naziv)
                    PrimkaStavka_dr.Item("ar_jmj") = DBNull.Value
                    PrimkaStavka_dr.Item("ar_grupa_fk") = DBNull.Value
                    PrimkaStavka_dr.Item("ga_name") = DBNull.Value

                    PrimkaStavka_dr.Item("ps_pr_id_fk") = -1

                    PrimkaStavka_dr.Item("ps_ar_kolicina") = RasioAmount
                    PrimkaStavka_dr.Item("ps_ar_cijena_vpc_osn") = TMP_NabavnaCijena
                    PrimkaStavka_dr.Item("ps_ar_rabat") = Rabat
                    PrimkaStavka_dr.Item("ps_ar_cijena_vpc") = TMP_VpcRabat

                    'no GRID
                    PrimkaStavka_dr.Item("ps_ar_zavisni_trosak_vpc") = 0


                    PrimkaStavka_dr.Item("ps_ar_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(TMP_pdv_id)
                    PrimkaStavka_dr.Item("gpdv_name") = DBNull.Value
                    PrimkaStavka_dr.Item("gpdv_postotak") = DBNull.Value


                    PrimkaStavka_dr.Item("ps_ar_cijena_mpc") = TMP_MPC

                    '//========
                    PrimkaStavka_dr.Item("ps_tot_osnovica") = TMP_Tot_Osnovica
                    PrimkaStavka_dr.Item("ps_tot_pdv") = TMP_Tot_PDV
                    PrimkaStavka_dr.Item("ps_tot_ukupno") = TMP_Tot_MPC

                    '///CALC
                    PrimkaStavka_dr.Item("ps_calc_marza_JMJ") = calc_TOT_VALUE
                    PrimkaStavka_dr.Item("ps_calc_marza_percent") = calc_TOT_PERCENT
                    PrimkaStavka_dr.Item("ps_calc_marza_ukupno") = calc_JMJ

                    PrimkaStavka_dr.Item("ps_calc_vpc") = infoCijenaVPC
                    PrimkaStavka_dr.Item("ps_calc_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(infoPDV_id)

                    PrimkaStavka_dr.Item("gpdv_calc_name") = DBNull.Value
                    PrimkaStavka_dr.Item("gpdv_calc_postotak") = infoPDV_Postotak

                    PrimkaStavka_dr.Item("ps_calc_mpc") = infoMPC_1


                    '///OLD
                    PrimkaStavka_dr.Item("ps_old_vpc") = infoCijenaVPC
                    PrimkaStavka_dr.Item("ps_old_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(infoPDV_id)

                    PrimkaStavka_dr.Item("gpdv_old_name") = DBNull.Value
                    PrimkaStavka_dr.Item("gpdv_old_postotak") = infoPDV_Postotak

                    PrimkaStavka_dr.Item("ps_old_mpc") = infoMPC_1

                    '///
                    PrimkaStavka_dr.Item("ps_pov_naknada") = TMP_povratna_naknada

                    '///
                    PrimkaStavka_dr.Item("ps_tot_pov_naknada") = info_Tot_PovratnaNaknada


                    '/// zaduzenje
                    PrimkaStavka_dr.Item("ps_zaduzenje_vpc") = info_Tot_Fin_VPC
                    PrimkaStavka_dr.Item("ps_zaduzenje_pdv") = info_Tot_Fin_PDV
                    PrimkaStavka_dr.Item("ps_zaduzenje_mpc") = info_Tot_Fin_MPC


                    '///
                    oPrimka.ArtikliList_DTable.Rows.Add(PrimkaStavka_dr)
                End If

                '///=============
            Next

            '///==================
            oPrimka.ArtikliList_DView = oPrimka.ArtikliList_DTable.DefaultView
            ' The view is bound before the margin total and counters are computed on the receipt.
            oPrimka.Marza_Ukupno = oPrimka.Get_Marza_Total()

            oPrimka.Recalculate_Count_Data()

            Return oPrimka

        Catch ex As Exception
            ' On any failure the user sees the message and the caller gets Nothing instead of a
            ' partial receipt.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Builds an unsaved issue note (ID -1, number 0) dated inDate from every article in the cached
    ''' article table. A line is added only for category-1 articles when the helper allows it and
    ''' the issued quantity, derived from the current stock, is above zero.
    ''' </summary>
    Private Function Api_Function_MAIN_Get_Main_Object_IZDATNICA(inDate As Date) As cls_sklad_izdatnica
        Try
            Dim oIzdatnica As New cls_sklad_izdatnica


            oIzdatnica.ID = -1
            oIzdatnica.Broj = 0
            oIzdatnica.Time = inDate

            oIzdatnica.MjestoOtpremeID = Api_Function_IZDATNICA_Get_MjestoOtpreme_ID()
            oIzdatnica.MjestoOtpremeName = ""
            oIzdatnica.Opis = Api_Function_IZDATNICA_Get_Opis()
            oIzdatnica.Napomena = Api_Function_IZDATNICA_Get_Napomena()

            oIzdatnica.Proknjizeno = True

            oIzdatnica.Result_DTable = mod_datatables_empty.mod_datatables_empty_Get_IZDATNICA_STAVKE()


            Dim IS_Artikal_to_Add As Boolean = False

            Dim CurrentStavke_Artikl_ID As Integer = 0
            Dim CurrentStavke_Artikl_Naziv As String = ""
            Dim CurrentStavke_Artikl_Kat_ID As Integer = 0

            ' Unlike the receipt, this loop walks the in-memory article list, not the stock-state
            ' view, so the category is read straight from each row.
            Dim Rowcounter As Integer = mod_main_object.Current_MAIN_object.DataTable_Artikli.Rows.Count

            For I As Integer = 0 To Rowcounter - 1

                CurrentStavke_Artikl_ID = mod_convert_data_DB_To_APP_Get_INTEGER(mod_main_object.Current_MAIN_object.DataTable_Artikli.Rows(I).Item("ar_id_pk"))
                CurrentStavke_Artikl_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(mod_main_object.Current_MAIN_object.DataTable_Artikli.Rows(I).Item("ar_naziv"))
                CurrentStavke_Artikl_Kat_ID = mod_convert_data_DB_To_APP_Get_INTEGER(mod_main_object.Current_MAIN_object.DataTable_Artikli.Rows(I).Item("ar_kat_id_fk"))


                oRes.DOCUMENT_ProgressMessage = ""
                oRes.DOCUMENT_SubDescription = "IZDATNICA " & I.ToString & "/" & Rowcounter.ToString & "  " & CurrentStavke_Artikl_Naziv
                oRes.MAIN_Flag_IS_RACUN_OR_DOCUMENT = False

                ' A progress report is sent for every article, whether or not it gets a line, so
                ' the counter in the text reaches N-1/N.
                bw_main.ReportProgress(0, New cls_temp_generator_racuna_progress(oRes))

                '///
                Dim tmpArtikalInfo As cls_sklad_REPORT_Artikal_Info = Me.DBobj.DBase_Skladiste_Get_ARTIKAL_INFO(#1/1/2000#, inDate, CurrentStavke_Artikl_ID)


                ' The issued quantity is derived from the article's stock quantity on inDate. Zero
                ' or negative results are skipped by the check below.
                Dim IzdavanjeKolicina As Double = Api_Function_IZDATNICA_Get_IzdanaKolicina(tmpArtikalInfo.res_Stanje_Skladista_KOLICINA)

                ' This helper decides per article whether to add a line; its result is combined
                ' with the other two conditions.
                IS_Artikal_to_Add = Api_Function_IZDATNICA_Is_Artikal_to_Add()


                '///add
                If (IS_Artikal_to_Add = True And CurrentStavke_Artikl_Kat_ID = 1 AndAlso IzdavanjeKolicina > 0) Then
                    Dim IzdatnicaStavka_dr As DataRow = oIzdatnica.Result_DTable.NewRow()


                    IzdatnicaStavka_dr.Item("is_id_pk") = DBNull.Value
                    IzdatnicaStavka_dr.Item("is_iz_id_fk") = DBNull.Value
                    IzdatnicaStavka_dr.Item("is_ar_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(CurrentStavke_Artikl_ID)

                    IzdatnicaStavka_dr.Item("is_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(tmpArtikalInfo.res_Artikal_Obj.pdv_id)

                    IzdatnicaStavka_dr.Item("is_pros_nab_vpc") = tmpArtikalInfo.res_Prosjecna_Nabavna_VPC
                    IzdatnicaStavka_dr.Item("is_pov_naknada") = tmpArtikalInfo.res_Artikal_Obj.povratna_naknada
                    IzdatnicaStavka_dr.Item("is_vpc") = tmpArtikalInfo.res_Artikal_Obj.cijena_vpc
                    IzdatnicaStavka_dr.Item("is_mpc") = tmpArtikalInfo.res_Artikal_Obj.cijena_mpc_1

                    IzdatnicaStavka_dr.Item("is_kolicina") = IzdavanjeKolicina

                    ' Each total is unit value times quantity rounded to 2 decimals; VAT is retail
                    ' total minus base. E.g. 3 units at wholesale 1.99 and retail 2.49 gives a
                    ' base of 5.97, a total of 7.47 and VAT of 1.50.
                    IzdatnicaStavka_dr.Item("is_tot_pros_nab_vpc") = System.Math.Round(((tmpArtikalInfo.res_Prosjecna_Nabavna_VPC * IzdavanjeKolicina)), 2)
                    IzdatnicaStavka_dr.Item("is_tot_pov_naknada") = System.Math.Round(((tmpArtikalInfo.res_Artikal_Obj.povratna_naknada * IzdavanjeKolicina)), 2)
                    IzdatnicaStavka_dr.Item("is_tot_osnovica") = System.Math.Round(((tmpArtikalInfo.res_Artikal_Obj.cijena_vpc * IzdavanjeKolicina)), 2)
                    IzdatnicaStavka_dr.Item("is_tot_pdv") = System.Math.Round(((tmpArtikalInfo.res_Artikal_Obj.cijena_mpc_1 * IzdavanjeKolicina) - (tmpArtikalInfo.res_Artikal_Obj.cijena_vpc * IzdavanjeKolicina)), 2) 'mpc - osnovica
                    IzdatnicaStavka_dr.Item("is_tot_ukupno") = System.Math.Round(((tmpArtikalInfo.res_Artikal_Obj.cijena_mpc_1 * IzdavanjeKolicina)), 2)


                    ' Display columns stay DBNull; only the keys, prices, quantity and totals are
                    ' filled.
                    IzdatnicaStavka_dr.Item("ar_sifra") = DBNull.Value
                    IzdatnicaStavka_dr.Item("ar_naziv") = DBNull.Value
                    IzdatnicaStavka_dr.Item("ar_jmj") = DBNull.Value
                    IzdatnicaStavka_dr.Item("ar_grupa_fk") = DBNull.Value

                    IzdatnicaStavka_dr.Item("gpdv_name") = DBNull.Value
                    IzdatnicaStavka_dr.Item("gpdv_postotak") = DBNull.Value

                    IzdatnicaStavka_dr.Item("ga_name") = DBNull.Value

                    '///
                    oIzdatnica.Result_DTable.Rows.Add(IzdatnicaStavka_dr)
                End If

            Next


            '///
            oIzdatnica.Result_DView = oIzdatnica.Result_DTable.DefaultView


            ' Header totals are recomputed from the generated lines after the view is bound.
            Call oIzdatnica.Recalculate_ALL()

            Return oIzdatnica


        Catch ex As Exception
            ' As with the receipt, a failure shows the message and returns Nothing.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Linear search of the cached article table for the first row with this ID, returning its
    ''' category ID converted to Integer. If no row matches, it returns 0, a value the builders
    ''' treat as not category 1.
    ''' </summary>
    Private Function Api_Function_Get_Artikl_Kat_ID(inArtiklID As Integer) As Integer
        For Each dr As DataRow In mod_main_object.Current_MAIN_object.DataTable_Artikli.Rows
            If (mod_convert_data_DB_To_APP_Get_INTEGER(dr.Item("ar_id_pk")) = inArtiklID) Then
                Return mod_convert_data_DB_To_APP_Get_INTEGER(dr.Item("ar_kat_id_fk"))
            End If
        Next
        Return 0
    End Function



#End Region


End Class
