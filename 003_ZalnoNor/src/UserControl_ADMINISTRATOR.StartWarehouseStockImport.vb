' Gathers user input for warehouse reports, stock import, external receipts and invoice
' management, then hands most of the work to a background worker. Most StartOption methods follow
' the same order. They show one or more modal dialogs and return silently if any dialog is not
' confirmed with OK. They store the choices in the shared Param_Input_1..3 fields, switch to the
' wait view, set Current_BWindex to a job number and start a new bw_main. The parameters and the
' index are shared fields, so they must be written before RunWorkerAsync, and a later start
' overwrites them. The UVOZ PRIMKI option instead fills shared public variables and opens its own
' modal form, and every method wraps failures in a new exception with a fixed tag.
Imports LorviLor


Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "MEMBER VARIABLES"

#End Region

#Region "INIT"

#End Region

#Region "FUNCTIONS PRIVATE"

#End Region

#Region "FUNCTIONS PUBLIC"

    ''' <summary>
    ''' Shows two dialogs: the user picks a day, then a time of day. The time dialog starts at the
    ''' current hour and minute. Cancelling either dialog returns before any parameter or job number
    ''' is written.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST()
        Try

            'GET START-END TIME
            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult <> DialogResult.OK Then Return
            Dim PickedDate As Date = memFrm_Izvj_SelectDay.var_SelectedDay

            Dim frm_Query_Time As New frm_Pub_SELECT_TIME
            ' The picked day goes to the time dialog as dd.MM.yyyy text for display only. The date
            ' used for the parameter comes from PickedDate, not from that text.
            frm_Query_Time.SetData(str_frmQueryTime_STANJE_SKLADISTA, str_frmQueryTime_SELECTED_DATE, PickedDate.ToString("dd.MM.yyyy"), _
                                   Now.Hour, Now.Minute)
            frm_Query_Time.ShowDialog()
            If frm_Query_Time.DialogResult <> DialogResult.OK Then Return

            'PREPARE PARAMS
            Param_Input_1 = New Date(2000, 1, 1, 0, 0, 0)
            ' The range starts at a fixed moment in the year 2000 and ends at the chosen moment
            ' with seconds zeroed. For example, day D with hour 14 and minute 30 gives D 14:30:00.
            Param_Input_2 = New Date(PickedDate.Year, PickedDate.Month, PickedDate.Day, _
                                      frm_Query_Time.var_Selected_HOUR, frm_Query_Time.var_Selected_MINUTE, 0)
            'END OF GET 

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            ' The job number is set just before a fresh worker is created and started, so that run
            ' sees this index together with the parameters written above.
            Current_BWindex = 301
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            ' The new exception gets a fixed tag and the original message. The inner exception
            ' passed on is the caught exception's own InnerException, so when that is Nothing the
            ' new exception carries none.
            Throw New Exception("Throw...22330272" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' No dialogs here: the range runs from the same fixed year-2000 start up to the present
    ''' second.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO()
        Try
            'PREPARE PARAMS
            Param_Input_1 = New Date(2000, 1, 1, 0, 0, 0)
            ' Now is read once, so the date and time parts all come from one instant. Reading Now
            ' separately for each part could mix values across a midnight rollover.
            Dim curNow As Date = Now
            Param_Input_2 = New Date(curNow.Year, curNow.Month, curNow.Day, _
                                      curNow.Hour, curNow.Minute, curNow.Second)
            'END OF PREPARE PARAMS

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 302
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330361" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same dialog flow and parameter values as
    ''' StartOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST; only the job number differs.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST()
        Try

            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult <> DialogResult.OK Then Return
            Dim PickedDate As Date = memFrm_Izvj_SelectDay.var_SelectedDay

            Dim frm_Query_Time As New frm_Pub_SELECT_TIME
            frm_Query_Time.SetData(str_frmQueryTime_STANJE_SKLADISTA, str_frmQueryTime_SELECTED_DATE, PickedDate.ToString("dd.MM.yyyy"), _
                                   Now.Hour, Now.Minute)
            frm_Query_Time.ShowDialog()
            If frm_Query_Time.DialogResult <> DialogResult.OK Then Return

            'PREPARE PARAMS
            Param_Input_1 = New Date(2000, 1, 1, 0, 0, 0)
            Param_Input_2 = New Date(PickedDate.Year, PickedDate.Month, PickedDate.Day, _
                                      frm_Query_Time.var_Selected_HOUR, frm_Query_Time.var_Selected_MINUTE, 0)
            'END OF PREPARE PARAMS

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 303
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330472" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Starts job 316 with no dialogs and writes no Param_Input field, so those fields keep
    ''' whatever an earlier option stored.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_KALKULACIJA_ARTIKALA()
        Try

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 316
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...223324235" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the ARTIKAL list, lets the user pick one row, and passes the converted item as the
    ''' only parameter.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_KALKULACIJA_ARTIKLA()
        Try
            'SELECT ARTIKAL
            Dim ArtiklList As New cls_osn_ARTIKAL_List
            ' Inactive rows are listed only when the super-admin setting allows them; otherwise
            ' the query filters on Query_IS_ACTIVE = 1.
            If (varConfig_SUPER_ADMIN.SupAdm_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE = False) Then
                ArtiklList.Query_IS_ACTIVE = 1
            End If
            ' The query object is passed to the database call and replaced by the returned list,
            ' whose Lista_DView feeds the selection form.
            ArtiklList = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(ArtiklList)

            'SELECT ARTIKAL FROM LIST
            Dim frm_SelectList_LstArtikal As New frm_Pub_LIST_SELECT_MEDIUM
            frm_SelectList_LstArtikal.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI
            frm_SelectList_LstArtikal.SetData(ArtiklList.Lista_DView)
            frm_SelectList_LstArtikal.ShowDialog()
            If frm_SelectList_LstArtikal.DialogResult <> DialogResult.OK Then Return

            'PREPARE PARAM
            Dim M_ARTIKAL As cls_osn_ARTIKAL_Item = mod_objects_from_row_Get_ARTIKAL_From_UltraGridRow(frm_SelectList_LstArtikal.sel_Row)
            ' Param_Input_1 holds a cls_osn_ARTIKAL_Item here, not a Date, so whatever reads it
            ' for index 317 must expect that type.
            Param_Input_1 = M_ARTIKAL
            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 317
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...223344535" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Takes a period and a multi-selection of SIROVINA rows, then starts job 313 with the period
    ''' in Param_Input_1 and 2 and the selection in 3.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE()
        Try

            'GET START-END TIME
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult <> DialogResult.OK Then Return
            Dim Start_Day As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
            Dim End_Day As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

            'SELECT SIROVINA
            Dim SirovinaList_Full As New cls_osn_SIROVINA_List
            ' Only rows with Query_IS_ACTIVE = 1 and Query_ONLY_ROBA set are loaded.
            SirovinaList_Full.Query_IS_ACTIVE = 1
            SirovinaList_Full.Query_ONLY_ROBA = True
            SirovinaList_Full = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovinaList_Full)

            ' The IsSelected column is added to the loaded table before its view goes to the
            ' multi-select form. DataTable throws DuplicateNameException if a column with that
            ' name already exists.
            SirovinaList_Full.Lista_DTable.Columns.Add("IsSelected", GetType(String))

            Dim frm_Select_Lst As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.SIROVINE)
            frm_Select_Lst.SetData(SirovinaList_Full.Lista_DView)
            frm_Select_Lst.ShowDialog()
            If frm_Select_Lst.DialogResult <> DialogResult.OK Then Return
            'PREPARE PARAMS
            Param_Input_1 = New Date(Start_Day.Year, Start_Day.Month, Start_Day.Day, _
                                     0, 0, 0)
            ' The period is widened to whole days, 00:00:00 to 23:59:59. Picking the same day as
            ' start and end therefore covers that entire day.
            Param_Input_2 = New Date(End_Day.Year, End_Day.Month, End_Day.Day, _
                                   23, 59, 59)
            ' The selection comes back as the form's sel_DTable, not as the list's own view.
            Param_Input_3 = frm_Select_Lst.sel_DTable
            'END OF GET 

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 313
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330073" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for one SIROVINA row first and then a period. The item goes to Param_Input_1 and the
    ''' period bounds to 2 and 3, which is the reverse slot order of the multi-select options.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_KARTICA_SIROVINE()
        Try
            'SELECT ROBA
            Dim SirovinaList_Full As New cls_osn_SIROVINA_List
            SirovinaList_Full.Query_IS_ACTIVE = 1
            SirovinaList_Full.Query_ONLY_ROBA = True
            SirovinaList_Full = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovinaList_Full)

            Dim frm_Select_Lst As New frm_Pub_LIST_SELECT_MEDIUM
            frm_Select_Lst.enum_FormSelectMedData = Enum_SelectListMedium.SIROVINE
            frm_Select_Lst.SetData(SirovinaList_Full.Lista_DView)
            frm_Select_Lst.ShowDialog()
            ' Repaints and pumps messages right after the dialog closes so the area it covered is
            ' redrawn. This runs before the cancel check, so it also happens on cancel.
            Me.Refresh() : Application.DoEvents()
            If frm_Select_Lst.DialogResult <> DialogResult.OK Then Return

            ' The item is rebuilt from cells looked up by column name, so these names must match
            ' the columns the SIROVINA list query returns. Reading a column that is not there
            ' throws, and the Catch wraps the error.
            Dim M_Selected_Sirovina As New cls_osn_SIROVINA_Item
            M_Selected_Sirovina.ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Lst.sel_Row.Cells("si_id_pk").Value)
            M_Selected_Sirovina.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Lst.sel_Row.Cells("si_type").Value)
            M_Selected_Sirovina.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_type_string").Value)
            M_Selected_Sirovina.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_ime").Value)
            M_Selected_Sirovina.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_jmj").Value)
            M_Selected_Sirovina.Kategorija_ID = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_kategorija_fk").Value)
            M_Selected_Sirovina.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("sysk_name").Value)
            M_Selected_Sirovina.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Lst.sel_Row.Cells("si_pdv_id_fk").Value)
            M_Selected_Sirovina.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("gpdv_name").Value)
            M_Selected_Sirovina.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_Select_Lst.sel_Row.Cells("gpdv_postotak").Value)
            ' This is set before the period dialog, so cancelling that dialog leaves Param_Input_1
            ' changed while no job starts.
            Param_Input_1 = M_Selected_Sirovina

            'GET START-END TIME
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult <> DialogResult.OK Then Return
            Dim Start_Day As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
            Dim End_Day As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

            'PREPARE PARAMS
            Param_Input_2 = New Date(Start_Day.Year, Start_Day.Month, Start_Day.Day, _
                                     0, 0, 0)
            Param_Input_3 = New Date(End_Day.Year, End_Day.Month, End_Day.Day, _
                                   23, 59, 59)
            'END OF PREPARE PARAMS

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 304
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22330068" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the same inputs and uses the same parameter layout as
    ''' StartOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE, but starts job 305.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF()
        Try
            'GET START-END TIME
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult <> DialogResult.OK Then Return
            Dim Start_Day As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
            Dim End_Day As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

            'SELECT SIROVINA
            Dim SirovinaList_Full As New cls_osn_SIROVINA_List
            SirovinaList_Full.Query_IS_ACTIVE = 1
            SirovinaList_Full.Query_ONLY_ROBA = True
            SirovinaList_Full = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovinaList_Full)

            SirovinaList_Full.Lista_DTable.Columns.Add("IsSelected", GetType(String))

            Dim frm_Select_Lst As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.SIROVINE)
            frm_Select_Lst.SetData(SirovinaList_Full.Lista_DView)
            frm_Select_Lst.ShowDialog()
            If frm_Select_Lst.DialogResult <> DialogResult.OK Then Return
            'PREPARE PARAMS
            Param_Input_1 = New Date(Start_Day.Year, Start_Day.Month, Start_Day.Day, _
                                     0, 0, 0)
            Param_Input_2 = New Date(End_Day.Year, End_Day.Month, End_Day.Day, _
                                   23, 59, 59)
            Param_Input_3 = frm_Select_Lst.sel_DTable
            'END OF GET 

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 305
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22399873" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the SIROVINA row and builds the item as in StartOption_SKLADISTE_KARTICA_SIROVINE,
    ''' then asks for a single day instead of a period.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA()
        Try
            'SELECT SIROVINA
            Dim SirovinaList_Full As New cls_osn_SIROVINA_List
            SirovinaList_Full.Query_IS_ACTIVE = 1
            SirovinaList_Full.Query_ONLY_ROBA = True
            SirovinaList_Full = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirovinaList_Full)

            Dim frm_Select_Lst As New frm_Pub_LIST_SELECT_MEDIUM
            frm_Select_Lst.enum_FormSelectMedData = Enum_SelectListMedium.SIROVINE
            frm_Select_Lst.SetData(SirovinaList_Full.Lista_DView)
            frm_Select_Lst.ShowDialog()
            Me.Refresh() : Application.DoEvents()
            If frm_Select_Lst.DialogResult <> DialogResult.OK Then Return

            Dim M_Selected_Sirovina As New cls_osn_SIROVINA_Item
            M_Selected_Sirovina.ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Lst.sel_Row.Cells("si_id_pk").Value)
            M_Selected_Sirovina.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Lst.sel_Row.Cells("si_type").Value)
            M_Selected_Sirovina.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_type_string").Value)
            M_Selected_Sirovina.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_ime").Value)
            M_Selected_Sirovina.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_jmj").Value)
            M_Selected_Sirovina.Kategorija_ID = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("si_kategorija_fk").Value)
            M_Selected_Sirovina.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("sysk_name").Value)
            M_Selected_Sirovina.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_Select_Lst.sel_Row.Cells("si_pdv_id_fk").Value)
            M_Selected_Sirovina.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Lst.sel_Row.Cells("gpdv_name").Value)
            M_Selected_Sirovina.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_Select_Lst.sel_Row.Cells("gpdv_postotak").Value)
            Param_Input_1 = M_Selected_Sirovina

            memFrm_Izvj_SelectDay.ShowDialog()
            If memFrm_Izvj_SelectDay.DialogResult <> DialogResult.OK Then Return
            ' Only the date part is kept, so Param_Input_2 becomes that day at midnight with no
            ' end-of-day widening.
            Dim PickedDate As Date = memFrm_Izvj_SelectDay.var_SelectedDay

            'PREPARE PARAMS
            Param_Input_2 = New Date(PickedDate.Year, PickedDate.Month, PickedDate.Day)

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 306
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            Throw New Exception("Throw...22338788" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

#Region "UVOZ PRIMKI"
    ''' <summary>
    ''' Fills shared public variables read by frm_Lanrera__MAIN. They must all be set before
    ''' ShowDialog.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_UVOZ_PRIMKI()
        Try

            ' The database settings are copied into a connection string of the form
            ' server=...;database=...;uid=...;pwd=...; which is stored in a shared variable for
            ' the import form.
            Dim str_Config_DBASE_HOST As String = var_Config_DBASE.DBase_HOST
            Dim str_Config_DBASE_DBASE_NAME As String = var_Config_DBASE.DBase_DBASE_NAME
            Dim str_Config_DBASE_USER As String = var_Config_DBASE.DBase_USER
            Dim str_Config_DBASE_PASSWORD As String = var_Config_DBASE.DBase_PASSWORD

            PubVar_DB_CONNECTION_STRING = "server=" & str_Config_DBASE_HOST & ";" & _
"database=" & str_Config_DBASE_DBASE_NAME & ";" & _
"uid=" & str_Config_DBASE_USER & ";" & _
"pwd=" & str_Config_DBASE_PASSWORD & ";"

            ' The supplier identity fields and the default server endpoint are fixed values. Only
            ' the host and port can be replaced by the stored setting below.
            PubVar_Dobavljac_LANRERA_Source = "LANRERA DINAMIC"
            PubVar_Dobavljac_LANRERA_Naziv = "Lanrera Dinamic d.o.o."
            PubVar_Dobavljac_LANRERA_Adresa = "Samoborska Cesta 102"
            PubVar_Dobavljac_LANRERA_Mjesto = "10000 ZAGREB"
            PubVar_Dobavljac_LANRERA_OIB = "24723122482"
            PubVar_Dobavljac_LANRERA_IBAN = "HR8124840081105514875"
            PubVar_TCP_SERVER_HOST = "www.pos-sync.example"
            PubVar_TCP_SERVER_PORT = 22500 'Izlazni Client port prema TCP serveru MUST BE BIGGER THAN 2000
            ' A non-empty setting is split at its last colon, so "srv:9000" gives host "srv" and
            ' port 9000. Without a colon, LastIndexOf returns -1 and Substring throws. A
            ' non-numeric port makes CInt throw. Both cases end in the Catch.
            Dim str_Lanrera_Address As String = mod_service_Get_SETTING(str_LANRERA_SETTING_SERVER_ADDRESS)
            If str_Lanrera_Address <> "" Then
                PubVar_TCP_SERVER_HOST = str_Lanrera_Address.Substring(0, str_Lanrera_Address.LastIndexOf(":"c))
                PubVar_TCP_SERVER_PORT = CInt(str_Lanrera_Address.Substring(str_Lanrera_Address.LastIndexOf(":"c) + 1))
            End If

            ' For the KNJIGOVODSTVO user type, credentials come from the remote user's
            ' var_AddInfo_2. Otherwise they come from the external-system config.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                ' Split always returns at least one element, so the length test always passes.
                ' "a,b" gives user a and password b. "a" sets only the user and leaves
                ' PubVar_TCP_SERVER_SIFRA unchanged, and parts after the second are ignored.
                Dim str_ArrayLogin() As String = var_Config_RemoteUser_Object.var_AddInfo_2.Split(CChar(","))
                If str_ArrayLogin.Length <> 0 Then
                    PubVar_TCP_SERVER_USER = str_ArrayLogin(0)
                    If str_ArrayLogin.Length <> 1 Then PubVar_TCP_SERVER_SIFRA = str_ArrayLogin(1)
                End If
            Else
                PubVar_TCP_SERVER_USER = varConfig_EXT_SUSTAVI_LANRERA.v_Korisnicko_Ime
                PubVar_TCP_SERVER_SIFRA = varConfig_EXT_SUSTAVI_LANRERA.v_Lozinka
            End If

            ' A new licence object is built with only the program type and the company OIB copied
            ' from the working licence.
            PubVar_varConfig_LICENCE_WORK = New LorviLor.cls_settings_licence
            PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM
            PubVar_varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB

            ' The current business year comes from the database config and is the last shared
            ' value set before the form opens.
            PubVar_POSLOVNA_GODINA = var_Config_DBASE.CurrentBussinessYear

            ' The form opens modally with no DialogResult check and no worker; the method returns
            ' only after the form closes.
            Dim Frm_Lanrera_main As New frm_Lanrera__MAIN
            Frm_Lanrera_main.ShowDialog()

        Catch ex As Exception
            Throw New Exception("Throw...564845204" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region

#Region "EXTERNE PRIMKE"
    ''' <summary>
    ''' The query object defaults to the span from the start of the current year to now. The dialog
    ''' may change it, and the object it returns becomes Param_Input_1 for job 322.
    ''' </summary>
    Public Sub StartOption_SKLADISTE_EKSTERNE_PRIMKE()
        Try

            Dim QueryObject As New cls_sklad_PRIMKA_EXT_Query
            QueryObject.Query_Date_Start = New Date(Now.Year, 1, 1)
            QueryObject.Query_Date_End = Now

            Dim frm_PrimkaExt_Query As New frm_Skladiste_PRIMKA_EXT_Query
            frm_PrimkaExt_Query.SetData(QueryObject)
            frm_PrimkaExt_Query.ShowDialog()
            If frm_PrimkaExt_Query.DialogResult <> DialogResult.OK Then Return

            Param_Input_1 = frm_PrimkaExt_Query.SelQueryObject
            SetView_PLEASE_WAIT()
            Current_BWindex = 322
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...564845204" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region

#Region "MANAGEMENT::RACUN"

    ''' <summary>
    ''' Starts job 401 with no dialogs and no parameters written.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE()
        Try

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 401
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Starts job 402 the same way, with no input and no parameters.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA()
        Try

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 402
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...22330051" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub StartOption_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE()
        Try
            ' The empty Then branch means work continues only when the payment integration is in
            ' use and its payment name is non-empty. Otherwise an error box is shown and no job
            ' starts. Because And is used rather than AndAlso, both conditions are evaluated.
            If varConfig_M2PAY.M2Pay_IsUsed = True And varConfig_M2PAY.M2Pay_Placanje_NAME <> "" Then
            Else
                Dim frm_MsgBox As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_KARTICNO_PLACANJE_NOT_ALOWED, Enum_MessageBox.MSG_ERROR)
                frm_MsgBox.ShowDialog()
                Exit Sub
            End If

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 406
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...2278567861" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

#Region "MANAGEMENT::KONZUMACIJE"

    ''' <summary>
    ''' The query object from the dialog is the only parameter for job 412, and cancelling the
    ''' dialog starts nothing.
    ''' </summary>
    Public Sub StartOption_MANAGEMENT_KONZUMACIJE_LISTA()
        Try

            Dim frm_Query_Konzumacija As New frm_Manag_KONZUMACIJA_Query
            frm_Query_Konzumacija.ShowDialog()
            If frm_Query_Konzumacija.DialogResult <> DialogResult.OK Then Return

            'PREPARE PARAMS
            Param_Input_1 = frm_Query_Konzumacija.SelQueryObject

            'SHOW WAIT INFO
            SetView_PLEASE_WAIT()
            Current_BWindex = 412
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            Throw New Exception("Throw...2233453204" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

End Class
