' Shows a list of order items in a grid and lets the user switch between all items, items still
' waiting and items already ready. The constructor styles the controls and sets captions; the
' caller must then call SetData, because the filter methods work on the view it stores and fail
' until it is set. SetData sorts the table's view by issue time and binds it to the grid, which
' fires InitializeLayout to set up the columns and colour the rows, then applies the waiting
' filter. Each filter sets a row filter on that view, writes a caption with the row count and
' recolours the rows. Every method catches its own exceptions, logs them with its own numeric code
' and shows an error message box.
Imports Infragistics.Win

Public Class frm_Main_NARUDZBA_LIST

    ' #################################################################################################################
    ' GLOBALS
    ' #################################################################################################################
    Private cur_DView As DataView


    ' #################################################################################################################
    ' FUNCTION
    ' #################################################################################################################

    ' =================================================================================================================
    ' FUNCTION: 
    ' =================================================================================================================
    Public Sub New()

        ' InitializeComponent must run first so the buttons, label and grid exist before
        ' Display_GUI and SetAllStaticStrings touch them; an error in either is logged and shown,
        ' and the form is still created.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each method logs under its own code, running from 1415000 here to 1415011 in the
            ' last filter method, so a log entry points to the method that failed; ex.ToString
            ' adds the exception type and stack trace to the message.
            mod_LOG.mod_log_ErrorFileWrite("1415000" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION: 
    ' =================================================================================================================
    Public Sub SetAllStaticStrings()

        Try
            ' The window title and the heading label show the same caption text.
            Me.Text = str_CAP_LISTA_ARTIKALA_U_SVIM_NARUDZBAMA

            lbl_main.Text = str_CAP_LISTA_ARTIKALA_U_SVIM_NARUDZBAMA

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415001" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION: 
    ' =================================================================================================================
    Public Sub SetData(In_DTable As DataTable)

        Try
            ' DefaultView is the table's own view object, not a copy, so the sort and the row
            ' filters set later also apply to anything else that reads In_DTable.DefaultView.
            cur_DView = In_DTable.DefaultView
            ' Ascending sort by issue time puts the oldest issued items at the top of the grid.
            cur_DView.Sort = "wkss_nar_vrijeme_izdavanja"

            ' Binding fires the grid's InitializeLayout, which sets up the columns and colours the
            ' rows before the filter below runs.
            UltraGrid_Main.DataSource = cur_DView

            ' The list opens showing only the items that have no ready time yet.
            StartOptions_FILTER_NA_CEKANJU()

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415002" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION: 
    ' =================================================================================================================
    Private Sub Display_GUI()

        ' Only appearance is set here: the form colour and a shared style for the buttons and the
        ' grid; no data is touched.
        Try
            'Forma
            Me.BackColor = pub_color_Form_BackColor

            '-------------------------------------------------------------------------------------------------------------
            'BUTTONS
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_page_down)

            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Filter_ALL)
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Filter_DONE)
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Filter_PROGRESS)
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Cancel)


            '-------------------------------------------------------------------------------------------------------------
            ' GRID
            mod_GUI_FORMS.SET_GUI_FORM_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415003" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' #################################################################################################################
    ' EVENTS
    ' #################################################################################################################

    ' =================================================================================================================
    ' EVENT: 
    ' =================================================================================================================
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            ' Selektovati red sa setovanjem BG i FOR boje
            UltraGrid_Main.ActiveRow.Selected = True
            ' The selection highlight is a layout-wide setting, so it is overwritten on every row
            ' activation: the text turns black and the background takes the active row's text
            ' colour, which UltraGridMain_Set_RowColor set from the row's ready time. This keeps
            ' waiting and ready rows distinguishable while selected. If no row is active, the
            ' exception is caught and logged.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Appearance.ForeColor

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415004" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION:
    ' =================================================================================================================
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' The grid starts with every column hidden and read-only; the calls below then
            ' configure the columns the list uses.
            mod_ULTRA_GRID.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Setovanje fonta
            ' -------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False


            UltraGrid_Main.DisplayLayout.Override.CellAppearance.TextVAlign = VAlign.Middle

            ' Podesavanje kolona koji trebaju da budu vidljivi, sa headerima, fontovima...
            ' ----------------------------------------------------------------------------------------------------------
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_STOL, "", 50, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 100, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nz_broj_dnevni", str_GridHeader_NAR, "", 36, HAlign.Left, HAlign.Left, 2)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_ARTIKAL, "", 150, HAlign.Left, HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 30, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_kolicina", str_GridHeader_KOL, "N2", 50, HAlign.Right, HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_nar_napomena", str_GridHeader_DOZ_NAPOMENA, "", 120, HAlign.Left, HAlign.Left, 6)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_nar_vrijeme_izdavanja", str_GridHeader_IZDANO, "HH:mm", 40, HAlign.Right, HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_nar_vrijeme_spremnosti", str_GridHeader_GOTOVO, "HH:mm", 40, HAlign.Right, HAlign.Right, 8)

            ' STOL			
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").CellAppearance.FontData.SizeInPoints = 10
            ' KONOBAR
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").CellAppearance.FontData.SizeInPoints = 9
            ' NAR	
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("nz_broj_dnevni").CellAppearance.FontData.SizeInPoints = 10

            ' Artikal	   				
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = 12
            ' jedinica mjere
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.SizeInPoints = 8
            ' Kolicina
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.SizeInPoints = 12

            ' doz napomena	
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.FontData.SizeInPoints = 8

            ' vrijeme izdavanja 	
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").CellAppearance.FontData.SizeInPoints = 10
            ' vrijeme gotovo 	
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_spremnosti").CellAppearance.FontData.SizeInPoints = 10

            ' Colouring here covers the rows present when the data source is first bound; the
            ' filter methods recolour again after each filter change.
            UltraGridMain_Set_RowColor()

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415005" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION: Setovanje boje reda
    ' =================================================================================================================
    Private Sub UltraGridMain_Set_RowColor()

        Try
            Dim NAR_VrijemeSpremnosti As Date

            ' Rows holds the grid rows the current filter leaves visible, so only those rows are
            ' coloured.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid_Main.Rows
                ' PROVJERA POLJA VRIJEME SPREMNOSTI
                NAR_VrijemeSpremnosti = mod_convert_data_DB_To_APP_Get_DATE(row.Cells("wkss_nar_vrijeme_spremnosti").Value)

                ' Year 1 is the year of an unset Date; the code takes it to mean no ready time has
                ' been recorded, which matches the IS NULL test in the waiting filter.
                If NAR_VrijemeSpremnosti.Year = 1 Then
                    ' Narudzba not ready
                    row.Appearance.ForeColor = pub_color_Form_UltraGrid_U_CEKANJU_BackColor
                Else
                    ' Any row with a real ready time, whatever its value, gets the ready colour.
                    row.Appearance.ForeColor = pub_color_Form_UltraGrid_ISPORUCENO_BackColor
                End If
            Next

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415006" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub

    ' =================================================================================================================
    ' FUNCTION: 
    ' =================================================================================================================
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click

        Try
            ' The sender is one of the four navigation buttons wired in the Handles clause.
            Dim btn As Infragistics.Win.Misc.UltraButton
            ' Assigning the Object sender to a typed variable relies on implicit conversion; a
            ' sender of another type would throw and be logged.
            btn = sender

            'Scroll gore dole
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415007" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION: 
    ' =================================================================================================================
    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_Filter_ALL.Click, UltraButton_Filter_PROGRESS.Click, _
        UltraButton_Filter_DONE.Click, UltraButton_Cancel.Click

        Try
            Dim ClickedButton As String

            Dim my_UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ClickedButton = my_UltraButton.Name

            ' Buttons are told apart by their Name strings; if a button is renamed without
            ' updating these cases, its click matches none of them and does nothing, with no error
            ' shown.
            Select Case ClickedButton

                ' ALL
                Case "UltraButton_Filter_ALL"
                    StartOptions_FILTER_ALL()

                Case "UltraButton_Filter_PROGRESS"
                    StartOptions_FILTER_NA_CEKANJU()

                Case "UltraButton_Filter_DONE"
                    StartOptions_FILTER_DONE()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415008" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


    ' =================================================================================================================
    ' FUNCTION
    ' =================================================================================================================
    Public Sub StartOptions_FILTER_ALL()

        Try
            ' An empty RowFilter removes filtering, so every row of the table's view is shown,
            ' still in issue-time order.
            cur_DView.RowFilter = ""

            ' The count is read after the filter is set, so it is the number of rows now visible;
            ' with 12 rows the caption is that text followed by a space and 12.
            Me.UltraGrid_Main.Text = str_PT_LISTA_SVIH_ARTIKALA & " " & Me.UltraGrid_Main.Rows.Count

            ' New filtering can show rows that were not coloured before, so every visible row is
            ' coloured again.
            UltraGridMain_Set_RowColor()

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415009" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub

    ' =================================================================================================================
    ' =================================================================================================================
    Public Sub StartOptions_FILTER_NA_CEKANJU()

        Try
            ' IS NULL keeps rows whose ready time is DBNull, that is items still being prepared;
            ' before SetData has run, the view is Nothing and this line throws, which is logged.
            cur_DView.RowFilter = "wkss_nar_vrijeme_spremnosti IS NULL"

            ' The caption shows the number of waiting items left after filtering.
            Me.UltraGrid_Main.Text = str_PT_LISTA_ARTIKALA_NA_CEKANJU & " " & Me.UltraGrid_Main.Rows.Count

            UltraGridMain_Set_RowColor()

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415010" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub

    ' =================================================================================================================
    ' =================================================================================================================
    Public Sub StartOptions_FILTER_DONE()

        Try
            ' This filter is the exact complement of the waiting filter, so the waiting and done
            ' counts together equal the count shown under the all-items filter.
            cur_DView.RowFilter = "wkss_nar_vrijeme_spremnosti IS NOT NULL"

            Me.UltraGrid_Main.Text = str_PT_LISTA_GOTOVIH_ARTIKALA & " " & Me.UltraGrid_Main.Rows.Count

            ' All rows left here have a ready time, so after recolouring they all carry the ready
            ' colour.
            UltraGridMain_Set_RowColor()

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1415011" & vbCrLf & ex.ToString)
            Dim my_frm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            my_frm_Pub_MESSAGEBOX.ShowDialog()
        End Try

    End Sub


End Class
