Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' List of the inventories (cls_sklad_INVENTURA_List from DBase_Skladiste_Get_LISTA_INVENTURA), opened by
''' UserControl_ADMINISTRATOR (EndOption_SKLADISTE_INVENTURA_PREGLED) and mod_KONOBAR. ENTER shows the
''' inventory read-only, F6 opens it for editing (write mode, then DialogResult Retry: the callers go on to
''' the inventory entry), F12 auto correction, F2 sort order, F7 print. Written from its callers as its
''' siblings frm_Skladiste_IZDATNICA_List / frm_Skladiste_OTPIS_List look (the designer is theirs); the tree
''' held the callers, the texts (frm_inventura_List_*) and the print code of this list but not the form.
''' </summary>
Public Class frm_Skladiste_INVENTURA_List

    ''' <summary>
    ''' List object loaded by SetData; its InventuraList_DView is the grid's data source, and the
    ''' sort, count and print actions all work on it. It is Nothing until SetData runs, so sorting
    ''' or printing before that throws, and the error is logged.
    ''' </summary>
    Public CurObj As cls_sklad_INVENTURA_List

    ''' <summary>
    ''' Sort choice used by Apply_SortByCurrentIndex: 1 sorts by number, 2 by date, 3 by status. Any
    ''' other value leaves the current sort and label unchanged. SetData resets it to 1 on every
    ''' call.
    ''' </summary>
    Public var_CurrentSortByIndex As Integer

#Region "Form Events"

    ''' <summary>
    ''' InitializeComponent must run first because the later steps set properties on designer
    ''' controls. The bottom-panel resize handler is called directly so the buttons are laid out at
    ''' the starting size before any Resize event fires. A failure here is only logged, and the form
    ''' is still created.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
            Panel_Bottom_Buttons_Resize(Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps function keys to the same actions as the bottom buttons, so on a PC, where Display_GUI
    ''' hides those buttons, the keys are the only way to reach them. Escape sets DialogResult to
    ''' Cancel, which closes a form shown with ShowDialog.
    ''' </summary>
    Private Sub frm_Skladiste_INVENTURA_List_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                StartOption_INVENTURA_REDOSLIJED()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_INVENTURA_ISPRAVAK()
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_INVENTURA_TISAK()
            ElseIf e.KeyCode = Keys.F12 Then
                StartOption_AUTO_KOREKCIJA()
            ElseIf e.KeyCode = Keys.Enter Then
                StartOption_INVENTURA_PREGLED_PODATAKA()
            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059001" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Form Functions"

    ''' <summary>
    ''' Texts come from shared string variables, so the captions follow whatever language those
    ''' variables hold when the form is built.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_inventura_List_LblMain
            lbl_main.Text = frm_inventura_List_LblMain
            lab_F_options_1.Text = frm_inventura_List_Fopt_1
            lab_F_options_2.Text = frm_inventura_List_Fopt_2
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Ispravak.Text = str_Btn_IZMJENA
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Auto_Korekcija.Text = str_Btn_AUTO_KOREKCIJA
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
            lbl_TimeInterval.Text = str_SVI_DOKUMENTI
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the list's view and reapplies sort 1 on every call, including the reload
    ''' after auto correction. The count label shows the view's row count. The last row is selected
    ''' after sorting, so with sort 1 this is the inventory with the highest number.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_INVENTURA_List)
        Try
            CurObj = InObj
            UltraGrid_Main.DataSource = CurObj.InventuraList_DView
            var_CurrentSortByIndex = 1
            Apply_SortByCurrentIndex()
            lbl_nr.Text = frm_inventura_List_GridCaption_ItemNr & " " & CurObj.InventuraList_DView.Count
            mod_ultra_grid_SelectRow_Last(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The program type sets the layout. On PC, every action and navigation button is hidden, the
    ''' grid fills the form, and the F-key hint labels are shown. On other types the buttons are
    ''' shown and the hint labels are hidden.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_TimeInterval)
            SET_GUI_FORMS_LABEL_COUNT(lbl_nr)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortByDescription)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ' An inventory list carries no amounts: the total labels of the document lists stay hidden.
            For Each lbl As Label In New Label() {lbl_Stat1, lbl_Stat2, lbl_Stat3, lbl_Stat4, lbl_povratna_naknada, lbl_IznosBezPDV, lbl_PDV, lbl_TOTAL}
                lbl.Visible = False
            Next

            Dim is_PC As Boolean = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC)
            For Each btn As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {UltraButton_Redoslijed, UltraButton_Ispravak, UltraButton_Tisak, UltraButton_Auto_Korekcija, UltraButton_PregledPodataka, UltraButton_Cancel, UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
                SET_GUI_FORMS_ULTRA_BUTTON(btn)
                btn.Visible = Not is_PC
            Next
            If is_PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
            End If
            lab_F_options_1.Visible = is_PC
            lab_F_options_2.Visible = is_PC
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks four equal buttons with the shared spacing between them. Example: height 400 and
    ''' spacing 10 give (400 - 30) / 4 = 92.5, which CInt rounds to 92. The tops are then 0, 102,
    ''' 204 and 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim BrojPolja As Integer = 4
            Dim varLocalHeight As Integer = Panel_Buttons_UpDown.Height
            Dim varLocalSingleButtonHeight As Integer = CInt((varLocalHeight - (BrojPolja - 1) * var_RazmakIzmedjuBotuna) / BrojPolja)
            UltraButton_page_up.Height = varLocalSingleButtonHeight
            UltraButton_up.Height = varLocalSingleButtonHeight
            UltraButton_down.Height = varLocalSingleButtonHeight
            UltraButton_page_down.Height = varLocalSingleButtonHeight
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, varLocalSingleButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * varLocalSingleButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * varLocalSingleButtonHeight) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel's bottom, so it absorbs the rounding
            ' remainder. In the example above its height is 400 - 306 = 94.
            UltraButton_page_down.Height = varLocalHeight - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out six buttons left to right in the order of this array, not the order of the keys.
    ''' Example: width 610 and spacing 10 give (610 - 50) / 6 = 93.33, so each button is 93 wide.
    ''' The X positions are 0, 103, 206, 309, 412 and 515.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim buttons As Infragistics.Win.Misc.UltraButton() = {UltraButton_Redoslijed, UltraButton_Ispravak, UltraButton_PregledPodataka, UltraButton_Auto_Korekcija, UltraButton_Tisak, UltraButton_Cancel}
            Dim varLocalWidth As Integer = Panel_Bottom_Buttons.Width
            Dim varLocalSingleButtonWidth As Integer = CInt((varLocalWidth - (buttons.Length - 1) * var_RazmakIzmedjuBotuna) / buttons.Length)
            For i As Integer = 0 To buttons.Length - 1
                buttons(i).Width = varLocalSingleButtonWidth
                buttons(i).Location = New Point(i * (varLocalSingleButtonWidth + var_RazmakIzmedjuBotuna), buttons(i).Location.Y)
            Next
            ' Cancel takes the remaining width to the panel's right edge. In the example that is
            ' 610 - 515 = 95.
            UltraButton_Cancel.Width = varLocalWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DataView.Sort reorders the bound grid without reloading data. Status is sorted by
    ''' its text column, so the order is alphabetical by status text.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Select Case var_CurrentSortByIndex
                Case 1
                    CurObj.InventuraList_DView.Sort = "in_broj"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJ
                Case 2
                    CurObj.InventuraList_DView.Sort = "in_nadnevak"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_DATUM
                Case 3
                    CurObj.InventuraList_DView.Sort = "in_knjizenje_str"
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_STATUS
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The SortIndex values 1 to 3 must match the Case values in Apply_SortByCurrentIndex, because
    ''' the chosen row's SortIndex is read back into var_CurrentSortByIndex.
    ''' </summary>
    Private Function Get_SortByList() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt.Columns.Add("SortByName", Type.GetType("System.String"))
        dt.Rows.Add(1, str_SortBy_BROJ)
        dt.Rows.Add(2, str_SortBy_DATUM)
        dt.Rows.Add(3, str_SortBy_STATUS)
        Return dt
    End Function

#End Region

#Region "GRID FUNCTIONS"

    ''' <summary>
    ''' Keeps the selection on the activated row, so the highlighted row is the one the actions read
    ''' through ActiveRow.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only number, date, status and note, at positions 0 to 3.
    ''' in_id_pk stays hidden but must still be in the data, because the actions read it from the
    ''' active row.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "in_broj", str_GridHeader_BROJ, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "in_nadnevak", str_GridHeader_DATUM, "dd.MM.yyyy", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "in_knjizenje_str", str_GridHeader_STATUS, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "in_napomena", str_GridHeader_NAPOMENA, "", 250, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The helper receives the button's Name, so the navigation direction depends on these control
    ''' names staying as they are.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CType(sender, Infragistics.Win.Misc.UltraButton).Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch is by control Name string. A renamed button matches no Case and does nothing, with
    ''' no error.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Ispravak.Click, UltraButton_PregledPodataka.Click, UltraButton_Auto_Korekcija.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_Redoslijed"
                    StartOption_INVENTURA_REDOSLIJED()
                Case "UltraButton_Ispravak"
                    StartOption_INVENTURA_ISPRAVAK()
                Case "UltraButton_PregledPodataka"
                    StartOption_INVENTURA_PREGLED_PODATAKA()
                Case "UltraButton_Auto_Korekcija"
                    StartOption_AUTO_KOREKCIJA()
                Case "UltraButton_Tisak"
                    StartOption_INVENTURA_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059011" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Button ACTIONS"

    ''' <summary>
    ''' If the sort popup is cancelled, the current order and label stay as they are.
    ''' </summary>
    Public Sub StartOption_INVENTURA_REDOSLIJED()
        Try
            Dim frmPopUp = New frm_Pub_LIST_SELECT_SORTBY
            frmPopUp.SetData(Get_SortByList())
            frmPopUp.ShowDialog()
            If frmPopUp.DialogResult = Windows.Forms.DialogResult.OK Then
                var_CurrentSortByIndex = CType(frmPopUp.sel_SortByRow.Cells("SortIndex").Value, Integer)
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the selected inventory in write mode and closes with Retry: the caller opens the inventory
    ''' entry, which loads the document in write mode (as the material card does for an inventory).
    ''' </summary>
    Public Sub StartOption_INVENTURA_ISPRAVAK()
        ' Needs an active row, otherwise it returns silently. The activity is logged and the form
        ' closes with Retry only when the database call returns 1. Any other return value leaves
        ' the list open and shows no message. Exceptions are shown to the user and also logged.
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim varLocalActiveRow As UltraGridRow = UltraGrid_Main.ActiveRow
            ' Both values are read from hidden or visible cells of the active row. in_broj is used
            ' only in the activity log text.
            Dim varINVENTURA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(varLocalActiveRow.Cells("in_id_pk").Value)
            Dim varINVENTURA_BROJ As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(varLocalActiveRow.Cells("in_broj").Value)
            Dim varReturnValue As Integer = var_DatabaseObject.DBase_Skladiste_Set_INVENTURA_WRITE_MODE(varINVENTURA_ID)
            If varReturnValue = 1 Then
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_IZMJENA, str_ActLog_IZMJENA_INVENTURE, str_PT_INVENTURA & " " & varINVENTURA_BROJ & ".")
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        Catch ex As Exception
            Dim frmPopUp_MessageBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp_MessageBox.ShowDialog()
            mod_log_ErrorFileWrite("340059013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the full inventory by id and passes it to the progress wait form as ArgumentObj_1,
    ''' which runs the correction. An empty Var_ErrorDescription counts as success, and ResObj is
    ''' then the correction document shown for confirmation. A non-empty description is shown as an
    ''' error.
    ''' </summary>
    Public Sub StartOption_AUTO_KOREKCIJA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim varINVENTURA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("in_id_pk").Value)
            Dim ObjINVENTURA As cls_sklad_INVENTURA_Item = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_BY_ID(varINVENTURA_ID)
            Dim varWaitObj = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_INVENTURA, var_DatabaseObject, str_Btn_AUTO_KOREKCIJA)
            varWaitObj.ArgumentObj_1 = ObjINVENTURA
            varWaitObj.ShowDialog()
            If varWaitObj.Var_ErrorDescription = "" Then
                Dim varDocument As cls_sklad_INVENTURA_AutoKorekcija_Item = varWaitObj.ResObj
                Dim frmAutoKorekcija = New frm_Skladiste_INVENTURA_AutoKorekcija_Item
                frmAutoKorekcija.SetData(varDocument)
                frmAutoKorekcija.ShowDialog()
                ' Only a confirmed correction reloads the list from the database. SetData resets
                ' the sort to number and selects the last row.
                If frmAutoKorekcija.DialogResult = Windows.Forms.DialogResult.OK Then
                    SetData(var_DatabaseObject.DBase_Skladiste_Get_LISTA_INVENTURA())
                    ' Reselects the corrected inventory by its id, because SetData moved the
                    ' selection to the last row.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "in_id_pk", CStr(varINVENTURA_ID))
                End If
            Else
                Dim frmPopUp_MessageBox = New frm_Pub_MESSAGEBOX(varWaitObj.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                frmPopUp_MessageBox.ShowDialog()
            End If
        Catch ex As Exception
            Dim frmPopUp_MessageBox = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp_MessageBox.ShowDialog()
            mod_log_ErrorFileWrite("340059014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the active inventory read-only, with the exit-without-saving message mode, so nothing
    ''' is reloaded afterwards. Unlike editing and printing, errors here are only logged and not
    ''' shown.
    ''' </summary>
    Public Sub StartOption_INVENTURA_PREGLED_PODATAKA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim varINVENTURA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("in_id_pk").Value)
            Dim varINVENTURA As cls_sklad_INVENTURA_Item = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_BY_ID(varINVENTURA_ID)
            Dim frmPopUp = New frm_Skladiste_INVENTURA_Item
            frmPopUp.enum_FormMode = Enum_DialogMode.VIEW_READONLY
            frmPopUp.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
            frmPopUp.SetData(varINVENTURA)
            frmPopUp.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("340059015" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the whole list object, not only the selected row, so no active row is needed. The
    ''' print popup's index picks the target: 1 POS printer, 2 A4, 3 PDF, 4 Excel, 5 email. Any
    ''' other index prints nothing.
    ''' </summary>
    Public Sub StartOption_INVENTURA_TISAK()
        Try
            Dim frmPopUP = New frm_Pub_PRINT_SELECT
            frmPopUP.ShowDialog()
            ' Repaints the list after the popup closes, before the possibly slow print work
            ' starts.
            Me.Refresh()
            Application.DoEvents()
            ' File or report name made from the trimmed business-premises and device labels joined
            ' by an underscore, followed by the list caption. Example: "PP1" and "2" give "PP1_2 "
            ' plus the caption. Only PDF, Excel and email use it.
            Dim varReportName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & frm_inventura_List_LblMain
            Select Case frmPopUP.v_Selected_Index
                Case 1
                    Dim frmPrint = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                    frmPrint.SetPrintObjectAndIndex(CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA)
                    frmPrint.ShowDialog()
                Case 2
                    Dim frmPrint = New frm_Pub_PRINT_A4
                    frmPrint.StartPrint_A4_SetData(CurObj, Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA)
                    frmPrint.ShowDialog()
                Case 3
                    mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA, varReportName, CurObj)
                Case 4
                    ' Excel export also receives the grid, alongside the list object.
                    mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA, varReportName, CurObj, UltraGrid_Main)
                Case 5
                    mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_LISTA_INVENTURA, varReportName, CurObj)
            End Select
        Catch ex As Exception
            ' Print errors are shown to the user with the exception message and also written to
            ' the log.
            Dim frmPopUp As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmPopUp.ShowDialog()
            mod_log_ErrorFileWrite("340059016" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
