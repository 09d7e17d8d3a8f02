' Displays a fixed informational dialog: labels take their text from mod_LANGUAGE strings and the
' program version from mod_VARIABLES, and their look from mod_GUI_FORMS helpers. The constructor
' builds the controls, applies styling through Display_GUI, then fills the text through
' SetAllStaticStrings. The dialog closes only by setting DialogResult to Cancel, either from the
' Escape key or the Cancel button. Each method catches its own exceptions, writes them to the
' error log with a distinct code prefix, and shows them in frm_Pub_MESSAGEBOX.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Public Class frm_Main_O_PROGRAMU

    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Both setup calls use designer controls, which exist only after InitializeComponent,
            ' so they must stay after it.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' The numeric prefix differs per method, so a log entry shows which handler failed.
            ' The message box is shown before the form itself appears.
            Call mod_LOG.mod_log_ErrorFileWrite("1406000" & vbNewLine & ex.ToString)
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
        End Try
        
    End Sub

    Private Sub frm_about_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try
            ' No other key, Return included, changes the form's state.
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and hands
                    ' Cancel back to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.Return

            End Select
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1406001" & vbNewLine & ex.ToString)
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' Only Text properties are assigned, so a later call just reapplies whatever
            ' mod_LANGUAGE holds at that moment.
            Me.Text = mod_LANGUAGE.var_frm_about_caption
            Me.lab_static1.Text = mod_LANGUAGE.var_frm_about_string_static_1
            Me.lab_static2.Text = mod_LANGUAGE.var_frm_about_string_static_2
            Me.lab_static3.Text = mod_LANGUAGE.var_frm_about_string_static_3
            Me.lab_static4.Text = mod_LANGUAGE.var_frm_about_string_static_4
            Me.lab_static5.Text = mod_LANGUAGE.var_frm_about_string_static_5
            Me.lab_static6.Text = mod_LANGUAGE.var_frm_about_string_static_6
            Me.lab_static7.Text = mod_LANGUAGE.var_frm_about_string_static_7
            Me.lab_static8.Text = mod_LANGUAGE.var_frm_about_string_static_8
            Me.lab_static9.Text = mod_LANGUAGE.var_frm_about_string_static_9
            Me.lab_static10.Text = mod_LANGUAGE.var_frm_about_string_static_10
            Me.lab_static11.Text = mod_LANGUAGE.var_frm_about_string_static_11

            Me.lab_prog_name.Text = mod_LANGUAGE.var_frm_about_string_prog_name
            ' The version comes from mod_VARIABLES rather than mod_LANGUAGE, so it reads the same
            ' in every language.
            Me.lab_prog_version.Text = mod_VARIABLES.PubVar_PROGRAM_VERSION

            Me.lab_info_company.Text = mod_LANGUAGE.var_frm_about_string_company_name
            Me.lab_info_address.Text = mod_LANGUAGE.var_frm_about_string_company_address


            Me.lab_info_mob_1.Text = mod_LANGUAGE.var_frm_about_string_company_mob_1
            Me.lab_info_mob_2.Text = mod_LANGUAGE.var_frm_about_string_company_mob_2
            Me.lab_info_email.Text = mod_LANGUAGE.var_frm_about_string_company_mail
            Me.lab_info_web.Text = mod_LANGUAGE.var_frm_about_string_company_web


            Me.lbl_warning.Text = mod_LANGUAGE.var_frm_about_string_WARNING_TEXT

        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1406002" & vbNewLine & ex.ToString)
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            ' Only colour and style are set here. Text is left to SetAllStaticStrings, so the two
            ' methods never overwrite each other.
            Me.BackColor = mod_GUI_FORMS.pub_color_Form_BackColor

            'labels
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static1)
            ' The numbered labels get the static label style. The program, contact and warning
            ' labels below get the main label style instead.
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static2)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static3)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static4)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static5)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static6)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static7)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static8)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static9)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static10)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_STATIC(Me.lab_static11)

            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_prog_name)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_prog_version)

            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_info_company)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_info_address)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_info_mob_1)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_info_mob_2)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_info_email)
            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lab_info_web)

            Call mod_GUI_FORMS.SET_GUI_FORM_LABEL_MAIN(Me.lbl_warning)

            'Buttons
            Call mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(Me.UltraButton_Cancel)
            ' Visibility is set explicitly after styling, whatever state the designer left the
            ' button in.
            Me.UltraButton_Cancel.Visible = True

        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1406003" & vbNewLine & ex.ToString)
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Gives the same result as Escape, so the caller cannot tell which one closed the
            ' dialog.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1406004" & vbNewLine & ex.ToString)
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
        End Try
    End Sub
End Class
