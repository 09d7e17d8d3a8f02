' Shows one day's sold-article rows in a grid with their summed total, and sends that report to
' the central system through a modal wait form. The caller must call SetData before the form
' loads, because Load binds the grid to the table SetData stored and prints the date it stored. F5
' or the transfer button runs StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA. That routine checks the
' table, asks for confirmation, and opens the wait form with this form as its parent plus the date
' and table. It then appends a summary with the wait form's error count to the log box and saves
' the log text to a file. InsertLogMessage is the public way to add progress entries to the same
' log box.
Imports System.Data.SqlClient
Imports System.IO.Ports

Public Class frm_mal_DNEVNI_IZVJESTAJ_MAIN
    'PUBLIC VARIABLES FOR SET_DATA --------------------------------------------------------------------------------
    Public pub_Prodani_Artikli_DTable As DataTable
    ''' <summary>
    ''' If SetData was never called this holds the Date default, so the label shows the minimum date
    ''' rather than failing.
    ''' </summary>
    Public pub_Nadnevak As Date

#Region "FORM: BASIC EVENTS ##################################################################################################################"


    ''' <summary>
    ''' Expects SetData to have run already; the grid is bound before it is styled, since the
    ''' styling steps walk the grid's columns, which exist only once the bound table has generated
    ''' them.
    ''' </summary>
    Private Sub frm_SYNC_ARTIKLI_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            '//******************************   
            '//*** DEBUG
            txt_debug.Clear()

            '//******************************   
            '//*** INIT
            lbl_date.Text = pub_Nadnevak.ToString("dd.MM.yyyy")

            '//***********************************   
            '//*** INIT
            DataGridView_Main.DataSource = pub_Prodani_Artikli_DTable         '// Important
            ' Hides and configures columns, so it must follow the DataSource assignment above or
            ' it would find no columns to act on.
            Set_DataGridView_APPEREANCE(DataGridView_Main)      '// Important
            Set_DataGridView_GUI(DataGridView_Main)             '// Important

        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' F5 does the same as the transfer button; Escape sets a Cancel result, which closes the form
    ''' when it is shown modally.
    ''' </summary>
    Private Sub frm_SYNC_ARTIKLI_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    '//******************************    
                    '//*** Prebacivanje dnevnog izvještaja u centralu
                    StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region '// FORM: BASIC EVENTS *****************************************************************************************************************

#Region "FORM: PUBLIC FUNCTIONS ##############################################################################################################"


    ''' <summary>
    ''' Stores the date and table, then sums the Total column of every row for the label; e.g.
    ''' totals 12.5, 7.25 and 1000 give 1019.75, shown as 1,019.75 with the group and decimal marks
    ''' of the current culture. An empty table gives 0.00.
    ''' </summary>
    Public Sub SetData(in_Date As DateTime, in_DTable As DataTable)
        Try
            pub_Nadnevak = in_Date
            pub_Prodani_Artikli_DTable = in_DTable


            '//*******************************************************************************     
            '//*** izracunaj total

            Dim pDecimal As Double = 0

            ' A Nothing table or a missing Total column throws here, so the caught error is shown
            ' and the label keeps its old text, while both fields are already assigned.
            For Each tmpDRow As DataRow In pub_Prodani_Artikli_DTable.Rows
                pDecimal += DB_Database_To_App_GetDouble(tmpDRow.Item("Total"))
            Next


            lbl_ukupno.Text = pDecimal.ToString("####,##0.00")

        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one of three entry shapes. A non-empty CurrentItem_MAIN gives a starred heading block
    ''' and ignores the other fields. Otherwise it writes CurrentItem as a plain line, or as an
    ''' error line with ErrorText indented beneath it. VB string equality treats Nothing as equal to
    ''' "", so unset fields count as empty.
    ''' </summary>
    Public Sub InsertLogMessage(inObj As cls_pub_PROGRESS)
        Try
            If inObj.CurrentItem_MAIN <> "" Then
                txt_debug.AppendText(vbNewLine)
                txt_debug.AppendText(vbNewLine)
                txt_debug.AppendText("*******************************" + vbNewLine)
                txt_debug.AppendText("*****  " + inObj.CurrentItem_MAIN + vbNewLine)
                txt_debug.AppendText("*******************************" + vbNewLine)
            Else
                If inObj.ErrorText = "" Then
                    txt_debug.AppendText(inObj.CurrentItem + vbNewLine)
                Else
                    txt_debug.AppendText("   GREŠKA: " + inObj.CurrentItem + vbNewLine + "       " + inObj.ErrorText + vbNewLine)
                End If
            End If
        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "FORM: PRIVATE FUNCTIONS #############################################################################################################"


    ''' <summary>
    ''' Turns off sorting on every current column and hides them all via
    ''' SetGridColumn_Unvisible_All. It then calls SetGridColumn_Properties once for each named
    ''' source column, passing a header caption, a number, a format string and an alignment.
    ''' </summary>
    Private Sub Set_DataGridView_APPEREANCE(ByRef inObj As System.Windows.Forms.DataGridView)
        Try
            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False
            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None
            For Each tmpColumn As DataGridViewColumn In inObj.Columns
                tmpColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            '//*************************************************
            Call SetGridColumn_Unvisible_All(inObj)

            ' Format strings: dd.MM.yyyy for the date column, N0 for a whole-number percentage, N2
            ' for two-decimal amounts, and empty for text and ID columns.
            SetGridColumn_Properties(inObj, "rz_dan", "Nadnevak", 60, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "ar_id_pk", "ID. Art.", 32, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "ar_sifra", "Šifra", 40, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "ar_naziv", "Naziv artikla", 148, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "ga_name", "Grupa", 80, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "np_name", "Plaćanje", 74, "", DataGridViewContentAlignment.MiddleLeft)
            SetGridColumn_Properties(inObj, "np_sort", "Pl. ID", 26, "", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "gpdv_postotak", "PDV (%)", 32, "N0", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "rs_cijena", "Cijena", 50, "N2", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "Kolicina", "Količina", 48, "N2", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "PDV", "PDV", 50, "N2", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "PovNaknada", "Pov. Nak.", 44, "N2", DataGridViewContentAlignment.MiddleRight)
            SetGridColumn_Properties(inObj, "Total", "Ukupno", 56, "N2", DataGridViewContentAlignment.MiddleRight)

        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a small Tahoma font for cells and headers, and a dark colour scheme whose row and
    ''' selection colours live in RowsDefaultCellStyle.
    ''' </summary>
    Private Sub Set_DataGridView_GUI(ByRef inObj As System.Windows.Forms.DataGridView)
        Try
            '//******************************************************************************
            '//*** FONT -----------------------------------------------------------------------
            inObj.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Regular)

            '//******************************************************************************
            '//*** Colors -----------------------------------------------------------------------

            '//*** ovo mora--------------------------
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)

            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Silver

            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)     ''//*** ovo mora
            inObj.RowsDefaultCellStyle.ForeColor = Color.DarkKhaki       ''//*** ovo mora

            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black   ''//*** ovo mora
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.Khaki       ''//*** ovo mora
        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "FORM: Buttons EVENTS ################################################################################################################"

    ''' <summary>
    ''' Same path as the F5 key in the KeyDown handler.
    ''' </summary>
    Private Sub btn_Prebacivanje_Izvjestaja_Click(sender As Object, e As System.EventArgs) Handles btn_Prebacivanje_Izvjestaja.Click
        Try
            '//*** poziv funkcije
            StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btn_EXIT_Click(sender As Object, e As System.EventArgs) Handles btn_EXIT.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "FORM: START FUNCTIONS ###############################################################################################################"

    ''' <summary>
    ''' Refuses to run on a Nothing table or one with zero rows, and stops unless the user confirms
    ''' with OK. Only then does it clear the log and hand the work to the wait form.
    ''' </summary>
    Private Sub StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
        Try
            '//**********************************************************************************************************************************
            '//*** Ako nema ucitane liste ili liste bez stavki onda ne moze raditi prebacivanje
            If pub_Prodani_Artikli_DTable Is Nothing Then
                MessageBox.Show("Prebacivanja dnevnog izvještaja prodaje artikala nije dozvoljeno jer ne postoji učitana lista za odabrani nadnevak!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If pub_Prodani_Artikli_DTable.Rows.Count = 0 Then
                MessageBox.Show("Prebacivanja dnevnog izvještaja nije dozvoljeno jer izvještaj za odabrani nadnevak ne sadrži ni jednu stavku!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            '//*** If cancel than exit
            If MessageBox.Show("Pokretanje postupka prebacivanja dnevnog izvještaja prodaje artikala u centralni sustav?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            ' The log is cleared here, so the file written at the end covers only this run plus
            ' anything appended while the wait form was open.
            txt_debug.Clear()
            txt_debug.AppendText("*************************" + vbNewLine)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" + vbNewLine)
            txt_debug.AppendText("*****  DNEVNOG IZVJEŠTAJA POKRENUT" + vbNewLine)
            ' Now is concatenated with &, so the timestamp uses the current culture's default
            ' date-time text.
            txt_debug.AppendText("*****  " & Now & vbNewLine)
            txt_debug.AppendText("*************************" + vbNewLine)
            ' Lets the log box repaint before the modal dialog takes over the message loop.
            Application.DoEvents()


            Dim frmToOpen As frm_mal_DNEVNI_IZVJESTAJ_WAIT
            frmToOpen = New frm_mal_DNEVNI_IZVJESTAJ_WAIT()
            ' The wait form receives this form, the day and the same table instance as SetData
            ' stored, so it can report back through this form's public members.
            frmToOpen.Frm_Parent = Me
            frmToOpen.CurDay = pub_Nadnevak
            frmToOpen.MainDTable = pub_Prodani_Artikli_DTable

            ' Blocks here until the wait form closes; the lines after it run only once the
            ' transfer has finished or been closed.
            frmToOpen.ShowDialog()


            txt_debug.AppendText(vbNewLine)
            txt_debug.AppendText(vbNewLine)
            txt_debug.AppendText(vbNewLine)
            txt_debug.AppendText("*************************" + vbNewLine)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" + vbNewLine)
            txt_debug.AppendText("*****  DNEVNOG IZVJEŠTAJA ZAVRŠEN" + vbNewLine)
            ' The error count is printed only when it is non-zero, and it is read before the wait
            ' form is disposed.
            If frmToOpen.Cntr_ERR <> 0 Then
                txt_debug.AppendText("*****  Broj grešaka: " & frmToOpen.Cntr_ERR & vbNewLine)
            End If
            frmToOpen.Dispose()
            txt_debug.AppendText("*************************" + vbNewLine)
            ' Saves the whole log box text, including entries added during the dialog, under the
            ' UploadProdajaArtikala_ prefix.
            mod_log_CreateLogFile("UploadProdajaArtikala_", txt_debug.Text)

            Application.DoEvents()
            ' Reports completion even when errors were counted; the count itself appears only in
            ' the log.
            MessageBox.Show("Postupak prebacivanja dnevnog izvještaja prodaje artikala završen.", "Info", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch Ex As Exception
            MessageBox.Show(Ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#End Region

End Class
