''' <summary>
''' Runs the setup flow. A choice dialog selects which profile in mod_variables is copied into the
''' active str_ZalnoNor_Setup_* and registry globals: Yes picks the UGO set, No picks the MAL set,
''' and any other result ends the process through End. This copy must come first, because the
''' registry and licence-info functions read those globals. If an install is registered, the new
''' info takes over its path, key and name, and the info form offers Retry or Abort. Otherwise the
''' form offers OK. A progress form does the work, an empty Var_ErrorDescription means success, and
''' any exception is shown in a message box.
''' </summary>
Module mod_startup

    Public Sub main()

        Try


            Dim frm_choice_form = New frm_Install_STARTUP
            frm_choice_form.ShowDialog()

            If (frm_choice_form.DialogResult = DialogResult.Yes) Then

                str_ZalnoNor_Setup_PACKAGE_NAME = str_ZalnoNor_UGO_Setup_PACKAGE_NAME
                str_ZalnoNor_Setup_DESTINATION_ROOT_FOLDER = str_ZalnoNor_UGO_Setup_DESTINATION_ROOT_FOLDER
                str_ZalnoNor_Setup_PROGRAM_EXE = str_ZalnoNor_UGO_Setup_PROGRAM_EXE
                str_ZalnoNor_Setup_LAUNCHER_EXE = str_ZalnoNor_UGO_Setup_LAUNCHER_EXE
                str_ZalnoNor_Setup_SHORCUT_NAME = str_ZalnoNor_UGO_Setup_SHORCUT_NAME
                str_RegKey_SOFTWARE_KEY = str_RegKey_UGO_SOFTWARE_KEY
                str_RegVal_SOFTWARE_NAME = str_RegVal_UGO_SOFTWARE_NAME

            ElseIf (frm_choice_form.DialogResult = DialogResult.No) Then

                str_ZalnoNor_Setup_PACKAGE_NAME = str_ZalnoNor_MAL_Setup_PACKAGE_NAME
                str_ZalnoNor_Setup_DESTINATION_ROOT_FOLDER = str_ZalnoNor_MAL_Setup_DESTINATION_ROOT_FOLDER
                str_ZalnoNor_Setup_PROGRAM_EXE = str_ZalnoNor_MAL_Setup_PROGRAM_EXE
                str_ZalnoNor_Setup_LAUNCHER_EXE = str_ZalnoNor_MAL_Setup_LAUNCHER_EXE
                str_ZalnoNor_Setup_SHORCUT_NAME = str_ZalnoNor_MAL_Setup_SHORCUT_NAME
                str_RegKey_SOFTWARE_KEY = str_RegKey_MAL_SOFTWARE_KEY
                str_RegVal_SOFTWARE_NAME = str_RegVal_MAL_SOFTWARE_NAME

            Else
                End
            End If


            Dim current_inst = mod_public_Get_From_Registry_CURRENT_LICENCA_INFO()
            Dim new_inst_lic_info = mod_public_Get_NEW_LICENCA_INFO()

            If (current_inst IsNot Nothing) Then


                new_inst_lic_info.v_Registry_Program_PATH = current_inst.v_Registry_Program_PATH
                new_inst_lic_info.v_Registry_Program_KEY = current_inst.v_Registry_Program_KEY
                new_inst_lic_info.v_Registry_Program_NAME = current_inst.v_Registry_Program_NAME
                '---------------------------------------------------------------------------------
                Dim frm = New frm_Install_INFO(Enum_Installation_type.AZURIRANJE)
                frm.SetData_UPDATE(current_inst, new_inst_lic_info)
                frm.ShowDialog()
                If (frm.DialogResult = DialogResult.Retry) Then
                    Dim frm2 = New frm_Install_PROGRESS(Enum_Installation_type.AZURIRANJE)
                    frm2.CurObj = frm.CurObj_UPDATE_VERIOSN_NEW
                    frm2.ShowDialog()

                    If (frm2.Var_ErrorDescription = "") Then
                        MessageBox.Show("Ažuriranje ZalnoNor programa uspješno završena.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Greška u ažuriranju ZalnoNor programa!" & vbNewLine & frm2.Var_ErrorDescription, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ElseIf (frm.DialogResult = DialogResult.Abort) Then

                    Dim frm2 = New frm_Install_PROGRESS(Enum_Installation_type.DEINSTALACIJA)
                    frm2.CurObj = frm.CurObj_UPDATE_VERIOSN_CURRENT
                    frm2.ShowDialog()

                    If (frm2.Var_ErrorDescription = "") Then
                        MessageBox.Show("Deinstalacija ZalnoNor programa uspješno završena.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Greška u deinstalaciji ZalnoNor programa!" & vbNewLine & frm2.Var_ErrorDescription, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            Else
                '---------------------------------------------------------------------------------
                Dim frm = New frm_Install_INFO(Enum_Installation_type.INSTALACIJA)
                frm.SetData_INSTALACIJA(new_inst_lic_info)
                frm.ShowDialog()
                If (frm.DialogResult = DialogResult.OK) Then
                    Dim frm2 = New frm_Install_PROGRESS(Enum_Installation_type.INSTALACIJA)
                    frm2.CurObj = frm.CurObj_INSTALACIJA
                    frm2.ShowDialog()

                    If (frm2.Var_ErrorDescription = "") Then
                        MessageBox.Show("Instalacija ZalnoNor programa uspješno završena.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Greška u instalaciji ZalnoNor programa!" & vbNewLine & frm2.Var_ErrorDescription, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If


            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
