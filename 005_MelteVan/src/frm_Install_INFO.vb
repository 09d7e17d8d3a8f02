''' <summary>
''' A modal dialog that offers one of two panels: install, or update/uninstall, chosen by the
''' installation type given to the constructor. The caller fills the labels with SetData_INSTALACIJA
''' or SetData_UPDATE before showing the form. Every button goes through one click handler. The
''' user's choice goes back to the caller as the DialogResult: OK for install, Retry for update,
''' Abort for uninstall and Cancel for exit. Browse writes a new folder into the install object, and
''' update first checks that the new version is higher than the current one.
''' </summary>
Public Class frm_Install_INFO

    ''' <summary>
    ''' Set by SetData_INSTALACIJA; the folder browser writes its chosen path here, so the caller
    ''' can read it back after an OK result.
    ''' </summary>
    Public CurObj_INSTALACIJA As cls_registry

    ''' <summary>
    ''' Both update objects are set together by SetData_UPDATE and read by StartOptions_AZURIRANJE
    ''' to compare versions.
    ''' </summary>
    Public CurObj_UPDATE_VERIOSN_NEW As cls_registry
    Public CurObj_UPDATE_VERIOSN_CURRENT As cls_registry

    ''' <summary>
    ''' Stored by the constructor and read only when the panels are arranged, to decide which panel
    ''' is visible.
    ''' </summary>
    Dim Var_Enum_Instalation As mod_rest.Enum_Installation_type

    Public Sub New(in_Instalation_Enum As mod_rest.Enum_Installation_type)

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' The type must be stored before Set_FORM_SIZE_And_PANEL_POSITIONS runs, because that
            ' method reads it.
            Var_Enum_Instalation = in_Instalation_Enum

            Call Clear_All_Labels()
            Call Set_FORM_SIZE_And_PANEL_POSITIONS()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub Set_FORM_SIZE_And_PANEL_POSITIONS()
        Try

            Me.Width = 585
            Me.Height = 370


            ' Both panels sit at the same spot, so the visible one always appears in the same
            ' place.
            Me.panel_update_uninstall.Location = Me.panel_install.Location

            Select Case Var_Enum_Instalation
                Case mod_rest.Enum_Installation_type.INSTALACIJA
                    Me.panel_install.Visible = True
                    Me.panel_update_uninstall.Visible = False

                ' Any installation type other than INSTALACIJA shows the update/uninstall panel.
                Case Else
                    Me.panel_install.Visible = False
                    Me.panel_update_uninstall.Visible = True

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Empties all twelve data labels so that no designer text shows before a SetData method fills
    ''' them.
    ''' </summary>
    Sub Clear_All_Labels()
        Try

            Me.lbl_install_reg_ID.Text = ""
            Me.lbl_install_program.Text = ""
            Me.lbl_install_version.Text = ""
            Me.lbl_install_app_folder.Text = ""

            Me.lbl_update_cur_reg_ID.Text = ""
            Me.lbl_update_cur_program.Text = ""
            Me.lbl_update_cur_version.Text = ""
            Me.lbl_update_cur_app_folder.Text = ""

            Me.lbl_update_new_reg_ID.Text = ""
            Me.lbl_update_new_program.Text = ""
            Me.lbl_update_new_version.Text = ""
            Me.lbl_update_new_app_folder.Text = ""

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub SetData_INSTALACIJA(inObj_New As cls_registry)
        Try

            ' Kept so that the browse button can later overwrite the path on this same object.
            CurObj_INSTALACIJA = inObj_New

            Me.lbl_install_reg_ID.Text = inObj_New.v_Registry_Program_KEY
            Me.lbl_install_program.Text = inObj_New.v_Registry_Program_NAME
            Me.lbl_install_version.Text = inObj_New.v_Exe_Program_VERSION
            Me.lbl_install_app_folder.Text = inObj_New.v_Registry_Program_PATH

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Fills both columns of the update panel: the current installation's data on one side and the
    ''' new package's data on the other.
    ''' </summary>
    Public Sub SetData_UPDATE(inObj_Cur As cls_registry, inObj_New As cls_registry)
        Try

            CurObj_UPDATE_VERIOSN_NEW = inObj_New
            CurObj_UPDATE_VERIOSN_CURRENT = inObj_Cur

            Me.lbl_update_cur_reg_ID.Text = inObj_Cur.v_Registry_Program_KEY
            Me.lbl_update_cur_program.Text = inObj_Cur.v_Registry_Program_NAME
            Me.lbl_update_cur_version.Text = inObj_Cur.v_Exe_Program_VERSION
            Me.lbl_update_cur_app_folder.Text = inObj_Cur.v_Registry_Program_PATH

            Me.lbl_update_new_reg_ID.Text = inObj_New.v_Registry_Program_KEY
            Me.lbl_update_new_program.Text = inObj_New.v_Registry_Program_NAME
            Me.lbl_update_new_version.Text = inObj_New.v_Exe_Program_VERSION
            Me.lbl_update_new_app_folder.Text = inObj_New.v_Registry_Program_PATH

        Catch ex As Exception
        End Try

    End Sub

#Region "FORM EVETS"
    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles btn_browse.Click, btn_start_izlaz.Click, btn_instaliraj.Click, btn_azuriraj.Click, btn_deinstaliraj.Click
        Try

            ' Dispatch is by the control's Name string, so renaming a button in the designer
            ' leaves it matching no Case and doing nothing. A sender that is not a Button throws
            ' here and is reported by the Catch.
            Dim Button_Name As String = CType(sender, System.Windows.Forms.Button).Name

            Select Case Button_Name

                Case "btn_browse"
                    Call StartOptions_INSTALACIJA_BROWSE_FOLDER()

                Case "btn_instaliraj"
                    Call StartOptions_INSTALACIJA()

                Case "btn_azuriraj"
                    Call StartOptions_AZURIRANJE()

                Case "btn_deinstaliraj"
                    Call StartOptions_DEINSTALACIJA()

                Case "btn_start_izlaz"
                    ' Setting DialogResult on a modal form closes it and returns that value to the
                    ' caller.
                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub StartOptions_INSTALACIJA_BROWSE_FOLDER()
        Try

            If Me.FolderBrowserDialog_Instalacija.ShowDialog() = DialogResult.OK Then

                ' The chosen folder gets the setup root folder name appended; for example, picking
                ' C:\Apps gives C:\Apps followed by that folder name. If SetData_INSTALACIJA was
                ' never called, the object is Nothing and the error is shown by the Catch.
                Me.CurObj_INSTALACIJA.v_Registry_Program_PATH = IO.Path.Combine(Me.FolderBrowserDialog_Instalacija.SelectedPath, mod_variables.str_ZalnoNor_Setup_DESTINATION_ROOT_FOLDER)
                Me.lbl_install_app_folder.Text = Me.CurObj_INSTALACIJA.v_Registry_Program_PATH

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub StartOptions_INSTALACIJA()
        Try

            ' If the user answers No, DialogResult stays unset and the form stays open.
            If MessageBox.Show("Instalacija Blue POS programa?", "Pitanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.DialogResult = DialogResult.OK
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub StartOptions_AZURIRANJE()
        Try

            ' Both version strings are wrapped in cls_version so that
            ' mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION can compare them.
            Dim clsVers_CURRENT As New cls_version(Me.CurObj_UPDATE_VERIOSN_CURRENT.v_Exe_Program_VERSION)
            Dim clsVers_NEW As New cls_version(Me.CurObj_UPDATE_VERIOSN_NEW.v_Exe_Program_VERSION)

            Dim Enum_Output As mod_rest.Enum_DB_Program_Version_Result = mod_rest.mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(clsVers_CURRENT, clsVers_NEW)

            ' A lower or equal new version stops the update with an error. A higher one, and any
            ' other result, falls through to the confirmation prompt.
            Select Case Enum_Output

                Case mod_rest.Enum_DB_Program_Version_Result.DB_NEW_LOWER_THEN_OLD
                    MessageBox.Show("Akcija ažuriranja nije dozvoljena! Verzija instalacije je manja od trenutno instalirane verzije Blue POS programa.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                Case mod_rest.Enum_DB_Program_Version_Result.DB_NEW_EQUAL_OLD
                    MessageBox.Show("Akcija ažuriranja nije dozvoljena! Verzija instalacije je jednaka trenutno instaliranoj verziji Blue POS programa.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                Case mod_rest.Enum_DB_Program_Version_Result.DB_NEW_BIGGER_THEN_OLD


            End Select

            If MessageBox.Show("Ažuriranje Blue POS programa?", "Pitanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Retry is the signal for an update; the caller tells it apart from OK (install)
                ' and Abort (uninstall).
                Me.DialogResult = DialogResult.Retry
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub StartOptions_DEINSTALACIJA()
        Try

            If MessageBox.Show("Deinstalacija Blue POS programa?", "Pitanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Abort is the signal for an uninstall; the form closes only if the user answers
                ' Yes.
                Me.DialogResult = DialogResult.Abort
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
