' Whole-bill actions of the waiter touch control, all working on the open bill held in
' v_Current_RACUN and shown in UltraGrid_Main. The ordering actions first push pending grid edits
' into the bill and check configuration flags and item counts. They then build a
' cls_man_NARUDZBA_Full from the bill, optionally store it in the database and print it through a
' modal form. The total-order path can first run the automatic order of unordered items and may
' empty the bill after printing; the cancel-all path splits ordered items into a cancelled part
' and a remainder that replaces the bill's item table. A menu dialog dispatches by button name to
' the note, percentage-discount and target-total actions, among others, and each of these
' recalculates totals and refreshes the on-screen and customer display values. Every public method
' catches its own exceptions and writes them to the error log, and most also show the message.
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    Public Sub StartSelectedOption_NARUDZBA_UKUPNA()
        Try

            ' Commits any cell still being edited in the grid into the bound item rows, so the
            ' counts and the order built below see the latest values.
            UltraGrid_Main.UpdateData()

            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then

                UltraGrid_Main.UpdateData()

                ' Runs first so that, when both flags are on, the unordered items have just been
                ' marked as ordered and the mandatory check below finds zero of them. The auto
                ' routine swallows its own errors, so if it fails the check below still blocks the
                ' action.
                If varConfig_RAD_NARUDZBE.var_CONFIG_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE = True Then StartSelectedOption_NARUDZBA_AUTO()

                If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE = True Then

                    Dim varCount_NENARUCENE As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                    ' Any item not yet ordered stops the whole-order action here with a timed
                    ' error message, and nothing is printed or cleared.
                    If varCount_NENARUCENE <> 0 Then
                        '--> KONOBAR JE TU

                        Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                        obj_NarudzbaAKTIVNOST.ShowDialog()

                        Exit Sub

                    End If

                End If

                ' Printing the whole order is the only allowed outcome: with this flag off the
                ' method shows an error and exits, so the table can never be cleared without a
                ' print first.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE = True Then

                    Dim obj_print_Narudzba As New cls_man_NARUDZBA_Full
                    obj_print_Narudzba.Vrijeme = Now
                    obj_print_Narudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(obj_print_Narudzba.Vrijeme)
                    ' The order is filled from the whole current bill, and its time and working
                    ' date are taken from the same Now value, so both agree.
                    obj_print_Narudzba.INIT_ALL_NARUDZBA_IZDAVANJE(v_Current_RACUN)
                    '----------------------------------------------------------------------------------------
                    Dim objPOS As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
                    objPOS.SetPrintObjectAndIndex(obj_print_Narudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA_UKUPNA)
                    objPOS.ShowDialog()
                    ' Logs the print as waiter activity, with the bill total appended in the same
                    ' number format used on the displays.
                    mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_NARUDZBA_ISPIS_UKUPNE, _
                                                 str_ActLog_ISPIS_UKUPNE_NARUDZBE, _
                                                 str_PT_UKUPNO & " " & v_Current_RACUN.Total_Ukupno.ToString("####,##0.00") & ".")

                Else

                    Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    obj_NarudzbaAKTIVNOST.ShowDialog()

                    Exit Sub

                End If

                ' Removes every item of the open table after the print. Deleting index 0
                ' repeatedly works because each delete shrinks Count, so the loop ends on an empty
                ' view.
                If varConfig_RAD_NARUDZBE.var_CONFIG_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL = True Then

                    'BRISANJE STAVKI OTVORENOG RACUNA
                    Do While (v_Current_RACUN.Stavke_DView.Count <> 0)
                        v_Current_RACUN.Stavke_DView.Delete(0)
                    Loop
                    UltraGrid_Main.UpdateData()

                    ' Totals are recalculated only after all rows are gone, so the screen and the
                    ' customer display both show the emptied bill's total.
                    v_Current_RACUN.Recalculate_TOTALS()
                    ReDisplay_TotalValues()
                    DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If

            Else

                Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                obj_NarudzbaAKTIVNOST.ShowDialog()

            End If

        Catch ex As Exception

            Dim obj_msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj_msgbox.ShowDialog()
            mod_log_ErrorFileWrite("250119763370" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartSelectedOption_NARUDZBA_AUTO()
        Try

            '--> Dobivamo broj nenaručenih stavki
            Dim varCount_NENARUCENE As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
            ' With nothing unordered there is nothing to order, so no order is built, stored or
            ' printed.
            If varCount_NENARUCENE = 0 Then Exit Sub

            '--->>>>> NARUCI SVE NENARUCENE STAVKE
            '--------------------
            Dim obj_print_Narudzba As New cls_man_NARUDZBA_Full
            obj_print_Narudzba.Vrijeme = Now
            obj_print_Narudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(obj_print_Narudzba.Vrijeme)
            ' The order is built before the items change status, so it still picks up the items
            ' that are currently unordered.
            obj_print_Narudzba.INIT_ALL_NARUDZBA_IZDAVANJE(v_Current_RACUN)
            '-------------------------
            '--->>> NARUDZBA
            v_Current_RACUN.Set_Stavke_NENARUCENE_TO_NARUCENE()
            UltraGrid_Main.UpdateData()
            ' Row colours depend on the ordered state, so they are repainted after every change of
            ' that state.
            UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()
            '-->> SPREMANJE NARUDZBE U BAZU
            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True Then obj_print_Narudzba = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(obj_print_Narudzba)
            obj_print_Narudzba.REFILL_NARUDZBA_ITEMS_NUMBERS()
            v_Current_RACUN.Set_Stavke_NARUDZBA_ID(obj_print_Narudzba.ID)
            '-->> ISPIS NARUDZBE ---------------------------------------------------------------------------------------------------------------
            Dim objPrintNarudzba As New frm_Pub_PRINT_NARUDZBA(-1)
            objPrintNarudzba.SetPrintObjectAndIndex(obj_print_Narudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
            objPrintNarudzba.ShowDialog()
            v_Current_RACUN.Set_Stavke_NENARUCENE_TO_NARUCENE()
            UltraGrid_Main.UpdateData()
            UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()
            'OSVJEZAVANJE RACUNA/STAVKI PO STOLU
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_VIEW_INDEX = 0 Then

                '-> OPCIJA 1 DETALJNO/NEDETALJNO
                If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_DETALJNO Then
                    UltraGrid_Main_VIEW_1_B_AfterRowActivate(Nothing, Nothing)
                Else
                    UltraGrid_Main_VIEW_1_A_AfterRowActivate(Nothing, Nothing)
                End If

            Else

                '-> VIEW 2
                UltraGrid_Main_VIEW_2_AfterRowActivate(Nothing, Nothing)

            End If

        Catch ex As Exception

            ' Errors here are only logged and no message is shown. The error-log prefix in each
            ' handler of this class differs from the others.
            mod_log_ErrorFileWrite("250119760076" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()
        Try

            UltraGrid_Main.UpdateData()

            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then

                '--> Dobivamo broj nenaručenih stavki
                Dim varCount_NENARUCENE As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                Dim varCount_NARUCENE As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                ' Cancelling all orders needs a bill with no unordered items and at least one
                ' ordered item; each failed condition shows its own timed error and exits.
                If varCount_NENARUCENE <> 0 Then
                    '--> KONOBAR JE TU

                    Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    obj_NarudzbaAKTIVNOST.ShowDialog()

                    Exit Sub

                End If

                If varCount_NARUCENE = 0 Then
                    '--> KONOBAR JE TU

                    Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoOrderedArticles, Enum_MessageBox.MSG_ERROR)
                    obj_NarudzbaAKTIVNOST.ShowDialog()

                    Exit Sub

                End If

                ' The empty Then branch means that only a false flag matters: it blocks the
                ' action.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE = True Then
                Else

                    Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    obj_NarudzbaAKTIVNOST.ShowDialog()

                    Exit Sub

                End If

                '------------------------------------------------------------------------
                Dim obj_msg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Ask_PonistiNarudzbuAll, Enum_MessageBox.MSG_QUESTION)
                obj_msg.ShowDialog()
                ' Any result other than OK, including closing the question box, leaves the bill
                ' untouched.
                If obj_msg.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                '------------------------------------------------------------------------
                '-> prvo kopiramo tekuci, otvoreni racun sa samo NARUCENIM STAVKAMA

                Dim dtbl_CLONE As DataTable = v_Current_RACUN.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)

                '------------------------------------------------------------------------------------------------------------

                Dim obj_RACUN_CLONE As cls_main_OTVORENI_RACUN = v_Current_RACUN.Get_COPY()

                ' The view is rebound to the new table's DefaultView because a DataView stays tied
                ' to the table it was made from; totals are then recomputed for the copy alone.
                obj_RACUN_CLONE.Stavke_DTable = dtbl_CLONE
                obj_RACUN_CLONE.Stavke_DView = obj_RACUN_CLONE.Stavke_DTable.DefaultView
                obj_RACUN_CLONE.Recalculate_TOTALS()

                '-> pozivamo FORMU
                Dim obj_frmStavke_SELECT As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(mod_STARTUP.ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PONISTAVANJE_STAVKI_NARUDZBE)
                obj_frmStavke_SELECT.SetData(obj_RACUN_CLONE)
                ' The selection form is driven through its two option methods in code and never
                ' shown. Its two result tables are then read back: the rows picked for cancelling
                ' and the rows that remain.
                obj_frmStavke_SELECT.Start_Foption_PREBACI_SVE()
                obj_frmStavke_SELECT.Start_Foption_NASTAVAK()

                Dim dtblSelected As DataTable = obj_frmStavke_SELECT.Res_StavkeDTable_SELECTED
                Dim dtblRest As DataTable = obj_frmStavke_SELECT.Res_StavkeDTable_REST

                Dim obj_Ponistenje_NARUDZBA As New cls_man_NARUDZBA_Full
                obj_Ponistenje_NARUDZBA.Vrijeme = Now
                obj_Ponistenje_NARUDZBA.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(obj_Ponistenje_NARUDZBA.Vrijeme)
                ' The cancellation order is built from the current bill and only the selected
                ' rows, then stored and numbered the same way as a normal order.
                obj_Ponistenje_NARUDZBA.INIT_ALL_NARUDZBA_PONISTAVANJE(v_Current_RACUN, dtblSelected)
                '-> SNIMANJE U BAZU PONISTENE NARUDZBE
                If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU = True Then obj_Ponistenje_NARUDZBA = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(obj_Ponistenje_NARUDZBA)
                obj_Ponistenje_NARUDZBA.REFILL_NARUDZBA_ITEMS_NUMBERS()

                '---------------------------------------------------------------------------------------------
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA = True Then

                    '-> ISPIS NARUDZBE ---------------------------------------------------------------------------------------------------------------
                    Dim objPrintNarudzba As New frm_Pub_PRINT_NARUDZBA(-1)
                    objPrintNarudzba.SetPrintObjectAndIndex(obj_Ponistenje_NARUDZBA, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                    objPrintNarudzba.ShowDialog()
                    ' Repaints the control and processes pending window messages after the print
                    ' dialog closes, before the bill is rebuilt.
                    Me.Refresh()
                    Application.DoEvents()
                    '-------------------------------------------------------------------------------------------------------------

                End If

                ' The remaining rows become the bill's item table, with the view rebound for the
                ' same reason as for the copy; item values are recalculated before the totals that
                ' are summed from them.
                v_Current_RACUN.Stavke_DTable = dtblRest
                v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
                v_Current_RACUN.Recalculate_STAVKE()
                v_Current_RACUN.Recalculate_TOTALS()

                v_Current_RACUN.Is_Used = True

                ' The UI is reloaded from the changed bill before the bill is written back to the
                ' database, and the customer display then shows the new total.
                START_WORK(v_Current_RACUN, True)
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

            Else

                Dim obj_NarudzbaAKTIVNOST As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                obj_NarudzbaAKTIVNOST.ShowDialog()

            End If

        Catch ex As Exception

            Dim obj_msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj_msgbox.ShowDialog()
            mod_log_ErrorFileWrite("250119767776" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartSelectedOption_AKCIJE()
        Try

            Dim objFrmAkcije As New frm_Konobar_OPCIJE_AKCIJE
            objFrmAkcije.ShowDialog()

            If objFrmAkcije.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Dispatch uses the name of the button chosen in the dialog; a name not listed
                ' here does nothing.
                Select Case objFrmAkcije.Sel_Btn_Name

                    Case "btn_Option_NAPOMENA_ZA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_NAPOMENA()

                    Case "btn_Option_POPUST_NA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                    Case "btn_Option_UCITAVANJE_POPUSTIH_CIJENA"
                        StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                    Case "btn_Option_UKUPNA_CIJENA_RACUNA"
                        StartSelectedOption_AKCIJE_RACUN_UKUPNA_CIJENA()

                    Case "btn_Option_IZMJENA_KONOBARA_ZA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_KONOBAR_IZMJENA()

                    Case "btn_Option_IZMJENA_STOLA_ZA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_STOL_IZMJENA()

                    Case "btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL"
                        StartSelectedOption_AKCIJE_RACUN_STOL_PREBACIVANJE_STAVKI()

                End Select

            End If

        Catch ex As Exception

            Dim obj_msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj_msgbox.ShowDialog()
            mod_log_ErrorFileWrite("250119760077" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartSelectedOption_AKCIJE_RACUN_NAPOMENA()
        Try

            ' The current note is offered for editing with a 200-character limit; the cancel
            ' marker string leaves both the note and the label as they were.
            Dim varInput As String = mod_Input_INSERT_TEXT(v_Current_RACUN.Napomena, 200, frm_keyboard_Msg_UNOS_NAPOMENA_RACUNA)
            If varInput <> str_SYS_KEYBOARD_CANCELED Then

                v_Current_RACUN.Napomena = varInput
                lbl_napomena.Text = v_Current_RACUN.Napomena

                If v_Current_RACUN.Napomena <> "" Or v_Current_RACUN.Napomena Is Nothing Then
                    lbl_napomena.Visible = True
                Else
                    lbl_napomena.Visible = False
                End If

            End If

        Catch ex As Exception

            Dim obj_msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj_msgbox.ShowDialog()
            mod_log_ErrorFileWrite("250119760078" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()
        Try

            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = True Then

                ' A discount needs at least one item in the view; an empty bill gets a timed error
                ' instead of the input keyboard.
                If v_Current_RACUN.Stavke_DView.Count <> 0 Then

                    Dim varInput As Double = mod_Input_INSERT_DOUBLE(v_Current_RACUN.Total_Popust_Postotak, frm_keyboard_Msg_UNOS_POPUSTA_RACUNA, False)
                    ' The cancel check runs on the raw input before clamping. Other values are
                    ' then forced into 0..99: for example 150 becomes 99 and -5 becomes 0.
                    If var_Enum_KEYBOARD_NR_CANCELED <> varInput Then

                        If varInput < 0 Then
                            varInput = 0
                        ElseIf varInput > 99 Then
                            varInput = 99
                        End If

                        ' With this flag off, only unordered items get the percentage, so items
                        ' already ordered keep their discount; with it on, every row is changed.
                        If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI = True Then
                            UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENE_STAVKE(varInput)
                        Else
                            UltraGrid_Main_SET_POPUST_POSTOTAK_ALL(varInput)
                        End If

                        v_Current_RACUN.Recalculate_TOTALS()
                        ReDisplay_TotalValues()
                        DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                    End If

                Else

                    Dim objMsgbox_ErrorMSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    objMsgbox_ErrorMSG.ShowDialog()

                End If

            Else

                Dim objMsgbox_ErrorMSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                objMsgbox_ErrorMSG.ShowDialog()

            End If

        Catch ex As Exception

            Dim obj_msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            obj_msgbox.ShowDialog()
            mod_log_ErrorFileWrite("250119760079" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Public Sub StartSelectedOption_AKCIJE_RACUN_UKUPNA_CIJENA()
        Try

            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS = True Then

                ' With that flag off, a target total is refused while any ordered item exists,
                ' because the percentage below is applied to every row, ordered ones included.
                If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI = True Then

                    Dim varCount_NARUCENE As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                    If Not varCount_NARUCENE = 0 Then

                        Dim objMsgbox_ErrorMSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_POPUST_RACUN_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                        objMsgbox_ErrorMSG.ShowDialog()
                        Exit Sub

                    End If

                End If

                ' The keyboard starts with the current total; the cancel value exits before any
                ' checks.
                Dim varInput_UKUPNA_CIJENA_RACUNA As Double = mod_Input_INSERT_DOUBLE(v_Current_RACUN.Total_Ukupno, frm_keyboard_Msg_UNOS_UKUPNE_CIJENE_RACUNA, False)

                '--> posebna provjera ako je unos od strane korisnika otkazan
                If varInput_UKUPNA_CIJENA_RACUNA = var_Enum_KEYBOARD_NR_CANCELED Then

                    Exit Sub

                End If

                If varInput_UKUPNA_CIJENA_RACUNA = 0 Then

                    Dim objMsgbox_ErrorMSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_TotalNeMozeBitiNula, Enum_MessageBox.MSG_ERROR)
                    objMsgbox_ErrorMSG.ShowDialog()
                    Exit Sub

                End If

                ' The target must be above zero and no higher than the undiscounted total, which
                ' keeps the derived percentage within 0..100 and avoids a negative one.
                If varInput_UKUPNA_CIJENA_RACUNA > v_Current_RACUN.Total_Bez_Popusta Then

                    Dim objMsgbox_ErrorMSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_TotalNeMozeBitiVeciOdTotalaBezPopusta, Enum_MessageBox.MSG_ERROR)
                    objMsgbox_ErrorMSG.ShowDialog()
                    Exit Sub

                End If

                ' Converts the target total into one percentage for all rows: with an undiscounted
                ' total of 200 and a target of 150, 100 - 100*150/200 gives 25; a target of 200
                ' gives 0.
                Dim varPopust_Postotak As Double = 100 - 100 * varInput_UKUPNA_CIJENA_RACUNA / v_Current_RACUN.Total_Bez_Popusta
                UltraGrid_Main_SET_POPUST_POSTOTAK_ALL(varPopust_Postotak)

                ' Totals are recomputed from the per-row percentages, so Total_Ukupno may not
                ' match the entered amount exactly.
                v_Current_RACUN.Recalculate_TOTALS()

                Dim varSet_RAZLIKA_UKUPNA As Double = (varInput_UKUPNA_CIJENA_RACUNA - v_Current_RACUN.Total_Ukupno)

                ReDisplay_TotalValues()
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

            Else

                Dim objMsgbox_ErrorMSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                objMsgbox_ErrorMSG.ShowDialog()

            End If

        Catch ex As Exception

            ' Errors in this action are only logged, with no message box, so a failure looks to
            ' the waiter as if nothing happened.
            mod_log_ErrorFileWrite("250119768880" & vbNewLine & ex.ToString)

        End Try
    End Sub

End Class
