' Offers a menu of five stock and sales reports and prepares the data each one needs before
' opening its own report form. The report handlers follow a shared pattern. They ask for a period
' through the single shared period form in mod_STARTUP and run the database work behind a modal
' wait dialog. That dialog takes its inputs through ArgumentObj fields and hands back ResObj or an
' error text. The handlers then add computed columns to the returned DataTables and pass the
' result to a report form through SetData. Every handler catches its own exceptions and shows the
' message in the common message box, so a failure never leaves the menu.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports LorviLor.cls_izvjesce
#End Region

Public Class Frm_Custom_Jallero_MAIN

#Region "VARIABLES"
#End Region

#Region "FORM FUNCTIONS"
    ''' <summary>
    ''' InitializeComponent has to run first, because Display_GUI and the layout call both work on
    ''' the designer's controls. The resize handler is called directly so the buttons are placed
    ''' once before any real Resize event arrives. It never reads sender or e, so passing Nothing is
    ''' enough.
    ''' </summary>
    Public Sub New()
        Try
            ' ova procedura se poziva
            InitializeComponent()

            Display_GUI()
            panel_buttons_Resize(Nothing, Nothing)

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Copies four configuration values from mod_CUSTOM into labels, so the menu shows which
    ''' settings the reports will run under.
    ''' </summary>
    Private Sub frm_Custom_CALVATEC_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            lbl_profitni_centar.Text = mod_CUSTOM.mod_custom_CALVATEC_PROFITNI_CENTAR
            lbl_def_folder.Text = mod_CUSTOM.mod_custom_CALVATEC_DEFAULT_FOLDER
            lbl_backup_bat.Text = mod_CUSTOM.mod_custom_CALVATEC_BACKUP_BAT
            lbl_nap_uredaj.Text = mod_CUSTOM.mod_custom_CALVATEC_NAPLATNI_UREDAJ

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it, so Escape works the same as
    ''' the Cancel button.
    ''' </summary>
    Private Sub frm_Custom_Calvatec_MAIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub
#End Region

#Region "DISPLAY"
    ''' <summary>
    ''' Lays the panel out as 11 equal slots spaced 4 pixels apart. The five report buttons take
    ''' slots 0 to 4 and Cancel takes slot 10, which leaves slots 5 to 9 empty. Slot n starts at n *
    ''' (height + 4); with 46-pixel buttons, KARTICA_SIROVINE sits at 3 * 50 = 150. Only Y and
    ''' Height change, so the designer's X positions and widths stay as they are.
    ''' </summary>
    Private Sub panel_buttons_Resize(sender As Object, e As System.EventArgs) Handles panel_buttons.Resize
        Try
            Dim var_spaceBetween_Items As Integer = 4
            Dim var_number_Of_Items As Integer = 11
            Dim var_availableHeight As Integer = panel_buttons.Height

            ' "\" is integer division, so the height is rounded down and the last slot stays inside
            ' the panel. With the designer height 552: (552 - 10 * 4) \ 11 = 46, so
            ' buttons are 46 high and Cancel sits at 10 * 46 + 10 * 4 = 500.
            Dim var_buttonHeight As Integer = (var_availableHeight - ((var_number_Of_Items - 1) * var_spaceBetween_Items)) \ var_number_Of_Items

            ' Cancel gets the same height as the report buttons, so all six stay uniform when the
            ' panel grows or shrinks.
            btn_DNEVNI_PROMETI_PLACANJA_POREZI.Height = var_buttonHeight
            btn_NABAVA_UTROSAK_SIROVINE.Height = var_buttonHeight
            btn_UTROSAK_SIROVINE.Height = var_buttonHeight
            btn_KARTICA_SIROVINE.Height = var_buttonHeight
            btn_PRODANI_ARTIKLI_RUC.Height = var_buttonHeight
            UltraButton_Cancel.Height = var_buttonHeight

            btn_DNEVNI_PROMETI_PLACANJA_POREZI.Location = New Point(btn_DNEVNI_PROMETI_PLACANJA_POREZI.Location.X, 0)
            btn_NABAVA_UTROSAK_SIROVINE.Location = New Point(btn_NABAVA_UTROSAK_SIROVINE.Location.X, var_buttonHeight + var_spaceBetween_Items)
            btn_UTROSAK_SIROVINE.Location = New Point(btn_UTROSAK_SIROVINE.Location.X, (2 * var_buttonHeight) + (2 * var_spaceBetween_Items))
            btn_KARTICA_SIROVINE.Location = New Point(btn_KARTICA_SIROVINE.Location.X, (3 * var_buttonHeight) + (3 * var_spaceBetween_Items))
            btn_PRODANI_ARTIKLI_RUC.Location = New Point(btn_PRODANI_ARTIKLI_RUC.Location.X, (4 * var_buttonHeight) + (4 * var_spaceBetween_Items))
            UltraButton_Cancel.Location = New Point(UltraButton_Cancel.Location.X, (10 * var_buttonHeight) + (10 * var_spaceBetween_Items))

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub
#End Region

#Region "FORM GUI FUNCTIONS"
    ''' <summary>
    ''' Applies the shared button styling to all six buttons on the panel. The calls are independent
    ''' of each other, so their order does not matter.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' button color
            SET_GUI_FORMS_ULTRA_BUTTON(btn_KARTICA_SIROVINE)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_UTROSAK_SIROVINE)

            SET_GUI_FORMS_ULTRA_BUTTON(btn_DNEVNI_PROMETI_PLACANJA_POREZI)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_NABAVA_UTROSAK_SIROVINE)

            SET_GUI_FORMS_ULTRA_BUTTON(btn_PRODANI_ARTIKLI_RUC)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub
#End Region

#Region "BUTTON FUNCTIONS"
    ''' <summary>
    ''' Stock card for one raw material. The user picks the material first, then the period. A
    ''' background job loads the card, and each card row is split into separate entry and exit
    ''' quantity and value columns before the card form opens.
    ''' </summary>
    Private Sub btn_KARTICA_SIROVINE_Click(sender As Object, e As EventArgs) Handles btn_KARTICA_SIROVINE.Click
        Try
            ' 1. select sirovine
            ' 2. select period
            ' 3. prikaz kartice sirovine, for selected period

            Dim ListaRobe As New cls_osn_SIROVINA_List
            ' Limits the list to active records flagged ONLY_ROBA. The database call returns the
            ' filled list object, which replaces the query object held in ListaRobe.
            ListaRobe.Query_IS_ACTIVE = 1
            ListaRobe.Query_ONLY_ROBA = True
            ListaRobe = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(ListaRobe)

            ' Single-select list in SIROVINE mode. After OK, sel_Row is the grid row the user
            ' chose, and its cells are read by column name below.
            Dim frmSirRobSelect As New frm_Pub_LIST_SELECT_MEDIUM
            frmSirRobSelect.enum_FormSelectMedData = Enum_SelectListMedium.SIROVINE
            frmSirRobSelect.SetData(ListaRobe.Lista_DView)
            frmSirRobSelect.ShowDialog()

            ' Repaints the menu after the modal list closes, so no stale image stays on screen
            ' while the next dialog or the database work starts.
            Me.Refresh()
            Application.DoEvents()

            ' Anything other than OK, such as closing the list, ends the handler without a
            ' message.
            If frmSirRobSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim Sirovina As New cls_osn_SIROVINA_Item

                ' These column names must match what DBase_Get_SIROVINE_LISTA returns. A missing
                ' column makes the cell lookup throw, and the catch below reports it. The category
                ' id is read with the text converter, not the integer one.
                Sirovina.ID = mod_convert_data_DB_To_APP_Get_INTEGER(frmSirRobSelect.sel_Row.Cells("si_id_pk").Value)
                Sirovina.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frmSirRobSelect.sel_Row.Cells("si_ime").Value)
                Sirovina.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(frmSirRobSelect.sel_Row.Cells("si_jmj").Value)
                Sirovina.Kategorija_ID = mod_convert_data_DB_To_APP_Get_TEXT(frmSirRobSelect.sel_Row.Cells("si_kategorija_fk").Value)
                Sirovina.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frmSirRobSelect.sel_Row.Cells("sysk_name").Value)

                Dim varSirovina_Object As Object = Sirovina

                ' 2. select period
                mod_STARTUP.memFrm_Izvj_SelectPeriod.ShowDialog()

                ' memFrm_Izvj_SelectPeriod is a single instance shared by every report button, so
                ' its selected days hold whatever the user last confirmed. They are read only when
                ' this dialog returns OK.
                If mod_STARTUP.memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varSelectedDay_Start As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim varSelectedDay_End As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    ' Turns the picked days into whole-day bounds. A start picked on the 5th at
                    ' 14:30 becomes the 5th at 00:00:00, and an end on the 7th becomes the 7th at
                    ' 23:59:59.
                    Dim varDate_Start As Object = New DateTime(varSelectedDay_Start.Year, varSelectedDay_Start.Month, varSelectedDay_Start.Day, 0, 0, 0)
                    Dim varDate_End As Object = New DateTime(varSelectedDay_End.Year, varSelectedDay_End.Month, varSelectedDay_End.Day, 23, 59, 59)

                    Dim varStartEnd_Date_ = CType(varSirovina_Object, cls_osn_SIROVINA_Item)

                    Dim varStartDate = CType(varDate_Start, Date)
                    Dim varEndDate = CType(varDate_End, Date)

                    ' The KARTICA_SIROVINE_2 job receives the material ID and the two selected
                    ' days. OK means ResObj holds a cls_custom_Jallero_SIROVINA_INFO, and Abort
                    ' means m_bw_ErrMess carries the error text. Any other result closes quietly.
                    Dim frmWAIT_BW_MAIN = New frm_Pub_WAIT_BW_MAIN
                    frmWAIT_BW_MAIN.enum_IndexDBAction = Enum_DB_Wait.KARTICA_SIROVINE_2
                    frmWAIT_BW_MAIN.ArgumentObj_1 = Sirovina.ID
                    frmWAIT_BW_MAIN.ArgumentObj_2 = varSelectedDay_Start
                    frmWAIT_BW_MAIN.ArgumentObj_3 = varSelectedDay_End
                    frmWAIT_BW_MAIN.ShowDialog()

                    Me.Refresh()
                    Application.DoEvents()

                    If frmWAIT_BW_MAIN.DialogResult = Windows.Forms.DialogResult.OK Then

                        Dim record_info = CType(frmWAIT_BW_MAIN.ResObj, cls_custom_Jallero_SIROVINA_INFO)
                        ' Both properties now point to the same DataTable object, so the columns
                        ' and values added below also appear through ResultList_Kartica_RACUN.
                        record_info.ResultList_Kartica_TO_SHOW = record_info.ResultList_Kartica_RACUN

                        ' Adds four nullable double columns that the loop fills. Columns.Add
                        ' throws if a column of the same name already exists in the table.
                        record_info.ResultList_Kartica_TO_SHOW.Columns.Add("Kolicina_ulaz", Type.GetType("System.Double"))
                        record_info.ResultList_Kartica_TO_SHOW.Columns.Add("Vrijednost_ulaz", Type.GetType("System.Double"))

                        record_info.ResultList_Kartica_TO_SHOW.Columns.Add("Kolicina_izlaz", Type.GetType("System.Double"))
                        record_info.ResultList_Kartica_TO_SHOW.Columns.Add("Vrijednost_izlaz", Type.GetType("System.Double"))

                        ' Each row is either an entry or an exit. A non-zero Nabava makes it an
                        ' entry: Nabava 10 with ProsVrijednost 2.5 gives Kolicina_ulaz 10 and
                        ' Vrijednost_ulaz 25. Otherwise UtrosakJMJ is the exit: 3 units at 2.5
                        ' give Kolicina_izlaz 3 and Vrijednost_izlaz 7.5.
                        For Each itm As DataRow In record_info.ResultList_Kartica_TO_SHOW.Rows
                            Dim varValue_UlazNormal As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("Nabava"))
                            Dim varValue_Izlaz As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("UtrosakJMJ"))
                            Dim varValue_ProsVrijednost As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("ProsVrijednost"))

                            ' The test is <> 0, so a negative Nabava is also shown as an entry.
                            ' The unused side is set to DBNull, so those cells stay empty instead
                            ' of showing zero.
                            If varValue_UlazNormal <> 0 Then ' ulaz
                                itm("Kolicina_ulaz") = varValue_UlazNormal
                                itm("Vrijednost_ulaz") = (varValue_ProsVrijednost * varValue_UlazNormal)

                                itm("Kolicina_izlaz") = System.DBNull.Value
                                itm("Vrijednost_izlaz") = System.DBNull.Value
                            Else
                                itm("Kolicina_ulaz") = System.DBNull.Value
                                itm("Vrijednost_ulaz") = System.DBNull.Value

                                itm("Kolicina_izlaz") = varValue_Izlaz
                                itm("Vrijednost_izlaz") = (varValue_ProsVrijednost * varValue_Izlaz)
                            End If
                        Next

                        ' The card form gets the default view over the filled table and opens in
                        ' DETAILS mode.
                        record_info.ResultList_Kartica_TO_SHOW_DView = record_info.ResultList_Kartica_TO_SHOW.DefaultView

                        Dim frmKartica_Sirovine As New Frm_Custom_Jallero_KARTICA_SIROVINE
                        frmKartica_Sirovine.SetData(record_info)
                        frmKartica_Sirovine.enum_GridViewMode = Enum_ViewMode.DETAILS
                        frmKartica_Sirovine.ShowDialog()

                    ElseIf frmWAIT_BW_MAIN.DialogResult = Windows.Forms.DialogResult.Abort Then
                        ' Abort is the path that carries a worker error. The text comes from the
                        ' wait dialog, not from an exception here.
                        Dim MSGFORM As New frm_Pub_MESSAGEBOX(frmWAIT_BW_MAIN.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        MSGFORM.ShowDialog()
                    End If
                End If
            End If

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Daily turnover split by payment type and by tax. The generic report result is copied into a
    ''' custom object, and that object builds two extra tables before the report form opens.
    ''' </summary>
    Private Sub btn_DNEVNI_PROMETI_PLACANJA_POREZI_Click(sender As Object, e As EventArgs) Handles btn_DNEVNI_PROMETI_PLACANJA_POREZI.Click
        Try
            ' STATUS: READY

            mod_STARTUP.memFrm_Izvj_SelectPeriod.ShowDialog()
            If mod_STARTUP.memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                ' 1. period
                Dim varSelectedDay_Start As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varSelectedDay_End As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                ' 2. data 
                Dim object_VALUES As New cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi
                ' Whole-day bounds, from 00:00:00 on the first day to 23:59:59 on the last day.
                object_VALUES.Selected_Day_Start = New DateTime(varSelectedDay_Start.Year, varSelectedDay_Start.Month, varSelectedDay_Start.Day, 0, 0, 0)
                object_VALUES.Selected_Day_End = New DateTime(varSelectedDay_End.Year, varSelectedDay_End.Month, varSelectedDay_End.Day, 23, 59, 59)
                object_VALUES.Izvjestaj_Index = 0

                Dim obj_VALUES As Object = object_VALUES
                Dim varObject_VALUES = CType(obj_VALUES, cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)

                ' The progress wait dialog takes the job kind, the shared database object and the
                ' wait text. Its only input is the parameter object, and on success the filled
                ' result comes back in ResObj.
                Dim frmWait = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI, var_DatabaseObject, mod_LANGUAGE_NEW.str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI)
                frmWait.ArgumentObj_1 = varObject_VALUES
                frmWait.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                ' Success is judged by an empty Var_ErrorDescription, not by DialogResult. An
                ' empty string is taken as a completed job, and ResObj is cast to the report type.
                If frmWait.Var_ErrorDescription = "" Then

                    Dim var_RES_OBJ = CType(frmWait.ResObj, cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)

                    ' Copies the result field by field. DataTable, DataView and DataSet
                    ' assignments share the same objects rather than duplicating them, so later
                    ' changes through either object affect both.
                    Dim var_CALVATEC_SPECIFIC_OBJECT As New cls_custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI
                    var_CALVATEC_SPECIFIC_OBJECT.Izvjestaj_Index = var_RES_OBJ.Izvjestaj_Index
                    var_CALVATEC_SPECIFIC_OBJECT.Selected_Day_Start = var_RES_OBJ.Selected_Day_Start
                    var_CALVATEC_SPECIFIC_OBJECT.Selected_Day_End = var_RES_OBJ.Selected_Day_End
                    var_CALVATEC_SPECIFIC_OBJECT.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj = var_RES_OBJ.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj
                    var_CALVATEC_SPECIFIC_OBJECT.ListaPrometaDTable = var_RES_OBJ.ListaPrometaDTable
                    var_CALVATEC_SPECIFIC_OBJECT.ListaPrometaDView = var_RES_OBJ.ListaPrometaDView
                    var_CALVATEC_SPECIFIC_OBJECT.DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet = var_RES_OBJ.DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet
                    var_CALVATEC_SPECIFIC_OBJECT.resDTable_DNEVNI_PROMETI = var_RES_OBJ.resDTable_DNEVNI_PROMETI
                    var_CALVATEC_SPECIFIC_OBJECT.resDTable_PLACANJA = var_RES_OBJ.resDTable_PLACANJA
                    var_CALVATEC_SPECIFIC_OBJECT.resDTable_PLACANJA_POREZI = var_RES_OBJ.resDTable_PLACANJA_POREZI
                    var_CALVATEC_SPECIFIC_OBJECT.DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List = var_RES_OBJ.DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List

                    ' Each fill method gets its own Copy of the DataSet's second table, so changes
                    ' made by one cannot affect the other. With fewer than two tables, Tables(1)
                    ' throws and the catch reports it.
                    var_CALVATEC_SPECIFIC_OBJECT.Fill_LANMENIA_DataTable_Placanja_Porezi(var_CALVATEC_SPECIFIC_OBJECT.DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(1).Copy)
                    var_CALVATEC_SPECIFIC_OBJECT.Fill_LANMENIA_DataTable_Placanja(var_CALVATEC_SPECIFIC_OBJECT.DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(1).Copy)

                    ' --------------------- FORMS ---------------------
                    '' Prikaz
                    Dim FRM_izvjesce As New Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI
                    FRM_izvjesce.SetData(var_CALVATEC_SPECIFIC_OBJECT)
                    FRM_izvjesce.ShowDialog()
                Else
                    Dim MSGFORM As New frm_Pub_MESSAGEBOX(frmWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    MSGFORM.ShowDialog()
                End If
            End If

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Procurement against consumption for raw materials chosen from a multi-select list over a
    ''' period. Each returned row gets a remaining quantity and a remaining value computed from
    ''' those two figures.
    ''' </summary>
    Private Sub btn_NABAVA_UTROSAK_SIROVINE_Click(sender As Object, e As EventArgs) Handles btn_NABAVA_UTROSAK_SIROVINE.Click
        Try
            ' 1. period 
            ' (sirovine - all)
            ' 2. calc values (per sirovina)

            mod_STARTUP.memFrm_Izvj_SelectPeriod.ShowDialog()

            If mod_STARTUP.memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                ' - rich period
                Dim varSelectedDay_Start As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varSelectedDay_End As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                ' Uses the same active and ONLY_ROBA filter as the stock card. The returned list
                ' replaces the query object.
                Dim ListaSirovina As New cls_osn_SIROVINA_List
                ListaSirovina.Query_IS_ACTIVE = 1
                ListaSirovina.Query_ONLY_ROBA = True
                ListaSirovina = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(ListaSirovina)

                ' insert new column
                ListaSirovina.Lista_DTable.Columns.Add("IsSelected", Type.GetType("System.String"))

                '1. selected list of articles 
                ' Select article
                Dim ARTIC_SelectRobaList As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.SIROVINE)
                ' The IsSelected string column is added to the table before its view is handed
                ' over, so the multi-select form receives a view that already contains it.
                ARTIC_SelectRobaList.SetData(ListaSirovina.Lista_DView)
                ARTIC_SelectRobaList.ShowDialog()

                ' Only OK continues. sel_DTable then holds the chosen rows and is passed whole to
                ' the background job.
                If ARTIC_SelectRobaList.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varSelectedData As DataTable = ARTIC_SelectRobaList.sel_DTable

                    Dim varDate_Start = New DateTime(varSelectedDay_Start.Year, varSelectedDay_Start.Month, varSelectedDay_Start.Day, 0, 0, 0)
                    Dim varDate_End = New DateTime(varSelectedDay_End.Year, varSelectedDay_End.Month, varSelectedDay_End.Day, 23, 59, 59)

                    ' The job receives the whole-day start, the whole-day end and the chosen rows
                    ' as its three arguments.
                    Dim VW_Wait As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.NABAVA_UTROSAK_SIROVINA, var_DatabaseObject, mod_LANGUAGE.str_UC_Admin_WaitMsg_NABAVA_UTROSAK_SIROVINE)
                    VW_Wait.ArgumentObj_1 = varDate_Start
                    VW_Wait.ArgumentObj_2 = varDate_End
                    VW_Wait.ArgumentObj_3 = varSelectedData
                    VW_Wait.ShowDialog()
                    Me.Refresh()
                    Application.DoEvents()
                    ' --------------------- FORMS ---------------------
                    ' Prikaz
                    If VW_Wait.Var_ErrorDescription = "" Then
                        Dim var_OBJECT_RESULTS = CType(VW_Wait.ResObj, cls_sklad_REPORT_Nabava_Utrosak_Sirovine)

                        ' 3. add columns
                        var_OBJECT_RESULTS.ResultDataTable.Columns.Add("stanje_kolicina", Type.GetType("System.Double"))
                        ' Adds the two balance columns that the loop below fills for every row.
                        var_OBJECT_RESULTS.ResultDataTable.Columns.Add("stanje_vrijednost", Type.GetType("System.Double"))

                        ' 4. calc values (ukupno nabavljeno, ukupno utroseno, stanje)
                        For Each itm As DataRow In var_OBJECT_RESULTS.ResultDataTable.Rows
                            ' Balance is procured minus consumed, for quantity and for value
                            ' separately. For example, 20 units worth 100 bought and 12 worth 60
                            ' used give stanje_kolicina 8 and stanje_vrijednost 40. A negative
                            ' result means more was consumed than procured in the period.
                            Dim var_Value_Vrijednost_nabavljeno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("vrijednost_nabavljeno"))
                            Dim var_Value_Vrijednost_utroseno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("vrijednost_utroseno"))
                            Dim var_Value_Kolicina_nabavljeno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("kol_nabavljeno"))
                            Dim var_Value_Kolicina_utroseno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(itm("kol_utroseno"))

                            Dim var_vrijednost As Double = var_Value_Vrijednost_nabavljeno - var_Value_Vrijednost_utroseno
                            Dim var_kolicina As Double = var_Value_Kolicina_nabavljeno - var_Value_Kolicina_utroseno

                            itm("stanje_vrijednost") = var_vrijednost
                            itm("stanje_kolicina") = var_kolicina
                        Next

                        ' Prikaz
                        Dim FRM_izvjesce As New Frm_Custom_Jallero_NABAVA_UTROSAK_SIROVINE
                        ' The report form receives the whole result object, including the table
                        ' that now has the balance columns.
                        FRM_izvjesce.SetData(var_OBJECT_RESULTS)
                        FRM_izvjesce.ShowDialog()

                    Else
                        Dim MSGFORM As New frm_Pub_MESSAGEBOX(VW_Wait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        MSGFORM.ShowDialog()
                    End If

                End If
            End If

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Raw-material consumption reported per payment type. One background job runs for each payment
    ''' type, and every row is stamped with its type before being merged. A separate write-off job
    ''' is then merged in, and the combined table goes to the report form.
    ''' </summary>
    Private Sub btn_UTROSAK_SIROVINE_Click(sender As Object, e As EventArgs) Handles btn_UTROSAK_SIROVINE.Click
        Try
            ' STATUS: READY


            '------------------------------------- Period
            Dim DateSTART As Date = Nothing
            ' Both dates start as Nothing, which is Date.MinValue. They are read only after OK,
            ' because any other result exits the handler here.
            Dim DateEND As Date = Nothing
            mod_STARTUP.memFrm_Izvj_SelectPeriod.ShowDialog()
            If mod_STARTUP.memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then
                ' - rich period
                DateSTART = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                DateEND = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Dim varDate_Start As Object = New DateTime(DateSTART.Year, DateSTART.Month, DateSTART.Day, 0, 0, 0)
                Dim varDate_End As Object = New DateTime(DateEND.Year, DateEND.Month, DateEND.Day, 23, 59, 59)
                Dim varEnumPeriodType As Object = Enum_Period_Type.PERIOD

            Else
                ' Korisnik je klinuo odabir perioda, nastavak nema smisla
                Exit Sub
            End If
            ' ---------------------- ( get payment types )
            Dim payment_lista As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)

            ' -------------------- details list ------------------------
            Dim izvj_DetailsList As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' Accumulates rows from all payment types. Its ResultDTable stays Nothing until the
            ' first successful result supplies the schema.
            izvj_DetailsList.enum_PeriodType = Enum_Period_Type.PERIOD
            izvj_DetailsList.Selected_Day_Start = DateSTART
            izvj_DetailsList.Selected_Day_End = DateEND

            Dim enumPeriodType As Enum_Period_Type = Enum_Period_Type.PERIOD
            ' There is one modal wait dialog and one database run per payment type, so four
            ' payment types mean four separate waits one after another.
            For Each itm As DataRow In payment_lista.Rows
                ' 1. data for payment type
                Dim PayType_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(itm("np_id_pk"))
                Dim PayType_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(itm("np_name"))

                Dim frmWAIT_BW_MAIN = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE, var_DatabaseObject, mod_LANGUAGE.str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)
                Dim temp_RES_OBJECT As New cls_izvj_Mat_UTROSAK_SIROVINE
                temp_RES_OBJECT.enum_PeriodType = enumPeriodType
                temp_RES_OBJECT.Selected_Day_Start = DateSTART
                temp_RES_OBJECT.Selected_Day_End = DateEND
                ' The payment type ID and name are the only difference between these per-type
                ' requests.
                temp_RES_OBJECT.PayType_ID = PayType_ID
                temp_RES_OBJECT.PayType_Name = PayType_Name
                frmWAIT_BW_MAIN.ArgumentObj_1 = temp_RES_OBJECT
                frmWAIT_BW_MAIN.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If frmWAIT_BW_MAIN.Var_ErrorDescription = "" Then
                    ' 2. parse data
                    Dim RES_OBJECT = CType(frmWAIT_BW_MAIN.ResObj, cls_izvj_Mat_UTROSAK_SIROVINE)

                    ' ------ dodavanje kolona 
                    ' Selected payment ID
                    RES_OBJECT.ResultDTable.Columns.Add("np_id_pk", Type.GetType("System.Int32"))
                    ' Stamps each row with the current payment type, so rows from different types
                    ' can still be told apart once they are merged into one table.
                    RES_OBJECT.ResultDTable.Columns.Add("np_name", Type.GetType("System.String"))

                    ' Postavljanje vrijednosti
                    For Each sub_itm As DataRow In RES_OBJECT.ResultDTable.Rows
                        sub_itm("np_id_pk") = PayType_ID
                        sub_itm("np_name") = PayType_Name
                    Next
                    ' --------------------- details list

                    ' Copy data to list
                    If izvj_DetailsList.ResultDTable Is Nothing Then
                        ' Clone copies only the schema, so the first result, including its added
                        ' np columns, defines the combined table. ImportRow then copies each row's
                        ' values into that schema.
                        izvj_DetailsList.ResultDTable = RES_OBJECT.ResultDTable.Clone
                    End If

                    For Each subItm As DataRow In RES_OBJECT.ResultDTable.Rows
                        izvj_DetailsList.ResultDTable.ImportRow(subItm)
                    Next

                Else
                    Dim MSGFORM As New frm_Pub_MESSAGEBOX(frmWAIT_BW_MAIN.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    MSGFORM.ShowDialog()
                    ' An error for any single payment type ends the whole report. Rows already
                    ' collected for earlier types are discarded.
                    Exit Sub
                End If
            Next
            ' If DBase_Get_NACINI_PLACANJA returned no rows, ResultDTable is still Nothing here.
            ' The DefaultView access then throws, and the catch reports it.
            izvj_DetailsList.ResultDView = izvj_DetailsList.ResultDTable.DefaultView
            ' --------------------------------------- 
            ' --------------------- loading OTPIS
            Dim OTPIS_RES_OBJECT As New cls_izvj_Mat_UTROSAK_SIROVINE
            ' Write-offs are loaded by their own job kind. They do not belong to any payment type,
            ' so the request carries ID -1 and an empty name.
            Dim frmWAIT_BW_MAIN_OTPIS = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.MATARIJALNO_UTROSAK_SIROVINE_OTPISI_CALVATEC, var_DatabaseObject, mod_LANGUAGE.str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE)

            Dim temp_RES_OBJECT_OTPIS As New cls_izvj_Mat_UTROSAK_SIROVINE
            temp_RES_OBJECT_OTPIS.enum_PeriodType = enumPeriodType
            temp_RES_OBJECT_OTPIS.Selected_Day_Start = DateSTART
            temp_RES_OBJECT_OTPIS.Selected_Day_End = DateEND
            temp_RES_OBJECT_OTPIS.PayType_ID = -1
            temp_RES_OBJECT_OTPIS.PayType_Name = ""

            frmWAIT_BW_MAIN_OTPIS.ArgumentObj_1 = temp_RES_OBJECT_OTPIS
            frmWAIT_BW_MAIN_OTPIS.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If frmWAIT_BW_MAIN_OTPIS.Var_ErrorDescription = "" Then
                Dim ress_OBJECT_OTPIS = CType(frmWAIT_BW_MAIN_OTPIS.ResObj, cls_izvj_Mat_UTROSAK_SIROVINE)

                ' ------ dodavanje kolona
                ress_OBJECT_OTPIS.ResultDTable.Columns.Add("np_id_pk", Type.GetType("System.Int32"))
                ress_OBJECT_OTPIS.ResultDTable.Columns.Add("np_name", Type.GetType("System.String"))

                ' Postavljanje vrijednosti
                For Each itm As DataRow In ress_OBJECT_OTPIS.ResultDTable.Rows
                    ' Write-off rows get no payment ID and the fixed label OTPIS, which sets them
                    ' apart from the payment-type rows in the merged table.
                    itm("np_id_pk") = System.DBNull.Value
                    itm("np_name") = "OTPIS"
                Next

                ' --------------------- details list

                If OTPIS_RES_OBJECT.ResultDTable Is Nothing Then
                    OTPIS_RES_OBJECT.ResultDTable = ress_OBJECT_OTPIS.ResultDTable.Clone
                End If

                For Each subItm As DataRow In ress_OBJECT_OTPIS.ResultDTable.Rows
                    OTPIS_RES_OBJECT.ResultDTable.ImportRow(subItm)
                Next
                ' --------------------------------------- 

            Else
                Dim MSGFORM As New frm_Pub_MESSAGEBOX(frmWAIT_BW_MAIN_OTPIS.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                MSGFORM.ShowDialog()
                ' A failed write-off load also ends the report, even when all the payment-type
                ' loads succeeded.
                Exit Sub
            End If
            ' ------------------------ 
            Dim finalListLocal = New cls_izvj_Mat_UTROSAK_SIROVINE
            ' Copy data to list
            finalListLocal.Selected_Day_Start = izvj_DetailsList.Selected_Day_Start
            ' The final object takes its period from the details list but is a new instance, so
            ' the merged table is built fresh.
            finalListLocal.Selected_Day_End = izvj_DetailsList.Selected_Day_End
            finalListLocal.enum_PeriodType = Enum_Period_Type.PERIOD

            If finalListLocal.ResultDTable Is Nothing Then
                ' The combined table's schema comes from the payment-type table. Payment rows are
                ' imported first and write-off rows after, so write-offs appear at the end of the
                ' table.
                finalListLocal.ResultDTable = izvj_DetailsList.ResultDTable.Clone
            End If

            For Each subItm As DataRow In izvj_DetailsList.ResultDTable.Rows
                finalListLocal.ResultDTable.ImportRow(subItm)
            Next

            For Each subItm As DataRow In OTPIS_RES_OBJECT.ResultDTable.Rows
                finalListLocal.ResultDTable.ImportRow(subItm)
            Next

            ' Convert to view
            finalListLocal.ResultDView = finalListLocal.ResultDTable.DefaultView
            ' Totals are recalculated only after ResultDView exists, so the view has to be
            ' assigned first.
            finalListLocal.RecalculateTotalBasedOnFilter()

            ' --------------------- INIT FORM
            Dim FRM_izvjesce As New Frm_Custom_Jallero_UTROSAK_SIROVINE
            FRM_izvjesce.SetData(finalListLocal)
            FRM_izvjesce.ShowDialog()

            ' --------------------- ERROR MSG (DB SERVER)
        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Sold articles with margin (RUC). Sales for the period are loaded directly, and average
    ''' purchase prices come from a background calculation job. Unit net price, margin, total margin
    ''' and margin percentage are then added to a copy of the sales table.
    ''' </summary>
    Private Sub btn_PRODANI_ARTIKLI_RUC_Click(sender As Object, e As EventArgs) Handles btn_PRODANI_ARTIKLI_RUC.Click
        Try
            ' STATUS: READY

            mod_STARTUP.memFrm_Izvj_SelectPeriod.ShowDialog()
            If mod_STARTUP.memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Get Period
                Dim varSelectedDay_Start As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varSelectedDay_End As Date = mod_STARTUP.memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' Both days are set to whole-day bounds before the direct database call.
                varSelectedDay_Start = New DateTime(varSelectedDay_Start.Year, varSelectedDay_Start.Month, varSelectedDay_Start.Day, 0, 0, 0)
                varSelectedDay_End = New DateTime(varSelectedDay_End.Year, varSelectedDay_End.Month, varSelectedDay_End.Day, 23, 59, 59)
                Dim varPeriodType As Enum_Period_Type = Enum_Period_Type.PERIOD

                ' Get data
                Dim RES_OBJ As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(varSelectedDay_Start, varSelectedDay_End, varPeriodType)

                ' -------- CUSTOM ----------
                Dim customObjectCalvatec = New cls_custom_Jallero_PRODANI_ARTIKLI
                ' The sales result is copied into the custom object field by field. Table and view
                ' assignments share the same objects.
                customObjectCalvatec.SelDate_Start = RES_OBJ.SelDate_Start
                customObjectCalvatec.SelDate_End = RES_OBJ.SelDate_End
                customObjectCalvatec.ArticlesDTable = RES_OBJ.ArticlesDTable
                customObjectCalvatec.ArticlesDView_FULL = RES_OBJ.ArticlesDView_FULL
                customObjectCalvatec.v__T_O_T_A_L__OSNOVICA = RES_OBJ.v__T_O_T_A_L__OSNOVICA
                customObjectCalvatec.v__T_O_T_A_L__PDV = RES_OBJ.v__T_O_T_A_L__PDV
                customObjectCalvatec.v__T_O_T_A_L__PNP = RES_OBJ.v__T_O_T_A_L__PNP
                customObjectCalvatec.v__T_O_T_A_L = RES_OBJ.v__T_O_T_A_L
                customObjectCalvatec.SortBy_Index = RES_OBJ.SortBy_Index
                customObjectCalvatec.SortBy_Description = RES_OBJ.SortBy_Description

                '1.
                Dim artikli_OBJECT As cls_osn_ARTIKAL_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(New cls_osn_ARTIKAL_List)

                ' The calculation job receives the full article list, loaded with an empty query
                ' object, and returns the same list type in ResObj.
                Dim frmWAIT_BW_MAIN = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.KALKULACIJA_ARTIKALA, var_DatabaseObject, mod_LANGUAGE.str_UC_Admin_WaitMsg_KALKULACIJA_ARTIKLA)
                frmWAIT_BW_MAIN.ArgumentObj_1 = artikli_OBJECT
                frmWAIT_BW_MAIN.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If frmWAIT_BW_MAIN.Var_ErrorDescription = "" Then
                    Dim artikli_OBJECT_ALL = CType(frmWAIT_BW_MAIN.ResObj, cls_osn_ARTIKAL_List)

                    ' The calculation rows are wrapped in a KALKULACIJA list, and only its table
                    ' rows are used below.
                    Dim var_NC_List_ALL As New cls_man_KALKULACIJA_ARTIKLA_List
                    var_NC_List_ALL.Lista_DTable = artikli_OBJECT_ALL.Lista_DTable
                    var_NC_List_ALL.Lista_DView = var_NC_List_ALL.Lista_DTable.DefaultView

                    ' Copy gives an independent table, so the columns added here leave
                    ' ArticlesDTable unchanged. Columns.Add with no arguments adds a column whose
                    ' name DataTable generates automatically.
                    customObjectCalvatec.ArticlesDTable_CALVATEC = customObjectCalvatec.ArticlesDTable.Copy()
                    customObjectCalvatec.ArticlesDTable_CALVATEC.Columns.Add()

                    ' new columns
                    customObjectCalvatec.ArticlesDTable_CALVATEC.Columns.Add("Cijena_VPC", Type.GetType("System.Double"))
                    ' ProsNab_VPC is created empty here. The loops below read it after the
                    ' per-article insert calls.
                    customObjectCalvatec.ArticlesDTable_CALVATEC.Columns.Add("ProsNab_VPC", Type.GetType("System.Double"))
                    customObjectCalvatec.ArticlesDTable_CALVATEC.Columns.Add("Marza", Type.GetType("System.Double"))
                    customObjectCalvatec.ArticlesDTable_CALVATEC.Columns.Add("RUC", Type.GetType("System.Double"))
                    customObjectCalvatec.ArticlesDTable_CALVATEC.Columns.Add("RUC_percent", Type.GetType("System.Double"))

                    ' Calls Insert_New_PROSJECNA_NABAVNA_CIJENA once for each calculation row.
                    ' This has to run before the price loops, which read ProsNab_VPC from
                    ' ArticlesDTable_CALVATEC.
                    For Each itm As DataRow In var_NC_List_ALL.Lista_DTable.Rows
                        customObjectCalvatec.Insert_New_PROSJECNA_NABAVNA_CIJENA(itm)
                    Next

                    ' set cijena prodaje, set marza
                    Dim ukupno As Double
                    Dim ukupno_PDV As Double
                    Dim ukupno_PNP As Double
                    Dim kolicina As Double
                    Dim cijena As Double
                    Dim varProsNabCijena_VPC As Double
                    For Each stItm As DataRow In customObjectCalvatec.ArticlesDTable_CALVATEC.Rows
                        ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("Total"))
                        ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("PDV"))
                        ukupno_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("PNP"))
                        kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("Kolicina"))

                        cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("ar_cijena"))
                        varProsNabCijena_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("ProsNab_VPC"))

                        ' Net base is Total minus PDV minus PNP, and the unit net price is that
                        ' base divided by Kolicina, rounded to 2 places. For example, Total 125,
                        ' PDV 25, PNP 0 and Kolicina 4 give a base of 100 and Cijena_VPC 25.00.
                        ' With ProsNab_VPC 18.40, Marza is 6.60.
                        Dim varOsnovica As Double = (ukupno - ukupno_PDV - ukupno_PNP)

                        Dim varCijenaTemp As Double ' vrijednost 
                        ' A zero quantity would make the double division return Infinity or NaN,
                        ' so the unit price is set to 0 instead.
                        If kolicina <> 0 Then
                            varCijenaTemp = Math.Round(varOsnovica / kolicina, 2)
                        Else
                            varCijenaTemp = 0
                        End If

                        stItm("Cijena_VPC") = varCijenaTemp
                        stItm("Marza") = Math.Round(varCijenaTemp - varProsNabCijena_VPC, 2)
                    Next

                    ' A second pass is needed because RUC and RUC_percent read the Marza values
                    ' written by the first loop. Continuing the example, RUC = 6.60 * 4 = 26.40
                    ' and RUC_percent = 6.60 / 18.40 * 100 ≈ 35.87. A zero purchase price leaves
                    ' the percentage empty (DBNull).
                    For Each stItm As DataRow In customObjectCalvatec.ArticlesDTable_CALVATEC.Rows
                        varProsNabCijena_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("ProsNab_VPC"))
                        stItm("RUC") = mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("Marza")) * mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("Kolicina"))

                        If varProsNabCijena_VPC <> 0 Then
                            stItm("RUC_percent") = (mod_convert_data_DB_To_APP_Get_DOUBLE(stItm("Marza")) / varProsNabCijena_VPC) * 100
                        Else
                            stItm("RUC_percent") = System.DBNull.Value
                        End If
                    Next

                    ' The report form uses this view over the extended copy, while
                    ' ArticlesDView_FULL still shows the original sales table.
                    customObjectCalvatec.ArticlesDView_CALVATEC = customObjectCalvatec.ArticlesDTable_CALVATEC.DefaultView

                    ' Prikaz
                    Dim FRM_izvjesce As New Frm_Custom_Jallero_PRODANI_ARTIKLI_RUC
                    FRM_izvjesce.SetData(customObjectCalvatec)
                    FRM_izvjesce.ShowDialog()
                Else
                    Dim MSGFORM As New frm_Pub_MESSAGEBOX(frmWAIT_BW_MAIN.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    MSGFORM.ShowDialog()
                End If

            End If

        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the menu when it was opened with ShowDialog, the same way the
    ''' Escape key does.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Dim MSGFORM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSGFORM.ShowDialog()
        End Try
    End Sub
#End Region

End Class
