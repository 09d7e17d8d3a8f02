' Holds the touch-screen actions that act on the open bill held in v_Current_RACUN. They issue an
' order for its unordered items, cancel some of its ordered items, reprint its ordered items, pick
' the current sequence, and print a free message to a chosen place of issue. Each action first
' checks var_PROGRAM_USE_NARUDZBA and then its own permission or config flag, showing a timed
' error box and leaving on failure. Orders are built as cls_man_NARUDZBA_Full objects stamped with
' Now and the working date. They are saved through var_DatabaseObject only when
' var_CONFIG_SPREMANJE_U_BAZU is set, and always printed through frm_Pub_PRINT_NARUDZBA.
' Exceptions are shown in a message box and written to the error log under a per-method code.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows.Forms
Imports System.Drawing.Printing
Imports Infragistics.Shared

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

#Region "WORK_ACTIONS_NARUDZBA"

    ''' <summary>
    ''' Issues an order for the bill's unordered items and marks those items ordered. It may then
    ''' save the order, link the items to the order ID and print it. Afterwards it either stays on
    ''' the bill or, depending on var_CONFIG_ACTION_AFTER, releases the bill and leaves for another
    ''' screen.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_CREATE()
        Try
            ' Commits pending grid edits into the bill's data so the checks and counts below see
            ' the latest changes.
            Me.UltraGrid_Main.UpdateData()

            ' The archive-mode check comes before the licence flag and uses a plain message box,
            ' so in ARHIVA mode no order can be issued at all.
            If (varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_ARHIVA) Then
                Dim MSG As New frm_Pub_MESSAGEBOX("Akcija zaključka narudžbe nije dozvoljena! Blue POS program je u ARHIVA modu rada. Za izdavanje narudžbi, potrebno je obnoviti Blue POS licencu!", Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
                Exit Sub
            End If

            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                Me.UltraGrid_Main.UpdateData()

                ' With zero unordered items there is nothing to issue, so the action stops before
                ' anything is created or changed.
                Dim count_NENARUCENO As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                If (count_NENARUCENO = 0) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticles, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                If (varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = False) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                ' Discount prices are applied while the items are still unordered, before the
                ' order object is built from the bill.
                If (varConfig_RAD_NARUDZBE.var_CONFIG_POPUSTNE_CIJENE_PRIJE_IZDAVANJA = True) Then
                    Me.StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE_NENARUCENI_ARTIKLI()
                End If

                Dim NewNARUDZBA As New cls_man_NARUDZBA_Full
                NewNARUDZBA.Vrijeme = Now
                ' The working date is derived from the same timestamp just stored in Vrijeme, so
                ' both fields describe one moment.
                NewNARUDZBA.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(NewNARUDZBA.Vrijeme)
                ' The order is initialised from the bill before the next call switches its items
                ' to ordered, so it sees them still in their unordered state.
                NewNARUDZBA.INIT_ALL_NARUDZBA_IZDAVANJE(Me.v_Current_RACUN)

                ' After the switch, the grid is refreshed and recoloured so the rows show their
                ' new ordered state.
                Me.v_Current_RACUN.Set_Stavke_NENARUCENE_TO_NARUCENE()
                Me.UltraGrid_Main.UpdateData()
                Me.UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()

                If (varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True) Then
                    ' The insert returns the order object that is kept from here on. When saving
                    ' is off, the object keeps whatever ID its constructor gave it.
                    NewNARUDZBA = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(NewNARUDZBA)
                End If
                ' Item numbers are refilled whether or not the order was saved, so the printout is
                ' numbered in both cases.
                NewNARUDZBA.REFILL_NARUDZBA_ITEMS_NUMBERS()

                ' Runs after the optional insert, so when saving is on the bill's items carry the
                ' ID returned by the database.
                Me.v_Current_RACUN.Set_Stavke_NARUDZBA_ID(NewNARUDZBA.ID)

                Dim PrintFORM As New frm_Pub_PRINT_NARUDZBA(-1)
                PrintFORM.SetPrintObjectAndIndex(NewNARUDZBA, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                PrintFORM.ShowDialog()

                ' Re-runs the row-activate handler of whichever grid layout is active (view index
                ' 0 with detailed or simple table, otherwise view 2), with Nothing arguments, to
                ' refresh the panel that depends on the active row.
                If (varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_VIEW_INDEX = 0) Then
                    If (varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_DETALJNO = True) Then
                        Me.UltraGrid_Main_VIEW_1_B_AfterRowActivate(Nothing, Nothing)
                    Else
                        Me.UltraGrid_Main_VIEW_1_A_AfterRowActivate(Nothing, Nothing)
                    End If
                Else
                    Me.UltraGrid_Main_VIEW_2_AfterRowActivate(Nothing, Nothing)
                End If

                ' Value 1 releases the bill, saves it and returns to the main start screen. Value
                ' 2 does the same but opens the table screen instead, and only when tables are
                ' licensed. Any other value leaves the waiter on this bill.
                If (varConfig_RAD_NARUDZBE.var_CONFIG_ACTION_AFTER = 1) Then
                    Me.v_Current_RACUN.Is_Used = False

                    ' In access mode 2, when a previous waiter is recorded and differs from the
                    ' current one, the header is written back with Konobar_Predhodni_ID before the
                    ' full bill is saved.
                    If (varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2) Then
                        If (Me.v_Current_RACUN.Konobar_Predhodni_ID <> -1) Then
                            If (Me.v_Current_RACUN.Konobar_Predhodni_ID <> Me.v_Current_RACUN.Konobar_ID) Then
                                Dim Rows_Effected_Konobar As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, Me.v_Current_RACUN.Is_Used, Me.v_Current_RACUN.Konobar_Predhodni_ID, Me.v_Current_RACUN.Stol_ID)
                            End If
                        End If
                    End If

                    ' Saves the whole bill, including Is_Used = False, before the screen is left.
                    Dim Rows_Effected_RC As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(Me.v_Current_RACUN)

                    var_parentForm.UC_BPOS_START___M_A_I_N()
                ElseIf (varConfig_RAD_NARUDZBE.var_CONFIG_ACTION_AFTER = 2) Then
                    If (varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True) Then
                        ' Same release and save sequence as for value 1, repeated for the
                        ' table-screen exit.
                        Me.v_Current_RACUN.Is_Used = False

                        If (varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2) Then
                            If (Me.v_Current_RACUN.Konobar_Predhodni_ID <> -1) Then
                                If (Me.v_Current_RACUN.Konobar_Predhodni_ID <> Me.v_Current_RACUN.Konobar_ID) Then
                                    Dim Rows_Effected_Konobar As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, Me.v_Current_RACUN.Is_Used, Me.v_Current_RACUN.Konobar_Predhodni_ID, Me.v_Current_RACUN.Stol_ID)
                                End If
                            End If
                        End If

                        Dim Rows_Effected_RC As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(Me.v_Current_RACUN)

                        ' A new bill object carrying only the current waiter's fields is passed
                        ' on. Its table ID and number are -1 and its table name is empty, so no
                        ' table is preselected.
                        Dim KONOBAR_MAIN_RACUN As New cls_main_OTVORENI_RACUN
                        KONOBAR_MAIN_RACUN.Konobar_ID = v_Current_RACUN.Konobar_ID
                        KONOBAR_MAIN_RACUN.Konobar_Name = v_Current_RACUN.Konobar_Name
                        KONOBAR_MAIN_RACUN.Konobar_OIB = v_Current_RACUN.Konobar_OIB
                        KONOBAR_MAIN_RACUN.Konobar_Oznaka = v_Current_RACUN.Konobar_Oznaka
                        KONOBAR_MAIN_RACUN.Konobar_Status = v_Current_RACUN.Konobar_Status
                        KONOBAR_MAIN_RACUN.Stol_ID = -1
                        KONOBAR_MAIN_RACUN.Stol_Number = -1
                        KONOBAR_MAIN_RACUN.Stol_Name = ""

                        ' The fetched header table is handed to the table screen together with the
                        ' waiter object.
                        Dim Current_ALL_RACUNI As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)

                        ' Other screens are hidden before the table screen is made visible and
                        ' started.
                        var_parentForm.UC_Admin.Visible = False
                        var_parentForm.UC_Konobar.Visible = False
                        var_parentForm.UC_Login.Visible = False
                        var_parentForm.UC_Stol.Visible = True
                        var_parentForm.UC_Stol.START_WORK(KONOBAR_MAIN_RACUN, Current_ALL_RACUNI)
                    End If
                End If
            Else
                ' Reached when the licence does not include orders.
                Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
            End If
        Catch ex As Exception
            ' Any failure during the steps above is reported and logged; steps already done, such
            ' as items switched to ordered, are not undone here.
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call MSG.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760070" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a waiter-selected subset of ordered items. It records and optionally prints a
    ''' cancellation order and keeps only the remaining items on the bill. It requires no unordered
    ''' items and at least one ordered item, so 3 ordered and 0 unordered proceeds, while 3 ordered
    ''' and 1 unordered is refused.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_CANCEL()
        Try
            Me.UltraGrid_Main.UpdateData()

            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                Dim count_NARUCENO As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                Dim count_NENARUCENO As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)

                If (count_NENARUCENO <> 0) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                If (count_NARUCENO = 0) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoOrderedArticles, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                If (varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE = False) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                ' A copy of the bill limited to its ordered items, with recalculated totals, is
                ' shown in the selection dialog; the live bill is untouched until the waiter
                ' confirms.
                Dim TableA_NARUCENO As DataTable = Me.v_Current_RACUN.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)

                Dim Racun_obj_COPY As cls_main_OTVORENI_RACUN = Me.v_Current_RACUN.Get_COPY()
                Racun_obj_COPY.Stavke_DTable = TableA_NARUCENO
                Racun_obj_COPY.Stavke_DView = Racun_obj_COPY.Stavke_DTable.DefaultView
                Call Racun_obj_COPY.Recalculate_TOTALS()

                Dim ListObj1 As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PONISTAVANJE_STAVKI_NARUDZBE)
                ListObj1.SetData(Racun_obj_COPY)
                ' When configured, every ordered item is moved to the selection before the dialog
                ' opens.
                If (varConfig_RAD_NARUDZBE.var_CONFIG_PONISTAVANJE_SELECT_ALL_BY_DEFAULT = True) Then
                    Call ListObj1.Start_Foption_PREBACI_SVE()
                End If
                Call ListObj1.ShowDialog()

                ' Repaints the control after the dialog closes and before more work is done.
                Me.Refresh()
                Application.DoEvents()

                ' Any result other than OK leaves the bill and database unchanged.
                If (ListObj1.DialogResult <> Windows.Forms.DialogResult.OK) Then
                    Exit Sub
                End If

                ' The selected table holds the items being cancelled; the rest table holds the
                ' items that stay on the bill.
                Dim Result_StavkeNARUCENO As DataTable = ListObj1.Res_StavkeDTable_SELECTED
                Dim Result_StavkeREST As DataTable = ListObj1.Res_StavkeDTable_REST

                Dim NewNARUDZBA As New cls_man_NARUDZBA_Full
                NewNARUDZBA.Vrijeme = Now
                NewNARUDZBA.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(NewNARUDZBA.Vrijeme)
                ' The cancellation order is built only from the selected items, with the same
                ' timestamp and working-date rule as issuing.
                NewNARUDZBA.INIT_ALL_NARUDZBA_PONISTAVANJE(Me.v_Current_RACUN, Result_StavkeNARUCENO)

                If (varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True) Then
                    NewNARUDZBA = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(NewNARUDZBA)
                End If
                NewNARUDZBA.REFILL_NARUDZBA_ITEMS_NUMBERS()

                ' Printing the cancellation is optional, but saving and refilling numbers above
                ' happen either way.
                If (varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA = True) Then
                    Dim PrintFORM2 As New frm_Pub_PRINT_NARUDZBA(-1)
                    PrintFORM2.SetPrintObjectAndIndex(NewNARUDZBA, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                    PrintFORM2.ShowDialog()

                    Me.Refresh()
                    Application.DoEvents()
                End If

                ' The bill's items are replaced by the remaining ones, dropping the cancelled
                ' items. Item values are recalculated before totals, and the bill is kept in use.
                Me.v_Current_RACUN.Stavke_DTable = Result_StavkeREST
                Me.v_Current_RACUN.Stavke_DView = Me.v_Current_RACUN.Stavke_DTable.DefaultView
                Me.v_Current_RACUN.Recalculate_STAVKE()
                Me.v_Current_RACUN.Recalculate_TOTALS()
                Me.v_Current_RACUN.Is_Used = True
                ' Reloads this control with the updated bill before it is saved to the database.
                Me.START_WORK(Me.v_Current_RACUN, True)

                Dim Rows_Effected_RC As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(Me.v_Current_RACUN)
                ' The customer display shows the new total with group separators and two decimals,
                ' using the current culture.
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, Me.v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
            Else
                Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
            End If
        Catch ex As Exception
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call MSG.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760071" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reprints the bill's ordered items as a fresh order object with the same preconditions as
    ''' cancelling. Nothing is saved to the order tables and no item state changes; only an activity
    ''' entry with the total is written.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_PONOVNO_IZDAVANJE()
        Try
            ' Unlike issue and cancel, grid edits are not committed here before the items are
            ' counted.
            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                Dim count_NARUCENO As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                Dim count_NENARUCENO As Integer = Me.v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)

                If (count_NENARUCENO <> 0) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                If (count_NARUCENO = 0) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoOrderedArticles, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                If (varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE = False) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                Dim Full_Ponovno_Izdavanje As New cls_man_NARUDZBA_Full
                Full_Ponovno_Izdavanje.Vrijeme = Now
                Full_Ponovno_Izdavanje.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(Full_Ponovno_Izdavanje.Vrijeme)
                Full_Ponovno_Izdavanje.INIT_ALL_NARUDZBA_IZDAVANJE_PONOVNO(Me.v_Current_RACUN)
                ' The activity entry records the order's Total_Ukupno in the same two-decimal
                ' format used on the customer display.
                Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE, str_ActLog_NAKNADNI_ISPIS_NARUDZBE, str_PT_NARUDZBA & "    " & str_PT_IZNOS & " " & Full_Ponovno_Izdavanje.Total_Ukupno.ToString("####,##0.00"))

                Dim PrintFORM As New frm_Pub_PRINT_NARUDZBA(-1)
                PrintFORM.SetPrintObjectAndIndex(Full_Ponovno_Izdavanje, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                PrintFORM.ShowDialog()
            Else
                Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
            End If
        Catch ex As Exception
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call MSG.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760073" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the waiter pick the current sequence from var_DTable_SLIJEDOVI_TO_SELECT. It stores the
    ''' chosen row's priority, long name and short name in the var_Cur_Slijed_* fields and shows the
    ''' name in the grid caption.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_SLIJEDOVI()
        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                ' Requires the sequence option in the order config as well as the licence flag;
                ' each has its own error message.
                If (varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI = True) Then
                    Dim List_SmallObj As New frm_Pub_LIST_SELECT_SMALL()
                    List_SmallObj.enum_CurFormSelectListSmall = Enum_SelectListSmall.SLIJEDOVI
                    List_SmallObj.SetData(var_DTable_SLIJEDOVI_TO_SELECT)
                    List_SmallObj.ShowDialog()

                    Me.Refresh()
                    Application.DoEvents()

                    ' When the selection is not OK, the current sequence fields and caption stay
                    ' as they were.
                    If (List_SmallObj.DialogResult = Windows.Forms.DialogResult.OK) Then
                        var_Cur_Slijed_Priority = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(List_SmallObj.sel_SortByRow.Cells("ns_priority").Value))
                        var_Cur_Slijed_Name = mod_convert_data_DB_To_APP_Get_TEXT(List_SmallObj.sel_SortByRow.Cells("ns_naziv_long").Value)
                        var_Cur_Slijed_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(List_SmallObj.sel_SortByRow.Cells("ns_naziv_short").Value)

                        ' Priority 0 clears the sequence, blanking both names and showing the
                        ' not-defined caption. Any other priority shows the chosen long name.
                        If (var_Cur_Slijed_Priority = 0) Then
                            var_Cur_Slijed_Name = ""
                            var_Cur_Slijed_Oznaka = ""
                            var_Cur_Slijed_Priority = 0

                            UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & str_UC_Konobar_LblStat_NIJE_DEFINIRAN
                        Else
                            UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & var_Cur_Slijed_Name
                        End If
                    End If
                Else
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaSlijedoviNijeUkljucena, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                End If
            Else
                Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
            End If

        Catch ex As Exception
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call MSG.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760074" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints a free-text message to a chosen place of issue, with the bill's waiter, table,
    ''' register name and the current time. Cancelling either picker ends the action without
    ''' printing, and the message is only printed, never saved.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_PORUKA()
        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True) Then
                If (varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_PORUKA = False) Then
                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MSG.ShowDialog()
                    Exit Sub
                End If

                ' Places of issue are read from the database each time the action runs.
                Dim DTABLE_PLACE As DataTable = var_DatabaseObject.DBase_Get_MJESTA_IZDAVANJA()

                Dim ShowSelectForm As New frm_Pub_LIST_SELECT_SMALL()
                ShowSelectForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.MJESTO_IZDAVANJA
                ShowSelectForm.SetData(DTABLE_PLACE)
                ShowSelectForm.ShowDialog()

                ' When the place picker is not closed with OK, the action ends silently.
                If (ShowSelectForm.DialogResult = Windows.Forms.DialogResult.OK) Then
                    Dim r_MI_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ShowSelectForm.sel_SortByRow.Cells("mi_id_pk").Value))
                    Dim r_MI_OZN As String = mod_convert_data_DB_To_APP_Get_TEXT(ShowSelectForm.sel_SortByRow.Cells("mi_oznaka").Value)

                    Dim PorukaText As String = ""
                    Dim UnosPorukeFORM As New frm_Konobar_OPCIJE_NARUDZBE_PREDEF_PORUKE()
                    UnosPorukeFORM.SetData(varConfig_NARUDZBA_PREDEFINIRANE_PORUKE.Var_DataTable)
                    UnosPorukeFORM.ShowDialog()

                    ' OK takes the selected predefined message. Retry opens the on-screen keyboard
                    ' for a custom text. Cancel ends the action.
                    Select Case UnosPorukeFORM.DialogResult
                        Case Windows.Forms.DialogResult.OK
                            PorukaText = mod_convert_data_DB_To_APP_Get_TEXT(UnosPorukeFORM.sel_Row.Cells("Nar_Poruka").Value)
                        Case Windows.Forms.DialogResult.Retry
                            ' The keyboard prompt includes the chosen place's mi_oznaka, and "200"
                            ' is passed as its second argument.
                            Dim Input_TEXT As String = mod_Input_INSERT_TEXT("", CStr(200), frm_keyboard_Msg_UNOS_PORUKA_NARUDZBA & " " & r_MI_OZN)
                            ' The keyboard returns str_SYS_KEYBOARD_CANCELED when dismissed, which
                            ' ends the action; an empty entry is refused with its own message.
                            If (Input_TEXT <> str_SYS_KEYBOARD_CANCELED) Then
                                If (Input_TEXT = "") Then
                                    Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PorukaNarudzbaEmpty, Enum_MessageBox.MSG_ERROR)
                                    MSG.ShowDialog()
                                    Exit Sub
                                Else
                                    PorukaText = Input_TEXT
                                End If
                            Else
                                Exit Sub
                            End If
                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub
                    End Select

                    Dim newNar_PORUKA As cls_man_NARUDZBA_Poruka = New cls_man_NARUDZBA_Poruka()
                    newNar_PORUKA.MjIzdavanjaID = r_MI_ID
                    newNar_PORUKA.MjIzdavanjaName = r_MI_OZN
                    newNar_PORUKA.Konobar_ID = Me.v_Current_RACUN.Konobar_ID
                    newNar_PORUKA.Konobar_Name = Me.v_Current_RACUN.Konobar_Name
                    newNar_PORUKA.Stol_ID = Me.v_Current_RACUN.Stol_ID
                    ' Stol_Name is filled from Stol_Number and Stol_Description from Stol_Name, as
                    ' the print object expects them.
                    newNar_PORUKA.Stol_Name = Me.v_Current_RACUN.Stol_Number
                    newNar_PORUKA.Stol_Description = Me.v_Current_RACUN.Stol_Name
                    newNar_PORUKA.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
                    newNar_PORUKA.PrintTime = Now
                    newNar_PORUKA.PORUKA = PorukaText

                    ' Printed under the message print index rather than the order index used by
                    ' the other actions.
                    Dim PrintFORM As New frm_Pub_PRINT_NARUDZBA(-1)
                    PrintFORM.SetPrintObjectAndIndex(newNar_PORUKA, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_PORUKA)
                    PrintFORM.ShowDialog()
                End If
            Else
                Dim MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MSG.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors here are shown to the waiter and written to the log, as in the other
            ' actions.
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call MSG.ShowDialog()

            Call mod_log_ErrorFileWrite("250119760075" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
