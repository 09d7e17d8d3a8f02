''' <summary>
''' Presents a checkable list of database names so the user can choose which ones an update run
''' should touch. The caller passes a table of databases and connection settings to SetData, which
''' fills the labels and adds each name unchecked. After the dialog closes with OK,
''' Get_Selected_DTable yields a one-column table of the checked names. The OK handler calls that
''' same method to refuse an empty selection and to ask for confirmation, while Escape or Cancel
''' close the dialog with Cancel.
''' </summary>
Public Class frm_Akcije_DATABASES_LISTA
    Public var_Database_All_DTable As DataTable
    ''' <summary>
    ''' Reused by every Get_Selected_DTable call, so each call returns this same object with its
    ''' rows replaced rather than appended.
    ''' </summary>
    Public var_Database_Selected_DTable As New DataTable
    Public var_DB_Settings As cls_settings_dbase

    Private Sub frm_Databases_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Setting DialogResult closes a modally shown form, the same as the Cancel button.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The list is filled only here, so this must run before the dialog is shown; calling it twice
    ''' adds every name again because the items are not cleared.
    ''' </summary>
    Public Sub SetData(ByVal in_DTable As DataTable, ByVal in_DB_Settings As cls_settings_dbase)
        Try
            Dim dbase_nam As String

            var_Database_All_DTable = in_DTable
            var_DB_Settings = in_DB_Settings

            lbl_server.Text = var_DB_Settings.DBase_HOST
            lbl_user.Text = var_DB_Settings.DBase_USER
            lbl_password.Text = var_DB_Settings.DBase_PASSWORD

            For Each var_row As DataRow In var_Database_All_DTable.Rows
                ' Each row must carry a DbaseName column; if a row lacks it or the conversion
                ' fails, the catch reports it and names added so far stay in the list.
                dbase_nam = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(var_row("DbaseName"))
                CheckedListBox_Main.Items.Add(dbase_nam, CheckState.Unchecked)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Function Get_Selected_DTable() As DataTable
        Dim dbase_name As String
        Dim checked_count As Integer

        ' The column is created on the first call; later calls find it and only clear the rows.
        If Not var_Database_Selected_DTable.Columns.Contains("DbaseName") Then
            var_Database_Selected_DTable.Columns.Add("DbaseName", System.Type.GetType("System.String"))
        End If
        var_Database_Selected_DTable.Rows.Clear()

        checked_count = Me.CheckedListBox_Main.CheckedItems.Count

        For j As Integer = 0 To (checked_count - 1)
            ' CheckedItems follows list order, so with three items where the first and third are
            ' checked, the table gets two rows in that order.
            dbase_name = CStr(CheckedListBox_Main.CheckedItems.Item(j))
            var_Database_Selected_DTable.Rows.Add(dbase_name)
        Next

        Return var_Database_Selected_DTable
    End Function

    Private Sub btn_select_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select_all.Click
        Try
            For ix As Integer = 0 To Me.CheckedListBox_Main.Items.Count() - 1
                ' An empty list skips the loop, so nothing happens.
                Me.CheckedListBox_Main.SetItemCheckState(ix, CheckState.Checked)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_unselect_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_unselect_all.Click
        Try
            For ix As Integer = 0 To Me.CheckedListBox_Main.Items.Count() - 1
                Me.CheckedListBox_Main.SetItemCheckState(ix, CheckState.Unchecked)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Dim _Database_Selected_DTable As DataTable

        Try
            _Database_Selected_DTable = Get_Selected_DTable()

            ' The rows stay in the shared field, so a later Get_Selected_DTable call rebuilds the
            ' same rows if the checks are unchanged.
            If _Database_Selected_DTable.Rows.Count = 0 Then
                MessageBox.Show("Akcija nije dozvoljena! Nije odabrana ni jedna stavka u listi!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Answering No leaves DialogResult unset, so the dialog stays open for another choice.
            If MessageBox.Show("Pokretanje postupka ažuriranja odabranih baza podataka?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
