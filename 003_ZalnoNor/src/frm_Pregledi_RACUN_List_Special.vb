' Shows the bills returned by one filtered query, handed in through SetData, in a grid with a
' panel that marks each filter as used or not used. SetData binds the grid to the result table's
' DefaultView and applies the first sort order. It also fills the yes/no labels and the total.
' Function keys and on-screen buttons both lead into the same StartOption_ methods for search,
' sort, layout cycling, bill details and printing or export. Most of those methods read the object
' stored by SetData, so SetData has to run before the form is shown and used. When it has not run,
' they fail inside their Try blocks, and the error is only written to the error log.
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Every method except GetDatatable_REDOSLIJED wraps its body in Try/Catch and writes its own
''' numeric code plus the exception text to the error log, so exceptions raised inside them do not
''' reach the caller; the PDF, Excel and email exports also show the message to the user.
''' </summary>
Public Class frm_Pregledi_RACUN_List_Special

#Region "CONSTRUCTOR & Load"
    ''' <summary>
    ''' InitializeComponent must run first, because Display_GUI and SetAllStaticStrings both read
    ''' and style controls that only exist once the designer code has created them.
    ''' </summary>
    Public Sub New()

        Try


            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            '1) GUI
            '-----------------------------------------------
            Display_GUI()
            '2) Language
            '-----------------------------------------------
            SetAllStaticStrings()
            '3) FORM STYLE (normal or minimized)
            '-----------------------------------------------
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' With the toolbar option on, the form gets a fixed single border; otherwise it is
                ' borderless and cannot be moved or resized by the user.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240000" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Activates the last grid row when the form first appears; with the bill-number sort that
    ''' SetData sets, this is the row with the highest rz_broj.
    ''' </summary>
    Private Sub frm_Pregledi_SpecialList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            ' BeginUpdate suspends grid painting so the jump to the last row is not drawn step by
            ' step; EndUpdate must follow, or the grid stays frozen.
            UltraGrid_Main.BeginUpdate()
            ' Lets pending window messages run so the grid has finished its binding work before
            ' the row action is performed.
            Windows.Forms.Application.DoEvents()
            ' Activating the row also raises AfterRowActivate, which marks it selected.
            UltraGrid_Main.PerformAction(UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240001" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Keyboard map for the same actions as the bottom buttons; in PC mode those buttons are hidden
    ''' and lab_F_options lists these keys instead.
    ''' </summary>
    Private Sub frm_Pregledi_SpecialList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode
                Case Windows.Forms.Keys.F1
                    StartOption_PRETRAGA()
                Case Windows.Forms.Keys.F2
                    StartOption_REDOSLIJED()
                Case Windows.Forms.Keys.F7
                    StartOption_PRINT()
                Case Windows.Forms.Keys.F9
                    StartOption_PRIKAZ()
                ' Enter opens the full bill for the active row, the same as the details button.
                Case Windows.Forms.Keys.Enter
                    StartOption_DETALJI_RACUNA()
                Case Windows.Forms.Keys.Escape
                    ' On a form shown with ShowDialog, setting DialogResult closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = DialogResult.Cancel
                Case Windows.Forms.Keys.F10
                    ' F10 and F11 open the shared calculator and calendar forms modally; control
                    ' returns here when they close.
                    memFrm_Calculator.ShowDialog()
                Case Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()


                Case Windows.Forms.Keys.F3

                Case Windows.Forms.Keys.F4

                Case Windows.Forms.Keys.F5

                Case Windows.Forms.Keys.F6

                Case Windows.Forms.Keys.F8

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240003" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

#Region "SETALL STATIC STRINGS"

    ''' <summary>
    ''' Copies the current language strings into captions and labels; it runs once from the
    ''' constructor, so later language changes show only if it is called again.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            ' The window title and the headline label use the same string.
            Me.Text = frmPreg_Special_MainString
            GroupBox_QueryDetails.Text = frmPreg_Special_GBox_QueryDetails

            lbl_stat1_time.Text = str_PT_INTERVAL

            lbl_stat1_konobar.Text = str_PT_KONOBAR
            lbl_stat1_nacin_placanja.Text = str_PT_PLACANJE
            lbl_stat1_tvrtka.Text = str_PT_TVRTKA
            lbl_stat1_narucitelj.Text = str_PT_OSOBA
            lbl_stat1_stol.Text = str_PT_STOL
            lbl_stat1_kasa.Text = str_PT_KASA
            lbl_stat1_artikal.Text = str_PT_ARTIKAL
            lbl_stat1_napojnica.Text = str_PT_NAPOJNICA
            lbl_stat1_popust.Text = str_PT_POPUST
            lbl_stat1_fiskal.Text = str_PT_FISKAL

            lab_F_options.Text = frmPreg_Special_Fopt

            lbl_Stat3.Text = str_PT_UKUPNO
            lbl_main_description.Text = frmPreg_Special_MainString

            'Button Text
            UltraButton_Search.Text = str_Btn_PRETRAGA
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_TisakRacuna.Text = str_Btn_ISPIS_RACUNA
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SetData"
    ''' <summary>
    ''' Query result passed in by SetData; sorting, printing and export all read and change it, and
    ''' it stays Nothing until SetData is called.
    ''' </summary>
    Private var_CurrentObj As cls_preg_Racuni_POSEBNA_List
    ''' <summary>
    ''' For each filter the same rule applies: a used filter shows str_DA in the OK colour with its
    ''' name, and an unused one shows str_NE in the error colour with an empty name.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_preg_Racuni_POSEBNA_List)
        Try
            'Purpose of this whole function is first to 
            'A) Set Non-Colored Alerts 
            'B) Show if param is used or not in UserInterface


            var_CurrentObj = inObj

            ' A DateTime that was never set has Year 1, so that value means no time filter; only
            ' the start date is tested, and the end date is printed next to it without a check.
            If var_CurrentObj.var_QueryDetails.var_UseTime_Start.Year <> 1 Then
                'DA
                lbl_time_DA_NE.Text = str_DA
                lbl_time_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                ' "dd.MM.yyyy" gives day, month and four-digit year with leading zeros, joined by
                ' " - ".
                lbl_dateStartEnd.Text = var_CurrentObj.var_QueryDetails.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.var_QueryDetails.var_UseTime_End.ToString("dd.MM.yyyy")
            Else
                'NE
                lbl_time_DA_NE.Text = str_NE
                lbl_time_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_dateStartEnd.Text = ""
            End If


            ' An ID of -1 means the filter was not used; every filter block below relies on the
            ' same -1 convention.
            If var_CurrentObj.var_QueryDetails.var_UseKonobar_ID <> -1 Then
                'DA
                lbl_konobar_DA_NE.Text = str_DA
                lbl_konobar_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_konobar_name.Text = var_CurrentObj.var_QueryDetails.var_UseKonobar_Name
            Else
                'NE
                lbl_konobar_DA_NE.Text = str_NE
                lbl_konobar_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_konobar_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseNacinPlacanja_ID <> -1 Then
                'DA
                lbl_nacin_placanja_DA_NE.Text = str_DA
                lbl_nacin_placanja_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_nacin_placanja_name.Text = var_CurrentObj.var_QueryDetails.var_UseNacinPlacanja_Name
            Else
                'NE
                lbl_nacin_placanja_DA_NE.Text = str_NE
                lbl_nacin_placanja_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_nacin_placanja_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseTvrtka_ID <> -1 Then
                'DA
                lbl_tvrtka_DA_NE.Text = str_DA
                lbl_tvrtka_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_tvrtka_name.Text = var_CurrentObj.var_QueryDetails.var_UseTvrtka_Name
            Else
                'NE
                lbl_tvrtka_DA_NE.Text = str_NE
                lbl_tvrtka_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_tvrtka_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseNarucitelj_ID <> -1 Then
                'DA
                lbl_narucitelj_DA_NE.Text = str_DA
                lbl_narucitelj_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_narucitelj_name.Text = var_CurrentObj.var_QueryDetails.var_UseNarucitelj_Name
            Else
                'NE
                lbl_narucitelj_DA_NE.Text = str_NE
                lbl_narucitelj_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_narucitelj_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseStol_ID <> -1 Then
                'DA
                lbl_stol_DA_NE.Text = str_DA
                lbl_stol_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_stol_name.Text = var_CurrentObj.var_QueryDetails.var_UseStol_Name
            Else
                'NE
                lbl_stol_DA_NE.Text = str_NE
                lbl_stol_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_stol_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseKasa_ID <> -1 Then
                'DA
                lbl_kasa_DA_NE.Text = str_DA
                lbl_kasa_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_kasa_name.Text = var_CurrentObj.var_QueryDetails.var_UseKasa_Name
            Else
                'NE
                lbl_kasa_DA_NE.Text = str_NE
                lbl_kasa_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_kasa_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseArtikal_ID <> -1 Then
                'DA
                lbl_artikal_DA_NE.Text = str_DA
                lbl_artikal_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_artikal_name.Text = var_CurrentObj.var_QueryDetails.var_UseArtikal_Name
            Else
                'NE
                lbl_artikal_DA_NE.Text = str_NE
                lbl_artikal_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_artikal_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseNapojnica_ID <> -1 Then
                'DA
                lbl_napojnica_DA_NE.Text = str_DA
                lbl_napojnica_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_napojnica_name.Text = var_CurrentObj.var_QueryDetails.var_UseNapojnica_Name
            Else
                'NE
                lbl_napojnica_DA_NE.Text = str_NE
                lbl_napojnica_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_napojnica_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UsePopust_ID <> -1 Then
                'DA
                lbl_popust_DA_NE.Text = str_DA
                lbl_popust_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_popust_name.Text = var_CurrentObj.var_QueryDetails.var_UsePopust_Name
            Else
                'NE
                lbl_popust_DA_NE.Text = str_NE
                lbl_popust_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_popust_name.Text = ""
            End If

            If var_CurrentObj.var_QueryDetails.var_UseFiskalizacija_ID <> -1 Then
                'DA
                lbl_fiskal_DA_NE.Text = str_DA
                lbl_fiskal_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_fiskal_name.Text = var_CurrentObj.var_QueryDetails.var_UseFiskalizacija_Name
            Else
                'NE
                lbl_fiskal_DA_NE.Text = str_NE
                lbl_fiskal_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_fiskal_name.Text = ""
            End If

            'DataView
            var_CurrentObj.ListaRacuna_DView = var_CurrentObj.ListaRacuna_DTable.DefaultView

            'Datasource
            UltraGrid_Main.DataSource = var_CurrentObj.ListaRacuna_DView

            'DataSort
            var_CurrentObj.SortBy_Index = 1
            ' The grid is bound to the DataView rather than to the table, so changing the view's
            ' Sort later reorders the grid without rebinding. The index is reset to 1, bill
            ' number, each time SetData runs, so any earlier sort choice is dropped.
            Apply_SortByCurrentIndex()

            'Text
            UltraGrid_Main.Text = frmPregledi_GridCaption & ": " & UltraGrid_Main.Rows.Count

            ' "####,##0.00" groups thousands and always shows at least one integer digit and two
            ' decimals; for example 1234.5 becomes "1,234.50", with separators taken from the
            ' current culture.
            lbl_TOTAL.Text = var_CurrentObj.TOT_Total.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SORT BY INDEX"
    ''' <summary>
    ''' Turns SortBy_Index into a column name for DataView.Sort, with no direction given, so the
    ''' sort is ascending. It stores the matching description on the object and shows it in the
    ''' label. Indexes 1 to 7 must stay in step with the rows built by GetDatatable_REDOSLIJED. Any
    ''' other index leaves the sort and both descriptions unchanged.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_broj"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                Case 2
                    var_CurrentObj.ListaRacuna_DView.Sort = "np_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                Case 3
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_iznos"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 4
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_pnp"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP
                Case 5
                    var_CurrentObj.ListaRacuna_DView.Sort = "rz_popust"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST
                Case 6
                    var_CurrentObj.ListaRacuna_DView.Sort = "tv_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 7
                    var_CurrentObj.ListaRacuna_DView.Sort = "na_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240026" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GET DATATABLE REDOSLIJED"

    ''' <summary>
    ''' Builds the list the sort dialog shows: SortIndex is what StartOption_REDOSLIJED reads back,
    ''' and SortByName is the text the user sees.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim Var_DTable As New DataTable

        ' Type.GetType with these full names resolves to Int32 and String, so SortIndex holds
        ' integers that convert directly in StartOption_REDOSLIJED.
        Var_DTable.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        Var_DTable.Columns.Add("SortByName", System.Type.GetType("System.String"))

        ' Each number here must match the case with the same number in Apply_SortByCurrentIndex,
        ' or picking an entry applies a different column.
        Var_DTable.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        Var_DTable.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        Var_DTable.Rows.Add(3, str_SortBy_IZNOS)
        Var_DTable.Rows.Add(4, str_SortBy_PNP)
        Var_DTable.Rows.Add(5, str_SortBy_POPUST)
        Var_DTable.Rows.Add(6, str_SortBy_TVRTKA)
        Var_DTable.Rows.Add(7, str_SortBy_OSOBA)

        Return Var_DTable

    End Function

#End Region

#Region "DISPLAY GUI"
    ''' <summary>
    ''' Applies the shared skin helpers to every label, the grid and the buttons. It then chooses
    ''' the layout by program type: PC gets a keyboard layout with the F-key legend, and any other
    ''' type gets the on-screen button layout.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '****************************************
            'BACKGROUND COLOR
            '****************************************
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' The headline and the sort description each get their own style, different from the
            ' static captions below.
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)

            SET_GUI_FORMS_GROUPBOX(GroupBox_QueryDetails)

            '****************************************
            'LABELS 
            '****************************************
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_time)

            ' Static captions for each filter, all styled alike.
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_nacin_placanja)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_tvrtka)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_narucitelj)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_kasa)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_fiskal)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_artikal)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_napojnica)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_popust)

            SET_GUI_FORMS_LABEL_STATIC(lbl_time_DA_NE)

            SET_GUI_FORMS_LABEL_STATIC(lbl_konobar_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_nacin_placanja_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_tvrtka_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_narucitelj_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stol_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_kasa_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_artikal_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_napojnica_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_popust_DA_NE)
            SET_GUI_FORMS_LABEL_STATIC(lbl_fiskal_DA_NE)

            SET_GUI_FORMS_LABEL_MAIN(lbl_dateStartEnd)

            SET_GUI_FORMS_LABEL_MAIN(lbl_konobar_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_nacin_placanja_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tvrtka_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_narucitelj_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_stol_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kasa_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_artikal_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_napojnica_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_popust_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_fiskal_name)


            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            '****************************************
            'BUTTONS 
            '****************************************
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'Buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Search)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TisakRacuna)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC mode hides both button panels and every touch button, and relies on the keyboard
            ' handler in KeyDown instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                ' With the side and bottom panels hidden, Fill lets the grid take the space they
                ' used.
                UltraGrid_Main.Dock = DockStyle.Fill


                UltraButton_Search.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Prikaz.Visible = False
                UltraButton_TisakRacuna.Visible = False
                UltraButton_PregledSadrzaja.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                Panel_Buttons_UpDown.Visible = False

                ' The F-key legend is the only hint of the commands when the buttons are hidden.
                lab_F_options.Visible = True

            Else

                ' In any other mode the buttons and the up/down panel are shown, and the key
                ' legend is hidden.
                UltraButton_Search.Visible = True
                UltraButton_Redoslijed.Visible = True
                UltraButton_Prikaz.Visible = True
                UltraButton_TisakRacuna.Visible = True
                UltraButton_PregledSadrzaja.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                Panel_Buttons_UpDown.Visible = True

                lab_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Resize Panels for Buttons
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Splits the panel height evenly between the four navigation buttons with a gap of
        ' var_RazmakIzmedjuBotuna between them, and gives any rounding remainder to the last
        ' button.
        Try
            Dim count_buttons As Integer = 4
            Dim panel_Height As Integer = Panel_Buttons_UpDown.Height
            ' "/" gives a Double and CInt rounds to the nearest integer. For example, height 401
            ' with gap 10 gives (401 - 30) / 4 = 92.75, which rounds to 93.
            Dim singleHeight As Integer = CInt((panel_Height - (count_buttons - 1) * var_RazmakIzmedjuBotuna) / count_buttons)

            UltraButton_page_up.Height = singleHeight
            UltraButton_up.Height = singleHeight
            UltraButton_down.Height = singleHeight
            UltraButton_page_down.Height = singleHeight

            ' Button tops are 0, h+gap, 2h+2gap and 3h+3gap; with h = 93 and gap = 10 that is 0,
            ' 103, 206 and 309.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, singleHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * singleHeight + 2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * singleHeight + 3 * var_RazmakIzmedjuBotuna)

            ' The last button is stretched or shrunk to reach the panel bottom exactly; in the
            ' example above it gets 401 - 309 = 92.
            UltraButton_page_down.Height = panel_Height - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240548" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the six bottom buttons the same way across the width; from left to right they are
    ''' Redoslijed, Prikaz, PregledSadrzaja, Search, TisakRacuna, Cancel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim count_buttons As Integer = 6
            Dim panel_Width As Integer = Panel_Bottom_Buttons.Width
            ' For example, width 650 with gap 10 gives (650 - 50) / 6 = 100 per button, placed at
            ' X = 0, 110, 220, 330, 440 and 550.
            Dim singleWidth As Integer = CInt((panel_Width - (count_buttons - 1) * var_RazmakIzmedjuBotuna) / count_buttons)

            UltraButton_Redoslijed.Width = singleWidth
            UltraButton_Prikaz.Width = singleWidth
            UltraButton_Search.Width = singleWidth
            UltraButton_PregledSadrzaja.Width = singleWidth
            UltraButton_TisakRacuna.Width = singleWidth
            UltraButton_Cancel.Width = singleWidth


            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Prikaz.Location = New Point(singleWidth + var_RazmakIzmedjuBotuna, UltraButton_Prikaz.Location.Y)
            UltraButton_PregledSadrzaja.Location = New Point((2 * singleWidth + 2 * var_RazmakIzmedjuBotuna), UltraButton_TisakRacuna.Location.Y)
            UltraButton_Search.Location = New Point((3 * singleWidth + 3 * var_RazmakIzmedjuBotuna), UltraButton_Search.Location.Y)
            UltraButton_TisakRacuna.Location = New Point((4 * singleWidth + 4 * var_RazmakIzmedjuBotuna), UltraButton_TisakRacuna.Location.Y)
            UltraButton_Cancel.Location = New Point((5 * singleWidth + 5 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)

            ' Cancel fills whatever width is left up to the panel edge, absorbing the rounding
            ' from CInt.
            UltraButton_Cancel.Width = panel_Width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240549" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            ' Keeps the selection highlight on whichever row becomes active, whether by keys,
            ' navigation buttons, search or the Load jump.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240022" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Runs when the grid builds its layout for a data source. It hides every column and blocks
    ''' editing, sets the font size from config and applies the bill-list appearance. It then starts
    ''' the layout cycle.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' Every column starts hidden and read-only; the appearance helpers below decide which
            ' ones reappear.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)

            ' Setting VIEW_1 before calling StartOption_PRIKAZ makes the first layout shown MAIN_1
            ' and leaves the cycle pointing at VIEW_2.
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1
            StartOption_PRIKAZ()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240023" & vbNewLine & ex.ToString)
        End Try

    End Sub

#Region "NAVIGATION BTNS"
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try

            Dim Var_UltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Only the grid and the button's Name reach the helper, so the designer names of these
            ' four buttons are what tell it which move was pressed.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Var_UltraButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56478833" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "MAIN FORM BUTTONS"

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Search.Click, UltraButton_Redoslijed.Click, UltraButton_PregledSadrzaja.Click, UltraButton_Prikaz.Click, UltraButton_TisakRacuna.Click, UltraButton_Cancel.Click
        Try

            ' Routes every bottom button through one handler by its Name; renaming a button in the
            ' designer makes its case never match, and the click then does nothing.
            Dim Var_UltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Var_UltraButton.Name

                Case "UltraButton_Search"
                    StartOption_PRETRAGA()

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_PregledSadrzaja"
                    StartOption_DETALJI_RACUNA()

                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()

                Case "UltraButton_TisakRacuna"
                    StartOption_PRINT()

                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("818923" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Asks for a bill number and, on OK, looks it up in the grid. An empty entry gives an error
    ''' message. A match is selected, activated and opened in the details form. No match gives a
    ''' not-found message.
    ''' </summary>
    Public Sub StartOption_PRETRAGA()
        Try

            Dim SearchDialog As New frm_Input_RACUN_BROJ
            SearchDialog.ShowDialog()


            ' Cancelling the search dialog ends the method with no message.
            If SearchDialog.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Repaints this form and processes pending messages so the closed dialog's area is
                ' redrawn before the row scan.
                Me.Refresh()
                Windows.Forms.Application.DoEvents()


                Dim var_SearchedBroj As String = SearchDialog.SelBillNumberText
                If SearchDialog.SelBillNumberText <> "" Then

                    'Pronalazak selektiranog artikla po broju racuna i activation of record
                    Dim Var_GridBrojRacuna As String
                    Dim Var_GridBrojRacunaFULL As String
                    Dim i As Integer
                    ' Rows are scanned in their displayed order and the first row whose rz_broj or
                    ' rz_broj_full text equals the input wins; later duplicates are never reached.
                    For i = 0 To UltraGrid_Main.Rows.Count - 1
                        ' Both cell values are turned into text first, so the comparison is plain
                        ' string equality with the typed number.
                        Var_GridBrojRacuna = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("rz_broj").Value)
                        Var_GridBrojRacunaFULL = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("rz_broj_full").Value)
                        If var_SearchedBroj = Var_GridBrojRacuna Or var_SearchedBroj = Var_GridBrojRacunaFULL Then
                            UltraGrid_Main.Rows(i).Selected = True
                            ' Activating the row also selects it through AfterRowActivate, and
                            ' StartOption_DETALJI_RACUNA reads ActiveRow, so activation has to
                            ' happen before that call.
                            UltraGrid_Main.Rows(i).Activate()

                            Me.Refresh()
                            Windows.Forms.Application.DoEvents()

                            ' Opens the found bill at once, then leaves so the not-found message
                            ' below is skipped.
                            StartOption_DETALJI_RACUNA()

                            Exit Sub
                        End If
                    Next

                    ' Reached only when no grid row matched the entered number.
                    Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_NO_BILL_PRESENT, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()

                Else
                    Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_EMPTY_BILL_NUMBER, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()
                End If


            End If


        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813243318" & vbNewLine & ex.ToString)

        End Try
    End Sub
    Public Sub StartOption_REDOSLIJED()
        Try

            ' Shows the sort choices from GetDatatable_REDOSLIJED and, on OK, stores the picked
            ' SortIndex on the current object before re-sorting.
            Dim SortBy As New frm_Pub_LIST_SELECT_SORTBY
            SortBy.SetData(GetDatatable_REDOSLIJED)
            SortBy.ShowDialog()

            If SortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Reads the SortIndex column of the row picked in the dialog; its value is one of
                ' the numbers from GetDatatable_REDOSLIJED.
                var_CurrentObj.SortBy_Index = CType(SortBy.sel_SortByRow.Cells("SortIndex").Value, Integer)
                Apply_SortByCurrentIndex()
            End If


        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240018" & vbNewLine & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Opens the full bill behind the active row. It does nothing when no row is active or when the
    ''' database lookup returns Nothing.
    ''' </summary>
    Public Sub StartOption_DETALJI_RACUNA()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' rz_id_pk is the key passed to the database lookup; its cell value is converted
                ' to an integer first.
                Dim Var_Racun_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
                Dim Var_RacunObj As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(Var_Racun_ID)

                ' A Nothing result opens no form and shows no message.
                If Var_RacunObj IsNot Nothing Then
                    Dim RacunItem As New frm_Pregledi_RACUN_Item
                    RacunItem.SetData(Var_RacunObj)
                    RacunItem.ShowDialog()
                End If

            End If


        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240019" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Holds the layout that the next StartOption_PRIKAZ call will apply, not the one currently
    ''' shown.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index
    ''' <summary>
    ''' Applies the layout for the stored value and then advances it, cycling VIEW_0 through VIEW_6
    ''' and back. For example, after InitializeLayout shows MAIN_1, the first F9 press shows MAIN_2,
    ''' and the press after MAIN_6 shows MAIN_0.
    ''' </summary>
    Public Sub StartOption_PRIKAZ()
        Try


            'Main Grid
            Select Case enum_RacuniListView

                Case Enum_Racuni_View_Index.VIEW_0
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1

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
                    ' The cycle wraps here, so repeated presses keep rotating through the seven
                    ' layouts.
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0

            End Select

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240020" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartOption_PRINT()
        Try

            ' Lets the user pick an output. The result is read only through v_Selected_Index: 1
            ' POS printer, 2 A4, 3 PDF, 4 Excel, 5 email. Any other value does nothing.
            Dim SelectPrint As New frm_Pub_PRINT_SELECT
            SelectPrint.ShowDialog()

            ' Redraws this form after the selection dialog closes and before the chosen output
            ' starts.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            Select Case SelectPrint.v_Selected_Index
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

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813240021" & vbNewLine & ex.ToString)

        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try

            ' The POS print form receives the configured POS printer and the query total, then the
            ' whole result object with the print index that names this report.
            Dim Print_POS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.TOT_Total)
            Print_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA)
            Print_POS.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813246700" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try

            Dim A4_Print As New frm_Pub_PRINT_A4

            ' The A4 print form gets the same result object and print index as the POS printout.
            A4_Print.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA)
            A4_Print.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813246701" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try

            Dim FileName As String
            ' The file name is the two trimmed fiskalizacija config values joined by "_", then the
            ' report title and the query's start and end dates. Without a time filter, both dates
            ' print as 01.01.0001.
            FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUNI_FILTRIRANI & " " & var_CurrentObj.var_QueryDetails.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.var_QueryDetails.var_UseTime_End.ToString("dd.MM.yyyy")

            ' The PDF helper receives the same print index and result object as the printers.
            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA, FileName, var_CurrentObj)

        Catch ex As Exception
            ' Unlike the other actions, export errors are also shown to the user with the
            ' exception message before being logged.
            Dim MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813246745" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim FileName As String
            ' Uses the same file name pattern as the PDF export.
            FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUNI_FILTRIRANI & " " & var_CurrentObj.var_QueryDetails.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.var_QueryDetails.var_UseTime_End.ToString("dd.MM.yyyy")

            ' Besides the result object, the Excel helper also receives the grid itself.
            mod_PRINT_EXCEL.mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA, FileName, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Dim MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813246702" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try


            Dim FileName As String
            ' The email export uses the same file name pattern as the PDF and Excel exports.
            FileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUNI_FILTRIRANI & " " & var_CurrentObj.var_QueryDetails.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.var_QueryDetails.var_UseTime_End.ToString("dd.MM.yyyy")

            ' The email helper gets the same print index and result object as the other outputs.
            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA, FileName, var_CurrentObj)

        Catch ex As Exception
            Dim MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8813246703" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

End Class
