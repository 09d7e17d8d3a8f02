''' <summary>
''' Shows a report window of per-article rows held by a
''' cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full object. The rows appear in an Infragistics grid
''' and the totals in labels. The constructor styles the controls and sets fixed texts. SetData must
''' be called next: it stores the object in var_CurrentObj, binds its Result_DView_DETAILS to the
''' grid, applies the default sort and fills the totals. Sorting, printing and export all read that
''' same stored object afterwards. Keys or on-screen buttons reach them through a sort picker dialog
''' and a print-choice dialog. Almost every method catches its own exceptions and writes them to the
''' error log under a distinct code string, so a failure never leaves the form.
''' </summary>
Public Class frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full

    ''' <summary>
    ''' Holds the report data shared by every sort, print and export method. It is Nothing until
    ''' SetData runs, so calling any of those earlier throws inside their Try and only logs the
    ''' error.
    ''' </summary>
    Public var_CurrentObj As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full

    ''' <summary>
    ''' Styling runs before the static texts are set. The border style then depends on the toolbar
    ''' config flag: a fixed single border when it is on, and no border at all when it is off.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            Call Display_GUI()
            Call SetAllStaticStrings()

            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS) Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Painting is suspended while a fixed grid action runs on load, so the grid redraws once when
    ''' EndUpdate is called. DoEvents lets pending messages be handled before the action.
    ''' </summary>
    Private Sub frm_narudzbe_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            UltraGrid_Main.BeginUpdate()
            System.Windows.Forms.Application.DoEvents()
            UltraGrid_Main.PerformAction(CType(32, Infragistics.Win.UltraWinGrid.UltraGridAction))
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' F7 and Escape do the same as the Tisak and Cancel buttons. Setting DialogResult to Cancel
    ''' closes the form when it was shown with ShowDialog. F10 and F11 open shared calculator and
    ''' calendar dialogs.
    ''' </summary>
    Private Sub frm_narudzbe_list_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F7 'PRINT
                    Call StartOption_PRINT()
                Case Keys.Escape 'Cancel and close window()
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F8

                Case Keys.F9

                Case Else

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("14225003" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The window title and the first headline use the same literal text. Every other label and
    ''' button text comes from global string variables, so only those two stay fixed when the string
    ''' variables change.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = "UTROŠAK ARTIKALA U NARUDŽBAMA"

            lbl_headline_1.Text = "UTROŠAK ARTIKALA U NARUDŽBAMA"
            lbl_headline_2.Text = str_frmPrintA4_MAIN_STRING_MANAG_RAZLIKA_NARUDZBI_I_IZDANIH_RACUNA_DETALJNO

            lab_F_options.Text = frmNarudzbe_Izvjestaj_LblMain

            lbl_stat_razlika.Text = str_PT_RAZLIKA
            lbl_stat_ukupno_narudzba.Text = str_PT_UKUPNO_NARUDZBA
            lbl_stat_ukupno_racuni.Text = str_PT_UKUPNO_RACUNI

            lbl_stat_ukupno_racuni_bez_popusta.Text = str_PT_UKUPNO_RACUNI_BEZ_POPUSTA
            lbl_stat_razlika_bez_popusta.Text = str_PT_RAZLIKA_BEZ_POPUSTA

            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The date range is shown as "dd.MM.yyyy - dd.MM.yyyy" from the object's start and end times.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full)
        Try
            var_CurrentObj = inObj

            lbl_date.Text = var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + " - " + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            ' The view is sorted by article name before it is bound. Setting SortBy_Index to 1 and
            ' calling Apply_GridListSort then sets the same sort again and also fills the sort
            ' label and SortBy_Description.
            var_CurrentObj.Result_DView_DETAILS.Sort = "ar_naziv"
            UltraGrid_Main.DataSource = var_CurrentObj.Result_DView_DETAILS

            var_CurrentObj.SortBy_Index = 1
            Call Apply_GridListSort()

            ' The row count is read after binding, so it reflects all rows in the view.
            UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & UltraGrid_Main.Rows.Count

            ' The totals use "####,##0.00", which gives thousands grouping and two decimals. For
            ' example, 1234.5 shows as 1,234.50 under an English culture; the separators follow
            ' the current culture.
            lbl_ukupno_narudzba.Text = var_CurrentObj.TOT_Total_NARUDZBE.ToString("####,##0.00")
            lbl_ukupno_racuni.Text = var_CurrentObj.TOT_Total_RACUNI.ToString("####,##0.00")
            lbl_RAZLIKA.Text = var_CurrentObj.TOT_Total_RAZLIKA.ToString("####,##0.00")

            lbl_RAZLIKA_BEZ_POPUSTA.Text = var_CurrentObj.TOT_Total_RAZLIKA_BEZ_POPUSTA.ToString("####,##0.00")

            lbl_ukupno_racuni_bez_popusta.Text = var_CurrentObj.TOT_Total_RACUNI_BEZ_POPUSTA.ToString("####,##0.00")

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps SortBy_Index to a single column name on the view and builds the sort label from
    ''' str_REDOSLIJED plus the column's caption. Indices 1 to 6 must match the rows built by
    ''' CreateSortByList, because the picker returns those SortIndex values. Any other index matches
    ''' no case, so the sort, the description and the label all stay as they were.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            'Po kojem stupcu je sortiranje?
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.Result_DView_DETAILS.Sort = "ar_naziv"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 2
                    var_CurrentObj.Result_DView_DETAILS.Sort = "syak_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 3
                    var_CurrentObj.Result_DView_DETAILS.Sort = "ns_ar_cijena"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_CIJENA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 4
                    var_CurrentObj.Result_DView_DETAILS.Sort = "Kolicina"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description


                Case 5
                    var_CurrentObj.Result_DView_DETAILS.Sort = "Kolicina_RACUNI"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA_RACUNI
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 6
                    var_CurrentObj.Result_DView_DETAILS.Sort = "Kolicina_RAZLIKA"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA_RAZLIKA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description
            End Select

        Catch ex As Exception
            ' Unlike most handlers here, a failure in this method is also shown to the user in an
            ' error message box, not only logged.
            Dim tmp_error_message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Call New frm_Pub_MESSAGEBOX(tmp_error_message, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite("14778006" + vbNewLine + ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Builds the two-column table that the sort picker lists. The SortIndex values 1 to 6 are read
    ''' back in StartOption_REDOSLIJED and passed to Apply_GridListSort, so adding a sort option
    ''' needs a row here and a matching case there.
    ''' </summary>
    Private Function CreateSortByList() As System.Data.DataTable

        Dim dTable As New System.Data.DataTable
        dTable.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        dTable.Columns.Add("SortByName", System.Type.GetType("System.String"))

        dTable.Rows.Add(1, str_SortBy_NAZIV)
        dTable.Rows.Add(2, str_SortBy_KATEGORIJA)
        dTable.Rows.Add(3, str_SortBy_CIJENA)
        dTable.Rows.Add(4, str_SortBy_KOLICINA)

        dTable.Rows.Add(5, str_SortBy_KOLICINA_RACUNI)
        dTable.Rows.Add(6, str_SortBy_KOLICINA_RAZLIKA)

        Return dTable

    End Function
    ''' <summary>
    ''' Applies the skin helpers to each label, the grid and the buttons. It then switches the
    ''' layout on program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline_1)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline_2)

            Call SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_date)


            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_ukupno_narudzba)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_ukupno_racuni)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_razlika)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_ukupno_racuni_bez_popusta)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_razlika_bez_popusta)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno_narudzba)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno_racuni)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_RAZLIKA)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_RAZLIKA_BEZ_POPUSTA)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno_racuni_bez_popusta)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)


            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In the PC layout the touch-navigation panel and the bottom button panel are hidden,
            ' the grid fills the form, and the F-key hint label is shown instead. In the other
            ' layout the buttons are shown and the hint label is hidden; the panels' visibility is
            ' not changed there.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Tisak.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Cancel.Visible = False


                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True
            Else
                UltraButton_Tisak.Visible = True
                UltraButton_Redoslijed.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225007" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' RESISE BUTTONS
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim numOfButtons As Integer = 4
            Dim panelHeigth As Integer = Panel_Buttons_UpDown.Height

            ' Three gaps are subtracted before dividing by four, and CInt rounds the Double
            ' result. For example, with a height of 200 and a gap of 5: (200 - 15) / 4 = 46.25,
            ' which rounds to 46.
            Dim pnlHeigth As Integer = CInt((panelHeigth - (numOfButtons - 1) * var_RazmakIzmedjuBotuna) / numOfButtons)

            UltraButton_page_up.Height = pnlHeigth

            UltraButton_up.Height = pnlHeigth
            UltraButton_down.Height = pnlHeigth

            UltraButton_page_down.Height = pnlHeigth

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)

            ' Each button starts one height plus one gap below the previous one. In the example
            ' the buttons start at 0, 51, 102 and 153.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, pnlHeigth + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * pnlHeigth + 2 * var_RazmakIzmedjuBotuna)

            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * pnlHeigth + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel bottom, so it absorbs the rounding
            ' remainder. In the example its height is 200 - 153 = 47 instead of 46.
            UltraButton_page_down.Height = panelHeigth - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225008" + vbNewLine + ex.ToString)
        End Try
    End Sub

#Region "Events: Grid - Funkcije koje se desavaju sa gridom KORISNIKI"
    ''' <summary>
    ''' Selecting the active row keeps the highlight in step when the active row changes, for
    ''' example through the navigation buttons. If there is no active row, the resulting exception
    ''' is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("14225009" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every column is first hidden and made read-only. Only the columns listed below are then set
    ''' up, so any other column in the view stays hidden. Two header lines are allowed because
    ''' several captions are joined with vbNewLine into two rows.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10

            ' Each call passes the column key, the header, a format ("N2" means two decimals), the
            ' width, the header and cell alignment, and a last value that counts up from 0 to 13
            ' in the listed order.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", CStr(40), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", CStr(130), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEG, "", CStr(50), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ga_name", str_GridHeader_GRUPA, "", CStr(60), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)


            ' Numeric columns are right-aligned with two decimals. The quantity columns are paired
            ' (Kolicina, Kolicina_RACUNI, Kolicina_RAZLIKA), as are the totals, and the sort
            ' options 3 to 6 use the same keys.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_ar_cijena", str_GridHeader_CIJENA, "N2", CStr(54), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina", str_GridHeader_KOLICINA + vbNewLine + str_GridHeader_NARUDZBE, "N2", CStr(70), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina_RACUNI", str_GridHeader_KOLICINA + vbNewLine + str_GridHeader_RACUNI, "N2", CStr(70), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina_RAZLIKA", str_GridHeader_KOLICINA + vbNewLine + str_GridHeader_RAZLIKA, "N2", CStr(70), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total", str_GridHeader_UKUPNO + vbNewLine + str_GridHeader_NARUDZBE, "N2", CStr(80), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RACUNI_BEZ_POPUSTA", str_GridHeader_RACUNI + vbNewLine + str_GridHeader_BEZ_POPUSTA, "N2", CStr(80), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RACUNI_ODOBREN_POPUST", str_GridHeader_ODOBRENI + vbNewLine + str_GridHeader_POPUST, "N2", CStr(80), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RACUNI", str_GridHeader_UKUPNO + vbNewLine + str_GridHeader_RACUNI, "N2", CStr(80), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RAZLIKA_BEZ_POPUSTA", str_GridHeader_RAZLIKA + vbNewLine + str_GridHeader_BEZ_POPUSTA, "N2", CStr(80), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RAZLIKA", str_GridHeader_UKUPNO + vbNewLine + str_GridHeader_RAZLIKA, "N2", CStr(80), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 13)

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225010" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "Events: Buttons - Funkcije koje se desavaju sa gumbima "
    ''' <summary>
    ''' All four navigation buttons share this handler. The helper receives the button's Name, so
    ''' renaming one of these controls changes what the helper gets.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim tmp_UltraButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmp_UltraButton.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225011" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The action is chosen by the control's Name string, so these case labels must match the
    ''' designer names exactly. Cancel behaves like Escape in the key handler.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Cancel.Click, UltraButton_Redoslijed.Click
        Try
            Dim tmp_UltBtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case tmp_UltBtn.Name
                Case "UltraButton_Redoslijed"
                    Call StartOption_REDOSLIJED()
                Case "UltraButton_Tisak"
                    Call StartOption_PRINT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("14225012" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "Button Options: Odredjivanje Akcije koje se desavaju sa tipkama na tastaturi koje utjeèu na rad u trenutnom prozoru"
    ''' <summary>
    ''' Opens the sort picker filled from CreateSortByList. Only an OK result changes the sort: the
    ''' SortIndex cell of the picked row is stored on the data object and applied. The picker is
    ''' disposed afterwards in either case.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try

            Dim tmp_frm_Pub_LIST_SELECT_SORTBY As New frm_Pub_LIST_SELECT_SORTBY
            tmp_frm_Pub_LIST_SELECT_SORTBY.SetData(CreateSortByList)
            tmp_frm_Pub_LIST_SELECT_SORTBY.ShowDialog()

            If (tmp_frm_Pub_LIST_SELECT_SORTBY.DialogResult = Windows.Forms.DialogResult.OK) Then
                var_CurrentObj.SortBy_Index = CInt(tmp_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_GridListSort()
            End If
            tmp_frm_Pub_LIST_SELECT_SORTBY.Dispose()

        Catch ex As Exception
            Dim tmp_error_message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Call New frm_Pub_MESSAGEBOX(tmp_error_message, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite("14225013" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the output chooser, then repaints the form and handles pending messages, so the area
    ''' behind the closed chooser is redrawn before the chosen output starts.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try

            Dim tmp_frm_Pub_PRINT_Select As New frm_Pub_PRINT_SELECT
            tmp_frm_Pub_PRINT_Select.ShowDialog()

            'Clear Forms
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' Values 1 to 5 select POS, A4, PDF, Excel or email. Any other value runs nothing, and
            ' the chooser is still disposed.
            Select Case tmp_frm_Pub_PRINT_Select.v_Selected_Index
                Case 1 'POS
                    Call StartOption_PRINT_POS()
                Case 2 'A4
                    Call StartOption_PRINT_A4()
                Case 3 'PDF
                    Call StartOption_CREATE_PDF()
                Case 4 'EXCEL
                    Call StartOption_CREATE_EXCEL()
                Case 5 'EMAIL
                    Call StartOption_EMAIL_SEND()
            End Select
            tmp_frm_Pub_PRINT_Select.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225014" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The difference total is copied into a Double before it is passed on.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            Dim tmp_total_plus_procent As Double


            tmp_total_plus_procent = var_CurrentObj.TOT_Total_RAZLIKA

            ' The POS print form receives the difference total along with the data object.
            Dim tmp_frm_Pub_PRINT_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, tmp_total_plus_procent)
            ' The data object is handed over together with this report's print index, so the print
            ' form knows which report it is printing.
            tmp_frm_Pub_PRINT_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL)
            tmp_frm_Pub_PRINT_POS.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225015" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The A4 print form gets the same data object and print index as the POS path.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try

            Dim tmp_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4
            tmp_frm_Pub_PRINT_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL)
            tmp_frm_Pub_PRINT_A4.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("14225016" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file name is the trimmed v_PoslProstor, an underscore, the trimmed v_NapUredaj, a space,
    ''' the report title, a space, and the date range joined by "-". For example, values A and B
    ''' give "A_B &lt;title&gt; dd.MM.yyyy-dd.MM.yyyy". The Excel and email methods build the
    ''' identical name, so a change here belongs in all three.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try

            Dim tmp_File_Name As String = ""
            tmp_File_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_NARUDZBE_UTROSAK_ARTIKALA + " " + var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL, tmp_File_Name, var_CurrentObj)

        Catch ex As Exception
            ' Export errors show only ex.Message to the user, while the full exception text goes
            ' to the log.
            Call New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite("14225017" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the PDF and email paths, this call also receives UltraGrid_Main, and its print index
    ''' is given as a number cast to Enum_PrintIndex.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim tmp_File_Name As String = ""
            tmp_File_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_NARUDZBE_UTROSAK_ARTIKALA + " " + var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            Call mod_print_excel_CREATE_EXCEL(CType(311, Enum_PrintIndex), tmp_File_Name, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Call New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite("14225018" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same file name as the PDF and Excel exports and hands the data object to the shared
    ''' email helper.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim tmp_File_Name As String = ""
            tmp_File_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_NARUDZBE_UTROSAK_ARTIKALA + " " + var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL, tmp_File_Name, var_CurrentObj)

        Catch ex As Exception
            Call New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite("14225019" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

End Class
