' Implements the administrator service menu. Each StartOption_SERVIS_ method opens one modal tool
' or settings dialog. Most of them create a form, load it with the current configuration through
' SetData, DisplayCurrentConfig or InitCurrentConfig, and then call ShowDialog. A few others show
' the wait view, set Current_BWindex to a job number, put a new BackgroundWorker in bw_main and
' start it, then return without waiting. Others run a frm_Pub_WAIT_BW_MAIN action and branch on
' its DialogResult. Every method rethrows any failure as a new Exception that starts with its own
' numeric tag, adds the inner message and keeps the original as InnerException.
Imports System.ComponentModel
Imports Newtonsoft.Json

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "Parent Form"
#End Region

#Region "Start Options SERVIS"
    ''' <summary>
    ''' Unlike most entries here, nothing is loaded into this printer form before ShowDialog.
    ''' </summary>
    Public Sub StartOption_SERVIS_PODESAVANJE_TISKACI_A4()
        Try
            Dim frm_ As New frm_Service_Pod_Ispis_PRINTER_RACUN_A4
            frm_.ShowDialog()
        Catch ex As Exception
            ' Each method has its own numeric tag, so the method that failed can be found from the
            ' message text alone.
            Throw New Exception("Throw...22330093" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_TISKACI_NARUDZBE()
        Try
            Dim frm_ As New frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_List
            ' Passes the shared printer-orders configuration object, not a copy made here, before
            ' the list form is shown.
            frm_.SetData(varConfig_PRINTER_NARUDZBE)

            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22332393" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_IDENTIFIKACIJA_KASE()
        Try

            ' The wait view is shown before the worker starts. RunWorkerAsync returns at once, so
            ' this method ends while job 502 is still running and never sees its result.
            Me.SetView_PLEASE_WAIT()
            Current_BWindex = 502
            ' A new worker is made on each call. Calling RunWorkerAsync on a worker that is still
            ' busy throws InvalidOperationException, so the field is replaced before the start.
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22337683" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_NIVO_CIJENA_NAZIVI()
        Try
            Dim fmr_ As New frm_Service_Pod_Rest_NIVO_CIJENA_Nazivi
            fmr_.DisplayCurrentConfig()
            fmr_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...5677430092" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_NIVO_CIJENA_POSTAVKE()
        Try
            Dim fmr_ As New frm_Service_Pod_Rest_NIVO_CIJENA_Postavke
            fmr_.DisplayCurrentConfig()
            fmr_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...566730092" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_BELNERIO()


        Try

            ' Only for the KNJIGOVODSTVO program type, the licence note is split on commas into
            ' two group IDs. For example, "12,34" gives the article group "12" and the raw
            ' material group "34". Any other type opens the dialog with the IDs unchanged.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                Try
                    ' If the note is Nothing, Split throws, and the outer empty Catch skips both
                    ' assignments, leaving both IDs as they were.
                    Dim str_IDS() = varConfig_LICENCE_WORK.str_CONFIG_Napomena.Split(",")
                    Try

                        ' String.Split always returns at least one element, so index 0 exists
                        ' whenever the split succeeds. Each assignment has its own Try, so a
                        ' failure on one ID does not stop the other.
                        mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID = str_IDS(0)
                    Catch ex As Exception
                    End Try
                    Try
                        ' A note with no comma, such as "12", has no index 1. The exception is
                        ' swallowed here, so only the first ID changes and the second keeps its
                        ' previous value.
                        mod_custom_BELNERIO_GRUPA_SIROVINA_CIGARETE_ID = str_IDS(1)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            End If

            ' The dialog opens whatever happened to the parsing above, because every parsing error
            ' is caught inside.
            Dim frm_ As New Frm_Custom_Belnerio_MAIN
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58907686890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_CALVATEC()


        Try


            ' Both the CALVATEC flag and the KNJIGOVODSTVO type must hold for the profit centre and
            ' device to be refreshed. Otherwise the dialog shows the values already in place.
            If mod_CUSTOM.mod_custom_CALVATEC_IS_USED Then
                If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                    ' The profit centre copies the object code, and the payment device copies the
                    ' remote-user licence note. Both are overwritten each time this entry is
                    ' opened under those conditions.
                    mod_CUSTOM.mod_custom_CALVATEC_PROFITNI_CENTAR = mod_CUSTOM.mod_custom_SIFRA_OBJEKTA
                    mod_CUSTOM.mod_custom_CALVATEC_NAPLATNI_UREDAJ = varConfig_LICENCE_REMOTE_USER_XML.str_CONFIG_Napomena
                End If
            End If

            ' The Jallero main form is the dialog this CALVATEC entry opens, whether or not the
            ' values above were refreshed.
            Dim frm_ As New Frm_Custom_Jallero_MAIN
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...232424234" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_E_RACUN_IERACUNI()
        Try
            ' The e-invoice entries below all follow the same pattern: the form loads its own
            ' current settings through DisplayCurrentConfig before it is shown modally.
            Dim frm_ As New frm_Service_Pod_ExtSus_ERACUN_IE_RACUN
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...34558765890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_E_RACUN_MOJ_E_RACUN()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58917686890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_E_RACUN_E_POSLOVANJE()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_ERACUN_EPOSLOVANJE
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...589276834340" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_E_RACUN_POSREDNIK()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_ERACUN_POSTAVKE
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58775640" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_E_RACUN_PODESAVANJE()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_ERACUN_POSTAVKE_2
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58678956786" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_LANRERA()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_LANRERA
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58937686890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_GOCRYPTO()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_GOCRYPTO
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58947686890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_SOLVEVO()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_SOLVEVO
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...58957686890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_QR_KOD_CJENIK() 'frm_Service_Pod_ExtSus_CJENIK_QRKOD
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_CJENIK_QRKOD
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...5867474890" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_RADNO_VRIJEME()
        Try

            Dim frm_ As New frm_Service_Pod_Dod_RADNO_VRIJEME
            ' The shared working-hours configuration is handed to the form before display.
            frm_.SetData(varConfig_RADNO_VRIJEME)
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...235766775754" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_SKINS()
        Try
            Dim frm_ As New frm_Service_Pod_Dod_SKINOVI
            frm_.SetData(varConfig_SKIN)
            frm_.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...2356765754" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_STOLOVI()
        Try
            Dim frm_ As New frm_Service_Pod_Dod_STOLOVI
            ' Unlike the parameterless DisplayCurrentConfig calls elsewhere, this form receives
            ' the tables configuration as an argument.
            frm_.DisplayCurrentConfig(varConfig_TABLES)
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...754744452516" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_PODESAVANJE_AUTO_POREZ()
        Try
            Dim frm_ As New frm_Service_Pod_Dod_AUTO_SUGESTIJA_POREZ
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...448867444" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_LISTA_ARTIKALA_FILTRIRANA()
        Try
            Dim frm_ As New frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4485435444" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_LISTA_ARTIKALA_FILTRIRANA_PLACANJE_ZAKLJUCAK()
        Try
            Dim frm_ As New frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4489777854" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_AUTO_TASKS()
        Try
            ' The full task list is fetched before the form is built. If the fetch throws, no form
            ' is created and the error is wrapped with this method's tag.
            Dim ser_tasks_list = mod_TASK.mod_task_Get_TASK_ALL()

            Dim frm_ As New frm_Service_Pod_Dod_AUTO_TASK_List
            frm_.SetData(ser_tasks_list)

            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...445799244" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_NARUDZBA_PREDEFINIRANE_PORUKE()
        Try

            Dim frm_ As New frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE

            ' The predefined order messages configuration is loaded into the form before it is
            ' shown.
            frm_.SetData(varConfig_NARUDZBA_PREDEFINIRANE_PORUKE)


            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4653566663" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_LANGUAGE()
        Try
            ' This is the only dialog here that receives var_parentForm in its constructor.
            Dim frm_ As New frm_Service_Pod_Dod_JEZIK(var_parentForm)
            frm_.InitCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...445776444" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_AZURIRANJE()
        Try
            ' The wait form runs the WEB_VERZIJA_INFO action. On OK, ResObj holds text that is
            ' converted with CStr and parsed into the full version string shown by the update
            ' form. On Abort, the worker's error message is displayed. Any other result, such as
            ' Cancel, does nothing.
            Dim frmm_WAIT As New frm_Pub_WAIT_BW_MAIN
            frmm_WAIT.enum_IndexDBAction = Enum_DB_Wait.WEB_VERZIJA_INFO
            frmm_WAIT.ShowDialog()
            If frmm_WAIT.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim var_ResString = CStr(frmm_WAIT.ResObj)
                Dim var_CurrentVersion = mod_version_update_Get_VERSION_FULL_From_TXT(var_ResString)

                Dim frm_ As New frm_Service_Info_AZURIRANJE_Main
                frm_.SetData(var_CurrentVersion)
                frm_.ShowDialog()
            ElseIf frmm_WAIT.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim frm_Err = New frm_Pub_MESSAGEBOX(frmm_WAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                frm_Err.ShowDialog()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...3678547547" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_POD_BAR_CODE_CITAC()
        Try
            ' Refresh and DoEvents process pending paint messages, so the control is redrawn
            ' before the scanner form is constructed.
            Me.Refresh()
            Application.DoEvents()
            Dim frm_ As New frm_Service_Pod_ExtUre_BARKOD_SKENER
            frm_.InitCurrentConfig(varConfig_BARCODE_SCANNER)

            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...445001264" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_KARTICE_KONOBARI()
        Try

            Dim frm_ As New frm_Service_Pod_ExtUre_KARTICE_KONOBAR
            ' Each hardware dialog in this group receives its matching shared configuration object
            ' through InitCurrentConfig.
            frm_.InitCurrentConfig(varConfig_KARTICA_KONOBAR)

            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...445001374" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_DISPLAY_KUPAC()
        Try
            Dim frm_ As New frm_Service_Pod_ExtUre_DISPLAY_KUPAC
            frm_.InitCurrentConfig(varConfig_DISPLAY_KUPAC)

            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...445001684" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_VAGA()
        Try
            Dim frm_ As New frm_Service_Pod_ExtUre_VAGA
            frm_.InitCurrentConfig(varConfig_VAGA)
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4457645744" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_BLUE_POS_EKSTERNA_LISTA_BAZA()
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_BLUEPOS_List
            frm_.SetData(varConfig_EXTERNAL_BLUEPOS)
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...223300320013" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_DBASE_POSLOVNA_GODINA()
        Try
            Dim frm_ As New frm_Dbase_DATABASE_List
            ' The list form gets the table of databases and the active database configuration, so
            ' it can show which entry is currently in use.
            frm_.DisplayData(var_Databases_DTable, var_Config_DBASE)
            frm_.ShowDialog()
            If frm_.DialogResult = Windows.Forms.DialogResult.OK Then
                ' State changes only when the dialog returns OK and a different database was
                ' picked. The configuration must be replaced first, because the new
                ' cls_db_DATABASE is built from it and the settings display reads it.
                If frm_.IsNewDBselected Then
                    var_Config_DBASE = frm_.NewDBBSettings
                    var_DatabaseObject = New cls_db_DATABASE(var_Config_DBASE)

                    Me.DisplayCurrentDBSettings(var_Config_DBASE)

                    ' The main form's action runs last, after the new database object and its
                    ' settings are in place.
                    memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Throw...065434392" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_DBASE_INFO()
        Try
            Dim frm_ As New frm_Dbase_DATABASE_Item
            frm_.SetData(var_Config_DBASE)
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...23432330092" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_DBASE_SQL_SERVIS()
        Try
            Dim frm_ As New frm_Dbase_SQL_SERVER_SERVICE_Item
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...2343233455" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_DBASE_REINDEX()
        Try
            ' Reindexing starts only after the question dialog returns OK. Closing it any other
            ' way leaves the database untouched.
            Dim frm_Msg = New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_askDBase_Reindex, Enum_MessageBox.MSG_QUESTION)
            frm_Msg.ShowDialog()
            If frm_Msg.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.Refresh()
                Application.DoEvents()

                Dim frmm_WAIT As New frm_Pub_WAIT_BW_MAIN
                frmm_WAIT.enum_IndexDBAction = Enum_DB_Wait.REINDEX_DB
                ' The REINDEX_DB action runs inside the wait form. OK shows the success message,
                ' Abort shows m_bw_ErrMess, and any other result closes silently.
                frmm_WAIT.ShowDialog()
                If frmm_WAIT.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.Refresh()
                    Application.DoEvents()

                    Dim frm_Msg2 = New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Base_Reindex_OK, Enum_MessageBox.MSG_INFO)
                    frm_Msg2.ShowDialog()
                ElseIf frmm_WAIT.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim frm_Err = New frm_Pub_MESSAGEBOX(frmm_WAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    frm_Err.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Throw...665520050" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_DBASE_UPDATE()
        Try
            Dim frm_Msg = New frm_Pub_MESSAGEBOX(str_Frm_DBUpdate_MsgBox_Ask, Enum_MessageBox.MSG_QUESTION)
            frm_Msg.ShowDialog()
            ' The repaint happens after the question closes, whatever the answer, so the screen is
            ' redrawn before the update call below blocks this thread.
            Me.Refresh()
            Application.DoEvents()

            If frm_Msg.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The update returns a string. An empty string means success. Any other text is
                ' the error detail, appended after two line breaks to the standard error message.
                Dim returnResult = mod_database_UPDATE_BAZE_PODATAKA(var_Config_DBASE)
                If returnResult = "" Then
                    Dim frm_Info = New frm_Pub_MESSAGEBOX(str_Frm_DBUpdate_MsgBox_Update_OK, Enum_MessageBox.MSG_INFO)
                    frm_Info.ShowDialog()
                Else
                    Dim frm_Info = New frm_Pub_MESSAGEBOX_ERROR_WITH_DESC(str_Frm_DBUpdate_MsgBox_Update_ERROR & vbNewLine & vbNewLine & returnResult)
                    frm_Info.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Throw...543563266" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_EXTERNAL_IZVOZ_PODATAKA()
        Try
            ' The BluePOS main form opens with no configuration passed in from here.
            Dim frm_ As New frm_Service_Ext_BluePOS_MAIN
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...665526550" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_KARTICE_M2PAY() 'frm_Service_Pod_ExtSus_Kartice_M2PAY_Main
        Try
            Dim frm_ As New frm_Service_Pod_ExtSus_Kartice_M2PAY_Main
            ' The M2PAY form receives varConfig_M2PAY. The separate work-mode entry below loads
            ' its settings through DisplayCurrentConfig instead.
            frm_.InitCurrentConfig(varConfig_M2PAY)

            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...64564650" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_EXTERNAL_KARTICE_M2PAY_RAD() 'frm_Service_Pod_ExtSus_Kartice_M2PAY_Rad
        Try
            Dim fmr_ As New frm_Service_Pod_ExtSus_Kartice_M2PAY_Rad
            fmr_.DisplayCurrentConfig()
            fmr_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...648856550" & vbNewLine & ex.Message, ex)
        End Try
    End Sub


    Public Sub StartOption_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY()
        Try

            ' The period selector is a member form that is reused, not created per call. Nothing
            ' happens unless it closes with OK.
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim var_Start = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim var_End = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                ' Times are widened to whole days. For example, a start of the 3rd at 14:20 and an
                ' end on the 5th give the 3rd at 00:00:00 through the 5th at 23:59:59, so both end
                ' days are fully included.
                Dim var_Start_Time As New DateTime(var_Start.Year, var_Start.Month, var_Start.Day, 0, 0, 0)
                Dim var_End_Time As New DateTime(var_End.Year, var_End.Month, var_End.Day, 23, 59, 59)

                ' The range is stored in the shared Param_Input fields before job 600 starts. The
                ' worker runs after this method returns, so these values must be set first.
                Param_Input_1 = var_Start_Time
                Param_Input_2 = var_End_Time
                SetView_PLEASE_WAIT()

                Current_BWindex = 600
                bw_main = New BackgroundWorker
                bw_main.RunWorkerAsync()

            End If

        Catch ex As Exception
            Throw New Exception("Throw...64564645" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_EXTERNAL_KNJIGOVODSTVO_IZVJESTAJI()
        Try
            Dim frm_ As New frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_MAIN
            frm_.DisplayCurrentConfig()
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...645645650" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Public Sub StartOption_SERVIS_MDF_BACKUP()
        Try
            ' The backup settings form is shown with nothing loaded into it from here, and its
            ' result is not checked.
            Dim frm_ As New frm_Dbase_BACKUP_BAK_SETTINGS
            frm_.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...663300050" & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_CSV_BACKUP()
        Try
            Dim frm_ As New frm_Dbase_BACKUP_CSV_SETTINGS
            frm_.ShowDialog()
            ' After the CSV dialog closes, with any result, the parent form's backup timer is
            ' switched to match CSV_Backup_AUTO. This way, a change to the automatic flag made in
            ' the dialog takes effect at once.
            If varConfig_CSV_BACKUP.CSV_Backup_AUTO Then
                Me.var_parentForm.TimerBackup_CSV.Enabled = True
            Else
                Me.var_parentForm.TimerBackup_CSV.Enabled = False
            End If

        Catch ex As Exception
            Throw New Exception("Throw...6785767570" & vbNewLine & ex.Message, ex)
        End Try
    End Sub

#End Region

#Region "Local Variables + BW MAIN Components"


#End Region

End Class
