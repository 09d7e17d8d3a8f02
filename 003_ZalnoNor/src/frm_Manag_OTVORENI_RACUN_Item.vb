''' <summary>
''' A dialog that shows one open bill, with its table, time, total, waiter, note and status in
''' labels and its item lines in a grid, and lets the operator reset the bill's in-use state, delete
''' one item line or delete the whole bill. The caller creates the form, calls SetData with a
''' cls_main_OTVORENI_RACUN and then shows it. The action methods only change the grid and set the
''' Is_Dirty, Is_Koristenje or Is_Deleted flags; every database write happens later in the Closing
''' handler. Edit_Alowed must be set by the caller before showing the form, or both delete actions
''' are refused.
''' </summary>
Public Class frm_Manag_OTVORENI_RACUN_Item
    ''' <summary>
    ''' Assigned only in SetData; nearly every handler dereferences it, so SetData must run before
    ''' the form is shown, otherwise actions end in a caught and logged NullReferenceException.
    ''' </summary>
    Public CurObj As cls_main_OTVORENI_RACUN
    ''' <summary>
    ''' Set after an item line is removed; on closing, the whole bill is written back.
    ''' </summary>
    Public Is_Dirty As Boolean
    ''' <summary>
    ''' Set once "delete all" is confirmed; on closing, this deletes the bill by its ID.
    ''' </summary>
    Public Is_Deleted As Boolean
    ''' <summary>
    ''' Set once "reset in use" is confirmed; on closing, this rewrites the bill header with the
    ''' in-use value False.
    ''' </summary>
    Public Is_Koristenje As Boolean
    ''' <summary>
    ''' Never set inside this class and False by default, so the caller must set it to True to allow
    ''' either delete action; resetting the in-use state does not check it.
    ''' </summary>
    Public Edit_Alowed As Boolean

    ''' <summary>
    ''' Display_GUI runs before SetAllStaticStrings. SetAllStaticStrings blanks both key-hint
    ''' labels, so their text has to be filled in again at the end of the constructor.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call Me.SetAllStaticStrings()
            ' SET DATA IF MODIFY OR DELETE
            Me.Is_Dirty = False
            Me.Is_Deleted = False
            Me.Is_Koristenje = False
            ' Must follow SetAllStaticStrings, which clears these labels; if SetAllStaticStrings
            ' is called again later, the key hints vanish.
            lab_F_options_1.Text = frmMan_OpenTablesDetail_Foptions_1
            lab_F_options_2.Text = frmMan_OpenTablesDetail_Foptions_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Three independent checks, so more than one write can run, always in this order: full update,
    ''' then header reset, then delete. For example, after deleting an item and then choosing delete
    ''' all, the bill is first saved and then deleted. Return codes are ignored, and an exception
    ''' stops the remaining steps and is only logged.
    ''' </summary>
    Private Sub frm_Management_OtvoreniRacuni_Details_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If Me.Is_Dirty = True Then
                Dim intResult As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(Me.CurObj)
            End If
            If Me.Is_Koristenje = True Then
                Dim intResult As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(Me.CurObj.ID, False, Me.CurObj.Konobar_ID, Me.CurObj.Stol_ID)
            End If
            If Me.Is_Deleted = True Then
                ' Only the ID is copied into a fresh object, so the delete call receives just the
                ' key and none of the current item data.
                Dim objTempOtvoreniRacun As New cls_main_OTVORENI_RACUN
                objTempOtvoreniRacun.ID = Me.CurObj.ID
                Dim intResult As Integer = var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(objTempOtvoreniRacun)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908121" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The keys mirror the touch buttons for the PC layout. Escape closes the modal form through
    ''' DialogResult, and Closing still runs, so item deletions made earlier in the session are
    ''' saved even on cancel.
    ''' </summary>
    Private Sub frm_Service_OtvoreniStolovi_Details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F4 Then
                Call StartOptions_RESET_IN_USE()
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOptions_DELETE_STAVKA()
            ElseIf e.KeyCode = Keys.F9 Then
                Call StartOptions_DELETE_ALL()
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "CHANGE LANGUAGE"
    ''' <summary>
    ''' Takes all captions from the shared language strings, so the form can be relabelled without
    ''' reopening it.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmMan_OpenTablesDetail_Caption
            lbl_main.Text = frmMan_OpenTablesDetail_Caption
            lbl_stat1.Text = str_PT_STOL
            lbl_stat2.Text = str_PT_VRIJEME
            lbl_stat4.Text = str_PT_UKUPNO
            lbl_stat5.Text = str_PT_KONOBAR
            lbl_stat7.Text = str_PT_NAPOMENA
            lbl_stat8.Text = str_PT_STATUS
            UltraButton_Delete_All.Text = str_Btn_PONISTI_CIJELI_OTVORENI_RACUN
            UltraButton_Reset_InUse.Text = str_Btn_PONISTI_KORISTENJE_OTVORENOG_RACUNA
            UltraButton_Delete_Stavka.Text = str_Btn_BRISI_STAVKU
            lab_F_options_1.Text = ""
            lab_F_options_2.Text = ""
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "LOED DATA"
    ''' <summary>
    ''' Stores the bill, fills the labels and binds the grid; it must be called before any action or
    ''' the Closing handler touches CurObj.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_main_OTVORENI_RACUN)
        Try
            CurObj = inObj

            lbl_konobar.Visible = True
            lbl_stat5.Visible = True
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then
                lbl_stol.Visible = True
                lbl_stat1.Visible = True
            Else
                lbl_stol.Visible = False
                lbl_stat1.Visible = False
            End If
            ' This check overrides the table-caption visibility chosen by the licence check above,
            ' while lbl_stol keeps the licence-based visibility; an empty table name hides the
            ' caption.
            If CurObj.Stol_Name <> "" Then
                lbl_stat1.Visible = True
                lbl_stol.Text = CurObj.Stol_Name
            Else
                lbl_stat1.Visible = False
                lbl_stol.Text = ""
            End If

            ' Year 1 is the default, unset Date value (DateTime.MinValue), so a bill without a
            ' time shows a blank label instead of 01.01.0001.
            If CurObj.Vrijeme.Year <> 1 Then
                lbl_vrijeme.Text = CurObj.Vrijeme.ToString("dd.MM.yyyy HH:mm")
            Else
                lbl_vrijeme.Text = ""
            End If

            ' For example, 1234.5 shows as "1,234.50" (the separators follow the current culture)
            ' and 0 shows as "0.00", because of the trailing "0.00".
            lbl_ukupno.Text = CurObj.Total_Ukupno.ToString("####,##0.00")
            lbl_konobar.Text = CurObj.Konobar_Name
            lbl_napomena.Text = CurObj.Napomena
            If CurObj.Is_Used = True Then
                lbl_status.Text = str_TABLE_IS_USED
            Else
                lbl_status.Text = str_TABLE_OPENED
            End If
            ' Edits made through the grid, such as a row deletion, act on this bound source, which
            ' is how CurObj carries the change into the save at close.
            UltraGrid_Main.DataSource = CurObj.Stavke_DView
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds Total_Ukupno from the grid rather than adjusting it. For example, rows with
    ''' wkss_iznos 12.50 and 7.00 give 19.50; an empty grid gives 0.00. Because the total is zeroed
    ''' first, an exception partway through leaves a partial sum in CurObj.
    ''' </summary>
    Public Sub RecalculateAndRedisplayTotalValue()
        Try
            Dim intCounter As Integer
            Dim intMax As Integer = UltraGrid_Main.Rows.Count
            CurObj.Total_Ukupno = 0
            ' Reads the wkss_iznos column by key, so that column must remain in the grid's data
            ' even though it is hidden or reformatted.
            For intCounter = 0 To intMax - 1
                CurObj.Total_Ukupno = CurObj.Total_Ukupno + mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(intCounter).Cells.Item("wkss_iznos").Value)
            Next
            lbl_ukupno.Text = CurObj.Total_Ukupno.ToString("####,##0.00")
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "START FORM"
    ''' <summary>
    ''' Applies the shared skin to every control. It then picks a layout by program type: on PC the
    ''' grid fills the form, the touch buttons are hidden and the F-key hint labels are shown;
    ''' otherwise the reverse.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat8)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_vrijeme)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_stol)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_status)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Reset_InUse)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete_All)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Delete_Stavka)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = System.Windows.Forms.DockStyle.Fill
            End If
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Reset_InUse.Visible = False
                UltraButton_Delete_All.Visible = False
                UltraButton_Delete_Stavka.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Reset_InUse.Visible = True
                UltraButton_Delete_All.Visible = True
                UltraButton_Delete_Stavka.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ULTRA GRID"
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the activated row as selected too, so the highlighted row and the row the
            ' delete action uses stay the same.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only. Only the seven columns below are
            ' then shown, with header, number format, width, alignments and position 0 to 6.
            ' Hidden columns can still be read by key.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_kolicina", str_GridHeader_KOLICINA, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_popust", str_GridHeader_P_PERCENT, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_cijena", str_GridHeader_CIJENA, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_iznos", str_GridHeader_IZNOS, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            Dim CallingButton As Infragistics.Win.Misc.UltraButton
            CallingButton = sender
            ' The helper receives the button's Name and works out the direction from it, so
            ' renaming these buttons in the designer changes navigation.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CallingButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908009" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "START BUTTON EVENTS"
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Delete_All.Click, UltraButton_Delete_Stavka.Click, UltraButton_Reset_InUse.Click
        Try
            Dim CallingButton As Infragistics.Win.Misc.UltraButton
            CallingButton = sender
            ' Dispatch goes by control Name string; a button renamed in the designer silently
            ' matches no case and does nothing.
            Select Case CallingButton.Name
                Case "UltraButton_Reset_InUse" : Call StartOptions_RESET_IN_USE()
                Case "UltraButton_Delete_All" : Call StartOptions_DELETE_ALL()
                Case "UltraButton_Delete_Stavka" : Call StartOptions_DELETE_STAVKA()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55908010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' If the bill is not in use, a timed error is shown and nothing changes. Otherwise, once the
    ''' user confirms, the flag is set and DialogResult OK closes the form, so the header write
    ''' happens in the Closing handler.
    ''' </summary>
    Public Sub StartOptions_RESET_IN_USE()
        Try
            If Me.CurObj.Is_Used = False Then
                Dim frmMessageBox As New frm_Pub_MESSAGEBOX_TIMER(frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_NOT_NECESSARY, Enum_MessageBox.MSG_ERROR)
                frmMessageBox.ShowDialog()
                Exit Sub
            Else
                Dim frmMessageBox As New frm_Pub_MESSAGEBOX(frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_ASK, Enum_MessageBox.MSG_QUESTION)
                frmMessageBox.ShowDialog()
                ' Repaints the form and processes pending messages so that the area under the
                ' closed message box is redrawn before the form closes.
                Me.Refresh()
                Application.DoEvents()
                If frmMessageBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.Is_Koristenje = True
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
        Catch ex As Exception
            ' Unlike the event handlers, the action methods also show the exception text to the
            ' user before logging it.
            Dim frmMessageBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frmMessageBox.ShowDialog()
            Call mod_log_ErrorFileWrite("55903314" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks permission, asks for confirmation, logs the activity and then flags the bill for
    ''' deletion and closes the form. The deletion itself is carried out in Closing, so the activity
    ''' record is written before the database delete and stays even if that delete fails.
    ''' </summary>
    Public Sub StartOptions_DELETE_ALL()
        Try
            If Me.Edit_Alowed = False Then
                Dim frmMessageBoxTimer As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                frmMessageBoxTimer.ShowDialog()
                Exit Sub
            End If
            Dim frmMessageBox As New frm_Pub_MESSAGEBOX(frmMan_OpenTablesDetail_msgBox_DELETE_ALL, Enum_MessageBox.MSG_QUESTION)
            frmMessageBox.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            If frmMessageBox.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The logged total is Total_Ukupno, which already reflects any item deletions
                ' recalculated earlier in this session.
                Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_OTVORENI_RACUN_BRISANJE_SVE, str_ActLog_PONISTAVANJE_CIJELOG_OTVORENOG_RACUNA, _
                                                  str_PT_STOL & ": " & Me.CurObj.Stol_Name & ", " & str_PT_KONOBAR & ": " & Me.CurObj.Konobar_Name & ", " & str_PT_UKUPNO & ": " & Me.CurObj.Total_Ukupno.ToString("####,##0.00") & ".")
                Me.Is_Deleted = True
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Dim frmMessageBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frmMessageBox.ShowDialog()
            Call mod_log_ErrorFileWrite("55908015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Permission is checked only when a row is active, so with an empty grid the user sees the "no
    ''' articles" message whether or not editing is allowed.
    ''' </summary>
    Public Sub StartOptions_DELETE_STAVKA()
        Dim strARTIKAL_Name As String
        Dim douARTIKAL_Kolicina As Double
        Dim douARTIKAL_Iznos As Double
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If Me.Edit_Alowed = False Then
                    Dim frmMessageBoxTimer As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                    frmMessageBoxTimer.ShowDialog()
                    Exit Sub
                End If
                Dim frmMessageBox As New frm_Pub_MESSAGEBOX(frmMan_OpenTablesDetail_msgBox_DELETE_STAVKA, Enum_MessageBox.MSG_QUESTION)
                frmMessageBox.ShowDialog()
                If frmMessageBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The name, quantity and amount are read before the row is deleted, because
                    ' the row's cells are gone afterwards.
                    strARTIKAL_Name = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells.Item("ar_naziv").Value)
                    douARTIKAL_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells.Item("wkss_kolicina").Value)
                    douARTIKAL_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells.Item("wkss_iznos").Value)
                    Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA, str_ActLog_PONISTAVANJE_STAVKE_OTVORENOG_RACUNA, _
                                                      str_PT_ARTIKAL & " " & strARTIKAL_Name & ", " & str_PT_KOLICINA & " " & douARTIKAL_Kolicina.ToString("####,##0.00") & ", " & str_PT_IZNOS & " " & douARTIKAL_Iznos.ToString("####,##0.00") & ".")
                    ' The index is saved before deletion so the helper can reselect the row at
                    ' that position, which keeps the cursor in place for repeated deletions.
                    Dim intActiveIndex As Integer = UltraGrid_Main.ActiveRow.Index
                    ' Passing False stops the grid from showing its own delete prompt, because the
                    ' user has already confirmed.
                    UltraGrid_Main.ActiveRow.Delete(False)
                    ' Commits the pending row deletion to the bound data source before the total
                    ' is recalculated from the grid rows.
                    UltraGrid_Main.UpdateData()
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, intActiveIndex)
                    Call Me.RecalculateAndRedisplayTotalValue()
                    ' The form stays open, so several lines can be deleted; all of them are saved
                    ' together by the full update in Closing.
                    Me.Is_Dirty = True
                End If
            Else
                Dim frmMessageBoxTimer As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frmMessageBoxTimer.ShowDialog()
            End If
        Catch ex As Exception
            Dim frmMessageBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frmMessageBox.ShowDialog()
            Call mod_log_ErrorFileWrite("55908016" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
