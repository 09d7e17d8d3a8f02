' Handles the order options on the waiter screen: reprinting an order, choosing the course
' sequence, sending a message to an issue place, printing a total, automatic ordering and
' cancelling ordered items. Each handler reads and changes the shared open bill v_Current_RACUN.
' Most handlers first check the licence flag var_PROGRAM_USE_NARUDZBA and a per-option
' configuration flag. They then build a cls_man_NARUDZBA_Full or cls_man_NARUDZBA_Poruka object
' from the bill and pass it to a modal print form with a print index. Most handlers end by calling
' UltraGrid_Main_NEW_ROW_CELL on every path so the grid gets input focus again. Their Catch blocks
' log to the error file under a fixed numeric prefix.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_PC
    Inherits UserControl

#Region "Options"

    ''' <summary>
    ''' Runs only when the bill has no NENARUCENE items, at least one NARUCENE item and the
    ''' copy-print flag is on. It builds the order object with INIT_ALL_NARUDZBA_IZDAVANJE_PONOVNO,
    ''' records an activity and prints. It neither saves to the database nor changes the bill's
    ''' items.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_PONOVNO_IZDAVANJE()
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                Dim cur_Stavke_Nenarucene_Count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                Dim cur_Stavke_Narucene_Count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                ' The unordered check runs first, so a bill with 2 unordered and 5 ordered items
                ' gets the unordered-items message, not a reprint.
                If (cur_Stavke_Nenarucene_Count <> 0) Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If
                If (cur_Stavke_Narucene_Count = 0) Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoOrderedArticles, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE = False Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                Dim curNarudzba As New cls_man_NARUDZBA_Full
                curNarudzba.Vrijeme = Now
                ' Nadnevak is derived from the Vrijeme already stored rather than from a second
                ' Now call, so both fields come from the same instant.
                curNarudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(curNarudzba.Vrijeme)
                curNarudzba.INIT_ALL_NARUDZBA_IZDAVANJE_PONOVNO(v_Current_RACUN)

                ' The activity is written before the print dialog opens, so it is recorded even if
                ' printing later throws. The amount uses the "####,##0.00" pattern, so 1234.5
                ' becomes "1,234.50" with the current culture's separators.
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE, str_ActLog_NAKNADNI_ISPIS_NARUDZBE,
                                             str_PT_NARUDZBA & "    " & str_PT_IZNOS & " " & curNarudzba.Total_Ukupno.ToString("####,##0.00"))

                Dim frmPrint As New frm_Pub_PRINT_NARUDZBA(-1)
                frmPrint.SetPrintObjectAndIndex(curNarudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                frmPrint.ShowDialog()

                UltraGrid_Main_NEW_ROW_CELL()
            Else
                Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox_Error.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            ' Errors show an untimed message box, give the grid focus again and are logged with
            ' the full exception text.
            Dim MsgBox_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_Error.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770058" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Requires both the licence flag and var_CONFIG_SLIJEDOVI. The selected sequence is stored in
    ''' the var_Cur_Slijed_* fields that the rest of the class reads, and it is shown as the grid
    ''' caption.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_SLIJEDOVI()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                If varConfig_RAD_NARUDZBE.var_CONFIG_SLIJEDOVI Then
                    Dim frmList As New frm_Pub_LIST_SELECT_SMALL
                    frmList.enum_CurFormSelectListSmall = Enum_SelectListSmall.SLIJEDOVI
                    frmList.SetData(var_DTable_SLIJEDOVI_TO_SELECT)
                    frmList.ShowDialog()

                    ' Repaints the control after the modal list closes, before the caption changes
                    ' below.
                    Me.Refresh()
                    Application.DoEvents()

                    ' Any result other than OK leaves the previous sequence selection and caption
                    ' untouched.
                    If frmList.DialogResult = Windows.Forms.DialogResult.OK Then
                        var_Cur_Slijed_Priority = mod_convert_data_DB_To_APP_Get_INTEGER(frmList.sel_SortByRow.Cells("ns_priority").Value)
                        var_Cur_Slijed_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmList.sel_SortByRow.Cells("ns_naziv_long").Value)
                        var_Cur_Slijed_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(frmList.sel_SortByRow.Cells("ns_naziv_short").Value)

                        ' Priority 0 means no sequence. Name and short code are cleared whatever
                        ' the row held, and the caption shows the not-defined text. For example, a
                        ' row with ns_priority 0 and a name of "Desert" still leaves both text
                        ' fields empty.
                        If var_Cur_Slijed_Priority = 0 Then
                            var_Cur_Slijed_Name = ""
                            var_Cur_Slijed_Oznaka = ""
                            var_Cur_Slijed_Priority = 0
                            UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & str_UC_Konobar_LblStat_NIJE_DEFINIRAN
                        Else
                            UltraGrid_Main.Text = str_UC_Konobar_LblStat_TRENUTNI_SLIJED & " " & var_Cur_Slijed_Name
                        End If
                    End If

                    UltraGrid_Main_NEW_ROW_CELL()
                Else
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaSlijedoviNijeUkljucena, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                End If
            Else
                Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox_Error.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            Dim MsgBox_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_Error.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770059" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Commits any cell edit before the checks. The waiter picks an issue place from the database
    ''' list, then either a predefined message (OK), typed text (Retry), or abandons (Cancel). Only
    ''' a printout is produced; nothing is stored on the bill.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_PORUKA()
        Try
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_PORUKA = False Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                ' The list of places is read from the database on every call rather than from a
                ' cached table.
                Dim dtSveMjestaIzdavanja As DataTable = var_DatabaseObject.DBase_Get_MJESTA_IZDAVANJA()

                Dim frmList As New frm_Pub_LIST_SELECT_SMALL
                frmList.enum_CurFormSelectListSmall = Enum_SelectListSmall.MJESTO_IZDAVANJA
                frmList.SetData(dtSveMjestaIzdavanja)
                frmList.ShowDialog()

                ' When the place list is not confirmed, the If is skipped and the method ends
                ' without printing.
                If frmList.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim Cur_MjIzdID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(frmList.sel_SortByRow.Cells("mi_id_pk").Value)
                    Dim Cur_MjIzdName As String = mod_convert_data_DB_To_APP_Get_TEXT(frmList.sel_SortByRow.Cells("mi_oznaka").Value)

                    Dim Cur_Poruka As String = ""

                    Dim frmOpcije As New frm_Konobar_OPCIJE_NARUDZBE_PREDEF_PORUKE
                    frmOpcije.SetData(varConfig_NARUDZBA_PREDEFINIRANE_PORUKE.Var_DataTable)
                    frmOpcije.ShowDialog()

                    ' A dialog result other than OK, Retry or Cancel matches no Case, so printing
                    ' continues with Cur_Poruka still empty.
                    Select Case frmOpcije.DialogResult
                        Case Windows.Forms.DialogResult.OK
                            Cur_Poruka = mod_convert_data_DB_To_APP_Get_TEXT(frmOpcije.sel_Row.Cells("Nar_Poruka").Value)
                        Case Windows.Forms.DialogResult.Retry
                            ' The prompt text gets the chosen place name appended. The keyboard
                            ' returns str_SYS_KEYBOARD_CANCELED on cancel, which is tested before
                            ' the empty-text case, so cancelling exits silently while confirming
                            ' blank text shows an error.
                            Dim curUnosPoruke As String = mod_Input_INSERT_TEXT("", 200, frm_keyboard_Msg_UNOS_PORUKA_NARUDZBA & " " & Cur_MjIzdName)
                            If curUnosPoruke <> str_SYS_KEYBOARD_CANCELED Then
                                If curUnosPoruke = "" Then
                                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PorukaNarudzbaEmpty, Enum_MessageBox.MSG_ERROR)
                                    MsgBox_Error.ShowDialog()
                                    UltraGrid_Main_NEW_ROW_CELL()
                                    Exit Sub
                                End If
                            Else
                                UltraGrid_Main_NEW_ROW_CELL()
                                Exit Sub
                            End If
                            Cur_Poruka = curUnosPoruke
                        Case Windows.Forms.DialogResult.Cancel
                            UltraGrid_Main_NEW_ROW_CELL()
                            Exit Sub
                    End Select

                    Dim CurPoruka As New cls_man_NARUDZBA_Poruka

                    CurPoruka.MjIzdavanjaID = Cur_MjIzdID
                    CurPoruka.MjIzdavanjaName = Cur_MjIzdName
                    ' Waiter, table and till data are copied from the current bill and
                    ' configuration. The message's Stol_Name takes the bill's Stol_Number, and
                    ' Stol_Description takes the bill's Stol_Name.
                    CurPoruka.Konobar_ID = v_Current_RACUN.Konobar_ID
                    CurPoruka.Konobar_Name = v_Current_RACUN.Konobar_Name
                    CurPoruka.Stol_ID = v_Current_RACUN.Stol_ID
                    CurPoruka.Stol_Name = v_Current_RACUN.Stol_Number
                    CurPoruka.Stol_Description = v_Current_RACUN.Stol_Name
                    CurPoruka.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
                    ' PrintTime is taken at the moment the object is built, after all dialogs have
                    ' closed.
                    CurPoruka.PrintTime = Now
                    CurPoruka.PORUKA = Cur_Poruka

                    Dim frmPrint As New frm_Pub_PRINT_NARUDZBA(-1)
                    frmPrint.SetPrintObjectAndIndex(CurPoruka, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_PORUKA)
                    frmPrint.ShowDialog()

                    UltraGrid_Main_NEW_ROW_CELL()
                End If
            Else
                Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox_Error.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            ' Errors here are shown to the waiter and logged.
            Dim MsgBox_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_Error.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770060" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects the bill only when it still has unordered items. Unlike the reprint option, a bill
    ''' with no ordered items is not rejected. Prints on the POS printer from varConfig_PRINTER_POS
    ''' and can then empty the open bill.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_UKUPNA()

        Try
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                ' Pushes pending grid changes into the bound data so the item count below sees
                ' them.
                UltraGrid_Main.UpdateData()
                Dim cur_Stavke_Nenarucene_Count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                If (cur_Stavke_Nenarucene_Count <> 0) Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE = False Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                Dim curNarudzba As New cls_man_NARUDZBA_Full
                curNarudzba.Vrijeme = Now
                curNarudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(curNarudzba.Vrijeme)
                ' Uses INIT_ALL_NARUDZBA_IZDAVANJE, the same builder the automatic order uses, but
                ' the object here is only printed.
                curNarudzba.INIT_ALL_NARUDZBA_IZDAVANJE(v_Current_RACUN)

                Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                frmPrint.SetPrintObjectAndIndex(curNarudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UKUPNA)
                frmPrint.ShowDialog()

                ' The activity records v_Current_RACUN.Total_Ukupno before the optional clearing
                ' below, so the log holds the pre-clear total.
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_NARUDZBA_ISPIS_UKUPNE, str_ActLog_ISPIS_UKUPNE_NARUDZBE, str_PT_UKUPNO & " " & v_Current_RACUN.Total_Ukupno.ToString("####,##0.00") & ".")
                If varConfig_RAD_NARUDZBE.var_CONFIG_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL = True Then
                    ' Deleting index 0 repeatedly empties the view. Each deletion shifts the next
                    ' row to index 0, so a view with 3 rows takes three passes. The default
                    ' DataView filter hides deleted rows, so Count reaches 0.
                    Do Until v_Current_RACUN.Stavke_DView.Count = 0
                        v_Current_RACUN.Stavke_DView.Delete(0)
                    Loop

                    ' After clearing, totals are recomputed and pushed to the on-screen totals and
                    ' the customer display, in that order. The database is not updated here.
                    v_Current_RACUN.Recalculate_TOTALS()
                    ReDisplay_TotalValues()
                    DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
                End If

                UltraGrid_Main_NEW_ROW_CELL()
            Else
                Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox_Error.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            Dim MsgBox_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgBox_Error.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119763370" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs silently, with no dialogs or licence checks. It exits at once when there are no
    ''' unordered items; otherwise it builds, optionally saves, numbers and prints the order.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_AUTO()
        Try
            Dim cur_Stavke_Nenarucene_Count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
            If (cur_Stavke_Nenarucene_Count = 0) Then Exit Sub
            Dim curNarudzba As New cls_man_NARUDZBA_Full
            curNarudzba.Vrijeme = Now
            curNarudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(curNarudzba.Vrijeme)

            ' The order object is built before Set_Stavke_NENARUCENE_TO_NARUCENE changes the
            ' items' state, so it reads the items as they were before the switch.
            curNarudzba.INIT_ALL_NARUDZBA_IZDAVANJE(v_Current_RACUN)
            v_Current_RACUN.Set_Stavke_NENARUCENE_TO_NARUCENE()

            ' Commits the grid data, then recolours the rows so the newly ordered items show their
            ' new state.
            UltraGrid_Main.UpdateData()
            UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()

            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU Then
                ' When saving is on, the object returned by the database call replaces the local
                ' one. Its ID is what Set_Stavke_NARUDZBA_ID stamps on the bill's items below.
                curNarudzba = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(curNarudzba)
            End If

            ' Item numbers are refilled after the optional save and before printing, so the
            ' printout shows them.
            curNarudzba.REFILL_NARUDZBA_ITEMS_NUMBERS()
            v_Current_RACUN.Set_Stavke_NARUDZBA_ID(curNarudzba.ID)

            Dim frmPrint As New frm_Pub_PRINT_NARUDZBA(-1)
            frmPrint.SetPrintObjectAndIndex(curNarudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
            frmPrint.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770061" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same three gates as the reprint option, plus a yes/no confirmation. The ordered
    ''' items go into a cancellation order, which can be saved and printed. The remaining items
    ''' become the bill's new item table, which is reloaded into the control and written to the
    ''' database.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

        Try
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                Dim cur_Stavke_Nenarucene_Count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                Dim cur_Stavke_Narucene_Count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)

                If (cur_Stavke_Nenarucene_Count <> 0) Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                If (cur_Stavke_Narucene_Count = 0) Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoOrderedArticles, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE = False Then
                    Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    MsgBox_Error.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                Dim frmQuest As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Ask_PonistiNarudzbuAll, Enum_MessageBox.MSG_QUESTION)
                frmQuest.ShowDialog()
                ' Any answer other than OK abandons the cancellation before any data changes.
                If frmQuest.DialogResult <> Windows.Forms.DialogResult.OK Then
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                Dim CurStavkeDTable_Narucene As DataTable = v_Current_RACUN.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                ' Items of the object from Get_COPY are replaced with the NARUCENE rows only, and
                ' its totals are recomputed, so the list form sees ordered items alone.
                Dim CurRacun_Narucene As cls_main_OTVORENI_RACUN = v_Current_RACUN.Get_COPY()
                CurRacun_Narucene.Stavke_DTable = CurStavkeDTable_Narucene
                CurRacun_Narucene.Stavke_DView = CurRacun_Narucene.Stavke_DTable.DefaultView
                CurRacun_Narucene.Recalculate_TOTALS()

                Dim frmList As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PONISTAVANJE_STAVKI_NARUDZBE)
                frmList.SetData(CurRacun_Narucene)
                ' The multiselect form is never shown. Its move-all and continue actions are
                ' invoked in code, and the selected and remaining item tables are then read from
                ' its result properties.
                frmList.Start_Foption_PREBACI_SVE()
                frmList.Start_Foption_NASTAVAK()
                Dim CurSelectedStavkeDTable As DataTable = frmList.Res_StavkeDTable_SELECTED
                Dim CurRestStavkeDTable As DataTable = frmList.Res_StavkeDTable_REST

                Dim curNarudzba As New cls_man_NARUDZBA_Full
                curNarudzba.Vrijeme = Now
                curNarudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(curNarudzba.Vrijeme)
                ' The cancellation order is built from the live bill for its header and from the
                ' selected table for its items.
                curNarudzba.INIT_ALL_NARUDZBA_PONISTAVANJE(v_Current_RACUN, CurSelectedStavkeDTable)

                If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU Then
                    curNarudzba = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(curNarudzba)
                End If
                curNarudzba.REFILL_NARUDZBA_ITEMS_NUMBERS()
                ' Printing the cancellation is controlled by a layout setting, separate from the
                ' database-save setting above. Either, both or neither may happen.
                If (varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA = True) Then

                    Dim frmPrint As New frm_Pub_PRINT_NARUDZBA(-1)
                    frmPrint.SetPrintObjectAndIndex(curNarudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                    frmPrint.ShowDialog()
                    Me.Refresh()
                    Application.DoEvents()
                End If

                ' The bill takes the remaining items. Item values are recalculated before totals,
                ' and Is_Used is set before START_WORK reloads the control and the bill is written
                ' to the database.
                v_Current_RACUN.Stavke_DTable = CurRestStavkeDTable
                v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
                v_Current_RACUN.Recalculate_STAVKE()
                v_Current_RACUN.Recalculate_TOTALS()
                v_Current_RACUN.Is_Used = True

                START_WORK(v_Current_RACUN, True)
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                ' The customer display shows the new bill total after the cancelled items have
                ' been removed.
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
            Else
                Dim MsgBox_Error As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox_Error.ShowDialog()
            End If

            ' Runs after both branches. The early exits above already call it before leaving.
            UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            ' Only logs. If the failure comes after a save, the cancellation order may already be
            ' stored while the bill is unchanged.
            mod_log_ErrorFileWrite("250119767876" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
