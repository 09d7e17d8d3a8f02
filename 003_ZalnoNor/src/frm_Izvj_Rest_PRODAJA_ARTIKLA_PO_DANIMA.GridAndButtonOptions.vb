' Lays out the form's two button panels whenever they resize, sets up the six visible columns of
' UltraGrid_Main, and sends every button click to a StartOption_ method. The report data lives in
' Current_ResObj. The sort, print, PDF and Excel options all read it, so the report must already
' be loaded into it for them to produce output. Chart state is held in the form fields
' enum_FrmListView and enum_ChartDisplay, and each click moves it one step through a fixed cycle.
' Every handler wraps its work in Try and writes failures to the error log with its own numeric
' tag, so exceptions are never rethrown. Only the PDF and Excel options also show the error to the
' user.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Infragistics.Documents.Report
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinChart

Partial Public Class frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA
    Inherits System.Windows.Forms.Form

#Region "GUI FORM"

#Region "GUI ULTRAGRID"
#Region "BUTTON PANEL RESIZE"
    ''' <summary>
    ''' Stacks the four navigation buttons vertically so they fill the panel height, with
    ''' var_RazmakIzmedjuBotuna pixels between neighbours. Only Height and Y are changed; each
    ''' button keeps its X position and width.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim btn_count As Integer
            Dim btn_height As Integer
            Dim btn_panel_height As Integer

            btn_count = 4

            btn_panel_height = Panel_Buttons_UpDown.Height
            ' Three gaps separate four buttons, so the gaps are subtracted and the rest is split
            ' evenly. For example, a 215 px panel with a 5 px gap gives (215 - 15) / 4 = 50,
            ' placing the buttons at Y = 0, 55, 110 and 165. CInt rounds the fraction, so the last
            ' button can end a pixel or two short of or past the panel edge.
            btn_height = CInt((btn_panel_height - ((btn_count - 1) * var_RazmakIzmedjuBotuna)) / btn_count)

            UltraButton_page_up.Height = btn_height
            UltraButton_up.Height = btn_height
            UltraButton_down.Height = btn_height
            UltraButton_page_down.Height = btn_height

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, btn_height + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, btn_height * 2 + var_RazmakIzmedjuBotuna * 2)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, btn_height * 3 + var_RazmakIzmedjuBotuna * 3)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186026" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "PANEL BOTTOM RESIZE"
    ''' <summary>
    ''' Spreads the twelve bottom buttons across the panel width in equal slots separated by
    ''' var_RazmakIzmedjuBotuna. The on-screen left-to-right order is set by the slot multipliers in
    ''' the Location lines below, not by the order of the Width assignments.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim btn_count As Integer
            Dim btn_width As Integer
            Dim btn_panel_width As Integer
            Dim btn_panel_height As Integer

            btn_count = 12

            btn_panel_width = Panel_Bottom_Buttons.Width
            btn_panel_height = Panel_Bottom_Buttons.Height

            ' Eleven gaps separate twelve buttons. For example, a width of 1000 with a gap of 4
            ' gives (1000 - 44) / 12 = 79.67, which CInt rounds to 80.
            btn_width = CInt((btn_panel_width - ((btn_count - 1) * var_RazmakIzmedjuBotuna)) / btn_count)

            UltraButton_Graf.Width = btn_width
            UltraButton_Graf_Text.Width = btn_width
            UltraButton_Graf_All.Width = btn_width
            UltraButton_Graf_Plus.Width = btn_width
            UltraButton_Graf_Minus.Width = btn_width
            UltraButton_Graf_LeftAll.Width = btn_width
            UltraButton_Graf_Left.Width = btn_width
            UltraButton_Graf_Right.Width = btn_width
            UltraButton_Graf_RightAll.Width = btn_width
            UltraButton_Redoslijed.Width = btn_width
            UltraButton_Tisak.Width = btn_width
            UltraButton_Cancel.Width = btn_width


            ' UltraButton_Redoslijed takes slot 0 at the left edge, the nine chart buttons take
            ' slots 1 to 9, UltraButton_Tisak takes slot 10 and UltraButton_Cancel takes slot 11.
            ' To add or reorder a button, btn_count and every multiplier must change together.
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Graf.Location = New Point(btn_width + var_RazmakIzmedjuBotuna, UltraButton_Graf.Location.Y)
            UltraButton_Graf_Text.Location = New Point(btn_width * 2 + var_RazmakIzmedjuBotuna * 2, UltraButton_Graf_Text.Location.Y)
            UltraButton_Graf_All.Location = New Point(btn_width * 3 + var_RazmakIzmedjuBotuna * 3, UltraButton_Graf_All.Location.Y)
            UltraButton_Graf_Plus.Location = New Point(btn_width * 4 + var_RazmakIzmedjuBotuna * 4, UltraButton_Graf_Plus.Location.Y)
            UltraButton_Graf_Minus.Location = New Point(btn_width * 5 + var_RazmakIzmedjuBotuna * 5, UltraButton_Graf_Minus.Location.Y)
            UltraButton_Graf_LeftAll.Location = New Point(btn_width * 6 + var_RazmakIzmedjuBotuna * 6, UltraButton_Graf_LeftAll.Location.Y)
            UltraButton_Graf_Left.Location = New Point(btn_width * 7 + var_RazmakIzmedjuBotuna * 7, UltraButton_Graf_Left.Location.Y)
            UltraButton_Graf_Right.Location = New Point(btn_width * 8 + var_RazmakIzmedjuBotuna * 8, UltraButton_Graf_Right.Location.Y)
            UltraButton_Graf_RightAll.Location = New Point(btn_width * 9 + var_RazmakIzmedjuBotuna * 9, UltraButton_Graf_RightAll.Location.Y)
            UltraButton_Tisak.Location = New Point(btn_width * 10 + var_RazmakIzmedjuBotuna * 10, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(btn_width * 11 + var_RazmakIzmedjuBotuna * 11, UltraButton_Cancel.Location.Y)
            ' The last button is stretched or shrunk to end exactly at the panel edge, which
            ' absorbs the rounding error. Continuing the 1000 px example, its X is 80 * 11 + 44 =
            ' 924, so its width becomes 76 instead of 80.
            UltraButton_Cancel.Width = btn_panel_width - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186027" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "alternativni call backs"

    ''' <summary>
    ''' Marks the newly activated row as selected, so activation by keyboard or by the navigation
    ''' buttons also shows the selection highlight. If ActiveRow is Nothing the resulting exception
    ''' is caught and only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186013" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region "ULTRAGRID MAIN SET LAYOUT "
    ''' <summary>
    ''' Sets all column uvisible and not editable 
    ''' then set all properties of each column
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' All columns are hidden and locked first, so only the six columns configured below
        ' appear; any other column in the bound data stays invisible.
        Try
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines per column and per group leave room for header captions that wrap
            ' onto a second line.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2


            ' Each call passes the column key in the bound table, a header string, a .NET format
            ' string ("dd.MM.yyyy" for the day, "N2" for two-decimal numbers) and two alignment
            ' values. A running index from 0 to 5 follows the order of the calls. The column keys
            ' must match the column names of the bound data exactly.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "rz_dan", str_GridHeader_NADNEVAK, "dd.MM.yyyy", "100", HAlign.Left, HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA", str_GridHeader_KOLICINA, "N2", "70", HAlign.Right, HAlign.Right, 1)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OSNOVICA", str_GridHeader_OSNOVICA, "N2", "110", HAlign.Right, HAlign.Right, 2)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PDV", str_GridHeader_PDV, "N2", "80", HAlign.Right, HAlign.Right, 3)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PNP", str_GridHeader_PNP, "N2", "80", HAlign.Right, HAlign.Right, 4)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "TOTAL", str_GridHeader_IZNOS, "N2", "110", HAlign.Right, HAlign.Right, 5)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186014" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#End Region

#Region "BUTTONS"

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_up.Click
        Try      'All buttons run here
            Dim btn As UltraButton
            btn = CType(sender, UltraButton)
            ' The button's Name, not the control itself, is passed to the module. Renaming any of
            ' the four navigation buttons would therefore change what the module receives.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Routes the twelve bottom buttons by control Name. There is no Case Else, so a renamed button
    ''' matches no Case and its click silently does nothing.
    ''' </summary>
    Private Sub UltraButton_AllButtons_Click(sender As Object, e As EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Cancel.Click, UltraButton_Tisak.Click, UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_All.Click
        Try
            Dim btn As UltraButton
            btn = CType(sender, UltraButton)
            Select Case btn.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = DialogResult.Cancel
                Case "UltraButton_Graf"
                    StartOption_Graf()
                Case "UltraButton_Graf_Text"
                    StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All"
                    StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus"
                    StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus"
                    StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left"
                    StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll"
                    StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right"
                    StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll"
                    StartOption_Graf_RIGHT_ALL()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186012" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the sort picker with the rows from GetDTable_Order. Only on OK does it copy the chosen
    ''' row's SortIndex cell into Current_ResObj and re-apply the sort. Closing the picker any other
    ''' way leaves the current order unchanged.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(GetDTable_Order())
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Current_ResObj.SortBy_Index = frm.sel_SortByRow.Cells("SortIndex").Value
                Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf()
        Try
            ' Cycles the view LIST_FULL_SCREEN -> LIST_AND_GRAPH -> GRAPH_FULL_SCREEN ->
            ' LIST_FULL_SCREEN. Any other stored value falls to the Else branch and resets to the
            ' full-screen list. DisplayGraphAndList then applies the new state to the controls.
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If
            DisplayGraphAndList()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_TEXT()
        Try
            ' Cycles the chart labels NO_LABEL -> CHART_TEXT -> CHART_AND_ASIX_TEXT -> ASIX_TEXT
            ' -> NO_LABEL, with any other value resetting to NO_LABEL, and then hands the new
            ' state to the GUI module.
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_ALL()
        Try
            ' Resets both axes to scale 1.0 and scroll 0.0. These are the upper scale limit used
            ' by StartOption_Graf_MINUS and the scroll position used by StartOption_Graf_LEFT_ALL.
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1.0
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0.0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1.0
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0.0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim var_SCALE As Double
            Dim var_new_SCALE As Double

            var_SCALE = UltraChart_Main.Axis.X.ScrollScale.Scale
            ' Each click shrinks the X-axis scale by 10 percent of its current value, so the steps
            ' are geometric: 1.0 -> 0.9 -> 0.81. The floor of 0.0001 keeps the value above zero.
            ' Only the X axis changes here.
            var_new_SCALE = var_SCALE - (var_SCALE / 10)
            If var_new_SCALE < 0.0001 Then var_new_SCALE = 0.0001

            UltraChart_Main.Axis.X.ScrollScale.Scale = var_new_SCALE

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim var_SCALE As Double
            Dim var_new_SCALE As Double

            var_SCALE = UltraChart_Main.Axis.X.ScrollScale.Scale
            ' Grows the X-axis scale by 10 percent of its current value, capped at 1.0. Because
            ' the step depends on the current value, this does not exactly undo
            ' StartOption_Graf_PLUS: 1.0 -> 0.9 (PLUS) -> 0.99 (MINUS). From 0.9801 the next click
            ' gives 1.078, which the cap limits to 1.0.
            var_new_SCALE = var_SCALE + (var_SCALE / 10)
            If var_new_SCALE > 1.0 Then var_new_SCALE = 1.0

            UltraChart_Main.Axis.X.ScrollScale.Scale = var_new_SCALE

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim var_SCALE As Double
            Dim var_SCROLL As Double
            Dim var_new_SCROLL As Double

            var_SCALE = UltraChart_Main.Axis.X.ScrollScale.Scale
            var_SCROLL = UltraChart_Main.Axis.X.ScrollScale.Scroll

            ' Moves the X scroll left by one third of the current scale, so the step gets smaller
            ' as the chart is zoomed in. For example, scale 0.3 and scroll 0.5 give 0.4. The
            ' result is floored at 0.0001, whereas StartOption_Graf_LEFT_ALL sets exactly 0.0.
            var_new_SCROLL = var_SCROLL - (var_SCALE / 3)
            If var_new_SCROLL < 0.0001 Then var_new_SCROLL = 0.0001

            UltraChart_Main.Axis.X.ScrollScale.Scroll = var_new_SCROLL


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_LEFT_ALL()
        Try

            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0.0

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim var_SCALE As Double
            Dim var_SCROLL As Double
            Dim var_new_SCROLL As Double

            var_SCALE = UltraChart_Main.Axis.X.ScrollScale.Scale
            var_SCROLL = UltraChart_Main.Axis.X.ScrollScale.Scroll

            ' Moves the X scroll right by one third of the current scale, capped at 1.0. For
            ' example, scale 0.6 and scroll 0.9 give 1.1, which becomes 1.0, the same position
            ' StartOption_Graf_RIGHT_ALL sets directly.
            var_new_SCROLL = var_SCROLL + (var_SCALE / 3)
            If var_new_SCROLL > 1.0 Then var_new_SCROLL = 1.0

            UltraChart_Main.Axis.X.ScrollScale.Scroll = var_new_SCROLL
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186024" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1.0

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55186025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_TISAK()
        Try
            ' Both checks return silently when there is no result table or it has no rows, so none
            ' of the output options below runs on an empty report.
            If Current_ResObj.ResultDTable Is Nothing Then Exit Sub
            If Current_ResObj.ResultDTable.Rows.Count = 0 Then Exit Sub
            Dim frmShow As New frm_Pub_PRINT_SELECT
            Dim v_SelectedPrinteIndex As Integer

            frmShow.ShowDialog()
            ' Repaints the form and processes pending messages after the selector closes. The area
            ' the selector covered is redrawn before the chosen output option starts its work.
            Me.Refresh()
            Application.DoEvents()
            v_SelectedPrinteIndex = frmShow.v_Selected_Index
            ' The selector's index picks the output: 1 for the POS printer, 2 for A4, 3 for PDF, 4
            ' for Excel and 5 for e-mail. Any other value leaves the Select without doing
            ' anything.
            Select Case v_SelectedPrinteIndex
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
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("455443300600" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try
            ' The configured POS printer and the report's Result_Total_UKUPNO go to the
            ' constructor. The whole result object is then passed with the report's print index,
            ' which tells the shared print form which layout to use.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Current_ResObj.Result_Total_UKUPNO)
            frm.SetPrintObjectAndIndex(Current_ResObj, Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA)
            frm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("455443300601" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try
            Dim frm As New frm_Pub_PRINT_A4
            ' Passes the whole result object together with this report's print index, the same
            ' pairing used for the POS printout.
            frm.StartPrint_A4_SetData(Current_ResObj, Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA)
            frm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("455443300602" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim FullFileName As String
            ' 1.Odredi ime filea FullFileName

            FullFileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PRODAJA_ARTIKLA_PO_DANIMA & " " & Current_ResObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & Current_ResObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' 2.Call Function  mod_print_pdf_CREATE_PDF(PrintNaziv As Enum_PrintIndex, FullFileName As String, ObjToPrint_A4 As Object) As Boolean
            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA, FullFileName, Current_ResObj)

        Catch exc As Exception
            ' Unlike the other handlers, this one also shows the exception message in a modal box
            ' before writing it to the error log, so a failed export is reported to the user.
            Dim frm As New frm_Pub_MESSAGEBOX(exc.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("455443300603" & vbNewLine & exc.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim FullFileName As String

            ' Builds the same name as the PDF export: both trimmed configuration values joined by
            ' "_", then a space, the report title, a space, and the start and end days as
            ' dd.MM.yyyy separated by "-". No file extension is added here. The grid is passed as
            ' well as the result object, so the export module has access to the grid itself.
            FullFileName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_PRODAJA_ARTIKLA_PO_DANIMA & " " & Current_ResObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & Current_ResObj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_PRINT_EXCEL.mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA, FullFileName, Current_ResObj, UltraGrid_Main)
        Catch exc As Exception
            ' As in the PDF export, the error is shown to the user in a modal message box before
            ' it is written to the log.
            Dim frm As New frm_Pub_MESSAGEBOX(exc.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("455443300604" & vbNewLine & exc.ToString)
        End Try
    End Sub


#End Region

#End Region

End Class
