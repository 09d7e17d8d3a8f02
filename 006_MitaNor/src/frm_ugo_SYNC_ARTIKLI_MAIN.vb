''' <summary>
''' Shows three tables from an external DataSet (articles, raw materials and norms) in three grids
''' and starts the article synchronization run from them. The caller must call SetData before the
''' form loads, because the Load handler binds each grid to the table fields that SetData fills and
''' then styles the columns the binding produced. F5 or the sync button calls
''' StartOption_SINHRONIZACIJA, which checks the data, asks for confirmation and hands the same
''' tables to a modal wait form. The run's banner, the progress lines from InsertLogMessage and the
''' closing summary all go into one log text box, whose full text is passed on when the run ends.
''' Every handler catches its own exceptions and shows them in an error message box, so no failure
''' leaves the form.
''' </summary>
Public Class frm_ugo_SYNC_ARTIKLI_MAIN

    ''' <summary>
    ''' Holds the DataSet given to SetData; stays Nothing until SetData runs.
    ''' </summary>
    Public pub_External_DSet As DataSet
    ''' <summary>
    ''' The next three fields are tables 0, 1 and 2 of that DataSet, kept by reference, so changes
    ''' made through them are visible in the grids and to the wait form.
    ''' </summary>
    Public pub_External_DTable_ARTIKLI As DataTable
    Public pub_External_DTable_SIROVINE As DataTable
    Public pub_External_DTable_NORMATIV As DataTable

    ''' <summary>
    ''' Only clears the log box and sets up layout; no data is bound here, because the tables arrive
    ''' later through SetData.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            '+++++++++++++++++++
            txt_debug.Clear()
            ' Fill docking makes each grid take the whole of its parent container.
            DataGridView_ARTIKLI.Dock = DockStyle.Fill
            DataGridView_SIROVINE.Dock = DockStyle.Fill
            DataGridView_NORMATIVI.Dock = DockStyle.Fill
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Binds each grid before styling it, because the appearance methods loop over and hide grid
    ''' columns, which exist only once a table is bound. If SetData was not called, each DataSource
    ''' is Nothing and the grid stays empty.
    ''' </summary>
    Private Sub frm_SYNC_ARTIKLI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '+++++++++++++++++++
            DataGridView_ARTIKLI.DataSource = pub_External_DTable_ARTIKLI
            ' APPEREANCE sets selection, borders and visible columns; GUI sets fonts and colours.
            ' The same pair of calls repeats for each of the other two grids.
            Call Set_DataGridView_ARTIKLI_APPEREANCE(DataGridView_ARTIKLI)
            Call Set_DataGridView_ARTIKLI_GUI(DataGridView_ARTIKLI)
            '+++++++++++++++++++
            DataGridView_SIROVINE.DataSource = pub_External_DTable_SIROVINE
            Call Set_DataGridView_SIROVINE_APPEREANCE(DataGridView_SIROVINE)
            Call Set_DataGridView_SIROVINE_GUI(DataGridView_SIROVINE)
            '+++++++++++++++++++
            DataGridView_NORMATIVI.DataSource = pub_External_DTable_NORMATIV
            Call Set_DataGridView_NORMATIVI_APPEREANCE(DataGridView_NORMATIVI)
            Call Set_DataGridView_NORMATIVI_GUI(DataGridView_NORMATIVI)
            '+++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts for the form: F5 does the same as the sync button, and Escape does the
    ''' same as the exit button.
    ''' </summary>
    Private Sub frm_SYNC_ARTIKLI_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOption_SINHRONIZACIJA()
                Case Keys.Escape
                    ' Setting DialogResult on a modally shown form closes it and returns Cancel to
                    ' the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before the form loads. Tables are taken by position, so the set must hold articles,
    ''' raw materials and norms in that order. If it has fewer than three tables, the lookup throws
    ''' and is caught, and the fields already assigned keep their new values. For example, with two
    ''' tables ARTIKLI and SIROVINE are set but NORMATIV keeps its old value and the tab does not
    ''' switch.
    ''' </summary>
    Public Sub SetData(ByVal in_External_DSet As DataSet)
        Try
            pub_External_DSet = in_External_DSet
            '+++++++
            pub_External_DTable_ARTIKLI = pub_External_DSet.Tables(0)
            pub_External_DTable_SIROVINE = pub_External_DSet.Tables(1)
            pub_External_DTable_NORMATIV = pub_External_DSet.Tables(2)
            '+++++++
            tab_main.SelectedIndex = 1
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one progress entry to the log box in one of three forms. A non-empty CurrentItem_MAIN
    ''' wins and prints a starred section banner after two blank lines, ignoring ErrorText.
    ''' Otherwise, an empty ErrorText prints CurrentItem on its own line. Any other ErrorText prints
    ''' an indented error pair; for example, CurrentItem "A1" with ErrorText "X" gives "   GREŠKA:
    ''' A1" followed by "       X". Every line ends with CR LF, Chr(13) &amp; Chr(10).
    ''' </summary>
    Public Sub InsertLogMessage(ByVal inObj As cls_pub_PROGRESS)
        Try


            If inObj.CurrentItem_MAIN <> "" Then
                txt_debug.AppendText(Chr(13) & Chr(10))
                txt_debug.AppendText(Chr(13) & Chr(10))
                txt_debug.AppendText("*******************************" & Chr(13) & Chr(10))
                txt_debug.AppendText("*****  " & inObj.CurrentItem_MAIN & Chr(13) & Chr(10))
                txt_debug.AppendText("*******************************" & Chr(13) & Chr(10))
            Else
                If inObj.ErrorText = "" Then
                    txt_debug.AppendText(inObj.CurrentItem & Chr(13) & Chr(10))
                Else
                    txt_debug.AppendText("   GREŠKA: " & inObj.CurrentItem & Chr(13) & Chr(10) & "       " & inObj.ErrorText & Chr(13) & Chr(10))
                End If
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Full-row single selection and no borders. Sorting is switched off on every column so the
    ''' grid keeps the table's row order. All columns are then hidden, and only the named ones are
    ''' shown again with a header text, width, format string and alignment.
    ''' </summary>
    Private Sub Set_DataGridView_ARTIKLI_APPEREANCE(ByRef inObj As DataGridView)
        Try
            '+++++++++++++++++++
            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False
            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None
            '+++++++++++++++++++
            For Each col As DataGridViewColumn In inObj.Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next col
            '+++++++++++++++++++
            Call SetGridColumn_Unvisible_All(inObj)
            '+++++++++++++++++++
            Call SetGridColumn_Properties(inObj, "pant_ar_sifra", "Šifra", 40, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pant_ar_barcode", "Barcode", 90, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pant_ar_naziv", "Naziv artikla", 160, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pant_ar_jmj", "JMJ", 30, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_ar_cijena", "Prodajna cijena", 60, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_ar_cijena_popust", "Popustna cijena", 60, "N2", DataGridViewContentAlignment.MiddleRight)
            '+++++++++++++++++++
            Call SetGridColumn_Properties(inObj, "pant_ar_kategorija_fk", "Kateg.", 40, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_ar_grupa_pica_fk", "Grupa pića", 40, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_pdv_stopa", "PDV stopa", 40, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_pnp_stopa", "PNP stopa", 40, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_mjesto_izdavanja", "Mj. Izdavanja", 60, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_grupa", "Grupa", 80, "", DataGridViewContentAlignment.MiddleRight)
            '+++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Dark theme with 8 pt Tahoma. The three GUI methods differ only in their row text and
    ''' selection colours, which makes the three grids easy to tell apart.
    ''' </summary>
    Private Sub Set_DataGridView_ARTIKLI_GUI(ByRef inObj As DataGridView)
        Try
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            '+++++++++++++++++++
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)
            '+++++++++++++++++++
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray
            '+++++++++++++++++++
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.DeepSkyBlue
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.LightSteelBlue
            '++++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the article grid, with the raw-material columns: code, name, unit, category,
    ''' refund amount and loss, the last two with two decimals.
    ''' </summary>
    Private Sub Set_DataGridView_SIROVINE_APPEREANCE(ByRef inObj As DataGridView)
        Try
            '+++++++++++++++++++
            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False
            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None
            '+++++++++++++++++++
            For Each col As DataGridViewColumn In inObj.Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next col
            '+++++++++++++++++++
            Call SetGridColumn_Unvisible_All(inObj)
            '+++++++++++++++++++
            Call SetGridColumn_Properties(inObj, "pant_si_sifra", "Šifra", 60, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pant_si_naziv", "Naziv sirovine", 200, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pant_si_jmj", "JMJ", 40, "", DataGridViewContentAlignment.MiddleRight)
            '+++++++++++++++++++
            Call SetGridColumn_Properties(inObj, "pant_si_kategorija_fk", "Kateg.", 40, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_si_povratna_naknada", "Pov. Nak.", 50, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_si_kalo", "Kalo", 60, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pant_grupa", "Grupa", 130, "", DataGridViewContentAlignment.MiddleRight)
            '+++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Set_DataGridView_SIROVINE_GUI(ByRef inObj As DataGridView)
        Try
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            '+++++++++++++++++++
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)
            '+++++++++++++++++++
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray
            '+++++++++++++++++++
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.SkyBlue
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.DeepSkyBlue
            '++++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The norm grid shows each link between an article code and a raw-material code, with its
    ''' quantity at two decimals; every other column stays hidden.
    ''' </summary>
    Private Sub Set_DataGridView_NORMATIVI_APPEREANCE(ByRef inObj As DataGridView)
        Try
            '+++++++++++++++++++
            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False
            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None
            '+++++++++++++++++++
            For Each col As DataGridViewColumn In inObj.Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next col
            '+++++++++++++++++++
            Call SetGridColumn_Unvisible_All(inObj)
            '+++++++++++++++++++
            Call SetGridColumn_Properties(inObj, "pant_ar_sifra", "Šifra artikla", 60, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pant_si_sifra", "Šifra sirovine", 60, "", DataGridViewContentAlignment.MiddleLeft)
            '+++++++++++++++++++
            Call SetGridColumn_Properties(inObj, "pant_normativ_kolicina", "Normativ", 60, "N2", DataGridViewContentAlignment.MiddleRight)
            '+++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Set_DataGridView_NORMATIVI_GUI(ByRef inObj As DataGridView)
        Try
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            '+++++++++++++++++++
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)
            '+++++++++++++++++++
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray
            '+++++++++++++++++++
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.CornflowerBlue
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.AliceBlue
            '++++++++++++++++++++
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same entry point as F5 in the KeyDown handler.
    ''' </summary>
    Private Sub btn_Sinhronizacija_Artikala_Click(sender As Object, e As EventArgs) Handles btn_Sync_Artikala.Click
        Try
            Call StartOption_SINHRONIZACIJA()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub


#Region "************** GUI prezentacije "
    ''' <summary>
    ''' Runs one synchronization: it checks the data, confirms with the user, writes a start banner,
    ''' runs the modal wait form on the three tables, writes a closing banner with the error count,
    ''' passes the whole log text to mod_log_CreateLogFile and reports the result.
    ''' </summary>
    Private Sub StartOption_SINHRONIZACIJA()
        Try
            '+++++++++++++++++++
            If pub_External_DTable_SIROVINE Is Nothing Then
                Windows.Forms.MessageBox.Show("Sinhronizacija artikala nije dozvoljena. Učitajte podatke iz centralnog sustava i pokušajte ponovno!", "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            '+++++++++++++++++++
            If pub_External_DTable_SIROVINE.Rows.Count = 0 Then
                Windows.Forms.MessageBox.Show("Sinhronizacija artikala nije dozvoljena. Podaci iz centralnog sustava ne sadrže ni jedan artikal!", "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            '+++++++++++++++++++
            If Windows.Forms.MessageBox.Show("Pokretanje postupka sinhronizacije artikala?", "Pitanje", Windows.Forms.MessageBoxButtons.OKCancel, Windows.Forms.MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            '+++++++++++++++++++
            txt_debug.Clear()
            Application.DoEvents()
            txt_debug.AppendText("*******************************" & Chr(13) & Chr(10))
            txt_debug.AppendText("*****  SINHRONIZACIJA ARTIKALA POKRENUTA" & Chr(13) & Chr(10))
            txt_debug.AppendText("*****  " & Now & Chr(13) & Chr(10))
            txt_debug.AppendText("*******************************" & Chr(13) & Chr(10))
            '++++++++++++++++++++
            Dim frm As New frm_ugo_SYNC_ARTIKLI_WAIT
            frm.Frm_Parent = Me
            frm.Artikli_DTable = pub_External_DTable_ARTIKLI
            frm.Sirovine_DTable = pub_External_DTable_SIROVINE
            frm.Normativi_DTable = pub_External_DTable_NORMATIV
            frm.ShowDialog()
            '+++++++++++++++++++
            frm.Close()
            '+++++++++++++++++++
            txt_debug.AppendText(Chr(13) & Chr(10))
            txt_debug.AppendText(Chr(13) & Chr(10))
            txt_debug.AppendText(Chr(13) & Chr(10))
            txt_debug.AppendText("*******************************" & Chr(13) & Chr(10))
            txt_debug.AppendText("*****  SINHRONIZACIJA ARTIKALA ZAVRŠENA" & Chr(13) & Chr(10))
            ' The error count line is written only when it is not zero, so a clean run's footer
            ' has no count.
            If frm.Cntr_ERR <> 0 Then
                txt_debug.AppendText("*****  Broj grešaka: " & frm.Cntr_ERR & Chr(13) & Chr(10))
            End If
            txt_debug.AppendText("*******************************" & Chr(13) & Chr(10))
            ' Passes the complete log text, including start banner, progress entries and footer,
            ' with the "SyncArtikli_" prefix. This must come after the footer is appended for the
            ' summary to be included.
            Call mod_log_CreateLogFile("SyncArtikli_", txt_debug.Text)
            '++++++++++++++++++++
            Application.DoEvents()
            ' Success or error is decided only by the wait form's error counter; for example, a
            ' Cntr_ERR of 3 gives the error message, and the same 3 appears in the log footer.
            If frm.Cntr_ERR = 0 Then
                Windows.Forms.MessageBox.Show("Postupak sinhronizacije artikala uspješno završen.", "Info", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Else
                Windows.Forms.MessageBox.Show("Postupak sinhronizacije artikala završen je sa prisutnim greškama!", "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
            ' Disposed last, because Cntr_ERR is read from the form after it has closed.
            frm.Dispose()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Greška", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
