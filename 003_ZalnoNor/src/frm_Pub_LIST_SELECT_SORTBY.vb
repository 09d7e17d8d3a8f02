' Modal picker that shows a DataTable in a grid and hands back the row the user chooses. The
' caller calls SetData, then ShowDialog, then reads sel_SortByRow when DialogResult is OK. Enter
' or a click on a row stores the active row and closes with OK. Escape or the Cancel button closes
' with Cancel and leaves sel_SortByRow untouched. Only the SortByName column is shown, and the
' form height follows the row count. Layout depends on program type: PC mode docks the grid and
' hides Cancel, while the other mode keeps the button and reserves room for it. Errors are logged
' and swallowed.
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.Drawing

Public Class frm_Pub_LIST_SELECT_SORTBY

#Region "MAIN DATA"
    '>>>> Return Value
    Public sel_SortByRow As UltraGridRow
#End Region

#Region "MAIN-CODE"
    '######################################################################################
    Public Sub New()
        ' InitializeComponent must run first so the grid and button exist before Display_GUI
        ' styles them and the caption is set.
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '######################################################################################
    Private Sub frm_Pub_LIST_SELECT_SORTBY_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' Setting DialogResult on a form shown with ShowDialog closes it.
                Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.Enter
                    ' With no active row, Enter does nothing and the dialog stays open.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        '### OK ####
                        sel_SortByRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '######################################################################################
    Sub SetData(ByVal in_Dtable As DataTable)
        Try

            UltraGrid_Main.DataSource = in_Dtable

            ' Rows are counted after binding, so the height below matches the data just set.
            Dim rows_count As Integer = UltraGrid_Main.Rows.Count

            '###########################################################################################
            Dim FORM_NEW_HEIGHT As Integer = 100
            ' PC height is 60 plus 44 per row, so 5 rows give 280. The other mode adds 68, 44 per
            ' row and 43 for the button row, so 5 rows give 331.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                FORM_NEW_HEIGHT = (1 * 60) + (rows_count * 44)
            Else
                FORM_NEW_HEIGHT = (1 * 68) + (rows_count * 44) + (1 * 43)
            End If

            '>>> CHECK MIN AND MAX HEIGHT VALUES
            If FORM_NEW_HEIGHT < 100 Then
                FORM_NEW_HEIGHT = 100

            ElseIf FORM_NEW_HEIGHT > 700 Then
                FORM_NEW_HEIGHT = 700

            End If

            ' The height is clamped to 100..700. A PC list with no rows gives 60, raised to 100.
            ' Fifteen rows give 720, cut to 700, and the grid then scrolls.
            Me.Height = FORM_NEW_HEIGHT


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748002" & vbCrLf & ex.ToString)
        End Try

    End Sub


    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frm_SelListSortBy_Caption

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748009" & vbCrLf & ex.ToString)
        End Try

    End Sub

    '######################################################################################
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' In PC mode the Cancel button is hidden, and Escape remains the way to cancel.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                With Me.UltraButton_Cancel
                    .Visible = False

                End With

            Else
                Me.UltraButton_Cancel.Visible = True

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '######################################################################################
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748006" & vbCrLf & ex.ToString)
        End Try
    End Sub


    '######################################################################################
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the active row as it changes by mouse or keyboard.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '######################################################################################
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are first hidden and made read-only, then SortByName alone is shown at
            ' width 140 without headers. A table without that column would display no visible
            ' data.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            '### set visible Columns ####

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SortByName", "", "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748008" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_Click(sender As Object, e As EventArgs) Handles UltraGrid_Main.Click
        Try
            ' Hit-tests the click: the screen cursor is converted to grid coordinates and the UI
            ' element under it is walked up through its parents. The dialog closes with OK only if
            ' a RowUIElement is found. Clicks on scrollbars or empty grid area reach the top
            ' without a match and do nothing.
            Dim Point_pom As Point = Cursor.Position
            Point_pom = UltraGrid_Main.PointToClient(Point_pom)
            Dim uielement As Infragistics.Win.UIElement
            uielement = Me.UltraGrid_Main.DisplayLayout.UIElement.ElementFromPoint(Point_pom)
            If Not uielement Is Nothing Then
                Do Until uielement Is Nothing
                    If uielement.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowUIElement) Then
                        If UltraGrid_Main.ActiveRow IsNot Nothing Then
                            '### OK ####
                            sel_SortByRow = UltraGrid_Main.ActiveRow
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                        End If
                        ' Stops at the first row element, whether or not an active row existed.
                        Exit Sub
                    End If
                    uielement = uielement.Parent
                Loop
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("748009" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region '--- end MAIN CODE ---

End Class
