''' <summary>
''' Shows a report already held in a cls_man_NARUDZBA_Utrosak_Sirovina object and lets the user
''' re-sort, print or export it. SetData copies the object's QueryObj filter values into the header
''' labels, binds the grid to Result_DView and applies the default sort. Sorting writes a column
''' name into that DataView's Sort property, chosen by SortBy_Index, and stores the description back
''' on the object. Function keys and on-screen buttons lead to the same StartOption_ routines, and
''' every output path hands the same object and Enum_PrintIndex to shared print modules. SetData
''' must run before any sort, print or export, and each handler logs its own numeric error code.
''' </summary>
Public Class frm_Manag_NARUDZBA_Utrosak_Sirovina

    ''' <summary>
    ''' Assigned only in SetData. Every sort, print and export routine reads it, so calling them
    ''' before SetData raises an exception that their Catch blocks log.
    ''' </summary>
    Public var_CurrentObj As cls_man_NARUDZBA_Utrosak_Sirovina

#Region "Constructor, SetData, Dispose..."

    Public Sub New()
        Try
            InitializeComponent()
            Me.Display_GUI()
            Me.SetAllStaticStrings()
            ' The border depends on a global configuration flag. The form is FixedSingle when the
            ' toolbar flag is True and borderless otherwise.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' The numeric prefix tells which routine failed. Each handler in this form writes a
            ' different code, from 14778001 to 14778019.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_narudzbe_list_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Painting is suspended while the first row is activated. Activation raises
            ' AfterRowActivate, which also selects that row, so the grid opens with its first row
            ' highlighted.
            Me.UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Me.UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_narudzbe_list_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' F2 and F7 call the same routines as the Redoslijed and Tisak buttons, and Escape
            ' matches the Cancel button. These keys remain the way to reach those options when
            ' Display_GUI hides the buttons.
            Select Case e.KeyCode
                Case Keys.F2
                    Call StartOption_REDOSLIJED()
                Case Keys.F7
                    Call StartOption_PRINT()
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    ' Both are shared form instances that are shown modally and reused on every
                    ' press.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F8
                Case Keys.F9
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the headline label get the same fixed text. The remaining
            ' labels come from shared string variables.
            Me.Text = "UTROŠAK SIROVINA U NARUDŽBAMA"
            Me.lbl_headline.Text = "UTROŠAK SIROVINA U NARUDŽBAMA"

            'STANDARD LABELS
            Me.lbl_stat_1.Text = str_PT_SIROVINA_KATEGORIJA
            Me.lbl_stat_2.Text = str_PT_SIROVINA_GRUPA
            Me.lbl_stat_3.Text = str_PT_KONOBAR
            Me.lbl_stat_4.Text = str_PT_STOL
            Me.lbl_stat_5.Text = str_PT_KASA
            Me.lbl_stat_6.Text = str_PT_AKCIJA
            Me.lab_F_options.Text = frmNarudzbe_Izvjestaj_LblMain

            'BUTTONS
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal inObj As cls_man_NARUDZBA_Utrosak_Sirovina)
        Try
            Me.var_CurrentObj = inObj

            ' Both ends of the queried period are shown in dd.MM.yyyy form, joined by " - ".
            Me.lbl_date.Text = Me.var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & Me.var_CurrentObj.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy")

            '----------------------------------------------------------------------------------------------------------
            If Me.var_CurrentObj.QueryObj.var_Akcija_Name = "" Then
                Me.lbl_Akcija.Text = "-"
            Else
                Me.lbl_Akcija.Text = Me.var_CurrentObj.QueryObj.var_Akcija_Name
            End If

            If Me.var_CurrentObj.QueryObj.var_Sirovina_Kategorija_ID = -1 Then
                Me.lbl_Sirovina_Kategorija.Text = "-"
            Else
                Me.lbl_Sirovina_Kategorija.Text = Me.var_CurrentObj.QueryObj.var_Sirovina_Kategorija_Name
            End If

            If Me.var_CurrentObj.QueryObj.var_Sirovina_Grupa_ID = -1 Then
                Me.lbl_Sirovina_Grupa.Text = "-"
            Else
                Me.lbl_Sirovina_Grupa.Text = Me.var_CurrentObj.QueryObj.var_Sirovina_Grupa_Name
            End If

            If Me.var_CurrentObj.QueryObj.var_UseKonobar_ID = -1 Then
                Me.lbl_Konobar.Text = "-"
            Else
                Me.lbl_Konobar.Text = Me.var_CurrentObj.QueryObj.var_UseKonobar_Name
            End If

            If Me.var_CurrentObj.QueryObj.var_UseStol_ID = -1 Then
                Me.lbl_Stol.Text = "-"
            Else
                Me.lbl_Stol.Text = Me.var_CurrentObj.QueryObj.var_UseStol_Name
            End If

            If Me.var_CurrentObj.QueryObj.var_UseKasa_ID = -1 Then
                Me.lbl_Kasa.Text = "-"
            Else
                Me.lbl_Kasa.Text = Me.var_CurrentObj.QueryObj.var_UseKasa_Name
            End If
            '----------------------------------------------------------------------------------------------------------


            Me.UltraGrid_Main.DataSource = Me.var_CurrentObj.Result_DView

            ' Every SetData call resets the order to index 1 (si_ime), which replaces any
            ' SortBy_Index the object had before.
            Me.var_CurrentObj.SortBy_Index = 1
            Call Me.Apply_GridListSort()

            ' The caption is computed after binding, so it gives the number of rows in the view.
            Me.UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub Apply_GridListSort()
        Try
            ' Only indexes 1 to 4 are handled. Any other value leaves the current Sort,
            ' SortBy_Description and lbl_SortBy unchanged. No direction is given, so DataView
            ' sorts ascending.
            Select Case var_CurrentObj.SortBy_Index
                Case 1 'SORT NAZIV
                    var_CurrentObj.Result_DView.Sort = "si_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV
                    Me.lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 2 'SORT Kategorija
                    var_CurrentObj.Result_DView.Sort = "sysk_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KATEGORIJA
                    Me.lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 3 'SORT Grupa
                    var_CurrentObj.Result_DView.Sort = "gs_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_GRUPA
                    Me.lbl_SortBy.Text = var_CurrentObj.SortBy_Description
                Case 4 'SORT KOLIČINA
                    var_CurrentObj.Result_DView.Sort = "KOLICINA"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA
                    Me.lbl_SortBy.Text = var_CurrentObj.SortBy_Description
            End Select
        Catch ex As Exception
            ' Unlike most handlers here, a failure is also shown to the user. The text first
            ' passes through mod_public_Get_DBase_ErrorMessage.
            Dim strTMP As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmE As New frm_Pub_MESSAGEBOX(strTMP, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the choices for the sort dialog. The SortIndex values must match the cases in
    ''' Apply_GridListSort, because StartOption_REDOSLIJED passes the chosen SortIndex straight into
    ''' SortBy_Index.
    ''' </summary>
    Private Function CreateSortByList() As DataTable
        Dim dt As New DataTable

        dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt.Columns.Add("SortByName", Type.GetType("System.String"))

        dt.Rows.Add(1, str_SortBy_NAZIV)
        dt.Rows.Add(2, str_SortBy_KATEGORIJA)
        dt.Rows.Add(3, str_SortBy_GRUPA)
        dt.Rows.Add(4, str_SortBy_KOLICINA)

        Return dt
    End Function


#End Region

#Region "Other Functions"

    Private Sub Display_GUI()
        Try
            ' Applies the shared skin's colours and fonts to each label, the grid and every button
            ' before the program type decides which controls stay visible.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_date)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Sirovina_Kategorija)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Sirovina_Grupa)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Konobar)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Stol)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Kasa)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Akcija)

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' For the PC program type, both button panels and all seven buttons are hidden, the
            ' grid fills the form, and the F-key hint label is shown. For other types the buttons
            ' are shown and the hint is hidden. The panels then keep their designer visibility.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim intNumOfButtons As Integer = 4
            Dim panelHeight As Integer = Me.Panel_Buttons_UpDown.Height
            ' Divides the panel height, minus three gaps, into four equal parts. For a height of
            ' 400 and a gap of 10, (400 - 30) / 4 = 92.5, and CInt rounds this to 92.
            Dim buttonHeight As Integer = CInt((panelHeight - ((intNumOfButtons - 1) * var_RazmakIzmedjuBotuna)) / intNumOfButtons)

            Me.UltraButton_page_up.Height = buttonHeight
            Me.UltraButton_up.Height = buttonHeight
            Me.UltraButton_down.Height = buttonHeight
            Me.UltraButton_page_down.Height = buttonHeight

            ' The buttons are stacked from the top, each one button height plus one gap below the
            ' previous. With the numbers above, their tops are 0, 102, 204 and 306.
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, buttonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * buttonHeight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * buttonHeight) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button stretches to the panel's bottom and absorbs the rounding. In the
            ' example it becomes 400 - 306 = 94 high instead of 92.
            Me.UltraButton_page_down.Height = panelHeight - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778008" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GridListEvents"

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps selection in step with activation, whether a row is activated by Load, a click
            ' or the navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Runs before the per-column calls that follow, which then set header text, format
            ' string, width and alignments for the five named columns.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 13

            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gs_name", str_GridHeader_GRUPA, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            ' KOLICINA gets the .NET "N2" numeric format and right alignment. The text columns get
            ' an empty format and left alignment.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA", str_GridHeader_KOLICINA, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778010" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "UltraButtons Events"

    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The shared navigation routine receives the button's Name, so renaming these four
            ' controls changes the string it gets.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, myButton.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778011" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region


#Region "UltraButtonEventClick"

    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles _
                                                UltraButton_Redoslijed.Click, _
                                                UltraButton_Tisak.Click, _
                                                UltraButton_Cancel.Click

        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Dim strButtonName As String = myButton.Name
            ' Dispatches on the control's designer name. The Case strings must stay identical to
            ' those names, because there is no Case Else.
            Select Case strButtonName
                Case "UltraButton_Redoslijed"
                    Call Me.StartOption_REDOSLIJED()
                Case "UltraButton_Tisak"
                    Call Me.StartOption_PRINT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778012" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(Me.CreateSortByList)
            frm.ShowDialog()
            ' Only an OK result changes the order. The chosen row's SortIndex cell is converted to
            ' an Integer and goes through the same Apply_GridListSort path that SetData uses.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.var_CurrentObj.SortBy_Index = CInt(frm.sel_SortByRow.Cells("SortIndex").Value)
                Me.Apply_GridListSort()
            End If
        Catch ex As Exception
            Dim strTMP As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmE As New frm_Pub_MESSAGEBOX(strTMP, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT()
        Try
            Dim frm_PRINT As New frm_Pub_PRINT_SELECT
            frm_PRINT.ShowDialog()
            ' Repaints the form and processes pending messages after the selection dialog closes,
            ' before the chosen output routine starts.
            Me.Refresh()
            Application.DoEvents()

            ' Values 1 to 5 choose POS print, A4 print, PDF, Excel or e-mail. Any other value runs
            ' nothing.
            Select Case frm_PRINT.v_Selected_Index
                Case 1 'POS PRINT
                    Call StartOption_PRINT_POS()
                Case 2 'A4 PRINT
                    Call StartOption_PRINT_A4()
                Case 3 'PDF
                    Call StartOption_CREATE_PDF()
                Case 4 'EXCEL
                    Call StartOption_CREATE_EXCEL()
                Case 5 'E-MAIL
                    Call StartOption_EMAIL_SEND()
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try
            Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            ' The print index tells the shared POS print form which report layout to use for the
            ' object it receives.
            frmPrint.SetPrintObjectAndIndex(Me.var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA)
            frmPrint.ShowDialog()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778015" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try
            Dim frmPrint As New frm_Pub_PRINT_A4
            ' Uses the same object and print index as the POS path, so both printouts come from
            ' the same data.
            frmPrint.StartPrint_A4_SetData(Me.var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA)
            frmPrint.ShowDialog()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778016" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try
            ' The file name is built from the two trimmed FISKALIZACIJA fields joined by "_", then
            ' the report title and the period in dd.MM.yyyy-dd.MM.yyyy form. The Excel and e-mail
            ' routines build the same name, so a change must be made in all three places.
            Dim strDocName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_UTROSAK_SIROVINA & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy")
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA, strDocName, Me.var_CurrentObj)
        Catch ex As Exception
            ' The raw exception message is shown without going through
            ' mod_public_Get_DBase_ErrorMessage, and the full text goes to the log.
            Dim frmE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778017" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim strDocName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_UTROSAK_SIROVINA & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy")
            ' Unlike the PDF and e-mail paths, the Excel export also gets the grid along with the
            ' report object.
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA, strDocName, Me.var_CurrentObj, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim frmE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778018" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim strDocName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_NARUDZBE_UTROSAK_SIROVINA & " " & var_CurrentObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & var_CurrentObj.QueryObj.var_UseTime_end.ToString("dd.MM.yyyy")
            ' The e-mail path gets the same document name, object and print index as the PDF path.
            ' Its failures are reported in the same way, under code 14778019.
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA, strDocName, Me.var_CurrentObj)
        Catch ex As Exception
            Dim frmE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14778019" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
