' Shows a guest's consumptions next to the bill built from them, and lets the user close that
' bill, print a combined consumption slip or open the details of one consumption. A caller
' constructs the form with a dialog mode, passes the data through SetData and then shows the form
' modally. The key handler and the button handler both route into the same StartOption methods,
' which read var_CurrentObj. StartOption_ZAKLJUCAK can apply a discount, then runs the bill
' through the open-bill check and the closing routine, and finally links every consumption header
' row to the resulting bill ID before returning OK. The resize handlers split the main panel into
' two halves and stretch the scroll buttons to fill their panels.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing
Imports System.Management
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Modal dialog: its DialogResult becomes OK only after a bill has been closed and the consumptions
''' linked to it, and Cancel on Escape or the cancel button.
''' </summary>
Public Class frm_Manag_KONZUMACIJA_Naplata
    ''' <summary>
    ''' Set by SetData. The grids, the totals, the closing and the printing all come from this
    ''' object, so F5, F7 and the closing button fail before SetData has run, and those failures are
    ''' only written to the error log.
    ''' </summary>
    Public var_CurrentObj As cls_man_KONZUMACIJA_Naplata
    ''' <summary>
    ''' Dialog mode given to the constructor. VIEW_READONLY blocks F5 and F7, hides the closing and
    ''' print buttons and selects the read-only F-key hint texts.
    ''' </summary>
    Dim enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' enum_FormMode is stored before Display_GUI and SetAllStaticStrings run because both branch
    ''' on it. If it were set later, read-only mode would show the edit-mode buttons and texts.
    ''' </summary>
    Public Sub New(ByVal in_ViewInfo As Enum_DialogMode)

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            'set globals:
            enum_FormMode = in_ViewInfo
            'set gui
            Display_GUI()
            'set lang
            SetAllStaticStrings()

            ' The border style follows a global toolbar setting: a fixed single border when the
            ' setting is on, no border at all otherwise.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' Any failure during construction is only written to the error log, and the form is
            ' still returned to the caller.
            mod_log_ErrorFileWrite("6033330000" & vbNewLine & ex.ToString())
        End Try
    End Sub
#Region "SHORT KEYS"

    ''' <summary>
    ''' On the PC layout the action buttons are hidden, so these keys are then the only way to reach
    ''' the options.
    ''' </summary>
    Private Sub frm_konzumacije_lista_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    ' In read-only mode F5 does nothing. Otherwise the shared closing-info object
                    ' is reset and flagged before the bill is closed, the same sequence the
                    ' closing button runs.
                    If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    Else
                        Pub_ZakljucakInfoObj.ResetAll()
                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartOption_ZAKLJUCAK(Me.var_CurrentObj.racun_archive, Pub_ZakljucakInfoObj)
                    End If
                Case Keys.F7
                    If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    Else
                        StartOption_ISPIS_SKUPNE_KONZUMACIJE()
                    End If
                ' Enter opens the details of the active consumption row and works in every mode.
                Case Keys.Enter
                    StartOption_DETALJI_KONZUMACIJE()
                ' Setting DialogResult on a modally shown form closes it.
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                ' F6, F8, F9 and every other key fall through with no action.
                Case Keys.F6
                Case Keys.F8
                Case Keys.F9
                Case Else
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330001" & vbNewLine & ex.ToString())
        End Try
    End Sub

#End Region

#Region "GUI"
    ''' <summary>
    ''' Fills the captions from global language strings. The F-key hint labels get read-only or edit
    ''' texts according to enum_FormMode, matching which keys KeyDown accepts.
    ''' </summary>
    Private Sub SetAllStaticStrings()
        Try
            'form
            Me.Text = frmKonzumacijaNaplata_LblMain
            lbl_headline.Text = frmKonzumacijaNaplata_LblMain
            'panel sirok 1
            lbl_stat1.Text = str_PT_IME_I_PREZIME
            'panel X
            lbl_stat20.Text = str_PT_LISTA_KONZUMACIJA
            'panel racun
            lbl_stat21.Text = str_PT_UKUPNI_RACUN
            lbl_stat30.Text = str_PT_PDV
            lbl_stat31.Text = str_PT_PNP
            lbl_stat32.Text = str_PT_UKUPNO
            'buttons
            UltraButton_ZAKLJUCAK.Text = str_Btn_ZAKLJUCAK

            UltraButton_DETALJI_KONZUMACIJE.Text = str_Btn_DETALJI_KONZUMACIJE

            UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Text = str_Btn_ISPIS_SKUPNE_KONZUMACIJE
            'F key info
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                lab_F_options_1.Text = frmKonzumacijaNaplata_ReadOnly_Fopt_1
                lab_F_options_2.Text = frmKonzumacijaNaplata_ReadOnly_Fopt_2

            Else
                lab_F_options_1.Text = frmKonzumacijaNaplata_Edit_Fopt_1
                lab_F_options_2.Text = frmKonzumacijaNaplata_Edit_Fopt_2
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330002" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Reads the kzz_id_pk value from the active consumption row and reloads the full item from the
    ''' database by that ID, rather than building it from the grid row. Returns Nothing when no row
    ''' is active or when the lookup throws, so callers must check for Nothing.
    ''' </summary>
    Function GetSelectedKonzumacijaObject() As cls_man_KONZUMACIJA_Item
        Try
            If UltraGrid_KONZUMACIJA_Main.ActiveRow IsNot Nothing Then
                With UltraGrid_KONZUMACIJA_Main.ActiveRow
                    Dim tmpID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("kzz_id_pk").Value)
                    Dim returnObj As cls_man_KONZUMACIJA_Item
                    returnObj = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_BY_ID(tmpID)
                    Return returnObj
                End With

            Else
                Return Nothing
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330003" & vbNewLine & ex.ToString())
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Must be called before the form is shown. It stores inObj for the options, binds the
    ''' consumption view to the left grid and binds the bill's item table to the right grid. The
    ''' totals use the pattern ####,##0.00, so 1234.5 shows as 1,234.50 under a culture with comma
    ''' grouping and a dot decimal. An exception here leaves the labels partly filled and is only
    ''' logged.
    ''' </summary>
    Sub SetData(ByVal inObj As cls_man_KONZUMACIJA_Naplata)
        Try
            Me.var_CurrentObj = inObj
            lbl_name.Text = inObj.KonzumacijeZaglavljeObj.QueryObj.var_UseNarucitelj_Name
            UltraGrid_KONZUMACIJA_Main.DataSource = inObj.KonzumacijeZaglavljeObj.Konzumacije_DView
            UltraGrid_RACUN_Main.DataSource = inObj.racun_archive.StavkeRacunaDTable
            'total lbl
            lbl_PDV.Text = inObj.racun_archive.Total_PDV.ToString("####,##0.00")
            lbl_PNP.Text = inObj.racun_archive.Total_PNP.ToString("####,##0.00")
            lbl_TOTAL.Text = inObj.racun_archive.Total_Ukupno.ToString("####,##0.00")
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330004" & vbNewLine & ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Applies the skin settings to every label, grid and button first, then chooses between the
    ''' touch layout and the PC layout.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'FORM PROPERTY
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '#####################################################################
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            '#####################################################################
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat20)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat21)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat30)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat31)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat32)
            '#####################################################################
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            '#####################################################################
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            '#####################################################################
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_KONZUMACIJA_Main)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_RACUN_Main)
            '#####################################################################
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ZAKLJUCAK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ISPIS_SKUPNE_KONZUMACIJE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DETALJI_KONZUMACIJE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '#####################################################################
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KONZUMACIJA_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KONZUMACIJA_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KONZUMACIJA_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KONZUMACIJA_page_down)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_RACUN_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_RACUN_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_RACUN_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_RACUN_page_down)

            ' PC layout: the scroll and action button panels are hidden, both grids fill their
            ' panels, and the F-key hint labels become the only visible guide to the options.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown_KONZUMACIJA.Visible = False
                Panel_Buttons_UpDown_RACUN.Visible = False
                Panel_Bottom_Buttons.Visible = False
                Me.UltraGrid_KONZUMACIJA_Main.Dock = DockStyle.Fill
                Me.UltraGrid_RACUN_Main.Dock = DockStyle.Fill
                'buttons
                UltraButton_ZAKLJUCAK.Visible = False
                UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Visible = False
                UltraButton_DETALJI_KONZUMACIJE.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_KONZUMACIJA_page_up.Visible = False
                UltraButton_KONZUMACIJA_up.Visible = False
                UltraButton_KONZUMACIJA_down.Visible = False
                UltraButton_KONZUMACIJA_page_down.Visible = False
                UltraButton_RACUN_page_up.Visible = False
                UltraButton_RACUN_up.Visible = False
                UltraButton_RACUN_down.Visible = False
                UltraButton_RACUN_page_down.Visible = False


                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                'buttons
                UltraButton_ZAKLJUCAK.Visible = True
                UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Visible = True
                UltraButton_DETALJI_KONZUMACIJE.Visible = True

                UltraButton_Cancel.Visible = True

                UltraButton_KONZUMACIJA_page_up.Visible = True
                UltraButton_KONZUMACIJA_up.Visible = True
                UltraButton_KONZUMACIJA_down.Visible = True
                UltraButton_KONZUMACIJA_page_down.Visible = True

                UltraButton_RACUN_page_up.Visible = True
                UltraButton_RACUN_up.Visible = True
                UltraButton_RACUN_down.Visible = True
                UltraButton_RACUN_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
            ' Runs after the layout branch, so read-only mode overrides it. The closing and print
            ' buttons are hidden and the details button moves into the closing button's place. The
            ' button click handler does not recheck the mode, so hiding these buttons is what
            ' keeps them out of reach.
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                UltraButton_ZAKLJUCAK.Visible = False
                UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Visible = False
                UltraButton_DETALJI_KONZUMACIJE.Location = UltraButton_ZAKLJUCAK.Location
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330005" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Splits PanelMain into two halves with a 10-pixel gap. Width / 2 gives a Double, which VB
    ''' rounds to even when it is assigned to an Integer. A width of 801 gives 400.5 - 5 = 395.5,
    ''' stored as 396 for each panel, and the right panel starts at 405.5, stored as 406.
    ''' </summary>
    Private Sub PanelMain_Resize(sender As System.Object, e As System.EventArgs) Handles PanelMain.Resize
        Try
            Dim tmpWidth As Integer = PanelMain.Width
            'left panel
            PanelMain2_KONZUMACIJA.Location = New Point(0, 0)
            PanelMain2_KONZUMACIJA.Width = (PanelMain.Width / 2) - 5
            PanelMain2_KONZUMACIJA.Height = (PanelMain.Height)
            'right panel
            PanelMain2_RACUN.Location = New Point((PanelMain.Width / 2) + 5, 0)
            PanelMain2_RACUN.Width = (PanelMain.Width / 2) - 5
            PanelMain2_RACUN.Height = (PanelMain.Height)


        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330006" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four scroll buttons vertically, separated by var_RazmakIzmedjuBotuna, and keeps
    ''' each button's designer X position. Each button gets (height - 3 * gap) / 4, and the last
    ''' button is then stretched to the panel bottom to absorb rounding. With height 400 and gap 5:
    ''' (400 - 15) / 4 = 96.25, stored as 96; the tops are 0, 101, 202 and 303, and the last height
    ''' is 400 - 303 = 97.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_KONZUMACIJA_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown_KONZUMACIJA.Resize
        Try
            Dim tmpBrojRedova As Integer = 4
            Dim tmpPanelHeight As Integer = Panel_Buttons_UpDown_KONZUMACIJA.Height
            Dim tmpButtonHeight As Integer = (tmpPanelHeight - ((tmpBrojRedova - 1) * var_RazmakIzmedjuBotuna)) / tmpBrojRedova
            UltraButton_KONZUMACIJA_page_up.Height = tmpButtonHeight
            UltraButton_KONZUMACIJA_up.Height = tmpButtonHeight
            UltraButton_KONZUMACIJA_down.Height = tmpButtonHeight
            UltraButton_KONZUMACIJA_page_down.Height = tmpButtonHeight
            'locations
            UltraButton_KONZUMACIJA_page_up.Location = New Point(UltraButton_KONZUMACIJA_page_up.Location.X, 0)
            UltraButton_KONZUMACIJA_up.Location = New Point(UltraButton_KONZUMACIJA_up.Location.X, tmpButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_KONZUMACIJA_down.Location = New Point(UltraButton_KONZUMACIJA_down.Location.X, (2 * tmpButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_KONZUMACIJA_page_down.Location = New Point(UltraButton_KONZUMACIJA_page_down.Location.X, (3 * tmpButtonHeight) + (3 * var_RazmakIzmedjuBotuna))
            UltraButton_KONZUMACIJA_page_down.Height = tmpPanelHeight - UltraButton_KONZUMACIJA_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330007" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Same layout rule as the consumption scroll panel, applied to the bill grid's four buttons.
    ''' Change both methods together so the two sides stay aligned.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_RACUN_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown_RACUN.Resize
        Try
            Dim tmpBrojRedova As Integer = 4
            Dim tmpPanelHeight As Integer = Panel_Buttons_UpDown_RACUN.Height
            Dim tmpButtonHeight As Integer = (tmpPanelHeight - ((tmpBrojRedova - 1) * var_RazmakIzmedjuBotuna)) / tmpBrojRedova
            UltraButton_RACUN_page_up.Height = tmpButtonHeight
            UltraButton_RACUN_up.Height = tmpButtonHeight
            UltraButton_RACUN_down.Height = tmpButtonHeight
            UltraButton_RACUN_page_down.Height = tmpButtonHeight
            'locations
            UltraButton_RACUN_page_up.Location = New Point(UltraButton_RACUN_page_up.Location.X, 0)
            UltraButton_RACUN_up.Location = New Point(UltraButton_RACUN_up.Location.X, tmpButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_RACUN_down.Location = New Point(UltraButton_RACUN_down.Location.X, (2 * tmpButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_RACUN_page_down.Location = New Point(UltraButton_RACUN_page_down.Location.X, (3 * tmpButtonHeight) + (3 * var_RazmakIzmedjuBotuna))
            UltraButton_RACUN_page_down.Height = tmpPanelHeight - UltraButton_RACUN_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330008" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection in step with the active row, so the highlighted row is the one
    ''' GetSelectedKonzumacijaObject reads.
    ''' </summary>
    Private Sub UltraGrid_Main_KONZUMACIJA_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_KONZUMACIJA_Main.AfterRowActivate
        Try
            UltraGrid_KONZUMACIJA_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330010" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' All columns first go through mod_ultra_grid_SetAllColumns_Unvisible_NoEdit, then four are
    ''' configured with header, format, width, alignments and positions 0 to 3. kzz_id_pk is not
    ''' among them, but it must stay in the data source because the details option reads it from the
    ''' active row.
    ''' </summary>
    Private Sub UltraGrid_Main_KONZUMACIJA_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_KONZUMACIJA_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_KONZUMACIJA_Main)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_KONZUMACIJA_Main, "kzz_broj_full", str_GridHeader_BROJ, "", 50, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_KONZUMACIJA_Main, "kzz_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm", 120, HAlign.Right, HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_KONZUMACIJA_Main, "kn_name", str_GridHeader_KONOBAR, "", 130, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_KONZUMACIJA_Main, "kzz_iznos", str_GridHeader_IZNOS, "N2", 90, HAlign.Right, HAlign.Right, 3)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330011" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Same selection sync for the bill grid. No option reads this grid's active row; it only shows
    ''' the bill.
    ''' </summary>
    Private Sub UltraGrid_Main_RACUN_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_RACUN_Main.AfterRowActivate
        Try
            UltraGrid_RACUN_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330012" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' The bill items grid shows name, price, quantity and amount, and N2 gives two decimals for
    ''' the numeric columns.
    ''' </summary>
    Private Sub UltraGrid_Main_RACUN_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_RACUN_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_RACUN_Main)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_RACUN_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 170, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_RACUN_Main, "rs_cijena", str_GridHeader_CIJENA, "N2", 80, HAlign.Right, HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_RACUN_Main, "rs_kolicina", str_GridHeader_KOLICINA, "N2", 80, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_RACUN_Main, "rs_iznos", str_GridHeader_IZNOS, "N2", 90, HAlign.Right, HAlign.Right, 3)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330013" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the four scroll buttons and dispatches on the button's Name string. A
    ''' button whose Name matches no case here is ignored without any message.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_KONZUMACIJA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_KONZUMACIJA_page_up.Click, UltraButton_KONZUMACIJA_up.Click, UltraButton_KONZUMACIJA_page_down.Click, UltraButton_KONZUMACIJA_down.Click
        Try
            Dim senderButton As UltraButton = DirectCast(sender, UltraButton)
            Dim tmpName As String = senderButton.Name
            Select Case tmpName
                Case "UltraButton_KONZUMACIJA_page_up"
                    UltraGrid_KONZUMACIJA_Main.PerformAction(UltraGridAction.PageUpRow)
                Case "UltraButton_KONZUMACIJA_up"
                    UltraGrid_KONZUMACIJA_Main.PerformAction(UltraGridAction.AboveRow)
                Case "UltraButton_KONZUMACIJA_down"
                    UltraGrid_KONZUMACIJA_Main.PerformAction(UltraGridAction.BelowRow)
                Case "UltraButton_KONZUMACIJA_page_down"
                    UltraGrid_KONZUMACIJA_Main.PerformAction(UltraGridAction.PageDownRow)
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330014" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Same name-based dispatch, for the bill grid's scroll buttons.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_RACUN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_RACUN_page_up.Click, UltraButton_RACUN_up.Click, UltraButton_RACUN_down.Click, UltraButton_RACUN_page_down.Click
        Try
            Dim senderButton As UltraButton = DirectCast(sender, UltraButton)
            Dim tmpName As String = senderButton.Name
            Select Case tmpName
                Case "UltraButton_RACUN_page_up"
                    UltraGrid_RACUN_Main.PerformAction(UltraGridAction.PageUpRow)
                Case "UltraButton_RACUN_up"
                    UltraGrid_RACUN_Main.PerformAction(UltraGridAction.AboveRow)
                Case "UltraButton_RACUN_down"
                    UltraGrid_RACUN_Main.PerformAction(UltraGridAction.BelowRow)
                Case "UltraButton_RACUN_page_down"
                    UltraGrid_RACUN_Main.PerformAction(UltraGridAction.PageDownRow)
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330015" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Shared click handler for the four action buttons, dispatched by Name. The closing branch
    ''' repeats the F5 key sequence.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_ZAKLJUCAK.Click, UltraButton_ISPIS_SKUPNE_KONZUMACIJE.Click, UltraButton_DETALJI_KONZUMACIJE.Click, UltraButton_Cancel.Click
        Try
            Dim senderButton As UltraButton = DirectCast(sender, UltraButton)
            Dim tmpName As String = senderButton.Name
            Select Case tmpName
                Case "UltraButton_ISPIS_SKUPNE_KONZUMACIJE"
                    StartOption_ISPIS_SKUPNE_KONZUMACIJE()
                Case "UltraButton_DETALJI_KONZUMACIJE"
                    StartOption_DETALJI_KONZUMACIJE()
                Case "UltraButton_ZAKLJUCAK"
                    ' The shared Pub_ZakljucakInfoObj is reset before each closing so flags from
                    ' an earlier closing do not carry over. It is then flagged before being passed
                    ' on.
                    Pub_ZakljucakInfoObj.ResetAll()
                    Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                    StartOption_ZAKLJUCAK(Me.var_CurrentObj.racun_archive, Pub_ZakljucakInfoObj)
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330016" & vbNewLine & ex.ToString())
        End Try
    End Sub

#End Region

#Region "OPTIONS"
    ''' <summary>
    ''' Opens the details form modally for the active consumption. Nothing happens when no row is
    ''' active or the lookup failed.
    ''' </summary>
    Public Sub StartOption_DETALJI_KONZUMACIJE()
        Try
            Dim tmpObj As cls_man_KONZUMACIJA_Item = GetSelectedKonzumacijaObject()
            If tmpObj IsNot Nothing Then
                Dim objFrm As New frm_Manag_KONZUMACIJA_Item()
                objFrm.SetData(tmpObj)
                objFrm.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033330017" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the POS print dialog with the configured printer and the bill total. It hands that
    ''' dialog the whole current object and a print index for the combined consumption printout.
    ''' </summary>
    Public Sub StartOption_ISPIS_SKUPNE_KONZUMACIJE()
        Try
            Dim varFrm_Pub_PRINT_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Me.var_CurrentObj.racun_archive.Total_Ukupno)
            varFrm_Pub_PRINT_POS.SetPrintObjectAndIndex(Me.var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA_UKUPNA)
            varFrm_Pub_PRINT_POS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("6033334417" & vbNewLine & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Closes the bill built from the consumptions in four steps: an optional discount, conversion
    ''' to an open bill and its check, conversion back and the main closing routine, then linking
    ''' each consumption header to the new bill ID. Any cancel or Nothing result exits before the
    ''' database updates and leaves DialogResult unset, so the form stays open.
    ''' </summary>
    Public Sub StartOption_ZAKLJUCAK(ByVal in_RacunObj As cls_main_RACUN, ByVal In_ZakljucakInfoObj As cls_main_RACUN_Info)
        Try
            ' All discount and recalculation calls below go to new_racun; in_RacunObj is only used
            ' to obtain it.
            Dim new_racun As cls_main_RACUN = in_RacunObj.Get_Racun_Copy()

            Dim is_konobar_popust As Boolean
            ' The discount prompt is offered when no manager-waiter configuration is loaded, or
            ' when the loaded one enables a discount on consumption bills.
            If varConfig_KONOBAR_VODITELJ_USED Is Nothing Then
                is_konobar_popust = True
            Else
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_KONZUMACIJA_POPUST_NA_RACUN = True Then
                    is_konobar_popust = True
                Else
                    is_konobar_popust = False
                End If
            End If
            If is_konobar_popust = True Then
                'popust
                Dim dtOpcijePopusta As DataTable = mod_datatables_get_OPCIJE_POPUSTA()
                Dim varfrm_Pub_LIST_SELECT_SMALL As New frm_Pub_LIST_SELECT_SMALL()
                varfrm_Pub_LIST_SELECT_SMALL.enum_CurFormSelectListSmall = Enum_SelectListSmall.OPCIJA_POPUSTA
                varfrm_Pub_LIST_SELECT_SMALL.SetData(dtOpcijePopusta)
                varfrm_Pub_LIST_SELECT_SMALL.ShowDialog()
                ' Repaints the form and processes pending messages so the area under the closed
                ' list dialog is redrawn before the next dialog opens.
                Me.Refresh()
                Application.DoEvents()
                ' Closing the option list without OK aborts the whole closing.
                If varfrm_Pub_LIST_SELECT_SMALL.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Index 1 applies no discount and proceeds, 2 asks for a percentage, and 3
                    ' applies discount prices to all items. Any other index also proceeds without
                    ' a discount.
                    Select Case CType(varfrm_Pub_LIST_SELECT_SMALL.sel_SortByRow.Cells("Index").Value, Integer)
                        Case 1
                        Case 2
                            'UNOS POPUSTA
                            Dim tmpKeyResult As Integer = mod_Input_INSERT_INTEGER(Nothing, frm_keyboard_Msg_UNOS_POPUSTA_RACUNA, False)
                            ' A cancelled keyboard returns var_Enum_KEYBOARD_NR_CANCELED and
                            ' aborts the closing. Any other value is clamped to 0..99 (150 becomes
                            ' 99, -5 becomes 0), then applied to every item and the bill is
                            ' recalculated.
                            If var_Enum_KEYBOARD_NR_CANCELED <> tmpKeyResult Then
                                'ima vrijednost
                                If tmpKeyResult < 0 Then
                                    tmpKeyResult = 0
                                ElseIf tmpKeyResult > 99 Then
                                    tmpKeyResult = 99
                                End If

                                new_racun.Set_Popust_POSTOTAK_ALL(tmpKeyResult)
                                new_racun.Recalculate_ALL()
                            Else
                                Exit Sub

                            End If
                        Case 3
                            new_racun.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE)
                            new_racun.Recalculate_ALL()
                    End Select
                Else
                    Exit Sub
                End If
            End If

            'konverzija u OTVORENI racun
            Dim tmpOR As cls_main_OTVORENI_RACUN = mod_object_to_object_Get_RACUN_OTVORENI_From_RACUN_ARCHIVE(new_racun)

            ' The check receives the bill converted to open-bill form. A Nothing result stops the
            ' closing before this method saves anything.
            Dim tmpOR_after_Selection_Vrsta_placanja As cls_main_OTVORENI_RACUN = mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA(tmpOR, In_ZakljucakInfoObj)
            If tmpOR_after_Selection_Vrsta_placanja Is Nothing Then
                Exit Sub
            End If

            'start racun KONVERZIJA u RACUN_ARCHIVE
            Dim racun_after_Selection_Cus_Or_Create_New As cls_main_RACUN = Nothing
            ' The checked open bill is converted back to an archive bill and passed to the main
            ' closing routine. A Nothing result from that routine also aborts.
            Dim tmpSINGLE_or_NEW_RACUN As cls_main_RACUN = mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(tmpOR_after_Selection_Vrsta_placanja)
            racun_after_Selection_Cus_Or_Create_New = mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(tmpSINGLE_or_NEW_RACUN, In_ZakljucakInfoObj)
            If racun_after_Selection_Cus_Or_Create_New Is Nothing Then
                Exit Sub
            End If

            ' Every row of Konzumacije_DTable is linked to the new bill's Racun_ID, one database
            ' update per row. The rows come from that table, not from Konzumacije_DView, which is
            ' the grid's data source.
            Dim dtCount As Integer = Me.var_CurrentObj.KonzumacijeZaglavljeObj.Konzumacije_DTable.Rows.Count
            For i As Integer = 0 To dtCount - 1
                'Get KONZUMACIJA objekt
                Dim tmpKID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.var_CurrentObj.KonzumacijeZaglavljeObj.Konzumacije_DTable.Rows(i)("kzz_id_pk"))
                'PROMJENA status racuna
                var_DatabaseObject.DBase_Management_Update_KONZUMACIJA_ZAGLAVLJE_RACUN(tmpKID, racun_after_Selection_Cus_Or_Create_New.Racun_ID)
            Next
            ' OK is set only after all the updates have run, telling the caller that the bill was
            ' closed and the consumptions linked.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Unlike the other handlers, this one shows failures to the user as a database error
            ' message and then logs them. This code does not revert updates the loop has already
            ' made.
            Dim tmpErrMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim varFrm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(tmpErrMsg, Enum_MessageBox.MSG_ERROR)
            varFrm_Pub_MESSAGEBOX.ShowDialog()
            mod_log_ErrorFileWrite("6033330018" & vbNewLine & ex.ToString())
        End Try
    End Sub

#End Region

End Class
