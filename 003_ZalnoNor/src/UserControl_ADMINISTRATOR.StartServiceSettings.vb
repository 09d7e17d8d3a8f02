' These routines are the administrator's menu actions for warehouse, management and service tasks,
' and they work in one of two ways. Some open a modal dialog and act on its DialogResult right
' there. The others store their inputs in the class fields Param_Input_1 and Param_Input_2, set
' Current_BWindex to a job number, switch the control to its wait view and start a new
' BackgroundWorker held in bw_main. In those, the parameters and the job number must be set before
' RunWorkerAsync, because the worker runs on another thread as soon as it starts. Every routine
' catches any exception and throws a new one whose message is a numbered tag, a new line and the
' original message, with the caught exception's InnerException as the inner exception.
Imports System.ComponentModel
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region " F2.SKLADISTE "
    ''' <summary>
    ''' Builds opening stock for the configured database from another database's stock state. The
    ''' user picks a database; the routine computes that database's detailed stock state in a wait
    ''' dialog. It then combines the result with the active goods list into an opening-receipt
    ''' object and hands it to a management form. That form gets the picked database as source and
    ''' the configured database as destination.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_POCETNO_STANJE_ARHIVA()
        Try
            Dim frm_selectDB As New frm_Dbase_DATABASE_List()
            frm_selectDB.DisplayData(var_Databases_DTable, var_Config_DBASE)
            frm_selectDB.ShowDialog()

            ' Closing the database list with anything but OK ends the routine with no message.
            If frm_selectDB.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The next steps only run if the list form reports that a database other than the
                ' current one was chosen. If the same database is picked, the routine shows an
                ' error and stops.
                If frm_selectDB.IsNewDBselected = True Then
                    'doslo je do promjene postavki tekuce banze
                    Dim var_selectedDatabaseSettings As cls_settings_dbase = frm_selectDB.NewDBBSettings
                    'instanciramo objekt DB 
                    Dim Temp_DBase_DATABASE As New cls_db_DATABASE(var_selectedDatabaseSettings)

                    Dim Param_Input_1 As DateTime = New DateTime(2000, 1, 1)
                    ' The range runs from the start of 2000 to the last second of the source
                    ' database's business year. For example, a CurrentBussinessYear of 2023 gives
                    ' 2000-01-01 00:00:00 to 2023-12-31 23:59:59.
                    Dim Param_Input_2 As DateTime = New DateTime(var_selectedDatabaseSettings.CurrentBussinessYear, 12, 31, 23, 59, 59)
                    ' The wait form gets Temp_DBase_DATABASE, not var_DatabaseObject, so the stock
                    ' report is computed against the selected source database.
                    Dim frmWait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.STANJE_SKLADISTA, Temp_DBase_DATABASE, str_UC_Admin_WaitMsg_STANJE_SKLADISTA_ARHIVIRANJE_BAZE)
                    frmWait.ArgumentObj_1 = Param_Input_1
                    frmWait.ArgumentObj_2 = Param_Input_2
                    frmWait.ShowDialog()

                    'ASSERT provjera uspješnog rada BW 
                    If frmWait.Var_ErrorDescription = "" Then
                        ' The wait form's result is trusted only when its error description is
                        ' empty. CType throws if ResObj is not this report type, and the Catch
                        ' block below then rewraps that exception.
                        Dim var_IzvjestajStanje As cls_sklad_REPORT_Stanje_Detaljno
                        var_IzvjestajStanje = CType(frmWait.ResObj, cls_sklad_REPORT_Stanje_Detaljno)

                        Dim var_sirovine_list As New cls_osn_SIROVINA_List
                        var_sirovine_list.Query_IS_ACTIVE = 1
                        var_sirovine_list.Query_ONLY_ROBA = True
                        ' The goods list is read through var_DatabaseObject, the database the
                        ' program is connected to, not the source database. It is filtered to
                        ' active items that are goods only. The returned list object replaces the
                        ' query object.
                        var_sirovine_list = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(var_sirovine_list)
                        Dim masterPocetnaPrimka As New cls_man_SKLADISTE_POCETNA_PRIMKA_Item(var_IzvjestajStanje, var_sirovine_list.Lista_DTable)
                        masterPocetnaPrimka.Database_name_Source = var_selectedDatabaseSettings.DBase_DBASE_NAME
                        ' The destination is the configured database (var_Config_DBASE), while the
                        ' stock figures came from the selected source database.
                        masterPocetnaPrimka.Database_name_Destination = var_Config_DBASE.DBase_DBASE_NAME 'novokreirana baza

                        Dim frmManag As New frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item
                        frmManag.SetData(masterPocetnaPrimka)
                        frmManag.Current_DB_Settings_ORIG = var_selectedDatabaseSettings
                        frmManag.Current_DB_Settings_DEST = var_Config_DBASE
                        ' Both database settings are given to the management form, so it has what
                        ' it needs to work with the source and destination databases.
                        frmManag.ShowDialog()

                        ' The confirmation appears only when the management form closes with OK.
                        ' Any other result ends the routine silently.
                        If frmManag.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Mat_PocetnoStanje_Kreirano, Enum_MessageBox.MSG_INFO)
                            frm_Msg.ShowDialog()
                        End If
                    Else
                        'Greška prilikom rada sa DB
                        Dim frm_Msg As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        ' The wait form's own error text is shown to the user, and nothing is
                        ' created.
                        frm_Msg.ShowDialog()
                    End If
                Else
                    ' When the current database is re-selected, the user gets an error message and
                    ' the routine stops.
                    Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_POC_STANJE_ISTA_POSL_GODINA, Enum_MessageBox.MSG_ERROR)
                    frm_Msg.ShowDialog()
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

        Catch ex As Exception
            ' The new exception's inner exception is ex.InnerException, not ex itself. The caught
            ' exception's own type and stack trace are therefore not kept in the chain; only its
            ' message text is.
            Throw New Exception("Throw...253453" + vbNewLine + ex.Message, ex.InnerException)
        Finally
        End Try

    End Sub
    Public Sub StartOption_SKLADISTE_ANALIZA_SKLADISTA()
        Try
            ' The analysis job starts only after the user confirms it in the question box.
            Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Ask_ANALIZA_SKLADISTA, Enum_MessageBox.MSG_QUESTION)
            frm_Msg.ShowDialog()
            If frm_Msg.DialogResult = Windows.Forms.DialogResult.OK Then
                SetView_PLEASE_WAIT()
                ' Job number 319 must be set before RunWorkerAsync, because the worker reads which
                ' job to run from this field.
                Current_BWindex = 319
                bw_main = New BackgroundWorker
                bw_main.RunWorkerAsync()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...657689099" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE()
        Try
            ' memFrm_Izvj_SelectPeriod is a shared form instance reused by several routines, so it
            ' may open showing the last period chosen anywhere.
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim myPeriodOD As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim myPeriodDO As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' The chosen days are widened to whole days. For example, a start of 2024-03-05
                ' 14:20 becomes 2024-03-05 00:00:00, and an end of 2024-03-07 becomes 2024-03-07
                ' 23:59:59, so the last day is fully included.
                Param_Input_1 = New DateTime(myPeriodOD.Year, myPeriodOD.Month, myPeriodOD.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(myPeriodDO.Year, myPeriodDO.Month, myPeriodDO.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 320
                bw_main = New BackgroundWorker
                bw_main.RunWorkerAsync()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...657689059" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Starts job 321 right away, with no confirmation and no parameters. Whatever Param_Input_1
    ''' and Param_Input_2 hold from an earlier action stays unchanged.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA()
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 321
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...774675667" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
#End Region

#Region " F3.MANAGEMENT "
    ''' <summary>
    ''' Starts job 435 at once, without asking for input or confirmation.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_NABAVNI_NALOZI()
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 435
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22830083" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO()
        Try
            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim var_selectedDay As DateTime = memFrm_Izvj_SelectDay.var_SelectedDay
                ' Only a single midnight date is set here. Param_Input_2 keeps whatever value an
                ' earlier routine left in it.
                Param_Input_1 = New DateTime(var_selectedDay.Year, var_selectedDay.Month, var_selectedDay.Day)
                SetView_PLEASE_WAIT()
                Current_BWindex = 426
                bw_main = New BackgroundWorker
                bw_main.RunWorkerAsync()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...93340084" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim myPeriodOD As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim myPeriodDO As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' Uses the same whole-day widening as the warehouse period analysis before
                ' starting job 427.
                Param_Input_1 = New DateTime(myPeriodOD.Year, myPeriodOD.Month, myPeriodOD.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(myPeriodDO.Year, myPeriodDO.Month, myPeriodDO.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 427
                bw_main = New BackgroundWorker
                bw_main.RunWorkerAsync()
            End If
        Catch ex As Exception
            Throw New Exception("Throw...93340085" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub

#End Region

#Region " F4.SERVIS "
    ''' <summary>
    ''' Opens the automatic system discount dialog. All of the work happens inside that form.
    ''' </summary>
    Public Sub StartOption_SERVIS_AUTO_SISTEMSKI_POPUST()
        Try
            Dim frm As New frm_Service_AutoZadaci_SISTEMSKI_POPUST
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22330084" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' A two-option dialog picks the mode: Yes runs the input (ULAZ) script and No runs the output
    ''' script. Any other result ends the routine. Each mode asks for a second confirmation before
    ''' anything is executed.
    ''' </summary>
    Public Sub StartOption_SERVIS_AUTO_ULAZ_IZLAZ_PDV()
        Try
            Dim frm As New frm_Input_TWO_OPTIONS(str_UC_Admin_MsgBox_Auto_PDV_DESCRIPTION, str_UC_Admin_MsgBox_Auto_PDV_ULAZ, str_UC_Admin_MsgBox_Auto_PDV_IZLAZ)
            frm.ShowDialog()
            Me.Refresh()
            ' Refresh and DoEvents repaint the control after the modal dialog closes. This is
            ' needed because the SQL script that may follow runs on the UI thread and blocks
            ' painting.
            Windows.Forms.Application.DoEvents()
            If frm.DialogResult = Windows.Forms.DialogResult.Yes Then ' ULAZ
                Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Auto_PDV_Ask, Enum_MessageBox.MSG_QUESTION)
                frm_Msg.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()
                If frm_Msg.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim var_sql_script_txt As String = mod_sql_skripte_Get_SKRIPTA_PDV_ULAZ()
                    ' The script runs synchronously against the current database. The "done"
                    ' message is reached only if execution returns without throwing.
                    var_DatabaseObject.DBase_EXECUTE_SQL_SCRIPT(var_sql_script_txt)
                    Dim frm_Msg2 As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Auto_PDV_Done, Enum_MessageBox.MSG_INFO)
                    frm_Msg2.ShowDialog()
                    Me.Refresh()
                    Windows.Forms.Application.DoEvents()
                End If
            ElseIf frm.DialogResult = Windows.Forms.DialogResult.No Then ' VOĐENJE IZLAZN
                Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Auto_PDV_Ask, Enum_MessageBox.MSG_QUESTION)
                frm_Msg.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()
                If frm_Msg.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim var_sql_script_txt As String = mod_sql_skripte_Get_SKRIPTA_PDV_IZLAZ()
                    ' Mirrors the input branch, but fetches and runs the output script.
                    var_DatabaseObject.DBase_EXECUTE_SQL_SCRIPT(var_sql_script_txt)
                    Dim frm_Msg2 As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_Auto_PDV_Done, Enum_MessageBox.MSG_INFO)
                    frm_Msg2.ShowDialog()
                    Me.Refresh()
                    Windows.Forms.Application.DoEvents()
                End If
            Else ' CANCEL
                Exit Sub
            End If

        Catch ex As Exception
            Throw New Exception("Throw...25785884" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces one raw material with another in warehouse documents. A query form picks the
    ''' current and the new item. The current item's all-time quantities for receipts, issues,
    ''' write-offs and inventories are loaded into the replacement object. A main form then shows
    ''' that object, and only its OK triggers the database update.
    ''' </summary>
    Public Sub StartOption_SERVIS_AUTO_ZAMJENA_SIROVINA()
        Try
            Dim frm_Container As New frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Query
            frm_Container.ShowDialog()
            If frm_Container.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim var_clsZamjena As New cls_ser_ZAMJENA_SIROVINE
                var_clsZamjena.Obj_Sirovina_CURRENT = frm_Container.Obj_Sirovina_CURRENT
                var_clsZamjena.Obj_Sirovina_NEW = frm_Container.Obj_Sirovina_NEW
                Dim FromDATE As New DateTime(2000, 1, 1)
                Dim ToDATE As New DateTime(2100, 1, 1)
                ' The range 2000-01-01 to 2100-01-01 covers every document date the program can
                ' hold, so the totals are full-history quantities for the current item.
                Dim sirInfo As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(var_clsZamjena.Obj_Sirovina_CURRENT.ID, FromDATE, ToDATE, ToDATE, Nothing)
                var_clsZamjena.var_kolicina_primke = sirInfo.var_Full_Primke_KOLICINA
                var_clsZamjena.var_kolicina_izdatnice = sirInfo.var_Full_Izdatnice_KOLICINA
                var_clsZamjena.var_kolicina_otpisi = sirInfo.var_Full_Otpis_KOLICINA
                var_clsZamjena.var_kolicina_inventure = sirInfo.var_Full_Inventura_KOLICINA

                Dim frm As New frm_Service_AutoZadaci_ZAMJENA_SIROVINE_Main
                frm.SetData(var_clsZamjena)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The update is applied only after the main form confirms. The success message
                    ' is shown only if the call returns without throwing.
                    var_DatabaseObject.DBase_Skladiste_Set_ZAMJENA_SIROVINE_SKLAD_DOKUMENTI(var_clsZamjena)
                    Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_frm_ZamjenaSirovina_msgInfo_ZamjenaDoneOK, Enum_MessageBox.MSG_INFO)
                    frm_Msg.ShowDialog()
                Else
                    ' This Exit Sub has the same effect as falling through to the end, since
                    ' nothing follows the If block.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Throw...2267856784" + vbNewLine + ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_DNEVNI_POLOG()
        Try
            ' Starts job 422 at once, with no dialog and no parameters.
            SetView_PLEASE_WAIT()
            Current_BWindex = 422
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330081" + vbNewLine + ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub StartOption_SERVIS_LOG()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim myPeriodOD As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim myPeriodDO As DateTime = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' The log period is widened to whole days before job 501 starts.
                Param_Input_1 = New DateTime(myPeriodOD.Year, myPeriodOD.Month, myPeriodOD.Day, 0, 0, 0)
                Param_Input_2 = New DateTime(myPeriodDO.Year, myPeriodDO.Month, myPeriodDO.Day, 23, 59, 59)
                SetView_PLEASE_WAIT()
                Current_BWindex = 501
                bw_main = New BackgroundWorker
                bw_main.RunWorkerAsync()
            End If

        Catch ex As Exception
            Throw New Exception("Throw...812100050" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_KALKULATOR()
        Try
            ' memFrm_Calculator is a long-lived shared instance, so its state carries over between
            ' openings.
            memFrm_Calculator.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22330078" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_KALENDAR()
        Try
            ' memFrm_Calendar is likewise a shared instance that is reused rather than created for
            ' each call.
            memFrm_Calendar.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22330079" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_LICENCA_WORK()
        Try
            Dim frm As New frm_Service_Info_LICENCA_Work
            ' The form is filled from varConfig_LICENCE_WORK, the licence data already loaded in
            ' memory.
            frm.SetData(varConfig_LICENCE_WORK)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22330087" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_LICENCA_MAIN()
        Try
            ' The main licence form is opened in read-only view mode, so this action only displays
            ' varConfig_LICENCE_MAIN.
            Dim frm As New frm_Service_Info_LICENCA_Main(Enum_DialogMode.VIEW_READONLY)
            frm.SetData(varConfig_LICENCE_MAIN)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22333487" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_O_PROGRAMU()
        Try
            Dim frm As New frm_Service_Info_O_PROGRAMU
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22330088" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_UVJETI_KORISTENJA()
        Try
            Dim frm As New frm_Service_Info_UVJETI_KORISTENJA(True)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...22333388" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_ANDROID_SERVER()
        Try
            ' The server form is created once, on first use, and kept in memFrm_BluePOSserver.
            ' Later calls show the same instance, so its state lasts for the life of this control.
            If memFrm_BluePOSserver Is Nothing Then
                memFrm_BluePOSserver = New frm_Service_Pod_And_ANDROID_SERVER_Main(var_parentForm)
            End If
            memFrm_BluePOSserver.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...88220087" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_ANDROID_CLIENTS()
        Try
            Dim var_frm As New frm_Service_Pod_And_ANDROID_CLIENT_List
            ' The client list form is filled from the in-memory varConfig_BLUEPOS_SERVER_USERS
            ' collection.
            var_frm.SetData(varConfig_BLUEPOS_SERVER_USERS)
            var_frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...4653566663" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_ANDROID_POSTAVKE()
        Try
            Dim var_frm As New frm_Service_Pod_And_ANDROID_Settings
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...4656871663" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_ANDROID_PRINTER()
        Try
            ' The system printer list is read from the database on every call, before the form is
            ' initialised with the Android POS printer configuration.
            Dim SysPrinterList As cls_osn__LIST = var_DatabaseObject.DBase_Get_SYS_PRINTERI()
            Dim objFrm As New frm_Service_Pod_And_ANDROID_PRINTER(SysPrinterList)
            objFrm.InitCurrentPrintConfig(varConfig_PRINTER_ANDROID_POS)
            objFrm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...465756663" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_KONOBAR()
        Try
            ' The same rights form class serves both the waiter and the manager settings. Only the
            ' status string passed in the constructor tells them apart.
            Dim var_frm As New frm_Service_Pod_Rada_PRAVA_RADA(str_frmKonobar_Status_KONOBAR)
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22330090" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_VODITELJ()
        Try
            ' The manager status string is passed here, so this instance edits the manager's
            ' rights.
            Dim var_frm As New frm_Service_Pod_Rada_PRAVA_RADA(str_frmKonobar_Status_VODITELJ)
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22339290" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_ADMINISTRATORI()
        Try
            SetView_PLEASE_WAIT()
            Current_BWindex = 504
            bw_main = New BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...4300760668" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_POSTAVKE()
        Try
            ' Fiscalisation settings are protected by the super-admin password. The masked integer
            ' input is compared with the cancel sentinel first. Otherwise its string form is
            ' compared with str_CONFIG_SUPER_ADMIN_Password, and any mismatch shows a timed error
            ' and stops.
            Dim res As Integer = CInt(mod_INPUT.mod_Input_INSERT_INTEGER_WITH_PASSWORD_CHARS(-1, frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD, False))
            If res = mod_INPUT.var_Enum_KEYBOARD_NR_CANCELED Then
                'Bez promjene svega 
                Exit Sub
            Else
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If res.ToString <> mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password Then

                    Dim var_frm As New frm_Pub_MESSAGEBOX_TIMER(frm_SistPos_MsgBox_WRONG_PASSWORD, Enum_MessageBox.MSG_ERROR)
                    var_frm.ShowDialog()
                    Exit Sub

                Else

                    Dim var_frm As New frm_Service_Pod_Fiskal_SETTINGS
                    var_frm.DisplayCurrentConfig()
                    var_frm.ShowDialog()
                    ' After the settings dialog closes, whatever its result, the parent's
                    ' fiscalisation info is redrawn. The count of unfiscalised bills is then
                    ' refreshed, and Set_FISKALIZACIJA2_Active runs last, so each step sees the
                    ' settings as just saved.
                    Me.var_parentForm.DisplayFiskalizacijaInfo()

                    memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()

                    Set_FISKALIZACIJA2_Active()

                End If

            End If

        Catch ex As Exception
            Throw New Exception("Throw...22330090" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_CERTIFIKAT()
        Try
            Dim var_frm As New frm_Service_Pod_Fiskal_CETRIFIKAT
            var_frm.Display_Certifikat_Info()
            var_frm.ShowDialog()

            ' The parent's fiscalisation display is refreshed after the certificate dialog,
            ' whatever its result, because the certificate shown there may have changed.
            Me.var_parentForm.DisplayFiskalizacijaInfo()


        Catch ex As Exception
            Throw New Exception("Throw...25353090" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_CERTIFIKAT_POSLUZITELJSKI()
        Try
            Dim FRm As New frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ
            ' Unlike the other fiscalisation dialogs, closing this one does not refresh the
            ' parent's fiscalisation display.
            FRm.Display_Certifikat_Info()
            FRm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...25656440" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_STATUS()
        Try
            Dim var_frm As New frm_Service_Pod_Fiskal_STATUS
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()
            ' The parent form's fiscalisation info is redrawn after the status dialog closes,
            ' whatever the dialog result.
            Me.var_parentForm.DisplayFiskalizacijaInfo()
        Catch ex As Exception
            Throw New Exception("Throw...2534324390" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_ISPISA()
        Try
            Dim var_frm As New frm_Service_Pod_Ispis_OPCIJE
            ' Each print and layout settings form loads the current configuration through
            ' DisplayCurrentConfig before it is shown modally.
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...23233493" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_IZGLED_RACUNA()
        Try
            Dim var_frm As New frm_Service_Pod_Izgled_RACUN
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22330091" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_IZGLED_PONUDE()
        Try
            Dim var_frm As New frm_Service_Pod_Izgled_PONUDA
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22336591" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_IZGLED_NARUDZBE()
        Try
            Dim var_frm As New frm_Service_Pod_Izgled_NARUDZBA
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22370091" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_IZGLED_KONZUMACIJE()
        Try
            Dim var_frm As New frm_Service_Pod_Izgled_KONZUMACIJA
            var_frm.DisplayCurrentConfig()
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22375591" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_COMPANY_LOGO()
        Try
            Dim var_frm As New frm_Service_Pod_Ispis_LOGO
            ' The logo form is shown without a DisplayCurrentConfig call first.
            var_frm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...345351684" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub StartOption_SERVIS_PODESAVANJE_TISKACI()
        Try
            ' As with the Android printer action, the system printer list comes from the database.
            ' The form is then initialised with the POS receipt printer configuration,
            ' varConfig_PRINTER_POS.
            Dim SysPrinterList As cls_osn__LIST = var_DatabaseObject.DBase_Get_SYS_PRINTERI()
            Dim objFrm As New frm_Service_Pod_Ispis_PRINTER_RACUN_POS(SysPrinterList)
            objFrm.InitCurrentPrintConfig(varConfig_PRINTER_POS)
            objFrm.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...22330093" + vbNewLine + ex.Message, ex.InnerException)
        End Try

    End Sub
#End Region


End Class
