' Drives the login screen of the point-of-sale program: it styles the controls, fills in fixed
' text, handles function keys and shows or hides three warning messages. The constructor hides the
' warnings, and MAIN_INIT_____A_L_L then wires the password box, applies the skin and sets static
' text. Each warning label's TextChanged event drives lbl_message_dugovanje_TextChanged, which
' shows or hides the panel around it, so the SHOW/HIDE methods only set text and visibility. Every
' method catches its own exceptions and logs them under a distinct numeric code, so no failure
' reaches the caller.
Imports Infragistics.Win.Misc
Partial Public Class UserControl_LOGIN
    Inherits UserControl

    ''' <summary>
    ''' InitializeComponent has to run first because the three HIDE calls below touch labels it
    ''' creates; they leave each warning label empty and invisible.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()

            Message_Dugovanje_HIDE()
            Message_Ping_HIDE()
            LicenceWarning_HIDE()
        Catch ex As Exception
            ' Each method logs under its own code, followed by a line break and the full exception
            ' text, so a log entry can be traced back to the method that failed.
            Call mod_log_ErrorFileWrite("10100000" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Call this once per instance: AddHandler adds a new subscription on each call, so a second
    ''' call would run each password-box handler twice per key.
    ''' </summary>
    Public Sub MAIN_INIT_____A_L_L()
        Try
            ultra_panel_back.Dock = DockStyle.Fill
            ultra_panel_back.BackgroundImageLayout = ImageLayout.Stretch

            AddHandler TextBox_password.KeyDown, AddressOf TextBox_password_KeyDown
            AddHandler TextBox_password.TextChanged, AddressOf TextBox_password_TextChanged

            ' Styling runs before the text is set. Setting lbl_ObjectType and lbl_ObjectName in
            ' SetAllStaticStrings raises lbl_ALL_Resize, which refits their fonts.
            Call Display_GUI()
            Call SetAllStaticStrings()

            lbl_nefiskal_racuni_info.Text = ""
            lbl_nefiskal_napojnice_info.Text = ""
            ' btn_master is only ever made visible here, and only in debug mode; nothing in this
            ' code hides it otherwise.
            If v_master_DEBUG_ACTIVE Then btn_master.Visible = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the given open bill in the shared field v_Current_RACUN as passed, including Nothing.
    ''' </summary>
    Public Sub START_WORK(InObj As cls_main_OTVORENI_RACUN)
        Try
            v_Current_RACUN = InObj

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Alt+F4 asks before exiting, and F4 without Alt does nothing. F10 and F11 open modal dialogs,
    ''' and F12 prints PRINT___L_A_D_I_CA with the three other arguments left as Nothing.
    ''' </summary>
    Public Sub UC_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F4
                    If e.Alt Then
                        If mod_exit_function_ASK() = Windows.Forms.DialogResult.OK Then
                            ' Refresh and DoEvents repaint the control after the confirmation
                            ' dialog closes and before the exit routine runs.
                            Me.Refresh()
                            Application.DoEvents()
                            mod_exit_EXIT_BluePOS(var_parentForm)
                        End If
                    End If
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F12
                    Dim ObjPrinter As New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                    ObjPrinter.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100003" & vbCrLf & ex.ToString)
        End Try
    End Sub

#Region "GUI"

    Public Sub SetAllStaticStrings()
        Try

            ' Doubling each ampersand makes it show as a literal character instead of a mnemonic
            ' marker, so "A & B" becomes "A && B" and displays as "A & B".
            lbl_ObjectType.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Replace("&", "&&")
            lbl_ObjectName.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Replace("&", "&&")
            lbl_stat1.Text = str_UC_Login_LblStat1
            lbl_plavo1.Text = var_frm_about_string_company_name
            lbl_plavo2.Text = var_frm_about_string_company_web

            ' The label shows "V. " followed by the program version string.
            lbl_version.Text = "V. " & varConfig_Version_PROGRAM.Get_Version_String

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try
            ' The colours come from the shared skin object ObjSkin_UC, and each control group then
            ' gets its own style helper.
            Me.BackColor = ObjSkin_UC.Main_Panel_BackColor_1
            Me.ForeColor = ObjSkin_UC.Labels_ForeColor_Main

            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(ultra_panel_fisk_info)
            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(ultra_panel_center)
            SET_GUI_UC_ULTRA_PANEL_MAIN(ultra_panel_back)

            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(picbox_logo)
            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(picbox_keys)

            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_stat1)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM(lbl_time)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM_STATIC(lbl_plavo1)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM(lbl_plavo2)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM(lbl_version)

            SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_licence_expire)
            SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_message_ping)
            SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_message_dugovanje)

            SET_GUI_UC_ULTRA_LABEL_POPUST(lbl_popust)

            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_ObjectType)
            SET_GUI_UC_ULTRA_LABEL_MAIN(lbl_ObjectName)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_BluePOS_server_activity)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nefiskal_racuni_info)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nefiskal_napojnice_info)

            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_fiskalizacija_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_certifikat_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nap_uredaj_settings)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_sustav_pdv)
            SET_GUI_UC_ULTRA_LABEL_STATIC(lbl_nap_posl_prostor_settings)

            SET_GUI_UC_TEXTBOX(TextBox_password)

            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_master)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_exit_pc)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_clear)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_BACKSPACE)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_DEL)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_ENTER)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_RIGHT)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_LEFT)

            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_0)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_1)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_2)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_3)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_4)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_5)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_6)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_7)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_8)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_key_9)
            SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(btn_exit)

            ' The PC build has no on-screen keypad. It shrinks the login panel to 527x82, hides
            ' the keypad and the touch exit button, and shows btn_exit_pc. Any other program type
            ' only hides btn_exit_pc and leaves the keypad as designed.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ultra_panel_Login.Size = New Size(527, 82)
                btn_exit_pc.Visible = True
                btn_clear.Visible = False
                btn_key_BACKSPACE.Visible = False
                btn_key_DEL.Visible = False
                btn_key_ENTER.Visible = False
                btn_key_RIGHT.Visible = False
                btn_key_LEFT.Visible = False
                btn_key_0.Visible = False
                btn_key_1.Visible = False
                btn_key_2.Visible = False
                btn_key_3.Visible = False
                btn_key_4.Visible = False
                btn_key_5.Visible = False
                btn_key_6.Visible = False
                btn_key_7.Visible = False
                btn_key_8.Visible = False
                btn_key_9.Visible = False
                btn_exit.Visible = False
                ' Only ultra_panel_Login changed size, so ultra_panel_center raises no Resize
                ' event; calling the handler directly re-centres the smaller login panel.
                Call panel_center_Resize(Nothing, Nothing)
            Else
                btn_exit_pc.Visible = False
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the semi-transparent login style to the same five panels that
    ''' Display_GUI_PANELS_TRANSPARENT sets fully transparent; the caller chooses between the two.
    ''' </summary>
    Public Sub Display_GUI_PANELS_SEMI_TRANSPARENT()
        Try
            SET_GUI_UC_ULTRA_PANEL_LOGIN_SEMI_TRANSPARENT(ultra_panel_Login)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_SEMI_TRANSPARENT(ultra_panel_up_1)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_SEMI_TRANSPARENT(ultra_panel_up_2)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_SEMI_TRANSPARENT(ultra_panel_down_1)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_SEMI_TRANSPARENT(ultra_panel_down_2)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100006" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Display_GUI_PANELS_TRANSPARENT()
        Try
            SET_GUI_UC_ULTRA_PANEL_LOGIN_TRANSPARENT(ultra_panel_Login)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_TRANSPARENT(ultra_panel_up_1)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_TRANSPARENT(ultra_panel_up_2)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_TRANSPARENT(ultra_panel_down_1)
            SET_GUI_UC_ULTRA_PANEL_LOGIN_TRANSPARENT(ultra_panel_down_2)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the same path as the on-screen ENTER button, with Nothing for both arguments. The
    ''' V check ignores modifiers, so both plain V and Ctrl+V are marked handled.
    ''' </summary>
    Private Sub TextBox_password_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                btn_key_ENTER_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.V Then
                e.Handled = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100008" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves three labels and dispatches on the label's Name string, so a renamed
    ''' label matches no case and its panel stops updating. ultra_panel_up_2 depends on the debt
    ''' message alone, while ultra_panel_down_2 is shared and stays visible while either the licence
    ''' or the ping label has text. For example, with the ping label set to "x" and the licence
    ''' label empty, the panel is visible; with both empty, it is hidden.
    ''' </summary>
    Private Sub lbl_message_dugovanje_TextChanged(sender As Object, e As EventArgs) Handles lbl_message_dugovanje.TextChanged, lbl_licence_expire.TextChanged, lbl_message_ping.TextChanged
        Dim tmp_lbl As UltraLabel

        tmp_lbl = sender
        Try

            Select Case tmp_lbl.Name
                Case "lbl_message_dugovanje"
                    If lbl_message_dugovanje.Text = "" Then
                        ultra_panel_up_2.Visible = False
                    Else
                        ultra_panel_up_2.Visible = True
                    End If
                Case "lbl_licence_expire"
                    If lbl_licence_expire.Text = "" And lbl_message_ping.Text = "" Then
                        ultra_panel_down_2.Visible = False
                    Else
                        ultra_panel_down_2.Visible = True
                    End If
                Case "lbl_message_ping"
                    If lbl_licence_expire.Text = "" And lbl_message_ping.Text = "" Then
                        ultra_panel_down_2.Visible = False
                    Else
                        ultra_panel_down_2.Visible = True
                    End If
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100009" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Centres the login panel inside ultra_panel_center. "/" yields a Double, and assigning it to
    ''' an Integer uses banker's rounding: a width of 800 minus 527 gives 136.5, which rounds to
    ''' 136. If the login panel is wider than the centre panel, the offset is negative and its left
    ''' edge falls outside the panel.
    ''' </summary>
    Private Sub panel_center_Resize(sender As Object, e As EventArgs) Handles ultra_panel_center.Resize
        Try
            Dim tmp_main_width As Integer = ultra_panel_center.Width
            Dim tmp_main_height As Integer = ultra_panel_center.Height

            Dim tmp_left As Integer
            Dim tmp_top As Integer

            tmp_left = (ultra_panel_center.Width - ultra_panel_Login.Width) / 2
            tmp_top = (ultra_panel_center.Height - ultra_panel_Login.Height) / 2

            ultra_panel_Login.Location = New Point(tmp_left, tmp_top)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on both Resize and TextChanged of the two object labels, so new text and new sizes both
    ''' refit the font. The helper gets 26 for the type label and 80 for the name label as its
    ''' second argument.
    ''' </summary>
    Private Sub lbl_ALL_Resize(sender As Object, e As EventArgs) Handles lbl_ObjectName.Resize, lbl_ObjectType.Resize, lbl_ObjectName.TextChanged, lbl_ObjectType.TextChanged
        Dim tmp_lbl As UltraLabel
        Try
            tmp_lbl = sender

            Select Case tmp_lbl.Name

                Case "lbl_ObjectType"
                    mod_public_Update_LabelFont_ToFit(lbl_ObjectType, 26)

                Case "lbl_ObjectName"
                    mod_public_Update_LabelFont_ToFit(lbl_ObjectName, 80)


            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetTime(InTime As Date)
        Try
            ' Produces a two-digit day and month, a four-digit year and 24-hour time with seconds.
            ' The "." is literal, but ":" is the current culture's time separator.
            lbl_time.Text = InTime.ToString("dd.MM.yyyy HH:mm:ss")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100013" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Setting the text raises lbl_message_dugovanje_TextChanged, which shows ultra_panel_down_2
    ''' when the message is not empty.
    ''' </summary>
    Public Sub LicenceWarning_SHOW(inMsg As String)
        Try
            lbl_licence_expire.Text = inMsg
            lbl_licence_expire.Visible = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100014" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the text hides ultra_panel_down_2 only if the ping label is empty too.
    ''' </summary>
    Public Sub LicenceWarning_HIDE()
        Try
            lbl_licence_expire.Text = ""
            lbl_licence_expire.Visible = False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100015" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shares ultra_panel_down_2 with the licence warning through the same TextChanged handler.
    ''' </summary>
    Public Sub Message_Ping_SHOW(inMsg As String)
        Try
            lbl_message_ping.Text = inMsg
            lbl_message_ping.Visible = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100016" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Message_Ping_HIDE()
        Try
            lbl_message_ping.Text = ""
            lbl_message_ping.Visible = False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100017" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Passing "" makes the label visible, but the TextChanged handler still hides ultra_panel_up_2
    ''' because the text is empty.
    ''' </summary>
    Public Sub Message_Dugovanje_SHOW(inMsg As String)
        Try
            lbl_message_dugovanje.Text = inMsg
            lbl_message_dugovanje.Visible = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100018" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The empty text makes the TextChanged handler hide ultra_panel_up_2 along with the label.
    ''' </summary>
    Public Sub Message_Dugovanje_HIDE()
        Try
            lbl_message_dugovanje.Text = ""
            lbl_message_dugovanje.Visible = False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("10100019" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
