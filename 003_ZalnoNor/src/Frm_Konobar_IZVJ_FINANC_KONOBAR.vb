''' <summary>
''' Shows one waiter's turnover report as a modal dialog: header labels for name, date or period,
''' total and daily deposit, and a text box that lists turnover per payment method. The constructor
''' styles the controls and fills the fixed captions. The caller must then call SetData before
''' showing the form, because the Load handler reads CurrentDetailObj's two payment tables and
''' appends one text row per table row. Printing, via F7 or the print button, hands the same object
''' to the POS print dialog. Font size can be stepped between 8 and 14.
''' </summary>
Public Class frm_Konobar_IZVJ_FINANC_KONOBAR

    ''' <summary>
    ''' Report data supplied by SetData; Load, printing and the header labels all read from it, so
    ''' it must be set before the form loads.
    ''' </summary>
    Public CurrentDetailObj As cls_izvj_Fin_KONOBAR_PROMET

    ''' <summary>
    ''' Full width of a report line; the two columns below each get the half width, so together they
    ''' span 40 characters.
    ''' </summary>
    Dim v_NR_TOTAL_LENGTH As Integer = 40
    Dim v_NR_HALF_LENGTH As Integer = 20

    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Styling runs before the captions are set. SetAllStaticStrings clears lbl_Stat_3, and
            ' SetData later fills it according to the period type.
            Me.Display_GUI()
            Me.SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891000" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Private Sub frm_Konobar_DnevniUtrzak_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The report text is built once, on load. Because rows are appended with &=, a second
            ' call would add the whole report again below the first.
            Me.DisplayResult_FINANC_PO_VRSTAMA_PLACANJA()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Konobar_DnevniUtrzak_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            'PC VERSION
            If (e.KeyCode = Keys.F7) Then
                Me.StartOption_PRINT()
            ElseIf (e.KeyCode = Keys.Oemplus) Then
                Me.IncrementFont()
            ElseIf (e.KeyCode = Keys.OemMinus) Then
                Me.DecrementFont()
            ElseIf (e.KeyCode = Keys.F10) Then
                memFrm_Calculator.ShowDialog()
            ElseIf (e.KeyCode = Keys.F11) Then
                memFrm_Calendar.ShowDialog()
            ElseIf (e.KeyCode = Keys.Escape) Then
                ' Setting DialogResult on a modal form closes it. Escape returns Cancel, while the
                ' touch close button below returns OK.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Print_Click(sender As Object, e As EventArgs) Handles UltraButton_Print.Click
        Try
            Me.StartOption_PRINT()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891004" & vbCrLf & ex.ToString)
        End Try
    End Sub

#Region "STATIC FUNCTIONS"

    Public Sub SetData(inObj As cls_izvj_Fin_KONOBAR_PROMET)
        Try
            Me.CurrentDetailObj = inObj

            ' In daily mode the header shows one date and the daily deposit. For a period it shows
            ' a start-end range and blanks the deposit value and its caption, since there is no
            ' single daily deposit. Example for daily mode: a deposit of 1234.5 shows as 1,234.50
            ' under an English culture.
            If (Me.CurrentDetailObj.enum_PeriodType = Enum_Period_Type.DNEVNO) Then
                Me.lbl_time.Text = Me.CurrentDetailObj.SelectedDay.ToString("dd.MM.yyyy")
                Me.lbl_Polog.Text = Me.CurrentDetailObj.DnevniPolog.ToString("####,##0.00")
                ' This overrides the empty lbl_Stat_3 left by SetAllStaticStrings. That works
                ' because SetData runs after the constructor.
                Me.lbl_Stat_3.Text = str_PT_NADNEVAK
            Else
                Me.lbl_time.Text = Me.CurrentDetailObj.SelectedDay_START.ToString("dd.MM.yyyy") & " - " & Me.CurrentDetailObj.SelectedDay_END.ToString("dd.MM.yyyy")
                Me.lbl_Polog.Text = ""
                Me.lbl_Stat_4.Text = ""
                Me.lbl_Stat_3.Text = str_PT_PERIOD
            End If
            
            Me.lbl_kon_name.Text = Me.CurrentDetailObj.Konobar_Name
            Me.lbl_Iznos.Text = Me.CurrentDetailObj.tot_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Kon_FinIzvj_MainLabel

            Me.lbl_main.Text = frm_Kon_FinIzvj_MainLabel

            Me.lbl_Stat_1.Text = str_PT_NAZIV_KONOBARA
            Me.lbl_Stat_2.Text = str_PT_OSTVARENI_PROMET

            Me.lbl_Stat_3.Text = ""
            ' Set in the constructor for every report, and cleared again by SetData when the
            ' report covers a period rather than a day.
            Me.lbl_Stat_4.Text = str_PT_UKUPAN_DNEVNI_POLOG


            Me.lab_F_options.Text = frm_Kon_FinIzvj_Foptions


            Me.UltraButton_Plus.Text = str_Btn_PLUS
            Me.UltraButton_Minus.Text = str_Btn_MINUS
            Me.UltraButton_Print.Text = str_Btn_ISPIS

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayResult_FINANC_PO_VRSTAMA_PLACANJA()
        Try
            Dim v_np_ID As Integer
            Dim v_lineCount As Integer
            Dim v_Value_Total As Double

            '-----------------------------------------------------------------------------------------------------
            Me.rtxt.Text &= str_frmReportFin_Caption_LINEFULL
            Me.rtxt.Text &= vbCrLf

            Me.rtxt.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
            Me.rtxt.Text &= vbCrLf

           

            ' An empty table still leaves its caption in the text but adds no rows and no trailing
            ' blank line. The same holds for the system-named table below.
            If (Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0) Then
                v_lineCount = Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count

                For v_np_ID = 0 To v_lineCount - 1

                    ' TOTAL is converted with CDbl, so a DBNull value in that column raises an
                    ' error and stops the report at that row.
                    v_Value_Total = CDbl(Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(v_np_ID).Item("TOTAL"))
                 
                    ' Each row puts the payment name, from np_name, in the first half width and
                    ' the right-aligned amount in the second. Both calls use 20, so a row is meant
                    ' to fill the 40-column line.
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(v_np_ID).Item("np_name")), v_NR_HALF_LENGTH)
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(v_Value_Total.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    Me.rtxt.Text &= vbCrLf

                Next
                Me.rtxt.Text &= vbCrLf
            End If

            '-----------------------------------------------------------------------------------------------------
            'NACIN PLACANJA NAZVAN PO NASIM SISTEMSKIM POSTAVKAMA
            '-----------------------------------------------------------------------------------------------------

            Me.rtxt.Text &= str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            Me.rtxt.Text &= vbCrLf

            If (Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0) Then
                v_lineCount = Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count

                For v_np_ID = 0 To v_lineCount - 1

                    v_Value_Total = CDbl(Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(v_np_ID).Item("TOTAL"))

                    ' Same layout as the first section, but the name comes from sypl_name_long:
                    ' payment methods named by the program's own system settings rather than the
                    ' detail names.
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.CurrentDetailObj.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(v_np_ID).Item("sypl_name_long")), v_NR_HALF_LENGTH)
                    Me.rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(v_Value_Total.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    Me.rtxt.Text &= vbCrLf

                Next
                Me.rtxt.Text &= vbCrLf
            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one also shows the exception in a message box. An
            ' error here usually means the report stayed incomplete, for example when
            ' CurrentDetailObj was not set before load.
            Dim myForm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            myForm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT()
        Try
            ' The POS print dialog gets the printer configuration and the report total. It then
            ' gets the whole report object and the print index that selects the per-payment-method
            ' waiter layout.
            Dim myForm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Me.CurrentDetailObj.tot_TOTAL)
            myForm.SetPrintObjectAndIndex(Me.CurrentDetailObj, Enum_PrintIndex.PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_KONOBAR)
            myForm.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            '1. FORM 
            '---------------------------------------------------------------------------------------------------
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kon_name)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_Iznos)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_time)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_Polog)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_4)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            SET_GUI_FORMS_RICH_TEXTBOX(Me.rtxt)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Print)

            '2. VISIBLE CONTROLS DEPEND ON VERSION
            '---------------------------------------------------------------------------------------------------
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then

                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_Plus.Visible = False
                Me.UltraButton_Minus.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Print.Visible = False

                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_Plus.Visible = True
                Me.UltraButton_Minus.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Print.Visible = True

                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891008" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub IncrementFont()
        Try
            Dim v_Current_FontSize As Integer

            ' CInt rounds the fractional point size, so a size of 9.75 counts as 10 and becomes
            ' 11. Each step rebuilds the font as bold Courier New, and growth stops once the
            ' rounded size equals 14.
            v_Current_FontSize = CInt(Me.rtxt.Font.Size)
            If (v_Current_FontSize <> 14) Then
                Dim newFont As New Font("Courier New", v_Current_FontSize + 1, FontStyle.Bold)
                Me.rtxt.Font = newFont
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub DecrementFont()
        Try
            Dim v_Current_FontSize As Integer

            ' Mirror of IncrementFont: the size shrinks one point per call and stops when the
            ' rounded size equals 8. A size of 8.25 counts as 8 and is left unchanged.
            v_Current_FontSize = CInt(Me.rtxt.Font.Size)
            If (v_Current_FontSize <> 8) Then
                Dim newFont As New Font("Courier New", v_Current_FontSize - 1, FontStyle.Bold)
                Me.rtxt.Font = newFont
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891013" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' On touch builds there is no keyboard, so the up and down buttons pass arrow-key
            ' names to Keyboard_SimulateClick, letting the report be scrolled by touch.
            Keyboard_SimulateClick("Arrow_up")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Keyboard_SimulateClick("Arrow_down")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891015" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Plus_Click(sender As Object, e As EventArgs) Handles UltraButton_Plus.Click
        Try
            ' The touch plus and minus buttons share the font logic with the plus and minus keys,
            ' so the 8 to 14 limits apply to both.
            Me.IncrementFont()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891016" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Minus_Click(sender As Object, e As EventArgs) Handles UltraButton_Minus.Click
        Try
            Me.DecrementFont()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("332891017" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
