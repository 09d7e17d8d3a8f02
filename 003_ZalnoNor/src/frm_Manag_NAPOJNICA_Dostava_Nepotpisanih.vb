''' <summary>
''' Shows the invoices whose tips still await fiscal signing, and lets the user reorder and restyle
''' the grid, open one invoice's details and start batch signing. SetData binds the grid to the
''' DataView held by the list object, so the Sort string that Apply_SortByCurrentIndex writes to
''' that view directly reorders the grid. Keys and buttons both route to the same StartOption_
''' methods. The signing run passes a snapshot of the view to a wait form, patches matching grid
''' rows from its progress events, then reloads the list from the database and reports the counts.
''' SetData must run before any sort or signing call, because those read VarCurObj without a Nothing
''' check.
''' </summary>
Public Class frm_Manag_NAPOJNICA_Dostava_Nepotpisanih

#Region "DEFINIRANJE VARIJABLI KLASE RAČUNA / RAČUNI"
    ''' <summary>
    ''' Set by SetData and replaced after a signing run. Its DataView is the grid's data source, and
    ''' its SortBy_Index and SortBy_Description hold the current sort state.
    ''' </summary>
    Private VarCurObj As cls_preg_Napojnice_FISK_NEPOTPISANI_List
    ''' <summary>
    ''' Holds the view to apply on the next StartOption_PRIKAZ call, not the view now shown.
    ''' InitializeLayout sets it to VIEW_6, and applying that layout advances the value to VIEW_0.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index
#End Region

#Region "INITIALIZACIJA FORME I OSNOVNIH PARAMETARA PRI UČITAVANJU FORME"

    ''' <summary>
    ''' Display_GUI needs the designer-created controls, so it must follow InitializeComponent. Any
    ''' exception is logged and swallowed, so the form is still built, possibly only partly styled.
    ''' </summary>
    Public Sub New()
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            Display_GUI()

            '29_*_2014
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                ' With the toolbar option on, the form keeps a fixed single border; otherwise it
                ' is borderless and has no caption bar to close it.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Manag_NAPOJNICA_Dostava_Nepotpisanih_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'inicijalizacija labela na osnovu staticnih stringova
            SetAllStaticStrings()
            ' Grid painting is suspended while queued window messages are processed and any open
            ' cell editor is closed, then the grid redraws once. The same sequence repeats after a
            ' signing run reloads the data.
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Manag_NAPOJNICA_Dostava_Nepotpisanih_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Each shortcut mirrors a button: F2 opens the sort picker, F4 starts signing, F9
            ' cycles the grid layout and Enter opens the active invoice. F10 and F11 open the
            ' shared calculator and calendar dialogs.
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_REDOSLIJED()
                Case Keys.F4
                    StartOption_POKRETANJE_POTPISIVANJA()
                Case Keys.F9
                    StartOption_PRIKAZ()
                Case Keys.Enter
                    StartOption_DETALJI_RACUNA()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and hands
                    ' Cancel back to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            'staticni stringovi---------------------------------------------------------------------------------------
            Me.Text = frmManag_Napojnice_FiskNepotp_Headline
            lbl_main_description.Text = frmManag_Napojnice_FiskNepotp_Headline

            ' These captions label the two totals that SetData formats into lbl_TOTAL_RACUNI and
            ' lbl_TOTAL_NAPOJNICE.
            lbl_Stat1.Text = str_PT_UKUPNO_RACUNI
            lbl_Stat2.Text = str_PT_UKUPNO_NAPOJNICE

            lab_F_options_1.Text = frmManag_Napojnice_FiskNepotp_Fopt_1
            lab_F_options_2.Text = frmManag_Napojnice_FiskNepotp_Fopt_2

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_StartPotpisivanje.Text = str_Btn_POKRETANJE_POTPISIVANJA_NAPOJNICA
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal InObj As cls_preg_Napojnice_FISK_NEPOTPISANI_List)
        Try
            VarCurObj = InObj

            ' The grid is bound to the view itself, not to a copy, so later Sort changes on this
            ' view reorder the rows on screen. Row edits made by the progress handler also go into
            ' this view.
            UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView_LAST_2_DANA

            ' The format gives at least one integer digit, group separators and two decimals:
            ' 1234.5 shows as 1,234.50 and 0 shows as 0.00. The separator characters follow the
            ' current culture.
            lbl_TOTAL_RACUNI.Text = VarCurObj.TOT_Total_RACUNI.ToString("####,##0.00")
            lbl_TOTAL_NAPOJNICE.Text = VarCurObj.TOT_Total_NAPOJNICE.ToString("####,##0.00")

            ' The sort is reset on every call, including the reload after signing, so any sort the
            ' user chose before signing returns to invoice-number order.
            VarCurObj.SortBy_Index = 1 '1=> BROJEVI RACUNA
            Apply_SortByCurrentIndex()

            ' The caption appends the number of grid rows, read after the sort is applied.
            Me.UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & CType(UltraGrid_Main.Rows.Count, String)

            ' On an empty list no row is activated, so ActiveRow can stay Nothing. Otherwise the
            ' last row is activated (index 4 for 5 rows), which fires AfterRowActivate and selects
            ' it.
            If UltraGrid_Main.Rows.Count <> 0 Then
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each SortIndex value from 1 to 7 must match a Case in Apply_SortByCurrentIndex, because the
    ''' row the user picks has its SortIndex stored directly as SortBy_Index.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim TmpDataTable As New DataTable

        TmpDataTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        TmpDataTable.Columns.Add("SortByName", Type.GetType("System.String"))

        TmpDataTable.Rows.Add(New Object() {1, str_SortBy_BROJEVI_RACUNA})
        TmpDataTable.Rows.Add(New Object() {2, str_SortBy_VRSTE_PLACANJA})
        TmpDataTable.Rows.Add(New Object() {3, str_SortBy_IZNOS})
        TmpDataTable.Rows.Add(New Object() {4, str_SortBy_PNP})
        TmpDataTable.Rows.Add(New Object() {5, str_SortBy_POPUST})
        TmpDataTable.Rows.Add(New Object() {6, str_SortBy_TVRTKA})
        TmpDataTable.Rows.Add(New Object() {7, str_SortBy_OSOBA})

        Return TmpDataTable
    End Function

    Public Sub Apply_SortByCurrentIndex()
        Try
            ' An index outside 1 to 7 matches no Case, so the previous sort, description and label
            ' stay as they were. With no ASC or DESC suffix, DataView sorts each column in
            ' ascending order. A column name missing from the view's table makes the assignment
            ' throw, and the error is only logged.
            Select Case VarCurObj.SortBy_Index
                Case 1 '1=> BROJEVI RACUNA 
                    ' For example, index 1 sets Sort to rz_broj, and the label reads the sort
                    ' prefix followed by the invoice-number caption.
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "rz_broj"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA

                Case 2 '2=> vrsta placanje 
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "np_name"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA

                Case 3 '3=> iznos 
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "rz_iznos"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS

                Case 4 '4=> pnp 
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "rz_pnp"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP

                Case 5 '5=> popust 
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "rz_popust"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST

                Case 6 '6=> TVRTKA 
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "tv_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA

                Case 7 '7=> OSOBA 
                    VarCurObj.ListaRacuna_DView_LAST_2_DANA.Sort = "na_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles progress events from the signing wait form. An empty ErrorText means the invoice in
    ''' ObjSend was processed. The grid rows are scanned in order for the one whose rz_id_pk equals
    ''' Racun_ID, its fiscal tip columns are overwritten, and the row is selected and scrolled into
    ''' view. If no row matches, the grid is left unchanged.
    ''' </summary>
    Public Sub ReceiveProgressNaknadnoNapojniceiInfo_EVENTHANDLER(ByVal inObj As cls_fis_PROGRESS)
        Try
            If inObj.ErrorText = "" Then
                Dim i As Integer
                Dim rowcount As Integer
                rowcount = UltraGrid_Main.Rows.Count
                ' A success event without an invoice object leaves the grid untouched.
                If (inObj.ObjSend Is Nothing) = True Then
                    Exit Sub
                End If
                ' If ObjSend is not a cls_main_RACUN, this cast throws, and the exception is
                ' caught and logged below.
                Dim VarCurObjSend As cls_main_RACUN = CType(inObj.ObjSend, cls_main_RACUN)

                For i = 0 To ((rowcount) - 1)
                    ' The cell value passes through the DB-to-app integer conversion before it is
                    ' compared with the invoice key.
                    If VarCurObjSend.Racun_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("rz_id_pk").Value) Then

                        ' App values go through the APP_To_DB helpers so the cells get values in
                        ' database form, the same form the view was loaded with.
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_uuid").Value = mod_convert_data_APP_To_DB_Get_TEXT(VarCurObjSend.Fisk_Nap_uuid)
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_vrijeme_slanja").Value = mod_convert_data_APP_To_DB_Get_DATE(VarCurObjSend.Fisk_Nap_vrijeme_slanja)
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_vrijeme_obrade").Value = mod_convert_data_APP_To_DB_Get_DATE(VarCurObjSend.Fisk_Nap_vrijeme_obrade)
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_iznos").Value = VarCurObjSend.Fisk_Nap_Iznos
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_pl_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(VarCurObjSend.Fisk_Nap_Placanje_ID)
                        UltraGrid_Main.Rows(i).Cells("NP_NAZIV_NAPOJNICA").Value = mod_convert_data_APP_To_DB_Get_TEXT(VarCurObjSend.Fisk_Nap_Placanje_Name)
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_np").Value = mod_convert_data_APP_To_DB_Get_TEXT(VarCurObjSend.Fisk_Nap_np)
                        ' Each flag and its DA/NE display column are written together so the two
                        ' never disagree on screen.
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_fiskalizirano").Value = VarCurObjSend.Fisk_Nap_Fiskalizirano
                        If VarCurObjSend.Fisk_Nap_Fiskalizirano = True Then
                            UltraGrid_Main.Rows(i).Cells("rz_fis_nap_fiskalizirano_str").Value = str_DA
                        Else
                            UltraGrid_Main.Rows(i).Cells("rz_fis_nap_fiskalizirano_str").Value = str_NE
                        End If
                        UltraGrid_Main.Rows(i).Cells("rz_fis_nap_naknadna_dostava").Value = VarCurObjSend.Fisk_Nap_NaknadnaDostava
                        If VarCurObjSend.Fisk_Nap_NaknadnaDostava = True Then
                            UltraGrid_Main.Rows(i).Cells("rz_fis_nap_naknadna_dostava_str").Value = str_DA
                        Else
                            UltraGrid_Main.Rows(i).Cells("rz_fis_nap_naknadna_dostava_str").Value = str_NE
                        End If


                        ' UpdateData commits the cell changes to the bound view before the row is
                        ' selected and scrolled into the first scroll region.
                        UltraGrid_Main.UpdateData()
                        mod_ultra_grid_SelectRow(UltraGrid_Main, "rz_id_pk", CStr(VarCurObjSend.Racun_ID))
                        UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.Rows(i))
                        ' Only the first row with a matching key is updated.
                        Exit For
                    End If
                Next
            Else 'ima gresaka
                If (inObj.ObjSend Is Nothing) = False Then
                    Dim str_XXXX As String = CType(inObj.ObjSend.v_BrRac_BrOznRac & "-" & inObj.ObjSend.v_BrRac_OznPosPr & "-" & inObj.ObjSend.v_BrRac_OznNapUr, String)
                    Dim str_YYYY As String = inObj.ErrorText
                Else

                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "FORMS SET BluePOS LOOK AND FUNCTIONALITY"
    'postavlja sve elemente forme
    Private Sub Display_GUI()
        Try
            ' Applies the skin colours and label, grid and button styles, then picks the layout by
            ' program type. The PC type hides the touch panels and buttons and shows the F-key
            ' hint labels. Any other type shows the buttons and hides the hints.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_RACUNI)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_NAPOJNICE)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_StartPotpisivanje)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            '29_*_2014
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On the PC type the two button panels are hidden and the grid fills the form, so
                ' the keyboard handler is the only way to drive it. The two F-key labels tell the
                ' user which keys to press.
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                Me.PanelMain2.Dock = System.Windows.Forms.DockStyle.Fill
                Me.UltraGrid_Main.Dock = System.Windows.Forms.DockStyle.Fill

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

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                ' Touch layouts show every on-screen button, so the F-key hint labels are hidden.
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

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' The panel height is split among four stacked buttons with var_RazmakIzmedjuBotuna
            ' between them. For example, height 402 with a gap of 4 gives CInt(390 / 4) =
            ' CInt(97.5) = 98, since CInt rounds halves to even. The tops are then 0, 102, 204 and
            ' 306.
            Dim NumberOfButtons As Integer = 4
            Dim PanelHeight As Integer
            PanelHeight = Panel_Buttons_UpDown.Height

            Dim ButtonNewHeight As Integer
            ButtonNewHeight = CInt((PanelHeight - (NumberOfButtons - 1) * var_RazmakIzmedjuBotuna) / NumberOfButtons)

            Me.UltraButton_page_up.Height = ButtonNewHeight
            UltraButton_up.Height = ButtonNewHeight
            UltraButton_down.Height = ButtonNewHeight
            UltraButton_page_down.Height = ButtonNewHeight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, (ButtonNewHeight + var_RazmakIzmedjuBotuna))
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * ButtonNewHeight + 2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * ButtonNewHeight + 3 * var_RazmakIzmedjuBotuna))

            ' The bottom button is stretched or shrunk to absorb the rounding. In the example
            ' above it gets 402 - 306 = 96, so its bottom edge meets the panel edge exactly.
            UltraButton_page_down.Height = PanelHeight - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' The same split runs across the width. Left to right, the order is sort, view,
            ' details, signing and cancel, which differs from the handler's order. For example,
            ' width 1000 with a gap of 5 gives (1000 - 20) / 5 = 196, and the left edges are 0,
            ' 201, 402, 603 and 804.
            Dim NumberOfButtons As Integer = 5
            Dim PanelWidth As Integer
            PanelWidth = Panel_Bottom_Buttons.Width

            Dim ButtonNewWidth As Integer
            ButtonNewWidth = CInt((PanelWidth - (NumberOfButtons - 1) * var_RazmakIzmedjuBotuna) / NumberOfButtons)

            Me.UltraButton_Redoslijed.Width = ButtonNewWidth
            Me.UltraButton_Prikaz.Width = ButtonNewWidth
            Me.UltraButton_PregledSadrzaja.Width = ButtonNewWidth
            Me.UltraButton_StartPotpisivanje.Width = ButtonNewWidth
            Me.UltraButton_Cancel.Width = ButtonNewWidth

            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Prikaz.Location = New Point((ButtonNewWidth + var_RazmakIzmedjuBotuna), Me.UltraButton_Prikaz.Location.Y)
            Me.UltraButton_PregledSadrzaja.Location = New Point((2 * ButtonNewWidth + 2 * var_RazmakIzmedjuBotuna), Me.UltraButton_PregledSadrzaja.Location.Y)
            Me.UltraButton_StartPotpisivanje.Location = New Point((3 * ButtonNewWidth + 3 * var_RazmakIzmedjuBotuna), Me.UltraButton_StartPotpisivanje.Location.Y)
            Me.UltraButton_Cancel.Location = New Point((4 * ButtonNewWidth + 4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            ' The last button takes whatever width remains (1000 - 804 = 196 in the example), so
            ' rounding never leaves a gap at the right edge.
            Me.UltraButton_Cancel.Width = PanelWidth - Me.UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            'setovanje selektovanog reda na true ... 
            'ovo je potrebno zbog stikliranje checkBoxa prilikom startovanja forme i load-a podataka
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only. The font size and the full
            ' bill-list appearance then decide which columns appear.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE

            'setovanje appereance billList_view na full view
            mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)

            ' The stored view is set to VIEW_6 just before StartOption_PRIKAZ, so the grid starts
            ' with layout 6, and the next F9 press moves on to layout 0.
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
            StartOption_PRIKAZ()
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589011" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BUTTON ONCLICK EVENTI - NAVIGACIONI BUTTONI"

    'events for up/down -page_up/page_down buttons
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim InButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Only the button's Name reaches the helper, so renaming these buttons changes what
            ' the helper receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, InButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "BUTTON ONCLICK EVENTI - OSTALI BUTTONI"

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Prikaz.Click, UltraButton_Redoslijed.Click, UltraButton_PregledSadrzaja.Click, UltraButton_Cancel.Click, UltraButton_StartPotpisivanje.Click
        Try
            Dim InButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by Name string, so a button renamed in the designer falls through every
            ' Case and its click does nothing.
            Select Case InButton.Name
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
            mod_log_ErrorFileWrite("8366589013" & vbNewLine & ex.ToString)
        End Try
    End Sub



    Public Sub StartOption_REDOSLIJED()
        Try
            ' The picker gets the seven-option table. Only an OK result changes the sort; any
            ' other result keeps the current one.
            Dim TmpFrm As New frm_Pub_LIST_SELECT_SORTBY
            TmpFrm.SetData(GetDatatable_REDOSLIJED)
            TmpFrm.ShowDialog()

            If TmpFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The selected row's SortIndex becomes the new index, and the sort is applied to
                ' the bound view at once.
                VarCurObj.SortBy_Index = CInt(TmpFrm.sel_SortByRow.Cells("SortIndex").Value)
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DETALJI_RACUNA()
        Try
            ' Nothing happens when no row is active, for example on an empty list, or when the
            ' database lookup by rz_id_pk returns Nothing.
            If (Me.UltraGrid_Main.ActiveRow Is Nothing) = False Then
                Dim rz_id_pk As Integer = CType(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value), Integer)
                Dim varCurRacun_ID As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(rz_id_pk)
                If varCurRacun_ID Is Nothing = False Then
                    Dim MyChild As New frm_Pregledi_RACUN_Item
                    MyChild.SetData(varCurRacun_ID)
                    ' The detail form is modal and is disposed as soon as it closes.
                    MyChild.ShowDialog()
                    MyChild.Dispose()
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRIKAZ()
        Try
            ' Applies the layout matching the stored value, then stores the next one, wrapping
            ' VIEW_6 to VIEW_0. After start-up (layout 6 shown, VIEW_0 stored), the first F9 press
            ' applies layout 0 and stores VIEW_1.
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_0
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1
                Case Enum_Racuni_View_Index.VIEW_1
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2
                Case Enum_Racuni_View_Index.VIEW_2
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                Case Enum_Racuni_View_Index.VIEW_3
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                Case Enum_Racuni_View_Index.VIEW_4
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5
                Case Enum_Racuni_View_Index.VIEW_5
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
                Case Enum_Racuni_View_Index.VIEW_6
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_6(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_POKRETANJE_POTPISIVANJA()
        Try
            Dim VarL As DataTable
            ' ToTable copies the view's rows in the view's current sort order, so the signing run
            ' works on a snapshot and not on the grid's live view.
            VarL = VarCurObj.ListaRacuna_DView_LAST_2_DANA.ToTable

            If VarL.Rows.Count = 0 Then
                ' An empty list shows an error message and stops before any confirmation or
                ' signing.
                Dim TmpFrmx As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskNepotp_Msgbox_POTPISIVANJE_ERROR_EMPTY_LIST, Enum_MessageBox.MSG_ERROR)
                TmpFrmx.ShowDialog()
                Exit Sub
            End If

            Dim tmpFrm As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskNepotp_Msgbox_POTPISIVANJE_ASK, Enum_MessageBox.MSG_QUESTION)
            tmpFrm.ShowDialog()

            ' Any answer other than OK cancels the run before the wait form is created.
            If tmpFrm.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If


            Dim TmpVie As DataView
            TmpVie = VarL.DefaultView

            ' The wait form receives the fiscal host name, the certificate, the tip-list service
            ' kind, the snapshot view, the demo flag and the database object.
            Dim MyChild As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName _
                                                                                          , pubCertifikat _
                                                                                          , Enum_WebService_Info.NAPOJNICA_LISTA _
                                                                                          , TmpVie _
                                                                                          , varConfig_LICENCE_WORK.var_ADD_DEMO _
                                                                                          , var_DatabaseObject)
            ' While the wait dialog is open, its progress events update grid rows through the
            ' handler. The handler is removed afterwards, so the wait form no longer refers to
            ' this form.
            AddHandler MyChild.ProgressChangeEvent, AddressOf ReceiveProgressNaknadnoNapojniceiInfo_EVENTHANDLER
            MyChild.ShowDialog()
            RemoveHandler MyChild.ProgressChangeEvent, AddressOf ReceiveProgressNaknadnoNapojniceiInfo_EVENTHANDLER

            ' The list is reloaded over a fixed wide date range and replaces VarCurObj. SetData
            ' then rebinds the grid, recomputes the totals and resets the sort to invoice numbers.
            VarCurObj = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI_NAPOJNICE(New Date(2000, 1, 1), New Date(2100, 1, 1))
            SetData(VarCurObj)
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            UltraGrid_Main.EndUpdate()

            'popup sa info o zavrsetku akcije


            Dim count_TOTAL As Integer = MyChild.count_TOTAL
            ' The counts are read before Dispose below, while the wait form is still intact.
            Dim count_OK As Integer = MyChild.count_OK
            Dim count_ERRORS As Integer = MyChild.count_ERRORS
            MyChild.Dispose()

            Dim str_RESULT As String
            ' The summary joins the finished text with the signed and error counts. For example, 8
            ' signed and 2 errors give the finished text, then the signed caption with 8, then the
            ' error caption with 2.
            str_RESULT = frmManag_Napojnice_FiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA & " " & _
                         frmManag_Napojnice_FiskNepotp_Msgbox_BROJ_POTPISANIH_NAPOJNICA & " " & CType(count_OK, String) & ". " & _
                         frmManag_Napojnice_FiskNepotp_Msgbox_BROJ_GRESAKA & " " & CType(count_ERRORS, String) & "."

            ' The variable that held the confirmation dialog is reused for the final information
            ' message.
            TmpFrm = New frm_Pub_MESSAGEBOX(str_RESULT, Enum_MessageBox.MSG_INFO)
            TmpFrm.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8366589017" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
