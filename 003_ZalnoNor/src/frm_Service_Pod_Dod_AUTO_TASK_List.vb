' Shows the automatic service tasks of a cls_ser_TASK_List in an Infragistics grid ordered by
' planned time, and opens a modal item form for the chosen row. The constructor styles the
' controls and sets their captions, but the grid has no rows until the caller passes a list to
' SetData. Binding the grid raises InitializeLayout, which hides the columns and then configures
' seven of them. Enter or the details button opens the active row through StartOptions_DETALJI,
' while Escape or Cancel set DialogResult to Cancel. Every handler catches its exceptions and
' writes them to the error log with its own numeric code, without rethrowing.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_Dod_AUTO_TASK_List

    ''' <summary>
    ''' Holds the list passed to SetData. StartOptions_DETALJI looks tasks up through it, and there
    ''' are rows to act on only after SetData has bound the grid.
    ''' </summary>
    Public CurObj As cls_ser_TASK_List
    Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()
            ' If the designer code or the styling throws, the rest of the block is skipped,
            ' captions included, and the error is only logged, so the form can still open half set
            ' up.
            Display_GUI()
            SetAllStaticStrings()
            ' Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            mod_log_ErrorFileWrite("450700500" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub frm_tasks_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Keys other than Enter and Escape are ignored. Setting DialogResult to Cancel closes
            ' the form when it was shown with ShowDialog.
            Select Case e.KeyCode
                Case Keys.Enter
                    StartOptions_DETALJI()

                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("450700501" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label use the same string.
            Me.Text = str_frmTaskList_Headline

            Me.lbl_description.Text = str_frmTaskList_Description

            Me.lbl_headline.Text = str_frmTaskList_Headline

            Me.lab_F_options.Text = str_frmTaskList_Foptions

            Me.UltraButton_DETALJI.Text = str_Btn_DETALJI

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700502" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal InObj As cls_ser_TASK_List)
        Try
            Me.CurObj = InObj
            ' The sort expression is set before the view is bound, so the grid receives its rows
            ' already in ascending planned-time order.
            Me.CurObj.DView_Tasks.Sort = "v_Planned_Time"
            ' Assigning the data source makes the grid raise InitializeLayout, which then sets up
            ' the columns.
            Me.UltraGrid_Main.DataSource = Me.CurObj.DView_Tasks

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700503" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'HEADLINE
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)

            'DESCRIPTION
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)

            'F_OPTIONS
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)


            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_DETALJI)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' A PC licence lets the grid fill the form, hides the on-screen navigation and option
            ' buttons, and shows the label with the key hints. Any other program type does the
            ' reverse.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC) Then
                Me.UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill
                Me.UltraButton_DETALJI.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_DETALJI.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("450700504" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Selecting the activated row keeps the highlighted row the same as the one
            ' StartOptions_DETALJI reads. If there is no active row, the exception is logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("450700505" & vbNewLine & ex.ToString)
        End Try

    End Sub

#Region "CONFIGURATION OF ULTRAGRID--------------------------"
    Private Sub UltraGrid_ChooseList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try


            ' Every column is reset first, so only the columns configured below become visible.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Two header lines are needed because the two time captions below contain vbNewLine.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ''------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            Me.UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False


            ' The last argument sets the display order from 0 to 6.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "main_full_file_name", str_GridHeader_DATOTEKA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "v_Task_Name", str_GridHeader_ZADATAK, "", 145, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "v_Task_Type", str_GridHeader_TIP, "", 65, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)

            ' The planned time is shown as a date only, while the execution time below also shows
            ' hours and minutes.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "v_Planned_Time", str_GridHeader_VRIJEME & vbNewLine & str_GridHeader_PLANIRANO, "dd.MM.yyyy", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "v_Execution_Time", str_GridHeader_VRIJEME & vbNewLine & str_GridHeader_IZVRSENO, "dd.MM.yyyy HH:mm", 56, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "p_Task_OK", str_GridHeader_OK, "", 20, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "v_Finished", str_GridHeader_ST, "", 20, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)


        Catch ex As Exception
            mod_log_ErrorFileWrite("450700506" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "NAVIGATION AND OPTIONS---------------------------------"
    ''' <summary>
    ''' All four navigation buttons share this handler. The button's Name is passed to the helper,
    ''' so renaming a button in the designer changes what the helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            Dim btnCurrent As Infragistics.Win.Misc.UltraButton
            btnCurrent = CType(sender, Infragistics.Win.Misc.UltraButton)

            'NAVIGATION
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btnCurrent.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700507" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_DETALJI.Click
        Try
            Dim btnCurrent As Infragistics.Win.Misc.UltraButton
            btnCurrent = CType(sender, Infragistics.Win.Misc.UltraButton)

            'OPTIONS
            Select Case btnCurrent.Name
                Case "UltraButton_DETALJI"
                    Me.StartOptions_DETALJI()

                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700508" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_DETALJI()
        Try
            ' Nothing happens when no row is active, for example when the list is empty.
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                Dim li_ID As Integer

                ' The ID column is not among the configured columns, yet its value can still be
                ' read from the row's cells.
                li_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("ID").Value)

                ' The task is fetched from CurObj by ID rather than by row position, so the grid's
                ' sort order does not affect which item opens.
                Dim obj As cls_ser_TASK_Item = Me.CurObj.Get_Task_By_ID(li_ID)

                ' The list form waits until the item dialog closes, and Using then disposes the
                ' item form.
                Using fo As New frm_Service_Pod_Dod_AUTO_TASK_Item
                    fo.SetData(obj)
                    fo.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("450700509" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
