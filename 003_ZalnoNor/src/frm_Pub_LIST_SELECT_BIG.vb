''' <summary>
''' A modal picker that shows a caller-supplied DataView in an Infragistics grid and hands back the
''' row the user chooses, with layout and behaviour switched by enum_FormSelectBig (remote users,
''' printers or Windows services). The caller has to set enum_FormSelectBig before calling SetData,
''' because binding the grid raises InitializeLayout, which reads the mode to style columns. Enter
''' and the OK button both go through StartOption_SELECT. In printer and service mode it stores the
''' active row in sel_Row and closes with OK. In remote-user mode it builds connection and licence
''' objects from the row, tests the database through a wait form, and only on success places the
''' assembled record in ResObj. FlagAskExit ties selection to FormClosing: in remote-user mode every
''' close asks for confirmation unless a successful selection cleared the flag first.
''' </summary>
Public Class frm_Pub_LIST_SELECT_BIG
    ''' <summary>
    ''' Holds the same DataView reference the caller passed to SetData; the grid is bound to this
    ''' object, not to a copy of it.
    ''' </summary>
    Public Var_Current_DView As DataView
    ''' <summary>
    ''' Set to the grid's active row by each StartOption_SELECT_* method; after an OK result in
    ''' printer or service mode, this is the only result the form leaves behind.
    ''' </summary>
    Public sel_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
    ''' <summary>
    ''' Chooses the column layout in InitializeLayout, whether closing asks for confirmation, and
    ''' which selection routine Enter/OK runs; a value outside the three handled cases styles no
    ''' columns and makes selection do nothing.
    ''' </summary>
    Public enum_FormSelectBig As Enum_SelectListBig
    ''' <summary>
    ''' Assigned only on the remote-user success path, to the assembled
    ''' cls_rest_KNJIGOVODSTVENA_LICENCA_DATA; in the other modes it stays Nothing.
    ''' </summary>
    Public ResObj As Object
    ''' <summary>
    ''' Starts True so closing in remote-user mode is confirmed; each successful selection sets it
    ''' False just before setting DialogResult, so that close skips the question.
    ''' </summary>
    Public FlagAskExit As Boolean = True

#Region " FORM_CODE "

    ''' <summary>
    ''' Display_GUI must run after InitializeComponent because it styles and shows or hides controls
    ''' the designer creates; the texts are blanked here and filled with real strings only in Load.
    ''' </summary>
    Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            'SETUP GUI 
            Display_GUI()

            'RESET ALL CONTROLS TO ZERO OR EMPTY AFTER CREATING
            Me.Text = ""
            lbl_header.Text = ""
            lbl_description.Text = ""

        Catch ex As Exception
            ' As in every handler of this form, the exception is written to the error log under
            ' its own numeric code and then swallowed, so construction still finishes.
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the captions and labels when the form is first loaded, after the caller has already
    ''' been able to set the mode and data.
    ''' </summary>
    Private Sub frm_Pub_LIST_SELECT_BIG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'SET ALL STATIC STRINGS
            SetAllStaticStrings()

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Only remote-user mode asks before closing; printer and service mode close at once. Escape
    ''' and Cancel set DialogResult, which closes the modal form and so also passes through here.
    ''' Any answer other than OK sets e.Cancel and keeps the picker open.
    ''' </summary>
    Private Sub frm_Pub_LIST_SELECT_BIG_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            If FlagAskExit = True Then

                Select Case enum_FormSelectBig

                    Case Enum_SelectListBig.REMOTE_USERS

                        ' Uses a question-style message box; its DialogResult, not a return value,
                        ' decides whether the close goes ahead.
                        Dim frm As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Exit, Enum_MessageBox.MSG_QUESTION)

                        frm.ShowDialog()

                        'CHECK 
                        If frm.DialogResult <> Windows.Forms.DialogResult.OK Then
                            e.Cancel = True
                        End If
                        ' A form shown with ShowDialog is not disposed when it closes, so the
                        ' message box is released here after its result has been read.
                        frm.Dispose()

                End Select
            End If


        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Enter runs the same path as the OK button and Escape the same as Cancel, so the keyboard and
    ''' touch buttons behave alike.
    ''' </summary>
    Private Sub frm_Pub_LIST_SELECT_BIG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Enter
                    'OK CLICKED
                    StartOption_SELECT()

                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it, and the close still goes
                    ' through FormClosing and its confirmation rule.
                    DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544003" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " CONTROL EVENTS "

    ''' <summary>
    ''' Assigning DataSource binds the grid, which raises InitializeLayout, so enum_FormSelectBig
    ''' must already hold the mode. The caption count is read after binding; for a view with 12 rows
    ''' the caption becomes the grid caption string, a colon and 12.
    ''' </summary>
    Public Sub SetData(ByVal in_DView As DataView)

        Try
            'COPY DATA VIEW
            Var_Current_DView = in_DView
            UltraGrid_Main.DataSource = Var_Current_DView

            'SET HEADER TEXT IN ULTRAGRID
            UltraGrid_Main.Text = frmItemNr_GridCaption & ": " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544004" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " CONTROL DATA/EVENTS "

    ''' <summary>
    ''' Sets the localized caption, header, description and function-key legend; the constructor
    ''' cleared them, so they stay empty if this is never reached.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            'FORM TEXT
            Me.Text = str_SelectList_Big_Main
            lbl_header.Text = str_SelectList_Big_Main
            lbl_description.Text = str_SelectList_Big_Description

            'FUNCTION KEYS
            lab_F_options.Text = str_SelectList_BluePOS_Foption

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544005" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " CONTROL LAYOUT ONLY "

    ''' <summary>
    ''' Applies the skin colours and control styles, then picks one of two layouts from the licence
    ''' program type. PC mode fills the form with the grid, hides every on-screen button and shows
    ''' the function-key legend. Any other type shows the buttons and hides the legend.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            'SET COLORS 
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'SET NEW APPEREANCE OF OBJECTS
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_header)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'FORMS HIDE CONTROLS
            'PC LOOK
            If varConfig_LICENCE_MAIN.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' Docking to Fill happens only in the PC branch; in touch mode the grid keeps its
                ' designer layout to leave room for the buttons.
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True

                'TOUCH LOOK
            Else

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False

            End If

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Makes the active row also the selected row, so the highlighted row is always the one the
    ''' StartOption_SELECT_* methods read through ActiveRow.
    ''' </summary>
    Public Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544007" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid is bound. Every column is first passed to the helper that hides columns
    ''' and blocks editing, then only the columns listed for the current mode get header text,
    ''' width, alignments and a trailing index. The column keys named in each case have to match the
    ''' columns of the DataView supplied for that mode.
    ''' </summary>
    Public Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            'SET ALL COLUMN VISIBLE INVISIBLE
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            'BAND VISIBLE SUMARY VISIBLE
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            ' Header wrapping lets two-line headers, such as the printer ones built with
            ' vbNewLine, show in full.
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing with a six-line cap lets rows grow to fit multiline cells; a cell
            ' with ten lines shows six.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            'FONT SIZE OF CELL VALUE SET FOR INPLACE EDIT
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            Select Case enum_FormSelectBig

                Case Enum_SelectListBig.REMOTE_USERS
                    ' In remote-user mode, several descriptive columns hold multiline text, so
                    ' they wrap inside the taller rows allowed above.
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ObjectInfo").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("CompanyInfoMain").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("LicInfo").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("DBInfo").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("PrintInfo").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Napomena").CellMultiLine = Infragistics.Win.DefaultableBoolean.True



                    'DETAILS
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ObjectInfo", str_GridHeader_OBJEKT, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)    'YES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "CompanyInfoMain", str_GridHeader_TVRTKA, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)    'YES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "LicInfo", str_GridHeader_LICENCA, "", 80, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 2)    'YES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PrintInfo", str_GridHeader_POSTAVKE_ISPISA, "", 110, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 4)    'YES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Napomena", str_GridHeader_NAPOMENA, "", 140, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 5)    'YES


                    ' The object and company columns use 12 points, and the licence, database,
                    ' print and note columns use 9, so the identifying text is the most visible.
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ObjectInfo").CellAppearance.FontData.SizeInPoints = 12
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("ObjectInfo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("CompanyInfoMain").CellAppearance.FontData.SizeInPoints = 12
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("CompanyInfoMain").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("LicInfo").CellAppearance.FontData.SizeInPoints = 9
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("LicInfo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("DBInfo").CellAppearance.FontData.SizeInPoints = 9
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("DBInfo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("PrintInfo").CellAppearance.FontData.SizeInPoints = 9
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("PrintInfo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Napomena").CellAppearance.FontData.SizeInPoints = 9
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("Napomena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

                Case Enum_SelectListBig.PRINTERS
                    ' The printer name, the three text-style columns and the description are all
                    ' allowed to wrap.
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_N").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_B1").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_B2").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True


                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypr_name", str_GridHeader_PRINTER, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    ' Each header is two localized strings joined by a newline, which the wrap
                    ' setting above shows as two lines.
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypr_N", str_GridHeader_TEXT & vbNewLine & str_GridHeader_NORMAL, "", 50, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypr_B1", str_GridHeader_TEXT & vbNewLine & str_GridHeader_BOLD_1, "", 50, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 2)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypr_B2", str_GridHeader_TEXT & vbNewLine & str_GridHeader_BOLD_2, "", 50, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 3)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypr_description", str_GridHeader_OPIS, "", 220, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 4)


                    ' Name and style columns use large 18-point text for touch reading; the
                    ' description drops to 7 points so it fits its wider column.
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_name").CellAppearance.FontData.SizeInPoints = 18
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_N").CellAppearance.FontData.SizeInPoints = 18
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_N").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_B1").CellAppearance.FontData.SizeInPoints = 18
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_B1").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_B2").CellAppearance.FontData.SizeInPoints = 18
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_B2").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_description").CellAppearance.FontData.SizeInPoints = 7
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypr_description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

                ' Service mode sets no multiline columns; it only shows name, display name and
                ' status at 12, 10 and 11 points.
                Case Enum_SelectListBig.WINDOWS_SERVICES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "service_name", str_GridHeader_NAZIV, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)    'YES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "service_display_name", str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)    'YES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "service_status", str_GridHeader_STATUS, "", 60, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 2)    'YES

                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("service_name").CellAppearance.FontData.SizeInPoints = 12  'YES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("service_display_name").CellAppearance.FontData.SizeInPoints = 10  'YES
                    UltraGrid_Main.DisplayLayout.Bands(0).Columns("service_status").CellAppearance.FontData.SizeInPoints = 11  'YES
            End Select

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The four paging and scrolling buttons share one handler, which passes the clicked button's
    ''' Name to the navigation helper. Renaming one of these buttons therefore changes the value
    ''' that helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_down.Click, _
         UltraButton_page_up.Click, _
         UltraButton_down.Click, _
         UltraButton_up.Click

        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544009" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the control Name string, so a button renamed in the designer would no longer
    ''' match either Case and its click would do nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, _
                                                                                UltraButton_Cancel.Click

        Try

            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name

                Case "UltraButton_OK"
                    'OK CLICKED
                    StartOption_SELECT()

                Case "UltraButton_Cancel"
                    'CANCEL CLICKED
                    DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544010" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region " START FUNCTIONS "

    ''' <summary>
    ''' Shared entry point for Enter and OK; it routes by mode, and for any other mode value nothing
    ''' happens and the dialog stays open.
    ''' </summary>
    Public Sub StartOption_SELECT()

        Try
            Select Case enum_FormSelectBig

                Case Enum_SelectListBig.REMOTE_USERS
                    StartOption_SELECT_REMOTE_USERS()

                Case Enum_SelectListBig.PRINTERS
                    StartOption_SELECT_REMOTE_PRINTER()

                Case Enum_SelectListBig.WINDOWS_SERVICES
                    StartOption_SELECT_WINDOWS_SERVICES()

            End Select

        Catch ex As Exception
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544011" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' With no active row nothing happens. Otherwise it builds a connection to the row's host with
    ''' database "master", plus a licence that takes activation, registration, program type,
    ''' distributor and demo settings from the global licence and everything else from the row. It
    ''' then tests the connection through a wait form, and closes with OK only when the test returns
    ''' no error text.
    ''' </summary>
    Public Sub StartOption_SELECT_REMOTE_USERS()

        Try

            If UltraGrid_Main.ActiveRow Is Nothing = False Then

                'SET
                sel_Row = UltraGrid_Main.ActiveRow

                'CREATE DATA
                Dim sel_USER_CONN As New cls_settings_dbase
                ' Name, description, sort and business year are fixed to blank or zero; only host,
                ' user and password come from the row.
                sel_USER_CONN.CONNECTION_NAME = ""
                sel_USER_CONN.CONNECTION_DESCRIPTION = ""
                sel_USER_CONN.DBase_HOST = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("DB_Host").Value)
                sel_USER_CONN.DBase_DBASE_NAME = "master"
                sel_USER_CONN.DBase_USER = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("DB_User").Value)
                sel_USER_CONN.DBase_PASSWORD = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("DB_Pass").Value)
                sel_USER_CONN.Sort = 0
                sel_USER_CONN.CurrentBussinessYear = 0

                'SET
                mod_custom_SIFRA_OBJEKTA = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_SifraObjekta").Value)

                'CREATE LICENCE
                Dim VAR_APP As New cls_settings_licence

                VAR_APP.var_MAIN_ACTIVATION_CODE = varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE
                VAR_APP.var_MAIN_REGISTRATION_DATE = varConfig_LICENCE_MAIN.var_MAIN_REGISTRATION_DATE

                VAR_APP.var_PROGRAM_TYPE_ENUM = varConfig_LICENCE_MAIN.var_PROGRAM_TYPE_ENUM

                VAR_APP.str_CONFIG_ObjectType = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("ObjectType").Value)
                VAR_APP.str_CONFIG_ObjectName = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("ObjectName").Value)
                VAR_APP.str_CONFIG_ObjectAddress_Name = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("ObjectAddressName").Value)
                VAR_APP.str_CONFIG_ObjectAddress_Broj = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("ObjectAddressBroj").Value)
                VAR_APP.str_CONFIG_ObjectPlace_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("ObjectPlacePostBroj").Value)
                VAR_APP.str_CONFIG_ObjectPlace_Name = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("ObjectPlaceName").Value)
                VAR_APP.str_CONFIG_CompanyName = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyName").Value)
                VAR_APP.str_CONFIG_CompanyAddress_Name = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyAddressName").Value)
                VAR_APP.str_CONFIG_CompanyAddress_Broj = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyAddressBroj").Value)
                VAR_APP.str_CONFIG_CompanyPlace_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyPlacePostBroj").Value)
                VAR_APP.str_CONFIG_CompanyPlace_Name = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyPlaceName").Value)
                VAR_APP.str_CONFIG_CompanyDirector = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyVlasnik").Value)
                VAR_APP.str_CONFIG_CompanyOIB = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyOIB").Value)
                VAR_APP.str_CONFIG_CompanyIBAN = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyIBAN").Value)
                VAR_APP.str_CONFIG_CompanyTel = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyTel").Value)
                VAR_APP.str_CONFIG_CompanyFax = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("CompanyFax").Value)

                ' These three licence options are read as booleans through the conversion helper;
                ' the trailing notes say 0 means no and 1 means yes.
                VAR_APP.var_PROGRAM_USE_TABLES = mod_convert_data_DB_To_APP_Get_BOOLEAN(sel_Row.Cells("Lic_Stolovi").Value)                 '0 IS NO         '1 IS YES OPTION
                VAR_APP.var_PROGRAM_USE_SKLADISTE = mod_convert_data_DB_To_APP_Get_BOOLEAN(sel_Row.Cells("Lic_Skladiste").Value)           '0 IS NO         '1 IS YES OPTION
                VAR_APP.var_PROGRAM_USE_NARUDZBA = mod_convert_data_DB_To_APP_Get_BOOLEAN(sel_Row.Cells("Lic_Narudzbe").Value)             '0 IS NO         '1 IS YES OPTION
                VAR_APP.str_CONFIG_Napomena = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("Napomena").Value)

                ' The Android server option is always False for a licence built here, whatever the
                ' row holds.
                VAR_APP.var_PROGRAM_USE_ANDROID_SERVER = False

                VAR_APP.var_Distributer_OIB = varConfig_LICENCE_MAIN.var_Distributer_OIB
                VAR_APP.var_ADD_DEMO = varConfig_LICENCE_MAIN.var_ADD_DEMO

                'SET
                varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = mod_convert_data_DB_To_APP_Get_BOOLEAN(sel_Row.Cells("AddInfo_U_sustavu_PDV").Value)
                varConfig_FISKALIZACIJA.v_NapUredaj = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_SifraObjekta").Value)
                varConfig_FISKALIZACIJA.v_PoslProstor = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_Posl_Prostor").Value)

                'ADD THE WHOLE RECORD
                Dim objREST_USER As New cls_rest_KNJIGOVODSTVENA_LICENCA_DATA
                objREST_USER.Selected_DB_Obj = sel_USER_CONN
                objREST_USER.Selected_Licence = VAR_APP
                objREST_USER.var_AddInfo_U_sustavu_PDV = mod_convert_data_DB_To_APP_Get_BOOLEAN(sel_Row.Cells("AddInfo_U_sustavu_PDV").Value)
                objREST_USER.var_AddInfo_Napomena = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_Napomena").Value)
                objREST_USER.var_AddInfo_SifraObjekta = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_SifraObjekta").Value)
                objREST_USER.var_AddInfo_Posl_Prostor = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_Posl_Prostor").Value)
                objREST_USER.var_AddInfo_Active = mod_convert_data_DB_To_APP_Get_BOOLEAN(sel_Row.Cells("AddInfo_Active").Value)
                objREST_USER.var_AddInfo_1 = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_1").Value)
                objREST_USER.var_AddInfo_2 = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_2").Value)
                objREST_USER.var_AddInfo_3 = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_3").Value)
                objREST_USER.var_AddInfo_4 = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_4").Value)
                objREST_USER.var_AddInfo_5 = mod_convert_data_DB_To_APP_Get_TEXT(sel_Row.Cells("AddInfo_5").Value)


                'DESIGN FORM
                Dim frm As New frm_Pub_WAIT_BW_MAIN

                'SET
                frm.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE
                frm.ArgumentObj_1 = sel_USER_CONN

                'SHOW
                frm.ShowDialog()
                ' Repaints this form after the wait dialog closes, before any message box is shown
                ' over it.
                Me.Refresh()
                Application.DoEvents()

                'CHECK FOR ERRORS
                If frm.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ' A Nothing string compares equal to "" in Visual Basic, so a wait form that
                    ' leaves ResObj unset also counts as success.
                    Dim resultErrorText As String = CStr(frm.ResObj)

                    If resultErrorText = "" Then

                        ' The flag is cleared before DialogResult because setting DialogResult
                        ' starts the close, and FormClosing would otherwise ask for confirmation.
                        FlagAskExit = False
                        ResObj = objREST_USER
                        DialogResult = System.Windows.Forms.DialogResult.OK

                    Else
                        ' The test failed, so ResObj and DialogResult stay untouched and the user
                        ' can pick another row.
                        Dim frmMsgBox As New frm_Pub_MESSAGEBOX(str_VEZA_NA_BAZU_PODATAKA_NIJE_USPJESNA_KNJIG_VERZIJA & " " & resultErrorText, Enum_MessageBox.MSG_ERROR)
                        frmMsgBox.ShowDialog()
                        frmMsgBox.Dispose()
                    End If

                ElseIf frm.DialogResult = System.Windows.Forms.DialogResult.Abort Then
                    Dim frmMsgBox As New frm_Pub_MESSAGEBOX(frm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    frmMsgBox.ShowDialog()
                    frmMsgBox.Dispose()
                End If
                frm.Dispose()

            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one shows the exception message to the user instead
            ' of writing it to the error log.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            frm.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Printer selection only records the active row and closes with OK; the caller reads the
    ''' chosen printer from sel_Row.
    ''' </summary>
    Public Sub StartOption_SELECT_REMOTE_PRINTER()

        Try
            If UltraGrid_Main.ActiveRow Is Nothing = False Then

                'SET
                sel_Row = UltraGrid_Main.ActiveRow

                'CLOSE
                FlagAskExit = False
                DialogResult = System.Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            ' Writes the exception to the error log and also shows its message, so the failure is
            ' both recorded and visible.
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544013" & vbNewLine & ex.ToString)
            Dim msgfrm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgfrm.ShowDialog()
            msgfrm.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Works like printer selection: with an active row it stores it in sel_Row, clears FlagAskExit
    ''' and closes with OK; without one it does nothing.
    ''' </summary>
    Public Sub StartOption_SELECT_WINDOWS_SERVICES()

        Try
            If UltraGrid_Main.ActiveRow Is Nothing = False Then

                'SET
                sel_Row = UltraGrid_Main.ActiveRow

                'CLOSE
                FlagAskExit = False
                DialogResult = System.Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            ' Writes the exception to the error log and also shows its message, so the failure is
            ' both recorded and visible.
            ZalnoNor.mod_LOG_ERRORS.mod_log_ErrorFileWrite("5544015" & vbNewLine & ex.ToString)
            Dim msgfrm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgfrm.ShowDialog()
            msgfrm.Dispose()
        End Try

    End Sub

#End Region

End Class
