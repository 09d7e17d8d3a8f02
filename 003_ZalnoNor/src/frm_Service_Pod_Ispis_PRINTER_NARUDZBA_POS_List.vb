' Shows the POS order printer entries of a cls_settings_printer_pos_narudzba object in a grid and
' lets the user add, edit, delete and test-print them. The caller passes the object through
' SetData, which keeps it in Current_Obj and binds the grid to its PrintersList. The add, edit and
' delete paths all change that same object and set IsFormDitry. Commands come from F5–F8 and
' Escape or from on-screen buttons, which Display_GUI shows only when the program type is not PC.
' On closing, a dirty form assigns Current_Obj to the global varConfig_PRINTER_NARUDZBE and
' serializes it to a file in the application directory.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_List
    ''' <summary>
    ''' Holds the configuration being edited, and the grid's data source points at its PrintersList.
    ''' It stays Nothing until SetData runs, so any command before that throws inside its Try and is
    ''' only logged.
    ''' </summary>
    Public Current_Obj As cls_settings_printer_pos_narudzba
    '
    Dim IsFormDitry As Boolean = False


    ''' <summary>
    ''' The constructor only styles the form and loads captions. The data arrives later through
    ''' SetData.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            'SET GUI  
            Display_GUI()
            'SET STRINGS
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each method catches its own exceptions and writes them to the error log with a fixed
            ' numeric prefix. Failures therefore never reach the caller.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saving happens only here, and only when IsFormDitry is set. Closing without a change writes
    ''' nothing.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Tiskaci_Narudzbe_List_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If (IsFormDitry = True) Then
                ' The global is pointed at the edited object before serializing it. Code that
                ' reads varConfig_PRINTER_NARUDZBE then sees the same data that is written to
                ' disk.
                varConfig_PRINTER_NARUDZBE = Current_Obj
                modFile_SaveObject_Serialized(varConfig_PRINTER_NARUDZBE, mod_STARTUP.app_directory & "\" & str_CONFIG_FILE_NAME_Printer_Narudzbe)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Podesavanje_Tiskaci_Select_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' These keys mirror the on-screen buttons, so the PC layout, which hides the buttons,
            ' still reaches every command. Escape sets DialogResult, which closes the form when it
            ' is shown modally.
            Select Case e.KeyCode
                Case Keys.F5 : StartOptions_DODAJ_PRINTER()
                Case Keys.F6 : StartOptions_IZMJENI_PRINTER()
                Case Keys.F7 : StartOptions_TEST_TISAK()
                Case Keys.F8 : StartOptions_BRISI_PRINTER()
                Case Keys.Escape : Me.DialogResult = DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Call this before showing the form. The grid shows PrintersList, while the edit path reads
    ''' Current_Obj.PrinterInfoArrayList by each row's PosIndex.
    ''' </summary>
    Public Sub SetData(ByVal in_Obj As cls_settings_printer_pos_narudzba)
        Try
            Current_Obj = in_Obj
            ' 
            Me.UltraGrid_Main.DataSource = in_Obj.PrintersList
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            ' All captions come from global string variables, not from designer text.
            Me.Text = str_Podes_Tiskaci_NarList_List_Caption
            Me.lbl_main.Text = str_Podes_Tiskaci_NarList_List_Main

            Me.UltraButton_DODAJ_PRINTER.Text = str_Btn_UNOS_PISACA
            Me.UltraButton_IZMJENI_PRINTER.Text = str_Btn_IZMJENA_PISACA
            Me.UltraButton_BRISI_PRINTER.Text = str_Btn_BRISI_PISAC
            Me.UltraButton_TEST_TISAK.Text = str_Btn_TEST_ISPISA

            Me.lab_F_options_1.Text = str_Podes_Tiskaci_NarList_List_Foptions_1
            Me.lab_F_options_2.Text = str_Podes_Tiskaci_NarList_List_Foptions_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor
            '
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            ' 
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DODAJ_PRINTER)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENI_PRINTER)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_PRINTER)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TEST_TISAK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In the PC layout the grid fills the form, all command and navigation buttons are
            ' hidden, and the two F-key hint labels are shown in their place. The other branch
            ' does the exact opposite.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_DODAJ_PRINTER.Visible = False
                Me.UltraButton_IZMJENI_PRINTER.Visible = False
                Me.UltraButton_BRISI_PRINTER.Visible = False
                Me.UltraButton_TEST_TISAK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_DODAJ_PRINTER.Visible = True
                Me.UltraButton_IZMJENI_PRINTER.Visible = True
                Me.UltraButton_BRISI_PRINTER.Visible = True
                Me.UltraButton_TEST_TISAK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444006" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the row that became active, so the highlighted row always matches the row
            ' that edit and delete act on.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is hidden and made read-only first, then only the three configured
            ' below are shown, at positions 0 to 2.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            '--------------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' AutoFree row sizing with a five-line cap lets the multi-line description column grow
            ' a row up to five lines.
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 5
            '--------------------------------------------------------
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "MjIzdavanja_Name", str_GridHeader_LOK_ISPORUKE, "", CStr(70), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Printer_InterfaceString", str_GridHeader_SUCELJE, "", CStr(50), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Print_DescriptionAll", str_GridHeader_OPIS, "", CStr(200), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            '--------------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Print_DescriptionAll").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim cur_btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name, so the four buttons' names decide the
            ' direction of movement.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, cur_btn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7998656626" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_DODAJ_PRINTER.Click, UltraButton_IZMJENI_PRINTER.Click, UltraButton_BRISI_PRINTER.Click, UltraButton_TEST_TISAK.Click, UltraButton_Cancel.Click
        Try
            Dim cur_btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Commands are chosen by control Name. Renaming a button in the designer makes its
            ' click match no case and do nothing.
            Select Case cur_btn.Name
                Case "UltraButton_DODAJ_PRINTER" : StartOptions_DODAJ_PRINTER()

                Case "UltraButton_IZMJENI_PRINTER" : StartOptions_IZMJENI_PRINTER()

                Case "UltraButton_BRISI_PRINTER" : StartOptions_BRISI_PRINTER()

                Case "UltraButton_TEST_TISAK" : StartOptions_TEST_TISAK()

                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_DODAJ_PRINTER()
        Try
            ' A new entry starts from the default print info object. The values -1 and an empty
            ' string are passed as the place ID and name.
            Dim InfoObj As cls_settings_printer_pos_racun = Init_Config_Default_PrintInfoObj()

            Dim SysPrinterList As cls_osn__LIST = var_DatabaseObject.DBase_Get_SYS_PRINTERI
            Dim MjIzdDT As DataTable = var_DatabaseObject.DBase_Get_MJESTA_IZDAVANJA

            Dim frm As New frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item(SysPrinterList, MjIzdDT)
            frm.InitCurrentPrintConfig(-1, "", InfoObj)

            frm.ShowDialog()
            ' Refresh and DoEvents repaint this form after the modal dialog closes, before the
            ' list is changed.
            Me.Refresh()
            Application.DoEvents()
            ' 
            If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' Printer_Add receives the place and print settings chosen in the dialog. The last
                ' grid row is then selected and activated as the new entry.
                Me.Current_Obj.Printer_Add(frm.Cur_MjIzdavanja_ID, frm.Cur_MjIzdavanja_Name, frm.CurPrintInfoObject)
                IsFormDitry = True
                Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Selected = True
                Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activate()
            End If
            ' The dialog is disposed only after its Cur_MjIzdavanja_ID, Cur_MjIzdavanja_Name and
            ' CurPrintInfoObject have been read.
            frm.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_IZMJENI_PRINTER()
        Try
            If (Me.UltraGrid_Main.ActiveRow IsNot Nothing) Then
                Dim curRow As UltraGridRow = Me.UltraGrid_Main.ActiveRow
                '
                Dim cur_PosIndex As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(curRow.Cells("PosIndex").Value))
                Dim cur_MjIzdavanja_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(curRow.Cells("MjIzdavanja_ID").Value))
                Dim cur_MjIzdavanja_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(curRow.Cells("MjIzdavanja_Name").Value)
                '
                Dim InfoObj As cls_settings_printer_pos_racun = CType(Current_Obj.PrinterInfoArrayList(cur_PosIndex), cls_settings_printer_pos_racun)
                '
                Dim SysPrinterList As cls_osn__LIST = var_DatabaseObject.DBase_Get_SYS_PRINTERI
                Dim MjIzdDT As DataTable = var_DatabaseObject.DBase_Get_MJESTA_IZDAVANJA
                ' 
                Dim frm As New frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item(SysPrinterList, MjIzdDT)
                frm.InitCurrentPrintConfig(cur_MjIzdavanja_ID, cur_MjIzdavanja_Name, InfoObj)

                frm.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                ' 
                If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Me.Current_Obj.Printer_Update(cur_PosIndex, frm.Cur_MjIzdavanja_ID, frm.Cur_MjIzdavanja_Name, frm.CurPrintInfoObject)
                    ' The updated description can change the text height, so the row's height is
                    ' recomputed.
                    curRow.PerformAutoSize()
                    IsFormDitry = True
                End If
                frm.Dispose()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56446719" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_BRISI_PRINTER()
        Try
            Dim curRow As UltraGridRow
            If (Me.UltraGrid_Main.ActiveRow IsNot Nothing) Then
                curRow = Me.UltraGrid_Main.ActiveRow
            Else : Exit Sub
            End If
            ' 
            Dim frm_msg As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_NarList_MsgBox_AskToDelete, Enum_MessageBox.MSG_QUESTION)
            Dim msg_Result As Windows.Forms.DialogResult = frm_msg.ShowDialog()
            frm_msg.Dispose()

            If (msg_Result <> Windows.Forms.DialogResult.OK) Then Exit Sub
            ' Deletion uses the grid row position, unlike the edit path, which uses the PosIndex
            ' cell.
            Dim cur_SelectedIndex As Integer = curRow.Index
            '
            Me.Current_Obj.Printer_Remove(cur_SelectedIndex)
            ' Selects whatever row now sits at the deleted position. For example, deleting row 2
            ' of 5 selects the row that was third.
            mod_ultra_grid_SelectRow(Me.UltraGrid_Main, cur_SelectedIndex)
            IsFormDitry = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_TEST_TISAK()
        Try
            ' A test print needs at least one configured printer row.
            If (Me.UltraGrid_Main.Rows.Count = 0) Then Exit Sub
            ' 
            varConfig_PRINTER_NARUDZBE = Current_Obj
            ' 
            Dim frm As New frm_Pub_PRINT_NARUDZBA(-1)
            ' The print form receives the whole configuration and the test print index, not a
            ' single selected row.
            frm.SetPrintObjectAndIndex(Current_Obj, Enum_PrintIndex.PRINT___T_E_S_T)
            frm.ShowDialog()
            frm.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56444021" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
