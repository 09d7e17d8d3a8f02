''' <summary>
''' Shows records with st_name, st_description and st_shape_id in a grid bound to a DataView sorted
''' by st_name. The active row's values go into two labels, and a preview picture is picked from six
''' shape picture boxes whose images depend on a configured colour code. Callers load data through
''' FillGridWithData, which replaces the shared Var_CurrentDataTable and Var_CurrentDataView;
''' activating a row then refreshes the detail panel. Bulk insert, add, edit and delete are reached
''' by function keys or on-screen buttons, each opening a modal dialog and then refreshing the grid,
''' the row-count caption and the details. Failures are caught in each member and written to the
''' error log, and the action members also show a message box.
''' </summary>
Public Class frm_Osnovno_STOLOVI_List
    ''' <summary>
    ''' View bound to the grid. StartOption_STOLOVI_UPIS adds rows through it, so FillGridWithData
    ''' must run before an add; otherwise AddNew on Nothing throws and the add's catch reports it.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    Public Var_CurrentDataTable As DataTable

    Sub New()

        Try
            ' Ins _is required for Windows Form Designer support.
            InitializeComponent()
            ' Order matters: DisplayShapeImages must load the six shape boxes before any row is
            ' displayed, because the preview image is copied from them.
            Display_GUI()
            SetAllStaticStrings()
            DisplayShapeImages()

            ' Clears the designer text from the detail labels until a row becomes active.
            lbl_broj_stola.Text = ""
            lbl_opis_stola.Text = ""

        Catch ex As Exception
            ' A failure here is only logged, so the form can still open with part of its setup
            ' missing.
            mod_log_ErrorFileWrite("156034000" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Function-key shortcuts mirror the on-screen buttons: F2 bulk insert, F5 add, F6 edit, F8
    ''' delete. F10 and F11 open the shared calculator and calendar dialogs modally.
    ''' </summary>
    Private Sub frm_Osnovno_Stolovi_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_AUTO_UNOS()
                Case Keys.F5
                    StartOption_STOLOVI_UPIS()
                Case Keys.F6
                    StartOption_STOLOVI_IZMJENA()
                Case Keys.F8
                    StartOption_STOLOVI_BRISANJE()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult closes the form when it is shown modally. Escape
                    ' returns OK, while the on-screen cancel button returns Cancel.
                    DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F3

                Case Keys.F4

                Case Keys.F7

                Case Keys.F9
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("156034001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every caption comes from a string variable rather than the designer, so the text can be
    ''' localised in one place.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            'labels
            Me.Text = frm_admin_listStolovi_LblMain    'Set form caption in code - set this way for easy for localization 
            lbl_main.Text = frm_admin_listStolovi_LblMain   'Set form label in code - set this way for easy for localization 
            lbl_Description.Text = frm_admin_listStolovi_LblDescription

            lbl_stat_1.Text = str_PT_BROJ_STOLA
            lbl_stat_2.Text = str_PT_OPIS_STOLA

            lab_F_options_1.Text = frm_admin_listStolovi_Foption_1
            lab_F_options_2.Text = frm_admin_listStolovi_Foption_2

            'buttons            
            UltraButton_AutoUnos.Text = str_Btn_AUTO_UNOS
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034002" + vbNewLine + ex.ToString)
        End Try
    End Sub

#Region " Display information on grid "
    ''' <summary>
    ''' DefaultView is the table's single shared view, so the st_name sort also applies to any other
    ''' code using this table's default view. Setting DataSource raises InitializeLayout, which
    ''' configures the columns before the caption and details are refreshed. If in_dtable is
    ''' Nothing, the DefaultView call throws, the error is logged, and the previous view stays
    ''' bound.
    ''' </summary>
    Public Sub FillGridWithData(ByVal in_dtable As DataTable)
        Try
            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            Var_CurrentDataView.Sort = "st_name"

            UltraGrid_Main.DataSource = Var_CurrentDataView
            DisplayGridHeaderText()
            RedisplaySelectedRow_MainInfo()

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The caption is the prefix string, a space and the top-level row count; with 12 rows it reads
    ''' prefix &amp; " 12". The initial -1 is always overwritten before use.
    ''' </summary>
    Public Sub DisplayGridHeaderText()
        Try
            Dim rowCount As Integer = -1

            rowCount = UltraGrid_Main.Rows.Count

            UltraGrid_Main.Text = frm_admin_listStolovi_gridCaption_NrOf & " " & rowCount
            '------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("156034004" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Colour code "1" selects blue images, "2" yellow and "3" gray. Any other value leaves the
    ''' designer images in place. The preview in RedisplaySelectedRow_MainInfo copies from these
    ''' boxes, so its colour follows this setting.
    ''' </summary>
    Public Sub DisplayShapeImages()
        Try
            Select Case varConfig_TABLES.var_CONFIG_Stolovi_BOJA
                Case "1"
                    PictureBox_KOCKA.Image = My.Resources.bcimg_St_Kocka_Empty_Blue
                    PictureBox_KRUG.Image = My.Resources.bcimg_St_Circ_Empty_Blue
                    PictureBox_HOR.Image = My.Resources.bcimg_St_Hor_Empty_Blue
                    PictureBox_VER.Image = My.Resources.bcimg_St_Ver_Empty_Blue
                    PictureBox_HOR_ROUND.Image = My.Resources.bcimg_St_HorRound_Empty_Blue
                    PictureBox_VER_ROUND.Image = My.Resources.bcimg_St_VerRound_Empty_Blue
                Case "2"
                    PictureBox_KOCKA.Image = My.Resources.bcimg_St_Kocka_Empty_Yellow
                    PictureBox_KRUG.Image = My.Resources.bcimg_St_Circ_Empty_Yellow
                    PictureBox_HOR.Image = My.Resources.bcimg_St_Hor_Empty_Yellow
                    PictureBox_VER.Image = My.Resources.bcimg_St_Ver_Empty_Yellow
                    PictureBox_HOR_ROUND.Image = My.Resources.bcimg_St_HorRound_Empty_Yellow
                    PictureBox_VER_ROUND.Image = My.Resources.bcimg_St_VerRound_Empty_Yellow
                Case "3"
                    PictureBox_KOCKA.Image = My.Resources.bcimg_St_Kocka_Empty_Gray
                    PictureBox_KRUG.Image = My.Resources.bcimg_St_Circ_Empty_Gray
                    PictureBox_HOR.Image = My.Resources.bcimg_St_Hor_Empty_Gray
                    PictureBox_VER.Image = My.Resources.bcimg_St_Ver_Empty_Gray
                    PictureBox_HOR_ROUND.Image = My.Resources.bcimg_St_HorRound_Empty_Gray
                    PictureBox_VER_ROUND.Image = My.Resources.bcimg_St_VerRound_Empty_Gray
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034005" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when there is no active row, so the labels and preview keep their last values,
    ''' for example after the last row is deleted.
    ''' </summary>
    Public Sub RedisplaySelectedRow_MainInfo()
        Try
            Dim BrojStola As Integer
            Dim OpisStola As String
            Dim ShapeId As Integer


            If (UltraGrid_Main.ActiveRow IsNot Nothing) Then

                ' Cells are read by column key, so st_name, st_description and st_shape_id must
                ' exist in the bound table; a missing key throws, the error is logged, and the
                ' labels stay unchanged.
                BrojStola = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("st_name").Value)
                OpisStola = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells.Item("st_description").Value)
                ShapeId = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells.Item("st_shape_id").Value)

                ' The Integer is converted implicitly to text, so 5 displays as "5".
                lbl_broj_stola.Text = BrojStola
                lbl_opis_stola.Text = OpisStola

                ' Shape ids 1 to 6 map to the six shape boxes. Any other id, such as 0 or 7, falls
                ' back to the KOCKA image.
                Select Case ShapeId
                    Case 1
                        PictureBox_TABLE.Image = PictureBox_KOCKA.Image
                    Case 2
                        PictureBox_TABLE.Image = PictureBox_KRUG.Image
                    Case 3
                        PictureBox_TABLE.Image = PictureBox_HOR.Image
                    Case 4
                        PictureBox_TABLE.Image = PictureBox_VER.Image
                    Case 5
                        PictureBox_TABLE.Image = PictureBox_HOR_ROUND.Image
                    Case 6
                        PictureBox_TABLE.Image = PictureBox_VER_ROUND.Image
                    Case Else
                        PictureBox_TABLE.Image = PictureBox_KOCKA.Image
                End Select

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034006" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region " Display GUI "
    ''' <summary>
    ''' Applies the skin colours and styles to every label, the grid and the buttons, then sets the
    ''' layout for the configured program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            SET_GUI_FORMS_LABEL_MAIN(lbl_broj_stola)
            SET_GUI_FORMS_LABEL_MAIN(lbl_opis_stola)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoUnos)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On the PC program type the on-screen buttons are hidden and the F-key hint labels
            ' shown, so the keyboard is the way to act. Any other type shows the buttons and hides
            ' the hints.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                ' Docking to Fill makes the grid take its container's whole area, including the
                ' space the hidden buttons would use.
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_AutoUnos.Visible = False
                UltraButton_Upis.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                UltraButton_AutoUnos.Visible = True
                UltraButton_Upis.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034007" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region " Grid methods "

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the newly active row as selected so the highlight follows keyboard and button
            ' navigation, then refreshes the detail panel.
            UltraGrid_Main.ActiveRow.Selected = True

            RedisplaySelectedRow_MainInfo()
        Catch ex As Exception
            mod_log_ErrorFileWrite("156034014" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Raised when a data source is bound. It first hides all columns and makes them read-only,
    ''' then shows only the three columns below with their localised headers, widths and alignments.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'General procedure name should be used every time
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            'Special procedure name for this table should be used only for some columns
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_name", str_GridHeader_BROJ, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_OPIS, "", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_shape_id", str_GridHeader_PRIKAZ, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' Refreshes the count here as well, because the layout event fires when a new source
            ' is bound.
            DisplayGridHeaderText()

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034015" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region " All buttons in GUI "
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click
        Try
            ' The sender is cast to UltraButton, so this handler works only for the four
            ' navigation buttons it is wired to.
            Dim clickedButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The shared helper receives the button's Name, so renaming one of these buttons in
            ' the designer changes what the helper gets.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, clickedButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("156034010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Upis.Click, UltraButton_Izmjena.Click, UltraButton_Brisi.Click, UltraButton_Cancel.Click, UltraButton_AutoUnos.Click
        Try
            Dim clickedButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by control Name string; a renamed button matches no Case, and the click
            ' then does nothing.
            Select Case clickedButton.Name
                Case "UltraButton_AutoUnos"
                    StartOption_AUTO_UNOS()
                Case "UltraButton_Upis"
                    StartOption_STOLOVI_UPIS()
                Case "UltraButton_Izmjena"
                    StartOption_STOLOVI_IZMJENA()
                Case "UltraButton_Brisi"
                    StartOption_STOLOVI_BRISANJE()
                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("156034011" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region " Buttons Start Options "
    ''' <summary>
    ''' Scans every grid row for the highest st_name read as an integer; names 3, 7 and 12 give 12.
    ''' The scan starts from 0, so an empty grid, or one with no positive names, yields 0. The user
    ''' enters a count, and a progress form receives the highest number and that count. On success
    ''' the whole list is reloaded from the database and the two result counts are reported.
    ''' </summary>
    Sub StartOption_AUTO_UNOS()
        Try
            Dim whereMaxRow As Integer = 0
            Dim whereMax As Integer = 0

            Dim var_NewNumber As Integer


            For Each rowItem In UltraGrid_Main.Rows
                whereMax = mod_convert_data_DB_To_APP_Get_INTEGER(rowItem.Cells.Item("st_name").Value)
                If whereMax > whereMaxRow Then whereMaxRow = whereMax
            Next


            var_NewNumber = mod_Input_INSERT_INTEGER(-1, frm_admin_listStolovi_Keyboard_BROJ_STOLOVA_AUTO_UNOS, False)

            ' A keyboard return equal to var_Enum_KEYBOARD_NR_CANCELED means the entry was
            ' cancelled, and nothing runs.
            If (var_NewNumber <> var_Enum_KEYBOARD_NR_CANCELED) Then

                Dim AutoUnos As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.STOLOVI_AUTO_UNOS, _
                                                var_DatabaseObject, _
                                                str_UC_Admin_WaitMsg_AUTO_UNOS_STOLOVA)


                ' With a highest number of 12 and an entry of 5, the progress form receives 12 as
                ' ArgumentObj_1 and 5 as ArgumentObj_2.
                AutoUnos.ArgumentObj_1 = whereMaxRow
                AutoUnos.ArgumentObj_2 = var_NewNumber

                AutoUnos.ShowDialog()

                ' An empty Var_ErrorDescription is the success signal; any text is shown as an
                ' error instead.
                If (AutoUnos.Var_ErrorDescription = "") Then

                    ' The list is reloaded from the database rather than edited in the view,
                    ' because the new rows were written by the progress form. FillGridWithData
                    ' rebinds the grid and rebuilds the caption.
                    Dim var_TableData As DataTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)

                    Me.FillGridWithData(var_TableData)


                    ' The message joins the done text with the two labelled results; for 8 and 0
                    ' it ends "… 8. … 0.".
                    Dim var_UnosOK As Integer = AutoUnos.ResObj
                    Dim var_ErrorsUnos As Integer = AutoUnos.ResObj2
                    Dim var_MsgKomapanja As String = ""

                    var_MsgKomapanja = var_MsgKomapanja + str_frmTable_MsgBox_AutoUnos_Done
                    var_MsgKomapanja = var_MsgKomapanja & " " & str_PT_BROJ_UNESENIH_STOLOVA & " " & var_UnosOK.ToString & "."
                    var_MsgKomapanja = var_MsgKomapanja & " " & str_PT_BROJ_GRESAKA & " " & var_ErrorsUnos.ToString & "."

                    Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(var_MsgKomapanja, Enum_MessageBox.MSG_INFO)
                    MsgBoxForm.ShowDialog()

                Else
                    Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(AutoUnos.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    MsgBoxForm.ShowDialog()
                End If
            End If

        Catch ex As Exception
            ' Action failures are first turned into a readable database message for the user, and
            ' then the full exception is logged.
            Dim MsgError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(MsgError, Enum_MessageBox.MSG_ERROR)
            MsgBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("156034018" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the item dialog in new mode. On OK it appends a row built from the dialog's
    ''' var_CurrentTable to the bound view, commits it, and selects it by st_id_pk. The database is
    ''' not written here.
    ''' </summary>
    Public Sub StartOption_STOLOVI_UPIS()
        Try
            Dim newVarForm As New frm_Osnovno_STOLOVI_Item
            newVarForm.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            newVarForm.ShowDialog()

            ' Repaints the form after the modal dialog closes, before further work runs.
            Me.Refresh()
            Application.DoEvents()

            If (newVarForm.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim new_osn_vars As cls_osn_STOL_Item
                Dim new_datarowview As DataRowView


                new_osn_vars = newVarForm.var_CurrentTable
                new_datarowview = Var_CurrentDataView.AddNew()

                new_datarowview.Item("st_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(new_osn_vars.ID)
                new_datarowview.Item("st_name") = mod_convert_data_APP_To_DB_Get_TEXT(new_osn_vars.Naziv)
                new_datarowview.Item("st_description") = mod_convert_data_APP_To_DB_Get_TEXT(new_osn_vars.Opis)
                new_datarowview.Item("st_shape_id") = mod_convert_data_APP_To_DB_Get_TEXT(new_osn_vars.ShapeIndex)


                ' Until EndEdit, the AddNew row is only pending and is not yet part of the table's
                ' rows, so the grid would not show it as a committed record.
                new_datarowview.EndEdit()

                ' The new row is found by its id, not its position, because the st_name sort may
                ' have placed it anywhere.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "st_id_pk", new_osn_vars.ID)

                DisplayGridHeaderText()
                RedisplaySelectedRow_MainInfo()
            End If

        Catch ex As Exception
            Dim MsgError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(MsgError, Enum_MessageBox.MSG_ERROR)
            MsgBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("156034018" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the active row into a cls_osn_STOL_Item and opens the item dialog in edit mode. On OK
    ''' it writes the returned values back into the same grid row. With no active row nothing
    ''' happens.
    ''' </summary>
    Public Sub StartOption_STOLOVI_IZMJENA()
        Try
            Dim selectedForm As New frm_Osnovno_STOLOVI_Item
            Dim var_DataRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim var_CurrentModul As New cls_osn_STOL_Item

            If (UltraGrid_Main.ActiveRow IsNot Nothing) Then

                var_DataRow = UltraGrid_Main.ActiveRow

                var_CurrentModul.ID = mod_convert_data_DB_To_APP_Get_INTEGER(var_DataRow.Cells("st_id_pk").Value)
                var_CurrentModul.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(var_DataRow.Cells("st_name").Value)
                var_CurrentModul.Opis = mod_convert_data_DB_To_APP_Get_TEXT(var_DataRow.Cells("st_description").Value)
                var_CurrentModul.ShapeIndex = mod_convert_data_DB_To_APP_Get_INTEGER(var_DataRow.Cells("st_shape_id").Value)


                selectedForm.DisplayData(var_CurrentModul, Enum_DialogMode.VIEW_EDIT)
                selectedForm.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If (selectedForm.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim new_osn_vars As cls_osn_STOL_Item

                    new_osn_vars = selectedForm.var_CurrentTable

                    var_DataRow.Cells("st_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(new_osn_vars.ID)
                    var_DataRow.Cells("st_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(new_osn_vars.Naziv)
                    var_DataRow.Cells("st_description").Value = mod_convert_data_APP_To_DB_Get_TEXT(new_osn_vars.Opis)
                    var_DataRow.Cells("st_shape_id").Value = mod_convert_data_APP_To_DB_Get_INTEGER(new_osn_vars.ShapeIndex)

                    ' Pushes the changed cells into the bound DataView row. Because the view is
                    ' sorted by st_name, a changed name can move the row, which is why it is
                    ' reselected by id and scrolled into view.
                    UltraGrid_Main.UpdateData()

                    mod_ultra_grid_SelectRow(UltraGrid_Main, "st_id_pk", new_osn_vars.ID)
                    UltraGrid_Main.DisplayLayout.RowScrollRegions.Item(0).ScrollRowIntoView(var_DataRow)

                    DisplayGridHeaderText()
                    RedisplaySelectedRow_MainInfo()
                End If
            End If

        Catch ex As Exception
            Dim MsgError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(MsgError, Enum_MessageBox.MSG_ERROR)
            MsgBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("156034019" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Asks the database for delete information about the active row's st_id_pk. If either returned
    ''' table has rows, the delete is blocked and those rows are shown in the delete-error form.
    ''' Otherwise the user confirms, the record is deleted in the database, and the grid row is
    ''' removed.
    ''' </summary>
    Public Sub StartOption_STOLOVI_BRISANJE()
        Try

            Dim var_DataRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim var_RowIndex As Integer
            Dim var_StNumber As Integer

            Dim osn_st_desc As String
            Dim Var_DataSet As DataSet
            Dim FormObj As frm_Osn_DELETE_Error
            Dim reply As Windows.Forms.DialogResult

            If (UltraGrid_Main.ActiveRow IsNot Nothing) Then

                var_DataRow = UltraGrid_Main.ActiveRow
                ' Stores the index before deletion so the row that moves into this position can be
                ' selected afterwards.
                var_RowIndex = var_DataRow.Index

                var_StNumber = mod_convert_data_DB_To_APP_Get_INTEGER(var_DataRow.Cells("st_id_pk").Value)
                osn_st_desc = mod_convert_data_DB_To_APP_Get_TEXT(var_DataRow.Cells("st_description").Value)

                Var_DataSet = var_DatabaseObject.DBase_DeleteInfo_STOLOVI(var_StNumber)

                ' Expects the returned DataSet to contain at least two tables; a row in either one
                ' stops the delete.
                If (Var_DataSet.Tables(0).Rows.Count <> 0) Or (Var_DataSet.Tables(1).Rows.Count <> 0) Then
                    FormObj = New frm_Osn_DELETE_Error
                    FormObj.DisplayData(osn_st_desc, Enum_Form_Data_DeleteError.STOLOVI, Var_DataSet)
                    FormObj.ShowDialog()
                Else
                    Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(str_frmStolovi_AskDelete, Enum_MessageBox.MSG_QUESTION)

                    MsgBoxForm.ShowDialog()
                    reply = MsgBoxForm.DialogResult

                    If (reply = Windows.Forms.DialogResult.OK) Then
                        Me.Refresh()
                        Application.DoEvents()

                        ' The database delete runs before the grid row is removed. If it throws,
                        ' the catch reports the error and the grid keeps the row.
                        var_DatabaseObject.DBase_Delete_STOLOVI(var_StNumber)

                        ' Passing False skips the grid's own delete prompt, since the user has
                        ' already confirmed.
                        var_DataRow.Delete(False)

                        mod_ultra_grid_SelectRow(UltraGrid_Main, var_RowIndex)

                        DisplayGridHeaderText()
                        RedisplaySelectedRow_MainInfo()
                    End If
                End If
            End If

        Catch ex As Exception
            Dim MsgError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(MsgError, Enum_MessageBox.MSG_ERROR)
            MsgBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("156034020" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

End Class
