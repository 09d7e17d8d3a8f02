' Runs the toolbar actions of a report form for sold items grouped by group: choosing the sort
' order, showing or hiding grid headers, expanding and collapsing rows, switching between list and
' chart layouts, changing chart labels, zooming and scrolling the chart's X axis, and printing or
' exporting. Every action is a public Sub wrapped in Try/Catch. On an error it writes the
' exception to the error log with its own numeric code and does not rethrow it. The actions share
' the form's report object Var_CurObj_ProdaniArtikli_PoGrupama, UltraGrid_Main and
' UltraChart_Main. StartOption_TISAK asks the user for an output type and then calls one of the
' five output Subs below it.
#Region " IMPORTS "


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinChart

Imports Microsoft.Win32

#End Region ' IMPORTS 
Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Opens the sort dialog, filled from GetOrderDatatable. Only on OK is the chosen row's
  ''' "SortIndex" cell stored on the report object and applied. Cancelling leaves the current order
  ''' unchanged.
  ''' </summary>
  Public Sub StartOption_REDOSLIJED()
    Try
      '-------------------------------------------
      '1. prikaži form za select
      '-------------------------------------------
      Dim var_form_List_Select_Sortby As New frm_Pub_LIST_SELECT_SORTBY
      var_form_List_Select_Sortby.SetData(Me.GetOrderDatatable)
      var_form_List_Select_Sortby.ShowDialog()
      If var_form_List_Select_Sortby.DialogResult = Windows.Forms.DialogResult.OK Then

        '---------------------------
        '2.  setiraj sort by
        '---------------------------
        Me.Var_CurObj_ProdaniArtikli_PoGrupama.SortBy_Index = CInt(var_form_List_Select_Sortby.sel_SortByRow.Cells("SortIndex").Value)
        Me.Apply_SortByCurrentIndex()
      End If
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900721" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Band 0's current state decides the toggle. Band 1 is then set to the same value, so both bands
  ''' end up matching even if they differed before.
  ''' </summary>
  Public Sub StartOption_SHOW_HEADERS()
    Try

      If Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True Then
        Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
        Me.UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
      Else
        Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
        Me.UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
      End If
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900722" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Toggles expansion of the active row only. When no row is active, nothing happens.
  ''' </summary>
  Public Sub StartOption_ENTER()
    Try

      If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then

        If Me.UltraGrid_Main.ActiveRow.IsExpanded = True Then
          Me.UltraGrid_Main.ActiveRow.Expanded = False
        Else
          Me.UltraGrid_Main.ActiveRow.Expanded = True
        End If

      End If

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900723" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_EXPAND_ALL()
    Try

      mod_ultra_grid_ExpandAll(Me.UltraGrid_Main)

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900724" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_COLLAPSE_ALL()
    Try

      mod_ultra_grid_CollapseAll(Me.UltraGrid_Main)

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900725" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Cycles the layout LIST_FULL_SCREEN → LIST_AND_GRAPH → GRAPH_FULL_SCREEN → LIST_FULL_SCREEN.
  ''' Any other value also falls back to LIST_FULL_SCREEN. DisplayGraphAndList then applies the new
  ''' mode.
  ''' </summary>
  Public Sub StartOption_Graf()
    Try

      If Me.enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN Then
        Me.enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH
      ElseIf Me.enum_FrmListView = Enum_FormListView.LIST_AND_GRAPH Then
        Me.enum_FrmListView = Enum_FormListView.GRAPH_FULL_SCREEN
      Else
        Me.enum_FrmListView = Enum_FormListView.LIST_FULL_SCREEN
      End If

      Me.DisplayGraphAndList()

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900726" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Cycles the chart labels NO_LABEL → CHART_TEXT → CHART_AND_ASIX_TEXT → ASIX_TEXT → NO_LABEL.
  ''' Any unlisted value resets to NO_LABEL before the mode is pushed to the chart.
  ''' </summary>
  Public Sub StartOption_Graf_TEXT()
    Try

      If Me.enum_ChartDisplay = Enum_ChartView.NO_LABEL Then
        Me.enum_ChartDisplay = Enum_ChartView.CHART_TEXT
      ElseIf Me.enum_ChartDisplay = Enum_ChartView.CHART_TEXT Then
        Me.enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT
      ElseIf Me.enum_ChartDisplay = Enum_ChartView.CHART_AND_ASIX_TEXT Then
        Me.enum_ChartDisplay = Enum_ChartView.ASIX_TEXT
      Else
        Me.enum_ChartDisplay = Enum_ChartView.NO_LABEL
      End If

      mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(Me.UltraChart_Main, Me.enum_ChartDisplay)

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900727" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Resets both axes to the full, unzoomed view: scale 1, scrolled to the start.
  ''' </summary>
  Public Sub StartOption_Graf_ALL()
    Try

      Me.UltraChart_Main.Axis.X.ScrollScale.Scale = 1
      Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
      Me.UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
      Me.UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900728" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Zooms in by cutting the X scale by a tenth of its current value, so the steps shrink: 1 → 0.9
  ''' → 0.81. The 0.0001 floor keeps the scale above zero.
  ''' </summary>
  Public Sub StartOption_Graf_PLUS()
    Try

      Dim var_delta As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10

      Dim var_OrigScale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
      Dim v_newScale As Double = var_OrigScale - var_delta

      If v_newScale < 0.0001 Then
        v_newScale = 0.0001
      End If

      Me.UltraChart_Main.Axis.X.ScrollScale.Scale = v_newScale

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900729" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Zooms out by adding a tenth of the current scale, capped at 1. Zooming is not exactly
  ''' reversible: 1 → 0.9 after zooming in, then 0.9 + 0.09 = 0.99 after zooming out.
  ''' </summary>
  Public Sub StartOption_Graf_MINUS()
    Try

      Dim var_delta As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10

      Dim var_OrigScale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
      Dim v_newScale As Double = var_OrigScale + var_delta

      If v_newScale > 1 Then
        v_newScale = 1
      End If

      Me.UltraChart_Main.Axis.X.ScrollScale.Scale = v_newScale

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900730" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Moves the X view left by a third of the visible scale. For example, scale 0.3 and scroll 0.5
  ''' give 0.5 - 0.1 = 0.4. The lower bound here is 0.0001, while StartOption_Graf_LEFT_ALL sets
  ''' exactly 0.
  ''' </summary>
  Public Sub StartOption_Graf_LEFT()
    Try


      Dim var_OrigScale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
      Dim var_OrigScroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll

      Dim var_newScroll As Double = var_OrigScroll - var_OrigScale / 3

      If var_newScroll < 0.0001 Then
        var_newScroll = 0.0001
      End If

      Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = var_newScroll

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900731" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_Graf_LEFT_ALL()
    Try

      Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900732" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Moves the X view right by a third of the visible scale, capped at 1. For example, scale 0.3
  ''' and scroll 0.95 give 1.05, which is clamped to 1.
  ''' </summary>
  Public Sub StartOption_Graf_RIGHT()
    Try

      Dim var_OrigScale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
      Dim var_OrigScroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll

      Dim var_newScroll As Double = var_OrigScroll + var_OrigScale / 3

      If var_newScroll > 1 Then
        var_newScroll = 1
      End If

      Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = var_newScroll

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900733" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_Graf_RIGHT_ALL()
    Try

      Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("7870900734" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Output starts only when a report object exists and its Orig_Artikli_DTable has rows. Otherwise
  ''' the Sub returns silently without showing the selection dialog.
  ''' </summary>
  Public Sub StartOption_TISAK()
    Try

      If Me.Var_CurObj_ProdaniArtikli_PoGrupama Is Nothing Then
        Exit Sub
      End If

      If Me.Var_CurObj_ProdaniArtikli_PoGrupama.Orig_Artikli_DTable.Rows.Count = 0 Then
        Exit Sub
      End If


      Dim var_form_Tisak_Select As New frm_Pub_PRINT_SELECT
      var_form_Tisak_Select.ShowDialog()

      ' Repaints the form and pumps pending messages after the modal dialog closes, so the area it
      ' covered is redrawn before a possibly slow output step starts.
      Me.Refresh()
      System.Windows.Forms.Application.DoEvents()

      ' Dispatches on the index picked in the dialog. A value not listed here, such as one left
      ' after closing the dialog without a choice, matches no case and nothing is output.
      Select Case var_form_Tisak_Select.v_Selected_Index
        Case Enum_PrintSelect_Index.PRINT_POS
          Call Me.StartOption_PRINT_POS()
          Return

        Case Enum_PrintSelect_Index.PRINT_A4
          Call Me.StartOption_PRINT_A4()
          Return

        Case Enum_PrintSelect_Index.PRINT_PDF
          Call Me.StartOption_CREATE_PDF()
          Return

        Case Enum_PrintSelect_Index.PRINT_EXCEL
          Call Me.StartOption_CREATE_EXCEL()
          Return

        Case Enum_PrintSelect_Index.PRINT_EMAIL_SEND
          Call Me.StartOption_EMAIL_SEND()
          Return

      End Select


    Catch ex As Exception
      Call mod_log_ErrorFileWrite("340067000" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Builds the POS print form with the configured POS printer and the report's v__T_O_T_A_L. It
  ''' passes the report object and its print index so the form knows what to print, then shows the
  ''' form modally.
  ''' </summary>
  Public Sub StartOption_PRINT_POS()
    Try


      If Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.DNEVNO Then

        Dim varForm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Me.Var_CurObj_ProdaniArtikli_PoGrupama.v__T_O_T_A_L)
        Call varForm.SetPrintObjectAndIndex(Me.Var_CurObj_ProdaniArtikli_PoGrupama, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA)
        varForm.ShowDialog()
      Else
        Dim varForm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Me.Var_CurObj_ProdaniArtikli_PoGrupama.v__T_O_T_A_L)
        Call varForm.SetPrintObjectAndIndex(Me.Var_CurObj_ProdaniArtikli_PoGrupama, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA)
        varForm.ShowDialog()
      End If

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("340067001" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Hands the report object and its print index to the A4 print form, which is then shown modally.
  ''' </summary>
  Public Sub StartOption_PRINT_A4()
    Try


      Dim varForm As New frm_Pub_PRINT_A4

      Call varForm.StartPrint_A4_SetData(Me.Var_CurObj_ProdaniArtikli_PoGrupama, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA)

      varForm.ShowDialog()


    Catch ex As Exception
      Call mod_log_ErrorFileWrite("340067002" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_CREATE_PDF()
    Try

      ' The file name begins with the trimmed business premises and device values joined by "_"
      ' and followed by a space. With values "P1" and "2", that gives "P1_2 ".
      Dim var_PDF_Path As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

      ' A daily report appends the title and SelDate as dd.MM.yyyy. A period report appends the
      ' title and SelDate_Start-SelDate_End in the same format. Any other period type keeps only
      ' the prefix.
      If Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.DNEVNO Then

        var_PDF_Path = var_PDF_Path & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " " & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate.ToString("dd.MM.yyyy")

      ElseIf Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.PERIOD Then

        var_PDF_Path = var_PDF_Path & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " " & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate_End.ToString("dd.MM.yyyy")

      End If

      Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA, var_PDF_Path, Me.Var_CurObj_ProdaniArtikli_PoGrupama)

    Catch ex As Exception
      ' Export errors are shown to the user in a message box first and then logged. The action
      ' buttons above only log their errors.
      Dim var_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      var_frm.ShowDialog()

      Call mod_log_ErrorFileWrite("340067003" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_CREATE_EXCEL()
    Try

      ' Uses the same name pattern as the PDF export, as prefix, title and date or date range.
      Dim var_EXCEL_Path As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

      If Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.DNEVNO Then

        var_EXCEL_Path = var_EXCEL_Path & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " " & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate.ToString("dd.MM.yyyy")

      ElseIf Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.PERIOD Then

        var_EXCEL_Path = var_EXCEL_Path & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " " & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate_End.ToString("dd.MM.yyyy")

      End If

      ' The Excel export also receives UltraGrid_Main along with the report object.
      Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA, var_EXCEL_Path, Me.Var_CurObj_ProdaniArtikli_PoGrupama, Me.UltraGrid_Main)

    Catch ex As Exception
      Dim var_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      var_frm.ShowDialog()

      Call mod_log_ErrorFileWrite("340067004" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_EMAIL_SEND()
    Try

      ' The email action builds its name the same way as the PDF export and passes it, with the
      ' report object, to the email routine.
      Dim var_PDF_Path As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

      If Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.DNEVNO Then

        var_PDF_Path = var_PDF_Path & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " " & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate.ToString("dd.MM.yyyy")

      ElseIf Me.Var_CurObj_ProdaniArtikli_PoGrupama.enum_PeriodType = Enum_Period_Type.PERIOD Then

        var_PDF_Path = var_PDF_Path & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA & " " & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Me.Var_CurObj_ProdaniArtikli_PoGrupama.SelDate_End.ToString("dd.MM.yyyy")

      End If

      Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA, var_PDF_Path, Me.Var_CurObj_ProdaniArtikli_PoGrupama)

    Catch ex As Exception
      Dim var_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      var_frm.ShowDialog()

      Call mod_log_ErrorFileWrite("340067005" & vbNewLine & ex.ToString)
    End Try
  End Sub

End Class
