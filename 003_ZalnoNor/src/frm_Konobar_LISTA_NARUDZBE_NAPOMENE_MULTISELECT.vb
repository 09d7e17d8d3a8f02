' A modal picker that lists notes in a grid, lets the user mark rows with ">" and hands the marked
' notes back to the caller. The caller must call SetData after construction. SetData adds the
' IsSelected column to the caller's table, binds the grid through the table's default view and
' sizes the form. Clicking a row or pressing Enter toggles the mark on the active row and
' refreshes the caption counts. F9 or the OK button fills sel_DTable and sel_Napomena_Full and
' closes with OK. Other exits close with Retry, Abort or Cancel without setting those results.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT

    ''' <summary>
    ''' The bound table and its default view; the view's Count supplies the total shown in the grid
    ''' caption.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    Public Var_CurrentDataTable As DataTable

    ''' <summary>
    ''' Set only on the OK path: nr_id_fk and nr_napomena for each marked row in grid order, with
    ''' the texts joined into sel_Napomena_Full.
    ''' </summary>
    Public sel_DTable As DataTable
    Public sel_Napomena_Full As String

    ''' <summary>
    ''' Errors are logged, not rethrown, so a failure here still returns a form, possibly only
    ''' partly styled or labelled.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("454555501" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal form with that result. F10 and F11 open helper dialogs
    ''' and leave the form open, and F5 to F8 do nothing here.
    ''' </summary>
    Private Sub frm_Konobar_Napomena_Narudzba_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode

                Case Keys.F4 ' RUCNI UNOS
                    Me.DialogResult = DialogResult.Retry

                Case Keys.F12 ' PONISTI NAPOMENU

                    Me.DialogResult = DialogResult.Abort

                Case Keys.F10 ' KALKULATOR
                    memFrm_Calculator.ShowDialog()
                    Exit Sub

                Case Keys.F11 ' KALENDAR
                    memFrm_Calendar.ShowDialog()

                ' Unlike the OK button, F9 does not require an active row. With nothing marked it
                ' returns an empty table and an empty string.
                Case Keys.F9 ' OK
                    sel_DTable = GetSelectedDTable_NAPOMENE()
                    sel_Napomena_Full = GetSelectedNapomena_FULL(sel_DTable)
                    Me.DialogResult = DialogResult.OK

                ' Enter toggles the active row and then moves down one row, so repeated Enter
                ' presses walk through the list.
                Case Keys.Enter
                    Start_Foption_SELECT_UNSELECT_NEW_LINE()

                Case Keys.Escape ' ESC - CANCEL
                    Me.DialogResult = DialogResult.Cancel

                Case Keys.F5 ' UPIS GRUPE

                Case Keys.F6 ' IZMJENA GRUPE

                Case Keys.F7 ' RADNI NALOG

                Case Keys.F8 ' RECIPE

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("454555502" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try


            Me.Text = frm_kon_NapNar_Caption

            lbl_main.Text = frm_kon_NapNar_LblMain

            lbl_stat1.Text = str_PT_NAZIV_ARTIKLA


            UltraButton_RUCNI_UNOS.Text = str_Btn_RUCNI_UNOS
            UltraButton_PONISTI_NAPOMENU.Text = str_Btn_PONISTI_NAPOMENU


            lab_F_options_1.Text = frm_kon_NapNar_Multi_Foption_1
            lab_F_options_2.Text = frm_kon_NapNar_Multi_Foption_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("454555503" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Adds the column to the caller's table, so a second call with the same table throws on Add.
    ''' The error is logged and the grid stays unbound. New cells start as DBNull, which every
    ''' reader checks before comparing.
    ''' </summary>
    Public Sub SetData(ByVal in_dtable As DataTable, ByVal artikalName As String)
        Try
            in_dtable.Columns.Add("IsSelected", Type.GetType("System.String"))

            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView

            UltraGrid_Main.DataSource = Var_CurrentDataView

            RedisplayGridHeaderText()

            lbl_artikal_name.Text = artikalName

            ' Height grows 33 per row from 297 with no rows. For example, 5 rows give
            ' 260+165+37=462, and from 11 rows up (660) it is capped at 650.
            Dim cntrows As Integer = UltraGrid_Main.Rows.Count
            Dim vizinaF As Integer = (260) + (33 * cntrows) + (37)

            If vizinaF < 100 Then vizinaF = 100
            If vizinaF > 650 Then vizinaF = 650

            Me.Height = vizinaF

        Catch ex As Exception
            mod_log_ErrorFileWrite("454555504" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the grid rows rather than the DataTable, so the result follows the grid's current row
    ''' order. On an exception the rows collected so far are returned.
    ''' </summary>
    Public Function GetSelectedDTable_NAPOMENE() As DataTable
        Dim DT_RET As New DataTable
        Try


            DT_RET.Columns.Add("nr_id_fk", Type.GetType("System.Int32"))
            DT_RET.Columns.Add("nr_napomena", Type.GetType("System.String"))

            Dim cntrows As Integer = UltraGrid_Main.Rows.Count
            Dim iii As Integer = 0
            Do Until iii > cntrows - 1

                ' The mark is compared only after ruling out DBNull, the value every row starts
                ' with.
                If UltraGrid_Main.Rows(iii).Cells("IsSelected").Value IsNot DBNull.Value Then
                    If UltraGrid_Main.Rows(iii).Cells("IsSelected").Value = ">" Then
                        DT_RET.Rows.Add(UltraGrid_Main.Rows(iii).Cells("nr_id_fk").Value, UltraGrid_Main.Rows(iii).Cells("nr_napomena").Value)
                    End If
                End If
                iii = iii + 1
            Loop

            Return DT_RET
        Catch ex As Exception
            mod_log_ErrorFileWrite("454555505" & vbNewLine & ex.ToString)
            Return DT_RET
        End Try
    End Function

    ''' <summary>
    ''' Joins the converted note texts with commas and no spaces. For example, rows "A", "B", "C"
    ''' give "A,B,C", one row gives just its text and an empty table gives "".
    ''' </summary>
    Public Function GetSelectedNapomena_FULL(ByVal in_DTable As DataTable) As String
        Dim ret_napomena As String = ""
        Try


            Dim rsCount As Integer = in_DTable.Rows.Count
            Dim iii As Integer = 0
            Do Until iii > rsCount - 1
                If iii = 0 Then
                    ret_napomena = ret_napomena + mod_convert_data_DB_To_APP_Get_TEXT(in_DTable.Rows(iii)("nr_napomena"))
                Else
                    ret_napomena = ret_napomena + "," + mod_convert_data_DB_To_APP_Get_TEXT(in_DTable.Rows(iii)("nr_napomena"))
                End If

                iii = iii + 1
            Loop

            Return ret_napomena
        Catch ex As Exception
            mod_log_ErrorFileWrite("454555506" & vbNewLine & ex.ToString)
            Return ret_napomena
        End Try
    End Function

    ''' <summary>
    ''' Recounts the marked rows by scanning the whole grid. The caption reads caption_1, the view's
    ''' row count, three spaces, caption_2 and the marked count, e.g. "… 8   … 3".
    ''' </summary>
    Public Sub RedisplayGridHeaderText()
        Try

            Dim iii As Integer

            Dim cntrows As Integer = UltraGrid_Main.Rows.Count
            Dim cntrowsSelected As Integer = 0

            iii = 0
            Do Until iii > cntrows - 1

                If UltraGrid_Main.Rows(iii).Cells("IsSelected").Value IsNot DBNull.Value Then
                    If UltraGrid_Main.Rows(iii).Cells("IsSelected").Value = ">" Then
                        cntrowsSelected = cntrowsSelected + 1
                    End If
                End If
                iii = iii + 1
            Loop

            UltraGrid_Main.Text = str_ListMulti_GridCaption_1 + " " + CStr(Var_CurrentDataView.Count) + "   " + str_ListMulti_GridCaption_2 + " " + CStr(cntrowsSelected)
        Catch ex As Exception
            mod_log_ErrorFileWrite("454555507" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The PC program type hides the four buttons and shows the F-key hint labels; any other type
    ''' does the reverse.
    ''' </summary>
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
            mod_log_ErrorFileWrite("454555508" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A click toggles the mark without moving to another row, unlike Enter.
    ''' </summary>
    Private Sub UltraGrid_Main_ClickCell(sender As Object, e As UltraWinGrid.ClickCellEventArgs) Handles UltraGrid_Main.ClickCell
        Try

            Start_Foption_SELECT_UNSELECT()

        Catch ex As Exception
            mod_log_ErrorFileWrite("454555509" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the activated row highlighted as selected. If ActiveRow is Nothing, the resulting
    ''' exception is logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("454555510" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Hides every column, then shows only the mark column (width 60, position 0) and the note text
    ''' (210, position 1). nr_id_fk stays hidden but is still read when collecting the selection.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 60, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nr_napomena", str_GridHeader_NAPOMENA, "", 210, HAlign.Left, HAlign.Left, 1)

        Catch ex As Exception
            mod_log_ErrorFileWrite("454555511" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Routes by the control's Name string, so a renamed button would fall through every Case. OK
    ''' here needs an active row, while F9 does not.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_RUCNI_UNOS.Click, UltraButton_PONISTI_NAPOMENU.Click, UltraButton_Cancel.Click
        Try

            Dim ultbutton As Infragistics.Win.Misc.UltraButton = sender


            Select Case ultbutton.Name

                Case "UltraButton_OK"

                    If UltraGrid_Main.ActiveRow IsNot Nothing Then

                        sel_DTable = GetSelectedDTable_NAPOMENE()
                        sel_Napomena_Full = GetSelectedNapomena_FULL(sel_DTable)
                        Me.DialogResult = DialogResult.OK
                    End If

                Case "UltraButton_RUCNI_UNOS"

                    Me.DialogResult = DialogResult.Retry

                Case "UltraButton_PONISTI_NAPOMENU"
                    Me.DialogResult = DialogResult.Abort

                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("454555512" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The toggle turns DBNull or any non-"&gt;" value into "&gt;" and turns "&gt;" into "". An
    ''' unmarked row may therefore hold DBNull or "", and the readers treat both as unmarked.
    ''' </summary>
    Public Sub Start_Foption_SELECT_UNSELECT_NEW_LINE()
        Try


            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value Is DBNull.Value Then
                    UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                Else
                    If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">" Then
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ""
                    Else
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                    End If
                End If

            End If

            ' ActiveRow is checked again because the empty-grid case skips the toggle. On the last
            ' row there is no next sibling, so the active row stays put.
            If UltraGrid_Main.ActiveRow IsNot Nothing AndAlso UltraGrid_Main.ActiveRow.HasNextSibling Then
                Dim next_Row As UltraGridRow = UltraGrid_Main.ActiveRow.GetSibling(SiblingRow.Next)
                next_Row.Selected = True
                next_Row.Activate()
            End If

            RedisplayGridHeaderText()




        Catch ex As Exception
            mod_log_ErrorFileWrite("454555513" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as the Enter path but without advancing, so the clicked row stays active.
    ''' </summary>
    Public Sub Start_Foption_SELECT_UNSELECT()
        Try


            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value Is DBNull.Value Then
                    UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                Else
                    If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">" Then
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ""
                    Else
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                    End If
                End If
            End If
            RedisplayGridHeaderText()

        Catch ex As Exception
            mod_log_ErrorFileWrite("454555514" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
