''' <summary>
''' A modal menu form for e-invoice exchange that offers three operations: listing outgoing
''' invoices, listing incoming invoices, and testing the server connection. Each operation runs
''' through a Frm_Eracun_Eposlovanje_WAIT dialog. The enum passed to its constructor selects the
''' job, and ArgumentObj_1 carries the query. After ShowDialog returns, the handler reads the
''' outcome from the wait form's DialogResult. OK means ResObj holds the result, and Abort means
''' m_bw_ErrMess holds the error text. Every handler catches its own exceptions and logs them with a
''' distinct numeric prefix, 548600800 to 548600805, so a log entry points back to one handler.
''' </summary>
Public Class Frm_Eracun_Eposlovanje_MAIN

    Private Sub Frm_Eracun_Eposlovanje_MAIN_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape ends
                ' the dialog with Cancel, just as the Cancel button does.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("548600800" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Frm_Eracun_Eposlovanje_MAIN_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' This recentres panel_main whenever the form changes size. For example, a width of
            ' 1000 and a panel width of 600 give x = 200. CInt rounds halves to even, so a width
            ' of 1001 gives 200.5, which becomes 200. If the panel is larger than the form, x or y
            ' turns negative and the panel extends past the top-left edge.
            Dim x As Int32 = CInt((Me.Width - panel_main.Width) / 2)
            Dim y As Int32 = CInt((Me.Height - panel_main.Height) / 2)

            panel_main.Location = New Point(x, y)

        Catch ex As Exception
            mod_log_ErrorFileWrite("548600801" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Racuni_Lista_Izlazni_Click(sender As Object, e As EventArgs) Handles UltraButton_Racuni_Lista_Izlazni.Click
        Try
            ' prvo odaberi period računa
            memFrm_Izvj_SelectPeriod.ShowDialog()
            ' Any result other than OK, such as closing the period picker, stops the handler
            ' before a query is built or sent.
            If memFrm_Izvj_SelectPeriod.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            ' ispuni objekt za slanje na dohvat
            Dim _Query As New cls_eracun_eposlovanje_Lista_Racuni_Izlazni
            ' Only the date parts are kept, so the range covers whole days. For example, choosing
            ' the 1st to the 3rd gives 1st 00:00:00 to 3rd 23:59:59. Nothing here checks that the
            ' start comes before the end.
            _Query.Query_Date_Start = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Year,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Month,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Day,
                                              0, 0, 0)

            _Query.Query_Date_End = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Year,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Month,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Day,
                                              23, 59, 59)

            ' pokreni čekanje
            Dim _FormWait As New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_LISTA_RACUNA_IZLAZNI)
            ' The wait form receives the query object and hands back a result in ResObj. The
            ' DirectCast below expects that result to be the same type and throws
            ' InvalidCastException otherwise, which the Catch block handles.
            _FormWait.ArgumentObj_1 = _Query
            _FormWait.ShowDialog()

            If _FormWait.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim _zaglavlje As cls_eracun_eposlovanje_Lista_Racuni_Izlazni = DirectCast(_FormWait.ResObj, cls_eracun_eposlovanje_Lista_Racuni_Izlazni)

                ' The status must match "OK" exactly, including case. The connection test, by
                ' contrast, upper-cases its status before comparing.
                If _zaglavlje.Response_Status = "OK" Then

                    Dim mem_Ispis As New Frm_Eracun_Eposlovanje_LISTA_RACUNI_IZLAZNI
                    mem_Ispis.SetData(_zaglavlje)
                    mem_Ispis.ShowDialog()
                Else
                    Dim mem_Show As New frm_Pub_MESSAGEBOX(_zaglavlje.Response_Message, Enum_MessageBox.MSG_ERROR)
                    mem_Show.ShowDialog()
                End If
            ElseIf _FormWait.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim Box As New frm_Pub_MESSAGEBOX(_FormWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                Box.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            ' The user sees only ex.Message, while the full ex.ToString text, including the stack
            ' trace, goes to the error log.
            Dim mem_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_QUESTION)
            mem_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("548600805" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same steps as the outgoing-list handler. Only the query type, the wait-form
    ''' mode, the list form and the log code differ.
    ''' </summary>
    Private Sub UltraButton_Racuni_Lista_Ulazni_Click(sender As Object, e As EventArgs) Handles UltraButton_Racuni_Lista_Ulazni.Click
        Try

            ' prvo odaberi period računa
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            ' ispuni objekt za slanje na dohvat
            Dim _Query As New cls_eracun_eposlovanje_Lista_Racuni_Ulazni
            _Query.Query_Date_Start = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Year,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Month,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Day,
                                              0, 0, 0)

            _Query.Query_Date_End = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Year,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Month,
                                              memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Day,
                                              23, 59, 59)

            ' pokreni čekanje
            Dim _FormWait As New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_LISTA_RACUNA_ULAZNI)
            _FormWait.ArgumentObj_1 = _Query
            _FormWait.ShowDialog()

            If _FormWait.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim _Lista_zaglavlje As cls_eracun_eposlovanje_Lista_Racuni_Ulazni = DirectCast(_FormWait.ResObj, cls_eracun_eposlovanje_Lista_Racuni_Ulazni)

                If _Lista_zaglavlje.Response_Status = "OK" Then

                    Dim mem_Ispis As New Frm_Eracun_Eposlovanje_LISTA_RACUNI_ULAZNI
                    mem_Ispis.SetData(_Lista_zaglavlje)
                    mem_Ispis.ShowDialog()
                Else
                    Dim mem_Show As New frm_Pub_MESSAGEBOX(_Lista_zaglavlje.Response_Message, Enum_MessageBox.MSG_ERROR)
                    mem_Show.ShowDialog()
                End If
            ElseIf _FormWait.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim Box As New frm_Pub_MESSAGEBOX(_FormWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                Box.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            Dim mem_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_QUESTION)
            mem_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("548600802" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_TEST_Click(sender As Object, e As EventArgs) Handles UltraButton_TEST.Click
        Try

            Dim mem_MsgBox_Ask As New frm_Pub_MESSAGEBOX("Pokretanje test spajanja na poslužitelj?", Enum_MessageBox.MSG_QUESTION)
            mem_MsgBox_Ask.ShowDialog()

            ' The connection test runs only after the user confirms with OK. No ArgumentObj_1 is
            ' set, because the wait form's check mode gets no query from this form.
            If mem_MsgBox_Ask.DialogResult = Windows.Forms.DialogResult.OK Then

                ' pokreni čekanje
                Dim _FormWait As New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_PROVJERA_VEZE)

                _FormWait.ShowDialog()

                If _FormWait.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim _Res As cls_eracun_eposlovanje_Racun_Ping = DirectCast(_FormWait.ResObj, cls_eracun_eposlovanje_Racun_Ping)

                    ' Upper-casing makes the comparison ignore case. If var_status is Nothing,
                    ' ToUpper throws a NullReferenceException, which reaches the Catch block. On
                    ' either outcome the server's var_message is appended to the text shown.
                    If _Res.var_status.ToUpper = "OK" Then
                        Dim mem_Show As New frm_Pub_MESSAGEBOX("Spajanje na poslužitelj uspješno." & vbNewLine & _Res.var_message, Enum_MessageBox.MSG_INFO)
                        mem_Show.ShowDialog()
                    Else
                        Dim mem_Show As New frm_Pub_MESSAGEBOX("Spajanje na poslužitelj nije uspješno završeno!" & vbNewLine & _Res.var_message, Enum_MessageBox.MSG_ERROR)
                        mem_Show.ShowDialog()
                    End If
                ElseIf _FormWait.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim Box As New frm_Pub_MESSAGEBOX(_FormWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    Box.ShowDialog()
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            Dim mem_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_QUESTION)
            mem_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("548600803" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' This closes the modal menu with Cancel, the same result the Escape key produces.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Dim mem_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_QUESTION)
            mem_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("548600804" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
