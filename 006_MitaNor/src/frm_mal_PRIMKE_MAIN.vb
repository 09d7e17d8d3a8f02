''' <summary>
''' Shows a list of receipt documents handed in through SetData in a styled grid, and lets the user
''' transfer them with F5 or a button. StartOption_UPLOAD_PRIMKE checks that the table exists and
''' has rows, then asks for confirmation. It writes a start banner to txt_debug and opens
''' frm_mal_PRIMKE_WAIT modally, passing it this form and the table. After that dialog closes it
''' writes a closing banner, saves the text as a log file, reloads the list from the database and
''' rebinds the grid. InsertLogMessage is public and appends progress entries to the same text box.
''' The wait form gets a reference to this form through Frm_Parent. Every handler catches exceptions
''' and shows them in a message box instead of letting them propagate.
''' </summary>
Public Class frm_mal_PRIMKE_MAIN
    ''' <summary>
    ''' Table bound to the grid. SetData fills it before the form loads, and it is replaced by a
    ''' fresh database read after every transfer. Because it is public, callers can also assign it
    ''' directly, but the grid only picks up a new value when one of the two DataSource lines runs.
    ''' </summary>
    Public pub_ListaPrimki_DTable As DataTable

    'FORM EVENTS
    '_______________________________________________________________________________________________________________________________________________________________________
    Private Sub frm_SYNC_ARTIKLI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txt_debug.Clear()

            ' The field is bound here on load and again after a transfer. A SetData call after
            ' Load stores the table but leaves the grid showing the old one. If the field is
            ' Nothing, the grid stays empty and the transfer refuses to start.
            DataGridView_Main.DataSource = pub_ListaPrimki_DTable

            ' Styling runs after DataSource is set, because the column loop and the per-column
            ' settings work on the columns the binding has just created.
            Call Set_DataGridView_APPEREANCE(Me.DataGridView_Main)
            Call Set_DataGridView_GUI(Me.DataGridView_Main)
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *******************************************************************************************************************
    '   Funckija obradjuje funkcijske tipke na formi
    ' *******************************************************************************************************************
    Private Sub frm_SYNC_ARTIKLI_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Only F5, which starts the same transfer as the button, and Escape are handled. All
            ' other keys fall through unchanged.
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOption_UPLOAD_PRIMKE()

                Case Keys.Escape
                    ' When this form is shown with ShowDialog, setting DialogResult closes it and
                    ' returns Cancel to the caller. btn_EXIT does the same thing.
                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *******************************************************************************************************************
    '   Prosledjuje tabelu s nalozima
    '       name: SetData
    ' *******************************************************************************************************************
    Public Sub SetData(ByVal in_DTable As DataTable)
        Try
            ' Only the reference is stored, so the caller and this form share the same DataTable
            ' object. Nothing is rebound here, so the call must come before the form loads for the
            ' rows to appear.
            pub_ListaPrimki_DTable = in_DTable
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' *******************************************************************************************************************
    '   procedura ažurira/insertira Log poruku
    '       name: InsertLogMessage
    ' *******************************************************************************************************************
    Public Sub InsertLogMessage(ByVal inObj As cls_pub_PROGRESS)
        Try
            ' There are three output shapes. A non-empty CurrentItem_MAIN produces a starred
            ' header block and ignores ErrorText. Otherwise an empty ErrorText gives a plain item
            ' line, and any error text gives a "GREŠKA" line with the message indented beneath it.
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
                    txt_debug.AppendText("   GREŠKA: " & inObj.CurrentItem & vbCrLf & _
                                         "       " & inObj.ErrorText & vbCrLf)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' *******************************************************************************************************************
    '   Procedura setira apearence datagridviewa
    '       name: Set_DataGridView_APPEREANCE
    ' *******************************************************************************************************************
    Private Sub Set_DataGridView_APPEREANCE(ByRef inObj As DataGridView)
        Try
            'osnovni parametri DG
            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False
            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None
            ' Sorting is switched off on every column, so rows always appear in the order of the
            ' bound table.
            For Each onecol As DataGridViewColumn In inObj.Columns
                onecol.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' ********************************************************************
            '   KOLONE
            ' ********************************************************************
            Call SetGridColumn_Unvisible_All(inObj)

            Call SetGridColumn_Properties(inObj, "pr_sys_broj", "Sys. Br.", 32, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pr_broj", "Broj", 40, "", DataGridViewContentAlignment.MiddleLeft)
            ' "dd.MM.yyyy" shows a date as day.month.year with padded digits, for example
            ' 05.03.2024. "N2" on the amount columns below shows two decimals, so 1234.5 appears
            ' as 1,234.50, with separators that follow the current culture.
            Call SetGridColumn_Properties(inObj, "pr_datum", "Nadnevak", 60, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pr_datum_knjizenja", "Knjiženje", 60, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "pr_osnovica", "Osnovica", 54, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pr_pdv", "PDV", 54, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pr_ukupno", "Ukupno", 64, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pr_zaduzenje_vpc", "Zaduž. VPC", 64, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pr_zaduzenje_pdv", "Zaduž. PDV", 54, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pr_zaduzenje_pov_naknada", "Zaduž. PNA", 54, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "pr_zaduzenje_mpc", "Zaduž. MPC", 64, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "do_name", "Dobavljač", 130, "", DataGridViewContentAlignment.MiddleRight)

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ' *******************************************************************************************************************
    '   Procedura setira GUI datagridviewa
    '       name: Set_DataGridView_GUI
    ' *******************************************************************************************************************
    Private Sub Set_DataGridView_GUI(ByRef inObj As DataGridView)
        Try
            'FONTOVI
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 7, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 7, FontStyle.Regular)

            'BOJE
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)

            'celije - column heders
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray

            'celije - redovi
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.PaleGreen

            'selektirane celije
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.SpringGreen

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'BUTTON EVENTS
    '_______________________________________________________________________________________________________________________________________________________________________
    ' *******************************************************************************************************************
    '   Poziva se program za prebacivanje primki
    '       name: btn_Prebacivanje_Izvjestaja_Click
    ' *******************************************************************************************************************
    Private Sub btn_Prebacivanje_Izvjestaja_Click(sender As Object, e As EventArgs) Handles btn_Prebacivanje_Izvjestaja.Click
        Try
            Call StartOption_UPLOAD_PRIMKE()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *******************************************************************************************************************
    '   Zatvaranje forme
    '       name: btn_EXIT_Click
    ' *******************************************************************************************************************
    Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
        Try

            ' This has the same effect as pressing Escape.
            Me.DialogResult = DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' *******************************************************************************************************************
    '   Poziva se program za prebacivanje primki
    '       name: StartOption_UPLOAD_PRIMKE
    ' *******************************************************************************************************************
    Private Sub StartOption_UPLOAD_PRIMKE()
        Try
            'provjerima sve necessary uslove za start programa
            If Me.pub_ListaPrimki_DTable Is Nothing Then
                MessageBox.Show("Prebacivanje primki nije dozvoljeno jer ne postoji učitana lista za odabrani nadnevak!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Me.pub_ListaPrimki_DTable.Rows.Count = 0 Then
                MessageBox.Show("Prebacivanje primki nije dozvoljeno jer izvještaj za odabrani nadnevak ne sadrži ni jednu primku!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'provjeri da li si siguran dali zelis popunit primke
            If MessageBox.Show("Pokretanje postupka prebacivanja primki u centralni sustav?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

            Else
                Exit Sub
            End If

            'pocetne poruke
            txt_debug.Clear()
            txt_debug.AppendText("*************************" & vbNewLine)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" & vbNewLine)
            txt_debug.AppendText("*****  PRIMKI POKRENUT  " & vbNewLine)
            txt_debug.AppendText("*****  " & Now & vbNewLine)
            txt_debug.AppendText("*************************" & vbNewLine)

            ' DoEvents lets the text box repaint the banner before the modal dialog below takes
            ' over the message loop.
            Application.DoEvents()

            'POKRETANJE IMPORT MODULA
            'pokretanje WAIT dialoga
            Dim frm_WAIT As New frm_mal_PRIMKE_WAIT
            ' ShowDialog blocks until the wait form closes. Its Cntr_ERR counter is read below
            ' before Dispose is called, so that read must stay ahead of the Dispose line.
            frm_WAIT.Frm_Parent = Me
            frm_WAIT.Primke_DTable = Me.pub_ListaPrimki_DTable
            frm_WAIT.ShowDialog()

            'isrpis broja ERR
            txt_debug.AppendText(vbCrLf)
            txt_debug.AppendText(vbCrLf)
            txt_debug.AppendText(vbCrLf)
            txt_debug.AppendText("*************************" & vbNewLine)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" & vbNewLine)
            txt_debug.AppendText("*****  PRIMKI ZAVRŠEN" & vbNewLine)


            ' The error line is written only when the count is nonzero, so a clean run ends with
            ' just the closing stars.
            If frm_WAIT.Cntr_ERR <> 0 Then txt_debug.AppendText("*****  Broj grešaka: " & frm_WAIT.Cntr_ERR & vbNewLine)
            frm_WAIT.Dispose()
            txt_debug.AppendText("*************************" & vbNewLine)

            'zapis log filea
            Call mod_log_CreateLogFile("UploadPrimke_", txt_debug.Text)

            'dohvat novog DT s listom primki
            Application.DoEvents()
            ' A fresh list is read through cls_mal_DB with the global connection string, so the
            ' grid reflects the state after the transfer. The table passed in through SetData is
            ' no longer referenced by this form.
            Dim objDB As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)
            pub_ListaPrimki_DTable = objDB.DBase_Get_PRIMKE_LIST()

            'setiranje novih podataka u DG
            DataGridView_Main.DataSource = pub_ListaPrimki_DTable

            ' Styling is applied again because rebinding to a new table resets the column set.
            ' Without this, every column would show with default headers and look.
            Call Set_DataGridView_APPEREANCE(Me.DataGridView_Main)
            Call Set_DataGridView_GUI(Me.DataGridView_Main)

            'finalna poruka
            MessageBox.Show("Postupak prebacivanja primki završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Any failure, including the database reload, lands here. In that case the final
            ' "završen" message is not shown.
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
