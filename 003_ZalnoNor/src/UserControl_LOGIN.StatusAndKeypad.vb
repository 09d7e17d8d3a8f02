' Shows fiscalization status on the login control, reports remote order activity, and runs an
' on-screen keypad that edits TextBox_password. The status setters turn backlog counts and
' configuration flags from callers into label text, using OK or error styling. The remote order
' methods switch one activity label between standby, new-order text, two flash colors and hidden.
' The keypad handlers rebuild the password text around SelectionStart and then put the caret back.
' Every handler catches its own exceptions and logs them under a fixed numeric code.
Imports Infragistics.Win

Partial Public Class UserControl_LOGIN
    Inherits System.Windows.Forms.UserControl


#Region ". FISKALIZACIJA  ."

    ' POSTAVLJANJE INFORMACIJA O FISKALIZACIJI
    Public Sub SetNefiskaliziraniRacuniInfo(ByVal inObj As cls_fis_NEPOTPISANI_RACUNI_INFO)
        Try

            ' Bills, tips and e-invoices are handled in three blocks that follow the same rules. A
            ' zero count shows the "none" text in OK style. Any other count shows the "exists"
            ' text and the count in error style. The hour difference is added only when
            ' TOP_Sati_Razlika is 10 or more.
            If inObj.Nepotpisani_Racuni_COUNT = 0 Then
                lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_racuni_info)
            Else

                'provjeri da li je broj sati nefiskaliziranih računa veći od  POZADINSKI_CHECK_INTERVAL  zbog greške kod ShortDattePicker-a i DatePicker-a kod računa datuma iz prošlosti - tada se istovremeno fiskaliziraju poslovi na false
                'ALI provjera nema smisla jer će i novi čekirani računi biti s datumom "preko noći" duljim od CHECK_INTERVAL_MINUTES
                'ali opet je i evidencija nefiskaliziranih računa i iz prošlosti a preko noći nezgodna!!!
                'pa USPOREDI PREKOBROJNE VRIJEDNOSTI u odnosu na POZADINSKI_CHECK_INTERVAL
                If inObj.Nepotpisani_Racuni_TOP_Sati_Razlika < 10 Then
                    ' For example, with count 3 and an hour difference of 4, the text is the
                    ' "exists" string followed by " (3)", with no hours added.
                    lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_racuni_info)
                Else
                    ' With count 3 and an hour difference of 12, the text gets "  12 sati" after "
                    ' (3)", with two spaces before the number.
                    lbl_nefiskal_racuni_info.Text = strMAIN_BrojNefiskRacuna_POSTOJI & " (" & inObj.Nepotpisani_Racuni_COUNT & ")" & "  " & inObj.Nepotpisani_Racuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_racuni_info)
                End If

            End If

            ' The tips block is checked on its own, so its label can show OK while the bills label
            ' shows an error.
            If inObj.Nepotpisane_Napojnice_COUNT = 0 Then
                lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_napojnice_info)
            Else

                'provjeri da li je broj sati nefiskaliziranih računa veći od  POZADINSKI_CHECK_INTERVAL  zbog greške kod ShortDattePicker-a i DatePicker-a kod računa datuma iz prošlosti - tada se istovremeno fiskaliziraju poslovi na false
                'ALI provjera nema smisla jer će i novi čekirani računi biti s datumom "preko noći" duljim od CHECK_INTERVAL_MINUTES
                'ali opet je i evidencija nefiskaliziranih računa i iz prošlosti a preko noći nezgodna!!!
                'pa USPOREDI PREKOBROJNE VRIJEDNOSTI u odnosu na POZADINSKI_CHECK_INTERVAL
                If inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika < 10 Then
                    lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_POSTOJI & " (" & inObj.Nepotpisane_Napojnice_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_napojnice_info)
                Else
                    lbl_nefiskal_napojnice_info.Text = strMAIN_BrojNefiskNapojnica_POSTOJI & " (" & inObj.Nepotpisane_Napojnice_COUNT & ")" & "  " & inObj.Nepotpisane_Napojnice_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_napojnice_info)
                End If

            End If


            'nepotpisane naredbe za izradu eRačuna
            If inObj.Nepotpisani_ERacuni_COUNT = 0 Then
                ' The e-invoice block uses the same zero test and the same threshold of 10 hours
                ' as the two blocks above.
                lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_NE_POSTOJI
                SET_GUI_UC_ULTRA_LABEL_OK(lbl_nefiskal_eracuni_info)
            Else

                'provjeri da li je broj sati nefiskaliziranih računa veći od  POZADINSKI_CHECK_INTERVAL  zbog greške kod ShortDattePicker-a i DatePicker-a kod računa datuma iz prošlosti - tada se istovremeno fiskaliziraju poslovi na false
                'ALI provjera nema smisla jer će i novi čekirani računi biti s datumom "preko noći" duljim od CHECK_INTERVAL_MINUTES
                'ali opet je i evidencija nefiskaliziranih računa i iz prošlosti a preko noći nezgodna!!!
                'pa USPOREDI PREKOBROJNE VRIJEDNOSTI u odnosu na POZADINSKI_CHECK_INTERVAL
                If inObj.Nepotpisani_ERacuni_TOP_Sati_Razlika < 10 Then
                    lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_POSTOJI & " (" & inObj.Nepotpisani_ERacuni_COUNT & ")"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_eracuni_info)
                Else
                    lbl_nefiskal_eracuni_info.Text = strMAIN_BrojNefiskERacuna_POSTOJI & " (" & inObj.Nepotpisani_ERacuni_COUNT & ")" & "  " & inObj.Nepotpisani_ERacuni_TOP_Sati_Razlika.ToString & " sati"
                    SET_GUI_UC_ULTRA_LABEL_ERROR(lbl_nefiskal_eracuni_info)
                End If

            End If

        Catch ex As Exception
            ' An exception skips the blocks after it: labels already updated keep their new text,
            ' and later labels keep their old text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100020" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ' POSTAVLJANJE INFORMACIJA O FISKALIZACIJI
    Public Sub SetFiskalizacijaInfo(ByVal inFiskText As String, _
                                    ByVal inFiskError As Boolean, _
                                    ByVal inCertText As String, _
                                    ByVal inCertError As Boolean, _
                                    ByVal inPoslProsText As String, _
                                    ByVal inPoslProsError As Boolean, _
                                    ByVal inNapUredajText As String, _
                                    ByVal inNapUredajError As Boolean, _
                                    ByVal in_u_Sustavu_PDV As Boolean)
        ' Each of the four settings labels always gets its text. Its flag then picks the styling:
        ' the error path changes only ForeColor, and the other path passes the label to
        ' SET_GUI_UC_ULTRA_LABEL_STATIC_2.
        Try

            'FISKALIZACIJA
            lbl_fiskalizacija_settings.Text = inFiskText
            If inFiskError Then
                lbl_fiskalizacija_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_fiskalizacija_settings)
            End If

            'CERTIFIKATI
            lbl_certifikat_settings.Text = inCertText
            If inCertError Then
                lbl_certifikat_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_certifikat_settings)
            End If

            'POSLOVNI PROSTOR
            lbl_nap_posl_prostor_settings.Text = inPoslProsText
            If inPoslProsError Then
                lbl_nap_posl_prostor_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_posl_prostor_settings)
            End If

            'NAPLATNI UREĐAJ
            lbl_nap_uredaj_settings.Text = inNapUredajText
            If inNapUredajError Then
                lbl_nap_uredaj_settings.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Else
                SET_GUI_UC_ULTRA_LABEL_STATIC_2(lbl_nap_uredaj_settings)
            End If

            'TEST SUSTAVA PDV-a
            If in_u_Sustavu_PDV = True Then
                ' The VAT label has no error state. The flag only chooses between the DA and NE
                ' suffix, placed after one space.
                lbl_sustav_pdv.Text = str_PT_U_SUSTAVU_PDV & " " & str_DA
            Else
                lbl_sustav_pdv.Text = str_PT_U_SUSTAVU_PDV & " " & str_NE
            End If
            ' The static color is set in both cases, so this label never shows the error color.
            lbl_sustav_pdv.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100021" + vbNewLine + ex.ToString)
        End Try
    End Sub


#End Region


#Region ". BLUEPOS SERVER .  "
    ''' <summary>
    ''' Makes the label visible and shows the standby text, then " - ", then the caller's text.
    ''' ForeColor is not touched, so the label keeps whichever color was set last.
    ''' </summary>
    Public Sub SetRemoteOrder_NewOrderText(ByVal inText As String)
        Try
            lbl_BluePOS_server_activity.Visible = True
            lbl_BluePOS_server_activity.Text = str_frmMain_BPOS_Server_StandBy & " - " & inText
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100022" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub SetRemoteOrder_Color_1()
        Try
            ' Refresh repaints the label at once, so the color change shows even if the UI thread
            ' stays busy. Calling this and SetRemoteOrder_Color_2 in turn makes the label flash.
            lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor1
            lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100023" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub SetRemoteOrder_Color_2()
        Try
            lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.lbl_RemoteOrder_Blink_ForeColor2
            lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100024" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Resets text, visibility and the static color together, which clears any flash color left by
    ''' the two color setters.
    ''' </summary>
    Public Sub SetRemoteOrder_Standby()
        Try
            lbl_BluePOS_server_activity.Visible = True
            lbl_BluePOS_server_activity.Text = str_frmMain_BPOS_Server_StandBy
            lbl_BluePOS_server_activity.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static
            lbl_BluePOS_server_activity.Refresh()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100025" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub SetRemoteOrder_Unvisible()
        Try
            ' The text is cleared before the label is hidden, so it holds no old order text while
            ' hidden.
            lbl_BluePOS_server_activity.Text = ""
            lbl_BluePOS_server_activity.Visible = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100026" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region ". TIMER intervencija nakon 10 sekundi nekativnosti, filter prevelikog unosa u login textbox za password"

    ''' <summary>
    ''' When the text passes 8 characters, TimerTyping is started. Its Tick then wipes the password
    ''' box. Setting Enabled again on a running WinForms timer does not restart it, so the box is
    ''' cleared one interval after the ninth character, even if typing goes on.
    ''' </summary>
    Private Sub TextBox_password_TextChanged(sender As Object, e As System.EventArgs)
        Try
            'ako netko želi varati time da prevelikim unosom upisuje u login textbox za password
            If TextBox_password.Text.Length > 8 Then
                TimerTyping.Enabled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100027" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub TimerTyping_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTyping.Tick
        Try
            ' The timer is turned off first so it fires only once. Clearing the text raises
            ' TextChanged again, but a length of 0 does not restart the timer.
            TimerTyping.Enabled = False
            TextBox_password.Text = ""
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100028" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region ". NUMERIČKA PRECLICA  ."

    ''' <summary>
    ''' One handler serves all ten digit buttons. It inserts the button's Text (read through late
    ''' binding on sender) at the caret. For example, with text "123", the caret at 1 and key 5
    ''' pressed, the result is "1523" with the caret at 2.
    ''' </summary>
    Private Sub btn_MAIN_EVENT_Click(sender As Object, e As EventArgs) Handles btn_key_2.Click, btn_key_0.Click, btn_key_7.Click, btn_key_3.Click, btn_key_1.Click, btn_key_8.Click, btn_key_4.Click, btn_key_6.Click, btn_key_5.Click, btn_key_9.Click
        Try
            Dim SelStart As Integer
            Dim newtext As String
            Dim tb As String = Me.TextBox_password.Text

            ' Focus goes back to the password box so the caret stays visible after a screen button
            ' is pressed.
            Me.TextBox_password.Focus()

            Dim tmpCursor As Windows.Forms.Cursor
            tmpCursor = Me.TextBox_password.Cursor

            SelStart = Me.TextBox_password.SelectionStart
            newtext = sender.Text

            'insert character
            tb = tb.Insert(SelStart, newtext)
            ' Setting Text moves the caret to the start of the box, which is why SelectionStart is
            ' set again below.
            Me.TextBox_password.Text = tb

            ' The +1 treats the button text as a single character.
            Me.TextBox_password.SelectionStart = SelStart + 1

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100029" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Clears the box and gives it focus again, so typing can go on right away.
    ''' </summary>
    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        Try
            Me.TextBox_password.Clear()
            Me.TextBox_password.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100030" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub btn_exit_pc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit_pc.Click
        Try
            ' The exit button's handler is reused here. It does not read sender or e, so passing
            ' Nothing is enough.
            btn_exit_Click(Nothing, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10107730" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Removes the character before the caret. For example, "1234" with the caret at 2 becomes
    ''' "134" with the caret at 1. When the caret is at 0, nothing is removed and the box only gets
    ''' focus.
    ''' </summary>
    Private Sub btn_key_BACKSPACE_Click(sender As Object, e As EventArgs) Handles btn_key_BACKSPACE.Click
        Try
            Dim SelStart As Integer
            SelStart = Me.TextBox_password.SelectionStart

            If SelStart > 0 Then

                SelStart = SelStart - 1

                Dim tb As String = Me.TextBox_password.Text
                tb = tb.Remove(SelStart, 1)

                ' Writing Text moves the caret to the start, so the reduced position is put back
                ' on the next step.
                Me.TextBox_password.Text = tb

                Me.TextBox_password.SelectionStart = SelStart

                Dim tmpCursor As Windows.Forms.Cursor
                tmpCursor = Me.TextBox_password.Cursor

            End If

            Me.TextBox_password.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100031" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the character after the caret and leaves the caret where it was. For example, "1234"
    ''' with the caret at 2 becomes "124" with the caret still at 2. When the caret is at the end,
    ''' nothing happens.
    ''' </summary>
    Private Sub btn_key_DEL_Click(sender As Object, e As EventArgs) Handles btn_key_DEL.Click
        Try
            Dim SelStart As Integer
            SelStart = Me.TextBox_password.SelectionStart


            If SelStart < Me.TextBox_password.Text.Length() Then

                Dim tb As String = Me.TextBox_password.Text
                tb = tb.Remove(SelStart, 1)

                Me.TextBox_password.Text = tb

                Me.TextBox_password.SelectionStart = SelStart

                Dim tmpCursor As Windows.Forms.Cursor
                tmpCursor = Me.TextBox_password.Cursor

            End If

            Me.TextBox_password.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100032" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_ENTER_Click(sender As Object, e As EventArgs) Handles btn_key_ENTER.Click
        Try
            'START LOGIN STANDARD MODE
            StartOption_LOGIN()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100033" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Private Sub btn_key_RIGHT_Click(sender As Object, e As EventArgs) Handles btn_key_RIGHT.Click
        Try

            Dim SelStart As Integer
            SelStart = Me.TextBox_password.SelectionStart

            ' There is no upper limit check here. The TextBox SelectionStart setter caps values
            ' above the text length, so at the end of the text the caret stays where it is.
            SelStart = SelStart + 1

            Me.TextBox_password.SelectionStart = SelStart

            Me.TextBox_password.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100034" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Private Sub btn_key_LEFT_Click(sender As Object, e As EventArgs) Handles btn_key_LEFT.Click
        Try
            Dim SelStart As Integer
            SelStart = Me.TextBox_password.SelectionStart

            ' The guard stops the position from going below 0, because the SelectionStart setter
            ' throws on negative values.
            If SelStart > 0 Then
                SelStart = SelStart - 1
            End If

            Me.TextBox_password.SelectionStart = SelStart

            Me.TextBox_password.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100035" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Try

            ' Only an OK answer from the confirmation dialog goes on to exit. Any other result
            ' leaves the control as it was.
            If mod_exit_function_ASK() = Windows.Forms.DialogResult.OK Then
                Me.Refresh()
                ' Refresh and DoEvents repaint the control after the dialog closes and before the
                ' exit routine runs on var_parentForm.
                Application.DoEvents()

                mod_exit_EXIT_BluePOS(var_parentForm)
            End If



        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("10100036" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
