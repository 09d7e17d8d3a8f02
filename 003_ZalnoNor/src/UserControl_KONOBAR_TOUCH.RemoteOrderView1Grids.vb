' Shows or hides a status label for remote-order server activity and styles two order-line grids
' in the touch waiter control. The standby routine shows the label with standby text in the static
' label colour, and the hide routine clears and hides it. On each grid, activating a row selects
' it and picks the selected-row colours from that row's ordered flag. Grid A's layout handler
' resets its columns, then sets up seven of them with sizes derived from one configured base font
' size. Every handler catches its own exceptions and logs them with a distinct code instead of
' rethrowing.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Status label that only the standby and hide routines below change; neither routine creates
    ''' or disposes it.
    ''' </summary>
    Friend WithEvents lbl_ZalnoNor_server_activity As Infragistics.Win.Misc.UltraLabel

    Public Sub SetRemoteOrder_Standby()
        Try

            lbl_ZalnoNor_server_activity.Visible = True
            lbl_ZalnoNor_server_activity.Text = str_frmMain_BPOS_Server_StandBy
            lbl_ZalnoNor_server_activity.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static
            ' Refresh repaints at once, so the standby text appears even if the caller keeps the
            ' UI thread busy before returning to the message loop.
            lbl_ZalnoNor_server_activity.Refresh()
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetRemoteOrder_Unvisible()
        Try
            ' The text is cleared as well as hidden, so any other code that makes the label
            ' visible shows no stale standby text.
            lbl_ZalnoNor_server_activity.Text = ""
            lbl_ZalnoNor_server_activity.Visible = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760021" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "UltraGrid_Main_VIEW_1_A"
    Private Sub UltraGrid_Main_VIEW_1_A_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main_VIEW_1_A.AfterRowActivate
        Try
            ' ActiveRow is Nothing when activation is cleared, for example when the grid is
            ' emptied, so the colour logic only runs for a real row.
            If UltraGrid_Main_VIEW_1_A.ActiveRow IsNot Nothing Then
                ' The row is selected so that SelectedRowAppearance, not the normal row
                ' appearance, draws the active line.
                UltraGrid_Main_VIEW_1_A.ActiveRow.Selected = True
                ' The ordered cell's database value is turned into a Boolean; a row whose flag
                ' converts to True gets the ordered colour pair, any other row gets the normal
                ' pair.
                Dim var_default_ordered_FONT_COLOR As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main_VIEW_1_A.ActiveRow.Cells("wkss_nar_naruceno").Value)
                If var_default_ordered_FONT_COLOR = True Then
                    ' SelectedRowAppearance sits on the grid-wide Override, not on the row, so it
                    ' is recomputed on every activation and applies to whatever row is selected.
                    UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelected_OrderedForeColor
                    UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelected_OrderedbackColor
                Else
                    UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelectedForeColor
                    UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelectedBackColor
                End If
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119761122" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid builds its layout from the bound data. The column keys used below must
    ''' exist in the data source, or the indexer throws and the rest of the setup is skipped into
    ''' the log.
    ''' </summary>
    Private Sub UltraGrid_Main_VIEW_1_A_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main_VIEW_1_A.InitializeLayout

        Try
            ' Reset comes first, so only the seven columns set up below keep the settings given
            ' here.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main_VIEW_1_A)
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH 'CONFIG VARIABLE
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Appearance.FontData.Bold = DefaultableBoolean.True

            ' Arguments are key, header text, format, width, header and cell alignment, and
            ' position. Positions run 0 to 6 and the widths add up to 513.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "ar_sifra", str_GridHeader_SIFRA, "", 33, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 210, HAlign.Left, HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "ar_jmj", str_GridHeader_JMJ, "", 34, HAlign.Left, HAlign.Left, 2)
            ' The N2 format shows numeric columns with two decimals; the text columns pass an
            ' empty format.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "wkss_kolicina", str_GridHeader_KOLICINA, "N2", 56, HAlign.Right, HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "wkss_cijena", str_GridHeader_CIJENA, "N2", 64, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "wkss_popust", str_GridHeader_POP, "N2", 40, HAlign.Right, HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_VIEW_1_A, "wkss_iznos", str_GridHeader_IZNOS, "N2", 76, HAlign.Right, HAlign.Right, 6)

            ' Sizes are offsets from the configured base. With a base of 14, code and quantity get
            ' 12, name 14, unit 11, price and amount 13. The discount column stays at a fixed 8
            ' points whatever the base.
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("ar_sifra").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 2
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 3
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 2
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 1
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 1

            ' Bold applies only to name, quantity and amount, which overrides the bold layout
            ' default set above for the other four columns.
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("ar_sifra").CellAppearance.FontData.Bold = DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.Bold = DefaultableBoolean.True
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.Bold = DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.Bold = DefaultableBoolean.True
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.FontData.Bold = DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.Bold = DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.Bold = DefaultableBoolean.True

            ' Caption and column headers use a fixed 10-point regular font, so the touch font size
            ' setting does not enlarge them.
            UltraGrid_Main_VIEW_1_A.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main_VIEW_1_A.DisplayLayout.CaptionAppearance.FontData.Bold = DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main_VIEW_1_A.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119761223" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "UltraGrid_Main_VIEW_1_B"

    ''' <summary>
    ''' Grid B repeats grid A's activation colouring with its own log code; a change to one
    ''' handler's colour rule should be made in both.
    ''' </summary>
    Private Sub UltraGrid_Main_VIEW_1_B_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main_VIEW_1_B.AfterRowActivate
        Try
            If UltraGrid_Main_VIEW_1_B.ActiveRow IsNot Nothing Then
                UltraGrid_Main_VIEW_1_B.ActiveRow.Selected = True
                Dim var_default_ordered_FONT_COLOR As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main_VIEW_1_B.ActiveRow.Cells("wkss_nar_naruceno").Value)
                If var_default_ordered_FONT_COLOR = True Then
                    UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelected_OrderedForeColor
                    UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelected_OrderedbackColor
                Else
                    UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelectedForeColor
                    UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelectedBackColor
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760022" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


End Class
