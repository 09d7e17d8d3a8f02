' Prints one daily sold-items report for each day of a date range on a worker thread, while this
' modal form shows progress. SetData fixes the range and the counters. Enter or the Start button
' asks for confirmation, switches to the progress view and starts Start_PRINT_NEW_THREAD. For each
' day the worker posts a progress update to the UI thread, fetches that day's data, prints it and
' then sleeps. A cancel or close attempt only raises FormTriedToClose, which the worker reads
' between days; when the worker ends, EventHandler_CloseForm sets FormCloseOK and a DialogResult
' that closes the form.
Imports System.Threading

Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Auto_Print

    'Objects
    Public var_CurrentObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno


    ''' <summary>
    ''' Set by SetData. inDaysNr is the whole-day difference, so both end dates are printed and the
    ''' report count is inDaysNr + 1.
    ''' </summary>
    Public inDateStart As DateTime
    Public inDateEnd As DateTime
    Public inDaysNr As Integer


    ''' <summary>
    ''' If SetData is never called, v_count_TOTAL stays 0, so the print loop runs no times and the
    ''' form closes at once with OK.
    ''' </summary>
    Dim v_count_TOTAL As Integer = 0
    Dim v_count_CURRENT As Integer = 0

    ''' <summary>
    ''' FormClosing, StartOption_START and StartOption_CANCEL read this to decide what Enter, Esc
    ''' and a close attempt do.
    ''' </summary>
    Public V_CurMode As Integer = 1 '1=standby, 2=printing in progress
    ''' <summary>
    ''' While this is False and printing is running, FormClosing cancels every close. Cancel in
    ''' standby sets it, and so does the end of the worker thread.
    ''' </summary>
    Dim FormCloseOK As Boolean = False
    ''' <summary>
    ''' Stop request, written on the UI thread and read by the worker thread after each printed day.
    ''' It also makes the final DialogResult Abort instead of OK.
    ''' </summary>
    Dim FormTriedToClose As Boolean = False
    Dim Thread_PRINT As System.Threading.Thread

#Region "_Form Handle"

    'CONSTRUCTOR, etc
    Public Sub New()

        ' Display_GUI styles the controls and picks which ones are visible. After that the
        ' captions are set, and SetView_STANDBY sets mode 1 and the headline, which
        ' SetAllStaticStrings leaves empty.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            'Display GUI
            Display_GUI()
            SetAllStaticStrings()
            SetView_STANDBY()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_mat_ProdajaArtikala_AutoPrint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' In standby nothing is running, so the form closes at once, as with Esc. Otherwise
            ' every close is refused until FormCloseOK is set. A close attempt (X, Alt+F4) is
            ' turned into a stop request instead, which the print loop checks.
            If FormCloseOK = False AndAlso V_CurMode = 1 Then
                FormCloseOK = True
                Exit Sub
            End If
            If FormCloseOK = False Then
                e.Cancel = True
                FormTriedToClose = True
                Exit Sub
            End If
            '************************************************
            '******** Form Close True, Nothing to Do ********
            '************************************************
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "_Hot Keys"
    Private Sub frm_Pregledi_MultiTisakRacuna_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' The keys mirror the two buttons: Esc cancels in standby or asks to stop during
            ' printing, and Enter starts only from standby.
            If e.KeyCode = Keys.Escape Then
                StartOption_CANCEL()

            ElseIf e.KeyCode = Keys.Enter Then
                StartOption_START()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "_Interface Methods"

    'Public Set Data
    Public Sub SetData(ByVal v_DateStart As DateTime, ByVal v_DateEnd As DateTime)
        Try
            inDateStart = v_DateStart
            inDateEnd = v_DateEnd


            ' TimeSpan.Days truncates, so the time of day matters. For example, 01.03 10:00 to
            ' 03.03 08:00 is 1 day 22 h, which gives Days = 1 and 2 reports, not 3.
            Dim TimeSpanUkupno As TimeSpan = inDateEnd.Subtract(inDateStart)
            inDaysNr = TimeSpanUkupno.Days

            lbl_INTERVAL.Text = inDateStart.ToString("dd.MM.yyyy") & " - " & inDateEnd.ToString("dd.MM.yyyy")
            lbl_UK_BROJ_IZVJESTAJA.Text = CStr(inDaysNr + 1)

            lbl_BR_TISKANIH_IZVJESTAJA.Text = ""
            lbl_currentItem.Text = ""

            ' Resetting the progress here lets a second SetData call start from zero.
            UltraProgressBarMain.Value = 0
            v_count_CURRENT = 0

            v_count_TOTAL = inDaysNr + 1
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmIzvj_matIzvjAutoPrint_Caption
            lbl_main.Text = ""
            lbl_stat_1.Text = str_PT_INTERVAL_IZVJESTAJA
            lbl_stat_2.Text = str_PT_UKUPAN_BROJ_IZVJESTAJA
            lbl_stat_3.Text = str_PT_BROJ_ISPISANIH_IZVJESTAJA


            UltraButton_Start.Text = str_Btn_START

            lab_F_options.Text = ""

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()
        Try
            'general form
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'elements 

            'HEADLINE
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            'STATIC, BOLD
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

            'MAIN
            SET_GUI_FORMS_LABEL_MAIN(lbl_INTERVAL)
            SET_GUI_FORMS_LABEL_MAIN(lbl_UK_BROJ_IZVJESTAJA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_BR_TISKANIH_IZVJESTAJA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_currentItem)

            'F buttons
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            'Progess bar
            SET_GUI_FORMS_ULTRA_PROGRESSBAR(UltraProgressBarMain)

            'Ultra BUTTONs

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Start)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'SET CORECT SCREEN LAYOUT for PC or LCD
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Start.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Start.Visible = True
                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "_Form Internal View Configuration"

    Public Sub SetView_STANDBY()
        Try
            V_CurMode = 1
            lbl_main.Text = str_frmIzvj_matIzvjAutoPrint_LblMain_STANDBY
            lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_Headline
            UltraProgressBarMain.Visible = False
            lab_F_options.Text = str_frmIzvj_matIzvjAutoPrint_F_options_STANDBY

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hiding Start prevents a second worker thread. Cancel stays visible so the user can request a
    ''' stop.
    ''' </summary>
    Public Sub SetView_PROGRESS()
        Try

            V_CurMode = 2
            UltraButton_Start.Visible = False
            lbl_main.Text = str_frmIzvj_matIzvjAutoPrint_LblMain_PROGRESS
            lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            UltraProgressBarMain.Visible = True
            lab_F_options.Text = str_frmIzvj_matIzvjAutoPrint_F_options_PROGRESS
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "_NEW THREAD"

    ''' <summary>
    ''' Runs on the worker thread, so it changes controls only through BeginInvoke delegates. The
    ''' date starts at inDateStart and moves forward one day after each report.
    ''' </summary>
    Public Sub Start_PRINT_NEW_THREAD()

        Try

            Dim i As Integer

            Dim var_CurPrinter As cls_print_PRINTER_POS
            Dim CURRENT_DATE_TO_PRINT As DateTime = inDateStart


            For i = 0 To (v_count_TOTAL - 1)

                '   CREATE NEW PRINTER for every day
                var_CurPrinter = New cls_print_PRINTER_POS(varConfig_PRINTER_POS)

                'update form
                CallDelegate_StartPrintReport(CURRENT_DATE_TO_PRINT)

                'GET DATA and PRINT
                var_CurrentObj = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(CURRENT_DATE_TO_PRINT, Nothing, Enum_Period_Type.DNEVNO)
                '   PRINT
                var_CurPrinter.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI, var_CurrentObj, Nothing, Nothing)

                ' The flag is checked only after a print, so the report already in progress always
                ' finishes. A stop requested during the sleep below is seen only after the next
                ' day has printed.
                If FormTriedToClose = True Then
                    Exit For
                End If

                'wait for next    1sec = 1000
                Thread.Sleep(varConfig_PRINT_OPTIONS.Config_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO * 1000)

                CURRENT_DATE_TO_PRINT = CURRENT_DATE_TO_PRINT.AddDays(1)

            Next

            'Finnished
            CallDelegate_CloseForm()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740009" & vbNewLine & ex.ToString)
            'Finnished
            CallDelegate_CloseForm()
        End Try
    End Sub

#End Region

#Region "_Threaded Handle"

#Region "_FROM THREAD"

    'Delegates
    Public Delegate Sub Delegate_StartPrintReport(ByVal CurDay As DateTime)
    Public Delegate Sub Delegate_DONE_ALL()

    'Delegate Call
    Public Sub CallDelegate_StartPrintReport(ByVal inDay As DateTime)
        Try
            ' BeginInvoke returns without waiting, so the worker is never blocked by the UI
            ' thread.
            Me.BeginInvoke(New Delegate_StartPrintReport(AddressOf EventHandler_StartPrintReport), inDay)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub CallDelegate_CloseForm()
        Try
            Me.BeginInvoke(New Delegate_DONE_ALL(AddressOf EventHandler_CloseForm))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'EVENT HANDLER
    Public Sub EventHandler_StartPrintReport(ByVal inVal As DateTime)
        Try

            ' For example, with 3 days the bar shows CInt(33.33) = 33, then CInt(66.67) = 67, then
            ' 100. It advances as each report starts, not when it ends.
            Me.v_count_CURRENT += 1

            lbl_BR_TISKANIH_IZVJESTAJA.Text = CStr(v_count_CURRENT)

            ' This guards the division, although the worker posts updates only when v_count_TOTAL
            ' is at least 1.
            If Me.v_count_TOTAL <> 0 Then
                UltraProgressBarMain.Value = CInt(100 * (Me.v_count_CURRENT / Me.v_count_TOTAL))
            End If


            lbl_currentItem.Text = inVal.ToString("dd.MM.yyyy")


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub EventHandler_CloseForm()
        Try
            ' The flag must be set before DialogResult, because setting DialogResult closes the
            ' modal form, and FormClosing would refuse the close if the flag were still False.
            FormCloseOK = True
            If FormTriedToClose = True Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740013" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#Region "_Buttons"
    Private Sub UltraButton_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Start.Click, UltraButton_Cancel.Click
        Try
            Dim t_btn As Infragistics.Win.Misc.UltraButton
            t_btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' One handler serves both buttons and picks the action by control name, so renaming
            ' either button breaks this dispatch.
            Select Case t_btn.Name

                Case "UltraButton_Start"
                    StartOption_START()

                Case "UltraButton_Cancel"
                    StartOption_CANCEL()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'START PRINT
    Public Sub StartOption_START()
        Try
            ' Starting is allowed only from standby. During printing, Enter and Start do nothing.
            If V_CurMode = 1 Then
                Dim MESSAGE_BOX As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_frmIzvj_matIzvjAutoPrint_MsgBox_START, Enum_MessageBox.MSG_QUESTION)
                MESSAGE_BOX.ShowDialog()

                ' Any answer other than OK leaves the form in standby with no thread started.
                If MESSAGE_BOX.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                SetView_PROGRESS()

                Thread_PRINT = New System.Threading.Thread(AddressOf Start_PRINT_NEW_THREAD)
                Thread_PRINT.Start()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CANCEL()
        Try
            ' In standby nothing runs, so Cancel closes at once with a Cancel result.
            If V_CurMode = 1 Then
                FormCloseOK = True
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            Else
                ' Once a stop has been requested, repeated Esc presses do not ask again.
                If FormTriedToClose = True Then
                    Exit Sub
                End If
                Dim MESSAGE_BOX As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_frmIzvj_matIzvjAutoPrint_MsgBox_CANCEL, Enum_MessageBox.MSG_QUESTION)
                MESSAGE_BOX.ShowDialog()

                If MESSAGE_BOX.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                ' This only raises the request. The worker finishes the current day and then
                ' closes the form itself with an Abort result.
                FormTriedToClose = True
                lbl_main.Text = str_frmIzvj_matIzvjAutoPrint_LblMain_TRY_TO_STOP
                lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77740017" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
