' Shows the list of nabavni nalog records in an UltraGrid and opens add, edit, view and delete
' dialogs for them. SetData must receive a cls_man_NABAVNI_NALOG_List, whose DataView it sorts by
' date and binds to the grid. Keyboard shortcuts and the on-screen buttons both lead to the same
' StartOption methods. Those methods open frm_Manag_NABAVNI_NALOG_Item in a matching mode and,
' after an OK result, change the bound view in place instead of reloading it. Edits, views and
' deletes find the record through the active grid row's nnz_id_pk, and each handler logs its
' exceptions to the error file instead of letting them escape.
Imports Infragistics.Win.UltraWinGrid
Public Class frm_Manag_NABAVNI_NALOG_Lista
    'PRIVATE VARIABLES
    Public CurObj As cls_man_NABAVNI_NALOG_List
    '-----------------------------------------------------------------------------------------------------------'
    '                                   FORM EVENTS
    '-----------------------------------------------------------------------------------------------------------'
    Sub New()
        ' Styling runs before the texts are set, and both finish inside the constructor, so the
        ' grid and buttons already have their skin and language when SetData binds data.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            'Setup display
            Call Display_GUI()
            'Change Language
            Call SetAllStaticStrings()

            ' With the toolbar flag on, the form gets a fixed single border; otherwise it has no
            ' border at all, so it has no frame for moving or resizing.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' A failure here is only logged, and the form is still created, possibly without skin
            ' or texts.
            Call mod_log_ErrorFileWrite("44930000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Private Sub frm_Management_NabavniNalog_Lista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Painting is suspended while queued messages are processed and the grid action runs,
            ' so the grid redraws once at EndUpdate rather than after each step.
            Me.UltraGrid_Main.BeginUpdate()
            'For scrollbar STUPID
            Application.DoEvents()
            '
            Me.UltraGrid_Main.PerformAction(CType(32, UltraGridAction))
            '
            Me.UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Private Sub frm_Management_NabavniNalog_Lista_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' The shortcuts match the bottom buttons: F5 adds, F6 edits, F8 deletes and Enter
            ' shows details. In PC mode those buttons are hidden, and the F-option labels describe
            ' these keys instead.
            If e.KeyCode = Keys.F5 Then
                Call StartOption_UNOS()
            ElseIf e.KeyCode = Keys.F6 Then
                Call StartOption_IZMJENA()
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_BRISI()
            ElseIf e.KeyCode = Keys.Enter Then
                Call StartOption_DETALJI()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult closes a form opened with ShowDialog, with the same result
                ' as the Cancel button.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------'
    '                                   LANGUAGE
    '-----------------------------------------------------------------------------------------------------------'
    Public Sub SetAllStaticStrings()
        ' The texts come from global string variables, so they must be loaded before the form is
        ' constructed. Because the method is public, it can be called again after those strings
        ' change.
        Try
            'Form Text Change
            Me.Text = frm_NabNalog_List_LblMain
            Me.lbl_main.Text = frm_NabNalog_List_LblMain
            'Buttons
            Me.UltraButton_Unos.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI
            Me.UltraButton_Detalji.Text = str_Btn_DETALJI
            'Function Buttons
            Me.lab_F_options_1.Text = frm_NabNalog_List_Fopt_1
            Me.lab_F_options_2.Text = frm_NabNalog_List_Fopt_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------'
    '                                   METHODS
    '-----------------------------------------------------------------------------------------------------------'
    Public Sub SetData(ByVal InObj As cls_man_NABAVNI_NALOG_List)
        Try
            ' The list object is kept so that StartOption_UNOS can add rows to its view. SetData
            ' must run before an add; otherwise AddNew fails on a missing object and the error is
            ' only logged.
            CurObj = InObj
            '------------------------------------------------'
            'sort by date
            CurObj.NabavniNalozi_DView.Sort = "nnz_nadnevak"

            ' The sort is set before binding, so the grid receives rows ordered by nnz_nadnevak
            ' ascending. The sort stays on the view, so rows added or edited later also fall into
            ' date order.
            Me.UltraGrid_Main.DataSource = CurObj.NabavniNalozi_DView
            ' The caption is the label text followed by the row count, e.g. the label then 12 for
            ' twelve rows. The add and delete paths rebuild it the same way.
            Me.UltraGrid_Main.Text = frm_NabNalog_List_GridCaption_ItemNr & " " & Me.UltraGrid_Main.Rows.Count

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Public Function GetNextFree_BrojNaloga()
        ' Scans every grid row for the largest nnz_broj and returns one more. For example, numbers
        ' 3, 7 and 5 give 8, and an empty grid gives 1. Only the rows in the bound view are
        ' counted, so the result follows what the grid holds, not the database.
        Try
            Dim Rows As Integer
            Dim i As Integer
            Dim Current_broj As Integer = 0
            Dim Maximum_broj As Integer = 0
            '
            Rows = Me.UltraGrid_Main.Rows.Count
            Maximum_broj = 0
            For i = 0 To Rows - 1
                Current_broj = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.Rows(i).Cells("nnz_broj").Value)
                If Current_broj > Maximum_broj Then
                    Maximum_broj = Current_broj
                End If
            Next
            Maximum_broj = Maximum_broj + 1
            '
            Return Maximum_broj
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930005" & vbNewLine & ex.ToString)
            ' Any failure during the scan falls back to 1 as the proposed number.
            Return 1
        End Try
    End Function
    '-----------------------------------------------------------------------------------------------------------'
    '                                   GUI
    '-----------------------------------------------------------------------------------------------------------'
    Private Sub Display_GUI()
        ' Skin colours and control styles are applied first, then the program type decides which
        ' controls are visible.
        Try
            'FORM ITSELF
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'Controls setup
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'Buttons
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Unos)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            'Buttons Navigation
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            'Config
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode the grid fills the form, both button panels and every button are
                ' hidden, and the F-option labels describing the keys are shown instead.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraButton_Unos.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Detalji.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                '
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else
                ' Otherwise all buttons are shown and the labels hidden. The two panels get no
                ' Visible setting here, so they keep their designer state.
                Me.UltraButton_Unos.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Detalji.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                '
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Dim Rows As Integer
        Dim ResultHeight As Integer
        Dim PanelHeight As Integer
        '
        Try
            ' Splits the panel height among four stacked buttons, with var_RazmakIzmedjuBotuna
            ' between neighbours. The / result is a Double, rounded when stored in the Integer.
            ' For example, height 400 and spacing 10 give (400 - 30) / 4 = 92.5, stored as 92,
            ' with tops at 0, 102, 204 and 306.
            Rows = 4
            PanelHeight = Me.Panel_Buttons_UpDown.Height
            ResultHeight = ((PanelHeight - ((Rows - 1) * var_RazmakIzmedjuBotuna)) / Rows)
            '
            Me.UltraButton_page_up.Height = ResultHeight
            Me.UltraButton_up.Height = ResultHeight
            Me.UltraButton_down.Height = ResultHeight
            Me.UltraButton_page_down.Height = ResultHeight
            '
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, ResultHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * ResultHeight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * ResultHeight) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel bottom to absorb rounding: 400 - 306 = 94
            ' in the example, so the column ends flush with the panel.
            Me.UltraButton_page_down.Height = PanelHeight - Me.UltraButton_page_down.Location.Y
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Dim Rows As Integer
        Dim ResultWidth As Integer
        Dim PanelWidth As Integer
        '
        Try
            ' The same layout across five buttons side by side. For example, width 500 and spacing
            ' 10 give (500 - 40) / 5 = 92, with left edges at 0, 102, 204, 306 and 408.
            Rows = 5
            PanelWidth = Me.Panel_Bottom_Buttons.Width
            ResultWidth = ((PanelWidth - ((Rows - 1) * var_RazmakIzmedjuBotuna)) / Rows)
            '
            Me.UltraButton_Unos.Width = ResultWidth
            Me.UltraButton_Izmjena.Width = ResultWidth
            Me.UltraButton_Brisi.Width = ResultWidth
            Me.UltraButton_Detalji.Width = ResultWidth
            Me.UltraButton_Cancel.Width = ResultWidth
            '
            Me.UltraButton_Unos.Location = New Point(0, Me.UltraButton_Unos.Location.Y)
            Me.UltraButton_Izmjena.Location = New Point(ResultWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Izmjena.Location.Y)
            Me.UltraButton_Brisi.Location = New Point((2 * ResultWidth) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Brisi.Location.Y)
            Me.UltraButton_Detalji.Location = New Point((3 * ResultWidth) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Detalji.Location.Y)
            Me.UltraButton_Cancel.Location = New Point((4 * ResultWidth) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            ' Cancel takes whatever width remains, 500 - 408 = 92 here. It differs from the others
            ' only when the division was rounded.
            Me.UltraButton_Cancel.Width = PanelWidth - Me.UltraButton_Cancel.Location.X
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------'
    '                                   EventsUltragrid
    '-----------------------------------------------------------------------------------------------------------'
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the row that just became active keeps the highlight in step with
            ' activation by keyboard or by the navigation buttons.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Runs when a data source is bound, so it applies to the view set in SetData. The
            ' first helper is applied to the whole grid, then five columns get header text,
            ' format, width, two alignments and an index from 0 to 4 in listed order.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "nnz_broj", str_GridHeader_BROJ, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' Only nnz_nadnevak gets a display format, day.month.year.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "nnz_nadnevak", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            ' nnz_id_pk, the _fk columns and the do_ address columns get no setup here. The start
            ' options still read and write them, so they must stay in the bound view.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_name", str_GridHeader_DOBAVLJAC, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "nnz_napomena", str_GridHeader_NAPOMENA, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'BUTTONS
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_page_up.Click
        Try
            Dim varUltraButton As Infragistics.Win.Misc.UltraButton
            '
            varUltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name, so the four navigation buttons must keep
            ' their designer names for the moves to work.
            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, varUltraButton.Name)
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Unos.Click, UltraButton_Izmjena.Click, UltraButton_Detalji.Click, UltraButton_Cancel.Click, UltraButton_Brisi.Click
        Try
            Dim varUltraButton As Infragistics.Win.Misc.UltraButton
            Dim varUltraButtonName As String
            '
            varUltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            varUltraButtonName = varUltraButton.Name
            ' Dispatch is by control Name and there is no Case Else, so a renamed button would do
            ' nothing when clicked.
            Select Case varUltraButtonName
                'MAIN BUTTONS
                Case "UltraButton_Unos"
                    Call StartOption_UNOS()
                    '
                Case "UltraButton_Izmjena"
                    Call StartOption_IZMJENA()
                    '
                Case "UltraButton_Brisi"
                    Call StartOption_BRISI()
                    '
                Case "UltraButton_Detalji"
                    Call StartOption_DETALJI()
                    '
                Case "UltraButton_Cancel"
                    ' Closes the modal form the same way the Escape key does.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    '
            End Select
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------'
    '                                   START OPTIONS
    '-----------------------------------------------------------------------------------------------------------'
    Public Sub StartOption_UNOS()
        Try
            Dim varCurItem As New cls_man_NABAVNI_NALOG_Item
            Dim DialogMode As Enum_DialogMode
            '
            varCurItem.Broj = Me.GetNextFree_BrojNaloga

            ' The dialog is modal, so the code after ShowDialog runs only once it has closed.
            DialogMode = Enum_DialogMode.VIEW_NEW
            Dim FormAddChange_ As frm_Manag_NABAVNI_NALOG_Item
            FormAddChange_ = New frm_Manag_NABAVNI_NALOG_Item(DialogMode)
            Call FormAddChange_.SetData(varCurItem)
            Call FormAddChange_.ShowDialog()
            '
            Me.Refresh()
            'For scrollbar STUPID
            Application.DoEvents()
            '
            If FormAddChange_.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim dRowItem As DataRowView
                '
                dRowItem = CurObj.NabavniNalozi_DView.AddNew
                dRowItem("nnz_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(FormAddChange_.Current_Obj.ID)
                dRowItem("nnz_broj") = mod_convert_data_APP_To_DB_Get_INTEGER(FormAddChange_.Current_Obj.Broj)
                dRowItem("nnz_nadnevak") = mod_convert_data_APP_To_DB_Get_DATE(FormAddChange_.Current_Obj.Nadnevak)
                dRowItem("nnz_kn_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(FormAddChange_.Current_Obj.Konobar_ID)
                ' kn_name and the do_ columns copy the names held on the item, so the new row
                ' shows them at once.
                dRowItem("kn_name") = mod_convert_data_APP_To_DB_Get_TEXT(FormAddChange_.Current_Obj.Konobar_Name)
                dRowItem("nnz_do_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(FormAddChange_.Current_Obj.Dobavljac_ID)
                dRowItem("do_name") = mod_convert_data_APP_To_DB_Get_TEXT(FormAddChange_.Current_Obj.Dobavljac_Name)
                dRowItem("do_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(FormAddChange_.Current_Obj.Dobavljac_Address)
                dRowItem("do_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(FormAddChange_.Current_Obj.Dobavljac_Place)
                dRowItem("do_oib") = mod_convert_data_APP_To_DB_Get_TEXT(FormAddChange_.Current_Obj.Dobavljac_OIB)
                dRowItem("nnz_napomena") = mod_convert_data_APP_To_DB_Get_TEXT(FormAddChange_.Current_Obj.Napomena)
                '
                Call dRowItem.EndEdit()
                Call Me.UltraGrid_Main.UpdateData()
                ' Because the view is sorted by date, the new row's position is not known in
                ' advance, so it is found by nnz_id_pk.
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "nnz_id_pk", FormAddChange_.Current_Obj.ID)
                '
                Me.UltraGrid_Main.Text = frm_NabNalog_List_GridCaption_ItemNr & " " & Me.UltraGrid_Main.Rows.Count
                '
            End If
            ' Dispose runs only after Current_Obj has been read, and it runs for cancelled dialogs
            ' too. An exception earlier in the method skips it.
            Call FormAddChange_.Dispose()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Public Sub StartOption_IZMJENA()
        ' curUltraRow is held across the dialog so that the edited values go back into the same
        ' grid row.
        Dim curUltraRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim CurID As Integer
        Try
            'Check selected row
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                'Set the current               
                curUltraRow = Me.UltraGrid_Main.ActiveRow

                ' The record is read again from the database by ID, so the dialog shows the stored
                ' values rather than the grid cells.
                CurID = mod_convert_data_DB_To_APP_Get_INTEGER(curUltraRow.Cells("nnz_id_pk").Value)
                '
                Dim CurObj As cls_man_NABAVNI_NALOG_Item
                ' This local CurObj hides the form's CurObj field inside this block, so the list
                ' object is not touched.
                CurObj = var_DatabaseObject.DBase_Management_Get_NABAVNI_NALOG_BY_ID(CurID)
                Dim FormEdit As frm_Manag_NABAVNI_NALOG_Item
                FormEdit = New frm_Manag_NABAVNI_NALOG_Item(Enum_DialogMode.VIEW_EDIT)
                Call FormEdit.SetData(CurObj)
                FormEdit.ShowDialog()
                '
                Me.Refresh()
                'For scrollbar STUPID
                Application.DoEvents()
                '
                If FormEdit.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' On OK, each cell of the held row is overwritten with the converted item
                    ' values, including nnz_id_pk.
                    curUltraRow.Cells("nnz_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(FormEdit.Current_Obj.ID)
                    curUltraRow.Cells("nnz_broj").Value = mod_convert_data_APP_To_DB_Get_INTEGER(FormEdit.Current_Obj.Broj)
                    curUltraRow.Cells("nnz_nadnevak").Value = mod_convert_data_APP_To_DB_Get_DATE(FormEdit.Current_Obj.Nadnevak)
                    curUltraRow.Cells("nnz_kn_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(FormEdit.Current_Obj.Konobar_ID)
                    curUltraRow.Cells("kn_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(FormEdit.Current_Obj.Konobar_Name)
                    curUltraRow.Cells("nnz_do_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(FormEdit.Current_Obj.Dobavljac_ID)
                    curUltraRow.Cells("do_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(FormEdit.Current_Obj.Dobavljac_Name)
                    curUltraRow.Cells("do_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(FormEdit.Current_Obj.Dobavljac_Address)
                    curUltraRow.Cells("do_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(FormEdit.Current_Obj.Dobavljac_Place)
                    curUltraRow.Cells("do_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(FormEdit.Current_Obj.Dobavljac_OIB)
                    curUltraRow.Cells("nnz_napomena").Value = mod_convert_data_APP_To_DB_Get_TEXT(FormEdit.Current_Obj.Napomena)
                    '
                    Call Me.UltraGrid_Main.UpdateData()
                    ' A changed nnz_nadnevak can move the row within the date-sorted view, so the
                    ' row is found again by ID and scrolled into view in the first scroll region.
                    Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "nnz_id_pk", FormEdit.Current_Obj.ID)
                    Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(Me.UltraGrid_Main.ActiveRow)
                    '
                End If
                Call FormEdit.Dispose()
                '
            Else
                Dim FormMessageBox As frm_Pub_MESSAGEBOX_TIMER
                ' With no active row, e.g. an empty list, a timed error message appears instead of
                ' the dialog.
                FormMessageBox = New frm_Pub_MESSAGEBOX_TIMER(frm_NabNalog_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                Call FormMessageBox.ShowDialog()
                Call FormMessageBox.Dispose()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Public Sub StartOption_DETALJI()
        Dim curUltraRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim CurID As Integer
        Try

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                'Set the current               
                curUltraRow = Me.UltraGrid_Main.ActiveRow

                CurID = mod_convert_data_DB_To_APP_Get_INTEGER(curUltraRow.Cells("nnz_id_pk").Value)
                '
                Dim CurObj As cls_man_NABAVNI_NALOG_Item
                CurObj = var_DatabaseObject.DBase_Management_Get_NABAVNI_NALOG_BY_ID(CurID)
                Dim FormEdit As frm_Manag_NABAVNI_NALOG_Item
                ' Read-only mode: the dialog result is ignored and the grid is left unchanged.
                FormEdit = New frm_Manag_NABAVNI_NALOG_Item(Enum_DialogMode.VIEW_READONLY)
                Call FormEdit.SetData(CurObj)
                FormEdit.ShowDialog()
                Call FormEdit.Dispose()
                '
            Else
                Dim FormMessageBox As frm_Pub_MESSAGEBOX_TIMER
                FormMessageBox = New frm_Pub_MESSAGEBOX_TIMER(frm_NabNalog_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                Call FormMessageBox.ShowDialog()
                Call FormMessageBox.Dispose()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("44930015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Public Sub StartOption_BRISI()
        Try
            Dim CurSelectedID As Integer
            Dim CurSelectedRowIndex As Integer
            '
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' The ID and index are read before the question dialog, so they describe the row
                ' that was active when delete was chosen.
                CurSelectedID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("nnz_id_pk").Value)
                ' The old index is used afterwards to select the row now at that position, so the
                ' selection stays near the deleted row.
                CurSelectedRowIndex = Me.UltraGrid_Main.ActiveRow.Index
                '
                Dim FormMessageBox As frm_Pub_MESSAGEBOX
                ' On OK, the record is removed from the database first and only then from the
                ' grid. Delete(False) skips the grid's own prompt. If the database call throws,
                ' the catch block shows the error and the grid row stays.
                FormMessageBox = New frm_Pub_MESSAGEBOX(frm_NabNalog_List_AskDelete, Enum_MessageBox.MSG_QUESTION)
                Call FormMessageBox.ShowDialog()
                '
                Me.Refresh()
                'For scrollbar STUPID
                Application.DoEvents()
                'DELETE
                If FormMessageBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    'From DB
                    Call var_DatabaseObject.DBase_Management_Delete_NABAVNI_NALOG(CurSelectedID)
                    'From Temp
                    Call Me.UltraGrid_Main.ActiveRow.Delete(False)
                    'SELECT "Delete" CELL
                    Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, CurSelectedRowIndex)
                    '
                    Me.UltraGrid_Main.Text = frm_NabNalog_List_GridCaption_ItemNr & " " & Me.UltraGrid_Main.Rows.Count
                End If
                ' The question dialog is disposed whether or not the user confirmed.
                Call FormMessageBox.Dispose()
            Else
                Dim FormMessageBox As frm_Pub_MESSAGEBOX_TIMER
                FormMessageBox = New frm_Pub_MESSAGEBOX_TIMER(frm_NabNalog_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                Call FormMessageBox.ShowDialog()
                Call FormMessageBox.Dispose()
            End If
        Catch ex As Exception
            ' Any exception in this method, including a failed database delete, is turned into a
            ' database error message for the user and then logged.
            Dim DbErrorMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormMessageBox As frm_Pub_MESSAGEBOX
            FormMessageBox = New frm_Pub_MESSAGEBOX(DbErrorMsg, Enum_MessageBox.MSG_ERROR)
            Call FormMessageBox.ShowDialog()
            Call FormMessageBox.Dispose()
            '
            Call mod_log_ErrorFileWrite("44930016" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
