' Shows the output-invoice book report for a chosen date range and offers printing and export of
' it. The caller builds the form, which styles itself and sets its captions, and must then call
' SetData with a filled cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA before showing it. SetData binds the
' result view to the grid and fills three groups of totals: transaction invoices, daily turnover
' and the overall sum. Every print path reads the object stored in var_CurrentObj, so it needs
' SetData to have run first. Each handler catches its own exceptions and logs them, so a failure
' leaves the form open instead of ending the program.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Public Class frm_Izvj_Rest_KNJIGA_IZLAZNIH_RACUNA
    ''' <summary>
    ''' Report object set by SetData and read by every print and export routine; it stays Nothing
    ''' until SetData runs, and any print option used before then throws inside its own Try and is
    ''' only logged or reported.
    ''' </summary>
    Public var_CurrentObj As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA
#Region "F O R M    S U B S"


    ''' <summary>
    ''' Builds the form, styles it and sets its texts. The border is a fixed frame when the
    ''' toolbar-on-forms setting is on and none otherwise.
    ''' </summary>
    Public Sub New()


        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Display_GUI and SetAllStaticStrings must come after InitializeComponent, because
            ' they work on controls that only exist once the designer code has created them.
            Display_GUI()
            ' Add any initialization after the InitializeComponent() call.
            '------------------------------------------------------------------------------------------
            SetAllStaticStrings()
            '------------------------------------------------------------------------------------------
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' Any failure is written to the error log and swallowed, so the form is still returned
            ' to the caller, though perhaps only partly styled.
            mod_log_ErrorFileWrite("82978000" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Keyboard shortcuts: F7 opens the same print choice as the print button, Escape closes the
    ''' dialog with a Cancel result, and F10 and F11 show the shared calculator and calendar forms
    ''' modally.
    ''' </summary>
    Private Sub Frm_KNJIGA_IZLAZNIH_RACUNA_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F7
                    StartOption_PRINT()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it, so nothing
                    ' more is needed here to leave.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel


                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                ' F8 and F9 are caught but do nothing, so these keys have no effect on this form.
                Case Keys.F8
                Case Keys.F9
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978001" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the form title, headline and the captions of the three totals blocks. Each block has a
    ''' heading label followed by four column captions that reuse the same base, VAT, PNP and total
    ''' strings, so the blocks line up with the value labels set in SetData.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frmKnjigaIzlazniRacuna_LblMain
            lbl_headline.Text = frmKnjigaIzlazniRacuna_LblMain
            lbl_stat_01.Text = str_TRANSAKCIJSKI_RACUNI
            '--------------------------------------------
            lbl_stat_02.Text = str_PT_OSNOVICA
            lbl_stat_03.Text = str_PT_PDV
            lbl_stat_04.Text = str_PT_PNP
            lbl_stat_05.Text = str_PT_UKUPNO
            '------------------------------------
            lbl_stat_06.Text = str_DNEVNI_PROMETI
            lbl_stat_07.Text = str_PT_OSNOVICA
            lbl_stat_08.Text = str_PT_PDV
            lbl_stat_09.Text = str_PT_PNP
            lbl_stat_10.Text = str_PT_UKUPNO
            '------------------------------------
            lbl_stat_11.Text = str_UKUPNI_PROMET
            lbl_stat_12.Text = str_PT_OSNOVICA
            lbl_stat_13.Text = str_PT_PDV
            lbl_stat_14.Text = str_PT_PNP
            lbl_stat_15.Text = str_PT_UKUPNO
            '-------------------------------
            lab_F_options.Text = frmKnjigaIzlazniRacuna_Fopt
            UltraButton_Tisak.Text = str_Btn_ISPIS
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978002" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the report object and pushes its data onto the form: period label, grid rows and the
    ''' twelve total labels. It must run before any print or export, since those read
    ''' var_CurrentObj.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA)
        Try

            var_CurrentObj = inObj


            ' The period label shows both ends of the range as day.month.year, separated by a
            ' dash.
            lbl_Interval.Text = str_PT_PERIOD & " " & var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")



            ' Binding the result view raises the grid's InitializeLayout, where the visible
            ' columns are chosen, so the columns of Result_DView must carry the names used there.
            UltraGrid_Main.DataSource = var_CurrentObj.Result_DView
            ' The row count is read after binding, so the caption shows how many records the view
            ' holds; an empty view gives a count of 0.
            Me.UltraGrid_Main.Text = frmItemNr_GridCaption & " " & UltraGrid_Main.Rows.Count


            ' The format keeps two decimals and thousands grouping with at least one integer
            ' digit: 1234567.5 shows as 1,234,567.50 and zero as 0.00, with separators taken from
            ' the current culture.
            lbl_Tot_Trans_OSNOVICA.Text = var_CurrentObj.Count_Tot_Trans_OSNOVICA.ToString("####,##0.00")
            lbl_Tot_Trans_PDV.Text = var_CurrentObj.Count_Tot_Trans_PDV.ToString("####,##0.00")
            lbl_Tot_Trans_PNP.Text = var_CurrentObj.Count_Tot_Trans_PNP.ToString("####,##0.00")
            lbl_Tot_Trans_UKUPNO.Text = var_CurrentObj.Count_Tot_Trans_UKUPNO.ToString("####,##0.00")

            ' Daily turnover totals, shown in the second block with the same number format.
            lbl_Tot_Promet_OSNOVICA.Text = var_CurrentObj.Count_Tot_Promet_OSNOVICA.ToString("####,##0.00")
            lbl_Tot_Promet_PDV.Text = var_CurrentObj.Count_Tot_Promet_PDV.ToString("####,##0.00")
            lbl_Tot_Promet_PNP.Text = var_CurrentObj.Count_Tot_Promet_PNP.ToString("####,##0.00")
            lbl_Tot_Promet_UKUPNO.Text = var_CurrentObj.Count_Tot_Promet_UKUPNO.ToString("####,##0.00")

            ' Overall totals; the UKUPNO figure here is also passed to the POS print form as its
            ' amount.
            lbl_Tot_Ukupno_OSNOVICA.Text = var_CurrentObj.Count_Tot_Ukupno_OSNOVICA.ToString("####,##0.00")
            lbl_Tot_Ukupno_PDV.Text = var_CurrentObj.Count_Tot_Ukupno_PDV.ToString("####,##0.00")
            lbl_Tot_Ukupno_PNP.Text = var_CurrentObj.Count_Tot_Ukupno_PNP.ToString("####,##0.00")
            lbl_Tot_Ukupno_UKUPNO.Text = var_CurrentObj.Count_Tot_Ukupno_UKUPNO.ToString("####,##0.00")


        Catch ex As Exception
            mod_log_ErrorFileWrite("82978003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to the form, labels, grid and buttons, then picks a layout by
    ''' program type. PC builds hide the touch button panels, let the grid fill the form and show
    ''' the F-key hint label; other builds show the on-screen buttons and hide the hint.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            '-------------------------------------------------------------------------------------
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '===========================
            '-------------------------------------------------------------------
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            '---------------------------------------------------------------------------------------------------------
            SET_GUI_FORMS_LABEL_COUNT(Me.lbl_Interval)
            '---------------------------------------------------------------------------------------------------------
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_01)
            ' Each block heading gets the STATIC2 style, and the four column captions under it get
            ' the STATIC style.
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_02)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_03)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_04)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_05)
            '------------------------'
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_06)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_07)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_08)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_09)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            '------------------------'
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_14)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_15)
            '------------------------'
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Trans_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Trans_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Trans_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Trans_UKUPNO)
            '------------------'
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Promet_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Promet_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Promet_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Promet_UKUPNO)
            '------------------'
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Ukupno_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Ukupno_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Ukupno_PNP)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Tot_Ukupno_UKUPNO)
            '--------------'
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            '------------------------------------------------------------------------------------------------------------

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            '---------------------------------------------------------------------------------------------------------
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            '----------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False


                lab_F_options.Visible = True
            Else
                ' This branch sets only the buttons and the hint label; the two panels keep
                ' whatever visibility the designer gave them.
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978004" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Splits the panel height among the four scroll buttons with a fixed gap between them.
    ''' Example: height 400 and a gap of 10 give (400 - 3*10) / 4 = 92.5, stored as 92; the buttons
    ''' start at 0, 102, 204 and 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim var_Number_Of_Buttons As Integer = 4
            Dim var_Panel_Height As Integer = Panel_Buttons_UpDown.Height
            Dim var_HeightOfButton As Integer
            '---------------------------------------------------------------------------
            var_HeightOfButton = ((var_Panel_Height - (var_Number_Of_Buttons - 1) * var_RazmakIzmedjuBotuna) / var_Number_Of_Buttons)
            '---------------------------------------------------------------------------
            UltraButton_page_up.Height = var_HeightOfButton
            UltraButton_up.Height = var_HeightOfButton
            UltraButton_down.Height = var_HeightOfButton
            UltraButton_page_down.Height = var_HeightOfButton
            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, var_HeightOfButton + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, 2 * var_HeightOfButton + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, 3 * var_HeightOfButton + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched to the panel bottom to take up the rounding remainder;
            ' in the 400 example it becomes 94 high instead of 92.
            UltraButton_page_down.Height = var_Panel_Height - UltraButton_page_down.Location.Y
            '------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978005" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region
 
#Region "U L T R A   G R I D   E V E N T S"
    ''' <summary>
    ''' Marks the newly active row as selected, so the highlight follows the active row when it
    ''' moves by keys or the navigation buttons.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the grid columns each time the layout is built. Every column is first hidden and
    ''' made read-only, and then only the eight listed ones are shown, so any further column in the
    ''' view stays hidden until it is added here.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            '---------------------------------------------------------------------------
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "NADNEVAK", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 60, HAlign.Left, HAlign.Left, 0)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "STAVKA", str_GridHeader_STAVKA, "", 100, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OPIS", str_GridHeader_OPIS, "", 100, HAlign.Left, HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KUPAC", str_GridHeader_KUPAC, "", 150, HAlign.Left, HAlign.Left, 3)
            ' Amount columns use N2, two decimals with grouping, and are right aligned so the
            ' digits line up.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OSNOVICA", str_GridHeader_OSNOVICA, "N2", 70, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PNP", str_GridHeader_PNP, "N2", 60, HAlign.Right, HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PDV", str_GridHeader_PDV, "N2", 60, HAlign.Right, HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "TOTAL", str_GridHeader_UKUPNO, "N2", 80, HAlign.Right, HAlign.Right, 7)
            '---------------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978007" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region
#Region "N A V I G A T I O N    B U T T O N S"
    ''' <summary>
    ''' One handler serves all four scroll buttons. The clicked button's control name is passed to
    ''' the shared navigation routine, so renaming one of these buttons changes the string that
    ''' routine receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, _
UltraButton_page_down.Click, _
UltraButton_down.Click, _
UltraButton_up.Click

        Try
            Dim var_Btn As Infragistics.Win.Misc.UltraButton
            var_Btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, var_Btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Print and cancel buttons share this handler and are told apart by control name, so renaming
    ''' either control in the designer would make its click do nothing without any error.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, _
UltraButton_Cancel.Click

        Try
            Dim var_BtnClicked_name As String
            Dim var_Btn As Infragistics.Win.Misc.UltraButton
            '-------------------------------------------------------------
            var_Btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            var_BtnClicked_name = var_Btn.Name
            Select Case var_BtnClicked_name
                Case "UltraButton_Tisak"
                    StartOption_PRINT()
                    '---------------------------------------------------------
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978009" & vbCrLf & ex.ToString)
        End Try

    End Sub
#End Region
#Region "B U T T O N  P R I N T"
    ''' <summary>
    ''' Asks the user for an output type and sends the report to the matching routine: 1 POS slip, 2
    ''' A4 print, 3 PDF, 4 Excel, 5 e-mail. Any other index is ignored, so nothing happens.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try

            '-----------------------------------------
            Dim form_SELECT As New frm_Pub_PRINT_SELECT()
            form_SELECT.ShowDialog()
            ' Repaints the form and handles pending messages after the choice dialog closes, so
            ' the area it covered is redrawn before the chosen output, which may take a while,
            ' starts.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '------------------------------------------------------------------------------------------------------------
            Select Case form_SELECT.v_Selected_Index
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
            mod_log_ErrorFileWrite("82978010" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' POS print: the printer setting and the overall total go to the print form's constructor, and
    ''' the report object with its print index goes in before the form is shown.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            '------------------------------------------------------------------------------------------------------------
            Dim form As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, var_CurrentObj.Count_Tot_Ukupno_UKUPNO)
            form.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA)
            '------------------------------------------------------------------------------------------------------------
            form.ShowDialog()
            '------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978011" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A4 print: the print form gets the report object and its print index and is then shown
    ''' modally.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            '----------------------------------------------------------------------------------------------------------
            Dim form As New frm_Pub_PRINT_A4()
            '------------------------------------------------------------------------------------------------------------
            form.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA)
            '------------------------------------------------------------------------------------------------------------
            form.ShowDialog()
            '------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("82978012" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Builds a PDF of the report. The file name is business premises and device codes (trimmed,
    ''' joined by an underscore), then the report title and the date range, e.g. PP1 and 2 give
    ''' "PP1_2 &lt;title&gt; &lt;start&gt;-&lt;end&gt;".
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            '-----------------------------------------------------------------------------------------------------
            Dim print_filename As String
            '-------------------------------------------------------------------------------------------------------
            print_filename = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                str_Report_Title_KNJIGA_IZLAZNIH_RACUNA & " " & _
    var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            '----------------------------------------------------------------------------------------------------------
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA, print_filename, var_CurrentObj)
        Catch ex As Exception
            ' Unlike the print options, the export options also show the error text to the user in
            ' a message box before logging it.
            Dim frm_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("82978013" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Excel export uses the same name as the PDF and also passes the grid, not only the report
    ''' object.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try
            '--------------------------------------------------------------------------------------------------------
            Dim print_filename As String
            '-------------------------------------------------------------------------------------------------------
            print_filename = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                str_Report_Title_KNJIGA_IZLAZNIH_RACUNA & " " & _
    var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            '----------------------------------------------------------------------------------------------------------
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA, _
                                              print_filename, _
                                              var_CurrentObj, _
                                              UltraGrid_Main)
        Catch ex As Exception
            Dim frm_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("82978014" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' E-mail sending builds the same file name as the exports and passes it with the report object
    ''' and print index to the shared mail routine; a failure is shown in a message box and then
    ''' logged.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim print_filename As String
            '-------------------------------------------
            print_filename = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & _
                str_Report_Title_KNJIGA_IZLAZNIH_RACUNA & " " & _
    var_CurrentObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.Selected_Day_End.ToString("dd.MM.yyyy")
            '----------------------------------
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA, print_filename, var_CurrentObj)
        Catch ex As Exception
            Dim frm_MsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("82978015" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region
End Class
