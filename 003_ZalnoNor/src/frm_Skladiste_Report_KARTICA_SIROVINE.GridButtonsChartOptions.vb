' Handles the grid and chart interaction of a raw-material card report form. It colours the
' selected grid row by its row type, sets the grid column layout, and routes navigation and action
' buttons. It also changes the chart's view mode, label mode, zoom and scroll. Button clicks are
' dispatched by the sender's Name to StartOption_* methods. The view and label modes live in the
' form fields enum_FrmListView and enum_ChartDisplay; each is advanced through a fixed cycle and
' then applied. Zoom and scroll read and write UltraChart_Main's X-axis ScrollScale, keeping Scale
' and Scroll within 0 to 1. Every handler catches exceptions and logs them with a numeric code.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports LorviLor.mod_LANRERA_DATABASE
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Partial Public Class frm_Skladiste_Report_KARTICA_SIROVINE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects the newly active row and picks the selected-row background from its RowTypeID cell,
    ''' so the highlight matches the row's document type. DNEVNI_PROMET reuses RowColor_RACUNI. A
    ''' type not listed keeps whatever back colour was set before. The colour goes on the layout
    ''' Override, so it applies to every selected row, not just this one. If there is no active row,
    ''' the resulting exception is logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
            Select Case UltraGrid_Main.ActiveRow.Cells("RowTypeID").Value
                Case mod_CONSTANTS.Enum_KarticaSirovineRowType.INVENTURA : UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_INVENTURA
                Case mod_CONSTANTS.Enum_KarticaSirovineRowType.PRIMKA : UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_PRIMKA
                Case mod_CONSTANTS.Enum_KarticaSirovineRowType.OTPIS : UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_OTPIS
                Case mod_CONSTANTS.Enum_KarticaSirovineRowType.IZDATNICA : UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_IZDATNICA
                Case mod_CONSTANTS.Enum_KarticaSirovineRowType.DNEVNI_PROMET : UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = RowColor_RACUNI
            End Select
            ' Text is set to black regardless of which background colour was chosen above.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid layout when the data source binds. All columns go through the shared reset
    ''' helper first. Then ten named columns are configured with header text, format string, width,
    ''' two alignments and an index from 0 to 9. Finally each of those columns gets its own cell
    ''' font size. Every column name used here must exist in the bound data, or the exception is
    ''' logged and the rest of the layout is skipped.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Resets every column through the shared helper before the ten columns below are
            ' configured.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            With Me.UltraGrid_Main.DisplayLayout.Bands(0)
                ' Two header lines are needed because several captions below join two strings with
                ' vbNewLine.
                .ColHeaderLines = 2
                .GroupHeaderLines = 2
            End With
            ' No gradient, so the flat BackColor chosen in AfterRowActivate shows unchanged.
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = GradientStyle.None
            ' Setting RowAppererance 
            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "RowTypeName", str_GridHeader_TIP, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Datum", str_GridHeader_DATUM, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Opis", str_GridHeader_OPIS, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Broj_Dokumenta", str_GridHeader_BR_DOK, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            ' N4 is the .NET numeric format with four decimals and group separators. Quantity
            ' columns use N4, while price and amount columns use N2.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Doc_Kolicina", str_GridHeader_DOK & vbNewLine & str_GridHeader_KOL, "N4", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Doc_Prosjecna_Cijena", str_GridHeader_DOK & vbNewLine & str_GridHeader_PR_CIJ, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Doc_Ukupno", str_GridHeader_DOK & vbNewLine & str_GridHeader_FIN, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Ukupno_Prosjecna_Cijena", str_GridHeader_PROS & vbNewLine & str_GridHeader_CIJENA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Ukupno_Stanje", str_GridHeader_STANJE & vbNewLine & str_GridHeader_KOLICINA, "N4", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Ukupno_Ukupno", str_GridHeader_STANJE & vbNewLine & str_GridHeader_FINANCIJSKO, "N2", 130, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)


            ' Per-column cell sizes override the row font size of 11. The three document columns
            ' get the smallest size (7), and the two balance columns the largest (13 and 12).
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("RowTypeName").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Opis").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Broj_Dokumenta").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Doc_Kolicina").CellAppearance.FontData.SizeInPoints = 7
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Doc_Prosjecna_Cijena").CellAppearance.FontData.SizeInPoints = 7
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Doc_Ukupno").CellAppearance.FontData.SizeInPoints = 7
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Ukupno_Prosjecna_Cijena").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Ukupno_Stanje").CellAppearance.FontData.SizeInPoints = 13
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Ukupno_Ukupno").CellAppearance.FontData.SizeInPoints = 12

        Catch ex As Exception
            mod_log_ErrorFileWrite("192034012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' All four navigation buttons share this handler. The helper receives the button's Name rather
    ''' than a direction, so renaming a button changes what it does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
UltraButton_up.Click,
UltraButton_page_up.Click,
UltraButton_page_down.Click,
UltraButton_down.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by the sender's Name string, so each button's Name must match a Case exactly; a
    ''' name with no match does nothing. Cancel only sets DialogResult, which closes the form when
    ''' it was shown modally.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
UltraButton_Cancel.Click,
UltraButton_Tisak.Click, UltraButton_Graf_RightAll.Click, UltraButton_Graf_Right.Click, UltraButton_Graf_Plus.Click, UltraButton_Graf_Minus.Click, UltraButton_Graf_LeftAll.Click, UltraButton_Graf_Left.Click, UltraButton_Graf_All.Click, UltraButton_Graf_Text.Click, UltraButton_Graf.Click, UltraButton_UrediDokument.Click, UltraButton_DetaljiDokumenta.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name
                Case "UltraButton_Graf" : StartOption_Graf()
                Case "UltraButton_Graf_Text" : StartOption_Graf_TEXT()
                Case "UltraButton_Graf_All" : StartOption_Graf_ALL()
                Case "UltraButton_Graf_Plus" : StartOption_Graf_PLUS()
                Case "UltraButton_Graf_Minus" : StartOption_Graf_MINUS()
                Case "UltraButton_Graf_Left" : StartOption_Graf_LEFT()
                Case "UltraButton_Graf_LeftAll" : StartOption_Graf_LEFT_ALL()
                Case "UltraButton_Graf_Right" : StartOption_Graf_RIGHT()
                Case "UltraButton_Graf_RightAll" : StartOption_Graf_RIGHT_ALL()
                Case "UltraButton_Tisak" : StartOption_PRINT()
                Case "UltraButton_UrediDokument" : StartOption_UREDI_DOKUMENT()
                Case "UltraButton_DetaljiDokumenta" : StartOption_DETALJI_DOKUMENTA()
                Case "UltraButton_Cancel" : Me.DialogResult = DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("192034011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles the layout LIST_FULL_SCREEN, then LIST_AND_GRAPH, then GRAPH_FULL_SCREEN, then back.
    ''' Any other stored value also falls to LIST_FULL_SCREEN. DisplayGraphAndList then applies the
    ''' new mode.
    ''' </summary>
    Sub StartOption_Graf()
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
            mod_log_ErrorFileWrite("192034016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles the label mode NO_LABEL, then CHART_TEXT, then CHART_AND_ASIX_TEXT, then ASIX_TEXT,
    ''' then back to NO_LABEL. The new mode is pushed to the chart by the shared setter.
    ''' </summary>
    Sub StartOption_Graf_TEXT()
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
            mod_log_ErrorFileWrite("192034017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Resets both axes to Scale 1 and Scroll 0, undoing every zoom and scroll from the other chart
    ''' buttons.
    ''' </summary>
    Sub StartOption_Graf_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scale = 1
            Me.UltraChart_Main.Axis.Y.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms in by removing a tenth of the current X Scale: 1 becomes 0.9, then 0.81. Because each
    ''' step is relative, it never reaches zero, but the 0.0001 floor still keeps Scale positive.
    ''' </summary>
    Sub StartOption_Graf_PLUS()
        Try
            Dim Scale_InPercent As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim Temp_scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale - Scale_InPercent
            If Temp_scale < 0.0001 Then Temp_scale = 0.0001
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = Temp_scale
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms out by adding a tenth of the current Scale, so it is not the exact inverse of zooming
    ''' in. For example, 0.81 becomes 0.891, not 0.9. The result is capped at 1, the full range.
    ''' </summary>
    Sub StartOption_Graf_MINUS()
        Try
            Dim Scale_InPercent As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale / 10
            Dim Temp_scale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale + Scale_InPercent
            If Temp_scale > 1 Then Temp_scale = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scale = Temp_scale
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the view left by a third of the visible width, so a wider view moves further. With
    ''' Scale 0.3 and Scroll 0.5 the new Scroll is 0.4. The floor is 0.0001, so this button stops
    ''' just short of the 0 that LEFT_ALL sets.
    ''' </summary>
    Sub StartOption_Graf_LEFT()
        Try
            Dim fScale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim fScroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim fNew As Double = fScroll - fScale / 3
            If fNew < 0.0001 Then fNew = 0.0001
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = fNew
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub StartOption_Graf_LEFT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves right by a third of the current Scale. With Scale 0.3 and Scroll 0.95 the result is
    ''' 1.05, which is capped at 1.
    ''' </summary>
    Sub StartOption_Graf_RIGHT()
        Try
            Dim fScale As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scale
            Dim fScroll As Double = Me.UltraChart_Main.Axis.X.ScrollScale.Scroll
            Dim fNew As Double = fScroll + fScale / 3
            If fNew > 1 Then fNew = 1
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = fNew
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Jumps to the far right end of the X axis and leaves the zoom level unchanged.
    ''' </summary>
    Sub StartOption_Graf_RIGHT_ALL()
        Try
            Me.UltraChart_Main.Axis.X.ScrollScale.Scroll = 1
        Catch ex As Exception
            mod_log_ErrorFileWrite("192034024" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
