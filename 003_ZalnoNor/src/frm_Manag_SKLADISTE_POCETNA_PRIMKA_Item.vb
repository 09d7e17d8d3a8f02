' Shows a warehouse stock list held in a cls_man_SKLADISTE_POCETNA_PRIMKA_Item and lets the user
' turn it into a cls_sklad_PRIMKA_MAIN_Item saved in a destination database. A caller builds the
' form, assigns the destination settings, calls SetData with the prepared object and shows the
' form modally. SetData binds the grid to the object's DataView, fills the summary labels and
' applies the default sort. Sorting (F2 or its button) goes through a selection dialog that writes
' SortBy_Index back into the shared object, after which Apply_SortByCurrentIndex re-sorts the
' view, recolours the rows and rewrites the grid caption. Creation (F5 or its button) asks for
' confirmation, converts and inserts the object, and closes the form with DialogResult.OK so the
' caller can refresh; Escape or Cancel closes it with DialogResult.Cancel.
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms

Public Class frm_Manag_SKLADISTE_POCETNA_PRIMKA_Item
    ''' <summary>
    ''' Shared state for the whole form. It is assigned only in SetData and then read by sorting and
    ''' creation, so SetData must run before either of them; otherwise they hit a null reference
    ''' that the surrounding Try blocks only log.
    ''' </summary>
    Dim CurrentObj As cls_man_SKLADISTE_POCETNA_PRIMKA_Item
    Public Current_DB_Settings_ORIG As cls_settings_dbase
    ''' <summary>
    ''' Must be assigned by the caller before creation runs. Its CurrentBussinessYear sets the
    ''' receipt dates and decides the conversion branch, and the object itself is handed to
    ''' cls_db_DATABASE for the insert.
    ''' </summary>
    Public Current_DB_Settings_DEST As cls_settings_dbase

    '' CONSTRUCTOR - Happens when form is starting fo be created.
    Public Sub New()
        ' InitializeComponent must run first because Display_GUI and SetAllStaticStrings work on
        ' the designer-created controls. An exception anywhere in this chain is logged, and the
        ' form is still constructed.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            '' Odredjivanje izgleda FORMEE
            Display_GUI()
            '' Postavljanje jednojezicnih stringova
            SetAllStaticStrings()
            '' NEW - DESIGN
            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS) Then
                '' Crtanje borderi
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                ' With the toolbar flag off the form has no border and therefore no title bar or
                ' close box. Escape, or the Cancel button where it is shown, is then the way out.
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' Each Catch in this form logs a fixed numeric code followed by the exception text,
            ' then swallows the error so the UI keeps running.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008900" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " Routines for FORM Handling (KeyDown) "
    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: frm_sklad_predh_godina_KeyDown
    ''
    '' Description: Routine for handling PRESSED KEYS while form is active
    '' Arguments:  e (EventArg) - Pressed KEY
    '' Return:     (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Private Sub frm_sklad_predh_godina_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            '' Ako postoji SUB sa prosljedjenom vrijednoscu poziva sub, ako ndema nista ne radi
            Select Case e.KeyCode
                ' F2 and F5 call the same routines as the sort and create buttons. The keyboard
                ' keeps both actions reachable even when Display_GUI hides those buttons.
                Case Keys.F2
                    StartOption_REDOSLIJED()
                Case Keys.F5
                    StartOption_KREIRANJE_POCETNE_PRIMKE()
                Case Keys.F10
                    ' The calculator and calendar forms are shown modally, and their dialog
                    ' results are not read here.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it; the caller sees Cancel and
                    ' nothing has been saved.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008901" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " Routines for LANGUAGE (Init, Set & Display) "
    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: SetAllStaticStrings
    ''
    '' Description: Define displayed strings for all static controls on the form!
    ''
    '' Arguments: (None)
    ''
    '' Return:  (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Sub SetAllStaticStrings()
        Try

            ' The window title and the headline label both take the same shared string, so
            ' changing that one variable renames both.
            Me.Text = frmPreg_stanjeSklad_Prebacivanje_LblMain
            lbl_main.Text = frmPreg_stanjeSklad_Prebacivanje_LblMain
            lbl_description.Text = frmPreg_stanjeSklad_Prebacivanje_LblDescriptin
            lbl_stat_01.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_01
            lbl_stat_02.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_02
            lbl_stat_03.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_03
            lbl_stat_04.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_04
            lbl_stat_05.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_05
            lbl_stat_06.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_06
            lbl_stat_07.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_07
            lbl_stat_08.Text = frmPreg_stanjeSklad_Prebacivanje_LblStat_08

            ' lab_F_options carries the function-key hint text, which Display_GUI makes visible
            ' only for the PC program type.
            lab_F_options.Text = frmPreg_stanjeSklad_Prebacivanje_Fopt

            ' Button captions come from shared string variables, so they follow whatever language
            ' those variables were loaded with.
            UltraButton_KreiranjePocetnePrimke.Text = str_Btn_KREIRANJE_POCETNE_PRIMKE
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008902" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Routines for INITIALISATION (Set Data) "
    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: SetData
    ''
    '' Description: Set all displayed controls in FORM based on given object
    ''
    '' Arguments: inObj - INPUT (cls_man_SKLADISTE_POCETNA_PRIMKA_Item)
    ''
    '' Return:  (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Sub SetData(ByVal InObj As cls_man_SKLADISTE_POCETNA_PRIMKA_Item)
        ' The grid is bound to the object's DataView itself, so Apply_SortByCurrentIndex can
        ' reorder the grid simply by changing the view's Sort string.
        Try
            '' Dodjeljivanje forme i objekta
            CurrentObj = InObj

            '' Podaci dobijeni provjerom VEZE
            UltraGrid_Main.DataSource = InObj.DView_Stanje_Skladista_SRC

            ' Database names and totals are read from CurrentObj and InObj interchangeably, since
            ' both reference the same object at this point.
            lbl_db_source.Text = CurrentObj.Database_name_Source
            lbl_db_destination.Text = CurrentObj.Database_name_Destination

            ' The count is assigned to Text through implicit conversion. The label takes the error
            ' colour only when the count is non-zero, and nothing here sets it back for a later
            ' call with zero.
            lbl_broj_gresaka_sirovina.Text = InObj.Errors_Count
            '' AKO SU GRESKE PROMIJENI BOJU FONTA U CRVENO
            If (InObj.Errors_Count <> 0) Then
                lbl_broj_gresaka_sirovina.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If
            ' The custom format groups thousands and keeps two decimals: 1234567.5 shows as
            ' 1,234,567.50 and 0 shows as 0.00. The separator characters come from the current
            ' culture.
            lbl_count_fin_vrij_skladiste_primka.Text = InObj.Total_DEST.ToString("####,##0.00")
            lbl_count_fin_vrij_skladiste_source.Text = InObj.Total_SRC.ToString("####,##0.00")
            lbl_broj_gresaka_kol_fin.Text = InObj.var_Count_Greske_Kol_Fin
            lbl_sirovine_nula_count.Text = InObj.var_Count_Zero
            lbl_sirovine_primka_count.Text = InObj.var_Count_Primka

            ' Every SetData call resets the order to index 1 (by name) before sorting, overwriting
            ' any SortBy_Index the caller had set on the object.
            InObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008903" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Routines for DETECTION (Display GUI) "
    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: Display_GUI
    ''
    '' Description: Rutina za odredjivanje izgleda i velicine komponenti forme
    ''
    '' Arguments: (No)
    ''
    '' Return:  (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Private Sub Display_GUI()
        ' Only styling and visibility are set here. It runs from the constructor before SetData,
        ' so none of it can depend on the bound data.
        Try

            '' GUI - Odredjivanje osobina forme
            '' Osobine Forme
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '' Podesavanje svojstava labela
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            ' Headline style is used for the title and the description; the numbered lbl_stat
            ' captions get the static style, and the value labels below get the main style.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_description)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_01)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_02)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_03)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_04)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_05)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_06)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_07)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_08)

            ' The database-name labels and the six summary value labels share the MAIN style,
            ' setting them apart from their static captions.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_db_source)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_db_destination)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_broj_gresaka_sirovina)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_fin_vrij_skladiste_primka)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_count_fin_vrij_skladiste_source)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_broj_gresaka_kol_fin)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sirovine_nula_count)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_sirovine_primka_count)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            '' Podesavanje svojstava GRID
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            '' Podesavanje svojstava gumba
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KreiranjePocetnePrimke)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On the PC program type the side and bottom button panels are hidden, the grid fills
            ' the form and the F-key hint label is shown. Every other type shows the on-screen
            ' buttons and hides the hint, and the keyboard shortcuts work in both cases.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                '' SACRIVANJE BUTONA S DESNE STRANE
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                '' DOCK GRID "FILL"
                Me.UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_KreiranjePocetnePrimke.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                '' OPTION LABELS
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_KreiranjePocetnePrimke.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                '' OPTION LABELS
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008904" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            '' 1. Set One Button Height
            Dim NumOfButtons As Integer = 4
            Dim PanelButtons_Height As Integer = Panel_Buttons_UpDown.Height
            ' The panel height is shared among four buttons with three gaps. Example: with a panel
            ' of 400 and a gap of 10, (400 - 30) / 4 = 92.5. The / operator yields a Double, and
            ' storing it in an Integer rounds to the nearest even whole number, giving 92.
            Dim ButtHeight As Integer = (PanelButtons_Height - (NumOfButtons - 1) * var_RazmakIzmedjuBotuna) / NumOfButtons

            '' 2. SET ALL BUTTONS HEIGHT
            UltraButton_page_up.Height = ButtHeight
            UltraButton_up.Height = ButtHeight
            UltraButton_down.Height = ButtHeight
            UltraButton_page_down.Height = ButtHeight

            '' 3. SET ALL BUTTONS LOCATION
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each button starts one height plus one gap below the previous one; with the numbers
            ' above the tops are 0, 102, 204 and 306.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, ButtHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * ButtHeight + 2 * var_RazmakIzmedjuBotuna)
            ' After this placement the last button is stretched to the panel bottom, absorbing the
            ' rounding remainder: 400 - 306 = 94, so the stack ends exactly at the panel edge.
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * ButtHeight + 3 * var_RazmakIzmedjuBotuna)

            '' 4. Set last button dimensions
            UltraButton_page_down.Height = PanelButtons_Height - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008905" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

#Region " REDOSLIJED "
    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: CreateSortBy_Datatable
    ''
    '' Description: Create SORTBY data table
    ''
    '' Arguments: (None)
    ''
    '' Return:  (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Private Function CreateSortBy_Datatable() As DataTable
        ' The table is created before the Try so the Catch can still return whatever was built so
        ' far. That may be a table with its columns but fewer than seven rows.
        Dim Tmp_DTable As New DataTable
        Try

            '' Insert Columns
            Tmp_DTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            ' The column names SortIndex and SortByName form the contract with the selection
            ' dialog; StartOption_REDOSLIJED reads the chosen row's SortIndex cell by that key.
            Tmp_DTable.Columns.Add("SortByName", Type.GetType("System.String"))

            '' Insert Rows
            Tmp_DTable.Rows.Add({1, str_SortBy_NAZIV_SIROVINE})                     '' NAZIV SIROVINE
            ' The SortIndex values 1 to 7 must match the Case values in Apply_SortByCurrentIndex,
            ' because the chosen index is copied straight into SortBy_Index without any check.
            Tmp_DTable.Rows.Add({2, str_SortBy_KATEGORIJA_SIROVINE})                '' KATEGORIJE SIROVINE
            Tmp_DTable.Rows.Add({3, str_SortBy_GRUPA_SIROVINE})                     '' GRUPE SIROVINE
            Tmp_DTable.Rows.Add({4, str_SortBy_STANJE_NA_SKLADISTU})                '' STANJE NA SKLADISTU
            Tmp_DTable.Rows.Add({5, str_SortBy_FINANCIJSKA_VRIJEDNOST})             '' FINANCIJSKA VRIJEDNOST SIROVINE
            Tmp_DTable.Rows.Add({6, str_SortBy_MINIMALNA_KOLICINA})                 '' MINIMALNA KOLICINA SIROVINE
            Tmp_DTable.Rows.Add({7, str_SortBy_STATUS})                           '' STATUS

            Return Tmp_DTable
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008906" & vbNewLine & ex.ToString)
            Return Tmp_DTable
        End Try
    End Function

    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Rutina:      Apply_SortByCurrentIndex
    ''
    '' Opis:        Razvrstavanje liste u zadovoljavajucem redoslijedu po CollName
    ''
    '' Argument:    (No)
    ''
    '' Return:      (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Public Sub Apply_SortByCurrentIndex()
        ' A SortBy_Index outside 1 to 7 matches no Case. The view's order and the stored
        ' description then stay as they were, while the recolour, caption and first-row steps
        ' still run.
        Try
            '' 1. SET SORTING
            Select Case CurrentObj.SortBy_Index
                ' Every order except by name adds SirName as a second key, so rows tied on
                ' category, group, stock, value, minimum or status list alphabetically. For
                ' example, index 4 orders by KolicinaNaSkladistu ascending, then by name.
                Case 1      '' NAZIV SIROVINE
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 2      '' KATEGORIJE SIROVINE
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "SirKategorijaName, SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA_SIROVINE
                Case 3      '' GRUPE SIROVINE
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "SirGrupaName, SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA_SIROVINE
                Case 4      '' STANJE NA SKLADISTU
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "KolicinaNaSkladistu, SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STANJE_NA_SKLADISTU
                Case 5      '' FINANCIJSKA VRIJEDNOST
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "VrijednostZalihe, SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_FINANCIJSKA_VRIJEDNOST
                Case 6      '' MINIMALNA KOLICINA SIROVINE
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "SirMinKolicina, SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MINIMALNA_KOLICINA
                Case 7      '' STATUS
                    CurrentObj.DView_Stanje_Skladista_SRC.Sort = "SOURCE_DEST_OK, SirName"
                    CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STATUS
            End Select

            ' Row colours are recomputed from each row's own cells after every sort. The caption
            ' then joins the sort description, six spaces, the count label and the grid's row
            ' count; for 42 rows it ends in " 42", and for an empty view in " 0".
            UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()

            '' 2. SET NUMBER OF RECORD AND DESCRIPTION
            Me.UltraGrid_Main.Text = CurrentObj.SortBy_Description & "      " & str_PT_BROJ_STAVKI_U_LISTI & " " & CStr(UltraGrid_Main.Rows.Count)
            '' 3. SELECT FIRST ROW ONLY IF EXISTS
            mod_ultra_grid_SelectRow_First(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008907" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRID Related EVENTS "

    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: UltraGrid_Main_AfterRowActivate
    ''
    '' Description: Handles for ACTIVATING ROW in gridView
    ''
    '' Arguments:  e (EventArg)
    ''
    '' Return:     (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Runs whenever a row becomes active. The selected-row background takes the active row's
        ' text colour, which was set from its status by the recolouring routine, while the text is
        ' forced to black, so the highlight still shows the row's status.
        Try
            '' SELECTING ROW BY DEFAULT WHEN CLICK ON IT!
            UltraGrid_Main.ActiveRow.Selected = True

            '' Podesava se boja SELECTED RED, medjutim samo kada je RED AKTIVAN
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Appearance.ForeColor
            '' Font Boje u OK za OZNACENI RED
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008908" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Fires when the grid binds to data, here when SetData assigns the DataSource. All columns
        ' first go through the hide-and-lock helper, and then the fourteen columns listed below
        ' are set up one by one.
        Try
            '' ----------------------------------------------------------------------------------------------------------
            '' 1. SET COUNT OF ROWS IN GRID HEADER
            '' ----------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 3
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 3

            '' SET ALL COLUMNS TO UNVISIBLE
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            '' SET STANDAR FONT SIZE for ALL
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 9

            '' SET BOJA ZA AKTIVNI RED(Kada je grid u HOT modu u kojem se nalazi cijela tabela...SET := 0 ako ne zelis)
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            '' SET CAPTION FONT SIZE
            UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 13
            UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            '' SET HEADER FONT SIZE
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            '' SET ALL COLUMNS
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirID", str_GridHeader_ID, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_id_pk_DEST", str_GridHeader_ID & vbNewLine & str_GridHeader_DEST, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SOURCE_DEST_OK", str_GridHeader_STATUS, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "STATE", str_GridHeader_STAT, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirName", str_GridHeader_NAZIV_SIROVINE, "", 190, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirJMJ", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirPdvName", str_GridHeader_PDV_GRUPA, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirKategorijaName", str_GridHeader_KATEG, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirGrupaName", str_GridHeader_GRUPA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirMinKolicina", str_GridHeader_MIN & vbNewLine & str_GridHeader_KOL, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SirPovNak", str_GridHeader_POV & vbNewLine & str_GridHeader_NAK, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KolicinaNaSkladistu", str_GridHeader_KOLICINA_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_KOLICINA_NA_SKLADISTU_2 & vbNewLine & str_GridHeader_KOLICINA_NA_SKLADISTU_3, "N2", 74, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ProsjNabCijena", str_GridHeader_SREDNJA_NABAVNA_CIJENA_1 & vbNewLine & str_GridHeader_SREDNJA_NABAVNA_CIJENA_2 & vbNewLine & str_GridHeader_SREDNJA_NABAVNA_CIJENA_3, "N2", 74, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "VrijednostZalihe", str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_1 & vbNewLine & str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_2 & vbNewLine & str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_3, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 13)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008909" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues
    ''
    '' Description: Reformatting row forecolors in Ultragrid, based on the values
    ''
    '' Arguments: (None)
    ''
    '' Return:  (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Sub UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()
        Try
            Dim Status_Source_Dest_Text As String, State_Text As String

            '' for EACH ROW IN GRID
            Dim mRow As UltraGridRow
            ' The colour rules run in a fixed order and the last match wins: OK status first, then
            ' STATE (OK, NULA or MINUS), then GRESKA status overriding both. Status OK with state
            ' NULA ends in the static colour, and status GRESKA with state OK ends in the error
            ' colour. A row matching none of these keeps the ForeColor it already had.
            For Each mRow In UltraGrid_Main.Rows
                '' . ZA SVAKI RED UZMI TEXTUALNI STRING
                Status_Source_Dest_Text = mod_convert_data_DB_To_APP_Get_TEXT(mRow.Cells("SOURCE_DEST_OK").Value)
                State_Text = mod_convert_data_DB_To_APP_Get_TEXT(mRow.Cells("STATE").Value)
                '' NEW - AKO IMA GRESAKA U KOLICINI ILI FINANCIJSKOJ VRIJEDNOSTI
                If (Status_Source_Dest_Text = str_OK) Then
                    mRow.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor
                End If

                '' OBOJI RED BOJOM STAZE!
                If (State_Text = str_OK) Then
                    '' NE OZNACAVAJ!
                    mRow.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor
                ElseIf (State_Text = str_NULA) Then
                    mRow.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static
                ElseIf (State_Text = str_MINUS) Then
                    mRow.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static2
                End If

                '' OBOJI U ERROR CRVENO AKO JE GRESKA
                If (Status_Source_Dest_Text = str_GRESKA) Then
                    mRow.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If
            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008910" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: UltraButton_NAVIGATION_Click
    ''
    '' Description: Handles all UltraButton Clicks
    ''
    '' Arguments: sender
    ''            e
    ''
    '' Return:  (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click
        Try
            ' All four navigation buttons share this handler. The clicked button is identified
            ' only by its Name string, which is what the grid helper receives.
            Dim b As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            '' Crtanje na GRID
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, b.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008911" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_KreiranjePocetnePrimke.Click, UltraButton_Cancel.Click, UltraButton_Redoslijed.Click
        Try
            Dim b As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by Name string. A button renamed in the designer would match no Case
            ' here, and its click would do nothing without raising an error.
            Select Case b.Name
                Case "UltraButton_KreiranjePocetnePrimke"
                    StartOption_KREIRANJE_POCETNE_PRIMKE()
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_Cancel"
                    '' RETURN: DIALOG SELECT CANCEL (CANCEL NOVOG UNOSA I IZMJENE)
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008912" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " KREIRANJE POCETNE PRIMKE "
    Public Sub StartOption_KREIRANJE_POCETNE_PRIMKE()
        Try
            '' ***************************************************************************************************************************
            '' 1. ---------------------- GET PERMISSION FROM USER FOR ACTION "KREIRAJ POCETNU PRIMKU"--------------------
            '' ***************************************************************************************************************************
            Dim OneMsgBox As New frm_Pub_MESSAGEBOX(frmPreg_stanjeSklad_Prebacivanje_MsgBox_Ask_KreiranjePocStanja, Enum_MessageBox.MSG_QUESTION)
            ' Nothing is written unless the question box returns OK. Any other result leaves the
            ' form open and the data untouched.
            OneMsgBox.ShowDialog()

            '' IF OK - create record and refresh data!
            If (OneMsgBox.DialogResult = Windows.Forms.DialogResult.OK) Then

                '' ***************************************************************************************************************************
                '' 2. ---- CONVERT "STANJE SKLADISTA" object into a "POCETNA PRIMKA" -------------
                '' ***************************************************************************************************************************
                '' POZIVANJE FUNKCIJE ZA KONVERTOVANJE STANJA SKLADISTA U PRIMKU
                Dim ObjPrimka As cls_sklad_PRIMKA_MAIN_Item = mod_object_to_object_Get_PRIMKA_From_STANJE_SKLADISTA_MANUAL(Me.CurrentObj)

                '' *****************************************************************************
                '' SET VRIJEME POCETNE PRIMKE TO 1.1. TEKUCE POSLOVNE GODINE
                '' *****************************************************************************
                ObjPrimka.Time = New Date(Current_DB_Settings_DEST.CurrentBussinessYear, 1, 1)
                ' All three dates come from the destination database's business year rather than
                ' from the clock or the source data. They therefore land on January 1 of that year
                ' whatever day the action is run.
                ObjPrimka.Time_Knjizenja = New Date(Current_DB_Settings_DEST.CurrentBussinessYear, 1, 1)
                ObjPrimka.Time_Dospijece = New Date(Current_DB_Settings_DEST.CurrentBussinessYear, 1, 1)

                '' *****************************************************************************
                '' SET REDNI BROJ -- TO 0
                '' *****************************************************************************
                ObjPrimka.RedniBrojUSistemu = 0
                ' RedniBrojUSistemu is set to 0 just above. DBase is only created after the empty
                ' check, so no database object is built when there is nothing to save.
                Dim DBase As cls_db_DATABASE

                '' *****************************************************************************
                '' NEW - ako nemam stavki, NE RADI NISTA
                '' *****************************************************************************
                If (ObjPrimka.SirovineList_DTable.Rows.Count = 0) Then
                    ' An empty item table ends the action with an error box. Exit Sub skips
                    ' setting DialogResult, so the form stays open and the caller does not
                    ' refresh.
                    Dim OneMsgBox_Error As New frm_Pub_MESSAGEBOX(frmPreg_stanjeSklad_Prebacivanje_MsgBox_Error_NoStavka, Enum_MessageBox.MSG_ERROR)
                    OneMsgBox_Error.ShowDialog()
                    Exit Sub
                End If

                '' SNIMI PRIMKU
                DBase = New cls_db_DATABASE(Current_DB_Settings_DEST)
                ' The object returned by the insert replaces ObjPrimka, and its ID is what the
                ' read-back below uses.
                ObjPrimka = DBase.DBase_Skladiste_Insert_PRIMKA_ALL(ObjPrimka)

                '' *****************************************************************************
                '' KONVERTOVANJE U EURO
                '' *****************************************************************************
                If (Current_DB_Settings_DEST.CurrentBussinessYear = 2023) Then
                    ' Only when the destination business year equals this one year is the stored
                    ' receipt read back by ID through the same DBase and passed to the conversion
                    ' routine. For every other year this step is skipped.
                    Dim tmp_obj As cls_sklad_PRIMKA_MAIN_Item = DBase.DBase_Skladiste_Get_PRIMKA_BY_ID(ObjPrimka.ID)
                    mod_KONVERZIJA_EURO_Start_Conversion_POCETNA_PRIMKA(tmp_obj)
                End If

                '' ***************************************************************************************************************************
                '' 3. ---- CLOSE FORM AND RETURN DialogResult.OK
                '' ***************************************************************************************************************************
                '' SIGNAL to REFRESH LISTS
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ' Any failure in the steps above, including one raised by the insert or the
            ' conversion, is shown to the user with its message. It is logged with the message
            ' only rather than the full exception text the other handlers write. DialogResult is
            ' not set, so the form stays open.
            Dim ObjMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ObjMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008913" & vbNewLine & ex.Message)
        End Try
    End Sub
#End Region

#Region " REDOSLIJED OPTIONS "

    '' -----------------------------------------------------------------------------------------------------------------------
    ''
    '' Routine Name: StartOption_REDOSLIJED
    ''
    '' Description:  Routine for initing REORDERING of the list!
    ''
    '' Arguments:  (None)
    ''
    '' Return:      (None)
    ''
    '' -----------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_REDOSLIJED()
        Try

            '' 1. SHOW FORM FOR SELECTING REDOSLIJED
            Dim OneDialog As New frm_Pub_LIST_SELECT_SORTBY
            ' The dialog is filled from a freshly built CreateSortBy_Datatable on every call, so
            ' its option texts follow the current string variables.
            OneDialog.SetData(CreateSortBy_Datatable())
            ' Only an OK result changes anything: the chosen row's SortIndex value goes into the
            ' shared CurrentObj.SortBy_Index, and Apply_SortByCurrentIndex re-sorts, recolours and
            ' re-captions the grid. Cancelling keeps the current order and caption.
            OneDialog.ShowDialog()

            '' 2. CHANGE SORTING VARIABLE, ONLY IF USER SELECTED OK
            If (OneDialog.DialogResult = Windows.Forms.DialogResult.OK) Then

                '' ####################################################################################################
                '' 3. CHANGE SORTING INDEX
                '' ####################################################################################################
                CurrentObj.SortBy_Index = OneDialog.sel_SortByRow.Cells("SortIndex").Value

                '' 3. SORT SORTING SETTING
                Apply_SortByCurrentIndex()

            End If
        Catch ex As Exception
            ' A failure here, such as the dialog returning OK with no selected row, is logged, and
            ' the previous order stays in place.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("63008914" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

End Class
