''' <summary>
''' Shows a list of orders held in a DataTable and lets the user transfer them to a central system,
''' started with F5 or a button. The table is handed in through SetData and bound to the grid when
''' the form loads, then styled. A transfer runs inside a modal wait form that receives this form as
''' Frm_Parent and the same table. When the wait form closes, the text box log is written to a log
''' file and the list is re-queried from the database and rebound. InsertLogMessage turns progress
''' objects into lines in the same text box, and Escape or the exit button closes the form with
''' Cancel.
''' </summary>
Public Class frm_mal_NARUDZBENICE_MAIN
    ''' <summary>
    ''' Source of the grid rows. A transfer is refused when it is Nothing or has no rows, and it is
    ''' replaced by a fresh database query after each transfer.
    ''' </summary>
    Public pub_ListaNarudzbenica_DTable As DataTable

    Private Sub frm_SYNC_ARTIKLI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.txt_debug.Clear()

            ' SetData has to run before the form loads, or the grid binds to Nothing. Styling
            ' comes after binding so the column loop and the per-column settings act on the
            ' columns built from this table.
            Me.DataGridView_Main.DataSource = Me.pub_ListaNarudzbenica_DTable
            Me.Set_DataGridView_APPEREANCE(Me.DataGridView_Main)
            Me.Set_DataGridView_GUI(Me.DataGridView_Main)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frm_SYNC_ARTIKLI_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    Me.StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub SetData(in_DTable As DataTable)
        Try
            Me.pub_ListaNarudzbenica_DTable = in_DTable

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Writes one of three layouts. A non-empty CurrentItem_MAIN gets a starred banner after two
    ''' blank lines. Otherwise an empty ErrorText gives CurrentItem alone on one line, and a
    ''' non-empty ErrorText gives CurrentItem after an error label, with the error text indented on
    ''' the next line.
    ''' </summary>
    Public Sub InsertLogMessage(inObj As cls_pub_PROGRESS)
        Try
            If inObj.CurrentItem_MAIN <> "" Then
                Me.txt_debug.AppendText(vbCrLf)
                Me.txt_debug.AppendText(vbCrLf)
                Me.txt_debug.AppendText("*******************************" & vbCrLf)
                Me.txt_debug.AppendText("*****  " & inObj.CurrentItem_MAIN & vbCrLf)
                Me.txt_debug.AppendText("*******************************" & vbCrLf)
            Else
                If inObj.ErrorText = "" Then
                    Me.txt_debug.AppendText(inObj.CurrentItem & vbCrLf)
                Else
                    Me.txt_debug.AppendText("   GREŠKA: " & inObj.CurrentItem & vbCrLf & "       " & inObj.ErrorText & vbCrLf)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Set_DataGridView_APPEREANCE(ByRef inObj As DataGridView)
        Try
            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False

            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None

            ' Every column is made unsortable, so rows keep the order of the DataTable.
            For Each tmpColumn As DataGridViewColumn In inObj.Columns
                tmpColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' All columns are hidden first, and then only the four named ones are shown with a
            ' caption, width, format and alignment. For example, nz_nadnevak is shown 120 wide as
            ' dd.MM.yyyy, and any other column in the table stays hidden.
            SetGridColumn_Unvisible_All(inObj)
            SetGridColumn_Properties(inObj, "nz_broj", "Broj", 70, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "nz_nadnevak", "Nadnevak", 120, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)

            SetGridColumn_Properties(inObj, "nz_napomena", "Napomena", 300, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "dj_name", "Djelatnik", 220, "", DataGridViewContentAlignment.MiddleLeft)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Set_DataGridView_GUI(ByRef inObj As DataGridView)
        Try
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 11, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 11, FontStyle.Regular)

            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)

            ' header back and forecolor
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray

            ' row back and forecolor
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.Silver

            ' selection back and forecolor
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.Gainsboro

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btn_Prebacivanje_Izvjestaja_Click(sender As Object, e As EventArgs) Handles btn_Prebacivanje_Izvjestaja.Click
        Try
            Me.StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' The checks run in order: no list, then an empty list, then user confirmation. Each one
    ''' leaves before the log is cleared, so an earlier log stays visible when the transfer is
    ''' refused.
    ''' </summary>
    Private Sub StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
        Try
            If Me.pub_ListaNarudzbenica_DTable Is Nothing Then
                MessageBox.Show("Prebacivanje narudžbenica nije dozvoljeno jer ne postoji učitana lista za odabrani nadnevak!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Me.pub_ListaNarudzbenica_DTable.Rows.Count = 0 Then
                MessageBox.Show("Prebacivanje narudžbenica nije dozvoljeno jer izvještaj za odabrani nadnevak ne sadrži ni jednu stavku!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show("Pokretanje postupka prebacivanja narudžbenica u centralni sustav?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub

            Me.txt_debug.Clear()
            Me.txt_debug.AppendText("*************************" & vbCrLf)
            Me.txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" & vbCrLf)
            Me.txt_debug.AppendText("*****  NARUDŽBENICA POKRENUT  " & vbCrLf)
            Me.txt_debug.AppendText("*****  " & Now & vbCrLf)
            Me.txt_debug.AppendText("*************************" & vbCrLf)
            ' Lets the text box repaint the start banner before the modal wait form blocks this
            ' thread.
            Application.DoEvents()

            Dim oFrm As New frm_mal_NARUDZBENICE_WAIT
            oFrm.Frm_Parent = Me
            oFrm.Narudzbenice_DTable = Me.pub_ListaNarudzbenica_DTable
            ' Blocks until the wait form closes, so everything after this line runs only once the
            ' transfer has finished or been abandoned.
            oFrm.ShowDialog()

            Me.txt_debug.AppendText(vbCrLf)
            Me.txt_debug.AppendText(vbCrLf)
            Me.txt_debug.AppendText(vbCrLf)
            Me.txt_debug.AppendText("*************************" & vbCrLf)
            Me.txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" & vbCrLf)
            Me.txt_debug.AppendText("*****  NARUDŽBENICA ZAVRŠEN" & vbCrLf)
            ' The error count is added only when it is not zero, and it is read before the wait
            ' form is disposed.
            If oFrm.Cntr_ERR <> 0 Then
                Me.txt_debug.AppendText("*****  Broj grešaka: " & oFrm.Cntr_ERR & vbCrLf)
            End If
            oFrm.Dispose()

            Me.txt_debug.AppendText("*************************" & vbCrLf)

            ' Saves the whole text box under this prefix, including the start and end banners and
            ' every line added while the wait form was open.
            mod_log_CreateLogFile("UploadNarudzbenice_", Me.txt_debug.Text)
            Application.DoEvents()

            ' uCITAVAM PONOVO LISTU NARUDZBENICA
            Dim oDB As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)
            ' The list is reloaded through a new database object, so the grid shows the database
            ' state after the transfer rather than the table passed in. Appearance and colours are
            ' applied again because the new table brings new columns.
            Me.pub_ListaNarudzbenica_DTable = oDB.DBase_Get_NARUDZBENICE_LIST()
            Me.DataGridView_Main.DataSource = Me.pub_ListaNarudzbenica_DTable
            Me.Set_DataGridView_APPEREANCE(Me.DataGridView_Main)
            Me.Set_DataGridView_GUI(Me.DataGridView_Main)

            ' Shown even when Cntr_ERR was not zero, so the error count is reported only in the
            ' log.
            MessageBox.Show("Postupak prebacivanja narudžbenica završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
