' Fills the inventory database with generated test documents for every day of a chosen date range
' and reports progress to the form while it runs. bw_main_DoWork runs on the BackgroundWorker
' thread and walks the days from SelDay_START to SelDay_END. For each day it builds a receipt,
' stock count, write-off or issue slip with the GetXxx_ForCurrentDate builders, which fill their
' fields from the random helpers at the bottom of the file. It inserts only documents that have
' rows. Each step publishes a cls_temp_progress built from the shared oRes, and the UI-thread
' handler turns it into label text and log lines. RunWorkerCompleted writes the per-type totals to
' the log and closes the form with a dialog result.
Imports System.Threading

Partial Public Class frm_TestPodaci_SKLADISTE
    Inherits System.Windows.Forms.Form


#Region "Properties (PICKER)"




#End Region


#Region "BW_Events"

    ''' <summary>
    ''' Runs off the UI thread, so it touches controls only through ReportProgress. Progress and
    ''' error state live in the form-level oRes and counters, which bw_main_ProgressChanged and
    ''' bw_main_RunWorkerCompleted read afterwards.
    ''' </summary>
    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            bw_main.WorkerReportsProgress = True
            Dim rCount As Integer = 0
            ' ErrorNr counts the days whose work threw in this run. It is incremented only by the
            ' inner catch.
            ErrorNr = 0


            ' Clearing the text fields and reporting once at 0 blanks the labels and the log state
            ' left over from an earlier run before the first day is handled.
            oRes.Curent_Item = ""
            oRes.ProgressMAINMessage = ""

            oRes.ProgressMessage = ""
            oRes.ErrorString = ""
            bw_main.ReportProgress(0, New cls_temp_progress(oRes))

            ' Both ends of the range are included because the loop test is CurDate <= DateEnd. If
            ' the start is after the end, the loop body never runs and only the final summary is
            ' logged.
            CurDate = SelDay_START
            DateEnd = SelDay_END


            '***DATUM VREMENSKOG PERIODA OD - DO
            oRes.Counter_MAX = Calc_BrojDana
            ' Counter_Curent is raised at the start of each day, so the first day already shows as
            ' 1 of Counter_MAX. ProgressChanged divides by Counter_MAX, which comes from
            ' Calc_BrojDana.
            oRes.Counter_Curent = 0
            ' DayCounter starts at 1, so with an offset of N the periodic documents fall on days
            ' N, 2N, 3N and so on. For example, Offset_OTPIS = 3 gives write-offs on days 3, 6 and
            ' 9 of the range.
            DayCounter = 1

            Dim ItemInserted As Boolean = False


            '****************************************
            'DAYS loop
            '****************************************
            Do While CurDate <= DateEnd
                Try
                    ' ItemInserted records whether any document was stored today. This decides
                    ' whether the plain progress report below is still needed.
                    ItemInserted = False

                    oRes.ErrorString = ""
                    oRes.ProgressMessage = ""
                    '*********************************
                    '***** POWER UPDATE
                    oRes.Counter_Curent += 1
                    oRes.Curent_Item = CurDate.ToString("dd.MM.yyyy")
                    '*********************************

                    If Use_PRIMKA = True Then
                        'PRIMKA
                        Dim cPrimka As cls_sklad_primka = GetPrimka_ForCurrentDate(CurDate)
                        ' A receipt is inserted only if the builder produced at least one row. If
                        ' the builder caught an exception and returned Nothing, this access
                        ' throws, and the inner catch logs the error and moves on to the next day.
                        If cPrimka.SirovineList_DTable.Rows.Count <> 0 Then
                            Dim cPrimInit As cls_sklad_primka = DBobj.DBase_Skladiste_Get_PRIMKA_INIT()
                            ' The builder leaves RedniBrojUSistemu at -1. The value is taken from
                            ' the INIT object read from the database right before the insert, so
                            ' the sequence number matches the current database state.
                            cPrimka.RedniBrojUSistemu = cPrimInit.RedniBrojUSistemu
                            ' The object returned by the insert replaces the local one, and the
                            ' log message reads Broj from that returned object.
                            cPrimka = DBobj.DBase_Insert_PRIMKA(cPrimka)
                            ' Counter_Sub_1 goes to the on-screen label, while Counter_PRIMKE
                            ' feeds the final summary. Neither is reset in this method.
                            oRes.Counter_Sub_1 += 1
                            Counter_PRIMKE += 1
                            '*********************************
                            '***** POWER UPDATE
                            oRes.ProgressMessage = "PRIMKA BR. " & cPrimka.Broj & "     (" & oRes.Counter_Sub_1 & ")"
                            bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                            '*********************************
                            ItemInserted = True
                        End If
                    End If


                    If Use_INVENTURA = True Then
                        ' Stock counts are generated only on days that are multiples of
                        ' Offset_INVENTURA, counted from the first day of the range.
                        If DayCounter Mod Offset_INVENTURA = 0 Then
                            'Inventura
                            Dim cInventura As cls_sklad_inventura = GetInventura_ForCurrentDate(CurDate)
                            If cInventura.SirovineList_DTable.Rows.Count <> 0 Then
                                Dim cInvInit As cls_sklad_inventura = DBobj.DBase_Skladiste_Get_INVENTURA_INIT()
                                cInventura.Broj = cInvInit.Broj
                                ' Here the insert returns only the new ID, which is stored on the
                                ' existing object instead of replacing it.
                                cInventura.ID = DBobj.DBase_Insert_INVENTURA(cInventura)
                                oRes.Counter_Sub_2 += 1
                                Counter_INVENTURA += 1
                                '*********************************
                                '***** POWER UPDATE
                                oRes.ProgressMessage = "INVENTURA " & cInventura.Nadnevak & "     (" & oRes.Counter_Sub_2 & ")"
                                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                                '*********************************
                                ItemInserted = True
                            End If
                        End If
                    End If


                    If Use_OTPIS = True Then
                        ' Write-offs follow the same day-multiple rule as the other periodic
                        ' documents, using Offset_OTPIS.
                        If DayCounter Mod Offset_OTPIS = 0 Then
                            'OTPIS
                            Dim cOtpis As cls_sklad_otpis = GetOtpis_ForCurrentDate(CurDate)
                            If cOtpis.SirovineList_DTable.Rows.Count <> 0 Then
                                ' Broj is left at 0 by GetOtpis_ForCurrentDate and is set here
                                ' from the INIT object, just before the insert.
                                Dim cOtpInit As cls_sklad_otpis = DBobj.DBase_Skladiste_Get_OTPIS_INIT()
                                cOtpis.Broj = cOtpInit.Broj
                                cOtpis = DBobj.DBase_Insert_OTPIS(cOtpis)
                                oRes.Counter_Sub_3 += 1
                                Counter_OTPIS += 1
                                '*********************************
                                '***** POWER UPDATE
                                oRes.ProgressMessage = "OTPIS " & cOtpis.Broj & "     (" & oRes.Counter_Sub_3 & ")"
                                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                                '*********************************
                                ItemInserted = True
                            End If
                        End If
                    End If


                    If Use_IZDATNICA = True Then
                        ' Issue slips are generated on days that are multiples of
                        ' Offset_IZDATNICA.
                        If DayCounter Mod Offset_IZDATNICA = 0 Then
                            'IZDATNICA
                            Dim cIzdatnica As cls_sklad_izdatnica = GetIzdatnica_ForCurrentDate(CurDate)
                            If cIzdatnica.SirovineList_DTable.Rows.Count <> 0 Then
                                Dim cIzdInit As cls_sklad_izdatnica = DBobj.DBase_Skladiste_Get_IZDATNICA_INIT()
                                ' The document number comes from the database INIT object, the
                                ' same way as for the other document types.
                                cIzdatnica.Broj = cIzdInit.Broj
                                cIzdatnica = DBobj.DBase_Insert_IZDATNICA(cIzdatnica)
                                oRes.Counter_Sub_4 += 1
                                Counter_IZDATNICA += 1
                                '*********************************
                                '***** POWER UPDATE
                                oRes.ProgressMessage = "IZDATNICA " & cIzdatnica.Broj & "     (" & oRes.Counter_Sub_4 & ")"
                                bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                                '*********************************
                                ItemInserted = True
                            End If
                        End If
                    End If

                    ' When nothing was inserted, the day still has to move the progress bar and
                    ' the date label. The empty ProgressMessage makes ProgressChanged skip the log
                    ' line.
                    If ItemInserted = False Then
                        '*********************************
                        '***** POWER UPDATE
                        oRes.ProgressMessage = ""
                        bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                        '*********************************
                    End If


                    ' The date and the day counter move forward together, because the offset
                    ' checks above depend on DayCounter staying in step with CurDate.
                    CurDate = CurDate.AddDays(1)
                    DayCounter += 1

                    ' The abort flag is checked only between days, so a day's inserts always
                    ' finish. Exit Sub still raises RunWorkerCompleted, which then sets
                    ' DialogResult.Abort.
                    Dim stopFlag As Boolean = UserAbortFlag
                    If stopFlag = True Then Exit Sub
                    ' The pause after each day sets the speed of the run and gives the UI thread
                    ' time to handle the queued progress reports.
                    Thread.Sleep(ProgressWait_miliSec)

                Catch ex As Exception
                    'log message
                    ErrorNr += 1
                    ' The error text goes out with the current item and message, and
                    ' ProgressChanged logs it in place of the normal progress line.
                    oRes.ErrorString = ex.Message
                    bw_main.ReportProgress(0, New cls_temp_progress(oRes))
                    ' The date must also advance in the catch path. Otherwise a day that keeps
                    ' failing would be retried forever.
                    CurDate = CurDate.AddDays(1)
                    DayCounter += 1
                    '*********************************************************************
                    Dim stopFlag As Boolean = UserAbortFlag
                    If stopFlag = True Then Exit Sub
                End Try
            Loop

        Catch ex As Exception
            ' The outer catch handles failures outside the per-day loop, such as setup, and ends
            ' the work after showing the message.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub bw_main_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
        Try
            ' UserState is the cls_temp_progress passed to ReportProgress. All fields except
            ' SubDescription are read from it, not from the shared oRes.
            Dim oTempProgress As cls_temp_progress = e.UserState

            Dim perct As Double
            ' Guards against dividing by a zero day count and caps the result at 100. For example,
            ' 3 of 7 days gives 42.857, which becomes 43 when assigned to the integer Value.
            If oTempProgress.Counter_MAX <> 0 Then
                perct = 100 * oTempProgress.Counter_Curent / oTempProgress.Counter_MAX
                If perct > 100 Then
                    perct = 100
                End If
            Else : perct = 0
            End If
            ProgressBar_Main.Value = perct

            ' SubDescription is read from the live oRes, not from the snapshot object.
            lbl_sub_description.Text = oRes.SubDescription

            lbl_progress_current.Text = oTempProgress.Curent_Item
            lbl_progress_percent.Text = oTempProgress.Counter_Curent & "/" & oTempProgress.Counter_MAX

            lbl_nr_primke.Text = oTempProgress.Counter_Sub_1
            lbl_nr_inventure.Text = oTempProgress.Counter_Sub_2
            lbl_nr_otpis.Text = oTempProgress.Counter_Sub_3
            lbl_nr_izdatnica.Text = oTempProgress.Counter_Sub_4

            Dim MessageToLog As String
            Dim ErrorMessageToLog As String
            ' A non-empty ProgressMAINMessage is logged as a separate banner with the current
            ' time, before any per-item line.
            If oTempProgress.ProgressMAINMessage <> "" Then
                MessageToLog = "**********************************************************" & vbNewLine
                MessageToLog &= "*********** " & oTempProgress.ProgressMAINMessage & "  " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine
                MessageToLog &= "**********************************************************"
                Frm_Parent.InsertLogMessage(MessageToLog)
            End If
            ' An error takes priority over the progress line, so a report that carries an error
            ' logs only the error form. A report with neither an error nor a message adds nothing
            ' to the log.
            If oTempProgress.ErrorString <> "" Then
                ErrorMessageToLog = "--------- " & oTempProgress.Curent_Item & "  " & oTempProgress.ProgressMessage & vbNewLine
                ErrorMessageToLog &= "     " & oTempProgress.ErrorString
                Frm_Parent.InsertLogMessage(ErrorMessageToLog)
            Else
                If oTempProgress.ProgressMessage <> "" Then
                    Frm_Parent.InsertLogMessage("----- " & oTempProgress.Curent_Item & "  " & oTempProgress.ProgressMessage)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, whether the run finished, was aborted through
    ''' UserAbortFlag, or stopped in the outer catch.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' FormCloseOK is set before the summary is logged and the dialog result is assigned.
            FormCloseOK = True

            Dim MessageToLog As String
            MessageToLog = "--------------------------------------------------------------" & vbNewLine
            ' The totals come from the form-level counters, which DoWork raises only after
            ' successful inserts. Days that failed are not included.
            MessageToLog &= "*********** Broj generiranih primki: " & Counter_PRIMKE & vbNewLine
            MessageToLog &= "*********** Broj generiranih otpisa: " & Counter_OTPIS & vbNewLine
            MessageToLog &= "*********** Broj generiranih izdatnica: " & Counter_IZDATNICA & vbNewLine
            MessageToLog &= "*********** Broj generiranih inventura: " & Counter_INVENTURA & vbNewLine
            MessageToLog &= "--------------------------------------------------------------"
            Frm_Parent.InsertLogMessage(MessageToLog)

            ' Setting DialogResult on a form shown with ShowDialog closes it, and the caller can
            ' tell an aborted run (Abort) from a completed one (OK).
            If UserAbortFlag = True Then
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Else : Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

#End Region


#Region "Generate DATA (SKLADISTE)"


    ''' <summary>
    ''' Builds an unsaved receipt for one day. ID and RedniBrojUSistemu stay at -1 for the caller
    ''' and the insert to fill, and the amount fields are totals of the generated rows. On any
    ''' exception it shows a message and returns Nothing.
    ''' </summary>
    Public Function GetPrimka_ForCurrentDate(ByVal inDate As Date) As cls_sklad_primka
        Try

            Dim oItem As New cls_sklad_primka
            oItem.ID = -1
            oItem.RedniBrojUSistemu = -1
            oItem.Broj = GetBrojPrimke()
            oItem.Dobavljac_ID = GetDobavljac_ID()
            oItem.Dobavljac_NAME = ""

            oItem.Time = inDate
            oItem.Time_Knjizenja = inDate
            oItem.Time = inDate
            ' The due date is the document date plus a random number of days. For example, a
            ' result of 30 on 10.03 gives a due date of 09.04.
            Dim DifferenceInDay As Integer = GetPrimka_Dospijece_DayDifference()
            oItem.Time_Dospijece = inDate.AddDays(DifferenceInDay)
            oItem.Napomena = GetInventura_Napomena()

            oItem.Proknjizeno = True
            oItem.KnjigaUlaznihRacuna = GetPrimka_KnjigaUlRacuna()

            oItem.SirovineList_DTable = GetPrimka_Sirovine(inDate)
            oItem.SirovineList_DView = oItem.SirovineList_DTable.DefaultView
            ' The VAT values are taken from the last row of the VAT table. Only the percentage is
            ' used in the offset calculation below.
            Dim PDV_ID As Integer = GetPDV_ID_LastInTable()
            Dim PDV_NAME As String = GetPDV_Name_LastInTable()
            Dim PDV_PERCENT As Double = GetPDV_Postotak_LastInTable()

            '***********UKUPNI IZNOSI *************************************
            Dim CountRecords As Integer = oItem.SirovineList_DView.Count
            Dim nRabat As Double
            Dim nOsnovica As Double
            Dim nPDV As Double
            Dim nUkupno As Double
            Dim nPOV_NAK As Double
            'GRAND TODAL VARIABLES
            Dim nOffset_Osnovica As Double
            Dim nOffset_POV_NAK As Double
            Dim nOffset_PDV As Double
            Dim nOffset_Total As Double

            Dim nReal_Osnovica As Double
            Dim nReal_PDV As Double
            Dim nReal_Total As Double
            Dim nReal_POV_NAK As Double

            Dim nCount As Integer

            nRabat = 0
            nOsnovica = 0
            nPDV = 0
            nPOV_NAK = 0
            nUkupno = 0
            'GRAND TOTAL
            nOffset_Osnovica = 0
            nOffset_POV_NAK = 0
            nOffset_PDV = 0
            nReal_Osnovica = 0
            nReal_PDV = 0
            nReal_Total = 0
            nOffset_Total = 0
            nCount = 0
            nReal_POV_NAK = 0

            ' Each total adds up one column across all generated rows, through the DB-to-app
            ' converter. For example, two rows with ps_tot_osnovica 100 and 50 give nOsnovica =
            ' 150.
            For i = 0 To CountRecords - 1
                nRabat += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("ps_added_rabat_ukupno"))
                nOsnovica += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("ps_tot_osnovica"))
                nPDV += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("ps_tot_pdv"))
                nUkupno += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("ps_tot_ukupno"))
                nPOV_NAK += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("ps_tot_povratna_naknada"))
            Next
            '******************************************************************************************

            nOffset_Osnovica = Primka_GetTotalNetoOffset(nOsnovica)
            nOffset_PDV = nOffset_Osnovica * PDV_PERCENT / 100
            nOffset_Total = nOffset_Osnovica + nOffset_PDV

            ' The offsets are set to zero after being calculated. As a result, the Real amounts
            ' below equal the summed row totals, and the stored offset fields are zero.
            nOffset_Osnovica = 0
            nOffset_PDV = 0
            nOffset_Total = 0

            nReal_Osnovica = nOsnovica + nOffset_Osnovica
            nReal_PDV = nPDV + nOffset_PDV
            nReal_Total = nUkupno + nOffset_Total
            nReal_POV_NAK = nPOV_NAK + nOffset_POV_NAK


            ' The Iznos_* fields receive the Real amounts, while the Iznos_Count_* fields keep the
            ' plain row sums. With zero offsets both sets hold the same values.
            oItem.Iznos_Netto = nReal_Osnovica
            oItem.Iznos_PDV = nReal_PDV
            oItem.Iznos_Total = nReal_Total
            oItem.Iznos_POV_NAK = nReal_POV_NAK

            'TOTALS IF COUNT
            oItem.Iznos_Count_Rabat = nRabat
            oItem.Iznos_Count_Netto = nOsnovica
            oItem.Iznos_Count_PDV = nPDV
            oItem.Iznos_Count_Total = nUkupno


            oItem.Iznos_Offset_Netto = nOffset_Osnovica
            oItem.Iznos_Offset_PDV = nOffset_PDV
            oItem.Iznos_Offset_Total = nOffset_Total
            oItem.Iznos_Offset_POV_NAK = 0
            Return oItem


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds an unsaved write-off for one day. The description, note and allowed flag come from
    ''' the random helpers, and the totals come from the generated rows. Broj 0 and ID -1 are
    ''' placeholders that the worker and the insert replace.
    ''' </summary>
    Public Function GetOtpis_ForCurrentDate(ByVal inDate As Date) As cls_sklad_otpis
        Try

            Dim oItem As New cls_sklad_otpis
            oItem.ID = -1
            oItem.Broj = 0

            oItem.Time = inDate
            oItem.Opis = GetOtpis_Opis()
            oItem.Napomena = GetOtpis_Napomena()
            oItem.Proknjizeno = True
            oItem.CreationTime = inDate
            oItem.DozvoljeniOtpis = GetOtpis_IsDozvoljen()

            oItem.SirovineList_DTable = GetOtpis_Sirovine(inDate)
            oItem.SirovineList_DView = oItem.SirovineList_DTable.DefaultView

            '***********UKUPNI IZNOSI *************************************
            Dim CountRecords As Integer = oItem.SirovineList_DView.Count
            Dim nPOV_NAK As Double
            Dim nOsnovica As Double
            Dim nPDV As Double
            Dim nTOTAL As Double

            nPOV_NAK = 0
            nOsnovica = 0
            nPDV = 0
            nTOTAL = 0

            ' The write-off rows use the os_ column prefix. nPOV_NAK is summed here but is not
            ' stored on the returned object.
            For i = 0 To CountRecords - 1
                nPOV_NAK += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("os_tot_pov_nak"))
                nOsnovica += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("os_tot_osnovica"))
                nPDV += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("os_tot_pdv"))
                nTOTAL += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("os_tot_ukupno"))
            Next
            '******************************************************************************************
            oItem.Count_OSNOVICA = nOsnovica
            oItem.Count_PDV = nPDV
            oItem.Count_TOTAL = nTOTAL

            Return oItem


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds an unsaved issue slip for one day, with a random dispatch place, description and
    ''' note. The totals, including the return fee, are summed from the is_ columns of the generated
    ''' rows.
    ''' </summary>
    Public Function GetIzdatnica_ForCurrentDate(ByVal inDate As Date) As cls_sklad_izdatnica
        Try

            Dim oItem As New cls_sklad_izdatnica
            oItem.ID = -1
            oItem.Broj = 0

            oItem.Time = inDate
            oItem.MjestoOtpremeID = GetIzdatnica_MjestiOtpreme_ID()
            oItem.MjestoOtpremeName = ""
            oItem.Opis = GetIzdatnica_Opis()
            oItem.Napomena = GetIzdatnica_Napomena()
            oItem.Proknjizeno = True
            oItem.CreationTime = inDate

            oItem.SirovineList_DTable = GetIzdatnica_Sirovine(inDate)
            oItem.SirovineList_DView = oItem.SirovineList_DTable.DefaultView

            '***********UKUPNI IZNOSI *************************************
            Dim CountRecords As Integer = oItem.SirovineList_DView.Count
            Dim nPOV_NAK As Double
            Dim nOsnovica As Double
            Dim nPDV As Double
            Dim nTOTAL As Double

            nPOV_NAK = 0
            nOsnovica = 0
            nPDV = 0
            nTOTAL = 0


            For i = 0 To CountRecords - 1
                nOsnovica += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("is_tot_osnovica"))
                nPDV += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("is_tot_pdv"))
                nTOTAL += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("is_tot_ukupno"))
                nPOV_NAK += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(oItem.SirovineList_DView(i)("is_tot_pov_nak"))
            Next
            '******************************************************************************************
            oItem.Count_POV_NAK = nPOV_NAK
            oItem.Count_OSNOVICA = nOsnovica
            oItem.Count_PDV = nPDV
            oItem.Count_TOTAL = nTOTAL

            Return oItem


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds an unsaved stock count for one day. Broj 1 is a placeholder that the worker replaces
    ''' with the database value. The totals are left to the object's own RecalculateTotalValue
    ''' rather than summed here.
    ''' </summary>
    Public Function GetInventura_ForCurrentDate(ByVal inDate As Date) As cls_sklad_inventura
        Try

            Dim oItem As New cls_sklad_inventura
            oItem.ID = -1
            oItem.Broj = 1

            oItem.Nadnevak = inDate
            oItem.Knjizenje = True
            oItem.Napomena = GetInventura_Napomena()

            oItem.SirovineList_DTable = GetInventura_Sirovine(inDate)
            oItem.SirovineList_DView = oItem.SirovineList_DTable.DefaultView

            ' The sort index and description are reset before RecalculateTotalValue runs on the
            ' newly assigned rows.
            oItem.SortBy_Index = 0
            oItem.SortBy_Description = ""

            oItem.RecalculateTotalValue()
            Return oItem


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return Nothing
        End Try

    End Function


#End Region

#Region "Random"

    ''' <summary>
    ''' Returns a random amount with two decimals. The whole part comes from Next(StartVal, EndVal),
    ''' which converts its Double arguments to Integer and excludes the upper bound. The fraction is
    ''' 0.01 to 0.98. For example, StartVal 10, EndVal 20, d1 13 and d2 45 give 13.45.
    ''' </summary>
    Public Function GetDouble_Random(ByVal StartVal As Double, ByVal EndVal As Double) As Double

        Try
            Dim d1 As Integer = RandomClass.Next(StartVal, EndVal)
            Dim d2 As Integer = RandomClass.Next(1, 99)

            Dim returnValue As Double = Math.Round(d1 + d2 / 100, 2)
            Return returnValue
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return 0
        End Try


    End Function

    ''' <summary>
    ''' Joins five random numbers from 1 to 99 with no padding, so the result has 5 to 10 digits.
    ''' For example, 7, 42, 3, 99 and 15 give "742399915". Different draws can produce the same
    ''' string.
    ''' </summary>
    Public Function GetBrojPrimke() As String
        Try
            Dim p1 As String = RandomClass.Next(1, 100)
            Dim p2 As String = RandomClass.Next(1, 100)
            Dim p3 As String = RandomClass.Next(1, 100)
            Dim p4 As String = RandomClass.Next(1, 100)
            Dim p5 As String = RandomClass.Next(1, 100)
            Dim returnValue As String = p1 & p2 & p3 & p4 & p5
            Return returnValue
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Picks a random supplier row from the main object's supplier table and returns its do_id_pk
    ''' value.
    ''' </summary>
    Public Function GetDobavljac_ID() As Integer
        Try
            Dim count_VAL As Integer = mod_main_object.Current_MAIN_object.DataTable_Dobavljaci.Rows.Count
            ' With one supplier Next(0, 1) returns 0. With an empty table Rows(0) throws and
            ' -1 is returned.
            Dim index_Val As Integer = RandomClass.Next(0, count_VAL)
            Dim ret_ID As Integer = mod_main_object.Current_MAIN_object.DataTable_Dobavljaci.Rows(index_Val)("do_id_pk")

            Return ret_ID
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Next(0, 100) returns 0 to 99, so values 0 to 19 give False. About 20 percent of receipts are
    ''' not marked for the incoming invoice book.
    ''' </summary>
    Public Function GetPrimka_KnjigaUlRacuna() As Boolean
        Try
            Dim intVal As Integer = RandomClass.Next(0, 100)

            If intVal < 20 Then Return False
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps a draw from 0 to 99 into ten equal bands. The first nine give 5, 10, 15, 20, 25, 30,
    ''' 45, 60 and 90 days, and the last band (90 to 99) gives 0, which puts the due date on the
    ''' document date.
    ''' </summary>
    Public Function GetPrimka_Dospijece_DayDifference() As Integer
        Try
            Dim intVal As Integer = RandomClass.Next(0, 100)
            If intVal < 10 Then Return 5
            If intVal < 20 Then Return 10
            If intVal < 30 Then Return 15
            If intVal < 40 Then Return 20
            If intVal < 50 Then Return 25
            If intVal < 60 Then Return 30
            If intVal < 70 Then Return 45
            If intVal < 80 Then Return 60
            If intVal < 90 Then Return 90
            Return 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Uses the same ten-band mapping as the due-date helper, so each result from 5 to 90 days, and
    ''' 0, has about a 10 percent chance.
    ''' </summary>
    Public Function GetPrimka_Placanje_DayDifference() As Integer
        Try
            Dim intVal As Integer = RandomClass.Next(0, 100)
            If intVal < 10 Then Return 5
            If intVal < 20 Then Return 10
            If intVal < 30 Then Return 15
            If intVal < 40 Then Return 20
            If intVal < 50 Then Return 25
            If intVal < 60 Then Return 30
            If intVal < 70 Then Return 45
            If intVal < 80 Then Return 60
            If intVal < 90 Then Return 90
            Return 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns one of eight fixed descriptions or an empty string. Draws 0 to 9 and 80 to 89 both
    ''' give an empty string, so about 20 percent of write-offs have no description, and draws 90 to
    ''' 99 give the period text.
    ''' </summary>
    Public Function GetOtpis_Opis() As String
        Try
            Dim intVal As Integer = RandomClass.Next(0, 100)
            If intVal < 10 Then Return ""
            If intVal < 20 Then Return "Pokvarena roba."
            If intVal < 30 Then Return "Kupljena pokvarena roba."
            If intVal < 40 Then Return "Razlika u normativima."
            If intVal < 50 Then Return "Istekao rok trajanja."
            If intVal < 60 Then Return "Godišnji dozvoljeni otpis."
            If intVal < 70 Then Return "Razlika na skladištu."
            If intVal < 80 Then Return "Greška u sirovinama."
            If intVal < 90 Then Return ""
            Return "Otpis zbog vremenskog perioda."
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return ""
        End Try
    End Function


#End Region


End Class
