' Shows a day-by-day report for a selected period in two stacked grids, with four total labels
' above them. The constructor styles the controls and sets the fixed captions. The caller then
' passes a report object to SetData, which binds each grid to one of the object's views, sorts
' both by "rz_dan" and fills the totals. Each grid's InitializeLayout handler hides every column
' and then reveals a chosen set. The two Excel buttons export one grid each, using that same
' object. Most handlers catch exceptions and log them with a numeric code.
Option Explicit On

Imports BluePOS.mod_LANGUAGE
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.Drawing
Imports Infragistics.Win
Imports System.Math

Public Class Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI

    ''' <summary>
    ''' Set only by SetData. Both Excel handlers read its period dates, so an export before SetData
    ''' raises an exception, which is caught and shown in a message box.
    ''' </summary>
    Public var_CurrentObj As cls_custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI
    Private enum_FrmListView As Enum_FormListView
    Private enum_ChartDisplay As Enum_ChartView

    ''' <summary>
    ''' InitializeComponent must run first, because Display_GUI and SetAllStaticStrings touch
    ''' controls it creates. The border style then follows a configuration flag: FixedSingle when it
    ''' is True, no border otherwise.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Call SetAllStaticStrings()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                MyBase.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else : MyBase.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F10 and F11 open shared dialogs modally and return here when they close. Escape sets
    ''' DialogResult to Cancel, which closes the form when it was shown as a dialog.
    ''' </summary>
    Private Sub frm_adminReport_DnevniPromet_List_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the chart's invalid-data message with the localized "empty" text, centred.
    ''' FontSizeBestFit lets the 18-point Tahoma size be adjusted to fit.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = frmReport_DnevPrometPoDanima_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The caption is cleared here and later set to the report title by SetData.
            Me.Text = ""

            lbl_stat_6.Text = mod_LANGUAGE.str_PT_UKUPNO
            lbl_stat_7.Text = mod_LANGUAGE.str_PT_PDV
            lbl_stat_8.Text = mod_LANGUAGE.str_PT_PNP
            lbl_stat_9.Text = mod_LANGUAGE.str_PT_OSNOVICA

        Catch ex As Exception
            mod_log_ErrorFileWrite("7289003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must be called after construction and before any export. The object passed in is kept in
    ''' var_CurrentObj, and the period label shows both dates as dd.MM.yyyy between two localized
    ''' fragments.
    ''' </summary>
    Public Sub SetData(ByVal in_Obj As ZalnoNor.cls_custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI)
        Try
            var_CurrentObj = in_Obj

            lbl_main.Text = mod_LANGUAGE_NEW.frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA__I_POREZIMA
            Me.Text = mod_LANGUAGE_NEW.frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA__I_POREZIMA
            lbl_period.Text = frmReport_DnevPrometPoDanima_PERIOD_START & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & frmReport_DnevPrometPoDanima_PERIOD_END & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' Points the object's DNEVNI_PROMETI view at the default view of its table. Neither
            ' grid here is bound to it.
            var_CurrentObj.resDView_DNEVNI_PROMETI = var_CurrentObj.resDTable_DNEVNI_PROMETI.DefaultView
            UltraGrid_Main.DataSource = var_CurrentObj.ResDView_CALVATEC_POREZI
            ' The sort is set on the bound DataView after binding, so the grid shows its rows in
            ' ascending "rz_dan" order.
            var_CurrentObj.ResDView_CALVATEC_POREZI.Sort = "rz_dan"

            UltraGrid_Main2.DataSource = var_CurrentObj.ResDView_CALVATEC_PLACANJA
            var_CurrentObj.ResDView_CALVATEC_PLACANJA.Sort = "rz_dan"

            'SET DATA TOTALS
            lbl_OSNOVICA.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00") 'VALUTA !!!!!!!!!!!!!!
            lbl_total.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00") 'VALUTA !!!!!!!!!!!!!!
            lbl_PDV.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00") 'VALUTA !!!!!!!!!!!!!!
            lbl_PNP.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00") 'VALUTA !!!!!!!!!!!!!!

            ' Runs after binding, so the caption shows the first grid's actual row count. The
            ' second grid gets no count caption.
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite("7289004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            ' Colours and fonts come from the shared skin helpers, so this form follows the
            ' application-wide look.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'SET DATA DISPLAY
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(lbl_period)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_total)

            'DATA MAIN 
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main2)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_EXCEL_1)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_EXCEL_2)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Makes the selection follow the activated row. If ActiveRow is Nothing, the exception
            ' is caught and logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("91224740" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            ' Every column starts hidden and read-only, so only the columns listed below are ever
            ' shown. The last argument sets each column's position, so "rz_dan" is first:
            ' dd.MM.yyyy, width 140, left-aligned.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rz_dan", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 140, HAlign.Left, HAlign.Left, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "BR_RACUNA", str_GridHeader_BR_RACUNA, "N0", 160, HAlign.Right, HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "PocetniRacunFull", str_GridHeader_POCETNI_RACUN, "", 170, HAlign.Right, HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ZavrsniRacunFull", str_GridHeader_ZAVRSNI_RACUN, "", 170, HAlign.Right, HAlign.Right, 3)


            ' These columns use literal header text rather than localized strings. Their positions
            ' skip some numbers (8, 9, 10, 12, 13, 15), but they still appear in that relative
            ' order after the first four.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "PLACANJE_NAME", "Placanje Naziv", "", 150, HAlign.Right, HAlign.Right, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "PLACANJE_TOTAL", "Placanje Ukupno", "N2", 150, HAlign.Right, HAlign.Right, 9)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Porez_PDV_Postotak", "PDV (%)", "N2", 150, HAlign.Right, HAlign.Right, 10)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Porez_Osnovica", "Por.Osn", "N2", 150, HAlign.Right, HAlign.Right, 12)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Porez_PDV", "Por.PDV", "N2", 150, HAlign.Right, HAlign.Right, 13)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Porez_Ukupno", "Por.Uk", "N2", 150, HAlign.Right, HAlign.Right, 15)

        Catch ex As Exception
            ' The same code is used by the second grid's layout handler, so the log alone does not
            ' tell which grid failed.
            mod_log_ErrorFileWrite("91224010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate2(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main2.AfterRowActivate
        Try
            UltraGrid_Main2.ActiveRow.Selected = True
        Catch ex As Exception
            ' Shares log code 91224740 with the first grid's handler.
            mod_log_ErrorFileWrite("91224740" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout2(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main2.InitializeLayout

        Try
            ' Uses the same hide-then-show approach as the first grid. The first four columns
            ' match it, followed by a payment name and four amount columns at positions 4 to 8.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main2)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "rz_dan", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 140, HAlign.Left, HAlign.Left, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "BR_RACUNA", str_GridHeader_BR_RACUNA, "N0", 160, HAlign.Right, HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "PocetniRacunFull", str_GridHeader_POCETNI_RACUN, "", 170, HAlign.Right, HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "ZavrsniRacunFull", str_GridHeader_ZAVRSNI_RACUN, "", 170, HAlign.Right, HAlign.Right, 3)


            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "PLACANJE_NAME", "Placanje Naziv", "", 150, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "OSNOVICA", str_GridHeader_OSNOVICA, "N2", 140, HAlign.Right, HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "PDV", str_GridHeader_PDV, "N2", 110, HAlign.Right, HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "PNP", str_GridHeader_PNP, "N2", 110, HAlign.Right, HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main2, "TOTAL", str_GridHeader_UKUPNO, "N2", 150, HAlign.Right, HAlign.Right, 8)

        Catch ex As Exception
            mod_log_ErrorFileWrite("91224010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the clicked button's Name to the shared navigation helper, which always acts on the
    ''' first grid.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim ButtonNavClick As UltraButton = CType(sender, UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ButtonNavClick.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("7289011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Dim btn As UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Only the Cancel button is matched by name. Any other button that routes here falls
            ' through to the empty Case Else.
            Select Case btn.Name
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("7289012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Main_Resize(sender As Object, e As System.EventArgs) Handles Panel_Main.Resize
        Try
            ' Stacks Panel1 on top of Panel2, both at full width. The empty Catch means a resize
            ' error is swallowed without being logged.
            Panel1.Width = Panel_Main.Width
            ' "\" divides with truncation, and Panel2 takes the remaining height, so with an odd
            ' height such as 497 the panels get 248 and 249 and reach the bottom exactly.
            Panel1.Height = Panel_Main.Height \ 2
            Panel2.Width = Panel_Main.Width
            Panel2.Height = Panel_Main.Height - Panel1.Height
            Panel1.Location = New System.Drawing.Point(0, 0)
            Panel2.Location = New System.Drawing.Point(0, Panel1.Height)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_EXCEL_1_Click(sender As System.Object, e As System.EventArgs) Handles btn_EXCEL_1.Click
        Try
            Dim filename As String

            ' The file name joins the two trimmed configuration values with "_", then the report
            ' text and the period. With "A" and "B" it reads "A_B DnevniPrometPoPlacanjimaPorezi
            ' <start>-<end>", each date in dd.MM.yyyy.
            filename = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " DnevniPrometPoPlacanjimaPorezi " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' Exports the first grid together with the current object, under the shared print
            ' index.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA, filename, var_CurrentObj, UltraGrid_Main)
        Catch ex As Exception
            ' Export errors are shown to the user as well as logged, unlike the other handlers,
            ' which only log.
            Dim frm_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("7289030" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_EXCEL_2_Click(sender As System.Object, e As System.EventArgs) Handles btn_EXCEL_2.Click
        Try
            Dim filename As String

            ' Same pattern as the first export, with different report text in the name, so the two
            ' files can be told apart.
            filename = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " DnevniPrometPoPlacanjima " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' Uses the same print index as the first export. Only the grid passed in and the file
            ' name differ.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA, filename, var_CurrentObj, UltraGrid_Main2)
        Catch ex As Exception
            Dim frm_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MsgBox.ShowDialog()
            ' Both Excel handlers log under code 7289030.
            mod_log_ErrorFileWrite("7289030" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
