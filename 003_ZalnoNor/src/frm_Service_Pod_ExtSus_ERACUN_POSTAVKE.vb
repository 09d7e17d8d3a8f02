''' <summary>
''' Lets the user view and change which e-invoice provider is stored in the shared configuration
''' object mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK. The constructor styles the
''' controls, then fills the fixed texts. A provider can be picked with F4 or the Posluzitelj
''' button, and Escape or the Cancel button closes the form. StartOption_SELECT_ERACUN_PROVIDER
''' opens a list dialog and writes the chosen index and name into the configuration in memory only.
''' FormClosing then serializes that object to disk, so the choice persists only once the form
''' closes. DisplayCurrentConfig is not called by the constructor, so the provider label is empty
''' until a caller runs it or a provider is picked.
''' </summary>
Public Class frm_Service_Pod_ExtSus_ERACUN_POSTAVKE

    '################################################################################
    '#### INITIALIZE
    '################################################################################
    Public Sub New()
        Try
            InitializeComponent()
            Me.Display_GUI()

            Me.SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888100" & vbNewLine & ex.ToString))
        End Try
    End Sub
    '################################################################################
    '#### EVENT HANDLERS
    '################################################################################
    Private Sub frm_Service_Pod_ExtSust_IERacuni_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' This runs on every close, whether or not anything changed, and it writes the whole
            ' configuration object to the application directory. This is the only place the
            ' selection made on this form is persisted.
            Call mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK, mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ExtSust_ERacun_Posrednik)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888101" & vbNewLine & ex.ToString))
        End Try
    End Sub
    Private Sub frm_Service_Pod_ExtSust_IERacuni_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape and F4 mirror the Cancel and Posluzitelj buttons, which Display_GUI hides for
            ' the PC program type. For that type, these keys are the only way to use the form.
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                StartOption_EXIT()
            ElseIf e.KeyCode = System.Windows.Forms.Keys.F4 Then
                Call StartOption_SELECT_ERACUN_PROVIDER()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888102" & vbNewLine & ex.ToString))
        End Try
    End Sub
    '################################################################################
    '#### METHODS AND FUNCTIONS
    '################################################################################
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_ERacuni_Lbl_Headline

            lbl_headline.Text = str_Podes_ERacuni_Lbl_Headline
            lbl_description.Text = str_Podes_ERacuni_LblDescription
            lbl_stat1.Text = str_PT_POSLUZITELJ

            lbl_F_options.Text = str_Podes_ERacuni_Foptions

            UltraButton_Posluzitelj.Text = str_Btn_POSLUZITELJ
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888103" & vbNewLine & ex.ToString))
        End Try
    End Sub
    Public Sub DisplayCurrentConfig()
        Try
            ' This shows the stored provider name only. The provider index, the other half of the
            ' selection, is not displayed.
            lbl_default_provider.Text = varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888104" & vbNewLine & ex.ToString))
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_default_provider)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Posluzitelj)

            ' The PC program type hides both buttons and shows the F-key hint label instead. Every
            ' other type shows the buttons and hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Posluzitelj.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Posluzitelj.Visible = True
                lbl_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888105" & vbNewLine & ex.ToString))
        End Try
    End Sub
    Private Sub UltraButton_MAIN_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Posluzitelj.Click, UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = sender

            ' Dispatch matches on the control's Name string, so renaming either button makes its
            ' click silently do nothing.
            Select Case btn.Name
                Case "UltraButton_Posluzitelj"
                    StartOption_SELECT_ERACUN_PROVIDER()
                Case "UltraButton_Cancel"
                    StartOption_EXIT()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888106" & vbNewLine & ex.ToString))
        End Try
    End Sub
    Public Sub StartOption_SELECT_ERACUN_PROVIDER()
        Try
            Dim dt As DataTable = mod_DATATABLE_GET_DATA.mod_datatables_get_E_RACUNI_PROVIDERS()

            Using frm As New frm_Pub_LIST_SELECT_SMALL
                frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.ERACUN_PROVIDERS
                frm.SetData(dt)
                frm.ShowDialog()

                ' The screen is repainted after the modal list closes, so the form does not show
                ' leftover artifacts while the selected row is being read.
                Me.Refresh()
                Application.DoEvents()

                If frm.DialogResult = DialogResult.OK Then
                    ' The selected row's "Index" and "Name" columns must both exist in the table
                    ' from mod_datatables_get_E_RACUNI_PROVIDERS. A missing column throws and
                    ' falls into the catch below.
                    Dim odabrani_providerID As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_SortByRow.Cells("Index").Value)
                    Dim odabrani_providerName As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("Name").Value)

                    ' The integer is cast straight to Enum_ERACUN_PROVIDERI without a range check.
                    ' The stored index therefore equals whatever number the provider table holds,
                    ' for example 3 becomes the enum member with value 3.
                    mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index = CType(odabrani_providerID, Enum_ERACUN_PROVIDERI)
                    mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider = odabrani_providerName

                    lbl_default_provider.Text = mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider
                End If
            End Using
        Catch ex As Exception
            ' Failures here are shown to the user as a database-style message built from
            ' ex.Message before being logged. Other methods on this form only log.
            Dim msg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888107" & vbNewLine & ex.ToString))
        End Try
    End Sub
    Public Sub StartOption_EXIT()
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it, which raises
            ' FormClosing. So exiting still saves the configuration.
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(CStr("40888108" & vbNewLine & ex.ToString))
        End Try
    End Sub
End Class
