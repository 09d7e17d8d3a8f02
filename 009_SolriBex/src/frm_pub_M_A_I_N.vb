''' <summary>
''' Main window of a Windows Forms database utility, with most actions reached from menu handlers.
''' It puts two pages into PanelMain and switches between them, and between two toolbar layouts,
''' depending on whether the connect dialog returned OK. Nearly every handler follows one pattern:
''' open a modal dialog, pass it inputs through properties or SetData, read its DialogResult and
''' output fields, then report with a message box. Module-level state is shared across handlers:
''' var_Pub_DB_Settings for the active connection, Current_MAIN_object as the cached working tables
''' (replaced only by the refresh handler here), and MemFrm_GeneratorRacuna_EDIT as a reused
''' settings dialog. Child dialogs get Frm_Parent = Me, which gives them a reference to this form,
''' including the public logging methods that write to page_Main's output box.
''' </summary>
Public Class frm_pub_M_A_I_N
    ''' <summary>
    ''' Page shown while disconnected; the disconnect handler makes it visible and the connect
    ''' handler hides it.
    ''' </summary>
    Private page_Startup As uc_startup
    ''' <summary>
    ''' Page shown after a successful connect; its TextBox_Output is the target of InsertLogMessage,
    ''' LogMessage_Clear and the UUID/fiscalisation handlers.
    ''' </summary>
    Private page_Main As uc_main

    ''' <summary>
    ''' Start folder for every Excel import file dialog. After each confirmed pick it is set to the
    ''' chosen file's folder, so the next import of any kind opens there. It holds its value only
    ''' while this form instance is alive.
    ''' </summary>
    Dim Browse_InitDir As String = "C:\"


    '************* MAIN FORM CREATED *******************
    Public Sub New()
        ' Any exception during construction is shown in a message box instead of being thrown to
        ' the caller, so the form can still open with some fields left unset. Later handlers that
        ' touch a missing page would then fail inside their own Try blocks and show the exception
        ' there.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' The window title is a fixed prefix followed by the module-level version value.
            Me.Text = "Pritario POS utility V " & var_Pub_VERZIJA

            '************************************************************************
            '****************** CREATE panel ************************************
            '************************************************************************

            '****** STARTUP PANEL *******
            page_Startup = New uc_startup
            ' Both pages are created hidden and docked to fill the same panel, so they overlap
            ' exactly and Visible alone decides which one is seen; the disconnect call at the end
            ' of the constructor makes the first choice.
            page_Startup.Visible = False
            Me.PanelMain.Controls.Add(page_Startup)
            ' Dock is set after the control is added to PanelMain, so it fills that panel's client
            ' area.
            page_Startup.Dock = DockStyle.Fill

            '****** MAIN PANEL *******
            page_Main = New uc_main
            page_Main.Visible = False
            Me.PanelMain.Controls.Add(page_Main)
            page_Main.Dock = DockStyle.Fill

            '***** INIT toolbar view ****************
            ToolStripMenuItem_OSNOVNO_ODSPAJANJE_Click(Nothing, Nothing)

        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace. Some handlers further down
            ' show only ex.Message instead.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "************************** FORM ***************************"
    ''' <summary>
    ''' The user must confirm before the form closes. e.Cancel set to True stops the close. Closing
    ''' through the exit menu's End statement never reaches this handler.
    ''' </summary>
    Private Sub frm_M_A_I_N_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            'e.cancel set to true makes sure that the form will not close so you can do your overriden function here and the
            'rest of the function (shutdown your application and remove the form from memory) will be ignored
            'e.cancel set to false meants that the form will close after and you can remove all open forms from memory
            Dim ans = MessageBox.Show("Izlaz iz programa?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Any result other than Yes cancels the close, so the window only goes away on an
            ' explicit Yes.
            If ans <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "************************ toolbar view **********************"
    ''' <summary>
    ''' Disconnected layout: only the connect item is enabled, and only the OSNOVNO and IZLAZ menus
    ''' stay visible. Hiding the test data, input and action menus means none of the handlers that
    ''' use var_Pub_DB_Settings or Current_MAIN_object can be reached from the toolbar.
    ''' </summary>
    Public Sub SetToolbarView_DISCONNECTED()
        Try
            ToolStripMenuItem_Spajanje.Enabled = True
            ' Disconnect is disabled here, and the connected layout reverses this, so exactly one
            ' of connect and disconnect can be clicked at any time.
            ToolStripMenuItem_Odspajanje.Enabled = False
            ToolStripMenuItem_OsvjeziPodatke.Visible = False
            ToolStripMenuItem_OSNOVNO.Visible = True
            ToolStripMenuItem_TESTNI_PODACI.Visible = False
            ToolStripMenuItem_UNOS.Visible = False
            ToolStripMenuItem_AKCIJE.Visible = False
            ToolStripMenuItem_IZLAZ.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Connected layout: every menu becomes visible and connect is disabled, so a second connection
    ''' cannot be opened without going through disconnect, which resets the pages and the generator
    ''' edit form.
    ''' </summary>
    Public Sub SetToolbarView_CONNECTED()
        Try
            ' Mirror image of the disconnected layout; keep the two methods in step when menu
            ' items are added.
            ToolStripMenuItem_Spajanje.Enabled = False
            ToolStripMenuItem_Odspajanje.Enabled = True
            ToolStripMenuItem_OsvjeziPodatke.Visible = True
            ToolStripMenuItem_OSNOVNO.Visible = True
            ToolStripMenuItem_TESTNI_PODACI.Visible = True
            ToolStripMenuItem_UNOS.Visible = True
            ToolStripMenuItem_AKCIJE.Visible = True
            ToolStripMenuItem_IZLAZ.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one message plus a CRLF to the main page's output box. Callers in this file build
    ''' blocks that already end in vbCrLf, so each block is followed by an empty line. If page_Main
    ''' is Nothing, the NullReferenceException is caught and shown as an error box rather than
    ''' thrown.
    ''' </summary>
    Public Sub InsertLogMessage(ByVal inMessage As String)
        Try
            ' AppendText adds at the end of the existing text, so earlier messages stay until
            ' LogMessage_Clear or one of the handlers below clears the box.
            page_Main.TextBox_Output.AppendText(inMessage & vbCrLf)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the main page's output box, with the same error handling as InsertLogMessage.
    ''' </summary>
    Public Sub LogMessage_Clear()
        Try
            page_Main.TextBox_Output.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "******************************************** MAIN menu events **********************************************"

    ''' <summary>
    ''' Connect: opens the connection dialog modally, and only on OK switches the status bar,
    ''' toolbar and pages to the connected state. Cancel or any other result leaves everything as it
    ''' was. This handler does not load Current_MAIN_object; only the refresh handler does.
    ''' </summary>
    Private Sub ToolStripMenuItem_OSNOVNO_SPAJANJE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Spajanje.Click
        Try
            Dim frm_obj As New frm_pub_DB_CONNECT
            frm_obj.ShowDialog()
            ' The dialog's DialogResult is read after ShowDialog returns, so the form object stays
            ' usable even though it has closed.
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                '*** set bottom status ****
                lab_LOGIN_IS_LOGGED.Text = "Spojeno"
                lab_LOGIN_IS_LOGGED.ForeColor = System.Drawing.Color.LimeGreen
                Me.lbl_DB_static.Visible = True
                ' The label shows var_Pub_DB_Settings.CONNECTION_STRING as it stands after the
                ' dialog closes, which makes it the visible record of which settings the other
                ' handlers will use.
                lab_CONNECTION_STRING.Text = var_Pub_DB_Settings.CONNECTION_STRING

                ' The toolbar switches only after the status labels, so connect becomes disabled
                ' only once a connection has been confirmed.
                SetToolbarView_CONNECTED()

                ' Swapping Visible on the two stacked pages is the whole page switch; nothing is
                ' recreated.
                page_Startup.Visible = False
                page_Main.Visible = True

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Disconnect: resets the toolbar, status bar and pages to the disconnected look, and replaces
    ''' the reusable generator edit form. The constructor also calls this handler to set the initial
    ''' state.
    ''' </summary>
    Private Sub ToolStripMenuItem_OSNOVNO_ODSPAJANJE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Odspajanje.Click
        Try
            SetToolbarView_DISCONNECTED()

            '*** set bottom status ****
            lab_LOGIN_IS_LOGGED.Text = "Odspojeno"
            lab_LOGIN_IS_LOGGED.ForeColor = System.Drawing.Color.Red
            Me.lbl_DB_static.Visible = False
            ' Clearing the label, together with hiding lbl_DB_static, removes the connection
            ' string from view while disconnected.
            lab_CONNECTION_STRING.Text = ""

            page_Startup.Visible = True
            page_Main.Visible = False


            '******************* MEMORY Object *********************
            If MemFrm_GeneratorRacuna_EDIT IsNot Nothing Then
                MemFrm_GeneratorRacuna_EDIT.Dispose()
            End If
            ' This fresh instance is the one the invoice generator handler shows modally and
            ' reuses until the next disconnect.
            MemFrm_GeneratorRacuna_EDIT = New frm_TestPodaci_GENERATOR_RACUNA_EDIT
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Refresh: builds a new cls_db from the current settings and replaces Current_MAIN_object with
    ''' everything DBase_MAIN_Get_ALL_WORKING_TABLES returns. Handlers that change data call this
    ''' directly afterwards so the cached tables match the database. If the query throws, the
    ''' previous Current_MAIN_object is kept and the exception is shown.
    ''' </summary>
    Private Sub ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_OsvjeziPodatke.Click
        Try
            Dim db_worker As New cls_db(var_Pub_DB_Settings)
            '*** get ALL needed information from DB ****
            Current_MAIN_object = db_worker.DBase_MAIN_Get_ALL_WORKING_TABLES()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Exit menu: asks for confirmation, then stops the process with the End statement.
    ''' </summary>
    Private Sub ToolStripMenuItem_OSNOVNO_IZLAZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_IZLAZ.Click
        Try
            ' End stops execution at once without running FormClosing, Dispose or Finalize, so the
            ' user is asked only once and no form cleanup runs.
            If MessageBox.Show("Izlaz iz programa?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                End
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "********************* ALATI - menu events ******************************************"
    ''' <summary>
    ''' Opens the list editor modally; its result is not checked, and errors here show only
    ''' ex.Message.
    ''' </summary>
    Private Sub ToolStripMenuItem_ALATI_EDITIRANJE_LISTE_REMOTE_BLAGAJNI(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI.Click
        Try
            Dim frm_obj As New frm_Akcije_XML_KORISNICI_LIST
            frm_obj.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Batch database update: connect to a server without choosing a database, list all its
    ''' databases, let the user pick some, then check the version of each picked database and update
    ''' it. Each picked database gets its own settings object, so var_Pub_DB_Settings and the
    ''' current connection are not touched. An exception for one database ends the loop, so the
    ''' databases after it are skipped, and the catch shows the error.
    ''' </summary>
    Private Sub ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA.Click
        Try
            Dim frm_obj As New frm_pub_DB_CONNECT_WITHOUT_DATABASE
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The helper is built from the settings the dialog returned, not from
                ' var_Pub_DB_Settings, so this works while disconnected.
                Dim dbase_helper As New cls_db(frm_obj.New_DB_Settings)
                Dim ResultTable As System.Data.DataTable = dbase_helper.DBase_Get_ALL_DATABASES()

                Dim frm_obj_2 As New frm_Akcije_DATABASES_LISTA
                ' The list form gets both the table of databases and the server settings; its
                ' selection comes back in var_Database_Selected_DTable.
                frm_obj_2.SetData(ResultTable, frm_obj.New_DB_Settings)
                frm_obj_2.ShowDialog()
                If frm_obj_2.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Each selected row is handled in turn; the DbaseName column gives the
                    ' database name.
                    For Each element As DataRow In frm_obj_2.var_Database_Selected_DTable.Rows
                        Dim db_name As String = mod_convert_data_DB_To_APP_Get_TEXT(element("DbaseName"))
                        ' Host, user and password are copied from the server settings, and only
                        ' the database name changes per row.
                        Dim SQL_CheckDatabase As cls_settings_dbase = New cls_settings_dbase( _
                                                                       frm_obj.New_DB_Settings.DBase_HOST, _
                                                                       db_name, _
                                                                       frm_obj.New_DB_Settings.DBase_USER, _
                                                                       frm_obj.New_DB_Settings.DBase_PASSWORD _
                                                                       )

                        '********* GET SERVICE version *********
                        Dim db_worker As New cls_db(SQL_CheckDatabase)
                        ' The database reports its own version string, which is parsed into a
                        ' cls_service_version_info for the comparison.
                        Dim SERVICE_VERSION_STR As String = db_worker.DBase_Get_SYS_VERSION()
                        Dim SERVICE_VERSION_obj As New cls_service_version_info(SERVICE_VERSION_STR)

                        ' The reference version is a fixed literal string, not var_Pub_VERZIJA, so
                        ' it does not change when the program version changes.
                        Dim CURRENT_VERSION_obj As New cls_service_version_info("14.0.0.")
                        ' The fixed reference is passed first and the database's version second.
                        ' An update runs only for NEW_LOWER_THEN_OLD. NEW_BIGGER_THEN_OLD and
                        ' NEW_EQUAL_OLD show a refusal message for that database and move on, and
                        ' any other enum value does nothing for that row.
                        Select Case mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(CURRENT_VERSION_obj, SERVICE_VERSION_obj)
                            Case Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD
                                MessageBox.Show("Opcija ažuriranja baze podataka  nije dozvoljena jer je detektirano da baza podataka pripada staroj verziji Blue POS-a!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case Enum_Program_Version_Compare.NEW_EQUAL_OLD
                                MessageBox.Show("Opcija ažuriranja baze podataka  nije dozvoljena jer je detektirano da baza podataka pripada staroj verziji Blue POS-a!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
                                ' An empty string from the update routine counts as success. Any
                                ' other text is shown as that database's error, and the loop
                                ' continues with the next database.
                                Dim ResStr As String = mod_database_UPDATE_BAZE_PODATAKA(SQL_CheckDatabase)
                                If ResStr <> "" Then
                                    MessageBox.Show(ResStr, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                        End Select

                    Next

                    ' Shown whenever the selection dialog returned OK, after the loop ends
                    ' normally, whether or not individual databases were refused or reported
                    ' errors along the way.
                    MessageBox.Show("Akcija ažuriranja odabranih baza podataka uspješno završena.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "********************************* AKCIJE *******************************************************"
    ''' <summary>
    ''' Delete all articles, raw materials, norms and groups: after a Yes, builds one
    ''' multi-statement script and runs it through the wait form in SQL_SCRIPT mode. This handler
    ''' does not call refresh, so Current_MAIN_object keeps the deleted rows until the refresh menu
    ''' item is used.
    ''' </summary>
    Private Sub ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA.Click
        Try
            If MessageBox.Show("Pokretanje akcije brisanja svih artikala, sirovina, normativa i grupa?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then


                ' Each DELETE goes on its own line in one string, and the statements run in the
                ' order they are added. If foreign keys link these tables, putting a parent table
                ' before its child table would make that DELETE fail while rows still refer to it.
                Dim SqlScriptFinal As String = ""

                SqlScriptFinal &= "DELETE FROM GRUPE_TOUCH_SCREEN_ARTIKLI" & vbCrLf
                SqlScriptFinal &= "DELETE FROM GRUPE_TOUCH_SCREEN" & vbCrLf
                SqlScriptFinal &= "DELETE FROM NORMATIVI" & vbCrLf

                SqlScriptFinal &= "DELETE FROM NARUDZBE_NAPOMENE_ARTIKLI" & vbCrLf
                SqlScriptFinal &= "DELETE FROM ARTIKLI" & vbCrLf

                SqlScriptFinal &= "DELETE FROM SIROVINE_EXTERANAL" & vbCrLf
                SqlScriptFinal &= "DELETE FROM SIROVINE" & vbCrLf

                SqlScriptFinal &= "DELETE FROM GRUPE_ARTIKALA" & vbCrLf
                SqlScriptFinal &= "DELETE FROM GRUPE_SIROVINA" & vbCrLf


                '********************************************************************************
                Dim frm_obj As New frm_pub_WAIT
                ' The wait form picks its job from var_Enum_DB_WAIT and takes the script as
                ' ArgumentObj_1.
                frm_obj.var_Enum_DB_WAIT = Enum_DB_WAIT.SQL_SCRIPT
                frm_obj.ArgumentObj_1 = SqlScriptFinal
                frm_obj.ShowDialog()
                ' Only OK counts as success; any other result shows the wait form's m_bw_ErrMess
                ' text after a fixed prefix.
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    MessageBox.Show("Akcija brisanja artikala, sirovina, normativa i grupa uspješno završena.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Postupak izvršavanje SQL skripte završen sa greškom." & vbCrLf & frm_obj.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                '********************************************************************************
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '*******************************************************************
    '**** BRISANJE ODABRANIH TABLICA ******************************************
    Private Sub ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT.Click
        ' Delete selected tables: the ask dialog's 13 checkboxes are copied into a
        ' cls_temp_delete_tables_info. The RESERVATION checkbox goes to Is_delete_RESERVATION1 and
        ' NARUDZBE goes to Is_delete_NARUDZBA. The filled object is then handed to the wait form.
        Try
            Dim frm_obj As New frm_Akcije_BRISANJE_TABLICA_ASK
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim InfoObj As New cls_temp_delete_tables_info
                InfoObj.Is_delete_ACTIVITY_LOG = frm_obj.chk_delete_ACTIVITY_LOG.Checked
                InfoObj.Is_delete_DNEVNI_POLOG = frm_obj.chk_delete_DNEVNI_POLOG.Checked
                InfoObj.Is_delete_INVENTURA = frm_obj.chk_delete_INVENTURA.Checked
                InfoObj.Is_delete_IZDATNICE = frm_obj.chk_delete_IZDATNICE.Checked
                InfoObj.Is_delete_OTPISI = frm_obj.chk_delete_OTPISI.Checked
                InfoObj.Is_delete_PRIMKE = frm_obj.chk_delete_PRIMKE.Checked

                InfoObj.Is_delete_RACUNI = frm_obj.chk_delete_RACUNI.Checked
                InfoObj.Is_delete_RESERVATION1 = frm_obj.chk_delete_RESERVATION.Checked
                InfoObj.Is_delete_PONUDE = frm_obj.chk_delete_PONUDE.Checked
                InfoObj.Is_delete_KONZUMACIJE = frm_obj.chk_delete_KONZUMACIJE.Checked
                InfoObj.Is_delete_NARUDZBA = frm_obj.chk_delete_NARUDZBE.Checked

                InfoObj.Is_delete_START_LOG = frm_obj.chk_delete_START_LOG.Checked
                InfoObj.Is_delete_OTVORENI_RACUNI = frm_obj.chk_delete_OTVORENI_RACUNI.Checked

                ' If none of the 13 flags is set, the handler returns without any message. A new
                ' flag added to cls_temp_delete_tables_info must also be added to this condition,
                ' or a selection of only that flag would be dropped here.
                If InfoObj.Is_delete_ACTIVITY_LOG = False And InfoObj.Is_delete_DNEVNI_POLOG = False And InfoObj.Is_delete_INVENTURA = False And InfoObj.Is_delete_IZDATNICE = False And InfoObj.Is_delete_OTPISI = False And InfoObj.Is_delete_PRIMKE = False And InfoObj.Is_delete_RACUNI = False _
                    And InfoObj.Is_delete_RESERVATION1 = False And InfoObj.Is_delete_PONUDE = False And InfoObj.Is_delete_KONZUMACIJE = False And InfoObj.Is_delete_NARUDZBA = False _
                    And InfoObj.Is_delete_START_LOG = False And InfoObj.Is_delete_OTVORENI_RACUNI = False Then
                    Return
                End If

                ' Runs the wait form in BRISANJE_ODABRANIH_TABLICA mode with the flags object as
                ' its argument.
                Dim frm_obj_wait As New frm_pub_WAIT
                frm_obj_wait.var_Enum_DB_WAIT = Enum_DB_WAIT.BRISANJE_ODABRANIH_TABLICA
                frm_obj_wait.ArgumentObj_1 = InfoObj
                frm_obj_wait.ShowDialog()
                ' Unlike the other wait-form calls in this file, success here is judged by an
                ' empty m_bw_ErrMess, not by DialogResult.
                If frm_obj_wait.m_bw_ErrMess = "" Then
                    MessageBox.Show("Postupak brisanja tablica uspješno završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Postupak brisanja tablica završen sa greškom." & vbCrLf & frm_obj_wait.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    '*******************************************************************
    '**** BRISANJE SVIH TABLICA ************************************
    Private Sub ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL.Click
        ' Delete all tables: confirmed with OK/Cancel, then run by the wait form in
        ' BRISANJE_SVIH_TABLICA mode with no argument.
        Try
            If MessageBox.Show("Brisanje svih tablica baze podataka?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Dim frm_obj As New frm_pub_WAIT
                frm_obj.var_Enum_DB_WAIT = Enum_DB_WAIT.BRISANJE_SVIH_TABLICA
                frm_obj.ShowDialog()

                ' OK gives the success message and Abort gives the error text. Any other result
                ' shows nothing.
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    MessageBox.Show("Postupak postupka brisanja svih tablica iz baze podataka uspješno završen!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf frm_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                    MessageBox.Show("Greška u postupku brisanja svih tablica iz baze podataka!" & vbCrLf & frm_obj.m_bw_ErrMess, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Refresh runs after every outcome of the wait form, so the cached working tables
                ' are reloaded even after a failure or partial deletion.
                ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    '*******************************************************************
    'POCETAK BROJ RACUNA
    Private Sub ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA.Click
        ' Sets the starting invoice number: the dialog's SelBroj is written through a new cls_db
        ' on the current settings. The success message is shown as soon as the insert call returns
        ' without throwing.
        Try
            Dim frm_obj As New frm_akcije_pocetni_broj_racuna
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim db_worker As New cls_db(var_Pub_DB_Settings)
                db_worker.DBase_MAIN_Insert_POCETNI_BROJ_RACUNA(frm_obj.SelBroj)
                MessageBox.Show("Početni broj računa je uspješno postavljen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    '*******************************************************************
    'POCETNA PRIMKA skladista iz druge baze podataka
    Private Sub ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE.Click
        ' Copies warehouse stock from a second database into the main database as an opening
        ' receipt. First the stock is computed in the second database through a progress form.
        ' Next the main database's raw materials list is loaded. Then both go to a
        ' cls_temp_stanje_skladista_to_document, which an editing form receives together with both
        ' settings objects.
        Try
            '*** confirm second DB connection ***
            Dim frm_obj_conf As New frm_pub_DB_CONNECT_SECOND
            frm_obj_conf.ShowDialog()

            ' Repaints the main window and handles pending messages after the connect dialog
            ' closes, so the area it covered is redrawn before the long stock calculation starts.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If frm_obj_conf.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim Curent_SKDETALJNO As cls_sklad_stanje_detaljno = Nothing
                Dim Current_skladiste_main As cls_sklad_stanje_detaljno = Nothing

                ' The stock query uses the second database's settings only; var_Pub_DB_Settings is
                ' used further down for the main database.
                Dim db_SECOND_worker As New cls_db(frm_obj_conf.Second_DB_Settings)

                ' A fixed, very wide start and end are passed as arguments 1 and 2, so the stock
                ' covers every document in the second database rather than a period the user
                ' picks.
                Dim Date_Start As Date = New Date(2000, 1, 1, 0, 0, 0)
                Dim Date_End As Date = New Date(2104, 12, 31, 23, 59, 0)

                ' The progress form runs the STANJE_SKLADISTA job against DBobj and returns its
                ' result in ResObj.
                Dim frm_obj As New frm_pub_WAIT_PROGRESS(Enum_DB_Wait_With_Progress.STANJE_SKLADISTA, "STANJE SKLADIŠTA")
                frm_obj.ArgumentObj_1 = Date_Start
                frm_obj.ArgumentObj_2 = Date_End
                frm_obj.DBobj = db_SECOND_worker
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    Current_skladiste_main = frm_obj.ResObj
                ElseIf frm_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                    ' On Abort the error is shown and Current_skladiste_main stays Nothing, which
                    ' ends the handler at the check further down.
                    MessageBox.Show(frm_obj.Var_ErrorDescription, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                '***** GET MAIN DB  tables to work ONNNN *********
                Dim mainDBobj As New cls_db(var_Pub_DB_Settings)
                ' The main database's raw materials are read before the Nothing check, so this
                ' query runs even when the stock step failed or was cancelled.
                Dim sirovine_main As DataTable = mainDBobj.DBase_Get_SIROVINE_LISTA()

                ' Stops silently when the progress form returned neither OK nor a result.
                If Current_skladiste_main Is Nothing Then
                    Return
                End If

                ' An empty stock list stops the action with an error, because there would be
                ' nothing to put on the receipt.
                If Current_skladiste_main.ResultListDView_STANJE_SKLADISTA.Count = 0 Then
                    MessageBox.Show("Akcija je zaustavljena. Ne postoji ni jedna sirovina u listi stanja skladišta.", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' The transfer document combines the second database's stock with the main
                ' database's raw materials list; the edit form needs both settings objects to work
                ' on the two databases.
                Dim tmp_stanje_skladista_DOCUMENT As New cls_temp_stanje_skladista_to_document(Current_skladiste_main, sirovine_main)
                Dim frm_obj_2 As New frm_Akcije_SKLADISTE_EXTERNAL_DBASE(frm_obj_conf.Second_DB_Settings, var_Pub_DB_Settings)
                frm_obj_2.SetData(tmp_stanje_skladista_DOCUMENT)

                frm_obj_2.ShowDialog()

                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' Only OK reports success; the main cache is not refreshed here.
                If frm_obj_2.DialogResult = Windows.Forms.DialogResult.OK Then
                    MessageBox.Show("Prijenos stanja skladišta kao početne primke uspješno završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '*******************************************************************
    '**** SQL test scripta ****************************************************
    Private Sub ToolStripMenuItem_AKCIJE_SQL_PROCEDURE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_SQL_PROCEDURE.Click
        ' Opens the SQL scripts form modally; its result is not checked.
        Try
            Dim frm_obj As New frm_Akcije_SQL_SKRIPTE
            frm_obj.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '*******************************************************************
    '**** AŽURIRANJE BAZE PODATAKA ****************************************************
    Private Sub ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA.Click
        ' Update of the connected database: the same version check as the batch update, but on
        ' var_Pub_DB_Settings, with an extra confirmation dialog that shows the program and
        ' database versions.
        Try
            Dim db_worker As New cls_db(var_Pub_DB_Settings)

            '********* GET SERVICE version *********
            Dim SERVICE_VERSION_STR As String = db_worker.DBase_Get_SYS_VERSION()
            Dim SERVICE_VERSION_obj As New cls_service_version_info(SERVICE_VERSION_STR)


            ' The same fixed literal reference as in the batch update; var_Pub_VERZIJA is used
            ' only for display in the info dialog.
            Dim CURRENT_VERSION_obj As New cls_service_version_info("14.0.0.")
            Select Case mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(CURRENT_VERSION_obj, SERVICE_VERSION_obj)
                Case Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD
                    MessageBox.Show("Opcija ažuriranja baze podataka nije dozvoljena jer je detektirano da baza podataka pripada staroj verziji Blue POS-a!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Enum_Program_Version_Compare.NEW_EQUAL_OLD
                    MessageBox.Show("Opcija ažuriranja baze podataka nije dozvoljena jer je detektirano da baza podataka pripada staroj verziji Blue POS-a!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Case Else covers NEW_LOWER_THEN_OLD and any other value the comparison might
                ' return. In the batch handler, by contrast, only NEW_LOWER_THEN_OLD triggers an
                ' update.
                Case Else
                    Dim frm_obj As New frm_Akcije_AZURIRANJE_BAZE_INFO
                    frm_obj.SetData(var_Pub_VERZIJA, SERVICE_VERSION_STR)
                    frm_obj.ShowDialog()
                    If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' Same contract as in the batch update: an empty string means success,
                        ' anything else is the error text to show.
                        Dim ResStr As String = mod_database_UPDATE_BAZE_PODATAKA(var_Pub_DB_Settings)
                        If ResStr <> "" Then
                            MessageBox.Show(ResStr, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            MessageBox.Show("Akcija ažuriranja baze je uspješno završena.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Invoice test: the wait form in SVI_RACUNI mode loads all invoices and returns them as a
    ''' DataTable in ResObj. The test form then checks them and reports Error_Counter_TOTAL. OK or
    ''' Abort, each combined with a zero or non-zero error count, picks one of four messages.
    ''' </summary>
    Private Sub ToolStripMenuItem_AKCIJE_TEST_RACUNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AKCIJE_TEST_RACUNA.Click
        Try
            Dim frmObj As New frm_pub_WAIT
            frmObj.var_Enum_DB_WAIT = Enum_DB_WAIT.SVI_RACUNI
            frmObj.ShowDialog()
            If frmObj.DialogResult = Windows.Forms.DialogResult.OK Then
                ' ResObj is read only after an OK result; any other result from the wait form
                ' returns at the Else below without a message.
                Dim ArgFinal As DataTable = frmObj.ResObj
                '**********************************************
                Dim frm_obj As New frm_Akcije_TEST_RACUNA
                frm_obj.SetData(ArgFinal)
                ' Frm_Parent gives the test form a reference to this window, for example to reach
                ' InsertLogMessage.
                frm_obj.Frm_Parent = Me
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' A zero count means no faulty invoices were found among those tested. On
                    ' Abort this covers only the invoices checked before the user stopped the
                    ' test.
                    If frm_obj.Error_Counter_TOTAL = 0 Then
                        MessageBox.Show("Test svih računa uspješno završen. Svi računi su ispravni.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Test svih računa uspješno završen. Svi računi nisu ispravni.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                ElseIf frm_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                    If frm_obj.Error_Counter_TOTAL = 0 Then
                        MessageBox.Show("Test svih računa je prekinut od strane korisnika. Svi računi su ispravni.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Test svih računa je prekinut od strane korisnika. Svi računi nisu ispravni.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                Return
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "******************************************* TESTNI PODACI ************************************************************"
    ''' <summary>
    ''' Standard test database creation: the form does the work itself. OK chooses the message by
    ''' ErrorNr, and Abort gets its own message.
    ''' </summary>
    Private Sub ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA.Click
        Try
            Dim frm_obj As New frm_TestPodaci_BAZA_STANDARD
            frm_obj.Frm_Parent = Me
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then

                If frm_obj.ErrorNr = 0 Then
                    MessageBox.Show("Postupak kreiranja testne baze podataka uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Postupak kreiranja testne baze podataka završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Refresh follows both OK and Abort, because an aborted run can already have
                ' written rows. Any other result skips both the message and the refresh.
                ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)

            ElseIf frm_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                MessageBox.Show("Postupak kreiranja testne baze podataka je prekinut.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the standard test database handler, using the extended creation form.
    ''' </summary>
    Private Sub ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA.Click
        Try
            Dim frm_obj As New frm_TestPodaci_BAZA_PROSIRENA
            frm_obj.Frm_Parent = Me
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then

                If frm_obj.ErrorNr = 0 Then
                    MessageBox.Show("Postupak kreiranja testne baze podataka uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Postupak kreiranja testne baze podataka završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Refresh after OK and after Abort, for the same reason as in the standard
                ' variant.
                ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)

            ElseIf frm_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                MessageBox.Show("Postupak kreiranja testne baze podataka je prekinut.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Test warehouse generation: each outcome is written as a timestamped block to the main page's
    ''' output box and then shown in a message box. Success, errors (with the ErrorNr count) and
    ''' Abort each get their own block. No refresh follows this action.
    ''' </summary>
    Private Sub ToolStripMenuItem_TEST_SKLADISTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TEST_SKLADISTE.Click
        Try
            Dim frm_obj As New frm_TestPodaci_SKLADISTE
            frm_obj.Frm_Parent = Me
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                If frm_obj.ErrorNr = 0 Then
                    Dim TmessageOK As String = ""
                    TmessageOK &= "**********************************************************" & vbCrLf
                    ' Now is formatted as day.month.year and 24-hour time with seconds, the same
                    ' timestamp format the other log blocks in this file use.
                    TmessageOK &= "***********    GENERIRANJE SKLADIŠTA USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK)
                    ' Refresh plus DoEvents lets the output box repaint with the new block before
                    ' the modal message box blocks this window.
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()
                    MessageBox.Show("Postupak generiranja testnog skladišta uspješno završeno.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    Dim TmessageErr As String = ""
                    TmessageErr &= "**********************************************************" & vbCrLf
                    TmessageErr &= "***********    GENERIRANJE SKLADIŠTA NIJE USPJEŠNO ZAVRŠENO " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageErr &= "***********    Broj grešaka " & frm_obj.ErrorNr & vbCrLf
                    TmessageErr &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageErr)
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()
                    MessageBox.Show("Postupak generiranja testnog skladišta završeno je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf frm_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                ' On Abort only the cancel block is logged; any other non-OK result logs and shows
                ' nothing.
                Dim TmessageErr As String = ""
                TmessageErr &= "**********************************************************" & vbCrLf
                TmessageErr &= "---- Postupak generiranja testnog skladišta je prekinut od strane korisnika - " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                TmessageErr &= "**********************************************************" & vbCrLf
                Me.InsertLogMessage(TmessageErr)
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                MessageBox.Show("Postupak generiranja testnog skladišta je prekinut od strane korisnika.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Test invoice generation: requires at least one article and one payment method in
    ''' Current_MAIN_object. That object is filled by the refresh handler, so if it is Nothing,
    ''' reading its tables throws and the catch shows the exception.
    ''' </summary>
    Private Sub ToolStripMenuItem_TEST_RACUNI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TEST_RACUNI.Click
        Try

            ' An empty articles table stops generation before the settings dialog opens.
            If Current_MAIN_object.DataTable_Artikli.Rows.Count = 0 Then
                MessageBox.Show("Generiraje računa je zaustavljeno! U sustavu nije detektiran ni jedan artikal!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The payment methods table is checked separately, so each missing kind of data gets
            ' its own message.
            If Current_MAIN_object.DataTable_Placanje.Rows.Count = 0 Then
                MessageBox.Show("Generiraje računa je zaustavljeno! U sustavu nije detektiran ni jedan način plaćanja!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The same edit form instance is shown every time rather than a new one. A form closed
            ' after ShowDialog is hidden, not disposed, so it can be shown again and keeps the
            ' user's earlier entries until disconnect replaces it.
            MemFrm_GeneratorRacuna_EDIT.ShowDialog()

            If MemFrm_GeneratorRacuna_EDIT.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The settings object comes from the reused edit form and is handed to the
                ' progress form, which does the actual generation.
                Dim CurrentGenerRacSettings_Obj As cls_temp_generator_racuna_settings = MemFrm_GeneratorRacuna_EDIT.CurrentGenerRacSettings_Obj
                '********************************************************
                '*** start ACTION - with WAIT PROGRESS **********
                Dim frm_obj_a As New frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
                frm_obj_a.Frm_Parent = Me
                frm_obj_a.SetData(CurrentGenerRacSettings_Obj)
                frm_obj_a.ShowDialog()
                ' Only OK is reported; any other progress result ends the handler quietly.
                If frm_obj_a.DialogResult = Windows.Forms.DialogResult.OK Then
                    MessageBox.Show("Postupak generiraja računa uspješno završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "********************************************* UNOS ******************************************************************"
    ''' <summary>
    ''' Articles import from Excel: pick an .xls file, read it into a DataSet, wrap it in
    ''' cls_excel_advanced, and let the import form write it with Frm_Parent set to this window. On
    ''' OK, ErrorNr and IsCanceled together choose one of four messages, and the cache is then
    ''' refreshed.
    ''' </summary>
    Private Sub ToolStripMenuItem_UNOS_EXCEL_ARTIKLI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL.Click
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "ARTIKLI XLS File(*.xls)|*.xls"
            ofd.InitialDirectory = Browse_InitDir
            ofd.FilterIndex = 1
            ' RestoreDirectory makes the dialog put the process's current directory back after it
            ' closes, so relative paths elsewhere are not changed by browsing.
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Repaints the window after the file dialog closes, before the workbook is read.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' The chosen file's folder is stored as soon as the pick is confirmed, so the next
                ' import opens there even if reading this file throws.
                Browse_InitDir = GetFileDirectoryFromFullPath(ofd.FileName)
                '***************************************************************************************************
                '*** ACTION *************************************************************
                Dim datas_simetri As System.Data.DataSet = ImportExcell_ARTIKLI_ToDataSet(ofd.FileName)
                Dim temp_excel_obj_data As New cls_excel_advanced(datas_simetri)
                Dim frm_obj As New frm_Unos_EXCEL_ARTIKLI
                frm_obj.Frm_Parent = Me
                frm_obj.SetData(temp_excel_obj_data)
                frm_obj.ShowDialog()
                ' The message and refresh run only on OK; if the import form closes with Cancel or
                ' Abort, no refresh happens here even if rows were written.
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frm_obj.ErrorNr = 0 Then
                        ' IsCanceled is checked inside both ErrorNr branches, so a user stop is
                        ' reported whether or not errors had already occurred.
                        If frm_obj.IsCanceled = True Then
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a je prekinut.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If frm_obj.IsCanceled = True Then
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a prekinut i sadrži greške.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                    ' The refresh reloads the working tables so later actions, such as invoice
                    ' generation, see the imported rows.
                    ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Raw materials import: same flow as the articles import, with the SIROVINE importer and
    ''' cls_excel_sirovine, but without the repaint step before reading the file.
    ''' </summary>
    Private Sub ToolStripMenuItem_UNOS_EXCEL_SIROVINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL.Click
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "SIROVINE XLS File(*.xls)|*.xls"
            ofd.InitialDirectory = Browse_InitDir
            ofd.FilterIndex = 1
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Browse_InitDir = GetFileDirectoryFromFullPath(ofd.FileName)

                '***************************************************************************************************
                '*** ACTION *************************************************************
                Dim datas_simetri As System.Data.DataSet = ImportExcell_SIROVINE_ToDataSet(ofd.FileName)
                Dim temp_excel_obj_data As New cls_excel_sirovine(datas_simetri)
                Dim frm_obj As New frm_Unos_EXCEL_SIROVINE
                frm_obj.Frm_Parent = Me
                frm_obj.SetData(temp_excel_obj_data)
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frm_obj.ErrorNr = 0 Then
                        If frm_obj.IsCanceled = True Then
                            MessageBox.Show("Postupak dodavanja sirovina iz Excel-a je prekinut.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Postupak dodavanja sirovina iz Excel-a uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If frm_obj.IsCanceled = True Then
                            MessageBox.Show("Postupak dodavanja sirovina iz Excel-a je prekinut sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Postupak dodavanja sirovina iz Excel-a završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                    ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '****************************************************************
    Private Sub ToolStripMenuItem_UNOS_EXCEL_NORMATIVI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL.Click
        ' Norms import: same flow as the articles import, using ImportExcell_NORMATIVI_ToDataSet
        ' and cls_excel_sirovine_normativi. Its file filter label and result messages are the same
        ' strings as in the articles import.
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "ARTIKLI XLS File(*.xls)|*.xls"
            ofd.InitialDirectory = Browse_InitDir
            ofd.FilterIndex = 1
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                Browse_InitDir = GetFileDirectoryFromFullPath(ofd.FileName)
                '***************************************************************************************************
                '*** ACTION *************************************************************
                Dim datas_simetri As System.Data.DataSet = ImportExcell_NORMATIVI_ToDataSet(ofd.FileName)
                Dim temp_excel_obj_data As New cls_excel_sirovine_normativi(datas_simetri)
                Dim frm_obj As New frm_Unos_EXCEL_NORMATIVI
                frm_obj.Frm_Parent = Me
                frm_obj.SetData(temp_excel_obj_data)
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frm_obj.ErrorNr = 0 Then
                        If frm_obj.IsCanceled = True Then
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a je prekinut.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If frm_obj.IsCanceled = True Then
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a prekinut i sadrži greške.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Postupak dodavanja artikala iz Excel-a završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                    ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Waiters import: same file handling and wrapping as above with cls_excel_konobari. The form's
    ''' result is judged by ErrorNr alone, because there is no IsCanceled branch.
    ''' </summary>
    Private Sub ToolStripMenuItem_UNOS_EXCEL_KONOBARI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL.Click
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "KONOBARI XLS File(*.xls)|*.xls"
            ofd.InitialDirectory = Browse_InitDir
            ofd.FilterIndex = 1
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Browse_InitDir = GetFileDirectoryFromFullPath(ofd.FileName)

                '***************************************************************************************************
                '*** ACTION *************************************************************
                Dim datas_simetri As System.Data.DataSet = ImportExcell_KONOBARI_ToDataSet(ofd.FileName)
                Dim temp_excel_obj_data As New cls_excel_konobari(datas_simetri)
                Dim frm_obj As New frm_Unos_EXCEL_KONOBARI
                frm_obj.Frm_Parent = Me
                frm_obj.SetData(temp_excel_obj_data)
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frm_obj.ErrorNr = 0 Then
                        MessageBox.Show("Postupak dodavanja konobara iz Excel-a uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Postupak dodavanja konobara iz Excel-a završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    '*******************************************************************************************
    Private Sub ToolStripMenuItem_UNOS_EXCEL_DOBAVLJACI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL.Click
        ' Suppliers import: same flow as the waiters import, using the DOBAVLJACI importer and
        ' cls_excel_dobavljaci.
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "DOBAVLJACI XLS File(*.xls)|*.xls"
            ofd.InitialDirectory = Browse_InitDir
            ofd.FilterIndex = 1
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Browse_InitDir = GetFileDirectoryFromFullPath(ofd.FileName)

                '***************************************************************************************************
                '*** ACTION *************************************************************
                Dim datas_simetri As System.Data.DataSet = ImportExcell_DOBAVLJACI_ToDataSet(ofd.FileName)
                Dim temp_excel_obj_data As New cls_excel_dobavljaci(datas_simetri)
                Dim frm_obj As New frm_Unos_EXCEL_DOBAVLJACI
                frm_obj.Frm_Parent = Me
                frm_obj.SetData(temp_excel_obj_data)
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frm_obj.ErrorNr = 0 Then
                        MessageBox.Show("Postupak dodavanja dobavljača iz Excel-a uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Postupak dodavanja dobavljača iz Excel-a završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ToolStripMenuItem_UNOS_EXCEL_TVRTKE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL.Click
        Try
            ' Here the repaint happens before the file dialog opens rather than after it closes.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            Dim ofd As New OpenFileDialog
            ofd.Filter = "TVRTKE XLS File(*.xls)|*.xls"
            ofd.InitialDirectory = Browse_InitDir
            ofd.FilterIndex = 1
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Browse_InitDir = GetFileDirectoryFromFullPath(ofd.FileName)
                '***************************************************************************************************
                '*** ACTION *************************************************************
                Dim datas_simetri As System.Data.DataSet = ImportExcell_TVRTKE_ToDataSet(ofd.FileName)
                ' Companies data is wrapped in cls_excel_tvrtke and handled like the waiters
                ' import, with ErrorNr alone deciding the message.
                Dim temp_excel_obj_data As New cls_excel_tvrtke(datas_simetri)
                Dim frm_obj As New frm_Unos_EXCEL_TVRTKE
                frm_obj.Frm_Parent = Me
                frm_obj.SetData(temp_excel_obj_data)
                frm_obj.ShowDialog()
                If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frm_obj.ErrorNr = 0 Then
                        MessageBox.Show("Postupak dodavanja tvrtki iz Excel-a uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Postupak dodavanja tvrtki iz Excel-a završen je sa prisutnim greškama.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ToolStripMenuItem_UNOS_EXCEL_STOLOVI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL.Click
        Try
            ' Tables entry has no file dialog; the form gathers its own input and reports ErrorNr.
            Dim frm_obj As New frm_Unos_EXCEL_STOLOVI
            frm_obj.Frm_Parent = Me
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                If frm_obj.ErrorNr = 0 Then
                    MessageBox.Show("Postupak dodavanja stolova uspješno je završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' This handler alone uses an error icon and title for a non-zero ErrorNr; the
                    ' other imports report errors as information.
                    MessageBox.Show("Postupak dodavanja stolova završen je sa greškama.", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ToolStripMenuItem_OSNOVNO_OSVJEZI_PODATKE_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' UUID check for all invoices: after a Yes, clears the output box, logs a start banner, and
    ''' runs the debug progress form with Argument1 = 1 and WorkIndex = 1. The four handlers at the
    ''' end of this file differ only in this pair and their banner texts: UUID check (1,1),
    ''' fiscalisation type check (1,2), fiscalisation type change (2,2), UUID change (2,1).
    ''' </summary>
    Private Sub ProvjeraGUIDDPodatakaZaRačuneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem.Click
        Try
            If MessageBox.Show("Provjera UUID podataka za sve račune?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Writes to the text box directly instead of calling LogMessage_Clear, so an
                ' exception here goes to this handler's own catch.
                page_Main.TextBox_Output.Clear()

                Dim TmessageOK As String = ""
                TmessageOK &= "**********************************************************" & vbCrLf
                TmessageOK &= "***********    POČETAK PROVJERE UUID PODATAKA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                TmessageOK &= "**********************************************************" & vbCrLf
                Me.InsertLogMessage(TmessageOK)

                ' The progress form gets this window as Frm_Parent, which gives it access to
                ' InsertLogMessage while the work runs.
                Dim frm_obj As New Frm_Wait_With_Progress_DebugMessage
                frm_obj.Frm_Parent = Me
                frm_obj.Argument1 = 1
                frm_obj.WorkIndex = 1
                frm_obj.ShowDialog()

                ' ErrorNr is read however the progress form closed, because its DialogResult is
                ' not checked.
                If frm_obj.ErrorNr = 0 Then
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA UUID PODATAKA USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA UUID PODATAKA NIJE USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    ' The error count is joined into the text through the & operator, so a count
                    ' of 3 gives a line ending in "Broj grešaka 3".
                    TmessageOK_2 &= "***********    Broj grešaka " & frm_obj.ErrorNr & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem.Click
        Try
            ' Fiscalisation type check: the same flow as the UUID check, with WorkIndex = 2 and
            ' Argument1 = 1.
            If MessageBox.Show("Provjera tipa fiskalizacije za sve račune?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                page_Main.TextBox_Output.Clear()

                Dim TmessageOK As String = ""
                TmessageOK &= "**********************************************************" & vbCrLf
                TmessageOK &= "***********    POČETAK PROVJERE TIPA FISKALIZACIJE " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                TmessageOK &= "**********************************************************" & vbCrLf
                Me.InsertLogMessage(TmessageOK)

                Dim frm_obj As New Frm_Wait_With_Progress_DebugMessage
                frm_obj.Frm_Parent = Me
                frm_obj.Argument1 = 1
                ' WorkIndex selects the job and Argument1 is passed alongside it; this pair (1,2)
                ' is used only by this handler.
                frm_obj.WorkIndex = 2
                frm_obj.ShowDialog()

                If frm_obj.ErrorNr = 0 Then
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA TIPA FISKALIZACIJE USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA TIPA FISKALIZACIJE NIJE USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "***********    Broj grešaka " & frm_obj.ErrorNr & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem.Click
        Try
            ' Fiscalisation type change: same flow with Argument1 = 2 and WorkIndex = 2. The start
            ' and end banners reuse the check handler's wording, so only Argument1 separates the
            ' two runs.
            If MessageBox.Show("Izmjena tipa fiskalizacije za sve račune?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                page_Main.TextBox_Output.Clear()

                Dim TmessageOK As String = ""
                TmessageOK &= "**********************************************************" & vbCrLf
                TmessageOK &= "***********    POČETAK PROVJERE TIPA FISKALIZACIJE " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                TmessageOK &= "**********************************************************" & vbCrLf
                Me.InsertLogMessage(TmessageOK)

                Dim frm_obj As New Frm_Wait_With_Progress_DebugMessage
                frm_obj.Frm_Parent = Me
                ' Argument1 = 2 is the only input that differs from the fiscalisation check
                ' handler above.
                frm_obj.Argument1 = 2
                frm_obj.WorkIndex = 2
                frm_obj.ShowDialog()

                If frm_obj.ErrorNr = 0 Then
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA TIPA FISKALIZACIJE USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA TIPA FISKALIZACIJE NIJE USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "***********    Broj grešaka " & frm_obj.ErrorNr & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem.Click
        Try
            ' UUID change: same flow with Argument1 = 2 and WorkIndex = 1; its banners reuse the
            ' UUID check wording.
            If MessageBox.Show("Izmjena UUID podataka za sve račune?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                page_Main.TextBox_Output.Clear()

                Dim TmessageOK As String = ""
                TmessageOK &= "**********************************************************" & vbCrLf
                TmessageOK &= "***********    POČETAK PROVJERE UUID PODATAKA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                TmessageOK &= "**********************************************************" & vbCrLf
                Me.InsertLogMessage(TmessageOK)

                Dim frm_obj As New Frm_Wait_With_Progress_DebugMessage
                frm_obj.Frm_Parent = Me
                ' The pair (2,1) is used only by this handler; WorkIndex 1 matches the UUID check
                ' handler.
                frm_obj.Argument1 = 2
                frm_obj.WorkIndex = 1
                frm_obj.ShowDialog()

                If frm_obj.ErrorNr = 0 Then
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA UUID PODATAKA USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim TmessageOK_2 As String = ""
                    TmessageOK_2 &= vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    TmessageOK_2 &= "***********    PROVJERA UUID PODATAKA NIJE USPJESNO ZAVRŠENA " & Now.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf
                    TmessageOK_2 &= "***********    Broj grešaka " & frm_obj.ErrorNr & vbCrLf
                    TmessageOK_2 &= "**********************************************************" & vbCrLf
                    Me.InsertLogMessage(TmessageOK_2)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
