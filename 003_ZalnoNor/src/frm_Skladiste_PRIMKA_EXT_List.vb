' Lists external receipt records held in a cls_sklad_PRIMKA_EXT_List and shows them in an
' Infragistics UltraGrid bound to its Lista_DView. The form offers sorting, viewing, status
' change, deletion, import of the selected record, and loading a new record from an XML file.
' Function keys in the KeyDown handler and touch buttons in UltraButton_All_Click both call the
' same StartOption_ methods. var_CurrentObj is the shared state: its view feeds the grid, its
' SortBy_Index drives Apply_SortByCurrentIndex, and its counts and Total refill the summary labels
' after changes. Each method except GetDatatable_REDOSLIJED logs its own exceptions with a fixed
' code, so a failure only stops that method.
#Region " IMPORTS "
#End Region

Public Class frm_Skladiste_PRIMKA_EXT_List

#Region " MODULE LEVEL VARIABLES and CONSTANTS "

    ''' <summary>
    ''' Assigned in SetData and replaced after an XML load. Every StartOption_ method and
    ''' Apply_SortByCurrentIndex read it, so SetData must run first; otherwise they throw on Nothing
    ''' and the error is only logged.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_PRIMKA_EXT_List


#End Region

#Region " STARTING POINT "
    ''' <summary>
    ''' Builds the controls, then applies skin and layout through Display_GUI, then the language
    ''' texts. Only after that is the border chosen from configuration and the XML dialog reset.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()


            'CALL CENTRALLY DISPLAY GUI
            Display_GUI()

            'CALL CENTRALLY SET ALL STATIC STRINGS COMMING FROM LANGUAGE FILE
            SetAllStaticStrings()


            ' With the toolbar option on, the form keeps a fixed, non-resizable frame; with it
            ' off, the frame and caption bar are removed entirely.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            ' Clearing FileName makes the XML dialog open without a preselected file name.
            OpenFileDialog_XML.FileName = ""

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631000" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Runs when the form is first shown. Inside BeginUpdate/EndUpdate the grid activates its first
    ''' row, which raises AfterRowActivate and paints that row's highlight.
    ''' </summary>
    Private Sub frm_PRIMKE_EXTERNAL_LIST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            UltraGrid_Main.BeginUpdate()
            ' Lets pending window messages be processed before the grid is asked to move to its
            ' first row.
            System.Windows.Forms.Application.DoEvents()

            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)

            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631001" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Maps keys to the same actions the touch buttons start, so the PC layout, where Display_GUI
    ''' hides those buttons, still reaches every action. F6, F7 and F9 are caught but do nothing.
    ''' </summary>
    Private Sub frm_PRIMKE_EXTERNAL_LIST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode

                Case System.Windows.Forms.Keys.F2
                    StartOption_REDOSLIJED()

                Case System.Windows.Forms.Keys.F3
                    StartOption_STATUS()

                Case System.Windows.Forms.Keys.F4
                    StartOption_UCITAJ_XML()

                Case System.Windows.Forms.Keys.F5
                    StartOption_UVOZ_BLUE_POS()


                Case System.Windows.Forms.Keys.F8
                    StartOption_DELETE()

                Case System.Windows.Forms.Keys.Enter
                    StartOption_DETALJI()

                Case System.Windows.Forms.Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case System.Windows.Forms.Keys.F10
                    ' memFrm_Calculator and memFrm_Calendar are shared form instances opened
                    ' modally, so this form waits until they close.
                    memFrm_Calculator.ShowDialog()

                Case System.Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case System.Windows.Forms.Keys.F6

                Case System.Windows.Forms.Keys.F7

                Case System.Windows.Forms.Keys.F9

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Only assigns Text properties from the language string variables, so calling it again just
    ''' rewrites the same captions.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            'FORM CAPTION BAR
            Me.Text = frm_Primke_Ext_List_LblMain

            lbl_headline.Text = frm_Primke_Ext_List_LblMain
            lbl_stat1_time.Text = str_PT_INTERVAL
            lbl_stat1_status.Text = str_PT_STATUS

            lbl_stat_neobradeni.Text = str_PT_BROJ_NEOBRADENIH_PRIMKI
            lbl_stat_obradeni.Text = str_PT_BROJ_OBRADENIH_PRIMKI

            lbl_stat_total.Text = str_PT_UKUPNO

            'BOTTOM OPTIONS AT THE END OF FORM
            lab_F_options_1.Text = frm_Primke_Ext_List_Fopt_1
            lab_F_options_2.Text = frm_Primke_Ext_List_Fopt_2

            'BUTTONS TEXT
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Delete.Text = str_Btn_BRISI
            UltraButton_Status.Text = str_Btn_IZMJENA_STATUSA
            UltraButton_Uvoz_BluePOS.Text = str_Btn_UVOZ_U_BLUEPOS
            UltraButton_Ucitaj_XML.Text = str_Btn_UCITAJ_IZ_XML_DATOTEKE
            UltraButton_Details.Text = str_Btn_DETALJI


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the list object to the grid and fills every summary label. StartOption_UCITAJ_XML also
    ''' calls it after reloading the list.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_sklad_PRIMKA_EXT_List)

        Try

            'SET MAIN CURRENT OBJECT THAT WILL BECME CONTAINER
            var_CurrentObj = inObj

            ' Year 1 is the DateTime default, so an unset start date leaves the range label blank
            ' instead of showing a meaningless date.
            If var_CurrentObj.QueryObj.Query_Date_Start.Year <> 1 Then
                lbl_dateStartEnd.Text = var_CurrentObj.QueryObj.Query_Date_Start.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.QueryObj.Query_Date_End.ToString("dd.MM.yyyy")
            Else
                lbl_dateStartEnd.Text = ""
            End If

            lbl_status_name.Text = var_CurrentObj.QueryObj.Query_status

            ' The grid is bound to the DataView rather than the table, so later Sort changes on
            ' Lista_DView reorder the grid rows directly.
            UltraGrid_Main.DataSource = var_CurrentObj.Lista_DView

            ' Each call resets the order to index 3 (pez_datum). A reload after an XML import
            ' therefore discards a sort the user picked earlier.
            var_CurrentObj.SortBy_Index = 3
            Apply_SortByCurrentIndex()

            ' The caption gets the row count after binding; for twelve rows it is the caption text
            ' followed by " 12".
            UltraGrid_Main.Text = frm_Primke_Ext_List_GridCaption & " " & UltraGrid_Main.Rows.Count

            ' The order matters because the selection highlight set in
            ' UltraGrid_Main_AfterRowActivate copies the status cell's ForeColor. That color is
            ' only red or SpringGreen once the rows have been colored.
            UltraGridMain_Set_RowColor()  'FIRSTLY SET COLOR OF ROWS 

            'NOW SELECT LAST ROW
            mod_ultra_grid_SelectRow_Last(UltraGrid_Main)

            lbl_count_neobradeni.Text = var_CurrentObj.Get_Count_Primke_Status_NEOBRADENO
            lbl_count_obradeni.Text = var_CurrentObj.Get_Count_Primke_Status_OBRADENO

            ' The pattern groups thousands and always keeps two decimals, using the current
            ' culture's separators. With comma grouping and a dot decimal, 12345.6 gives
            ' 12,345.60, and 0 gives 0.00 because of the trailing 0.00.
            lbl_TOTAL.Text = var_CurrentObj.Total.ToString("####,##0.00")


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the DataView's Sort to one column and writes the matching description both into the
    ''' list object and onto the label. Indices 1 to 5 match the rows built by
    ''' GetDatatable_REDOSLIJED. Any other value leaves the previous sort and texts in place.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()

        Try

            Select Case var_CurrentObj.SortBy_Index

                Case 1
                    ' A Sort string with only a column name sorts ascending, so every option here
                    ' orders ascending.
                    var_CurrentObj.Lista_DView.Sort = "pez_source"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZVOR
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZVOR

                Case 2
                    var_CurrentObj.Lista_DView.Sort = "pez_dob_naziv"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_DOBAVLJAC
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DOBAVLJAC

                Case 3
                    var_CurrentObj.Lista_DView.Sort = "pez_datum"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NANDEVAK
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_NANDEVAK

                Case 4
                    var_CurrentObj.Lista_DView.Sort = "pez_uk_MPC"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MPC
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_MPC

                Case 5
                    var_CurrentObj.Lista_DView.Sort = "pez_status"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STATUS
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_STATUS

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631005" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the choice table for the sort dialog. StartOption_REDOSLIJED reads SortIndex back and
    ''' feeds it to Apply_SortByCurrentIndex, so these numbers must stay in step with the Case
    ''' values there. SortByName is the text the user sees.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable

        Dim outTable As New DataTable

        ' Gives an Int32 column so the dialog's chosen SortIndex can be converted back to Integer
        ' with CType.
        outTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        outTable.Columns.Add("SortByName", Type.GetType("System.String"))

        outTable.Rows.Add(New Object() {1, str_SortBy_IZVOR})
        outTable.Rows.Add(New Object() {2, str_SortBy_DOBAVLJAC})
        outTable.Rows.Add(New Object() {3, str_SortBy_NANDEVAK})
        outTable.Rows.Add(New Object() {4, str_SortBy_MPC})
        outTable.Rows.Add(New Object() {5, str_SortBy_STATUS})

        Return outTable

    End Function

#End Region

#Region " GUI SETUP "

    ''' <summary>
    ''' Applies the skin to each label, the grid and each button, then chooses between two layouts
    ''' according to the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try


            ' The form background comes from the shared skin object, like every control styled
            ' below.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'lbl_headline
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            'SortByDescription
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)

            'lbl_stat1_time
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_time)

            'lbl_stat1_status  
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_status)

            'lbl_stat_neobradeni
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_neobradeni)

            'lbl_stat_obradeni
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_obradeni)

            'lbl_dateStartEnd
            SET_GUI_FORMS_LABEL_MAIN(lbl_dateStartEnd)

            'lbl_status_name
            SET_GUI_FORMS_LABEL_MAIN(lbl_status_name)

            'lbl_count_neobradeni
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_neobradeni)

            'lbl_count_obradeni
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_obradeni)

            'lbl_stat_total
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_total)

            'lbl_total
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            'lab_F_options_1
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)

            'lab_F_options_2
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'ULTRA GRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'BUTTONS IN PANEL FOR UP DOWN MANUAL NAVIGATION
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Details)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Status)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Uvoz_BluePOS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ucitaj_XML)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' The PC type hides both button panels and lets the grid fill the form, leaving the
            ' function key labels and KeyDown as the way to act. Every other type shows the touch
            ' buttons and hides those labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Redoslijed.Visible = False
                UltraButton_Details.Visible = False
                UltraButton_Delete.Visible = False
                UltraButton_Status.Visible = False
                UltraButton_Uvoz_BluePOS.Visible = False
                UltraButton_Ucitaj_XML.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                UltraButton_Redoslijed.Visible = True
                UltraButton_Details.Visible = True
                UltraButton_Delete.Visible = True
                UltraButton_Status.Visible = True
                UltraButton_Uvoz_BluePOS.Visible = True
                UltraButton_Ucitaj_XML.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Splits the panel height into four buttons with var_RazmakIzmedjuBotuna between them. The "/"
    ''' yields a Double that VB rounds when stored in an Integer, so the last button is stretched to
    ''' the panel bottom to absorb the remainder. With height 400 and a gap of 5, (400 - 15) / 4 =
    ''' 96.25 becomes 96. The tops are then 0, 101, 202 and 303, and page_down ends up 400 - 303 =
    ''' 97 high.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            Dim variable_num_of_buttons As Integer
            Dim variable_temp_height_all_buttons As Integer
            Dim variable_height_one_button As Integer

            variable_num_of_buttons = 4
            variable_temp_height_all_buttons = Panel_Buttons_UpDown.Height
            variable_height_one_button = (variable_temp_height_all_buttons - (variable_num_of_buttons - 1) * var_RazmakIzmedjuBotuna) / variable_num_of_buttons

            UltraButton_page_up.Height = variable_height_one_button
            UltraButton_up.Height = variable_height_one_button
            UltraButton_down.Height = variable_height_one_button
            UltraButton_page_down.Height = variable_height_one_button

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, variable_height_one_button + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * variable_height_one_button + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * variable_height_one_button + 3 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Height = variable_temp_height_all_buttons - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631007" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same scheme across the width for seven buttons. Placement from left to right
    ''' follows the Location lines, not the order in which widths are set, and Cancel always sits
    ''' last. With width 700 and a gap of 5, (700 - 30) / 7 = 95.7 rounds to 96. Cancel then starts
    ''' at 6 * 96 + 30 = 606 and is trimmed to 94, so the last button can also shrink.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            Dim variable_num_of_buttons As Integer
            Dim variable_temp_width_all_buttons As Integer
            Dim variable_width_one_button As Integer

            variable_num_of_buttons = 7
            variable_temp_width_all_buttons = Panel_Bottom_Buttons.Width
            variable_width_one_button = (variable_temp_width_all_buttons - (variable_num_of_buttons - 1) * var_RazmakIzmedjuBotuna) / variable_num_of_buttons

            UltraButton_Redoslijed.Width = variable_width_one_button
            UltraButton_Delete.Width = variable_width_one_button
            UltraButton_Status.Width = variable_width_one_button
            UltraButton_Ucitaj_XML.Width = variable_width_one_button
            UltraButton_Uvoz_BluePOS.Width = variable_width_one_button
            UltraButton_Details.Width = variable_width_one_button
            UltraButton_Cancel.Width = variable_width_one_button

            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Delete.Location = New Point(variable_width_one_button + var_RazmakIzmedjuBotuna, UltraButton_Delete.Location.Y)
            UltraButton_Status.Location = New Point(2 * variable_width_one_button + 2 * var_RazmakIzmedjuBotuna, UltraButton_Status.Location.Y)
            UltraButton_Details.Location = New Point(3 * variable_width_one_button + 3 * var_RazmakIzmedjuBotuna, UltraButton_Details.Location.Y)
            UltraButton_Ucitaj_XML.Location = New Point(4 * variable_width_one_button + 4 * var_RazmakIzmedjuBotuna, UltraButton_Ucitaj_XML.Location.Y)
            UltraButton_Uvoz_BluePOS.Location = New Point(5 * variable_width_one_button + 5 * var_RazmakIzmedjuBotuna, UltraButton_Uvoz_BluePOS.Location.Y)
            UltraButton_Cancel.Location = New Point(6 * variable_width_one_button + 6 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            UltraButton_Cancel.Width = variable_temp_width_all_buttons - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the active row selected and sets the grid-wide selected-row colors: black text on the
    ''' status cell's ForeColor. A processed row therefore highlights green and an unprocessed one
    ''' red. StartOption_STATUS and StartOption_UVOZ_BLUE_POS call it directly with Nothing
    ''' arguments to refresh the highlight, since the active row does not change. With no active
    ''' row, the ActiveRow access throws and the error is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            UltraGrid_Main.ActiveRow.Selected = True
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Cells("pez_status").Appearance.ForeColor

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631009" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Hides every column, then shows ten of them with a header, format, width and alignments. The
    ''' last argument runs 0 to 9 in the listed order. pez_id_pk stays hidden but remains in the
    ''' bound data, and the StartOption_ methods read the record key from it.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            'SET GRID SELECT MODE
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'SET ALL COLUMS TO BE HIDEN
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'SET COLUMN APPEARANCE AND SHOW COLUMNS
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_source", str_GridHeader_IZVOR, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_dob_naziv", str_GridHeader_DOBAVLJAC, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_dob_oib", str_GridHeader_OIB, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_broj", str_GridHeader_BROJ_RACUNA, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            ' These are .NET format strings: dates as day.month.year, and amounts (N2) with two
            ' decimals and group separators.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_datum", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_uk_VPC", str_GridHeader_VPC, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_uk_PDV", str_GridHeader_PDV, "N2", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_uk_POV_NAK", str_GridHeader_POV_NAK, "N2", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_uk_MPC", str_GridHeader_MPC, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pez_status", str_GridHeader_STATUS, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631010" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Walks every grid row and colors the status cell text by comparing its value, read as text,
    ''' with str_NEOBRADENO (red) and str_OBRADENO (SpringGreen). Any other value keeps whatever
    ''' ForeColor the cell already had. Callers run it after each status change so that the color,
    ''' and the highlight copied from it, follow the new value.
    ''' </summary>
    Private Sub UltraGridMain_Set_RowColor()

        Try

            Dim variabe_Is_OK As String

            For Each oRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid_Main.Rows

                'CLASIFY BY STATUS TEXT
                variabe_Is_OK = mod_convert_data_DB_To_APP_Get_TEXT(oRow.Cells("pez_status").Value)

                Select Case variabe_Is_OK

                    Case str_NEOBRADENO

                        oRow.Cells("pez_status").Appearance.ForeColor = Color.Red

                    Case str_OBRADENO

                        oRow.Cells("pez_status").Appearance.ForeColor = Color.SpringGreen

                    Case Else

                End Select

            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631011" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " UI BUTTON CLICK "

    ''' <summary>
    ''' The clicked button's Name is the only thing passed to the navigation helper, so renaming
    ''' these four controls changes what it receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click

        Try

            Dim objBtn As Infragistics.Win.Misc.UltraButton

            objBtn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, objBtn.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the control Name string. A renamed button matches no Case, and its click then
    ''' does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Redoslijed.Click, UltraButton_Details.Click, UltraButton_Delete.Click, UltraButton_Status.Click, UltraButton_Uvoz_BluePOS.Click, UltraButton_Ucitaj_XML.Click

        Try

            Dim objBtn As Infragistics.Win.Misc.UltraButton

            objBtn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case objBtn.Name

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Details"
                    StartOption_DETALJI()

                Case "UltraButton_Status"
                    StartOption_STATUS()

                Case "UltraButton_Delete"
                    StartOption_DELETE()

                Case "UltraButton_Uvoz_BluePOS"
                    StartOption_UVOZ_BLUE_POS()

                Case "UltraButton_Ucitaj_XML"
                    StartOption_UCITAJ_XML()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631013" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " FUNKCIONALNOST "

    ''' <summary>
    ''' Opens the sort dialog filled from GetDatatable_REDOSLIJED. The chosen index is stored and
    ''' applied only on OK, so Cancel keeps the current order.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()

        Try

            'FIRSTLY SHOW SELECT CRITERIJ FOR SORTING
            Dim objSortDialog As frm_Pub_LIST_SELECT_SORTBY
            objSortDialog = New frm_Pub_LIST_SELECT_SORTBY
            objSortDialog.SetData(GetDatatable_REDOSLIJED)
            objSortDialog.ShowDialog()

            If objSortDialog.DialogResult = Windows.Forms.DialogResult.OK Then

                ' sel_SortByRow is the dialog's chosen row; its SortIndex cell carries a value
                ' from 1 to 5 from the table built above.
                var_CurrentObj.SortBy_Index = CType(objSortDialog.sel_SortByRow.Cells("SortIndex").Value, Integer)

                Apply_SortByCurrentIndex()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631014" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the hidden key of the active row and reloads that record from the database rather than
    ''' copying grid values. The record is shown in the item form in read-only view mode. With no
    ''' active row, the timed empty-list message appears instead.
    ''' </summary>
    Public Sub StartOption_DETALJI()

        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim variabe_ID As Integer
                Dim objPRIMKA As cls_sklad_PRIMKA_EXT_Item
                Dim objFrm As frm_Skladiste_PRIMKA_EXT_Item

                variabe_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pez_id_pk").Value)

                objPRIMKA = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_EXTERNAL_BY_ID(variabe_ID)
                objFrm = New frm_Skladiste_PRIMKA_EXT_Item(Enum_DialogMode.VIEW_READONLY)
                objFrm.SetData(objPRIMKA)
                objFrm.ShowDialog()

            Else
                Dim Frm As frm_Pub_MESSAGEBOX_TIMER
                Frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Primke_Ext_List_Msg_EmptyList, Enum_MessageBox.MSG_ERROR)
                Frm.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631015" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the record by key and asks for one of two statuses. The choice is written into both
    ''' the record object and the grid cell, then the whole record is saved through
    ''' DBase_Skladiste_Update_PRIMKA_EXTERNAL_ALL.
    ''' </summary>
    Public Sub StartOption_STATUS()

        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then


                Dim variabe_ID As Integer
                Dim variable_SelRowRedniBroj As Integer
                Dim objPRIMKA As cls_sklad_PRIMKA_EXT_Item
                Dim objFrm As frm_Input_TWO_OPTIONS

                variabe_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pez_id_pk").Value)
                ' The row index is read here but not used later in this method.
                variable_SelRowRedniBroj = UltraGrid_Main.ActiveRow.Index

                objPRIMKA = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_EXTERNAL_BY_ID(variabe_ID)

                ' Yes maps to str_OBRADENO and No to str_NEOBRADENO, matching the order of the two
                ' option texts passed here.
                objFrm = New frm_Input_TWO_OPTIONS(frm_Primke_Ext_List_Msg_OdaberiteStatusPrimke, str_OBRADENO, str_NEOBRADENO)
                objFrm.ShowDialog()

                If objFrm.DialogResult = System.Windows.Forms.DialogResult.Yes Then


                    objPRIMKA.Status = str_OBRADENO
                    UltraGrid_Main.ActiveRow.Cells("pez_status").Value = str_OBRADENO

                ElseIf objFrm.DialogResult = System.Windows.Forms.DialogResult.No Then

                    objPRIMKA.Status = str_NEOBRADENO
                    UltraGrid_Main.ActiveRow.Cells("pez_status").Value = str_NEOBRADENO

                End If


                'UPDATE STATUS IN DBASE
                objPRIMKA = var_DatabaseObject.DBase_Skladiste_Update_PRIMKA_EXTERNAL_ALL(objPRIMKA)

                'NOW CALL SET DATA
                UltraGridMain_Set_RowColor()
                ' The rows are recolored first and the activation handler reruns afterwards, so
                ' the selection highlight picks up the new status color.
                UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

            Else
                Dim Frm As frm_Pub_MESSAGEBOX_TIMER
                Frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Primke_Ext_List_Msg_EmptyList, Enum_MessageBox.MSG_ERROR)
                Frm.ShowDialog()
            End If

        Catch ex As Exception

            ' Failures here, database ones included, are turned into readable text by
            ' mod_public_Get_DBase_ErrorMessage and shown to the user before being logged.
            Dim varError As String
            Dim objFrm As frm_Pub_MESSAGEBOX
            varError = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            objFrm = New frm_Pub_MESSAGEBOX(varError, Enum_MessageBox.MSG_ERROR)
            objFrm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631446" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Asks for confirmation, deletes the record from the database by key, then removes the grid
    ''' row and refreshes the caption, counts and total.
    ''' </summary>
    Public Sub StartOption_DELETE()

        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then


                Dim variabe_ID As Integer
                Dim variable_SelRowRedniBroj As Integer

                variabe_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pez_id_pk").Value)
                ' The index is kept so that, after removal, the row that moves up into the same
                ' position gets selected.
                variable_SelRowRedniBroj = UltraGrid_Main.ActiveRow.Index


                Dim objFrm As frm_Pub_MESSAGEBOX
                objFrm = New frm_Pub_MESSAGEBOX(frm_Primke_Ext_List_AskDelete, Enum_MessageBox.MSG_QUESTION)
                objFrm.ShowDialog()

                ' Repaints the form and processes pending messages, so the area under the closed
                ' question box is redrawn before the database call.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If objFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                    var_DatabaseObject.DBase_Skladiste_Delete_PRIMKA_EXTERNAL_ALL(variabe_ID)
                    ' Delete(False) removes the row without the grid's own confirmation prompt,
                    ' since the user already confirmed above. Because the database delete runs
                    ' first, a failure there throws before the row is removed, and the row stays
                    ' in the grid.
                    UltraGrid_Main.ActiveRow.Delete(False)

                    ' Deleting index 4 of 10 rows leaves 9 and selects the new index 4, which is
                    ' the former index 5. What happens when the last row was deleted is up to
                    ' mod_ultra_grid_SelectRow.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, variable_SelRowRedniBroj)

                    UltraGrid_Main.Text = frm_Primke_Ext_List_GridCaption & " " & UltraGrid_Main.Rows.Count

                    ' Recalculate_TOTAL runs before Total is read, so the label reflects only the
                    ' remaining rows.
                    var_CurrentObj.Recalculate_TOTAL()
                    lbl_count_neobradeni.Text = var_CurrentObj.Get_Count_Primke_Status_NEOBRADENO
                    lbl_count_obradeni.Text = var_CurrentObj.Get_Count_Primke_Status_OBRADENO

                    lbl_TOTAL.Text = var_CurrentObj.Total.ToString("####,##0.00")

                End If

            Else
                Dim Frm As frm_Pub_MESSAGEBOX_TIMER
                Frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Primke_Ext_List_Msg_EmptyList, Enum_MessageBox.MSG_ERROR)
                Frm.ShowDialog()
            End If

        Catch ex As Exception

            Dim varError As String
            Dim objFrm As frm_Pub_MESSAGEBOX
            varError = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            objFrm = New frm_Pub_MESSAGEBOX(varError, Enum_MessageBox.MSG_ERROR)
            objFrm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631016" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Imports the active record through frm_Skladiste_PRIMKA_EXT_Import. A record whose status
    ''' already reads str_OBRADENO is refused with a timed message.
    ''' </summary>
    Public Sub StartOption_UVOZ_BLUE_POS()

        Try

            Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            objRow = UltraGrid_Main.ActiveRow

            If objRow IsNot Nothing Then


                Dim varPrimka_Redni_Broj As Integer
                Dim varCurrentStatus As String

                ' The key and status both come from the grid row. The refusal check therefore sees
                ' any status set earlier in this session through StartOption_STATUS.
                varPrimka_Redni_Broj = mod_convert_data_DB_To_APP_Get_INTEGER(objRow.Cells("pez_id_pk").Value)
                varCurrentStatus = mod_convert_data_DB_To_APP_Get_TEXT(objRow.Cells("pez_status").Value)

                If varCurrentStatus = str_OBRADENO Then
                    Dim objFrm9 As frm_Pub_MESSAGEBOX_TIMER
                    objFrm9 = New frm_Pub_MESSAGEBOX_TIMER(frm_Primke_Ext_List_Msg_PrimkaVecObradena, Enum_MessageBox.MSG_ERROR)
                    objFrm9.ShowDialog()
                    Exit Sub
                End If

                Dim objPrimka As cls_sklad_PRIMKA_EXT_Item
                Dim objQuery_Sirovine As cls_osn_SIROVINAEXT_Query
                Dim objListSirovine As cls_osn_SIROVINAEXT_List
                Dim objDobavljac As cls_osn_DOBAVLJAC_Item

                Dim frmUvoz As frm_Skladiste_PRIMKA_EXT_Import

                ' Prepares the record for the import form. The full SIROVINAEXT list, fetched with
                ' an empty query object, and the supplier found by OIB with an empty code are
                ' attached to it.
                objPrimka = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_EXTERNAL_BY_ID(varPrimka_Redni_Broj)

                objQuery_Sirovine = New cls_osn_SIROVINAEXT_Query
                objListSirovine = var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(objQuery_Sirovine)
                objDobavljac = var_DatabaseObject.DBase_Get_DOBAVLJAC_BY_SIFRA_OR_OIB("", objPrimka.dob_oib)
                objPrimka.Dobavljac_Obj = objDobavljac
                objPrimka.ExtSirovine_List = objListSirovine

                ' Columns are added before the view is taken and filled, so Stavke_DView and
                ' Fill_Data_Externe_Sirovine work on the extended table.
                objPrimka.Add_Additional_Columns() 'ADD ADDITIONAL COLUMN NEEDED BY FORM
                objPrimka.Stavke_DView = objPrimka.Stavke_DTable.DefaultView
                objPrimka.Fill_Data_Externe_Sirovine()

                'CALL FORM SKLADISTE UVOZ EXT PRIMKE
                frmUvoz = New frm_Skladiste_PRIMKA_EXT_Import
                frmUvoz.SetData(objPrimka)
                frmUvoz.ShowDialog()


                ' OK and Retry both end with the row shown as str_OBRADENO and differ only in the
                ' message. Any other result leaves the row and the labels untouched.
                If frmUvoz.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim objFrm9 As frm_Pub_MESSAGEBOX
                    objFrm9 = New frm_Pub_MESSAGEBOX(frm_Primke_Ext_List_Msg_ExrPrimkaUspjesnoObrađena, Enum_MessageBox.MSG_INFO)
                    objFrm9.ShowDialog()

                    ' Only the grid cell is changed here. The recolor, highlight and label refresh
                    ' then follow the same order as in StartOption_STATUS.
                    objRow.Cells("pez_status").Value = str_OBRADENO

                    UltraGridMain_Set_RowColor()
                    UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

                    var_CurrentObj.Recalculate_TOTAL()
                    lbl_count_neobradeni.Text = var_CurrentObj.Get_Count_Primke_Status_NEOBRADENO
                    lbl_count_obradeni.Text = var_CurrentObj.Get_Count_Primke_Status_OBRADENO
                    lbl_TOTAL.Text = var_CurrentObj.Total.ToString("####,##0.00")

                    ' Repaints and processes pending messages so the updated row colors and labels
                    ' appear at once.
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                ElseIf frmUvoz.DialogResult = Windows.Forms.DialogResult.Retry Then


                    Dim objFrm9 As frm_Pub_MESSAGEBOX
                    objFrm9 = New frm_Pub_MESSAGEBOX(frm_Primke_Ext_List_Msg_ExrPrimkaNijeUvezenaStatusObradeno, Enum_MessageBox.MSG_INFO)
                    objFrm9.ShowDialog()

                    objRow.Cells("pez_status").Value = str_OBRADENO

                    UltraGridMain_Set_RowColor()
                    UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

                    var_CurrentObj.Recalculate_TOTAL()
                    lbl_count_neobradeni.Text = var_CurrentObj.Get_Count_Primke_Status_NEOBRADENO
                    lbl_count_obradeni.Text = var_CurrentObj.Get_Count_Primke_Status_OBRADENO
                    lbl_TOTAL.Text = var_CurrentObj.Total.ToString("####,##0.00")

                End If

            Else
                Dim Frm As frm_Pub_MESSAGEBOX_TIMER
                Frm = New frm_Pub_MESSAGEBOX_TIMER(frm_Primke_Ext_List_Msg_EmptyList, Enum_MessageBox.MSG_ERROR)
                Frm.ShowDialog()
            End If

        Catch ex As Exception

            Dim varError As String
            Dim objFrm As frm_Pub_MESSAGEBOX
            varError = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            objFrm = New frm_Pub_MESSAGEBOX(varError, Enum_MessageBox.MSG_ERROR)
            objFrm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631017" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Loads an XML file chosen by the user and converts it into a record via
    ''' mod_Object_To_Object_Get_PRIMKA_EXTERNAL_From_XML_UBL_21. The record is shown in the item
    ''' form in progress mode. On OK, the whole list is fetched again with the same query object and
    ''' rebound through SetData.
    ''' </summary>
    Public Sub StartOption_UCITAJ_XML()

        Try


            If OpenFileDialog_XML.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim varDOC As New System.Xml.XmlDocument
                ' A Nothing resolver stops XmlDocument from fetching external DTDs or entities
                ' referenced by the loaded file.
                varDOC.XmlResolver = Nothing
                varDOC.Load(OpenFileDialog_XML.FileName)

                Dim objPEX As cls_sklad_PRIMKA_EXT_Item
                objPEX = mod_Object_To_Object_Get_PRIMKA_EXTERNAL_From_XML_UBL_21(varDOC)

                Dim objForm As frm_Skladiste_PRIMKA_EXT_Item
                objForm = New frm_Skladiste_PRIMKA_EXT_Item(Enum_DialogMode.VIEW_PROGRESS)

                objForm.SetData(objPEX)
                objForm.ShowDialog()


                If objForm.DialogResult = Windows.Forms.DialogResult.OK Then


                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    ' Replacing var_CurrentObj and calling SetData rebinds the grid, resets
                    ' sorting to index 3, recolors the rows and selects the last row.
                    var_CurrentObj = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI_EXTERNAL(var_CurrentObj.QueryObj)
                    SetData(var_CurrentObj)

                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    Dim varFrmG As frm_Pub_MESSAGEBOX
                    ' This confirmation text is fixed in code, not taken from the language strings
                    ' that SetAllStaticStrings uses.
                    varFrmG = New frm_Pub_MESSAGEBOX("ERačun je uspješno uvezen u BluePOS kao eksterna primka.", Enum_MessageBox.MSG_INFO)
                    varFrmG.ShowDialog()
                End If


            End If


        Catch ex As Exception

            ' Unlike the other actions, this shows the raw exception message, so XML loading or
            ' conversion errors reach the user as they are.
            Dim varFrm As frm_Pub_MESSAGEBOX
            varFrm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varFrm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519631088" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

 
End Class
