' Runs a reservation plan form for one day: it draws the terraces and their tables, marks the
' tables that hold reservations, and lets the user open reservation lists, create a reservation or
' act on an existing one. The caller builds the form, optionally presets a waiter through the
' public waiter fields, and then calls SetData. SetData keeps the reservation list and passes the
' table data to INIT_Terase_Stolovi, which builds the table GUI object and subscribes to its
' table-click event. Table clicks, typed table names, function keys and bottom buttons all go
' through the StartOption methods. After each change, StartOption_REFRESH_DATA reloads the
' reservations from the database and repaints the tables.
Option Explicit On
Option Infer Off

Imports ZalnoNor.mod_object_to_object
Imports ZalnoNor.mod_convert_data
Imports ZalnoNor.mod_KONOBAR
''' <summary>
''' Every event handler and StartOption method catches its own exceptions and writes them to the
''' error log with a numeric tag, so a failure never reaches the caller. Only check-in also shows
''' the error message to the user.
''' </summary>
Public Class frm_Manag_REZERVACIJA_Shema

#Region "Declarations Variables"
    ''' <summary>
    ''' Objekt se definira na load-u forme transaction terase i stolovi. Prolkoz forme podaci se passaju preko pointera
    ''' </summary>
    ''' <remarks></remarks>
    Dim Cur_TerasaStolovi_Object As cls_osn_TERASE_STOLOVI_List
    ''' <summary>
    ''' Objekt se definira na load-u forme transaction terase i stolovi. Prolkoz forme podaci se passaju preko pointera
    ''' </summary>
    ''' <remarks></remarks>
    Dim Cur_TerasaStolovi_GUI_Object As cls_osn_TERASA_gui_List
    ''' <summary>
    ''' Holds the reservations for the shown day. StartOption_REFRESH_DATA replaces it with the
    ''' object the database call returns, so code should read it again after each refresh and not
    ''' keep an older reference.
    ''' </summary>
    Dim v_Current_RESERVATION_LIST_Obj As cls_man_REZERVACIJA_Lista

    ''' <summary>
    ''' Ova LISTA se koristi samo na load formi. Moze se koristit i u budućnosti u toku rada ali treba je u tom slucaju tu kreirat
    ''' </summary>
    Dim Konobari_LIST As cls_osn_KONOBAR_List
    ''' <summary>
    ''' Izaberi konobar - ako je program postavljen s ovim tagom
    ''' </summary>
    Public Current_Konobar_ID As Integer
    ''' <summary>
    ''' Together with Current_Konobar_ID, these hold the waiter preset by the caller. An ID of -1
    ''' means no waiter is preset, so check-in asks the user to pick one from a list.
    ''' </summary>
    Public Current_Konobar_Sifra As Integer
    Public Current_Konobar_Name As String
#End Region

#Region "Form Events"
    ''' <summary>
    ''' KONSTRUKTOR FORME
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Display_GUI runs right after InitializeComponent because it styles and hides controls
        ' that the designer code creates. The waiter fields are then reset to the "no preset
        ' waiter" value, -1.
        Try
            InitializeComponent()
            Display_GUI()
            Current_Konobar_ID = -1
            Current_Konobar_Sifra = -1
            Current_Konobar_Name = ""
            SetAllStaticStrings()
            ' The configuration flag picks a fixed single border for the toolbar layout, and
            ' otherwise no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700400" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Funkcija kojom se rješavaju slučajevi kad aplikacije koristi i tipkovnice
    ''' Pozivi iz KEYDOWN eventa PanelGumbiStolovi-ja ne hvataju ove opcije
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_rezervacije_shema_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Gives keyboard users the same options as the bottom buttons. F2 refreshes, F4 chooses a
        ' terrace, F6, F7 and F8 open the full, checked-in and open reservation lists, and Escape
        ' closes the form.
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_REFRESH_DATA()
                Case Keys.F4
                    StartOption_ODABIR_TERASE()
                Case Keys.F6
                    StartOption_RESERVATION_LIST_ALL()
                Case Keys.F7
                    StartOption_RESERVATION_LIST_CHECKED()
                Case Keys.F8
                    StartOption_RESERVATION_LIST_UNCHECKED()
                Case Keys.Escape
                    StartOption_EXIT()
                ' F3 and F5 are caught here but do nothing.
                Case Keys.F3
                Case Keys.F5

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700402" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Form Methods"
    ''' <summary>
    ''' Potrebno je pozvati funkciju zbog Language opcija
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetAllStaticStrings()
        ' Sets every caption from the language module, so this must run after InitializeComponent.
        ' It can be called again to redraw the captions after a language change.
        Try
            Me.Text = mod_LANGUAGE.str_ResListSchema_Caption
            lbl_main.Text = mod_LANGUAGE.str_ResListSchema_Headline

            lbl_stat1.Text = mod_LANGUAGE.str_PT_OZNAKA_STOLA

            lab_F_options_1.Text = mod_LANGUAGE.str_ResListSchema_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE.str_ResListSchema_Foptions_2

            UltraButton_Refresh_data.Text = mod_LANGUAGE.str_Btn_OSVJEZI_PODATKE
            UltraButton_ReservationList_ALL.Text = mod_LANGUAGE.str_Btn_LISTA_SVIH_REZERVACIJA
            UltraButton_ReservationList_CHECKED.Text = mod_LANGUAGE.str_Btn_LISTA_PRIMLJENIH_REZERVACIJA
            UltraButton_ReservationList_UNCHECKED.Text = mod_LANGUAGE.str_Btn_LISTA_OTVORENIH_REZERVACIJA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700403" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, since every other method uses the reservation list
    ''' and the GUI object set up here. The tables are first reset to their default images and then
    ''' painted from the reservation table, so marks left from an earlier state disappear.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_osn_TERASE_STOLOVI_List, ByVal in_ReservObj As cls_man_REZERVACIJA_Lista)
        Try
            v_Current_RESERVATION_LIST_Obj = in_ReservObj
            INIT_Terase_Stolovi(InObj)
            Cur_TerasaStolovi_GUI_Object.Function_Display_STOLOVI_IMAGES_DEFAULT()
            Cur_TerasaStolovi_GUI_Object.Function_Display_STOLOVI_REZERVACIJE(v_Current_RESERVATION_LIST_Obj.Reservation_DTable)
            lbl_day.Text = mod_LANGUAGE.str_PT_ZA_DAN & " " & in_ReservObj.Nadnevak.ToString("dd.MM.yyyy")

            ' Builds the count line from three totals. For example, with 5 reservations in total,
            ' 2 checked in and 3 open, it reads the "all" text followed by 5, four spaces, the
            ' "checked" text followed by 2, four spaces, and the "unchecked" text followed by 3.
            lbl_nr_of.Text = mod_LANGUAGE.str_ResListSchema_BrRez_ALL & " " & CStr(in_ReservObj.NR_OF_Reservation_TOTAL) & "    " & mod_LANGUAGE.str_ResListSchema_BrRez_CHECKED & " " & CStr(in_ReservObj.NR_OF_Reservation_CHECKED) & "    " & mod_LANGUAGE.str_ResListSchema_BrRez_UNCHECKED & " " & CStr(in_ReservObj.NR_OF_Reservation_UNCHECKED)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700404" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the action menu shown when a reserved table is chosen. The Index values 1, 2 and 3
    ''' must match the Select Case in StartOption_RESERVATION_ACTION_CLICK, so a new or reordered
    ''' row has to be changed in both places. Returns Nothing if building the table fails.
    ''' </summary>
    Public Function GetDatatable_REZERVACIJA_ACTION() As DataTable
        Try
            Dim tbl_stolovi As New DataTable
            tbl_stolovi.Columns.Add("Index", Type.GetType("System.Int32"))
            tbl_stolovi.Columns.Add("Name", Type.GetType("System.String"))

            tbl_stolovi.Rows.Add(1, mod_LANGUAGE.str_ResListSchema_ListAction_DETALJI)
            tbl_stolovi.Rows.Add(2, mod_LANGUAGE.str_ResListSchema_ListAction_IZMJENA)
            tbl_stolovi.Rows.Add(3, mod_LANGUAGE.str_ResListSchema_ListAction_PREUZIMANJE)

            Return tbl_stolovi

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700405" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    Private Sub PanelLabelsMain_Resize(sender As Object, e As System.EventArgs) Handles PanelLabelsMain.Resize
        Try
            Dim maxWidth As Integer = PanelLabelsMain.Width
            Dim labWidth As Integer = Panel_Labels.Width

            ' Centers the labels panel horizontally and keeps its vertical position. For example,
            ' a container 801 wide with a panel 300 wide gives 501 / 2 = 250.5, which converts to
            ' 250 by rounding to the even number.
            Panel_Labels.Location = New Point((maxWidth - labWidth) / 2, Panel_Labels.Location.Y)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700407" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Picks one of two layouts from the program type. The PC layout shows the labels panel with
    ''' the function-key hints and hides the bottom buttons. Every other type hides the hints and
    ''' shows the five buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(lbl_day)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_nr_of)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_table)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Refresh_data)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ReservationList_ALL)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ReservationList_CHECKED)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ReservationList_UNCHECKED)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Refresh_data.Visible = False
                UltraButton_ReservationList_ALL.Visible = False
                UltraButton_ReservationList_CHECKED.Visible = False
                UltraButton_ReservationList_UNCHECKED.Visible = False
                UltraButton_Cancel.Visible = False

                PanelLabelsMain.Visible = True
                Panel_Bottom_Buttons.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Refresh_data.Visible = True
                UltraButton_ReservationList_ALL.Visible = True
                UltraButton_ReservationList_CHECKED.Visible = True
                UltraButton_ReservationList_UNCHECKED.Visible = True
                UltraButton_Cancel.Visible = True

                PanelLabelsMain.Visible = False
                Panel_Bottom_Buttons.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700408" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim varNumberOfColumns As Integer = 5
            Dim varCalculateColumnWidth As Integer
            Dim maxWidth As Integer = Panel_Bottom_Buttons.Width

            ' Splits the panel into five equal columns with four gaps between them. For example, a
            ' width of 1000 and a gap of 10 give (1000 - 40) / 5 = 192, so the buttons start at 0,
            ' 202, 404, 606 and 808.
            varCalculateColumnWidth = ((maxWidth) - ((varNumberOfColumns - 1) * var_RazmakIzmedjuBotuna)) / varNumberOfColumns

            Me.UltraButton_Refresh_data.Width = varCalculateColumnWidth
            Me.UltraButton_ReservationList_ALL.Width = varCalculateColumnWidth
            Me.UltraButton_ReservationList_CHECKED.Width = varCalculateColumnWidth
            Me.UltraButton_ReservationList_UNCHECKED.Width = varCalculateColumnWidth
            Me.UltraButton_Cancel.Width = varCalculateColumnWidth

            Me.UltraButton_Refresh_data.Location = New Point(0, Me.UltraButton_Refresh_data.Location.Y)
            Me.UltraButton_ReservationList_ALL.Location = New Point(varCalculateColumnWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_ReservationList_ALL.Location.Y)
            Me.UltraButton_ReservationList_CHECKED.Location = New Point(2 * varCalculateColumnWidth + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_ReservationList_CHECKED.Location.Y)
            Me.UltraButton_ReservationList_UNCHECKED.Location = New Point(3 * varCalculateColumnWidth + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_ReservationList_UNCHECKED.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(4 * varCalculateColumnWidth + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' The last button is widened to reach the panel's right edge, so it absorbs the
            ' rounding. For example, a width of 1003 and a gap of 10 give 963 / 5 = 192.6, rounded
            ' to 193. The Cancel button then starts at 812 and gets a width of 1003 - 812 = 191.
            Me.UltraButton_Cancel.Width = maxWidth - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700410" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the terraces strip at the bottom of the main panel and gives the tables panel all the
    ''' height above it. It relies on the terraces panel height set in INIT_Terase_Stolovi.
    ''' INIT_Terase_Stolovi also calls this handler directly with Nothing arguments, which is
    ''' possible because neither argument is read.
    ''' </summary>
    Private Sub Panel_Stolovi_Resize(sender As Object, e As System.EventArgs) Handles panel_MAIN.Resize

        Try

            panel_SUB_STOLOVI.Width = panel_MAIN.Width()
            panel_SUB_STOLOVI.Height = panel_MAIN.Height - panel_SUB_TERASE.Height
            panel_SUB_STOLOVI.Location = New Point(0, 0)

            panel_SUB_TERASE.Width = panel_MAIN.Width()
            panel_SUB_TERASE.Location = New Point(0, panel_SUB_STOLOVI.Height)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498755410" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Form Controls Methods"
    ''' <summary>
    ''' Enter submits the typed table name to the same lookup that ends in either a new reservation
    ''' or the action menu.
    ''' </summary>
    Private Sub txt_table_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_table.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                StartOption_ODABIR_STOLA_TXT(txt_table.Text)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700411" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Switches the text box to its focused style. The unfocused style is set once in Display_GUI.
    ''' </summary>
    Private Sub txt_table_GotFocus(sender As Object, e As EventArgs) Handles txt_table.GotFocus
        Try
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt_table)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498744411" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' OSNOVNI BUTTON EVENT HANDLER - ROUTER
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Refresh_data.Click, UltraButton_ReservationList_ALL.Click, UltraButton_ReservationList_CHECKED.Click, UltraButton_ReservationList_UNCHECKED.Click, UltraButton_Cancel.Click
        ' Routes clicks by the control's Name string. If a button is renamed in the designer, its
        ' click matches no case and is silently ignored.
        Try
            Dim Cur_UltraButton As Infragistics.Win.Misc.UltraButton
            Cur_UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Cur_UltraButton.Name
                Case "UltraButton_Refresh_data" : StartOption_REFRESH_DATA()
                Case "UltraButton_ReservationList_ALL" : StartOption_RESERVATION_LIST_ALL()
                Case "UltraButton_ReservationList_CHECKED" : StartOption_RESERVATION_LIST_CHECKED()
                Case "UltraButton_ReservationList_UNCHECKED" : StartOption_RESERVATION_LIST_UNCHECKED()
                Case "UltraButton_Cancel" : StartOption_EXIT()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700412" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Rest Methods"

    ''' <summary>
    ''' Builds a new GUI object from the table data and places its tables panel and terraces panel
    ''' into this form's panels. Its table-click event is wired to UltraButton_STOLOVI_Click, so
    ''' clicks on a table come back to this form.
    ''' </summary>
    Public Sub INIT_Terase_Stolovi(ByVal InObj As cls_osn_TERASE_STOLOVI_List)
        Try
            Cur_TerasaStolovi_Object = InObj

            Cur_TerasaStolovi_GUI_Object = New cls_osn_TERASA_gui_List(True, False, InObj)
            AddHandler Cur_TerasaStolovi_GUI_Object.Event_Button_STOL_Clicked, AddressOf UltraButton_STOLOVI_Click

            panel_SUB_STOLOVI.Controls.Add(Cur_TerasaStolovi_GUI_Object.v_Panel_STOLOVI)
            panel_SUB_TERASE.Controls.Add(Cur_TerasaStolovi_GUI_Object.v_Panel_TERASE)

            ' The terraces strip height is the configured button height multiplied by the value
            ' the GUI object reports for its terraces panel.
            panel_SUB_TERASE.Height = varConfig_Terasa_Button_HEIGTH * Cur_TerasaStolovi_GUI_Object.v_Panel_TERASE_Heigth

            ' The first terrace is selected before the layout pass, so the form opens with its
            ' tables already showing.
            Cur_TerasaStolovi_GUI_Object.Rest_Functions_Select_TERASA_FIRST()

            Panel_Stolovi_Resize(Nothing, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700413" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Raised by the GUI object when a table button is clicked. A table with no reservation on the
    ''' shown day leads to the new-reservation flow. A reserved table leads to the action menu for
    ''' that reservation.
    ''' </summary>
    Private Sub UltraButton_STOLOVI_Click(ByVal in_Stol_TAG As cls_osn_TERASA_Btn_Tag_Stol)
        Try

            Dim v_ReservationObj As cls_man_REZERVACIJA_Item
            v_ReservationObj = v_Current_RESERVATION_LIST_Obj.Get_Rezervacija_By_Table(in_Stol_TAG.v_StolID)

            If v_ReservationObj Is Nothing Then
                StartOption_RESERVATION_ACTION_NEW(in_Stol_TAG.v_StolID, in_Stol_TAG.v_StolName)
            Else
                StartOption_RESERVATION_ACTION_CLICK(v_ReservationObj)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700416" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Start Options"

    ''' <summary>
    ''' Lets the user pick a terrace from a small list dialog built from the terrace table. On OK,
    ''' the GUI object switches to the terrace whose ts_id_pk was chosen, passing the ID as a
    ''' string. Cancel changes nothing.
    ''' </summary>
    Public Sub StartOption_ODABIR_TERASE()
        Try
            Dim newFormListSelectSmall As New frm_Pub_LIST_SELECT_SMALL
            newFormListSelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_TERASA
            newFormListSelectSmall.SetData(Cur_TerasaStolovi_Object.Terase_Dtable)
            newFormListSelectSmall.ShowDialog()

            ' Repaints this form and processes pending messages, so the area under the closed
            ' dialog is redrawn before further work. The same pair follows the other modal dialogs
            ' in this form.
            Me.Refresh() : Application.DoEvents()

            If newFormListSelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim var_TerasaID As Integer
                Dim var_TerasaName As String
                var_TerasaID = mod_convert_data_DB_To_APP_Get_INTEGER(newFormListSelectSmall.sel_SortByRow.Cells("ts_id_pk").Value)
                var_TerasaName = mod_convert_data_DB_To_APP_Get_TEXT(newFormListSelectSmall.sel_SortByRow.Cells("ts_name").Value)

                Cur_TerasaStolovi_GUI_Object.Rest_Functions_Select_TERASA_BY_ID(CStr(var_TerasaID))
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700431" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a typed table description to a table row. Blank or whitespace-only text, or text
    ''' that matches no table, shows a timed error message and clears the text box. A match then
    ''' follows the same branch as a table click.
    ''' </summary>
    Public Sub StartOption_ODABIR_STOLA_TXT(ByVal NewStolText As String)
        Try
            If NewStolText.Trim = "" Then
                Dim newFormMessageBoxk As New frm_Pub_MESSAGEBOX_TIMER(str_ResListSchema_MsgBox_Table_TxtEmpty, Enum_MessageBox.MSG_ERROR)
                newFormMessageBoxk.ShowDialog()
                txt_table.Text = ""
                Exit Sub
            End If

            Dim newStolRow As DataRow
            newStolRow = modKonobar_Get_STOL_ByDescription_Row(NewStolText)

            If newStolRow Is Nothing Then
                Dim newFormMessageBoxk As New frm_Pub_MESSAGEBOX_TIMER(str_ResListSchema_MsgBox_Table_NotExists, Enum_MessageBox.MSG_ERROR)
                newFormMessageBoxk.ShowDialog()
                txt_table.Text = ""
                Exit Sub
            End If

            Dim StolID As Integer
            Dim StolName As Integer

            ' The table's ID and name are both read as integers, and the name is passed on as the
            ' table number of a new reservation.
            StolID = mod_convert_data_DB_To_APP_Get_INTEGER(newStolRow("st_id_pk"))
            StolName = mod_convert_data_DB_To_APP_Get_INTEGER(newStolRow("st_name"))

            Dim v_ReservationObj As cls_man_REZERVACIJA_Item
            v_ReservationObj = v_Current_RESERVATION_LIST_Obj.Get_Rezervacija_By_Table(StolID)

            If v_ReservationObj Is Nothing Then
                StartOption_RESERVATION_ACTION_NEW(StolID, StolName)
            Else
                StartOption_RESERVATION_ACTION_CLICK(v_ReservationObj)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700432" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the day's reservations by passing the current list object to the database layer. It
    ''' then resets all table images and repaints the reserved ones, and updates the counts line.
    ''' The day label keeps the date written by SetData.
    ''' </summary>
    Public Sub StartOption_REFRESH_DATA()
        Try
            v_Current_RESERVATION_LIST_Obj = var_DatabaseObject.DBase_Management_Get_RESERVATION_ZAGLAVLJE(v_Current_RESERVATION_LIST_Obj)

            Cur_TerasaStolovi_GUI_Object.Function_Display_STOLOVI_IMAGES_DEFAULT()
            Cur_TerasaStolovi_GUI_Object.Function_Display_STOLOVI_REZERVACIJE(v_Current_RESERVATION_LIST_Obj.Reservation_DTable)

            lbl_nr_of.Text = mod_LANGUAGE.str_ResListSchema_BrRez_ALL & " " & CStr(v_Current_RESERVATION_LIST_Obj.NR_OF_Reservation_TOTAL) & "    " & mod_LANGUAGE.str_ResListSchema_BrRez_CHECKED & " " & CStr(v_Current_RESERVATION_LIST_Obj.NR_OF_Reservation_CHECKED) & "    " & mod_LANGUAGE.str_ResListSchema_BrRez_UNCHECKED & " " & CStr(v_Current_RESERVATION_LIST_Obj.NR_OF_Reservation_UNCHECKED)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700433" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the form when it was shown with ShowDialog, and reports Cancel
    ''' to the caller.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700434" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the list form with the full reservation list. The plan is refreshed afterwards,
    ''' whatever the dialog result, so any changes made in the list are shown.
    ''' </summary>
    Public Sub StartOption_RESERVATION_LIST_ALL()
        Try
            Dim newListaRezervacija As New frm_Manag_REZERVACIJA_Lista
            newListaRezervacija.SetData(v_Current_RESERVATION_LIST_Obj)
            newListaRezervacija.ShowDialog()
            StartOption_REFRESH_DATA()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700435" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the list form with the checked-in subset built from the current list, then refreshes
    ''' the plan.
    ''' </summary>
    Public Sub StartOption_RESERVATION_LIST_CHECKED()
        Try
            Dim v_Reserv_LIS As cls_man_REZERVACIJA_Lista
            v_Reserv_LIS = v_Current_RESERVATION_LIST_Obj.Get_ReservationList_CHECKED()

            Dim newListaRezervacija As New frm_Manag_REZERVACIJA_Lista
            newListaRezervacija.SetData(v_Reserv_LIS)
            newListaRezervacija.ShowDialog()
            StartOption_REFRESH_DATA()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700436" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the list form with the not-checked-in subset, then refreshes the plan.
    ''' </summary>
    Public Sub StartOption_RESERVATION_LIST_UNCHECKED()
        Try
            Dim v_Reserv_LIS As cls_man_REZERVACIJA_Lista
            v_Reserv_LIS = v_Current_RESERVATION_LIST_Obj.Get_ReservationList_UNCHECKED

            Dim newListaRezervacija As New frm_Manag_REZERVACIJA_Lista
            newListaRezervacija.SetData(v_Reserv_LIS)
            newListaRezervacija.ShowDialog()
            StartOption_REFRESH_DATA()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700437" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "REZERVACIJA_STOLA ESTABISHED AKCIJE"
    ''' <summary>
    ''' Ovdje se vrsi kompletna akcija - start i realizacija
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartOption_RESERVATION_ACTION_CLICK(ByVal inObj As cls_man_REZERVACIJA_Item)
        ' Shows the three-row action menu for an existing reservation and runs the chosen action
        ' by its Index value. Cancelling the menu, or an index outside 1 to 3, does nothing.
        Try
            Dim v_DTable_Action As DataTable
            v_DTable_Action = GetDatatable_REZERVACIJA_ACTION()

            Dim newFormListSelectSmall As New frm_Pub_LIST_SELECT_SMALL
            newFormListSelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.REZERVACIJA_STOLA_AKCIJE
            newFormListSelectSmall.SetData(v_DTable_Action)
            newFormListSelectSmall.ShowDialog()

            Me.Refresh() : Application.DoEvents()

            If newFormListSelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                Select Case mod_convert_data_DB_To_APP_Get_INTEGER(newFormListSelectSmall.sel_SortByRow.Cells("Index").Value)
                    Case 1 : StartOption_RESERVATION_ACTION_DETALJI_REZERVACIJE(inObj)
                    Case 2 : StartOption_RESERVATION_ACTION_IZMJENA_REZERVACIJE(inObj)
                    Case 3 : StartOption_RESERVATION_ACTION_PREUZIMANJE_REZERVACIJE(inObj)
                End Select

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700438" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation and then opens the item form in new mode with a blank reservation for
    ''' the chosen table. The plan is refreshed only if the item form returns OK.
    ''' </summary>
    Public Sub StartOption_RESERVATION_ACTION_NEW(ByVal Stol_ID As Integer, ByVal Stol_Name As Integer)
        Try
            'Odabir konobara se treba napraviti u slijedecem dialogu - zato sto on moze bin novi

            Dim NewFormQuestion As New frm_Pub_MESSAGEBOX(str_ResListSchema_MsgBox_New_Ask, Enum_MessageBox.MSG_QUESTION)
            NewFormQuestion.ShowDialog()

            Me.Refresh() : Application.DoEvents()

            If Not NewFormQuestion.DialogResult = Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            ' The blank item uses ID -1 and waiter ID -1 as its "none yet" values. It also gets an
            ' empty items table from the shared empty-table builder, with that table's DefaultView
            ' as its view.
            Dim newREZERVACIJArow As New cls_man_REZERVACIJA_Item

            newREZERVACIJArow.ID = -1
            newREZERVACIJArow.VrijemeUnosa = Nothing
            newREZERVACIJArow.NadnevakRezervacije = Nothing
            newREZERVACIJArow.VrijemeRezervacije = Nothing

            newREZERVACIJArow.Konobar_ID = -1
            newREZERVACIJArow.Konobar_Sifra = 0
            newREZERVACIJArow.Konobar_Name = ""

            newREZERVACIJArow.Stol_ID = Stol_ID
            newREZERVACIJArow.Stol_Number = CStr(Stol_Name)

            newREZERVACIJArow.Person_Name = ""
            newREZERVACIJArow.Person_Mobile = ""
            newREZERVACIJArow.Description = ""
            newREZERVACIJArow.Ukupno = 0
            newREZERVACIJArow.Check_In = False
            newREZERVACIJArow.StavkeDTable = mod_datatables_empty_Get_REZERVACIJA_STAVKE()
            newREZERVACIJArow.StavkeDView = newREZERVACIJArow.StavkeDTable.DefaultView


            Dim newFormItem As New frm_Manag_REZERVACIJA_Item(Enum_DialogMode.VIEW_NEW)
            ' The default date passed to the item form is the day shown on this plan.
            newFormItem.Defaultnadnevak = v_Current_RESERVATION_LIST_Obj.Nadnevak
            newFormItem.SetData(newREZERVACIJArow)
            newFormItem.ShowDialog()

            Me.Refresh() : Application.DoEvents()
            If newFormItem.DialogResult = Windows.Forms.DialogResult.OK Then
                StartOption_REFRESH_DATA()
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700439" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the reservation read-only. Nothing can change, so no refresh follows.
    ''' </summary>
    Public Sub StartOption_RESERVATION_ACTION_DETALJI_REZERVACIJE(ByVal inObj As cls_man_REZERVACIJA_Item)
        Try
            Dim newFormItem As New frm_Manag_REZERVACIJA_Item(Enum_DialogMode.VIEW_READONLY)
            newFormItem.SetData(inObj)
            newFormItem.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700440" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the reservation for editing. Only an OK result refreshes the plan and shows the
    ''' "changed" message, and the refresh runs first so the plan is current behind the message.
    ''' </summary>
    Public Sub StartOption_RESERVATION_ACTION_IZMJENA_REZERVACIJE(ByVal inObj As cls_man_REZERVACIJA_Item)
        Try
            Dim newFormItem As New frm_Manag_REZERVACIJA_Item(Enum_DialogMode.VIEW_EDIT)
            newFormItem.SetData(inObj)
            newFormItem.ShowDialog()
            Me.Refresh() : Application.DoEvents()
            If newFormItem.DialogResult = Windows.Forms.DialogResult.OK Then
                StartOption_REFRESH_DATA()
                Dim newFormMESSAGEBOX As New frm_Pub_MESSAGEBOX(str_ResListSchema_MsgBox_Changed, Enum_MessageBox.MSG_INFO)
                newFormMESSAGEBOX.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700441" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a reservation into an open bill on its table. It refuses a reservation already checked
    ''' in, settles which waiter to use, and refuses a table that already has an open bill. It then
    ''' creates the bill, marks the reservation as checked in, and refreshes the plan.
    ''' </summary>
    Public Sub StartOption_RESERVATION_ACTION_PREUZIMANJE_REZERVACIJE(ByVal inObj As cls_man_REZERVACIJA_Item)
        Try
            If inObj.Check_In = True Then
                Dim newFormMessageBoxk As New frm_Pub_MESSAGEBOX(str_ResListSchema_MsgBox_ResAlreadyChecked, Enum_MessageBox.MSG_ERROR)
                newFormMessageBoxk.ShowDialog()
                Exit Sub
            End If

            'pravi se check in - konobar se moze definirat u reservation list item formi - slijedeca forma treba biti samo error provjera

            Dim KONOBAR_ID As Integer
            Dim KONOBAR_SIFRA As Integer
            Dim KONOBAR_NAME As String

            ' With no preset waiter, the user picks one from a medium list dialog. The waiter list
            ' is loaded from the database the first time only and kept in Konobari_LIST for later
            ' check-ins. Cancelling the picker ends the check-in.
            If Current_Konobar_ID = -1 Then
                If Konobari_LIST Is Nothing Then
                    Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
                End If

                Dim newFormSelect As New frm_Pub_LIST_SELECT_MEDIUM
                newFormSelect.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
                newFormSelect.SetData(Konobari_LIST.Lista_DView)
                newFormSelect.ShowDialog()

                Me.Refresh() : Application.DoEvents()

                If newFormSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                    KONOBAR_ID = mod_convert_data_DB_To_APP_Get_INTEGER(newFormSelect.sel_Row.Cells("kn_id_pk").Value)
                    KONOBAR_NAME = mod_convert_data_DB_To_APP_Get_TEXT(newFormSelect.sel_Row.Cells("kn_name").Value)
                    KONOBAR_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(newFormSelect.sel_Row.Cells("kn_sifra").Value)
                Else
                    Exit Sub
                End If
            Else
                KONOBAR_ID = Current_Konobar_ID
                KONOBAR_SIFRA = Current_Konobar_Sifra
                KONOBAR_NAME = Current_Konobar_Name
            End If

            ' The confirmation question is shown only when a preset waiter is used. When the
            ' waiter was picked from the list, no question follows.
            If Not Current_Konobar_ID = -1 Then
                Dim NewFormQuestion As New frm_Pub_MESSAGEBOX(str_ResListSchema_MsgBox_CheckIn_Ask, Enum_MessageBox.MSG_QUESTION)
                NewFormQuestion.ShowDialog()
                If Not NewFormQuestion.DialogResult = Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            Dim v_OtvoreniRacun_INFO As cls_main_OTVORENI_RACUN_Info
            v_OtvoreniRacun_INFO = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_INFO(inObj.Stol_ID)

            ' The open-bill lookup returns ID -1 when the table has no open bill. Any other ID
            ' means the table is taken, and the check-in stops before anything is written.
            If Not v_OtvoreniRacun_INFO.ID = -1 Then
                Dim newFormMessageBoxk As New frm_Pub_MESSAGEBOX(str_ResListSchema_MsgBox_CheckError_TableIsTaken, Enum_MessageBox.MSG_ERROR)
                newFormMessageBoxk.ShowDialog()
                Exit Sub
            End If

            'IZMJENA - UNOS NOVOG RECORDA - KORISTE SE ISTA STRUKTURA TABELA
            Dim INIT_ID As cls_main_RACUN_Init
            ' Starts a waiter-table record through the database layer. The ID it returns in
            ' ID_after becomes the ID of the new open bill.
            INIT_ID = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(KONOBAR_ID, inObj.Stol_ID, 0)

            Dim newOtvoreniRacun As cls_main_OTVORENI_RACUN
            ' The bill is filled from the reservation's data, and then its ID, used flag, table,
            ' waiter and the current time are set before it is saved.
            newOtvoreniRacun = mod_object_to_object_Get_RACUN_OTVORENI_From_REZERVACIJA(inObj)

            newOtvoreniRacun.ID = INIT_ID.ID_after
            newOtvoreniRacun.Is_Used = False
            newOtvoreniRacun.Stol_ID = inObj.Stol_ID
            newOtvoreniRacun.Konobar_ID = KONOBAR_ID
            newOtvoreniRacun.Vrijeme = Now

            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(newOtvoreniRacun)

            'zacekirano preuzimanje reservacije
            inObj.Check_In = True
            ' The in-memory item is marked first and then saved. Because the bill is saved before
            ' this step, an exception here leaves the bill stored and the item marked in memory,
            ' and the refresh below does not run.
            var_DatabaseObject.DBase_Management_Update_RESERVATION_CHECK_IN(inObj.ID, inObj.Check_In)
            StartOption_REFRESH_DATA()
            Dim newFormMESSAGEBOX As New frm_Pub_MESSAGEBOX(str_ResListSchema_MsgBox_Table_CheckedIn, Enum_MessageBox.MSG_INFO)
            newFormMESSAGEBOX.ShowDialog()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("498700442" & vbNewLine & ex.ToString)
            ' Unlike the other methods, check-in also shows the exception message to the user,
            ' because it stops partway through database writes.
            Dim newFormMessageBoxk As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            newFormMessageBoxk.ShowDialog()
        End Try
    End Sub

#End Region

#End Region

End Class
