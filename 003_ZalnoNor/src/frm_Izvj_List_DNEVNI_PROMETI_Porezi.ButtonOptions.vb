' Dispatches the report form's toolbar buttons to one routine per action: grid header and expand
' toggles, a three-step cycle of list and graph layout, a four-step cycle of chart labels, chart
' X-axis zoom and pan, and printing or export chosen in a selection dialog. All routines work on
' shared form state: UltraGrid_Main, UltraChart_Main, enum_FrmListView, enum_ChartDisplay and
' var_CurrentObj. Each routine catches its own exceptions and writes them to the error log under
' its own distinct code. The PDF, Excel and e-mail routines also show the error message to the
' user before logging it.
Imports BluePOS.mod_CONSTANTS
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid


Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Porezi
    Inherits System.Windows.Forms.Form


#Region "Form Base Buttons"

    ''' <summary>
    ''' One handler serves every toolbar button and picks the action by the control's Name string. A
    ''' button whose Name matches no Case label does nothing, because there is no Case Else, so
    ''' renaming a button in the designer means updating its label here.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles _
        UltraButton_CurItem.Click, UltraButton_Minus.Click, UltraButton_Plus.Click, UltraButton_PrikazZaglavlja.Click,
        UltraButton_Cancel.Click, UltraButton_Tisak.Click, UltraButton_Graf.Click, UltraButton_Graf_Text.Click,
        UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click,
        UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Right.Click,
        UltraButton_Graf_RightAll.Click
        Try
            ' If sender is not an UltraButton, CType throws an InvalidCastException, which the
            ' Catch below only logs.
            Dim obj_Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case obj_Button.Name
                Case "UltraButton_Minus"
                    StartOption_COLLAPSE_ALL()
                Case "UltraButton_Plus"
                    StartOption_EXPAND_ALL()
                Case "UltraButton_PrikazZaglavlja"
                    StartOption_SHOW_HEADERS()
                Case "UltraButton_CurItem"
                    StartOption_ENTER()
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
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form opened with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910712" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Form BASE Button Options"


    ''' <summary>
    ''' Band 0's header state decides the toggle, and band 1 is forced to the same value, so both
    ''' bands always end up matching. The grid must have a second band. Without one, Bands(1) throws
    ''' after band 0 has already been flipped, and the exception is only logged.
    ''' </summary>
    Public Sub StartOption_SHOW_HEADERS()
        Try
            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True Then
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910713" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Toggles only the active row's expansion. When no row is active, nothing happens.
    ''' </summary>
    Public Sub StartOption_ENTER()
        Try
            '' IF ROW SELECTED IS ITEM
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' IF ITEM EXPANDED THEN COLLAPSE
                If UltraGrid_Main.ActiveRow.IsExpanded = True Then
                    UltraGrid_Main.ActiveRow.Expanded = False
                Else
                    '------------------------------------------------------
                    ' IF ITEM COLLAPSE THEN EXPAND
                    UltraGrid_Main.ActiveRow.Expanded = True
                    '------------------------------------------------------
                End If
            End If
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910714" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Expansion of the whole grid is delegated to the module helper, which receives the grid
    ''' itself.
    ''' </summary>
    Public Sub StartOption_EXPAND_ALL()
        Try
            mod_ultra_grid_ExpandAll(UltraGrid_Main)
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910715" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Collapsing is likewise delegated to the module helper, which receives the grid.
    ''' </summary>
    Public Sub StartOption_COLLAPSE_ALL()
        Try
            mod_ultra_grid_CollapseAll(UltraGrid_Main)
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910716" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Cycles the layout LIST_FULL_SCREEN to LIST_AND_GRAPH to GRAPH_FULL_SCREEN and back to
    ''' LIST_FULL_SCREEN. Any other value is left unchanged. DisplayGraphAndList still runs in every
    ''' case to reapply the current layout.
    ''' </summary>
    Public Sub StartOption_Graf()
        Try
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            Else
                If enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                    enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
                Else
                    If enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN Then
                        enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
                    End If
                End If
            End If
            DisplayGraphAndList()
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910717" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Cycles NO_LABEL to CHART_TEXT to CHART_AND_ASIX_TEXT to ASIX_TEXT and back to NO_LABEL.
    ''' Unlike the layout cycle, any unlisted value falls to the final Else and resets to NO_LABEL.
    ''' </summary>
    Public Sub StartOption_Graf_TEXT()
        Try
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            Else
                If enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                    enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
                Else
                    If enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                        enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
                    Else
                        enum_ChartDisplay = Enum_ChartView.NO_LABEL
                    End If
                End If
            End If

            ' The new label mode only takes effect once this helper applies it to the chart.
            SET_GUI_FORMS_ULTRACHART_LINE_VIEW(UltraChart_Main, enum_ChartDisplay)
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910718" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Resets both axes to the full, unscrolled view: Scale 1 shows the whole range and Scroll 0
    ''' starts at the beginning. Y is reset here even though the other zoom and pan routines change
    ''' only X.
    ''' </summary>
    Public Sub StartOption_Graf_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910719" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Zooms in by taking away a tenth of the current X scale, so the steps shrink geometrically: 1
    ''' to 0.9 to 0.81 to 0.729. The floor of 0.0001 stops the scale from reaching zero.
    ''' </summary>
    Public Sub StartOption_Graf_PLUS()
        Try
            Dim sng As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim sngValue As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - sng
            If sngValue < 0.0001 Then sngValue = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scale = sngValue
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910720" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Zooms out by adding a tenth of the current scale, capped at 1. This does not exactly undo a
    ''' zoom-in: 1 goes to 0.9, and 0.9 comes back to 0.99.
    ''' </summary>
    Public Sub StartOption_Graf_MINUS()
        Try
            Dim sng As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim sngValue As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + sng
            If sngValue > 1 Then sngValue = 1
            UltraChart_Main.Axis.X.ScrollScale.Scale = sngValue
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910721" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Pans left by a third of the visible fraction, so one press moves about a third of a screen
    ''' at any zoom. For example, Scale 0.3 and Scroll 0.5 give 0.5 - 0.1 = 0.4. The lower clamp is
    ''' 0.0001, not the 0 that LEFT_ALL sets.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT()
        Try
            Dim sngScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim sngScroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim sngValue As Double = sngScroll - (sngScale / 3)
            If sngValue < 0.0001 Then sngValue = 0.0001
            UltraChart_Main.Axis.X.ScrollScale.Scroll = sngValue
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910722" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Jumps to the start of the X range without changing the zoom.
    ''' </summary>
    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910723" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Pans right by a third of the visible fraction, capped at 1. For example, Scale 0.3 and
    ''' Scroll 0.95 give 1.05, which is clamped to 1.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim sngScale As Double = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim sngScroll As Double = UltraChart_Main.Axis.X.ScrollScale.Scroll

            Dim sngValue As Double = sngScroll + (sngScale / 3)
            If sngValue > 1 Then sngValue = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = sngValue
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910724" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Jumps to the end of the X range without changing the zoom.
    ''' </summary>
    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910725" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Print OPTIONS Base"


    ''' <summary>
    ''' Shows the output choice modally, then repaints this form and pumps pending messages so the
    ''' area left by the closed dialog redraws before the chosen output starts. Indexes 1 to 5
    ''' select POS print, A4 print, PDF, Excel and e-mail. Any other index does nothing.
    ''' </summary>
    Sub StartOption_TISAK()
        Try
            Dim var_Form_PRINT_SELECT As frm_Pub_PRINT_SELECT
            var_Form_PRINT_SELECT = New frm_Pub_PRINT_SELECT
            var_Form_PRINT_SELECT.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            Select Case var_Form_PRINT_SELECT.v_Selected_Index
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
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910726" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_PRINT_POS()
        Try
            ' The POS print form gets the configured POS printer and the report total up front,
            ' then the report object and its print index. var_CurrentObj and its
            ' Tot_DnevniPromet_Fin_OSNOVNO_Obj must be set, or the resulting exception is only
            ' logged.
            Dim var_Form As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL)
            var_Form.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA)
            var_Form.ShowDialog()

        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910727" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_PRINT_A4()
        Try
            Dim var_Form As New frm_Pub_PRINT_A4
            ' The A4 print form gets the same report object and print index as the POS path, and
            ' its data is set before the form is shown.
            var_Form.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA)
            var_Form.ShowDialog()

        Catch ex As Exception
            ' LOG ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910728" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_CREATE_PDF()
        Try
            Dim str_Save_Name As String

            ' Builds the output name as premises_device, a space, the report title, a space, then
            ' the start and end days in dd.MM.yyyy joined by a hyphen. Trim drops padding from the
            ' two configuration values. The Excel and e-mail routines build the identical name, so
            ' a naming change must be made in all three.
            str_Save_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" &
                            varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                            str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA & " " &
                            var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" &
                            var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' The PDF is built from the report object and print index. The grid plays no part in
            ' it.
            mod_PRINT_PDF.mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA, str_Save_Name,
                                          var_CurrentObj)

        Catch ex As Exception
            ' LOG ERROR
            Dim Form_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ' Export failures are shown to the user in a modal message box before they are logged.
            ' The other routines only log.
            Form_MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910729" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_CREATE_EXCEL()
        Try
            Dim str_Save_Name As String

            str_Save_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" &
                            varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                            str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA & " " &
                            var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" &
                            var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' Unlike PDF and e-mail, the Excel export also receives UltraGrid_Main, so the grid
            ' itself is handed over alongside the report data.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA, str_Save_Name, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            ' LOG ERROR
            Dim Form_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Form_MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910730" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_EMAIL_SEND()
        Try
            Dim str_Save_Name As String

            str_Save_Name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" &
                            varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " &
                            str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA & " " &
                            var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" &
                            var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' The e-mail path gets the same print index, name and report object as the PDF export.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA, str_Save_Name,
                                               var_CurrentObj)

        Catch ex As Exception
            ' LOG ERROR
            Dim Form_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ' As with PDF and Excel, the error is shown to the user first and then logged under
            ' this routine's own code.
            Form_MsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910731" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub



#End Region

End Class
