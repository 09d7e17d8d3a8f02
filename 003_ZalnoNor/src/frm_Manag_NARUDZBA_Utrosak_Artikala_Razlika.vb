' Shows, for a date range, a grid of articles that sets quantities and totals on orders against
' quantities and totals on issued invoices, with their difference. The constructor styles the
' controls and writes the captions. The caller must then pass the data object to SetData, which
' binds the grid to that object's DataView, applies the default sort and fills the total labels.
' The object's SortBy_Index is the one piece of sort state: CreateSortByList offers it,
' StartOption_REDOSLIJED changes it and Apply_GridListSort turns it into a DataView sort. Every
' print and export path hands the same object and print index to a shared output module, so none
' of them works before SetData has run.
Imports Infragistics.Win

''' <summary>
''' Every handler catches its own exceptions and writes them to the error log with a fixed numeric
''' id, so no failure reaches the caller. Sorting and the PDF, Excel and email exports also show an
''' error dialog.
''' </summary>
Public Class frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika


    ''' <summary>
    ''' Current NARUDZBAE object
    ''' </summary>
    Public var_CurrentObj As cls_man_NARUDZBA_Utrosak_Artikala_Razlika


#Region " INITIALISE & LOAD FORMS "


    ''' <summary>
    ''' Initialise Form
    ''' </summary>
    Public Sub New()
        ' Display_GUI and SetAllStaticStrings only touch designer controls, so they must follow
        ' InitializeComponent; before it those controls are Nothing and both calls would fail into
        ' the log.
        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Set All GUI
            Display_GUI()

            ' SET ALL STATIC STRINGS
            SetAllStaticStrings()
         
            ' With the toolbar option on, the form gets a fixed, non-resizable border; otherwise
            ' it has no border or title bar at all.
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            'LogId: 14225001
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225001" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_narudzbe_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Set UltraGRID....
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            UltraGrid_Main.PerformAction(UltraWinGrid.UltraGridAction.FirstRowInBand)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            'LogId: 14225002
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225002" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region " KEYBOARD AND FUNCTIONS "


    Private Sub frm_narudzbe_list_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try


            ' F7 and Escape do the same as the print and cancel buttons. Setting DialogResult
            ' closes a form opened with ShowDialog. F8 and F9 are matched but do nothing.
            Select Case e.KeyCode
                Case Keys.F7
                    Call StartOption_PRINT()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                'Delete
                Case Keys.F8

                    'Delete All
                Case Keys.F9

            End Select

        Catch ex As Exception
            'LogId: 14225003
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225003" & Environment.NewLine & ex.ToString)
        End Try

    End Sub


#End Region


#Region " LABELS AND BUTTONS NAMES "


    ''' <summary>
    ''' The window title and first headline are literal text; every other caption comes from shared
    ''' string constants.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = "UTROŠAK ARTIKALA U NARUDŽBAMA"

            lbl_headline_1.Text = "UTROŠAK ARTIKALA U NARUDŽBAMA"
            lbl_headline_2.Text = str_frmPrintA4_MAIN_STRING_MANAG_RAZLIKA_NARUDZBI_I_IZDANIH_RACUNA


            lab_F_options.Text = frmNarudzbe_Izvjestaj_LblMain
            lbl_stat_razlika.Text = str_PT_RAZLIKA
            lbl_stat_ukupno_narudzba.Text = str_PT_UKUPNO_NARUDZBA
            lbl_stat_ukupno_racuni.Text = str_PT_UKUPNO_RACUNI


            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

        Catch ex As Exception
            'LogId: 14225004
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225004" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


#End Region


#Region " MAIN FUNCTIONS & CLASSES "

    ''' <summary>
    ''' SET DATA
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_NARUDZBA_Utrosak_Artikala_Razlika)
        ' Order matters here: the object is stored first because every later step and every output
        ' method reads var_CurrentObj, and the view is sorted before binding so the grid's first
        ' fill is already in name order.
        Try

            'SET 
            var_CurrentObj = inObj

            'SET DATE
            lbl_date.Text = var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            var_CurrentObj.Result_DView_FULL.Sort = "ar_naziv"

            'SET GRIR.
            UltraGrid_Main.DataSource = var_CurrentObj.Result_DView_FULL

            'SET DEFAULT SORT
            var_CurrentObj.SortBy_Index = 1
            Call Apply_GridListSort()

            ' The count is taken after binding, so it reflects the rows of the newly bound view.
            UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & UltraGrid_Main.Rows.Count

            ' The "####,##0.00" format always shows two decimals and groups thousands, for example
            ' 1234567.5 becomes "1,234,567.50" and 0 becomes "0.00"; the separators follow the
            ' current culture.
            lbl_ukupno_narudzba.Text = var_CurrentObj.TOT_Total_NARUDZBE.ToString("####,##0.00")
            lbl_ukupno_racuni.Text = var_CurrentObj.TOT_Total_RACUNI.ToString("####,##0.00")
            lbl_RAZLIKA.Text = var_CurrentObj.TOT_Total_RAZLIKA.ToString("####,##0.00")

            'SET TOTA VISIBLE
            lbl_stat_razlika.Visible = True
            lbl_stat_ukupno_racuni.Visible = True
            lbl_ukupno_racuni.Visible = True
            lbl_RAZLIKA.Visible = True

        Catch ex As Exception
            'LogId: 14225005
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225005" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#Region " GRID SORTS AND DISPLAYS "

    ''' <summary>
    ''' Apply listGrid sort by current selected sort option.
    ''' </summary>
    Public Sub Apply_GridListSort()

        Try

            ' Indexes 1 to 6 map to the same numbered rows built by CreateSortByList. Because the
            ' grid is bound to this DataView, changing its Sort reorders the grid directly,
            ' ascending by default. For example, index 4 sorts by "Kolicina". Any other index
            ' leaves both the sort and the label unchanged.
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.Result_DView_FULL.Sort = "ar_naziv"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 2
                    var_CurrentObj.Result_DView_FULL.Sort = "syak_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 3
                    var_CurrentObj.Result_DView_FULL.Sort = "ns_ar_cijena"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 4
                    var_CurrentObj.Result_DView_FULL.Sort = "Kolicina"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 5
                    var_CurrentObj.Result_DView_FULL.Sort = "Kolicina_RACUNI"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA_RACUNI
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 6
                    var_CurrentObj.Result_DView_FULL.Sort = "Kolicina_RAZLIKA"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA_RAZLIKA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description


            End Select

        Catch ex As Exception
            ' Unlike most handlers here, a sort failure is also shown to the user, with the
            ' message first passed through the shared database error helper.
            Dim str_msg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim var_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(str_msg, Enum_MessageBox.MSG_ERROR)
            var_frm_Pub_MESSAGEBOX.ShowDialog()

            'LogId: 14778006
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778006" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Optionc
    ''' </summary>
    Private Function CreateSortByList() As DataTable
        ' The SortIndex values must stay in step with the Case numbers in Apply_GridListSort,
        ' because StartOption_REDOSLIJED copies the chosen SortIndex straight into SortBy_Index.
        Dim DT_Customer As New DataTable
        DT_Customer.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        DT_Customer.Columns.Add("SortByName", Type.GetType("System.String"))

        DT_Customer.Rows.Add(1, str_SortBy_NAZIV)
        DT_Customer.Rows.Add(2, str_SortBy_KATEGORIJA)
        DT_Customer.Rows.Add(3, str_SortBy_CIJENA)
        DT_Customer.Rows.Add(4, str_SortBy_KOLICINA)
        DT_Customer.Rows.Add(5, str_SortBy_KOLICINA_RACUNI)
        DT_Customer.Rows.Add(6, str_SortBy_KOLICINA_RAZLIKA)


        Return DT_Customer

    End Function

#End Region


#Region " GUI DISPLAY"


    ''' <summary>
    ''' Display_GUI
    ''' </summary>
    Private Sub Display_GUI()
        Try


            ' Colours and fonts come from the shared skin helpers, so each control is styled by
            ' the role it plays: headline, count, static caption, value, grid or button.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'MAIN LABELS
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline_1)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline_2)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_date)

            'STATIC LABELS
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_ukupno_narudzba)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_ukupno_racuni)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_razlika)

            'MAIN LABELS
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno_narudzba)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno_racuni)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_RAZLIKA)

            'FUNCTION LABEL
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On the PC program type, the touch navigation panel and the on-screen buttons are
            ' hidden, the grid fills the form and the function-key hint is shown instead. Any
            ' other type shows those buttons and hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'if PC
                'Main
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraGrid_Main.Dock = DockStyle.Fill

                'Buttons visible FALSE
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
            'LogId: 14225007
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225007" & Environment.NewLine & ex.ToString)
        End Try

    End Sub

#End Region


#End Region


#Region "  SCROOL GRID "


#Region " TOOLBAR"


    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            ' The panel height is split into four equal button heights with three gaps between
            ' them. If the panel is 400 high and the gap is 10, then (400 - 30) / 4 = 92.5. The
            ' "/" division yields a Double that rounds to even on assignment, giving 92.
            Dim BtnNum As Integer = 4
            Dim BtnH As Integer
            Dim PanelH As Integer

            PanelH = Panel_Buttons_UpDown.Height

            'PanelSearch
            BtnH = (PanelH - (BtnNum - 1) * var_RazmakIzmedjuBotuna) / BtnNum

            UltraButton_page_up.Height = BtnH
            UltraButton_up.Height = BtnH
            UltraButton_down.Height = BtnH
            UltraButton_page_down.Height = BtnH


            'PanelSearch
            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, BtnH + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, 2 * BtnH + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, 3 * BtnH + 3 * var_RazmakIzmedjuBotuna)

            ' The last button is stretched to the panel's bottom so rounding leaves no strip. With
            ' the numbers above it becomes 400 - 306 = 94 high.
            UltraButton_page_down.Height = PanelH - UltraButton_page_down.Location.Y


        Catch ex As Exception
            'LogId: 14225008
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225008" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region " GRID SETTINGS"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Activating a row by keys or navigation buttons does not by itself select it, so the
            ' active row is selected here to keep it highlighted.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            'LogId: 14225009
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225009" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' InitializeLayout
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Set Unvisible All fieldnames
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'SET HEADER GROUP LINES
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            'Set font size
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10


            ' Each call sets a column's caption, format ("N2" gives two decimals), width and
            ' alignment. The last argument runs from 0 to 10 in the same order as the calls.
            ' "ga_name" is shown but has no sort option.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEG, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ga_name", str_GridHeader_GRUPA, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_ar_cijena", str_GridHeader_CIJENA, "N2", 54, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina", str_GridHeader_KOLICINA & vbNewLine & str_GridHeader_NARUDZBE, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina_RACUNI", str_GridHeader_KOLICINA & vbNewLine & str_GridHeader_RACUNI, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina_RAZLIKA", str_GridHeader_KOLICINA & vbNewLine & str_GridHeader_RAZLIKA, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_NARUDZBE, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RACUNI", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_RACUNI, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total_RAZLIKA", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_RAZLIKA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)


        Catch ex As Exception
            'LogId: 14225010
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225010" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region " NAVIGATION "


    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, _
        UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The helper receives the button's Name, so these four controls must keep their names
            ' for navigation to work.
            Dim var_Btn As Misc.UltraButton = CType(sender, Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, var_Btn.Name)
        Catch ex As Exception
            'LogId: 14225011
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225011" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region


#End Region


#Region " BUTTON EVENTS "

    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Tisak.Click, _
    UltraButton_Redoslijed.Click
        Try


            Dim var_Button As Misc.UltraButton = CType(sender, Misc.UltraButton)


            ' Buttons are told apart by their Name strings, so renaming a control in the designer
            ' silently drops its action to Case Else.
            Select Case var_Button.Name
                Case "UltraButton_Redoslijed"
                    Call StartOption_REDOSLIJED()

                Case "UltraButton_Tisak"
                    Call StartOption_PRINT()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Exit Sub

                Case Else

            End Select


        Catch ex As Exception
            'LogId: 14225012
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225012" & Environment.NewLine & ex.ToString)
        End Try
    End Sub



    Public Sub StartOption_REDOSLIJED()
        Try


            ' SHOW LIST FOR SELECT
            Dim var_frmPub_LIST_SELECT_SORTBY As New frm_Pub_LIST_SELECT_SORTBY
            ' The sort dialog is filled with the six options from CreateSortByList. Only an OK
            ' result changes the sort; cancelling keeps the current order and label.
            var_frmPub_LIST_SELECT_SORTBY.SetData(CreateSortByList)
            var_frmPub_LIST_SELECT_SORTBY.ShowDialog()

            If var_frmPub_LIST_SELECT_SORTBY.DialogResult = Windows.Forms.DialogResult.OK Then

                'set global ID
                var_CurrentObj.SortBy_Index = CInt(var_frmPub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)

                'sort grid by selected option
                Call Apply_GridListSort()

            End If



        Catch ex As Exception
            Dim str_msg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim var_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(str_msg, Enum_MessageBox.MSG_ERROR)
            var_frm_Pub_MESSAGEBOX.ShowDialog()

            'LogId: 14225013
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225013" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


#End Region


#Region " IN/OUT MODULES "


#Region " IN / PRINT "


    ''' <summary>
    ''' Display Izlaz selection menu
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try

            Dim var_frmPub_PRINT_SELECT As New frm_Pub_PRINT_SELECT
            ' The selection dialog reports its choice in v_Selected_Index, 1 to 5 as commented
            ' below. Any other value, for example after closing without a choice, runs no output.
            var_frmPub_PRINT_SELECT.ShowDialog()

            ' The form is repainted and pending messages are processed after the dialog closes, so
            ' the area it covered is redrawn before a possibly long output starts.
            Me.Refresh()
            Application.DoEvents()

            Select Case var_frmPub_PRINT_SELECT.v_Selected_Index
                Case 1 ' "POS"
                    Call StartOption_PRINT_POS()
                Case 2 ' "A4"
                    Call StartOption_PRINT_A4()
                Case 3 ' "PDF"
                    Call StartOption_CREATE_PDF()
                Case 4 ' "EXCEL"
                    Call StartOption_CREATE_EXCEL()
                Case 5 ' "EMAIL"
                    Call StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            'LogId: 14225014
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225014" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#Region " IN/OUT MODULES FOR TABLES - REPORTS "

#Region " IN / PRINT POS"


    ''' <summary>
    ''' Print on POS printer
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try

            ' The POS form takes the difference total as a separate argument, besides the full
            ' data object and the print index.
            Dim var_Suma_Razlike As Double = var_CurrentObj.TOT_Total_RAZLIKA
            Dim var_frmPub_PRINT_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_Suma_Razlike)
            var_frmPub_PRINT_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA)
            var_frmPub_PRINT_POS.ShowDialog()


        Catch ex As Exception
            'LogId: 14225015
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225015" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


#End Region


#Region " IN / PRINT A4 "


    ''' <summary>
    ''' Print on A4
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try

            Dim var_frmPub_PRINT_A4 As New frm_Pub_PRINT_A4
            ' The A4 form receives the same data object and print index as the other outputs, and
            ' the layout comes from that index.
            var_frmPub_PRINT_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA)
            var_frmPub_PRINT_A4.ShowDialog()


        Catch ex As Exception
            'LogId: 14225016
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225016" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


#End Region


#End Region

#End Region

#Region " OUT MODULES "


#Region " OUT / CREATE PDF "


    Public Sub StartOption_CREATE_PDF()
        Try


            ' The name is "<premises>_<device> <report title> <start>-<end>" with both dates as
            ' dd.MM.yyyy, built from the fiscal configuration values with surrounding spaces
            ' trimmed. The Excel and email paths build the same string.
            Dim PDF_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_UTROSAK_ARTIKALA _
                              & " " & var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")
            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA, PDF_file_name, var_CurrentObj)


        Catch ex As Exception
            ' Export errors show the raw exception message, not the database error helper text
            ' used by the sort paths.
            Dim var_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            var_frm_Pub_MESSAGEBOX.ShowDialog()


            'LogId: 14225017
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225017" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region " CREATE EXCEL"


    Public Sub StartOption_CREATE_EXCEL()
        Try


            ' Besides the data object, the Excel export is given the grid itself.
            Dim strNASLOV As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_UTROSAK_ARTIKALA _
                              & " " & var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA, strNASLOV, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Dim var_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            var_frm_Pub_MESSAGEBOX.ShowDialog()

            'LogId: 14225018
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225018" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


#End Region


#Region " OUT / EMAIL SEND"


    Public Sub StartOption_EMAIL_SEND()
        Try


            ' The email module gets the same file name as the PDF export.
            Dim PDF_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_UTROSAK_ARTIKALA _
                              & " " & var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")
            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA, PDF_file_name, var_CurrentObj)

        Catch ex As Exception
            ' An email failure is shown with the raw exception message and logged with its own id,
            ' like the PDF and Excel exports.
            Dim var_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            var_frm_Pub_MESSAGEBOX.ShowDialog()


            'LogId: 14225019
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("14225019" & Environment.NewLine & ex.ToString)
        End Try
    End Sub


#End Region


#End Region

#End Region

End Class
