' Handles the option commands of the basic warehouse stock report form: choosing a filter, a
' raw-material group or a raw-material category, viewing the raw material in the selected row,
' clearing the advanced search, switching the list and chart layout and the chart labels, zooming
' and scrolling the chart's X axis, and printing or exporting. The three selection options share
' one pattern. A lookup table cached on the form is shown in a small list dialog, the chosen value
' is written into var_CurrentObj, and then ApplyFilter and Redisplay_HeaderLabels run in that
' order. Print, PDF, Excel and e-mail all hand var_CurrentObj to the print modules under the same
' print index. Each option catches its own exceptions and writes a distinct code plus the
' exception text to the error log.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinEditors


Partial Public Class frm_Skladiste_Report_SKLADISTE_OSNOVNO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lets the user pick one of the predefined stock filters. A chosen index of 0 clears the main
    ''' filter; any other index stores both the index and its name.
    ''' </summary>
    Public Sub StartOption_FILTER()
        Try

            ' The filter table is built once and reused on later calls, so the dialog shows the
            ' same rows each time it opens.
            If FILTER_OPTIONS_dtable Is Nothing Then

                FILTER_OPTIONS_dtable = CreateFilter_DTable()

            End If

            ' The selected row is read only inside the OK branch below, after the dialog has
            ' closed.
            Dim frm As New frm_Pub_LIST_SELECT_SMALL()
            frm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.STANJE_SKLADISTA_FILTER
            frm.SetData(FILTER_OPTIONS_dtable)
            frm.ShowDialog()

            ' Repaints the form and processes pending messages so the area under the closed dialog
            ' is redrawn before the filter is applied.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If frm.DialogResult = DialogResult.OK Then

                Dim selected_FilterIndex As String = frm.sel_SortByRow.Cells("FilterIndex").Value
                Dim selected_FilterName As String = frm.sel_SortByRow.Cells("FilterName").Value

                ' Index 0 is the no-filter row. The description is blanked rather than set to that
                ' row's name, so the header labels show no filter text.
                If selected_FilterIndex = 0 Then

                    var_CurrentObj.Filter_Main_Index = 0
                    var_CurrentObj.Filter_Main_Description = ""

                Else

                    var_CurrentObj.Filter_Main_Index = selected_FilterIndex
                    var_CurrentObj.Filter_Main_Description = selected_FilterName

                End If

                ' The filter fields are set first so ApplyFilter works on the new selection, and
                ' the header labels are redrawn afterwards to match it.
                ApplyFilter()
                Redisplay_HeaderLabels()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32991219" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for raw-material groups. The group is stored by name, not by id,
    ''' and an empty name means no group filter.
    ''' </summary>
    Public Sub StartOption_GRUPA_SIROVINA()
        Try

            ' Groups are loaded from the database only on first use. The reset row is appended in
            ' the same branch, so opening the dialog again never adds a second reset row.
            If Me.GRUPE_SIROVINA_dtable Is Nothing Then

                Dim lista As cls_osn_GRUPA_SIROVINA_List = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA()

                Me.GRUPE_SIROVINA_dtable = lista.Lista_DTable

                'dodaj i RESET opciju
                GRUPE_SIROVINA_dtable.Rows.Add(-1, mod_LANGUAGE.frm_StanjeSklad_GrupaSirReset)

            End If

            Dim frm As New frm_Pub_LIST_SELECT_SMALL()
            frm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.GRUPE_SIROVINA
            frm.SetData(GRUPE_SIROVINA_dtable)
            frm.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If frm.DialogResult = DialogResult.OK Then

                Dim selected_grsir_id_pk As String = frm.sel_SortByRow.Cells("gs_id_pk").Value
                Dim selected_grsi_name As String = frm.sel_SortByRow.Cells("gs_name").Value

                ' The -1 id marks the appended reset row, so picking it clears the group filter
                ' instead of filtering by the reset caption.
                If selected_grsir_id_pk = -1 Then

                    'reset grupe sirovina
                    Me.var_CurrentObj.Filter_GrupaSirovina = ""

                Else

                    Me.var_CurrentObj.Filter_GrupaSirovina = selected_grsi_name

                End If

                ApplyFilter()
                Redisplay_HeaderLabels()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32948819" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the category variant of the same pattern. The -1 row added after loading carries the
    ''' no-filter caption and clears Filter_KategorijaSirovina when it is chosen.
    ''' </summary>
    Public Sub StartOption_KATEGORIJA_SIROVINA()
        Try

            ' The category table is loaded once and then cached on the form, like the group table.
            If Me.KATEGORIJE_SIROVINA_dtable Is Nothing Then

                KATEGORIJE_SIROVINA_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA

                '### dodaj i resetiraj opciju
                KATEGORIJE_SIROVINA_dtable.Rows.Add(-1, mod_LANGUAGE.frm_StanjeSklad_FilterOption_BEZ_FILTERA)

            End If

            Dim frm As New frm_Pub_LIST_SELECT_SMALL()
            frm.enum_CurFormSelectListSmall = mod_CONSTANTS.Enum_SelectListSmall.KATEGORIJE_SIROVINA
            frm.SetData(KATEGORIJE_SIROVINA_dtable)
            frm.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If frm.DialogResult = DialogResult.OK Then

                Dim selected_sysk_id_pk As String = frm.sel_SortByRow.Cells("sysk_id_pk").Value
                Dim selected_sysk_name As String = frm.sel_SortByRow.Cells("sysk_name").Value

                If selected_sysk_id_pk = -1 Then

                    'reset kategorija sirovina
                    Me.var_CurrentObj.Filter_KategorijaSirovina = ""

                Else

                    Me.var_CurrentObj.Filter_KategorijaSirovina = selected_sysk_name

                End If

                ApplyFilter()
                Redisplay_HeaderLabels()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32977619" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the raw material behind the active grid row in a read-only item dialog. With no active
    ''' row, nothing happens.
    ''' </summary>
    Public Sub StartOption_PREGLED_PODATAKA()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                'none row selected
            Else

                ' The SirID cell is converted through the DB-to-app integer helper before the raw
                ' material is fetched by that id.
                Dim selected_sir_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("SirID").Value)

                Dim sirovina_object As cls_osn_SIROVINA_Item = var_DatabaseObject.DBase_Get_SIROVINA_BY_ID(selected_sir_id_pk)

                Dim frm As New frm_Osnovno_SIROVINE_Item()
                frm.DisplayData(sirovina_object, Enum_DialogMode.VIEW_READONLY)
                frm.ShowDialog()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the advanced search by emptying the search label and rerunning the search with that
    ''' empty text. When advanced search is off in the configuration, nothing is done.
    ''' </summary>
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try

            If varConfig_ADVANCED_SEARCH = True Then

                Me.lbl_search.Text = ""

                Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("403452334" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles the layout from full-screen list, to list with chart, to full-screen chart, and back
    ''' to the list. Any other current value also returns to the full-screen list, and
    ''' DisplayGraphAndList then applies the new layout.
    ''' </summary>
    Public Sub StartOption_Graf()
        Try

            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then

                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH

            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then

                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN

            Else

                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN

            End If

            DisplayGraphAndList()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles the chart labels through none, chart text, chart and axis text, and axis text only,
    ''' then back to none. Any unlisted value resets to none before the chart is updated.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try

            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If

            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(Me.UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the whole chart: a scale of 1 with scroll 0 on both axes undoes earlier zooming and
    ''' scrolling.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try

            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

            Me.UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms in by shrinking the X-axis scale by a tenth of its current value, so each step gets
    ''' smaller as the zoom deepens: 1 becomes 0.9, then 0.81.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try

            Dim chart_zoom_step As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim current_scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale

            Dim new_scale As Double = current_scale - chart_zoom_step

            ' The lower bound keeps the scale positive, so repeated zooming never reaches 0.
            If new_scale < 0.0001 Then
                new_scale = 0.0001
            End If

            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = new_scale

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms out by growing the scale by a tenth of its current value, capped at 1. It does not
    ''' exactly undo a zoom-in: 0.81 goes to 0.891, not back to 0.9.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try

            Dim chart_zoom_step As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim current_scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale

            Dim new_scale As Double = current_scale + chart_zoom_step

            If new_scale > 1 Then
                new_scale = 1
            End If

            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = new_scale

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the view left by a third of the visible scale. With scale 0.3 and scroll 0.5, the new
    ''' scroll is 0.4.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try

            Dim current_scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim current_scroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim chart_move As Double

            chart_move = current_scroll - (current_scale / 3)

            ' The clamp is 0.0001 rather than 0, so this step stops just short of the left edge;
            ' StartOption_Graf_LEFT_ALL sets exactly 0.
            If chart_move < 0.0001 Then
                chart_move = 0.0001
            End If

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = chart_move

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_LEFT_ALL()
        Try

            '0% scroll
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves right by a third of the visible scale and caps the scroll at 1. Scale 0.3 and scroll
    ''' 0.95 give 1.05, which is stored as 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try

            Dim current_scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim current_scroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim chart_move As Double

            chart_move = current_scroll + (current_scale / 3)

            If chart_move > 1 Then
                chart_move = 1
            End If

            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = chart_move

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_RIGHT_ALL()
        Try

            '100% scroll
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 1

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '################# PRINT SECTION - PRINT SECTION #############

    Public Sub StartOption_PRINT()
        ' Shows the output choice dialog and dispatches on its index: 1 POS print, 2 A4, 3 PDF, 4
        ' Excel, 5 e-mail. Any other index does nothing.
        Try

            Dim frm As New frm_Pub_PRINT_SELECT
            frm.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            Select Case frm.v_Selected_Index

                Case 1 : StartOption_PRINT_POS()
                Case 2 : StartOption_PRINT_A4()
                Case 3 : StartOption_CREATE_PDF()
                Case 4 : StartOption_CREATE_EXCEL()
                Case 5 : StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076700" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try

            ' The POS dialog gets the configured POS printer, and the report content comes from
            ' var_CurrentObj under the stock-report print index.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            frm.SetPrintObjectAndIndex(Me.var_CurrentObj, mod_CONSTANTS.Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO)
            frm.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076701" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try

            ' A4 printing receives the same object and print index as the POS path, so both print
            ' the same report state.
            Dim frm As New frm_Pub_PRINT_A4
            frm.StartPrint_A4_SetData(Me.var_CurrentObj, mod_CONSTANTS.Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO)
            frm.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076702" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try

            ' The file name joins the trimmed v_PoslProstor and v_NapUredaj values with an
            ' underscore, then adds the report title and the end date as dd.MM.yyyy, separated by
            ' spaces. Values "P1 " and "D2" give "P1_D2", then the title, then the date.
            Dim report_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                                             mod_language.str_Report_Title_STANJE_SKLADISTA & " " &
                                             Me.var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(mod_CONSTANTS.Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO, report_file_name, var_CurrentObj)

        Catch ex As Exception
            ' Unlike the other options, export failures are shown to the user in an error message
            ' box before being logged.
            Dim message_ As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            message_.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076703" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try

            ' Uses the same file name as the PDF export. The grid itself is also passed to the
            ' Excel export.
            Dim report_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                                             mod_language.str_Report_Title_STANJE_SKLADISTA & " " &
                                             Me.var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            mod_print_excel_CREATE_EXCEL(mod_CONSTANTS.Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO, report_file_name, var_CurrentObj, Me.UltraGrid_Main)


        Catch ex As Exception
            Dim message_ As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            message_.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076704" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try

            ' Builds the same name again, so the PDF, Excel and e-mail outputs of one report state
            ' share a name.
            Dim report_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                                             mod_language.str_Report_Title_STANJE_SKLADISTA & " " &
                                             Me.var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")

            mod_PRINT_EMAIL.mod_print_email_EMAIL_SEND(mod_CONSTANTS.Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO, report_file_name, var_CurrentObj)

        Catch ex As Exception
            Dim message_ As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            message_.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076705" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
