'=====================================================================================================
' The common window of the import forms that frm_pub_M_A_I_N opens (frm_Unos_EXCEL_*): the rows to
' import in a grid, START writes them into the current database one by one (each type its own
' InsertRow), ODUSTANI stops a running import. Every row is logged to the main window; a row that
' fails counts in ErrorNr, a stopped import sets IsCanceled. The form closes with OK after a run.
'=====================================================================================================
Public Class frm_Unos_EXCEL_BASE
    Inherits System.Windows.Forms.Form

    Public Frm_Parent As frm_pub_M_A_I_N
    Public ErrorNr As Integer = 0
    Public IsCanceled As Boolean = False

    Protected DTable As DataTable
    Protected DBobj As cls_db
    Protected WithEvents DataGridView_MAIN As New DataGridView
    Protected WithEvents btn_START As New Button
    Protected WithEvents btn_EXIT As New Button
    Protected lbl_progress As New Label
    Protected Panel_Top As New Panel
    Private Running As Boolean = False

    Public Sub New()
        Me.Size = New Size(900, 560)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False

        DataGridView_MAIN.Dock = DockStyle.Fill
        DataGridView_MAIN.ReadOnly = True
        DataGridView_MAIN.AllowUserToAddRows = False
        Panel_Top.Dock = DockStyle.Top
        Panel_Top.Height = 0
        Dim Panel_Bottom As New Panel
        Panel_Bottom.Dock = DockStyle.Bottom
        Panel_Bottom.Height = 50
        btn_START.Text = "START"
        btn_START.SetBounds(10, 10, 120, 30)
        btn_EXIT.Text = "ODUSTANI"
        btn_EXIT.SetBounds(140, 10, 120, 30)
        lbl_progress.SetBounds(280, 15, 600, 20)
        Panel_Bottom.Controls.AddRange(New Control() {btn_START, btn_EXIT, lbl_progress})
        Me.Controls.Add(DataGridView_MAIN)
        Me.Controls.Add(Panel_Top)
        Me.Controls.Add(Panel_Bottom)

        DBobj = New cls_db(var_Pub_DB_Settings)
    End Sub

    Protected Sub SetTable(ByVal inTable As DataTable)
        DTable = inTable
        DataGridView_MAIN.DataSource = DTable
        lbl_progress.Text = "Broj zapisa: " & DTable.Rows.Count
    End Sub

    ''' <summary>
    ''' Writes one row; returns the name the log shows for it. Throws when the row fails.
    ''' </summary>
    Protected Overridable Function InsertRow(ByVal inRow As DataRow) As String
        Return ""
    End Function

    Private Sub btn_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_START.Click
        Try
            If DTable Is Nothing OrElse DTable.Rows.Count = 0 Then
                MessageBox.Show("Nema zapisa za unos.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            If MessageBox.Show("Pokretanje unosa " & DTable.Rows.Count & " zapisa?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Return
            End If
            Running = True
            btn_START.Enabled = False
            ErrorNr = 0
            For i As Integer = 0 To DTable.Rows.Count - 1
                If IsCanceled Then Exit For
                lbl_progress.Text = (i + 1) & "/" & DTable.Rows.Count
                Try
                    Dim Name As String = InsertRow(DTable.Rows(i))
                    Frm_Parent.InsertLogMessage("OK     " & Name)
                Catch ex As Exception
                    ErrorNr += 1
                    Frm_Parent.InsertLogMessage("GREŠKA " & ex.Message)
                End Try
                System.Windows.Forms.Application.DoEvents()
            Next
            Running = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Running = False
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EXIT.Click
        If Running Then
            IsCanceled = True
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' The ID of a named item, -1 for an empty name; an item not yet there is made by in_insert.
    ''' </summary>
    Protected Function GetOrInsert(ByVal in_name As String, ByVal in_get As Func(Of String, Integer), ByVal in_insert As Func(Of String, Integer)) As Integer
        If in_name Is Nothing OrElse in_name.Trim = "" Then Return -1
        Dim ID As Integer = in_get(in_name.Trim)
        If ID = -1 Then ID = in_insert(in_name.Trim)
        Return ID
    End Function

End Class
