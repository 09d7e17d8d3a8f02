' Shows a list of M2PAY card transactions for a date interval, with totals, and offers reordering,
' printing, PDF, Excel and e-mail export of the list, plus reprinting of a single transaction
' receipt. The constructor styles the controls and sets fixed captions, but the form holds no data
' until SetData is called. SetData stores the list object in var_CurrentObj, binds its DataView to
' the grid, applies the default sort and fills the totals. Function keys and touch buttons route
' to the same StartOption methods, and all of them read or change that shared var_CurrentObj, so
' SetData must run before any of them is used.
Imports Infragistics.Win.UltraWinGrid

Public Class Frm_Custom_M2PAY_Transakcije_List
    ''' <summary>
    ''' Set only by SetData; every sort, print and export method dereferences it, so calling them
    ''' before SetData throws, and the exception is caught and logged.
    ''' </summary>
    Public var_CurrentObj As cls_M2PAY_TRANSAKCIJE_List

#Region "GUI"

    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Styling runs before the captions are set, and both run before the border choice
            ' below, so any exception in them skips the border style.
            Display_GUI()
            SetAllStaticStrings()

            ' The border depends on a config flag: a fixed single border when the toolbar-on-forms
            ' option is on, otherwise a borderless form.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle


            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite(62892500 & vbCrLf & ex.ToString)

        End Try
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Keyboard counterpart of the bottom buttons. F2, F7 and F8 call the same StartOption methods
    ''' the buttons use, so both paths behave the same. Escape closes the dialog by returning
    ''' Cancel.
    ''' </summary>
    Private Sub frm_M2PAY_Transakcije_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                StartOption_REDOSLIJED()


            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_TISAK()

            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_TISAK_ODABRANA_TRANSAKCIJA()

            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite(62892501 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons to fill the panel height, with var_RazmakIzmedjuBotuna
    ''' pixels between them.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim numberOfButtons As Integer = 4
            Dim heightPanel As Integer = Panel_Buttons_UpDown.Height

            ' Each button gets an equal share of the height left after the three gaps. For
            ' example, with a height of 400 and a gap of 5, (400 - 15) / 4 = 96.25, and CInt gives
            ' 96.
            Dim unitHeight As Integer = CInt((heightPanel - (numberOfButtons - 1) * var_RazmakIzmedjuBotuna) / numberOfButtons)
            UltraButton_page_up.Height = unitHeight
            UltraButton_up.Height = unitHeight
            UltraButton_down.Height = unitHeight
            UltraButton_page_down.Height = unitHeight

            ' The Y positions step by one button plus one gap. With the numbers above they are 0,
            ' 101, 202 and 303.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, unitHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * unitHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * unitHeight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button stretches to the bottom edge and absorbs the rounding remainder. In
            ' the example its height becomes 400 - 303 = 97 instead of 96.
            UltraButton_page_down.Height = heightPanel - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892502 & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_M2Pay_Transakcije_Caption
            lbl_main.Text = frm_M2Pay_Transakcije_Caption

            lbl_Stat1.Text = str_PT_UKUPNO
            lbl_Stat2.Text = str_PT_IZNOS
            lbl_Stat3.Text = str_PT_NAPOJNICE

            ' The interval and sort labels are blanked here and filled later by SetData and
            ' Apply_SortByCurrentIndex.
            lbl_interval.Text = ""
            lbl_sortBy.Text = ""

            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_Tisak_OdabranaTransakcija.Text = str_Btn_ISPIS_ODABRANE_TRANSAKCIJE
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

            lab_F_options.Text = frm_M2Pay_Transakcije_F_Options

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892503 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must be called after construction and before the dialog is shown. It binds the object's
    ''' DataView to the grid and always resets the order to sort index 1.
    ''' </summary>
    Sub SetData(ByVal in_Obj As cls_M2PAY_TRANSAKCIJE_List)
        Try
            var_CurrentObj = in_Obj
            'postaviti interval:
            lbl_interval.Text = in_Obj.QueryObj.Query_m2pay_vrijeme_start.ToString("dd.MM.yyyy") + " - " + in_Obj.QueryObj.Query_m2pay_vrijeme_end.ToString("dd.MM.yyyy")

            ' The grid shows the DataView itself, so setting its Sort property later reorders the
            ' grid rows without rebinding.
            UltraGrid_Main.DataSource = var_CurrentObj.ResList_Dview
            var_CurrentObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            ' The format gives two decimals and digit grouping, using the current culture's
            ' separators. For example, 1234.5 becomes 1,234.50 under an English culture.
            lbl_UKUPNO.Text = var_CurrentObj.UKUPNO.ToString("####,##0.00")
            lbl_IZNOS.Text = var_CurrentObj.IZNOS.ToString("####,##0.00")
            lbl_NAPOJNICE.Text = var_CurrentObj.NAPOJNICE.ToString("####,##0.00")

            ' The row count is read after binding, so it reflects the rows now present in the
            ' grid.
            UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI + " " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892504 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps SortBy_Index to a DataView sort column, always ascending since no direction is given,
    ''' and updates the stored description and its label. An index outside 1 to 6 matches no case,
    ''' so the sort and description stay as they were and the label repeats the old text.
    ''' </summary>
    Sub Apply_SortByCurrentIndex()
        Try
            Select Case var_CurrentObj.SortBy_Index
                Case 1
                    var_CurrentObj.ResList_Dview.Sort = "m2pay_vrijeme"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_VRIJEME

                Case 2
                    var_CurrentObj.ResList_Dview.Sort = "rz_broj"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_BROJ_RACUNA

                Case 3
                    var_CurrentObj.ResList_Dview.Sort = "m2pay_Var_PRINT_Iznos"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_IZNOS

                Case 4
                    var_CurrentObj.ResList_Dview.Sort = "m2pay_Var_PRINT_Tip"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_NAPOJNICA

                Case 5
                    var_CurrentObj.ResList_Dview.Sort = "m2pay_Var_PRINT_Ukupno"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_UKUPNO

                Case 6
                    var_CurrentObj.ResList_Dview.Sort = "m2pay_Var_PRINT_Transaction_Type"
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED + " " + str_SortBy_TIP


            End Select
            lbl_sortBy.Text = var_CurrentObj.SortBy_Description
        Catch ex As Exception
            mod_log_ErrorFileWrite(62892505 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the choice table for the sort dialog. Its SortIndex values 1 to 6 must match the
    ''' cases in Apply_SortByCurrentIndex, because StartOption_REDOSLIJED feeds the chosen SortIndex
    ''' straight into that method. It returns Nothing if building the table fails.
    ''' </summary>
    Function GetOrderDatatable() As DataTable
        Try
            Dim retDT As New DataTable
            retDT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            retDT.Columns.Add("SortByName", Type.GetType("System.String"))
            retDT.Rows.Add(1, str_SortBy_VRIJEME)
            retDT.Rows.Add(2, str_SortBy_BROJ_RACUNA)
            retDT.Rows.Add(3, str_SortBy_IZNOS)
            retDT.Rows.Add(4, str_SortBy_NAPOJNICA)
            retDT.Rows.Add(5, str_SortBy_UKUPNO)
            retDT.Rows.Add(6, str_SortBy_TIP)
            Return retDT

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892506 & vbCrLf & ex.ToString)
            Return Nothing
        End Try

    End Function

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_interval)
            SET_GUI_FORMS_LABEL_COUNT(lbl_sortBy)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_UKUPNO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_IZNOS)
            SET_GUI_FORMS_LABEL_MAIN(lbl_NAPOJNICE)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak_OdabranaTransakcija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In PC program mode the touch navigation and action buttons are hidden, the grid
            ' fills the form, and the function-key hint label is shown instead. In the other mode
            ' the buttons are shown and the hint is hidden. The two button panels are only hidden
            ' in the PC branch; the other branch leaves them as they are.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'ST PC PROGRAM:
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Tisak_OdabranaTransakcija.Visible = False
                UltraButton_Redoslijed.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options.Visible = True

            Else
                'ORIGINALNI BLUEPOS PROGRAM: 

                UltraButton_Tisak.Visible = True
                UltraButton_Tisak_OdabranaTransakcija.Visible = True
                UltraButton_Redoslijed.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite(62892507 & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps selection in step with activation, so the highlighted row is the one
    ''' StartOption_TISAK_ODABRANA_TRANSAKCIJA reads through ActiveRow.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892508 & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are first hidden and made read-only, so only the columns configured
            ' below appear. Any new field in the data source stays invisible unless it is added
            ' here.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The arguments are the field name, header, format string, width, header and cell
            ' alignments, and the position index. The positions run 0 to 8 in call order, which
            ' sets the column order on screen.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_vrijeme", str_GridHeader_VRIJEME, _
                                                    "dd.MM.yyyy HH:mm", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_RESULT_transactionID", str_GridHeader_TRANSAKCIJSKI_ID, _
                                                    "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_RESULT_FinStatus", str_GridHeader_FIN_STATUS, _
                                                    "", 76, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_PRINT_STATUS", str_GridHeader_STATUS, _
                                             "", 76, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_PRINT_Transaction_Type", str_GridHeader_TIP, _
                                                        "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "rz_broj_full", str_GridHeader_BROJ_RACUNA, _
                                                        "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            ' The three amount columns use N2, which gives two decimals with grouping.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_PRINT_Iznos", str_GridHeader_IZNOS, _
                                                       "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_PRINT_Tip", str_GridHeader_NAPOJNICE, _
                                                       "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "m2pay_Var_PRINT_Ukupno", str_GridHeader_UKUPNO, _
                                                       "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)


        Catch ex As Exception
            mod_log_ErrorFileWrite(62892509 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The helper decides the scroll direction from the button's Name, so renaming any of these
    ''' four buttons changes or breaks navigation.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim tmpBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmpBtn.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892510 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch also depends on the button Name strings. A renamed button falls through the Select
    ''' and does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Tisak_OdabranaTransakcija.Click, UltraButton_Redoslijed.Click, UltraButton_Cancel.Click
        Try
            Dim clickedButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case clickedButton.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Tisak"
                    StartOption_TISAK()

                Case "UltraButton_Tisak_OdabranaTransakcija"
                    StartOption_TISAK_ODABRANA_TRANSAKCIJA()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892511 & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "FUNCTIONS"


    ''' <summary>
    ''' Opens the sort chooser filled from GetOrderDatatable. Only an OK result changes the order;
    ''' any other result keeps the current sort.
    ''' </summary>
    Sub StartOption_REDOSLIJED()
        Try
            Dim tmp_frm_Pub_LIST_SELECT_SORTBY As New frm_Pub_LIST_SELECT_SORTBY()
            tmp_frm_Pub_LIST_SELECT_SORTBY.SetData(GetOrderDatatable())
            tmp_frm_Pub_LIST_SELECT_SORTBY.ShowDialog()
            If tmp_frm_Pub_LIST_SELECT_SORTBY.DialogResult = DialogResult.OK Then

                ' The chosen row's SortIndex cell drives Apply_SortByCurrentIndex, so the table's
                ' indices and that method's cases must stay aligned.
                var_CurrentObj.SortBy_Index = CInt(tmp_frm_Pub_LIST_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                Apply_SortByCurrentIndex()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892512 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reprints the receipt of the active grid row. A Yes answer prints the customer copy, No
    ''' prints the merchant copy, and any other result prints nothing. Without an active row, a
    ''' timed error message is shown instead.
    ''' </summary>
    Sub StartOption_TISAK_ODABRANA_TRANSAKCIJA()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' Rebuilds a transaction result object from the row's cells. If the row cannot be
                ' mapped, the result is Nothing and nothing is printed.
                Dim var_TRANSAKCIJA As cls_M2PAY_TRANSACTION_RESULT = mod_objects_from_row_Get_M2PAY_TRANSACTION_RESULT_From_UltraGridRow(UltraGrid_Main.ActiveRow)

                If var_TRANSAKCIJA IsNot Nothing Then

                    Dim tmp_frm As New frm_Input_TWO_OPTIONS(frm_M2Pay_Transakcije_Option_ISPIS_TRANSAKCIJE, frm_M2Pay_Transakcije_Option_ISPIS_TRANSAKCIJE_KUPAC, frm_M2Pay_Transakcije_Option_ISPIS_TRANSAKCIJE_TRGOVAC)
                    tmp_frm.ShowDialog()
                    If tmp_frm.DialogResult = Windows.Forms.DialogResult.Yes Then

                        Dim tmp_PosPrinter As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                        ' Exactly one copy marker is filled and the other is cleared, so the
                        ' receipt carries a single copy heading. The markers are set on the
                        ' rebuilt object before it goes to the printer form.
                        var_TRANSAKCIJA.Var_PRINT_KOPIJA_ZA_KUPCA = "**** KOPIJA ZA KUPCA ****"
                        var_TRANSAKCIJA.Var_PRINT_KOPIJA_ZA_TRGOVCA = ""
                        tmp_PosPrinter.SetPrintObjectAndIndex(var_TRANSAKCIJA, Enum_PrintIndex.PRINT_M2PAY_SALE_INFO)
                        tmp_PosPrinter.ShowDialog()
                    ElseIf tmp_frm.DialogResult = Windows.Forms.DialogResult.No Then

                        Dim tmp_PosPrinter As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                        var_TRANSAKCIJA.Var_PRINT_KOPIJA_ZA_KUPCA = ""
                        var_TRANSAKCIJA.Var_PRINT_KOPIJA_ZA_TRGOVCA = "**** KOPIJA ZA TRGOVCA ****"
                        tmp_PosPrinter.SetPrintObjectAndIndex(var_TRANSAKCIJA, Enum_PrintIndex.PRINT_M2PAY_SALE_INFO)
                        tmp_PosPrinter.ShowDialog()

                    End If

                End If
            Else

                Dim tmp_msgBox As New frm_Pub_MESSAGEBOX_TIMER(frm_M2Pay_Transakcije_MsgBox_NO_SELECTED_TRANSAKCIJA, Enum_MessageBox.MSG_ERROR)
                tmp_msgBox.ShowDialog()
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("6297883" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the view is Nothing or empty. Otherwise it lets the user pick an output
    ''' and dispatches on the returned index: 1 for POS print, 2 for A4, 3 for PDF, 4 for Excel, 5
    ''' for e-mail. Any other index, such as closing the picker without a choice, does nothing.
    ''' </summary>
    Sub StartOption_TISAK()
        Try
            If var_CurrentObj.ResList_Dview IsNot Nothing Then
                If var_CurrentObj.ResList_Dview.Count = 0 Then Exit Sub
            Else
                Exit Sub
            End If


            Dim tmp_Frm_Select As New frm_Pub_PRINT_SELECT()
            tmp_Frm_Select.ShowDialog()
            ' Repaints the form and processes pending messages once the picker closes, so the area
            ' under it is redrawn before the chosen output starts.
            Me.Refresh()
            Application.DoEvents()
            Select Case tmp_Frm_Select.v_Selected_Index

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
            mod_log_ErrorFileWrite(62892513 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the whole list on the configured POS printer. The list object itself is passed as the
    ''' print source, together with the list print index.
    ''' </summary>
    Sub StartOption_PRINT_POS()
        Try
            Dim tmp_frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)

            tmp_frm.SetPrintObjectAndIndex(var_CurrentObj, Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE)

            tmp_frm.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite(62892514 & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRINT_A4()
        Try
            Dim tmp_frm As New frm_Pub_PRINT_A4()
            tmp_frm.StartPrint_A4_SetData(var_CurrentObj, Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE)

            tmp_frm.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite(62892515 & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file name is the v_PoslProstor and v_NapUredaj config values, trimmed and joined by an
    ''' underscore, followed by the report title and the start-end interval in dd.MM.yyyy form. For
    ''' example, the values P1 and 3 give "P1_3 &lt;title&gt; &lt;start&gt;-&lt;end&gt;". The Excel
    ''' and e-mail options build the same name.
    ''' </summary>
    Sub StartOption_CREATE_PDF()
        Try
            Dim varFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_M2PAY_TRANSAKCIJE + " " +
                                     var_CurrentObj.QueryObj.Query_m2pay_vrijeme_start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.QueryObj.Query_m2pay_vrijeme_end.ToString("dd.MM.yyyy")

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE, varFileName, var_CurrentObj)

        Catch ex As Exception

            ' Unlike the other handlers in this form, a failure here is shown to the user before
            ' it is logged.
            Dim tmp_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_frm.ShowDialog()

            mod_log_ErrorFileWrite(62892516 & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOption_CREATE_EXCEL()
        Try
            Dim varFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_M2PAY_TRANSAKCIJE + " " +
                                     var_CurrentObj.QueryObj.Query_m2pay_vrijeme_start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.QueryObj.Query_m2pay_vrijeme_end.ToString("dd.MM.yyyy")

            ' Besides the list object, the grid is passed to the Excel export.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE, varFileName, var_CurrentObj, UltraGrid_Main)

        Catch ex As Exception
            Dim tmp_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_frm.ShowDialog()
            mod_log_ErrorFileWrite(62892517 & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOption_EMAIL_SEND()
        Try

            Dim varFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_M2PAY_TRANSAKCIJE + " " +
                                        var_CurrentObj.QueryObj.Query_m2pay_vrijeme_start.ToString("dd.MM.yyyy") + "-" + var_CurrentObj.QueryObj.Query_m2pay_vrijeme_end.ToString("dd.MM.yyyy")

            ' Sends the list by e-mail using the same base file name as the PDF and Excel exports.
            ' Failures are shown to the user and then logged.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_M2PAY_TRANSAKCIJE, varFileName, var_CurrentObj)

        Catch ex As Exception

            Dim tmp_frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_frm.ShowDialog()

            mod_log_ErrorFileWrite(62892518 & vbCrLf & ex.ToString)
        End Try
    End Sub


#End Region


End Class
