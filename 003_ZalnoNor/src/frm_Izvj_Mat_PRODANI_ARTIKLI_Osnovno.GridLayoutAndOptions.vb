' This partial form lays out the main grid and runs the option commands of the sold-articles
' report: choosing a sort order, cycling list/graph layouts and chart label modes, zooming and
' scrolling the chart's X axis, and sending the report to POS print, A4 print, PDF, Excel or
' email. The commands share Var_CurObj_ProdaniArtikli, which carries the sort index, period type,
' selected dates and total, along with enum_FrmListView, enum_ChartDisplay and the X-axis
' ScrollScale of UltraChart_Main. Every handler catches its own exceptions and logs them under a
' distinct numeric code, so a failing command never propagates to the caller; the PDF, Excel and
' email commands also show the error message to the user.
Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
  Inherits System.Windows.Forms.Form

#Region "Properties"

#End Region

#Region "Form_Events"

  ''' <summary>
  ''' Runs when the grid binds its data. A bulk helper on the whole grid is called first, and the
  ''' nine named columns are then set one by one with header text, format string ("N2" for amounts
  ''' and quantity, empty for text), width, two alignments and the trailing values 0 to 8. Column
  ''' keys must match field names in the bound data.
  ''' </summary>
  Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
    Try
      mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

      ' Two text lines per column and group header give the header captions room to wrap instead
      ' of being cut off at the narrow widths set below.
      UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
      UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA, "", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Kolicina", str_GridHeader_KOLICINA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PNP", str_GridHeader_PNP, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PDV", str_GridHeader_PDV, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Total", str_GridHeader_UKUPNO, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)

    Catch ex As Exception
      ' A failure stops the remaining column calls, so the grid can be left only partly
      ' configured; only the log entry records it.
      mod_log_ErrorFileWrite("3348916" & vbNewLine & ex.ToString)
    End Try
  End Sub

#End Region

#Region "StartOption_REDOSLIJED"
  ''' <summary>
  ''' Fills the sort dialog with the rows from GetOrderDatatable and shows it modally. Only an OK
  ''' result changes anything: the SortIndex cell of the chosen row becomes the report object's
  ''' SortBy_Index, and Apply_SortByCurrentIndex re-sorts using it. Cancel keeps the current order.
  ''' </summary>
  Public Sub StartOption_REDOSLIJED()
    Try

      Dim Var_Frm_Redoslijed As New frm_Pub_LIST_SELECT_SORTBY

      Var_Frm_Redoslijed.SetData(GetOrderDatatable)
      Var_Frm_Redoslijed.ShowDialog()
      If Var_Frm_Redoslijed.DialogResult = Windows.Forms.DialogResult.OK Then
        Var_CurObj_ProdaniArtikli.SortBy_Index = Var_Frm_Redoslijed.sel_SortByRow.Cells("SortIndex").Value

        Apply_SortByCurrentIndex()
      End If
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348919" & vbNewLine & ex.ToString)
    End Try
  End Sub
#End Region

#Region "StartOption_Graf"
  ''' <summary>
  ''' Steps the layout LIST_FULL_SCREEN → LIST_AND_GRAPH → GRAPH_FULL_SCREEN and back to list. Any
  ''' other value also falls through to LIST_FULL_SCREEN. DisplayGraphAndList must run after the
  ''' change so the form reflects the new state.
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
      mod_log_ErrorFileWrite("3348920" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Cycles the four label modes NO_LABEL → CHART_TEXT → CHART_AND_ASIX_TEXT → ASIX_TEXT →
  ''' NO_LABEL, with unknown values resetting to NO_LABEL, then reapplies the chosen mode to the
  ''' chart.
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

      SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(UltraChart_Main, enum_ChartDisplay)

    Catch ex As Exception
      mod_log_ErrorFileWrite("3348921" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Scale 1 with Scroll 0 shows the full range on both axes and undoes every zoom and scroll step
  ''' below, which act only on X.
  ''' </summary>
  Public Sub StartOption_Graf_ALL()
    Try

      UltraChart_Main.Axis.X.ScrollScale.Scale = 1
      UltraChart_Main.Axis.X.ScrollScale.Scroll = 0

      UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
      UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0

    Catch ex As Exception
      mod_log_ErrorFileWrite("3348922" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Zooms in by shrinking the visible fraction by a tenth of itself, so the steps run 1 → 0.9 →
  ''' 0.81. The 0.0001 floor keeps the scale positive.
  ''' </summary>
  Public Sub StartOption_Graf_PLUS()
    Try
      Dim dlbl_Scale As Double
      Dim dlbl_new_Scale As Double = 0
      dlbl_Scale = UltraChart_Main.Axis.X.ScrollScale.Scale
      dlbl_Scale = dlbl_Scale / 10

      dlbl_new_Scale = UltraChart_Main.Axis.X.ScrollScale.Scale - dlbl_Scale

      If dlbl_new_Scale < 0.0001 Then dlbl_new_Scale = 0.0001

      UltraChart_Main.Axis.X.ScrollScale.Scale = dlbl_new_Scale
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348923" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Zooms out by growing the scale by a tenth of its current value, capped at 1. It does not
  ''' exactly undo a zoom-in step: 1 → 0.9 (plus) → 0.99 (minus).
  ''' </summary>
  Public Sub StartOption_Graf_MINUS()
    Try
      Dim dlbl_Scale As Double
      Dim dlbl_new_Scale As Double = 0
      dlbl_Scale = UltraChart_Main.Axis.X.ScrollScale.Scale
      dlbl_Scale = dlbl_Scale / 10

      dlbl_new_Scale = UltraChart_Main.Axis.X.ScrollScale.Scale + dlbl_Scale

      If dlbl_new_Scale > 1 Then dlbl_new_Scale = 1

      UltraChart_Main.Axis.X.ScrollScale.Scale = dlbl_new_Scale
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348924" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Moves the view left by one third of the visible width. With Scale 0.3 and Scroll 0.5 the new
  ''' Scroll is 0.4. The floor is 0.0001, so this step never quite reaches 0;
  ''' StartOption_Graf_LEFT_ALL sets exactly 0.
  ''' </summary>
  Public Sub StartOption_Graf_LEFT()
    Try
      Dim Scale As Double
      Dim Scroll As Double
      Dim New_Scroll As Double

      Scale = UltraChart_Main.Axis.X.ScrollScale.Scale
      Scroll = UltraChart_Main.Axis.X.ScrollScale.Scroll

      New_Scroll = Scroll - Scale / 3

      If New_Scroll < 0.0001 Then New_Scroll = 0.0001

      UltraChart_Main.Axis.X.ScrollScale.Scroll = New_Scroll
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348925" & vbNewLine & ex.ToString)
    End Try

  End Sub

  Public Sub StartOption_Graf_LEFT_ALL()
    Try
      UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348926" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Moves right by one third of the visible width, capped at 1. For example, Scale 0.3 and Scroll
  ''' 0.95 give 1.05, which is clamped to 1.
  ''' </summary>
  Public Sub StartOption_Graf_RIGHT()
    Try
      Dim Scale As Double
      Dim Scroll As Double
      Dim New_Scroll As Double

      Scale = UltraChart_Main.Axis.X.ScrollScale.Scale
      Scroll = UltraChart_Main.Axis.X.ScrollScale.Scroll

      New_Scroll = Scroll + Scale / 3

      If New_Scroll > 1 Then New_Scroll = 1

      UltraChart_Main.Axis.X.ScrollScale.Scroll = New_Scroll
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348927" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Jumps to the far end of the X axis and keeps the current zoom.
  ''' </summary>
  Public Sub StartOption_Graf_RIGHT_ALL()
    Try
      UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
    Catch ex As Exception
      mod_log_ErrorFileWrite("3348928" & vbNewLine & ex.ToString)
    End Try

  End Sub

#End Region

#Region "StartOption_TISAK"

  ''' <summary>
  ''' The output choice comes from the modal selector's v_Selected_Index. Refresh and DoEvents
  ''' repaint the form after the dialog closes and before the chosen output starts. Only values 1 to
  ''' 5 dispatch; any other value does nothing.
  ''' </summary>
  Public Sub StartOption_TISAK()
    Try

      Dim MyPrint_Var As New frm_Pub_PRINT_SELECT()

      MyPrint_Var.ShowDialog()
      Me.Refresh()
      Application.DoEvents()

      Select Case MyPrint_Var.v_Selected_Index
        Case 1 : StartOption_PRINT_POS()
        Case 2 : StartOption_PRINT_A4()
        Case 3 : StartOption_CREATE_PDF()
        Case 4 : StartOption_CREATE_EXCEL()
        Case 5 : StartOption_EMAIL_SEND()
      End Select
    Catch ex As Exception
      mod_log_ErrorFileWrite("4530787000" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Both period branches build the same POS print form from the configured POS printer and the
  ''' report total, then pass the report object and print index before showing it modally.
  ''' </summary>
  Public Sub StartOption_PRINT_POS()
    Try
      Dim Var_Print_POS As frm_Pub_PRINT_POS
      If Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.DNEVNO Then
        Var_Print_POS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Var_CurObj_ProdaniArtikli.v__T_O_T_A_L)
        Var_Print_POS.SetPrintObjectAndIndex(Var_CurObj_ProdaniArtikli, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI)
        Var_Print_POS.ShowDialog()
      Else
        Var_Print_POS = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Var_CurObj_ProdaniArtikli.v__T_O_T_A_L)
        Var_Print_POS.SetPrintObjectAndIndex(Var_CurObj_ProdaniArtikli, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI)
        Var_Print_POS.ShowDialog()
      End If
    Catch ex As Exception
      mod_log_ErrorFileWrite("4530787001" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_PRINT_A4()
    Try

      Dim Var_Print_A4 As New frm_Pub_PRINT_A4
      Var_Print_A4.StartPrint_A4_SetData(Var_CurObj_ProdaniArtikli, Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI)
      Var_Print_A4.ShowDialog()
    Catch ex As Exception
      mod_log_ErrorFileWrite("4530787002" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Builds the title as "&lt;PoslProstor&gt;_&lt;NapUredaj&gt; &lt;report title&gt; &lt;date&gt;".
  ''' A daily report adds SelDate as dd.MM.yyyy, and a period report adds "start-end" in the same
  ''' format. Any other period type leaves only the trimmed prefix with its trailing space.
  ''' </summary>
  Public Sub StartOption_CREATE_PDF()
    Try
      Dim REPORT_TITLE As String
      REPORT_TITLE = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

      If Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.DNEVNO Then
        REPORT_TITLE = REPORT_TITLE & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " " & Var_CurObj_ProdaniArtikli.SelDate.ToString("dd.MM.yyyy")
      ElseIf Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.PERIOD Then
        REPORT_TITLE = REPORT_TITLE & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " " & Var_CurObj_ProdaniArtikli.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Var_CurObj_ProdaniArtikli.SelDate_End.ToString("dd.MM.yyyy")
      End If

      mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI, REPORT_TITLE, Var_CurObj_ProdaniArtikli)

    Catch ex As Exception
      ' Puts back the default cursor and repaints before the modal error box, so the form does not
      ' look busy while the message is open.
      Me.Cursor = Cursors.Default
      Me.Refresh()
      Application.DoEvents()

      Dim MyMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      MyMsg.ShowDialog()
      ' The log entry is written only after the user closes the error message.
      mod_log_ErrorFileWrite("4530787003" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Uses the same title rules as the PDF command. Unlike the PDF and email helpers, the Excel
  ''' helper also receives UltraGrid_Main.
  ''' </summary>
  Public Sub StartOption_CREATE_EXCEL()
    Try
      Dim REPORT_TITLE As String
      REPORT_TITLE = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

      If Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.DNEVNO Then
        REPORT_TITLE = REPORT_TITLE & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " " & Var_CurObj_ProdaniArtikli.SelDate.ToString("dd.MM.yyyy")
      ElseIf Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.PERIOD Then
        REPORT_TITLE = REPORT_TITLE & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " " & Var_CurObj_ProdaniArtikli.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Var_CurObj_ProdaniArtikli.SelDate_End.ToString("dd.MM.yyyy")
      End If

      mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI, REPORT_TITLE, Var_CurObj_ProdaniArtikli, UltraGrid_Main)
    Catch ex As Exception
      ' Unlike the PDF handler, this one does not reset the cursor or repaint before showing the
      ' error.
      Dim MyMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      MyMsg.ShowDialog()
      mod_log_ErrorFileWrite("4530787004" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Uses the same title rules and the same report object as the PDF command, then hands both to
  ''' the email helper.
  ''' </summary>
  Public Sub StartOption_EMAIL_SEND()
    Try
      Dim REPORT_TITLE As String
      REPORT_TITLE = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "

      If Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.DNEVNO Then
        REPORT_TITLE = REPORT_TITLE & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " " & Var_CurObj_ProdaniArtikli.SelDate.ToString("dd.MM.yyyy")
      ElseIf Var_CurObj_ProdaniArtikli.enum_PeriodType = Enum_Period_Type.PERIOD Then
        REPORT_TITLE = REPORT_TITLE & str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI & " " & Var_CurObj_ProdaniArtikli.SelDate_Start.ToString("dd.MM.yyyy") & "-" & Var_CurObj_ProdaniArtikli.SelDate_End.ToString("dd.MM.yyyy")
      End If

      mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_MAT_PRODANI_ARTIKLI, REPORT_TITLE, Var_CurObj_ProdaniArtikli)

    Catch ex As Exception
      ' Shows the error message modally first, then writes the log entry with its own code.
      Dim MyMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      MyMsg.ShowDialog()
      mod_log_ErrorFileWrite("4530787005" & vbNewLine & ex.ToString)
    End Try
  End Sub

#End Region


End Class
