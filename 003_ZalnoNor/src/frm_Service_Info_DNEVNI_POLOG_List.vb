''' <summary>
''' A list form that shows the rows of a cls_ser_DNEVNI_POLOG_List view in UltraGrid_Main and starts
''' insert, update, delete and print for the active row. SetData must run before the StartOption
''' methods are used, because it binds the grid to Var_CurrentObject's BlagajnaList_DView and
''' StartOption_INSERT adds rows to that same view. Insert and update each open
''' frm_Service_Info_DNEVNI_POLOG_Item modally on a copy of the row data, and write the returned
''' CurrentObj back only when that form closes with OK. Function keys and on-screen buttons call the
''' same four StartOption methods. The button panels are laid out by the resize handlers, unless
''' Display_GUI hides them for the PC program type.
''' </summary>
Public Class frm_Service_Info_DNEVNI_POLOG_List

#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()

            'Setup form GUI
            Display_GUI()

            ' With the toolbar setting on, the form gets a fixed frame; otherwise it has no border
            ' or title bar at all, so it cannot be dragged or resized by a frame.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = FormBorderStyle.None
            End If


        Catch ex As Exception
            ' A failure in designer setup or skinning is only logged, so the constructor never
            ' throws and the form may open only partly styled.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454000" + vbNewLine + ex.ToString)
        End Try


        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region 'Constructor

#Region "Public Variables"
    ''' <summary>
    ''' Set only by SetData. Its BlagajnaList_DView is both the grid's data source and the view
    ''' StartOption_INSERT adds to, so it stays Nothing until SetData has run.
    ''' </summary>
    Public Var_CurrentObject As cls_ser_DNEVNI_POLOG_List
#End Region 'Public Variables

#Region "FORM--LOAD"
    Private Sub frm_adminService_DnevniPolog_List_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set here at load rather than in the constructor, so they are applied after
        ' SetData has already bound the grid.
        Try
            'Set FORM GUI static strings
            SetAllStaticStrings()

            'Move to the first row of the grid
            UltraGrid_Main.BeginUpdate()
            ' Painting is suspended around the move, so the grid redraws once with its first row
            ' active. With no rows bound, the action has nothing to move to.
            System.Windows.Forms.Application.DoEvents()
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454001" + vbNewLine + ex.ToString)
        End Try

    End Sub
#End Region 'FORM--LOAD

#Region "FORM--KEY_DOWN"
    Private Sub frm_adminService_DnevniPolog_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' F5 to F8 run the same StartOption methods as the bottom buttons, so keyboard and
            ' touch users get identical behaviour in PC and non-PC layouts.
            If e.KeyCode = Windows.Forms.Keys.F5 Then
                StartOption_INSERT()
            ElseIf e.KeyCode = Windows.Forms.Keys.F6 Then
                StartOption_UPDATE()
            ElseIf e.KeyCode = Windows.Forms.Keys.F7 Then
                StartOption_PRINT()
            ElseIf e.KeyCode = Windows.Forms.Keys.F8 Then
                StartOption_DELETE()
            ElseIf e.KeyCode = Windows.Forms.Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
                ' On a form shown with ShowDialog, setting DialogResult closes it and hands Cancel
                ' back to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454003" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region 'FORM--KEY_DOWN

#Region "FORM--RESIZE"
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim NumTotalTopButtons As Integer = 4
            Dim NumTotalHeight As Integer = Panel_Buttons_UpDown.Height
            ' Four buttons share the height minus three gaps. For example, height 201 and gap 4
            ' gives (201 - 12) / 4 = 47.25, which CInt rounds to 47.
            Dim NumItemHeight As Integer = CInt((NumTotalHeight - (NumTotalTopButtons - 1) * var_RazmakIzmedjuBotuna) / NumTotalTopButtons)

            UltraButton_page_up.Height = NumItemHeight
            UltraButton_up.Height = NumItemHeight
            UltraButton_down.Height = NumItemHeight
            UltraButton_page_down.Height = NumItemHeight

            ' Tops are stacked as multiples of height plus gap. With the 47/4 example they are 0,
            ' 51, 102 and 153.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, NumItemHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * NumItemHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * NumItemHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel bottom so rounding leaves no gap or
            ' overflow. In the example it becomes 201 - 153 = 48 high.
            UltraButton_page_down.Height = NumTotalHeight - UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454343" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim Num_Items_Total As Integer = 5
            Dim Num_Width_Big As Integer = Panel_Bottom_Buttons.Width
            Dim Num_Height_Big As Integer = Panel_Bottom_Buttons.Height
            ' Five buttons share the width minus four gaps. For example, width 500 and gap 4 gives
            ' (500 - 16) / 5 = 96.8, which rounds to 97, so buttons start at 0, 101, 202, 303 and
            ' 404.
            Dim Num_Width_Item As Integer = CInt((Num_Width_Big - (Num_Items_Total - 1) * var_RazmakIzmedjuBotuna) / Num_Items_Total)

            UltraButton_Upis.Width = Num_Width_Item
            UltraButton_Izmjena.Width = Num_Width_Item
            UltraButton_Brisi.Width = Num_Width_Item
            UltraButton_Tisak.Width = Num_Width_Item
            UltraButton_Cancel.Width = Num_Width_Item

            UltraButton_Upis.Location = New Point(0, UltraButton_Upis.Location.Y)
            UltraButton_Izmjena.Location = New Point(Num_Width_Item + var_RazmakIzmedjuBotuna, UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New Point(2 * Num_Width_Item + 2 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)
            UltraButton_Tisak.Location = New Point(3 * Num_Width_Item + 3 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(4 * Num_Width_Item + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel absorbs the rounding: in the example it shrinks to 500 - 404 = 96, so the row
            ' never runs past the panel edge.
            UltraButton_Cancel.Width = Num_Width_Big - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454564" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region 'FORM--RESIZE

#Region "FORM--SET-DATA"
    ''' <summary>
    ''' Binding comes before sorting, and the caption count is read from the grid afterwards, so it
    ''' reflects the rows actually bound.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_ser_DNEVNI_POLOG_List)
        Try
            'Set inout method variable
            Var_CurrentObject = inObj

            'Binding DataSource to Grid
            UltraGrid_Main.DataSource = Var_CurrentObject.BlagajnaList_DView

            'Sort dataset view
            Var_CurrentObject.BlagajnaList_DView.Sort = "dp_vrijeme"

            'Set Headline
            UltraGrid_Main.Text = frmItemNr_GridCaption + ":  " + CStr(UltraGrid_Main.Rows.Count)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454004" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region 'FORM--SET-DATA

#Region "FORM--GUI--PREPARE--STATIC--STRINGS"
    Public Sub SetAllStaticStrings()
        Try
            ' The form title and the headline label share the same string; the Cancel button keeps
            ' its designer text.
            Me.Text = frmMan_DnevniPologList_MainLabel
            Me.lab_F_options.Text = frmMan_DnevniPologList_Foptions
            Me.lbl_main.Text = frmMan_DnevniPologList_MainLabel

            Me.UltraButton_Upis.Text = str_Btn_UNOS_POLOGA
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA_POLOGA
            Me.UltraButton_Brisi.Text = str_Btn_BRISANJE_POLOGA
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454005" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region 'FORM--GUI--PREPARE--STATIC--STRINGS

#Region "FORM--GUI--PREPARE/SKIN/BackColor"
    Private Sub Display_GUI()
        Try
            ' This is called from the constructor, before any data is bound, so it only styles
            ' controls and decides which ones are visible.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Set Lables
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            'Set Grids
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'Set ULTRA BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' For the PC program type, the grid and its panel fill the form, every touch button
            ' and both button panels are hidden, and the function-key hint label is shown instead.
            ' The other branch shows the buttons and hides the hint, but leaves docking and panel
            ' visibility as the designer set them.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.PanelGrid.Dock = DockStyle.Fill

                Me.Panel_Bottom_Buttons.Visible = False
                Me.Panel_Buttons_UpDown.Visible = False

                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Upis.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True

            Else
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Upis.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454006" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region 'FORM--GUI--PREPARE/SKIN/BackColor

#Region "ULTRAGRID_MAIN_EVENTS"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Activating a row also selects it, so arrow-key or button navigation moves the
            ' highlight along with the active row.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454016" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column of the bound view is first hidden and made read-only. Only dp_vrijeme
            ' and dp_iznos are then shown again, so any other column the view carries stays
            ' invisible.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The date column uses a day-first format without time, and the amount uses two
            ' decimals, right-aligned.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "dp_vrijeme", frmMan_DnevniPologList_Header_VRIJEME, "dd.MM.yyyy", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "dp_iznos", frmMan_DnevniPologList_Header_IZNOS, "N2", 320, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454017" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            ' The handler is wired only to the four navigation buttons, and the button's Name
            ' decides the move. Renaming one of them in the designer changes what is passed to
            ' mod_ultra_grid_NavigateBtnPresseed.
            Dim ClickedButton As Infragistics.Win.Misc.UltraButton = sender
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ClickedButton.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56834433" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region 'ULTRAGRID_MAIN_EVENTS

#Region "GetCriteria--ULTRA_BUTTONS"
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        UltraButton_Upis.Click, _
        UltraButton_Izmjena.Click, _
        UltraButton_Brisi.Click, _
        UltraButton_Cancel.Click, _
        UltraButton_Tisak.Click

        Try
            Dim ClickedButton As Infragistics.Win.Misc.UltraButton = sender
            ' Dispatch depends on the designer names of the buttons. A renamed button matches no
            ' Case and the click does nothing, since there is no Case Else.
            Select Case ClickedButton.Name
                Case Is = "UltraButton_Tisak"
                    StartOption_PRINT()
                Case Is = "UltraButton_Upis"
                    StartOption_INSERT()
                Case Is = "UltraButton_Izmjena"
                    StartOption_UPDATE()
                Case Is = "UltraButton_Brisi"
                    StartOption_DELETE()
                Case Is = "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454012" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region 'GetCriteria--ULTRA_BUTTONS

#Region "Start_FRM_Item"

    ''' <summary>
    ''' The item form works on a fresh object, and nothing is added to the grid unless that form
    ''' closes with OK.
    ''' </summary>
    Public Sub StartOption_INSERT()
        Try
            Dim FRM_Item As New frm_Service_Info_DNEVNI_POLOG_Item
            Dim NewObj As New cls_ser_DNEVNI_POLOG_Item

            'Set values for the insert
            NewObj.ID = -1
            NewObj.Nadnevak = Now
            NewObj.Iznos = 0

            ' The data is handed over first, and the mode is set before ShowDialog, so the item
            ' form opens in new-record mode.
            FRM_Item.SetData(NewObj)

            'MODE - INSERT NEW
            FRM_Item.enum_FormMode = Enum_DialogMode.VIEW_NEW

            'OpenForm
            FRM_Item.ShowDialog()
            ' After the modal form closes, this form is repainted and pending messages are
            ' processed before the grid is changed.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If FRM_Item.DialogResult = Windows.Forms.DialogResult.OK Then

                'Inserted object - returned with ID
                NewObj = FRM_Item.CurrentObj

                'Insert new Row with DataView object.
                Dim NewRow As DataRowView = Var_CurrentObject.BlagajnaList_DView.AddNew()
                NewRow.Item("dp_id_pk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(NewObj.ID)
                NewRow.Item("dp_vrijeme") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(NewObj.Nadnevak)
                NewRow.Item("dp_iznos") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(NewObj.Iznos)

                'Finished, Save and End editing
                NewRow.EndEdit()

                'Make selected new action
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "dp_id_pk", NewObj.ID)

                'Set Headline
                UltraGrid_Main.Text = frmItemNr_GridCaption + ":  " + CStr(UltraGrid_Main.Rows.Count)
            End If

        Catch ex As Exception
            ' Unlike the layout handlers, failures here are turned into a message through
            ' mod_public_Get_DBase_ErrorMessage and shown to the user before being logged.
            Dim KLASA As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FRM_Info As New frm_Pub_MESSAGEBOX(KLASA, Enum_MessageBox.MSG_ERROR)
            FRM_Info.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454018" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_UPDATE()
        Try
            Dim FRM_Item As New frm_Service_Info_DNEVNI_POLOG_Item
            Dim MainObj As New cls_ser_DNEVNI_POLOG_Item

            ' The condition reads as "a row is active". Without one, the timed empty-list message
            ' is shown instead of the editor.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then


                Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

                ' The active row is copied into a new item object, so the grid stays untouched if
                ' the item form is cancelled.
                MainObj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ActiveRow.Cells("dp_id_pk").Value)
                MainObj.Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ActiveRow.Cells("dp_vrijeme").Value)
                MainObj.Iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ActiveRow.Cells("dp_iznos").Value)

                FRM_Item.SetData(MainObj)

                'MODE - EDIT EXISTING
                FRM_Item.enum_FormMode = Enum_DialogMode.VIEW_EDIT

                'OpenForm
                FRM_Item.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If FRM_Item.DialogResult = Windows.Forms.DialogResult.OK Then

                    'Edited object
                    Dim EditObj As cls_ser_DNEVNI_POLOG_Item = FRM_Item.CurrentObj

                    ' Results are written back through the grid cells. UpdateData then commits
                    ' those pending cell edits to the bound view.
                    ActiveRow.Cells("dp_id_pk").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(EditObj.ID)
                    ActiveRow.Cells("dp_vrijeme").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(EditObj.Nadnevak)
                    ActiveRow.Cells("dp_iznos").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(EditObj.Iznos)

                    'finished, Save and End editing
                    UltraGrid_Main.UpdateData()
                    ' The row is reselected by ID because a changed dp_vrijeme can move it under
                    ' the sort. It is then scrolled into view in the first scroll region.
                    mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "dp_id_pk", EditObj.ID)
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(ActiveRow)
                End If
            Else
                ' The list is empty or no row is active, so a timed error message reports it.
                Dim FRM_InfoTimer As New frm_Pub_MESSAGEBOX_TIMER(frmMan_DnevniPologList_EMPTY_LIST, Enum_MessageBox.MSG_ERROR)
                FRM_InfoTimer.ShowDialog()
            End If
        Catch ex As Exception
            Dim KLASA As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FRM_Info As New frm_Pub_MESSAGEBOX(KLASA, Enum_MessageBox.MSG_ERROR)
            FRM_Info.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454019" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DELETE()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

                Dim NumID As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ActiveRow.Cells("dp_id_pk").Value)
                Dim DatNadnevak As Date = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ActiveRow.Cells("dp_vrijeme").Value)
                Dim NumIznos As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ActiveRow.Cells("dp_iznos").Value)

                ' The position is captured before deletion, so selection can move to whichever row
                ' takes that index afterwards.
                Dim TableSelectedRowIndexBeforeDELETE As Integer = UltraGrid_Main.ActiveRow.Index

                'Ask for sure?
                Dim FRM_Question As New frm_Pub_MESSAGEBOX(frmMan_DnevniPologList_MsgBox_AskToDelete, Enum_MessageBox.MSG_QUESTION)
                ' Deletion only goes ahead when the confirmation form returns OK.
                FRM_Question.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                'Check if you really want to DELETE
                If FRM_Question.DialogResult = Windows.Forms.DialogResult.OK Then

                    'DELETE object from table
                    Dim retVal As Integer = var_DatabaseObject.DBase_Management_Delete_DNEVNI_POLOG(NumID)

                    ' Passing False removes the row without the grid's own confirmation prompt,
                    ' since the user has already confirmed.
                    ActiveRow.Delete(False)

                    ' Both the selection and the caption count are refreshed after the row is
                    ' gone.
                    mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, TableSelectedRowIndexBeforeDELETE)

                    'Set Headline
                    UltraGrid_Main.Text = frmItemNr_GridCaption + ":  " + CStr(UltraGrid_Main.Rows.Count)
                End If


            Else
                Dim FRM_InfoTimer As New frm_Pub_MESSAGEBOX_TIMER(frmMan_DnevniPologList_EMPTY_LIST, Enum_MessageBox.MSG_ERROR)
                FRM_InfoTimer.ShowDialog()
            End If
        Catch ex As Exception
            Dim KLASA As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FRM_Info As New frm_Pub_MESSAGEBOX(KLASA, Enum_MessageBox.MSG_ERROR)
            FRM_Info.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454020" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Printing uses a copy of the active row's values and asks for confirmation before opening the
    ''' print form.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

                Dim MainObj As New cls_ser_DNEVNI_POLOG_Item
                MainObj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ActiveRow.Cells("dp_id_pk").Value)
                MainObj.Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ActiveRow.Cells("dp_vrijeme").Value)
                MainObj.Iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ActiveRow.Cells("dp_iznos").Value)

                'Ask for sure?
                Dim FRM_Question As New frm_Pub_MESSAGEBOX(frmMan_DnevniPologList_MsgBox_AskPrint, Enum_MessageBox.MSG_QUESTION)
                FRM_Question.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                'Check if you really want to PRINT
                If FRM_Question.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The screen is repainted again so the closed question dialog is cleared
                    ' before the print form opens.
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    ' The print form gets the configured POS printer and the amount, and is then
                    ' told which print layout index applies to this object.
                    Dim FRM_PRINT As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, MainObj.Iznos)
                    FRM_PRINT.SetPrintObjectAndIndex(MainObj, Enum_PrintIndex.PRINT_MANAG_POLOG)
                    FRM_PRINT.ShowDialog()
                End If
            Else
                Dim FRM_InfoTimer As New frm_Pub_MESSAGEBOX_TIMER(frmMan_DnevniPologList_EMPTY_LIST, Enum_MessageBox.MSG_ERROR)
                FRM_InfoTimer.ShowDialog()
            End If
        Catch ex As Exception
            ' Print failures follow the same path as insert, update and delete: shown to the user
            ' first, then logged.
            Dim KLASA As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FRM_Info As New frm_Pub_MESSAGEBOX(KLASA, Enum_MessageBox.MSG_ERROR)
            FRM_Info.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("454320" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region 'Start_FRM_Item


End Class 'CLASS
