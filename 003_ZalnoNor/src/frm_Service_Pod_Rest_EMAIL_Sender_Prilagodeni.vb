' A settings dialog for one e-mail sender account: sender address, SMTP server, user name,
' password, port and an SSL yes/no flag. The caller fills it with SetData and picks a mode with
' SetView_EDIT or SetView_READ_ONLY; the mode decides whether the text boxes or the matching
' labels are shown and which keys and buttons act. On OK the entries are validated by
' CheckInsertedValues and turned into a new object by GetNewObj. That object is stored in
' varConfig_EMAIL_SENDER_PRILAGODENI, serialized to a file in app_directory and shown again in
' read-only mode. On touch builds each field is edited through the shared full or number on-screen
' keyboard forms; on PC builds the touch buttons are hidden and function keys are used instead.
Option Strict Off
Option Explicit On
Imports System.ComponentModel


Imports System.IO.Ports
Imports System.Runtime.InteropServices


Public Class frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni

    ''' <summary>
    ''' Holds the object last passed to SetData. Both the text boxes and the labels are filled from
    ''' it. GetNewObj builds a separate object from the text boxes and does not write back into this
    ''' one.
    ''' </summary>
    Public Var_CurrentObj As cls_settings_email_senders_prilagodeni

    'Cur enum dialog mode
    Dim Cur_Enum_DialogMode As Enum_DialogMode


#Region "Public constructor"
    ''' <summary>
    ''' Styles the controls first, then assigns the static captions, then empties every input box. A
    ''' fresh dialog therefore shows nothing until SetData is called.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            Display_GUI()

            SetAllStaticStrings()


            'Clear all data
            txt_email_posiljatelja.Text = ""
            txt_SMTP_server.Text = ""
            txt_korisnicko_ime.Text = ""
            txt_lozinka.Text = ""
            txt_SMTP_SSL.Text = ""
            txt_port.Text = ""
           
        Catch ex As Exception
            ' Every handler in this form logs through mod_log_ErrorFileWrite with its own fixed
            ' code prefix, so a logged exception can be traced to the method that threw it.
            mod_log_ErrorFileWrite("141143000" & vbNewLine & ex.ToString)


        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Form-level shortcuts. Escape works in any mode. F9 saves only in edit mode and F6 switches
    ''' to edit only in read-only mode, so each key does nothing in the other mode.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Email_Item_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If (e.KeyCode = System.Windows.Forms.Keys.Escape) Then 'Cancel
                ' Setting DialogResult on a form shown with ShowDialog closes it, leaving the
                ' saved configuration untouched.
                DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf (e.KeyCode = System.Windows.Forms.Keys.F9) Then 'OK

                If Cur_Enum_DialogMode = Enum_DialogMode.VIEW_EDIT Then
                    ' Calls the OK handler directly with Nothing arguments. That handler uses
                    ' neither argument, so the keyboard path and the button path behave the same.
                    UltraButton_OK_Click(Nothing, Nothing)
                End If

            ElseIf e.KeyCode = Keys.F6 Then

                If Cur_Enum_DialogMode = Enum_DialogMode.VIEW_READONLY Then
                    UltraButton_Izmjena_Click(Nothing, Nothing)
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143001" & vbNewLine & ex.ToString)


        End Try
    End Sub

#Region "Set all static strings"
    ''' <summary>
    ''' Applies the caption strings to the title, headline, description, the six static labels and
    ''' the three buttons. lbl_F_options is cleared here and later filled with a mode-specific hint
    ''' by SetView_EDIT or SetView_READ_ONLY.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Email_Sender_Prilagodeni_Lbl_Main


            lbl_main.Text = frm_Email_Sender_Prilagodeni_Lbl_Main
            lbl_description.Text = frm_Email_Sender_Prilagodeni_Lbl_Description

            lbl_stat_1.Text = frm_Email_Sender_Prilagodeni_Lbl_stat_1
            lbl_stat_2.Text = frm_Email_Sender_Prilagodeni_Lbl_stat_2
            lbl_stat_3.Text = frm_Email_Sender_Prilagodeni_Lbl_stat_3
            lbl_stat_4.Text = frm_Email_Sender_Prilagodeni_Lbl_stat_4
            lbl_stat_5.Text = frm_Email_Sender_Prilagodeni_Lbl_stat_5
            lbl_stat_6.Text = frm_Email_Sender_Prilagodeni_Lbl_stat_6

            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_SSL_DA.Text = str_Btn_DA
            UltraButton_SSL_NE.Text = str_Btn_NE

            lbl_F_options.Text = ""
        Catch ex As Exception

            mod_log_ErrorFileWrite("141143002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "fill data from oobject"
    ''' <summary>
    ''' Copies the object into both display sets, the editable text boxes and the read-only labels,
    ''' so switching view later needs no reload.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_settings_email_senders_prilagodeni)
        Try
            'Save ref
            Var_CurrentObj = inObj

            '--------------------------------------------------------------------------------------
            'Fill all text boxes
            txt_email_posiljatelja.Text = Var_CurrentObj.Email_Address
            txt_SMTP_server.Text = Var_CurrentObj.SMTP_Server
            txt_korisnicko_ime.Text = Var_CurrentObj.UserName
            txt_lozinka.Text = Var_CurrentObj.Password
            ' A port of -1 means no port is set and is shown as an empty box; any other value is
            ' converted to text implicitly under Option Strict Off.
            If Var_CurrentObj.Port = -1 Then
                txt_port.Text = ""
            Else
                txt_port.Text = Var_CurrentObj.Port
            End If
            If Var_CurrentObj.Use_SSL = True Then
                ' The text box and the label use different strings for the SSL flag: the box gets
                ' the short str_Btn_D or str_Btn_N value that GetNewObj compares against, and the
                ' label gets the str_DA or str_NE text.
                txt_SMTP_SSL.Text = str_Btn_D
            Else
                txt_SMTP_SSL.Text = str_Btn_N
            End If
            '--------------------------------------------------------------------------------------
            'Fill all labels
            lbl_email_posiljatelja.Text = Var_CurrentObj.Email_Address
            lbl_SMTP_server.Text = Var_CurrentObj.SMTP_Server
            lbl_korisnicko_ime.Text = Var_CurrentObj.UserName
            ' The password label is filled through mod_public_Get_StarsPasswordString instead of
            ' showing the stored password as plain text.
            lbl_lozinka.Text = mod_public_Get_StarsPasswordString(Var_CurrentObj.Password)
            If Var_CurrentObj.Port = -1 Then
                lbl_port.Text = ""
            Else
                lbl_port.Text = Var_CurrentObj.Port
            End If
            If Var_CurrentObj.Use_SSL = True Then
                lbl_SMTP_SSL.Text = str_DA
            Else
                lbl_SMTP_SSL.Text = str_NE
            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("141143003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Check inserted values - which textbox text changed"
    ''' <summary>
    ''' Returns an empty string when the entries pass, otherwise one error message. Only the first
    ''' failing check is reported, in this order: empty address, empty SMTP server, then address
    ''' format. User name, password, port and SSL are not checked here.
    ''' </summary>
    Public Function CheckInsertedValues() As String
        Try

            Dim varMsg As String = ""

            Dim varEmail As String = txt_email_posiljatelja.Text.Trim
            Dim varSMTP As String = txt_SMTP_server.Text.Trim
            ' The format check runs on every call, but its result is used only when both the
            ' address and the server are non-empty.
            Dim varEmailOK As Boolean = mod_public_Check_Email_Address(varEmail)

            If varEmail = "" Then
                varMsg = frm_Email_Sender_Prilagodeni_Msg_Err_EMAIL_EMPTY
            ElseIf varSMTP = "" Then
                varMsg = frm_Email_Sender_Prilagodeni_Msg_Err_SMTP_EMPTY
            Else
                If Not varEmailOK Then
                    varMsg = frm_Email_Sender_Prilagodeni_Msg_Err_EMAIL_WRONG_FORMAT
                End If

            End If


            Return varMsg
        Catch ex As Exception

            mod_log_ErrorFileWrite("141143004" & vbNewLine & ex.ToString)
            ' On an unexpected error the exception text is returned. Because it is non-empty,
            ' UltraButton_OK_Click treats it like a validation error and does not save.
            Return ex.ToString
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Builds a new settings object from the trimmed text box contents without touching
    ''' Var_CurrentObj. If a step throws, the object is returned with only the fields assigned
    ''' before the failure.
    ''' </summary>
    Public Function GetNewObj() As cls_settings_email_senders_prilagodeni
        Dim varReturn As New cls_settings_email_senders_prilagodeni
        Try
            varReturn.Email_Address = txt_email_posiljatelja.Text.Trim
            varReturn.SMTP_Server = txt_SMTP_server.Text.Trim
            varReturn.UserName = txt_korisnicko_ime.Text.Trim
            varReturn.Password = txt_lozinka.Text.Trim
            ' The port text has already been cleared or clamped to 0 to 60000 by
            ' txt_ALL_Validating; converting an empty box is left to
            ' mod_convert_data_STRING_To_INTEGER.
            varReturn.Port = mod_convert_data_STRING_To_INTEGER(txt_port.Text.Trim)

            ' SSL is true only when the box holds exactly str_Btn_D; any other content, including
            ' an empty box, saves as false.
            If txt_SMTP_SSL.Text = str_Btn_D Then
                varReturn.Use_SSL = True
            Else
                varReturn.Use_SSL = False
            End If


            Return varReturn
        Catch ex As Exception
            mod_log_ErrorFileWrite("141143005" & vbNewLine & ex.ToString)
            Return varReturn
        End Try
    End Function


#Region "Display GUI main"

    ''' <summary>
    ''' Applies the shared skin to every label, text box and button, then shows or hides the touch
    ''' buttons by program type. Text boxes start in their unfocused style; txt_ALL_GotFocus and
    ''' txt_ALL_LostFocus switch them afterwards.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)


            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_6)
            

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_email_posiljatelja)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_SMTP_server)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_korisnicko_ime)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_lozinka)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_SMTP_SSL)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_port)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_email_posiljatelja)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_SMTP_server)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_korisnicko_ime)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_lozinka)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_SMTP_SSL)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_port)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SSL_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SSL_NE)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'Potrebno za PC program da se ne ne prikazuje
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
               
                UltraButton_SSL_DA.Visible = False
                UltraButton_SSL_NE.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options.Visible = True
            Else
                UltraButton_SSL_DA.Visible = True
                UltraButton_SSL_NE.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lbl_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("141143006" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Edit mode shows the six text boxes and hides the six labels. On touch builds it shows OK,
    ''' Cancel, navigation, keyboard and SSL buttons and hides the edit button. Focus goes to the
    ''' address box so typing can start at once.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try

            txt_email_posiljatelja.Visible = True
            txt_SMTP_server.Visible = True
            txt_korisnicko_ime.Visible = True
            txt_lozinka.Visible = True
            txt_SMTP_SSL.Visible = True
            txt_port.Visible = True

            lbl_email_posiljatelja.Visible = False
            lbl_SMTP_server.Visible = False
            lbl_korisnicko_ime.Visible = False
            lbl_lozinka.Visible = False
            lbl_SMTP_SSL.Visible = False
            lbl_port.Visible = False

            ' Button visibility is changed only for TOUCH builds here; on PC builds the buttons
            ' stay hidden as set by Display_GUI.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                UltraButton_Izmjena.Visible = False
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_SSL_NE.Visible = True
                UltraButton_SSL_DA.Visible = True
            End If

            lbl_F_options.Text = frm_Email_Sender_Prilagodeni_Foption_EDIT
            txt_email_posiljatelja.Select()
            txt_email_posiljatelja.Focus()

            Cur_Enum_DialogMode = Enum_DialogMode.VIEW_EDIT

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of SetView_EDIT: labels visible, text boxes hidden. On touch builds only the edit
    ''' button and Cancel stay visible, so nothing can be saved until edit mode is entered again.
    ''' </summary>
    Public Sub SetView_READ_ONLY()
        Try

            txt_email_posiljatelja.Visible = False
            txt_SMTP_server.Visible = False
            txt_korisnicko_ime.Visible = False
            txt_lozinka.Visible = False
            txt_SMTP_SSL.Visible = False
            txt_port.Visible = False

            lbl_email_posiljatelja.Visible = True
            lbl_SMTP_server.Visible = True
            lbl_korisnicko_ime.Visible = True
            lbl_lozinka.Visible = True
            lbl_SMTP_SSL.Visible = True
            lbl_port.Visible = True

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                UltraButton_Izmjena.Visible = True
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = True
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_SSL_NE.Visible = False
                UltraButton_SSL_DA.Visible = False
            End If

            lbl_F_options.Text = frm_Email_Sender_Prilagodeni_Foption_READ_ONLY
            lbl_email_posiljatelja.Select()
            lbl_email_posiljatelja.Focus()

            Cur_Enum_DialogMode = Enum_DialogMode.VIEW_READONLY

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143008" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "Handle all textbox events"


    ''' <summary>
    ''' Enter and Down move to the next control in tab order and Up to the previous one. The final
    ''' SelectNextControl argument wraps the move around at either end.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_email_posiljatelja.KeyDown, _
         txt_SMTP_server.KeyDown, txt_SMTP_SSL.KeyDown, txt_korisnicko_ime.KeyDown, txt_lozinka.KeyDown, _
         txt_port.KeyDown

        Try

            Dim par_txtAll As TextBox = sender

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("141143009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch builds only: opens the on-screen keyboard for the clicked text box and copies the
    ''' result back only when that keyboard returns OK. PC builds exit at once so normal typing is
    ''' used. txt_SMTP_SSL has no case, so clicking it opens nothing.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_email_posiljatelja.Click, _
        txt_SMTP_server.Click, txt_korisnicko_ime.Click, txt_lozinka.Click, txt_SMTP_SSL.Click, txt_port.Click

        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If


            Dim pom_CommandBtn As TextBox = sender

            Select Case pom_CommandBtn.Name

                Case "txt_email_posiljatelja"

                    ' The full keyboard is started with the current text and the box's MaxLength,
                    ' so the user edits the existing value and cannot exceed the box limit.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_email_posiljatelja.Text, txt_email_posiljatelja.MaxLength, frm_Email_Sender_Prilagodeni_Msg_Insert_EMAIL_ADDRESS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_email_posiljatelja.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_email_posiljatelja.Select()
                    txt_email_posiljatelja.Focus()
               
                    
                Case "txt_SMTP_server"

                    memFrm_Touch_Keyboard_FULL.SetData(txt_SMTP_server.Text, txt_SMTP_server.MaxLength, frm_Email_Sender_Prilagodeni_Msg_Insert_SMTP_SERVER)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_SMTP_server.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_SMTP_server.Select()
                    txt_SMTP_server.Focus()


                Case "txt_korisnicko_ime"

                    memFrm_Touch_Keyboard_FULL.SetData(txt_korisnicko_ime.Text, txt_korisnicko_ime.MaxLength, frm_Email_Sender_Prilagodeni_Msg_Insert_KORISNICKO_IME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_korisnicko_ime.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_korisnicko_ime.Select()
                    txt_korisnicko_ime.Focus()


                Case "txt_lozinka"

                    ' Unlike the other fields, the password keyboard starts empty, so the stored
                    ' password is not shown on screen and a confirmed entry replaces it
                    ' completely.
                    memFrm_Touch_Keyboard_FULL.SetData("", txt_lozinka.MaxLength, frm_Email_Sender_Prilagodeni_Msg_Insert_PASSWORD)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_lozinka.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_lozinka.Select()
                    txt_lozinka.Focus()

                Case "txt_port"

                    ' -1 is passed to the number keyboard when the box is empty or its text cannot
                    ' be converted, matching the -1 convention that SetData shows as an empty
                    ' port.
                    Dim varCurValue As Integer = -1
                    Try
                        If txt_port.Text <> "" Then
                            varCurValue = CInt(txt_port.Text.Trim)
                        End If
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(varCurValue, frm_Email_Sender_Prilagodeni_Msg_Insert_PORT, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then

                        Dim varPortInt As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If varPortInt = -1 Then
                            txt_port.Text = ""
                        Else
                            ' After the number keyboard returns, the same Validating logic used
                            ' for typed input runs, so a keyboard value of 70000 also ends up as
                            ' 60000.
                            txt_port.Text = varPortInt
                        End If

                        txt_ALL_Validating(pom_CommandBtn, Nothing)

                    End If

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused style to the box. On non-PC builds it also hides the keyboard button for
    ''' the SSL box, whose value is set with the SSL buttons or D/N keys, and shows the button again
    ''' for every other box.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_email_posiljatelja.GotFocus, _
        txt_SMTP_server.GotFocus, txt_korisnicko_ime.GotFocus, txt_lozinka.GotFocus, txt_SMTP_SSL.GotFocus, txt_port.GotFocus
        Try

            Dim pom_txtALL As TextBox = sender

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(pom_txtALL)

            Select Case pom_txtALL.Name

                Case "txt_SMTP_SSL"
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case Else
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_email_posiljatelja.LostFocus, _
       txt_SMTP_server.LostFocus, txt_korisnicko_ime.LostFocus, txt_lozinka.LostFocus, txt_SMTP_SSL.LostFocus, txt_port.LostFocus

        Try

            Dim txtPom As TextBox = sender
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txtPom)

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns any keystroke in the SSL box into one of two values: the str_D or str_N character
    ''' (compared upper-cased, so lower case works too) selects that value. Any other printable key
    ''' selects str_N. Control keys such as Backspace fall through unchanged.
    ''' </summary>
    Private Sub txt_DA_NE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SMTP_SSL.KeyPress
        Try

            Dim pom_txt As TextBox = sender

            'd,D,n,N,nista
            Dim pom_char As Char = Char.ToUpper(e.KeyChar) 'Convert the key pressed to Upper case

            If pom_char = CChar(str_D) Then
                pom_txt.Text = str_D
            ElseIf pom_char = CChar(str_N) Then
                pom_txt.Text = str_N
            Else
                If Not Char.IsControl(e.KeyChar) Then
                    pom_txt.Text = str_N
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes whatever text the box ends up with: text equal to str_D or str_N ignoring case is
    ''' rewritten in that form, and anything else, including pasted or empty text, becomes str_N.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SMTP_SSL.TextChanged

        Try

            Dim varTxtAll As TextBox = sender

            If varTxtAll.Text.ToUpper = str_D Then
                varTxtAll.Text = str_D
            ElseIf varTxtAll.Text.ToUpper = str_N Then
                varTxtAll.Text = str_N
            Else
                varTxtAll.Text = str_N
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("141143014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are blocked here; digits, signs, punctuation and control keys still pass, and
    ''' txt_ALL_Validating handles what remains when the box is validated.
    ''' </summary>
    Private Sub txt_numbers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_port.KeyPress
        Try


            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("141143015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes the port when focus leaves the box and also when txt_ALL_Click calls it after the
    ''' number keyboard.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_port.Validating
        Try


            Dim varTxtAll As TextBox = sender

            Select Case varTxtAll.Name

                Case "txt_port"
                    Dim varInt As Integer = -1

                    Try
                        ' If the text cannot be converted, the exception is swallowed and varInt
                        ' stays -1, which clears the box below. For example "abc" becomes empty,
                        ' "70000" becomes "60000" and "0025" becomes "25".
                        varInt = CInt(varTxtAll.Text)
                    Catch ex As Exception

                    End Try

                    ' Negative values and unparsable text both clear the box, leaving it empty
                    ' rather than holding an invalid port.
                    If varInt < 0 Then
                        varTxtAll.Text = ""
                    ElseIf varInt > 60000 Then
                        varTxtAll.Text = "60000"
                    Else
                        varTxtAll.Text = varInt.ToString

                    End If

                Case "txt_sort_index"

                    Dim varInt As Integer = -1

                    Try
                        varInt = CInt(varTxtAll.Text)
                    Catch ex As Exception

                    End Try

                    If varInt < 1 Then
                        varTxtAll.Text = "1"
                    ElseIf varInt > 100 Then
                        varTxtAll.Text = "100"
                    Else
                        varTxtAll.Text = varInt.ToString
                    End If


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143016" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Handle all ultra buttons events"


    ''' <summary>
    ''' Validates first and stops with an error box if there is a message. Otherwise it disables the
    ''' form, builds the new object, stores it in varConfig_EMAIL_SENDER_PRILAGODENI, serializes it
    ''' to the config file, reloads the display from it, waits one second and switches to read-only
    ''' before re-enabling the form.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click

        Try
            Dim varMsg As String = CheckInsertedValues()

            If varMsg <> "" Then
                Dim varMsgBox As New frm_Pub_MESSAGEBOX(varMsg, Enum_MessageBox.MSG_ERROR)
                varMsgBox.ShowDialog()
                varMsgBox.Dispose()
                Exit Sub
            Else
                ' Disabling the form and pumping messages with Refresh and DoEvents makes the
                ' disabled state visible and blocks further clicks while the file is written.
                Me.Enabled = False
                Me.Refresh()
                Application.DoEvents()

                varConfig_EMAIL_SENDER_PRILAGODENI = GetNewObj()
                'Save object
                modFile_SaveObject_Serialized(varConfig_EMAIL_SENDER_PRILAGODENI, app_directory & "\" & str_CONFIG_FILE_NAME_Email_Sender_Prilagodeni)

                ' Reloading from the object just saved makes the labels match exactly what was
                ' written, including trimmed text and the star-masked password.
                SetData(varConfig_EMAIL_SENDER_PRILAGODENI)
                ' The one-second pause runs on the UI thread, so the form stays disabled and
                ' unresponsive for that second before read-only mode is shown.
                Threading.Thread.Sleep(1000)
                SetView_READ_ONLY()

                Me.Enabled = True
                Me.Refresh()
                Application.DoEvents()

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("141143017" & vbNewLine & ex.ToString)
            ' Save or display errors are logged and also shown to the user, unlike most handlers
            ' here, which only log.
            Dim varMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varMsgBox.ShowDialog()
        End Try

    End Sub


    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("141143018" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Moves focus forward or back like the Enter, Down and Up keys in txt_All_KeyDown, for touch
    ''' users who have no physical keyboard.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("141143019" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("141143020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses txt_ALL_Click for the focused control. The assignment to a TextBox is a runtime
    ''' conversion under Option Strict Off; if focus is on a control that is not a TextBox, the
    ''' conversion throws and the catch below logs it.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try

            Dim pom_focused As Control = Me.ActiveControl
            Dim pom_textBox As TextBox = pom_focused
            txt_ALL_Click(pom_textBox, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143021" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Each SSL button focuses the SSL box before setting its value. The focus step applies the
    ''' focused style and hides the keyboard button through txt_ALL_GotFocus, and the new text then
    ''' passes through txt_DA_NE_TextChanged.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_SSL_NE.Click, UltraButton_SSL_DA.Click
        Try

            Dim pom_Ult As Infragistics.Win.Misc.UltraButton = sender

            Select Case pom_Ult.Name

                Case "UltraButton_SSL_DA"

                    txt_SMTP_SSL.Select()
                    txt_SMTP_SSL.Focus()
                    txt_SMTP_SSL.Text = str_Btn_D

                Case "UltraButton_SSL_NE"

                    txt_SMTP_SSL.Select()
                    txt_SMTP_SSL.Focus()
                    txt_SMTP_SSL.Text = str_Btn_N

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("141143022" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Switches from read-only to edit mode with the same disable, one-second pause and re-enable
    ''' sequence as the save path. It is reached by the button or by F6 in read-only mode.
    ''' </summary>
    Private Sub UltraButton_Izmjena_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Izmjena.Click
        Try

            Me.Enabled = False
            Me.Refresh()
            Application.DoEvents()
            
            Threading.Thread.Sleep(1000)
            SetView_EDIT()

            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception

            mod_log_ErrorFileWrite("141143023" & vbNewLine & ex.ToString)
            Dim varMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varMsgBox.ShowDialog()
        End Try
    End Sub


#End Region

End Class
