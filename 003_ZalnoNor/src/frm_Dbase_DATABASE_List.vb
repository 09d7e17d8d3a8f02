''' <summary>
''' A dialog that lists databases by business year in a grid and lets the user confirm one row or
''' cancel. The caller hands in a DataTable and the current connection settings through DisplayData,
''' then reads IsNewDBselected and NewDBBSettings after the form closes with OK. Confirming with
''' Enter or the OK button compares the row's DbaseYear with the current business year; a different
''' year builds new settings that reuse the current host, user and password with the row's name and
''' year. Display_GUI switches between a PC layout with a key-hint label and a touch layout with
''' on-screen confirm, cancel and grid navigation buttons.
''' </summary>
Public Class frm_Dbase_DATABASE_List

#Region "VARIABLES"
    ''' <summary>
    ''' Row taken from the grid's active row at the moment of confirming; it stays Nothing if the
    ''' user never confirms a row.
    ''' </summary>
    Public sel_YearRow As Infragistics.Win.UltraWinGrid.UltraGridRow

    ''' <summary>
    ''' Set by DisplayData and read on every confirm, so DisplayData must run before the user can
    ''' press Enter or OK, or the confirm throws and the error is only logged.
    ''' </summary>
    Public CurrentDBSettings As cls_settings_dbase
    ''' <summary>
    ''' Assigned only when a row with a different year is confirmed; confirming the current year
    ''' leaves whatever it held before.
    ''' </summary>
    Public NewDBBSettings As cls_settings_dbase
    ''' <summary>
    ''' True after confirming a row whose year differs from CurrentBussinessYear, False after
    ''' confirming the same year; the caller should read it only when the result is OK.
    ''' </summary>
    Public IsNewDBselected As Boolean = False


#End Region

#Region "SYSTEM"

    ''' <summary>
    ''' Styling and layout run before the captions are assigned; any exception is logged with its
    ''' code and the form is still created.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Dbase_DATABASE_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '--------------------------------------------------------------------------------------
            Me.UltraGrid_Main.BeginUpdate()
            System.Windows.Forms.Application.DoEvents()

            ' Makes the last grid row active when the form opens, so the last listed database is
            ' the default choice for Enter or OK.
            Call Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)

            'Smanjuje treperenje
            Me.UltraGrid_Main.EndUpdate()
            '--------------------------------------------------------------------------------------
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722200" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter repeats the confirm logic of StartOption_OK and Escape cancels; on a modal dialog,
    ''' setting DialogResult closes the form and returns that result to the caller.
    ''' </summary>
    Private Sub frm_db_choose_buss_year_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' With no active row, Enter does nothing and the dialog stays open.
                    If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                        '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                        Me.sel_YearRow = Me.UltraGrid_Main.ActiveRow

                        Dim selDB_year As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.sel_YearRow.Cells("DbaseYear").Value)
                        Dim selDB_name As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.sel_YearRow.Cells("DbaseName").Value)

                        ' Equal years mean the user kept the open database, so no new settings are
                        ' built; any other year, higher or lower, counts as a switch.
                        If Me.CurrentDBSettings.CurrentBussinessYear = selDB_year Then
                            'Ista baza
                            Me.IsNewDBselected = False

                        Else
                            'Nova baza
                            Me.IsNewDBselected = True
                            ' Only the database name and year come from the selected row; host,
                            ' user and password are carried over unchanged from the current
                            ' settings.
                            Me.NewDBBSettings = New cls_settings_dbase(Me.CurrentDBSettings.DBase_HOST, _
                                                                       selDB_name, _
                                                                       Me.CurrentDBSettings.DBase_USER, _
                                                                       Me.CurrentDBSettings.DBase_PASSWORD, _
                                                                       selDB_year)
                        End If
                        ' OK is returned in both cases, so the caller must check IsNewDBselected
                        ' to know whether to reconnect.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                    End If

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "FUNCTIONS"

    Public Sub SetAllStaticStrings()
        Try
            ' Captions come from shared string variables rather than literals, so they follow
            ' whatever text those variables hold at construction time.
            Me.Text = str_frmChooseBussYear_Caption

            Me.lbl_description.Text = str_frmChooseBussYear_Description
            Me.lab_F_options.Text = str_frmChooseBussYear_Foptions

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722234" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The table must contain DbaseName and DbaseYear columns, since InitializeLayout shows those
    ''' two and confirming reads both cells. A null table or missing settings ends in a logged
    ''' exception.
    ''' </summary>
    Public Sub DisplayData(ByVal in_Dtable As DataTable, ByVal CurDBset As cls_settings_dbase)
        Try
            Me.UltraGrid_Main.DataSource = in_Dtable

            Me.CurrentDBSettings = CurDBset

            ' Grid caption is the count text plus a space and the row count, for example three
            ' rows give the count text followed by " 3".
            Me.UltraGrid_Main.Text = str_frmChooseBussYear_GridHeader_NrOf & " " & in_Dtable.Rows.Count

            ' Selects the last row after binding, matching what the Load handler does with the
            ' active row.
            Call mod_ultra_grid_SelectRow_Last(Me.UltraGrid_Main)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm logic as the Enter key, used by the touch OK button; with no active row nothing
    ''' is set and the dialog stays open.
    ''' </summary>
    Public Sub StartOption_OK()
        Try
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                Me.sel_YearRow = Me.UltraGrid_Main.ActiveRow

                Dim selDB_year As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.sel_YearRow.Cells("DbaseYear").Value)
                Dim selDB_name As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.sel_YearRow.Cells("DbaseName").Value)

                If Me.CurrentDBSettings.CurrentBussinessYear = selDB_year Then
                    'Ista baza
                    Me.IsNewDBselected = False

                Else
                    'Nova baza
                    Me.IsNewDBselected = True
                    Me.NewDBBSettings = New cls_settings_dbase(Me.CurrentDBSettings.DBase_HOST, _
                                                               selDB_name, _
                                                               Me.CurrentDBSettings.DBase_USER, _
                                                               Me.CurrentDBSettings.DBase_PASSWORD, _
                                                               selDB_year)

                End If
                Me.DialogResult = Windows.Forms.DialogResult.OK
                '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722056" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "DISPLAY"

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            '--------------------------------------------------------------------------------------
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            '--------------------------------------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True

            Else
                'TOUCH
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "ULTRA GRID INIT"

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the row that became active, so keyboard and button
            ' navigation both show the current choice; if ActiveRow were Nothing the error would
            ' only be logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are hidden and made read-only first, then only DbaseName at width 200
            ' and DbaseYear at width 90, right-aligned, are set up with their headers.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "DbaseName", str_frmChooseBussYear_GridHeader_IME_BAZE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "DbaseYear", str_frmChooseBussYear_GridHeader_POSL_GOD, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "CONTROLERS"


    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click
        Try
            ' The button's Name is what the navigation helper receives, so renaming any of the
            ' four navigation buttons changes which movement it performs.
            Dim btn As Infragistics.Win.Misc.UltraButton = sender
            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click, UltraButton_Cancel.Click
        Try
            Dim temp_button As Infragistics.Win.Misc.UltraButton = sender

            ' Dispatch is by the button's Name string, so a renamed OK or Cancel button would
            ' match neither case and the click would do nothing.
            Select Case temp_button.Name
                '-----------------------------------------------------------------------------
                Case "UltraButton_OK"
                    Call StartOption_OK()

                Case "UltraButton_Cancel"
                    ' Cancel leaves IsNewDBselected and NewDBBSettings as they were, so the caller
                    ' should ignore them for this result.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("17722012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'CONTROLERS
#End Region 'FUNCTIONS

End Class
