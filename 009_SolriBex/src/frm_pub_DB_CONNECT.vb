''' <summary>
''' Collects database connection settings (host, database name, user, password) in a dialog, and
''' accepts them only after a test connection succeeds. The fields are filled from a supplied
''' settings object when SetData_Default(inOBJ) is called before showing; otherwise Load fills in
''' machine-based defaults. The _data_set flag decides which of the two applies. Connect, triggered
''' by the button or by Enter in any text box, rejects blank fields and runs the test through
''' frm_pub_WAIT. On success it publishes the settings globally, loads the working tables and closes
''' with OK. Escape or Cancel closes with Cancel. Errors are shown in message boxes and are not
''' rethrown.
''' </summary>
Public Class frm_pub_DB_CONNECT

    ''' <summary>
    ''' Only the object overload of SetData_Default sets this, and nothing resets it to False.
    ''' </summary>
    Private _data_set As Boolean = False


#Region "FORM_LOAD and FORM_CLOSE"

    ''' <summary>
    ''' Load runs on first show; defaults are applied only when no values were set earlier
    ''' through SetData_Default(inOBJ).
    ''' </summary>
    Private Sub frm_db_connect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not _data_set Then SetData_Default()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_db_connect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modal form closes it.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "SetData_Default"

    Public Sub SetData_Default(ByVal inOBJ As cls_settings_dbase)
        Try
            txt_host.Text = inOBJ.DBase_HOST
            txt_database_name.Text = inOBJ.DBase_DATABASE_NAME
            txt_user.Text = inOBJ.DBase_USER
            txt_pswd.Text = inOBJ.DBase_PASSWORD
            _data_set = True

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the object overload, this leaves _data_set untouched.
    ''' </summary>
    Public Sub SetData_Default()
        Try
            ' The host is the local machine name plus a named instance, so machine "POS1" gives
            ' "POS1\SQLEXPRESS".
            txt_host.Text = System.Environment.MachineName.ToString & "\SQLEXPRESS"
            ' A fixed prefix is followed by the current year, so this default name changes each
            ' calendar year.
            txt_database_name.Text = "BluePOS_" & Now.Year ' "BluePOS_2009"
            txt_user.Text = "sa"
            txt_pswd.Text = "YOUR_PASSWORD"
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "KeyDown"

    Private Sub txt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_database_name.KeyDown, txt_host.KeyDown, txt_pswd.KeyDown, txt_user.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Passing Nothing is harmless because btn_connect_Click reads neither
                    ' argument.
                    btn_connect_Click(Nothing, Nothing)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "BTN"

    Private Sub btn_connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_connect.Click
        Try

            ' The text is trimmed first, so a field holding only spaces counts as blank and blocks
            ' the connection.
            If (Me.txt_host.Text.Trim = "" Or _
                  Me.txt_database_name.Text.Trim = "" Or _
                  Me.txt_user.Text.Trim = "" Or _
                  Me.txt_pswd.Text.Trim = "") Then
                MessageBox.Show("Definirajte sva polja i pokušajte ponovno!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The trimmed values are stored, so the saved settings never keep leading or trailing
            ' spaces.
            Dim _Settings_dbase_DO_COMMAND_OBJ As New cls_settings_dbase(Me.txt_host.Text.Trim, Me.txt_database_name.Text.Trim, Me.txt_user.Text.Trim, Me.txt_pswd.Text.Trim)


            Dim _frm As New frm_pub_WAIT
            _frm.ArgumentObj_1 = _Settings_dbase_DO_COMMAND_OBJ
            _frm.var_Enum_DB_WAIT = Enum_DB_WAIT.TEST_DATABASE
            _frm.ShowDialog()

            ' The wait dialog reports success by leaving its result text empty. Any other text is
            ' appended to the error message instead.
            If _frm.ResObj.ToString = "" Then

                ' The global settings are replaced only after the test passes. They must be set
                ' before cls_db is built, because cls_db is constructed from them.
                var_Pub_DB_Settings = _Settings_dbase_DO_COMMAND_OBJ
                Dim _DBASE As New cls_db(var_Pub_DB_Settings)
                Current_MAIN_object = _DBASE.DBase_MAIN_Get_ALL_WORKING_TABLES

                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Greška u spajanju na bazu podataka. " & _frm.ResObj.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' A form shown with ShowDialog is not disposed automatically when it closes, so it is
            ' disposed here after its result has been read.
            _frm.Dispose()


        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Writes the same values as the parameterless SetData_Default but does not touch _data_set.
    ''' </summary>
    Private Sub btn_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_default.Click
        Try
            txt_host.Text = System.Environment.MachineName.ToString & "\SQLEXPRESS"
            txt_database_name.Text = "BluePOS_" & Now.Year ' "BluePOS_2009"
            txt_user.Text = "sa"
            txt_pswd.Text = "YOUR_PASSWORD"
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
