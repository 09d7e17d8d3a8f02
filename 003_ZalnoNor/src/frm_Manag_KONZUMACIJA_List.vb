''' <summary>
''' A list form that shows the KONZUMACIJA rows matching a query and lets the user sort, open,
''' delete, export and turn the whole list into an IZDATNICA. A caller hands a
''' cls_man_KONZUMACIJA_List to SetData; the form keeps it in var_CurrentObj, shows its filter
''' criteria in labels, binds the grid to its Konzumacije_DView and shows its Total_Ukupno. F-keys
''' and the touch buttons both lead into the same StartOption_ methods, so each action behaves the
''' same whichever way it is started. Actions that change the database either edit the grid in place
''' (single delete) or reload the whole object through StartOption_REFRESH, which runs the stored
''' QueryObj again and passes the result back through SetData. The license program type decides
''' which input set is visible: F-key hint labels for PC, on-screen buttons otherwise.
''' </summary>
Public Class frm_Manag_KONZUMACIJA_List

    ''' <summary>
    ''' The list object currently shown, set only through SetData and replaced by
    ''' StartOption_REFRESH; the sort, print, export and IZDATNICA actions all read it, so they need
    ''' SetData to have been called first.
    ''' </summary>
    Public var_CurrentObj As cls_man_KONZUMACIJA_List

    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Skinning runs before the texts are set and before the border style is chosen; no
            ' step here reads var_CurrentObj, so the constructor does not depend on SetData having
            ' run.
            Display_GUI()
            SetAllStaticStrings()

            ' The toolbar setting picks the frame: FixedSingle keeps a non-resizable title bar,
            ' while None draws the form without any border or caption.
            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True) Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432000" + vbCrLf + ex.ToString)

        End Try

    End Sub

    'LOADING
    ' ##########################################################################################################################################
    Private Sub frm_konzumacije_lista_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            '   INITIAL OPTIONS (REQUIRED)
            UltraGrid_Main.BeginUpdate()
            ' DoEvents runs pending window messages so the grid has processed its bound rows
            ' before the jump to the last row; BeginUpdate and EndUpdate keep the grid from
            ' repainting during the move.
            System.Windows.Forms.Application.DoEvents()
            ' Moves the active row to the end of the grid, so the newest entry in the current sort
            ' order is selected when the form opens, provided rows are already bound at load time.
            Call UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432001" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'SHORTCUTS PREVIEW
    ' ##########################################################################################################################################
    Private Sub frm_konzumacije_lista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            '   KEY DOWN
            Select Case e.KeyCode

                ' Each key runs the same StartOption_ method as the matching touch button in
                ' UltraButton_All_Click, so changes to an action belong in the StartOption_
                ' method, not in either handler.
                Case Keys.F2
                    Call StartOption_REDOSLIJED()

                Case Keys.F4
                    Call StartOption_KREIRAJ_IZDATNICU()

                Case Keys.F7
                    Call StartOption_PRINT()

                Case Keys.F8
                    Call StartOption_DELETE()

                Case Keys.F12
                    Call StartOption_DELETE_ALL()

                Case Keys.Enter
                    Call StartOption_DETALJI()

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller, the same as the Cancel button.
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.F10
                    Call memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    Call memFrm_Calendar.ShowDialog()


                ' F3, F5, F6 and F9 have empty branches, so these keys are swallowed by the Select
                ' without doing anything.
                Case Keys.F3

                Case Keys.F5

                Case Keys.F6

                Case Keys.F9

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432002" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'SET STATIC STRINGS
    ' ##########################################################################################################################################
    Public Sub SetAllStaticStrings()

        Try

            ' The form caption and the headline label share one text; all texts come from shared
            ' string values, so this method can be called again to redraw every caption after
            ' those values change.
            Me.Text = frmListaKonzumacija_LblMain
            lbl_stat1_time.Text = str_PT_VREMENSKI_INTERVAL
            lbl_stat1_konobar.Text = str_PT_KONOBAR
            lbl_stat1_narucitelj.Text = str_PT_OSOBA
            lbl_stat1_stol.Text = str_PT_STOL
            lbl_stat1_tvrtka.Text = str_PT_TVRTKA
            lbl_stat1_kasa.Text = str_PT_KASA

            lab_F_options_1.Text = frmListaKonzumacija_Fopt_1
            lab_F_options_2.Text = frmListaKonzumacija_Fopt_2

            lbl_stat_total.Text = str_PT_UKUPNO

            lbl_main_description.Text = frmListaKonzumacija_LblMain

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Delete.Text = str_Btn_BRISI_ODABRANU_KONZUMACIJU
            UltraButton_Delete_all.Text = str_Btn_BRISI_SVE_KONZUMACIJE
            UltraButton_Details.Text = str_Btn_DETALJI
            UltraButton_KreirajIzdatnicu.Text = str_Btn_KREIRAJ_IZDATNICU

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432003" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'GET SELECTED KONZUMACIJA OBJECT
    ' ##########################################################################################################################################
    Public Function GetSelectedKonzumacijaObject() As cls_man_KONZUMACIJA_Item

        Try

            '   GET SELECTED KONZUMACIJA
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                Dim w_Row = UltraGrid_Main.ActiveRow
                ' The ID comes from the hidden kzz_id_pk column, which keeps its value even though
                ' InitializeLayout hides every column it does not set up; the conversion helper
                ' turns the database cell value into an application integer.
                Dim w_var_INT_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(w_Row.Cells.Item("kzz_id_pk").Value))

                ' The item is read fresh from the database by ID rather than built from the grid
                ' cells, so callers get the stored record even if the grid view is stale.
                GetSelectedKonzumacijaObject = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_BY_ID(w_var_INT_ID)

            Else
                ' No active row gives Nothing, and so does any exception in the lookup; callers
                ' such as StartOption_DETALJI must treat Nothing as "nothing selected".
                GetSelectedKonzumacijaObject = Nothing

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432004" + vbCrLf + ex.ToString)
            GetSelectedKonzumacijaObject = Nothing

        End Try

    End Function
    ' ##########################################################################################################################################

    'SET DATA OBJECT
    ' ##########################################################################################################################################
    Public Sub SetData(ByVal inObj As cls_man_KONZUMACIJA_List)

        Try

            ' The object is stored first, because the labels below, Apply_SortByCurrentIndex and
            ' every later action read var_CurrentObj rather than the parameter.
            var_CurrentObj = inObj

            '   FILTER
            If var_CurrentObj.QueryObj.var_Filter_Description <> "" Then
                ' An empty description clears the label entirely, so no lone filter prefix is
                ' shown when there is no filter.
                lbl_filter.Text = str_PT_FILTER + " " + var_CurrentObj.QueryObj.var_Filter_Description
            Else
                lbl_filter.Text = ""
            End If

            '   PERIOD
            If var_CurrentObj.QueryObj.var_UseTime_Start.Year <> 1 Then
                ' An unset DateTime has Year 1, so a start time that was never assigned counts as
                ' "no period"; any real start date takes this branch and shows both ends of the
                ' range in dd.MM.yyyy form.
                lbl_time_DA_NE.Text = str_DA
                lbl_time_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                lbl_dateStartEnd.Text = var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") + " - " + var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")

            Else
                lbl_time_DA_NE.Text = str_NE
                lbl_time_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                lbl_dateStartEnd.Text = ""

            End If

            '   KONOBAR
            If var_CurrentObj.QueryObj.var_UseKonobar_ID <> -1 Then
                ' For each criterion below, an ID of -1 means the criterion is not in use, so the
                ' label shows the "no" text in the error color and the name label is cleared; any
                ' other ID shows the "yes" text in the OK color with the stored name.
                lbl_konobar_DA_NE.Text = str_DA
                lbl_konobar_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                lbl_konobar_name.Text = var_CurrentObj.QueryObj.var_UseKonobar_Name

            Else
                lbl_konobar_DA_NE.Text = str_NE
                lbl_konobar_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                lbl_konobar_name.Text = ""

            End If

            '   NARUCITELJ
            If var_CurrentObj.QueryObj.var_UseNarucitelj_ID <> -1 Then
                lbl_narucitelj_DA_NE.Text = str_DA
                lbl_narucitelj_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                lbl_narucitelj_name.Text = var_CurrentObj.QueryObj.var_UseNarucitelj_Name

            Else
                lbl_narucitelj_DA_NE.Text = str_NE
                lbl_narucitelj_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                lbl_narucitelj_name.Text = ""

            End If

            '   STOL
            If var_CurrentObj.QueryObj.var_UseStol_ID <> -1 Then
                lbl_stol_DA_NE.Text = str_DA
                lbl_stol_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                lbl_stol_name.Text = var_CurrentObj.QueryObj.var_UseStol_Name

            Else
                lbl_stol_DA_NE.Text = str_NE
                lbl_stol_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                lbl_stol_name.Text = ""

            End If

            '   TVRTKA
            If var_CurrentObj.QueryObj.var_UseTvrtka_ID <> -1 Then
                lbl_tvrtka_DA_NE.Text = str_DA
                lbl_tvrtka_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                lbl_tvrtka_name.Text = var_CurrentObj.QueryObj.var_UseTvrtka_Name

            Else
                lbl_tvrtka_DA_NE.Text = str_NE
                lbl_tvrtka_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                lbl_tvrtka_name.Text = ""

            End If

            '   KASA
            If var_CurrentObj.QueryObj.var_UseKasa_ID <> -1 Then
                lbl_kasa_DA_NE.Text = str_DA
                lbl_kasa_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                lbl_kasa_name.Text = var_CurrentObj.QueryObj.var_UseKasa_Name

            Else
                lbl_kasa_DA_NE.Text = str_NE
                lbl_kasa_DA_NE.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                lbl_kasa_name.Text = ""

            End If

            '   SET DATA TO GRID
            Me.UltraGrid_Main.DataSource = var_CurrentObj.Konzumacije_DView
            ' Every call resets the sort to index 1, which also holds when StartOption_REFRESH
            ' calls this method, so a reload always returns to the first sort order whatever the
            ' user chose before.
            var_CurrentObj.SortBy_Index = 1

            ' Sorting is applied to the DataView the grid is bound to, so the grid reorders
            ' without being rebound.
            Call Apply_SortByCurrentIndex()

            ' The caption count is read from the grid after binding, so it follows the rows the
            ' grid shows and not a separate count on the list object.
            Me.UltraGrid_Main.Text = frmListaKonzumacija_GridCaption + " " + CStr(UltraGrid_Main.Rows.Count)

            ' Total_Ukupno is formatted with at least one integer digit, two decimals and group
            ' separators from the current culture; for example 1234.5 shows as 1,234.50 under a
            ' culture that uses a comma and a point.
            lbl_TOTAL.Text = var_CurrentObj.Total_Ukupno.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432005" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'SORT BY OPTION
    ' ##########################################################################################################################################
    Public Sub Apply_SortByCurrentIndex()

        Try

            ' The six indexes must match the SortIndex values built in GetDatatable_REDOSLIJED; an
            ' index outside 1–6 leaves the current sort and description unchanged.
            Select Case var_CurrentObj.SortBy_Index

                Case 1
                    ' A DataView sort string with only a column name sorts ascending; the same
                    ' description text is written both to the list object, where other code can
                    ' read it, and to the on-screen label.
                    var_CurrentObj.Konzumacije_DView.Sort = "kzz_broj_full"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_BROJ
                    lbl_SortByDescription.Text = str_REDOSLIJED + " " + str_SortBy_BROJ

                Case 2
                    var_CurrentObj.Konzumacije_DView.Sort = "kzz_iznos"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_IZNOS
                    lbl_SortByDescription.Text = str_REDOSLIJED + " " + str_SortBy_IZNOS

                Case 3
                    var_CurrentObj.Konzumacije_DView.Sort = "kn_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KONOBARI
                    lbl_SortByDescription.Text = str_REDOSLIJED + " " + str_SortBy_KONOBARI

                Case 4
                    var_CurrentObj.Konzumacije_DView.Sort = "tv_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = str_REDOSLIJED + " " + str_SortBy_TVRTKA

                Case 5
                    var_CurrentObj.Konzumacije_DView.Sort = "na_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_OSOBA
                    lbl_SortByDescription.Text = str_REDOSLIJED + " " + str_SortBy_OSOBA

                Case 6
                    var_CurrentObj.Konzumacije_DView.Sort = "ks_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KASE
                    lbl_SortByDescription.Text = str_REDOSLIJED + " " + str_SortBy_KASE

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432006" + vbCrLf + ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the rows shown by the sort picker: an Int32 SortIndex, read back in
    ''' StartOption_REDOSLIJED, and a display name. A new sort option needs a row here and a
    ''' matching Case in Apply_SortByCurrentIndex.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable

        Dim w_dt_Data As New DataTable

        w_dt_Data.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        w_dt_Data.Columns.Add("SortByName", System.Type.GetType("System.String"))

        ' Rows are added in index order 1 to 6, which is the order the picker receives them in.
        Call w_dt_Data.Rows.Add(1, str_SortBy_BROJ)
        Call w_dt_Data.Rows.Add(2, str_SortBy_IZNOS)
        Call w_dt_Data.Rows.Add(3, str_SortBy_KONOBARI)
        Call w_dt_Data.Rows.Add(4, str_SortBy_TVRTKA)
        Call w_dt_Data.Rows.Add(5, str_SortBy_OSOBA)
        Call w_dt_Data.Rows.Add(6, str_SortBy_KASE)

        GetDatatable_REDOSLIJED = w_dt_Data

    End Function
    ' ##########################################################################################################################################

    'DISPLAY GUI
    ' ##########################################################################################################################################
    Private Sub Display_GUI()

        Try

            ' All controls are styled through shared SET_GUI_FORMS_ helpers by role (headline,
            ' count, static caption, main value, F-key hint, grid, button), so the look is set
            ' centrally and not per control here.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_filter)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_time)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_narucitelj)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_tvrtka)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_kasa)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_time_DA_NE)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_konobar_DA_NE)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_narucitelj_DA_NE)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stol_DA_NE)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_tvrtka_DA_NE)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_kasa_DA_NE)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_dateStartEnd)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_konobar_name)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_narucitelj_name)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_stol_name)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_tvrtka_name)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_kasa_name)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_total)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KreirajIzdatnicu)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Details)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete_all)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' The PC program type uses keyboard input only: both button panels are hidden and the
            ' grid is docked to fill the freed space, while the F-key hint labels are shown
            ' instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                ' Filling is needed because the hidden panels no longer take up room; without it
                ' the grid keeps its designer size and leaves an empty area.
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Redoslijed.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_KreirajIzdatnicu.Visible = False

                UltraButton_Details.Visible = False
                UltraButton_Delete.Visible = False
                UltraButton_Delete_all.Visible = False

                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                ' Every other program type shows all touch buttons and hides the F-key hints;
                ' panel visibility is not set in this branch, so it keeps its designer value.
                UltraButton_Redoslijed.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_KreirajIzdatnicu.Visible = True

                UltraButton_Details.Visible = True
                UltraButton_Delete.Visible = True
                UltraButton_Delete_all.Visible = True

                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432007" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'GUI
    ' ##########################################################################################################################################
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            '   PROMJENJIVE 
            Dim var_BrojBotunaIznosaOstavka As Integer = 4
            Dim var_CelaVisinaDostupna As Integer = Me.Panel_Buttons_UpDown.Height
            ' Splits the panel height into four equal buttons with three gaps between them. If the
            ' panel were 200 pixels tall and the gap 5, (200 - 3*5) / 4 = 46.25, which CInt turns
            ' into 46.
            Dim var_JedanBotunVisina As Integer = CInt(((var_CelaVisinaDostupna) - ((var_BrojBotunaIznosaOstavka - 1) * var_RazmakIzmedjuBotuna)) / var_BrojBotunaIznosaOstavka)

            '   SET HEIGHT
            Me.UltraButton_page_up.Height = var_JedanBotunVisina
            Me.UltraButton_up.Height = var_JedanBotunVisina
            Me.UltraButton_down.Height = var_JedanBotunVisina
            Me.UltraButton_page_down.Height = var_JedanBotunVisina

            '   SET LOCATION
            Me.UltraButton_page_up.Location = New Drawing.Point(Me.UltraButton_page_up.Location.X, 0)
            ' Each button sits one button height plus one gap below the previous one; with the
            ' numbers above the tops are 0, 51, 102 and 153.
            Me.UltraButton_up.Location = New Drawing.Point(Me.UltraButton_up.Location.X, var_JedanBotunVisina + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Drawing.Point(Me.UltraButton_down.Location.X, (2 * var_JedanBotunVisina) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Drawing.Point(Me.UltraButton_page_down.Location.X, (3 * var_JedanBotunVisina) + (3 * var_RazmakIzmedjuBotuna))

            ' The last button is stretched or shrunk to reach the panel's bottom edge, taking up
            ' the rounding remainder; with the numbers above page_down becomes 200 - 153 = 47
            ' pixels tall.
            Me.UltraButton_page_down.Height = var_CelaVisinaDostupna - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432008" + vbCrLf + ex.ToString)

        End Try

    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try

            '   PROMJENJIVE 
            Dim var_BrojBotunaIznosaOstavka As Integer = 7
            Dim var_CelaVisinaDostupna As Integer = Me.Panel_Bottom_Buttons.Width
            ' The same sharing scheme as the up/down panel, spread across the width for seven
            ' buttons and six gaps; a 700-pixel panel with a gap of 5 gives (700 - 30) / 7 =
            ' 95.71, rounded by CInt to 96.
            Dim var_JedanBotunSirina As Integer = CInt(((var_CelaVisinaDostupna) - ((var_BrojBotunaIznosaOstavka - 1) * var_RazmakIzmedjuBotuna)) / var_BrojBotunaIznosaOstavka)

            '   SET SAME VALUE FOR WIDTH
            Me.UltraButton_Redoslijed.Width = var_JedanBotunSirina
            Me.UltraButton_Delete.Width = var_JedanBotunSirina
            Me.UltraButton_Delete_all.Width = var_JedanBotunSirina
            Me.UltraButton_Details.Width = var_JedanBotunSirina
            Me.UltraButton_KreirajIzdatnicu.Width = var_JedanBotunSirina
            Me.UltraButton_Tisak.Width = var_JedanBotunSirina
            Me.UltraButton_Cancel.Width = var_JedanBotunSirina

            '   SET LOCATION
            Me.UltraButton_Redoslijed.Location = New Drawing.Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Delete.Location = New Drawing.Point((var_JedanBotunSirina + var_RazmakIzmedjuBotuna), Me.UltraButton_Delete.Location.Y)
            Me.UltraButton_Delete_all.Location = New Drawing.Point((2 * var_JedanBotunSirina) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Delete_all.Location.Y)
            Me.UltraButton_Details.Location = New Drawing.Point((3 * var_JedanBotunSirina) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Details.Location.Y)
            Me.UltraButton_KreirajIzdatnicu.Location = New Drawing.Point((4 * var_JedanBotunSirina) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Tisak.Location = New Drawing.Point((5 * var_JedanBotunSirina) + (5 * var_RazmakIzmedjuBotuna), Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Drawing.Point((6 * var_JedanBotunSirina) + (6 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)

            ' The Cancel button absorbs the rounding so the row ends exactly at the panel's right
            ' edge; with the numbers above the left edges are 0, 101, 202, 303, 404, 505 and 606,
            ' so Cancel becomes 700 - 606 = 94 pixels wide.
            Me.UltraButton_Cancel.Width = var_CelaVisinaDostupna - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432009" + vbCrLf + ex.ToString)

        End Try

    End Sub

    '   GRID
    ' ##########################################################################################################################################
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        ' Activating a row also selects it, so the highlighted row and the row the actions use
        ' (ActiveRow) stay the same row.
        Try

            '   MAKE SURE IS SELECTED
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432010" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    '   GRID LAYOUT
    ' ##########################################################################################################################################
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' Every column is first hidden and made read-only, so only the nine columns set up
            ' below are shown; a new column from the data source stays invisible until it is added
            ' here.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The last argument is the display position, 0 to 8, in the order the calls appear;
            ' the format string applies to the date and amount columns, such as N2 for two
            ' decimals on kzz_iznos.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzz_broj_full", str_GridHeader_BROJ, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzz_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzz_nadnevak", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 130, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_STOL, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "tv_ime", str_GridHeader_TVRTKA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "na_ime", str_GridHeader_OSOBA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ks_name", str_GridHeader_KASA, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            ' The amount is shown with N2 in the grid, while the total label uses a custom format
            ' that gives the same two decimals.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kzz_iznos", str_GridHeader_IZNOS, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432011" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    '   BUTTONS ON CONTROL PANEL (UP, DOWN)
    ' ##########################################################################################################################################
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click

        Try

            ' All four arrow buttons share this handler; the sender is cast to UltraButton, so
            ' only those buttons may be wired to it.
            Dim w_mySender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The button's Name string is what the shared helper receives, so renaming one of
            ' these controls changes the value passed to it.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, w_mySender.Name)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432012" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'BUTTONS CONTROL PANEL
    ' ##########################################################################################################################################
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Delete_all.Click, UltraButton_Tisak.Click, UltraButton_Details.Click, UltraButton_Delete.Click, UltraButton_Redoslijed.Click, UltraButton_KreirajIzdatnicu.Click

        Try

            Dim w_mySender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The sender's Name is compared with each button's Name, so every button wired here
            ' must have a distinct Name; a button with no matching Case does nothing.
            Select Case w_mySender.Name

                Case UltraButton_Redoslijed.Name
                    Call StartOption_REDOSLIJED()

                Case UltraButton_Tisak.Name
                    Call StartOption_PRINT()

                Case UltraButton_Details.Name
                    Call StartOption_DETALJI()

                Case UltraButton_Delete.Name
                    Call StartOption_DELETE()

                Case UltraButton_Delete_all.Name
                    Call StartOption_DELETE_ALL()

                Case UltraButton_KreirajIzdatnicu.Name
                    Call StartOption_KREIRAJ_IZDATNICU()

                Case UltraButton_Cancel.Name
                    ' Same effect as Escape in the KeyDown handler: the modal form closes with
                    ' Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432013" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION REDOSLIJED
    ' ##########################################################################################################################################
    Public Sub StartOption_REDOSLIJED()

        Try

            Dim w_frm As New frm_Pub_LIST_SELECT_SORTBY

            ' The picker is filled with the same index/name table that Apply_SortByCurrentIndex
            ' relies on.
            Call w_frm.SetData(GetDatatable_REDOSLIJED)

            Call w_frm.ShowDialog()

            If w_frm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Only an OK result changes the sort; SortIndex is read from the row the picker
                ' exposes and stored on the list object before the sort is applied.
                var_CurrentObj.SortBy_Index = CInt(w_frm.sel_SortByRow.Cells("SortIndex").Value)

                ' Unlike SetData this keeps the user's choice, but a later refresh resets it to
                ' index 1.
                Call Apply_SortByCurrentIndex()

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432014" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION DETALJI
    ' ##########################################################################################################################################
    Public Sub StartOption_DETALJI()

        Try

            '   GET SELECTED KONZUMACIJA
            Dim w_KonzumacijaObj As cls_man_KONZUMACIJA_Item = GetSelectedKonzumacijaObject()

            ' A Nothing result covers both "no active row" and a failed lookup, and both lead to
            ' the same timed "empty" message.
            If w_KonzumacijaObj Is Nothing = False Then
                '   SELECTED ROW VALID

                Dim w_frm_Item As New frm_Manag_KONZUMACIJA_Item
                ' The detail form gets the freshly loaded item; the list is not reloaded after the
                ' detail dialog closes, so changes made there show up only after a refresh.
                Call w_frm_Item.SetData(w_KonzumacijaObj)
                Call w_frm_Item.ShowDialog()

            Else
                '   SELECTED ROW NOT VALID
                Dim w_MessageObj As New frm_Pub_MESSAGEBOX_TIMER(frmListaKonzumacija_Msg_Empty, Enum_MessageBox.MSG_ERROR)
                Call w_MessageObj.ShowDialog()

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432015" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION BRISI ODABRANI
    ' ##########################################################################################################################################
    Public Sub StartOption_DELETE()

        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing = False Then
                '   VAIDNA SELEKTIRANA VRIJEDNOST

                If varConfig_KONOBAR_VODITELJ_USED Is Nothing = False Then
                    ' The permission check runs only when varConfig_KONOBAR_VODITELJ_USED is set;
                    ' when it is Nothing, deletion goes ahead without this check.
                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_KONZUMACIJA_BRISANJE = False Then
                        Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                        Call w_MessageObjInfo.ShowDialog()
                        Exit Sub
                    End If
                End If

                ' ID, number and amount are read before the question dialog and before the row is
                ' removed, because the activity log entry written after the delete still needs
                ' them.
                Dim var_INT_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells.Item("kzz_id_pk").Value))
                Dim var_PersonName As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.ActiveRow.Cells.Item("kzz_broj_full").Value)
                Dim var_Iznos As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.UltraGrid_Main.ActiveRow.Cells.Item("kzz_iznos").Value)

                ' The row index is kept so the row that moves into this position can be selected
                ' after the current one is removed.
                Dim var_RowPosition As Integer = Me.UltraGrid_Main.ActiveRow.Index

                '   ASK DELETE ?
                Dim w_MessageObj As New frm_Pub_MESSAGEBOX(frmListaKonzumacija_AskDelete, Enum_MessageBox.MSG_QUESTION)
                ' Deletion goes ahead only on OK; any other result leaves both database and grid
                ' unchanged.
                Call w_MessageObj.ShowDialog()

                ' Refresh and DoEvents repaint the form where the closed dialog was before the
                ' database call runs.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If w_MessageObj.DialogResult = Windows.Forms.DialogResult.OK Then
                    '   YES OPTION

                    '   DELETE FROM DATABSE
                    Dim var_InfoID As Integer = -1
                    ' The database delete runs before the grid row is removed; if it throws, the
                    ' catch block shows the error and the row stays in the grid, so grid and
                    ' database do not go out of step.
                    var_InfoID = var_DatabaseObject.DBase_Management_Delete_KONZUMACIJA_BY_ID(var_INT_ID)

                    ' False suppresses the grid's own delete prompt, since the user has already
                    ' confirmed. Only the grid row is removed: Total_Ukupno and the total label
                    ' keep their old value until a refresh.
                    Me.UltraGrid_Main.ActiveRow.Delete(False)

                    '   SELECT NEXT ROW
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, var_RowPosition)

                    '   TITLE WITH ROW COUNT
                    Me.UltraGrid_Main.Text = frmListaKonzumacija_GridCaption + " " + CStr(UltraGrid_Main.Rows.Count)

                    '   WRITE ACTIVITY
                    Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_KONZUMACIJA_BRISANJE, str_ActLog_BRISANJE_KONZUMACIJE, str_PT_BROJ_KONZUMACIJE + " " + var_PersonName + ", " + str_PT_IZNOS + " " + var_Iznos.ToString("####,##0.00") + ".")

                End If


            Else
                ' RED NIJE ODABRAN
                Dim w_MessageObj As New frm_Pub_MESSAGEBOX_TIMER(frmListaKonzumacija_Msg_Empty, Enum_MessageBox.MSG_ERROR)
                Call w_MessageObj.ShowDialog()

            End If

        Catch ex As Exception
            ' Database errors are turned into a readable message for the user and also written
            ' with full detail to the error file.
            Dim var_ErrMess As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim w_frm_MsgBox As New frm_Pub_MESSAGEBOX(var_ErrMess, Enum_MessageBox.MSG_ERROR)
            Call w_frm_MsgBox.ShowDialog()

            Call mod_log_ErrorFileWrite("88545432016" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION DELETE ALL
    ' ##########################################################################################################################################
    Public Sub StartOption_DELETE_ALL()

        Try

            ' Deleting all needs at least one row in the grid; an empty grid gets the timed
            ' "empty" message.
            If Me.UltraGrid_Main.Rows.Count <> 0 Then
                '   DESIGN - list shoud contains at least one object


                If varConfig_SUPER_ADMIN.SupAdm_NARUDZBE_BRISANJE = False Then
                    ' The super admin flag is checked before the question is asked, so a
                    ' disallowed user is never asked to confirm.
                    Dim w_frmMsgBoxInfo As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN, Enum_MessageBox.MSG_ERROR)
                    Call w_frmMsgBoxInfo.ShowDialog()
                    Exit Sub
                End If

                ' Unlike the single delete, there is no KONOBAR_VODITELJ check here; only the
                ' super admin flag guards this action.
                Dim w_frmMsgBox As New frm_Pub_MESSAGEBOX(frmListaKonzumacija_AskDelete_All, Enum_MessageBox.MSG_QUESTION)
                Call w_frmMsgBox.ShowDialog()

                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' After OK each row's ID is deleted in the database in grid order, then the
                ' activity is logged with the list total and the query period, then
                ' StartOption_REFRESH reloads the list so the grid drops the removed rows.
                If w_frmMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    '   DESIGN

                    '   DELETE FROM LIST OBJECT !!!
                    Dim var_Iter As Integer
                    ' The count is taken once before the loop; the loop only deletes database
                    ' records and does not remove grid rows, so indexes 0 to count-1 stay valid
                    ' throughout.
                    Dim var_RowCount As Integer = Me.UltraGrid_Main.Rows.Count
                    Dim var_INT_ID As Integer

                    For var_Iter = 0 To (var_RowCount - 1)

                        ' The ID is read from each grid row's hidden kzz_id_pk cell, so only rows
                        ' the grid holds are deleted, not every record the query might match.
                        var_INT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.Rows(var_Iter).Cells.Item("kzz_id_pk").Value)

                        Dim var_InfoID As Integer = -1
                        ' Each delete is a separate call; if one throws, the loop stops, earlier
                        ' deletions stay done, and no activity entry or refresh happens before the
                        ' catch block reports the error.
                        var_InfoID = var_DatabaseObject.DBase_Management_Delete_KONZUMACIJA_BY_ID(var_INT_ID)

                    Next

                    '   WRITE ACTIVITY
                    Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_KONZUMACIJA_BRISANJE_SVE, str_ActLog_BRISANJE_SVIH_KONZUMACIJA, str_PT_IZNOS + " " + var_CurrentObj.Total_Ukupno.ToString("####,##0.00") + ", " + str_PT_PERIOD + " " + var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") + " - " + var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy") + ".")

                    '   REFRESH DATA !
                    Call StartOption_REFRESH()

                End If

            Else
                ' LISTA JE PRAZNA
                Dim w_MessageObj As New frm_Pub_MESSAGEBOX_TIMER(frmListaKonzumacija_Msg_Empty, Enum_MessageBox.MSG_ERROR)
                Call w_MessageObj.ShowDialog()

            End If

        Catch ex As Exception
            Dim var_ErrMess As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim w_frm_MsgBox As New frm_Pub_MESSAGEBOX(var_ErrMess, Enum_MessageBox.MSG_ERROR)
            Call w_frm_MsgBox.ShowDialog()

            Call mod_log_ErrorFileWrite("88545432016" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION CREATE IZDATNICA
    ' ##########################################################################################################################################
    Public Sub StartOption_KREIRAJ_IZDATNICU()

        Try

            ' An IZDATNICA can only be built from a non-empty list; the data is passed as the
            ' whole var_CurrentObj, not as the selected row.
            If Me.UltraGrid_Main.Rows.Count <> 0 Then
                '   DESIGN - list shoud contains at least one object

                'GET MAIN IZDATNICA OBJECT
                Dim w_MainIzdatnicaObj As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_INIT()

                'AK IMA NEKA MAIN IZDATNICA, NE SMIJE 
                If w_MainIzdatnicaObj.ID <> -1 Then
                    ' An ID other than -1 from the INIT query means an IZDATNICA already exists in
                    ' that state, and creating another is refused before the user is asked
                    ' anything.
                    Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(frmListaKonzumacija_Error_CreateIzdatnica_PostojiNeproknjizena, Enum_MessageBox.MSG_ERROR)
                    Call w_MessageObjInfo.ShowDialog()
                    Exit Sub
                End If

                'ASK
                Dim w_MessageObj As New frm_Pub_MESSAGEBOX(frmListaKonzumacija_Question_Ask_CreateIzdatnica_FromList, Enum_MessageBox.MSG_QUESTION)
                Call w_MessageObj.ShowDialog()

                ' Only an OK answer starts the work; any other answer leaves the method without a
                ' message.
                If w_MessageObj.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim w_frm_Wait As New frm_Pub_WAIT_BW_MAIN
                    ' The wait form runs the database action named by the enum, with the list
                    ' object as its argument; its DialogResult reports how that work ended.
                    w_frm_Wait.enum_IndexDBAction = Enum_DB_Wait.GET_IZDATNICA_FROM_KONZUMACIJA_LIST
                    w_frm_Wait.ArgumentObj_1 = var_CurrentObj
                    ' ShowDialog blocks until the wait form has finished, so its result and ResObj
                    ' are ready on the next line.
                    Call w_frm_Wait.ShowDialog()

                    ' On OK, ResObj is cast to the IZDATNICA item and saved through the insert
                    ' call, and the returned object replaces the local one; a result other than OK
                    ' or Abort shows nothing.
                    If w_frm_Wait.DialogResult = Windows.Forms.DialogResult.OK Then
                        'ALL OK
                        Dim w_IzdatnicaObj As cls_sklad_IZDATNICA_Item = CType(w_frm_Wait.ResObj, cls_sklad_IZDATNICA_Item)

                        'INSERT INTO MAIN
                        w_IzdatnicaObj = var_DatabaseObject.DBase_Skladiste_Insert_IZDATNICA_ALL(w_IzdatnicaObj)

                        'IZDATNICA JE KREIRANA !!!
                        Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(frmListaKonzumacija_Info_IzdatnicaCreated_FromList, Enum_MessageBox.MSG_INFO)
                        Call w_MessageObjInfo.ShowDialog()

                    ElseIf w_frm_Wait.DialogResult = Windows.Forms.DialogResult.Abort Then
                        'ERROR MESS
                        Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(w_frm_Wait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        ' Abort carries the wait form's own error text, which is shown to the user
                        ' instead of a generic message.
                        Call w_MessageObjInfo.ShowDialog()
                        Exit Sub
                    End If

                End If

            Else
                ' LISTA JE PRAZNA
                Dim w_MessageObj As New frm_Pub_MESSAGEBOX_TIMER(frmListaKonzumacija_Msg_Empty, Enum_MessageBox.MSG_ERROR)
                Call w_MessageObj.ShowDialog()

            End If

        Catch ex As Exception
            ' Any exception in this action shows its raw message to the user before it is logged,
            ' unlike the delete actions, which turn it into a database error message first.
            Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call w_MessageObjInfo.ShowDialog()

            Call mod_log_ErrorFileWrite("88587678966" + vbCrLf + ex.ToString)

        End Try

    End Sub

    'START OPTION PRINT 
    ' ##########################################################################################################################################
    Public Sub StartOption_PRINT()

        Try

            '   Select PRINT
            Dim w_FrmSelect As New frm_Pub_PRINT_SELECT
            ' Refresh and DoEvents repaint the form after the selector closes, so a slow preview
            ' or export does not start over a half-drawn window.
            Call w_FrmSelect.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' The selector's index picks the output: 1 POS preview, 2 A4 preview, 3 PDF, 4 Excel,
            ' 5 e-mail; any other value, such as when the selector is closed without a choice,
            ' does nothing.
            Select Case w_FrmSelect.v_Selected_Index

                Case 1
                    'POS PRINT PREVIEW
                    Call StartOption_PRINT_POS()

                Case 2
                    'A4 PREVIEW
                    Call StartOption_PRINT_A4()

                Case 3
                    'CREATE PDF
                    Call StartOption_CREATE_PDF()

                Case 4
                    'CREATE EXCEL
                    Call StartOption_CREATE_EXCEL()

                Case 5
                    'MAIL SEND
                    Call StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432017" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION POS PRINT
    ' ##########################################################################################################################################
    Public Sub StartOption_PRINT_POS()

        Try

            '   SHOW POS PREVIEW
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            ' The printer form gets the whole list object and the print index for this list; it
            ' reads var_CurrentObj, so SetData must have run before printing.
            Call frm.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA)
            Call frm.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432018" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION A4 PREVIEW
    ' ##########################################################################################################################################
    Public Sub StartOption_PRINT_A4()

        Try

            '   SHOW A4 PREVIEW
            Dim frm As New frm_Pub_PRINT_A4
            ' The A4 preview gets the same list object and print index as the POS preview.
            Call frm.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA)
            Call frm.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("88545432019" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION CREATE PDF
    ' ##########################################################################################################################################
    Public Sub StartOption_CREATE_PDF()

        Try

            '   FILE NAME
            Dim var_WorkPeriod As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim
            ' The file name joins the trimmed v_PoslProstor and v_NapUredaj with an underscore,
            ' then the report title and the query period in dd.MM.yyyy form; values P1 and 2 give
            ' "P1_2 <title> <start>-<end>".
            Dim var_FileName As String = var_WorkPeriod + " " + str_Report_Title_KONZUMACIJE_LISTA + " " + var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")

            '   CALL FUNCTION
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA, var_FileName, var_CurrentObj)

        Catch ex As Exception
            Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call w_MessageObjInfo.ShowDialog()

            Call mod_log_ErrorFileWrite("88545432020" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION CREATE EXCEL
    ' ##########################################################################################################################################
    Public Sub StartOption_CREATE_EXCEL()

        Try

            '   FILE NAME
            Dim var_WorkPeriod As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim
            ' Same file name as the PDF export; the grid is passed to the Excel helper as well as
            ' the list object.
            Dim var_FileName As String = var_WorkPeriod + " " + str_Report_Title_KONZUMACIJE_LISTA + " " + var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")

            '   CALL FUNCTION
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA, var_FileName, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call w_MessageObjInfo.ShowDialog()

            Call mod_log_ErrorFileWrite("88545432021" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION EMAIL SEND
    ' ##########################################################################################################################################
    Public Sub StartOption_EMAIL_SEND()

        Try

            '   FILE NAME
            Dim var_WorkPeriod As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim
            ' Same file name as the PDF and Excel exports, passed to the e-mail helper with the
            ' list object.
            Dim var_FileName As String = var_WorkPeriod + " " + str_Report_Title_KONZUMACIJE_LISTA + " " + var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")

            '   CALL FUNCTION
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_LISTA, var_FileName, var_CurrentObj)

        Catch ex As Exception
            Dim w_MessageObjInfo As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call w_MessageObjInfo.ShowDialog()

            Call mod_log_ErrorFileWrite("88545432022" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

    'START OPTION REFRESH
    ' ##########################################################################################################################################
    Public Sub StartOption_REFRESH()

        Try

            ' -1 is kept when no row is active and is passed unchanged to the select helper after
            ' the reload.
            Dim var_RowPosition As Integer = -1
            If Me.UltraGrid_Main.ActiveRow Is Nothing = False Then
                var_RowPosition = Me.UltraGrid_Main.ActiveRow.Index
            End If

            ' The list is rebuilt from the database with the same QueryObj, so the filter and
            ' period stay the same while rows, total and count are read again.
            var_CurrentObj = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(var_CurrentObj.QueryObj)

            'CALL SET DATA
            Call SetData(var_CurrentObj)

            'SELECT NEXT ROW IF CAN
            Call mod_ultra_grid_SelectRow(UltraGrid_Main, var_RowPosition)

        Catch ex As Exception
            ' A failed reload shows the database error message and keeps the previous
            ' var_CurrentObj, since the assignment only happens after the call returns.
            Dim var_ErrMess As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim w_frm_MsgBox As New frm_Pub_MESSAGEBOX(var_ErrMess, Enum_MessageBox.MSG_ERROR)
            Call w_frm_MsgBox.ShowDialog()

            Call mod_log_ErrorFileWrite("88545432024" + vbCrLf + ex.ToString)

        End Try

    End Sub
    ' ##########################################################################################################################################

End Class
