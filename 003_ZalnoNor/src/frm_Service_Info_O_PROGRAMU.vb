''' <summary>
''' Shows an about-style dialog with the program name, version, company contact details and a
''' warning. The texts come from shared variables and configuration objects rather than being fixed
''' in the form. The constructor builds the designer controls, then Display_GUI applies skin colours
''' and label styles and picks the PC or POS layout, and then SetAllStaticStrings fills in every
''' text. The dialog closes with a Cancel result either through the Escape key or through the cancel
''' button, which is visible only in the POS layout. Each method catches its own exceptions and
''' writes them to the error log under a numeric code, so no failure reaches the caller.
''' </summary>
Public Class frm_Service_Info_O_PROGRAMU

    '=================================================================================================================
    ' 5603 - FORM SERVICE INFO O PROGRAMU
    '=================================================================================================================
    Public Sub New()
        ' InitializeComponent must run before the other two calls because they read and change
        ' controls it creates; if anything throws, the catch logs it and the form is still
        ' returned, missing whatever setup had not yet run.
        Try
            'This call is required by the designer.
            InitializeComponent()
            Call Display_GUI()
            Call SetAllStaticStrings()
            'Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            ' Each log entry is the method code, a newline and the full exception text, so an
            ' entry can be matched to the numbered header above the method that failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5603000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '=================================================================================================================
    ' 5603003 - CANCEL
    '=================================================================================================================
    Private Sub frm_about_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only Escape is handled; every other key falls through with no effect.
            Select Case e.KeyCode

                Case Keys.Escape
                    ' On a form shown with ShowDialog, assigning DialogResult closes it and
                    ' returns Cancel to the caller, the same outcome as the cancel button.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5603003" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '=================================================================================================================
    ' 5603004 - SET ALL STRINGS
    '=================================================================================================================
    Public Sub SetAllStaticStrings()
        ' Being Public, this can be called again to refresh the texts. The assignments run in
        ' order, so an exception partway leaves the remaining labels with their designer text
        ' while earlier ones are already set.
        Try

            'STATIC STRINGS GUI 
            lab_static1.Text = var_frm_about_string_static_1     '    "Program info:"
            lab_static2.Text = var_frm_about_string_static_2     '    "Program name:"
            lab_static3.Text = var_frm_about_string_static_3     '    "Program version:"
            lab_static4.Text = var_frm_about_string_static_4     '    "Company info:"
            lab_static5.Text = var_frm_about_string_static_5     '    "Company:"
            lab_static6.Text = var_frm_about_string_static_6     '    "Address:"
            lab_static7.Text = var_frm_about_string_static_7     '    "Mob 1:"
            lab_static8.Text = var_frm_about_string_static_8     '    "Mob 2:"
            lab_static9.Text = var_frm_about_string_static_9     '    "E-mail:"
            lab_static10.Text = var_frm_about_string_static_10    '    "Web:"
            lab_static11.Text = var_frm_about_string_static_11    '    "WARNING"

            lab_prog_name.Text = var_frm_about_string_prog_name

            ' The version text is the one value read through a method call on the configuration
            ' object rather than from a shared string variable.
            lab_prog_version.Text = varConfig_Version_PROGRAM.Get_Version_String()

            lab_info_company.Text = var_frm_about_string_company_name
            lab_info_address.Text = var_frm_about_string_company_address
            lab_info_mob_1.Text = var_frm_about_string_company_mob_1
            lab_info_mob_2.Text = var_frm_about_string_company_mob_2
            lab_info_email.Text = var_frm_about_string_company_mail
            lab_info_web.Text = var_frm_about_string_company_web
            lbl_warning.Text = var_frm_about_string_WARNING_TEXT

            'FORM GUI 
            Me.Text = var_frm_about_caption
            lab_F_options.Text = var_frm_about_F_option

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5603004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '=================================================================================================================
    ' 5603005 - SET GUI
    '=================================================================================================================
    Private Sub Display_GUI()
        Try
            ' Only colours, styles and layout are set here; the label texts are filled afterwards
            ' by SetAllStaticStrings.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LOCATIONS!
            SET_GUI_FORMS_LABEL_STATIC(lab_static1)
            SET_GUI_FORMS_LABEL_STATIC(lab_static2)
            SET_GUI_FORMS_LABEL_STATIC(lab_static3)
            SET_GUI_FORMS_LABEL_STATIC(lab_static4)
            SET_GUI_FORMS_LABEL_STATIC(lab_static5)
            SET_GUI_FORMS_LABEL_STATIC(lab_static6)
            SET_GUI_FORMS_LABEL_STATIC(lab_static7)
            SET_GUI_FORMS_LABEL_STATIC(lab_static8)
            SET_GUI_FORMS_LABEL_STATIC(lab_static9)
            SET_GUI_FORMS_LABEL_STATIC(lab_static10)
            SET_GUI_FORMS_LABEL_STATIC(lab_static11)

            ' Caption labels above get the static style while their matching value labels get the
            ' main style, keeping each caption visually distinct from its value.
            SET_GUI_FORMS_LABEL_MAIN(lab_prog_name)
            SET_GUI_FORMS_LABEL_MAIN(lab_prog_version)
            SET_GUI_FORMS_LABEL_MAIN(lab_info_company)
            SET_GUI_FORMS_LABEL_MAIN(lab_info_address)
            SET_GUI_FORMS_LABEL_MAIN(lab_info_mob_1)
            SET_GUI_FORMS_LABEL_MAIN(lab_info_mob_2)
            SET_GUI_FORMS_LABEL_MAIN(lab_info_email)
            SET_GUI_FORMS_LABEL_MAIN(lab_info_web)
            SET_GUI_FORMS_LABEL_MAIN(lbl_warning)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'ZA PC
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Cancel.Visible = False
                Me.lab_F_options.Visible = True
                Me.Height = 496
            Else   'ZA POS
                Me.UltraButton_Cancel.Visible = True
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5603005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '=================================================================================================================
    ' 5603007 - CANCEL
    '=================================================================================================================
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' This path ends the dialog with the same Cancel result as the Escape key.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5603007" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
