' Shows a modal dialog that collects the host, database name, user and password for a second
' database and accepts them only after a live connection test. On load the fields get defaults.
' Pressing Enter in any field, or clicking connect, runs the validation and test path. That path
' rejects empty fields and a connection string identical to the main settings in
' var_Pub_DB_Settings, then runs frm_pub_WAIT in TEST_DATABASE mode. An empty result publishes
' Second_DB_Settings and closes with OK, while Escape or cancel closes with Cancel.
Imports SolriBex.mod_constants
Imports System.Data.SqlClient
Public Class frm_pub_DB_CONNECT_SECOND

    'public DATA
    Public Second_DB_Settings As cls_settings_dbase

    Sub New()

        ' Designer initialization errors are shown rather than rethrown, so the constructor still
        ' returns a form.
        Try


            ' This call is required by the designer.
            InitializeComponent()


        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_db_connect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Me.SetData_Default()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Button ESC for Form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_db_connect_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Assigning DialogResult on a modal form closes it; Second_DB_Settings is left
            ' unassigned on this path.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites all four fields: the local machine's SQLEXPRESS instance, "BluePOS_" followed by
    ''' the current year, and a default login. Runs both on load and from the default button,
    ''' discarding typed values.
    ''' </summary>
    Sub SetData_Default()

        Try

            '        ( [CURRENT MACHINE NAME] + "\" + SQLEXPRESS ;
            Me.txt_orig_host.Text = Environment.MachineName.ToString & "\SQLEXPRESS"

            ' EXAMPLE :   BluePOS_2011
            Me.txt_orig_database_name.Text = "BluePOS_" & CStr(Now.Year)

            Me.txt_orig_user.Text = "sa"

            Me.txt_orig_pswd.Text = "<password>"

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txt_orig_host.KeyDown, txt_orig_database_name.KeyDown, txt_orig_pswd.KeyDown, txt_orig_user.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                ' Passes Nothing for sender and e, which btn_connect_Click never reads, so Enter
                ' behaves exactly like clicking connect.
                Me.btn_connect_Click(Nothing, Nothing)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'connect 
    Private Sub btn_connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_connect.Click


        'validate data exists in ALL textboxes

        Try

            ' Fields are trimmed first, so whitespace-only input counts as empty; the trimmed
            ' values are also what get stored.
            If Me.txt_orig_host.Text.Trim = "" Or _
               Me.txt_orig_database_name.Text.Trim = "" Or _
               Me.txt_orig_user.Text.Trim = "" Or _
               Me.txt_orig_pswd.Text.Trim = "" _
            Then

                MessageBox.Show("Definirajte sva polja i pokušajte ponovno!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub

            Else

                'If Continue Then try to connect

                Dim q_1 As New cls_settings_dbase(Me.txt_orig_host.Text.Trim, _
                                                Me.txt_orig_database_name.Text.Trim, _
                                                Me.txt_orig_user.Text.Trim, _
                                                Me.txt_orig_pswd.Text.Trim)

                ' Compares whole generated connection strings, so any differing field lets the
                ' second database through.
                If q_1.CONNECTION_STRING = var_Pub_DB_Settings.CONNECTION_STRING Then

                    MessageBox.Show("Izvorna i glavna baza podataka su identične. Pokušajte ponovno!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub

                End If

                ' The wait form performs the test while shown modally, and Using disposes it after
                ' ResObj is read.
                Using frmdb_wait As New frm_pub_WAIT

                    frmdb_wait.ArgumentObj_1 = q_1
                    frmdb_wait.var_Enum_DB_WAIT = Enum_DB_WAIT.TEST_DATABASE

                    frmdb_wait.ShowDialog()

                    ' An empty string means success; otherwise ResObj carries the error text shown
                    ' below.
                    If frmdb_wait.ResObj.ToString = "" Then

                        ' Settings are assigned only after a passed test, so a caller seeing OK
                        ' gets a non-Nothing Second_DB_Settings.
                        Me.Second_DB_Settings = q_1

                        Me.DialogResult = DialogResult.OK

                        'End the form!

                    Else

                        ' The dialog stays open so the user can correct fields and retry.
                        MessageBox.Show("Greška u spajanju na bazu podataka. " & frmdb_wait.ResObj.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                End Using

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'cancel
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        Me.DialogResult = DialogResult.Cancel
    End Sub

    'default data
    Private Sub btn_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_default.Click

        Try

            Me.SetData_Default()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
