' Shows one ponuda (Current_Obj) with its item lines in an Infragistics grid, either read-only or
' editable, and keeps each line's prices, discount, PDV and PNP amounts and the ponuda totals
' consistent. The constructor stores the dialog mode, skins the controls and sets captions. The
' caller then passes the ponuda to SetData, which binds the grid to its item DataView and switches
' the visible actions for the mode. Function keys and bottom buttons both route into the
' StartOption_ routines: each asks for a value, rewrites the active row through an UltraGrid_Main_
' helper, commits with UpdateData and rebuilds the totals from the grid rows. Edits set a dirty
' flag that FormClosing checks, and saving inserts or updates the ponuda through the database
' object before closing with OK.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Manag_PONUDA_Item

#Region "Construction - Finalization"

    ''' <summary>
    ''' The order of these steps matters. enum_FormMode is stored before SetAllStaticStrings,
    ''' because that routine picks the read-only or edit F-key hint texts from it. Display_GUI runs
    ''' first, so the program-type layout is in place before captions are set. Any exception is
    ''' logged and swallowed, so the caller still gets a form object even if setup stopped halfway.
    ''' </summary>
    Public Sub New(ByVal UseIndex As mod_CONSTANTS.Enum_DialogMode)

        ' This call is required by the designer.
        Try

            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            enum_FormMode = UseIndex
            Display_GUI()
            SetAllStaticStrings()
            ' This runs after InitializeComponent, so it overrides whatever border style the
            ' designer gave the form.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320000" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Holds the ponuda being shown. SetData replaces it, and so does the object the database call
    ''' returns on save. The totals, print, export and header routines all read it, so SetData has
    ''' to be called before any StartOption_ routine runs. Otherwise those routines fail inside
    ''' their Try blocks and only log the error.
    ''' </summary>
    Public Current_Obj As cls_man_PONUDA_Item
    ''' <summary>
    ''' Fixed by the constructor. VIEW_READONLY gates the F-keys and the button layout, and VIEW_NEW
    ''' or VIEW_EDIT decides whether saving inserts or updates.
    ''' </summary>
    Dim enum_FormMode As Enum_DialogMode

#End Region

#Region "Fields"

    ''' <summary>
    ''' Every routine that changes lines or the header sets this to True. It goes back to False only
    ''' on load and after the save call returns, and FormClosing asks before discarding changes
    ''' while it is True.
    ''' </summary>
    Dim IsFormDirty As Object = False
    ''' <summary>
    ''' The picker form and its article list are built once, on the first StartOption_UNOS, and
    ''' reused for later insertions. Articles therefore reflect the active list as it was at that
    ''' first query.
    ''' </summary>
    Dim ARTIKLI_List As cls_osn_ARTIKAL_List
    Dim Frm_Artikli As frm_Konobar_LISTA_ARTIKLI

#End Region

#Region "Events"

    ''' <summary>
    ''' Each showing of the form starts with no unsaved changes, whatever happened between
    ''' construction and ShowDialog.
    ''' </summary>
    Private Sub frm_Management_Ponuda_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Try
            IsFormDirty = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320001" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every close, including the ones caused by setting DialogResult in StartOption_EXIT
    ''' and StartOption_SAVE_AND_EXIT. Save clears the flag first, so a completed save closes
    ''' without the question.
    ''' </summary>
    Private Sub frm_Management_Ponuda_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Any answer other than OK keeps the form open with the edits intact, and that
            ' includes simply closing the question dialog.
            If IsFormDirty = True Then
                Dim Msg_box As New frm_Pub_MESSAGEBOX(frm_Ponuda_msgBox_ExitWithoutSave_ASK, Enum_MessageBox.MSG_QUESTION)
                Msg_box.ShowDialog()
                If Msg_box.DialogResult <> Windows.Forms.DialogResult.OK Then
                    'FORM REMAINS OPEN
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320002" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Management_Ponuda_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' The shortcuts mirror the bottom buttons. F7 printing works only in read-only mode,
            ' and every other function key works only outside it. Escape always asks for a cancel
            ' close, which still passes through the dirty check in FormClosing. F10 and F11 are
            ' caught but do nothing.
            Select Case e.KeyCode
                Case Keys.F1
                    'Cjena bez pop
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_CIJENA_BEZ_POP()
                    End If
                Case Keys.F2
                    'Update Cijena artikla
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_CIJENA()
                    End If
                Case Keys.F3
                    'Popust
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_POPUST()
                    End If
                Case Keys.F12
                    'Popust Ponude
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_POPUST_PONUDE()
                    End If
                Case Keys.F4
                    'Zaglavlje
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_DEFINICIJA_ZAGLAVLJA()
                    End If
                Case Keys.F5
                    'Unos
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_UNOS()
                    End If
                Case Keys.F6
                    'Kolicina
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_KOLICINA()
                    End If
                Case Keys.F7
                    'Tisak
                    If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_PRINT()
                    End If
                Case Keys.F8
                    'Brisi
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_BRISI()
                    End If
                Case Keys.F9
                    'Izlaz i snimanje promjena
                    If Not enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                        StartOption_SAVE_AND_EXIT()
                    End If
                Case Keys.Escape
                    StartOption_EXIT()
                Case Keys.F10
                    'NONE
                Case Keys.F11
                    'NONE
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320003" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Public, so captions can be reapplied. The F-key hint labels depend on enum_FormMode, and
    ''' SetView_READ_ONLY and SetView_EDIT write the same two texts, so both paths must stay in
    ''' step.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.Text = frm_Ponuda_LblMain
            lbl_main.Text = frm_Ponuda_LblMain
            'Staticke labele
            lbl_Stat_1.Text = str_PT_BROJ_PONUDE
            lbl_Stat_2.Text = str_PT_KUPAC
            lbl_Stat_3.Text = str_PT_NADNEVAK
            lbl_Stat_4.Text = str_PT_KREATOR
            lbl_Stat_5.Text = str_PT_NAPOMENA
            lbl_Stat_6.Text = str_PT_OSNOVICA
            lbl_Stat_7.Text = str_PT_PNP
            lbl_Stat_8.Text = str_PT_PDV
            lbl_Stat_9.Text = str_PT_UKUPNO

            UltraButton_Unos.Text = str_Btn_UNOS_STAVKE
            UltraButton_Brisi.Text = str_Btn_BRISI_STAVKU
            UltraButton_Kolicina.Text = str_Btn_KOLICINA_STAVKE
            UltraButton_CijenaBezPop.Text = str_Btn_CIJENA_STAVKE_BEZ_POP
            UltraButton_Cijena.Text = str_Btn_CIJENA_STAVKE
            UltraButton_Popust.Text = str_Btn_POPUST_STAVKE
            UltraButton_Popust_Ponude.Text = str_Btn_POPUST_PONUDE
            UltraButton_Zaglavlje.Text = str_Btn_ZAGLAVLJE
            UltraButton_SaveAndExit.Text = str_Btn_IZLAZ_I_SIMANJE
            UltraButton_Tisak.Text = str_Btn_ISPIS

            ' Chosen from the stored mode, which is why the constructor assigns enum_FormMode
            ' before calling this.
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                lab_F_options_1.Text = frm_Ponuda_F_opt_ReadOnly_1
                lab_F_options_2.Text = frm_Ponuda_F_opt_ReadOnly_2
            Else
                lab_F_options_1.Text = frm_Ponuda_F_opt_Edit_1
                lab_F_options_2.Text = frm_Ponuda_F_opt_Edit_2
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320004" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Binds a ponuda to the form. Header labels and the four totals show the values stored on the
    ''' object; they are not recalculated here. Setting the grid's DataSource raises
    ''' InitializeLayout, where the columns are configured. The routine ends by applying the
    ''' read-only or edit view. StartOption_DEFINICIJA_ZAGLAVLJA calls it again with the object
    ''' returned by the header dialog, which rebinds the grid to that object's DataView.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_man_PONUDA_Item)

        Try

            Current_Obj = InObj

            'gui part
            lbl_Broj_ponude.Text = Current_Obj.Broj
            lbl_Ponudu_kreirao_ID.Text = Current_Obj.Konobar_ID
            lbl_Ponudu_kreirao.Text = Current_Obj.Konobar_Name
            lbl_Kupac.Text = Current_Obj.Tvrtka_Name
            lbl_Kupac_ID.Text = Current_Obj.Tvrtka_ID

            lbl_Napomena.Text = Current_Obj.Napomena
            ' A DateTime that was never set has year 1 (DateTime.MinValue). In that case the label
            ' is left empty rather than showing 01.01.0001.
            If Not Current_Obj.Nadnevak.Year = 1 Then
                lbl_Nadnevak.Text = Current_Obj.Nadnevak.ToString("dd.MM.yyyy")
            Else
                lbl_Nadnevak.Text = ""
            End If

            ' The pattern groups thousands and keeps two decimals, so 12345.6 becomes 12,345.60
            ' with comma grouping; the actual separators follow the current culture.
            lbl_Count_OSNOVICA.Text = Current_Obj.Tot_Osnovica.ToString("####,##0.00")
            lbl_Count_PNP.Text = Current_Obj.Tot_PNP.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Tot_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Tot_Ukupno.ToString("####,##0.00")

            UltraGrid_Main.DataSource = Current_Obj.Stavke_Ponuda_DView
            ' The row count is read after binding, so the caption matches the new data source.
            Me.UltraGrid_Main.Text = frm_Ponuda_Gridcaption_COUNT & " " & UltraGrid_Main.Rows.Count

            ' Every mode other than VIEW_READONLY, including VIEW_NEW, gets the edit layout.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    SetView_READ_ONLY()
                Case Else
                    SetView_EDIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320005" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds every total from the grid's rows rather than from the stored values. Tot_PNP,
    ''' Tot_PDV, Tot_Ukupno and Tot_Bez_Popusta are sums of pns_pnp, pns_pdv, pns_iznos and
    ''' pns_iznos_bez_popusta. Tot_Osnovica is what remains of Tot_Ukupno after both tax totals, and
    ''' Popust is the overall discount percentage. Example: lines summing to Ukupno 128, PDV 25, PNP
    ''' 3 and Bez_Popusta 160 give Osnovica 100 and Popust 100 - 100*128/160 = 20.
    ''' </summary>
    Public Sub RecalculateAndDisplay_Ponuda_TotalValues()

        Try

            ' Zeroing first means an empty grid or a missing DataView leaves every total, and
            ' Popust, at 0.
            Current_Obj.Tot_Osnovica = 0
            Current_Obj.Tot_PNP = 0
            Current_Obj.Tot_PDV = 0
            Current_Obj.Tot_Ukupno = 0
            Current_Obj.Tot_Bez_Popusta = 0

            ' The guard checks the DataView while the loop walks the grid rows; both describe the
            ' same bound lines.
            If Not Current_Obj.Stavke_Ponuda_DView Is Nothing Then
                Dim rigaIndex As Integer
                For rigaIndex = 0 To UltraGrid_Main.Rows.Count - 1

                    Current_Obj.Tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(rigaIndex).Cells("pns_pnp").Value)
                    Current_Obj.Tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(rigaIndex).Cells("pns_pdv").Value)
                    Current_Obj.Tot_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(rigaIndex).Cells("pns_iznos").Value)
                    Current_Obj.Tot_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(rigaIndex).Cells("pns_iznos_bez_popusta").Value)
                Next
            End If

            ' Amounts are tax-inclusive, so the base is found by subtraction rather than summed
            ' from a column.
            Current_Obj.Tot_Osnovica = Current_Obj.Tot_Ukupno - Current_Obj.Tot_PDV - Current_Obj.Tot_PNP
            ' A zero undiscounted total (no lines, or all base prices 0) would divide by zero, so
            ' Popust falls back to 0.
            If Not Current_Obj.Tot_Bez_Popusta = 0 Then
                Current_Obj.Popust = 100 - 100 * Current_Obj.Tot_Ukupno / Current_Obj.Tot_Bez_Popusta
            Else
                Current_Obj.Popust = 0
            End If
            ' Popust is stored on the object but has no label here.
            lbl_Count_OSNOVICA.Text = Current_Obj.Tot_Osnovica.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Tot_PDV.ToString("####,##0.00")
            lbl_Count_PNP.Text = Current_Obj.Tot_PNP.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Tot_Ukupno.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320006" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Applies the skin to every label, button and the grid, then sets the layout by program type.
    ''' PC mode hides both button panels and every touch button, lets the grid fill the form and
    ''' shows the F-key hint labels instead. Any other type shows the buttons and hides the hints.
    ''' SetView_READ_ONLY and SetView_EDIT later change buttons only outside PC mode, so PC mode
    ''' stays keyboard-driven.
    ''' </summary>
    Private Sub Display_GUI()

        'set GUI and forecolors of the form skin
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'Label_Heading
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            'labels static i dynamic
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Broj_ponude)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Kupac)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Nadnevak)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ponudu_kreirao)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Napomena)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_TOTAL)

            'F options
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            'Grid
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            'FButtons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Unos)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kolicina)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_CijenaBezPop)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cijena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Popust)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Popust_Ponude)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Zaglavlje)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SaveAndExit)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            'Navigacija
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            'LAYOUT
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                ' The grid can only fill the client area once the two panels are hidden above.
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Unos.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Kolicina.Visible = False
                UltraButton_CijenaBezPop.Visible = False
                UltraButton_Cijena.Visible = False
                UltraButton_Popust.Visible = False
                UltraButton_Popust_Ponude.Visible = False
                UltraButton_Zaglavlje.Visible = False
                UltraButton_SaveAndExit.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                ' The full button set is shown here; SetData later hides the ones that do not fit
                ' the mode.
                UltraButton_Unos.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Kolicina.Visible = True
                UltraButton_CijenaBezPop.Visible = True
                UltraButton_Cijena.Visible = True
                UltraButton_Popust.Visible = True
                UltraButton_Popust_Ponude.Visible = True
                UltraButton_Zaglavlje.Visible = True
                UltraButton_SaveAndExit.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320007" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Splits the panel height into four buttons with var_RazmakIzmedjuBotuna between them. VB's /
    ''' gives a Double, which is rounded into the Integer, so a few pixels can be left over; the
    ''' last button is stretched to the panel bottom to take them. Example: height 401 and spacing 4
    ''' give (401 - 12) / 4 = 97.25, stored as 97. The tops become 0, 101, 202 and 303, and the last
    ''' height becomes 401 - 303 = 98.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try
            Dim troj_button As Integer = 4
            Dim visina_paneli As Integer = Panel_Buttons_UpDown.Height
            Dim visina As Integer = (visina_paneli - (troj_button - 1) * var_RazmakIzmedjuBotuna) / troj_button
            UltraButton_page_up.Height = visina
            UltraButton_up.Height = visina
            UltraButton_down.Height = visina
            UltraButton_page_down.Height = visina

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, visina + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * visina + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * visina + 3 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Height = visina_paneli - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320008" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The two modes place different sets of buttons in the same panel, so the layout is picked
    ''' from the mode on each resize.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As System.Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Panel_Bottom_Buttons_Resize_READ_ONLY()
                Case Else
                    Panel_Bottom_Buttons_Resize_EDIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320009" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Divides the width into four slots but fills only the last two: print in slot 2 and cancel in
    ''' slot 3, leaving the left half empty. Example: width 400 and spacing 4 give (400 - 12) / 4 =
    ''' 97. Print sits at x = 202 and cancel at x = 303, and cancel's width becomes 400 - 303 = 97,
    ''' absorbing any rounding remainder.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_READ_ONLY()

        Try

            Dim number_buttons As Integer = 4
            Dim panel_width As Integer = Panel_Bottom_Buttons.Width
            Dim btn_width As Integer = (panel_width - (number_buttons - 1) * var_RazmakIzmedjuBotuna) / number_buttons
            UltraButton_Tisak.Width = btn_width
            UltraButton_Cancel.Width = btn_width

            UltraButton_Tisak.Location = New Point(2 * btn_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(3 * btn_width + 3 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            UltraButton_Cancel.Width = panel_width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320010" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Lays out ten buttons in one row, with slot k at x = k * (button width + spacing). Print is
    ''' left out because edit mode hides it. Example: width 1000 and spacing 4 give (1000 - 36) / 10
    ''' = 96.4, stored as 96. Slots start at 0, 100 and so on up to 900, and cancel is widened to
    ''' 1000 - 900 = 100.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_EDIT()

        Try

            Dim number_buttons As Integer = 10
            Dim panel_width As Integer = Panel_Bottom_Buttons.Width
            Dim btn_width As Integer = (panel_width - (number_buttons - 1) * var_RazmakIzmedjuBotuna) / number_buttons
            UltraButton_Unos.Width = btn_width
            UltraButton_Brisi.Width = btn_width
            UltraButton_Kolicina.Width = btn_width
            UltraButton_CijenaBezPop.Width = btn_width
            UltraButton_Cijena.Width = btn_width
            UltraButton_Popust.Width = btn_width
            UltraButton_Popust_Ponude.Width = btn_width
            UltraButton_Zaglavlje.Width = btn_width
            UltraButton_SaveAndExit.Width = btn_width
            UltraButton_Cancel.Width = btn_width

            UltraButton_Unos.Location = New Point(0, UltraButton_Unos.Location.Y)
            ' Each Y is copied from a button's current position, so the vertical placement from
            ' the designer is kept.
            UltraButton_Brisi.Location = New Point(btn_width + var_RazmakIzmedjuBotuna, UltraButton_Unos.Location.Y)
            UltraButton_Kolicina.Location = New Point(2 * btn_width + 2 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)
            UltraButton_CijenaBezPop.Location = New Point(3 * btn_width + 3 * var_RazmakIzmedjuBotuna, UltraButton_CijenaBezPop.Location.Y)
            UltraButton_Cijena.Location = New Point(4 * btn_width + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cijena.Location.Y)
            UltraButton_Popust.Location = New Point(5 * btn_width + 5 * var_RazmakIzmedjuBotuna, UltraButton_Popust.Location.Y)
            UltraButton_Popust_Ponude.Location = New Point(6 * btn_width + 6 * var_RazmakIzmedjuBotuna, UltraButton_Popust_Ponude.Location.Y)
            UltraButton_Zaglavlje.Location = New Point(7 * btn_width + 7 * var_RazmakIzmedjuBotuna, UltraButton_Zaglavlje.Location.Y)
            UltraButton_SaveAndExit.Location = New Point(8 * btn_width + 8 * var_RazmakIzmedjuBotuna, UltraButton_SaveAndExit.Location.Y)
            UltraButton_Cancel.Location = New Point(9 * btn_width + 9 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            UltraButton_Cancel.Width = panel_width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320011" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Touch layouts keep only print and cancel. In PC mode the buttons were already hidden by
    ''' Display_GUI and are left alone. The hint labels are updated in both cases.
    ''' </summary>
    Sub SetView_READ_ONLY()

        Try
            If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Unos.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Kolicina.Visible = False
                UltraButton_CijenaBezPop.Visible = False
                UltraButton_Cijena.Visible = False
                UltraButton_Popust.Visible = False
                UltraButton_Popust_Ponude.Visible = False
                UltraButton_Zaglavlje.Visible = False
                UltraButton_SaveAndExit.Visible = False
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            lab_F_options_1.Text = frm_Ponuda_F_opt_ReadOnly_1
            lab_F_options_2.Text = frm_Ponuda_F_opt_ReadOnly_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320012" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of SetView_READ_ONLY for the editable modes. All edit buttons and cancel are shown
    ''' and print is hidden, matching F7 doing nothing outside read-only.
    ''' </summary>
    Sub SetView_EDIT()

        Try
            If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Unos.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Kolicina.Visible = True
                UltraButton_CijenaBezPop.Visible = True
                UltraButton_Cijena.Visible = True
                UltraButton_Popust.Visible = True
                UltraButton_Popust_Ponude.Visible = True
                UltraButton_Zaglavlje.Visible = True
                UltraButton_SaveAndExit.Visible = True
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            lab_F_options_1.Text = frm_Ponuda_F_opt_Edit_1
            lab_F_options_2.Text = frm_Ponuda_F_opt_Edit_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320013" & vbCrLf & ex.ToString)
        End Try

    End Sub

    'Handles UltraGrid_Main.AfterRowActivate
    Private Sub UltraGrid_Main_AfterRowActivate(sender As System.Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Selecting the row as soon as it becomes active keeps the highlight on the row the
            ' StartOption_ routines act on, however it was activated: by click, by the navigation
            ' buttons, or by code after an insert or delete.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320014" & vbCrLf & ex.ToString)
        End Try

    End Sub

    'Handles UltraGrid_Main.InitializeLayout
    Private Sub UltraGrid_Main_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        'parameters for Ultragrid
        Try

            'font size from configuration
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' The grid font size comes from the list configuration, not from the skin applied in
            ' Display_GUI.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE

            ' Only the ten columns named in these calls get a header, width, alignment and a
            ' position from 0 to 9. The money and quantity columns use the standard N2 format,
            ' which keeps two decimals. Columns such as pns_pdv, pns_pnp and pns_iznos_bez_popusta
            ' are not configured here, yet the row helpers still read and write them.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 80, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 160, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 60, HAlign.Center, HAlign.Center, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV, "", 80, HAlign.Center, HAlign.Center, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpnp_name", str_GridHeader_PNP, "", 80, HAlign.Center, HAlign.Center, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pns_cijena_bez_popusta", str_GridHeader_CIJ_BEZ_POP, "N2", 100, HAlign.Center, HAlign.Center, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pns_popust", str_GridHeader_POPUST, "N2", 76, HAlign.Center, HAlign.Center, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pns_cijena", str_GridHeader_CIJENA, "N2", 100, HAlign.Center, HAlign.Center, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pns_kolicina", str_GridHeader_KOLICINA, "N2", 90, HAlign.Center, HAlign.Center, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pns_iznos", str_GridHeader_IZNOS, "N2", 100, HAlign.Center, HAlign.Center, 9)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320015" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies a discount percentage to one row by index, always starting from the row's
    ''' undiscounted price, so earlier price edits on that row are overwritten. A null PDV or PNP
    ''' key counts as 0 percent. Example: base 50, discount 10 and quantity 2 give price 45,
    ''' undiscounted amount 100 and amount 90. The single-row F3 path and the whole-ponuda F12 loop
    ''' both use this routine.
    ''' </summary>
    Private Sub UltraGrid_Main_SET_DISCOUNT_TO_ARTICLE(ByVal RowIndex As Integer, ByVal DisPer As Double)

        Try
            ' The null check looks at the foreign-key column, but the rate is read from the joined
            ' gpdv_postotak column, so both must be present in the bound view.
            If UltraGrid_Main.Rows(RowIndex).Cells("pns_gpdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("gpdv_postotak").Value)
            End If
            If UltraGrid_Main.Rows(RowIndex).Cells("pns_gpnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("gpnp_postotak").Value)
            End If
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("pns_cijena_bez_popusta").Value)
            ' Price and both amounts go through mod_PUBLIC_ROUND_DOUBLE with 2 here. The quantity
            ' and price helpers below store their amounts unrounded.
            var_cijena_artikla = mod_PUBLIC_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(RowIndex).Cells("pns_kolicina").Value)
            var_iznos_bez_popusta = mod_PUBLIC_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_PUBLIC_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            ' Each tax share is its rate over 100 plus both rates, which treats the amount as
            ' already including both taxes. With PDV 25 and PNP 3, an amount of 128 splits into 25
            ' PDV and 3 PNP, leaving the 100 that Tot_Osnovica later reproduces. For the amount of
            ' 90 above, the shares are 90*25/128 = 17.578125 and 90*3/128 = 2.109375 before
            ' rounding.
            var_pdv_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            ' The base price is written back unchanged, and pns_popust receives the requested
            ' percentage as given.
            UltraGrid_Main.Rows(RowIndex).Cells("pns_cijena_bez_popusta").Value = var_cijena_artikla_bez_popusta
            UltraGrid_Main.Rows(RowIndex).Cells("pns_cijena").Value = var_cijena_artikla
            UltraGrid_Main.Rows(RowIndex).Cells("pns_popust").Value = DisPer
            UltraGrid_Main.Rows(RowIndex).Cells("pns_iznos_bez_popusta").Value = var_iznos_bez_popusta
            UltraGrid_Main.Rows(RowIndex).Cells("pns_iznos").Value = var_iznos
            UltraGrid_Main.Rows(RowIndex).Cells("pns_pdv").Value = var_pdv_iznos
            UltraGrid_Main.Rows(RowIndex).Cells("pns_pnp").Value = var_pnp_iznos

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320016" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes one row's amounts after pns_kolicina has already been written to it; prices and
    ''' pns_popust stay as they are. Example: price 45, base 50 and quantity 3 give amount 135 and
    ''' undiscounted amount 150. Only the PDV and PNP shares are passed through the rounding
    ''' routine.
    ''' </summary>
    Private Sub UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(ByVal CurrentBillRow As UltraGridRow)

        Try

            var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)
            If CurrentBillRow.Cells("pns_gpdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If
            If CurrentBillRow.Cells("pns_gpnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = CDbl(CurrentBillRow.Cells("pns_cijena_bez_popusta").Value)
            var_cijena_artikla = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("pns_cijena").Value)
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("pns_kolicina").Value)

            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta * var_kolicina
            var_iznos = var_cijena_artikla * var_kolicina
            var_pdv_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            CurrentBillRow.Cells("pns_iznos_bez_popusta").Value = var_iznos_bez_popusta
            CurrentBillRow.Cells("pns_iznos").Value = var_iznos
            CurrentBillRow.Cells("pns_pdv").Value = var_pdv_iznos
            CurrentBillRow.Cells("pns_pnp").Value = var_pnp_iznos

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320017" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a new discounted price and derives the discount from it, instead of taking a
    ''' percentage. Example: base 50 and new price 40 give pns_popust = 100 - 100*40/50 = 20; with
    ''' quantity 2 the amount is 80 and the undiscounted amount 100. A price above the base yields a
    ''' negative discount: 60 over 50 gives -20.
    ''' </summary>
    Private Sub UltraGrid_Main_CHANGE_ARTICLE_CIJENA(ByVal CurrentBillRow As UltraGridRow, ByVal NewPrice As Double)

        Try

            var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)
            If CurrentBillRow.Cells("pns_gpdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If
            If CurrentBillRow.Cells("pns_gpnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = CDbl(CurrentBillRow.Cells("pns_cijena_bez_popusta").Value)
            var_cijena_artikla = NewPrice

            ' A zero base price would divide by zero, so the discount is taken as 0.
            If Not var_cijena_artikla_bez_popusta = 0 Then
                var_popust = 100 - 100 * NewPrice / var_cijena_artikla_bez_popusta
            Else
                var_popust = 0
            End If
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("pns_kolicina").Value)

            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta * var_kolicina
            var_iznos = var_cijena_artikla * var_kolicina
            var_pdv_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            CurrentBillRow.Cells("pns_cijena").Value = NewPrice
            CurrentBillRow.Cells("pns_iznos_bez_popusta").Value = var_iznos_bez_popusta
            CurrentBillRow.Cells("pns_iznos").Value = var_iznos
            CurrentBillRow.Cells("pns_popust").Value = var_popust
            CurrentBillRow.Cells("pns_pdv").Value = var_pdv_iznos
            CurrentBillRow.Cells("pns_pnp").Value = var_pnp_iznos

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320018" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Counterpart of the price change: the base price is replaced while the current discounted
    ''' price stays, so the discount is recomputed. Example: price 45 and new base 60 give
    ''' pns_popust = 100 - 100*45/60 = 25. With quantity 2, the undiscounted amount becomes 120 and
    ''' the amount stays 90. A base below the price gives a negative discount.
    ''' </summary>
    Private Sub UltraGrid_Main_CHANGE_ARTICLE_CIJENA_BEZ_POP(ByVal CurrentBillRow As UltraGridRow, ByVal NewPrice_BezPop As Double)

        Try

            var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrentBillRow.Cells("ar_naziv").Value)
            If CurrentBillRow.Cells("pns_gpdv_id_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpdv_postotak").Value)
            End If
            If CurrentBillRow.Cells("pns_gpnp_id_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("gpnp_postotak").Value)
            End If

            var_cijena_artikla_bez_popusta = NewPrice_BezPop
            var_cijena_artikla = CDbl(CurrentBillRow.Cells("pns_cijena").Value)

            ' Same zero guard as in the price change: with no base price the discount is 0.
            If Not var_cijena_artikla_bez_popusta = 0 Then
                var_popust = 100 - 100 * var_cijena_artikla / var_cijena_artikla_bez_popusta
            Else
                var_popust = 0
            End If
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(CurrentBillRow.Cells("pns_kolicina").Value)

            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta * var_kolicina
            var_iznos = var_cijena_artikla * var_kolicina
            var_pdv_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_PUBLIC_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            CurrentBillRow.Cells("pns_cijena_bez_popusta").Value = NewPrice_BezPop
            CurrentBillRow.Cells("pns_iznos_bez_popusta").Value = var_iznos_bez_popusta
            CurrentBillRow.Cells("pns_iznos").Value = var_iznos
            CurrentBillRow.Cells("pns_popust").Value = var_popust
            CurrentBillRow.Cells("pns_pdv").Value = var_pdv_iznos
            CurrentBillRow.Cells("pns_pnp").Value = var_pnp_iznos

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88324318" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Appends a picked article as a new line with quantity 1 and no discount, so price, base
    ''' price, amount and undiscounted amount all equal ar_cijena. The rates come from the article
    ''' row's ar_pdv_fk, ar_pnp_fk and joined percentage columns, not from pns_ columns. Example:
    ''' ar_cijena 12.80 with PDV 25 and PNP 3 gives PDV 12.8*25/128 = 2.50 and PNP 0.30.
    ''' </summary>
    Private Sub UltraGrid_Main_ADD_ARTIKAL_ULTRAGRIDROW(ByVal article_row As Infragistics.Win.UltraWinGrid.UltraGridRow)

        Try

            var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(article_row.Cells("ar_naziv").Value)
            If article_row.Cells("ar_pdv_fk").Value Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("gpdv_postotak").Value)
            End If
            If article_row.Cells("ar_pnp_fk").Value Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("gpnp_postotak").Value)
            End If
            var_cijena_artikla = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("ar_cijena").Value)
            var_cijena_artikla_bez_popusta = var_cijena_artikla
            var_iznos_bez_popusta = var_cijena_artikla_bez_popusta
            var_iznos = var_cijena_artikla
            var_pdv_iznos = var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pdv_iznos = mod_PUBLIC_ROUND_DOUBLE(var_pdv_iznos, 2)
            var_pnp_iznos = var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pnp_iznos = mod_PUBLIC_ROUND_DOUBLE(var_pnp_iznos, 2)

            Dim item As System.Data.DataRowView
            ' AddNew returns the new row in edit state. EndEdit commits it into the view, which is
            ' what makes it appear in the bound grid.
            item = Current_Obj.Stavke_Ponuda_DView.AddNew

            ' The line gets key -1 and is linked to the current ponuda through Current_Obj.ID.
            item.Item("pns_id_pk") = -1
            item.Item("pns_ponuda_id_fk") = Current_Obj.ID
            item.Item("pns_artikal_id_fk") = article_row.Cells("ar_id_pk").Value
            item.Item("ar_sifra") = article_row.Cells("ar_sifra").Value
            item.Item("ar_kpd_sifra") = article_row.Cells("ar_kpd_sifra").Value
            item.Item("ar_naziv") = article_row.Cells("ar_naziv").Value
            item.Item("ar_jmj") = article_row.Cells("ar_jmj").Value
            ' pns_cijena takes the raw cell value, while pns_cijena_bez_popusta takes the
            ' converted Double; both carry the article price.
            item.Item("pns_cijena") = article_row.Cells("ar_cijena").Value
            ' The rate columns and names are copied from the article, so later row helpers can
            ' read gpdv_postotak and gpnp_postotak from the line itself.
            item.Item("pns_gpdv_id_fk") = article_row.Cells("ar_pdv_fk").Value
            item.Item("pns_gpnp_id_fk") = article_row.Cells("ar_pnp_fk").Value
            item.Item("gpdv_postotak") = article_row.Cells("gpdv_postotak").Value
            item.Item("gpnp_postotak") = article_row.Cells("gpnp_postotak").Value
            item.Item("gpnp_name") = article_row.Cells("gpnp_name").Value
            item.Item("gpdv_name") = article_row.Cells("gpdv_name").Value
            item.Item("pns_cijena_bez_popusta") = var_cijena_artikla_bez_popusta
            item.Item("pns_popust") = 0
            item.Item("pns_iznos_bez_popusta") = var_iznos_bez_popusta
            item.Item("pns_iznos") = var_iznos
            item.Item("pns_pnp") = var_pnp_iznos
            item.Item("pns_pdv") = var_pdv_iznos
            item.Item("pns_kolicina") = 1
            item.EndEdit()

            ' The appended line is taken to be the grid's last row. It is selected and activated
            ' so the next F-key acts on it.
            UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Selected = True
            UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activate()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320019" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click

        Try

            Dim currBtn As Infragistics.Win.Misc.UltraButton
            ' The button's Name is handed to the navigation helper, which receives it to pick the
            ' direction, so renaming these buttons changes what the helper gets.
            currBtn = sender
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, currBtn.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320020" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatch is by the control's Name string with no fallback, so a renamed button silently does
    ''' nothing. Unlike the F-keys, these handlers do not check the mode; they rely on
    ''' SetView_READ_ONLY and SetView_EDIT hiding the buttons that do not apply.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_SaveAndExit.Click, UltraButton_Brisi.Click, UltraButton_Cancel.Click, UltraButton_Zaglavlje.Click, UltraButton_Unos.Click, UltraButton_Kolicina.Click, UltraButton_CijenaBezPop.Click, UltraButton_Cijena.Click, UltraButton_Popust.Click, UltraButton_Popust_Ponude.Click, UltraButton_Tisak.Click

        Try

            Dim currBtn As Infragistics.Win.Misc.UltraButton
            currBtn = sender
            Select Case currBtn.Name
                Case "UltraButton_Unos"
                    StartOption_UNOS()
                Case "UltraButton_Brisi"
                    StartOption_BRISI()
                Case "UltraButton_Kolicina"
                    StartOption_KOLICINA()
                Case "UltraButton_CijenaBezPop"
                    StartOption_CIJENA_BEZ_POP()
                Case "UltraButton_Cijena"
                    StartOption_CIJENA()

                Case "UltraButton_Popust"
                    StartOption_POPUST()
                Case "UltraButton_Popust_Ponude"
                    StartOption_POPUST_PONUDE()

                Case "UltraButton_Zaglavlje"
                    StartOption_DEFINICIJA_ZAGLAVLJA()
                Case "UltraButton_SaveAndExit"
                    StartOption_SAVE_AND_EXIT()
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                Case "UltraButton_Cancel"
                    StartOption_EXIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320021" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region

#Region "Start Options"

    ''' <summary>
    ''' On first use, the article picker is created and skinned, then filled with articles queried
    ''' with Query_IS_ACTIVE = 1; later calls reuse it. The picker is primed with the character "0"
    ''' before every showing. A line is added only when the picker returns OK with a selected row,
    ''' after which the totals are rebuilt and the form is marked dirty.
    ''' </summary>
    Sub StartOption_UNOS()

        Try
            If Frm_Artikli Is Nothing Then

                Frm_Artikli = New frm_Konobar_LISTA_ARTIKLI
                Frm_Artikli.Display_GUI()
                ARTIKLI_List = New cls_osn_ARTIKAL_List
                ARTIKLI_List.Query_IS_ACTIVE = 1
                ARTIKLI_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(ARTIKLI_List)
                Frm_Artikli.SetData(ARTIKLI_List.Lista_DTable)

            End If
            Frm_Artikli.SetPressedChar("0"c)
            Frm_Artikli.ShowDialog()
            If Frm_Artikli.DialogResult = Windows.Forms.DialogResult.OK Then
                If Not Frm_Artikli.sel_row Is Nothing Then

                    'GET ARTIKAL AND ADD TO PONUDU
                    UltraGrid_Main_ADD_ARTIKAL_ULTRAGRIDROW(Frm_Artikli.sel_row)
                    RecalculateAndDisplay_Ponuda_TotalValues()
                    IsFormDirty = True

                End If
            End If
        Catch ex As Exception
            ' Unlike most handlers here, a failure also shows the full exception text to the user
            ' before it is logged.
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320021" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Asks before deleting the active line; declining leaves the grid unchanged. With no active
    ''' row, the routine only shows the timed no-article message.
    ''' </summary>
    Sub StartOption_BRISI()

        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                'AskFOR BRISI
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX(frm_Ponuda_msgBox_DelArtikal_ASK, Enum_MessageBox.MSG_QUESTION)
                Append_MSG_BOX.ShowDialog()
                If Not Append_MSG_BOX.DialogResult = Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
                ' Repaints the form after the question dialog closes, before the delete and
                ' recalculation run.
                Me.Refresh()
                Application.DoEvents()
                Dim row_index As Integer = UltraGrid_Main.ActiveRow.Index
                ' Passing False suppresses the grid's own delete confirmation, since the question
                ' was already asked. The index saved beforehand is then used to reselect a row
                ' near the deleted one, so the next keyboard action still has a target.
                UltraGrid_Main.ActiveRow.Delete(False)
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, row_index)
                'ozn frm_is dirty da ce se pozvat datasave
                IsFormDirty = True
                UltraGrid_Main.Text = frm_Ponuda_Gridcaption_COUNT & " " & UltraGrid_Main.Rows.Count
                RecalculateAndDisplay_Ponuda_TotalValues()
            Else
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_msgBox_NoArtikal, Enum_MessageBox.MSG_ERROR)
                Append_MSG_BOX.ShowDialog()
            End If

        Catch ex As Exception
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320022" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for a new quantity, prefilled with the current one. PC mode uses the desktop number
    ''' dialog and other program types use the shared touch keyboard form. Cancelling either one
    ''' exits without changes. The value is written into pns_kolicina before the row helper runs,
    ''' because that helper reads the quantity back from the row.
    ''' </summary>
    Sub StartOption_KOLICINA()

        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curr_row As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim id_artikal As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pns_artikal_id_fk").Value)
                Dim naziv_artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                Dim Veca_vrijednost As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("pns_kolicina").Value)
                Dim New_broj As Double = -1

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                    Dim Numinput As New frm_Input_NUMBER(frm_Ponuda_Keyboard_KOLICINA, Veca_vrijednost, Enum_InsertNumber.NR_DOUBLE)
                    Numinput.ShowDialog()
                    If Numinput.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = Numinput.newValue
                        ' A negative entry becomes 1 and anything over 100000 becomes 100000. Zero
                        ' passes through and gives the line zero amounts.
                        If New_broj < 0 Then
                            New_broj = 1
                        ElseIf New_broj > 100000 Then
                            New_broj = 100000
                        End If
                    Else
                        Exit Sub
                    End If

                Else
                    ' memFrm_Touch_Keyboard_NUMBER is one shared form instance, so SetData must
                    ' run before every ShowDialog to replace the previous value and caption.
                    memFrm_Touch_Keyboard_NUMBER.SetData(Veca_vrijednost, frm_Ponuda_Keyboard_KOLICINA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If New_broj < 0 Then
                            New_broj = 1
                        ElseIf New_broj > 100000 Then
                            New_broj = 100000
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                Me.Refresh()
                Application.DoEvents()
                UltraGrid_Main.ActiveRow.Cells("pns_kolicina").Value = New_broj
                UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)

                ' UpdateData commits the edited cells to the bound DataView, so the change is
                ' there when the ponuda is saved.
                UltraGrid_Main.UpdateData()
                RecalculateAndDisplay_Ponuda_TotalValues()
                IsFormDirty = True
            Else
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_msgBox_NoArtikal, Enum_MessageBox.MSG_ERROR)
                Append_MSG_BOX.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320023" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Same input flow as the quantity option, prefilled with pns_cijena_bez_popusta and clamped
    ''' the same way (negative to 1, above 100000 to 100000). The row helper keeps the discounted
    ''' price and recomputes the discount, so raising the base price raises the discount.
    ''' </summary>
    Sub StartOption_CIJENA_BEZ_POP()

        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curr_row As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim id_artikal As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pns_artikal_id_fk").Value)
                Dim naziv_artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                Dim Veca_vrijednost As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("pns_cijena_bez_popusta").Value)
                Dim New_broj As Double = -1

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                    Dim Numinput As New frm_Input_NUMBER(frm_Ponuda_Keyboard_CIJENA_BEZ_POP, Veca_vrijednost, Enum_InsertNumber.NR_DOUBLE)
                    Numinput.ShowDialog()
                    If Numinput.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = Numinput.newValue
                        If New_broj < 0 Then
                            New_broj = 1
                        ElseIf New_broj > 100000 Then
                            New_broj = 100000
                        End If
                    Else
                        Exit Sub
                    End If

                Else
                    memFrm_Touch_Keyboard_NUMBER.SetData(Veca_vrijednost, frm_Ponuda_Keyboard_CIJENA_BEZ_POP, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If New_broj < 0 Then
                            New_broj = 1
                        ElseIf New_broj > 100000 Then
                            New_broj = 100000
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                Me.Refresh()
                Application.DoEvents()
                UltraGrid_Main_CHANGE_ARTICLE_CIJENA_BEZ_POP(UltraGrid_Main.ActiveRow, New_broj)
                UltraGrid_Main.UpdateData()
                IsFormDirty = True
                RecalculateAndDisplay_Ponuda_TotalValues()
            Else
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_msgBox_NoArtikal, Enum_MessageBox.MSG_ERROR)
                Append_MSG_BOX.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88329824" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Edits the discounted price pns_cijena with the same dialogs and clamp as the base price. The
    ''' helper derives the new discount percentage from the entered price, while the base price
    ''' stays fixed.
    ''' </summary>
    Sub StartOption_CIJENA()

        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curr_row As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim id_artikal As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pns_artikal_id_fk").Value)
                Dim naziv_artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                Dim Veca_vrijednost As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("pns_cijena").Value)
                Dim New_broj As Double = -1

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                    Dim Numinput As New frm_Input_NUMBER(frm_Ponuda_Keyboard_CIJENA, Veca_vrijednost, Enum_InsertNumber.NR_DOUBLE)
                    Numinput.ShowDialog()
                    If Numinput.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = Numinput.newValue
                        If New_broj < 0 Then
                            New_broj = 1
                        ElseIf New_broj > 100000 Then
                            New_broj = 100000
                        End If
                    Else
                        Exit Sub
                    End If

                Else
                    memFrm_Touch_Keyboard_NUMBER.SetData(Veca_vrijednost, frm_Ponuda_Keyboard_CIJENA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If New_broj < 0 Then
                            New_broj = 1
                        ElseIf New_broj > 100000 Then
                            New_broj = 100000
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                Me.Refresh()
                Application.DoEvents()
                UltraGrid_Main_CHANGE_ARTICLE_CIJENA(UltraGrid_Main.ActiveRow, New_broj)
                UltraGrid_Main.UpdateData()
                IsFormDirty = True
                RecalculateAndDisplay_Ponuda_TotalValues()
            Else
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_msgBox_NoArtikal, Enum_MessageBox.MSG_ERROR)
                Append_MSG_BOX.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320024" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Edits the line discount, prefilled with pns_popust. The row is passed by index because
    ''' SET_DISCOUNT_TO_ARTICLE takes an index, the same path the whole-ponuda discount uses.
    ''' </summary>
    Sub StartOption_POPUST()

        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim curr_row As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim id_artikal As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pns_artikal_id_fk").Value)
                Dim naziv_artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                Dim Veca_vrijednost As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("pns_popust").Value)
                Dim New_broj As Double = -1

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                    Dim Numinput As New frm_Input_NUMBER(frm_Ponuda_Keyboard_POPUST, Veca_vrijednost, Enum_InsertNumber.NR_DOUBLE)
                    Numinput.ShowDialog()
                    If Numinput.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = Numinput.newValue
                        ' The discount is clamped to 0..99, so a negative entry becomes 0 here,
                        ' unlike quantity and price where it becomes 1; a 100 percent discount,
                        ' which would zero the price, cannot be entered.
                        If New_broj < 0 Then
                            New_broj = 0
                        ElseIf New_broj > 99 Then
                            New_broj = 99
                        End If
                    Else
                        Exit Sub
                    End If

                Else

                    memFrm_Touch_Keyboard_NUMBER.SetData(Veca_vrijednost, frm_Ponuda_Keyboard_POPUST, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        New_broj = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If New_broj < 0 Then
                            New_broj = 0
                        ElseIf New_broj > 99 Then
                            New_broj = 99
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                Me.Refresh()
                Application.DoEvents()
                UltraGrid_Main_SET_DISCOUNT_TO_ARTICLE(UltraGrid_Main.ActiveRow.Index, New_broj)
                UltraGrid_Main.UpdateData()
                IsFormDirty = True
                RecalculateAndDisplay_Ponuda_TotalValues()

            Else
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_msgBox_NoArtikal, Enum_MessageBox.MSG_ERROR)
                Append_MSG_BOX.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320025" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies one discount percentage to every line. Each line is recomputed from its base price,
    ''' so any per-line discounts and price edits are replaced. Rows.Count serves as the condition,
    ''' so an empty grid (count 0) only shows the no-article message.
    ''' </summary>
    Sub StartOption_POPUST_PONUDE()

        Try

            If UltraGrid_Main.Rows.Count Then

                'INPUT THE PERCENT INTEGER
                Dim VarBillDiscPer As Double = mod_INPUT.mod_Input_INSERT_INTEGER(-1, frm_Ponuda_Keyboard_POPUST_PONUDA, False)
                ' Cancelling returns var_Enum_KEYBOARD_NR_CANCELED. That value is checked before
                ' clamping, so a cancel is never clamped into a valid percentage.
                If Not VarBillDiscPer = var_Enum_KEYBOARD_NR_CANCELED Then
                    'postotak izmedju 0 i 99
                    If VarBillDiscPer < 0 Then
                        VarBillDiscPer = 0
                    ElseIf VarBillDiscPer > 99 Then
                        VarBillDiscPer = 99
                    End If

                    Dim rigaIndex As Integer
                    ' Rows are recomputed one at a time through the grid, and the single
                    ' UpdateData afterwards commits them all.
                    For rigaIndex = 0 To UltraGrid_Main.Rows.Count - 1
                        UltraGrid_Main_SET_DISCOUNT_TO_ARTICLE(rigaIndex, VarBillDiscPer)
                    Next
                    UltraGrid_Main.UpdateData()
                    IsFormDirty = True
                    RecalculateAndDisplay_Ponuda_TotalValues()

                End If
            Else
                Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_msgBox_NoArtikal, Enum_MessageBox.MSG_ERROR)
                Append_MSG_BOX.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88321226" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the header dialog on the current ponuda. On OK, SetData reloads the whole form from
    ''' the object the dialog returns: it rebinds the grid, shows the stored totals and reapplies
    ''' the view, and the form becomes dirty. Any other result leaves the form as it was.
    ''' </summary>
    Sub StartOption_DEFINICIJA_ZAGLAVLJA()

        Try

            Dim Zaglavlje_frm As New frm_Manag_PONUDA_Zaglavlje
            Zaglavlje_frm.SetData(Me.Current_Obj)
            Zaglavlje_frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            If Zaglavlje_frm.DialogResult = Windows.Forms.DialogResult.OK Then
                'update display with latest data
                SetData(Zaglavlje_frm.CurPonudaObj)
                IsFormDirty = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320026" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' In VIEW_NEW mode the ponuda is inserted, and in VIEW_EDIT mode it is updated; the object the
    ''' database call returns becomes Current_Obj. Other modes skip the database but still close
    ''' with OK. The dirty flag is cleared before DialogResult is set, because setting DialogResult
    ''' closes the modal form and FormClosing would otherwise ask about unsaved changes.
    ''' </summary>
    Sub StartOption_SAVE_AND_EXIT()

        Try

            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                Current_Obj = var_DatabaseObject.DBase_Management_Insert_PONUDA(Me.Current_Obj)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                Current_Obj = var_DatabaseObject.DBase_Management_Update_PONUDA(Me.Current_Obj)
            End If
            IsFormDirty = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' If the database call throws, the flag and DialogResult are never reached, so the
            ' form stays open and dirty after the error is shown.
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320027" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal form, but FormClosing can still keep it open if there
    ''' are unsaved edits and the user declines.
    ''' </summary>
    Sub StartOption_EXIT()

        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320028" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The selection form's v_Selected_Index picks the output: 1 to 5 go to the POS, A4, PDF,
    ''' StartOption_CREATE_EXCEL and e-mail routines in that order. Any other value does nothing.
    ''' </summary>
    Sub StartOption_PRINT()

        Try

            Dim Print_select_frm As New frm_Pub_PRINT_SELECT
            Print_select_frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            Select Case Print_select_frm.v_Selected_Index
                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 4
                    StartOption_CREATE_EXCEL()
                Case 5
                    StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320029" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This option only shows the timed option-not-accessible message.
    ''' </summary>
    Sub StartOption_PRINT_POS()

        Try

            Dim Append_MSG_BOX As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE, Enum_MessageBox.MSG_ERROR)
            Append_MSG_BOX.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320030" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The A4 print form receives the ponuda with the PRINT_MANAG_PONUDA layout index and is shown
    ''' modally.
    ''' </summary>
    Sub StartOption_PRINT_A4()

        Try
            Dim tmp_Frm As New frm_Pub_PRINT_A4
            tmp_Frm.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_MANAG_PONUDA)
            tmp_Frm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320031" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The file name is v_PoslProstor and v_NapUredaj, trimmed and joined by an underscore,
    ''' followed by the report title and the ponuda number, separated by spaces. The spreadsheet and
    ''' e-mail routines build the same name the same way, so a change here must be repeated there.
    ''' </summary>
    Sub StartOption_CREATE_PDF()

        Try

            'KREIRAJ PDF FILE,GET FILENAME
            Dim file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PONUDA & " " & Me.Current_Obj.Broj
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_PONUDA, file_name, Current_Obj)
        Catch ex As Exception
            ' The user sees only ex.Message, while the log receives the full exception text.
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320032" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Sub StartOption_CREATE_EXCEL()

        Try

            'KREIRAJ EXCEL FILE,GET FILENAME
            Dim file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PONUDA & " " & Me.Current_Obj.Broj
            ' Unlike PDF and e-mail, the spreadsheet export is also given the grid itself, besides
            ' the ponuda and the file name.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_PONUDA, file_name, Current_Obj, UltraGrid_Main)
        Catch ex As Exception
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320033" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Sub StartOption_EMAIL_SEND()

        Try

            'GET FILENAME AND SEND E-MAIL
            Dim file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PONUDA & " " & Me.Current_Obj.Broj
            ' The e-mail routine gets the same report index, file name and ponuda as the PDF
            ' export.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_PONUDA, file_name, Current_Obj)

        Catch ex As Exception
            Dim msg_box As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg_box.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("88320034" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Private variables"

    ''' <summary>
    ''' Scratch values shared by the row helpers. Each helper assigns every value it uses before
    ''' reading it, so nothing carries over from one call or row to the next.
    ''' </summary>
    Dim var_pdv_postotak As Double
    Dim var_pnp_postotak As Double
    Dim var_artikal_naziv As String
    Dim var_cijena_artikla_bez_popusta As Double
    Dim var_cijena_artikla_sa_popustom As Double
    Dim var_cijena_artikla As Double
    Dim var_popust As Double
    Dim var_kolicina As Double
    Dim var_iznos_bez_popusta As Double
    Dim var_iznos As Double
    Dim var_pdv_iznos As Double
    Dim var_pnp_iznos As Double

#End Region

End Class
