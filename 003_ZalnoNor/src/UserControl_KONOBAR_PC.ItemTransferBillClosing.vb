' Runs the waiter screen's open-bill actions: moving items to another table, choosing a
' bill-closing mode, closing one bill or a chosen subset of a table's items as its own bill, and
' closing a bill as consumption. Each action shows modal dialogs, then replaces the current open
' bill's item table and view, saves or deletes the bill in the database, and redraws the grid,
' totals and customer display. The closing methods share varConfig_ZAKLJUCAK_RACUNA_AKTIVNO as a
' re-entry guard: a close returns at once while the flag is set and sets it for its own run.
' Pending grid edits are committed with UpdateData before any bill data is read.
Imports Infragistics.Win.UltraWinGrid
Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

#Region "AKCIJE RACUNA"

#Region "PREBACIVANJE STAVKI NA STOL"


    ''' <summary>
    ''' Moves all or chosen items of the current open bill to another table when configuration
    ''' allows it. Both choices use the same multi-select form and then the table picker. The
    ''' current bill keeps only the remaining items, is saved if any remain, and the move is written
    ''' to the activity log.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_STOL_PREBACIVANJE_STAVKI()
        Try

            ' When the transfer option is disabled, only a timed error message is shown and
            ' nothing changes.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL = True Then

                ' A non-empty bill is written to the database before any dialog runs, so the
                ' stored bill matches the in-memory one before items are taken out of it.
                If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                End If

                If v_Current_RACUN.Stavke_DView.Count = 0 Then

                    Dim infoMsg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_PrebacivanjeArtikliStolBezStavki, Enum_MessageBox.MSG_ERROR)
                    infoMsg.ShowDialog()
                    infoMsg.Dispose()

                Else


                    ' Commits any cell still being edited into the bound item table, so the picker
                    ' forms see the latest quantities.
                    UltraGrid_Main.UpdateData()
                    Me.Refresh()
                    Application.DoEvents()

                    ' Yes means all items and No means chosen items. Any other result falls
                    ' through both branches and leaves the bill as it was.
                    Dim frmInfoAsk As New frm_Input_TWO_OPTIONS(str_UC_Konobar_MsgAsk_PREBACIVANJE_STAVKI_ASK,
                                                                                        str_UC_Konobar_MsgAsk_PREBACIVANJE_STAVKI_NA_STOL_SVE,
                                                                                        str_UC_Konobar_MsgAsk_PREBACIVANJE_STAVKI_NA_STOL_ODABRANE)
                    frmInfoAsk.ShowDialog()
                    If frmInfoAsk.DialogResult = Windows.Forms.DialogResult.Yes Then 'SVE STAVKE

                        ' In the all-items path the multi-select form is never shown.
                        ' Start_Foption_PREBACI_SVE and Start_Foption_NASTAVAK drive it in code,
                        ' and its SELECTED and REST tables are then used exactly as in the
                        ' chosen-items path.
                        Dim forma_Racuni As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
                        forma_Racuni.SetData(v_Current_RACUN)
                        forma_Racuni.Start_Foption_PREBACI_SVE()
                        forma_Racuni.Start_Foption_NASTAVAK()


                        Me.Refresh()
                        Application.DoEvents()

                        ' The table picker gets the selected items and does the transfer itself.
                        ' If it is cancelled, the method returns before the current bill's items
                        ' are touched.
                        Dim stolForm As New frm_Konobar_STOL_SELECT(varConfig_RAD_OSNOVNO, Enum_SelectTable.PREBACIVANJE_STAVKI_NA_STOL)
                        stolForm.SetData(var_TeraseStoloviObj, v_Current_RACUN)
                        stolForm.SelArticleDTable = forma_Racuni.Res_StavkeDTable_SELECTED
                        stolForm.ShowDialog()

                        If stolForm.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If

                        Me.Refresh()
                        Application.DoEvents()

                        ' The bill's items become the remainder table. The view is rebuilt from
                        ' that table's DefaultView because the old view still points at the old
                        ' table.
                        v_Current_RACUN.Stavke_DTable = forma_Racuni.Res_StavkeDTable_REST
                        v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView

                        ' Saves only when items remain. For example, with 5 items and 2 moved,
                        ' REST holds 3 rows and is saved; when every item is moved, REST is empty
                        ' and no update is made.
                        If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                        End If

                        ' Reloads the screen with the shortened bill and selects the first grid
                        ' row.
                        START_WORK(v_Current_RACUN, True)
                        mod_ultra_grid_SelectRow(UltraGrid_Main, 0)

                        ' Totals are recalculated after the items are removed, then shown on
                        ' screen and on the customer display. The format "####,##0.00" turns
                        ' 1234.5 into 1,234.50, using the current culture's separators.
                        v_Current_RACUN.Recalculate_TOTALS()
                        ReDisplay_TotalValues()

                        DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))


                        ' The log text reads old table, arrow, new table, then the items label and
                        ' the number of moved rows. For example, table 4 to 7 with 2 rows gives
                        ' "4->7  <label> 2".
                        mod_activity_INSERT_ACTIVITY(
                                             Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL,
                                                                    str_ActLog_PREBACIVANJE_STAVKI_NA_STOL,
                                                                    v_Current_RACUN.Stol_Number & "->" & stolForm.New_Stol_Oznaka & "  " & str_PT_STAVKE & " " & stolForm.SelArticleDTable.Rows.Count)
                    ElseIf frmInfoAsk.DialogResult = Windows.Forms.DialogResult.No Then 'ODABRANE STAVKE

                        ' The chosen-items path shows the multi-select form so the user can pick
                        ' items. If it is cancelled, nothing is moved.
                        Dim forma_Racuni As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
                        forma_Racuni.SetData(v_Current_RACUN)
                        forma_Racuni.ShowDialog()

                        If forma_Racuni.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If

                        Me.Refresh()
                        Application.DoEvents()

                        Dim stolForm As New frm_Konobar_STOL_SELECT(varConfig_RAD_OSNOVNO, Enum_SelectTable.PREBACIVANJE_STAVKI_NA_STOL)
                        stolForm.SetData(var_TeraseStoloviObj, v_Current_RACUN)
                        stolForm.SelArticleDTable = forma_Racuni.Res_StavkeDTable_SELECTED
                        stolForm.ShowDialog()

                        If stolForm.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If

                        Me.Refresh()
                        Application.DoEvents()

                        v_Current_RACUN.Stavke_DTable = forma_Racuni.Res_StavkeDTable_REST
                        v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView

                        If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                        End If

                        START_WORK(v_Current_RACUN, True)
                        mod_ultra_grid_SelectRow(UltraGrid_Main, 0)

                        v_Current_RACUN.Recalculate_TOTALS()
                        ReDisplay_TotalValues()

                        DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))


                        mod_activity_INSERT_ACTIVITY(
                                            Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL,
                                                                   str_ActLog_PREBACIVANJE_STAVKI_NA_STOL,
                                                                   v_Current_RACUN.Stol_Number & "->" & stolForm.New_Stol_Oznaka & "  " & str_PT_STAVKE & " " & stolForm.SelArticleDTable.Rows.Count)

                    End If

                End If


            Else

                ' Shown when the transfer option is not allowed in the waiter configuration.
                Dim infoMsg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                infoMsg.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

            End If

        Catch ex As Exception
            ' Any error is shown to the user and written to the error file with a fixed code and
            ' the full exception text.
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            mod_log_ErrorFileWrite("250119770067" + vbNewLine + ex.ToString)
        End Try
    End Sub


#End Region


#End Region

#Region "ZAKLJUCAK RACUNA OPCIJE"

#Region "ZAKLJUCAK RACUNA OPCIJE"

    ''' <summary>
    ''' Shows the closing-options dialog and runs the closing path that matches the button the user
    ''' chose. Grid edits are committed first so the chosen path reads current items.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_OPCIJE()
        Try

            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            Dim ZakljucakOptionsForm As New frm_Konobar_OPCIJE_ZAKLJUCAK
            ZakljucakOptionsForm.ShowDialog()
            If ZakljucakOptionsForm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Clears flags left from the previous close, so only the flags set in the chosen
                ' case below reach the closing code.
                Pub_ZakljucakInfoObj.ResetAll()

                Select Case ZakljucakOptionsForm.Sel_Btn_Name

                    Case "btn_Option_ZAKLJUCAK_VRSTE_PLACANJA"
                        ' The user is asked about discount prices only when discount-price
                        ' selection is enabled in the bill configuration.
                        If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)

                    ' Closes a subset of the table's items as a separate bill; the rest stays
                    ' open.
                    Case "btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL"
                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA_VISE_RACUNA_ZA_STOL(v_Current_RACUN, Pub_ZakljucakInfoObj)

                    ' Lets the user split the payment over several payment types.
                    Case "btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA"
                        Pub_ZakljucakInfoObj.Is_Vise_Vrsta_Placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)

                    ' Marks the close as a paragon and still asks for a payment type.
                    Case "btn_Option_ZAKLJUCAK_PARAGON"
                        Pub_ZakljucakInfoObj.Is_Paragon = True
                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)

                    ' Commits grid edits and passes the bill to the offer path.
                    Case "btn_Option_ZAKLJUCAK_PONUDA"
                        UltraGrid_Main.UpdateData()
                        mod_Zakljucak_StartOption_ZAKLJUCAK_PONUDA(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Case "btn_Option_ZAKLJUCAK_GOTOVINA"
                        StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()
                    Case "btn_Option_ZAKLJUCAK_KARTICA"
                        StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                End Select
            Else

                ' On cancel, focus returns to the grid's new-row cell.
                UltraGrid_Main_NEW_ROW_CELL()

            End If


            ' Cleared after whichever option ran, so the next close can start. Errors in this
            ' method are only logged, not shown.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

        Catch ex As Exception

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            mod_log_ErrorFileWrite("250119770068" + vbNewLine + ex.ToString)

        End Try
    End Sub

#End Region

#Region "ZAKLJUCAK STANDARD"

    ''' <summary>
    ''' Closes the given open bill in this order: check for re-entry, check for unordered items,
    ''' validate the open bill, run automatic ordering, convert it to an archive bill and run the
    ''' main close. Only after the main close succeeds are the open bill deleted, the change
    ''' calculator shown and the last-bill labels updated.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA(inRacunObj As cls_main_OTVORENI_RACUN,
                                                               In_ZakljucakInfoObj As cls_main_RACUN_Info)
        Try

            UltraGrid_Main.UpdateData()

            ' Guards against a second close starting while one is still running, for example from
            ' a repeated click.
            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True

            ' When ordering is licensed and must happen before billing, any unordered item on the
            ' current bill stops the close with an error.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = True Then

                    Dim count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                    If count <> 0 Then
                        Dim infoMsg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles, Enum_MessageBox.MSG_ERROR)
                        infoMsg.ShowDialog()

                        varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                        UltraGrid_Main_NEW_ROW_CELL()

                        Exit Sub

                    End If

                End If
            End If

            ' Validation returns the bill to continue with, or Nothing to abort. The returned
            ' object replaces inRacunObj for every later step.
            Dim OpenBillProvObj As cls_main_OTVORENI_RACUN = mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA(inRacunObj, In_ZakljucakInfoObj)

            If OpenBillProvObj Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub
            End If

            inRacunObj = OpenBillProvObj


            UltraGrid_Main.UpdateData()
            Me.Refresh()
            Application.DoEvents()

            ' When configured, outstanding items are ordered automatically before the bill is
            ' closed.
            If varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                StartSelectedOption_NARUDZBA_AUTO()
            End If

            ' Builds the archive-bill object that the main close works on. The open bill object
            ' itself is kept for the delete below.
            Dim closedBillObj As cls_main_RACUN =
                    mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(inRacunObj)

            Dim ZAKLJUCAK_RACUNA_MAIN_racunObj As cls_main_RACUN = mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(closedBillObj, In_ZakljucakInfoObj)

            ' Nothing from the main close means no bill was closed, so the open bill stays in the
            ' database unchanged.
            If ZAKLJUCAK_RACUNA_MAIN_racunObj Is Nothing Then

                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub

            End If

            ' The open bill is deleted only after a closed bill was returned, so a failed close
            ' never loses items.
            var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(inRacunObj)


            ' The change calculator opens only when it is enabled and the closed bill's payment
            ' main category ID is 2, starting from the bill total. The two conditions use And, so
            ' both are evaluated.
            If varConfig_RAD_RACUNI.varConfig_OSTATAK_CALCULATOR = True And ZAKLJUCAK_RACUNA_MAIN_racunObj.Racun_Placanje_MainCategory_ID = 2 Then
                mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE_WITH_VALUE(ZAKLJUCAK_RACUNA_MAIN_racunObj.Total_Ukupno)
                Me.Refresh()
                Application.DoEvents()
            End If

            ' The labels keep showing the number and total of the last closed bill.
            lbl_pred_racun_broj.Text = ZAKLJUCAK_RACUNA_MAIN_racunObj.Racun_Full_Nr
            lbl_pred_racun_iznos.Text = ZAKLJUCAK_RACUNA_MAIN_racunObj.Total_Ukupno.ToString("####,##0.00")

            mod_Zakljucak_RACUN_AUTO_LOGIN(ZAKLJUCAK_RACUNA_MAIN_racunObj)

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            ' Focus goes back to the grid only when the waiter control is still visible after the
            ' auto-login step.
            If memfrm_frmMain.UC_Konobar.Visible = True Then
                UltraGrid_Main_NEW_ROW_CELL()
            End If


        Catch ex As Exception

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            Dim infoMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            infoMsg.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()

            mod_log_ErrorFileWrite("250119770069" + vbNewLine + ex.ToString)

        End Try
    End Sub


#End Region

#Region "ZAKLJUCAK VISE RACUNA ZA STOL"

    ''' <summary>
    ''' Lets the user pick some of the table's items and closes them as a separate bill. Only after
    ''' that close succeeds does the current open bill shrink to the remaining items.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_VISE_RACUNA_ZA_STOL(inRacunObj As cls_main_OTVORENI_RACUN,
          In_ZakljucakInfoObj As cls_main_RACUN_Info)
        Try

            UltraGrid_Main.UpdateData()

            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then
                Exit Sub

            End If
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True

            ' A bill with no items cannot be split and is refused with an error.
            If inRacunObj.Stavke_DView.Count = 0 Then

                Dim infoMsg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_ZakljucakViseRacunaBezStavki, Enum_MessageBox.MSG_ERROR)
                infoMsg.ShowDialog()
                infoMsg.Dispose()

                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub
            End If

            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = True Then

                    Dim count As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                    If count <> 0 Then
                        Dim infoMsg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles, Enum_MessageBox.MSG_ERROR)
                        infoMsg.ShowDialog()
                        infoMsg.Dispose()

                        varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                        UltraGrid_Main_NEW_ROW_CELL()

                        Exit Sub

                    End If

                End If
            End If

            ' The multi-select form runs in several-bills mode. Cancelling it ends the close
            ' without any change.
            Dim forma_Racuni As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.VISE_RACUNA_ZA_STOL)
            forma_Racuni.SetData(inRacunObj)
            forma_Racuni.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If forma_Racuni.DialogResult <> Windows.Forms.DialogResult.OK Then

                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub
            End If

            ' The new bill is a copy of the form's bill holding only the selected items, and its
            ' totals are recalculated from them. For example, from items of 10, 20 and 30, picking
            ' 10 and 30 gives a new bill of 40 while 20 stays open.
            Dim res_OpenBill As cls_main_OTVORENI_RACUN = forma_Racuni.Current_BILL.Get_COPY()

            res_OpenBill.Stavke_DTable = forma_Racuni.Res_StavkeDTable_SELECTED
            res_OpenBill.Stavke_DView = res_OpenBill.Stavke_DTable.DefaultView
            res_OpenBill.Recalculate_TOTALS()



            ' The selected-items bill goes through the same validation as a normal close. Nothing
            ' aborts, and a returned object replaces the copy.
            Dim res_Provjera_OpenBill As cls_main_OTVORENI_RACUN =
 mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA(
res_OpenBill, In_ZakljucakInfoObj)

            If res_Provjera_OpenBill Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub
            End If

            res_OpenBill = res_Provjera_OpenBill

            UltraGrid_Main.UpdateData()
            Me.Refresh()
            Application.DoEvents()

            If varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                StartSelectedOption_NARUDZBA_AUTO()
            End If

            ' Converts the selected-items bill into an archive bill and runs the main close on it.
            ' A Nothing result leaves the current bill whole.
            Dim res_ClosedBill As cls_main_RACUN = mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(res_OpenBill)

            Dim ZAKLJUCAK_RACUNA_MAIN_racunObj As cls_main_RACUN =
                    mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(res_ClosedBill, In_ZakljucakInfoObj)

            If ZAKLJUCAK_RACUNA_MAIN_racunObj Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub

            End If

            lbl_pred_racun_broj.Text = ZAKLJUCAK_RACUNA_MAIN_racunObj.Racun_Full_Nr
            lbl_pred_racun_iznos.Text = ZAKLJUCAK_RACUNA_MAIN_racunObj.Total_Ukupno.ToString("####,##0.00")

            ' The current bill takes the remaining items only now, after the split bill has
            ' closed. Its totals are recalculated from those items.
            v_Current_RACUN.Stavke_DTable = forma_Racuni.Res_StavkeDTable_REST
            v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
            v_Current_RACUN.Recalculate_TOTALS()

            ' Saves the remaining items only when some are left. An empty remainder is neither
            ' updated nor deleted here.
            If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
            End If


            ' Reloads the screen with the remaining items.
            START_WORK(v_Current_RACUN, True)

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

            UltraGrid_Main_NEW_ROW_CELL()


        Catch ex As Exception
            ' The message is built from the exception text by the database error helper before it
            ' is shown and logged.
            Dim Err_Msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim infoMsg As New frm_Pub_MESSAGEBOX(Err_Msg, Enum_MessageBox.MSG_ERROR)
            infoMsg.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()

            mod_log_ErrorFileWrite("250119770070" + vbNewLine + ex.ToString)

        End Try
    End Sub

#End Region


#End Region

#Region "KONZUMACIJE"

#Region "CORE"

    ''' <summary>
    ''' Shows the consumption menu and dispatches on the selected text, comparing it with the menu's
    ''' button captions. The list and payment paths return focus to the grid here; the closing path
    ''' handles focus itself.
    ''' </summary>
    Public Sub StartSelectedOption_KONZUMACIJE()
        Try

            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            Dim KonzumacijaOptionsForm As New frm_Manag_KONZUMACIJA_Options
            KonzumacijaOptionsForm.ShowDialog()
            If KonzumacijaOptionsForm.DialogResult = Windows.Forms.DialogResult.OK Then

                Select Case KonzumacijaOptionsForm.str_Selected_Text


                    Case str_Btn_LISTA_KONZUMACIJA
                        StartSelectedOption_KONZUMACIJE_LISTA()
                        UltraGrid_Main_NEW_ROW_CELL()
                    Case str_Btn_NAPLATA_KONZUMACIJA
                        StartSelectedOption_KONZUMACIJE_NAPLATA()
                        UltraGrid_Main_NEW_ROW_CELL()
                    Case str_Btn_ZAKLJUCAK_KONZUMACIJE
                        StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(v_Current_RACUN)

                End Select
            Else
                UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            Dim infoMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            infoMsg.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()

            mod_log_ErrorFileWrite("250119770071" + vbNewLine + ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Closes the current open bill as a consumption. The bill is converted to a consumption item
    ''' and passed to the consumption close. Only when that close returns a result is the open bill
    ''' deleted and the main screen restarted.
    ''' </summary>
    Public Sub StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(inOtvRacunObj As cls_main_OTVORENI_RACUN)
        Try

            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            If varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True Then
                Exit Sub
            End If
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = True

            ' An empty bill cannot be closed as consumption and gets a timed error message.
            If v_Current_RACUN.Stavke_DView.Count = 0 Then
                Dim infoMsg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                infoMsg.ShowDialog()
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub
            End If

            ' Builds the consumption item from the open bill. A Nothing result from the
            ' consumption close aborts, and the open bill is left in place.
            Dim konzumacijaToClose As cls_man_KONZUMACIJA_Item = mod_object_to_object_Get_KONZUMACIJA_From_RACUN_OTVORENI(inOtvRacunObj)

            Dim res_ZakljKonz As cls_man_KONZUMACIJA_Item = mod_Zakljucak_StartOption_ZAKLJUCAK_KONZUMACIJE(konzumacijaToClose)

            If res_ZakljKonz Is Nothing Then
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                UltraGrid_Main_NEW_ROW_CELL()

                Exit Sub
            End If

            ' When configured, outstanding items are ordered automatically before the open bill is
            ' removed.
            If varConfig_RAD_NARUDZBE.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = True Then
                StartSelectedOption_NARUDZBA_AUTO()
            End If

            ' The open bill is deleted only after the consumption close succeeded. The main screen
            ' is then started again instead of returning to this bill.
            var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(v_Current_RACUN)

            memfrm_frmMain.UC_BPOS_START___M_A_I_N()

            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

        Catch ex As Exception
            ' The guard flag is cleared on error so a later close can still start; the error is
            ' shown and logged with its own code.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            Dim infoMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            infoMsg.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()

            mod_log_ErrorFileWrite("250119770072" + vbNewLine + ex.ToString)

        End Try
    End Sub


#End Region

#End Region

End Class
