' Shows a grid of documents of the INVENTURA, OTPIS and IZDATNICA row types, lets the user open
' one read-only, and runs an auto-correction over every listed document. The constructor styles
' the form and fills the three row colors. SetData then binds the caller's DataView and tints each
' row by its RowTypeID, and InitializeLayout, raised by that binding, picks the visible columns.
' F5 or the Rekalkulacija button walks all grid rows in order, loads each document by ID, runs the
' correction through a progress dialog and writes the corrected result back. Enter or the Detalji
' button opens the active row's document in its own read-only form.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Skladiste_Servis_REKALKULACIJA_SVIH_SKLAD_DOK

    ''' <summary>
    ''' Holds the object passed to SetData; its ResultList_DView is the grid's data source, so the
    ''' grid rows are the rows of that view.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok

    ''' <summary>
    ''' Text colors per row type, copied from the form skin in Display_GUI; AfterRowActivate also
    ''' reuses them as the selection background.
    ''' </summary>
    Private RowColor_IZDATNICA As Color
    Private RowColor_OTPIS As Color
    Private RowColor_INVENTURA As Color

    ''' <summary>
    ''' Display_GUI runs here, before any SetData call, so the row colors are already set when rows
    ''' are tinted. Any exception during setup is only logged, and the form is still created.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
            ' With the toolbar option on, the form gets a fixed, non-resizable border; otherwise
            ' it has no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926500" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' After loading, the grid jumps to its last row so the end of the list is active; BeginUpdate
    ''' and EndUpdate wrap the jump so the grid repaints once, and DoEvents first lets pending
    ''' messages run.
    ''' </summary>
    Private Sub frm_Skladiste_Servis_REKALKULACIJA_SVIH_SKLAD_DOK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926501" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F5 and Enter mirror the Rekalkulacija and Detalji buttons. Escape sets DialogResult to
    ''' Cancel, which closes the form when it is shown modally. F10 and F11 open the shared
    ''' calculator and calendar dialogs.
    ''' </summary>
    Private Sub frm_Skladiste_Servis_REKALKULACIJA_SVIH_SKLAD_DOK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Windows.Forms.Keys.F5
                    Call StartOption_REKALKULACIJA()

                Case Windows.Forms.Keys.Enter
                    Call StartOption_DETALJI()

                Case Windows.Forms.Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Windows.Forms.Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926502" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Sklad_Rekalkulacija_all_LblMain
            Me.lbl_headline.Text = frm_Sklad_Rekalkulacija_all_LblMain
            Me.lab_F_options.Text = frm_Sklad_Rekalkulacija_all_Fopt

            Me.UltraButton_Rekalkulacija.Text = str_Btn_REKALKULIRAJ_SVE_SKLAD_DOK
            Me.UltraButton_Detalji.Text = str_Btn_DETALJI

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926503" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Call after construction and before showing. Assigning the view raises InitializeLayout,
    ''' which sets up the columns; then the row count goes into the grid caption and the rows are
    ''' tinted. For example, a view of 12 documents gives the caption text followed by " 12".
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok)
        Try
            var_CurrentObj = inObj
            UltraGrid_Main.DataSource = var_CurrentObj.ResultList_DView
            Me.UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI & " " & CStr(UltraGrid_Main.Rows.Count)
            Call RedisplayRowColors_BasedOnTypeValues()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926504" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the text color of each row is changed, chosen by its RowTypeID; a value outside the
    ''' three handled types leaves the row's default color. RowTypeID is read for every row, so that
    ''' column must exist in the bound view even though InitializeLayout hides it.
    ''' </summary>
    Public Sub RedisplayRowColors_BasedOnTypeValues()
        Try
            Dim I As Integer
            For I = 0 To Me.UltraGrid_Main.Rows.Count - 1
                Select Case Me.UltraGrid_Main.Rows(I).Cells("RowTypeID").Value
                    Case Enum_KarticaSirovineRowType.INVENTURA
                        Me.UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_INVENTURA
                    Case Enum_KarticaSirovineRowType.OTPIS
                        Me.UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_OTPIS
                    Case Enum_KarticaSirovineRowType.IZDATNICA
                        Me.UltraGrid_Main.Rows(I).Appearance.ForeColor = RowColor_IZDATNICA
                End Select
            Next

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926505" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the shared skin to the form, labels, grid and buttons, and chooses between the
    ''' keyboard layout and the on-screen button layout by program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            ' IZDATNICA rows use the skin's description color, OTPIS rows its error color and
            ' INVENTURA rows its static color.
            RowColor_IZDATNICA = ObjSkin_FORMS.Form_ForeColor_Description
            RowColor_OTPIS = ObjSkin_FORMS.Form_ForeColor_Error
            RowColor_INVENTURA = ObjSkin_FORMS.Form_ForeColor_Static

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Rekalkulacija)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' On the PC program type the navigation and action buttons and their panels are hidden
            ' and the grid fills the form, so the F-key label is the only hint for F5, Enter and
            ' Escape. Other types show the buttons and hide the label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Detalji.Visible = False
                Me.UltraButton_Rekalkulacija.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Detalji.Visible = True
                Me.UltraButton_Rekalkulacija.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926506" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Splits the panel height into four equal buttons stacked from the top with the shared gap
    ''' between them. Example with a height of 400 and a gap of 4: (400 - 3*4) / 4 = 97, so the tops
    ''' are 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim var_NumberOfButtons As Integer = 4
            Dim var_WorkingHeight As Integer = Me.Panel_Buttons_UpDown.Height
            ' The division yields a Double that is rounded when stored in the Integer, so the four
            ' heights plus gaps need not add up exactly to the panel height.
            Dim var_ButtonHeight As Integer = CInt(var_WorkingHeight - ((var_NumberOfButtons - 1) * var_RazmakIzmedjuBotuna)) / var_NumberOfButtons

            Me.UltraButton_page_up.Height = var_ButtonHeight
            Me.UltraButton_up.Height = var_ButtonHeight
            Me.UltraButton_down.Height = var_ButtonHeight
            Me.UltraButton_page_down.Height = var_ButtonHeight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, var_ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * var_ButtonHeight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * var_ButtonHeight) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched down to the panel's bottom, which absorbs any rounding
            ' remainder; in the example above it becomes 400 - 303 = 97 high.
            Me.UltraButton_page_down.Height = var_WorkingHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926507" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Selecting the activated row keeps the highlight in step with keyboard and button navigation.
    ''' The selected-row background sits on the grid-wide Override, so each activation repaints the
    ''' highlight in the active row's type color. A row of another type keeps whatever background
    ''' was set last.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True

            Select Case Me.UltraGrid_Main.ActiveRow.Cells("RowTypeID").Value
                Case Enum_KarticaSirovineRowType.INVENTURA
                    Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_INVENTURA
                Case Enum_KarticaSirovineRowType.OTPIS
                    Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_OTPIS
                Case Enum_KarticaSirovineRowType.IZDATNICA
                    Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_IZDATNICA
            End Select

            ' The highlighted text is forced to black because each row's own text color equals the
            ' new background and would otherwise not be visible.
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926508" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the data source is bound. First every column is hidden and made read-only, then
    ''' only Datum, RowTypeName, Broj_Dokumenta, Opis and Napomena are shown, at positions 0 to 4,
    ''' each with its header, format, width and alignment. RowTypeID and ID_Dokumenta stay hidden
    ''' but are still read by the row coloring, the details and the recalculation.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 14
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 12

            ' Datum is formatted as day.month.year; the column widths are passed as strings.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Datum", str_GridHeader_DATUM, "dd.MM.yyyy", CStr(120), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "RowTypeName", str_GridHeader_TIP, "", CStr(140), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Broj_Dokumenta", str_GridHeader_BROJ, "", CStr(80), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Opis", str_GridHeader_OPIS, "", CStr(210), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Napomena", str_GridHeader_NAPOMENA, "", CStr(210), Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            ' These per-column sizes override the 14-point row font set above for every column
            ' except Broj_Dokumenta, which stays at 14.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("RowTypeName").CellAppearance.FontData.SizeInPoints = 12
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Broj_Dokumenta").CellAppearance.FontData.SizeInPoints = 14
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.FontData.SizeInPoints = 12

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Opis").CellAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Napomena").CellAppearance.FontData.SizeInPoints = 10

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926509" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four arrow buttons share this handler. Besides the grid, the helper receives only the
    ''' button's Name, so renaming a button in the designer changes what the helper is given.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click
        Try
            Dim var_UltraButtonSender As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, var_UltraButtonSender.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926510" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Routes by control Name; a name that matches none of the three cases does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Detalji.Click, UltraButton_Rekalkulacija.Click, UltraButton_Cancel.Click
        Try
            Dim sender_button As Infragistics.Win.Misc.UltraButton = sender

            Select Case sender_button.Name
                Case "UltraButton_Detalji"
                    Call StartOption_DETALJI()
                Case "UltraButton_Rekalkulacija"
                    Call StartOption_REKALKULACIJA()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("548926511" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After a confirmation, corrects every row in the grid from top to bottom, not only the
    ''' selected one. An empty grid just shows a timed error message.
    ''' </summary>
    Public Sub StartOption_REKALKULACIJA()
        Try
            If Me.UltraGrid_Main.Rows.Count = 0 Then
                Dim objFrm_PopUpMsg_Error_No_1 = New frm_Pub_MESSAGEBOX_TIMER(frm_Sklad_Rekalkulacija_Msg_Empty, Enum_MessageBox.MSG_ERROR)
                objFrm_PopUpMsg_Error_No_1.ShowDialog()
            Else

                Dim objFrmPopUpMsg = New frm_Pub_MESSAGEBOX(frm_Sklad_Rekalkulacija_StartAsk, Enum_MessageBox.MSG_QUESTION)
                objFrmPopUpMsg.ShowDialog()
                If objFrmPopUpMsg.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The form is disabled for the whole loop, so user input cannot change the
                    ' active row or start a second run while DoEvents keeps repainting.
                    Me.Enabled = False

                    Dim I As Integer
                    For I = 0 To Me.UltraGrid_Main.Rows.Count - 1
                        ' Activating each row fires AfterRowActivate, so the row being processed
                        ' is highlighted in its type color; DoEvents lets that repaint happen
                        ' before the work starts.
                        Me.UltraGrid_Main.BeginUpdate()
                        Me.UltraGrid_Main.Rows(I).Activated = True
                        Me.UltraGrid_Main.Rows(I).Selected = True
                        Me.UltraGrid_Main.EndUpdate()
                        Application.DoEvents()

                        ' The row type and the document ID both come from hidden columns through
                        ' the shared integer converter.
                        Dim var_RowType As String = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.Rows(I).Cells("RowTypeID").Value)
                        Dim var_ID_Dokumenta As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.Rows(I).Cells("ID_Dokumenta").Value)

                        Select Case var_RowType
                            Case Enum_KarticaSirovineRowType.INVENTURA
                                Dim objINVENTURA As cls_sklad_INVENTURA_Item

                                ' Each branch follows the same steps: load the document by ID,
                                ' hand it to the progress dialog as ArgumentObj_1 with the
                                ' correction kind for its type, and when Var_ErrorDescription is
                                ' empty, convert ResObj back into a document item and save it with
                                ' that type's Update_ALL call.
                                objINVENTURA = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_BY_ID(var_ID_Dokumenta)
                                Dim objFrm_WAIT_BW As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_INVENTURA, var_DatabaseObject, frm_Sklad_List_PrimOtpisIzdat_Inventura_WaitMsg_AUTO_KOREKCIJA)
                                objFrm_WAIT_BW.ArgumentObj_1 = objINVENTURA
                                objFrm_WAIT_BW.ShowDialog()

                                If objFrm_WAIT_BW.Var_ErrorDescription = "" Then
                                    Dim obj_INVENTURA_AutoKorekcija_Item As cls_sklad_INVENTURA_AutoKorekcija_Item = objFrm_WAIT_BW.ResObj
                                    Dim objINVENTURA_Item As cls_sklad_INVENTURA_Item = mod_object_to_object_Get_INVENTURA_From_INVENTURA_AUTOKOREKCIJA(obj_INVENTURA_AutoKorekcija_Item)
                                    Dim varID_INVENTURA As Integer = var_DatabaseObject.DBase_Skladiste_Update_INVENTURA_ALL(objINVENTURA_Item)
                                Else
                                    ' A failed correction only shows its error text. The loop
                                    ' moves on to the next row, and the finished message still
                                    ' appears at the end.
                                    Dim objFrm_PopUpMsg_Error_No_1 = New frm_Pub_MESSAGEBOX(objFrm_WAIT_BW.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                                    objFrm_PopUpMsg_Error_No_1.ShowDialog()
                                End If

                            Case Enum_KarticaSirovineRowType.OTPIS
                                Dim objOTPIS As cls_sklad_OTPIS_Item

                                objOTPIS = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(var_ID_Dokumenta)
                                Dim objFrm_WAIT_BW As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_OTPIS, var_DatabaseObject, frm_Sklad_List_PrimOtpisIzdat_Otpis_WaitMsg_AUTO_KOREKCIJA)
                                objFrm_WAIT_BW.ArgumentObj_1 = objOTPIS
                                objFrm_WAIT_BW.ShowDialog()

                                If objFrm_WAIT_BW.Var_ErrorDescription = "" Then
                                    Dim obj_OTPIS_AutoKorekcija_Item As cls_sklad_OTPIS_AutoKorekcija_Item = objFrm_WAIT_BW.ResObj
                                    Dim objOTPIS_Item As cls_sklad_OTPIS_Item = mod_object_to_object_Get_OTPIS_From_OTPIS_AUTOKOREKCIJA(obj_OTPIS_AutoKorekcija_Item)
                                    Dim varID_OTPIS As Integer = var_DatabaseObject.DBase_Skladiste_Update_OTPIS_ALL(objOTPIS_Item)
                                Else
                                    Dim objFrm_PopUpMsg_Error_No_1 = New frm_Pub_MESSAGEBOX(objFrm_WAIT_BW.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                                    objFrm_PopUpMsg_Error_No_1.ShowDialog()
                                End If

                            Case Enum_KarticaSirovineRowType.IZDATNICA
                                Dim objIZDATNICA As cls_sklad_IZDATNICA_Item

                                objIZDATNICA = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(var_ID_Dokumenta)
                                Dim objFrm_WAIT_BW As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.AUTO_KOREKCIJA_IZDATNICA, var_DatabaseObject, frm_Sklad_List_PrimOtpisIzdat_Izdatnica_WaitMsg_AUTO_KOREKCIJA)
                                objFrm_WAIT_BW.ArgumentObj_1 = objIZDATNICA
                                objFrm_WAIT_BW.ShowDialog()

                                If objFrm_WAIT_BW.Var_ErrorDescription = "" Then
                                    Dim obj_IZDATNICA_AutoKorekcija_Item As cls_sklad_IZDATNICA_AutoKorekcija_Item = objFrm_WAIT_BW.ResObj
                                    Dim objIZDATNICA_Item As cls_sklad_IZDATNICA_Item = mod_object_to_object_Get_IZDATNICA_From_IZDATNICA_AUTOKOREKCIJA(obj_IZDATNICA_AutoKorekcija_Item)
                                    Dim varID_IZDATNICA As Integer = var_DatabaseObject.DBase_Skladiste_Update_IZDATNICA_ALL(objIZDATNICA_Item)
                                Else
                                    Dim objFrm_PopUpMsg_Error_No_1 = New frm_Pub_MESSAGEBOX(objFrm_WAIT_BW.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                                    objFrm_PopUpMsg_Error_No_1.ShowDialog()
                                End If
                        End Select

                        ' A row of any other type reaches this point unchanged; the repaint runs
                        ' for every row.
                        Me.Refresh()
                        Application.DoEvents()
                    Next

                    ' The form is re-enabled before the summary message, so it is usable again
                    ' behind that dialog.
                    Me.Enabled = True
                    Me.Refresh()
                    Application.DoEvents()

                    Dim objMsg = New frm_Pub_MESSAGEBOX(frm_Sklad_Rekalkulacija_Msg_Finished, Enum_MessageBox.MSG_INFO)
                    objMsg.ShowDialog()
                End If
            End If

            ' Also reached when the grid was empty or the user declined, so on every path without
            ' an exception the form ends enabled.
            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            ' An exception stops the loop at the current row, and the rows before it keep their
            ' saved corrections. The form is re-enabled here because the normal re-enabling above
            ' is skipped.
            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

            Dim objFrmPopUpMsg = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            objFrmPopUpMsg.ShowDialog()
            Call mod_log_ErrorFileWrite("548926512" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the active row's document read-only in the form for its type. Each detail form gets
    ''' VIEW_READONLY and the exit mode EXIT_BEZ_SNIMANJA_PROMJENA before its data is set. With no
    ''' active row, the same message as for an empty recalculation is shown.
    ''' </summary>
    Public Sub StartOption_DETALJI()
        Try
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                Dim var_RowType As String = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("RowTypeID").Value)
                Dim var_ID_Dokumenta As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("ID_Dokumenta").Value)

                Select Case var_RowType
                    Case Enum_KarticaSirovineRowType.INVENTURA
                        Dim objINVENTURA As cls_sklad_INVENTURA_Item

                        objINVENTURA = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_BY_ID(var_ID_Dokumenta)
                        ' The three detail forms take their document through different setters:
                        ' SetData, SetOtpis and SetIzdatnica.
                        Dim objFrm_ProdajaR_Detail_Location As New frm_Skladiste_INVENTURA_Item
                        objFrm_ProdajaR_Detail_Location.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                        objFrm_ProdajaR_Detail_Location.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        objFrm_ProdajaR_Detail_Location.SetData(objINVENTURA)
                        objFrm_ProdajaR_Detail_Location.ShowDialog()
                    Case Enum_KarticaSirovineRowType.OTPIS
                        Dim objOTPIS As cls_sklad_OTPIS_Item

                        objOTPIS = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_BY_ID(var_ID_Dokumenta)
                        Dim objfrm_Skladiste_OTPIS_Item As New frm_Skladiste_OTPIS_Item
                        objfrm_Skladiste_OTPIS_Item.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                        objfrm_Skladiste_OTPIS_Item.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        objfrm_Skladiste_OTPIS_Item.SetOtpis(objOTPIS)
                        objfrm_Skladiste_OTPIS_Item.ShowDialog()
                    Case Enum_KarticaSirovineRowType.IZDATNICA
                        Dim objIZDATNICA As cls_sklad_IZDATNICA_Item

                        objIZDATNICA = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_BY_ID(var_ID_Dokumenta)
                        Dim objfrm_Skladiste_IZDATNICA_Item As New frm_Skladiste_IZDATNICA_Item
                        objfrm_Skladiste_IZDATNICA_Item.enum_FormMode = Enum_DialogMode.VIEW_READONLY
                        objfrm_Skladiste_IZDATNICA_Item.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA
                        objfrm_Skladiste_IZDATNICA_Item.SetIzdatnica(objIZDATNICA)
                        objfrm_Skladiste_IZDATNICA_Item.ShowDialog()
                End Select

            Else
                Dim objFrm_PopUpMsg_Error_No_1 = New frm_Pub_MESSAGEBOX_TIMER(frm_Sklad_Rekalkulacija_Msg_Empty, Enum_MessageBox.MSG_ERROR)
                objFrm_PopUpMsg_Error_No_1.ShowDialog()
            End If

        Catch ex As Exception
            ' Any exception while loading or showing a document is reported to the user with its
            ' message and also written to the error log.
            Dim objFrmPopUpMsg = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            objFrmPopUpMsg.ShowDialog()
            Call mod_log_ErrorFileWrite("548926513" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
