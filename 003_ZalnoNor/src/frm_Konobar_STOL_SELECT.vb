' Shows a modal table picker that lets a waiter either move the current open bill to another table
' or move selected bill items onto another table's bill. The caller creates the form with a mode
' and then calls SetData with the terrace/table list and the current bill. SetData builds the
' terrace and table panels, marks tables that have open bills, and shows the current table number.
' A table is chosen either by typing its name and pressing Enter (PC program type) or by clicking
' a table button. Both paths go through StartOption_STOL_SELECTED, which dispatches on the mode.
' The result comes back through DialogResult and the public New_Stol_* fields, and every method
' catches and logs its own exceptions under a numeric code.
Imports Infragistics.Win.UltraWinGrid
Imports Newtonsoft.Json
Public Class frm_Konobar_STOL_SELECT
    ''' <summary>
    ''' Terrace/table list passed to SetData; its Terase_Dtable feeds the terrace chooser opened
    ''' with F4.
    ''' </summary>
    Private Cur_TerasaStolovi_Object As cls_osn_TERASE_STOLOVI_List
    ''' <summary>
    ''' GUI wrapper created in INIT_Terase_Stolovi that owns the terrace and table panels and raises
    ''' the table-click event. It stays Nothing until SetData runs, so pressing F2 or F4 before that
    ''' throws, and the exception is caught and logged.
    ''' </summary>
    Private Cur_TerasaStolovi_GUI_Object As cls_osn_TERASA_gui_List
    ''' <summary>
    ''' Bill the form was opened for. Its Stol_Number and Stol_Name detect a pick of the same table,
    ''' and its Konobar_ID is used for ownership checks, the refresh and the new bill.
    ''' </summary>
    Private v_Current_RACUN As cls_main_OTVORENI_RACUN
    ''' <summary>
    ''' Rows copied into the target table's bill in item-move mode; the caller must fill it before a
    ''' table is chosen in that mode. The bill-move path never reads it.
    ''' </summary>
    Public SelArticleDTable As DataTable
    ''' <summary>
    ''' Mode that selects both the headline texts and which selection handler runs.
    ''' </summary>
    Public enum_FormSelectTable As Enum_SelectTable


    ''' <summary>
    ''' Results for the caller, meant to be read after DialogResult OK. New_Stol_Name is set only in
    ''' bill-move mode. In item-move mode the ID and label are assigned before the ownership checks,
    ''' so they can hold values even when the dialog is not closed with OK.
    ''' </summary>
    Public New_Stol_ID As Integer
    Public New_Stol_Oznaka As Integer
    Public New_Stol_Name As String

    ''' <summary>
    ''' The mode is stored before SetAllStaticStrings because that method picks the headlines from
    ''' it; the border style follows the toolbar configuration flag.
    ''' </summary>
    Public Sub New(ByVal SettigsObj As cls_settings_rad_osnovno, ByVal in_FormSelectTable As Enum_SelectTable)
        Try
            InitializeComponent()
            Me.enum_FormSelectTable = in_FormSelectTable
            Display_GUI()
            SetAllStaticStrings()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902300" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub frm_Konobar_Izmjena_Stol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F2 refreshes the table markings, F4 opens the terrace chooser and Escape cancels.
            ' The button handlers are called with Nothing because they ignore their arguments.
            Select Case e.KeyCode
                Case Keys.F2
                    UltraButton_REFRESH_Click(Nothing, Nothing)

                Case Keys.F4
                    StartOption_ODABIR_TERASE()

                Case Keys.Escape
                    UltraButton_Cancel_Click(Nothing, Nothing)
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub PanelLabelsMain_Resize(sender As Object, e As EventArgs) Handles PanelLabelsMain.Resize
        Try
            Dim MainPanel_Width As Integer = PanelLabelsMain.Width
            Dim SubPanel_Width As Integer = Panel_Labels.Width

            ' Centres the label strip horizontally. The division yields a Double that is converted
            ' to Integer when the Point is built, e.g. (801 - 200) / 2 = 300.5 becomes 300 under
            ' VB's round-half-to-even. A strip wider than the panel gets a negative X.
            Panel_Labels.Location = New Point((MainPanel_Width - SubPanel_Width) / 2, Panel_Labels.Location.Y)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902542" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub PanelStolovi_Resize(sender As Object, e As EventArgs) Handles panel_MAIN.Resize
        Try
            ' Stacks the tables panel on top and the terrace strip below it, keeping the strip's
            ' height as set in INIT_Terase_Stolovi. For example, a 600 px main panel with a 120 px
            ' terrace strip gives tables 480 px and puts the strip at y = 480.
            panel_SUB_STOLOVI.Width = panel_MAIN.Width
            panel_SUB_STOLOVI.Height = panel_MAIN.Height - panel_SUB_TERASE.Height
            panel_SUB_STOLOVI.Location = New Point(0, 0)

            panel_SUB_TERASE.Width = panel_MAIN.Width
            panel_SUB_TERASE.Location = New Point(0, panel_SUB_STOLOVI.Height)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50907703" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' Any other mode leaves the window title and headline unchanged.
            Select Case Me.enum_FormSelectTable
                Case Enum_SelectTable.IZMJENA_STOLA_ZA_RACUN
                    Me.Text = str_SelectStol_IZMJENA_STOLA_ZA_RACUN_Headline
                    lbl_main.Text = str_SelectStol_IZMJENA_STOLA_ZA_RACUN_Headline

                Case Enum_SelectTable.PREBACIVANJE_STAVKI_NA_STOL
                    Me.Text = str_SelectStol_PREBACIVANJE_STAVKI_NA_STOL_Headline
                    lbl_main.Text = str_SelectStol_PREBACIVANJE_STAVKI_NA_STOL_Headline

            End Select

            lbl_stat1.Text = str_SelectStol_LblStat_1
            lbl_stat2.Text = str_SelectStol_LblStat_2
            lab_F_options.Text = str_SelectStol_Foptions

            UltraButton_REFRESH.Text = str_Btn_OSVJEZI_PODATKE

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902303" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(ByVal InObj As cls_osn_TERASE_STOLOVI_List, ByVal in_Current_RACUN As cls_main_OTVORENI_RACUN)
        Try
            ' The order matters: the bill must be stored before the refresh reads its Konobar_ID,
            ' and INIT must create the GUI object before the refresh draws on it.
            v_Current_RACUN = in_Current_RACUN
            INIT_Terase_Stolovi(InObj)
            StartOption_REFRESH_DATA()

            ' Runs after the tables are drawn, so a Nothing bill fails here, but only after the
            ' layout is already built; the failure is logged.
            lbl_CurrentTable_Nr.Text = in_Current_RACUN.Stol_Number
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902304" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_NewTable_Nr)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_REFRESH)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On the PC program type the user types a table number, so only the text box and F-key
            ' hint are shown and focused. Other types get the touch buttons instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_REFRESH.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_stat2.Visible = True
                txt_NewTable_Nr.Visible = True
                lab_F_options.Visible = True

                txt_NewTable_Nr.Select()
                txt_NewTable_Nr.Focus()
            Else
                UltraButton_REFRESH.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_stat2.Visible = False
                txt_NewTable_Nr.Visible = False
                lab_F_options.Visible = False

                lbl_CurrentTable_Nr.Select()
                lbl_CurrentTable_Nr.Focus()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_NewTable_Nr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NewTable_Nr.KeyDown
        Try
            ' Enter submits the raw text; only the mode handlers check it for emptiness.
            If e.KeyCode = Keys.Enter Then
                StartOption_STOL_SELECTED(txt_NewTable_Nr.Text)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902308" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_NewTable_Nr_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NewTable_Nr.GotFocus
        Try
            txt_NewTable_Nr.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            txt_NewTable_Nr.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902309" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_NewTable_Nr_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NewTable_Nr.LostFocus
        Try
            txt_NewTable_Nr.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            txt_NewTable_Nr.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

            ' On the PC type focus is pulled back whenever the box loses it, so keystrokes keep
            ' going to the table-number field.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                txt_NewTable_Nr.Select()
                txt_NewTable_Nr.Focus()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902310" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Assigning DialogResult closes the modal form and hands Cancel to the caller.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902311" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_REFRESH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_REFRESH.Click
        Try
            StartOption_REFRESH_DATA()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902312" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_ODABIR_TERASE()
        Try
            Dim new_TERASA As Integer
            Dim new_TERASA_NAME As String


            Dim ObjListForm_PubSelect_SmallItems As New frm_Pub_LIST_SELECT_SMALL
            ObjListForm_PubSelect_SmallItems.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_TERASA
            ' The chooser lists the terraces from the table list held by this form.
            ObjListForm_PubSelect_SmallItems.SetData(Cur_TerasaStolovi_Object.Terase_Dtable)
            ObjListForm_PubSelect_SmallItems.ShowDialog()
            ' Repaints this form after the child dialog closes, before acting on its result.
            Me.Refresh()
            Application.DoEvents()

            If ObjListForm_PubSelect_SmallItems.DialogResult = Windows.Forms.DialogResult.OK Then
                ' On OK only ts_id_pk drives the terrace switch in the GUI object; the chooser is
                ' disposed on every path that reaches the end of the Try.
                new_TERASA = mod_convert_data_DB_To_APP_Get_INTEGER(ObjListForm_PubSelect_SmallItems.sel_SortByRow.Cells("ts_id_pk").Value)
                new_TERASA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(ObjListForm_PubSelect_SmallItems.sel_SortByRow.Cells("ts_name").Value)

                Cur_TerasaStolovi_GUI_Object.Rest_Functions_Select_TERASA_BY_ID(new_TERASA)
            End If
            ObjListForm_PubSelect_SmallItems.Dispose()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902313" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_REFRESH_DATA()
        Try
            Dim DTable_Result As DataTable

            ' Loads open bill headers with -1 passed for all three arguments.
            DTable_Result = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
            ' Table images are reset first so a table whose bill has closed since the last refresh
            ' loses its marking before current open bills are drawn over the defaults.
            Cur_TerasaStolovi_GUI_Object.Function_Display_STOLOVI_IMAGES_DEFAULT()
            Cur_TerasaStolovi_GUI_Object.Function_Display_STOLOVI_OTVORENI_RACUNI(DTable_Result, v_Current_RACUN.Konobar_ID)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902315" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub INIT_Terase_Stolovi(ByVal InObj As cls_osn_TERASE_STOLOVI_List)
        Try
            Cur_TerasaStolovi_Object = InObj
            ' The GUI object builds its own panels, which are placed into the two sub-panels, and
            ' the table-click event is wired to this form.
            Cur_TerasaStolovi_GUI_Object = New cls_osn_TERASA_gui_List(True, False, Cur_TerasaStolovi_Object)
            AddHandler Cur_TerasaStolovi_GUI_Object.Event_Button_STOL_Clicked, AddressOf UltraButton_STOLOVI_Click
            panel_SUB_STOLOVI.Controls.Add(Cur_TerasaStolovi_GUI_Object.v_Panel_STOLOVI)
            panel_SUB_TERASE.Controls.Add(Cur_TerasaStolovi_GUI_Object.v_Panel_TERASE)
            ' Terrace strip height is the configured button height times v_Panel_TERASE_Heigth,
            ' e.g. 60 × 2 = 120 px. The resize call then re-splits the main panel for the new
            ' height.
            panel_SUB_TERASE.Height = varConfig_Terasa_Button_HEIGTH * Cur_TerasaStolovi_GUI_Object.v_Panel_TERASE_Heigth
            Cur_TerasaStolovi_GUI_Object.Rest_Functions_Select_TERASA_FIRST()
            PanelStolovi_Resize(Nothing, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902316" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Button clicks pass the table's name, the same kind of value as typed text, so both input
    ''' paths go through identical validation.
    ''' </summary>
    Private Sub UltraButton_STOLOVI_Click(ByVal in_Stol_TAG As cls_osn_TERASA_Btn_Tag_Stol)
        Try
            StartOption_STOL_SELECTED(in_Stol_TAG.v_StolName)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902319" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_STOL_SELECTED(ByVal NewStolText As String)
        Try
            ' Modes other than these two ignore the selection.
            Select Case Me.enum_FormSelectTable
                Case Enum_SelectTable.IZMJENA_STOLA_ZA_RACUN
                    StartOption_STOL_SELECTED_IZMJENA_STOLA_ZA_RACUN(NewStolText)

                Case Enum_SelectTable.PREBACIVANJE_STAVKI_NA_STOL
                    StartOption_STOL_SELECTED_PREBACIVANJE_STAVKI(NewStolText)
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902314" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the whole current bill. Empty text shows an error, the same table closes with Cancel,
    ''' an unknown name shows an error, and an occupied table shows an error naming its waiter. A
    ''' free table gets the bill header rewritten to it, the outputs are set, and the dialog closes
    ''' with OK.
    ''' </summary>
    Public Sub StartOption_STOL_SELECTED_IZMJENA_STOLA_ZA_RACUN(ByVal NewStolText As String)
        Try
            Dim ObjRowStol As DataRow
            Dim new_STOL As Integer
            Dim new_STOL_NAME As Integer
            Dim new_STOL_DESCRIPTION As String
            Dim Info_Racuna_Object_ZA_ODABRANI_STOL As cls_main_OTVORENI_RACUN_Info
            Dim Result As Integer

            If NewStolText.Trim = "" Then
                Dim ObjFrm As New frm_Pub_MESSAGEBOX_TIMER(str_SelectStol_Msg_StolEmpty, Enum_MessageBox.MSG_ERROR) : ObjFrm.ShowDialog()
                txt_NewTable_Nr.Text = ""
                Exit Sub
            End If

            ' The text is compared with both the number and the name of the current table. For
            ' example, on table 5, typing "5" closes with Cancel and writes nothing to the
            ' database.
            If NewStolText = v_Current_RACUN.Stol_Number.ToString Or NewStolText = v_Current_RACUN.Stol_Name Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            ' Looks the table up by its name text; Nothing means no such table exists.
            ObjRowStol = modKonobar_Get_STOL_ByName_Row(NewStolText)
            If ObjRowStol Is Nothing Then
                Dim ObjFrm As New frm_Pub_MESSAGEBOX_TIMER(str_SelectStol_Msg_WrongStol, Enum_MessageBox.MSG_ERROR) : ObjFrm.ShowDialog() : ObjFrm.Dispose()
                txt_NewTable_Nr.Text = ""
                Exit Sub
            End If

            new_STOL = mod_convert_data_DB_To_APP_Get_INTEGER(ObjRowStol("st_id_pk"))
            ' The table label in st_name is converted to Integer and returned as New_Stol_Oznaka;
            ' st_description becomes New_Stol_Name.
            new_STOL_NAME = mod_convert_data_DB_To_APP_Get_INTEGER(ObjRowStol("st_name"))
            new_STOL_DESCRIPTION = mod_convert_data_DB_To_APP_Get_TEXT(ObjRowStol("st_description"))
            Info_Racuna_Object_ZA_ODABRANI_STOL = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_INFO(new_STOL)


            ' An info ID of -1 means the chosen table has no open bill.
            If Info_Racuna_Object_ZA_ODABRANI_STOL.ID <> -1 Then 'stol je zauzet
                Dim Konobar_Name As String = modKonobar_Get_KONOBAR_Name(Info_Racuna_Object_ZA_ODABRANI_STOL.Konobar_ID)

                txt_NewTable_Nr.Text = ""
                Dim ObjFrm As New frm_Pub_MESSAGEBOX_TIMER(str_SelectStol_Msg_StolTaken & " " & Konobar_Name & "!", Enum_MessageBox.MSG_ERROR)
                ObjFrm.ShowDialog()
                ObjFrm.Dispose()
                txt_NewTable_Nr.Text = ""
            Else ' stol je slobodan, mozemo da napravimo novi racun
                ' Rewrites the current bill header to the new table ID, keeping the same waiter;
                ' the dialog then closes with OK.
                Result = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, True, v_Current_RACUN.Konobar_ID, new_STOL)

                New_Stol_ID = new_STOL
                New_Stol_Oznaka = new_STOL_NAME
                Me.New_Stol_Name = new_STOL_DESCRIPTION

                DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50902314" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Moves the selected items onto the chosen table's bill. The empty, same-table and
    ''' unknown-name checks are the same as in bill-move mode. The open-bill checks below then
    ''' decide whether the move may proceed.
    ''' </summary>
    Public Sub StartOption_STOL_SELECTED_PREBACIVANJE_STAVKI(ByVal NewStolText As String)
        Try
            Dim ObjRowStol As DataRow
            Dim Konobar_RACUN_Info As cls_main_OTVORENI_RACUN_Info
            Dim Track_OTVORENI_RACUN_INIT As cls_main_RACUN_Init
            Dim ObjNew_Otvoreni_Racun As cls_main_OTVORENI_RACUN

            If NewStolText.Trim = "" Then
                Dim ObjFrm As New frm_Pub_MESSAGEBOX_TIMER(str_OdabirStola_Msg_StolEmpty, Enum_MessageBox.MSG_ERROR) : ObjFrm.ShowDialog()
                txt_NewTable_Nr.Text = ""
                Exit Sub
            End If

            If NewStolText = v_Current_RACUN.Stol_Number.ToString Or NewStolText = v_Current_RACUN.Stol_Name Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            ObjRowStol = modKonobar_Get_STOL_ByName_Row(NewStolText)
            If ObjRowStol Is Nothing Then
                Dim ObjFrm As New frm_Pub_MESSAGEBOX_TIMER(str_OdabirStola_Msg_WrongStol, Enum_MessageBox.MSG_ERROR) : ObjFrm.ShowDialog() : ObjFrm.Dispose()
                txt_NewTable_Nr.Text = ""
                Exit Sub
            End If

            New_Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ObjRowStol("st_id_pk"))
            New_Stol_Oznaka = mod_convert_data_DB_To_APP_Get_INTEGER(ObjRowStol("st_name"))


            Konobar_RACUN_Info = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_INFO(New_Stol_ID)
            ' Outcomes: no open bill proceeds. A bill flagged Is_Used is rejected. Another
            ' waiter's bill is rejected only when the access-to-all-tables setting is 0. The same
            ' waiter's bill proceeds.
            If Konobar_RACUN_Info.ID = -1 Then  'stol je slobodan, mozemo da prebacimo stavke

            ElseIf Konobar_RACUN_Info.Is_Used = True Then 'stol je zauzet, ima otvoren racun, netmozemo ga uzet
                Dim MSGBox As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill, Enum_MessageBox.MSG_ERROR)
                MSGBox.ShowDialog()
                MSGBox.Dispose()

                txt_NewTable_Nr.Text = ""
                Exit Sub
            Else
                If v_Current_RACUN.Konobar_ID <> Konobar_RACUN_Info.Konobar_ID Then ' stol je zauzet, taj stol je nekog konobara kome smo mi ovo napravili
                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 0 Then
                        Dim Konobar_Name_OWNER As String = modKonobar_Get_KONOBAR_Name(Konobar_RACUN_Info.Konobar_ID)
                        Dim ObjFrm As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Stol_MsgBox_TableAlreadyTakenByKonobar & Konobar_Name_OWNER & ".", Enum_MessageBox.MSG_ERROR) : ObjFrm.ShowDialog() : ObjFrm.Dispose()
                        txt_NewTable_Nr.Text = ""
                        Exit Sub
                    Else
                    End If
                Else
                End If
            End If
            ' Initialises the waiter/table pair, passing the access setting. The returned ID_after
            ' and item table form the basis of the bill built below.
            Track_OTVORENI_RACUN_INIT = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(v_Current_RACUN.Konobar_ID, New_Stol_ID, varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA)

            'instanca
            ObjNew_Otvoreni_Racun = New cls_main_OTVORENI_RACUN
            ObjNew_Otvoreni_Racun.Stol_ID = New_Stol_ID
            ObjNew_Otvoreni_Racun.Konobar_ID = v_Current_RACUN.Konobar_ID
            ObjNew_Otvoreni_Racun.Vrijeme = Now()
            ObjNew_Otvoreni_Racun.ID = Track_OTVORENI_RACUN_INIT.ID_after
            ObjNew_Otvoreni_Racun.Stavke_DTable = Track_OTVORENI_RACUN_INIT.StavkeRacunaDTable
            ' The view is taken from the same DataTable, so the rows imported below also appear in
            ' it.
            ObjNew_Otvoreni_Racun.Stavke_DView = ObjNew_Otvoreni_Racun.Stavke_DTable.DefaultView
            ObjNew_Otvoreni_Racun.Is_Used = False

            ' ImportRow copies each selected row, keeping its values and state, and appends it
            ' after the rows returned by the init call. The selected rows must match that table's
            ' columns.
            For Each ObjSelRow As DataRow In SelArticleDTable.Rows
                ObjNew_Otvoreni_Racun.Stavke_DTable.ImportRow(ObjSelRow)
            Next
            ObjNew_Otvoreni_Racun.Is_Used = False

            ' Saves the whole target bill with the appended items; this method does not touch the
            ' source bill's rows.
            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(ObjNew_Otvoreni_Racun)

            DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            ' Unlike the other handlers, this one shows the exception message to the user before
            ' logging it.
            Dim ObjFrm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : ObjFrm.ShowDialog()


            mod_LOG_ERRORS.mod_log_ErrorFileWrite("91209055" & vbNewLine & ex.ToString)
        End Try
    End Sub



End Class
