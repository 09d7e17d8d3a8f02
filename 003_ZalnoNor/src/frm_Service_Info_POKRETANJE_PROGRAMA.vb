' A form that lists program-start records for a chosen date range in a grid, lets the user re-sort
' them by date or time, and sends them to a POS printer, an A4 printer, a PDF, an Excel file or
' email. The constructor styles the controls. The caller must then pass the data object to SetData
' before showing the form, because every sort and output method reads it through Currentobj.
' Sorting goes through a picker dialog that sets SortBy_Index, and Apply_SortByCurrentIndex then
' changes the DataView's Sort. Every handler catches its own exceptions and logs them with a
' numeric location code.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Info_POKRETANJE_PROGRAMA

    ''' <summary>
    ''' Holds the data object passed to SetData and stays Nothing until then. Sorting, the interval
    ''' label and all outputs read their table, view, dates and sort description from it.
    ''' </summary>
    Private Currentobj As cls_ser_POKRETANJE_PROGRAMA

    '///INITIALIZE
    Public Sub New()
        Try
            InitializeComponent()
            ' Display_GUI runs here rather than on Load, so colours and the PC/non-PC button
            ' visibility are set before the form is first shown.
            Display_GUI()
        Catch ex As Exception
            ' The numeric prefix identifies where the error happened. The exception is not
            ' rethrown, so the form is still created even if styling fails.
            mod_log_ErrorFileWrite(7669000 & vbNewLine & ex.ToString)
        End Try
    End Sub

    '///LOAD_DEFULT_SELECTION
    Private Sub frm_adminManag_PokretanjePrograma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()

            '///SET_AS_EMPTY
            UltraGrid_Main.BeginUpdate()
            System.Windows.Forms.Application.DoEvents()
            UltraGrid_Main.PerformAction(UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_log_ErrorFileWrite(7669001 & vbNewLine & ex.ToString)
        End Try
    End Sub

    '///KEY_PREWIEW_FOR_USELESS_KEYS
    Private Sub frm_adminManag_PokretanjePrograma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F2 and F7 mirror the sort and print buttons. In PC mode those buttons are hidden and
            ' only the F-key hint label is shown, so the keys are the only way to reach these
            ' actions.
            Select Case e.KeyCode
                Case Keys.F2 : StartOption_REDOSLIJED()
                Case Keys.F7 : StartOption_TISAK()
                ' Setting DialogResult on a form shown with ShowDialog closes it.
                Case Keys.Escape : Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite(7669003 & vbNewLine & ex.ToString)
        End Try
    End Sub

    '///SET_ALL_STATIC_STRING--NEMOJ SALIT
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmMan_StartProgram_MainLabel
            Me.lbl_main.Text = frmMan_StartProgram_MainLabel
            Me.lab_F_options.Text = frmMan_StartProgram_Foptions

            With Me
                Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
                Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            End With

        Catch ex As Exception
            mod_log_ErrorFileWrite(7669004 & vbNewLine & ex.ToString)
        End Try
    End Sub


    '///GET_SORTBY
    Public Function GetDTable_Order() As DataTable
        ' Builds the rows offered by the sort picker. The SortIndex values 1 and 2 must match the
        ' cases in Apply_SortByCurrentIndex. The string values "1" and "2" are converted to Int32
        ' by the column type.
        Dim mRetDTable As New DataTable

        mRetDTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        mRetDTable.Columns.Add("SortByName", Type.GetType("System.String"))

        mRetDTable.Rows.Add(New Object() {"1", str_SortBy_NADNEVAK})
        mRetDTable.Rows.Add(New Object() {"2", str_SortBy_VRIJEME})

        Return mRetDTable
    End Function

    '///SET_DATAVIEW_BY_INDEX
    Public Sub Apply_SortByCurrentIndex()
        Try
            ' Index 1 sorts the view by sp_nadnevak and index 2 by sp_time. Any other value leaves
            ' the current sort, description and label unchanged. The description is stored on the
            ' data object, which the print and export routines receive.
            Select Case Currentobj.SortBy_Index
                Case 1
                    Currentobj.ResultDView.Sort = "sp_nadnevak"
                    Currentobj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NADNEVAK
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_NADNEVAK

                Case 2
                    Currentobj.ResultDView.Sort = "sp_time"
                    Currentobj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEME
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRIJEME

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite(7669005 & vbNewLine & ex.ToString)
        End Try
    End Sub

    '///SET_DATA
    Public Sub SetData(ByVal Inobj As cls_ser_POKRETANJE_PROGRAMA)
        Try
            Currentobj = Inobj
            ' The grid is bound to the DataView rather than the table, so later changes to its
            ' Sort reorder the grid without rebinding.
            Me.UltraGrid_Main.DataSource = Currentobj.ResultDView

            '///SET_COMBO_SORT AND ORDER
            Currentobj.SortBy_Index = 1
            Apply_SortByCurrentIndex()

            '///SET_GRID
            Me.lbl_interval.Text = str_PT_ZA_PERIOD & " " & Currentobj.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & Currentobj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' The count comes from the underlying table, not the view. With 12 rows the grid
            ' caption is the caption text followed by " 12".
            Me.UltraGrid_Main.Text = frmMan_StartProgram_gridText & " " & Currentobj.ResultDTable.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite(7669006 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_interval)
            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_SortByDescription)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            '///IF_PC
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True

            Else

                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite(7669007 & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "ULTRA GRD"

    '///ULTRA_GRID_MAIN_ACTIVATE_ROW
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Whenever a row becomes active it is also selected, so the highlight follows
            ' keyboard, button and Load navigation.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite(7669016 & vbNewLine & ex.ToString)
        End Try
    End Sub

    '///INITIALIZE_ULTRA_GRID
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            '///SET_SUPERIOR_PROPERTIES
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            '///"SP_NADNEVAK"
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sp_nadnevak", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            '///"SP_START"
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sp_start", str_GridHeader_VRIJEME_POKRETANJA, "HH:mm", 130, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

        Catch ex As Exception
            mod_log_ErrorFileWrite(7669017 & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region


#Region "BTN_NAVIGATE_DOWN_PAGE_UP_DOWN_UP"
    '///BUTTON_NAVIGATE_CLICK
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim objButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' The button's control Name tells the shared navigation routine which move to perform,
            ' so these four control names must not change.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, objButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite(7669013 & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


    '///BUTTON_CLICK
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Redoslijed.Click, UltraButton_Cancel.Click
        Try
            Dim objButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by control Name. A renamed button matches no case and its click does
            ' nothing.
            Select Case objButton.Name
                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_Tisak" : StartOption_TISAK()
                Case "UltraButton_Cancel" : Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite(454012 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_REDOSLIJED()
        Try
            '///START FORM
            Dim Newfrm As New frm_Pub_LIST_SELECT_SORTBY
            ' The picker receives the two-row table from GetDTable_Order and is shown modally.
            Newfrm.SetData(GetDTable_Order())
            Newfrm.ShowDialog()

            ' Only OK applies a new order. The SortIndex cell of the chosen row is converted
            ' implicitly into SortBy_Index, and closing with anything else keeps the current sort.
            If Newfrm.DialogResult = Windows.Forms.DialogResult.OK Then

                '///SET_SORT_BY_INDEX
                Currentobj.SortBy_Index = Newfrm.sel_SortByRow.Cells.Item("SortIndex").Value

                '///APPLY_SORT_AND_SORTTYPE
                Apply_SortByCurrentIndex()

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite(7669018 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_TISAK()
        Try
            ' No output dialog opens when there is no table or it has zero rows.
            If Currentobj.ResultDTable Is Nothing Then Exit Sub
            If Currentobj.ResultDTable.Rows.Count = 0 Then Exit Sub

            Dim Newfrm As New frm_Pub_PRINT_SELECT
            Newfrm.ShowDialog()
            ' Repaints this form and processes pending messages after the selection dialog closes,
            ' before the output work starts.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' Choices 1 to 5 map to POS print, A4 print, PDF, Excel and email. Any other index
            ' does nothing.
            Select Case Newfrm.v_Selected_Index
                Case 1 : StartOption_PRINT_POS()
                Case 2 : StartOption_PRINT_A4()
                Case 3 : StartOption_CREATE_PDF()
                Case 4 : StartOption_CREATE_EXCEL()
                Case 5 : StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(7669019 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_PRINT_POS()
        Try
            ' The POS print form gets the configured POS printer and the print index that
            ' identifies this report layout.
            Dim Newfrm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            Newfrm.SetPrintObjectAndIndex(Currentobj, Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA)
            Newfrm.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite(400665500400 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_PRINT_A4()
        Try
            Dim frmReport_PRINT_A4_Dialog As New frm_Pub_PRINT_A4
            ' The A4 dialog receives the same data object and print index as the POS path.
            frmReport_PRINT_A4_Dialog.StartPrint_A4_SetData(Currentobj, Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA)
            frmReport_PRINT_A4_Dialog.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite(400665500401 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_CREATE_PDF()
        Try
            ' The name joins the trimmed v_PoslProstor and v_NapUredaj with "_", then the report
            ' title and the period. For example, values P1 and 2 give "P1_2 <title>
            ' <start>-<end>", with both dates in dd.MM.yyyy format.
            Dim pdf_naziv_ime As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim _
                                        & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim _
                                        & " " & str_Report_Title_START_LOG _
                                        & " " & Currentobj.Selected_Day_Start.ToString("dd.MM.yyyy") _
                                        & "-" & Currentobj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA, pdf_naziv_ime, Currentobj)

        Catch ex As Exception
            ' Unlike the print paths, export failures are also shown to the user in a message box
            ' before being logged.
            Dim Dialog = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Dialog.ShowDialog()
            mod_log_ErrorFileWrite(400665500402 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_CREATE_EXCEL()
        Try
            ' Built exactly like the PDF name, so both files for the same period get the same base
            ' name.
            Dim excel_naziv_ime As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim _
                                        & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim _
                                        & " " & str_Report_Title_START_LOG _
                                        & " " & Currentobj.Selected_Day_Start.ToString("dd.MM.yyyy") _
                                        & "-" & Currentobj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' The Excel routine also receives the grid, besides the print index, file name and
            ' data object.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA, _
                                         excel_naziv_ime, _
                                         Currentobj, _
                                         Me.UltraGrid_Main)

        Catch ex As Exception
            Dim Dialog = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Dialog.ShowDialog()
            mod_log_ErrorFileWrite(400665500403 & vbNewLine & ex.ToString)
        End Try
    End Sub


    Sub StartOption_EMAIL_SEND()
        Try
            ' Same name composition as the PDF and Excel paths, passed to the email routine
            ' together with the print index and data object.
            Dim pdf_naziv_ime As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim _
                                        & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim _
                                        & " " & str_Report_Title_START_LOG _
                                        & " " & Currentobj.Selected_Day_Start.ToString("dd.MM.yyyy") _
                                        & "-" & Currentobj.Selected_Day_End.ToString("dd.MM.yyyy")
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_MANAG_POKRETANJE_PROGRAMA, pdf_naziv_ime, Currentobj)
        Catch ex As Exception
            Dim Dialog = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Dialog.ShowDialog()
            mod_log_ErrorFileWrite(400665500404 & vbNewLine & ex.ToString)

        End Try
    End Sub

End Class
