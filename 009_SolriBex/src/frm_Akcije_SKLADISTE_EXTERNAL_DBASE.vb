''' <summary>
''' A dialog that previews a warehouse stock snapshot and, once the user confirms, turns it into an
''' opening receipt saved to a destination database. The caller builds it with the origin and
''' destination database settings. It must then call SetData before showing it: SetData binds the
''' snapshot table to the grid, opens the destination database object, loads its item list and fills
''' the summary labels. On Load the grid columns are laid out and each row is colored by status,
''' quantity and value, and the coloring is redone after every sort. The start button converts the
''' snapshot, refuses an empty receipt, inserts it and closes with OK. Escape or the cancel button
''' closes with Cancel.
''' </summary>
Public Class frm_Akcije_SKLADISTE_EXTERNAL_DBASE

    ''' <summary>
    ''' Set only by SetData and read by btn_START_Click, so confirming before SetData has run fails
    ''' inside the start handler's Try and only shows an error message.
    ''' </summary>
    Private CurrentObj As cls_temp_stanje_skladista_to_document
    Private Current_DB_Settings_ORIG As cls_settings_dbase
    ''' <summary>
    ''' Only the destination settings reach a database object here; the origin settings are used
    ''' just for their label.
    ''' </summary>
    Private Current_DB_Settings_DEST As cls_settings_dbase

    ''' <summary>
    ''' The destination's item list, loaded by SetData and scanned row by row by GetSirovina_PovNak.
    ''' </summary>
    Private Sirovine_DTable As DataTable
    Private DbObj_DEST As cls_db
    Private DbObj_ORIG As cls_db

    ''' <summary>
    ''' Any failure here, such as settings passed as Nothing, is shown in a message box instead of
    ''' being thrown, so the form can still appear with empty connection labels.
    ''' </summary>
    Public Sub New(ByVal DB_Settings_ORIG As cls_settings_dbase, ByVal DB_Settings_DEST As cls_settings_dbase)

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            Me.Current_DB_Settings_ORIG = DB_Settings_ORIG
            Me.Current_DB_Settings_DEST = DB_Settings_DEST

            lbl_connection_string_ORIG.Text = Me.Current_DB_Settings_ORIG.CONNECTION_STRING
            lbl_connection_string_DEST.Text = Me.Current_DB_Settings_DEST.CONNECTION_STRING

            ' Add any initialization after the InitializeComponent() call.
            Me.SetDataGridViewColor(Me.DataGridView_StanjeSkladista)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_prebacivanje_pocetnog_stanja_stanje_skladista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetGridViewAppereance()
            Me.SetDataGridViewColor(Me.DataGridView_StanjeSkladista)

            ' The coloring reads the SOURCE_DEST_OK, KolicinaNaSkladistu and VrijednostZalihe
            ' cells, so it has effect only when SetData has already bound a table with those
            ' columns.
            Me.Redisplay_Grid_BackColor()

            ' Selecting the last row is skipped on an empty grid, where the index would be -1.
            If Me.DataGridView_StanjeSkladista.Rows.Count <> 0 Then
                Me.DataGridView_StanjeSkladista.Rows(Me.DataGridView_StanjeSkladista.Rows.Count - 1).Selected = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_prebacivanje_pocetnog_stanja_stanje_skladista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Setting DialogResult on a form shown modally closes it, just as the cancel button
            ' does.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '///////////////////////
    '////////////////////// SetData
    Public Sub SetData(ByVal inObj As cls_temp_stanje_skladista_to_document)
        Try
            Me.CurrentObj = inObj
            Me.lbl_nr.Text = "Broj sirovina u listi: " & inObj.DTable_Stanje_Skladista_SRC.Rows.Count

            Me.DataGridView_StanjeSkladista.DataSource = inObj.DTable_Stanje_Skladista_SRC

            ' The destination database object is created here and nowhere else, so inserting the
            ' receipt depends on SetData having run first.
            Me.DbObj_DEST = New cls_db(Me.Current_DB_Settings_DEST)
            Me.Sirovine_DTable = DbObj_DEST.DBase_Get_SIROVINE_LISTA()

            Me.lbl_broj_gresaka.Text = inObj.Errors_Count
            ' With this format 1234.5 is shown as "1,234.50" (separators follow the current
            ' culture), and 0 as "0.00".
            Me.lbl_total_za_dokument.Text = inObj.Total_DEST.ToString("####,##0.00")
            Me.lbl_total.Text = inObj.Total_SRC.ToString("####,##0.00")

            Me.lbl_broj_gresaka_kol_fin.Text = inObj.var_Count_Greske_Kol_Fin
            Me.lbl_broj_zero.Text = inObj.var_Count_Zero
            Me.lbl_broj_primka.Text = inObj.var_Count_Primka

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '///////////////////////
    '////////////////////// SetGridViewAppereance()
    Public Sub SetGridViewAppereance()
        Try
            DataGridView_StanjeSkladista.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            DataGridView_StanjeSkladista.MultiSelect = False

            ' Each call below names a bound column and passes its header text, width, format
            ' string and alignment, with the last argument running from 0 to 13 in the order
            ' listed.
            Call mod_datagrid_Set_Columns_UNVISIBLE_READONLY(Me.DataGridView_StanjeSkladista)
            Me.DataGridView_StanjeSkladista.DefaultCellStyle.Font = New Font("Tahoma", 8)

            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirID", "ID" & vbCrLf & "ORIG.", 50, "", DataGridViewContentAlignment.MiddleLeft, 0)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "si_id_pk_DEST", "ID" & vbCrLf & "DEST.", 50, "", DataGridViewContentAlignment.MiddleLeft, 1)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SOURCE_DEST_OK", "Status", 60, "", DataGridViewContentAlignment.MiddleLeft, 2)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "STATE", "Stat", 60, "", DataGridViewContentAlignment.MiddleLeft, 3)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirName", "Naziv sirovine", 170, "", DataGridViewContentAlignment.MiddleLeft, 4)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirJMJ", "JMJ", 40, "", DataGridViewContentAlignment.MiddleLeft, 5)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirPdvName", "PDV GRUPA", 70, "", DataGridViewContentAlignment.MiddleLeft, 6)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirKategorijaName", "Kateg.", 55, "", DataGridViewContentAlignment.MiddleLeft, 7)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirGrupaName", "Grupa", 80, "", DataGridViewContentAlignment.MiddleLeft, 8)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirMinKolicina", "Min. Kol.", 55, "N2", DataGridViewContentAlignment.MiddleRight, 9)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "SirPovNak", "Sir." & vbCrLf & "PovNak.", 55, "N2", DataGridViewContentAlignment.MiddleRight, 10)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "ProsjNabCijena", "Pr.nab. Cijena", 60, "N2", DataGridViewContentAlignment.MiddleRight, 11)
            ' Quantities use N3, three decimals, while prices and values use N2.
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "KolicinaNaSkladistu", "Kol. na Sklad.", 74, "N3", DataGridViewContentAlignment.MiddleRight, 12)
            mod_datagrid_Set_Appereance(Me.DataGridView_StanjeSkladista, "VrijednostZalihe", "Vrij. zalihe", 70, "N2", DataGridViewContentAlignment.MiddleRight, 13)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '///////////////////////
    '////////////////////// GetSirovina
    Public Function GetSirovina_PovNak(ByVal SirID As Integer) As Double
        Try
            Dim Rows_Count As Integer = Me.Sirovine_DTable.Rows.Count
            For i As Integer = 0 To Rows_Count - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Sirovine_DTable.Rows.Item(i).Item("si_id_pk")) = SirID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Sirovine_DTable.Rows.Item(i).Item("si_povratna_naknada"))
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0.0
        End Try
    End Function


    Private Sub btn_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_START.Click
        Try
            If MessageBox.Show("Potvrdite postupak kreiranja početne primke?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim inObj As cls_sklad_primka = mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA(Me.CurrentObj)
                ' An empty receipt stops the process before anything is written, and the dialog
                ' stays open.
                If inObj.SirovineList_DTable.Rows.Count = 0 Then
                    MessageBox.Show("Kreiranje početne primke je zaustavljen jer kreirana primka ne sadrži ni jednu stavku!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                inObj.RedniBrojUSistemu = 0
                ' DialogResult is set to OK only after the insert returns; if the insert throws,
                ' the catch shows the error and the dialog stays open.
                Me.DbObj_DEST.DBase_Insert_PRIMKA(inObj)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            MessageBox.Show("GREŠKA U KREIRANJU POČETNE PRIMKE!!!" & vbCrLf & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Called from both the constructor and Load. It stops users from adding, deleting, reordering
    ''' or resizing rows, and sets a black background and header with white rows and a gold
    ''' selection.
    ''' </summary>
    Public Sub SetDataGridViewColor(ByRef inDataGridView As DataGridView)
        Try
            inDataGridView.AllowUserToAddRows = False
            inDataGridView.AllowUserToDeleteRows = False
            inDataGridView.AllowUserToOrderColumns = False
            inDataGridView.AllowUserToResizeRows = False

            inDataGridView.BackgroundColor = Color.Black

            inDataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            inDataGridView.ColumnHeadersDefaultCellStyle.ForeColor = Color.Silver

            ' RowTemplate styles apply to rows created after this point; the per-row styles set in
            ' Redisplay_Grid_BackColor take precedence over them.
            inDataGridView.RowTemplate.DefaultCellStyle.BackColor = Color.White
            inDataGridView.RowTemplate.DefaultCellStyle.ForeColor = Color.Black

            inDataGridView.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Gold
            inDataGridView.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '////////////////////////////////////////
    '//////////////////////////////////////// Redisplay_Grid_BackColor
    Public Sub Redisplay_Grid_BackColor()
        Try
            Dim Rows_Count As Integer = Me.DataGridView_StanjeSkladista.Rows.Count
            Dim Kolicina As Double
            Dim SirovinaStatus As String
            Dim Vrijednost As Double

            ' The null-tolerant conversion helpers read each row's cells before the row's status,
            ' quantity and value are compared.
            For i As Integer = 0 To Rows_Count - 1
                SirovinaStatus = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_StanjeSkladista.Rows.Item(i).Cells("SOURCE_DEST_OK").Value)
                Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DataGridView_StanjeSkladista.Rows.Item(i).Cells("KolicinaNaSkladistu").Value)
                Vrijednost = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DataGridView_StanjeSkladista.Rows.Item(i).Cells("VrijednostZalihe").Value)

                ' Any status other than str_SIR_OK marks the row red but leaves the text color as
                ' it was, unlike the red branch below, which also sets white text.
                If SirovinaStatus <> str_SIR_OK Then
                    Me.DataGridView_StanjeSkladista.Rows.Item(i).DefaultCellStyle.BackColor = Color.Red
                Else
                    ' Example: quantity 5 and value 12.50 leaves the row uncolored; quantity 0 and
                    ' value 0 turns it light steel blue and sets STATE to "ZERO"; quantity 5 with
                    ' value 0, or any negative figure, falls to the red branch with white text.
                    If Kolicina > 0 And Vrijednost > 0 Then
                        ' ne farbaj
                    ElseIf Kolicina = 0 And Vrijednost = 0 Then
                        Me.DataGridView_StanjeSkladista.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightSteelBlue
                        Me.DataGridView_StanjeSkladista.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                        ' The STATE cell is written here, so it holds "ZERO" only for rows that
                        ' passed through this branch on a coloring pass.
                        Me.DataGridView_StanjeSkladista.Rows.Item(i).Cells("STATE").Value = "ZERO"
                    Else
                        Me.DataGridView_StanjeSkladista.Rows.Item(i).DefaultCellStyle.BackColor = Color.Red
                        Me.DataGridView_StanjeSkladista.Rows.Item(i).DefaultCellStyle.ForeColor = Color.White
                    End If

                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Row styles set earlier do not follow the data after a sort, so the whole coloring pass runs
    ''' again every time the grid is sorted.
    ''' </summary>
    Private Sub DataGridView_StanjeSkladista_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView_StanjeSkladista.Sorted
        Try
            Me.Redisplay_Grid_BackColor()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
