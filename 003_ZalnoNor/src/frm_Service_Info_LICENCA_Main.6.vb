' Drives a licence registration form: a single click handler routes each button to a StartOption_
' routine, and those routines fill, pick or submit the licence data shown on the form. Most values
' live twice, in a txt_ text box and a lbl_ label, and coded choices also keep a number in a *_int
' label. Test data and the three list pickers write into those controls and then refresh which
' fields are visible. Online registration builds a licence object from the form and validates it.
' It then asks for a password and runs the registration behind a wait dialog. On success it
' replaces the global main and working licence objects, saves the licence to disk and ends the
' application.
Imports Infragistics.Win.Misc

Partial Public Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form

    '##############################################################
    '##############################################################

    '############################################
    '############################################
    '############################################
    'CONTROLS EVENTS
    '############################################
    '############################################

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Cancel.Click, UltraButton_TestData.Click, UltraButton_OnlineReg.Click, UltraButton_Izmjena.Click, UltraButton_down.Click, UltraButton_up.Click, UltraButton_Keyboard.Click
        ' One handler serves all eight buttons and dispatches on the control's Name string, so
        ' renaming a button in the designer leaves its case unmatched and the click does nothing.
        ' Exceptions are only logged, with no message to the user.
        Try

            ' The cast cannot fail for the buttons listed in the Handles clause, since each is an
            ' UltraButton.
            Dim Cur_UltraButtons As UltraButton = sender
            Select Case Cur_UltraButtons.Name

                Case "UltraButton_Tisak"

                    StartOption_TISAK()

                Case "UltraButton_TestData"

                    StartOption_TESTNI_PODACI()

                Case "UltraButton_OnlineReg"

                    StartOption_ONLINE_REGISTRACIJA()

                Case "UltraButton_Izmjena"

                    StartOption_IZMJENA()

                Case "UltraButton_Keyboard"

                    ' Assumes the focused control is a TextBox; any other control type makes the
                    ' implicit conversion on the next line throw, which the Catch below logs.
                    Dim Cur_Control As Control = Me.ActiveControl
                    Dim Cur_TextBox As TextBox = Cur_Control
                    Textbox_ALL_Click(Cur_TextBox, Nothing)

                Case "UltraButton_down"

                    ' Moves focus forward through tab-stop controls, including nested ones, and
                    ' wraps from the last control back to the first.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case "UltraButton_up"

                    ' Same as the down button but moves backward, wrapping from the first control
                    ' to the last.
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                Case "UltraButton_Cancel"

                    StartOption_CANCEL()


            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("56007618" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    '############################################
    '############################################
    '############################################
    'SUB
    '############################################
    '############################################
    '############################################

    Private Sub StartOption_TESTNI_PODACI()
        Try
            ' Nothing is overwritten unless the user confirms; any result other than OK leaves the
            ' form as it was.
            Dim User_Quest As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_TESTNI_PODACI_question, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
            User_Quest.ShowDialog()

            If User_Quest.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            ' Each coded field gets its display text and a number in its *_int label: 2 goes with
            ' TOUCH, 1 with BLAGAJNA and 1 with TRAJNO, as the list pickers below would store
            ' them.
            txt_program_type.Text = mod_LANGUAGE_NEW.str_TOUCH
            lbl_program_type.Text = mod_LANGUAGE_NEW.str_TOUCH
            lbl_program_type_int.Text = "2"

            txt_korisnik_type.Text = mod_LANGUAGE_NEW.str_BLAGAJNA
            lbl_korisnik_type.Text = mod_LANGUAGE_NEW.str_BLAGAJNA
            lbl_korisnik_type_int.Text = "1"

            txt_licenca_type.Text = mod_LANGUAGE_NEW.str_TRAJNO
            lbl_licenca_type.Text = mod_LANGUAGE_NEW.str_TRAJNO
            lbl_licenca_type_int.Text = "1"

            ' The four option fields and the demo flag are all set to the same str_D value.
            txt_stolovi.Text = mod_LANGUAGE.str_D
            lbl_stolovi.Text = mod_LANGUAGE.str_D

            txt_narudzba.Text = mod_LANGUAGE.str_D
            lbl_narudzba.Text = mod_LANGUAGE.str_D

            txt_skladiste.Text = mod_LANGUAGE.str_D
            lbl_skladiste.Text = mod_LANGUAGE.str_D

            txt_android.Text = mod_LANGUAGE.str_D
            lbl_android.Text = mod_LANGUAGE.str_D

            ' The demo licence flag has no label mirror in this routine; only the text box is set.
            txt_add_demo_licenca.Text = mod_LANGUAGE.str_D

            txt_tip_objekta.Text = "Restoran"
            lbl_tip_objekta.Text = "Restoran"

            txt_naziv_objekta.Text = "TEST OBJEKT"
            lbl_naziv_objekta.Text = "TEST OBJEKT"

            txt_adresa_objekta_naziv.Text = "Testna"
            lbl_adresa_objekta_naziv.Text = "Testna"

            txt_adresa_objekta_broj.Text = "1"
            lbl_adresa_objekta_broj.Text = "1"

            txt_postanski_broj_objekta.Text = "10000"
            lbl_postanski_broj_objekta.Text = "10000"

            txt_mjesto_objekta.Text = "TESTGRAD"
            lbl_mjesto_objekta.Text = "TESTGRAD"

            txt_naziv_tvrtke.Text = "Primjer d.o.o."
            lbl_naziv_tvrtke.Text = "Primjer d.o.o."

            txt_adresa_tvrtke_naziv.Text = "Probna"
            lbl_adresa_tvrtke_naziv.Text = "Probna"

            txt_adresa_tvrtke_broj.Text = "2"
            txt_adresa_tvrtke_broj.Text = "2"

            txt_postanski_broj_tvrtke.Text = "10000"
            lbl_postanski_broj_tvrtke.Text = "10000"

            txt_mjesto_tvrtke.Text = "TESTGRAD"
            txt_mjesto_tvrtke.Text = "TESTGRAD"

            txt_vlasnik.Text = "Pero Perić"
            lbl_vlasnik.Text = "Pero Perić"

            txt_oib.Text = "12345678903"
            lbl_oib.Text = "12345678903"

            txt_IBAN.Text = "HR1210010051863000160"
            lbl_IBAN.Text = "HR1210010051863000160"

            txt_tel.Text = "01/000-0001"
            lbl_tel.Text = "01/000-0001"

            txt_fax.Text = "01/000-0002"
            lbl_fax.Text = "01/000-0002"

            txt_kontakt_osoba.Text = "Marko Markić"
            lbl_kontakt_osoba.Text = "Marko Markić"

            txt_kontakt_mob.Text = "091/000-0000"
            lbl_kontakt_mob.Text = "091/000-0000"

            txt_kontakt_email.Text = "test@test.com"
            lbl_kontakt_email.Text = "test@test.com"

            ' The note is cleared rather than filled, so the sample data never carries a leftover
            ' remark.
            txt_napomena.Text = ""
            ' Visibility must be recomputed after user type and licence type change, just as the
            ' pickers do after a selection; otherwise fields hidden for the old type would stay
            ' hidden.
            Detalji_Objekta_Set_Visible_Based_Of_Program_User()
            TipLicence_Set_Visible_Based_Of_Params()

        Catch ex As Exception
            ' Unlike most routines here, a failure is both logged and shown to the user.
            mod_log_ErrorFileWrite("56007619" & ControlChars.NewLine & ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
        End Try
    End Sub

    Private Sub StartOption_TISAK()
        Try

            ' Prints the licence held in varConfig_LICENCE_WORK with the licence print layout, so
            ' values typed on the form appear only if they are already in that object.
            Dim Cur_Form As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            Cur_Form.SetPrintObjectAndIndex(varConfig_LICENCE_WORK, mod_CONSTANTS.Enum_PrintIndex.PRINT_SERVIS_LICENCA)
            Cur_Form.ShowDialog()


        Catch ex As Exception
            mod_log_ErrorFileWrite("56007620" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub StartOption_IZMJENA()
        Try
            ' The form is disabled and repainted and the message queue is pumped, so clicks queued
            ' while it is disabled are discarded. The one-second sleep then blocks the UI thread
            ' before the edit view is set up.
            Me.Enabled = False
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(1000)

            SetView_EDIT()

            ' Re-enabling and pumping messages again lets the newly laid-out edit view paint
            ' before control returns.
            Me.Enabled = True
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007621" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub StartOption_SELECT_PROGRAM_TYPE()
        Try
            ' The three picker routines share one pattern: load a lookup DataTable and show the
            ' small list dialog, whose enum tells it which list it holds. On OK they read the
            ' selected row's Index and Name cells. Cancel leaves the previous values untouched.
            Dim Cur_DT As DataTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PROGRAM_TYPES()

            Dim CurForm As New frm_Pub_LIST_SELECT_SMALL
            CurForm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.PROGRAM_TYPES
            CurForm.SetData(Cur_DT)
            CurForm.ShowDialog()

            If CurForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The converted Integer is stored as text; for example, Index 2 becomes "2" in the
                ' hidden label, matching the values the test-data routine writes.
                lbl_program_type_int.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(CurForm.sel_SortByRow.Cells.Item("Index").Value)

                txt_program_type.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurForm.sel_SortByRow.Cells.Item("Name").Value)
                lbl_program_type.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurForm.sel_SortByRow.Cells.Item("Name").Value)


                ' Focus returns to the picked field so the up and down buttons continue from
                ' there.
                txt_program_type.Select()
                txt_program_type.Focus()

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("56007622" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub StartOption_SELECT_KORISNIK_PROGRAMA()
        Try
            Dim Cur_DT As DataTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PROGRAM_USER_TYPES()

            Dim CurForm As New frm_Pub_LIST_SELECT_SMALL
            CurForm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.PROGRAM_USER_TYPES
            CurForm.SetData(Cur_DT)
            CurForm.ShowDialog()

            If CurForm.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_korisnik_type_int.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(CurForm.sel_SortByRow.Cells.Item("Index").Value)

                txt_korisnik_type.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurForm.sel_SortByRow.Cells.Item("Name").Value)
                lbl_korisnik_type.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurForm.sel_SortByRow.Cells.Item("Name").Value)

                ' The chosen user type decides which object-detail fields are visible, so the
                ' refresh has to follow the new value.
                Detalji_Objekta_Set_Visible_Based_Of_Program_User()
                txt_korisnik_type.Select()
                txt_korisnik_type.Focus()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007623" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub StartOption_SELECT_TIP_LICENCE()
        Try
            Dim Cur_DT As DataTable = mod_DATATABLE_GET_DATA.mod_datatables_get_TIP_LICENCE()

            Dim CurForm As New frm_Pub_LIST_SELECT_SMALL
            CurForm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.TIP_LICENCE
            CurForm.SetData(Cur_DT)
            CurForm.ShowDialog()

            If CurForm.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_licenca_type_int.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(CurForm.sel_SortByRow.Cells.Item("Index").Value)

                txt_licenca_type.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurForm.sel_SortByRow.Cells.Item("Name").Value)
                lbl_licenca_type.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurForm.sel_SortByRow.Cells.Item("Name").Value)

                ' The licence-type dependent fields are shown or hidden to match the new
                ' selection.
                TipLicence_Set_Visible_Based_Of_Params()
                txt_licenca_type.Select()
                txt_licenca_type.Focus()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007623" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub


    Private Sub StartOption_CANCEL()
        Try
            ' Setting DialogResult on a form shown modally closes it, and the caller receives
            ' Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007624" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub StartOption_ONLINE_REGISTRACIJA()
        Try

            '###################################
            Dim New_Licenca As cls_settings_licence
            ' Get_NewObject supplies the licence built from the form. Each check below must pass
            ' in order, and any failure shows a message and returns before a password is asked for
            ' or the registration runs.
            New_Licenca = Get_NewObject()

            '###################################
            '###################################
            'CHECK IF ALL DATA FIELDS ARE FILED, POPUNJENI
            Dim Check_Data = mod_PUBLIC_FUNCTIONS.mod_public_Check_Licenca_Contains_All_Fields(New_Licenca)

            ' An empty string means every required field is filled; otherwise the returned text is
            ' the message shown.
            If Check_Data <> "" Then
                Dim MessageBoxFrm As New frm_Pub_MESSAGEBOX(Check_Data, Enum_MessageBox.MSG_ERROR)
                MessageBoxFrm.ShowDialog()
                Exit Sub
            End If

            '###################################
            '###################################
            'CHECK OIB RIGHT VALUE
            Dim Check_Oib As Boolean = mod_PUBLIC_FUNCTIONS.mod_public_Check_OIB_OK(txt_oib.Text.Trim())
            If Check_Oib = False Then
                Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_Wrong_User_OIB, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MyMessageBox.ShowDialog()
                Exit Sub
            End If

            '###################################
            '###################################
            'CHECK DATUM_OD AND DATUM_DO LICENCA
            If New_Licenca.var_LIC_TYPE_ENUM = mod_CONSTANTS.Enum_Lic_Type.NAJAM Or
                New_Licenca.var_LIC_TYPE_ENUM = mod_CONSTANTS.Enum_Lic_Type.SEZONSKI Then

                Dim check_date_Start_End As Boolean = New_Licenca.var_LIC_DATE_START > New_Licenca.var_LIC_DATE_END

                If check_date_Start_End = True Then

                    Dim MessageBoxFrm As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_lic_msgbox_Lic_DateStartBiggerThanEnd, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    MessageBoxFrm.ShowDialog()
                    Exit Sub
                End If
            End If

            '###################################
            '###################################
            'SPECIAL CHARACTERS AND LANGUAGES CHECK
            Dim Check_Special_Char = mod_PUBLIC_FUNCTIONS.mod_public_Check_Licenca_Contains_Special_Characters(New_Licenca)

            If Check_Special_Char = True Then
                Dim MessageBoxFrm As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_lic_msgbox_Lic_Forbiden_Chars, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MessageBoxFrm.ShowDialog()
                Exit Sub
            End If

            '############################
            '############################
            Dim Licence_Password As String = ""

            ' The keyboard style follows the program type of the current working licence, not the
            ' type selected on the form. Both prompts allow at most 20 characters and mask the
            ' input with *.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then

                Dim MyKeyboard As New frm_Input_TEXT(mod_LANGUAGE.frm_lic_regInfo_Keyboard_PASSWORD, 20, "")

                MyKeyboard.txt_value.PasswordChar = "*"
                MyKeyboard.ShowDialog()

                If MyKeyboard.DialogResult = Windows.Forms.DialogResult.OK Then

                    Licence_Password = MyKeyboard.newValue
                Else
                    ' Cancelling the password prompt ends the routine silently.
                    Exit Sub
                End If

            Else
                Dim MyKeyboard As New frm_Input_TEXT_Touch()
                MyKeyboard.Display_GUI()
                ' The touch keyboard is forced to a single line for the password.
                MyKeyboard.text_keyboard.Multiline = False

                MyKeyboard.text_keyboard.PasswordChar = "*"
                MyKeyboard.SetData("", 20, mod_LANGUAGE.frm_lic_regInfo_Keyboard_PASSWORD)
                MyKeyboard.ShowDialog()

                If MyKeyboard.DialogResult = Windows.Forms.DialogResult.OK Then

                    Licence_Password = MyKeyboard.keyboard_string
                Else
                    Exit Sub
                End If

            End If

            ' A prompt confirmed with nothing typed is still rejected, with a timed error message.
            If Licence_Password = "" Then
                Dim MessageBoxFrm As New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.frm_lic_regInfo_Keyboard_PASSWORD_EMPTY, Enum_MessageBox.MSG_ERROR)
                MessageBoxFrm.ShowDialog()
                Exit Sub
            End If

            '############################
            '############################

            New_Licenca.var_LIC_SOURCE = mod_LANGUAGE_NEW.str_USER
            New_Licenca.var_Distributer_Password = Licence_Password

            ' The calculated hardware ID combines the short machine ID with the new licence's
            ' data, so it has to be computed after the source and password are set.
            New_Licenca.var_MAIN_HW_ID_CALCULATED = mod_lic_Get_HW_ID_Calculated(mod_LICENCE.HW_ID_Short, New_Licenca)

            ' The new licence points back to the current one only when CurObj has a real licence
            ' type; otherwise -1 marks no predecessor. NEXT is always -1 for the newest licence.
            If CurObj.var_LIC_TYPE_ENUM <> mod_CONSTANTS.Enum_Lic_Type.NONE Then
                New_Licenca.var_LIC_ID_PREVIOUS = CurObj.v_ID
            Else
                New_Licenca.var_LIC_ID_PREVIOUS = -1
            End If


            New_Licenca.var_LIC_ID_NEXT = -1

            ' The form is repainted before the modal wait dialog takes over the UI.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' The wait dialog performs the registration using New_Licenca. It returns OK with a
            ' result object or Abort with an error text; any other result shows nothing.
            Dim MyFrm_BW_MAIN As New frm_Pub_WAIT_BW_MAIN

            MyFrm_BW_MAIN.enum_IndexDBAction = Enum_DB_Wait.REGISTRACIJA
            MyFrm_BW_MAIN.ArgumentObj_1 = New_Licenca
            MyFrm_BW_MAIN.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()


            If MyFrm_BW_MAIN.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim cur_res As cls_master_REGISTRATION_RESULT = MyFrm_BW_MAIN.ResObj

                Select Case cur_res.RegError_Enum

                    Case mod_CONSTANTS.Enum_Info_REGISTRATION_RESULT.REGISTRATION_OK

                        ' The current time is saved through the clock module before any licence
                        ' data is stored.
                        Call mod_CLOCK.mod_clock_Save_Current_TIME()

                        ' Server-assigned values (licence ID, distributor details and activation
                        ' code) are copied onto the new licence, which is then marked active.
                        New_Licenca.v_ID = cur_res.res_Licence_ID
                        New_Licenca.var_Distributer_ID = cur_res.res_Administrator_ID
                        New_Licenca.var_Distributer_Osoba = cur_res.res_Administrator_Name
                        New_Licenca.var_Distributer_Tvrtka = cur_res.res_Administrator_Tvrtka
                        New_Licenca.var_Distributer_OIB = cur_res.res_Administrator_OIB
                        New_Licenca.var_MAIN_ACTIVATION_CODE = cur_res.ActivationCode

                        New_Licenca.var_PROGRAM_STATUS_ENUM = mod_CONSTANTS.Enum_Program_Status.AKTIVNO
                        New_Licenca.var_PROGRAM_STATUS_TEXT = mod_LANGUAGE_NEW.str_AKTIVNO

                        ' The main licence is replaced before the recheck, so on the failure
                        ' branch varConfig_LICENCE_MAIN already holds the new object, although
                        ' nothing is written to disk.
                        varConfig_LICENCE_MAIN = New_Licenca

                        Dim Recheck_Licence As Boolean = mod_lic_Is_licence_OK(varConfig_LICENCE_MAIN)

                        If Recheck_Licence = True Then

                            ' The licence is saved to the configuration file only after it passes
                            ' the recheck.
                            Call modFile_SaveObject_Serialized(varConfig_LICENCE_MAIN, app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Licence)

                            'IF MASTER LICENCE, DELETE MASTER LICENCE
                            If modFile_FileExist(app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Master) = True Then
                                modFile_DeleteFile(str_CONFIG_FILE_NAME_Master)
                            End If

                            ' For every user type except KNJIGOVODSTVO, the working licence
                            ' becomes a clone of the main one. For KNJIGOVODSTVO only the
                            ' activation code, registration date, program type and distributor OIB
                            ' are copied and the Android server is switched off; all other working
                            ' values are kept.
                            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM <> mod_CONSTANTS.Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                                varConfig_LICENCE_WORK = mod_lic_Get_LICENCE_Clone(varConfig_LICENCE_MAIN)

                            Else
                                varConfig_LICENCE_WORK.var_MAIN_ACTIVATION_CODE = varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE
                                varConfig_LICENCE_WORK.var_MAIN_REGISTRATION_DATE = varConfig_LICENCE_MAIN.var_MAIN_REGISTRATION_DATE
                                varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = varConfig_LICENCE_MAIN.var_PROGRAM_TYPE_ENUM
                                varConfig_LICENCE_WORK.var_PROGRAM_USE_ANDROID_SERVER = False
                                varConfig_LICENCE_WORK.var_Distributer_OIB = varConfig_LICENCE_MAIN.var_Distributer_OIB

                            End If

                            Me.Refresh()
                            System.Windows.Forms.Application.DoEvents()

                            ' Removes the master configuration file by its full path in the
                            ' application directory.
                            Call modFile_DeleteFile(app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Master)

                            ' After this message the End statement terminates the whole process,
                            ' so nothing after it in this branch runs and the saved licence is
                            ' loaded on the next start.
                            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_LICENCE_OK, mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                            MyMessageBox.ShowDialog()

                            Me.Refresh()
                            System.Windows.Forms.Application.DoEvents()

                            End

                        Else
                            'DISPLAY ERROR MESSAGE
                            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_LICENCE_NOT_OK, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                            MyMessageBox.ShowDialog()
                            Exit Sub

                        End If

                    ' Each failure code shows its own message and keeps the form open, so the user
                    ' can correct the data and register again.
                    Case mod_CONSTANTS.Enum_Info_REGISTRATION_RESULT.CLIENT_ERROR
                        'DISPLAY ERROR MESSAGE

                        Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_LicError_CLIENT_ERROR, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        MyMessageBox.ShowDialog()

                    Case mod_CONSTANTS.Enum_Info_REGISTRATION_RESULT.SERVER_ERROR
                        'DISPLAY ERROR MESSAGE

                        Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_LicError_SERVER_ERROR, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        MyMessageBox.ShowDialog()

                    Case mod_CONSTANTS.Enum_Info_REGISTRATION_RESULT.USER_ERROR
                        'DISPLAY ERROR MESSAGE

                        Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_lic_msgbox_LicError_WRONG_USER, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        MyMessageBox.ShowDialog()

                    Case mod_CONSTANTS.Enum_Info_REGISTRATION_RESULT.VERSION_ERROR
                        'DISPLAY ERROR MESSAGE

                        Dim MyMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_lic_msgbox_LicError_WRONG_VERSION, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        MyMessageBox.ShowDialog()


                End Select

            ElseIf MyFrm_BW_MAIN.DialogResult = Windows.Forms.DialogResult.Abort Then

                ' On Abort the wait dialog supplies its own error text, which is shown as it is.
                Dim MyMessageBox As New frm_Pub_MESSAGEBOX(MyFrm_BW_MAIN.m_bw_ErrMess, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MyMessageBox.ShowDialog()
            End If

        Catch ex As Exception
            ' Unexpected exceptions anywhere in the registration are logged and also shown to the
            ' user.
            mod_log_ErrorFileWrite("56007625" & ControlChars.NewLine & ex.ToString)

            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
        End Try

    End Sub

End Class
