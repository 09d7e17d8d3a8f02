' Builds a stock-card report form for one raw material over a date range, showing opening and
' closing stock, period totals per document type, consumption per payment type, a grid of
' movements and a column chart. The constructor first sets up the skin, the language strings and
' the chart/list layout, then picks the border style from a configuration flag. SetData receives a
' report object, keeps it in CurrentObj, and fills every label, the grid and the chart from it.
' Reload_DATA fetches a fresh object for the same material and dates, passes it through SetData,
' and then restores the grid selection. Every method catches its own exceptions and writes them to
' the error log under a numeric code, so a failure never reaches the caller.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Infragistics
Imports System.Math
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frm_Skladiste_Report_KARTICA_SIROVINE
    Inherits System.Windows.Forms.Form


#Region "Custom Methods, Functions and Events"

    ' -------------------------------------------------------------------------------------
    ' Name: frm_adminSklad_Kartice_ResultList
    ' Desc: Initialize GUI
    ' -------------------------------------------------------------------------------------
    Public Sub New()
        ' InitializeComponent must run before any other step because the later calls touch
        ' designer controls. Setting the skin and the strings before DisplayGraphAndList gives the
        ' initial layout its final captions and colours.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            ' Set GUI elements scheme
            Display_GUI()
            ' Set all static language based strings
            SetAllStaticStrings()

            ' Show Graf and List
            DisplayGraphAndList()

            ' Display MainToolBar
            If (varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True) Then
                ' When the shared toolbar is enabled, the form keeps a fixed, non-resizable
                ' border; otherwise it is shown with no border at all.
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' The exception is only logged and not rethrown, so the caller still gets a form, set
            ' up only as far as the step that failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------
    ' Name: frm_adminSklad_Kartice_ResultList_KeyDown
    ' Desc: Menu Keys
    ' -------------------------------------------------------------------------------------
    Private Sub frm_adminSklad_Kartice_ResultList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Each key simply calls the same StartOption_ routine that the matching button uses;
            ' keys that are not listed are left untouched for the focused control.
            Select Case e.KeyCode

                Case Keys.F1
                    ' Show only Graf
                    StartOption_Graf()

                Case Keys.F5
                    ' Show Graf with text
                    StartOption_Graf_TEXT()

                Case Keys.F6
                    ' Show Graf and List
                    StartOption_Graf_ALL()


                ' Oemplus and OemMinus are the main-keyboard plus and minus keys; the numeric
                ' keypad keys are Keys.Add and Keys.Subtract, so they do not zoom here.
                Case Keys.Oemplus
                    ' Zoom+
                    StartOption_Graf_PLUS()

                Case Keys.OemMinus
                    ' Zoom-
                    StartOption_Graf_MINUS()

                Case Keys.Left
                    ' Left
                    StartOption_Graf_LEFT()
                    ' Marking the key handled stops it from being processed further, so an arrow
                    ' press pans the chart instead of also moving through the focused control.
                    e.Handled = True

                Case Keys.Right
                    ' Right
                    StartOption_Graf_RIGHT()
                    e.Handled = True

                Case Keys.F8
                    ' Left
                    StartOption_Graf_LEFT_ALL()

                Case Keys.F9
                    ' Right
                    StartOption_Graf_RIGHT_ALL()

                Case Keys.F7
                    ' PRINT
                    StartOption_PRINT()

                Case Keys.Enter
                    StartOption_DETALJI_DOKUMENTA()

                Case Keys.F12
                    ' UREDI DOKUMENT
                    StartOption_UREDI_DOKUMENT()

                ' The calculator and the calendar open as modal dialogs, so this handler does not
                ' return until they are closed.
                Case Keys.F10
                    ' Calculator
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    ' Calendar
                    memFrm_Calendar.ShowDialog()

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                Case Keys.Escape
                    ' Close Form
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------
    ' Name: UltraChart_Main_InvalidDataReceived
    ' Desc: On Invalid Data
    ' -------------------------------------------------------------------------------------
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try

            ' The chart raises this event when its bound data cannot be drawn; the default message
            ' is replaced with a localized text, centred in the skin's headline colour.
            e.Text = mod_LANGUAGE.frm_MatKartica_List_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            ' The 18-point Tahoma font is only a starting size, because FontSizeBestFit lets the
            ' chart scale the text to the space available.
            e.LabelStyle.Font = New System.Drawing.Font("Tahoma", 18)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034030" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------
    ' Name: SetAllStaticStrings
    ' Desc: This sub is used to set all project strings to desired language
    ' -------------------------------------------------------------------------------------
    Sub SetAllStaticStrings()
        Try

            ' The window caption and the header label show the same localized title.
            Me.Text = mod_LANGUAGE.frm_MatKartica_List_MainDesc
            lbl_main.Text = mod_LANGUAGE.frm_MatKartica_List_MainDesc
            lab_F_options_1.Text = mod_LANGUAGE.frm_MatKartica_List_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE.frm_MatKartica_List_Foptions_2

            lbl_stat_pocetno_i_zavrsno_stanje.Text = str_POCETNO_I_ZAVRSNO_STANJE
            lbl_stat_start_stanje_kol.Text = mod_LANGUAGE.frm_MatKartica_List_LblStat_3
            lbl_stat_start_srednja_cijena.Text = mod_LANGUAGE.frm_MatKartica_List_LblStat_4
            lbl_stat_start_stanje_fin.Text = mod_LANGUAGE.frm_MatKartica_List_LblStat_5
            lbl_stat_end_stanje_kol.Text = mod_LANGUAGE.frm_MatKartica_List_LblStat_6
            lbl_stat_end_srednja_cijena.Text = mod_LANGUAGE.frm_MatKartica_List_LblStat_7
            lbl_stat_end_stanje_fin.Text = mod_LANGUAGE.frm_MatKartica_List_LblStat_8

            lbl_stat_utrosak_po_placanjima.Text = str_UTROSAK_PO_PLACANJIMA
            lbl_stat_ukupna_nabava.Text = str_UKUPNA_NABAVA
            lbl_stat_ukupan_utrosak.Text = str_UKUPAN_UTROSAK
            ' Both quantity/amount column pairs of the statistics panel use the same two captions.
            lbl_stat_kol_1.Text = str_PT_KOL
            lbl_stat_fin_1.Text = str_PT_FIN
            lbl_stat_kol_2.Text = str_PT_KOL
            lbl_stat_fin_2.Text = str_PT_FIN

            lbl_stat_ukupno_po_dokumentima.Text = str_UKUPNO_PO_DOKUMENTIMA
            lbl_stat_primke_kol.Text = str_PT_PRIMKE_KOL
            lbl_stat_primke_fin.Text = str_PT_PRIMKE_FIN
            lbl_stat_izdatnice_kol.Text = str_PT_IZDAT_KOL
            lbl_stat_izdatnice_fin.Text = str_PT_IZDAT_FIN
            lbl_stat_otpisi_kol.Text = str_PT_OTPISI_KOL
            lbl_stat_otpisi_fin.Text = str_PT_OTPISI_FIN
            lbl_stat_inventure_kol.Text = str_PT_INVENT_KOL
            lbl_stat_inventure_fin.Text = str_PT_INVENT_FIN
            lbl_stat_racuni_kol.Text = str_PT_RACUNI_KOL
            lbl_stat_racuni_fin.Text = str_PT_RACUNI_FIN

            ' -------------------------------------------------------------------------------------
            ' CHART BUTTONS
            ' -------------------------------------------------------------------------------------
            UltraButton_Graf.Text = mod_LANGUAGE.str_Btn_GRAF
            UltraButton_Graf_Text.Text = mod_LANGUAGE.str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = mod_LANGUAGE.str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = mod_LANGUAGE.str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = mod_LANGUAGE.str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = mod_LANGUAGE.str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = mod_LANGUAGE.str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = mod_LANGUAGE.str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = mod_LANGUAGE.str_Btn_GRAF_RIGHTALL
            UltraButton_Tisak.Text = mod_LANGUAGE.str_Btn_ISPIS

            ' Detalji dokumenta
            UltraButton_DetaljiDokumenta.Text = mod_LANGUAGE.str_Btn_DETALJI_DOKUMENTA

            ' Uredi dokument
            UltraButton_UrediDokument.Text = str_Btn_UREDI_DOKUMENT

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------
    ' Name: SetData
    ' Desc: set data to form
    ' -------------------------------------------------------------------------------------
    Sub SetData(ByVal inObj As cls_sklad_REPORT_Sirovina_Info_Full)
        ' CurrentObj is assigned first because every later line, Display_UTROSAK_PO_PLACANJIMA and
        ' Reload_DATA all read it rather than inObj. If inObj is Nothing, CurrentObj becomes
        ' Nothing, the next line throws, and the error is logged.
        Try
            ' Set object to current obj
            CurrentObj = inObj

            ' The header shows the material name followed by the range in day-first form, e.g.
            ' "Name (dd.MM.yyyy - dd.MM.yyyy)".
            lbl_sirovina.Text = CurrentObj.SirovinaObj.Naziv & " (" & CurrentObj.DateStart.ToString("dd.MM.yyyy") & " - " & CurrentObj.DateEnd.ToString("dd.MM.yyyy") & ")"

            ' Set Summary Values
            lbl_start_stanje_kol.Text = CurrentObj.v_kartica_Start_KOLICINA.ToString("###,##0.000")
            lbl_start_srednja_cijena.Text = CurrentObj.v_kartica_Start_CIJENA_PROSJECNA.ToString("####,##0.00")
            lbl_start_stanje_fin.Text = CurrentObj.v_kartica_Start_UKUPNO.ToString("####,##0.00")

            lbl_end_stanje_kol.Text = CurrentObj.v_kartica_End_KOLICINA.ToString("###,##0.000")
            lbl_end_srednja_cijena.Text = CurrentObj.v_kartica_End_CIJENA_PROSJECNA.ToString("####,##0.00")
            lbl_end_stanje_fin.Text = CurrentObj.v_kartica_End_UKUPNO.ToString("####,##0.00")


            lbl_ukupna_nabava_kol.Text = CurrentObj.v_kartica_Ulaz_KOLICINA.ToString("###,##0.000")
            lbl_ukupna_nabava_fin.Text = CurrentObj.v_kartica_Ulaz_UKUPNO.ToString("####,##0.00")

            lbl_ukupan_utrosak_kol.Text = CurrentObj.v_kartica_Izlaz_KOLICINA.ToString("###,##0.000")
            lbl_ukupan_utrosak_fin.Text = CurrentObj.v_kartica_Izlaz_UKUPNO.ToString("####,##0.00")

            ' The payment-type breakdown comes from a separate table on CurrentObj, so it must run
            ' after CurrentObj is assigned.
            Display_UTROSAK_PO_PLACANJIMA()

            lbl_primke_kol.Text = CurrentObj.var_Period_Primke_KOLICINA.ToString("###,##0.000")
            lbl_primke_fin.Text = CurrentObj.var_Period_Primke_UKUPNO.ToString("####,##0.00")

            lbl_izdatnice_kol.Text = CurrentObj.var_Period_Izdatnice_KOLICINA.ToString("###,##0.000")
            lbl_izdatnice_fin.Text = CurrentObj.var_Period_Izdatnice_UKUPNO.ToString("####,##0.00")

            lbl_otpisi_kol.Text = CurrentObj.var_Period_Otpis_KOLICINA.ToString("###,##0.000")
            lbl_otpisi_fin.Text = CurrentObj.var_Period_Otpis_UKUPNO.ToString("####,##0.00")

            lbl_inventure_kol.Text = CurrentObj.var_Period_Inventura_KOLICINA.ToString("###,##0.000")
            lbl_inventure_fin.Text = CurrentObj.var_Period_Inventura_UKUPNO.ToString("####,##0.00")

            lbl_racuni_kol.Text = CurrentObj.var_Period_Prodaja_KOLICINA.ToString("###,##0.000")
            lbl_racuni_fin.Text = CurrentObj.var_Period_Prodaja_UKUPNO.ToString("####,##0.00")

            ' Set List Data
            UltraGrid_Main.DataSource = CurrentObj.DTable_KARTICA_SIROVINE_PERIOD


            ' Set COLORS BASED ON ROW - values
            RedisplayRowColors_BasedOnTypeValues()

            ' Mark GRID TITLE
            UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count


            ' Set Graph Chart Column Data
            SET_GUI_FORMS_ULTRACHART_COLUMN(UltraChart_Main, CurrentObj.DTable_KARTICA_SIROVINE_PERIOD, CurrentObj.DTable_KARTICA_SIROVINE_PERIOD.DefaultView, "Datum", "Ukupno_Stanje", "<DATA_VALUE:###,0.0000>")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------
    ' Name: Reload_DATA
    ' Desc: Reload data
    ' -------------------------------------------------------------------------------------
    Sub Reload_DATA()
        Try
            ' The form is repainted and pending messages are processed before the database call,
            ' so the screen is current while the query runs.
            Me.Refresh()
            Application.DoEvents()

            ' The value passed on is the zero-based ActiveRow.Index plus one; for example, the
            ' third row (Index 2) gives 3. If there is no active row, -1 is passed.
            Dim i_selected_row_index As Integer = -1
            If (UltraGrid_Main.ActiveRow Is Nothing = False) Then
                i_selected_row_index = UltraGrid_Main.ActiveRow.Index + 1
            End If

            ' The query asks again for the same material ID and the same start and end dates as
            ' the current report, so the reloaded card covers the identical period; it fails if
            ' CurrentObj was never set.
            Dim CurrentObjView As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(CurrentObj.SirovinaObj.ID, CurrentObj.DateStart, CurrentObj.DateEnd, CurrentObj.DateEnd, Date.MinValue)
            ' SetData rebinds the grid, which resets the selection; this is why the index is saved
            ' first and restored afterwards.
            SetData(CurrentObjView)

            mod_ultra_grid_SelectRow_ByIndex(UltraGrid_Main, i_selected_row_index)

        Catch ex As Exception
            ' Unlike the other handlers, a reload failure is also shown to the user, because the
            ' reload is started on request and would otherwise fail silently.
            Dim frmM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmM.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("456745645405" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------
    ' Name: Display_UTROSAK_PO_PLACANJIMA
    ' Desc: Display consumption by payment type
    ' -------------------------------------------------------------------------------------
    Sub Display_UTROSAK_PO_PLACANJIMA()
        Try
            ' CREATE HEADER LABEL for UTROSAK_PO_PLACANJIMA
            Dim s_UTROSAK_PO_PLACANJIMA_HEADER As String = ""
            ' The header uses the same widths as the rows (20, 12, 12 and 14, 58 characters in
            ' all). The name is left-aligned by padding after it and the numbers are right-aligned
            ' by padding before them, so the columns line up when the label uses a fixed-width
            ' font.
            s_UTROSAK_PO_PLACANJIMA_HEADER = s_UTROSAK_PO_PLACANJIMA_HEADER & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(str_VRSTA_PLACANJA, 20)
            s_UTROSAK_PO_PLACANJIMA_HEADER = s_UTROSAK_PO_PLACANJIMA_HEADER & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_PROSJ_CIJENA, 12)
            s_UTROSAK_PO_PLACANJIMA_HEADER = s_UTROSAK_PO_PLACANJIMA_HEADER & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_KOLICINA, 12)
            s_UTROSAK_PO_PLACANJIMA_HEADER = s_UTROSAK_PO_PLACANJIMA_HEADER & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_UKUPNO, 14)
            lbl_utrosak_po_placanjima_header.Text = s_UTROSAK_PO_PLACANJIMA_HEADER

            ' FILL LABEL FOR UTROSAK_PO_PLACANJIMA
            Dim s_UTROSAK_PO_PLACANJIMA As String = ""

            ' Each payment-type row becomes one text line; with an empty table, the label ends up
            ' as an empty string under its header.
            For Each drRow As DataRow In CurrentObj.DTable_Period_NACINI_PLACANJA.Rows
                Dim np_name As String = mod_convert_data_DB_To_APP_Get_TEXT(drRow("np_name"))
                Dim Prosj_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(drRow("Izlaz_Prosjecna_Cijena"))
                Dim Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(drRow("Izlaz_Kolicina"))
                Dim Ukupno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(drRow("Izlaz_Ukupno"))

                s_UTROSAK_PO_PLACANJIMA = s_UTROSAK_PO_PLACANJIMA & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(np_name, 20)
                s_UTROSAK_PO_PLACANJIMA = s_UTROSAK_PO_PLACANJIMA & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(Prosj_Cijena.ToString("####,##0.00"), 12)
                s_UTROSAK_PO_PLACANJIMA = s_UTROSAK_PO_PLACANJIMA & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(Kolicina.ToString("###,##0.000"), 12)
                s_UTROSAK_PO_PLACANJIMA = s_UTROSAK_PO_PLACANJIMA & mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(Ukupno.ToString("####,##0.00"), 14)
                ' Every line ends with CRLF, and the Trim below removes the final trailing line
                ' break so the label has no blank last line.
                s_UTROSAK_PO_PLACANJIMA = s_UTROSAK_PO_PLACANJIMA & vbCrLf
            Next

            lbl_utrosak_po_placanjima.Text = s_UTROSAK_PO_PLACANJIMA.Trim

        Catch ex As Exception
            ' If the loop throws, the header has already been updated while the body label keeps
            ' its previous text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("192034672" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
