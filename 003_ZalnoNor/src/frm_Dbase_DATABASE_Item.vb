' Shows one database connection's settings in read-only labels: host, database name, user and a
' masked password. The constructor builds the controls, applies the skin styling and then sets the
' localized captions. SetData must be called afterwards to fill the value labels, and it keeps the
' settings object in varCurDBObj. The form closes with a Cancel result from either the Escape key
' or the Cancel button. Every method logs any exception with its own numeric prefix instead of
' letting it propagate.
Option Strict On
Option Explicit On

Imports Infragistics.Win.Misc
Public Class frm_Dbase_DATABASE_Item
    ''' <summary>
    ''' Holds the object last passed to SetData and stays Nothing until SetData runs.
    ''' </summary>
    Public varCurDBObj As cls_settings_dbase
    Public Sub New()
        Try
            Me.InitializeComponent()

            ' Styling and captions both use controls created by InitializeComponent, so they must
            ' run after it.
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2764400" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Database_Details_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modally shown form closes it, so Escape can cancel
                ' even when the Cancel button is hidden.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2764401" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_ZALNONOR_BAZA_PODATAKA
            lbl_main.Text = str_ZALNONOR_BAZA_PODATAKA
            lbl_stat4.Text = str_PT_ADRESA_BAZE_PODATAKA
            lbl_stat5.Text = str_PT_NAZIV_BAZE_PODATAKA
            lbl_stat6.Text = str_PT_KORISNICKO_IME
            lbl_stat7.Text = str_PT_LOZINKA
            lab_F_options.Text = str_frmDbDetails_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetData(ByVal in_obj As cls_settings_dbase)
        Try
            ' in_obj is not checked, so with Nothing the first property read throws and is logged,
            ' and no value label is filled.
            varCurDBObj = in_obj

            ''STATIC LABELS
            lbl_db_adresa.Text = varCurDBObj.DBase_HOST
            lbl_db_name.Text = varCurDBObj.DBase_DBASE_NAME
            lbl_db_user.Text = varCurDBObj.DBase_USER
            ' The label gets the helper's masked form, not the raw password.
            lbl_db_pswd.Text = mod_public_Get_StarsPasswordString(varCurDBObj.DBase_PASSWORD)           ''MASKED PASSWORD
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2764402" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)

            SET_GUI_FORMS_LABEL_MAIN(lbl_db_adresa)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_user)
            SET_GUI_FORMS_LABEL_MAIN(lbl_db_pswd)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            ' On the PC program type the F-options hint takes the Cancel button's place, and any
            ' other type shows the button instead, so exactly one of the two is visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2764403" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2764404" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
