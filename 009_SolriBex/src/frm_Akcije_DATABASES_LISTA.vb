' Shows a checklist of database names so the user can pick which ones to update, and returns the
' choice as a one-column DataTable. SetData is the only code that fills the list: it stores the
' source table and connection settings, shows the settings in labels and adds one unchecked item
' per row. The buttons check or uncheck every item. OK closes the dialog only if at least one item
' is checked and the user confirms, so a caller that gets DialogResult.OK can then read
' Get_Selected_DTable.
Option Explicit On

Public Class frm_Akcije_DATABASES_LISTA

#Region "Varijable"

    Public var_Database_All_DTable As DataTable
    ''' <summary>
    ''' Kept as one instance for the life of the form, so every table returned by
    ''' Get_Selected_DTable is this same object and is rebuilt on each call.
    ''' </summary>
    Public var_Database_Selected_DTable As New DataTable '- tabela izmjenjenih podataka

    Public var_DB_Settings As cls_settings_dbase

#End Region

#Region "Events"

    Private Sub frm_Databases_List_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' On a modal dialog, setting DialogResult closes the form, so Escape acts like the
            ' cancel button.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

#End Region

#Region "Metode"

    ''' <summary>
    ''' Items are added after any already in the list. Its row order sets the order of the
    ''' checklist.
    ''' </summary>
    Public Sub SetData(ByVal in_DTable As DataTable, ByVal in_DB_Settings As cls_settings_dbase)

        Dim var_description As String
        Dim var_record As DataRow

        Try

            var_Database_All_DTable = in_DTable
            var_DB_Settings = in_DB_Settings

            'podaci o pristupu bazi -------------------------------------------------------------------
            lbl_server.Text = var_DB_Settings.DBase_HOST
            lbl_user.Text = var_DB_Settings.DBase_USER
            lbl_password.Text = var_DB_Settings.DBase_PASSWORD
            '------------------------------------------------------------------------------------------
            'punjenje tabele --------------------------------------------------------------------------
            For Each var_record In var_Database_All_DTable.Rows
                ' The checklist holds converted display text, not the raw DbaseName value, so
                ' selections come back in that converted form.
                var_description = mod_convert_data_DB_To_APP_Get_TEXT(var_record("DbaseName"))
                Me.CheckedListBox_Main.Items.Add(var_description, CheckState.Unchecked)

            Next
            '------------------------------------------------------------------------------------------

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Public Function Get_Selected_DTable() As DataTable

        Dim var_tmp_nbr_of_elements As Integer
        Dim var_tmp_counter As Integer
        Dim var_tmp_description As String

        '--------------------------------------------------------------------------------------------------

        If Not var_Database_Selected_DTable.Columns.Contains("DbaseName") Then
            var_Database_Selected_DTable.Columns.Add("DbaseName", Type.GetType("System.String"))
        End If
        ' Clearing first stops earlier selections from piling up when this is called more than
        ' once.
        var_Database_Selected_DTable.Rows.Clear()

        var_tmp_nbr_of_elements = CheckedListBox_Main.CheckedItems.Count

        For var_tmp_counter = 0 To var_tmp_nbr_of_elements - 1
            ' CheckedItems follows list order, so with items A, B and C where A and C are checked,
            ' the rows come out as A then C.
            var_tmp_description = CType(CheckedListBox_Main.CheckedItems.Item(var_tmp_counter), String)

            var_Database_Selected_DTable.Rows.Add(New Object() {var_tmp_description})

        Next

        Return var_Database_Selected_DTable

    End Function

#End Region

#Region "Button Events"

    Private Sub btn_select_all_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_select_all.Click

        Dim var_counter As Integer

        Try
            ' An empty list gives Count - 1 = -1, so the loop body never runs.
            For var_counter = 0 To CheckedListBox_Main.Items.Count - 1
                CheckedListBox_Main.SetItemCheckState(var_counter, CheckState.Checked)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btn_unselect_all_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_unselect_all.Click

        Dim var_counter As Integer

        Try
            For var_counter = 0 To CheckedListBox_Main.Items.Count - 1
                CheckedListBox_Main.SetItemCheckState(var_counter, CheckState.Unchecked)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' The local variable hides the field, but it refers to the same table because
    ''' Get_Selected_DTable returns the field.
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click

        Dim var_Database_Selected_DTable As DataTable

        Try
            var_Database_Selected_DTable = Get_Selected_DTable()

            ' With nothing checked the dialog stays open and DialogResult is left unchanged.
            If var_Database_Selected_DTable.Rows.Count = 0 Then
                MessageBox.Show("Akcija nije dozvoljena! Nije odabrana ni jedna stavka u listi!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Answering No returns without setting DialogResult, so the dialog stays open for more
            ' changes.
            If MessageBox.Show("Pokretanje postupka ažuriranja odabranih baza podataka?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                '----------------------------------------------------------------------------------------------
                Me.DialogResult = Windows.Forms.DialogResult.OK
                '----------------------------------------------------------------------------------------------
            Else
                Exit Sub

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click

        Try
            ' Gives the same result as pressing Escape in the KeyDown handler.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

#End Region

End Class
