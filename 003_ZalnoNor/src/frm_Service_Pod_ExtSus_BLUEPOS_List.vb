' Lists the configured external connections held in a settings object's DataTable, lets the user
' add, edit, delete and connection-test them, and writes the list back to a serialized config file
' when the form closes. SetData must be called before the form is used: it binds the grid to the
' table's sorted DefaultView, and the key handler, buttons and save all work through that view or
' the grid rows bound to it. Add and edit round-trip a row through a cls_settings_dbase object and
' the frm_Service_Pod_ExtSus_ZALNONOR_Item dialog, using the APP/DB conversion helpers in both
' directions. Layout depends on the program type: PC mode hides the touch buttons and relies on
' function keys, while other modes show buttons sized by the two panel resize handlers.
Imports System.ComponentModel

Public Class frm_Service_Pod_ExtSus_BLUEPOS_List

    ''' <summary>
    ''' Settings object passed to SetData; its var_DataTable is the table the grid edits.
    ''' Save_Current_Settings builds a new object rather than writing through this one.
    ''' </summary>
    Public CurObj As cls_settings_ext_sust_bluepos

    ''' <summary>
    ''' View over CurObj.var_DataTable.DefaultView, sorted by ext_index; the grid binds to it and
    ''' Save_Current_Settings copies it into a new table, and it stays Nothing until SetData runs.
    ''' </summary>
    Public Var_CurDView As DataView

#Region "--------------- FORM EVENTS ------------------------"

    ''' <summary>
    ''' No data is bound here, so callers follow the constructor with SetData before showing the
    ''' form.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            ' Controls must exist before Display_GUI and SetAllStaticStrings touch them, which is
            ' why InitializeComponent runs first.
            Display_GUI()

            'postavi formu
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' With the toolbar option on, the form keeps a fixed border; otherwise it is shown
                ' borderless.
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = FormBorderStyle.None
            End If

            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Function keys call the same routines as the on-screen buttons, which matters in PC mode
    ''' where Display_GUI hides those buttons and shows lab_F_options instead.
    ''' </summary>
    Private Sub frm_Servis_External_Databases_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.F5
                    StartOption_UPIS()

                Case Keys.F6
                    StartOption_IZMJENA()

                Case Keys.F8
                    StartOption_BRISI()

                Case Keys.F12
                    StartOption_TEST()

                Case Keys.Escape
                    ' Setting DialogResult closes a form shown with ShowDialog, which raises
                    ' Closing and so still saves the list.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.F7

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721901" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every close, whatever the DialogResult, so edits made in the grid are persisted even
    ''' when the user leaves with Escape or Cancel.
    ''' </summary>
    Private Sub frm_Database_External_List_Closing(sender As System.Object, e As CancelEventArgs) Handles Me.Closing
        Try
            Save_Current_Settings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("33534531" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "-------------------- SET OBJECT DATA -------------"

    ''' <summary>
    ''' Binds the grid to the table's DefaultView, so grid edits, AddNew rows and deletions act
    ''' directly on InObj.var_DataTable rather than on a copy.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_settings_ext_sust_bluepos)
        Try
            Me.CurObj = InObj

            Me.Var_CurDView = Me.CurObj.var_DataTable.DefaultView
            ' Sorting the view by ext_index orders the grid by that column; a row whose ext_index
            ' is added or changed takes its sorted position, e.g. a new row with index 2 lands
            ' between rows with indexes 1 and 3.
            Me.Var_CurDView.Sort = "ext_index"

            Me.UltraGrid_Main.DataSource = Me.Var_CurDView

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721902" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the caption, labels and button texts from the shared string variables; the constructor
    ''' calls it after Display_GUI.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Ser_ExtDBlist_LblMain

            lbl_main.Text = str_Ser_ExtDBlist_LblMain
            lbl_description.Text = str_Ser_ExtDBlist_LblDescription
            lab_F_options.Text = str_Ser_ExtDBlist_Foption

            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
            UltraButton_Test.Text = str_Btn_TEST

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721903" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "------------------------ CONFIGURAION FILE -------------------"

    Private Sub Save_Current_Settings()
        Try
            ' A fresh settings object replaces the global varConfig_EXTERNAL_BLUEPOS, carrying
            ' only the table; ToTable copies the rows the view currently shows, in ext_index
            ' order, so rows removed by StartOption_BRISI are left out.
            varConfig_EXTERNAL_BLUEPOS = New cls_settings_ext_sust_bluepos
            varConfig_EXTERNAL_BLUEPOS.var_DataTable = Me.Var_CurDView.ToTable

            ' The whole list is serialized to the config file in app_directory; if SetData was
            ' never called Var_CurDView is Nothing, the exception lands in the Catch and only the
            ' log is written.
            modFile_SaveObject_Serialized(varConfig_EXTERNAL_BLUEPOS, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_BluePOS)


        Catch ex As Exception
            mod_log_ErrorFileWrite("3366767404" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "-------------------- GUI Display ------------------"

    ''' <summary>
    ''' Applies skin colours and the shared control styling, then chooses the layout by program
    ''' type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'MAIN LABEL
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_description)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            'GRID
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Test)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' PC mode: grid fills the form and all touch buttons and their panels are hidden,
            ' leaving the function keys listed in lab_F_options as the way to act.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                PanelMain2.Dock = DockStyle.Fill
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraButton_Upis.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Test.Visible = False

                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True

            Else 'normalan ispis prozora
                ' Other program types show every button and hide the key legend; the panel resize
                ' handlers then size these buttons.
                Me.UltraButton_Upis.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Test.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("337721904" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height among four stacked buttons with var_RazmakIzmedjuBotuna between
    ''' them. Example, height 200 and spacing 5: (200 - 15) / 4 = 46.25, stored as 46 because the
    ''' Double result is rounded into an Integer; tops are then 0, 51, 102 and 153.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim ButtonCount As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            Dim ButtonHeight As Integer = (PanelHeight - (ButtonCount - 1) * var_RazmakIzmedjuBotuna) / ButtonCount

            Me.UltraButton_page_up.Height = ButtonHeight
            Me.UltraButton_up.Height = ButtonHeight
            Me.UltraButton_down.Height = ButtonHeight
            Me.UltraButton_page_down.Height = ButtonHeight

            'redraw location
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button takes whatever height remains, 200 - 153 = 47 in the example, so
            ' rounding never leaves a gap or overflow at the bottom.
            Me.UltraButton_page_down.Height = PanelHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721905" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme across the width for five buttons. Example, width 500 and spacing 5: (500 - 20)
    ''' / 5 = 96, giving left edges 0, 101, 202, 303 and 404.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim ButtonCount As Integer = 5
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim PanelHeight As Integer = Panel_Bottom_Buttons.Height
            Dim ButtonWidth As Integer = (PanelWidth - (ButtonCount - 1) * var_RazmakIzmedjuBotuna) / ButtonCount

            Me.UltraButton_Upis.Width = ButtonWidth
            Me.UltraButton_Izmjena.Width = ButtonWidth
            Me.UltraButton_Brisi.Width = ButtonWidth
            Me.UltraButton_Test.Width = ButtonWidth
            Me.UltraButton_Cancel.Width = ButtonWidth

            'redraw location
            Me.UltraButton_Upis.Location = New Point(0, Me.UltraButton_Upis.Location.Y)
            Me.UltraButton_Izmjena.Location = New Point(ButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Izmjena.Location.Y)
            Me.UltraButton_Brisi.Location = New Point(2 * ButtonWidth + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Brisi.Location.Y)
            Me.UltraButton_Test.Location = New Point(3 * ButtonWidth + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Test.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(4 * ButtonWidth + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Cancel stretches to the right edge, 500 - 404 = 96 in the example, absorbing any
            ' rounding difference.
            Me.UltraButton_Cancel.Width = PanelWidth - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721906" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons; the helper receives the clicked button's
    ''' Name, so the control names are part of the behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim ObjBtn As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, ObjBtn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("337721907" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Upis_Click(sender As Object, e As EventArgs) Handles UltraButton_Upis.Click
        Try
            StartOption_UPIS()
        Catch ex As Exception
            mod_log_ErrorFileWrite("337721908" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Izmjena_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click
        Try
            StartOption_IZMJENA()
        Catch ex As Exception
            mod_log_ErrorFileWrite("337721909" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Brisi_Click(sender As Object, e As EventArgs) Handles UltraButton_Brisi.Click
        Try
            StartOption_BRISI()
        Catch ex As Exception
            mod_log_ErrorFileWrite("337721910" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Test_Click(sender As Object, e As EventArgs) Handles UltraButton_Test.Click
        Try
            StartOption_TEST()

        Catch ex As Exception
            mod_log_ErrorFileWrite("3222422410" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721911" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "------------------------------ GRID EVENTS -----------------------------------"

    ''' <summary>
    ''' Marks the activated row as selected so that keyboard or button navigation also shows the
    ''' highlight.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721912" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All columns are first hidden and made non-editable, then six are shown with headers and
    ''' widths; ext_db_password is not among them, so it stays in the data but not on screen.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Band caption is hidden while column headers stay visible.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ext_name", str_GridHeader_NAZIV, "", 140, 1, 1, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ext_description", str_GridHeader_OPIS, "", 170, 1, 1, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ext_db_host", str_GridHeader_ADRESA_BAZE, "", 200, 3, 3, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ext_db_name", str_GridHeader_IME_BAZE, "", 100, 3, 3, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ext_db_user", str_GridHeader_KORISNIK, "", 60, 3, 3, 4)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ext_index", str_GridHeader_INDEX, "", 50, 3, 3, 5)

        Catch ex As Exception
            mod_log_ErrorFileWrite("337721913" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "---------------------------------- NAVIGATION BUTTON OPTIONS -------------------"

    ''' <summary>
    ''' Opens the item dialog on an empty cls_settings_dbase; on OK the returned varCurDBObj is
    ''' copied into a new row through the APP-to-DB converters, while Cancel leaves the table
    ''' untouched.
    ''' </summary>
    Public Sub StartOption_UPIS()
        Try
            Dim ObjDB As New cls_settings_dbase

            Dim frm As New frm_Service_Pod_ExtSus_ZALNONOR_Item(Enum_DialogMode.VIEW_EDIT)
            frm.SetData(ObjDB)
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim CurObjDB As cls_settings_dbase = frm.varCurDBObj

                ' AddNew adds a pending row to the view; its values become part of the table only
                ' on EndEdit.
                Dim NewRow As DataRowView = Me.Var_CurDView.AddNew
                NewRow("ext_name") = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.CONNECTION_NAME)
                NewRow("ext_description") = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.CONNECTION_DESCRIPTION)
                NewRow("ext_db_host") = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_HOST)
                NewRow("ext_db_name") = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_DBASE_NAME)
                NewRow("ext_db_user") = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_USER)
                NewRow("ext_db_password") = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_PASSWORD)
                NewRow("ext_index") = mod_convert_data_APP_To_DB_Get_INTEGER(CurObjDB.Sort)
                ' Commits the row, after which the view re-sorts it by ext_index.
                NewRow.EndEdit()

            End If

        Catch ex As Exception
            ' Errors here are shown to the user through the DB error message helper and also
            ' logged, unlike the form-event handlers, which only log.
            Dim strMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm2 As New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            mod_log_ErrorFileWrite("337721914" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the active row: its cells are converted into a cls_settings_dbase, edited in the
    ''' dialog, and on OK written back cell by cell.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try
            Dim CurRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim frm As New frm_Service_Pod_ExtSus_ZALNONOR_Item(Enum_DialogMode.VIEW_EDIT)
            ' The dialog is created before this check but only shown when a row is active; with no
            ' active row nothing happens.
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                CurRow = Me.UltraGrid_Main.ActiveRow

                Dim ObjDB As New cls_settings_dbase
                ObjDB.CONNECTION_NAME = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_name").Value)
                ObjDB.CONNECTION_DESCRIPTION = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_description").Value)
                ObjDB.DBase_HOST = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_host").Value)
                ObjDB.DBase_DBASE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_name").Value)
                ObjDB.DBase_USER = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_user").Value)
                ObjDB.DBase_PASSWORD = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_password").Value)

                ObjDB.Sort = mod_convert_data_DB_To_APP_Get_INTEGER(CurRow.Cells("ext_index").Value)

                frm.SetData(ObjDB)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim CurObjDB As cls_settings_dbase = frm.varCurDBObj

                    CurRow.Cells("ext_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.CONNECTION_NAME)
                    CurRow.Cells("ext_description").Value = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.CONNECTION_DESCRIPTION)
                    CurRow.Cells("ext_db_host").Value = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_HOST)
                    CurRow.Cells("ext_db_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_DBASE_NAME)
                    CurRow.Cells("ext_db_user").Value = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_USER)
                    CurRow.Cells("ext_db_password").Value = mod_convert_data_APP_To_DB_Get_TEXT(CurObjDB.DBase_PASSWORD)
                    CurRow.Cells("ext_index").Value = mod_convert_data_APP_To_DB_Get_INTEGER(CurObjDB.Sort)

                    ' Scrolls the edited row back into view, since a new ext_index can move it
                    ' elsewhere in the sorted grid.
                    Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(CurRow)

                End If

            End If

        Catch ex As Exception
            Dim strMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm2 As New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            mod_log_ErrorFileWrite("337721915" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active row after a confirmation, then selects whichever row now sits at the same
    ''' position, which is the one that followed it.
    ''' </summary>
    Public Sub StartOption_BRISI()
        Try
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Dim CurRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
                ' Position is captured before Delete so the follow-up selection can target the
                ' same slot.
                Dim NextIndex As Integer = CurRow.Index

                Dim frm As New frm_Pub_MESSAGEBOX(str_Ser_ExtDBlist_Msgbox_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frm.ShowDialog()

                If frm.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                ' False suppresses the grid's own delete prompt, since the question was already
                ' asked above.
                CurRow.Delete(False)

                'nakon brisanja selektiraj sljedeci u nizu

                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, NextIndex)

            End If

        Catch ex As Exception
            Dim strMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm2 As New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            mod_log_ErrorFileWrite("337721916" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Tests the active row's connection: the row is converted to a cls_settings_dbase, the user
    ''' confirms, and frm_Pub_WAIT_BW_MAIN runs the TEST_DATABASE action on that object while shown
    ''' modally.
    ''' </summary>
    Public Sub StartOption_TEST()
        Try
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Dim CurRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow

                Dim ObjDB As New cls_settings_dbase
                ObjDB.CONNECTION_NAME = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_name").Value)
                ObjDB.CONNECTION_DESCRIPTION = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_description").Value)
                ObjDB.DBase_HOST = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_host").Value)
                ObjDB.DBase_DBASE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_name").Value)
                ObjDB.DBase_USER = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_user").Value)
                ObjDB.DBase_PASSWORD = mod_convert_data_DB_To_APP_Get_TEXT(CurRow.Cells("ext_db_password").Value)

                ObjDB.Sort = mod_convert_data_DB_To_APP_Get_INTEGER(CurRow.Cells("ext_index").Value)

                ' Confirmation comes after the row is read, so declining only discards ObjDB.
                Dim frm As New frm_Pub_MESSAGEBOX(str_Ser_ExtDBlist_Msgbox_AskTest, Enum_MessageBox.MSG_QUESTION)
                frm.ShowDialog()

                If frm.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                Dim FrmWait As New frm_Pub_WAIT_BW_MAIN
                FrmWait.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE
                FrmWait.ArgumentObj_1 = ObjDB

                FrmWait.ShowDialog()

                ' Repaints the list after the wait dialog closes and before the result message box
                ' opens.
                Me.Refresh()
                Application.DoEvents()

                ' OK means the test ran and ResObj carries its error text; Abort means the
                ' background work failed, with its message in m_bw_ErrMess; any other result shows
                ' nothing.
                If FrmWait.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim strErrMsg As String = FrmWait.ResObj

                    ' An empty text counts as success; in VB a Nothing string also equals "" in
                    ' this comparison, so a null ResObj reports success too.
                    If strErrMsg = "" Then
                        Dim frm2 As New frm_Pub_MESSAGEBOX(str_Ser_ExtDBlist_Msgbox_OK, Enum_MessageBox.MSG_INFO)
                        frm2.ShowDialog()
                    Else
                        Dim frm2 As New frm_Pub_MESSAGEBOX(str_Ser_ExtDBlist_Msgbox_DB_ERROR & " " & strErrMsg, Enum_MessageBox.MSG_ERROR)
                        frm2.ShowDialog()
                    End If

                ElseIf FrmWait.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim frm3 As New frm_Pub_MESSAGEBOX(FrmWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    frm3.ShowDialog()
                End If

            End If

        Catch ex As Exception
            Dim strMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm2 As New frm_Pub_MESSAGEBOX(strMsg, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            mod_log_ErrorFileWrite("337721917" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
