' Runs the toolbar of a detailed warehouse-stock report form: one click handler routes each button
' by its control name to an option method. The sort, filter, group and category options each open
' a selection dialog and store the choice on var_CurrentObj. The filter, group and category
' options then reapply the filter, redraw the header labels, recompute the total and write it to
' lbl_Total. The chart buttons cycle the list/graph layout or the label mode, or change the X axis
' ScrollScale of UltraChart_Main, keeping Scale and Scroll at or below 1. The print option asks
' for an output kind and passes var_CurrentObj to a POS, A4, PDF, Excel or e-mail routine.
Imports Infragistics.Win.UltraWinGrid
Imports Newtonsoft.Json

Partial Public Class frm_Skladiste_Report_SKLADISTE_DETALJNO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Current list/chart layout; StartOption_Graf advances it and then calls DisplayGraphAndList
    ''' to apply it.
    ''' </summary>
    Private enum_FrmListView As mod_CONSTANTS.Enum_FormListView
    ''' <summary>
    ''' Current chart label mode; StartOption_Graf_TEXT advances it and passes it to
    ''' SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW.
    ''' </summary>
    Private enum_ChartDisplay As mod_CONSTANTS.Enum_ChartView
    ''' <summary>
    ''' Group choice list, loaded from the database on first use with a reset row of id -1 appended,
    ''' then reused by this form instance without reloading.
    ''' </summary>
    Private GRUPE_SIROVINA_dtable As DataTable
    ''' <summary>
    ''' Category choice list, loaded on first use with a no-filter row of id -1 appended, then
    ''' reused by this form instance without reloading.
    ''' </summary>
    Private KATEGORIJE_SIROVINA_dtable As DataTable
    ''' <summary>
    ''' Filter choice list, built by CreateFilter_DTable on first use and reused afterwards.
    ''' </summary>
    Private FILTER_OPTIONS_dtable As DataTable

    ''' <summary>
    ''' Every toolbar button is routed through here by the string value of its Name, so a renamed
    ''' control no longer matches any Case and its click does nothing. Any exception raised by an
    ''' option is logged with a numeric tag and not rethrown, so the form stays open.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles UltraButton_Redoslijed.Click, UltraButton_Filter.Click, UltraButton_GrupaSirovina.Click, _
            UltraButton_KategorijaSirovina.Click, UltraButton_Tisak.Click, UltraButton_DetaljiSirovine.Click, _
            UltraButton_Graf.Click, UltraButton_Graf_Text.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Plus.Click, _
            UltraButton_Graf_Minus.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_LeftAll.Click, _
            UltraButton_Graf_Right.Click, UltraButton_Graf_RightAll.Click, UltraButton_Cancel.Click, UltraButton_Keyboard.Click
        Try
            ' CType throws if the sender is not an UltraButton; the Catch below logs that failure
            ' as well.
            Dim MyButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case MyButton.Name
                Case "UltraButton_Redoslijed"
                    Me.StartOption_REDOSLIJED()
                Case "UltraButton_Filter"
                    Me.StartOption_FILTER()
                Case "UltraButton_GrupaSirovina"
                    Me.StartOption_GRUPA_SIROVINA()
                Case "UltraButton_KategorijaSirovina"
                    Me.StartOption_KATEGORIJA_SIROVINA()
                Case "UltraButton_Tisak"
                    Me.StartOption_PRINT()
                Case "UltraButton_DetaljiSirovine"
                    Me.StartOption_PREGLED_PODATAKA()
                Case "UltraButton_Graf"
                    Me.StartOption_Graf()
                Case "UltraButton_Graf_Text"
                    Me.StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All"
                    Me.StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus"
                    Me.StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus"
                    Me.StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left"
                    Me.StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll"
                    Me.StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right"
                    Me.StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll"
                    Me.StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it with Cancel
                    ' as the result.
                    Me.DialogResult = DialogResult.Cancel
                Case "UltraButton_Keyboard"
                    ' Opens the shared full touch keyboard with empty starting text, the value 20
                    ' and a prompt message, then reads its result only after OK.
                    memFrm_Touch_Keyboard_FULL.SetData(String.Empty, 20, mod_LANGUAGE.str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' In advanced search mode the whole typed text goes to lbl_search and
                        ' drives the grid search; otherwise only its first character is passed,
                        ' with the SirName column, to mod_ultra_grid_SelectRow_ByFirstLetter.
                        If varConfig_ADVANCED_SEARCH = True Then
                            lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Call Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        Else
                            ' The empty check protects Substring(0, 1), which would throw on an
                            ' empty string.
                            If memFrm_Touch_Keyboard_FULL.keyboard_string <> "" Then
                                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "SirName", memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294015" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_REDOSLIJED()
        Try
            ' The sort dialog is filled from CreateSortBy_Datatable. On OK, the SortIndex of the
            ' chosen row is stored in var_CurrentObj.SortBy_Index and Apply_SortByCurrentIndex is
            ' called. On cancel, neither happens.
            Dim MyFrm As New frm_Pub_LIST_SELECT_SORTBY
            MyFrm.SetData(Me.CreateSortBy_Datatable)
            MyFrm.ShowDialog()

            If MyFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                var_CurrentObj.SortBy_Index = MyFrm.sel_SortByRow.Cells("SortIndex").Value
                Me.Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294018" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_FILTER()
        Try
            ' Built only once, so every opening of the dialog gets the same table.
            If FILTER_OPTIONS_dtable Is Nothing Then
                FILTER_OPTIONS_dtable = CreateFilter_DTable()
            End If

            Dim MyFrm As New frm_Pub_LIST_SELECT_SMALL With {.enum_CurFormSelectListSmall = Enum_SelectListSmall.STANJE_SKLADISTA_FILTER}
            MyFrm.SetData(FILTER_OPTIONS_dtable)
            MyFrm.ShowDialog()

            ' Refresh and DoEvents repaint the form once the modal dialog has closed, before the
            ' filter work that follows.
            Refresh()
            System.Windows.Forms.Application.DoEvents()

            If MyFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The cell values are stored as Strings. The comparison with 0 below converts them
                ' back to a number, so a FilterIndex of 0 takes the no-filter branch.
                Dim strFilterID As String = MyFrm.sel_SortByRow.Cells("FilterIndex").Value
                Dim strFilterName As String = MyFrm.sel_SortByRow.Cells("FilterName").Value

                ' Example: a chosen row with FilterIndex 0 clears both the index and the
                ' description; a row with FilterIndex 3 stores 3 and that row's FilterName.
                If strFilterID = 0 Then
                    Me.var_CurrentObj.Filter_Main_Index = 0
                    Me.var_CurrentObj.Filter_Main_Description = ""
                Else
                    Me.var_CurrentObj.Filter_Main_Index = strFilterID
                    Me.var_CurrentObj.Filter_Main_Description = strFilterName
                End If

                ' The order matters for the display: the filter is applied first, then the headers
                ' are redrawn, then the total is recalculated and formatted. For example, in an
                ' en-US culture a total of 1234.5 is shown as 1,234.50.
                Me.ApplyFilter()

                Call Redisplay_HeaderLabels()
                Me.var_CurrentObj.Recalculate_TOTAL()
                lbl_Total.Text = var_CurrentObj.Total.ToString("####,##0.00")
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32991219" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_GRUPA_SIROVINA()
        Try
            ' 3/4 ubaci reset option da se vrati na originalnu sliku
            If GRUPE_SIROVINA_dtable Is Nothing Then
                ' The group list is taken from the collection's Lista_DTable. A row with id -1 and
                ' the reset caption is then added so the user can clear the group filter.
                Dim MyCollection As cls_osn_GRUPA_SIROVINA_List = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA()
                GRUPE_SIROVINA_dtable = MyCollection.Lista_DTable

                ' Rows.Add with two values fills the table's first two columns, which are read
                ' back below as gs_id_pk and gs_name.
                GRUPE_SIROVINA_dtable.Rows.Add(-1, frm_StanjeSklad_GrupaSirReset)
            End If


            Dim MyFrm As New frm_Pub_LIST_SELECT_SMALL With {.enum_CurFormSelectListSmall = Enum_SelectListSmall.GRUPE_SIROVINA}
            MyFrm.SetData(GRUPE_SIROVINA_dtable)
            MyFrm.ShowDialog()

            Refresh()
            System.Windows.Forms.Application.DoEvents()

            If MyFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The id is kept as a String and compared numerically with -1 below.
                Dim strGrupaSirovina_ID As String = MyFrm.sel_SortByRow.Cells("gs_id_pk").Value
                Dim strGrupaSirovina_Name As String = MyFrm.sel_SortByRow.Cells("gs_name").Value

                ' -1 matches only the appended reset row and clears Filter_GrupaSirovina. Any
                ' other row filters by the group name, not by its id.
                If strGrupaSirovina_ID = -1 Then
                    Me.var_CurrentObj.Filter_GrupaSirovina = ""
                Else
                    Me.var_CurrentObj.Filter_GrupaSirovina = strGrupaSirovina_Name
                End If

                Me.ApplyFilter()

                Call Redisplay_HeaderLabels()
                Me.var_CurrentObj.Recalculate_TOTAL()
                lbl_Total.Text = var_CurrentObj.Total.ToString("####,##0.00")
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32948819" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_KATEGORIJA_SIROVINA()
        Try

            ' 3/4 ubaci reset option da se vrati na originalnu sliku
            If KATEGORIJE_SIROVINA_dtable Is Nothing Then
                ' Same pattern as the group list: the category table is loaded once and given a -1
                ' row with the no-filter caption.
                KATEGORIJE_SIROVINA_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()
                KATEGORIJE_SIROVINA_dtable.Rows.Add(-1, frm_StanjeSklad_FilterOption_BEZ_FILTERA)
            End If


            Dim MyFrm As New frm_Pub_LIST_SELECT_SMALL With {.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_SIROVINA}
            MyFrm.SetData(KATEGORIJE_SIROVINA_dtable)
            MyFrm.ShowDialog()

            Refresh()
            System.Windows.Forms.Application.DoEvents()

            If MyFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The locals keep their group names but read the category columns sysk_id_pk and
                ' sysk_name.
                Dim strGrupaSirovina_ID As String = MyFrm.sel_SortByRow.Cells("sysk_id_pk").Value
                Dim strGrupaSirovina_Name As String = MyFrm.sel_SortByRow.Cells("sysk_name").Value

                ' -1 is the appended no-filter row and clears Filter_KategorijaSirovina; any other
                ' row stores the category name.
                If strGrupaSirovina_ID = -1 Then
                    Me.var_CurrentObj.Filter_KategorijaSirovina = ""
                Else
                    Me.var_CurrentObj.Filter_KategorijaSirovina = strGrupaSirovina_Name
                End If

                Me.ApplyFilter()

                Call Redisplay_HeaderLabels()
                Me.var_CurrentObj.Recalculate_TOTAL()
                lbl_Total.Text = var_CurrentObj.Total.ToString("####,##0.00")
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32977619" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PREGLED_PODATAKA()
        Try
            ' Does nothing when no grid row is active.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' The SirID cell passes through mod_convert_data_DB_To_APP_Get_INTEGER before the
                ' database lookup, and the item form is then shown read-only.
                Dim intSirov_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("SirID").Value)
                Dim MyData As cls_osn_SIROVINA_Item = var_DatabaseObject.DBase_Get_SIROVINA_BY_ID(intSirov_ID)

                Dim MyFrm As New frm_Osnovno_SIROVINE_Item
                MyFrm.DisplayData(MyData, Enum_DialogMode.VIEW_READONLY)
                MyFrm.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294020" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only in advanced search mode: it empties lbl_search and reruns the search with that
    ''' empty text.
    ''' </summary>
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                lbl_search.Text = String.Empty
                Call Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("403452333" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf()
        Try
            ' Cycles LIST_FULL_SCREEN to LIST_AND_GRAPH to GRAPH_FULL_SCREEN and back to
            ' LIST_FULL_SCREEN. Any value outside the first two also lands on LIST_FULL_SCREEN.
            If enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
                enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
            ElseIf enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
                enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
            Else
                enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
            End If

            Me.DisplayGraphAndList()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294021" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_TEXT()
        Try
            ' Cycles NO_LABEL to CHART_TEXT to CHART_AND_ASIX_TEXT to ASIX_TEXT and back to
            ' NO_LABEL. Any unlisted value resets to NO_LABEL.
            If enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
                enum_ChartDisplay = Enum_ChartView.CHART_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
                enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
            ElseIf enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
                enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
            Else
                enum_ChartDisplay = Enum_ChartView.NO_LABEL
            End If

            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294022" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_ALL()
        Try
            ' A Scale of 1 with a Scroll of 0 on both axes shows the full range, which undoes all
            ' zoom and panning done by the buttons below.
            UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294023" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_PLUS()
        Try
            ' Zooming in shrinks the visible X fraction by a tenth of itself: Scale goes 1 to 0.9
            ' to 0.81. The 0.0001 floor keeps the scale positive.
            Dim ContainerCount As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim NewCount As Double = UltraChart_Main.Axis.X.ScrollScale.Scale - ContainerCount

            If NewCount < 0.0001 Then
                NewCount = 0.0001
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scale = NewCount
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294024" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_MINUS()
        Try
            ' Zooming out grows Scale by a tenth of itself, capped at 1, so it is not the exact
            ' inverse of zooming in. For example, 0.9 becomes 0.99, and 0.99 becomes 1.089, which
            ' is capped to 1.
            Dim ContainerCount As Double = UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim NewCount As Double = UltraChart_Main.Axis.X.ScrollScale.Scale + ContainerCount

            If NewCount > 1 Then
                NewCount = 1
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scale = NewCount
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294025" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_LEFT()
        Try
            ' Panning left moves Scroll back by a third of the current Scale: Scale 0.3 with
            ' Scroll 0.5 gives 0.4. The result is floored at 0.0001.
            Dim int_Scale = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim int_Scroll = UltraChart_Main.Axis.X.ScrollScale.Scroll

            Dim NewScroll As Double = int_Scroll - (int_Scale / 3)

            If NewScroll < 0.0001 Then
                NewScroll = 0.0001
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scroll = NewScroll
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294026" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_LEFT_ALL()
        Try
            ' A Scroll of 0 jumps to the start of the X axis.
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294027" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_RIGHT()
        Try
            Dim int_Scale = UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim int_Scroll = UltraChart_Main.Axis.X.ScrollScale.Scroll

            ' Panning right moves Scroll forward by a third of Scale: Scale 0.3 with Scroll 0.8
            ' gives 0.9, and Scroll 0.9 gives 1.0. Results above 1 are capped at 1.
            Dim NewScroll As Double = int_Scroll + (int_Scale / 3)
            If NewScroll > 1 Then
                NewScroll = 1
            End If

            UltraChart_Main.Axis.X.ScrollScale.Scroll = NewScroll
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294028" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_Graf_RIGHT_ALL()
        Try
            ' A Scroll of 1 jumps to the end of the X axis.
            UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294029" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT()
        Try
            Dim MyFrm As New frm_Pub_PRINT_SELECT
            MyFrm.ShowDialog()
            Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' Index 1 to 5 selects POS, A4, PDF, Excel or e-mail output. Any other value, for
            ' example when no choice was made, does nothing.
            Select Case MyFrm.v_Selected_Index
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
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076700" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try
            ' The POS dialog receives the configured POS printer and the current total, and is
            ' then given the report object and its print index.
            Dim MyFrm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Total)
            MyFrm.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO)
            MyFrm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076701" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try
            Dim myFrm As New frm_Pub_PRINT_A4
            ' The A4 dialog receives the same report object and print index as the POS path.
            myFrm.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO)
            myFrm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076702" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try
            ' The file name joins the two trimmed fiscal configuration values with an underscore,
            ' then adds the report title and the report's DateEnd as dd.MM.yyyy, separated by
            ' spaces.
            Dim strPDFFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_STANJE_SKLADISTA & " " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO, strPDFFileName, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the print dialogs, the PDF, Excel and e-mail paths show the error message to
            ' the user before logging it.
            Dim myFrmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076703" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try
            ' Uses the same naming pattern as the PDF. The Excel routine also receives
            ' UltraGrid_Main, not just the report object.
            Dim strExcelFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_STANJE_SKLADISTA & " " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO,
                                strExcelFileName, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            Dim myFrmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076704" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try
            ' The attachment name follows the same pattern as the PDF and Excel files, and only
            ' the report object is passed to the e-mail routine.
            Dim strExcelFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_STANJE_SKLADISTA & " " & var_CurrentObj.DateEnd.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO,
                                strExcelFileName, var_CurrentObj)
        Catch ex As Exception
            Dim myFrmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44550076705" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub


End Class
