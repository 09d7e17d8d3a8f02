' Shows a grid of open receipts and lets the user open one for details. SetData binds a DataTable
' to the grid, shows the row count and totals the "suma" column into a label. For the PC program
' type, Display_GUI lets the grid fill the form, hides the on-screen buttons and shows the
' function-key label; for other types the touch buttons are shown instead. Enter or the details
' button calls StartOption_DETAILS, which loads the active row's record by "wks_id_pk" and opens
' it in the item form with this form's Edit_Alowed. If the item form reports a change, deletion or
' use, the whole list is reloaded and the row is reselected.
Imports Infragistics.Win.UltraWinGrid
Public Class frm_Manag_OTVORENI_RACUN_List

    Public Sub New()
        Try
            InitializeComponent()

            ' Setting gui..................
            Call Display_GUI()

            ' The total stays blank until SetData runs RedisplayTotalValue.
            lbl_total.Text = ""

            Call SetAllStaticStrings()

            ' The form has a single fixed border when the toolbar option is on, and no border
            ' otherwise.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Management_OtvoreniStolovi_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Enter does the same as the details button. Escape sets DialogResult to OK, which
            ' closes a form shown with ShowDialog. F10 and F11 open the shared calculator and
            ' calendar dialogs modally.
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                Call StartOption_DETAILS()
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI"

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmMan_OpenTablesList_MainLabel

            lab_F_options.Text = frmMan_OpenTablesList_F_Options
            lbl_main.Text = frmMan_OpenTablesList_MainLabel
            lbl_stat_1.Text = frmMan_OpenTablesList_LblStat_1

            UltraButton_DetaljiRacuna.Text = frmMan_OpenTablesList_Btn_DETALJI_RACUNA

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The table is kept in the field and bound directly. The count label reads the grid's row
    ''' count after binding, so a 7-row table gives the NrOf text followed by " 7".
    ''' </summary>
    Public Sub SetData(ByVal in_DTable As DataTable)
        Try
            ' Ucitavam sve na grid-ove..............
            OtvoreniRacuni_DataTable = in_DTable
            UltraGrid_Main.DataSource = OtvoreniRacuni_DataTable

            lbl_Nr.Text = frmMan_OpenTablesList_NrOf & " " & UltraGrid_Main.Rows.Count

            Call RedisplayTotalValue()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub RedisplayTotalValue()
        Try

            Dim i_cnt As Integer
            Dim i_NrOfRows As Integer = UltraGrid_Main.Rows.Count
            Dim d_total As Double = 0.0

            ' Each row's "suma" cell goes through the conversion helper and is summed. For
            ' example, 12.5 + 7.5 gives 20, shown as "20.00", and 1234.5 shows as "1,234.50" with
            ' the current culture's separators. An empty grid gives "0.00". If the column is
            ' absent, the exception is logged and the label keeps its previous text.
            For i_cnt = 0 To i_NrOfRows - 1
                d_total = d_total + mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(i_cnt).Cells("suma").Value)
            Next

            lbl_total.Text = d_total.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348455" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Recalculate the heights of the buttons
            Dim i_NrOfButtons As Integer = 4
            Dim i_PanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' The panel height minus three gaps is split over four buttons. The Double result of
            ' "/" is rounded when it is assigned to Integer. With a height of 400 and a gap of 10,
            ' (400 - 30) / 4 = 92.5, which rounds to even and gives 92.
            Dim i_ButtonHeight As Integer = (i_PanelHeight - (i_NrOfButtons - 1) * var_RazmakIzmedjuBotuna) / i_NrOfButtons

            UltraButton_page_up.Height = i_ButtonHeight
            UltraButton_up.Height = i_ButtonHeight
            UltraButton_down.Height = i_ButtonHeight
            UltraButton_page_down.Height = i_ButtonHeight

            ' Each button is placed one height plus one gap below the previous one. With the
            ' numbers above, the tops are at 0, 102, 204 and 306, and the last button ends at 398.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, i_ButtonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * i_ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * i_ButtonHeight + 3 * var_RazmakIzmedjuBotuna)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("463409002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            ' Boja forme..............
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Labele & text box-ovi
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_SORTBY(lbl_Nr)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            ' Dugmici..............
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiRacuna)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' On PC the grid fills the form and the key-hint label replaces every on-screen
            ' button; any other program type shows the buttons and hides the label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                Panel_Buttons_UpDown.Visible = False

                UltraButton_DetaljiRacuna.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True
            Else
                UltraButton_DetaljiRacuna.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRID EVENTS"

    Private Sub UltraGrid_OpenTables_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the row on activation keeps the highlight with the active row, so the
            ' highlight follows when the active row changes, for example through the navigation
            ' buttons.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_OpenTables_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are hidden and made non-editable first. Only the five named columns are
            ' then shown, at positions 0 to 4, each with its header, format, width and alignment.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_STOL, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wks_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm:ss", 200, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "suma", str_GridHeader_IZNOS, "N2", 150, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wks_is_used_string", str_GridHeader_STATUS, "", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348015" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "BUTTONS EVENTS"

    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim ultraB As Infragistics.Win.Misc.UltraButton = sender
            ' The helper is told which button was pressed only through the button's Name string.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ultraB.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_DetaljiRacuna.Click
        Try
            Dim ultraB As Infragistics.Win.Misc.UltraButton = sender

            ' Details runs and then reaches Exit Sub, so it skips LBL_EXIT and the form stays
            ' open. Cancel jumps to the label and closes the form with Cancel.
            Select Case ultraB.Name
                Case "UltraButton_DetaljiRacuna"
                    Call StartOption_DETAILS()

                Case "UltraButton_Cancel"
                    GoTo LBL_EXIT

            End Select

            Exit Sub
LBL_EXIT:
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4348012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    Public Sub StartOption_DETAILS()
        Try
            ' With no active row, the call does nothing.
            If UltraGrid_Main.ActiveRow Is Nothing Then
                ' wait
            Else
                Dim i_wks_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wks_id_pk").Value)
                ' The key and the index are read before the item form opens, because a reload
                ' through SetData rebinds the grid.
                Dim i_row_act_index As Integer = UltraGrid_Main.ActiveRow.Index

                ' Citavam objekat i pokazujem...............
                Dim o_otvoreniRacun As cls_main_OTVORENI_RACUN = var_DatabaseObject.DBase_Konobar_Get_OTVORENI_RACUN_BY_ID(i_wks_id_pk)

                Dim f_otvoreniRacun As frm_Manag_OTVORENI_RACUN_Item = New frm_Manag_OTVORENI_RACUN_Item
                f_otvoreniRacun.Edit_Alowed = Me.Edit_Alowed
                f_otvoreniRacun.SetData(o_otvoreniRacun)

                ' The item form is modal. Refresh and DoEvents repaint this form before the
                ' reload, which may take a while.
                f_otvoreniRacun.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                ' Osvjezavam grid u slucaju da se editovalo ili brisalo.............
                If (f_otvoreniRacun.Is_Dirty = True) Or _
                        (f_otvoreniRacun.Is_Deleted = True) Or (f_otvoreniRacun.Is_Koristenje = True) Then
                    ' The list is reloaded with -1 for all three arguments, and the previous
                    ' selection is restored first by the old row index and then by the saved
                    ' "wks_id_pk" value.
                    Dim DTable As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
                    Call SetData(DTable)

                    ' Selektujem prethodno selektovani red (balet)............
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, i_row_act_index)
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, "wks_id_pk", i_wks_id_pk)
                End If
                ' The item form is disposed only after its flags have been read.
                f_otvoreniRacun.Dispose()
            End If

        Catch ex As Exception
            ' On failure, a message built from the exception text is shown in a modal error box,
            ' and the full exception is then written to the error log.
            Dim str_ERR_MSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim f_ERR_MSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_ERR_MSG, Enum_MessageBox.MSG_ERROR)
            f_ERR_MSG.ShowDialog()

            Call mod_log_ErrorFileWrite("4348016" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "VARIABLES"

    Private OtvoreniRacuni_DataTable As DataTable
    ''' <summary>
    ''' Passed unchanged to every item form opened from this list.
    ''' </summary>
    Public Edit_Alowed As Boolean

#End Region

End Class
