' Shows one day's sold-article list in a read-only grid with its summed total, and on confirmation
' hands that list to a modal wait form that transfers the daily report to the central system.
' Callers must call SetData before the form loads, because Load binds the grid to the table and
' date stored there. The transfer starts from F5 or the button, writes a banner into the debug
' box, and passes this form, the day and the table to the wait form. InsertLogMessage is public so
' that progress objects can be written into the same box. Afterwards the whole debug text is saved
' as a log file.
Option Explicit On
Option Strict On

Imports System.Data.OleDb
Public Class frm_ugo_DNEVNI_IZVJESTAJ_MAIN

    'Public Variables
    Public pub_Prodani_Artikli_DTable As DataTable
    ''' <summary>
    ''' Set by SetData. It is shown as dd.MM.yyyy in the date label and passed to the wait form as
    ''' the day being transferred.
    ''' </summary>
    Public pub_Nadnevak As Date

#Region "Initialization"

    ''' <summary>
    ''' The grid is bound before the setup routines run, so the column loops in
    ''' Set_DataGridView_APPEREANCE see the columns generated from the bound table. If SetData was
    ''' never called, the table is Nothing and there are no columns to set up.
    ''' </summary>
    Private Sub frm_ugo_DNEVNI_IZVJESTAJ_MAIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Clear debug
            txt_debug.Clear()

            'Set date
            lbl_date.Text = pub_Nadnevak.ToString("dd.MM.yyyy")

            'Set Data 
            DataGridView_Main.DataSource = pub_Prodani_Artikli_DTable

            'Set DataGridView
            Set_DataGridView_APPEREANCE(DataGridView_Main)
            Set_DataGridView_GUI(DataGridView_Main)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' F5 runs the same transfer as the button. Escape sets DialogResult to Cancel, which closes
    ''' the form when it was opened with ShowDialog.
    ''' </summary>
    Private Sub frm_ugo_DNEVNI_IZVJESTAJ_MAIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    'Start Copy Proocess
                    StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
               MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the date and table, then sums the TOTAL column row by row. For example, rows
    ''' totalling 1000.5 and 234 give 1234.5, shown as 1,234.50 with culture separators. If TOTAL is
    ''' missing, the exception is reported after both fields are already assigned.
    ''' </summary>
    Public Sub SetData(ByVal in_Date As Date, ByVal in_DTable As DataTable)
        Dim Total_Ukupno As Double
        Try
            'Main TEXt
            pub_Nadnevak = in_Date

            'Set DataSource
            pub_Prodani_Artikli_DTable = in_DTable

            'Evaluate Ukupno
            Total_Ukupno = 0

            'Loop all Rows
            For Each psRow As DataRow In in_DTable.Rows
                'Add Total 
                Total_Ukupno += DB_Database_To_App_GetDouble(psRow("TOTAL"))
            Next

            'Set Total
            lbl_ukupno.Text = Total_Ukupno.ToString("####,##0.00")

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Public Subs"

    ''' <summary>
    ''' Formats one progress entry. A non-empty CurrentItem_MAIN is written as a starred section
    ''' banner after two blank lines. Otherwise CurrentItem is written as a plain line when
    ''' ErrorText is empty, or as an indented error line followed by ErrorText.
    ''' </summary>
    Public Sub InsertLogMessage(ByVal inObj As cls_pub_PROGRESS)
        Try
            'Check mode
            If inObj.CurrentItem_MAIN <> "" Then
                txt_debug.AppendText(ControlChars.NewLine)
                txt_debug.AppendText(ControlChars.NewLine)
                txt_debug.AppendText("*******************************" + ControlChars.NewLine)
                txt_debug.AppendText("*****  " + inObj.CurrentItem_MAIN + ControlChars.NewLine)
                txt_debug.AppendText("*******************************" + ControlChars.NewLine)

            Else
                ' With no ErrorText the entry counts as a success line; any text marks it as an
                ' error.
                If inObj.ErrorText = "" Then
                    txt_debug.AppendText(inObj.CurrentItem + ControlChars.NewLine)
                Else
                    txt_debug.AppendText("   GREŠKA: " + inObj.CurrentItem + ControlChars.NewLine + "       " + inObj.ErrorText + ControlChars.NewLine)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "DataGrid Setup"

    ''' <summary>
    ''' Sets single full-row selection and no borders, and makes every column not sortable so the
    ''' rows keep the table's order. SetGridColumn_Unvisible_All runs before the per-column calls,
    ''' and each call names a column and gives its header, width, format string and alignment.
    ''' </summary>
    Private Sub Set_DataGridView_APPEREANCE(ByRef inObj As DataGridView)
        Try

            inObj.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            inObj.MultiSelect = False

            inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
            inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
            inObj.BorderStyle = BorderStyle.None

            'Set Sort Mode
            For Each psColumn As DataGridViewColumn In inObj.Columns
                psColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            'Invisible ALl
            SetGridColumn_Unvisible_All(inObj)

            'Set COLUMNS
            Call SetGridColumn_Properties(inObj, "rz_dan", "Nadnevak", 60, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)
            ' An empty format string leaves the value's default text; N0 prints whole numbers and
            ' N2 prints two decimals, right-aligned for the numeric columns.
            Call SetGridColumn_Properties(inObj, "ar_id_pk", "ID. Art.", 36, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "ar_sifra", "Šifra", 40, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "ar_naziv", "Naziv artikla", 124, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "syak_name", "Kateg.", 50, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "np_name", "Plaćanje", 76, "", DataGridViewContentAlignment.MiddleLeft)
            Call SetGridColumn_Properties(inObj, "np_sort", "Pl. ID", 30, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "gpdv_postotak", "PDV (%)", 32, "N0", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "gpnp_postotak", "PNP (%)", 32, "N0", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "ar_cijena", "Cijena", 50, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "Kolicina", "Količina", 50, "", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "PDV", "PDV", 50, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "PNP", "PNP", 50, "N2", DataGridViewContentAlignment.MiddleRight)
            Call SetGridColumn_Properties(inObj, "TOTAL", "Ukupno", 60, "N2", DataGridViewContentAlignment.MiddleRight)


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                               MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies 7-point Tahoma to cells and headers, plus a dark palette of black headers, dark grey
    ''' rows, and khaki text for normal and selected rows.
    ''' </summary>
    Private Sub Set_DataGridView_GUI(ByRef inObj As DataGridView)
        Try
            'Set Row Format
            inObj.DefaultCellStyle.Font = New Font("Tahoma", 7, FontStyle.Regular)
            inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 7, FontStyle.Regular)

            'Summary Colors - BACKGROUNDS
            inObj.BackgroundColor = Color.FromArgb(32, 32, 32)
            inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Silver
            inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
            inObj.RowsDefaultCellStyle.ForeColor = Color.DarkKhaki
            inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
            inObj.RowsDefaultCellStyle.SelectionForeColor = Color.Khaki

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Option Subs Button"

    ''' <summary>
    ''' Same entry point as the F5 key, so both routes get the same guards and confirmation.
    ''' </summary>
    Private Sub btn_Prebacivanje_Izvjestaja_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Prebacivanje_Izvjestaja.Click
        Try
            StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel closes the dialog without starting a transfer.
    ''' </summary>
    Private Sub btn_EXIT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_EXIT.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Get and Write Functions"

    ''' <summary>
    ''' Runs the transfer in this order: guard against no table, guard against zero rows, ask for
    ''' confirmation, write a start banner, run the wait form modally, write an end banner, save the
    ''' log and tell the user. Each guard exits before the debug box is cleared, so an earlier log
    ''' stays visible.
    ''' </summary>
    Private Sub StartOption_PREBACIVANJE_DNEVNOG_IZVJESTAJA()
        Try
            'Check - LOAd First
            If pub_Prodani_Artikli_DTable Is Nothing Then
                MessageBox.Show("Prebacivanja dnevnog izvještaja prodaje artikala nije dozvoljeno jer ne postoji učitana lista za odabrani nadnevak!", "Greška", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'Check - Existing Items?
            If pub_Prodani_Artikli_DTable.Rows.Count = 0 Then
                MessageBox.Show("Prebacivanja dnevnog izvještaja nije dozvoljeno jer izvještaj za odabrani nadnevak ne sadrži ni jednu stavku!", "Greška", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Anything other than OK, including closing the question box, leaves without clearing
            ' or logging.
            If MessageBox.Show("Pokretanje postupka prebacivanja dnevnog izvještaja prodaje artikala u centralni sustav?", "Pitanje", _
                        MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub

            'Clear debug
            txt_debug.Clear()

            'Insert Start Info
            txt_debug.AppendText("*************************" + ControlChars.NewLine)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" + ControlChars.NewLine)
            txt_debug.AppendText("*****  DNEVNOG IZVJEŠTAJA POKRENUT" + ControlChars.NewLine)
            txt_debug.AppendText("*****  " + CStr(Now) + ControlChars.NewLine)
            txt_debug.AppendText("*************************" + ControlChars.NewLine)
            ' Lets the text box repaint the start banner before the modal wait form takes over the
            ' screen.
            Application.DoEvents()

            'Open WAIT form
            Dim myForm As New frm_ugo_DNEVNI_IZVJESTAJ_WAIT
            ' The wait form gets this form, the day and the sold-articles table; the table
            ' reference is the same one bound to the grid.
            myForm.Frm_Parent = Me
            myForm.CurDay = pub_Nadnevak
            myForm.MainDTable = pub_Prodani_Artikli_DTable
            ' Blocks until the wait form closes, so everything after this runs only once its work
            ' has finished.
            myForm.ShowDialog()

            'Insert End Info
            txt_debug.AppendText(ControlChars.NewLine)
            txt_debug.AppendText(ControlChars.NewLine)
            txt_debug.AppendText(ControlChars.NewLine)
            txt_debug.AppendText("*************************" + ControlChars.NewLine)
            txt_debug.AppendText("*****  POSTUPAK PREBACIVANJA" + ControlChars.NewLine)
            txt_debug.AppendText("*****  DNEVNOG IZVJEŠTAJA ZAVRŠEN" + ControlChars.NewLine)
            ' Cntr_ERR is read before Dispose, and the error-count line is added only when it is
            ' non-zero.
            If myForm.Cntr_ERR <> 0 Then txt_debug.AppendText("*****  Broj grešaka: " + CStr(myForm.Cntr_ERR) + ControlChars.NewLine)
            myForm.Dispose()
            ' The footer is finished before the text is saved, so the log file under the
            ' UploadProdajaArtikala_ prefix holds the full banner-to-banner record.
            txt_debug.AppendText("*************************" + ControlChars.NewLine)

            'Create File
            mod_log_CreateLogFile("UploadProdajaArtikala_", txt_debug.Text)
            ' Gives the UI a chance to process pending messages before the final info box appears.
            Application.DoEvents()

            'Dialog Info
            MessageBox.Show("Postupak prebacivanja dnevnog izvještaja prodaje artikala završen.", "Info", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
