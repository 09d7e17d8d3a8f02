' Lets the user pick a note for an order item from a grid and reports the choice to the caller
' through DialogResult and the public SelNapID and SelNapNaziv fields. The caller must call
' SetData with a table holding nr_id_fk and nr_napomena columns before showing the form. Enter, a
' click on a row or the OK button fills both fields and returns OK. Retry stands for manual entry,
' Abort for cancelling the note and Cancel for escape. Each handler catches its own exceptions and
' logs them under a distinct numeric code.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Public Class frm_Konobar_LISTA_NARUDZBE_NAPOMENE

    ''' <summary>
    ''' Holds the bound table's DefaultView, so any sort or filter applied through it also changes
    ''' that table's default view for other code using the same table.
    ''' </summary>
    Public Var_CurrentDataView As System.Data.DataView
    Public Var_CurrentDataTable As System.Data.DataTable
    ''' <summary>
    ''' Only meaningful when the form returns OK. Nothing here resets them, so after any other
    ''' result they keep whatever an earlier selection stored.
    ''' </summary>
    Public SelNapID As Integer
    Public SelNapNaziv As String

    ''' <summary>
    ''' If styling or text setup throws, the error is only logged and the form is still constructed.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            ' PostavKa SVIH STATICKIH STRINGOVA
            SetAllStaticStrings()

        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977800" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' On a modal form, setting DialogResult closes it and returns that value to ShowDialog. F10
    ''' and F11 open the shared calculator or calendar dialogs and leave this form open.
    ''' </summary>
    Private Sub frm_Konobar_Napomena_Narudzba_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F4            'RUCNI UNOS
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                Case Keys.F12            'PONISTI NAPOMENU
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                Case Keys.F10           'KALKULATOR
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11           'KALENDAR
                    memFrm_Calendar.ShowDialog()
                Case Keys.Enter
                    ' Enter with no active row does nothing and the form stays open.
                    If UltraGrid_Main.ActiveRow Is Nothing Then
                        Exit Select
                    End If
                    SelNapID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nr_id_fk").Value)
                    SelNapNaziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("nr_napomena").Value)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case Keys.Escape        '....CANCEL
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977802" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'PREVOD SVIH STATICKIH FORMI
    Public Sub SetAllStaticStrings()
        Try

            ' All captions come from shared string variables, so the displayed language depends on
            ' how those were loaded.
            Me.Text = frm_kon_NapNar_Caption
            lbl_main.Text = frm_kon_NapNar_LblMain
            lbl_stat1.Text = str_PT_NAZIV_ARTIKLA
            UltraButton_RUCNI_UNOS.Text = str_Btn_RUCNI_UNOS
            UltraButton_PONISTI_NAPOMENU.Text = str_Btn_PONISTI_NAPOMENU
            lab_F_options_1.Text = frm_kon_NapNar_Foption_1
            lab_F_options_2.Text = frm_kon_NapNar_Foption_2

        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977803" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(in_dtable As DataTable, artikalName As String)
        Try
            ' Only the reference is stored, and the grid binds directly to its default view.
            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView

            UltraGrid_Main.DataSource = Var_CurrentDataView
            ' The caption shows the number of rows visible through the view, for example
            ' "<caption> 5" for five rows.
            UltraGrid_Main.Text = frm_kon_NapNar_gridCaption & " " & Var_CurrentDataView.Count
            lbl_artikal_name.Text = artikalName

            ' The grid's row count is read after binding, so it matches the data that was just
            ' set.
            Dim row_cnt As Integer = UltraGrid_Main.Rows.Count

            Dim temp_height As Integer
            ' The height grows by 33 per row on a base of 297. For example, 3 rows gives 396, 10
            ' rows gives 627, and 11 rows gives 660, which is clamped to 650.
            temp_height = 260 + 33 * row_cnt + 37

            If temp_height < 100 Then
                temp_height = 100
            Else
                If temp_height > 650 Then
                    temp_height = 650
                End If
            End If

            Me.Height = temp_height

        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977804" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'PREUZIMANJE I SNIMANJE GUI-a TRENUTNE FORME
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_MAIN(lbl_artikal_name)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_RUCNI_UNOS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PONISTI_NAPOMENU)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' When the program type is PC, the on-screen buttons are hidden and the function-key
            ' hint labels are shown. For every other type it is the reverse, so actions are
            ' reached by buttons instead of keys.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_RUCNI_UNOS.Visible = False
                UltraButton_PONISTI_NAPOMENU.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else

                UltraButton_RUCNI_UNOS.Visible = True
                UltraButton_PONISTI_NAPOMENU.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If


        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977805" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the activated row as selected so the current choice is highlighted in the grid.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977807" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Every column is first hidden and made read-only, and then only nr_napomena is shown,
            ' left-aligned, 210 wide and with a localized header. nr_id_fk stays hidden but is
            ' still read on selection.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nr_napomena", str_GridHeader_NAPOMENA, "", 210, HAlign.Left, HAlign.Left, False)

        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977808" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor.Position is in screen coordinates, so it is converted to grid client coordinates
    ''' before hit-testing the grid's UI elements.
    ''' </summary>
    Private Sub UltraGrid_Main_Click(sender As Object, e As EventArgs) Handles UltraGrid_Main.Click
        Try
            Dim uele As UIElement = Nothing
            Dim ptClient As Point = Cursor.Position

            ptClient = UltraGrid_Main.PointToClient(ptClient)
            uele = UltraGrid_Main.DisplayLayout.UIElement.ElementFromPoint(ptClient)

            If uele Is Nothing Then
                Exit Sub
            End If

            ' Walks up the element tree from the clicked element until it reaches a row element.
            ' Clicks on headers, scrollbars or empty space find no row and leave the form open.
            While (uele IsNot Nothing)
                If uele.[GetType]() Is GetType(RowUIElement) Then
                    Exit While
                End If
                uele = uele.Parent
            End While

            If uele Is Nothing Then
                Exit Sub
            End If

            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            If UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            ' The clicked row has already become the active row by the time Click fires, so the
            ' values come from ActiveRow.
            SelNapID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nr_id_fk").Value)
            SelNapNaziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("nr_napomena").Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977768" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons and chooses the action by the control's Name. Renaming a
    ''' button in the designer would make its case stop matching without any error.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_RUCNI_UNOS.Click, UltraButton_PONISTI_NAPOMENU.Click, UltraButton_Cancel.Click
        Try
            Dim sndr As UltraButton = CType(sender, UltraButton)

            Select Case sndr.Name
                Case "UltraButton_OK"
                    ' OK with no active row does nothing and the form stays open.
                    If UltraGrid_Main.ActiveRow Is Nothing Then
                        Exit Select
                    End If
                    SelNapID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nr_id_fk").Value)
                    SelNapNaziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("nr_napomena").Value)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case "UltraButton_RUCNI_UNOS"
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                Case "UltraButton_PONISTI_NAPOMENU"
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            '......UPIS U LOG FAJL.......
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4977809" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
