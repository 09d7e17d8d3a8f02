''' <summary>
''' Main menu form that sends each menu action, picked by function key or by button, to a handler
''' chosen by PubVar_settings_BLUE_POS_TYPE. A value of 0 goes to the Ugo methods and any other
''' value goes to the Mal methods; the central server test and the settings dialog do not branch.
''' Most handlers follow the same sequence: set enum_IndexDBAction (and ArgumentObj for the daily
''' report) on a frm_pub_WAIT and show it modally. On DialogResult OK they cast ResObj to the
''' expected type and pass it to a result form through SetData; otherwise they show m_bw_ErrMess.
''' LastSelected_Day is the only state kept between calls, and every handler catches exceptions and
''' shows them in a message box instead of passing them on.
''' </summary>
Public Class frm_pub_MAIN
    ''' <summary>
    ''' Day offered by the day-selection dialog in both daily report paths. It starts as the moment
    ''' this form is created and changes only after the user confirms a day, so the next report
    ''' opens on the previously chosen day.
    ''' </summary>
    Dim LastSelected_Day As Date = Now()

    Private Sub frm_main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Function keys mirror the buttons: F1 sync, F3 daily report, F6 and F8 the two uploads, F10
    ''' and F11 the database tests, F12 settings, with Escape acting like btn_EXIT. Each key calls
    ''' the same StartOption_Main method as its button, so both paths behave identically.
    ''' </summary>
    Private Sub frm_main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    StartOption_Main_SINHRONIZACIJA_ARTIKALA()
                Case Keys.F3
                    StartOption_Main_DNEVNI_IZVJESTAJ()
                Case Keys.F6
                    StartOption_Main_UPLOAD_PRIMKE()
                Case Keys.F8
                    StartOption_Main_UPLOAD_NARUDZBENICE()
                Case Keys.F10
                    StartOption_Main_TEST_DATATABSE_BLUE_POS()
                Case Keys.F11
                    StartOption_Main_TEST_DATATABSE_EXTERNAL()
                Case Keys.F12
                    StartOption_Main_POSTAVKE()
                Case Keys.Escape
                    ' When this form was opened with ShowDialog, assigning DialogResult closes it
                    ' and hands OK back to the caller.
                    DialogResult = Windows.Forms.DialogResult.OK


                Case Keys.F2

                Case Keys.F4

                Case Keys.F5

                Case Keys.F7

                Case Keys.F9
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all eight menu buttons, telling them apart by control name rather than by
    ''' reference.
    ''' </summary>
    Private Sub btn_ALL_Click(sender As System.Object, e As System.EventArgs) Handles btn_Postavke.Click, btn_EXIT.Click, btn_Dnevno_izvjesce.Click, btn_Slanje_narudzbenica.Click, btn_Slanje_primki.Click, btn_Test_BluePOS.Click, btn_Test_Server.Click, btn_Sinhronizacija_Artikala.Click
        Try
            ' Assumes only Button controls are wired to this handler; any other sender type fails
            ' the conversion and ends up in the Catch below.
            Dim btn As Button = sender
            ' The case strings must match the designer names exactly; a renamed button matches no
            ' case and its click does nothing, because there is no Case Else.
            Select Case btn.Name
                Case "btn_Sinhronizacija_Artikala"
                    StartOption_Main_SINHRONIZACIJA_ARTIKALA()
                Case "btn_Dnevno_izvjesce"
                    StartOption_Main_DNEVNI_IZVJESTAJ()
                Case "btn_Slanje_primki"
                    StartOption_Main_UPLOAD_PRIMKE()
                Case "btn_Slanje_narudzbenica"
                    StartOption_Main_UPLOAD_NARUDZBENICE()
                Case "btn_Test_BluePOS"
                    StartOption_Main_TEST_DATATABSE_BLUE_POS()
                Case "btn_Test_Server"
                    StartOption_Main_TEST_DATATABSE_EXTERNAL()
                Case "btn_Postavke"
                    StartOption_Main_POSTAVKE()
                Case "btn_EXIT"
                    DialogResult = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Selektujem glavne opcije"

    ''' <summary>
    ''' Routes article synchronization by cash register type; both branches run their own
    ''' frm_pub_WAIT action and result form.
    ''' </summary>
    Public Sub StartOption_Main_SINHRONIZACIJA_ARTIKALA()
        Try
            ' Only the value 0 selects the Ugo path; every other value, including unexpected ones,
            ' takes the Mal path.
            If (PubVar_settings_BLUE_POS_TYPE = 0) Then
                StartOption_Ugo_SINHRONIZACIJA_ARTIKALA()
            Else
                StartOption_Mal_SINHRONIZACIJA_ARTIKALA()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Daily report is offered only on the Mal path; StartOption_Mal_DNEVNI_IZVJESTAJ adds its own
    ''' working-hours check before asking for a day.
    ''' </summary>
    Public Sub StartOption_Main_DNEVNI_IZVJESTAJ()
        Try
            ' Type 0 stops here with an error, so only non-zero types reach the report.
            If (PubVar_settings_BLUE_POS_TYPE = 0) Then
                MessageBox.Show("Opcija slanja dnevnog izvještaja nije dozvoljena za ugostiteljsku verziju blagajne!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                StartOption_Mal_DNEVNI_IZVJESTAJ()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub StartOption_Main_UPLOAD_PRIMKE()
        Try
            If (PubVar_settings_BLUE_POS_TYPE = 0) Then
                StartOption_Ugo_UPLOAD_PRIMKE()
            Else
                StartOption_Mal_UPLOAD_PRIMKE()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Order upload exists only for the Mal path; type 0 is refused with an error, like the daily
    ''' report.
    ''' </summary>
    Public Sub StartOption_Main_UPLOAD_NARUDZBENICE()
        Try
            If (PubVar_settings_BLUE_POS_TYPE = 0) Then
                MessageBox.Show("Opcija slanja narudžbenica nije dozvoljena za ugostiteljsku verziju blagajne!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                StartOption_Mal_UPLOAD_NARUDZBENICE()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub StartOption_Main_TEST_DATATABSE_BLUE_POS()
        Try
            If (PubVar_settings_BLUE_POS_TYPE = 0) Then
                StartOption_Ugo_TEST_DATATABSE_BLUE_POS()
            Else
                StartOption_Mal_TEST_DATATABSE_BLUE_POS()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Central server test, shared by both cash register types, so it does not read
    ''' PubVar_settings_BLUE_POS_TYPE.
    ''' </summary>
    Public Sub StartOption_Main_TEST_DATATABSE_EXTERNAL()
        Try
            ' Anything other than OK, including closing the question box, cancels the test before
            ' any wait dialog is created.
            If (MessageBox.Show("Testiranje veze sa centralnim serverom?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            ' Using disposes the wait form at the end of the block, because a form shown with
            ' ShowDialog is hidden rather than disposed when it closes.
            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE_EXTERNAL1
                obj_frm_pub_WAIT.ShowDialog()
                ' Repaints this form and processes pending messages so the area the wait dialog
                ' covered is redrawn before the next message box appears.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' Two failure channels: a DialogResult other than OK means the action did not
                ' complete, while OK with a non-empty m_bw_ErrMess means it completed and reported
                ' a failed connection. Unlike the Blue POS tests, this one reads its result from
                ' m_bw_ErrMess, not ResObj.
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    If (obj_frm_pub_WAIT.m_bw_ErrMess = "") Then
                        MessageBox.Show("Veza na centralni server uspješna!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Veza na centralni server nije uspješna!" & vbNewLine & obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' On a non-OK result only the raw m_bw_ErrMess is shown, without the
                    ' connection prefix used above.
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally; this form stays blocked until it closes.
    ''' </summary>
    Public Sub StartOption_Main_POSTAVKE()
        Try
            Dim my_frm_pub_POSTAVKE As New frm_pub_POSTAVKE
            my_frm_pub_POSTAVKE.ShowDialog()
            ' Explicit Dispose is needed because closing a dialog shown with ShowDialog does not
            ' dispose it.
            my_frm_pub_POSTAVKE.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Slanje ugostiteljskim bllagajnama"

    ''' <summary>
    ''' Article sync for the type 0 path: the wait dialog fetches the data and
    ''' frm_ugo_SYNC_ARTIKLI_MAIN displays it.
    ''' </summary>
    Public Sub StartOption_Ugo_SINHRONIZACIJA_ARTIKALA()
        Try
            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.SINHRONIZACIJA_ARTIKALA_UGO
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' This path expects a DataSet in ResObj, while the Mal sync expects a
                    ' DataTable. If the result has another type, CType throws and the Catch below
                    ' reports it.
                    Dim DS As DataSet = CType(obj_frm_pub_WAIT.ResObj, DataSet)
                    Using obj_frm_ugo_SYNC_ARTIKLI_MAIN As New frm_ugo_SYNC_ARTIKLI_MAIN
                        obj_frm_ugo_SYNC_ARTIKLI_MAIN.SetData(DS)
                        obj_frm_ugo_SYNC_ARTIKLI_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Daily report for the type 0 path. StartOption_Main_DNEVNI_IZVJESTAJ refuses type 0, so the
    ''' menu never dispatches here.
    ''' </summary>
    Public Sub StartOption_Ugo_DNEVNI_IZVJESTAJ()
        Try
            ' The dialog is created outside a Using block because var_SelectedDay must still be
            ' read after ShowDialog returns, inside the wait block below.
            Dim my_frm_pub_SELECT_DAY As New frm_pub_SELECT_DAY(LastSelected_Day)
            my_frm_pub_SELECT_DAY.ShowDialog()

            ' On cancel the dialog is disposed here, since the later Dispose call is never reached
            ' on this exit.
            If (my_frm_pub_SELECT_DAY.DialogResult <> Windows.Forms.DialogResult.OK) Then
                my_frm_pub_SELECT_DAY.Dispose()
                Exit Sub
            End If

            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.PRODANI_ARTIKALI_UGO

                ' The chosen day is stored before the wait dialog runs, so a failed fetch still
                ' leaves this day preselected next time. For example, choosing a day, seeing an
                ' error, then reopening the report starts on that same day.
                LastSelected_Day = my_frm_pub_SELECT_DAY.var_SelectedDay
                my_frm_pub_SELECT_DAY.Dispose()
                ' ArgumentObj carries the day into the wait action, and the same day is later
                ' passed to SetData so the report form shows which day the rows belong to.
                obj_frm_pub_WAIT.ArgumentObj = LastSelected_Day

                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' PRODANI_ARTIKALI_UGO is expected to leave a DataTable in ResObj; a different
                    ' type raises an exception that the Catch shows.
                    Dim DT As DataTable = CType(obj_frm_pub_WAIT.ResObj, DataTable)
                    Using obj_frm_ugo_DNEVNI_IZVJESTAJ_MAIN As New frm_ugo_DNEVNI_IZVJESTAJ_MAIN
                        obj_frm_ugo_DNEVNI_IZVJESTAJ_MAIN.SetData(LastSelected_Day, DT)
                        obj_frm_ugo_DNEVNI_IZVJESTAJ_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Receipt upload for the type 0 path: it fetches a DataTable through the wait dialog and hands
    ''' it to frm_ugo_PRIMKE_MAIN, which runs modally inside its own Using block.
    ''' </summary>
    Public Sub StartOption_Ugo_UPLOAD_PRIMKE()
        Try
            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.PRIMKE_UGO
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim DT As DataTable = CType(obj_frm_pub_WAIT.ResObj, DataTable)
                    Using obj_frm_ugo_PRIMKE_MAIN As New frm_ugo_PRIMKE_MAIN
                        obj_frm_ugo_PRIMKE_MAIN.SetData(DT)
                        obj_frm_ugo_PRIMKE_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Blue POS database test for the type 0 path, confirmed by the user first.
    ''' </summary>
    Public Sub StartOption_Ugo_TEST_DATATABSE_BLUE_POS()
        Try
            If (MessageBox.Show("Testiranje veze sa Blue POS bazom podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE_BLUE_POS_UGO1
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' Here the outcome is carried in ResObj as a message string, not in
                    ' m_bw_ErrMess; m_bw_ErrMess is shown only when DialogResult is not OK.
                    Dim msg As String = CStr(obj_frm_pub_WAIT.ResObj)

                    ' An empty message means the connection succeeded; any text is appended to the
                    ' failure notice on a new line.
                    If (msg = "") Then
                        MessageBox.Show("Veza na Blue POS bazu podataka uspješna!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Veza na Blue POS bazu podataka nije uspješna!" & vbNewLine & msg, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Slanje malim blagajnama"

    ''' <summary>
    ''' Article sync for non-zero types: the same sequence as the Ugo variant, but with the
    ''' SINHRONIZACIJA_ARTIKALA_MAL action and a DataTable result for frm_mal_SYNC_ARTIKLI_MAIN.
    ''' </summary>
    Public Sub StartOption_Mal_SINHRONIZACIJA_ARTIKALA()
        Try
            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.SINHRONIZACIJA_ARTIKALA_MAL
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim DT As DataTable = CType(obj_frm_pub_WAIT.ResObj, DataTable)
                    Using obj_frm_mal_SYNC_ARTIKLI_MAIN As New frm_mal_SYNC_ARTIKLI_MAIN
                        obj_frm_mal_SYNC_ARTIKLI_MAIN.SetData(DT)
                        obj_frm_mal_SYNC_ARTIKLI_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Daily report for non-zero types. It runs in order: working-hours check, day selection, data
    ''' fetch through the wait dialog, then the report form.
    ''' </summary>
    Public Sub StartOption_Mal_DNEVNI_IZVJESTAJ()
        Try
            ' Any non-empty return blocks sending. The returned text itself is not shown; the user
            ' always sees the fixed working-hours message instead.
            Dim msg As String = mod_public_RadnoVrijeme_SLANJE_IZVJESTAJA_IS_ALOWED()
            If (msg <> "") Then
                MessageBox.Show("Nije dozvoljeno slanje izvještaja u periodu radnog vremena!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            '>>Pitaj koji dan se prenosi
            Dim my_frm_pub_SELECT_DAY As New frm_pub_SELECT_DAY(LastSelected_Day)
            ' Preselects LastSelected_Day; the dialog stays undisposed until its var_SelectedDay
            ' has been read below.
            my_frm_pub_SELECT_DAY.ShowDialog()

            If (my_frm_pub_SELECT_DAY.DialogResult <> Windows.Forms.DialogResult.OK) Then
                my_frm_pub_SELECT_DAY.Dispose()
                Exit Sub
            End If

            Using obj_frm_pub_WAIT As New frm_pub_WAIT
                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.PRODANI_ARTIKALI_MAL

                ' Updating the shared field here also changes the preselected day for a later call
                ' through StartOption_Ugo_DNEVNI_IZVJESTAJ.
                LastSelected_Day = my_frm_pub_SELECT_DAY.var_SelectedDay
                my_frm_pub_SELECT_DAY.Dispose()
                obj_frm_pub_WAIT.ArgumentObj = LastSelected_Day

                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim DT As DataTable = CType(obj_frm_pub_WAIT.ResObj, DataTable)

                    Using obj_frm_mal_DNEVNI_IZVJESTAJ_MAIN As New frm_mal_DNEVNI_IZVJESTAJ_MAIN
                        obj_frm_mal_DNEVNI_IZVJESTAJ_MAIN.SetData(LastSelected_Day, DT)
                        obj_frm_mal_DNEVNI_IZVJESTAJ_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Receipt upload for non-zero types: the PRIMKE_MAL action result goes as a DataTable to
    ''' frm_mal_PRIMKE_MAIN, and failures show m_bw_ErrMess.
    ''' </summary>
    Public Sub StartOption_Mal_UPLOAD_PRIMKE()
        Try

            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.PRIMKE_MAL
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim DT As DataTable = CType(obj_frm_pub_WAIT.ResObj, DataTable)
                    Using obj_frm_mal_PRIMKE_MAIN As New frm_mal_PRIMKE_MAIN
                        obj_frm_mal_PRIMKE_MAIN.SetData(DT)
                        obj_frm_mal_PRIMKE_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Order upload, reached only for non-zero types. The NARUDZBENICE_MAL result must be a
    ''' DataTable for frm_mal_NARUDZBENICE_MAIN; any other type raises an exception that the Catch
    ''' reports.
    ''' </summary>
    Public Sub StartOption_Mal_UPLOAD_NARUDZBENICE()
        Try

            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.NARUDZBENICE_MAL
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim DT As DataTable = CType(obj_frm_pub_WAIT.ResObj, DataTable)
                    Using obj_frm_mal_NARUDZBENICE_MAIN As New frm_mal_NARUDZBENICE_MAIN
                        obj_frm_mal_NARUDZBENICE_MAIN.SetData(DT)
                        obj_frm_mal_NARUDZBENICE_MAIN.ShowDialog()
                    End Using
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Blue POS test for non-zero types. It matches the Ugo variant except for
    ''' TEST_DATABASE_BLUE_POS_MAL1: the result string in ResObj decides success, and m_bw_ErrMess
    ''' is used only when DialogResult is not OK.
    ''' </summary>
    Public Sub StartOption_Mal_TEST_DATATABSE_BLUE_POS()
        Try
            If (MessageBox.Show("Testiranje veze sa Blue POS bazom podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            Using obj_frm_pub_WAIT As New frm_pub_WAIT

                obj_frm_pub_WAIT.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE_BLUE_POS_MAL1
                obj_frm_pub_WAIT.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If (obj_frm_pub_WAIT.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim msg As String = CStr(obj_frm_pub_WAIT.ResObj)

                    If (msg = "") Then
                        MessageBox.Show("Veza na Blue POS bazu podataka uspješna!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Veza na Blue POS bazu podataka nije uspješna!" & vbNewLine & msg, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show(obj_frm_pub_WAIT.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


End Class
