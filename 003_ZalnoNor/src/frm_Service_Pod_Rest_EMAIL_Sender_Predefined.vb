' A settings form where the user picks one entry from a list of predefined email providers and
' keeps it in the shared varConfig_EMAIL_SENDER_PREDEFINED object. The constructor creates the
' controls, applies the skin and loads the texts. F4 or the on-screen button leads to
' StartOption_SELECT_EMAIL_POSLUZITELJ, and Esc or Cancel leads to StartOption_EXIT. The choice is
' written to disk only in FormClosing. The constructor does not call DisplayCurrentConfig, so the
' caller must call it to show the stored value.
Imports System
Public Class frm_Service_Pod_Rest_EMAIL_Sender_Predefined
#Region "// FORM CONSTRUCTOR, SET GUI, SET STRINGS"
    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings use the
    ''' controls it creates; an exception here is only logged, so the form may open half set up.
    ''' </summary>
    Public Sub New()

        Try

            'initialize components
            InitializeComponent()

            'display GUI
            Display_GUI()

            'set strings
            SetAllStaticStrings()


        Catch ex As Exception
            mod_log_ErrorFileWrite("4567300" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' This runs on every close, Esc and Cancel included, so a provider chosen earlier in the
    ''' session is still serialized to app_directory. A failed save shows an error box, but the
    ''' close is not cancelled.
    ''' </summary>
    Private Sub frm_Service_Pod_Rest_EMAIL_List_Rec_Predefined_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try


            'KONFIG
            Call modFile_SaveObject_Serialized(varConfig_EMAIL_SENDER_PREDEFINED, app_directory & "\" & str_CONFIG_FILE_NAME_Email_Sender_Predefined)

        Catch ex As Exception
            mod_log_ErrorFileWrite("4567301" & vbNewLine & ex.ToString)
            Using frmSaveError As New frm_Pub_MESSAGEBOX(mod_public_Get_DBase_ErrorMessage(ex.Message), Enum_MessageBox.MSG_ERROR)
                frmSaveError.ShowDialog()
            End Using
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' TRAP KEY PRESS CONTROL KEYS ESC, F4. Function will start fuction on the form control keyboard option (normal PC - non-TouchSCREEN)
    ''' </summary>
    Private Sub frm_Service_Pod_Rest_EMAIL_List_Rec_Predefined_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Only Esc and F4 are acted on; other keys pass through untouched.
        Try

            '//  key was pressed
            '//  ESC 
            If (e.KeyCode = Keys.Escape) Then
                Call StartOption_EXIT()
            ElseIf (e.KeyCode = Keys.F4) Then
                Call StartOption_SELECT_EMAIL_POSLUZITELJ()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("4567302" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' The window title and the headline label both take the same language string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'set form headline name
            Me.Text = mod_language_new.str_Podes_Email_Sender_Predefined_Lbl_Headline
            'set headline label
            lbl_headline.Text = mod_language_new.str_Podes_Email_Sender_Predefined_Lbl_Headline
            ''MESSAGE FOR USER ON WHAT IS TO BE CONFIGURED
            lbl_description.Text = mod_language_new.str_Podes_Email_Sender_Predefined_LblDescription
            'statnitext 1 - Email Posluzitelj
            lbl_stat1.Text = mod_language_new.str_PT_EMAIL_POSLUZITELJ

            'F OPTIONS
            lbl_F_options.Text = mod_language_new.str_Podes_Email_Sender_Predefined_Foptions
            UltraButton_Email_Posluzitelj.Text = mod_language_new.str_Btn_EMAIL_POSLUZITELJ

        Catch ex As Exception
            mod_log_ErrorFileWrite("4567303" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' display current email provider
    ''' </summary>
    Public Sub DisplayCurrentConfig()

        Try

            'DISPLAY CURRENT SETTINGS
            lbl_default_provider.Text = varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Opis

        Catch ex As Exception
            mod_log_ErrorFileWrite("4567304" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' SET FORM GUI
    ''' </summary>
    Private Sub Display_GUI()

        Try
            'set skin
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ''''''''''''''''''' SET LABELS ''''''''''''''''''''''''''
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_default_provider)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            'button - set skin
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Email_Posluzitelj)

            ' The two layouts exclude each other: a PC program type hides both touch buttons and
            ' shows the F-key hint label, and any other type does the reverse.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraButton_Email_Posluzitelj.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Email_Posluzitelj.Visible = True
                lbl_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("4567305" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Both buttons share one handler, which dispatches on the control's Name string; renaming a
    ''' button in the designer matches no Case, so its click silently does nothing.
    ''' </summary>
    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_Email_Posluzitelj.Click, UltraButton_Cancel.Click

        Try


            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name

                Case "UltraButton_Email_Posluzitelj"
                    Call Me.StartOption_SELECT_EMAIL_POSLUZITELJ()
                Case "UltraButton_Cancel"
                    Call Me.StartOption_EXIT()

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("4567306" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub

#Region "// POS KEY AND KEY MATRIX PRESS"

    ''' <summary>
    ''' SELECT EMAIL POSLUZITELJ
    ''' </summary>
    Public Sub StartOption_SELECT_EMAIL_POSLUZITELJ()

        Try


            'get datatable email posluzitelji
            Dim pDt_EMAIL_PROVIDERS As DataTable = mod_datatables_get_EMAIL_DEFAULT_PROVIDERS()

            ' The selected row is read inside the Using block because the list form is disposed
            ' when the block ends.
            Using newForm As New frm_Pub_LIST_SELECT_SMALL
                newForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.EMAIL_DEFAULT_PROVIDERS
                newForm.SetData(pDt_EMAIL_PROVIDERS)

                newForm.ShowDialog()
                ' This repaints this form after the modal list closes and before the config and
                ' label are updated.
                Me.Refresh()
                Application.DoEvents()

                ' Only OK changes anything; a cancelled list leaves the config as it was.
                If (newForm.DialogResult = Windows.Forms.DialogResult.OK) Then

                    ' The provider table must have "Index" and "Name" columns. Index goes into
                    ' Email_Predefined_Index_Enum, and Name goes into Email_Predefined_Opis and
                    ' the label. Nothing is saved here; saving waits for FormClosing.
                    Dim pID_INDEX As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(newForm.sel_SortByRow.Cells("Index").Value))

                    Dim pName As String = mod_convert_data_DB_To_APP_Get_TEXT(newForm.sel_SortByRow.Cells("Name").Value)

                    varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Index_Enum = pID_INDEX
                    varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Opis = pName
                    lbl_default_provider.Text = varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Opis

                End If
            End Using

        Catch ex As Exception

            'SHOW ERROR
            Dim msg_TO_DISPLAY As String = mod_public_Get_DBase_ErrorMessage(ex.Message)

            Using frm As New frm_Pub_MESSAGEBOX(msg_TO_DISPLAY, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
            End Using

            'LOG - ERRORS
            mod_log_ErrorFileWrite("4567307" & vbNewLine & ex.ToString)
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' START OPTION EXIT
    ''' </summary>
    Public Sub StartOption_EXIT()

        Try
            ' Setting DialogResult on a modally shown form closes it, and the close triggers the
            ' FormClosing save.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("4567308" & vbNewLine & ex.ToString)
            Exit Sub
        End Try
    End Sub


#End Region


End Class
