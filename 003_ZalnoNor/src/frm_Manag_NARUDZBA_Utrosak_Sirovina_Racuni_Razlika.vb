' Shows a report comparing raw material used in orders with raw material on issued bills over a
' date range, held in a cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika object. The constructor
' styles the controls and sets their captions. SetData then binds the object's Result_DView_FULL
' to the grid and applies sort index 1. A sort chosen with F2 or the Redoslijed button goes
' through a selection dialog filled by CreateSortByList, and Apply_GridListSort turns the index
' into a DataView sort column. Printing with F7 or the Tisak button passes the same object to POS,
' A4, PDF, Excel or email output, and most handlers log caught exceptions with their own numeric
' code.
Imports Infragistics.Win
Public Class frm_Manag_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika

    ''' <summary>
    ''' Set only by SetData, so SetData must run before the sort, print and export options, which
    ''' all read this object.
    ''' </summary>
    Public var_CurrentObj As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' Captions are set after Display_GUI has applied the skin, so styling and text stay
            ' independent of each other.
            SetAllStaticStrings()

            ' The config flag picks a fixed single border when the toolbar is on, and a borderless
            ' form when it is off.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565001" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Painting is suspended while the grid jumps to its last row, then repainted once. The jump
    ''' only affects rows already bound, so the caller is expected to call SetData before showing
    ''' the form.
    ''' </summary>
    Private Sub frm_narudzbe_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565002" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Private Sub frm_narudzbe_list_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F2 and F7 do the same work as the Redoslijed and Tisak buttons. Escape sets
            ' DialogResult to Cancel, which closes the form when it is shown modally.
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_REDOSLIJED()
                Case Keys.F7
                    StartOption_PRINT()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F8
                Case Keys.F9
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565003" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The title and both headings are fixed text, while the F-key hint and the button
            ' captions come from shared string variables.
            Me.Text = "UTROŠAK SIROVINA U NARUDŽBAMA"
            lbl_headline_1.Text = "UTROŠAK SIROVINA U NARUDŽBAMA"
            lbl_headline_2.Text = "RAZLIKA NARUDŽBI I IZDANIH RAČUNA"

            lab_F_options.Text = frmNarudzbe_Izvjestaj_LblMain

            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565004" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the report object, shows its date range and binds its DataView to the grid, so any
    ''' later change to the view's Sort reorders the grid rows directly.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika)
        Try
            var_CurrentObj = inObj

            ' Both ends use the dd.MM.yyyy format joined by " - ", and the file names built in the
            ' export methods use the same date format.
            lbl_date.Text = var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + " - " + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            ' This sort by si_jmj is replaced a few lines later when Apply_GridListSort runs with
            ' index 1 and sorts by si_ime.
            var_CurrentObj.Result_DView_FULL.Sort = "si_jmj"

            UltraGrid_Main.DataSource = var_CurrentObj.Result_DView_FULL

            var_CurrentObj.SortBy_Index = 1
            Apply_GridListSort()
            ' The grid caption shows the row count after binding, for example the count prefix, a
            ' space, then 25 for twenty-five rows.
            UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565005" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps SortBy_Index to a column of Result_DView_FULL and writes the description into both the
    ''' report object and lbl_SortBy, so print output can reuse the description. For example, index
    ''' 4 sorts ascending by KOLICINA_RACUNI. An index outside 1 to 6 leaves the sort and the label
    ''' unchanged.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try

            Select Case var_CurrentObj.SortBy_Index
                Case 1 ' 1. Naziv
                    var_CurrentObj.Result_DView_FULL.Sort = "si_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 2 ' 2. Kategorija
                    var_CurrentObj.Result_DView_FULL.Sort = "sysk_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 3
                    var_CurrentObj.Result_DView_FULL.Sort = "gs_name"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 4 ' KOLICINA_RACUNI
                    var_CurrentObj.Result_DView_FULL.Sort = "KOLICINA_RACUNI"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA_RACUNI
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 5 ' KOLICINA_NARUDZBE
                    var_CurrentObj.Result_DView_FULL.Sort = "KOLICINA_NARUDZBE"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA_NARUDZBE
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

                Case 6 ' KOLICINA_RAZLIKA
                    var_CurrentObj.Result_DView_FULL.Sort = "KOLICINA_RAZLIKA"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA_RAZLIKA
                    lbl_SortBy.Text = var_CurrentObj.SortBy_Description

            End Select
        Catch ex As Exception
            ' Sort errors are shown to the user as well as logged, unlike most other handlers
            ' here, which only log.
            Dim motherEx As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmM As New frm_Pub_MESSAGEBOX(motherEx, Enum_MessageBox.MSG_ERROR)
            frmM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565006" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rows for the sort selection dialog. Each SortIndex must match a Case in
    ''' Apply_GridListSort, because the chosen index is passed there unchanged. This method has no
    ''' Try, so errors rise to StartOption_REDOSLIJED, which catches them.
    ''' </summary>
    Private Function CreateSortByList() As DataTable
        Dim Result_Table As New DataTable
        Result_Table.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        Result_Table.Columns.Add("SortByName", Type.GetType("System.String"))

        Result_Table.Rows.Add(New Object() {1, str_SortBy_NAZIV})
        Result_Table.Rows.Add(New Object() {2, str_SortBy_KATEGORIJA})
        Result_Table.Rows.Add(New Object() {3, str_SortBy_GRUPA})
        Result_Table.Rows.Add(New Object() {4, str_SortBy_KOLICINA_RACUNI})
        Result_Table.Rows.Add(New Object() {5, str_SortBy_KOLICINA_NARUDZBE})
        Result_Table.Rows.Add(New Object() {6, str_SortBy_KOLICINA_RAZLIKA})

        Return Result_Table
    End Function

    ''' <summary>
    ''' Applies skin styles to the labels, the grid and the buttons. It then picks the layout by
    ''' program type: PC hides the touch buttons and their panels and lets the grid fill the form,
    ''' leaving only the F-key hint. Other types show the buttons and hide the hint.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline_1)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline_2)
            SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            SET_GUI_FORMS_LABEL_MAIN(lbl_date)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In the PC branch the F-key label is the only pointer to the keyboard shortcuts,
            ' because every button is hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Tisak.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True

            Else
                UltraButton_Tisak.Visible = True
                UltraButton_Redoslijed.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565007" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height among four stacked buttons with var_RazmakIzmedjuBotuna between
    ''' them. For example, with a height of 400 and a spacing of 10, BtnHeight is CInt(370 / 4) =
    ''' 92, because CInt rounds 92.5 to the even number. The buttons then sit at 0, 102, 204 and
    ''' 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim BrBtn As Integer = 4
            Dim PanelHeight As Integer = Panel_Buttons_UpDown.Height
            Dim BtnHeight As Integer = CInt((PanelHeight - (BrBtn - 1) * var_RazmakIzmedjuBotuna) / BrBtn)

            UltraButton_page_up.Height = BtnHeight
            UltraButton_up.Height = BtnHeight
            UltraButton_down.Height = BtnHeight
            UltraButton_page_down.Height = BtnHeight

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BtnHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * BtnHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * BtnHeight + 3 * var_RazmakIzmedjuBotuna)

            ' The last button is stretched to the panel bottom to absorb rounding. In the example
            ' above its height is 400 - 306 = 94 instead of 92.
            UltraButton_page_down.Height = PanelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565008" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the row that becomes active, so the highlight follows keyboard and button
            ' navigation.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565009" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only. Only the seven columns configured
            ' below become visible, at positions 0 to 6.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines leave room for the quantity captions, which are split with a
            ' NewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 13

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV, _
                                                 "", 220, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, _
                                                 "", 70, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, _
                                                 "", 110, HAlign.Left, HAlign.Left, 2)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gs_name", str_GridHeader_GRUPA, _
                                                 "", 150, HAlign.Left, HAlign.Left, 3)

            ' The three quantity columns use the N2 format and right alignment, so their values
            ' show two decimals.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA_RACUNI", str_GridHeader_KOLICINA & ControlChars.NewLine & str_GridHeader_RACUNI, _
                                                 "N2", 110, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA_NARUDZBE", str_GridHeader_KOLICINA & ControlChars.NewLine & str_GridHeader_NARUDZBE, _
                                                 "N2", 110, HAlign.Right, HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA_RAZLIKA", str_GridHeader_KOLICINA & ControlChars.NewLine & str_GridHeader_RAZLIKA, _
                                                 "N2", 110, HAlign.Right, HAlign.Right, 6)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565010" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, _
                                                                                                          UltraButton_down.Click, _
                                                                                                          UltraButton_page_down.Click, _
                                                                                                          UltraButton_page_up.Click
        Try
            ' The helper receives the button's Name, so the navigation direction depends on these
            ' control names, and renaming a button would change what it does.
            Dim CurrBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CurrBtn.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565011" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Tisak.Click, _
                                                                                                           UltraButton_Redoslijed.Click, _
                                                                                                           UltraButton_Cancel.Click
        Try
            Dim CurrBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch also depends on the control Name strings matching these Case literals
            ' exactly.
            Select Case CurrBtn.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Tisak"
                    StartOption_PRINT()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565012" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_REDOSLIJED()
        Try
            ' The dialog is filled from CreateSortByList. Only an OK result changes the sort, by
            ' reading the SortIndex cell of the selected row and applying it.
            Dim sel_FORM_SortBy As New frm_Pub_LIST_SELECT_SORTBY

            sel_FORM_SortBy.SetData(CreateSortByList())

            sel_FORM_SortBy.ShowDialog()
            If sel_FORM_SortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                var_CurrentObj.SortBy_Index = CInt(sel_FORM_SortBy.sel_SortByRow.Cells("SortIndex").Value)
                Apply_GridListSort()
            End If

        Catch ex As Exception
            Dim motherEx As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmM As New frm_Pub_MESSAGEBOX(motherEx, Enum_MessageBox.MSG_ERROR)
            frmM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565013" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT()
        Try
            Dim selFrmPrint As New frm_Pub_PRINT_SELECT
            ' Refresh and DoEvents repaint the form after the chooser closes and before any
            ' output, which may take time, begins.
            selFrmPrint.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            ' Indexes 1 to 5 select slip, A4, PDF, Excel or email. Any other value, such as one
            ' left by closing the chooser, does nothing.
            Select Case selFrmPrint.v_Selected_Index
                Case 1 'print slip
                    StartOption_PRINT_POS()

                Case 2 ' print a4
                    StartOption_PRINT_A4()

                Case 3 ' print pdf
                    StartOption_CREATE_PDF()

                Case 4 ' print excel
                    StartOption_CREATE_EXCEL()

                Case 5 ' send email
                    StartOption_EMAIL_SEND()

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565014" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_POS()
        Try
            ' Uses the POS printer from config and hands over the report object together with the
            ' print index for this report.
            Dim pr As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            pr.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA)

            pr.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565015" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try
            Dim pr As New frm_Pub_PRINT_A4
            ' A4 printing receives the same object and print index, so it works from the current
            ' sort and SortBy_Description.
            pr.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA)
            pr.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565016" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try

            ' The file name is the trimmed v_PoslProstor, an underscore, the trimmed v_NapUredaj,
            ' a space, the report title, a space and then the range as dd.MM.yyyy-dd.MM.yyyy. The
            ' Excel and email methods build the same string, so change all three together.
            Dim pFilename As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_NARUDZBE_UTROSAK_SIROVINA + " " + var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA, pFilename, var_CurrentObj)

        Catch ex As Exception
            ' Export errors show ex.Message directly, without the database message lookup used by
            ' the sort handlers.
            Dim FRMM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRMM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565017" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim pFilename As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_NARUDZBE_UTROSAK_SIROVINA + " " + var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            ' Excel export alone also receives the grid, in addition to the report object.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA, pFilename, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Dim FRMM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRMM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565018" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try

            Dim pFilename As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_NARUDZBE_UTROSAK_SIROVINA + " " + var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")

            ' Email sending gets the same file name, print index and object as the PDF path.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA, pFilename, var_CurrentObj)

        Catch ex As Exception
            Dim FRMM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRMM.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("75565019" + ControlChars.NewLine + ex.ToString)
        End Try
    End Sub


End Class
