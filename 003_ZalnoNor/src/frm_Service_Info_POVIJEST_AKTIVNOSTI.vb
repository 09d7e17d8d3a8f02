' Shows a date-filtered activity log in an Infragistics grid and lets the user re-sort it, delete
' one entry or every entry in the period, and send the list to a POS printer, A4 print, PDF, Excel
' or email. A caller constructs the form and then calls SetData with a
' cls_ser_POVIJEST_AKTIVNOSTI_List. That object's ResList_Dview becomes the grid's data source,
' and its SortBy_Index and SortBy_Description carry the current sort between
' Apply_SortByCurrentIndex, the sort dialog and the output helpers. Function keys and on-screen
' buttons both lead into the same StartOption_ methods. Display_GUI hides the buttons for the PC
' program type, leaving only the keys, and otherwise the two Resize handlers spread the buttons
' evenly across their panels. Every handler catches its own exceptions and writes them to the
' error log with a fixed code.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Info_POVIJEST_AKTIVNOSTI
    ''' <summary>
    ''' Holds the list object passed to SetData. It stays Nothing until then, so any method that
    ''' reads it earlier fails and the exception is only logged. The grid is bound to its
    ''' ResList_Dview, so sorting or replacing that view changes what is shown.
    ''' </summary>
    Public var_CurrentObj As cls_ser_POVIJEST_AKTIVNOSTI_List


    Public Sub New()
        Try
            InitializeComponent()
            ' InitializeComponent must run first because skinning and the static texts only touch
            ' controls it creates.
            Display_GUI()
            SetAllStaticStrings()
            ' With the toolbar-on-forms setting on, the form keeps a fixed single border;
            ' otherwise it is borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090100" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Activity_Log_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' The function keys mirror the bottom buttons, so every action stays reachable when
            ' Display_GUI hides the buttons for the PC program type. F10 and F11 open shared
            ' calculator and calendar dialogs. Escape closes the form with Cancel, the same as
            ' UltraButton_Cancel.
            If e.KeyCode = Global.System.Windows.Forms.Keys.F2 Then
                StartOption_REDOSLIJED()
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.F4 Then
                StartOption_BRISI_SVE_STAVKE()
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.F7 Then
                StartOption_TISAK()
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.F8 Then
                StartOption_BRISI_ODABRANU_STAVKU()
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.Escape Then ''ESCAPE
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090101" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim iBrBotuna As Integer
            Dim iUkupnaVisinaPanela As Integer
            Dim iVisinaBotuna As Integer

            iBrBotuna = 4
            iUkupnaVisinaPanela = Me.Panel_Buttons_UpDown.Height
            ' The four navigation buttons are stacked top to bottom with var_RazmakIzmedjuBotuna
            ' pixels between them. The division gives a Double that VB rounds to the nearest
            ' Integer on assignment. For example, height 201 and spacing 4 give (201 - 12) / 4 =
            ' 47.25, so each button is 47 high.
            iVisinaBotuna = (iUkupnaVisinaPanela - (iBrBotuna - 1) * var_RazmakIzmedjuBotuna) / iBrBotuna

            Me.UltraButton_page_up.Height = iVisinaBotuna
            Me.UltraButton_up.Height = iVisinaBotuna
            Me.UltraButton_down.Height = iVisinaBotuna
            Me.UltraButton_page_down.Height = iVisinaBotuna

            ' Tops sit at multiples of height plus spacing: with 47 and 4 they are 0, 51, 102 and
            ' 153.
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, iVisinaBotuna + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * iVisinaBotuna + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * iVisinaBotuna + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel bottom to absorb the rounding remainder,
            ' 201 - 153 = 48 in the example, so the stack always ends exactly at the panel edge.
            Me.UltraButton_page_down.Height = iUkupnaVisinaPanela - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("780905541" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim iBrBotuna As Integer
            Dim iUkupnaSirinaPanela As Integer
            Dim iSirinaBotuna As Integer

            iBrBotuna = 5
            iUkupnaSirinaPanela = Me.Panel_Bottom_Buttons.Width
            ' The same scheme is used horizontally for five buttons. Width 500 and spacing 4 give
            ' (500 - 16) / 5 = 96.8, which is rounded to 97.
            iSirinaBotuna = (iUkupnaSirinaPanela - (iBrBotuna - 1) * var_RazmakIzmedjuBotuna) / iBrBotuna

            Me.UltraButton_BrisiOdabranuStavku.Width = iSirinaBotuna
            Me.UltraButton_BrisiSveStavke.Width = iSirinaBotuna
            Me.UltraButton_Redoslijed.Width = iSirinaBotuna
            Me.UltraButton_Tisak.Width = iSirinaBotuna
            Me.UltraButton_Cancel.Width = iSirinaBotuna

            ' Left-to-right order comes only from these X positions (sort, delete selected, delete
            ' all, print, cancel), not from the order in which widths were assigned. With 97 and 4
            ' the left edges are 0, 101, 202, 303 and 404.
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_BrisiOdabranuStavku.Location = New Point(iSirinaBotuna + var_RazmakIzmedjuBotuna, Me.UltraButton_BrisiOdabranuStavku.Location.Y)
            Me.UltraButton_BrisiSveStavke.Location = New Point(2 * iSirinaBotuna + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_BrisiSveStavke.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(3 * iSirinaBotuna + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(4 * iSirinaBotuna + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Cancel takes whatever width remains, so rounding up can leave it narrower than the
            ' others: 500 - 404 = 96 in the example.
            Me.UltraButton_Cancel.Width = iUkupnaSirinaPanela - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("817329" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' Only fixed captions are set here. The interval and sort labels are cleared because
            ' their text depends on the data, which SetData and Apply_SortByCurrentIndex fill in.
            Me.Text = frmActivity_Caption
            Me.lbl_main.Text = frmActivity_Main
            Me.lbl_interval.Text = ""
            Me.lbl_sortBy.Text = ""
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_BrisiOdabranuStavku.Text = str_Btn_BRISI_ODABRANU_STAVKU
            Me.UltraButton_BrisiSveStavke.Text = str_Btn_BRISI_SVE_STAVKE_U_LISTI
            Me.lab_F_options_1.Text = frmActivity_F_Options_1
            Me.lab_F_options_2.Text = frmActivity_F_Options_2
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090102" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(in_Obj As cls_ser_POVIJEST_AKTIVNOSTI_List)
        Try
            ' The list must be stored before the grid is bound and sorted, since
            ' Apply_SortByCurrentIndex and every StartOption_ method read the data through
            ' var_CurrentObj.
            Me.var_CurrentObj = in_Obj
            Me.lbl_interval.Text = frmActivity_PERIOD_START & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & frmActivity_PERIOD_END & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")
            Me.UltraGrid_Main.DataSource = var_CurrentObj.ResList_Dview
            ' Each call to SetData resets the sort to index 1, by ac_time, whatever SortBy_Index
            ' the object arrived with.
            Me.var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()
            ' The caption count is read from the grid rows after binding, so it reflects the view.
            ' The delete actions recompute it the same way.
            Me.UltraGrid_Main.Text = frmActivity_GrihCaption_NUMBER_OF_ITEMS & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090103" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Apply_SortByCurrentIndex()
        Try
            ' Indexes 1 to 3 match the SortIndex values built in GetOrderDatatable, so the two
            ' must change together. The Sort string reorders the bound DataView in place, and the
            ' grid follows because it is bound to that view. Any other index leaves both the sort
            ' and SortBy_Description unchanged, and the label then shows the previous description.
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.ResList_Dview.Sort = "ac_time"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEME
                Case 2
                    var_CurrentObj.ResList_Dview.Sort = "ac_korisnik"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KORISNIK
                Case 3
                    var_CurrentObj.ResList_Dview.Sort = "ac_action"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_AKCIJE
            End Select
            ' SortBy_Description is stored on the list object rather than only in the label, so it
            ' travels with var_CurrentObj when that object is passed to the print, PDF, Excel and
            ' email helpers.
            Me.lbl_sortBy.Text = var_CurrentObj.SortBy_Description
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090104" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the choices for the sort dialog. StartOption_REDOSLIJED reads SortIndex back from the
    ''' chosen row and feeds it to Apply_SortByCurrentIndex. The DataTable converts the string
    ''' values "1" to "3" to the Int32 column type. On failure the method logs and returns Nothing,
    ''' and that Nothing is then passed to the dialog's SetData.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable
        Try
            Dim dataTable As New DataTable
            dataTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dataTable.Columns.Add("SortByName", Type.GetType("System.String"))
            dataTable.Rows.Add("1", str_SortBy_VRIJEME)
            dataTable.Rows.Add("2", str_SortBy_KORISNIK)
            dataTable.Rows.Add("3", str_SortBy_NAZIV_AKCIJE)
            Return dataTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090105" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    Private Sub Display_GUI()
        Try
            ' Applies the shared skin to the form, the labels, the grid and each button before
            ' deciding which controls are visible.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_interval)
            SET_GUI_FORMS_LABEL_COUNT(Me.lbl_sortBy)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BrisiOdabranuStavku)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BrisiSveStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            ' For the PC program type the grid fills the form and both button panels are hidden.
            ' The F-key hint labels are shown instead, because the key handler is then the only
            ' way to run the actions.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.PanelMain2.Dock = DockStyle.Fill
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                Me.UltraButton_BrisiOdabranuStavku.Visible = False
                Me.UltraButton_BrisiSveStavke.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                ' For other program types the buttons are shown and the F-key hints hidden. The
                ' panels' own Visible property is not set here, so they keep their designer value.
                Me.UltraButton_BrisiOdabranuStavku.Visible = True
                Me.UltraButton_BrisiSveStavke.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090106" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting each row as it becomes active keeps the highlighted row equal to
            ' ActiveRow, which is the row StartOption_BRISI_ODABRANU_STAVKU deletes.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090108" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''INITIALIZING ULTRAGRID !!!
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column first goes through the helper named for hiding and locking columns.
            ' Only the four below are then given a header, format, width, alignment and position 0
            ' to 3. ac_id_pk is not among them, yet the delete actions read it from the row cells,
            ' so it must stay in the bound view.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ac_time", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ac_korisnik", str_GridHeader_KORISNIK, "", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ac_action", str_GridHeader_NAZIV_AKCIJE, "", 170, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ac_description", str_GridHeader_OPIS_AKCIJE, "", 240, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090109" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "BUTTON HANLERS ======================================================================================"

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim v_selButton As Infragistics.Win.Misc.UltraButton
            ' sender is one of the four navigation buttons in the Handles clause. Its Name is what
            ' the navigation helper receives, so renaming a button in the designer changes the
            ' value passed.
            v_selButton = sender
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, v_selButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("78092511" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Tisak.Click, _
                                                                                    UltraButton_Redoslijed.Click, _
                                                                                    UltraButton_Cancel.Click, _
                                                                                    UltraButton_BrisiOdabranuStavku.Click, _
                                                                                    UltraButton_BrisiSveStavke.Click

        Try
            Dim v_selButton As Infragistics.Win.Misc.UltraButton
            v_selButton = sender

            ' Dispatch is by control Name, so a renamed button would match no Case and its click
            ' would silently do nothing. Cancel only sets DialogResult, which closes the modal
            ' form.
            Select Case v_selButton.Name
                Case "UltraButton_BrisiOdabranuStavku"
                    StartOption_BRISI_ODABRANU_STAVKU()
                Case "UltraButton_BrisiSveStavke"
                    StartOption_BRISI_SVE_STAVKE()
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090113" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "DIFERENT OPTION ACTIONS   ==========================================================================="


    Sub StartOption_REDOSLIJED()
        Try
            Dim v_Frm_frm_Pub_LIST_SELECT_SORTBY As New frm_Pub_LIST_SELECT_SORTBY
            v_Frm_frm_Pub_LIST_SELECT_SORTBY.SetData(GetOrderDatatable())
            v_Frm_frm_Pub_LIST_SELECT_SORTBY.ShowDialog()
            ' Only an OK result changes the sort; closing the dialog any other way keeps the
            ' current order. The chosen row's SortIndex is one of the values from
            ' GetOrderDatatable.
            If v_Frm_frm_Pub_LIST_SELECT_SORTBY.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.var_CurrentObj.SortBy_Index = CInt(v_Frm_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090114" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_BRISI_ODABRANU_STAVKU()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            Else
                ' Deleting is refused with an error message while the activity-log deletion
                ' setting is False. The same check guards deleting all entries.
                If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_BRISANJE_DA_NE = False Then
                    Dim v_Frm_Pub_MESSG_err As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN, Enum_MessageBox.MSG_ERROR)
                    v_Frm_Pub_MESSG_err.ShowDialog()
                    Exit Sub
                End If
                Dim v_del_ID_ITEM As Integer
                Dim v_del_INDEX As Integer
                Dim v_Frm_Pub_MESSG_ques As frm_Pub_MESSAGEBOX
                Dim v_DBaseReturn As Integer
                ' The primary key and row position are captured before the confirmation dialog,
                ' from the row that is active at that moment.
                v_del_ID_ITEM = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("ac_id_pk").Value)
                v_del_INDEX = Me.UltraGrid_Main.ActiveRow.Index
                v_Frm_Pub_MESSG_ques = New frm_Pub_MESSAGEBOX(frmActivity_MsgBox_DeleteItem, Enum_MessageBox.MSG_QUESTION)
                v_Frm_Pub_MESSG_ques.ShowDialog()
                If v_Frm_Pub_MESSG_ques.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
                ' Repaints and processes pending messages so the closed confirmation box
                ' disappears before the database call holds the UI thread.
                Me.Refresh()
                Application.DoEvents()
                ' The database row is deleted first. The grid row is removed only if that call
                ' returns without throwing, so a database failure leaves the entry visible and
                ' goes to the Catch below.
                v_DBaseReturn = var_DatabaseObject.DBase_Servis_Delete_ACTIVITY_LOG(v_del_ID_ITEM)
                ' Delete(False) removes the row from the bound view without the grid's own prompt,
                ' since the question box above already asked.
                Me.UltraGrid_Main.ActiveRow.Delete(False)
                ' The index saved before the delete is handed to mod_ultra_grid_SelectRow, because
                ' the deleted row can no longer be read for it.
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, v_del_INDEX)
                Me.UltraGrid_Main.Text = frmActivity_GrihCaption_NUMBER_OF_ITEMS & " " & Me.UltraGrid_Main.Rows.Count

            End If

        Catch ex As Exception
            ' Failures here, including database ones, are shown to the user as text from
            ' mod_public_Get_DBase_ErrorMessage as well as written to the log.
            Dim v_MsgErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim v_FrmERR As New frm_Pub_MESSAGEBOX(v_MsgErr, Enum_MessageBox.MSG_ERROR)
            v_FrmERR.ShowDialog()
            mod_log_ErrorFileWrite("4340216545576" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_BRISI_SVE_STAVKE()
        Try
            ' An empty grid ends the action before the settings check and the confirmation.
            If Me.UltraGrid_Main.Rows.Count = 0 Then Exit Sub

            If varConfig_POVIJEST_AKTIVNOSTI.var_PovAkt_Settings_BRISANJE_DA_NE = False Then
                Dim v_Frm_Pub_MESSG_err As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN, Enum_MessageBox.MSG_ERROR)
                v_Frm_Pub_MESSG_err.ShowDialog()
                Exit Sub
            End If

            Dim v_del_ID_ITEM As Integer
            Dim v_del_INDEX As Integer
            Dim v_Frm_Pub_MESSG_ques As frm_Pub_MESSAGEBOX
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                v_del_ID_ITEM = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("ac_id_pk").Value)
                v_del_INDEX = Me.UltraGrid_Main.ActiveRow.Index
            End If
            v_Frm_Pub_MESSG_ques = New frm_Pub_MESSAGEBOX(frmActivity_MsgBox_DeleteAll, Enum_MessageBox.MSG_QUESTION)
            v_Frm_Pub_MESSG_ques.ShowDialog()
            If v_Frm_Pub_MESSG_ques.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            ' The wait form is given the BRISI_ACTIVITY_LOG action and the period bounds
            ' Selected_Day_Start and Selected_Day_End, not the ids of the rows shown. It reports
            ' the outcome through its DialogResult.
            Dim v_Frm_WAIT_BW_MAIN As New frm_Pub_WAIT_BW_MAIN
            v_Frm_WAIT_BW_MAIN.enum_IndexDBAction = Enum_DB_Wait.BRISI_ACTIVITY_LOG
            v_Frm_WAIT_BW_MAIN.ArgumentObj_1 = Me.var_CurrentObj.Selected_Day_Start
            v_Frm_WAIT_BW_MAIN.ArgumentObj_2 = Me.var_CurrentObj.Selected_Day_End
            v_Frm_WAIT_BW_MAIN.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            ' On OK the local table is emptied and its default view is rebound to the grid, so the
            ' list shows no rows and the caption count drops to 0 without reloading from the
            ' database. Abort shows the wait form's error text. Any other result leaves the list
            ' as it was.
            If v_Frm_WAIT_BW_MAIN.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.var_CurrentObj.ResList_Dtable.Rows.Clear()
                Me.var_CurrentObj.ResList_Dview = Nothing
                Me.var_CurrentObj.ResList_Dview = Me.var_CurrentObj.ResList_Dtable.DefaultView
                Me.UltraGrid_Main.DataSource = var_CurrentObj.ResList_Dview
                Me.UltraGrid_Main.Text = frmActivity_GrihCaption_NUMBER_OF_ITEMS & " " & Me.UltraGrid_Main.Rows.Count
            ElseIf v_Frm_WAIT_BW_MAIN.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim v_Frm_Pub_MESSG_err As New frm_Pub_MESSAGEBOX(v_Frm_WAIT_BW_MAIN.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                v_Frm_Pub_MESSG_err.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            Dim v_MsgErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim v_FrmERR As New frm_Pub_MESSAGEBOX(v_MsgErr, Enum_MessageBox.MSG_ERROR)
            v_FrmERR.ShowDialog()
            mod_log_ErrorFileWrite("4340216545221" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_TISAK()
        Try
            ' Printing and exporting need a bound, non-empty view; otherwise nothing happens.
            If var_CurrentObj.ResList_Dview Is Nothing Then
                Exit Sub
            ElseIf var_CurrentObj.ResList_Dview.Count = 0 Then
                Exit Sub
            Else
                Dim v_Pub_PRINT_SELECT As New frm_Pub_PRINT_SELECT
                v_Pub_PRINT_SELECT.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                ' v_Selected_Index picks the output: 1 is POS print, 2 is A4 print, 3 is PDF, 4 is
                ' Excel and 5 is email. Any other value does nothing. The repaint above runs first
                ' so the closed selection form does not linger while the output starts.
                Select Case v_Pub_PRINT_SELECT.v_Selected_Index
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
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090115" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_POS()
        Try
            ' The whole list object, in its current sort, goes to the POS print form together with
            ' the PRINT_SERVIS_ACTIVITY_LOG index.
            Dim v_Frm_frm_Pub_PRINT_POS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            v_Frm_frm_Pub_PRINT_POS.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG)
            v_Frm_frm_Pub_PRINT_POS.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090560" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_A4()
        Try
            Dim v_Frm_frm_Pub_PRINT_A4 As frm_Pub_PRINT_A4
            v_Frm_frm_Pub_PRINT_A4 = New frm_Pub_PRINT_A4()
            ' A4 printing gets the same object and print index as the POS path.
            v_Frm_frm_Pub_PRINT_A4.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG)
            v_Frm_frm_Pub_PRINT_A4.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("78090561" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_PDF()
        Try
            Dim v_DOC_TITLE As String
            ' The title joins the trimmed v_PoslProstor and v_NapUredaj values with an underscore,
            ' then the report title and the period, giving the form P_U Title
            ' dd.MM.yyyy-dd.MM.yyyy. The Excel and email paths build the identical title, so a
            ' change must be made in all three.
            v_DOC_TITLE = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                      str_Report_Title_ACTIVITY_LOG & " " & _
                                      var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & _
                                      var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG, v_DOC_TITLE, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the print paths, export failures are shown to the user with the exception
            ' message before being logged.
            Dim v_FrmMess = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            v_FrmMess.ShowDialog()
            mod_log_ErrorFileWrite("78090562" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_EXCEL()
        Try
            Dim v_DOC_TITLE As String

            v_DOC_TITLE = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                      str_Report_Title_ACTIVITY_LOG & " " & _
                                      var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & _
                                      var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")


            ' The Excel export receives the grid itself as well as the list object that the PDF
            ' and email paths get.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG, v_DOC_TITLE, var_CurrentObj, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim v_FrmMess = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            v_FrmMess.ShowDialog()
            mod_log_ErrorFileWrite("78090563" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_EMAIL_SEND()
        Try
            Dim v_DOC_TITLE As String

            v_DOC_TITLE = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                                       str_Report_Title_ACTIVITY_LOG & " " & _
                                       var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & _
                                       var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' Email sending uses the same title, print index and list object as the PDF export,
            ' and reports failures the same way.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SERVIS_ACTIVITY_LOG, v_DOC_TITLE, var_CurrentObj)
        Catch ex As Exception
            Dim v_FrmMess = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            v_FrmMess.ShowDialog()
            mod_log_ErrorFileWrite("78090564" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
