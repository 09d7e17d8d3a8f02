' Shows a list of bills in an Infragistics grid for e-invoice handling: it sorts and searches the
' list, cycles column layouts, colours rows by e-invoice status, toggles the exemption marker,
' sends a bill through the configured intermediary and exports its XML. The caller hands in a
' cls_preg_Racuni_FISK2 through SetData, which binds its DataView and resets sorting. Keyboard
' keys and bottom buttons both route to the same StartOption methods. After an exemption change or
' a successful send, the list is reloaded from the database and passed through SetData again, and
' the previously active bill is reselected by id, falling back to its old row index.
Imports System.Windows.Forms

Public Class frm_Fisk2_RACUN_List

    Public Enum_UserIndex As mod_CONSTANTS.Enum_USER_WORK_INDEX
    ''' <summary>
    ''' Holds the list supplied through SetData: the DataView bound to the grid, the sort index and
    ''' text, the list kind and the period counts. The exemption and send actions replace it with
    ''' the object returned by the database reload, which receives the current object as its
    ''' argument.
    ''' </summary>
    Public var_CurrentObj As cls_preg_Racuni_FISK2
    Public Sel_BillObj As cls_main_RACUN = Nothing

    Public KonobarObj As cls_osn_KONOBAR_Item

    ''' <summary>
    ''' Names the layout the next StartOption_PRIKAZ call will apply, not the one on screen.
    ''' InitializeLayout sets it to VIEW_7 and calls StartOption_PRIKAZ, which leaves it at VIEW_1.
    ''' </summary>
    Private enum_RacuniListView As mod_CONSTANTS.Enum_Racuni_View_Index

    'COLORS
    Private var_Color_POSLANI As System.Drawing.Color = Drawing.Color.LimeGreen
    ''' <summary>
    ''' These two and var_Color_POSLANI above colour the rz_fis2_status_bpos cell of each row (gold
    ''' for waiting, steel blue for exempt, lime green for sent) and the two count labels.
    ''' AfterRowActivate copies the active row's cell colour into the selected-row background, so
    ''' these colours also set the highlight.
    ''' </summary>
    Private var_Color_CEKANJE As System.Drawing.Color = Drawing.Color.Gold
    Private var_Color_IZUZECE As System.Drawing.Color = Drawing.Color.SteelBlue
    'COLORS 

    Public frmManag_ERacun_list_LBL_MAIN_SVI_RACUNI_U_PERIODU As String = "LISTA E-RAČUNA U BLUE POS SUSTAVU"
    ''' <summary>
    ''' Together with the caption above, SetData picks one of these three texts by
    ''' var_Enum_ERacun_List and writes it to both the window title and the headline label.
    ''' </summary>
    Public frmManag_ERacun_list_LBL_MAIN_RACUNI_U_CEKANJU As String = "LISTA E-RAČUNA NA ČEKANJU ZA SLANJE"
    Public frmManag_ERacun_list_LBL_MAIN_SVI_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE As String = "LISTA TRANSAKCIJSKIH RAČUNA ZA TVRTKE"


    ''' <summary>
    ''' F-key legend. Display_GUI shows it only in PC mode, where the buttons are hidden and keys
    ''' are the only way to reach the actions.
    ''' </summary>
    Public frmManag_ERacun_list_Foption As String = "F1 - Pretraga    F3 - Izuzeće    F5 - Slanje E Računa    F7 - Kreiraj XML    F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
    Public frmManag_ChPayType_Fopt_CUSTOM_SEARCH As String = ""

    ''' <summary>
    ''' Texts used by StartOption_SALJI_E_RACUN: the confirmation question, the refusal for a bill
    ''' whose rz_fis2_id is already filled, the success notice, and the error prefix to which the
    ''' bill's Fisk2_ERROR is appended on a new line.
    ''' </summary>
    Public frmManag_ERacun_list_MsgBox_SlanjeEracunaAsk As String = "Slanje E-Računa za odabrani račun iz liste?"
    Public frmManag_ERacun_list_MsgBox_SlanjeEracunaError_RacunVecPoslan As String = "Akcija nije dozvoljena! Odabrani račun je već poslan u sustav E-Računa!"
    Public frmManag_ERacun_list_MsgBox_SlanjeEracuna_OK As String = "Slanje E-Računa uspješno završeno."
    Public frmManag_ERacun_list_MsgBox_SlanjeEracuna_ERROR As String = "Greška u slanju E-Računa!"

    ''' <summary>
    ''' Prefixes for the two count labels. SetData fills those labels only for the period list and
    ''' blanks them for the other list kinds.
    ''' </summary>
    Public str_PT_BROJ_POSLANIH_E_RACUNA As String = "Broj poslanih E-Računa:"
    Public str_PT_BROJ_E_RACUNA_U_CEKANJU As String = "Broj E-Računa u čekanju:"

    Public frmManag_ERacun_list_MsgBox_Error_DetaljiStatusaEmptyID As String = "Akcija nije dozvoljena. Odabrani račun nije poslan u sustav E Računa!"

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings work on the
    ''' designer's controls, and styling comes before the texts. No data is bound here, so
    ''' var_CurrentObj stays Nothing until SetData is called. An exception is only logged, so the
    ''' form is still created, possibly only partly styled.
    ''' </summary>
    Public Sub New()

        Try
            ' Ovaj poziv je dizajneru nužan.
            InitializeComponent()
            ' Dodajte sve dodatne inicijalizacije nakon poziva InitializeComponent().
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_adminPreg_MainList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps keys to the same StartOption methods the bottom buttons call; this matters in PC mode,
    ''' where those buttons are hidden. F4, F6 and F8 are matched and do nothing. Any exception
    ''' raised by an action is only logged here.
    ''' </summary>
    Private Sub frm_adminPreg_MainList_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode

                ' F1 opens the bill-number search, F2 the sort picker and F3 the exemption toggle
                ' for the active bill.
                Case Keys.F1 '1. F2 Search bill
                    StartOption_PRETRAGA()
                Case Keys.F2
                    StartOption_REDOSLIJED()
                Case Keys.F3
                    StartOption_IZUZECE_OD_PRIMANJA_ERACUNA()

                Case Keys.F5
                    StartOption_SALJI_E_RACUN()
                Case Keys.F7
                    StartOption_XML()
                Case Keys.F9
                    StartOption_PRIKAZ()

                Case Keys.F10
                    ' F10 and F11 show the shared calculator and calendar forms modally.
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.Enter
                    StartOption_DETALJI_RACUNA()


                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and hands
                    ' Cancel back to the caller; the Cancel button does the same.
                    Me.DialogResult = DialogResult.Cancel

                Case Keys.F4

                Case Keys.F6

                Case Keys.F8

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the list and rebuilds the screen around it, and the action methods call it again after
    ''' each reload. Sorting is reset to index 1 (bill number) on every call, so a sort picked with
    ''' F2 is replaced after an exemption change or a send. Apply_SortByCurrentIndex also recolours
    ''' every row and refreshes the selection colour.
    ''' </summary>
    Public Sub SetData(InObj As cls_preg_Racuni_FISK2)
        Try

            var_CurrentObj = InObj

            ' Because the grid is bound to the DataView, setting the view's Sort property later
            ' reorders the grid without rebinding.
            UltraGrid_Main.DataSource = var_CurrentObj.ListaRacuna_DView

            var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            ' Selects the last row in the current sort order. The action methods then move the
            ' selection back to the bill they worked on.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow_Last(UltraGrid_Main)
            ' The caption ends with the row count, for example "<caption>:  42" for 42 rows, with
            ' two spaces after the colon.
            UltraGrid_Main.Text = mod_LANGUAGE.frmRacuniNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            'ERACUN LISTA PERIODA
            Select Case var_CurrentObj.var_Enum_ERacun_List

                ' Only the period list shows its dates (as day.month.year) and the sent and
                ' waiting counts. The other two kinds blank all three labels, so no text from an
                ' earlier call remains.
                Case Enum_ERACUN_LIST.SVI_RACUNI_U_PERIODU

                    lbl_Period.Text = mod_LANGUAGE.str_PT_PERIOD & " " & var_CurrentObj.Query_Day_START.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.Query_Day_END.ToString("dd.MM.yyyy")
                    lbl_count_poslani.Text = str_PT_BROJ_POSLANIH_E_RACUNA & " " & var_CurrentObj.TOT_Count_POSLANI_RACUNI
                    lbl_count_cekanje.Text = str_PT_BROJ_E_RACUNA_U_CEKANJU & " " & var_CurrentObj.TOT_Count_RACUNI_NA_CEKANJU

                Case Enum_ERACUN_LIST.RACUNI_U_CEKANJU
                    lbl_Period.Text = ""

                    lbl_count_poslani.Text = ""
                    lbl_count_cekanje.Text = ""

                Case Enum_ERACUN_LIST.SVI_RACUNI_ZA_TVRTKE
                    lbl_Period.Text = ""

                    lbl_count_poslani.Text = ""
                    lbl_count_cekanje.Text = ""


            End Select

            ' A second pass over the list kind sets the window title and the headline to the same
            ' text. A list kind outside these three cases leaves both unchanged.
            Select Case var_CurrentObj.var_Enum_ERacun_List

                Case Enum_ERACUN_LIST.SVI_RACUNI_U_PERIODU

                    Me.Text = frmManag_ERacun_list_LBL_MAIN_SVI_RACUNI_U_PERIODU
                    lbl_main_description.Text = frmManag_ERacun_list_LBL_MAIN_SVI_RACUNI_U_PERIODU

                Case Enum_ERACUN_LIST.RACUNI_U_CEKANJU

                    Me.Text = frmManag_ERacun_list_LBL_MAIN_RACUNI_U_CEKANJU
                    lbl_main_description.Text = frmManag_ERacun_list_LBL_MAIN_RACUNI_U_CEKANJU

                Case Enum_ERACUN_LIST.SVI_RACUNI_ZA_TVRTKE

                    Me.Text = frmManag_ERacun_list_LBL_MAIN_SVI_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE
                    lbl_main_description.Text = frmManag_ERacun_list_LBL_MAIN_SVI_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the fixed texts once, at construction. The window title and headline are cleared here
    ''' and filled later by SetData according to the list kind.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = ""
            lbl_main_description.Text = ""
            lab_F_options.Text = frmManag_ERacun_list_Foption

            UltraButton_Search_Select.Text = mod_LANGUAGE.str_Btn_PRETRAGA
            UltraButton_Redoslijed.Text = mod_LANGUAGE.str_Btn_RED
            UltraButton_Prikaz.Text = mod_LANGUAGE.str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = mod_LANGUAGE.str_Btn_DETALJI_RACUNA

            UltraButton_Salji_ERacun.Text = str_Btn_SLANJE_E_RACUNA
            UltraButton_XML.Text = str_Btn_KREIRAJ_UBL_XML
            UltraButton_IZUZECE.Text = str_Btn_IZUZECE_OD_PRIMANJA_ERACUNA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Translates SortBy_Index into a DataView sort column, stores the matching description on the
    ''' list object and shows it in the label. An index without a case (4, or anything outside 1–8)
    ''' leaves the previous sort and texts in place. Afterwards every row is recoloured, and the
    ''' activation handler is called with Nothing for sender and e, which it does not use, so the
    ''' selected-row colour follows the active row.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Select Case var_CurrentObj.SortBy_Index

                ' Each key sorts one column in ascending order; for example, index 3 sorts on
                ' rz_iznos and index 8 on rz_fis2_status_bpos, the status text column.
                Case 1
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_broj"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & str_SortBy_BROJU_RACUNA
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & str_SortBy_BROJU_RACUNA

                Case 2
                    var_CurrentObj.ListaRacuna_DView.Sort = "np_name"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & str_SortBy_PLACANJA
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & str_SortBy_PLACANJA

                Case 3
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_iznos"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS

                Case 5
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_popust"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST

                Case 6
                    var_CurrentObj.ListaRacuna_DView.Sort = "tv_ime"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA

                Case 7
                    var_CurrentObj.ListaRacuna_DView.Sort = "na_ime"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA

                Case 8
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_fis2_status_bpos"
                    var_CurrentObj.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_STATUS
                    lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE_NEW.str_SortBy_STATUS

            End Select

            UltraGrid_Main_RedisplayRowColors()

            UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the choices for the sort picker. StartOption_REDOSLIJED feeds the SortIndex of the
    ''' chosen row straight into SortBy_Index, so each value here must have a case in
    ''' Apply_SortByCurrentIndex. Both lists skip index 4.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim vDT As DataTable = New DataTable

        vDT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        vDT.Columns.Add("SortByName", Type.GetType("System.String"))

        vDT.Rows.Add(1, str_SortBy_BROJU_RACUNA)
        vDT.Rows.Add(2, str_SortBy_PLACANJA)
        vDT.Rows.Add(3, mod_LANGUAGE.str_SortBy_IZNOS)
        vDT.Rows.Add(5, mod_LANGUAGE.str_SortBy_POPUST)
        vDT.Rows.Add(6, mod_LANGUAGE.str_SortBy_TVRTKA)
        vDT.Rows.Add(7, mod_LANGUAGE.str_SortBy_OSOBA)
        vDT.Rows.Add(8, mod_LANGUAGE_NEW.str_SortBy_STATUS)

        Return vDT
    End Function

    ''' <summary>
    ''' Applies skin colours and fonts through shared helpers, then adapts the layout to the program
    ''' type. In PC mode the grid fills the form, both button panels and all buttons are hidden, and
    ''' the F-key legend is shown. Otherwise the buttons are shown and the legend is hidden. Only
    ''' the PC branch changes the grid's Dock and the panels' visibility.
    ''' </summary>
    Private Sub Display_GUI()
        Try


            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(lbl_Period)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ' The count labels use the same colours as the status cells, so the sent count is
            ' green and the waiting count is gold.
            lbl_count_poslani.ForeColor = var_Color_POSLANI
            lbl_count_cekanje.ForeColor = var_Color_CEKANJE

            'BOTTOM BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Search_Select)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Salji_ERacun)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_XML)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZUZECE)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'UP DOWN BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'PC / POS MODIFICATION
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Search_Select.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Prikaz.Visible = False
                UltraButton_PregledSadrzaja.Visible = False

                UltraButton_Salji_ERacun.Visible = False
                UltraButton_XML.Visible = False
                UltraButton_IZUZECE.Visible = False

                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False


                lab_F_options.Visible = True
            Else
                UltraButton_Search_Select.Visible = True
                UltraButton_Redoslijed.Visible = True
                UltraButton_Prikaz.Visible = True
                UltraButton_PregledSadrzaja.Visible = True

                UltraButton_Salji_ERacun.Visible = True
                UltraButton_XML.Visible = True
                UltraButton_IZUZECE.Visible = True

                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True


                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons with var_RazmakIzmedjuBotuna between them. With a
    ''' 430-pixel panel and a gap of 10, BtnH = CInt((430 - 30) / 4) = 100 and the tops are 0, 110,
    ''' 220 and 330. With a 431-pixel panel BtnH is still 100, and the last button grows to 101.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try
            Dim RowCount As Integer = 4
            Dim PanelH As Integer, BtnH As Integer

            PanelH = Panel_Buttons_UpDown.Height
            BtnH = CInt((PanelH - (RowCount - 1) * var_RazmakIzmedjuBotuna) / RowCount)

            UltraButton_page_up.Height = BtnH
            UltraButton_up.Height = BtnH
            UltraButton_down.Height = BtnH
            UltraButton_page_down.Height = BtnH

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BtnH + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * BtnH + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * BtnH + 3 * var_RazmakIzmedjuBotuna)
            ' The bottom button is stretched or shrunk to the panel's bottom edge, so the
            ' remainder lost when CInt rounds BtnH never leaves a gap or an overhang.
            UltraButton_page_down.Height = PanelH - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232411" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Lays out the eight bottom buttons in one row, left to right: sort, view, search, send, XML,
    ''' exemption, details, cancel. With a 1000-pixel panel and a gap of 10, BtnW = CInt((1000 - 70)
    ''' / 8) = CInt(116.25) = 116. The left edges then step by 126 up to 882, and Cancel is widened
    ''' to 1000 - 882 = 118.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try
            Dim ColumnCount As Integer = 8
            Dim PanelW As Integer, BtnW As Integer

            PanelW = Panel_Bottom_Buttons.Width
            BtnW = CInt((PanelW - (ColumnCount - 1) * var_RazmakIzmedjuBotuna) / ColumnCount)

            UltraButton_Redoslijed.Width = BtnW
            UltraButton_Prikaz.Width = BtnW
            UltraButton_Search_Select.Width = BtnW
            UltraButton_Salji_ERacun.Width = BtnW
            UltraButton_XML.Width = BtnW
            UltraButton_IZUZECE.Width = BtnW
            UltraButton_PregledSadrzaja.Width = BtnW
            UltraButton_Cancel.Width = BtnW

            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Prikaz.Location = New Point(BtnW + var_RazmakIzmedjuBotuna, UltraButton_Prikaz.Location.Y)
            UltraButton_Search_Select.Location = New Point(2 * BtnW + 2 * var_RazmakIzmedjuBotuna, UltraButton_Search_Select.Location.Y)
            UltraButton_Salji_ERacun.Location = New Point(3 * BtnW + 3 * var_RazmakIzmedjuBotuna, UltraButton_Salji_ERacun.Location.Y)
            UltraButton_XML.Location = New Point(4 * BtnW + 4 * var_RazmakIzmedjuBotuna, UltraButton_XML.Location.Y)
            UltraButton_IZUZECE.Location = New Point(5 * BtnW + 5 * var_RazmakIzmedjuBotuna, UltraButton_IZUZECE.Location.Y)
            UltraButton_PregledSadrzaja.Location = New Point(6 * BtnW + 6 * var_RazmakIzmedjuBotuna, UltraButton_PregledSadrzaja.Location.Y)
            UltraButton_Cancel.Location = New Point(7 * BtnW + 7 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' The last button absorbs the rounding remainder, so the row ends exactly at the
            ' panel's right edge.
            UltraButton_Cancel.Width = PanelW - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232412" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the active row selected and paints the selection as black text on the colour of the
    ''' active row's status cell. SelectedRowAppearance is a grid-wide setting, so every selected
    ''' row takes the active row's status colour. The cell colour itself comes from
    ''' UltraGrid_Main_RedisplayRowColors.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                UltraGrid_Main.ActiveRow.Selected = True
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Drawing.Color.Black
                UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Cells("rz_fis2_status_bpos").Appearance.ForeColor

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6593767008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Hides every column and makes all of them read-only before the full bill-list appearance
    ''' helper runs. It then sets the view index to VIEW_7 and calls StartOption_PRIKAZ, which
    ''' applies layout 7 and leaves the index at VIEW_1. This runs whenever the grid raises
    ''' InitializeLayout, so each new layout starts again from layout 7.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)

            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_7

            StartOption_PRIKAZ()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("81340001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Colours each row's rz_fis2_status_bpos cell from its rz_fis2_id value. An empty id means
    ''' waiting (gold), the "-" marker written by the exemption action means exempt (steel blue),
    ''' and any other value means sent (lime green). Apply_SortByCurrentIndex calls it after every
    ''' sort change, including the one made by SetData.
    ''' </summary>
    Private Sub UltraGrid_Main_RedisplayRowColors()
        Try
            Dim MaxIndex As Integer = UltraGrid_Main.Rows.Count
            Dim vStatus As String

            For Each UltraGridRowH As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid_Main.Rows

                vStatus = mod_convert_data_DB_To_APP_Get_TEXT(UltraGridRowH.Cells("rz_fis2_id").Value)
                If vStatus = "" Then
                    UltraGridRowH.Cells("rz_fis2_status_bpos").Appearance.ForeColor = var_Color_CEKANJE
                ElseIf vStatus = "-" Then
                    UltraGridRowH.Cells("rz_fis2_status_bpos").Appearance.ForeColor = var_Color_IZUZECE
                Else
                    UltraGridRowH.Cells("rz_fis2_status_bpos").Appearance.ForeColor = var_Color_POSLANI
                End If

            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6593767010" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' All four navigation buttons share this handler. The grid helper receives the button's Name,
    ''' so the designer names decide which movement happens.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            Dim vButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, vButton.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232886" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all bottom buttons and dispatches on the button's Name. If a button is
    ''' renamed in the designer, its case no longer matches and the click does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Search_Select.Click, UltraButton_Redoslijed.Click, UltraButton_PregledSadrzaja.Click, UltraButton_Prikaz.Click, UltraButton_Salji_ERacun.Click, UltraButton_IZUZECE.Click, UltraButton_XML.Click, UltraButton_Cancel.Click
        Try
            Dim vButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case vButton.Name

                Case "UltraButton_Search_Select"
                    StartOption_PRETRAGA()
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_PregledSadrzaja"
                    StartOption_DETALJI_RACUNA()
                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()

                Case "UltraButton_Salji_ERacun"
                    StartOption_SALJI_E_RACUN()
                Case "UltraButton_IZUZECE"
                    StartOption_IZUZECE_OD_PRIMANJA_ERACUNA()
                Case "UltraButton_XML"
                    StartOption_XML()

                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232017" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Asks for a bill number in a modal dialog. On OK, it scans the grid rows in display order for
    ''' the first row whose rz_broj or rz_broj_full equals the text exactly, then selects, activates
    ''' and opens that row with StartOption_DETALJI_RACUNA. No match and empty input each show their
    ''' own timed error; cancelling the dialog does nothing.
    ''' </summary>
    Public Sub StartOption_PRETRAGA()
        Try
            Dim frm_Input_RACUN_BROJ_ObjH As frm_Input_RACUN_BROJ = New frm_Input_RACUN_BROJ
            Dim msg As frm_Pub_MESSAGEBOX_TIMER
            Dim vRowCount As Integer

            Dim SelBillNumberText As String = ""
            Dim vRacunBroj As String
            Dim vRacunBrojFull As String

            frm_Input_RACUN_BROJ_ObjH.ShowDialog()


            If frm_Input_RACUN_BROJ_ObjH.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Repaints the list once the input dialog has closed, before the scan starts.
                Me.Refresh()
                Application.DoEvents()

                SelBillNumberText = frm_Input_RACUN_BROJ_ObjH.SelBillNumberText

                If frm_Input_RACUN_BROJ_ObjH.SelBillNumberText <> "" Then

                    vRowCount = UltraGrid_Main.Rows.Count

                    For rowIndex As Integer = 0 To vRowCount - 1
                        vRacunBroj = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(rowIndex).Cells("rz_broj").Value)
                        vRacunBrojFull = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(rowIndex).Cells("rz_broj_full").Value)
                        ' The comparison is an exact, case-sensitive string match, so surrounding
                        ' spaces or a partial number find nothing. With duplicate numbers, the
                        ' first row in the current sort wins.
                        If (SelBillNumberText = vRacunBroj) Or (SelBillNumberText = vRacunBrojFull) Then

                            UltraGrid_Main.Rows(rowIndex).Selected = True
                            UltraGrid_Main.Rows(rowIndex).Activate()

                            ' Repaints so the newly selected row is drawn, then leaves after the
                            ' detail form closes, without reaching the no-result message.
                            Me.Refresh()
                            Application.DoEvents()

                            StartOption_DETALJI_RACUNA()
                            Exit Sub

                        End If
                    Next

                    'NO RESULT
                    msg = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.str_frmSearchBill_Msg_NO_BILL_PRESENT, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    msg.ShowDialog()

                Else
                    msg = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.str_frmSearchBill_Msg_EMPTY_BILL_NUMBER, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    msg.ShowDialog()
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232228" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the sort picker filled from GetDatatable_REDOSLIJED. On OK, the chosen SortIndex
    ''' becomes the list's SortBy_Index and is applied; otherwise the current order stays. The grid
    ''' action after the sort runs between BeginUpdate and EndUpdate.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm_obj As frm_Pub_LIST_SELECT_SORTBY
            frm_obj = New frm_Pub_LIST_SELECT_SORTBY()
            frm_obj.SetData(GetDatatable_REDOSLIJED())
            frm_obj.ShowDialog()
            If frm_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                var_CurrentObj.SortBy_Index = CInt(frm_obj.sel_SortByRow.Cells("SortIndex").Value)

                Apply_SortByCurrentIndex()

                UltraGrid_Main.BeginUpdate()
                Application.DoEvents()
                UltraGrid_Main.PerformAction(CType(32, Infragistics.Win.UltraWinGrid.UltraGridAction))
                UltraGrid_Main.EndUpdate()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232028" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the full bill for the active row's rz_id_pk from the database and shows it in the bill
    ''' detail form. Nothing happens without an active row or when the lookup returns Nothing.
    ''' Unlike most handlers here, a failure is both logged and shown to the user.
    ''' </summary>
    Public Sub StartOption_DETALJI_RACUNA()
        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim vID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
                Dim vRacun As cls_main_RACUN = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(vID)

                If Not vRacun Is Nothing Then

                    Dim frm_preg_RACUN_Item_ObjH As frm_Pregledi_RACUN_Item = New frm_Pregledi_RACUN_Item

                    frm_preg_RACUN_Item_ObjH.SetData(vRacun)

                    frm_preg_RACUN_Item_ObjH.ShowDialog()
                End If

            End If
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232029" & vbNewLine & ex.ToString)
            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Cycles the grid through seven column layouts: it applies the layout named by
    ''' enum_RacuniListView and advances the index to the next one, with VIEW_7 wrapping to VIEW_1.
    ''' After InitializeLayout the index is VIEW_1, so the first F9 shows layout 1 and the seventh
    ''' press returns to layout 7.
    ''' </summary>
    Public Sub StartOption_PRIKAZ()
        Try
            Select Case enum_RacuniListView

                Case Enum_Racuni_View_Index.VIEW_1
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2
                Case Enum_Racuni_View_Index.VIEW_2
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                Case Enum_Racuni_View_Index.VIEW_3
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                Case Enum_Racuni_View_Index.VIEW_4
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5

                Case Enum_Racuni_View_Index.VIEW_5
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
                Case Enum_Racuni_View_Index.VIEW_6
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_6(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_7

                Case Enum_Racuni_View_Index.VIEW_7
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_7(UltraGrid_Main)

                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("232030" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the exemption marker of the active bill. The decision uses the bill freshly read
    ''' from the database, not the grid. Fisk2_ID "-" offers to clear the marker, an empty id offers
    ''' to set it, and any other id is refused as already sent. After a confirmed change, the bill
    ''' is written back, the list is reloaded and rebound, and the same bill is reselected.
    ''' </summary>
    Public Sub StartOption_IZUZECE_OD_PRIMANJA_ERACUNA()

        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

                ' The row index is kept as a fallback for reselection, because the reloaded list
                ' may no longer contain this bill.
                Dim vRowIndex As Integer = curRow.Index
                Dim vID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
                Dim pRacun As cls_main_RACUN = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(vID)

                ' Clearing sets both Fisk2_POSREDNIK and Fisk2_ID back to empty. The bill then
                ' shows as waiting and passes the status check in StartOption_SALJI_E_RACUN.
                If pRacun.Fisk2_ID = "-" Then 'OPOZOVI STATUS IZUZECE


                    Dim msg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Poništavanje statusa IZUZEĆE za odabrani račun?", mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                    msg.ShowDialog()
                    If msg.DialogResult = Windows.Forms.DialogResult.OK Then
                        pRacun.Fisk2_POSREDNIK = ""
                        pRacun.Fisk2_ID = ""
                        pRacun = mod_CONFIGURATION.var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKAL_2(pRacun)

                        ' The reload receives the current list object, and its result replaces
                        ' var_CurrentObj before SetData rebinds the grid.
                        var_CurrentObj = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(var_CurrentObj)

                        'PROVJERI AKO JE LISTA PREGLED SVIH RACUNA ZA TVRTKU
                        If var_CurrentObj.var_Enum_ERacun_List = Enum_ERACUN_LIST.SVI_RACUNI_ZA_TVRTKE Then
                            Dim vDataRow As System.Data.DataRow
                            For Each vDataRow In var_CurrentObj.ListaRacuna_DTable.Rows
                                ' For the company list only, every status text other than POSLANO
                                ' and IZUZETO is set to DBNull in the loaded table, so those rows
                                ' show an empty status. This changes only the in-memory rows, not
                                ' the database.
                                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(vDataRow("rz_fis2_status_bpos")) <> "POSLANO" And
                                   mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(vDataRow("rz_fis2_status_bpos")) <> "IZUZETO" Then

                                    vDataRow("rz_fis2_status_bpos") = DBNull.Value

                                End If

                            Next

                        End If

                        ' SetData resets the sort to bill number and selects the last row, so the
                        ' reselection below must come after it.
                        SetData(var_CurrentObj)


                        ' Reselects by id first; if that bill is no longer in the list, the old
                        ' row index is selected instead.
                        If Not mod_ultra_grid_SelectRow_ByValue(UltraGrid_Main, "rz_id_pk", CType(vID, String)) Then
                            mod_ultra_grid_SelectRow_ByIndex(UltraGrid_Main, vRowIndex)
                        End If

                        'Prikaz rezultata poslovanja
                        Me.Enabled = True
                        Me.Refresh()
                        Application.DoEvents()

                        Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX
                        frm_Pub_MESSAGEBOX_ObjH = New frm_Pub_MESSAGEBOX("Poništavanje statusa IZUZEĆE za odabrani račun uspješno završeno.", mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                        frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

                    End If

                Else ' SETUJ IZUZETO


                    'DOZVOLJI SAMO DA SE IZUZME AKO JE PRAZAN FISK2 ID
                    If (pRacun.Fisk2_ID <> "-") And (pRacun.Fisk2_ID <> "") Then

                        ' This branch already excludes "-", so any non-empty id here belongs to a
                        ' sent bill; exemption is refused and the method leaves.
                        Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX
                        frm_Pub_MESSAGEBOX_ObjH = New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Odabrani račun je već poslan kao ERačun!", mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        frm_Pub_MESSAGEBOX_ObjH.ShowDialog()
                        Exit Sub
                    End If


                    Dim msg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Postavljanje odabranog računa u status IZUZEĆE za slanje Eračuna?", mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                    msg.ShowDialog()
                    If msg.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' Setting the marker writes "-" into both fields.
                        ' UltraGrid_Main_RedisplayRowColors shows that value as exempt, and
                        ' StartOption_SALJI_E_RACUN refuses to send it.
                        pRacun.Fisk2_POSREDNIK = "-"
                        pRacun.Fisk2_ID = "-"
                        pRacun = mod_CONFIGURATION.var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKAL_2(pRacun)

                        var_CurrentObj = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(var_CurrentObj)


                        'PROVJERI AKO JE LISTA PREGLED SVIH RACUNA ZA TVRTKU
                        If var_CurrentObj.var_Enum_ERacun_List = Enum_ERACUN_LIST.SVI_RACUNI_ZA_TVRTKE Then
                            Dim vDataRow As System.Data.DataRow
                            For Each vDataRow In var_CurrentObj.ListaRacuna_DTable.Rows
                                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(vDataRow("rz_fis2_status_bpos")) <> "POSLANO" And
                                   mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(vDataRow("rz_fis2_status_bpos")) <> "IZUZETO" Then

                                    vDataRow("rz_fis2_status_bpos") = DBNull.Value

                                End If

                            Next

                        End If


                        ' As in the clearing branch, rebinding resets sort and selection before
                        ' the bill is reselected.
                        SetData(var_CurrentObj)


                        If Not mod_ultra_grid_SelectRow_ByValue(UltraGrid_Main, "rz_id_pk", CType(vID, String)) Then
                            mod_ultra_grid_SelectRow_ByIndex(UltraGrid_Main, vRowIndex)
                        End If

                        'Prikaz rezultata poslovanja
                        Me.Enabled = True
                        Me.Refresh()
                        Application.DoEvents()

                        Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX
                        frm_Pub_MESSAGEBOX_ObjH = New frm_Pub_MESSAGEBOX("Postavljanje odabranog računa u status IZUZEĆE uspješno završeno.", mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                        frm_Pub_MESSAGEBOX_ObjH.ShowDialog()


                    End If
                End If

            Else
                ' Without an active row, a timed error is shown instead.
                Dim msg As frm_Pub_MESSAGEBOX_TIMER
                msg = New frm_Pub_MESSAGEBOX_TIMER(frm_Eposlovanje_ListaUlEracuna_MsgBox_NoItemSelectedError, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
            End If

        Catch ex As Exception

            ' Errors here are shown to the user but not written to the error log.
            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

        End Try

    End Sub


    ''' <summary>
    ''' Sends the active bill as an e-invoice. The grid's rz_fis2_id decides the path: empty goes
    ''' on, "-" is refused as exempt, and any other value is refused as already sent. The send path
    ''' checks that the intermediary is E_POSLOVANJE or MER, validates the bill for it, sets the
    ''' business process, optionally lets the user edit attachments, asks for confirmation and runs
    ''' the transfer in a wait form. The bill is written to the database and the list reloaded only
    ''' when its Fisk2_ERROR comes back empty.
    ''' </summary>
    Public Sub StartOption_SALJI_E_RACUN()

        Try


            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                Dim vRowIndex As Integer = curRow.Index

                Dim vID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
                ' Unlike the exemption action, this status comes from the grid cell, so it
                ' reflects the list as last loaded rather than the database.
                Dim vStatus As String = mod_convert_data_DB_To_APP_Get_TEXT(curRow.Cells("rz_fis2_id").Value)
                Dim pRacun As cls_main_RACUN = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(vID)

                If vStatus = "" Then

                    'PROVJERA PARAMETARA E RACUN POSREDNIKA
                    Select Case varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

                        ' Only E_POSLOVANJE and MER pass. No intermediary, or any unknown index,
                        ' shows the same error and leaves before anything is sent.
                        Case Enum_ERACUN_PROVIDERI.BEZ_PROVIDERA 'NE POSTOJI POSREDNIK

                            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Slanje ERačuna nije dozvoljeno! Nije definiran ERačun posrednik!",
                                                                                                        mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

                            Exit Sub
                        Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE

                        Case Enum_ERACUN_PROVIDERI.MER

                        Case Else
                            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Slanje ERačuna nije dozvoljeno! Nije definiran ERačun posrednik!",
                                                                                                       mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

                            Exit Sub
                    End Select


                    'PROVJERA PARAMETARA E RACUN POSREDNIKA

                    Dim str_Err As String
                    str_Err = ""
                    ' Each intermediary has its own check that returns an error text, where an
                    ' empty string means the bill is valid. For any other index, str_Err stays
                    ' empty.
                    Select Case varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

                        Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE '>>>
                            str_Err = mod_ERACUN_EPOSLOVANJE_OLD.mod_e_racun_EPoslovanje_RACUN_UGO_VALID_FOR_ERACUN(pRacun)
                        Case Enum_ERACUN_PROVIDERI.MER
                            str_Err = mod_ERACUN_MOJ_E_RACUN.mod_eracun_Is_Racun_UGO_Valid_For_Eracun(pRacun)
                    End Select

                    If str_Err <> "" Then

                        Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Slanje ERačuna nije dozvoljeno!" & vbNewLine & str_Err,
                                                                                                       mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

                        Exit Sub
                    End If

                    ' A bill whose storno sign is "S", in either case, gets process P10; every
                    ' other bill gets the configured default process.
                    If pRacun.Fisk_storno_sign.ToUpper <> "S" Then
                        pRacun.Fisk2_POSLOVNI_PROCES = varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT
                    Else
                        pRacun.Fisk2_POSLOVNI_PROCES = "P10"
                    End If


                    'SELECT PROCES E RACUN POSLOVANJA
                    If varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_PRIKAZ_OPCIJA Then
                        ' When the options setting is on, the attachments form may return a
                        ' changed bill in CurRacun. Closing that form without OK abandons the
                        ' send.
                        Dim vfrm As Frm_ERacun_Attachments = New Frm_ERacun_Attachments()
                        vfrm.setData(pRacun)
                        vfrm.ShowDialog()

                        If vfrm.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        Else
                            pRacun = vfrm.CurRacun
                        End If


                    End If


                    ' The confirmation comes after all checks and edits, so declining leaves the
                    ' database untouched.
                    Dim msg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frmManag_ERacun_list_MsgBox_SlanjeEracunaAsk, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                    msg.ShowDialog()

                    If msg.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Both intermediaries use the same wait form, built with the job to run
                        ' and given the bill as ArgumentObj_1. OK replaces pRacun with the
                        ' returned bill, Abort copies the form's m_bw_ErrMess into Fisk2_ERROR,
                        ' and any other result stores a generic error text.
                        Select Case varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

                            Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE '>>>
                                Dim frm_Eracun_Eposlovanje_WAIT_ObjH As Frm_Eracun_Eposlovanje_WAIT

                                '<------------------------------------------------------------------------------------------------------>
                                '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
                                frm_Eracun_Eposlovanje_WAIT_ObjH = New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_SLANJE_RACUNA)
                                frm_Eracun_Eposlovanje_WAIT_ObjH.ArgumentObj_1 = pRacun
                                frm_Eracun_Eposlovanje_WAIT_ObjH.ShowDialog()
                                '<------------------------------------------------------------------------------------------------------>
                                '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>

                                If frm_Eracun_Eposlovanje_WAIT_ObjH.DialogResult = Windows.Forms.DialogResult.OK Then
                                    pRacun = CType(frm_Eracun_Eposlovanje_WAIT_ObjH.ResObj, cls_main_RACUN)
                                ElseIf frm_Eracun_Eposlovanje_WAIT_ObjH.DialogResult = Windows.Forms.DialogResult.Abort Then
                                    pRacun.Fisk2_ERROR = frm_Eracun_Eposlovanje_WAIT_ObjH.m_bw_ErrMess
                                Else
                                    pRacun.Fisk2_ERROR = "NEPOZNATA GREŠKA!!!"
                                End If


                            Case Enum_ERACUN_PROVIDERI.MER '>>>
                                Dim frm_Eracun_Eposlovanje_WAIT_ObjH As Frm_Eracun_Eposlovanje_WAIT

                                '<------------------------------------------------------------------------------------------------------>
                                '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
                                frm_Eracun_Eposlovanje_WAIT_ObjH = New Frm_Eracun_Eposlovanje_WAIT(Enum_E_RACUN_WAIT_Wait.MER_SLANJE_RACUNA)
                                frm_Eracun_Eposlovanje_WAIT_ObjH.ArgumentObj_1 = pRacun
                                frm_Eracun_Eposlovanje_WAIT_ObjH.ShowDialog()
                                '<------------------------------------------------------------------------------------------------------>
                                '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>

                                If frm_Eracun_Eposlovanje_WAIT_ObjH.DialogResult = Windows.Forms.DialogResult.OK Then
                                    pRacun = CType(frm_Eracun_Eposlovanje_WAIT_ObjH.ResObj, cls_main_RACUN)
                                ElseIf frm_Eracun_Eposlovanje_WAIT_ObjH.DialogResult = Windows.Forms.DialogResult.Abort Then
                                    pRacun.Fisk2_ERROR = frm_Eracun_Eposlovanje_WAIT_ObjH.m_bw_ErrMess
                                Else
                                    pRacun.Fisk2_ERROR = "NEPOZNATA GREŠKA!!!"
                                End If


                            Case Else
                                Exit Sub

                        End Select

                        ' Success is judged only by an empty Fisk2_ERROR after the wait form. The
                        ' bill the wait form returned on OK is the one the update saves.
                        If pRacun.Fisk2_ERROR = "" Then 'USPJESNO POSLANO

                            'Set DATABASE
                            pRacun = mod_CONFIGURATION.var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKAL_2(pRacun)

                            ' The reload, company-list cleanup, rebinding and reselection follow
                            ' the same steps as in the exemption action.
                            var_CurrentObj = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(var_CurrentObj)


                            'PROVJERI AKO JE LISTA PREGLED SVIH RACUNA ZA TVRTKU 
                            If var_CurrentObj.var_Enum_ERacun_List = Enum_ERACUN_LIST.SVI_RACUNI_ZA_TVRTKE Then
                                Dim vDataRow As System.Data.DataRow
                                For Each vDataRow In var_CurrentObj.ListaRacuna_DTable.Rows
                                    If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(vDataRow("rz_fis2_status_bpos")) <> "POSLANO" And
                                       mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(vDataRow("rz_fis2_status_bpos")) <> "IZUZETO" Then

                                        vDataRow("rz_fis2_status_bpos") = DBNull.Value

                                    End If

                                Next

                            End If


                            SetData(var_CurrentObj)


                            'Select
                            If Not mod_ultra_grid_SelectRow_ByValue(UltraGrid_Main, "rz_id_pk", CType(vID, String)) Then
                                mod_ultra_grid_SelectRow_ByIndex(UltraGrid_Main, vRowIndex)
                            End If

                            'Prikaz rezultata poslovanja
                            Me.Enabled = True
                            Me.Refresh()
                            Application.DoEvents()

                            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frmManag_ERacun_list_MsgBox_SlanjeEracuna_OK,
                                                                                                       mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()


                        Else
                            'Prikaz rezultata poslovanja
                            Me.Enabled = True
                            ' On failure nothing is written to the database, and the bill's error
                            ' text is appended below the error message.
                            Me.Refresh()
                            Application.DoEvents()

                            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frmManag_ERacun_list_MsgBox_SlanjeEracuna_ERROR & vbNewLine & pRacun.Fisk2_ERROR,
                                                                                                       mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

                        End If


                    Else
                        'USER ABORTED
                    End If


                ElseIf vStatus = "-" Then
                    ' An exempt bill must have its marker cleared with the exemption action before
                    ' it can be sent.
                    Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Odabrani račun izuzet je od slanja ERačuna!",
                                                                                               mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    frm_Pub_MESSAGEBOX_ObjH.ShowDialog()
                Else
                    Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(frmManag_ERacun_list_MsgBox_SlanjeEracunaError_RacunVecPoslan,
                                                                                               mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    frm_Pub_MESSAGEBOX_ObjH.ShowDialog()
                End If

            Else
                Dim msg As frm_Pub_MESSAGEBOX_TIMER
                msg = New frm_Pub_MESSAGEBOX_TIMER(frm_Eposlovanje_ListaUlEracuna_MsgBox_NoItemSelectedError, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
            End If

        Catch ex As Exception

            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

        End Try

    End Sub

    ''' <summary>
    ''' Builds the e-invoice XML of the active bill and saves it where the user chooses. There is no
    ''' status check, so waiting, exempt and already sent bills can all be exported. The business
    ''' process and attachments are prepared as in StartOption_SALJI_E_RACUN. Errors are shown to
    ''' the user, not logged.
    ''' </summary>
    Public Sub StartOption_XML()

        Try


            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

                Dim vID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
                Dim pRacun As cls_main_RACUN = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(vID)

                If pRacun.Fisk_storno_sign.ToUpper <> "S" Then
                    pRacun.Fisk2_POSLOVNI_PROCES = varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT
                Else
                    pRacun.Fisk2_POSLOVNI_PROCES = "P10"
                End If


                'SELECT PROCES E RACUN POSLOVANJA
                If varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_PRIKAZ_OPCIJA Then
                    Dim vfrm As Frm_ERacun_Attachments = New Frm_ERacun_Attachments()
                    vfrm.setData(pRacun)
                    vfrm.ShowDialog()

                    If vfrm.DialogResult <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    Else
                        pRacun = vfrm.CurRacun
                    End If


                End If

                'OPEN DIALOG 
                Dim saveFileDialog1 As Windows.Forms.SaveFileDialog = New SaveFileDialog()

                Dim xmlDoc As Xml.XmlDocument

                Dim FilterFileName As String
                Dim DefaultFileName As String

                ' The filter offers only .xml files, and RestoreDirectory puts the working
                ' directory back after the dialog closes.
                saveFileDialog1.Filter = "Blue POS ERacun XML File(*.xml)|*.xml"
                saveFileDialog1.FilterIndex = 1


                saveFileDialog1.RestoreDirectory = True

                ' The default name is the company name with characters illegal in XML removed, an
                ' underscore, the bill's full number, "_ERACUN_UBL_" and the current time as
                ' yyyyMMdd_HHmmss, giving <company>_<number>_ERACUN_UBL_<date>_<time>.xml.
                FilterFileName = mod_eracun_XML.mod_eracun_Remove_Illegal_XML_Characters(varConfig_LICENCE_WORK.str_CONFIG_CompanyName)
                DefaultFileName = FilterFileName & "_" & pRacun.Racun_Full_Nr & "_ERACUN_UBL_" & Now.ToString("yyyyMMdd_HHmmss") & ".xml"
                saveFileDialog1.FileName = DefaultFileName

                If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    ' A storno bill gets P10 again after the attachments form, so it is exported
                    ' with P10 whatever that form left. A non-storno bill keeps the process it
                    ' already had.
                    If pRacun.Fisk_storno_sign.ToUpper <> "S" Then

                    Else
                        pRacun.Fisk2_POSLOVNI_PROCES = "P10"

                    End If

                    ' The document is built only after the file name is confirmed, and Save writes
                    ' it to the chosen path. A failure there reaches the Catch and is shown to the
                    ' user.
                    xmlDoc = mod_eracun_XML.mod_eracun_Get_XML_FISKALIZACIJA_2(pRacun)


                    xmlDoc.Save(saveFileDialog1.FileName)

                    'Prikaz rezultata poslovanja
                    Me.Refresh()
                    Application.DoEvents()

                    Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX("XML datoteka je uspješno kreirana.",
                                                                                               mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                    frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

                End If


            Else
                Dim msg As frm_Pub_MESSAGEBOX_TIMER
                msg = New frm_Pub_MESSAGEBOX_TIMER(frm_Eposlovanje_ListaUlEracuna_MsgBox_NoItemSelectedError, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
            End If

        Catch ex As Exception

            Dim frm_Pub_MESSAGEBOX_ObjH As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frm_Pub_MESSAGEBOX_ObjH.ShowDialog()

        End Try

    End Sub


End Class
