' Launches the administrator's management, fiscalisation, service and till-state options, each as
' a short method. Most options follow the same path: an optional dialog collects a period or a
' query object, the inputs go into the shared Param_Input fields, the please-wait view is shown,
' Current_BWindex is set, and a new bw_main BackgroundWorker is started. The consumption payment
' option works differently: it runs entirely in the foreground through a chain of modal dialogs.
' The e-invoice intermediary option opens a provider-specific form. Every method wraps any failure
' in a new Exception whose message starts with a marker code, so callers must catch it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "    PROPERTIES"

#End Region

#Region "    MANAGEMENT"

#Region "       MANAGEMENT -> KONZUMACIJE -> NAPLATA"

    ''' <summary>
    ''' Runs in the foreground through three or four modal steps: pick a waiter, pick an orderer,
    ''' optionally pick a period, then review the orderer's consumptions in the payment form.
    ''' Cancelling any step ends the method without writing anything. The waiter's grid row is read
    ''' only after the orderer has been chosen, so the waiter form must stay alive until the receipt
    ''' object has been built.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_KONZUMACIJE_NAPLATA()

        Try

            'Select Konobar from all active Konobari now
            Dim tmp_cls_osn_KONOBAR_List_All_Active_Now As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

            ' The Using blocks keep both selection forms alive while their selected values are
            ' read further down. They also dispose the forms on every exit path, including the
            ' Exit Sub taken when the period dialog is cancelled.
            Using tmp_frm_Pub_LIST_SELECT_MEDIUM As New frm_Pub_LIST_SELECT_MEDIUM
            tmp_frm_Pub_LIST_SELECT_MEDIUM.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            ' The list comes from DBase_Get_KONOBAR_LISTA(True), and its DataView feeds the grid.
            ' The enum value is set just before SetData so the form knows which kind of list it is
            ' showing.
            tmp_frm_Pub_LIST_SELECT_MEDIUM.SetData(tmp_cls_osn_KONOBAR_List_All_Active_Now.Lista_DView)
            tmp_frm_Pub_LIST_SELECT_MEDIUM.ShowDialog()
            ' Only OK continues. Any other result falls through to the end of the Using block, and
            ' nothing else happens.
            If tmp_frm_Pub_LIST_SELECT_MEDIUM.DialogResult = Windows.Forms.DialogResult.OK Then

                'Get Naručitelj
                Dim tmp_cls_osn_OSOBA_List As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
                ' Orderers are fetched with -1 as the argument. The resulting list is handed to
                ' the person-selection form through Osobe_LIST before the form is shown.
                Using tmp_frm_Pub_SELECT_OSOBA As New frm_Pub_SELECT_OSOBA
                tmp_frm_Pub_SELECT_OSOBA.Osobe_LIST = tmp_cls_osn_OSOBA_List
                tmp_frm_Pub_SELECT_OSOBA.ShowDialog()
                ' The control is repainted and pending messages are pumped, so the area behind the
                ' closed dialog is redrawn before the next database call.
                Me.Refresh()
                Application.DoEvents()
                If tmp_frm_Pub_SELECT_OSOBA.DialogResult = Windows.Forms.DialogResult.OK Then

                    'set: Naručitelj
                    Dim tmp_Naručitelj_ID As Integer = tmp_frm_Pub_SELECT_OSOBA.Var_SelNarucitelj.ID
                    ' The ID and display name of the chosen orderer are copied out now. They are
                    ' then placed on the query object, which is what the consumption header lookup
                    ' receives.
                    Dim tmp_Naručitelj_Naziv As String = tmp_frm_Pub_SELECT_OSOBA.Var_SelNarucitelj.Naziv

                    'Set custom query object
                    Dim tmp_cls_man_KONZUMACIJA_Query As New cls_man_KONZUMACIJA_Query
                    tmp_cls_man_KONZUMACIJA_Query.var_UseNarucitelj_ID = tmp_Naručitelj_ID
                    tmp_cls_man_KONZUMACIJA_Query.var_UseNarucitelj_Name = tmp_Naručitelj_Naziv
                    ' The filter index and its description are set as a pair. They describe the
                    ' same filter, so a change to one should be matched in the other.
                    tmp_cls_man_KONZUMACIJA_Query.var_Filter_Index = 1
                    tmp_cls_man_KONZUMACIJA_Query.var_Filter_Description = str_OTVORENE_KONZUMACIJE

                    'Set KONZUMACIJA period
                    If varConfig_RAD_KONZUMACIJE.varConfig_NAPLATA_KONZUMACIJE_PERIOD = True Then

                        ' The period dialog is asked for only when the consumption-payment
                        ' configuration flag is True. When the flag is False, the query runs with
                        ' no time bounds.
                        memFrm_Izvj_SelectPeriod.ShowDialog()

                        If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                            Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                            Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                            ' Both chosen days are widened to whole days. For example, a start of
                            ' 5 March 14:20 becomes 5 March 00:00:00, and an end of 7 March 09:00
                            ' becomes 7 March 23:59:59, so all three calendar days fall inside the
                            ' range.
                            tmp_cls_man_KONZUMACIJA_Query.var_UseTime_Start = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                            tmp_cls_man_KONZUMACIJA_Query.var_UseTime_End = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)

                        Else
                            ' Leaving here still runs the disposal of both Using forms. No query
                            ' is made and no payment form is opened.
                            Exit Sub
                        End If

                    Else
                        ' Both bounds are cleared with Nothing. This is the case in which the
                        ' query object carries no period.
                        tmp_cls_man_KONZUMACIJA_Query.var_UseTime_Start = Nothing
                        tmp_cls_man_KONZUMACIJA_Query.var_UseTime_End = Nothing

                    End If

                    'Get list of konzumacije
                    Dim tmp_cls_man_KONZUMACIJA_List As cls_man_KONZUMACIJA_List = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(tmp_cls_man_KONZUMACIJA_Query)

                    'Set object: temp Racun
                    Dim tmp_cls_main_RACUN As New cls_main_RACUN
                    ' The waiter fields are taken from cells of the row selected in the first
                    ' dialog, by column name. Each value goes through the DB-to-app conversion
                    ' helpers into the temporary receipt that the payment object is built on.
                    tmp_cls_main_RACUN.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_frm_Pub_LIST_SELECT_MEDIUM.sel_Row.Cells("kn_id_pk").Value)
                    tmp_cls_main_RACUN.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(tmp_frm_Pub_LIST_SELECT_MEDIUM.sel_Row.Cells("kn_name").Value)
                    tmp_cls_main_RACUN.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(tmp_frm_Pub_LIST_SELECT_MEDIUM.sel_Row.Cells("kn_oznaka").Value)
                    tmp_cls_main_RACUN.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(tmp_frm_Pub_LIST_SELECT_MEDIUM.sel_Row.Cells("kn_status").Value)
                    tmp_cls_main_RACUN.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(tmp_frm_Pub_LIST_SELECT_MEDIUM.sel_Row.Cells("kn_oib").Value)

                    'Make list of racuni
                    Dim tmp_cls_man_KONZUMACIJA_Naplata As New cls_man_KONZUMACIJA_Naplata(tmp_cls_main_RACUN, tmp_cls_man_KONZUMACIJA_List)

                    '"SELECT KONZUMACIJE"
                    Dim tmp_frm_Manag_KONZUMACIJA_Naplata As New frm_Manag_KONZUMACIJA_Naplata(Enum_DialogMode.VIEW_EDIT)
                    ' The payment object pairs the waiter-filled receipt with the consumption
                    ' headers that were fetched. The form is opened in VIEW_EDIT mode.
                    tmp_frm_Manag_KONZUMACIJA_Naplata.SetData(tmp_cls_man_KONZUMACIJA_Naplata)
                    tmp_frm_Manag_KONZUMACIJA_Naplata.ShowDialog()

                    ' Only an OK result from the payment form produces the confirmation message.
                    ' Any other result just disposes the form.
                    If tmp_frm_Manag_KONZUMACIJA_Naplata.DialogResult = Windows.Forms.DialogResult.OK Then

                        Me.Refresh()
                        Application.DoEvents()

                        ' The message box is created, shown modally and disposed right away.
                        ' Nothing is read back from it.
                        Dim tmp_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran, Enum_MessageBox.MSG_INFO)
                        tmp_frm_Pub_MESSAGEBOX.ShowDialog()
                        tmp_frm_Pub_MESSAGEBOX.Dispose()

                    End If
                    ' The payment form is disposed by hand here because it was created outside a
                    ' Using block. This happens after the OK branch, so it runs whatever the
                    ' dialog result was.
                    tmp_frm_Manag_KONZUMACIJA_Naplata.Dispose()

                End If
                End Using

            End If
            End Using


        Catch ex As Exception

            ' The original message is kept after the marker code and a line break. The new
            ' exception receives the original's InnerException rather than the original exception
            ' itself.
            Throw New Exception("Throw...223300320004" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> KONZUMACIJE -> JELO UTROSAK ARTIKALA"

    ''' <summary>
    ''' Asks for a period, stores it as whole days in Param_Input_1 and Param_Input_2 and marks it
    ''' as a PERIOD type in Param_Input_7, then starts the worker with index 414. Cancelling the
    ''' dialog returns before any state is changed.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA()

        Try

            ' memFrm_Izvj_SelectPeriod is a single form kept on the control and reused by many
            ' options. ShowDialog does not dispose a form on close, so it can be reopened, and
            ' each option reads its last selection right after it closes.
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)
                ' Param_Input_7 is set only by the consumption and order-difference options. The
                ' fiscalisation and time-log options leave it as it was.
                Me.Param_Input_7 = Enum_Period_Type.PERIOD

            Else
                ' On cancel, no parameters are touched and neither the wait view nor the worker is
                ' started.
                Exit Sub
            End If

            ' The wait view is set before the worker is started, so it is already showing while
            ' the work runs.
            Call SetView_PLEASE_WAIT()

            ' The index is stored on the control before RunWorkerAsync, so the value is already in
            ' place when the worker begins. A fresh BackgroundWorker is created on each call
            ' instead of reusing the previous instance.
            Me.Current_BWindex = 414
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> KONZUMACIJE -> SIROVINE UTROSAK ARTIKALA"

    ''' <summary>
    ''' Same flow as the article consumption option, with the same whole-day period and PERIOD type,
    ''' but it starts the worker with index 415.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' Whole-day bounds are built as in the other period options: the start is
                ' truncated to 00:00:00 and the end is extended to 23:59:59.
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)
                Me.Param_Input_7 = Enum_Period_Type.PERIOD

            Else
                Exit Sub
            End If

            Call SetView_PLEASE_WAIT()

            Me.Current_BWindex = 415
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> NAPOJNICE -> IZDAVANJE"

    ''' <summary>
    ''' Needs no user input. It goes straight to the wait view and starts the worker with index 416,
    ''' and sets no Param_Input fields before doing so.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NAPOJNICE_IZDAVANJE()

        Try

            Call SetView_PLEASE_WAIT()

            Me.Current_BWindex = 416
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> ERACUN -> LISTA BLUEPOS"

    ''' <summary>
    ''' Builds a cls_preg_Racuni_FISK2 query for every receipt in a chosen period and passes it
    ''' through Param_Input_1 to the worker with index 409. Cancelling the period dialog does
    ''' nothing.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_E_RACUN_LISTA_BLUEPOS()

        Try

            'PERIOD Query
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_cls_preg_Racuni_FISK2 As New cls_preg_Racuni_FISK2

                ' The date parts are read directly from the shared period form instead of from
                ' local copies. They give the same 00:00:00 to 23:59:59 whole-day range as the
                ' other options.
                Dim tmp_Query_Day_START As New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Year, memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Month, memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Day, 0, 0, 0)
                Dim tmp_Query_Day_END As New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Year, memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Month, memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Day, 23, 59, 59)

                tmp_cls_preg_Racuni_FISK2.Query_Day_START = tmp_Query_Day_START
                tmp_cls_preg_Racuni_FISK2.Query_Day_END = tmp_Query_Day_END
                ' The list type tells the query object which e-invoice list this is. No
                ' Query_STATUS is set here, unlike the waiting and company lists below.
                tmp_cls_preg_Racuni_FISK2.var_Enum_ERacun_List = Enum_ERACUN_LIST.SVI_RACUNI_U_PERIODU


                ' Here the whole query object, not a date, goes into Param_Input_1. Whatever reads
                ' this parameter must therefore expect a different type depending on which option
                ' started the worker.
                Me.Param_Input_1 = tmp_cls_preg_Racuni_FISK2


                ' The wait view and worker start sit inside the OK branch, so a cancelled dialog
                ' leaves the view unchanged.
                Call SetView_PLEASE_WAIT()

                Me.Current_BWindex = 409
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception

            Throw New Exception("Throw...27657452" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> ERACUN -> LISTA CEKANJE"

    ''' <summary>
    ''' Lists waiting e-invoices without asking for a period. The query object gets a fixed date
    ''' range, status 2 and the RACUNI_U_CEKANJU list type, and is passed to the worker with index
    ''' 410.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_E_RACUN_LISTA_CEKANJE()

        Try

            Dim tmp_cls_preg_Racuni_FISK2 As New cls_preg_Racuni_FISK2
            ' The dates are fixed constants instead of a user choice, so no period dialog is shown
            ' for this list.
            tmp_cls_preg_Racuni_FISK2.Query_Day_START = New Date(2000, 1, 1)
            tmp_cls_preg_Racuni_FISK2.Query_Day_END = New Date(2100, 1, 1)

            ' The status number and the list type are set together on the same query object. They
            ' should change together.
            tmp_cls_preg_Racuni_FISK2.Query_STATUS = 2
            tmp_cls_preg_Racuni_FISK2.var_Enum_ERacun_List = Enum_ERACUN_LIST.RACUNI_U_CEKANJU
            Me.Param_Input_1 = tmp_cls_preg_Racuni_FISK2

            Call SetView_PLEASE_WAIT()

            Me.Current_BWindex = 410
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...28995534534" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> ERACUN -> TRANSAKCIJSKI RACUNI ZA TVRTKE"

    ''' <summary>
    ''' Like the waiting list, this uses the fixed date range and no dialog. It sets the
    ''' SVI_RACUNI_ZA_TVRTKE list type and status 3, then starts the worker with index 411.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_E_RACUN_LISTA_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE()

        Try

            Dim tmp_cls_preg_Racuni_FISK2 As New cls_preg_Racuni_FISK2
            tmp_cls_preg_Racuni_FISK2.Query_Day_START = New Date(2000, 1, 1)
            tmp_cls_preg_Racuni_FISK2.Query_Day_END = New Date(2100, 1, 1)
            tmp_cls_preg_Racuni_FISK2.var_Enum_ERacun_List = Enum_ERACUN_LIST.SVI_RACUNI_ZA_TVRTKE
            ' Query_STATUS is assigned after the list type here, the reverse of the waiting-list
            ' option. Both values are only stored on the object, so the order makes no difference.
            tmp_cls_preg_Racuni_FISK2.Query_STATUS = 3
            Me.Param_Input_1 = tmp_cls_preg_Racuni_FISK2

            Call SetView_PLEASE_WAIT()

            Me.Current_BWindex = 411
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...235665464" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> ERACUN -> ERACUN POSREDNIK"

    ''' <summary>
    ''' Chooses which e-invoice intermediary form to open from the configured provider index. The
    ''' form is shown modally, and no worker is started.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_E_RACUN_POSREDNIK()

        Try

            ' Every index that is neither E_POSLOVANJE nor MER ends in the same error message.
            ' Both BEZ_PROVIDERA and the Case Else branch show it.
            Select Case varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

                Case Enum_ERACUN_PROVIDERI.BEZ_PROVIDERA

                    Dim tmp_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX("Opcija nije dozvoljena! Nije definiran ERačun posrednik!", Enum_MessageBox.MSG_ERROR)
                    tmp_frm_Pub_MESSAGEBOX.ShowDialog()
                    tmp_frm_Pub_MESSAGEBOX.Dispose()

                Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE

                    Dim tmp_Frm_Eracun_Eposlovanje_MAIN As New Frm_Eracun_Eposlovanje_MAIN
                    tmp_Frm_Eracun_Eposlovanje_MAIN.ShowDialog()

                Case Enum_ERACUN_PROVIDERI.MER

                    Dim tmp_Frm_Eracun_MER_MAIN As New Frm_Eracun_MER_MAIN
                    tmp_Frm_Eracun_MER_MAIN.ShowDialog()

                ' An unexpected provider index is treated the same as having no provider at all.
                Case Else

                    Dim tmp_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX("Opcija nije dozvoljena! Nije definiran ERačun posrednik!", Enum_MessageBox.MSG_ERROR)
                    tmp_frm_Pub_MESSAGEBOX.ShowDialog()
                    tmp_frm_Pub_MESSAGEBOX.Dispose()

            End Select

        Catch ex As Exception

            Throw New Exception("Throw...223654005" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> FISKALIZACIJA -> UNOS PARAGON BROJEVA"

    ''' <summary>
    ''' Asks for a period, stores whole-day bounds in Param_Input_1 and Param_Input_2, and starts
    ''' the worker with index 417. Param_Input_7 is not set here.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                ' Example: choosing 1 to 1 June gives 1 June 00:00:00 to 1 June 23:59:59, so a
                ' single day is still a valid, non-empty range.
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)

                Call SetView_PLEASE_WAIT()

                Me.Current_BWindex = 417
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception

            Throw New Exception("Throw...223300320004" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> FISKALIZACIJA -> DOSTAVA NEPOTPISANIH RACUNA"

    ''' <summary>
    ''' Needs no dialog. It fills both date parameters with constants and starts the worker with
    ''' index 418.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA()

        Try

            Me.Param_Input_1 = New Date(2000, 1, 1, 0, 0, 0) 'No meaning!
            Me.Param_Input_2 = New Date(2100, 1, 1, 0, 0, 0) 'No meaning!

            ' The date parameters are filled before the worker starts, so Param_Input_1 and
            ' Param_Input_2 hold dates here, just as they do in the period-based options.
            Call SetView_PLEASE_WAIT()

            Me.Current_BWindex = 418
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...223300320005" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> FISKALIZACIJA -> DOSTAVA ODABRANIH RACUNA (PERIOD)"

    ''' <summary>
    ''' Same period flow as the paragon number option, but the control is repainted right after the
    ''' dialog closes, before the result is checked. It starts the worker with index 419.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()
            ' Repaints and pumps messages straight after the dialog, so the screen is redrawn
            ' whether or not OK was chosen.
            Me.Refresh()
            Application.DoEvents()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)

                Call SetView_PLEASE_WAIT()

                Me.Current_BWindex = 419
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception

            Throw New Exception("Throw...223300320006" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> FISKALIZACIJA -> DOSTAVA NEPOTPISANIH NAPOJNICA"

    ''' <summary>
    ''' Mirrors the unsigned receipts option with fixed dates and no dialog, but starts the worker
    ''' with index 420.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA()

        Try

            Me.Param_Input_1 = New Date(2000, 1, 1, 0, 0, 0) 'No meaning!
            Me.Param_Input_2 = New Date(2100, 1, 1, 0, 0, 0) 'No meaning!

            Call SetView_PLEASE_WAIT()

            ' Each option uses its own index. Reusing a value from another option would start that
            ' option's work with parameters set up for this one.
            Me.Current_BWindex = 420
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...2237867805" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "       MANAGEMENT -> FISKALIZACIJA -> DOSTAVA ODABRANIH NAPOJNICE (PERIOD)"

    ''' <summary>
    ''' Mirrors the selected receipts option: period dialog, repaint, whole-day bounds, then the
    ''' worker with index 421.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' The dialog result is checked after the repaint. Only OK sets parameters and starts
            ' the worker.
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)

                Call SetView_PLEASE_WAIT()

                Me.Current_BWindex = 421
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception

            Throw New Exception("Throw...2237556" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "MANAGEMENT -> NARUDZBE -> NARUDZBE"

    ''' <summary>
    ''' Collects a query object from the order-list query form, passes it in Param_Input_1, and
    ''' starts the worker with index 428.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NARUDZBE_LISTA()

        Try

            Dim tmp_frm_Manag_NARUDZBA_List_Query As New frm_Manag_NARUDZBA_List_Query
            tmp_frm_Manag_NARUDZBA_List_Query.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' SelQueryObject is read while the query form still exists. The form is disposed only
            ' after this If block ends.
            If tmp_frm_Manag_NARUDZBA_List_Query.DialogResult = Windows.Forms.DialogResult.OK Then

                'Set
                Me.Param_Input_1 = tmp_frm_Manag_NARUDZBA_List_Query.SelQueryObject

                'Call LoadData START SUB
                Call SetView_PLEASE_WAIT()

                'Init Background worker
                Me.Current_BWindex = 428
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If
            ' The query form is disposed whether the dialog returned OK or not.
            tmp_frm_Manag_NARUDZBA_List_Query.Dispose()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "MANAGEMENT -> NARUDZBE -> UTROSAK ARTIKALA"

    ''' <summary>
    ''' Same pattern as the order list, using the article consumption query form, and it starts the
    ''' worker with index 429.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA()

        Try

            Dim tmp_Frm_Manag_NARUDZBA_Utrosak_Artikala_Query As New frm_Manag_NARUDZBA_Utrosak_Artikala_Query
            tmp_Frm_Manag_NARUDZBA_Utrosak_Artikala_Query.ShowDialog()
            ' Only OK hands the form's SelQueryObject to Param_Input_1 and starts the worker.
            If tmp_Frm_Manag_NARUDZBA_Utrosak_Artikala_Query.DialogResult = Windows.Forms.DialogResult.OK Then

                'Set
                Me.Param_Input_1 = tmp_Frm_Manag_NARUDZBA_Utrosak_Artikala_Query.SelQueryObject

                'Call LoadData START SUB
                Call SetView_PLEASE_WAIT()

                'Init Background worker
                Me.Current_BWindex = 429
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If
            ' Disposal happens after the If block, so the form is released on both the OK path and
            ' the cancel path.
            tmp_Frm_Manag_NARUDZBA_Utrosak_Artikala_Query.Dispose()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "MANAGEMENT -> NARUDZBE ->  UTROSAK RAZLIKE ARTIKALA"

    ''' <summary>
    ''' Reuses the shared period form with whole-day bounds and the PERIOD type, then starts the
    ''' worker with index 430.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)
                ' PERIOD is stored alongside the two dates, as in the consumption options.
                Me.Param_Input_7 = Enum_Period_Type.PERIOD

            Else
                Exit Sub
            End If

            Me.SetView_PLEASE_WAIT()

            Me.Current_BWindex = 430
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

    ''' <summary>
    ''' Identical in input to the difference option above: the same period, whole-day bounds and
    ''' PERIOD type. Only the worker index differs.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)
                Me.Param_Input_7 = Enum_Period_Type.PERIOD

            Else
                Exit Sub
            End If

            Me.SetView_PLEASE_WAIT()

            ' Index 431 is the only thing separating this option from the one above, which uses
            ' 430.
            Me.Current_BWindex = 431
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "MANAGEMENT -> NARUDZBE -> UTROSAK SIROVINA"

    ''' <summary>
    ''' Collects a query object from the raw-material consumption query form and starts the worker
    ''' with index 432. The form is disposed on both outcomes.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA()

        Try

            Dim tmp_Frm_Manag_NARUDZBA_Utrosak_Sirovina_Query As New frm_Manag_NARUDZBA_Utrosak_Sirovina_Query
            tmp_Frm_Manag_NARUDZBA_Utrosak_Sirovina_Query.ShowDialog()

            If tmp_Frm_Manag_NARUDZBA_Utrosak_Sirovina_Query.DialogResult = Windows.Forms.DialogResult.OK Then

                'Set
                Me.Param_Input_1 = tmp_Frm_Manag_NARUDZBA_Utrosak_Sirovina_Query.SelQueryObject

                'Call LoadData START SUB
                Call SetView_PLEASE_WAIT()

                'Init Background worker
                Me.Current_BWindex = 432
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If
            ' The form is disposed only after its SelQueryObject has been copied into
            ' Param_Input_1.
            tmp_Frm_Manag_NARUDZBA_Utrosak_Sirovina_Query.Dispose()

        Catch ex As Exception

            Throw New Exception("Throw...26765776551" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "MANAGEMENT -> NARUDZBE -> UTROSAK RAZLIKE SIROVINA"

    ''' <summary>
    ''' Uses a whole-day period with the PERIOD type, like the other difference options, and starts
    ''' the worker with index 433.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA()

        Try

            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)
                Me.Param_Input_7 = Enum_Period_Type.PERIOD

            Else
                Exit Sub
            End If

            Me.SetView_PLEASE_WAIT()

            Me.Current_BWindex = 433
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception

            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#End Region

#Region "SERVIS"

#Region "SERVIS -> START TIME LOG"

    ''' <summary>
    ''' Asks for a period and stores whole-day bounds in the first two parameters without setting
    ''' Param_Input_7, then starts the worker with index 500.
    ''' </summary>
    Public Sub StartOption_SERVIS_START_TIME_LOG()

        Try

            'Select PERIOD
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim tmp_SelectedDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim tmp_SelectedDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' The start is truncated to midnight and the end is set to 23:59:59 of the chosen
                ' end day.
                Me.Param_Input_1 = New Date(tmp_SelectedDay_Start.Year, tmp_SelectedDay_Start.Month, tmp_SelectedDay_Start.Day, 0, 0, 0)
                Me.Param_Input_2 = New Date(tmp_SelectedDay_End.Year, tmp_SelectedDay_End.Month, tmp_SelectedDay_End.Day, 23, 59, 59)

                Call SetView_PLEASE_WAIT()

                Me.Current_BWindex = 500
                Me.bw_main = New System.ComponentModel.BackgroundWorker
                Me.bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception

            Throw New Exception("Throw...2233321232" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#End Region

#Region "    STANJE BLAGAJNE"

#Region "STANJE BLAGAJNE -> STOLOVI"

    ''' <summary>
    ''' Needs no input. It shows the wait view and starts the worker with index 423, and sets no
    ''' Param_Input fields before doing so.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_OTVORENI_STOLOVI()

        Try

            Call SetView_PLEASE_WAIT()

            Me.Current_BWindex = 423
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()

        Catch ex As Exception


            Throw New Exception("Throw...22330083" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#Region "STANJE BLAGAJNE -> Ponude"

    ''' <summary>
    ''' Needs no input. It shows the wait view and starts the worker with index 434.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_PONUDE()

        Try


            Call SetView_PLEASE_WAIT()

            'Init Background worker
            Me.Current_BWindex = 434
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            Me.bw_main.RunWorkerAsync()


        Catch ex As Exception

            ' Like every option here, a failure is wrapped with its own marker code and the
            ' original message before being thrown on.
            Throw New Exception("Throw...22730083" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

#End Region

#End Region

End Class
