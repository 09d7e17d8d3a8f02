' Runs one long database, file, device or web job on a background worker while a wait dialog is
' shown, then closes the dialog with a result. The caller sets enum_IndexDBAction and the
' ArgumentObj fields before the form loads. Load starts the worker, DoWork picks the job from the
' enum, and each job casts its arguments and leaves its output in ResObj, plus ResObj2 for the
' image library. A job's exception ends up in m_bw_ErrMess, and completion then sets FormCloseOK
' and chooses OK or Abort. Until completion the form refuses to close.
Imports LorviLor
Imports System.Net.Http
Imports System.Net


Public Class frm_Pub_WAIT_BW_MAIN

    '// SECTION WORKERS
    Public enum_IndexDBAction As enum_DB_Wait


    'GET FUNCTIONS
    Public ArgumentObj_1 As Object
    ''' <summary>
    ''' These are untyped job inputs, and each job casts the ones it reads. Every job that takes
    ''' input reads ArgumentObj_1 first. For example, KARTICA_SIROVINE reads an ID from 1 and two
    ''' dates from 2 and 3. A value of the wrong type makes the cast throw inside DoWork, so the
    ''' dialog ends with Abort.
    ''' </summary>
    Public ArgumentObj_2 As Object
    Public ArgumentObj_3 As Object
    Public ArgumentObj_4 As Object
    Public ArgumentObj_5 As Object
    Public ArgumentObj_6 As Object

    ''' <summary>
    ''' Holds the job's output for the caller to read after the dialog returns. Its type depends on
    ''' the job. TEST_DATABASE stores an empty string on success or the connection error text, and
    ''' EXECUTE_SQL_SCRIPT stores 1.
    ''' </summary>
    Public ResObj As Object
    ''' <summary>
    ''' Only LOAD_IMAGE_LIBRARY sets this field; it holds the icon library, while ResObj holds the
    ''' image library.
    ''' </summary>
    Public ResObj2 As Object
    ''' <summary>
    ''' An empty string means success. It is filled from the exception message in DoWork, or from
    ''' the OpenPort error code in TEST_DISPLAY, and RunWorkerCompleted reads it to pick the dialog
    ''' result.
    ''' </summary>
    Public m_bw_ErrMess As String = ""

    ''' <summary>
    ''' This signature is used to marshal status text from the worker thread onto the UI thread
    ''' through BeginInvoke.
    ''' </summary>
    Public Delegate Sub Delegate_DisplaySubText(ByVal inText As String)

    '//
    Private FormCloseOK As Boolean
    ''' <summary>
    ''' SleepMiliSec is the pause applied before every job, set to 200 ms in New. FormCloseOK starts
    ''' as False, so FormClosing cancels each close attempt until RunWorkerCompleted sets it.
    ''' </summary>
    Private SleepMiliSec As Integer


#Region "Forms.Public procedure"

    ''' <summary>
    ''' The fields are set before InitializeComponent. Any failure in setup is only logged, so the
    ''' form can still open with default colours or texts.
    ''' </summary>
    Public Sub New()
        'Form VARIABLES
        FormCloseOK = False
        SleepMiliSec = 200

        'Form initialisation
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' The sub label stays blank until a job posts a status line through
            ' CallDelegate_DisplaySubText.
            lbl_text_sub.Text = ""
            Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200300" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The job starts as soon as the form loads, so no separate start call is needed after
    ''' ShowDialog.
    ''' </summary>
    Private Sub frm_database_wait_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' A new worker is created on each load. Because DoWork and RunWorkerCompleted are
            ' attached with Handles clauses, assigning the field hooks both handlers to this
            ' instance before RunWorkerAsync starts it.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            mod_log_ErrorFileWrite("5435012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Blocks every close, whether from the user or from code, while FormCloseOK is False. This
    ''' keeps the dialog up for as long as the worker is running.
    ''' </summary>
    Private Sub frm_database_wait_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            '
            If FormCloseOK = True Then Exit Sub
            e.Cancel = True
            '
        Catch ex As Exception
            mod_log_ErrorFileWrite("16456782" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The window title and the main label share the same text constant.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmSDBwait_LblMain
            lbl_main.Text = frmSDBwait_LblMain
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The form and both labels take their colours from the shared skin object.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '
            Me.BackColor = ObjSkin_FORMS.Print_POS_BackColor
            '
            lbl_main.ForeColor = ObjSkin_FORMS.Print_POS_ForeColor
            lbl_text_sub.ForeColor = ObjSkin_FORMS.Print_POS_ForeColor
            '
        Catch ex As Exception
            mod_log_ErrorFileWrite("1264600305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the worker thread. BeginInvoke queues the label update on the UI thread and
    ''' returns at once, so the job is not held up waiting for the repaint.
    ''' </summary>
    Public Sub CallDelegate_DisplaySubText(ByVal inText As String)
        Try
            Me.BeginInvoke(New Delegate_DisplaySubText(AddressOf EventHandler_DisplaySubText), New Object() {inText})
        Catch ex As Exception
            mod_log_ErrorFileWrite("44390004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through the delegate, which is the only place where lbl_text_sub is
    ''' written during a job.
    ''' </summary>
    Public Sub EventHandler_DisplaySubText(ByVal inText As String)
        Try
            '
            lbl_text_sub.Text = inText
            '
        Catch ex As Exception
            '
            mod_log_ErrorFileWrite("44390005" & vbNewLine & ex.ToString)
            '
        End Try
    End Sub
#End Region '/ UI Procedure

#Region "Background worker procedures"
    ''' <summary>
    ''' Runs on a thread-pool thread and waits SleepMiliSec (200 ms) before dispatching on
    ''' enum_IndexDBAction. Every exception is caught here, so e.Error in RunWorkerCompleted stays
    ''' Nothing. Failure is signalled only through m_bw_ErrMess.
    ''' </summary>
    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        'Here is to write what we are doing
        Try
            System.Threading.Thread.Sleep(SleepMiliSec)

            Select Case enum_IndexDBAction
                Case enum_DB_Wait.BRISI_ACTIVITY_LOG
                    bw_main_Subwork_BRISI_ACTIVITY_LOG()
                Case enum_DB_Wait.AUTO_IZMJENA_PDV_ARTIKLI
                    bw_main_Subwork_AUTO_IZMJENA_PDV_ARTIKLI()
                Case enum_DB_Wait.AUTO_IZMJENA_PNP_ARTIKLI
                    bw_main_Subwork_AUTO_IZMJENA_PNP_ARTIKLI()
                Case enum_DB_Wait.UPIS_PRIMKE
                    Call bw_main_Subwork_UPIS_PRIMKE()
                    'INDEXING
                Case enum_DB_Wait.REINDEX_DB
                    ' Reindexing returns nothing here, so ResObj keeps whatever it held before.
                    var_DatabaseObject.DBase_DATABASE_REINDEX()
                Case enum_DB_Wait.TEST_DATABASE
                    bw_main_Subwork_TEST_DATABASE()
                'DOSTUPNOST SIROVINA
                Case enum_DB_Wait.PROVJERA_DOSTUPNOSTI_SIROVINA
                    Call bw_main_Subwork_PROVJERA_DOSTUPNOSTI_SIROVINA()

                    'IZDATNICA KALKULACIJA 
                Case enum_DB_Wait.EXPORT_IZDATNICA_TO_PRIMKA
                    Call bw_main_Subwork_EXPORT_IZDATNICA_TO_PRIMKA()

                    'KARTICE SIROVINA
                Case enum_DB_Wait.KARTICA_SIROVINE
                    Call bw_main_Subwork_KARTICA_SIROVINE()

                Case enum_DB_Wait.KARTICA_SIROVINE_2
                    Call bw_main_Subwork_KARTICA_SIROVINE_2()

                    'REGISTRACIJA TVRTKE
                Case enum_DB_Wait.REGISTRACIJA
                    Call bw_main_Subwork_R_E_G_I_S_T_R_A_C_I_J_A()
                Case enum_DB_Wait.LISTA_PRIMKI
                    Call bw_main_Subwork_LISTA_PRIMKI()

                    '// WEB SERVICE INFORMACIJE
                Case enum_DB_Wait.WEB_VERZIJA_INFO
                    bw_main_Subwork_WEB_VERZIJA_INFO()

                    '//TEST DISPLAY KUPAC
                Case enum_DB_Wait.TEST_DISPLAY
                    bw_main_Subwork_TEST_DISPLAY()

                Case enum_DB_Wait.TEST_QR_KOD_WEB_CJENIK
                    bw_main_Subwork_TEST_QR_KOD_WEB_CJENIK()

                Case enum_DB_Wait.UPLOAD_QR_KOD_WEB_CJENIK
                    bw_main_Subwork_UPLOAD_QR_KOD_WEB_CJENIK()

                Case enum_DB_Wait.AUTO_IZMJENA_PDV_SIROVINE
                    bw_main_Subwork_AUTO_IZMJENA_PDV_SIROVINE()
                    '// 1.(EXPORT XML ARTIKLI)
                Case enum_DB_Wait.EXPORT_XML_ARTIKLI
                    Call bw_main_Subwork_EXPORT_XML_Artikli()
                Case enum_DB_Wait.EXPORT_XML_RACUNI
                    Call bw_main_Subwork_EXPORT_XML_Racuni()

                    '// LOADING IMAGES LIBRARY
                Case enum_DB_Wait.LOAD_IMAGE_LIBRARY
                    bw_main_Subwork_LOAD_IMAGE_LIBRARY()

                    '// KONZUMACIJA - GET IZDATNICA
                Case enum_DB_Wait.GET_IZDATNICA_FROM_KONZUMACIJA
                    bw_main_Subwork_GET_IZDATNICA_FROM_KONZUMACIJA()
                Case enum_DB_Wait.GET_IZDATNICA_FROM_KONZUMACIJA_LIST
                    bw_main_Subwork_GET_IZDATNICA_FROM_KONZUMACIJA_LIST()
                Case enum_DB_Wait.EXECUTE_SQL_SCRIPT
                    bw_main_Subwork_EXECUTE_SQL_SCRIPT()
            End Select


        Catch ex As Exception
            ' Only the message text is kept. Unlike the other handlers in this form, this one
            ' writes nothing to the error log file.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. FormCloseOK is set first because assigning DialogResult closes a
    ''' modal form, and that raises FormClosing. With the flag still False, that handler would
    ''' cancel the close and the dialog would stay open.
    ''' </summary>
    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            '
            FormCloseOK = True
            ' An empty message gives OK, and any text gives Abort, even when the job had already
            ' written a partial ResObj.
            If m_bw_ErrMess = "" Then
                Me.DialogResult = DialogResult.OK
                '
            Else
                '
                Me.DialogResult = DialogResult.Abort
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("10004563323" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both arguments go through CDate, so they may be Date values or date strings. ResObj receives
    ''' the database method's return value for deleting the activity log within that period.
    ''' </summary>
    Public Sub bw_main_Subwork_BRISI_ACTIVITY_LOG()
        Dim varDateTimeStart As Date
        Dim varDateTimeEnd As Date

        varDateTimeStart = CDate(ArgumentObj_1)
        varDateTimeEnd = CDate(ArgumentObj_2)

        ResObj = var_DatabaseObject.DBase_Servis_Delete_ACTIVITY_LOG_Period(varDateTimeStart, varDateTimeEnd)
    End Sub

    ''' <summary>
    ''' Moves ARTIKLI from the old PDV group ID in ArgumentObj_1 to the new one in ArgumentObj_2.
    ''' Only when the licence user type is BLAGAJNA does it then call
    ''' modKonobar_INIT_ALL_WORKING_TABLES.
    ''' </summary>
    Public Sub bw_main_Subwork_AUTO_IZMJENA_PDV_ARTIKLI()
        Dim varStaraPDV_ID As Integer
        Dim varNovaPDV_ID As Integer

        varStaraPDV_ID = CInt(ArgumentObj_1)
        varNovaPDV_ID = CInt(ArgumentObj_2)

        var_DatabaseObject.DBase_Update_ARTIKLI_PDV_GRUPA(varStaraPDV_ID, varNovaPDV_ID)

        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Call modKonobar_INIT_ALL_WORKING_TABLES()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the PDV job, but for the PNP group, including the BLAGAJNA-only call to
    ''' modKonobar_INIT_ALL_WORKING_TABLES.
    ''' </summary>
    Public Sub bw_main_Subwork_AUTO_IZMJENA_PNP_ARTIKLI()
        Dim varStaraPNP_ID As Integer
        Dim varNovaPNP_ID As Integer

        varStaraPNP_ID = CInt(ArgumentObj_1)
        varNovaPNP_ID = CInt(ArgumentObj_2)

        var_DatabaseObject.DBase_Update_ARTIKLI_PNP_GRUPA(varStaraPNP_ID, varNovaPNP_ID)


        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Call modKonobar_INIT_ALL_WORKING_TABLES()
        End If

    End Sub

    ''' <summary>
    ''' Takes no arguments; ResObj receives the PRIMKA init object from the shared database object.
    ''' </summary>
    Public Sub bw_main_Subwork_UPIS_PRIMKE()
        ResObj = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_INIT()
    End Sub


    ''' <summary>
    ''' Tests a database from settings passed in ArgumentObj_1, using its own API object rather than
    ''' var_DatabaseObject. For host db1, name pos, user u and password p, the string is
    ''' "server=db1;database=pos;uid=u;pwd=p;timeout=10;".
    ''' </summary>
    Public Sub bw_main_Subwork_TEST_DATABASE()
        Dim varSettingsDbase As cls_settings_dbase
        Dim varCompleteConnectionString As String

        varSettingsDbase = CType(ArgumentObj_1, cls_settings_dbase)
        '//

        varCompleteConnectionString = ""
        varCompleteConnectionString += "server="
        varCompleteConnectionString += varSettingsDbase.DBase_HOST
        varCompleteConnectionString += ";database="
        varCompleteConnectionString += varSettingsDbase.DBase_DBASE_NAME
        varCompleteConnectionString += ";uid="
        varCompleteConnectionString += varSettingsDbase.DBase_USER
        varCompleteConnectionString += ";pwd="
        varCompleteConnectionString += varSettingsDbase.DBase_PASSWORD
        varCompleteConnectionString += ";timeout="
        varCompleteConnectionString += "10" '10 seconds because of beta testing
        varCompleteConnectionString += ";"

        Dim varTestDbaseObject As cls_db_DATABASE_API
        varTestDbaseObject = New cls_db_DATABASE_API(varCompleteConnectionString)

        ' Only opening and closing sit in this Try. A connection failure therefore goes into
        ' ResObj, and the dialog still returns OK, so callers must check ResObj for the result. A
        ' bad cast of ArgumentObj_1 throws earlier and ends with Abort.
        Try
            'TEST IF HOST AND SOCKET (PORT) IS OK
            varTestDbaseObject.OpenConnection()

            varTestDbaseObject.CloseConnection()
            ' An empty string is the success marker that callers compare against.
            ResObj = ""

        Catch ex As Exception
            '//
            ResObj = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' The report object is built from the DataTable in ArgumentObj_1 and returned as is.
    ''' </summary>
    Public Sub bw_main_Subwork_PROVJERA_DOSTUPNOSTI_SIROVINA()
        Dim varDataTable_Info As DataTable
        Dim varReport_Dostupnost_Info As cls_sklad_REPORT_Dostupnost_Info

        '//
        varDataTable_Info = CType(ArgumentObj_1, DataTable)
        varReport_Dostupnost_Info = New cls_sklad_REPORT_Dostupnost_Info(varDataTable_Info)

        ResObj = varReport_Dostupnost_Info
    End Sub

    ''' <summary>
    ''' Opens a second database through the export object's DbObj_External. It loads the SIROVINE
    ''' list and the PDV groups from there and assigns both to the object before Fill_RESULT runs.
    ''' ResObj then receives the same object that came in.
    ''' </summary>
    Public Sub bw_main_Subwork_EXPORT_IZDATNICA_TO_PRIMKA()
        Dim varExportObj As cls_sklad_IZDAT_PRIMKA_Export
        Dim varDbase_External As cls_db_DATABASE
        Dim varSirovinaList As cls_osn_SIROVINA_List

        varExportObj = CType(ArgumentObj_1, cls_sklad_IZDAT_PRIMKA_Export)

        varDbase_External = New cls_db_DATABASE(varExportObj.DbObj_External)

        varSirovinaList = New cls_osn_SIROVINA_List
        ' A new empty list is passed in as the query and replaced by the filled list that is
        ' returned.
        varSirovinaList = varDbase_External.DBase_Get_SIROVINE_LISTA(varSirovinaList)


        '// DATA SOURCES
        varExportObj.Sirovine_External_LIST = varSirovinaList
        varExportObj.PDV_Grupe_External_DataTable = varDbase_External.DBase_Get_PDV_GRUPA

        '// Fill result
        varExportObj.Fill_RESULT()

        ResObj = varExportObj
    End Sub


    ''' <summary>
    ''' Reads the ID and the two dates from ArgumentObj_1 to 3. The end date is passed twice to
    ''' DBase_Skladiste_Get_SIROVINA_INFO.
    ''' </summary>
    Public Sub bw_main_Subwork_KARTICA_SIROVINE()
        Dim varSirovina_ID As Integer
        Dim varDatumOD As Date
        Dim varDatumDO As Date
        Dim varCardObj As cls_sklad_REPORT_Sirovina_Info_Full

        varSirovina_ID = CInt(ArgumentObj_1)
        varDatumOD = CDate(ArgumentObj_2)
        varDatumDO = CDate(ArgumentObj_3)

        '//
        varCardObj = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(varSirovina_ID, varDatumOD, varDatumDO, varDatumDO, Nothing)
        '//
        ResObj = varCardObj
    End Sub

    ''' <summary>
    ''' Same inputs as KARTICA_SIROVINE, but it calls the INFO2 variant with the end date repeated
    ''' and two extra -1 arguments. The result is a different card type.
    ''' </summary>
    Public Sub bw_main_Subwork_KARTICA_SIROVINE_2()
        Dim varSirovina_ID As Integer
        Dim varDatumOD As Date
        Dim varDatumDO As Date
        Dim varCardObj As cls_custom_Jallero_SIROVINA_INFO
        '//
        varSirovina_ID = CInt(ArgumentObj_1)
        varDatumOD = CDate(ArgumentObj_2)
        varDatumDO = CDate(ArgumentObj_3)

        '//
        varCardObj = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO2(varSirovina_ID, varDatumOD, varDatumDO, varDatumDO, Nothing, -1, -1)
        '//
        ResObj = varCardObj
    End Sub

    ''' <summary>
    ''' Sends the licence settings from ArgumentObj_1 through mod_master_Get_Server_Response_LICENCA
    ''' and returns the response in ResObj.
    ''' </summary>
    Public Sub bw_main_Subwork_R_E_G_I_S_T_R_A_C_I_J_A()
        Dim VarLicenseObj As cls_settings_licence

        VarLicenseObj = CType(ArgumentObj_1, cls_settings_licence)

        ResObj = mod_master_Get_Server_Response_LICENCA(VarLicenseObj)

    End Sub

    ''' <summary>
    ''' The query object from ArgumentObj_1 goes straight to the database, and ResObj receives the
    ''' resulting PRIMKA list.
    ''' </summary>
    Public Sub bw_main_Subwork_LISTA_PRIMKI()
        Dim varQueryObj As cls_sklad_PRIMKA_MAIN_Query
        Dim varResObj As cls_sklad_PRIMKA_MAIN_List
        varQueryObj = CType(ArgumentObj_1, cls_sklad_PRIMKA_MAIN_Query)


        varResObj = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(varQueryObj)


        '//
        ResObj = varResObj
    End Sub

    ''' <summary>
    ''' Downloads a text file with WebClient from an address built by mod_service_Get_WEB_ADDRESS. A
    ''' network or HTTP error throws into DoWork and ends the dialog with Abort.
    ''' </summary>
    Public Sub bw_main_Subwork_WEB_VERZIJA_INFO()
        '
        Dim WebClient As New System.Net.WebClient
        Dim VarTextOpis As String
        '
        VarTextOpis = WebClient.DownloadString(mod_service_Get_WEB_ADDRESS(str_Version_WebPath_DESCRIPTION_TXT, str_UPDATE_SETTING_WEB_ADDRESS))
        '

        'RETURN
        ResObj = VarTextOpis
        '

    End Sub

    ''' <summary>
    ''' Opens the display from the settings in ArgumentObj_1 and shows six patterns, each followed
    ''' by a status line on the form. The holds are 3, 3, 3, 1, 3 and 3 seconds, so the test takes
    ''' about 16 s plus the initial 200 ms. It finishes by clearing the display and closing the
    ''' port.
    ''' </summary>
    Public Sub bw_main_Subwork_TEST_DISPLAY()
        Dim varDisplaySettings_Kupac As cls_settings_display_kupac
        Dim varDisplay_Kupac As cls_ser_DISPLAY_KUPAC
        Dim varErrorCode As String
        Dim varText_LINE1 As String
        Dim varText_LINE2 As String


        '=====================================================================
        '// varDisplaySettings_KUpac object
        varDisplaySettings_Kupac = CType(ArgumentObj_1, cls_settings_display_kupac)
        '// varDisplay_Kupac
        varDisplay_Kupac = New cls_ser_DISPLAY_KUPAC(varDisplaySettings_Kupac)

        '================================================================

        'OPEN PORT
        varErrorCode = varDisplay_Kupac.OpenPort()
        ' A non-empty code from OpenPort becomes the error message, and the job returns before any
        ' text is sent, so the dialog ends with Abort.
        If varErrorCode <> "" Then
            Me.m_bw_ErrMess = varErrorCode
            Exit Sub
        End If

        ' up down message
        varText_LINE1 = str_TestDisplay_LINE_1_FULL
        varText_LINE2 = str_TestDisplay_LINE_2_FULL
        With varDisplay_Kupac
            .DISPLAY_TEXT_UPDOWN(varText_LINE1, varText_LINE2)
        End With
        '//
        CallDelegate_DisplaySubText(str_TestDisplay_SubText_UPDOWN)
        ' Holds each pattern for 3 s on the display while the matching description is shown on the
        ' form.
        System.Threading.Thread.Sleep(3000)
        ''........................

        ' up down message 2 parts
        varText_LINE1 = str_TestDisplay_LINE_1_FULL
        With varDisplay_Kupac
            .DISPLAY_TEXT_UPDOWN2(varText_LINE1, str_TestDisplay_LINE_2_LEFT, str_TestDisplay_LINE_2_RIGHT)
        End With
        '//
        CallDelegate_DisplaySubText(str_TestDisplay_SubText_UPDOWN2)
        System.Threading.Thread.Sleep(3000)
        ''........................

        ' up 2 down message
        With varDisplay_Kupac
            .DISPLAY_TEXT_UP2DOWN(str_TestDisplay_LINE_1_LEFT, str_TestDisplay_LINE_1_RIGHT, str_TestDisplay_LINE_2_FULL)
        End With
        '//
        CallDelegate_DisplaySubText(str_TestDisplay_SubText_UP2DOWN)
        System.Threading.Thread.Sleep(3000)
        '' ...................................

        ' up 2 down message 2 parts
        With varDisplay_Kupac
            .DISPLAY_TEXT_UP2DOWN2(str_TestDisplay_LINE_1_LEFT, str_TestDisplay_LINE_1_RIGHT, str_TestDisplay_LINE_2_LEFT, str_TestDisplay_LINE_2_RIGHT)
        End With
        '//
        CallDelegate_DisplaySubText(str_TestDisplay_SubText_UP2DOWN2)
        ' This pattern is held for only 1 s, unlike the 3 s used for the others.
        System.Threading.Thread.Sleep(1000)
        '' .................................

        ' BLINK ON
        With varDisplay_Kupac
            .DISPLAY_BLINK_START()
        End With
        '//
        CallDelegate_DisplaySubText(str_TestDisplay_SubText_BLINK_START)
        System.Threading.Thread.Sleep(3000)
        '' .................................

        ' BLINK OFF
        With varDisplay_Kupac
            .DISPLAY_BLINK_STOP()
        End With
        '//
        CallDelegate_DisplaySubText(str_TestDisplay_SubText_BLINK_STOP)
        System.Threading.Thread.Sleep(3000)
        '' .................................


        '//
        varDisplay_Kupac.DISPLAY_CLEARALL()
        'CLOSE COMPORT
        varDisplay_Kupac.ClosePort()
        '================================================================

    End Sub

    ''' <summary>
    ''' Takes no arguments: the licence ID and the password come from the global config objects.
    ''' ResObj receives the raw reply string from the test call.
    ''' </summary>
    Public Sub bw_main_Subwork_TEST_QR_KOD_WEB_CJENIK()
        'IDENT.LOZINKA
        Dim varIDLicence As Integer
        Dim varLozinka As String

        Dim varResult As String


        varIDLicence = varConfig_LICENCE_WORK.v_ID
        varLozinka = varConfig_EXT_SUSTAVI_QR_KOD_CJENIK.v_Lozinka

        '//
        varResult = mod_master_qrcode_cjenik_MASTER_Get_Query_Result_WebService_TEST_USER(varIDLicence, varLozinka)


        '–––––––––––––––––––––––––––––––––––––––––––––––
        'Return
        '–––––––––––––––––––––––––––––––––––––––––––––––
        ResObj = varResult
    End Sub

    ''' <summary>
    ''' The CJENIK upload object comes from ArgumentObj_1, while the licence ID and password come
    ''' from the global config. ResObj receives the service's reply string.
    ''' </summary>
    Public Sub bw_main_Subwork_UPLOAD_QR_KOD_WEB_CJENIK()
        Dim varRESTObjCjenikUpload As cls_rest_QRCODE_CJENIK

        ' RESULT STRING
        Dim varResultString As String

        'Get values
        varRESTObjCjenikUpload = CType(ArgumentObj_1, cls_rest_QRCODE_CJENIK)
        varResultString = mod_master_qrcode_cjenik_MASTER_Get_Query_Result_WebService_UPDATE_CJENIK(varConfig_LICENCE_WORK.v_ID, varConfig_EXT_SUSTAVI_QR_KOD_CJENIK.v_Lozinka, varRESTObjCjenikUpload)


        '–––––––––––––––––––––––––––––––––––––––––––––––
        'Return
        '–––––––––––––––––––––––––––––––––––––––––––––––
        ResObj = varResultString

    End Sub

    ''' <summary>
    ''' Same ID swap as the ARTIKLI PDV job, but for SIROVINE. It makes no BLAGAJNA check and does
    ''' not call modKonobar_INIT_ALL_WORKING_TABLES.
    ''' </summary>
    Public Sub bw_main_Subwork_AUTO_IZMJENA_PDV_SIROVINE()
        Dim varStaraPDV_ID As Integer
        Dim varNovaPDV_ID As Integer

        varStaraPDV_ID = CInt(ArgumentObj_1)
        varNovaPDV_ID = CInt(ArgumentObj_2)

        'Proces
        var_DatabaseObject.DBase_Update_SIROVINE_PDV_GRUPA(varStaraPDV_ID, varNovaPDV_ID)
    End Sub

    ''' <summary>
    ''' Opens a database from var_Config_DBASE and loads only rows with Query_IS_ACTIVE set to 1.
    ''' The export object keeps both the DataTable and the XML built from it.
    ''' </summary>
    Public Sub bw_main_Subwork_EXPORT_XML_Artikli()
        Dim varDbase_External As cls_db_DATABASE
        '//
        Dim varExportObj_ARTIKLI As cls_ext_export_artikli
        ' SOURCE
        Dim varArtikliList As cls_osn_ARTIKAL_List
        Dim varDTable_Artikli As DataTable

        '// SET DBASE 
        varDbase_External = New cls_db_DATABASE(var_Config_DBASE)

        varExportObj_ARTIKLI = New cls_ext_export_artikli

        varArtikliList = New cls_osn_ARTIKAL_List
        varArtikliList.Query_IS_ACTIVE = 1

        varArtikliList = varDbase_External.DBase_Get_ARTIKLI_LISTA(varArtikliList)
        varDTable_Artikli = varArtikliList.Lista_DTable


        '// Write var_ExportObj.var_ArtikliList_XML
        varExportObj_ARTIKLI.var_DTable_Artikli = varDTable_Artikli
        varExportObj_ARTIKLI.var_XML_Artikli = Create_XML_ARTIKLI(varExportObj_ARTIKLI.var_DTable_Artikli)

        '// RETURN varExportObj_ARTIKLI
        ResObj = varExportObj_ARTIKLI
        '//

    End Sub
    ''' <summary>
    ''' Loads detailed RACUNI headers between the dates in ArgumentObj_1 and 2. The export object
    ''' keeps both the list and the XML built from it.
    ''' </summary>
    Public Sub bw_main_Subwork_EXPORT_XML_Racuni()
        Dim varDatumOD As Date
        Dim varDatumDO As Date

        Dim varDbase_External As cls_db_DATABASE
        Dim varListRacuni As cls_preg_Racuni_DETALJNA_List
        '//
        Dim varExportRacuni As cls_ext_export_racuni

        '// varDatumOD
        varDatumOD = CDate(ArgumentObj_1)
        '// varDatumDO
        varDatumDO = CDate(ArgumentObj_2)

        '// SOURCE
        varDbase_External = New cls_db_DATABASE(var_Config_DBASE)
        varListRacuni = varDbase_External.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO(varDatumOD, varDatumDO)

        'varExportRacuni
        varExportRacuni = New cls_ext_export_racuni
        'Set Racuni LISTA
        varExportRacuni.var_RacuniObj = varListRacuni
        '// Write var_ExportObj.var_Racuni_XML
        varExportRacuni.var_Racuni_XML = Create_XML_RACUNI(varListRacuni)

        '// RETURN varExportRacuni
        ResObj = varExportRacuni
        '//

    End Sub

    '//
    Public Sub bw_main_Subwork_LOAD_IMAGE_LIBRARY()
        '======================================================================


        '// STEP 1 (IF IMAGES FOLDER EXIST DELETE FOLDER BEFORE UPDATE LIBRARY!)
        If modFile_DirectoryExist(PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH) = True Then
            ' Passing True deletes the folder's contents as well. Without it, Directory.Delete
            ' throws on a non-empty folder, and the job would end with Abort.
            System.IO.Directory.Delete(PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH, True)
        End If

        '// STEP 2 (CREATE IMAGES HOME DIRECTORY)
        modFile_DirectoryCreate(PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH)

        '//STEP 3 (DECOMPRESS ZIP FILE)
        mod_public_DotNetZIP_DECOMPRESS_ZIP_FILE(PubVar_ImagesLibrary_ZIP_FULL_PATH, PubVar_ImagesLibrary_EXTRACT_FOLDER_HOME_FULL_PATH)

        '// STEP 4 (LOAD IMAGES INTO IMAGE LISTS)
        Dim varIMAGES_LIBRARY As cls_rest_IMAGES_LIBRARY
        ' Images and icons come from separate subfolders of the extracted tree, each filtered by
        ' its own extension.
        varIMAGES_LIBRARY = New cls_rest_IMAGES_LIBRARY(PubVar_ImagesLibrary_EXTRACT_FOLDER_IMAGES_FULL_PATH, PubVar_ImageLibrary_Extension_IMAGE)
        Dim varICON_LIBRARY As cls_rest_IMAGES_LIBRARY
        varICON_LIBRARY = New cls_rest_IMAGES_LIBRARY(PubVar_ImagesLibrary_EXTRACT_FOLDER_ICONS_FULL_PATH, PubVar_ImageLibrary_Extension_ICON)

        '// RETURN VALUES
        ResObj = varIMAGES_LIBRARY
        ResObj2 = varICON_LIBRARY


        '////////////////////////////////////////////////////////////////////////
    End Sub
    '//
    Public Sub bw_main_Subwork_GET_IZDATNICA_FROM_KONZUMACIJA()
        '// VARS
        Dim varKONZUMACIJA_Item As cls_man_KONZUMACIJA_Item
        ' Builds an IZDATNICA from the consumption item in ArgumentObj_1 and takes only its Broj
        ' from a freshly fetched init IZDATNICA.
        Dim varIZDATNICA_Konzumacija As cls_sklad_IZDATNICA_Item
        Dim varIZDATNICA_Init As cls_sklad_IZDATNICA_Item

        'Get values
        varKONZUMACIJA_Item = CType(ArgumentObj_1, cls_man_KONZUMACIJA_Item)

        '// FILL IZADTNICA OBJECT
        varIZDATNICA_Konzumacija = mod_object_to_object_Get_IZDATNICA_From_KONZUMACIJA(varKONZUMACIJA_Item)

        '// GET Broj from INIT OBJECT
        varIZDATNICA_Init = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_INIT()

        'Set Broj 
        varIZDATNICA_Konzumacija.Broj = varIZDATNICA_Init.Broj

        ResObj = varIZDATNICA_Konzumacija
        '//
    End Sub
    '//
    Public Sub bw_main_Subwork_GET_IZDATNICA_FROM_KONZUMACIJA_LIST()
        '// VARS
        Dim varKONZUMACIJA_LIST As cls_man_KONZUMACIJA_List
        ' Converts each listed consumption into an IZDATNICA, merges them into one, and writes a
        ' Napomena built from the list's query filter.
        Dim varKONZUMACIJA_Item As cls_man_KONZUMACIJA_Item
        Dim varIZDATNICA_List_FromKonzumacije As List(Of cls_sklad_IZDATNICA_Item)
        Dim varIZDATNICA_Konzumacije As cls_sklad_IZDATNICA_Item
        Dim varIZDATNICA_Item_From_KONZUMACIJA As cls_sklad_IZDATNICA_Item
        Dim varID_Konzumacija As Integer
        Dim varNapomena As String
        'Get values
        varKONZUMACIJA_LIST = CType(ArgumentObj_1, cls_man_KONZUMACIJA_List)


        '// varIZDATNICA_List_FromKonzumacije
        varIZDATNICA_List_FromKonzumacije = New List(Of cls_sklad_IZDATNICA_Item)
        ' Each row supplies only its kzz_id_pk. The full consumption record is then read again
        ' from the database before conversion, so a large view means one query per row.
        For Each varDRV As DataRowView In varKONZUMACIJA_LIST.Konzumacije_DView
            ' The raw column value goes through mod_convert_data_DB_To_APP_Get_INTEGER before
            ' CInt.
            varID_Konzumacija = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(varDRV("kzz_id_pk")))
            varKONZUMACIJA_Item = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_BY_ID(varID_Konzumacija)

            '// FILL IZADTNICA OBJECT
            varIZDATNICA_Item_From_KONZUMACIJA = mod_object_to_object_Get_IZDATNICA_From_KONZUMACIJA(varKONZUMACIJA_Item)
            varIZDATNICA_List_FromKonzumacije.Add(varIZDATNICA_Item_From_KONZUMACIJA)
        Next

        '// varIZDATNICA_Konzumacije
        varIZDATNICA_Konzumacije = mod_object_to_object_Get_IZDATNICA_From_IZDATNICE_LIST(varIZDATNICA_List_FromKonzumacije)

        '// Napomena
        varNapomena = "Konzumacije"
        ' The note is "Konzumacije", two spaces, then the start and end dates as dd.MM.yyyy joined
        ' by "-". That is 11 + 2 + 10 + 1 + 10 = 34 characters. Each non-empty name or filter adds
        ' two spaces plus its text, and the result is cut to 50 characters, which leaves 16 for
        ' those additions.
        varNapomena = varNapomena & "  " & varKONZUMACIJA_LIST.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & varKONZUMACIJA_LIST.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")
        If varKONZUMACIJA_LIST.QueryObj.var_UseTvrtka_Name <> "" Then varNapomena = varNapomena & "  " & varKONZUMACIJA_LIST.QueryObj.var_UseTvrtka_Name
        If varKONZUMACIJA_LIST.QueryObj.var_UseNarucitelj_Name <> "" Then varNapomena = varNapomena & "  " & varKONZUMACIJA_LIST.QueryObj.var_UseNarucitelj_Name
        If varKONZUMACIJA_LIST.QueryObj.var_UseStol_Name <> "" Then varNapomena = varNapomena & "  " & varKONZUMACIJA_LIST.QueryObj.var_UseStol_Name
        If varKONZUMACIJA_LIST.QueryObj.var_Filter_Description <> "" Then varNapomena = varNapomena & "  " & varKONZUMACIJA_LIST.QueryObj.var_Filter_Description
        '//
        If varNapomena.Length > 50 Then varNapomena = varNapomena.Substring(0, 50)
        varIZDATNICA_Konzumacije.Napomena = varNapomena


        ResObj = varIZDATNICA_Konzumacije
        '//
    End Sub
    '//
    Public Sub bw_main_Subwork_EXECUTE_SQL_SCRIPT()
        Dim varSQL As String

        'Get values
        varSQL = CType(ArgumentObj_1, String)

        '// DBASE PROCEDURE
        var_DatabaseObject.DBase_EXECUTE_SQL_SCRIPT(varSQL)
        ' There is no query result, so 1 marks completion. SQL errors throw into DoWork and give
        ' Abort.
        ResObj = 1
        '//
    End Sub
    '//
#End Region 'Backroundworker

End Class
