''' <summary>
''' List of the raw materials used in the consumption accounts of the period (cls_man_KONZUMACIJA_Utrosak_Sirovina, UserControl_ADMINISTRATOR EndOption_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA), with sort order (F2) and print to POS / A4 / PDF / Excel / e-mail (F7).
''' Written from its callers as its sibling frm_Manag_NARUDZBA_Utrosak_Sirovina looks (same designer,
''' same options); the tree held the callers and the print code of this list but not the form.
''' </summary>
Public Class frm_Manag_KONZUMACIJA_Utrosak_Sirovina

    ''' <summary>
    ''' The list object that SetData stores here. The sort dialog, Apply_GridListSort and every
    ''' print path read it. Until SetData runs it is Nothing, so those calls would throw into their
    ''' own Catch blocks.
    ''' </summary>
    Public var_CurrentObj As cls_man_KONZUMACIJA_Utrosak_Sirovina

#Region "Constructor, SetData, Dispose..."
    ''' <summary>
    ''' Styling runs before the captions are set. Any exception here is only written to the error
    ''' log under its code, so the form is still created, perhaps only partly styled.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Me.Display_GUI()
            Me.SetAllStaticStrings()
            ' With the toolbar option on, the form keeps a fixed, non-resizable frame; otherwise
            ' it opens borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Manag_KONZUMACIJA_Utrosak_Sirovina_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Painting is suspended while pending messages are pumped and the first row is
            ' activated, so the grid first appears with its top row current. Activating that row
            ' also raises AfterRowActivate, which selects it.
            Me.UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            Me.UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Me.UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Manag_KONZUMACIJA_Utrosak_Sirovina_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape sets DialogResult, which closes the form when it was opened with ShowDialog.
            ' F10 and F11 open the shared calculator and calendar forms as dialogs over this one.
            ' Any other key is ignored here.
            Select Case e.KeyCode
                Case Keys.F2
                    Call StartOption_REDOSLIJED()
                Case Keys.F7
                    Call StartOption_PRINT()
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = "UTROŠAK SIROVINA U KONZUMACIJAMA"
            Me.lbl_headline.Text = "UTROŠAK SIROVINA U KONZUMACIJAMA"
            ' This key line is only visible on PC installs (see Display_GUI), where F2 and F7
            ' stand in for the hidden buttons.
            Me.lab_F_options.Text = "F2 - " & str_Btn_REDOSLIJED & "    F7 - " & str_Btn_ISPIS & "    " & str_frmDobavljaci_Foptions_View
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal inObj As cls_man_KONZUMACIJA_Utrosak_Sirovina)
        Try
            Me.var_CurrentObj = inObj
            ' Both ends of the period are shown as dd.MM.yyyy joined by " - ". Get_DocumentName
            ' later reads this label back, so it must be filled before anything is printed.
            Me.lbl_date.Text = Me.var_CurrentObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & Me.var_CurrentObj.var_UseTime_end.ToString("dd.MM.yyyy")
            ' The consumption lists have no filters beside the period.
            For Each lbl As Label In New Label() {lbl_stat_1, lbl_stat_2, lbl_stat_3, lbl_stat_4, lbl_stat_5, lbl_stat_6, lbl_Sirovina_Kategorija, lbl_Sirovina_Grupa, lbl_Konobar, lbl_Stol, lbl_Kasa, lbl_Akcija}
                ' The static captions and their value labels are hidden alike, so only the period
                ' and the sort label stay above the grid.
                lbl.Visible = False
            Next
            ' The grid is bound to the DataView itself, so changing its Sort in Apply_GridListSort
            ' reorders the grid without rebinding.
            Me.UltraGrid_Main.DataSource = Me.var_CurrentObj.Result_DView
            ' Every SetData call resets the order to "by name", whatever was chosen before.
            Me.var_CurrentObj.SortBy_Index = 1
            Call Me.Apply_GridListSort()
            ' The row count is written into the grid caption once, here. Sorting only reorders the
            ' rows, so the count stays correct afterwards.
            Me.UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub Apply_GridListSort()
        Try
            ' The Sort strings are DataView column names, sorted ascending by default. An index
            ' other than 1 or 2 leaves both the Sort and the description unchanged, and the label
            ' then shows the previous description.
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.Result_DView.Sort = "si_ime"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAZIV
                Case 2
                    var_CurrentObj.Result_DView.Sort = "KOLICINA"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_KOLICINA
            End Select
            Me.lbl_SortBy.Text = var_CurrentObj.SortBy_Description
        Catch ex As Exception
            ' A failure here, such as a sort column missing from the view, goes through the
            ' database error-message helper into a message box before it is logged.
            Dim frmE As New frm_Pub_MESSAGEBOX(mod_public_Get_DBase_ErrorMessage(ex.ToString), Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The SortIndex values must match the cases in Apply_GridListSort, because
    ''' StartOption_REDOSLIJED passes the chosen row's SortIndex straight into it. SortByName is the
    ''' text the picker lists.
    ''' </summary>
    Private Function CreateSortByList() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt.Columns.Add("SortByName", Type.GetType("System.String"))
        dt.Rows.Add(1, str_SortBy_NAZIV)
        dt.Rows.Add(2, str_SortBy_KOLICINA)
        Return dt
    End Function
#End Region

#Region "Other Functions"
    Private Sub Display_GUI()
        Try
            ' Colours and fonts come from the shared skin helpers: headline, sort label as a count
            ' label, period as a main label.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_COUNT(lbl_SortBy)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_date)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            ' The six caption labels get the static style and their six value labels the main
            ' style, even though SetData later hides all twelve.
            For Each lbl As Label In New Label() {lbl_stat_1, lbl_stat_2, lbl_stat_3, lbl_stat_4, lbl_stat_5, lbl_stat_6}
                Call SET_GUI_FORMS_LABEL_STATIC(lbl)
            Next
            For Each lbl As Label In New Label() {lbl_Sirovina_Kategorija, lbl_Sirovina_Grupa, lbl_Konobar, lbl_Stol, lbl_Kasa, lbl_Akcija}
                Call SET_GUI_FORMS_LABEL_MAIN(lbl)
            Next
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            ' All seven buttons get the common style, then are hidden on PC installs and shown for
            ' every other program type.
            For Each btn As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {UltraButton_Tisak, UltraButton_Redoslijed, UltraButton_Cancel, UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn)
                ' PC: keys only (F-options line); touch: the buttons.
                btn.Visible = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC)
            Next
            ' On PC both button panels are hidden and the grid is docked to fill the space they
            ' free. The F-key line replaces them; on other types it is hidden instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.lab_F_options.Visible = True
            Else
                Me.lab_F_options.Visible = False
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Four buttons share the panel height minus three gaps. Example: a 300-pixel panel
            ' with a gap of 10 gives (300 - 30) / 4 = 67.5, which CInt rounds to the even 68. The
            ' tops then fall at 0, 78, 156 and 234.
            Dim intNumOfButtons As Integer = 4
            Dim panelHeight As Integer = Me.Panel_Buttons_UpDown.Height
            Dim buttonHeight As Integer = CInt((panelHeight - ((intNumOfButtons - 1) * var_RazmakIzmedjuBotuna)) / intNumOfButtons)
            Me.UltraButton_page_up.Height = buttonHeight
            Me.UltraButton_up.Height = buttonHeight
            Me.UltraButton_down.Height = buttonHeight
            Me.UltraButton_page_down.Height = buttonHeight
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, buttonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * buttonHeight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * buttonHeight) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched or shrunk to reach the panel's bottom edge exactly,
            ' absorbing the rounding. In the example above it becomes 300 - 234 = 66 high.
            Me.UltraButton_page_down.Height = panelHeight - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781008" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GridListEvents"
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Activation does not by itself select a row, so the active row is selected here to
            ' keep the highlight on it. This applies whether it was reached by keys, the
            ' navigation buttons or Load.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only; only the three below are shown,
            ' placed by their last argument. Their keys must match the DataView columns and the
            ' Sort strings in Apply_GridListSort.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            ' Headers get two text lines and the grid font is set to 13 points before the columns
            ' are styled.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 13
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV, "", 260, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            ' Quantity is formatted N2, two decimal places, and right-aligned in both header and
            ' cells.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA", str_GridHeader_KOLICINA, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781010" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "UltraButtonEventClick"
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' The shared routine receives the button's Name, so what each button does depends on
            ' its designer name, not its caption.
            Dim myButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, myButton.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781011" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            ' Dispatch is by designer Name string. A renamed button would match no case, and its
            ' click would silently do nothing.
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_Redoslijed"
                    Call Me.StartOption_REDOSLIJED()
                Case "UltraButton_Tisak"
                    Call Me.StartOption_PRINT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(Me.CreateSortByList)
            ' Only an OK result applies the picked order; any other result leaves the current sort
            ' untouched.
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The selected row comes from the table built by CreateSortByList, so its
                ' SortIndex is one of the values handled in Apply_GridListSort.
                Me.var_CurrentObj.SortBy_Index = CInt(frm.sel_SortByRow.Cells("SortIndex").Value)
                Me.Apply_GridListSort()
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT()
        Try
            Dim frm_PRINT As New frm_Pub_PRINT_SELECT
            frm_PRINT.ShowDialog()
            ' Once the chooser closes, the form is repainted and pending messages are pumped, so
            ' the area the dialog covered is redrawn before the output work starts.
            Me.Refresh()
            Application.DoEvents()
            ' Choices 1 to 5 select POS, A4, PDF, Excel or e-mail. Any other value falls through
            ' without output. Every path passes the same list object and print index.
            Select Case frm_PRINT.v_Selected_Index
                Case 1 'POS PRINT
                    Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                    frmPrint.SetPrintObjectAndIndex(Me.var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA)
                    frmPrint.ShowDialog()
                Case 2 'A4 PRINT
                    Dim frmPrint As New frm_Pub_PRINT_A4
                    frmPrint.StartPrint_A4_SetData(Me.var_CurrentObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA)
                    frmPrint.ShowDialog()
                Case 3 'PDF
                    Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA, Get_DocumentName(), Me.var_CurrentObj)
                Case 4 'EXCEL
                    ' Excel export is the only path that also receives the grid as well as the
                    ' list object.
                    Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA, Get_DocumentName(), Me.var_CurrentObj, Me.UltraGrid_Main)
                Case 5 'E-MAIL
                    Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA, Get_DocumentName(), Me.var_CurrentObj)
            End Select
        Catch ex As Exception
            ' Print errors show the exception's own message, unlike sort errors, which go through
            ' the database message helper.
            Dim frmE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("14781014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>Premises and device code, the list's title and its period, as the sibling lists name their files.</summary>
    Private Function Get_DocumentName() As String
        ' Example: premises "P1 " and device "2" give "P1_2 UTROŠAK SIROVINA U KONZUMACIJAMA ",
        ' followed by the period with its spaces removed, "dd.MM.yyyy-dd.MM.yyyy". Because it
        ' reads lbl_date, it depends on SetData having run.
        Return varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & "UTROŠAK SIROVINA U KONZUMACIJAMA" & " " & lbl_date.Text.Replace(" ", "")
    End Function
#End Region

End Class
