''' <summary>
''' Shows the fiscal certificate details and lets the user enter a new certificate password, which
''' is then saved to the settings file before the certificate is reloaded. The constructor styles
''' the controls and sets the captions, and Display_Certifikat_Info fills the detail labels from
''' pubCertifikat and varConfig_CERTIFIKAT. A password entered through the button or F8 goes to
''' StartOption_SIFRA, which puts a masked copy in lbl_cert_password and the plain text in
''' lbl_cert_password_orig. SaveNewConfigParams reads that second label back into the config,
''' serializes it, reloads the certificate and redisplays the labels. Escape or the cancel button
''' close the form by setting DialogResult.
''' </summary>
Public Class frm_Service_Pod_Fiskal_CETRIFIKAT

    Public Sub New()
        ' InitializeComponent must run first, because Display_GUI and SetAllStaticStrings both set
        ' properties on designer controls that exist only after it. The certificate detail labels
        ' are not filled here; Display_Certifikat_Info does that.
        Try

            ' OVAJ KOD JE POTREBNA ZA DESIGNER
            InitializeComponent()

            ' OVDJE DODAJ SLJEDEĆI KOD
            Call Display_GUI()
            Call SetAllStaticStrings()

        Catch ex As Exception
            ' Each Catch logs its own numeric code ahead of the exception text, so a log entry
            ' points to the method that failed. Here the error is swallowed, so the form is still
            ' created.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900200" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_fisk_certifikat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles MyBase.KeyDown
        Try

            ' Setting DialogResult closes the form when it was opened with ShowDialog. F8 runs the
            ' same path as the certificate-password button, so it still works on the layout where
            ' that button is hidden.
            If e.KeyCode = Keys.Escape Then
                'ZATVORI FORMU
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_SIFRA()
            Else
                'ne radi nista
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900202" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        ' This sets only text; colours, fonts and visibility come from Display_GUI.
        Try

            'Set all CAPTIONS, TITLES and STATICS ONLY > in currnet LANGUAGE

            '****************************************************************** FORMS *************************************************************
            Me.Text = str_Podes_Certifikat_Caption
            Me.lbl_main.Text = str_Podes_Certifikat_LblMain
            Me.lbl_description.Text = str_Podes_Certifikat_Description
            Me.lbl_stat_1.Text = str_Podes_Certifikat_LblStat_1
            Me.lbl_stat_2.Text = str_Podes_Certifikat_LblStat_2
            Me.lbl_stat_3.Text = str_Podes_Certifikat_LblStat_3
            Me.lbl_stat_4.Text = str_Podes_Certifikat_LblStat_4
            Me.lbl_stat_5.Text = str_Podes_Certifikat_LblStat_5
            Me.lbl_stat_6.Text = str_Podes_Certifikat_LblStat_6
            Me.lbl_stat_7.Text = str_Podes_Certifikat_LblStat_7
            Me.lbl_stat_10.Text = str_Podes_Certifikat_LblStat_10
            Me.lbl_stat_11.Text = str_Podes_Certifikat_LblStat_11
            Me.UltraButton_Sifra_Certifikat.Text = str_Podes_Certifikat_Btn_SIFRA_CERTIFIKATA
            Me.lbl_F_options_1.Text = str_Podes_Certifikat_Foptions_1
            Me.lbl_F_options_2.Text = str_Podes_Certifikat_Foptions_2


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900203" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            'FORMS
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'LABELS
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_10)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_11)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_cert_password)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Izdavatelj)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_status)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Datum_izdavanja)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Datum_isteka)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Serijski_broj)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Verzija)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Subjekt)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_Dodatan_opis)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)

            'BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Sifra_Certifikat)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            ' On the PC program type both buttons are hidden and the two F-option labels are
            ' shown. Any other type gets the reverse, so exactly one of the two sets is visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Sifra_Certifikat.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True
            Else
                Me.UltraButton_Sifra_Certifikat.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900204" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Display_Certifikat_Info()
        Try
            ' There are three cases. No certificate object gives dashes and only the error text. A
            ' certificate with an empty v_ERROR_Msg1 is shown as valid; in VB a Nothing string
            ' also compares equal to "". A certificate with a message still shows all its fields,
            ' but with error status and colour, and the message is put before v_private_key as
            ' "message - key".
            If pubCertifikat.v_certificate IsNot Nothing Then
                If pubCertifikat.v_ERROR_Msg1 = "" Then
                    'ISPRAVAN CERTIFIKAT
                    lbl_status.Text = str_CertStatus_ISPRAVAN
                    lbl_status.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK


                    Me.lbl_Izdavatelj.Text = pubCertifikat.v_certificate.Issuer
                    Me.lbl_Datum_izdavanja.Text = pubCertifikat.v_certificate.GetEffectiveDateString
                    Me.lbl_Datum_isteka.Text = pubCertifikat.v_certificate.GetExpirationDateString
                    Me.lbl_Serijski_broj.Text = pubCertifikat.v_certificate.SerialNumber
                    Me.lbl_Verzija.Text = CStr(pubCertifikat.v_certificate.Version)
                    Me.lbl_Subjekt.Text = pubCertifikat.v_certificate.Subject
                    Me.lbl_Dodatan_opis.Text = pubCertifikat.v_private_key
                    Me.lbl_Dodatan_opis.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Else
                    'ERROR CERTIFIKAT
                    lbl_status.Text = str_CertStatus_GRESKA
                    lbl_status.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error


                    Me.lbl_Izdavatelj.Text = pubCertifikat.v_certificate.Issuer
                    Me.lbl_Datum_izdavanja.Text = pubCertifikat.v_certificate.GetEffectiveDateString
                    Me.lbl_Datum_isteka.Text = pubCertifikat.v_certificate.GetExpirationDateString
                    Me.lbl_Serijski_broj.Text = pubCertifikat.v_certificate.SerialNumber
                    Me.lbl_Verzija.Text = CStr(pubCertifikat.v_certificate.Version)
                    Me.lbl_Subjekt.Text = pubCertifikat.v_certificate.Subject
                    Me.lbl_Dodatan_opis.Text = pubCertifikat.v_ERROR_Msg1 & " - " & pubCertifikat.v_private_key
                    Me.lbl_Dodatan_opis.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If

            Else
                'ERROR CERTIFIKAT
                lbl_status.Text = str_CertStatus_GRESKA
                lbl_status.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error


                Me.lbl_Izdavatelj.Text = "-"
                Me.lbl_Datum_izdavanja.Text = "-"
                Me.lbl_Datum_isteka.Text = "-"
                Me.lbl_Serijski_broj.Text = "-"
                Me.lbl_Verzija.Text = "-"
                Me.lbl_Subjekt.Text = "-"
                Me.lbl_Dodatan_opis.Text = pubCertifikat.v_ERROR_Msg1
                Me.lbl_Dodatan_opis.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            ' This runs in all three cases. The masked label gets one asterisk per character,
            ' while lbl_cert_password_orig holds the password itself, which SaveNewConfigParams
            ' reads back.
            Me.lbl_cert_password.Text = GetPasswordChars(varConfig_CERTIFIKAT.v_Password)
            Me.lbl_cert_password_orig.Text = varConfig_CERTIFIKAT.v_Password

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900206" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the mask by appending one "*" per character, so "abc" gives "***". An empty string
    ''' skips the loop (0 To -1) and gives "". A Nothing argument throws on .Length, and the Catch
    ''' turns that into "".
    ''' </summary>
    Private Function GetPasswordChars(ByVal inPswd As String) As String
        Try
            Dim strPswd As String = ""
            For intCharCtr As Integer = 0 To inPswd.Length - 1
                'This is where you can change the "*" character to what ever you want
                strPswd &= "*"
            Next
            Return strPswd

        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Sub SaveNewConfigParams()
        ' The order matters: the password is copied from the plain label into the config before it
        ' is serialized, the reload comes after the save, and the labels are refreshed last.
        ' Unlike the other handlers, this one rethrows after logging, so the caller's Catch can
        ' report the failure to the user.
        Try
            varConfig_CERTIFIKAT.v_Password = Me.lbl_cert_password_orig.Text
            'Snimanje
            modFile_SaveObject_Serialized(varConfig_CERTIFIKAT, app_directory & "\" & str_CONFIG_FILE_NAME_CertifikatSettings)

            'RELOAD All PARAMS
            Init_Config_GetCertificate()

            'POST SETTINGS DISPLAY PRINT INFO
            Display_Certifikat_Info()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900208" & vbNewLine & ex.ToString)
            Throw
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles UltraButton_Cancel.Click, UltraButton_Sifra_Certifikat.Click
        Try
            ' Dispatch is by the control's Name string, so renaming a button silently skips its
            ' case. A sender that is not an UltraButton fails the CType, and that failure is only
            ' logged.
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_Sifra_Certifikat"
                    'SIFRA CERTIFIKATA
                    StartOption_SIFRA()

                Case "UltraButton_Cancel"
                    'IZLAZ - CANCEL
                    StartOption_EXIT()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900209" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_SIFRA()
        Try
            'UZMI SIFRU CERTIFIKATA SA INPUT FORME
            Dim input_txt As String = mod_Input_INSERT_TEXT("" _
            , CStr(50) _
            , str_Podes_Certifikat_Message_INSERT_PASSWORD)

            'OVO SE POZIVA SAMO AKO SE KLIKNE SUBMIT..NE CANCEL
            If input_txt <> str_SYS_KEYBOARD_CANCELED Then
                'PRIHVATI i PROCESIRAJ SAMO AKO SU PODACI VALIDNI
                Me.lbl_cert_password.Text = GetPasswordChars(input_txt)
                Me.lbl_cert_password_orig.Text = input_txt

                'SNIMI UNE PARAMETARA KONFIGURACIJE
                SaveNewConfigParams()
            End If

        Catch exdb As Exception
            ' Failures from SaveNewConfigParams, which rethrows, land here. The exception text is
            ' turned into a message shown in a modal dialog, and the log entry is written only
            ' after that dialog is closed.
            Dim errMsg As String = mod_public_Get_DBase_ErrorMessage(exdb.ToString)
            Dim msgInfo As New frm_Pub_MESSAGEBOX(errMsg, Enum_MessageBox.MSG_ERROR)
            msgInfo.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900212" & vbNewLine & exdb.ToString)
        End Try
    End Sub
    Public Sub StartOption_EXIT()
        Try
            ' This has the same effect as pressing Escape in the KeyDown handler.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("665900214" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
