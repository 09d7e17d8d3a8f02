''' <summary>
''' A modal dialog that fills one cls_temp_generator_racuna_settings object: the constructor gives
''' it six empty article DataViews and binds each to one of six grids, and Load styles those grids
''' and then applies a fixed set of starting values. Those starting values end by copying every row
''' of Current_MAIN_object.DataTable_Artikli into the six views by position, in five blocks of
''' CInt(N/6) rows, with whatever is left in the sixth. The six views are shared state: the settings
''' object, the grids and the tab-page lookups all refer to the same instances, so rows changed
''' through a grid are changed in the settings object too. OK copies the remaining control values
''' into the object and closes with DialogResult.OK, while Cancel and Escape close with Cancel and
''' write none of those control values.
''' </summary>
Public Class frm_TestPodaci_GENERATOR_RACUNA_EDIT

    ''' <summary>
    ''' The single settings instance this dialog edits, created with the form. The constructor
    ''' stores the six article views in it and btn_OK_Click writes the scalar settings into it. It
    ''' is public, so the result can be read from this field after the dialog closes.
    ''' </summary>
    Public CurrentGenerRacSettings_Obj As New cls_temp_generator_racuna_settings
    'INICIJALIZACIJA FORME
    Public Sub New()

        ' Any exception here is shown and the rest of the constructor is skipped. Because the
        ' views are created and bound last, a failing SelectedIndex (for example a combo with
        ' fewer than two items) would leave the grids without a data source, and the column
        ' lookups in Load would then fail.
        Try
            InitializeComponent()
            'nit default vrijednosti za inputs
            NumericUpDown_Iznos.Value = 500
            DateTimePicker_START.Value = Now.AddDays(-7)
            DateTimePicker_END.Value = Now

            ' Index 1 is the second item. btn_OK_Click treats only index 0 as switching an option
            ' on, so these defaults mean off until Load changes them.
            ComboBox_NaciniPlacanja.SelectedIndex = 1
            ComboBox_KombPlacanjePlacanja.SelectedIndex = 1
            ComboBox_Konobari.SelectedIndex = 1
            ComboBox_Stolovi.SelectedIndex = 1
            ComboBox_Kase.SelectedIndex = 1
            ComboBox_R1R2.SelectedIndex = 1
            ComboBox_Narucitelj.SelectedIndex = 1
            ComboBox_Popust.SelectedIndex = 1

            'init fiskalne postotke
            cmb_fisk_postotak_naknadno_prijavljenih_racuna.SelectedIndex = 0
            cmb_fisk_postotak_prijavljenih_paragon_racuna.SelectedIndex = 0

            'init prazne data_view_iteme
            CurrentGenerRacSettings_Obj.ListaArtikalaDView_1 = GetEmptyArticle_DataView()
            CurrentGenerRacSettings_Obj.ListaArtikalaDView_2 = GetEmptyArticle_DataView()
            CurrentGenerRacSettings_Obj.ListaArtikalaDView_3 = GetEmptyArticle_DataView()
            CurrentGenerRacSettings_Obj.ListaArtikalaDView_4 = GetEmptyArticle_DataView()
            CurrentGenerRacSettings_Obj.ListaArtikalaDView_5 = GetEmptyArticle_DataView()
            CurrentGenerRacSettings_Obj.ListaArtikalaDView_6 = GetEmptyArticle_DataView()

            'VEZANJA PRAZNIH DATAVIEW_OBJEKATA
            Me.DataGridView_ArtikliList_1.DataSource = CurrentGenerRacSettings_Obj.ListaArtikalaDView_1
            Me.DataGridView_ArtikliList_2.DataSource = CurrentGenerRacSettings_Obj.ListaArtikalaDView_2
            Me.DataGridView_ArtikliList_3.DataSource = CurrentGenerRacSettings_Obj.ListaArtikalaDView_3
            Me.DataGridView_ArtikliList_4.DataSource = CurrentGenerRacSettings_Obj.ListaArtikalaDView_4
            Me.DataGridView_ArtikliList_5.DataSource = CurrentGenerRacSettings_Obj.ListaArtikalaDView_5
            Me.DataGridView_ArtikliList_6.DataSource = CurrentGenerRacSettings_Obj.ListaArtikalaDView_6

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'LOADI FORME
    Public Sub frm_alati_generator_racuna_edit_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Styling runs here, after the bindings made in the constructor, because it looks up grid
        ' columns by the names the empty views define. Each call catches its own errors, so one
        ' failing grid does not stop the others or TESTNE_VRIJEDNOSTI.
        Try

            'podesavanje tabControla
            SetGridViewAppereance_Artikli(DataGridView_ArtikliList_1)
            SetGridViewAppereance_Artikli(DataGridView_ArtikliList_2)
            SetGridViewAppereance_Artikli(DataGridView_ArtikliList_3)
            SetGridViewAppereance_Artikli(DataGridView_ArtikliList_4)
            SetGridViewAppereance_Artikli(DataGridView_ArtikliList_5)
            SetGridViewAppereance_Artikli(DataGridView_ArtikliList_6)

            'namjestiti odgovarajuce vrijednosti kao default vrijednosti za prikaz generatora...
            TESTNE_VRIJEDNOSTI()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    'ESCAPE FUNKCIJA
    Private Sub frm_alati_generator_racuna_edit_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it with Cancel, the same
            ' result as btn_CANCEL_Click. On this path the control values are not copied into
            ' CurrentGenerRacSettings_Obj.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'IZGLED GRID-a
    Public Sub SetGridViewAppereance_Artikli(ByRef DataGridView_Artikli As DataGridView)
        Try
            'namjesti visi selection u gridu sada
            DataGridView_Artikli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            DataGridView_Artikli.MultiSelect = False

            'namjesti da iskljuci prikaz nepotrebnih columns
            DataGridView_Artikli.Columns("ar_id_pk").Visible = False
            DataGridView_Artikli.Columns("ar_sifra").Visible = True
            DataGridView_Artikli.Columns("ar_naziv").Visible = True
            DataGridView_Artikli.Columns("ar_jmj").Visible = True
            DataGridView_Artikli.Columns("ar_cijena").Visible = True

            DataGridView_Artikli.Columns("ar_cijena_popust").Visible = False
            DataGridView_Artikli.Columns("ar_kategorija_fk").Visible = False
            DataGridView_Artikli.Columns("ar_grupa_fk").Visible = False
            DataGridView_Artikli.Columns("ar_pnp_fk").Visible = False
            DataGridView_Artikli.Columns("ar_mjesto_izdavanja_fk").Visible = False
            DataGridView_Artikli.Columns("ar_grupa_pica_fk").Visible = False
            DataGridView_Artikli.Columns("ar_pdv_fk").Visible = False

            DataGridView_Artikli.Columns("syak_name").Visible = True
            DataGridView_Artikli.Columns("ga_name").Visible = False
            DataGridView_Artikli.Columns("mi_oznaka").Visible = False
            DataGridView_Artikli.Columns("sypk_name").Visible = False

            DataGridView_Artikli.Columns("gpnp_name").Visible = True
            DataGridView_Artikli.Columns("gpdv_name").Visible = True

            DataGridView_Artikli.Columns("NormativItems").Visible = False
            DataGridView_Artikli.Columns("gpdv_postotak").Visible = False
            DataGridView_Artikli.Columns("gpnp_postotak").Visible = False
            DataGridView_Artikli.Columns("ar_time_inserted").Visible = False

            DataGridView_Artikli.Columns("ar_sifra").Width = 30
            DataGridView_Artikli.Columns("ar_naziv").Width = 140
            DataGridView_Artikli.Columns("ar_jmj").Width = 40
            DataGridView_Artikli.Columns("ar_cijena").Width = 60
            DataGridView_Artikli.Columns("syak_name").Width = 68
            DataGridView_Artikli.Columns("gpnp_name").Width = 64
            DataGridView_Artikli.Columns("gpdv_name").Width = 74

            DataGridView_Artikli.Columns("ar_sifra").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridView_Artikli.Columns("ar_naziv").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridView_Artikli.Columns("ar_jmj").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("ar_cijena").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("syak_name").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("gpnp_name").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("gpdv_name").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("ar_sifra").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridView_Artikli.Columns("ar_naziv").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridView_Artikli.Columns("ar_jmj").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("ar_cijena").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("syak_name").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("gpnp_name").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_Artikli.Columns("gpdv_name").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'format cijene
            DataGridView_Artikli.Columns("ar_cijena").DefaultCellStyle.Format = "N2"

            'CHECK IZNAD GRID-a - limitirati
            DataGridView_Artikli.Columns("ar_sifra").ReadOnly = True
            DataGridView_Artikli.Columns("ar_naziv").ReadOnly = True
            DataGridView_Artikli.Columns("ar_jmj").ReadOnly = True
            DataGridView_Artikli.Columns("ar_cijena").ReadOnly = True
            DataGridView_Artikli.Columns("syak_name").ReadOnly = True
            DataGridView_Artikli.Columns("gpnp_name").ReadOnly = True
            DataGridView_Artikli.Columns("gpdv_name").ReadOnly = True

            DataGridView_Artikli.Columns("ar_sifra").HeaderText = "Š."
            DataGridView_Artikli.Columns("ar_naziv").HeaderText = "Naziv artikla"
            DataGridView_Artikli.Columns("ar_jmj").HeaderText = "JMJ"
            DataGridView_Artikli.Columns("ar_cijena").HeaderText = "Cijena"

            DataGridView_Artikli.Columns("syak_name").HeaderText = "Kat."
            DataGridView_Artikli.Columns("gpnp_name").HeaderText = "PNP"
            DataGridView_Artikli.Columns("gpdv_name").HeaderText = "PDV"
        Catch ex As Exception
            ' Unlike the other handlers, this one shows ex.ToString, so the message includes the
            ' exception type and stack trace.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'DataView - prazna...
    Public Function GetEmptyArticle_DataView() As DataView
        ' Declared outside the Try so the catch can still return a view over whatever columns were
        ' added before a failure.
        Dim n_DT_Artikli As New DataTable
        Try
            n_DT_Artikli.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("ar_sifra", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("ar_naziv", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("ar_jmj", Type.GetType("System.String"))

            ' Prices and the two percentage columns are Double, and the key columns and
            ' NormativItems are Int32. A copied value that cannot be stored as its column's type
            ' makes that copy throw.
            n_DT_Artikli.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            n_DT_Artikli.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
            n_DT_Artikli.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("ar_pnp_fk", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("ar_mjesto_izdavanja_fk", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("ar_grupa_pica_fk", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("ar_pdv_fk", Type.GetType("System.Int32"))

            n_DT_Artikli.Columns.Add("syak_name", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("ga_name", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("mi_oznaka", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("sypk_name", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("gpnp_name", Type.GetType("System.String"))
            n_DT_Artikli.Columns.Add("gpdv_name", Type.GetType("System.String"))

            n_DT_Artikli.Columns.Add("NormativItems", Type.GetType("System.Int32"))
            n_DT_Artikli.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            n_DT_Artikli.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            n_DT_Artikli.Columns.Add("ar_time_inserted", Type.GetType("System.DateTime"))

            ' DefaultView is unfiltered and unsorted, and AddNew on it inserts into this table,
            ' which is what StartOptions_AutoInsertArticles relies on.
            GetEmptyArticle_DataView = n_DT_Artikli.DefaultView

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return n_DT_Artikli.DefaultView
        End Try
    End Function

    'Returnaj selektirani DataView_Artikli
    Public Function GetCurrentlySelected_Article_DataView() As DataView
        Try
            ' Matches the tab by its Name, not its caption, so the captions rewritten by
            ' StartOptions_AutoInsertArticles do not affect this lookup.
            Dim CurrentlySelectedTab As String = Me.TabControlMain.SelectedTab.Name
            If CurrentlySelectedTab = "TabPage_Article_1" Then
                Return CurrentGenerRacSettings_Obj.ListaArtikalaDView_1
            ElseIf CurrentlySelectedTab = "TabPage_Article_2" Then
                Return CurrentGenerRacSettings_Obj.ListaArtikalaDView_2
            ElseIf CurrentlySelectedTab = "TabPage_Article_3" Then
                Return CurrentGenerRacSettings_Obj.ListaArtikalaDView_3
            ElseIf CurrentlySelectedTab = "TabPage_Article_4" Then
                Return CurrentGenerRacSettings_Obj.ListaArtikalaDView_4
            ElseIf CurrentlySelectedTab = "TabPage_Article_5" Then
                Return CurrentGenerRacSettings_Obj.ListaArtikalaDView_5
            ElseIf CurrentlySelectedTab = "TabPage_Article_6" Then
                Return CurrentGenerRacSettings_Obj.ListaArtikalaDView_6
            Else
                ' Any other tab gives Nothing, so a caller must check the result. With no tab
                ' selected, SelectedTab is Nothing, and the exception path also returns Nothing
                ' after a message.
                Return Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function


    'Returnaj selektirani DataGridView_Artikli
    Public Function GetCurrentlySelected_Article_DataGridView() As DataGridView
        Try
            ' Uses the same tab-name mapping as GetCurrentlySelected_Article_DataView, so tab N
            ' pairs with DataGridView_ArtikliList_N and ListaArtikalaDView_N. Keep the two
            ' functions in step if tabs are added or renamed.
            Dim CurrentlySelectedTab As String = Me.TabControlMain.SelectedTab.Name
            If CurrentlySelectedTab = "TabPage_Article_1" Then
                Return DataGridView_ArtikliList_1
            ElseIf CurrentlySelectedTab = "TabPage_Article_2" Then
                Return DataGridView_ArtikliList_2
            ElseIf CurrentlySelectedTab = "TabPage_Article_3" Then
                Return DataGridView_ArtikliList_3
            ElseIf CurrentlySelectedTab = "TabPage_Article_4" Then
                Return DataGridView_ArtikliList_4
            ElseIf CurrentlySelectedTab = "TabPage_Article_5" Then
                Return DataGridView_ArtikliList_5
            ElseIf CurrentlySelectedTab = "TabPage_Article_6" Then
                Return DataGridView_ArtikliList_6
            Else
                Return Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Empties all six lists, then assigns every main-table row by index into five equal blocks
    ''' plus a sixth that takes the remainder, and finally writes each grid's row count into its tab
    ''' caption.
    ''' </summary>
    Public Sub StartOptions_AutoInsertArticles()
        Try
            'brisati sve artikle sa dataviewova...
            While (Me.DataGridView_ArtikliList_1.RowCount <> 0)
                Me.DataGridView_ArtikliList_1.Rows.RemoveAt(0)
            End While
            While (Me.DataGridView_ArtikliList_2.RowCount <> 0)
                Me.DataGridView_ArtikliList_2.Rows.RemoveAt(0)
            End While
            While (Me.DataGridView_ArtikliList_3.RowCount <> 0)
                Me.DataGridView_ArtikliList_3.Rows.RemoveAt(0)
            End While
            While (Me.DataGridView_ArtikliList_4.RowCount <> 0)
                Me.DataGridView_ArtikliList_4.Rows.RemoveAt(0)
            End While
            While (Me.DataGridView_ArtikliList_5.RowCount <> 0)
                Me.DataGridView_ArtikliList_5.Rows.RemoveAt(0)
            End While
            While (Me.DataGridView_ArtikliList_6.RowCount <> 0)
                Me.DataGridView_ArtikliList_6.Rows.RemoveAt(0)
            End While

            'rastaviti na 6 dijelova
            Dim N_MainDatatableCount As Integer = Current_MAIN_object.DataTable_Artikli.Rows.Count
            ' CInt rounds N/6 to the nearest integer, with halves going to the even number. With
            ' 20 articles, 3.33 gives blocks of 3 and the sixth list gets 5. With 21, 3.5 gives
            ' blocks of 4 and the sixth gets 1. With 23, the blocks are 4 and the sixth gets 3.
            ' With 5, the blocks are 1 and the sixth is empty.
            Dim N_SixPartCount As Integer = CInt(N_MainDatatableCount / 6)
            Dim N_ArtiklDataView As DataView = GetCurrentlySelected_Article_DataView()

            'rasporediti sve artikle u sest lista...
            For i As Integer = 0 To N_MainDatatableCount - 1
                'punjenje artikala u grid-ove
                If i < N_SixPartCount Then
                    N_ArtiklDataView = CurrentGenerRacSettings_Obj.ListaArtikalaDView_1
                ElseIf i < 2 * N_SixPartCount Then
                    N_ArtiklDataView = CurrentGenerRacSettings_Obj.ListaArtikalaDView_2
                ElseIf i < 3 * N_SixPartCount Then
                    N_ArtiklDataView = CurrentGenerRacSettings_Obj.ListaArtikalaDView_3
                ElseIf i < 4 * N_SixPartCount Then
                    N_ArtiklDataView = CurrentGenerRacSettings_Obj.ListaArtikalaDView_4
                ElseIf i < 5 * N_SixPartCount Then
                    N_ArtiklDataView = CurrentGenerRacSettings_Obj.ListaArtikalaDView_5
                Else
                    N_ArtiklDataView = CurrentGenerRacSettings_Obj.ListaArtikalaDView_6
                End If

                ' AddNew starts a pending row in the view's own table, and each value is copied by
                ' column name. All 22 names must exist in the main table; otherwise the exception
                ' ends the loop with only the earlier rows copied and the tab captions unchanged.
                Dim DRV_Art As DataRowView = N_ArtiklDataView.AddNew
                DRV_Art.Item("ar_id_pk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_id_pk")
                DRV_Art.Item("ar_sifra") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_sifra")
                DRV_Art.Item("ar_naziv") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_naziv")
                DRV_Art.Item("ar_jmj") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_jmj")

                DRV_Art.Item("ar_cijena") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_cijena")
                DRV_Art.Item("ar_cijena_popust") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_cijena_popust")
                DRV_Art.Item("ar_kategorija_fk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_kategorija_fk")
                DRV_Art.Item("ar_grupa_fk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_grupa_fk")
                DRV_Art.Item("ar_pnp_fk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_pnp_fk")
                DRV_Art.Item("ar_mjesto_izdavanja_fk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_mjesto_izdavanja_fk")
                DRV_Art.Item("ar_grupa_pica_fk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_grupa_pica_fk")
                DRV_Art.Item("ar_pdv_fk") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_pdv_fk")
                DRV_Art.Item("syak_name") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("syak_name")
                DRV_Art.Item("ga_name") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ga_name")
                DRV_Art.Item("mi_oznaka") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("mi_oznaka")
                DRV_Art.Item("sypk_name") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("sypk_name")
                DRV_Art.Item("gpnp_name") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("gpnp_name")
                DRV_Art.Item("gpdv_name") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("gpdv_name")
                DRV_Art.Item("NormativItems") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("NormativItems")
                DRV_Art.Item("gpdv_postotak") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("gpdv_postotak")
                DRV_Art.Item("gpnp_postotak") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("gpnp_postotak")
                DRV_Art.Item("ar_time_inserted") = Current_MAIN_object.DataTable_Artikli.Rows(i).Item("ar_time_inserted")
                ' EndEdit commits the pending row into the table so it stays in the view and grid
                ' before the next AddNew begins.
                DRV_Art.EndEdit()
            Next


            'Pretvaranje stvari u string + update tabcontrolsa...
            Me.TabControlMain.TabPages("TabPage_Article_1").Text = "Artikal(90%) - " & Me.DataGridView_ArtikliList_1.RowCount
            Me.TabControlMain.TabPages("TabPage_Article_2").Text = "Artikal(80%) - " & Me.DataGridView_ArtikliList_2.RowCount
            Me.TabControlMain.TabPages("TabPage_Article_3").Text = "Artikal(70%) - " & Me.DataGridView_ArtikliList_3.RowCount
            Me.TabControlMain.TabPages("TabPage_Article_4").Text = "Artikal(60%) - " & Me.DataGridView_ArtikliList_4.RowCount
            Me.TabControlMain.TabPages("TabPage_Article_5").Text = "Artikal(50%) - " & Me.DataGridView_ArtikliList_5.RowCount
            Me.TabControlMain.TabPages("TabPage_Article_6").Text = "Artikal(40%) - " & Me.DataGridView_ArtikliList_6.RowCount

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the working defaults the form opens with. It runs from Load after the constructor, so
    ''' these are the values the user sees.
    ''' </summary>
    Private Sub TESTNE_VRIJEDNOSTI()
        Try

            ' Index 0 switches each option on once btn_OK_Click maps the selections to the Use_
            ' flags.
            ComboBox_NaciniPlacanja.SelectedIndex = 0
            ComboBox_KombPlacanjePlacanja.SelectedIndex = 0
            ComboBox_Konobari.SelectedIndex = 0
            ComboBox_Stolovi.SelectedIndex = 0
            ComboBox_Kase.SelectedIndex = 0
            ComboBox_R1R2.SelectedIndex = 0
            ComboBox_Narucitelj.SelectedIndex = 0
            ComboBox_Popust.SelectedIndex = 0

            ' Both ends are at midnight, so the range starts at the beginning of 1 January of the
            ' current year and ends at the start of 31 December.
            Me.DateTimePicker_START.Value = New DateTime(Now.Year, 1, 1, 0, 0, 0)
            Me.DateTimePicker_END.Value = New DateTime(Now.Year, 12, 31, 0, 0, 0)
            Me.NumericUpDown_Iznos.Value = 500
            ' A NumericUpDown throws ArgumentOutOfRangeException for a value outside its Minimum
            ' and Maximum. The catch would then skip the remaining defaults, including the article
            ' load.
            Me.NumericUpDown_MaxOdstupanje.Value = 200

            'IMA GA U COMBOBOXU
            cmb_fisk_postotak_naknadno_prijavljenih_racuna.SelectedIndex = 4
            cmb_fisk_postotak_prijavljenih_paragon_racuna.SelectedIndex = 2

            ' Defaults for the two text settings, copied as typed into NazivPoslovnogProstora and
            ' ParagonRacunPrefix on OK.
            txt_oznaka_prostora.Text = "Pos1"
            txt_paragon_prefix.Text = "49007/032/"


            ' Called last, so the article lists are loaded only after every default above has been
            ' set without an error.
            StartOptions_AutoInsertArticles()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'CANCEL
    Private Sub btn_CANCEL_Click(sender As System.Object, e As System.EventArgs) Handles btn_CANCEL.Click
        ' Closes with Cancel without copying the control values into the settings object. The
        ' article lists inside it were already filled during Load.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' OK: the settings as entered go into CurrentGenerRacSettings_Obj ("DA", index 0, turns an
    ''' option on; the article lists are bound to it already), the day count and totals are derived,
    ''' and the form closes with OK.
    ''' </summary>
    Private Sub btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles btn_OK.Click
        ' Any exception here, such as CInt failing on non-numeric combo text, is shown and
        ' DialogResult is not set, so the dialog stays open with its inputs for correction.
        Try
            With CurrentGenerRacSettings_Obj
                .IZNOS = NumericUpDown_Iznos.Value
                .MaxOdstupanje = NumericUpDown_MaxOdstupanje.Value
                .Nadnevak_START = DateTimePicker_START.Value
                .Nadnevak_END = DateTimePicker_END.Value
                .Use_NaciniPlacanja = (ComboBox_NaciniPlacanja.SelectedIndex = 0)
                .Use_KombPlacanja = (ComboBox_KombPlacanjePlacanja.SelectedIndex = 0)
                .Use_Konobari = (ComboBox_Konobari.SelectedIndex = 0)
                .Use_Stolovi = (ComboBox_Stolovi.SelectedIndex = 0)
                .Use_Kase = (ComboBox_Kase.SelectedIndex = 0)
                .Use_R1R2 = (ComboBox_R1R2.SelectedIndex = 0)
                .Use_Narucitelj = (ComboBox_Narucitelj.SelectedIndex = 0)
                .Use_Popust = (ComboBox_Popust.SelectedIndex = 0)
                ' CInt on the displayed text needs a numeric entry; text that cannot be converted
                ' throws InvalidCastException, which ends in the catch below.
                .PostotakNaknadnoPrijavljenihRacuna = CInt(cmb_fisk_postotak_naknadno_prijavljenih_racuna.Text)
                .PostotakPrijavljenihParagonRacuna = CInt(cmb_fisk_postotak_prijavljenih_paragon_racuna.Text)
                .NazivPoslovnogProstora = txt_oznaka_prostora.Text
                .ParagonRacunPrefix = txt_paragon_prefix.Text
                ' Must stay after the assignments, so that what it derives uses the values just
                ' copied from the controls.
                .RecalculateOtherParams()
            End With
            ' Set only after RecalculateOtherParams returns, so an OK result always comes with the
            ' recalculated values.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
