' Lets the user edit which articles belong to one touch-screen group and the order they appear in,
' working on the group's in-memory DataView and writing it back to the database only when the form
' closes. SetData must run before any editing action, because every action reads Var_CurrentObj.
' Function keys and on-screen buttons both lead to the same StartOption methods. Each method that
' changes the list sets IsFormDirty, and FormClosing reads that flag to decide whether to delete
' and reinsert the group's article links. Display_GUI picks a keyboard layout for the PC program
' type and a button layout for every other type.
Option Explicit On
Option Infer On

Imports System.Data.SqlClient
Imports System.Linq
Imports Infragistics.Win

Public Class frm_Osnovno_GRUPE_TOUCH_ARTIKLI_List

#Region "********** TYPES AND CONSTANTS **********"
#End Region

#Region " ********** VARIABLES **********"
    '---------------------------------------------------------------
    'TYPE: GRID
    'PURPOSE/USE: Formating Grid
    '---------------------------------------------------------------
    Private Var_CurrentObj As cls_osn_GRUPA_TOUCH_SCREEN_Item
    ''' <summary>
    ''' Upper limit for articles in one group. The checks use Count &gt;
    ''' Var_MaxNumberOfArticleInList - 1, so adding is refused once the list already holds 100 rows.
    ''' </summary>
    Private Var_MaxNumberOfArticleInList As Integer = 100

    '---------------------------------------------------------------
    'TYPE: SYSTEM
    'PURPOSE/USE: ARTIKLI_LIST
    '---------------------------------------------------------------
    Private Artikli_LIST As cls_osn_ARTIKAL_List

    '---------------------------------------------------------------
    'TYPE: FORM OPTION AND VARS
    'PURPOSE/USE: Form variables
    '---------------------------------------------------------------
    Public IsFormDirty As Boolean = False
#End Region

#Region " ********** NEW LOAD... FORM FUNCTIONS **********"
    ''' <summary>
    ''' Skin styling runs before the texts are set, and a failure in either is only logged, so the
    ''' form is still created.
    ''' </summary>
    Public Sub New()
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Init form
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the flag at load means only edits made while the form is visible trigger the
    ''' database rewrite on close.
    ''' </summary>
    Private Sub frm_touch_screen_grupe_lista_artikala_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Init For
            IsFormDirty = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When anything changed, every article link of this group is deleted and then reinserted in
    ''' the current view order. Nothing here cancels the close, so an exception is logged and shown and
    ''' the dialog still closes. Saving also does not depend on whether Escape (OK) or the cancel
    ''' button (Cancel) closed the form.
    ''' </summary>
    Private Sub frm_Osnovno_ts_grupe_details_artikli_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim f_return As Integer
            If IsFormDirty = True Then
                '************************************************************************
                'ovo je prestrukuiranje baze posto je bio bug zato sam stavio direkt delete
                '************************************************************************
                Call var_DatabaseObject.DBase_Delete_TOUCH_SCREEN_GRUPA_ARTIKAL_ALL(Var_CurrentObj)

                ' The counter is incremented before each insert, so stored orders run 1..n in view
                ' order. For example, rows whose gt_ar_order values are 2, 5 and 9 are saved as 1,
                ' 2 and 3, which closes any gaps.
                Dim Local_Var_ArticleRowOrder As Integer = 0
                Dim Local_Var_Artikal_ID As Integer

                ' The view was sorted on gt_ar_order in SetData, so index i follows the order the
                ' user sees in the grid.
                For i As Integer = 0 To Var_CurrentObj.ListaArtikala_DView.Count - 1

                    Local_Var_ArticleRowOrder = Local_Var_ArticleRowOrder + 1

                    ' The article ID comes from the view row, so rows added or removed in memory
                    ' are what gets saved.
                    Local_Var_Artikal_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Var_CurrentObj.ListaArtikala_DView.Item(i).Item("ar_id_pk")))

                    f_return = var_DatabaseObject.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(Var_CurrentObj,
                                                                                          Local_Var_Artikal_ID,
                                                                                          Local_Var_ArticleRowOrder)

                Next
            End If
        Catch ex As Exception
            ' The error is logged, then translated through mod_public_Get_DBase_ErrorMessage for
            ' the message box.
            mod_log_ErrorFileWrite("76092343331" & vbNewLine & ex.ToString)
            Dim Local_ErrMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(Local_ErrMSG,
                                                               Enum_MessageBox.MSG_ERROR)
            Local_Var_MessageObj.ShowDialog()
        End Try
    End Sub

    Private Sub frm_touch_screen_grupe_lista_artikala_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keyboard counterpart of the on-screen buttons: F5, F8, F9 and the plus and minus
            ' keys call the same methods as UltraButton_All_Click.
            Select Case e.KeyCode

                Case Keys.F5
                    'UNESI_Artikle_U_Grupu
                    Call StartOption_UNOS_ARTIKLA()

                Case Keys.F8
                    'BRISI_Artikli_Iz_Grupu
                    Call StartOption_BRISANJE_ARTIKLA()

                Case Keys.F9
                    'BRISI_Svih_Artikli_Iz_Grupu
                    Call StartOption_BRISANJE_SVIH_ARTIKALA()

                ' Plus moves the active article toward the top (lower order value) and minus moves
                ' it toward the bottom.
                Case Keys.Oemplus
                    'Change order in list + 
                    Call StartOption_PLUS()
                Case Keys.OemMinus
                    'Change order in list - 
                    Call StartOption_MINUS()

                Case Keys.F10
                    'Calculator
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    'Calendar
                    memFrm_Calendar.ShowDialog()

                ' Setting DialogResult on a modal form closes it, which raises FormClosing and the
                ' save.
                Case Keys.Escape
                    DialogResult = Windows.Forms.DialogResult.OK
                    Exit Sub
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " ********** SET ALL STATIC STRINGS FUNCTIONS **********"
    ''' <summary>
    ''' Copies the shared text variables into the caption, labels, buttons and F-key hint labels.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Set form caption
            Me.Text = frm_admin_TSGrupe_DetArtikli_MainLabel

            lbl_main.Text = frm_admin_TSGrupe_DetArtikli_MainLabel
            lbl_stat1.Text = str_PT_TOUCH_SCREEN_GRUPA

            btn_UnosArtikla.Text = str_Btn_UNOS_ARTIKLA
            btn_BrisanjeArtikla.Text = str_Btn_BRISANJE_ARTIKLA
            btn_BrisanjeSvihArtikala.Text = str_Btn_BRISANJE_SVIH_ARTIKALA

            lab_F_options_1.Text = frm_admin_TSGrupe_DetArtikli_Foption_1
            lab_F_options_2.Text = frm_admin_TSGrupe_DetArtikli_Foption_2
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " ********** FORM GET and SET DATA FUNCTIONS **********"
    ''' <summary>
    ''' Rebinds the grid to the group's article view. Delete-all also calls it again to reattach the
    ''' rebuilt view.
    ''' </summary>
    Public Sub SetData(InObj As cls_osn_GRUPA_TOUCH_SCREEN_Item)
        Try
            'Set Data
            Var_CurrentObj = InObj
            lbl_touch_screen_grupa.Text = Var_CurrentObj.Naziv

            'Sort By Row Order
            Var_CurrentObj.ListaArtikala_DView.Sort = "gt_ar_order"

            'ULTRAGRID
            UltraGrid_Main.DataSource = Var_CurrentObj.ListaArtikala_DView
            ' The grid caption shows the current article count, and each action that changes the
            ' list rewrites it.
            UltraGrid_Main.Text = frm_admin_TSGrupe_DetArtikli_GridCaption & " " & CStr(Var_CurrentObj.ListaArtikala_DView.Count)
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one article row from a selection result to the group's view unless an article with the
    ''' same ar_id_pk is already shown. New rows go to the end of the order.
    ''' </summary>
    Public Sub AddNewArticleToList_IfNotExists(InObj As cls_osn_GRUPA_TOUCH_SCREEN_Item,
                                               inRow As DataRow)
        Try
            'Check
            Dim Local_Var_hasFound As Boolean = False

            ' Linear scan over the grid rows comparing ar_id_pk as integers. A match stops the
            ' scan and nothing is added, so duplicates in a selection are ignored.
            For i As Integer = 0 To UltraGrid_Main.Rows.Count - 1

                If mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells.Item("ar_id_pk").Value) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("ar_id_pk")) Then
                    Local_Var_hasFound = True
                    Exit For
                End If
            Next

            If Local_Var_hasFound = False Then
                ' Computed before AddNew so the new, still-empty row is not counted in the
                ' maximum.
                Dim Var_Next_Article_Sort = GetNextFreeOrderIndex()

                ' Group columns are filled from Var_CurrentObj and article columns from the
                ' selected row. This gives the new row the same shape as the rows already loaded
                ' for the group.
                Dim aNewRow As DataRowView = Var_CurrentObj.ListaArtikala_DView.AddNew
                aNewRow.Item("gt_id_pk") = Var_CurrentObj.ID
                aNewRow.Item("gt_name") = Var_CurrentObj.Naziv
                aNewRow.Item("gt_active") = Var_CurrentObj.Aktivna
                aNewRow.Item("ar_id_pk") = inRow.Item("ar_id_pk")
                aNewRow.Item("ar_sifra") = inRow.Item("ar_sifra")
                aNewRow.Item("ar_naziv") = inRow.Item("ar_naziv")
                aNewRow.Item("ar_jmj") = inRow.Item("ar_jmj")
                aNewRow.Item("ar_kategorija_fk") = inRow.Item("ar_kategorija_fk")
                aNewRow.Item("syak_name") = inRow.Item("syak_name")
                aNewRow.Item("ar_cijena") = inRow.Item("ar_cijena")
                aNewRow.Item("gt_ar_order") = Var_Next_Article_Sort
                ' EndEdit commits the row to the underlying table. Because the view is sorted and
                ' the row's order is the largest, it appears last.
                aNewRow.EndEdit()

                ' Selects the newly added article in the grid by its ID.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "ar_id_pk", CStr(mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("ar_id_pk"))))
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one more than the largest gt_ar_order in the grid, and at least 1. For orders 1, 3
    ''' and 7 the loop raises the value to 2, then 4, then 8. An empty grid returns 1, and a grid
    ''' whose orders are all 0 also returns 1, since 1 &lt;= 0 is false.
    ''' </summary>
    Public Function GetNextFreeOrderIndex() As Integer
        Try
            Dim Local_Var_BiggestSort As Integer = 1
            Dim Local_Var_current_Sort As Integer
            For i As Integer = 0 To UltraGrid_Main.Rows.Count - 1

                Local_Var_current_Sort = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells.Item("gt_ar_order").Value)
                If Local_Var_BiggestSort <= Local_Var_current_Sort Then
                    Local_Var_BiggestSort = Local_Var_current_Sort + 1
                End If
            Next

            Return Local_Var_BiggestSort
        Catch ex As Exception
            ' On any error the method falls back to 1, so the caller still gets a usable order
            ' value.
            mod_log_ErrorFileWrite("45457764554" & vbNewLine & ex.ToString)

            Return 1
        End Try
    End Function
#End Region

#Region " ********** FORM GUI FUNCTIONS **********"
    ''' <summary>
    ''' Applies the shared skin to labels, grid and buttons, then chooses visible controls by
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'Form BackGround Color 
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_touch_screen_grupa)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'ULTRA GRID
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'ULTRA BUTTON
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_UnosArtikla)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_BrisanjeArtikla)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_BrisanjeSvihArtikala)

            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_pos_plus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_pos_minus)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC type: the grid fills the form, touch buttons are hidden and the F-key hint labels
            ' are shown. Every other type shows the touch buttons and hides the hint labels.
            Select Case varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM
                Case Enum_PROGRAM_TYPE.PC
                    UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill

                    'INVISIBLE
                    btn_UnosArtikla.Visible = False
                    btn_BrisanjeArtikla.Visible = False
                    btn_BrisanjeSvihArtikala.Visible = False
                    btn_pos_plus.Visible = False
                    btn_pos_minus.Visible = False
                    UltraButton_Cancel.Visible = False
                    UltraButton_page_up.Visible = False
                    UltraButton_up.Visible = False
                    UltraButton_down.Visible = False
                    UltraButton_page_down.Visible = False

                    'Footer Lables Visible
                    lab_F_options_1.Visible = True
                    lab_F_options_2.Visible = True

                Case Else

                    'VISIBLE
                    btn_UnosArtikla.Visible = True
                    btn_BrisanjeArtikla.Visible = True
                    btn_BrisanjeSvihArtikala.Visible = True
                    btn_pos_plus.Visible = True
                    btn_pos_minus.Visible = True
                    UltraButton_Cancel.Visible = True
                    UltraButton_page_up.Visible = True
                    UltraButton_up.Visible = True
                    UltraButton_down.Visible = True
                    UltraButton_page_down.Visible = True

                    'Footer Lables Invisible
                    lab_F_options_1.Visible = False
                    lab_F_options_2.Visible = False
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " ********** ULTRA GRID MAIN FUNCTIONS **********"
    ''' <summary>
    ''' Keeps selection in step with activation, so the row moved by keys or navigation buttons is
    ''' also highlighted.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All columns start hidden and read-only. Only code, name, unit, category and price are then
    ''' shown with header, width, alignment and position, so IDs and gt_ar_order stay invisible.
    ''' Price uses the N2 format, two decimals.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'SET COLUMS
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 80, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 220, HAlign.Left, HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 50, HAlign.Right, HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA, "", 80, HAlign.Right, HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "N2", 80, HAlign.Right, HAlign.Right, 4)
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230018" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " ********** ULTRA GRID MAIN BUTTON CLICK **********"
    ''' <summary>
    ''' Shared handler for the four navigation buttons. It passes the clicked button's Name string,
    ''' not the control, to mod_ultra_grid_NavigateBtnPresseed.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            'Get control reference
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch is by control Name. A button renamed in the designer no longer matches any Case and
    ''' its click does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, btn_BrisanjeArtikla.Click, btn_BrisanjeSvihArtikala.Click, btn_UnosArtikla.Click, btn_pos_plus.Click, btn_pos_minus.Click
        Try
            'Get control reference
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name
                Case "btn_UnosArtikla"
                    Call StartOption_UNOS_ARTIKLA()

                Case "btn_BrisanjeArtikla"
                    Call StartOption_BRISANJE_ARTIKLA()

                Case "btn_BrisanjeSvihArtikala"
                    Call StartOption_BRISANJE_SVIH_ARTIKALA()


                    'ova dva sam napravio jer ovaj vecina nije videlo da se moze upozorenje razvrstati po pritisak na screen
                Case "btn_pos_plus"

                    'Change order in list + 
                    Call StartOption_PLUS()

                Case "btn_pos_minus"

                    'Change order in list - 
                    Call StartOption_MINUS()

                Case "UltraButton_Cancel"
                    ' Cancel also closes the form, and FormClosing saves regardless of the result,
                    ' so pending changes are still written.
                    DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("7609230010" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " ********** START OPTIONS FUNCTIONS **********"
    ''' <summary>
    ''' Opens the multi-select article dialog and adds each chosen article to the group, stopping
    ''' when the 100-article limit is reached.
    ''' </summary>
    Public Sub StartOption_UNOS_ARTIKLA()
        Try
            'Check
            If Var_CurrentObj.ListaArtikala_DView.Count > Var_MaxNumberOfArticleInList - 1 Then
                Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_DetArtikli_Msg_MaxNr_StopAdd,
                                                               Enum_MessageBox.MSG_ERROR)
                Local_Var_MessageObj.ShowDialog()
                Exit Sub
            End If

            If Artikli_LIST Is Nothing Then
                Artikli_LIST = New cls_osn_ARTIKAL_List
                Artikli_LIST.Query_IS_ACTIVE = 1
                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Artikli_LIST)

                ' The extra string column is added only inside the cache-loading branch, so it is
                ' created once on the cached table before the view is handed to the selection
                ' dialog.
                Artikli_LIST.Lista_DTable.Columns.Add("IsSelected", System.Type.GetType("System.String"))

                Artikli_LIST.Lista_DView = Artikli_LIST.Lista_DTable.DefaultView
            End If
            Dim LocObj As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.ARTIKLI)
            LocObj.SetData(Artikli_LIST.Lista_DView)
            LocObj.ShowDialog()
            ' Repaints the form after the modal dialog closes, before the rows are processed.
            Call Me.Refresh()
            Call Application.DoEvents()
            If LocObj.DialogResult = Windows.Forms.DialogResult.OK Then
                'Set Data
                Dim l_table As DataTable = LocObj.sel_DTable
                Dim Var_ID As Integer
                For i As Integer = 0 To l_table.Rows.Count - 1
                    'Try to add row
                    Try
                        'Check
                        If Var_CurrentObj.ListaArtikala_DView.Count > Var_MaxNumberOfArticleInList - 1 Then
                            Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_DetArtikli_Msg_MaxNrReached,
                                                                               Enum_MessageBox.MSG_ERROR)
                            Local_Var_MessageObj.ShowDialog()
                            Exit For
                        End If

                        Var_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(l_table.Rows(i).Item("ar_id_pk")))

                        ' Each row has its own Try, so an exception on one row is discarded and
                        ' the loop goes on with the next row.
                        Call AddNewArticleToList_IfNotExists(Var_CurrentObj, l_table.Rows(i))

                        IsFormDirty = True
                        UltraGrid_Main.Text = frm_admin_TSGrupe_DetArtikli_GridCaption & " " & CStr(Var_CurrentObj.ListaArtikala_DView.Count)

                    Catch ex As Exception
                    End Try

                Next
            End If
            LocObj.Dispose()

            ' The flag is set whether the dialog returned OK or not, so closing afterwards always
            ' rewrites the group's links.
            IsFormDirty = True

        Catch ex As Exception
            Dim Local_ErrMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(Local_ErrMSG,
                                                               Enum_MessageBox.MSG_ERROR)
            Local_Var_MessageObj.ShowDialog()

            mod_log_ErrorFileWrite("7609230021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the active article from the view after confirmation. Without an active row it does
    ''' nothing.
    ''' </summary>
    Public Sub StartOption_BRISANJE_ARTIKLA()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                'Else delete Art from the grid
                Dim uRow As UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                Dim uRow_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(uRow.Cells.Item("ar_id_pk").Value))
                Dim Local_Var_Index As Integer

                Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_DetArtikli_Msg_AskDelete,
                                                                   Enum_MessageBox.MSG_QUESTION)

                Local_Var_MessageObj.ShowDialog()

                Call Me.Refresh()
                Call Application.DoEvents()

                ' Only OK from the question box deletes. Any other result leaves the list
                ' unchanged.
                If Local_Var_MessageObj.DialogResult = Windows.Forms.DialogResult.OK Then

                    Local_Var_Index = uRow.Index
                    ' Passing False deletes without the grid's own confirmation prompt, since the
                    ' question box already asked. The index is saved first so a row at the same
                    ' position can be selected afterwards.
                    uRow.Delete(False)

                    mod_ultra_grid_SelectRow(UltraGrid_Main, Local_Var_Index)

                    IsFormDirty = True
                    UltraGrid_Main.Text = frm_admin_TSGrupe_DetArtikli_GridCaption & " " & CStr(Var_CurrentObj.ListaArtikala_DView.Count)
                End If
            End If
        Catch ex As Exception
            Dim Local_ErrMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(Local_ErrMSG,
                                                               Enum_MessageBox.MSG_ERROR)
            Local_Var_MessageObj.ShowDialog()

            mod_log_ErrorFileWrite("7609230022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the group's article list after confirmation. An empty grid returns before the
    ''' question is shown.
    ''' </summary>
    Public Sub StartOption_BRISANJE_SVIH_ARTIKALA()
        Try
            If UltraGrid_Main.Rows.Count = 0 Then Exit Sub

            Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_DetArtikli_Msg_AskDeleteAll,
                                                               Enum_MessageBox.MSG_QUESTION)

            Local_Var_MessageObj.ShowDialog()

            Call Me.Refresh()
            Call Application.DoEvents()

            If Local_Var_MessageObj.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Rows are removed from the table, and DefaultView is then assigned back to the
                ' view. SetData then reapplies the sort, rebinds the grid and updates the label.
                Var_CurrentObj.ListaArtikala_DTable.Rows.Clear()
                Var_CurrentObj.ListaArtikala_DView = Var_CurrentObj.ListaArtikala_DTable.DefaultView
                Call SetData(Var_CurrentObj)

                IsFormDirty = True
                UltraGrid_Main.Text = frm_admin_TSGrupe_DetArtikli_GridCaption & " " & CStr(Var_CurrentObj.ListaArtikala_DView.Count)
            End If
        Catch ex As Exception
            Dim Local_ErrMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Local_Var_MessageObj As New frm_Pub_MESSAGEBOX(Local_ErrMSG,
                                                               Enum_MessageBox.MSG_ERROR)
            Local_Var_MessageObj.ShowDialog()

            mod_log_ErrorFileWrite("7609230023" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region " ********** NEW START OPTIONS FUNCTIONS **********"
    ''' <summary>
    ''' Moves the active row up one place by swapping its gt_ar_order value with the previous row's.
    ''' The top row has no previous sibling, so nothing happens there.
    ''' </summary>
    Public Sub StartOption_PLUS()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.HasPrevSibling = True Then

                    Dim MyfirstActiveRow As UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                    Dim MySecondsActiveRow As UltraWinGrid.UltraGridRow = MyfirstActiveRow.GetSibling(UltraWinGrid.SiblingRow.Previous)

                    ' Current_PREV_orderIDX holds the active row's value and Current_this_orderIDX
                    ' the neighbour's. For example, active 5 and previous 3 become 3 and 5, and
                    ' the active row moves up. If both values are equal the swap changes nothing
                    ' visible.
                    Dim Current_PREV_orderIDX As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(MyfirstActiveRow.Cells.Item("gt_ar_order").Value)
                    Dim Current_this_orderIDX As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(MySecondsActiveRow.Cells.Item("gt_ar_order").Value)

                    MyfirstActiveRow.Cells.Item("gt_ar_order").Value = Current_this_orderIDX
                    MySecondsActiveRow.Cells.Item("gt_ar_order").Value = Current_PREV_orderIDX

                    ' UpdateData commits the cell edits to the sorted view so the rows re-sort.
                    ' The active row is then scrolled into view, because it may have left the
                    ' visible area.
                    UltraGrid_Main.UpdateData()
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)

                    IsFormDirty = True
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("43006500" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of StartOption_PLUS: swaps gt_ar_order with the next row, moving the active row down.
    ''' The last row has no next sibling, so nothing happens there.
    ''' </summary>
    Public Sub StartOption_MINUS()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.HasNextSibling = True Then

                    Dim MyfirstActiveRow As UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                    Dim MySecondsActiveRow As UltraWinGrid.UltraGridRow = MyfirstActiveRow.GetSibling(UltraWinGrid.SiblingRow.Next)

                    ' For example, active 3 and next 5 become 5 and 3, and the active row moves
                    ' down one place after UpdateData re-sorts the view.
                    Dim Current_PREV_orderIDX As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(MyfirstActiveRow.Cells.Item("gt_ar_order").Value)
                    Dim Current_this_orderIDX As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(MySecondsActiveRow.Cells.Item("gt_ar_order").Value)

                    MyfirstActiveRow.Cells.Item("gt_ar_order").Value = Current_this_orderIDX
                    MySecondsActiveRow.Cells.Item("gt_ar_order").Value = Current_PREV_orderIDX

                    UltraGrid_Main.UpdateData()
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                    IsFormDirty = True
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("43006501" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
