' Handles the toolbar buttons of a form that shows report data in a grid and a chart. Two Click
' handlers receive every button. Navigation buttons are passed by name to a shared grid helper,
' and all other buttons are dispatched by name to StartOption_ routines. Those routines toggle
' grid headers and row expansion, cycle the list/graph layout and the chart label mode, zoom and
' scroll the chart's X axis through its ScrollScale, and start print, PDF, Excel or e-mail output
' for var_CurrentObj. Each routine catches its own exceptions and logs them with a distinct
' numeric code.
Imports Infragistics.Win.UltraWinGrid


Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Placanja_Porezi
    Inherits System.Windows.Forms.Form

#Region "USER GUI - BUTTONS , LOGIC "

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim Btn_Sending As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The grid and the button's Name string go to the shared helper, so renaming one of
            ' these four buttons changes what that call receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Btn_Sending.Name)
        Catch ex As Exception
            ' Navigation errors are only written to the log file and are not shown to the user.
            ' The numeric prefix identifies which routine failed.
            mod_log_ErrorFileWrite("7289011" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Graf_RightAll.Click,
                                                                            UltraButton_Graf_Right.Click,
                                                                            UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click,
                                                                            UltraButton_Plus.Click, UltraButton_Minus.Click,
                                                                            UltraButton_Graf.Click, UltraButton_PrikazZaglavlja.Click,
                                                                            UltraButton_Graf_Text.Click, UltraButton_CurItem.Click,
                                                                            UltraButton_Tisak.Click, UltraButton_Cancel.Click,
                                                                            UltraButton_Graf_All.Click, UltraButton_Graf_Minus.Click,
                                                                            UltraButton_Graf_Plus.Click

        Try
            ' CType throws if the sender is not an UltraButton. That exception is caught below and
            ' logged like any other error.
            Dim Btn_Sending As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by the button's Name string. All fifteen buttons in the Handles list
            ' have a Case here, so a button added to that list without a matching Case would do
            ' nothing.
            Select Case Btn_Sending.Name
                Case "UltraButton_Minus" : StartOption_COLLAPSE_ALL()
                Case "UltraButton_Plus" : StartOption_EXPAND_ALL()
                Case "UltraButton_PrikazZaglavlja" : StartOption_SHOW_HEADERS()
                Case "UltraButton_CurItem" : StartOption_ENTER()
                Case "UltraButton_Graf" : StartOption_Graf()
                Case "UltraButton_Graf_Text" : StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All" : StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus" : StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus" : StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left" : StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll" : StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right" : StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll" : StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Tisak" : StartOption_TISAK()
                ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                ' Cancel to the caller.
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289012" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Sub StartOption_SHOW_HEADERS()
        Try
            ' Band 0 alone decides the new state, and both bands are set to it. This brings them
            ' back in step even if band 1 differed. With fewer than two bands, Bands(1) throws
            ' after band 0 has already changed, and the error is logged.
            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible Then
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289013" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_ENTER()
        Try
            ' Only the active row is toggled. When no row is active, the button does nothing.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.IsExpanded Then
                    UltraGrid_Main.ActiveRow.Expanded = Not True
                Else
                    UltraGrid_Main.ActiveRow.Expanded = Not False
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("72890104" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_EXPAND_ALL()
        Try
            mod_ultra_grid_ExpandAll(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289015" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_COLLAPSE_ALL()
        Try
            mod_ultra_grid_CollapseAll(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289016" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf()
        Try
            ' The layout cycles LIST_FULL_SCREEN, then LIST_AND_GRAPH, then GRAPH_FULL_SCREEN,
            ' then back to the start. Any other value is left unchanged, but DisplayGraphAndList
            ' still runs.
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            ElseIf enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If
            DisplayGraphAndList()
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289017" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_TEXT()
        Try
            ' The label mode cycles NO_LABEL, CHART_TEXT, CHART_AND_ASIX_TEXT, ASIX_TEXT.
            ' ASIX_TEXT or any unexpected value falls back to NO_LABEL, and the result is then
            ' applied to the chart.
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If
            SET_GUI_FORMS_ULTRACHART_LINE_VIEW(UltraChart_Main, enum_ChartDisplay)

        Catch ex As Exception
            mod_log_ErrorFileWrite("7289018" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Sub StartOption_Graf_ALL()
        Try
            ' Scale 1 with Scroll 0 shows the whole axis range. Both axes are reset, including Y,
            ' which no other routine here changes.
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289019" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_PLUS()
        Try
            ' Each press shrinks the visible fraction by a tenth of its current value, so repeated
            ' presses go 1, 0.9, 0.81, and so on.
            Dim step_Size As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10

            Dim value_Scale_New As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - step_Size
            ' The floor keeps the scale positive. Without it, repeated presses would only approach
            ' zero.
            If value_Scale_New < 0.0001 Then value_Scale_New = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scale = value_Scale_New
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289020" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_MINUS()
        Try
            ' Zooming out adds a tenth of the current value, for example 0.5 becomes 0.55. Because
            ' the step is relative, it is not the exact reverse of a zoom-in press: 0.9 becomes
            ' 0.99, not 1.
            Dim step_Size As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10

            Dim value_Scale_New As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + step_Size
            ' The cap at 1 stops zooming out past the full range.
            If value_Scale_New > 1 Then value_Scale_New = 1
            UltraChart_Main.Axis.X.ScrollScale.Scale = value_Scale_New

        Catch ex As Exception
            mod_log_ErrorFileWrite("7289021" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_LEFT()
        Try
            Dim Value_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim Value_scroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            ' The view moves by a third of the visible fraction, so each press shifts by the same
            ' share of what is on screen. For example, scale 0.3 with scroll 0.5 gives 0.4.
            Dim Value_scroll_step As Double = Value_scroll - (Value_Scale / 3)
            ' The floor here is 0.0001, not 0, so this button never reaches exactly the position
            ' that LEFT_ALL sets.
            If Value_scroll_step < 0.0001 Then Value_scroll_step = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scroll = Value_scroll_step
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289022" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_LEFT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289023" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_RIGHT()
        Try
            Dim Value_Scale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim Value_scroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            ' The step matches LEFT's step in the other direction. For example, scale 0.3 with
            ' scroll 0.9 gives 1.0, which stays within the cap.
            Dim Value_scroll_step As Double = Value_scroll + (Value_Scale / 3)
            If Value_scroll_step > 1 Then Value_scroll_step = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = Value_scroll_step
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289024" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_Graf_RIGHT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289025" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_TISAK()
        Try
            Using Frm As New frm_Pub_PRINT_SELECT
                Frm.ShowDialog()
                ' The form is repainted after the selection dialog closes and before the output
                ' work starts, so the dialog's area is not left unpainted meanwhile.
                Me.Refresh()
                Application.DoEvents()
                ' Values 1 to 5 pick the output. Any other value, such as a closed dialog with no
                ' choice, does nothing.
                Select Case Frm.v_Selected_Index
                    Case Is = 1 : StartOption_PRINT_POS()
                    Case Is = 2 : StartOption_PRINT_A4()
                    Case Is = 3 : StartOption_CREATE_PDF()
                    Case Is = 4 : StartOption_CREATE_EXCEL()
                    Case Is = 5 : StartOption_EMAIL_SEND()
                End Select
            End Using
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289026" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_PRINT_POS()
        Try
            ' The POS dialog receives the configured POS printer and the total taken from
            ' var_CurrentObj.
            Using Frm As New frm_Pub_PRINT_POS(mod_CONFIGURATION.varConfig_PRINTER_POS, var_CurrentObj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL)
                ' The object and print index are set before ShowDialog, so the dialog already has
                ' them when it opens.
                Frm.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289027" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_PRINT_A4()
        Try
            Using Frm As New frm_Pub_PRINT_A4
                Frm.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289028" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_CREATE_PDF()
        Try
            ' The file name is built from two trimmed configuration values joined by "_", then the
            ' report title, then the start and end days as dd.MM.yyyy joined by "-". The same
            ' expression appears in the Excel and e-mail routines, so a format change must be made
            ' in all three places.
            Dim Report_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA, Report_FileName, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the grid and chart routines, export failures are shown to the user in a
            ' message box before being logged.
            Using frmErr As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                frmErr.ShowDialog()
            End Using

            mod_log_ErrorFileWrite("7289029" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_CREATE_EXCEL()
        Try
            Dim Report_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' Unlike the PDF and e-mail routines, the Excel export also receives the grid itself
            ' along with var_CurrentObj.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA, Report_FileName, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Using frmErr As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                frmErr.ShowDialog()
            End Using

            mod_log_ErrorFileWrite("7289030" & vbNewLine & ex.ToString())
        End Try
    End Sub
    Sub StartOption_EMAIL_SEND()
        Try
            Dim Report_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' E-mail output uses the same print index and file name as the PDF route.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA, Report_FileName, var_CurrentObj)
        Catch ex As Exception
            Using frmErr As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                frmErr.ShowDialog()
            End Using

            mod_log_ErrorFileWrite("7289031" & vbNewLine & ex.ToString())
        End Try
    End Sub


#End Region

End Class
