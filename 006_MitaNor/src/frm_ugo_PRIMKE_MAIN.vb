''' <summary>
''' Shows a list of receipts (primke) in a grid and runs their transfer to a central system. A
''' caller passes the table through SetData before the form loads, and Load binds and styles it. F5
''' or the transfer button opens frm_ugo_PRIMKE_WAIT modally with this form and the table, and
''' writes a framed header and footer to txt_debug around that dialog. The debug text then goes to a
''' log file, and the list is reloaded from the database and rebound. InsertLogMessage formats
''' cls_pub_PROGRESS entries into the same text box.
''' </summary>
Public Class frm_ugo_PRIMKE_MAIN

    ''' <summary>
    ''' Holds the bound list. It is set by SetData and replaced after each transfer. Nothing here
    ''' means no list was loaded, and the transfer refuses to start.
    ''' </summary>
    Public pub_ListaPrimki_DTable As DataTable

    ''' <summary>
    ''' Binds whatever table SetData stored before Load. Appearance runs before GUI styling because
    ''' it configures the columns the binding created.
    ''' </summary>
    Private Sub frm_ugo_PRIMKE_MAIN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            txt_debug.Clear()

            '*** Učitavanje liste primki 
            DataGridView_Main.DataSource = pub_ListaPrimki_DTable

            '*** Set Grid 
            Set_DataGridView_APPEREANCE(DataGridView_Main)
            Set_DataGridView_GUI(DataGridView_Main)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' F5 and the transfer button share StartOption_UPLOAD_PRIMKE, so both paths run the same
    ''' checks and confirmation.
    ''' </summary>
    Private Sub frm_ugo_PRIMKE_MAIN_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_UPLOAD_PRIMKE()

                ' Setting DialogResult closes the form when it was opened with ShowDialog, and the
                ' caller sees Cancel.
                Case Keys.Escape
                    '*** Exit
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only stores the reference. It must be called before the form loads, because Load is what
    ''' binds it to the grid.
    ''' </summary>
    Public Sub SetData(in_DTable As DataTable)
        Try
            pub_ListaPrimki_DTable = in_DTable
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A non-empty CurrentItem_MAIN starts a new section as a starred banner and ignores ErrorText.
    ''' Otherwise a plain item goes on one line. An item with ErrorText goes on two indented lines,
    ''' with "GREŠKA:" before the item.
    ''' </summary>
    Public Sub InsertLogMessage(inObj As cls_pub_PROGRESS)
        Try

            If inObj.CurrentItem_MAIN <> "" Then
                txt_debug.AppendText(vbCrLf)
                txt_debug.AppendText(vbCrLf)
                txt_debug.AppendText("*******************************" & vbCrLf)
                txt_debug.AppendText("*****  " & inObj.CurrentItem_MAIN & vbCrLf)
                txt_debug.AppendText("*******************************" & vbCrLf)
            Else
                If inObj.ErrorText = "" Then
                    txt_debug.AppendText(inObj.CurrentItem & vbCrLf)
                Else
                    txt_debug.AppendText("   " & "GREŠKA: " & inObj.CurrentItem & vbCrLf & "       " & inObj.ErrorText & vbCrLf)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Columns are looked up by field name, so this must run after DataSource is set. The bound
    ''' table needs these column names.
    ''' </summary>
    Private Sub Set_DataGridView_APPEREANCE(ByRef inObj As DataGridView)
        Try

            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False
            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None

            '***** Onemogući ručno sortiranje GRID-a 
            For Each Col As DataGridViewColumn In inObj.Columns
                ' Sorting is turned off so the rows keep the order of the table.
                Col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            '*** Postavi kolone 
            SetGridColumn_Unvisible_All(inObj)

            '*** Vidljive 
            SetGridColumn_Properties(inObj, "pr_sys_broj", "Sys. Br.", 50, "", DataGridViewContentAlignment.MiddleLeft)
            ' Text fields use an empty format. The date fields below use dd.MM.yyyy.
            SetGridColumn_Properties(inObj, "pr_broj", "Broj", 80, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "do_name", "Dobavljač", 146, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "pr_datum", "Nadnevak", 90, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "pr_datum_knjizenja", "Knjiženje", 90, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)

            '*** Iznosi 
            SetGridColumn_Properties(inObj, "pr_osnovica", "Osnovica", 72, "N2", DataGridViewContentAlignment.MiddleRight)
            ' N2 shows two decimals with group separators from the current culture. For example,
            ' 1234.5 shows as 1.234,50 under a Croatian culture.
            SetGridColumn_Properties(inObj, "pr_pdv", "PDV", 64, "N2", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "pr_ukupno", "Ukupno", 76, "N2", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "pr_povratna_naknada", "Pov. Nak.", 62, "N2", DataGridViewContentAlignment.MiddleRight)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only sets fonts and colours. It touches no columns, so it can run whether or not data is
    ''' bound.
    ''' </summary>
    Private Sub Set_DataGridView_GUI(ByRef inObj As DataGridView)
        Try

            '*** Velicina i oblik slova 
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)

            '***** Grid boje * BackColor
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray

            ' Rows use the same dark grey as the grid background, so empty space and rows blend
            ' together. Selection is marked by a black background and brighter green text.
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.PaleGreen
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.SpringGreen

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_Prebacivanje_Izvjestaja_Click(sender As Object, e As EventArgs) Handles btn_Prebacivanje_Izvjestaja.Click
        Try

            StartOption_UPLOAD_PRIMKE()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
        Try

            ' Same exit path as Escape.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The two checks come first and then the confirmation, so nothing is
    ''' logged or opened after a refusal.
    ''' </summary>
    Private Sub StartOption_UPLOAD_PRIMKE()
        Try

            '***** Prebacivanje primki 
            If pub_ListaPrimki_DTable Is Nothing Then
                ' A Nothing table means no list was ever loaded. The zero-row check below covers a
                ' report that loaded but holds no receipts.
                MessageBox.Show("Prebacivanje primki nije dozvoljeno jer ne postoji učitana lista za odabrani nadnevak!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If pub_ListaPrimki_DTable.Rows.Count = 0 Then
                MessageBox.Show("Prebacivanje primki nije dozvoljeno jer izvještaj za odabrani nadnevak ne sadrži ni jednu primku!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            '***** Pitanje 
            If MessageBox.Show("Pokretanje postupka prebacivanja primki u centralni sustav?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            '*** Debug 
            txt_debug.Clear()
            ' txt_debug was cleared just before, so the log file written later holds only this
            ' run.
            txt_debug.AppendText("*************************" & vbCrLf)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" & vbCrLf)
            txt_debug.AppendText("*****  PRIMKI POKRENUT  " & vbCrLf)
            txt_debug.AppendText("*****  " & Now & vbCrLf)
            txt_debug.AppendText("*************************" & vbCrLf)
            ' Lets the header paint before the modal wait form takes over.
            Application.DoEvents()

            '***** Debug 
            Dim Wait_FRM = New frm_ugo_PRIMKE_WAIT
            ' The wait form gets this form and the same table it was bound to. The table is not
            ' reloaded or filtered first.
            Wait_FRM.Frm_Parent = Me
            Wait_FRM.Primke_DTable = pub_ListaPrimki_DTable
            ' Blocks until the wait form closes, so everything below runs after the transfer
            ' dialog ends.
            Wait_FRM.ShowDialog()

            '*** Debug 
            txt_debug.AppendText(vbCrLf)
            txt_debug.AppendText(vbCrLf)
            txt_debug.AppendText(vbCrLf)
            txt_debug.AppendText("*************************" & vbCrLf)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" & vbCrLf)
            txt_debug.AppendText("*****  PRIMKI ZAVRŠEN" & vbCrLf)
            ' The error line appears only for a nonzero count. For example, 3 writes "Broj
            ' grešaka: 3".
            If Wait_FRM.Cntr_ERR <> 0 Then
                txt_debug.AppendText("*****  Broj grešaka: " & Wait_FRM.Cntr_ERR & vbCrLf)
            End If
            ' Cntr_ERR is read above, before the form is disposed.
            Wait_FRM.Dispose()
            txt_debug.AppendText("*************************" & vbCrLf)

            '***** LOGiranje  
            mod_log_CreateLogFile("UploadPrimke_", txt_debug.Text)

            Application.DoEvents()

            '***** Nakon uspješnog prebacivanja primki učitavam listu sa ažuriranim statusima 
            Dim xDB As New cls_ugo_DB(PubVar_settings_CONN_STRING_BLUE_POS)
            ' The reloaded table replaces the old one. It comes from cls_ugo_DB using
            ' PubVar_settings_CONN_STRING_BLUE_POS, not from the wait form.
            pub_ListaPrimki_DTable = xDB.DBase_Get_PRIMKE_LIST

            '*** Učitavanje liste primki 
            DataGridView_Main.DataSource = pub_ListaPrimki_DTable

            '*** Set Grid 
            Set_DataGridView_APPEREANCE(DataGridView_Main)
            ' Styling is reapplied because rebinding a new table gives the grid a fresh set of
            ' columns.
            Set_DataGridView_GUI(DataGridView_Main)

            ' Shown whenever the dialog returns and the reload succeeds, even if Cntr_ERR was
            ' nonzero.
            MessageBox.Show("Postupak prebacivanja primki završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
