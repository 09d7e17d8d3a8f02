''' <summary>
''' Drives the table-selection screen: it shows a map of terraces and tables, marks tables that have
''' open bills, and turns a chosen table (typed, clicked on the map, or picked by key or button)
''' into a filled bill that is passed to the parent form. MAIN_INIT_____A_L_L sets skin, texts and
''' layout. INIT_Terase_Stolovi builds the graphic map object and wires its table-click event.
''' START_WORK then takes the current bill and paints the open-bill state. The StartOption_ actions
''' all share v_Current_RACUN and Cur_TerasaStolovi_GRAPHIC_Object, so INIT_Terase_Stolovi and
''' START_WORK must run before them; otherwise the null access is caught and only logged. Public
''' setters update the clock, the fiscal status labels and the remote-order label.
''' </summary>
Public Class UserControl_STOL
    ''' <summary>
    ''' Owning form; StartOption_STOL_INSERTED and StartOption_POVRATAK call into it to move on, so
    ''' it must be assigned before either action is used.
    ''' </summary>
    Public var_parentForm As frm_MAIN

    Private panel_pt As New Point

    'Variables
    Private Cur_TerasaStolovi_Object As cls_osn_TERASE_STOLOVI_List
    ''' <summary>
    ''' Graphic map built in INIT_Terase_Stolovi; each new init destroys and replaces the previous
    ''' instance, and the refresh and terrace-selection actions work through it.
    ''' </summary>
    Public Cur_TerasaStolovi_GRAPHIC_Object As cls_osn_TERASA_gui_List

    ''' <summary>
    ''' Bill object received in START_WORK; StartOption_STOL_INSERTED writes the chosen table and
    ''' database state into this same object before handing it to the parent form, and its
    ''' Konobar_ID filters which open bills are shown as belonging to this waiter.
    ''' </summary>
    Private v_Current_RACUN As cls_main_OTVORENI_RACUN
    ''' <summary>
    ''' Table of open bills scanned by Get_OtvoreniRacun_Konobar_ID_From_StolID to map a table id to
    ''' its waiter id.
    ''' </summary>
    Private var_OtvoreniRacuni_DTable As DataTable

#Region "Init Functions"
    ''' <summary>
    ''' One-time setup: appearance first, then texts, then button layout, then the choice between
    ''' keyboard hints and touch buttons depending on the licensed program type.
    ''' </summary>
    Public Sub MAIN_INIT_____A_L_L()
        Try
            'Set GUI
            Display_GUI()

            'Static Strings
            SetAllStaticStrings()

            'Resize
            Panel_Sub_MainButtons_Resize(Nothing, Nothing)

            ' PC mode shows the F-key hint labels and hides the button strip; any other type hides
            ' the hints and shows the buttons, so exactly one of the two is visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.lbl_F_opt_1.Visible = True
                Me.lbl_F_opt_2.Visible = True
                Me.Panel_Sub_MainButtons.Visible = False
            Else
                Me.lbl_F_opt_1.Visible = False
                Me.lbl_F_opt_2.Visible = False

                Me.Panel_Sub_MainButtons.Visible = True
            End If
        Catch ex As Exception
            ' Each Try block logs its own numeric code followed by the exception text and swallows
            ' the error, so a failure leaves setup only partly applied without telling the user.
            mod_log_ErrorFileWrite("38888000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the bill reference, shows or hides the waiter labels, and repaints the table map for
    ''' that waiter. The map calls need Cur_TerasaStolovi_GRAPHIC_Object, so INIT_Terase_Stolovi has
    ''' to run first.
    ''' </summary>
    Public Sub START_WORK(ByVal InObj As cls_main_OTVORENI_RACUN, ByVal OtvoreniRacuni_DTable As DataTable)
        Try
            v_Current_RACUN = InObj

            ' ---- LBL KONOBAR NAME
            If v_Current_RACUN.Konobar_ID <> -1 Then
                Me.lbl_stat2.Visible = True
                Me.lbl_konobar.Visible = True
                Me.lbl_konobar.Text = InObj.Konobar_Name
            Else
                Me.lbl_konobar.Text = ""

                Me.lbl_stat2.Visible = False
                Me.lbl_konobar.Visible = False
            End If

            ' ----- INIT STOLOVI
            Cur_TerasaStolovi_GRAPHIC_Object.Function_Display_STOLOVI_IMAGES_DEFAULT()
            Cur_TerasaStolovi_GRAPHIC_Object.Function_Display_STOLOVI_OTVORENI_RACUNI(OtvoreniRacuni_DTable, v_Current_RACUN.Konobar_ID)

            ' Puts the default two-line text on the customer display while this screen is active.
            DisplayKupacObj.DISPLAY_TEXT_UPDOWN(str_frmPOSdisplay_Default_1, str_frmPOSdisplay_Default_2)
        Catch ex As Exception
            mod_log_ErrorFileWrite("38888001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every label and button caption from configuration and the string module. Setting
    ''' lbl_ObjectType and lbl_ObjectName also fires lbl_ALL_Resize through TextChanged, so their
    ''' font is refitted at once.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' Doubling each ampersand makes the label show it literally instead of taking it as a
            ' mnemonic marker; "A&B" becomes "A&&B" and is shown as "A&B".
            Me.lbl_ObjectType.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Replace("&", "&&")
            Me.lbl_ObjectName.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Replace("&", "&&")

            Me.lbl_stat1.Text = str_UC_Stol_LblStat1
            Me.lbl_stat2.Text = str_UC_Stol_LblStat2

            Me.lbl_dorlavio1.Text = var_frm_about_string_company_name
            Me.lbl_dorlavio2.Text = var_frm_about_string_company_web


            Me.btn_main_dodjela_racuna.Text = str_UC_Stol_Btn_PREDAVANJE_STOLOVA
            Me.btn_main_lista_otv_racuna.Text = str_UC_Stol_Btn_LISTA_OTVORENIH_RACUNA
            Me.btn_main_kalkulator.Text = str_UC_Stol_Btn_KALKULATOR

            Me.btn_main_povratak.Text = str_UC_Stol_Btn_LOGIN
            Me.btn_main_ladica.Text = str_UC_Stol_Btn_LADICA
            Me.btn_refresh.Text = str_UC_Stol_Btn_REFRESH

            Me.lbl_F_opt_1.Text = str_UC_Stol_Foptions_Main_1
            Me.lbl_F_opt_2.Text = str_UC_Stol_Foptions_Main_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("38888003" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region " KEY Pressed"
    ''' <summary>
    ''' Keyboard counterpart of the bottom buttons, which PC mode hides; F4 (terrace choice) exists
    ''' only here. F5, F7, F8, F9 and F11 have empty cases and do nothing. Any exception from an
    ''' action is logged with this handler's own code.
    ''' </summary>
    Public Sub UC_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    StartOption_POVRATAK()
                Case Keys.F2
                    StartOption_REFRESH_DATA()
                Case Keys.F3
                    StartOption_LISTA_OTVORENIH_RACUNA()
                Case Keys.F4
                    StartOption_ODABIR_TERASE()
                Case Keys.F5

                Case Keys.F6
                    StartOption_DODJELA_RACUNA()
                Case Keys.F7
                Case Keys.F8
                Case Keys.F9
                Case Keys.F10
                    StartOption_KALKULATOR()
                Case Keys.F11
                Case Keys.F12
                    StartOption_LADICA()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("439000204" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Only appearance is applied here (colors and styles through the mod_GUI_MAIN helpers); no
    ''' text, size or position is changed, which is why MAIN_INIT_____A_L_L still sets strings and
    ''' layout afterwards.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            ' Dialog 
            Me.BackColor = ObjSkin_UC.Main_Panel_BackColor_1
            Me.ForeColor = ObjSkin_UC.Labels_ForeColor_Main

            'PANELS
            'Glavni Panel
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PANEL_MAIN(Me.panel_back_1)

            'Manji Panele
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Me.Panel_Sub_MainTextBoxes)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Me.Panel_MainTextBoxes)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Me.Panel_MainButtons)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Me.Panel_Sub_MainButtons)

            'Logo, labele
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(Me.PictureBoxLogo)

            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_MAIN(Me.lbl_ObjectType)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_MAIN(Me.lbl_ObjectName)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_BluePOS_server_activity)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_fiskalizacija_settings)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_certifikat_settings)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_nap_uredaj_settings)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_nap_posl_prostor_settings)

            mod_GUI_MAIN.SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Me.Panel_Bottom)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_BOTTOM(Me.lbl_time)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_BOTTOM_STATIC(Me.lbl_dorlavio1)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_BOTTOM(Me.lbl_dorlavio2)

            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_MAIN(Me.lbl_konobar)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_stat1)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_stat2)

            ' Buttoni
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_BUTTON_LIST(Me.btn_main_dodjela_racuna)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_BUTTON_LIST(Me.btn_main_lista_otv_racuna)

            mod_GUI_MAIN.SET_GUI_UC_ULTRA_BUTTON_LIST(Me.btn_main_povratak)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_BUTTON_LIST(Me.btn_main_ladica)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_BUTTON_LIST(Me.btn_main_kalkulator)
            mod_GUI_MAIN.SET_GUI_UC_ULTRA_BUTTON_LIST(Me.btn_refresh)

            mod_GUI_MAIN.SET_GUI_UC_TEXTBOX(Me.TextBox_stol)

            'OPTION LABELS
            mod_GUI_MAIN.SET_GUI_PC_ULTRA_LABEL_F_OPTION(Me.lbl_F_opt_1)
            mod_GUI_MAIN.SET_GUI_PC_ULTRA_LABEL_F_OPTION(Me.lbl_F_opt_2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("388880004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "Labels"
    ''' <summary>
    ''' Runs on both Resize and TextChanged of the two header labels, so a new text or a new size
    ''' refits the font. The sender is cast to UltraLabel and dispatched by its Name, and each label
    ''' passes its own value to the fit helper.
    ''' </summary>
    Private Sub lbl_ALL_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_ObjectType.Resize, lbl_ObjectType.TextChanged, lbl_ObjectName.Resize, lbl_ObjectName.TextChanged
        Try
            Dim ObjLabel As Infragistics.Win.Misc.UltraLabel = sender
            Select Case ObjLabel.Name
                Case "lbl_ObjectType"
                    mod_public_Update_LabelFont_ToFit(Me.lbl_ObjectType, 14)
                Case "lbl_ObjectName"
                    mod_public_Update_LabelFont_ToFit(Me.lbl_ObjectName, 20)
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("10450039300" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Stol"
    ''' <summary>
    ''' Enter submits whatever is typed as a table name; other keys are left to the text box. The
    ''' box is cleared only on the failure paths inside StartOption_STOL_INSERTED.
    ''' </summary>
    Private Sub TextBox_stol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_stol.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                StartOption_STOL_INSERTED(Me.TextBox_stol.Text)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("439000208" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub TextBox_stol_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_stol.LostFocus
        Try
            ' In PC mode the table box takes focus back whenever it loses it, so typed table
            ' numbers always land there. In other modes focus may move to the touch buttons.
            ' Only while the map is shown: Windows gives no focus to a hidden box, Mono does.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC AndAlso Me.Visible Then
                Me.TextBox_stol.Select()
                Me.TextBox_stol.Focus()
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("439000209" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Resize Events"
    ''' <summary>
    ''' Splits the strip into 8 equal columns with 10-pixel gaps and places the six buttons in
    ''' columns 1 to 6 at k*(width+margin); columns 0 and 7 stay empty. The Y position of each
    ''' button is kept.
    ''' </summary>
    Private Sub Panel_Sub_MainButtons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Sub_MainButtons.Resize
        Try
            Dim Buttons_On_Width As Integer = 8 'Collumns = Buttons
            Dim Buttons_Margin As Integer = 10

            Dim Pan_Width As Integer = Me.Panel_Sub_MainButtons.Width
            Dim Pan_Height As Integer = Me.Panel_Sub_MainButtons.Height

            ' Example: a panel 870 wide gives (870 - 7*10) / 8 = 100. "/" yields a Double that is
            ' rounded on assignment, so 875 gives 100.625, stored as 101.
            Dim Button_Width As Integer = ((Pan_Width - (Buttons_On_Width - 1) * Buttons_Margin) / Buttons_On_Width)

            Me.btn_main_dodjela_racuna.Width = Button_Width
            Me.btn_main_lista_otv_racuna.Width = Button_Width
            Me.btn_main_kalkulator.Width = Button_Width
            Me.btn_refresh.Width = Button_Width
            Me.btn_main_povratak.Width = Button_Width
            Me.btn_main_ladica.Width = Button_Width


            ' Button k starts at k*(Button_Width+Buttons_Margin); with width 100 the starts are
            ' 110, 220, 330, 440, 550 and 660, and the last one ends at 760.
            Me.btn_main_dodjela_racuna.Location = New Point(Button_Width + Buttons_Margin, Me.btn_main_dodjela_racuna.Location.Y)

            Me.btn_main_lista_otv_racuna.Location = New Point(2 * Button_Width + 2 * Buttons_Margin, Me.btn_main_lista_otv_racuna.Location.Y)
            Me.btn_main_kalkulator.Location = New Point(3 * Button_Width + 3 * Buttons_Margin, Me.btn_main_kalkulator.Location.Y)

            Me.btn_refresh.Location = New Point(4 * Button_Width + 4 * Buttons_Margin, Me.btn_refresh.Location.Y)
            Me.btn_main_ladica.Location = New Point(5 * Button_Width + 5 * Buttons_Margin, Me.btn_main_ladica.Location.Y)
            Me.btn_main_povratak.Location = New Point(6 * Button_Width + 6 * Buttons_Margin, Me.btn_main_povratak.Location.Y)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3274564444" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_MainTextBoxes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_MainTextBoxes.Resize
        Try
            ' Centres the inner panel horizontally at the top; an outer width of 800 and an inner
            ' width of 300 give x = 250. An inner panel wider than the outer one gets a negative
            ' x.
            Me.Panel_Sub_MainTextBoxes.Location = New Point((Me.Panel_MainTextBoxes.Width - Me.Panel_Sub_MainTextBoxes.Width) / 2, 0)

        Catch ex As Exception
            mod_log_ErrorFileWrite("38888010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the tables panel above the terrace strip and gives it all height left over by the
    ''' strip. For example, with panel_MAIN 600 high and the strip 80 high, the tables take 520 and
    ''' the strip starts at y = 520. The strip height comes from INIT_Terase_Stolovi, which calls
    ''' this afterwards.
    ''' </summary>
    Private Sub Panel_MainStolovi_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_MAIN.Resize
        Try
            Me.panel_SUB_STOLOVI.Width = Me.panel_MAIN.Width
            Me.panel_SUB_STOLOVI.Height = Me.panel_MAIN.Height - Me.panel_SUB_TERASE.Height
            Me.panel_SUB_STOLOVI.Location = New Point(0, 0)

            Me.panel_SUB_TERASE.Width = Me.panel_MAIN.Width
            Me.panel_SUB_TERASE.Location = New Point(0, Me.panel_SUB_STOLOVI.Height)
        Catch ex As Exception
            mod_log_ErrorFileWrite("38888310" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Top-Bottom Info"
    Public Sub SetTime(ByVal InTime As DateTime)
        Try
            ' Day.month.year with a 24-hour clock and seconds, for example 05.03.2024 14:07:09.
            lbl_time.Text = InTime.ToString("dd.MM.yyyy HH:mm:ss")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38888002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Four text/flag pairs, each handled the same way. A set flag paints that label in the skin's
    ''' error color. A cleared flag re-applies the normal static style, so a label that was red
    ''' returns to normal on the next call.
    ''' </summary>
    Public Sub SetFiskalizacijaInfo(ByVal inFiskText As String, ByVal inFiskError As Boolean, ByVal inCertText As String, ByVal inCertError As Boolean, ByVal inPoslProsText As String, ByVal inPoslProsError As Boolean, ByVal inNapUredajText As String, ByVal inNapUredajError As Boolean)
        Try
            lbl_fiskalizacija_settings.Text = inFiskText
            If inFiskError Then
                lbl_fiskalizacija_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_fiskalizacija_settings)
            End If

            lbl_certifikat_settings.Text = inCertText
            If inCertError Then
                lbl_certifikat_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_certifikat_settings)
            End If

            lbl_nap_posl_prostor_settings.Text = inPoslProsText
            If inPoslProsError Then
                lbl_nap_posl_prostor_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_posl_prostor_settings)
            End If


            lbl_nap_uredaj_settings.Text = inNapUredajText
            If inNapUredajError Then
                lbl_nap_uredaj_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                mod_GUI_MAIN.SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_uredaj_settings)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4254543234324" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Remote Order Informations"
    ''' <summary>
    ''' Shows the standby text with the given text appended after " - ". The current color is left
    ''' unchanged, so the Color_ methods or SetRemoteOrder_Standby decide how it looks.
    ''' </summary>
    Public Sub SetRemoteOrder_NewOrderText(ByVal inText As String)
        Try
            Me.lbl_BluePOS_server_activity.Visible = True
            Me.lbl_BluePOS_server_activity.Text = str_frmMain_BPOS_Server_StandBy & " - " & inText
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Calling this and SetRemoteOrder_Color_2 in turn makes the label alternate between the two
    ''' skin blink colors. Refresh repaints at once rather than waiting for the message loop.
    ''' </summary>
    Public Sub SetRemoteOrder_Color_1()
        Try
            Me.lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor1
            Me.lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetRemoteOrder_Color_2()
        Try
            Me.lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor2
            Me.lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the label to plain standby: base text only and the normal static color, undoing any
    ''' blink color.
    ''' </summary>
    Public Sub SetRemoteOrder_Standby()
        Try
            Me.lbl_BluePOS_server_activity.Visible = True
            Me.lbl_BluePOS_server_activity.Text = str_frmMain_BPOS_Server_StandBy
            Me.lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static
            Me.lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the text before hiding, so a later Visible = True elsewhere shows nothing stale
    ''' until new text is set.
    ''' </summary>
    Public Sub SetRemoteOrder_Unvisible()
        Try
            Me.lbl_BluePOS_server_activity.Text = ""
            Me.lbl_BluePOS_server_activity.Visible = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4012008019" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Terase/Stolovi"
    ''' <summary>
    ''' Rebuilds the map. The old panels are removed, the old graphic object is detached and
    ''' destroyed, and a new one is built, wired, docked into both sub-panels and sized. The first
    ''' terrace is selected and the tables get default images. Open-bill marks are painted only
    ''' later, by START_WORK or StartOption_REFRESH_DATA.
    ''' </summary>
    Public Sub INIT_Terase_Stolovi(ByVal InObj As cls_osn_TERASE_STOLOVI_List)
        Try
            ' InObj is kept for the terrace picker, while the graphic object below is built from
            ' var_TeraseStoloviObj.
            Me.Cur_TerasaStolovi_Object = InObj

            ' Clear GUI
            Me.panel_SUB_STOLOVI.Controls.Clear()
            ' The old graphic panels are taken off this control before their owner is destroyed,
            ' so nothing that is disposed stays parented here.
            Me.panel_SUB_TERASE.Controls.Clear()

            'Destroy OLD OBJ
            If Not Me.Cur_TerasaStolovi_GRAPHIC_Object Is Nothing Then
                'Remove Handlers
                RemoveHandler Cur_TerasaStolovi_GRAPHIC_Object.Event_Button_STOL_Clicked, AddressOf UltraButton_STOLOVI_Click

                ' The click handler is removed before Destroy_Object, so the discarded map can no
                ' longer start a table selection on this control.
                Me.Cur_TerasaStolovi_GRAPHIC_Object.Destroy_Object()
                Me.Cur_TerasaStolovi_GRAPHIC_Object = Nothing
            End If

            'Init
            Me.Cur_TerasaStolovi_GRAPHIC_Object = New cls_osn_TERASA_gui_List(True, False, var_TeraseStoloviObj)

            'Add Handlers
            AddHandler Cur_TerasaStolovi_GRAPHIC_Object.Event_Button_STOL_Clicked, AddressOf UltraButton_STOLOVI_Click

            'Display
            Me.panel_SUB_STOLOVI.Controls.Add(Me.Cur_TerasaStolovi_GRAPHIC_Object.v_Panel_STOLOVI)
            Me.panel_SUB_TERASE.Controls.Add(Me.Cur_TerasaStolovi_GRAPHIC_Object.v_Panel_TERASE)
            ' The strip height is the configured terrace button height times the factor the
            ' graphic object reports; a height of 60 and a factor of 2 give 120. This must be set
            ' before the resize call below, which subtracts it.
            Me.panel_SUB_TERASE.Height = varConfig_Terasa_Button_HEIGTH * Me.Cur_TerasaStolovi_GRAPHIC_Object.v_Panel_TERASE_Heigth

            'Focus First
            Me.Cur_TerasaStolovi_GRAPHIC_Object.Rest_Functions_Select_TERASA_FIRST()

            'Resize
            Panel_MainStolovi_Resize(Nothing, Nothing)

            'Showing Tables
            Me.Cur_TerasaStolovi_GRAPHIC_Object.Function_Display_STOLOVI_IMAGES_DEFAULT()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("38888024" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A click on the map feeds the table name from the button tag into the same path as typing it
    ''' and pressing Enter.
    ''' </summary>
    Private Sub UltraButton_STOLOVI_Click(ByVal in_Stol_TAG As cls_osn_TERASA_Btn_Tag_Stol)
        Try
            StartOption_STOL_INSERTED(in_Stol_TAG.v_StolName)
        Catch ex As Exception
            mod_log_ErrorFileWrite("38888027" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Buttons Main Click"
    ''' <summary>
    ''' Dispatches on the control Name string, so renaming a button in the designer makes its click
    ''' match no case and do nothing, without any error.
    ''' </summary>
    Private Sub UltraButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_main_povratak.Click, btn_main_dodjela_racuna.Click, btn_main_lista_otv_racuna.Click, btn_main_kalkulator.Click, btn_refresh.Click, btn_main_ladica.Click
        Try
            Dim ObjButton As Infragistics.Win.Misc.UltraButton = sender
            Select Case ObjButton.Name
                Case "btn_main_dodjela_racuna"
                    StartOption_DODJELA_RACUNA()
                Case "btn_main_lista_otv_racuna"
                    StartOption_LISTA_OTVORENIH_RACUNA()
                Case "btn_main_kalkulator"
                    StartOption_KALKULATOR()
                Case "btn_refresh"
                    StartOption_REFRESH_DATA()
                Case "btn_main_povratak"
                    StartOption_POVRATAK()
                Case "btn_main_ladica"
                    StartOption_LADICA()

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("38888013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


#Region "Actions - BUTTON CLICK"
    ''' <summary>
    ''' Turns a table name into a bill ready for work. The name must not be blank and must exist.
    ''' Database init decides whether this waiter may take the table. On success the bill is filled
    ''' and passed to the parent form. Failures show a message and most of them clear the text box.
    ''' Exceptions are only logged.
    ''' </summary>
    Public Sub StartOption_STOL_INSERTED(ByVal StolText As String)
        Try
            ' Blank or whitespace-only input stops here with a timed message; the text box keeps
            ' its content.
            If StolText.Trim = "" Then
                Dim FrmObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Stol_MsgBox_StolEmpty, Enum_MessageBox.MSG_ERROR)
                FrmObj.ShowDialog()
                Exit Sub
            End If

            ' An unknown name shows an error and clears the box, so the next entry starts empty.
            Dim StolRow As DataRow = modKonobar_Get_STOL_ByName_Row(StolText)
            If StolRow Is Nothing Then
                Dim FrmObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Stol_MsgBox_TableChangeNotExist, Enum_MessageBox.MSG_ERROR)
                FrmObj.ShowDialog()
                Me.TextBox_stol.Clear()
                Exit Sub
            End If
            '-----------
            v_Current_RACUN.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(StolRow.Item("st_id_pk"))
            v_Current_RACUN.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(StolRow.Item("st_name"))
            v_Current_RACUN.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(StolRow.Item("st_description"))
            '----------
            Dim InitObj As cls_main_RACUN_Init = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(v_Current_RACUN.Konobar_ID, v_Current_RACUN.Stol_ID, varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA)
            If InitObj.Use_after = False Then
                ' Use_before true with Use_after false: the table's bill is still marked in use.
                ' Without auto-reset this is refused. With auto-reset the old header is marked not
                ' in use and flow falls through to fill the bill from ID_after of this same
                ' InitObj, without a second init call.
                If InitObj.Use_before = True Then
                    'Ako se stol koristi, neka pita ....
                    Dim FrmObj As frm_Pub_MESSAGEBOX
                    If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA = False Then
                        FrmObj = New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill, Enum_MessageBox.MSG_ERROR)
                        FrmObj.ShowDialog()
                        Me.TextBox_stol.Clear()
                        Exit Sub
                    Else
                        ' The returned value is not examined; a failing update surfaces only if it
                        ' throws.
                        Dim RetVal As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(InitObj.ID_before, False, v_Current_RACUN.Konobar_ID, v_Current_RACUN.Stol_ID)
                        InitObj.Use_before = False
                    End If
                Else
                    ' The bill is not in use but could not be taken. If it is held by another
                    ' waiter, that waiter's name is added to the message. If the holder is this
                    ' same waiter, no known reason applies and the generic unexpected-error
                    ' message is shown.
                    If (InitObj.Kon_ID_after <> v_Current_RACUN.Konobar_ID) Then
                        Dim KonobarName As String = modKonobar_Get_KONOBAR_Name(InitObj.Kon_ID_after)
                        Dim FrmObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Stol_MsgBox_TableAlreadyTakenByKonobar & KonobarName & ".", Enum_MessageBox.MSG_ERROR)
                        FrmObj.ShowDialog()
                        Me.TextBox_stol.Clear()
                        Exit Sub
                    Else
                        Dim FrmObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_InitTable_UnespectedError, Enum_MessageBox.MSG_ERROR)
                        FrmObj.ShowDialog()
                        Me.TextBox_stol.Clear()
                        Exit Sub
                    End If
                End If
            Else
            End If

            ' The bill is filled from the init result: previous waiter, current time, bill id,
            ' note and item table. Stavke_DView is the item table's DefaultView, so both see the
            ' same rows.
            v_Current_RACUN.Konobar_Predhodni_ID = InitObj.Kon_ID_before
            v_Current_RACUN.Vrijeme = Now
            v_Current_RACUN.ID = InitObj.ID_after
            v_Current_RACUN.Napomena = InitObj.Napomena_before
            v_Current_RACUN.Stavke_DTable = InitObj.StavkeRacunaDTable
            v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
            'New
            v_Current_RACUN.Is_Used = True

            Me.var_parentForm.UC_BPOS_START___KONOBAR(v_Current_RACUN)

        Catch ex As Exception
            mod_log_ErrorFileWrite("38888014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns to the main screen through the parent form. Unlike most actions here, an exception
    ''' is both shown to the user as a database-style message and logged.
    ''' </summary>
    Public Sub StartOption_POVRATAK()
        Try
            Me.var_parentForm.UC_BPOS_START___M_A_I_N()

        Catch ex As Exception
            Dim ErrString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FrmObj As New frm_Pub_MESSAGEBOX(ErrString, Enum_MessageBox.MSG_ERROR)
            FrmObj.ShowDialog()
            '-----
            mod_log_ErrorFileWrite("38888015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the Enum_PrintIndex.PRINT___L_A_D_I_CA job to a printer object built on the configured
    ''' POS printer, with the three data arguments left as Nothing. Errors are shown and logged.
    ''' </summary>
    Public Sub StartOption_LADICA()
        Try
            Dim memObj_PrintObj As New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
            memObj_PrintObj.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

        Catch ex As Exception
            Dim ErrString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FrmObj As New frm_Pub_MESSAGEBOX(ErrString, Enum_MessageBox.MSG_ERROR)
            FrmObj.ShowDialog()
            '-----
            mod_log_ErrorFileWrite("38888315" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Moves chosen open bills of the current waiter to another waiter. It runs only when the
    ''' config flag allows it. The user first picks bills, then a target waiter; cancelling either
    ''' dialog exits with nothing changed. For each bill, ordered items are cancelled under the old
    ''' waiter, the header is moved, and the items are issued again under the new one.
    ''' </summary>
    Public Sub StartOption_DODJELA_RACUNA()
        Try

            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = True Then

                ' The current waiter id goes in the second position, whereas
                ' StartOption_REFRESH_DATA passes -1 in every position to get all open bills.
                Dim KonobarOtvoreniRacuninDTable As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, Me.v_Current_RACUN.Konobar_ID, -1)
                If KonobarOtvoreniRacuninDTable.Rows.Count = 0 Then
                    Dim GuiObj As New frm_Pub_MESSAGEBOX(str_UC_Stol_MsgBox_KonobarNemaOtvoreniRacun, Enum_MessageBox.MSG_ERROR)
                    GuiObj.ShowDialog()
                    Exit Sub
                Else

                    '1. KORAK Select the Račun
                    'npr (Stol 12, Stol 15 ....)
                    Dim v_ListaOtvorenihRacunaObj As New cls_osn__LIST
                    v_ListaOtvorenihRacunaObj.Lista_DTable = KonobarOtvoreniRacuninDTable
                    ' The table comes fresh from the database call, so the selection column is
                    ' added once per run; the multi-select form works on it through the view.
                    v_ListaOtvorenihRacunaObj.Lista_DTable.Columns.Add("IsSelected", GetType(System.String))
                    v_ListaOtvorenihRacunaObj.Lista_DView = v_ListaOtvorenihRacunaObj.Lista_DTable.DefaultView

                    'odaberi Račun
                    Dim frmSelect_ListOtvoreniRacuni As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.OTVORENI_RACUNI)
                    frmSelect_ListOtvoreniRacuni.SetData(v_ListaOtvorenihRacunaObj.Lista_DView)
                    frmSelect_ListOtvoreniRacuni.ShowDialog()
                    ' Repaints this control and drains pending messages after the modal dialog
                    ' closes, before the next database work starts.
                    Me.Refresh()
                    Application.DoEvents()
                    If frmSelect_ListOtvoreniRacuni.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub


                    Dim Sel_OtvRacun_Table As DataTable = frmSelect_ListOtvoreniRacuni.sel_DTable

                    ' ------------------ 2. IZABERI KONOBAR
                    'Konobar - Treba izabrati drugog konobar na koji želiš prebaciti račun....
                    Dim objKonobar_List_ToAssign_UnorderedList As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

                    Dim SelKonobarID As Integer = -1
                    Dim SelKonobarName As String = ""

                    Dim frmKonobarSelect_Medium As New frm_Pub_LIST_SELECT_MEDIUM
                    frmKonobarSelect_Medium.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
                    frmKonobarSelect_Medium.SetData(objKonobar_List_ToAssign_UnorderedList.Lista_DView)
                    frmKonobarSelect_Medium.ShowDialog()
                    Me.Refresh()
                    Application.DoEvents()
                    ' Choosing the same waiter that already holds the bills is not blocked.
                    If frmKonobarSelect_Medium.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                    SelKonobarID = mod_convert_data_DB_To_APP_Get_INTEGER(frmKonobarSelect_Medium.sel_Row.Cells("kn_id_pk").Value)
                    SelKonobarName = mod_convert_data_DB_To_APP_Get_TEXT(frmKonobarSelect_Medium.sel_Row.Cells("kn_name").Value)

                    '3. KORAK PREBACI otvorene račune na drugog konobara
                    Dim OtvorenaRacunaObjList As New List(Of cls_main_OTVORENI_RACUN)

                    '------------------ Napravi objektne liste....
                    For Each row As DataRow In Sel_OtvRacun_Table.Rows
                        Dim ObjRacun As cls_main_OTVORENI_RACUN = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_BY_ID(mod_convert_data_DB_To_APP_Get_INTEGER(row.Item("wks_id_pk")))
                        OtvorenaRacunaObjList.Add(ObjRacun)
                    Next

                    Dim i As Integer
                    Dim DBaseReturnVal As Integer

                    '---------------------- Napravi update ....
                    For i = 0 To OtvorenaRacunaObjList.Count - 1
                        'Priprema liste
                        Dim ObjRacun As cls_main_OTVORENI_RACUN = OtvorenaRacunaObjList(i)


                        ' Only ordered items are re-handled. A bill with none just gets its header
                        ' moved, with no cancellation or re-issue order.
                        Dim OtvorenStavkeTable As DataTable = ObjRacun.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                        If OtvorenStavkeTable.Rows.Count <> 0 Then
                            'Poništavanje i ispis stavki svim pisačima
                            Dim obj_ALL As New cls_man_NARUDZBA_Full
                            obj_ALL.Vrijeme = Now
                            obj_ALL.Nadnevak = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(obj_ALL.Vrijeme)

                            ' The cancellation order is built from the bill as loaded, so it still
                            ' carries the previous waiter. Nadnevak is derived from the same
                            ' timestamp as Vrijeme, keeping both consistent.
                            obj_ALL.INIT_ALL_NARUDZBA_PONISTAVANJE(ObjRacun, OtvorenStavkeTable)

                            'Save to DB
                            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True Then
                                obj_ALL = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(obj_ALL)
                            End If
                        End If

                        ' Only the waiter changes; the bill keeps its Is_Used state and its table.
                        ' The return value is not examined. A failure on a later bill leaves
                        ' earlier bills already moved, and the exception is only logged.
                        DBaseReturnVal = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(ObjRacun.ID, ObjRacun.Is_Used, SelKonobarID, ObjRacun.Stol_ID)

                        'ISPIS STAVKI
                        If OtvorenStavkeTable.Rows.Count <> 0 Then

                            ' A fresh bill object carries the same item table so the re-issue
                            ' order is built for the target waiter and table, separate from the
                            ' loaded bill.
                            Dim Narudzba_Ordered_ObjToPrint As New cls_main_OTVORENI_RACUN
                            ' The re-issued order goes under the waiter the bill was moved to.
                            Narudzba_Ordered_ObjToPrint.Konobar_ID = SelKonobarID
                            Narudzba_Ordered_ObjToPrint.Stol_ID = ObjRacun.Stol_ID
                            Narudzba_Ordered_ObjToPrint.Stavke_DTable = OtvorenStavkeTable
                            Narudzba_Ordered_ObjToPrint.Stavke_DView = Narudzba_Ordered_ObjToPrint.Stavke_DTable.DefaultView

                            ' Create TABLE(s)
                            Dim obj_NarudzbaAll As New cls_man_NARUDZBA_Full
                            obj_NarudzbaAll.Vrijeme = Now
                            obj_NarudzbaAll.Nadnevak = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(obj_NarudzbaAll.Vrijeme)

                            obj_NarudzbaAll.INIT_ALL_NARUDZBA_IZDAVANJE_PONOVNO(Narudzba_Ordered_ObjToPrint)

                            'Save to DB
                            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True Then
                                obj_NarudzbaAll = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(obj_NarudzbaAll)
                            End If
                        End If

                    Next




                    ' Repaints the map so the moved bills show under their new waiter.
                    Me.StartOption_REFRESH_DATA()
                End If
            Else
                Dim FrmObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                FrmObj.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("38888734" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the list of all open bills only when access to all tables is allowed; item editing
    ''' inside it depends on a separate flag. Errors are shown and logged.
    ''' </summary>
    Public Sub StartOption_LISTA_OTVORENIH_RACUNA()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA Then
                Dim VarDtable As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
                Dim VarReturnObj_ShowList As New frm_Manag_OTVORENI_RACUN_List
                VarReturnObj_ShowList.Edit_Alowed = varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_IZMJENA_STAVKI
                VarReturnObj_ShowList.SetData(VarDtable)
                VarReturnObj_ShowList.ShowDialog()
            Else
                Dim FrmObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                FrmObj.ShowDialog()
            End If
        Catch ex As Exception
            Dim ErrString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FrmObj As New frm_Pub_MESSAGEBOX(ErrString, Enum_MessageBox.MSG_ERROR)
            FrmObj.ShowDialog()
            '-----
            mod_log_ErrorFileWrite("38888017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reuses one shared calculator form. A form closed after ShowDialog is hidden, not disposed,
    ''' so it can be shown again.
    ''' </summary>
    Public Sub StartOption_KALKULATOR()
        Try
            memFrm_Calculator.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("38888019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every open-bill header, resets the images, and marks the tables again for the
    ''' current waiter. It needs both the graphic object and v_Current_RACUN to be set.
    ''' </summary>
    Public Sub StartOption_REFRESH_DATA()
        Try
            Dim VarDtable As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
            Cur_TerasaStolovi_GRAPHIC_Object.Function_Display_STOLOVI_IMAGES_DEFAULT()
            Me.Cur_TerasaStolovi_GRAPHIC_Object.Function_Display_STOLOVI_OTVORENI_RACUNI(VarDtable, Me.v_Current_RACUN.Konobar_ID)
        Catch ex As Exception
            mod_log_ErrorFileWrite("38888021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a terrace from the stored list and switches the map to it by ts_id_pk.
    ''' Cancel leaves the current terrace selected.
    ''' </summary>
    Public Sub StartOption_ODABIR_TERASE()
        Try
            Dim objFormList_Terase As New frm_Pub_LIST_SELECT_SMALL
            objFormList_Terase.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_TERASA

            objFormList_Terase.SetData(Me.Cur_TerasaStolovi_Object.Terase_Dtable)
            objFormList_Terase.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If objFormList_Terase.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim SortID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(objFormList_Terase.sel_SortByRow.Cells("ts_id_pk").Value)
                Dim SortName As String = mod_convert_data_DB_To_APP_Get_TEXT(objFormList_Terase.sel_SortByRow.Cells("ts_name").Value)
                '-----------------------
                Cur_TerasaStolovi_GRAPHIC_Object.Rest_Functions_Select_TERASA_BY_ID(SortID)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("439000224" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "Functions....."
    ''' <summary>
    ''' Linear scan returning the waiter id of the first open bill on the given table, or -1 when
    ''' none matches or the table is empty. For example, with rows (table 5, waiter 3) and (table 7,
    ''' waiter 2), table 7 gives 2 and table 9 gives -1. There is no Try, so errors reach the
    ''' caller.
    ''' </summary>
    Private Function Get_OtvoreniRacun_Konobar_ID_From_StolID(ByVal in_stol_ID As Integer) As Integer
        Dim RetVal As Integer = -1

        For Each Row As DataRow In Me.var_OtvoreniRacuni_DTable.Rows
            If (in_stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Row.Item("wks_stol_id_fk"))) Then
                RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(Row.Item("wks_konobar_id_fk"))
                Exit For
            End If
        Next
        Return RetVal
    End Function

#End Region

End Class
