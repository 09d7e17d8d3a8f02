''' <summary>
''' Entry point of the launcher. If an update package is present in the update subfolder, it shows
''' an information dialog, extracts the package over the application folder through the progress
''' form, and reports success or failure in a message box. It then starts the main program with its
''' start argument, both after an update and when there is no package. Any exception not handled
''' inside skips the start and shows a single error box instead.
''' </summary>
Module mod_startup


    '===========================================================
    '===========================================================
    <STAThread()> _
    Public Sub main()
        Try
            '=========================================================== 
            Dim zip_package_path As String = app_directory & "\" & var_BluePOS_Setup_SUBFOLDER_NAME & "\" & var_BluePOS_Setup_PACKAGE_NAME
            Dim bool_package_zip_exists As Boolean = mod_public_FileExist(zip_package_path)
            If (bool_package_zip_exists = True) Then
                Dim frm_update_info As New frm_Update_INFO
                ' The information dialog's result is not checked, so extraction follows however
                ' that dialog is closed.
                frm_update_info.ShowDialog()

                Dim frm_update_progress As New frm_Update_PROGRESS
                frm_update_progress.ArgumentObj_1 = zip_package_path
                frm_update_progress.ArgumentObj_2 = app_directory
                ' Blocks until extraction finishes, since the progress form refuses to close
                ' before its worker completes.
                frm_update_progress.ShowDialog()

                ' An empty error text is the success signal left by the worker.
                If (frm_update_progress.Var_ErrorDescription = "") Then
                    Dim frm_update_payment As New frm_MessageBox("Ažuriranje Blue POS programa uspješno završeno.")
                    frm_update_payment.lbl_message.ForeColor = Color.LimeGreen
                    Call frm_update_payment.ShowDialog()
                Else
                    Try
                        '=========================================================== 
                        If (System.IO.File.Exists(zip_package_path) = True) Then
                            ' Deleting the failed package keeps the next launch from trying the
                            ' same update again; an error while deleting is ignored.
                            System.IO.File.Delete(zip_package_path)
                        End If
                        '===========================================================
                        '===========================================================
                    Catch ex8 As Exception
                        '=====
                    End Try
                    Dim frm_update_payment As New frm_MessageBox("Došlo je do greške prilikom ažuriranja Blue POS programa! Blue POS će nastaviti rad sa trenutnom verzijom programa." & vbNewLine & frm_update_progress.Var_ErrorDescription)
                    frm_update_payment.lbl_message.ForeColor = Color.Red
                    Call frm_update_payment.ShowDialog()
                End If
            End If
            ' Reached after a successful update, after a failed one, and when no package exists. A
            ' failure to start the program is caught below.
            Call System.Diagnostics.Process.Start(System.IO.Path.Combine(app_directory, var_BluePOS_File_EXE), var_BluePOS_Proces_PARAM)
            '===========================================================
            '===========================================================
        Catch ex As Exception
            MessageBox.Show("Blue POS Launcher Error starting Blue POS!" & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Module
