' Shows a payment-status notice in one of three forms: a reminder, a warning, or a blocked screen.
' The choice comes from the settings object's index and, for index 4, from the time left until the
' configured expiry date. The constructor computes that time span first, then fills the texts with
' SetAllStaticStrings and styles them with Display_GUI. Both methods branch on the same index and
' on the same sign test. The Enter and Escape keys and both buttons all set DialogResult to
' Cancel. The Closing handler ends the whole application when index 4 has a negative span.
Imports Infragistics.Win

Public Class frm_Pub_SPLASHSCREEN_WARNING_PLACANJE

    ''' <summary>
    ''' Settings object passed to the constructor; its index is read again by the text, styling and
    ''' closing code, so it must be set before any of them run.
    ''' </summary>
    Dim cur_master_Obj As cls_settings_master

    ''' <summary>
    ''' Time span from now to the expiry date. Only index 4 tests its sign, and the code treats
    ''' TotalMinutes below zero as the blocked state.
    ''' </summary>
    Dim cur_TimeSpan As System.TimeSpan

    Dim cur_TimeSpanString As String


    Sub New(in_master_Obj As cls_settings_master)

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            cur_master_Obj = in_master_Obj

            If in_master_Obj.v_master_Index_DUGOVANJE = 4 Then
                ' For index 4, measures from now to the configured expiry date. If the expiry was
                ' two days ago, TotalMinutes is about -2880, so every later check picks the
                ' blocked branch.
                cur_TimeSpan = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(Now, mod_CONFIGURATION.varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE)
                cur_TimeSpanString = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpanString(cur_TimeSpan)
            Else
                ' For other indices the span runs towards a date 500 days ahead, so the field
                ' still holds a value. The period text stays empty because those layouts hide its
                ' label.
                cur_TimeSpan = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(Now, Now.AddDays(500.0))
                cur_TimeSpanString = ""
            End If

            ' Only the text is set here; Display_GUI decides whether the label is shown, which
            ' happens only for index 4 when not blocked.
            lbl_period_placanje.Text = cur_TimeSpanString

            ' Order matters: both calls read cur_TimeSpan and cur_master_Obj, which are assigned
            ' above.
            SetAllStaticStrings()
            Display_GUI()

        Catch ex As Exception
            ' The numeric prefix identifies the constructor in the error log; the form is still
            ' created even if a step above failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54008700" + vbCrLf + ex.ToString)
        End Try

    End Sub

    Private Sub frm_Pub_SPLASHSCREEN_WARNING_PLACANJE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Keeps the notice above other windows while it is open.
            Me.TopMost = True

        Catch ex As Exception

        End Try

    End Sub

    Private Sub frm_Pub_SPLASHSCREEN_WARNING_PLACANJE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        Try

            ' Enter and Escape both return Cancel, so the caller gets the same result whichever
            ' key is pressed.
            If e.KeyCode = Keys.Enter Then

                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Escape Then

                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54008701" + vbCrLf + ex.ToString)
        End Try

    End Sub

    Private Sub frm_Pub_SPLASHSCREEN_WARNING_PLACANJE_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try


            ' When the blocked condition holds, the End statement terminates the application, so
            ' closing a blocked notice never returns control to the caller. Non-blocked states
            ' close normally.
            If cur_master_Obj.v_master_Index_DUGOVANJE = 4 Then

                If cur_TimeSpan.TotalMinutes < 0 Then

                    End

                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54008701" + vbCrLf + ex.ToString)
        End Try


    End Sub

    Sub SetAllStaticStrings()


        Try

            ' Only indices 2, 3 and 4 set the caption, headline, status lines and image. Any other
            ' value leaves the designer texts in place, but the two shared lines below are still
            ' set.
            Select Case cur_master_Obj.v_master_Index_DUGOVANJE

                Case 2
                    'podsjetnik

                    Me.Text = frm_PayWarning_Caption_PODSJETNIK
                    lbl_main.Text = frm_PayWarning_Caption_PODSJETNIK

                    lbl_stat_1.Text = frm_PayWarning_Lbl_Stat_1_PODSJETNIK
                    lbl_stat_2.Text = frm_PayWarning_Lbl_Stat_2_PODSJETNIK
                    lbl_stat_3.Text = frm_PayWarning_Lbl_Stat_3_PODSJETNIK

                    lbl_F_options.Text = frm_PayWarning_Foptions_PODSJETNIK

                    ' The main picture box borrows its image from the info, warning or locked
                    ' picture boxes.
                    picbox_main.Image = picbox_info.Image

                Case 3
                    'OK; nastavi

                    Me.Text = frm_PayWarning_Caption_UPOZORENJE
                    lbl_main.Text = frm_PayWarning_Caption_UPOZORENJE

                    lbl_stat_1.Text = frm_PayWarning_Lbl_Stat_1_UPOZORENJE
                    lbl_stat_2.Text = frm_PayWarning_Lbl_Stat_2_UPOZORENJE
                    lbl_stat_3.Text = frm_PayWarning_Lbl_Stat_3_UPOZORENJE

                    lbl_F_options.Text = frm_PayWarning_Foptions_UPOZORENJE

                    picbox_main.Image = picbox_warning.Image


                Case 4

                    ' Same sign test as in Display_GUI and the Closing handler; all three must
                    ' stay in agreement or the text, styling and shutdown would disagree.
                    If cur_TimeSpan.TotalMinutes < 0 Then
                        'bloklirano | blokada

                        Me.Text = frm_PayWarning_Caption_BLOKIRANO
                        lbl_main.Text = frm_PayWarning_Caption_BLOKIRANO

                        lbl_stat_1.Text = frm_PayWarning_Lbl_Stat_1_BLOKIRANO
                        lbl_stat_2.Text = frm_PayWarning_Lbl_Stat_2_BLOKIRANO
                        lbl_stat_3.Text = frm_PayWarning_Lbl_Stat_3_BLOKIRANO

                        lbl_F_options.Text = frm_PayWarning_Foptions_BLOKIRANO

                        picbox_main.Image = picbox_locked.Image


                    Else
                        'OK; nastavi

                        Me.Text = frm_PayWarning_Caption_UPOZORENJE
                        lbl_main.Text = frm_PayWarning_Caption_UPOZORENJE

                        lbl_stat_1.Text = frm_PayWarning_Lbl_Stat_1_UPOZORENJE
                        lbl_stat_2.Text = frm_PayWarning_Lbl_Stat_2_UPOZORENJE
                        lbl_stat_3.Text = frm_PayWarning_Lbl_Stat_3_UPOZORENJE

                        lbl_F_options.Text = frm_PayWarning_Foptions_UPOZORENJE

                        picbox_main.Image = picbox_warning.Image

                    End If

            End Select

            ' These two lines are shared by every state. Display_GUI hides lbl_stat_5 except in
            ' the non-blocked index 4 layout.
            lbl_stat_4.Text = frm_PayWarning_Lbl_Stat_4
            lbl_stat_5.Text = frm_PayWarning_Lbl_Stat_5


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54008702" + vbCrLf + ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            'FORM MAIN 
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor


            ' Styling follows the same branches as the texts. In the blocked state every label
            ' gets error styling; the other states mix headline, static and OK styles.
            Select Case cur_master_Obj.v_master_Index_DUGOVANJE

                Case 2
                    'podsjetnik

                    SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

                    SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1)

                    SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

                    SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_3)

                    SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_4)

                    SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_5)

                    SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

                    lbl_stat_5.Visible = False
                    lbl_period_placanje.Visible = False

                Case 3
                    'OK; nastavi

                    SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

                    SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)

                    SET_GUI_FORMS_LABEL_OK(lbl_stat_2)

                    SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

                    SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)

                    SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)

                    SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

                    lbl_stat_5.Visible = False
                    lbl_period_placanje.Visible = False


                Case 4

                    If cur_TimeSpan.TotalMinutes < 0 Then
                        'bloklirano | blokada

                        SET_GUI_FORMS_LABEL_ERROR(lbl_main)

                        SET_GUI_FORMS_LABEL_ERROR(lbl_stat_1)

                        SET_GUI_FORMS_LABEL_ERROR(lbl_stat_2)

                        SET_GUI_FORMS_LABEL_ERROR(lbl_stat_3)

                        SET_GUI_FORMS_LABEL_ERROR(lbl_stat_4)

                        SET_GUI_FORMS_LABEL_ERROR(lbl_stat_5)

                        SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

                        lbl_stat_5.Visible = False
                        lbl_period_placanje.Visible = False

                    Else
                        'OK; nastavi

                        SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

                        SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)

                        SET_GUI_FORMS_LABEL_OK(lbl_stat_2)

                        SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

                        SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)

                        SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)

                        SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

                        lbl_stat_5.Visible = True
                        ' This is the only layout that shows the remaining period, because only
                        ' here does cur_TimeSpanString contain text.
                        lbl_period_placanje.Visible = True

                    End If

            End Select

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' The PC program type hides both buttons and shows the key-options label instead.
            ' Other types hide that label and show the buttons chosen below.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options.Visible = True

            Else

                lbl_F_options.Visible = False

                Select Case cur_master_Obj.v_master_Index_DUGOVANJE
                    Case 2
                        'podsjetnik

                        UltraButton_OK.Visible = True
                        UltraButton_Cancel.Visible = False

                        ' Moves OK onto Cancel's spot so the single visible button takes Cancel's
                        ' place.
                        UltraButton_OK.Location = UltraButton_Cancel.Location

                    Case 3
                        'OK; nastavi

                        UltraButton_OK.Visible = True
                        UltraButton_Cancel.Visible = False

                        UltraButton_OK.Location = UltraButton_Cancel.Location

                    Case 4

                        If cur_TimeSpan.TotalMinutes < 0 Then
                            'bloklirano | blokada

                            UltraButton_OK.Visible = False
                            ' The blocked state offers only Cancel; clicking it closes the form,
                            ' and the Closing handler then ends the application.
                            UltraButton_Cancel.Visible = True

                        Else
                            'OK; nastavi

                            UltraButton_OK.Visible = True
                            UltraButton_Cancel.Visible = False

                            UltraButton_OK.Location = UltraButton_Cancel.Location

                        End If

                End Select


            End If


        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54008703" + vbCrLf + ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' OK and Cancel share this handler, so both give the caller DialogResult.Cancel. Closing
    ''' happens through the DialogResult assignment rather than an explicit Close call.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_OK.Click

        Try

            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54008704" + vbCrLf + ex.ToString)
        End Try

    End Sub


End Class
