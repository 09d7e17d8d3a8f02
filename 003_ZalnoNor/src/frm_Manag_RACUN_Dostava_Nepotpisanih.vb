''' <summary>
''' Shows the rows of a supplied list object in a grid, lets the user re-sort them, cycle through
''' grid layouts and open one record's details, and starts a batch signing run over the rows whose
''' rz_fis_jir value is empty. SetData must run before the form loads, because Load calls
''' SetAllStaticStrings, which reads the list object's start and end days. The batch run hands a
''' DataView of the filtered rows to a wait form, which raises ProgressChangeEvent; the handler
''' writes the returned fiscal fields into the matching grid row. When the wait form closes, the
''' list is reloaded from the database, rebound through SetData, and the OK and error counts are
''' reported. Function keys and on-screen buttons both route to the same StartOption methods.
''' </summary>
Public Class frm_Manag_RACUN_Dostava_Nepotpisanih

    ''' <summary>
    ''' List object set by SetData and replaced after a signing run; it holds the DataTable, its
    ''' DataView bound to the grid, the total, the sort index and description, and the selected
    ''' start and end days.
    ''' </summary>
    Dim VarCurObj As cls_preg_Racuni_FISK_NEPOTPISANI_List
    ''' <summary>
    ''' Holds the layout that the next StartOption_PRIKAZ call will apply, not the layout currently
    ''' shown.
    ''' </summary>
    Dim enum_RacuniListView As Enum_Racuni_View_Index
    Dim cur_Konobar_Settings As cls_settings_konobar

    Public Sub New()
        Try
            'ovo je u slucaju da je iskljuceno da se toolbar rezervira za forms (metro tiles)

            Me.InitializeComponent()
            ' Display_GUI styles and shows or hides designer-created controls, so it has to run
            ' after InitializeComponent.
            Display_GUI()
            ' The date-range label is hidden even though SetAllStaticStrings still fills in its
            ' text.
            Me.lbl_rest_description.Visible = False

            ' With the toolbar flag on, the form keeps a fixed single border; otherwise it is
            ' borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Errors are logged with a numeric tag and swallowed, so the caller can get a partly
            ' set-up form without any exception reaching it.
            mod_log_ErrorFileWrite("8452000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminPreg_MainList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' SetAllStaticStrings reads VarCurObj, so without an earlier SetData the resulting
            ' exception is caught and logged inside it, and the labels and button texts after that
            ' point keep their designer values.
            SetAllStaticStrings()

            ' Painting is suspended, pending messages are pumped, and then the first row is
            ' activated, which overrides the last-row activation done in SetData.
            Me.UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Me.UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminPreg_MainList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Each key calls the same method as its on-screen button, so keyboard and touch paths
            ' act the same.
            Select Case e.KeyCode

                Case System.Windows.Forms.Keys.F2
                    StartOption_REDOSLIJED()

                Case System.Windows.Forms.Keys.F4
                    StartOption_POKRETANJE_POTPISIVANJA()

                Case System.Windows.Forms.Keys.F9
                    StartOption_PRIKAZ()

                Case System.Windows.Forms.Keys.Enter
                    StartOption_DETALJI_RACUNA()

                Case System.Windows.Forms.Keys.F10
                    ' The calculator and calendar are shared form instances shown modally, not new
                    ' forms.
                    memFrm_Calculator.ShowDialog()

                Case System.Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case System.Windows.Forms.Keys.Escape
                    ' Setting DialogResult on a modal form closes it with Cancel, just like the
                    ' Cancel button.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frmManagFiskNepotp_FilterType_MainString
            lbl_main_description.Text = frmManagFiskNepotp_FilterType_MainString
            ' Both days are formatted as day.month.year with two-digit day and month, between
            ' parentheses.
            Me.lbl_rest_description.Text = "( " & VarCurObj.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj.Selected_Day_END.ToString("dd.MM.yyyy") & " )"

            Me.lbl_Stat3.Text = str_PT_UKUPNO

            Me.lab_F_options_1.Text = frmManagFiskNepotp_Fopt_1
            Me.lab_F_options_2.Text = frmManagFiskNepotp_Fopt_2

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_StartPotpisivanje.Text = str_Btn_POKRETANJE_POTPISIVANJA
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal InObj As cls_preg_Racuni_FISK_NEPOTPISANI_List)
        Try

            VarCurObj = InObj
            ' The grid is bound to the DataView, so setting the view's Sort reorders the grid rows
            ' without rebinding.
            Me.UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView

            ' For example, 1234.5 is shown as 1,234.50 under a culture that uses comma grouping
            ' and a dot decimal separator.
            Me.lbl_TOTAL.Text = VarCurObj.TOT_Total.ToString("####,##0.00")
            ' Sorting is reset to option 1 on every call, including the reload after a signing
            ' run, so an earlier user choice is not kept.
            VarCurObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()
            ' The caption ends with the number of grid rows after binding.
            Me.UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count
            ' The last row is activated only when rows exist, because Rows(Count - 1) would fail
            ' on an empty grid.
            If Me.UltraGrid_Main.Rows.Count <> 0 Then Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activated = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452005" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "SORTING"

    ''' <summary>
    ''' Builds the table shown in the sort picker; each SortIndex value must match a Case in
    ''' Apply_SortByCurrentIndex, since the chosen index is passed there unchanged.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim mTable As DataTable = New DataTable
        mTable.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        mTable.Columns.Add("SortByName", System.Type.GetType("System.String"))
        mTable.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        mTable.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        mTable.Rows.Add(3, str_SortBy_IZNOS)
        mTable.Rows.Add(4, str_SortBy_PNP)
        mTable.Rows.Add(5, str_SortBy_POPUST)
        mTable.Rows.Add(6, str_SortBy_TVRTKA)
        mTable.Rows.Add(7, str_SortBy_OSOBA)
        Return mTable
    End Function

    Public Sub Apply_SortByCurrentIndex()
        Try

            ' An index outside 1 to 7 matches no Case, so the previous sort and label stay as they
            ' were.
            Select Case VarCurObj.SortBy_Index

                Case 1
                    ' DataView.Sort with just a column name sorts ascending; each case also stores
                    ' and shows the same description text.
                    VarCurObj.ListaRacuna_DView.Sort = "rz_broj"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA

                Case 2
                    VarCurObj.ListaRacuna_DView.Sort = "np_name"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA

                Case 3
                    VarCurObj.ListaRacuna_DView.Sort = "rz_iznos"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS

                Case 4
                    VarCurObj.ListaRacuna_DView.Sort = "rz_pnp"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP

                Case 5
                    VarCurObj.ListaRacuna_DView.Sort = "rz_popust"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST

                Case 6
                    VarCurObj.ListaRacuna_DView.Sort = "tv_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA

                Case 7
                    VarCurObj.ListaRacuna_DView.Sort = "na_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


    Public Function GetNepotpisaniRacuni_DTable() As DataTable
        Dim mTable As New DataTable
        ' Clone copies the schema only, so the result starts empty but has the same columns as the
        ' source table.
        mTable = VarCurObj.ListaRacuna_DTable.Clone
        Dim CheckValue As String
        ' Iterating the DataView rather than the table copies rows in the grid's current sort
        ' order.
        For Each irow As DataRowView In VarCurObj.ListaRacuna_DView
            ' The database value is converted to text first, and only rows whose converted text is
            ' empty are imported into the result.
            CheckValue = mod_convert_data_DB_To_APP_Get_TEXT(irow("rz_fis_jir"))
            If CheckValue = "" Then
                mTable.ImportRow(irow.Row)
            End If
        Next

        Return mTable
    End Function

    ''' <summary>
    ''' Called by the wait form's progress event for each processed item; an empty ErrorText marks
    ''' success, and only then is a row updated.
    ''' </summary>
    Public Sub ReceiveProgressNaknadnoRacuniInfo_EVENTHANDLER(ByVal inObj As cls_fis_PROGRESS)
        Try
            If inObj.ErrorText = "" Then
                Dim i As Integer
                Dim CountRows As Integer = Me.UltraGrid_Main.Rows.Count
                Dim tmpObj As cls_main_RACUN
                ' A success report without an attached object has nothing to match and is ignored.
                If inObj.ObjSend Is Nothing Then
                    Exit Sub
                Else
                    tmpObj = CType(inObj.ObjSend, cls_main_RACUN)
                End If

                ' Linear scan over the grid rows, comparing the object's Racun_ID with each row's
                ' rz_id_pk.
                For i = 0 To CountRows - 1
                    If tmpObj.Racun_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.Rows(i).Cells("rz_id_pk").Value) Then
                        ' Values are converted into database form before being written, so they
                        ' match what the bound table holds for these columns.
                        Me.UltraGrid_Main.Rows(i).Cells("rz_fis_vrijeme_slanja").Value = mod_convert_data_APP_To_DB_Get_DATE(tmpObj.Fisk_fis_vrijeme_slanja)
                        Me.UltraGrid_Main.Rows(i).Cells("rz_fis_vrijeme_obrade").Value = mod_convert_data_APP_To_DB_Get_DATE(tmpObj.Fisk_fis_vrijeme_obrade)
                        Me.UltraGrid_Main.Rows(i).Cells("rz_fis_jir").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpObj.Fisk_fis_jir)
                        Me.UltraGrid_Main.Rows(i).Cells("rz_fis_naknadna_dostava").Value = tmpObj.Fisk_naknadna_dostava
                        If tmpObj.Fisk_naknadna_dostava Then
                            ' The text column mirrors the boolean flag using the shared yes/no
                            ' button strings.
                            Me.UltraGrid_Main.Rows(i).Cells("rz_fis_naknadna_dostava_str").Value = str_Btn_DA
                        Else : Me.UltraGrid_Main.Rows(i).Cells("rz_fis_naknadna_dostava_str").Value = str_Btn_NE
                        End If

                        ' UpdateData commits the edited cells into the bound data source.
                        Me.UltraGrid_Main.UpdateData()

                        ' The updated row is selected and scrolled into view so the user can
                        ' follow progress while the run is in progress.
                        mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "rz_id_pk", tmpObj.Racun_ID)
                        Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(Me.UltraGrid_Main.Rows(i))
                        ' Ids are expected to be unique, so the scan stops at the first match.
                        Exit For

                    End If
                Next

            Else

                If Not inObj.ObjSend Is Nothing Then
                    'Ovo je u slucaju da je objekt poslao racun, a servis je javio gresku za taj racun , pa se ovdje moze dodati ispis za grid
                    Dim tmpLogString As String = inObj.ObjSend.v_BrRac_BrOznRac & "-" & inObj.ObjSend.v_BrRac_OznPosPr & "-" & inObj.ObjSend.v_BrRac_OznNapUr
                    Dim tmpErrorString As String = inObj.ErrorText
                Else

                End If


            End If

        Catch ex As Exception
            ' Any exception in the handler is logged and not rethrown to the wait form.
            mod_log_ErrorFileWrite("100324234012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI"

    ''' <summary>
    ''' Applies the skin colours and styles to each label, grid and button, then picks the control
    ''' set for the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main_description)
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_rest_description)

            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_SortByDescription)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat3)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_TOTAL)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_StartPotpisivanje)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' The PC program type hides both touch button panels, lets the grid fill the form and
            ' shows the function-key hint labels; other types show the buttons and hide the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_StartPotpisivanje.Visible = False
                Me.UltraButton_Prikaz.Visible = False
                Me.UltraButton_PregledSadrzaja.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_StartPotpisivanje.Visible = True
                Me.UltraButton_Prikaz.Visible = True
                Me.UltraButton_PregledSadrzaja.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "RESIZING"

    ''' <summary>
    ''' Lays out four buttons vertically with equal heights and a fixed gap; for example, a 400 high
    ''' panel with a gap of 10 gives (400 - 30) / 4 = 92.5, stored as 92 after rounding to an
    ''' Integer.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Panel_Buttons_UpDown
            Dim lVisibleButtons As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height

            Dim ButtonHeight As Integer = ((PanelHeight - ((lVisibleButtons - 1) * var_RazmakIzmedjuBotuna)) / lVisibleButtons)

            Me.UltraButton_page_up.Height = ButtonHeight
            Me.UltraButton_up.Height = ButtonHeight
            Me.UltraButton_down.Height = ButtonHeight
            Me.UltraButton_page_down.Height = ButtonHeight

            ' With height 92 and gap 10, the tops are 0, 102, 204 and 306.
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button takes the remaining height, 400 - 306 = 94 in the example, so
            ' rounding never leaves a strip at the bottom.
            Me.UltraButton_page_down.Height = PanelHeight - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("8452009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout across, for five buttons in the order sort, view, details, signing, cancel; for
    ''' example, an 800 wide panel with a gap of 10 gives (800 - 40) / 5 = 152, with left edges at
    ''' 0, 162, 324, 486 and 648.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim lVisibleButtons As Integer = 5
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width

            Dim ButtonWidth As Integer = ((PanelWidth - ((lVisibleButtons - 1) * var_RazmakIzmedjuBotuna)) / lVisibleButtons)

            Me.UltraButton_Redoslijed.Width = ButtonWidth
            Me.UltraButton_Prikaz.Width = ButtonWidth
            Me.UltraButton_PregledSadrzaja.Width = ButtonWidth
            Me.UltraButton_StartPotpisivanje.Width = ButtonWidth
            Me.UltraButton_Cancel.Width = ButtonWidth

            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Prikaz.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Prikaz.Location.Y)
            Me.UltraButton_PregledSadrzaja.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_PregledSadrzaja.Location.Y)
            Me.UltraButton_StartPotpisivanje.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_StartPotpisivanje.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(4 * ButtonWidth + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Cancel takes the remaining width, 800 - 648 = 152 in the example, so any rounding
            ' remainder goes to the last button.
            Me.UltraButton_Cancel.Width = PanelWidth - Me.UltraButton_Cancel.Location.X


        Catch ex As Exception
            mod_log_ErrorFileWrite("8452010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRID"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection in step with the active row, which the details option reads; a
            ' missing active row throws and is logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("8452018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are first hidden and made read-only, then the font size and the full
            ' appearance are applied.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            'setanje stila prikaza
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = CSng(varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE)
            mod_ultra_grid_racun_SetAppereance_BillList_FULL(Me.UltraGrid_Main)

            ' Setting VIEW_3 and calling StartOption_PRIKAZ applies layout MAIN_3 and leaves
            ' VIEW_4 queued for the next press.
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
            StartOption_PRIKAZ()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8452019" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "BUTTONS"

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim mBut As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The navigation helper gets the button's Name, so renaming a navigation button
            ' changes how it is handled.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, mBut.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("56478833" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_StartPotpisivanje.Click, UltraButton_Redoslijed.Click, UltraButton_Prikaz.Click, UltraButton_PregledSadrzaja.Click, UltraButton_Cancel.Click
        Try
            Dim mBut As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by control Name, so each Case string must match the designer name
            ' exactly.
            Select Case mBut.Name

                Case "UltraButton_StartPotpisivanje"
                    StartOption_POKRETANJE_POTPISIVANJA()

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_PregledSadrzaja"
                    StartOption_DETALJI_RACUNA()

                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("818923" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_REDOSLIJED()
        Try
            Dim ListSorting As New frm_Pub_LIST_SELECT_SORTBY
            ListSorting.SetData(GetDatatable_REDOSLIJED)
            ListSorting.ShowDialog()
            If ListSorting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Only an OK result changes the sort; the chosen row's SortIndex becomes the new
                ' index.
                VarCurObj.SortBy_Index = CInt(ListSorting.sel_SortByRow.Cells("SortIndex").Value)
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8452024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DETALJI_RACUNA()
        Try
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                ' The record is reloaded from the database by its id instead of being built from
                ' grid cells.
                Dim SelectedID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
                Dim ObjSEL As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(SelectedID)

                ' If the database returns Nothing, no details dialog is shown.
                If Not ObjSEL Is Nothing Then
                    Dim detFrom As New frm_Pregledi_RACUN_Item
                    detFrom.SetData(ObjSEL)
                    detFrom.ShowDialog()
                    detFrom.Dispose()
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8452025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRIKAZ()
        Try
            ' Each case applies the layout matching the stored value and stores the next one,
            ' cycling 0 to 5 and back; for example, VIEW_5 applies MAIN_5 and queues VIEW_0.
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_0
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(Me.UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1

                Case Enum_Racuni_View_Index.VIEW_1
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(Me.UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2

                Case Enum_Racuni_View_Index.VIEW_2
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(Me.UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3

                Case Enum_Racuni_View_Index.VIEW_3
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(Me.UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4

                Case Enum_Racuni_View_Index.VIEW_4
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(Me.UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5

                Case Enum_Racuni_View_Index.VIEW_5
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(Me.UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8452026" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_POKRETANJE_POTPISIVANJA()
        Try

            ' Only rows whose rz_fis_jir text is empty are sent, in the grid's current order.
            Dim tmpTable As DataTable = GetNepotpisaniRacuni_DTable()

            'provjera da li je lista prazna
            If tmpTable.Rows.Count = 0 Then
                ' The checks run in order: an empty list shows an error, demo mode refuses the
                ' action, and then the user must confirm with OK.
                Dim MsgList As New frm_Pub_MESSAGEBOX(frmManagFiskNepotp_Msgbox_POTPISIVANJE_ERROR_EMPTY_LIST, Enum_MessageBox.MSG_ERROR)
                MsgList.ShowDialog()
                Exit Sub
            Else
                If varConfig_LICENCE_WORK.var_ADD_DEMO Then
                    Dim MsgList As New frm_Pub_MESSAGEBOX(str_Msgbox_AKCIJA_NIJE_DOZVOLJENA_DEMO, Enum_MessageBox.MSG_ERROR)
                    MsgList.ShowDialog()
                    Exit Sub
                End If

                Dim MsgList2 As New frm_Pub_MESSAGEBOX(frmManagFiskNepotp_Msgbox_POTPISIVANJE_ASK, Enum_MessageBox.MSG_QUESTION)
                MsgList2.ShowDialog()
                If Not MsgList2.DialogResult = Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

            End If

            Dim DataView_Naknadna_Dostava As DataView = tmpTable.DefaultView

            ' The wait form gets the host name, certificate, list mode, the row view, the demo
            ' flag and the database object, and carries out the run itself while shown.
            Dim frmPotpis_Naknada As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.RACUN_LISTA, DataView_Naknadna_Dostava, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
            ' The handler is attached before ShowDialog so progress events raised during the modal
            ' run reach the grid, and removed afterwards so the form holds no subscription.
            AddHandler frmPotpis_Naknada.ProgressChangeEvent, AddressOf ReceiveProgressNaknadnoRacuniInfo_EVENTHANDLER
            frmPotpis_Naknada.ShowDialog()
            RemoveHandler frmPotpis_Naknada.ProgressChangeEvent, AddressOf ReceiveProgressNaknadnoRacuniInfo_EVENTHANDLER

            ' The list is reloaded over a fixed wide date range, so afterwards the date-range
            ' label and total reflect that range, not the one first passed in.
            VarCurObj = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(New Date(2000, 1, 1), New Date(2100, 1, 1))
            ' SetData rebinds the grid and resets sorting to option 1; the block below then moves
            ' the active row to the first row.
            SetData(VarCurObj)

            Me.UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Me.UltraGrid_Main.EndUpdate()

            ' The counters are read before Dispose so they are still available for the summary
            ' message.
            Dim lCount_TOTAL As Integer = frmPotpis_Naknada.count_TOTAL
            Dim lCount_OK As Integer = frmPotpis_Naknada.count_OK
            Dim lCount_ERRORS As Integer = frmPotpis_Naknada.count_ERRORS
            frmPotpis_Naknada.Dispose()

            ' The summary joins the finished text with the number of signed records and the number
            ' of errors.
            Dim Fiknalni_string As String = frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA & " " & frmManagFiskNepotp_Msgbox_BROJ_POTPISANIH_RACUNA & " " & lCount_OK & ". " & frmManagFiskNepotp_Msgbox_BROJ_GRESAKA & " " & lCount_ERRORS & "."
            Dim MsgList3 As New frm_Pub_MESSAGEBOX(Fiknalni_string, Enum_MessageBox.MSG_INFO)
            MsgList3.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8462027" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
