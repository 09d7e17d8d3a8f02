''' <summary>
''' Shows one basic financial report object as fixed-width text in the rtxt rich text box, and hands
''' the same object to POS print, A4 print, PDF and e-mail output. The caller must store the object
''' with SetData_FINANC_OSNOVNO before the form loads, because the Load handler goes straight to
''' DisplayResult_FINANC_OSNOVNO. That method rebuilds the whole text and records highlight ranges
''' in the two pos_StartColor arrays. DisplayResult_SET_SELECTION_COLOR reads those arrays, so it
''' runs at the end of every rebuild and again after each font change. Keys and on-screen buttons
''' lead to the same font, print and close actions, and Display_GUI picks which of the two is
''' offered from the program type. Every method catches its own exceptions and logs them with a
''' fixed numeric code rather than passing them to callers.
''' </summary>
Public Class frm_Izvj_Fin_OSNOVNO

    ''' <summary>
    ''' Report object being shown. It is set through SetData_FINANC_OSNOVNO and read by the display
    ''' and every output method, so it must not be Nothing when the form loads.
    ''' </summary>
    Public varCurrentObj_Fin_Osnovno As cls_izvj_Fin_OSNOVNO

    ''' <summary>
    ''' Start offsets in rtxt of the text to highlight, paired index by index with
    ''' pos_StartColor_Length. Each rebuild sizes both arrays to five slots, and any unused slot
    ''' stays at offset 0 with length 0, so it colors nothing.
    ''' </summary>
    Private pos_StartColor_Position() As Integer
    Private pos_StartColor_Length() As Integer

    ''' <summary>
    ''' Column widths in characters for the monospaced layout. A full line is 40 characters, split
    ''' either into two 20-character cells for label and value rows or into 14 + 13 + 13 for the
    ''' three-amount rows of the tax recap, which also total 40.
    ''' </summary>
    Private v_NR_TOTAL_LENGTH As Integer = 40
    Private v_NR_HALF_LENGTH As Integer = 20
    Private v_NR_COL3_1_LENGTH As Integer = 14
    Private v_NR_COL3_2_LENGTH As Integer = 13
    Private v_NR_COL3_3_LENGTH As Integer = 13

    ''' <summary>
    ''' InitializeComponent must come first because Display_GUI and SetAllStaticStrings both touch
    ''' the designer's controls. The report text is not built here but on Load, after the data
    ''' object has been set.
    ''' </summary>
    Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("55019000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminReport_ResultText_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Building the text on Load rather than in the constructor lets the caller create the
            ' form, pass the data with SetData_FINANC_OSNOVNO, and only then show it.
            DISPLAY_RESULT_BASED_ON_SET_VALUES()
        Catch ex As Exception
            mod_log_ErrorFileWrite("55019001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminReport_ResultText_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Oemplus and OemMinus are the main-keyboard plus and minus keys, not the numeric
            ' keypad ones. F10 and F11 open the memFrm_Calculator and memFrm_Calendar forms
            ' modally.
            If e.KeyCode = Keys.F7 Then StartOption_PRINT()
            If e.KeyCode = Keys.Oemplus Then IncrementFont()
            If e.KeyCode = Keys.OemMinus Then DecrementFont()
            If e.KeyCode = Keys.F10 Then memFrm_Calculator.ShowDialog()
            If e.KeyCode = Keys.F11 Then memFrm_Calendar.ShowDialog()
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns Cancel to
            ' the caller.
            If e.KeyCode = Keys.Escape Then DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("55019002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            ' Only the caption, the three action buttons that carry text, and the F-options label
            ' get strings here; the up, down and cancel buttons are left as designed.
            Me.Text = str_frmReportFin_Caption
            UltraButton_Plus.Text = str_Btn_PLUS
            UltraButton_Minus.Text = str_Btn_MINUS
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lab_F_options.Text = str_frmReportFin_Foptions_Osnovno

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData_FINANC_OSNOVNO(ByVal IN_OBJ As cls_izvj_Fin_OSNOVNO)
        Try

            ' This only stores the reference and redraws nothing. If it is called after the form
            ' is shown, the old text stays until DISPLAY_RESULT_BASED_ON_SET_VALUES runs.
            varCurrentObj_Fin_Osnovno = IN_OBJ

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DISPLAY_RESULT_BASED_ON_SET_VALUES()
        Try

            ' Single entry point for redrawing; it delegates to the one report layout this form
            ' has.
            DisplayResult_FINANC_OSNOVNO()

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colors each recorded range with the skin's selected foreground color. It depends on
    ''' DisplayResult_FINANC_OSNOVNO having sized the two arrays first. Before that they are
    ''' Nothing, so reading Length throws and the outer catch logs it.
    ''' </summary>
    Public Sub DisplayResult_SET_SELECTION_COLOR()
        Try

            Dim i As Integer
            For i = 0 To pos_StartColor_Position.Length - 1
                ' Each range has its own silent catch, so one bad offset does not stop the
                ' remaining ranges from being colored.
                Try
                    rtxt.SelectionStart = pos_StartColor_Position(i)
                    rtxt.SelectionLength = pos_StartColor_Length(i)
                    rtxt.SelectionColor = ObjSkin_FORMS.RText_ForeColor_Selected
                Catch ex2 As Exception
                End Try
            Next i
            ' Collapsing the selection to offset 0 leaves no text selected and the caret at the
            ' top once coloring is done.
            rtxt.SelectionStart = 0
            rtxt.SelectionLength = 0

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "DISPLAY GUI and LANG"
    ''' <summary>
    ''' Styles the form and controls from the skin, then chooses between keyboard-driven and
    ''' button-driven use.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            SET_GUI_FORMS_RICH_TEXTBOX(rtxt)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            '------------ vidljivost
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode the text box fills the form, the buttons are hidden and the F-options
                ' label is shown, so the keys are the way in. Any other program type shows the
                ' buttons and hides that label.
                rtxt.Dock = DockStyle.Fill
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_Plus.Visible = False
                Me.UltraButton_Minus.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_Plus.Visible = True
                Me.UltraButton_Minus.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Font Buttons"
    ''' <summary>
    ''' Grows the font by one point, stopping at 16, for example from 10 to 11. The font is always
    ''' rebuilt as bold Courier New, a fixed-width face that the padded columns need to stay
    ''' aligned. The Single size is converted to Integer before the check.
    ''' </summary>
    Public Sub IncrementFont()
        Try

            Dim f As Integer = rtxt.Font.Size
            If f <> 16 Then
                Dim fNew As New Font("Courier New", f + 1, FontStyle.Bold)
                rtxt.Font = fNew
            End If

            ' Reapplies the highlight colors to the stored ranges once the new font is in place.
            DisplayResult_SET_SELECTION_COLOR()

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of IncrementFont that steps down one point with a floor of 8. For example 9 becomes
    ''' 8, and the size then goes no lower.
    ''' </summary>
    Public Sub DecrementFont()
        Try

            Dim f As Integer = rtxt.Font.Size
            If f <> 8 Then
                Dim fNew As New Font("Courier New", f - 1, FontStyle.Bold)
                rtxt.Font = fNew
            End If

            DisplayResult_SET_SELECTION_COLOR()

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019012" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "DISPLAY REPORT RESULT"
    ''' <summary>
    ''' Rebuilds the whole report text from varCurrentObj_Fin_Osnovno in a fixed order: header with
    ''' date, totals, a cash block for daily reports, receipt counts, then the tax recap if it has
    ''' rows. Each highlight offset is read from rtxt.Text.Length just before its piece is appended,
    ''' so it is the index where that piece starts.
    ''' </summary>
    Public Sub DisplayResult_FINANC_OSNOVNO()
        Try

            ' ReDim to 4 gives five zeroed slots, 0 to 4, so ranges from a previous run never
            ' carry over. Slot 0 is the title, 1 the date, 2 the total and 3 the cash amount.
            ReDim pos_StartColor_Position(4)
            ReDim pos_StartColor_Length(4)

            ' The text is cleared first, so the title's start offset is 0.
            rtxt.Text = ""

            Dim var_NAZIV_TEXT, var_Datum_TEXT As String

            '------------ RUN R - OSNOVNO --> IZVJESTAJ
            If varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then

                '------------ MAIN TITLE
                pos_StartColor_Position(0) = rtxt.Text.Length
                ' The title range length includes the line break between the two caption lines, so
                ' both lines are highlighted as one range.
                var_NAZIV_TEXT = str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N & vbNewLine & str_frmReportFin_Caption_OSNOVNO
                pos_StartColor_Length(0) = var_NAZIV_TEXT.Length
                rtxt.Text = rtxt.Text & var_NAZIV_TEXT & vbNewLine

                '------------ ZA DAN
                rtxt.Text = rtxt.Text & str_PT_ZA_DAN & " "
                ' For DNEVNO the date is a single day, 10 characters in dd.MM.yyyy. The label and
                ' a space come before it on the same line and are not highlighted.
                var_Datum_TEXT = varCurrentObj_Fin_Osnovno.SelectedDay.ToString("dd.MM.yyyy")
                pos_StartColor_Position(1) = rtxt.Text.Length
                pos_StartColor_Length(1) = var_Datum_TEXT.Length
                rtxt.Text = rtxt.Text & var_Datum_TEXT & vbNewLine & vbNewLine & vbNewLine

            ElseIf varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                '------------ MAIN TITLE
                pos_StartColor_Position(0) = rtxt.Text.Length
                var_NAZIV_TEXT = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & vbNewLine & str_frmReportFin_Caption_OSNOVNO
                pos_StartColor_Length(0) = var_NAZIV_TEXT.Length
                rtxt.Text = rtxt.Text & var_NAZIV_TEXT & vbNewLine

                '------------ ZA PERIOD
                rtxt.Text = rtxt.Text & str_PT_ZA_PERIOD & " "
                ' For PERIOD the range is two dates joined by " - ", which makes 23 characters.
                var_Datum_TEXT = varCurrentObj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " &
                                 varCurrentObj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy")
                pos_StartColor_Position(1) = rtxt.Text.Length
                pos_StartColor_Length(1) = var_Datum_TEXT.Length
                rtxt.Text = rtxt.Text & var_Datum_TEXT & vbNewLine & vbNewLine & vbNewLine

            ElseIf varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                '------------ MAIN TITLE
                pos_StartColor_Position(0) = rtxt.Text.Length
                ' VRIJEME reuses the PERIOD title.
                var_NAZIV_TEXT = str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N & vbNewLine & str_frmReportFin_Caption_OSNOVNO
                pos_StartColor_Length(0) = var_NAZIV_TEXT.Length
                rtxt.Text = rtxt.Text & var_NAZIV_TEXT & vbNewLine

                '------------ ZA PERIOD
                rtxt.Text = rtxt.Text & str_PT_ZA_PERIOD & vbNewLine
                ' With hours and minutes the range is 35 characters. The label therefore ends with
                ' a line break instead of a space, so the range starts its own line.
                var_Datum_TEXT = varCurrentObj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & " - " &
                                 varCurrentObj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")
                pos_StartColor_Position(1) = rtxt.Text.Length
                pos_StartColor_Length(1) = var_Datum_TEXT.Length
                rtxt.Text = rtxt.Text & var_Datum_TEXT & vbNewLine & vbNewLine & vbNewLine
            End If


            '------------ PROMET PO SVIM PLACANJIMA
            rtxt.Text = rtxt.Text & "   " & str_frmReportFin_PROMET_PO_SVIM_PLACANJIMA

            rtxt.Text = rtxt.Text & vbNewLine

            '------------ OSNOVICA
            rtxt.Text = rtxt.Text & vbNewLine
            ' Label and value rows pad the label after, and the value before, to v_NR_HALF_LENGTH
            ' each, across one 40-character line. The "####,##0.00" format always shows two
            ' decimals and at least one integer digit, with separators from the current culture;
            ' 1234.5 shows as 1,234.50 under comma grouping and a point decimal.
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_OSNOVICA, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.tot_OSNOVICA.ToString("####,##0.00"), v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ PDV
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_PDV, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.tot_PDV.ToString("####,##0.00"), v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ PNP
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_PNP, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.tot_PNP.ToString("####,##0.00"), v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ UKUPNO
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_UKUPNO, v_NR_HALF_LENGTH)
            ' The total's highlight starts where the value cell begins and spans v_NR_HALF_LENGTH
            ' characters, so it covers the whole padded cell rather than the digits alone.
            pos_StartColor_Position(2) = rtxt.Text.Length
            pos_StartColor_Length(2) = v_NR_HALF_LENGTH
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.tot_TOTAL.ToString("####,##0.00"), v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '==================================================================================================================
            '------------ GOTOVINA
            If varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                '------------ PRAZAN RED
                rtxt.Text = rtxt.Text & vbNewLine
                '------------ STANJE GOTOVINE U BLAGAJNI
                rtxt.Text = rtxt.Text & "      " & str_frmReportFin_STANJE_GOTOVINE_U_BLAGAJNI
                ' The cash block appears only for DNEVNO reports, so slot 3 stays an empty range
                ' for the other period types.
                rtxt.Text = rtxt.Text & vbNewLine

                '------------ PRAZAN RED
                rtxt.Text = rtxt.Text & vbNewLine
                '------------ DNEVNI POLOG
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_DNEVNI_POLOG, v_NR_HALF_LENGTH)
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.DnevniPolog.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                rtxt.Text = rtxt.Text & vbNewLine

                '------------ GOTOVINA U BLAGAJNI
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_GOTOVINA_U_BLAGAJNI, v_NR_HALF_LENGTH)
                ' Slot 3 highlights the cash-in-register value cell in the same way as the total.
                pos_StartColor_Position(3) = rtxt.Text.Length
                pos_StartColor_Length(3) = v_NR_HALF_LENGTH
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.UkupnoUKasi.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                rtxt.Text = rtxt.Text & vbNewLine
            End If
            '==================================================================================================================

            '------------ UKUPAN BROJ RACUNA
            rtxt.Text = rtxt.Text & vbNewLine
            rtxt.Text = rtxt.Text & vbNewLine
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_UKUPAN_BROJ_RACUNA, v_NR_HALF_LENGTH)
            ' UkupanBrojRacuna, PocetniRacunFull and ZavrsniRacunFull are passed as they are,
            ' without the amount format, and fill the same right-hand cell.
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.UkupanBrojRacuna, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ POCETNI RACUN U PERIODU
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_POCETNI_RACUN, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.PocetniRacunFull, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ ZAVRSNI RACUN U PERIODU
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_PT_ZAVRSNI_RACUN, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_Osnovno.ZavrsniRacunFull, v_NR_HALF_LENGTH)
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ Visi spen
            rtxt.Text = rtxt.Text & vbNewLine
            rtxt.Text = rtxt.Text & vbNewLine
            rtxt.Text = rtxt.Text & vbNewLine

            '------------ REKAP
            If (varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows.Count <> 0) Then
                '------------ Rekapitulacija pdv-a
                rtxt.Text = rtxt.Text & str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt.Text = rtxt.Text & vbNewLine
                rtxt.Text = rtxt.Text & str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt.Text = rtxt.Text & vbNewLine
                ' The header takes two lines, matching the two-line layout of each entry, and is
                ' framed by full-width rules of v_NR_TOTAL_LENGTH.
                rtxt.Text = rtxt.Text & mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text = rtxt.Text & vbNewLine

                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                rtxt.Text = rtxt.Text & vbNewLine

                ' The second header line uses the three narrower cells, 14 + 13 + 13 = 40,
                ' right-aligned like the amounts written under them.
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                rtxt.Text = rtxt.Text & vbNewLine

                rtxt.Text = rtxt.Text & mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text = rtxt.Text & vbNewLine

                Dim icnt As Integer
                Dim gPDV, gPNP, gOSNOVICA, gTOTAL As Double
                Dim nazRekap As String
                Dim pdvName, pnpName As String

                For icnt = 0 To varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows.Count - 1
                    ' Each row must have PDV, PNP, OSNOVICA, TOTAL, gpdv_name and gpnp_name
                    ' columns. The values go through the shared DB-to-application converters
                    ' before they are formatted.
                    gPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows(icnt)("PDV"))
                    gPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows(icnt)("PNP"))
                    gOSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows(icnt)("OSNOVICA"))
                    gTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows(icnt)("TOTAL"))

                    pdvName = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows(icnt)("gpdv_name"))
                    pnpName = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows(icnt)("gpnp_name"))
                    ' The entry's label combines the row's two tax names through
                    ' mod_public_Get_CombinedPorezName.
                    nazRekap = mod_PUBLIC_FUNCTIONS.mod_public_Get_CombinedPorezName(pdvName, pnpName)

                    rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_AFTER(nazRekap, v_NR_HALF_LENGTH)
                    rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(gOSNOVICA.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt.Text = rtxt.Text & vbNewLine

                    rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(gPDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                    rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(gPNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                    rtxt.Text = rtxt.Text & mod_text_format_Add_SPACES_BEFORE(gTOTAL.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)

                    ' A blank line follows every entry except the last, so the text ends right
                    ' after the final amounts. With three rows, two separators are written.
                    If icnt <> varCurrentObj_Fin_Osnovno.RekapitulacijaPoreza_DTable.Rows.Count - 1 Then
                        rtxt.Text = rtxt.Text & vbNewLine
                        rtxt.Text = rtxt.Text & vbNewLine
                    End If
                Next
            End If

            '------------ COLOR
            DisplayResult_SET_SELECTION_COLOR()

        Catch ex As Exception
            ' Errors here are shown to the user in full as well as logged. Because the coloring
            ' call sits inside the Try, a failure leaves the partial text uncolored.
            Dim f As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()

            mod_log_ErrorFileWrite("55019020" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "OPTION BUTTONS"
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_Cancel.Click, UltraButton_Plus.Click, UltraButton_Minus.Click, UltraButton_Tisak.Click
        Try

            ' One handler serves all six buttons and dispatches on the control's Name. Renaming a
            ' button in the designer makes its Case stop matching without any error.
            Dim f_ULTBUTT As Infragistics.Win.Misc.UltraButton = sender

            Select Case f_ULTBUTT.Name
                Case "UltraButton_up"
                    ' Up and down are passed to Keyboard_SimulateClick by key name rather than
                    ' handled in this form.
                    Keyboard_SimulateClick("Arrow_up")

                Case "UltraButton_down"
                    Keyboard_SimulateClick("Arrow_down")

                Case "UltraButton_Plus"
                    IncrementFont()

                Case "UltraButton_Minus"
                    DecrementFont()

                Case "UltraButton_Tisak"
                    StartOption_PRINT()

                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("55019027" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "OPTION START PRINT"
    ''' <summary>
    ''' Opens the output chooser with Excel disabled, then runs the action for the returned index: 1
    ''' POS print, 2 A4, 3 PDF, 5 e-mail. Any other value, such as 4, does nothing.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try

            Dim f As New frm_Pub_PRINT_SELECT()
            f.btn_print_excel.Enabled = False
            f.ShowDialog()

            'BLANK
            Me.Refresh()
            ' Refresh and DoEvents let this form repaint where the closed chooser was before the
            ' chosen action starts.
            Application.DoEvents()

            Select Case f.v_Selected_Index
                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 5
                    StartOption_EMAIL_SEND()
            End Select
            f.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("45443360800" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try

            ' The POS dialog gets the printer configuration and the report total when it is
            ' constructed, then the whole report object and its print index.
            Dim f As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, varCurrentObj_Fin_Osnovno.tot_TOTAL)
            f.SetPrintObjectAndIndex(varCurrentObj_Fin_Osnovno, Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO)
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("45443360801" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try

            Dim f As New frm_Pub_PRINT_A4()
            ' A4 output receives the same object and PRINT_IZVJ_FIN_OSNOVNO index as the POS path.
            f.StartPrint_A4_SetData(varCurrentObj_Fin_Osnovno, Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO)
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("45443360802" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try

            ' The name is premises code and device code joined by "_", then the title and the date
            ' or date range. For the VRIJEME type the range also carries the time.
            Dim fName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            ' If the period type matches none of the three branches, the name is only the code
            ' prefix with a trailing space.
            If varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                fName = fName & str_Report_Title_FIN_OSNOVNO & " " & varCurrentObj_Fin_Osnovno.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                fName = fName & str_Report_Title_FIN_OSNOVNO & " " & varCurrentObj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                ' Times are written as HH.mm here, unlike HH:mm on screen, because a colon is not
                ' allowed in Windows file names.
                fName = fName & str_Report_Title_FIN_OSNOVNO & " " & varCurrentObj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy HH.mm") & "-" & varCurrentObj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy HH.mm")
            End If

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO, fName, varCurrentObj_Fin_Osnovno)
        Catch ex As Exception
            ' The user sees only ex.Message, while the log keeps the full ex.ToString.
            Dim f As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            f.Dispose()

            mod_log_ErrorFileWrite("45443360803" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try

            ' Builds exactly the same name as StartOption_CREATE_PDF, so both copies have to be
            ' changed together to keep PDF and e-mail names alike.
            Dim fName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " "
            If varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                fName = fName & str_Report_Title_FIN_OSNOVNO & " " & varCurrentObj_Fin_Osnovno.SelectedDay.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                fName = fName & str_Report_Title_FIN_OSNOVNO & " " & varCurrentObj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & varCurrentObj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy")
            ElseIf varCurrentObj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                fName = fName & str_Report_Title_FIN_OSNOVNO & " " & varCurrentObj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy HH.mm") & "-" & varCurrentObj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy HH.mm")
            End If

            ' The e-mail helper gets the same print index, name and object as the PDF helper.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_FIN_OSNOVNO, fName, varCurrentObj_Fin_Osnovno)
        Catch ex As Exception
            Dim f As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            f.Dispose()

            mod_log_ErrorFileWrite("45443360804" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
