''' <summary>
''' Displays one chosen bill list in an Infragistics grid, where the mode passed to SetData decides
''' which of seven list objects feeds the grid and which labels, buttons, sort options and output
''' routines apply. SetData must run before the form loads, because Load, SetAllStaticStrings and
''' the bottom button layout all read that mode and dereference the matching list object. Function
''' keys and on-screen buttons lead to the same StartOption methods for search, sort order, view
''' cycling, bill details, refresh and output. Output goes through PrintOption_MAIN, which picks a
''' routine by both the chosen format and the mode.
''' </summary>
Public Class frm_Pregledi_RACUN_List_Main
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' DECLARATION - PRIVATE PROTECTED
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private enum_RacuniListView As mod_CONSTANTS.Enum_Racuni_View_Index
    ''' <summary>
    ''' The list mode stored by SetData. Every mode-dependent branch in the form reads it: which
    ''' list field is live, the headline and F-key texts, how many buttons share the bottom panel,
    ''' whether print and refresh do anything, and which sort codes the picker offers. Nothing else
    ''' in the form assigns it, so one form instance stays in one mode after SetData.
    ''' </summary>
    Private enum_RacuniMainListData As mod_CONSTANTS.Enum_Racuni_MailList_Data

    ''' <summary>
    ''' Only the field that matches enum_RacuniMainListData is assigned, by SetData and, for the
    ''' DNEVNO list, also by StartOption_REFRESH; the other six stay Nothing. Each method here that
    ''' reads one of these fields first branches on the mode, so only the live field is
    ''' dereferenced.
    ''' </summary>
    Private VarCurObj_ListaRacuna As cls_preg_Racuni_MAIN
    Private VarCurObj_ListaRacuna_Tvrtke As cls_preg_Racuni_TVRTKE_List
    Private VarCurObj_ListaRacuna_KreditneKartice As cls_preg_Racuni_KARTICE_List
    Private VarCurObj_ListaRacuna_NacinPlacanja As cls_preg_Racuni_VRSTA_PLACANJA_List
    Private VarCurObj_ListaRacuna_Tvrtke_Pojedinacne As cls_preg_Racuni_TVRTKA_List
    Private VarCurObj_ListaRacuna_Storno As cls_preg_Racuni_STORNO_List
    ''' <summary>
    ''' The DNEVNO list object is the only one that gets replaced after SetData: StartOption_REFRESH
    ''' swaps in a newly loaded object for the same Selected_Day, and the print and export routines
    ''' then work on that replacement.
    ''' </summary>
    Private VarCurObj_ListaRacuna_Dnevna As cls_preg_Racuni_DNEVNA_List

    ''' <summary>
    ''' InitializeComponent has to come first so that Display_GUI and the border style change act on
    ''' designer-created controls. The constructor runs before SetData, so nothing here may depend
    ''' on the list mode. Any exception is written to the error log and swallowed, so construction
    ''' still returns a form even if styling stops part way.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            '--------------------------------------------------------------------------------------------------------------------------------------------
            Display_GUI()

            ' With the toolbar option on, the form gets a fixed single border that cannot be
            ' resized by dragging; with it off, the form has no border and no title bar at all.
            If (mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True) Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' Every handler in this form logs the same way: a numeric prefix distinct to that
            ' handler, a line break, then the full exception text from ToString, which includes
            ' the stack trace. The exception is not rethrown, so callers never see the failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810000" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' MAIN APPLICATION PART
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub frm_adminPreg_MainList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs when the form is first shown, after the caller has used SetData, so the mode is
        ' already known here. Buttons that have no use in the current mode are hidden before the
        ' bottom panel is laid out, and the layout routine then spaces only the buttons meant for
        ' that mode.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            If (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI) Then
                ' SVI offers no output at all, in line with StartOption_PRINT and the F7 branch,
                ' which both skip printing in this mode.
                Me.UltraButton_Tisak.Visible = False
            End If

            ' Refresh is shown only for the DNEVNO list, the one mode StartOption_REFRESH acts on;
            ' the empty Then branch leaves it as Display_GUI set it, and every other mode hides
            ' it.
            If (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO) Then
            Else
                Me.UltraButton_Refresh.Visible = False
            End If

            '-----------------------------------------------------------------------------
            Panel_Bottom_Buttons_Resize(Nothing, Nothing)

            '--------------------------------------------------------------------------------------------------------------------------------------------
            SetAllStaticStrings()

            ' BeginUpdate suspends grid painting while the active row moves to the last row, so
            ' the grid does not redraw for the intermediate positions; EndUpdate resumes painting
            ' and shows the final state in one pass.
            Me.UltraGrid_Main.BeginUpdate()
            ' DoEvents lets pending window messages, such as the form's first paint, be processed
            ' before the jump to the last row.
            Application.DoEvents()
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.UltraGrid_Main.EndUpdate()
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810001" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Maps keys to the same actions as the on-screen buttons, which matters for the PC program
    ''' type, where Display_GUI hides every button and shows lab_F_options with the key list
    ''' instead. F3, F4, F5 and F8 have empty cases and do nothing; keys not listed are ignored.
    ''' </summary>
    Private Sub frm_adminPreg_MainList_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case e.KeyCode
                Case Keys.F1
                    StartOption_PRETRAGA()
                Case Keys.F2
                    StartOption_REDOSLIJED()
                Case Keys.F3
                Case Keys.F4
                Case Keys.F5
                Case Keys.F6
                    ' F6 always calls StartOption_REFRESH, but that method does nothing unless the
                    ' form is in DNEVNO mode.
                    StartOption_REFRESH()
                Case Keys.F7
                    ' F7 is ignored in SVI mode; in every other mode it asks for output, which
                    ' StartOption_PRINT still refuses when no grid row is active.
                    If (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI) Then
                    Else
                        StartOption_PRINT()
                    End If
                Case Keys.F8
                Case Keys.F9
                    StartOption_PRIKAZ()
                Case Keys.Enter
                    ' Enter opens the active row's bill; with no active row
                    ' StartOption_DETALJI_RACUNA returns without showing anything.
                    StartOption_DETALJI_RACUNA()
                Case Keys.F10
                    ' Calculator and calendar are shared form instances kept in mod_STARTUP and
                    ' shown modally above this form; control returns here once they close.
                    mod_STARTUP.memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    mod_STARTUP.memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and hands
                    ' Cancel back to the caller, the same result the Cancel button produces.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810003" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' GUI DISPLAY STATIC CHANGE LANGUAGE
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()
        ' Fills every caption from mod_LANGUAGE and builds the two headline labels from the live
        ' list object, so it must run after SetData has stored both the mode and that object. If
        ' the object is still Nothing the first dereference throws, the rest of the captions stay
        ' unset, and the failure is only logged.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.Text = mod_LANGUAGE.frmPreg_Caption
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.lbl_Stat3.Text = mod_LANGUAGE.str_PT_UKUPNO
            ' The F-key hint label gets its own text for SVI and for DNEVNO, whose key sets differ
            ' from the others (no F7 output in SVI, a working F6 refresh in DNEVNO); all other
            ' modes share the generic text.
            If (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI) Then
                Me.lab_F_options.Text = mod_LANGUAGE.frmPreg_Fopt_SviRacuni
            ElseIf (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO) Then
                Me.lab_F_options.Text = mod_LANGUAGE.frmPreg_Fopt_Dnevni
            Else
                Me.lab_F_options.Text = mod_LANGUAGE.frmPreg_Fopt
            End If

            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case (enum_RacuniMainListData)
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA
                    ' SVI has no date range or filter to describe, so the main headline is
                    ' enlarged to Tahoma 36 bold and the secondary line is emptied and hidden. In
                    ' every other mode both labels keep the styling applied by Display_GUI.
                    lbl_main_description.Font = New Font("Tahoma", 36, FontStyle.Bold)
                    Me.lbl_rest_description.Text = ""
                    Me.lbl_rest_description.Visible = False
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_RACUNA_ZA_TVRTKE
                    ' Range modes show the range as "( start - end )", each date as two-digit day,
                    ' two-digit month and four-digit year separated by dots, with spaces inside
                    ' the brackets and around the hyphen.
                    Me.lbl_rest_description.Text = "( " & VarCurObj_ListaRacuna_Tvrtke.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_Tvrtke.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_RACUNI_KRED_KARTICE
                    Me.lbl_rest_description.Text = "( " & VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_NACINI_PLACANJA
                    ' NACIN_PLACANJA puts the localized label and NacinPlacanja_Name from the list
                    ' object in front of the range, with one space after the label and two spaces
                    ' before the opening bracket.
                    Me.lbl_rest_description.Text = mod_LANGUAGE.str_PT_VRSTA_PLACANJA & " " & VarCurObj_ListaRacuna_NacinPlacanja.NacinPlacanja_Name & "  ( " & VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_POJED_TVRTKE
                    ' POJEDINE_TVRTKE shows Naziv from the list object's Tvrtka_Obj ahead of the
                    ' range; Tvrtka_Obj has to be set, because a Nothing there throws and leaves
                    ' the headline unfinished.
                    Me.lbl_rest_description.Text = mod_LANGUAGE.str_PT_TVRTKA & " " & VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Tvrtka_Obj.Naziv & "  ( " & VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_STORNIRANI_RACUNI
                    Me.lbl_rest_description.Text = "( " & VarCurObj_ListaRacuna_Storno.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj_ListaRacuna_Storno.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                    Me.lbl_main_description.Text = mod_LANGUAGE.frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA_ZA_DAN
                    ' DNEVNO carries one Selected_Day rather than a range, so a single date
                    ' follows the localized day label.
                    Me.lbl_rest_description.Text = mod_LANGUAGE.str_PT_DAN & " " & VarCurObj_ListaRacuna_Dnevna.Selected_Day.ToString("dd.MM.yyyy")
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.UltraButton_Search.Text = mod_LANGUAGE.str_Btn_PRETRAGA
            Me.UltraButton_Redoslijed.Text = mod_LANGUAGE.str_Btn_REDOSLIJED
            Me.UltraButton_Prikaz.Text = mod_LANGUAGE.str_Btn_PRIKAZ
            Me.UltraButton_PregledSadrzaja.Text = mod_LANGUAGE.str_Btn_DETALJI_RACUNA
            Me.UltraButton_Tisak.Text = mod_LANGUAGE.str_Btn_ISPIS
            Me.UltraButton_Refresh.Text = mod_LANGUAGE.str_Btn_OSVJEZI_PODATKE
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810004" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' SET DATA
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetData(ByVal inUseIndex As mod_CONSTANTS.Enum_Racuni_MailList_Data, ByVal InObj As Object)
        ' Stores the mode, casts the untyped InObj to the list class that mode expects and binds
        ' the grid to that object's ListaRacuna_DView. A mismatched InObj makes CType throw after
        ' the mode is already stored, so the form keeps the mode but no data is bound, and only a
        ' log entry records it. Each call resets the sort to code 1, rz_broj order, whatever
        ' SortBy_Index the object held before.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.enum_RacuniMainListData = inUseIndex
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case (enum_RacuniMainListData)
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI
                    ' Binding the DataView rather than a table lets Apply_SortByCurrentIndex
                    ' reorder the grid later just by changing DataView.Sort, with no rebinding.
                    Me.VarCurObj_ListaRacuna = CType(InObj, cls_preg_Racuni_MAIN)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna.ListaRacuna_DView
                    ' Totals use the pattern ####,##0.00: grouped thousands, at least one integer
                    ' digit and exactly two decimals, with separator symbols from the current
                    ' culture. For example 1234567.8 shows as 1,234,567.80 under an English
                    ' culture, and 0 shows as 0.00. SVI reads TOT_Total_RACUNI; every other list
                    ' class exposes TOT_Total.
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna.TOT_Total_RACUNI.ToString("####,##0.00")
                    ' Code 1 maps to rz_broj in every Apply_SortByCurrentIndex_* method, so each
                    ' freshly bound data set starts in bill number order.
                    Me.VarCurObj_ListaRacuna.SortBy_Index = 1
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                    Me.VarCurObj_ListaRacuna_Tvrtke = CType(InObj, cls_preg_Racuni_TVRTKE_List)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_Tvrtke.TOT_Total.ToString("####,##0.00")
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Index = 1
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                    Me.VarCurObj_ListaRacuna_KreditneKartice = CType(InObj, cls_preg_Racuni_KARTICE_List)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_KreditneKartice.TOT_Total.ToString("####,##0.00")
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Index = 1
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                    Me.VarCurObj_ListaRacuna_NacinPlacanja = CType(InObj, cls_preg_Racuni_VRSTA_PLACANJA_List)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_NacinPlacanja.TOT_Total.ToString("####,##0.00")
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Index = 1
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne = CType(InObj, cls_preg_Racuni_TVRTKA_List)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.TOT_Total.ToString("####,##0.00")
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Index = 1
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                    Me.VarCurObj_ListaRacuna_Storno = CType(InObj, cls_preg_Racuni_STORNO_List)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_Storno.TOT_Total.ToString("####,##0.00")
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Index = 1
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                    Me.VarCurObj_ListaRacuna_Dnevna = CType(InObj, cls_preg_Racuni_DNEVNA_List)
                    Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView
                    Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_Dnevna.TOT_Total.ToString("####,##0.00")
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Index = 1
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.Apply_SortByCurrentIndex()
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.UltraGrid_Main.Text = mod_LANGUAGE.frmPregledi_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count
            ' Activating the last row also fires AfterRowActivate, which selects it. The Count <>
            ' 0 guard is needed because an empty list would otherwise ask for Rows(-1); an empty
            ' list therefore leaves no active row, which later disables details and print.
            If (Me.UltraGrid_Main.Rows.Count <> 0) Then Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activated = True
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810006" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' GUI DISPLAY APPEARENCE
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Display_GUI()
        ' Applies the shared skin and standard styles to labels, grid and buttons through
        ' mod_GUI_MAIN, then chooses between keyboard and touch layouts by program type. It runs
        ' from the constructor, before SetData, so it cannot depend on the mode; Load narrows the
        ' visible buttons per mode afterwards.
        Try
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_rest_description)
            ' The sort label gets its own style; each Apply_SortByCurrentIndex_* method rewrites
            ' its text whenever the sort changes.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_SortByDescription)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat3)
            ' lbl_TOTAL takes the main style; SetData and StartOption_REFRESH write the formatted
            ' total into it.
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_TOTAL)
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Search)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Prikaz)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PregledSadrzaja)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Refresh)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            If (mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC) Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.PanelMain2.Dock = DockStyle.Fill
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Search.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Prikaz.Visible = False
                Me.UltraButton_PregledSadrzaja.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Refresh.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options.Visible = True
            Else
                ' The touch layout first makes all buttons visible; Load then turns Tisak off for
                ' SVI and Refresh off for every mode except DNEVNO.
                Me.UltraButton_Search.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Prikaz.Visible = True
                Me.UltraButton_PregledSadrzaja.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Refresh.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options.Visible = False
            End If
            '------------------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810007" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' PANEL GRID BUTTONS UP & DOWN BUTTONS - PANEL SIZE
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Splits the vertical navigation panel into four buttons of equal height with the shared
        ' gap var_RazmakIzmedjuBotuna between them, top to bottom page up, up, down, page down.
        ' The handler reruns on every resize of the panel, so the four buttons always span its
        ' whole height.
        Try
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            Dim var_NumOfButtons As Integer = 4
            Dim var_NewWidth_Heigth As Integer
            Dim var_PanelHeigth As Integer
            Dim var_NumOfRazmaka As Integer

            var_PanelHeigth = Me.Panel_Buttons_UpDown.Height
            var_NumOfRazmaka = var_NumOfButtons - 1

            ' Height per button is (panel height minus three gaps) divided by four; the division
            ' gives a Double and CType rounds it to the nearest Integer, with exact halves going
            ' to the even number. With a 400 pixel panel and a 10 pixel gap: (400 - 30) / 4 =
            ' 92.5, which becomes 92.
            var_NewWidth_Heigth = CType(((var_PanelHeigth - ((var_NumOfRazmaka) * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna)) / var_NumOfButtons), Integer)

            Me.UltraButton_page_up.Height = var_NewWidth_Heigth
            Me.UltraButton_up.Height = var_NewWidth_Heigth
            Me.UltraButton_down.Height = var_NewWidth_Heigth
            Me.UltraButton_page_down.Height = var_NewWidth_Heigth

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            ' Each button's top edge is one button height plus one gap below the previous one; in
            ' the example above the tops are 0, 102, 204 and 306.
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, CType(var_NewWidth_Heigth + (mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer))
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, CType(2 * var_NewWidth_Heigth + (2 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, CType(3 * var_NewWidth_Heigth + (3 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer))
            ' The last button is stretched down to the panel's bottom edge so that rounding leaves
            ' no empty strip: in the example 400 - 306 gives it 94 pixels instead of 92.
            Me.UltraButton_page_down.Height = var_PanelHeigth - Me.UltraButton_page_down.Location.Y
            '------------------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("817328" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' PANEL BUTTONS BOTTOM - PANEL SIZE
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        ' Lays out the bottom row across its width the same way the vertical panel is laid out,
        ' but the button count depends on the mode: five for SVI, seven for DNEVNO and six for
        ' every other mode, matching what Load leaves visible. Left to right the order is sort
        ' order, view, bill details, search, then refresh and print where present, with Cancel
        ' last.
        Try
            ' SVI has neither print nor refresh, so those two buttons are left out of the row
            ' entirely and keep their old size and position while hidden.
            If (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI) Then
                Dim var_NumOfButtons As Integer = 5
                Dim var_NewWidth_Heigth As Integer
                Dim var_PanelWidth As Integer
                Dim var_NumOfRazmaka As Integer

                var_PanelWidth = Me.Panel_Bottom_Buttons.Width
                var_NumOfRazmaka = var_NumOfButtons - 1

                ' Width per button is (panel width minus four gaps) divided by five, rounded by
                ' CType. With a 1000 pixel panel and a 10 pixel gap: (1000 - 40) / 5 = 192, giving
                ' left edges 0, 202, 404, 606 and 808.
                var_NewWidth_Heigth = CType(((var_PanelWidth - ((var_NumOfRazmaka) * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna)) / var_NumOfButtons), Integer)

                Me.UltraButton_Redoslijed.Width = var_NewWidth_Heigth
                Me.UltraButton_Prikaz.Width = var_NewWidth_Heigth
                Me.UltraButton_Search.Width = var_NewWidth_Heigth
                Me.UltraButton_PregledSadrzaja.Width = var_NewWidth_Heigth
                Me.UltraButton_Cancel.Width = var_NewWidth_Heigth

                Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
                Me.UltraButton_Prikaz.Location = New Point(CType(var_NewWidth_Heigth + (mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Prikaz.Location.Y)
                Me.UltraButton_PregledSadrzaja.Location = New Point(CType(2 * var_NewWidth_Heigth + (2 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_PregledSadrzaja.Location.Y)
                Me.UltraButton_Search.Location = New Point(CType(3 * var_NewWidth_Heigth + (3 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Search.Location.Y)
                Me.UltraButton_Cancel.Location = New Point(CType(4 * var_NewWidth_Heigth + (4 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Cancel.Location.Y)
                ' Cancel takes whatever width remains up to the right edge, absorbing rounding; in
                ' the example 1000 - 808 = 192, equal to the others because nothing was rounded.
                Me.UltraButton_Cancel.Width = var_PanelWidth - Me.UltraButton_Cancel.Location.X

            ElseIf (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO) Then
                ' DNEVNO adds Refresh and Tisak between search and Cancel: seven buttons and six
                ' gaps.
                Dim var_NumOfButtons As Integer = 7
                Dim var_NewWidth_Heigth As Integer
                Dim var_PanelWidth As Integer
                Dim var_NumOfRazmaka As Integer

                var_PanelWidth = Me.Panel_Bottom_Buttons.Width
                var_NumOfRazmaka = var_NumOfButtons - 1

                ' With a 1000 pixel panel and a 10 pixel gap: (1000 - 60) / 7 is about 134.29,
                ' rounded to 134, so the left edges are 0, 144, 288, 432, 576, 720 and 864.
                var_NewWidth_Heigth = CType(((var_PanelWidth - ((var_NumOfRazmaka) * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna)) / var_NumOfButtons), Integer)

                Me.UltraButton_Redoslijed.Width = var_NewWidth_Heigth
                Me.UltraButton_Prikaz.Width = var_NewWidth_Heigth
                Me.UltraButton_Search.Width = var_NewWidth_Heigth
                Me.UltraButton_PregledSadrzaja.Width = var_NewWidth_Heigth
                Me.UltraButton_Refresh.Width = var_NewWidth_Heigth
                Me.UltraButton_Tisak.Width = var_NewWidth_Heigth
                Me.UltraButton_Cancel.Width = var_NewWidth_Heigth

                Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
                Me.UltraButton_Prikaz.Location = New Point(CType(var_NewWidth_Heigth + (mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Prikaz.Location.Y)
                Me.UltraButton_PregledSadrzaja.Location = New Point(CType(2 * var_NewWidth_Heigth + (2 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_PregledSadrzaja.Location.Y)
                Me.UltraButton_Search.Location = New Point(CType(3 * var_NewWidth_Heigth + (3 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Search.Location.Y)
                Me.UltraButton_Refresh.Location = New Point(CType(4 * var_NewWidth_Heigth + (4 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Refresh.Location.Y)
                Me.UltraButton_Tisak.Location = New Point(CType(5 * var_NewWidth_Heigth + (5 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Tisak.Location.Y)
                Me.UltraButton_Cancel.Location = New Point(CType(6 * var_NewWidth_Heigth + (6 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Cancel.Location.Y)
                ' In that example Cancel becomes 1000 - 864 = 136 wide, two pixels wider than the
                ' others, taking up the width lost to rounding.
                Me.UltraButton_Cancel.Width = var_PanelWidth - Me.UltraButton_Cancel.Location.X

            Else
                ' Every mode other than SVI and DNEVNO has print but no refresh: six buttons and
                ' five gaps.
                Dim var_NumOfButtons As Integer = 6
                Dim var_NewWidth_Heigth As Integer
                Dim var_PanelWidth As Integer
                Dim var_NumOfRazmaka As Integer

                var_PanelWidth = Me.Panel_Bottom_Buttons.Width
                var_NumOfRazmaka = var_NumOfButtons - 1

                ' With the same 1000 pixel panel and 10 pixel gap: (1000 - 50) / 6 is about
                ' 158.33, rounded to 158, so the left edges are 0, 168, 336, 504, 672 and 840.
                var_NewWidth_Heigth = CType(((var_PanelWidth - ((var_NumOfRazmaka) * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna)) / var_NumOfButtons), Integer)

                Me.UltraButton_Redoslijed.Width = var_NewWidth_Heigth
                Me.UltraButton_Prikaz.Width = var_NewWidth_Heigth
                Me.UltraButton_Search.Width = var_NewWidth_Heigth
                Me.UltraButton_PregledSadrzaja.Width = var_NewWidth_Heigth
                Me.UltraButton_Tisak.Width = var_NewWidth_Heigth
                Me.UltraButton_Cancel.Width = var_NewWidth_Heigth

                Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
                Me.UltraButton_Prikaz.Location = New Point(CType(var_NewWidth_Heigth + (mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Prikaz.Location.Y)
                Me.UltraButton_PregledSadrzaja.Location = New Point(CType(2 * var_NewWidth_Heigth + (2 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_PregledSadrzaja.Location.Y)
                Me.UltraButton_Search.Location = New Point(CType(3 * var_NewWidth_Heigth + (3 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Search.Location.Y)
                Me.UltraButton_Tisak.Location = New Point(CType(4 * var_NewWidth_Heigth + (4 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Tisak.Location.Y)
                Me.UltraButton_Cancel.Location = New Point(CType(5 * var_NewWidth_Heigth + (5 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna), Integer), Me.UltraButton_Cancel.Location.Y)
                ' In that example Cancel ends up 1000 - 840 = 160 wide.
                Me.UltraButton_Cancel.Width = var_PanelWidth - Me.UltraButton_Cancel.Location.X
            End If
            '------------------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("817329" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' ULTRAGRID
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Keeps selection in step with activation, so a row reached by keyboard, navigation
        ' buttons, search, SetData or refresh is also highlighted as selected.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.UltraGrid_Main.ActiveRow.Selected = True
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810021" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Runs when the grid builds its layout for a bound data source. All columns are first
        ' hidden and made read-only, then the configured font size for bill lists and the full
        ' bill-list appearance are applied, and finally a starting view is chosen.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            mod_ultra_grid_racun_SetAppereance_BillList_FULL(Me.UltraGrid_Main)
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_1
            Me.StartOption_PRIKAZ()
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810022" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' SORT BY OPTIONS DATA
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Function GetDatatable_REDOSLIJED() As DataTable
        ' Builds the choices for the sort picker as rows of (SortIndex, SortByName). The indexes
        ' are fixed codes understood by every Apply_SortByCurrentIndex_* method, not row
        ' positions, so leaving a row out creates a gap instead of renumbering the rest. On
        ' failure it logs and returns Nothing, which StartOption_REDOSLIJED passes to the picker
        ' unchanged.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Dim DTable As New DataTable
            DTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            DTable.Columns.Add("SortByName", Type.GetType("System.String"))
            '--------------------------------------------------------------------------------------------------------------------------------------------
            DTable.Rows.Add(1, mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA)
            ' Code 2 is offered only in SVI, KREDITNE_KARTICE and DNEVNO modes. Because the test
            ' lists the modes to exclude, any mode added to the enum later receives code 2 unless
            ' it is added to this list.
            If Not (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE) And
                Not (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA) And
                Not (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE) And
                Not (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO) Then
                DTable.Rows.Add(2, mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA)
            End If
            DTable.Rows.Add(3, mod_LANGUAGE.str_SortBy_IZNOS)
            DTable.Rows.Add(4, mod_LANGUAGE.str_SortBy_PNP)
            DTable.Rows.Add(5, mod_LANGUAGE.str_SortBy_POPUST)
            ' Code 6 is left out only in POJEDINE_TVRTKE mode. For example that mode is offered
            ' codes 1, 3, 4, 5 and 7, five rows, while SVI is offered all seven.
            If Not (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE) Then
                DTable.Rows.Add(6, mod_LANGUAGE.str_SortBy_TVRTKA)
            End If
            DTable.Rows.Add(7, mod_LANGUAGE.str_SortBy_OSOBA)
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Return DTable
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("816345" & vbCrLf & ex.ToString)
            Return Nothing
        End Try
    End Function
    Public Sub Apply_SortByCurrentIndex()
        ' Dispatches on the mode to the one Apply_SortByCurrentIndex_* method whose list object is
        ' live. SetData, StartOption_REDOSLIJED and StartOption_REFRESH call it after the index
        ' changes or the data is replaced; an unrecognised mode matches no case and leaves the
        ' grid order as it was.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case enum_RacuniMainListData
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI
                    Me.Apply_SortByCurrentIndex_SVI_RACUNI()
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                    Me.Apply_SortByCurrentIndex_RACUNI_TVRTKE()
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                    Me.Apply_SortByCurrentIndex_RACUNI_KREDITNE_KARTICE()
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                    Me.Apply_SortByCurrentIndex_RACUNI_NACINI_PLACANJA()
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                    Me.Apply_SortByCurrentIndex_RACUNI_POJEDINACNE_TVRTKE()
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                    Me.Apply_SortByCurrentIndex_STORNIRANI_RACUNI()
                Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                    Me.Apply_SortByCurrentIndex_DNEVNI_RACUNI()
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810025" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_SVI_RACUNI()
        ' Turns SortBy_Index into a DataView.Sort column name and writes the same localized
        ' description into the list object's SortBy_Description and into lbl_SortByDescription.
        ' Codes 1 to 7 map to rz_broj, np_name, rz_iznos, rz_pnp, rz_popust, tv_ime and na_ime;
        ' the sort string names no direction, so DataView sorts ascending. An index outside 1 to 7
        ' matches no case and leaves the previous sort and label in place.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna.SortBy_Index
                Case 1
                    ' Setting Sort reorders the bound view immediately, and the grid follows
                    ' because it is bound to this DataView.
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "rz_broj"
                    ' The description is stored on the list object as well as shown on the label,
                    ' so the current ordering text travels with the object when it is passed to
                    ' the print and export routines.
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810026" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_RACUNI_TVRTKE()
        ' Same code-to-column mapping as for SVI, applied to the TVRTKE list object; code 2 is not
        ' offered in this mode by GetDatatable_REDOSLIJED but is still mapped here.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Index
                Case 1
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "rz_broj"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna_Tvrtke.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810027" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_RACUNI_KREDITNE_KARTICE()
        ' Same code-to-column mapping for the KREDITNE_KARTICE list, a mode that is offered all
        ' seven codes.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Index
                Case 1
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "rz_broj"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna_KreditneKartice.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810028" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_RACUNI_NACINI_PLACANJA()
        ' Same code-to-column mapping for the NACIN_PLACANJA list; the picker never offers code 2
        ' in this mode.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Index
                Case 1
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "rz_broj"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810029" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_RACUNI_POJEDINACNE_TVRTKE()
        ' Same code-to-column mapping for the POJEDINE_TVRTKE list; the picker offers neither code
        ' 2 nor code 6 in this mode.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Index
                Case 1
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "rz_broj"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810030" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_STORNIRANI_RACUNI()
        ' Same code-to-column mapping for the STORNO list; code 2 is not offered in this mode.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna_Storno.SortBy_Index
                Case 1
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "rz_broj"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna_Storno.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna_Storno.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810031" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_SortByCurrentIndex_DNEVNI_RACUNI()
        ' Same code-to-column mapping for the DNEVNO list, which is offered all seven codes.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Index
                Case 1
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "rz_broj"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_BROJEVI_RACUNA
                Case 2
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "np_name"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_VRSTE_PLACANJA
                Case 3
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "rz_iznos"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_IZNOS
                Case 4
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "rz_pnp"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_PNP
                Case 5
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "rz_popust"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_POPUST
                Case 6
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "tv_ime"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_TVRTKA
                Case 7
                    Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView.Sort = "na_ime"
                    Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Description = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
                    Me.lbl_SortByDescription.Text = mod_LANGUAGE.str_REDOSLIJED & " " & mod_LANGUAGE.str_SortBy_OSOBA
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810032" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' ULTRAGRID NAVIGATE CLICK
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        ' All four navigation buttons share this handler; the clicked button's Name is passed to
        ' mod_ultra_grid_NavigateBtnPresseed to pick the move on UltraGrid_Main, so renaming one
        ' of these buttons in the designer changes what it sends.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Dim VarCurButn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, VarCurButn.Name)
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("324663" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTIONS ALL BUTTONS - MAIN PROCEDURE
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Search.Click, UltraButton_Cancel.Click, UltraButton_Redoslijed.Click, UltraButton_Tisak.Click, UltraButton_Refresh.Click, UltraButton_Prikaz.Click, UltraButton_PregledSadrzaja.Click
        ' Routes the seven option buttons by control Name to the same StartOption methods the
        ' function keys use; a Name not listed matches no case and nothing happens. The print
        ' button is only reachable where Load left it visible, and StartOption_PRINT checks the
        ' mode again anyway.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Dim VarCurButn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case VarCurButn.Name
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case "UltraButton_Search"
                    Me.StartOption_PRETRAGA()
                Case "UltraButton_Redoslijed"
                    Me.StartOption_REDOSLIJED()
                Case "UltraButton_PregledSadrzaja"
                    Me.StartOption_DETALJI_RACUNA()
                Case "UltraButton_Prikaz"
                    Me.StartOption_PRIKAZ()
                Case "UltraButton_Tisak"
                    Me.StartOption_PRINT()
                Case "UltraButton_Refresh"
                    Me.StartOption_REFRESH()
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("818923" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTIONS  - REFRESH DATA
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_REFRESH()
        ' Reloads the DNEVNO list from the database for the same Selected_Day and rebinds the
        ' grid, repeating SetData's binding, total, sort, caption and last-row steps; in any other
        ' mode the method does nothing. The day is read from the old list object before the field
        ' is overwritten with the reloaded one.
        Try
            If (enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO) Then
                '------------------------------------------------------------------------------------------------------------------------------------------
                Dim var_CurrentRecordID As Integer = -1
                If ((Me.UltraGrid_Main.ActiveRow Is Nothing) = False) Then
                    var_CurrentRecordID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
                End If

                ' The database call returns a new list object that replaces the field, so later
                ' sorting, printing and export all use the reloaded data; the sort applied below
                ' comes from this new object's own SortBy_Index.
                Me.VarCurObj_ListaRacuna_Dnevna = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DNEVNO(Me.VarCurObj_ListaRacuna_Dnevna.Selected_Day)
                Me.UltraGrid_Main.DataSource = Me.VarCurObj_ListaRacuna_Dnevna.ListaRacuna_DView
                Me.lbl_TOTAL.Text = Me.VarCurObj_ListaRacuna_Dnevna.TOT_Total.ToString("####,##0.00")
                '------------------------------------------------------------------------------------------------------------------------------------------
                Me.Apply_SortByCurrentIndex()
                Me.UltraGrid_Main.Text = mod_LANGUAGE.frmPregledi_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count
                ' As in SetData, the last row in the current order becomes active, and a day with
                ' no rows leaves no active row.
                If (Me.UltraGrid_Main.Rows.Count <> 0) Then Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activated = True
                '------------------------------------------------------------------------------------------------------------------------------------------
                Me.Refresh()
                ' Refresh repaints the form at once and DoEvents processes pending messages, so
                ' the new rows and total appear before control returns to the caller.
                Application.DoEvents()
                '------------------------------------------------------------------------------------------------------------------------------------------
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("645646" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTION PRETRAGA
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_PRETRAGA()
        ' Asks for a bill number in frm_Input_RACUN_BROJ and, on OK, scans the grid rows in their
        ' current order for the first row whose rz_broj or rz_broj_full text equals the input
        ' exactly. A match is selected, activated and opened in the detail form; no match, or an
        ' empty input, shows a timed error message instead. Closing the input dialog with any
        ' result other than OK does nothing.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Dim new_frmInputBillNumber As New frm_Input_RACUN_BROJ()
            new_frmInputBillNumber.ShowDialog()
            If (new_frmInputBillNumber.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' The form is repainted before the scan so the area the input dialog covered is
                ' redrawn before the detail form or a message appears.
                Me.Refresh()
                Application.DoEvents()
                ' --------------------------------------------------------------------------------------------------------
                Dim SearchedNumber As String
                SearchedNumber = new_frmInputBillNumber.SelBillNumberText
                If (new_frmInputBillNumber.SelBillNumberText <> "") Then
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    Dim var_Rows As Integer = Me.UltraGrid_Main.Rows.Count
                    Dim var_CurrentBillNumber As String
                    Dim var_CurrentBillNumberFULL As String
                    ' Linear scan over every row, with both columns turned into text by
                    ' mod_convert_data_DB_To_APP_Get_TEXT before comparing; input that equals
                    ' either column's text counts as a match.
                    For i As Integer = 0 To var_Rows - 1
                        var_CurrentBillNumber = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.Rows(i).Cells("rz_broj").Value)
                        var_CurrentBillNumberFULL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.Rows(i).Cells("rz_broj_full").Value)
                        If (SearchedNumber = var_CurrentBillNumber) Or (SearchedNumber = var_CurrentBillNumberFULL) Then
                            Me.UltraGrid_Main.Rows(i).Selected = True
                            Me.UltraGrid_Main.Rows(i).Activate()
                            Me.Refresh()
                            Application.DoEvents()
                            ' Exit Sub after opening the details stops the scan at the first match
                            ' and skips the not-found message below, so a later row holding the
                            ' same number is never reached.
                            Me.StartOption_DETALJI_RACUNA()
                            Exit Sub
                        End If
                    Next

                    ' Reached only after every row was compared without a match, which includes an
                    ' empty grid.
                    Dim mesBox2 As New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.str_frmSearchBill_Msg_NO_BILL_PRESENT, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    mesBox2.ShowDialog()
                Else
                    ' Empty input is rejected before any row is compared.
                    Dim mesBox1 As New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE.str_frmSearchBill_Msg_EMPTY_BILL_NUMBER, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    mesBox1.ShowDialog()
                End If
            End If
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("813457" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTION REDOSLIJED
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_REDOSLIJED()
        ' Shows the sort picker filled by GetDatatable_REDOSLIJED, so it offers only the codes
        ' valid for the current mode. On OK the SortIndex of the chosen row is stored on the live
        ' list object and applied; any other dialog result leaves the sort unchanged.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Dim var_frm_Pub_LIST_SELECT_SORTBY As New frm_Pub_LIST_SELECT_SORTBY()
            var_frm_Pub_LIST_SELECT_SORTBY.SetData(Me.GetDatatable_REDOSLIJED())
            var_frm_Pub_LIST_SELECT_SORTBY.ShowDialog()
            If var_frm_Pub_LIST_SELECT_SORTBY.DialogResult = Windows.Forms.DialogResult.OK Then
                Select Case enum_RacuniMainListData
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI
                        ' The stored value comes from the picker's SortIndex column, not the row
                        ' position: choosing the fifth row in POJEDINE_TVRTKE mode, where the rows
                        ' are 1, 3, 4, 5 and 7, stores 7.
                        Me.VarCurObj_ListaRacuna.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                        Me.VarCurObj_ListaRacuna_Tvrtke.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                        Me.VarCurObj_ListaRacuna_KreditneKartice.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                        Me.VarCurObj_ListaRacuna_NacinPlacanja.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                        Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                        Me.VarCurObj_ListaRacuna_Storno.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                    Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                        Me.VarCurObj_ListaRacuna_Dnevna.SortBy_Index = CInt(var_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                End Select
                Me.Apply_SortByCurrentIndex()
            End If
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810017" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTIONS DETALJI RACUNA
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_DETALJI_RACUNA()
        ' Loads the full bill for the active row's rz_id_pk and shows it in
        ' frm_Pregledi_RACUN_Item. The grid row supplies only the key, and the detail form
        ' receives a freshly loaded object. Nothing is shown when no row is active or when the
        ' database lookup returns Nothing for that key.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            If (Me.UltraGrid_Main.ActiveRow Is Nothing) = False Then
                '------------------------------------------------------------------------------------------
                Dim var_CurrRacunID_pk As Integer
                var_CurrRacunID_pk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
                '---------------------------------------------------------------------------------------------------
                Dim var_Cur_cls_main_RACUN As cls_main_RACUN
                var_Cur_cls_main_RACUN = mod_CONFIGURATION.var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(var_CurrRacunID_pk)
                If (var_Cur_cls_main_RACUN Is Nothing) = False Then
                    Dim var_frm_Pregledi_RACUN_Item As New frm_Pregledi_RACUN_Item()
                    var_frm_Pregledi_RACUN_Item.SetData(var_Cur_cls_main_RACUN)
                    var_frm_Pregledi_RACUN_Item.ShowDialog()
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810018" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTIONS CHANGE VIEWS
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_PRIKAZ()
        ' Applies the grid layout for the stored view value and advances the value by one,
        ' wrapping after VIEW_5. Starting from VIEW_1, successive calls show MAIN_1, MAIN_2,
        ' MAIN_3, MAIN_4, MAIN_5, MAIN_0 and then MAIN_1 again. A stored value outside VIEW_0 to
        ' VIEW_5 matches no case and nothing changes.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Select Case Me.enum_RacuniListView
                Case mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_0
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(Me.UltraGrid_Main)
                    Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_1
                Case mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_1
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(Me.UltraGrid_Main)
                    Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_2
                Case mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_2
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(Me.UltraGrid_Main)
                    Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_3
                Case mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_3
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(Me.UltraGrid_Main)
                    Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_4
                Case mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_4
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(Me.UltraGrid_Main)
                    Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_5
                Case mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_5
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(Me.UltraGrid_Main)
                    Me.enum_RacuniListView = mod_CONSTANTS.Enum_Racuni_View_Index.VIEW_0
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("81023019" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' OPTIONS PRINT
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_PRINT()
        ' Output requires an active row, which SetData and StartOption_REFRESH set whenever the
        ' grid has rows, and is refused in SVI mode even when this method is reached other than
        ' through F7 or the button.
        Try
            If (Me.UltraGrid_Main.ActiveRow Is Nothing) = False Then
                If Not (Me.enum_RacuniMainListData = mod_CONSTANTS.Enum_Racuni_MailList_Data.SVI) Then
                    PrintOption_MAIN()
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810020" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' PRINT VRSTE PLACANJA
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub PrintOption_MAIN()
        ' Shows frm_Pub_PRINT_SELECT and branches on its v_Selected_Index: 1 POS printout, 2 A4, 3
        ' PDF, 4 Excel, 5 email. Within each format the mode picks the list object and print index
        ' to use. SVI has no entry in any inner Select, so nothing is produced in that mode, and
        ' an index outside 1 to 5 also does nothing.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            Dim var_frm_Pub_PRINT_SELECT As New frm_Pub_PRINT_SELECT()
            var_frm_Pub_PRINT_SELECT.ShowDialog()
            ' The form is repainted once the selector closes, so it is fully drawn again before
            ' the chosen output starts.
            Me.Refresh()
            Application.DoEvents()

            Select Case var_frm_Pub_PRINT_SELECT.v_Selected_Index
                Case 1
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    Select Case enum_RacuniMainListData
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                            StartOption_RACUNI_ZA_TVRTKE_PRINT_POS()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                            StartOption_RACUNI_ZA_KRED_KARTICE_PRINT_POS()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                            StartOption_RACUNI_ZA_NACIN_PLACANJA_PRINT_POS()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                            StartOption_RACUNI_TVRTKA_PRINT_POS()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                            StartOption_RACUNI_STORNO_PRINT_POS()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                            StartOption_RACUNI_DNEVNA_LISTA_PRINT_POS()
                    End Select
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                Case 2
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    Select Case enum_RacuniMainListData
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                            StartOption_RACUNI_ZA_TVRTKE_PRINT_A4()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                            StartOption_RACUNI_ZA_KRED_KARTICE_PRINT_A4()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                            StartOption_RACUNI_ZA_NACIN_PLACANJA_PRINT_A4()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                            StartOption_RACUNI_TVRTKA_PRINT_A4()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                            StartOption_RACUNI_STORNO_PRINT_A4()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                            StartOption_RACUNI_DNEVNA_LISTA_PRINT_A4()
                    End Select
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                Case 3
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    Select Case enum_RacuniMainListData
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                            StartOption_RACUNI_ZA_TVRTKE_CREATE_PDF()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                            StartOption_RACUNI_ZA_KRED_KARTICE_CREATE_PDF()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                            StartOption_RACUNI_ZA_NACIN_PLACANJA_CREATE_PDF()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                            StartOption_RACUNI_TVRTKA_CREATE_PDF()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                            StartOption_RACUNI_STORNO_CREATE_PDF()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                            StartOption_RACUNI_DNEVNA_LISTA_CREATE_PDF()
                    End Select
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                Case 4
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    Select Case enum_RacuniMainListData
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                            StartOption_RACUNI_ZA_TVRTKE_CREATE_EXCEL()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                            StartOption_RACUNI_ZA_KRED_KARTICE_CREATE_EXCEL()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                            StartOption_RACUNI_ZA_NACIN_PLACANJA_CREATE_EXCEL()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                            StartOption_RACUNI_TVRTKA_CREATE_EXCEL()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                            StartOption_RACUNI_STORNO_CREATE_EXCEL()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                            StartOption_RACUNI_DNEVNA_LISTA_CREATE_EXCEL()
                    End Select
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                Case 5
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    Select Case enum_RacuniMainListData
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.TVRTKE
                            StartOption_RACUNI_ZA_TVRTKE_EMAIL_SEND()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.KREDITNE_KARTICE
                            StartOption_RACUNI_ZA_KRED_KARTICE_EMAIL_SEND()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.NACIN_PLACANJA
                            StartOption_RACUNI_ZA_NACIN_PLACANJA_EMAIL_SEND()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.POJEDINE_TVRTKE
                            StartOption_RACUNI_TVRTKA_EMAIL_SEND()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.STORNO
                            StartOption_RACUNI_STORNO_EMAIL_SEND()
                        Case mod_CONSTANTS.Enum_Racuni_MailList_Data.DNEVNO
                            StartOption_RACUNI_DNEVNA_LISTA_EMAIL_SEND()
                    End Select
            End Select
            '--------------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("810033" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' RACUNI DNEVNO - PRINT - POS80
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_RACUNI_DNEVNA_LISTA_PRINT_POS()
        ' Prints the DNEVNO list on the POS printer: frm_Pub_PRINT_POS gets the configured printer
        ' and the list total in its constructor, then the list object and the print index naming
        ' this report, and is shown modally. Failures are only logged, with no message to the
        ' user, unlike the PDF, Excel and email routines.
        Try
            Dim mes_frmPOS80 As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.VarCurObj_ListaRacuna_Dnevna.TOT_Total)
            mes_frmPOS80.SetPrintObjectAndIndex(Me.VarCurObj_ListaRacuna_Dnevna, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA)
            mes_frmPOS80.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671000" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_DNEVNA_LISTA_PRINT_A4()
        Try
            '------------------------------------------------------------------------------
            Dim new_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4()
            ' The A4 route passes the same list object and print index to frm_Pub_PRINT_A4 before
            ' showing it; as with POS, failures are only logged.
            new_frm_Pub_PRINT_A4.StartPrint_A4_SetData(Me.VarCurObj_ListaRacuna_Dnevna, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA)
            new_frm_Pub_PRINT_A4.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671001" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_DNEVNA_LISTA_CREATE_PDF()
        Try
            '------------------------------------------------------------------------------
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_DNEVNA_LISTA & " " & Me.VarCurObj_ListaRacuna_Dnevna.Selected_Day.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Dnevna)
            '------------------------------------------------------------------------------
        Catch ex As Exception
            ' Failures while creating an output file are both shown to the user with the exception
            ' message and logged, in contrast to the POS and A4 routines.
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671002" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_DNEVNA_LISTA_CREATE_EXCEL()
        Try
            ' Built exactly like the PDF title; the Excel routine also receives UltraGrid_Main
            ' alongside the list object.
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_DNEVNA_LISTA & " " & Me.VarCurObj_ListaRacuna_Dnevna.Selected_Day.ToString("dd.MM.yyyy")
            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Dnevna, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671003" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_DNEVNA_LISTA_EMAIL_SEND()
        Try
            ' Same title again; the email routine gets the print index, the title and the list
            ' object, but not the grid.
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_DNEVNA_LISTA & " " & Me.VarCurObj_ListaRacuna_Dnevna.Selected_Day.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Dnevna)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' RACUNI ZA TVRTKE - PRINT - POS80
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_RACUNI_ZA_TVRTKE_PRINT_POS()
        Try
            ' Same POS flow as for DNEVNO, here with the TVRTKE list object, its total and its own
            ' print index.
            Dim mes_frmPOS80 As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.VarCurObj_ListaRacuna_Tvrtke.TOT_Total)
            mes_frmPOS80.SetPrintObjectAndIndex(Me.VarCurObj_ListaRacuna_Tvrtke, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE)
            mes_frmPOS80.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671005" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_TVRTKE_PRINT_A4()
        Try
            '------------------------------------------------------------------------------
            Dim new_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4()
            ' A4 flow for the TVRTKE list, with the same print index as its POS route.
            new_frm_Pub_PRINT_A4.StartPrint_A4_SetData(Me.VarCurObj_ListaRacuna_Tvrtke, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE)
            new_frm_Pub_PRINT_A4.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671006" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_TVRTKE_CREATE_PDF()
        Try
            '------------------------------------------------------------------------------
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_TVRTKE & " " & Me.VarCurObj_ListaRacuna_Tvrtke.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Tvrtke.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Tvrtke)
            '------------------------------------------------------------------------------
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671007" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_TVRTKE_CREATE_EXCEL()
        Try
            ' Identical title to the PDF route, so the PDF, Excel and email outputs for one TVRTKE
            ' list carry the same name.
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_TVRTKE & " " & Me.VarCurObj_ListaRacuna_Tvrtke.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Tvrtke.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Tvrtke, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671008" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_TVRTKE_EMAIL_SEND()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_TVRTKE & " " & Me.VarCurObj_ListaRacuna_Tvrtke.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Tvrtke.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Tvrtke)
        Catch ex As Exception
            ' Email failures are shown with the exception message before being logged, like the
            ' PDF and Excel routines.
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' RACUNI ZA KREDITNE KARTICE - PRINT - POS80
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_RACUNI_ZA_KRED_KARTICE_PRINT_POS()
        Try
            ' POS flow for the KREDITNE_KARTICE list, with its total and print index.
            Dim mes_frmPOS80 As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.VarCurObj_ListaRacuna_KreditneKartice.TOT_Total)
            mes_frmPOS80.SetPrintObjectAndIndex(Me.VarCurObj_ListaRacuna_KreditneKartice, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE)
            mes_frmPOS80.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671010" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_KRED_KARTICE_PRINT_A4()
        Try
            '------------------------------------------------------------------------------
            Dim new_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4()
            ' A4 flow for the KREDITNE_KARTICE list, sharing the print index used for POS.
            new_frm_Pub_PRINT_A4.StartPrint_A4_SetData(Me.VarCurObj_ListaRacuna_KreditneKartice, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE)
            new_frm_Pub_PRINT_A4.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671011" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_KRED_KARTICE_CREATE_PDF()
        Try
            '------------------------------------------------------------------------------
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_KRED_KARTICE & " " & Me.VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_KreditneKartice)
            '------------------------------------------------------------------------------
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671012" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_KRED_KARTICE_CREATE_EXCEL()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_KRED_KARTICE & " " & Me.VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_END.ToString("dd.MM.yyyy")
            ' Excel export for KREDITNE_KARTICE gets the same title as its PDF and email routes,
            ' plus the grid.
            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_KreditneKartice, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671013" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_KRED_KARTICE_EMAIL_SEND()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_KRED_KARTICE & " " & Me.VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_KreditneKartice.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_KreditneKartice)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' RACUNI STORNO - PRINT - POS80
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_RACUNI_STORNO_PRINT_POS()
        Try
            ' POS flow for the STORNO list, with its total and print index.
            Dim mes_frmPOS80 As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.VarCurObj_ListaRacuna_Storno.TOT_Total)
            mes_frmPOS80.SetPrintObjectAndIndex(Me.VarCurObj_ListaRacuna_Storno, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO)
            mes_frmPOS80.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671015" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_STORNO_PRINT_A4()
        Try
            '------------------------------------------------------------------------------
            Dim new_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4()
            ' A4 flow for the STORNO list.
            new_frm_Pub_PRINT_A4.StartPrint_A4_SetData(Me.VarCurObj_ListaRacuna_Storno, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO)
            new_frm_Pub_PRINT_A4.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671016" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_STORNO_CREATE_PDF()
        Try
            '------------------------------------------------------------------------------
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_STORNO & " " & Me.VarCurObj_ListaRacuna_Storno.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Storno.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Storno)
            '------------------------------------------------------------------------------
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671017" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_STORNO_CREATE_EXCEL()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_STORNO & " " & Me.VarCurObj_ListaRacuna_Storno.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Storno.Selected_Day_END.ToString("dd.MM.yyyy")
            ' Excel export for STORNO gets the same title as its PDF and email routes, plus the
            ' grid.
            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Storno, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671018" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_STORNO_EMAIL_SEND()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_STORNO & " " & Me.VarCurObj_ListaRacuna_Storno.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Storno.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_STORNO, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Storno)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671019" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' RACUNI ZA VRSTE PLACANJA - PRINT
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_RACUNI_ZA_NACIN_PLACANJA_PRINT_POS()
        Try
            ' POS flow for the NACIN_PLACANJA list, with its total and print index.
            Dim mes_frmPOS80 As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.VarCurObj_ListaRacuna_NacinPlacanja.TOT_Total)
            mes_frmPOS80.SetPrintObjectAndIndex(Me.VarCurObj_ListaRacuna_NacinPlacanja, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA)
            mes_frmPOS80.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671020" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_NACIN_PLACANJA_PRINT_A4()
        Try
            '------------------------------------------------------------------------------
            Dim new_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4()
            ' A4 flow for the NACIN_PLACANJA list.
            new_frm_Pub_PRINT_A4.StartPrint_A4_SetData(Me.VarCurObj_ListaRacuna_NacinPlacanja, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA)
            new_frm_Pub_PRINT_A4.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671021" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_NACIN_PLACANJA_CREATE_PDF()
        Try
            '------------------------------------------------------------------------------
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_NACIN_PLACANJA & " " & Me.VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA, VarCurReportTitle, Me.VarCurObj_ListaRacuna_NacinPlacanja)
            '------------------------------------------------------------------------------
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671022" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_NACIN_PLACANJA_CREATE_EXCEL()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_NACIN_PLACANJA & " " & Me.VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_END.ToString("dd.MM.yyyy")
            ' Excel export for NACIN_PLACANJA gets the same title as its PDF and email routes,
            ' plus the grid.
            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA, VarCurReportTitle, Me.VarCurObj_ListaRacuna_NacinPlacanja, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671023" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_ZA_NACIN_PLACANJA_EMAIL_SEND()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_ZA_NACIN_PLACANJA & " " & Me.VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_NacinPlacanja.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA, VarCurReportTitle, Me.VarCurObj_ListaRacuna_NacinPlacanja)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671024" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    ' RACUNI ZA POJEDINE TVRTKE - PRINT
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_RACUNI_TVRTKA_PRINT_POS()
        Try
            ' POS flow for the POJEDINE_TVRTKE list, with its total and print index.
            Dim mes_frmPOS80 As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.TOT_Total)
            mes_frmPOS80.SetPrintObjectAndIndex(Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE)
            mes_frmPOS80.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671025" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_TVRTKA_PRINT_A4()
        Try
            '------------------------------------------------------------------------------
            Dim new_frm_Pub_PRINT_A4 As New frm_Pub_PRINT_A4()
            ' A4 flow for the POJEDINE_TVRTKE list.
            new_frm_Pub_PRINT_A4.StartPrint_A4_SetData(Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne, mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE)
            new_frm_Pub_PRINT_A4.ShowDialog()
            '------------------------------------------------------------------------------
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671026" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_TVRTKA_CREATE_PDF()
        Try
            '------------------------------------------------------------------------------
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_TVRTKA & " " & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Tvrtka_Obj.Naziv & " " & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne)
            '------------------------------------------------------------------------------
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671027" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_TVRTKA_CREATE_EXCEL()
        Try
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_TVRTKA & " " & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Tvrtka_Obj.Naziv & " " & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_END.ToString("dd.MM.yyyy")
            ' Excel export uses the same title, company name included, and also receives the grid.
            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671028" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_RACUNI_TVRTKA_EMAIL_SEND()
        Try
            ' The email route builds the same title as the PDF and Excel routes, company name
            ' included, so all three outputs for one list share a name.
            Dim VarCurReportTitle As String = mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_RACUNI_TVRTKA & " " & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Tvrtka_Obj.Naziv & " " & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_START.ToString("dd.MM.yyyy") & "-" & Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne.Selected_Day_END.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE, VarCurReportTitle, Me.VarCurObj_ListaRacuna_Tvrtke_Pojedinacne)
        Catch ex As Exception
            Dim mesBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            mesBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4007671029" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
