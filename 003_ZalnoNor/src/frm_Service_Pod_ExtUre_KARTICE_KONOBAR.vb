''' <summary>
''' Edits one on/off setting, the sound signal held in cls_settings_kartica.Kartica_SoundSignal,
''' with the lbl_sound_use label text as the only live copy of the choice. InitCurrentConfig writes
''' the label from a settings object, and the toggle routine flips it after a confirmation box.
''' GetNewConfigParams reads the label back by comparing it to str_DA. When the form closes it saves
''' only if a toggle was confirmed, replacing the shared varConfig_KARTICA_KONOBAR and serializing
''' it to a file under app_directory. Callers must run InitCurrentConfig before showing the form,
''' since any label text other than str_DA reads back as off.
''' </summary>
Public Class frm_Service_Pod_ExtUre_KARTICE_KONOBAR

    ''' <summary>
    ''' Only a confirmed toggle sets this, and nothing resets it, so toggling off and then back on
    ''' still causes a save on close.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400700" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape cancels the dialog, which ends in FormClosing. F8 runs the same toggle as the sound
    ''' button, and it is the only way to toggle in PC mode, where that button is hidden.
    ''' </summary>
    Private Sub frm_Servis_Podesavanje_BarKod_Citac_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_UKLJUCIVANJE_ISKLJUCIVANJE_ZVUKA()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400701" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The save runs here whatever closed the form, so a confirmed change is kept even after Escape
    ''' or Cancel. The close is never cancelled, and a failed save is only logged.
    ''' </summary>
    Private Sub frm_Servis_Podesavanje_BarKod_Citac_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed = True Then
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400702" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_Kartica_Caption

            lbl_description.Text = str_Podes_Kartica_MainLabel

            lbl_stat_2.Text = str_Podes_Kartica_LblStat_2

            lbl_F_options.Text = str_Podes_Kartica_Foptions

            UltraButton_Ukljucivanje_Zvuka.Text = str_Podes_Kartica_Btn_Ukljucivanje_Zvuka
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400703" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The label's colour and text mirror the flag. Its text must be exactly str_DA or str_NE
    ''' because GetNewConfigParams and the toggle compare against str_DA.
    ''' </summary>
    Sub InitCurrentConfig(ByVal InObj As cls_settings_kartica)
        Try
            If InObj.Kartica_SoundSignal = True Then
                lbl_sound_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_sound_use.Text = str_DA
            Else
                lbl_sound_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_sound_use.Text = str_NE
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400704" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new object and sets only Kartica_SoundSignal, so other fields keep whatever New
    ''' gives them. For example, a label showing str_NE yields False. If an exception occurs, the
    ''' object built so far is still returned.
    ''' </summary>
    Function GetNewConfigParams() As cls_settings_kartica
        Dim tmp_Obj As New cls_settings_kartica

        Try
            If lbl_sound_use.Text = str_DA Then
                tmp_Obj.Kartica_SoundSignal = True

            Else
                tmp_Obj.Kartica_SoundSignal = False

            End If

            Return tmp_Obj

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400705" & vbNewLine & ex.ToString)
            Return tmp_Obj
        End Try
    End Function

    Sub SaveNewConfigParams()
        Try
            ' The global is replaced before the file is written, so running code sees the new
            ' value even if the write below fails.
            varConfig_KARTICA_KONOBAR = GetNewConfigParams()

            modFile_SaveObject_Serialized(varConfig_KARTICA_KONOBAR, app_directory & "\" & str_CONFIG_FILE_NAME_kartica_konobar)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400706" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ukljucivanje_Zvuka)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC mode hides the on-screen buttons and shows the F-key hint label; every other
            ' program type shows the buttons and hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Ukljucivanje_Zvuka.Visible = False

                UltraButton_Cancel.Visible = False

                lbl_F_options.Visible = True
            Else
                UltraButton_Ukljucivanje_Zvuka.Visible = True

                UltraButton_Cancel.Visible = True

                lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400709" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Ukljucivanje_Zvuka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Ukljucivanje_Zvuka.Click
        Try
            StartOption_UKLJUCIVANJE_ISKLJUCIVANJE_ZVUKA()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400713" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12400715" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Picks the direction from the current label text: str_DA asks to switch off, and any other
    ''' text asks to switch on. Only an OK result changes the label and sets the change flag.
    ''' </summary>
    Sub StartOption_UKLJUCIVANJE_ISKLJUCIVANJE_ZVUKA()
        Dim MSG_ASK As frm_Pub_MESSAGEBOX = Nothing
        Try

            If lbl_sound_use.Text = str_DA Then
                MSG_ASK = New frm_Pub_MESSAGEBOX(str_Podes_Kartica_MsgBox_AskSkenerSound_OFF, Enum_MessageBox.MSG_QUESTION)

                MSG_ASK.ShowDialog()
                If MSG_ASK.DialogResult = Windows.Forms.DialogResult.OK Then
                    lbl_sound_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                    lbl_sound_use.Text = str_NE
                    Flag_Is_Changed = True

                Else
                    ' Leaving here still runs the Finally block, so the message box is disposed on
                    ' every path.
                    Exit Sub
                End If

            Else
                MSG_ASK = New frm_Pub_MESSAGEBOX(str_Podes_Kartica_MsgBox_AskSkenerSound_ON, Enum_MessageBox.MSG_QUESTION)
                MSG_ASK.ShowDialog()
                If MSG_ASK.DialogResult = Windows.Forms.DialogResult.OK Then
                    lbl_sound_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                    lbl_sound_use.Text = str_DA
                    Flag_Is_Changed = True

                Else
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12404315" & vbNewLine & ex.ToString)
        Finally
            ' MSG_ASK stays Nothing if its constructor throws, hence the check before Dispose.
            If MSG_ASK IsNot Nothing Then MSG_ASK.Dispose()
        End Try
    End Sub

End Class
