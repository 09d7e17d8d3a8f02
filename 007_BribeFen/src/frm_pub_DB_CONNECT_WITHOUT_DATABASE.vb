' Collects an SQL Server host, user and password and tests them against the master database,
' closing with OK only when the test succeeds. Load fills local SQLEXPRESS defaults, and the other
' SetData_Default overload copies values from existing settings. Connect checks the fields, builds
' New_DB_Settings and passes it to a wait dialog in TEST_DATABASE mode. An empty ResObj text from
' that dialog means success. Enter in any text box runs the same path, and Escape or Cancel closes
' with Cancel.
Imports System.Data.SqlClient

Public Class frm_pub_DB_CONNECT_WITHOUT_DATABASE

#Region "deklaracije varijabli"
    ''' <summary>
    ''' Public so the tested settings can be read after the dialog returns OK; a failed attempt also
    ''' leaves it set.
    ''' </summary>
    Public New_DB_Settings As cls_settings_dbase
#End Region

#Region "procedure"
    Private Sub frm_db_connect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetData_Default()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_db_connect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Only host, user and password are copied, because the test always targets master.
    ''' </summary>
    Public Sub SetData_Default(ByVal inOBJ As cls_settings_dbase)
        Try
            txt_host.Text = inOBJ.DBase_HOST
            txt_user.Text = inOBJ.DBase_USER
            txt_pswd.Text = inOBJ.DBase_PASSWORD
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub SetData_Default()
        Try
            ' For example, a machine named PC1 gives PC1\SQLEXPRESS, the usual named instance of
            ' SQL Server Express.
            txt_host.Text = System.Environment.MachineName.ToString + "\SQLEXPRESS"
            txt_user.Text = "sa"
            txt_pswd.Text = "YOUR_PASSWORD"
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_host.KeyDown, txt_pswd.KeyDown, txt_user.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Passes Nothing for sender and e; btn_connect_Click uses neither.
                btn_connect_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btn_connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_connect.Click
        Try
            ' Trim makes whitespace-only input count as empty.
            If txt_host.Text.Trim = "" Or txt_user.Text.Trim = "" Or txt_pswd.Text.Trim = "" Then
                MessageBox.Show("Definirajte sva polja i pokušajte ponovno!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' set test db settings 
            New_DB_Settings = New cls_settings_dbase(txt_host.Text.Trim, "master", txt_user.Text.Trim, txt_pswd.Text.Trim)

            Using NewDIALOG As New frm_pub_WAIT()
                NewDIALOG.ArgumentObj_1 = New_DB_Settings
                NewDIALOG.var_Enum_DB_WAIT = Enum_DB_WAIT.TEST_DATABASE
                NewDIALOG.ShowDialog()

                ' Non-empty text is the failure reason; it is shown and the form stays open for a
                ' retry.
                If NewDIALOG.ResObj.ToString = "" Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Else
                    MessageBox.Show("Greška u spajanju na bazu podataka. " + NewDIALOG.ResObj.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

End Class
