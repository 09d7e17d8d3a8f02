''' <summary>
''' Edits two stored values, v_Korisnicko_Ime and v_Lozinka, in the shared
''' varConfig_EXT_SUSTAVI_LANRERA object, and writes that object to a file when the form closes.
''' Each value is entered through mod_Input_INSERT_TEXT. Entry can start from the F4 and F6 keys or
''' from on-screen buttons, and Display_GUI shows the buttons only when the program type is not PC.
''' Both paths lead to the same StartOption_ methods, which write straight into the shared config
''' and refresh the matching label. Escape or the cancel button sets DialogResult to Cancel, and the
''' closing handler then saves the config, so entries made before cancelling are kept.
''' </summary>
Public Class frm_Service_Pod_ExtSus_LANRERA


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- CONSTRUCTOR -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Public Sub New()

        ' InitializeComponent must run first, because Display_GUI and SetAllStaticStrings both
        ' touch designer controls. A failure in either is only logged, so the form is still
        ' created, possibly partly styled or with missing texts.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            ' Each catch in this class writes a different code ahead of the exception text, so a
            ' log entry can be traced to the method that failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078400" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- FORM CLOSSING/OPENING -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Private Sub frm_Service_Pod_ExtSust_Lanrera_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including Escape and the cancel button. The whole shared
        ' config object is serialized, not only the two values edited here. A failed save is
        ' logged and does not stop the form from closing.
        Try

            ' The target path is app_directory, a backslash and the configured file name joined as
            ' plain strings, so app_directory is expected to have no trailing separator.
            mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_EXT_SUSTAVI_LANRERA, _
                                                         mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_Lanrera)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078401" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_ExtSust_Lanrera_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try


            ' These keys call the same methods as the buttons, so they work whether or not the
            ' buttons are visible. Any other key is ignored.
            If e.KeyCode = Keys.Escape Then

                StartOption_EXIT()

            ElseIf e.KeyCode = Keys.F4 Then

                StartOption_KORISNICKO_IME()

            ElseIf e.KeyCode = Keys.F6 Then

                StartOption_LOZINKA()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078402" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- SET ALL STATIC STRINGS -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()
        Try

            ' The window caption and the headline label share one string, so changing that string
            ' changes both.
            Me.Text = mod_LANGUAGE_NEW.str_Podes_Lanrera_LblMain
            lbl_main.Text = mod_LANGUAGE_NEW.str_Podes_Lanrera_LblMain
            lbl_description.Text = mod_LANGUAGE_NEW.str_Podes_Lanrera_LblDescription

            ' These two labels read from mod_LANGUAGE, while the rest read from mod_LANGUAGE_NEW.
            ' A text change must be made in the module actually used.
            lbl_stat1.Text = mod_LANGUAGE.str_PT_KORISNICKO_IME
            lbl_stat2.Text = mod_LANGUAGE.str_PT_LOZINKA

            lbl_F_options_1.Text = mod_LANGUAGE_NEW.str_Podes_Lanrera_Foptions_1
            lbl_F_options_2.Text = mod_LANGUAGE_NEW.str_Podes_Lanrera_Foptions_2

            UltraButton_Lozinka.Text = mod_LANGUAGE_NEW.str_Btn_LOZINKA
            UltraButton_Korisnicko_Ime.Text = mod_LANGUAGE_NEW.str_Btn_KORISNICKO_IME

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078403" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- DISPLAY CURRENT CONFIG -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Public Sub DisplayCurrentConfig()
        ' Never called from this class. The two value labels show whatever the designer set until
        ' a caller runs this or the user enters a new value.
        Try

            lbl_korisnicko_ime.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_LANRERA.v_Korisnicko_Ime)
            lbl_lozinka.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_LANRERA.v_Lozinka)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078404" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- SET GUI -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Private Sub Display_GUI()

        ' Colors and fonts come from the shared skin and mod_GUI_MAIN helpers, so look changes
        ' belong there, not in this form.
        Try

            'SET COLOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)


            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_korisnicko_ime)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_lozinka)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Lozinka)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Korisnicko_Ime)


            'ENABLE BUTTONS IF NOT PC
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' In the PC type, the F-key labels replace the buttons as the visible hint. In
                ' every other type the buttons are shown and the labels hidden, so exactly one of
                ' the two sets is visible.
                UltraButton_Korisnicko_Ime.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Lozinka.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

            Else

                UltraButton_Cancel.Visible = True
                UltraButton_Lozinka.Visible = True
                UltraButton_Korisnicko_Ime.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078405" & vbNewLine & ex.ToString)
        End Try
    End Sub



    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- SET OPTIONS -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_Korisnicko_Ime.Click, _
        UltraButton_Lozinka.Click, UltraButton_Cancel.Click

        Try

            ' The assignment converts sender implicitly. A sender that is not an UltraButton
            ' throws, and the exception is caught and logged.
            Dim ObjButton As Infragistics.Win.Misc.UltraButton = sender

            ' Matching is done on the control's Name string. Renaming a button in the designer
            ' makes its click do nothing, because there is no Case Else.
            Select Case ObjButton.Name

                Case "UltraButton_Korisnicko_Ime" : StartOption_KORISNICKO_IME()

                Case "UltraButton_Lozinka" : StartOption_LOZINKA()

                Case "UltraButton_Cancel" : StartOption_EXIT()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078406" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- DEFINICIJA KORISNICKOG IMENA -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Public Sub StartOption_KORISNICKO_IME()
        Try
            ' The input starts empty each time, so the stored value is replaced rather than
            ' edited.
            Dim resVarka As String = mod_Input_INSERT_TEXT("", 20, str_Podes_Lanrera_keyboard_Msg_UNOS_KORISNICKO_IME)

            ' A cancelled entry leaves both the config and the label unchanged.
            If resVarka = str_SYS_KEYBOARD_CANCELED Then Exit Sub

            ' The value is written into the shared object at once. It reaches the file only when
            ' the form closes.
            varConfig_EXT_SUSTAVI_LANRERA.v_Korisnicko_Ime = resVarka

            lbl_korisnicko_ime.Text = mod_Public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_LANRERA.v_Korisnicko_Ime)

        Catch ex As Exception

            ' Unlike the other handlers, this failure is shown to the user before it is logged,
            ' and the dialog blocks until it is dismissed.
            Call New frm_Pub_MESSAGEBOX(mod_Public_Get_DBase_ErrorMessage(ex.Message), Enum_MessageBox.MSG_ERROR).ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078407" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- DEFINICIJA LOZINKE -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Public Sub StartOption_LOZINKA()
        Try
            ' Same flow as StartOption_KORISNICKO_IME, only with v_Lozinka, its own prompt and its
            ' own label.
            Dim resVarka As String = mod_Input_INSERT_TEXT("", 20, str_Podes_Lanrera_keyboard_Msg_UNOS_LOZINKA)

            If resVarka = str_SYS_KEYBOARD_CANCELED Then Exit Sub

            varConfig_EXT_SUSTAVI_LANRERA.v_Lozinka = resVarka

            lbl_lozinka.Text = mod_Public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_LANRERA.v_Lozinka)

        Catch ex As Exception

            Call New frm_Pub_MESSAGEBOX(mod_Public_Get_DBase_ErrorMessage(ex.Message), Enum_MessageBox.MSG_ERROR).ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078408" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' -----------------------------------------------------------------------------------------------------------
    ' ------------------------------------- IZLAZ -----------------------------------------------------
    ' -----------------------------------------------------------------------------------------------------------
    Public Sub StartOption_EXIT()
        Try

            ' When the form is shown with ShowDialog, setting DialogResult closes it, which raises
            ' FormClosing and triggers the save.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078410" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
