' Handles the row-level options and exit actions of the touch waiter control on the currently open
' bill: editing the active grid row's note, its discount, its price and its scale quantity, and
' leaving the bill for the start screen or the table list. Each handler first checks licence or
' configuration flags and the grid's active row, then gathers input through a modal dialog or
' on-screen keyboard and writes the result back into UltraGrid_Main cells or through a row helper.
' The handlers share v_Current_RACUN, UltraGrid_Main and var_DatabaseObject. Every exit path marks
' the bill as not in use, may rewrite the header, saves the whole bill and then switches screens.
' Each handler catches all exceptions, shows the message and writes the stack trace to the error
' log under a fixed code unique to that method, so a log entry can be traced back to its handler.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl


#Region "MAIN_MENU_FUNCTIONS"

    ''' <summary>
    ''' Edits the note cell of the active row. If predefined notes exist for the row's article, a
    ''' list dialog is shown first; otherwise, or when that dialog returns Retry, the note is typed
    ''' on the keyboard.
    ''' </summary>
    Public Sub StartOption_NAPOMENA_STAVKA()
        Try
            ' The licence flag gates the whole option; without it a timed error box is shown and
            ' nothing changes.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = False Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            ' The empty-bill check comes before the active-row check, so a bill with rows but no
            ' active row exits silently with no message.
            If v_Current_RACUN.Stavke_DView.Count = 0 Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            ' The article ID is read only to fetch that article's predefined notes; the name is
            ' used only as a caption in the selection dialogs.
            Dim var_Artikal_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_artikal_id_fk").Value)
            Dim var_Artikal_Name_ORIG As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)

            Dim var_Napomena_ORIG As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value)
            Dim var_Napomena_NEW As String = ""

            ' When this table has no rows, the whole selection block below is skipped and control
            ' goes straight to the keyboard input.
            Dim var_DtView_DrinkNapomene As DataTable = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_BY_ARTIKAL_ID(var_Artikal_ID)


            Dim var_FormResult_NapomenaOPCIJA As DialogResult = DialogResult.Cancel
            Dim var_Napomena_NEW_Selected_Predefined As String = ""


            If var_DtView_DrinkNapomene.Rows.Count <> 0 Then
                ' The two dialogs expose their choice through different properties,
                ' sel_Napomena_Full for multiselect and SelNapNaziv for single select, so a change
                ' to either form must keep its property name in step with this code.
                If varConfig_RAD_NARUDZBE.var_CONFIG_PREDEFINIRANA_NAPOMENA_MULTISELECT = True Then
                    Dim frm_SEL As New frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT
                    frm_SEL.SetData(var_DtView_DrinkNapomene, var_Artikal_Name_ORIG)
                    frm_SEL.ShowDialog()

                    var_FormResult_NapomenaOPCIJA = frm_SEL.DialogResult
                    var_Napomena_NEW_Selected_Predefined = frm_SEL.sel_Napomena_Full
                Else
                    Dim frm_SEL As New frm_Konobar_LISTA_NARUDZBE_NAPOMENE
                    frm_SEL.SetData(var_DtView_DrinkNapomene, var_Artikal_Name_ORIG)
                    frm_SEL.ShowDialog()

                    var_FormResult_NapomenaOPCIJA = frm_SEL.DialogResult

                    var_Napomena_NEW_Selected_Predefined = frm_SEL.SelNapNaziv
                End If


                Select Case var_FormResult_NapomenaOPCIJA
                    Case Windows.Forms.DialogResult.OK
                        ' In extend mode the choice is appended to the existing note with a comma
                        ' separator, e.g. "no ice" plus "lemon" gives "no ice, lemon"; with an
                        ' empty existing note the choice alone is used.
                        If varConfig_RAD_NARUDZBE.var_CONFIG_PREDEFINIRANA_NAPOMENA_EXTEND Then
                            If var_Napomena_ORIG = "" Then
                                var_Napomena_NEW = var_Napomena_NEW_Selected_Predefined
                            Else
                                var_Napomena_NEW = var_Napomena_ORIG & ", " & var_Napomena_NEW_Selected_Predefined
                            End If
                        Else
                            var_Napomena_NEW = var_Napomena_NEW_Selected_Predefined
                        End If

                        ' The result is cut to 50 characters to match the keyboard limit below,
                        ' e.g. a 45-character note plus ", " plus a 10-character choice (57
                        ' characters) loses the last 7 characters of the choice.
                        If var_Napomena_NEW.Length > 50 Then var_Napomena_NEW = var_Napomena_NEW.Substring(0, 50)

                        UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value = var_Napomena_NEW
                        Exit Sub

                    ' Cancel leaves the existing note unchanged.
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub

                    ' Retry has no statements, so the Select ends and execution falls through to
                    ' the keyboard step, which starts from the original note rather than from any
                    ' selection made in the list.
                    Case Windows.Forms.DialogResult.Retry
                        'continue. next step is keyboard napomena

                    Case Windows.Forms.DialogResult.Abort
                        'delete current napomena
                        UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value = DBNull.Value
                        Exit Sub
                End Select
            End If

            ' The keyboard is prefilled with the current note and limited to 50 characters;
            ' cancellation is signalled by returning the sentinel string, which is compared
            ' exactly.
            Dim var_Napomena_NEW_Selected_Custom As String = mod_Input_INSERT_TEXT(var_Napomena_ORIG, 50, str_UC_Konobar_KeyboardMsg_NapomenaNarudzba)
            If var_Napomena_NEW_Selected_Custom = str_SYS_KEYBOARD_CANCELED Then
                Exit Sub
            End If

            var_Napomena_NEW = var_Napomena_NEW_Selected_Custom

            ' The typed text goes through the same text conversion helper used for reading cells
            ' before it is stored in the note cell.
            UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value = mod_convert_data_DB_To_APP_Get_TEXT(var_Napomena_NEW)

        Catch ex As Exception
            Dim xfrm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xfrm_msg.ShowDialog()
            mod_log_ErrorFileWrite("250119760062" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the discount value on the active row from keyboard input, then recalculates the bill
    ''' totals and refreshes both the screen and the customer display.
    ''' </summary>
    Public Sub StartOption_POPUST_NA_STAVKU()
        Try
            ' Permission flag from the waiter/manager configuration; when it is False the option
            ' is refused.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = False Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            If UltraGrid_Main.ActiveRow Is Nothing Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            ' When changing ordered items is not allowed, a row whose wkss_nar_naruceno flag is
            ' True is rejected; rows not yet ordered pass.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = False Then
                Dim bool_IzvrsenaNarudzba As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                If bool_IzvrsenaNarudzba = True Then
                    Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_CIJENA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                    frm_MSG.ShowDialog()
                    Exit Sub
                End If
            End If

            Dim var_Artikal_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_artikal_id_fk").Value)
            Dim var_Artikal_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)

            ' The current value is read through the integer helper and used only to prefill the
            ' keyboard.
            Dim var_Artikal_Popust_ORIG As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_popust").Value)
            Dim var_Artikal_Popust_KeyboardVal As Double = mod_Input_INSERT_DOUBLE(var_Artikal_Popust_ORIG, frm_keyboard_Msg_UNOS_POPUSTA_STAVKA & " (" & var_Artikal_Name & ")", False)

            ' Cancelling the keyboard returns the numeric sentinel, and the method returns with no
            ' change.
            If var_Artikal_Popust_KeyboardVal = var_Enum_KEYBOARD_NR_CANCELED Then Return

            ' The entry is clamped to the range 0 to 99 without rounding, e.g. 150 becomes 99, -5
            ' becomes 0 and 12.5 stays 12.5.
            If var_Artikal_Popust_KeyboardVal < 0 Then
                var_Artikal_Popust_KeyboardVal = 0
            ElseIf var_Artikal_Popust_KeyboardVal > 99 Then
                var_Artikal_Popust_KeyboardVal = 99
            End If

            ' UpdateData commits pending grid edits to the bound data before Recalculate_TOTALS
            ' runs, so the totals include the value just set; reversing these steps could leave
            ' the totals based on the old value.
            UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(UltraGrid_Main.ActiveRow.Index, var_Artikal_Popust_KeyboardVal)
            UltraGrid_Main.UpdateData()

            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()
            ' The customer display shows the new total with group separators and two decimals,
            ' e.g. 1234.5 appears as 1,234.50 under an invariant culture.
            DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

        Catch ex As Exception
            Dim xfrm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xfrm_msg.ShowDialog()
            mod_log_ErrorFileWrite("250119760063" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the price of the active row with a keyboard value, subject to the same permission
    ''' and ordered-item checks as the discount option.
    ''' </summary>
    Public Sub StartOption_IZMJENA_CIJENE_STAVKE()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = False Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            If UltraGrid_Main.ActiveRow Is Nothing Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = False Then
                Dim bool_IzvrsenaNarudzba As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                If bool_IzvrsenaNarudzba = True Then
                    Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_CIJENA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                    frm_MSG.ShowDialog()
                    Exit Sub
                End If
            End If

            Dim var_Artikal_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_artikal_id_fk").Value)
            Dim var_Artikal_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
            Dim var_Artikal_Price As String = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_cijena").Value)

            Dim var_Artikal_CijenaSaPopustom_KeyboardVal As Double = mod_Input_INSERT_DOUBLE(var_Artikal_Price, frm_keyboard_Msg_UNOS_CIJENA_ARTIKLA & ": " & var_Artikal_Name, False)
            ' The cancel sentinel is checked before rounding, so it is compared against the raw
            ' keyboard value.
            If var_Artikal_CijenaSaPopustom_KeyboardVal = var_Enum_KEYBOARD_NR_CANCELED Then Return
            ' Rounding to two decimals happens before the zero check, e.g. 4.999 becomes 5.00 and
            ' 0.004 becomes 0.
            var_Artikal_CijenaSaPopustom_KeyboardVal = mod_public_ROUND_DOUBLE(var_Artikal_CijenaSaPopustom_KeyboardVal, 2)

            ' A price that is zero after rounding is refused, so entries below half a cent are
            ' also rejected.
            If var_Artikal_CijenaSaPopustom_KeyboardVal = 0 Then
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_CijenaNula, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

            ' A configuration value of 0 passes the entry to the helper for the discounted price;
            ' any other value passes it to the helper for the main price, both with the active
            ' row.
            If varConfig_RAD_RACUNI.varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA = 0 Then
                UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.ActiveRow, var_Artikal_CijenaSaPopustom_KeyboardVal)
            Else
                UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(UltraGrid_Main.ActiveRow, var_Artikal_CijenaSaPopustom_KeyboardVal)
            End If

        Catch ex As Exception
            Dim xfrm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xfrm_msg.ShowDialog()
            mod_log_ErrorFileWrite("250119760064" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a quantity from the scale dialog and writes it to the active row, then lets the row
    ''' recalculation helper update the dependent values.
    ''' </summary>
    Public Sub StartOption_VAGA_KOLICINA_STAVKA()
        Try
            ' The nesting gives the messages this priority: no active row shows the no-articles
            ' message first, then a disabled scale shows the option-not-enabled message.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                If varConfig_VAGA.USE_VAGA = True Then
                    Dim var_Artikal_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                    Dim frm As New frm_Konobar_VAGA(varConfig_VAGA, var_Artikal_Name)
                    frm.ShowDialog()

                    ' A reading of -1 or 0 is reported with its own message and nothing is
                    ' written; only other readings with an empty ErrorText reach the update.
                    If frm.read_Data_KOLICINA = -1 Then
                        Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_Podes_vaga_Message_VAGA_NOT_RESPONSE, Enum_MessageBox.MSG_ERROR)
                        frm_MSG.ShowDialog()
                    ElseIf frm.read_Data_KOLICINA = 0 Then
                        Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_Podes_vaga_Message_VAGA_KOLICINA_NULA, Enum_MessageBox.MSG_ERROR)
                        frm_MSG.ShowDialog()
                    Else
                        If frm.ErrorText = "" Then
                            'radi jel nema greske, nastavak obrade.
                            Dim cnt_KOLICINA As Double = 1
                            ' With decimal quantities allowed, the reading is rounded to two
                            ' places, e.g. 0.347 becomes 0.35. Otherwise CInt rounds to the
                            ' nearest integer, with halves going to the even number, and anything
                            ' below 1 is raised to 1, e.g. 0.35 gives 0 and then 1, and 2.5 gives
                            ' 2.
                            If varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA = True Then
                                Dim dbVal As Double = frm.read_Data_KOLICINA
                                cnt_KOLICINA = mod_public_ROUND_DOUBLE(dbVal, 2)
                            Else
                                Dim intVal As Integer = CInt(frm.read_Data_KOLICINA)
                                If intVal < 1 Then intVal = 1
                                cnt_KOLICINA = intVal
                            End If

                            ' The quantity is written first because the recalculation helper
                            ' receives the row and works from its current cells.
                            UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = cnt_KOLICINA
                            UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)

                        Else
                            Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_VAGA_ERROR & vbNewLine & frm.ErrorText, Enum_MessageBox.MSG_ERROR)
                            frm_MSG.ShowDialog()
                        End If
                    End If

                    Exit Sub
                Else
                    Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_Opcija_Nije_Ukljucena, Enum_MessageBox.MSG_ERROR)
                    frm_MSG.ShowDialog()
                    Exit Sub
                End If
            Else
                Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_MSG.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            Dim xfrm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xfrm_msg.ShowDialog()
            mod_log_ErrorFileWrite("2501119770057" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the bill, either to the start screen or to the table list, after optionally refusing
    ''' while unordered items remain.
    ''' </summary>
    Public Sub StartOptionMain_POVRATAK()
        Try
            ' When this flag is set, any item not yet ordered blocks leaving the bill.
            If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN = True Then
                Dim count_StavkeNenarucene As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                If count_StavkeNenarucene <> 0 Then
                    Dim frm_MSG As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    frm_MSG.ShowDialog()
                    Exit Sub
                End If
            End If


            ' A two-option dialog is shown only when both the tables licence and the return-option
            ' setting are on. Yes goes to the start screen, No goes to the table list, and any
            ' other result keeps the bill open.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then
                If varConfig_RAD_RACUNI.varConfig_POVRATAK_OPTION = True Then


                    Dim frm_conf As New frm_Input_TWO_OPTIONS(str_UC_Konobar_MsgAsk_ODABIR_AKCIJE_POVRATKA, str_UC_Konobar_MsgAsk_POVRATAK_LOGIN, str_UC_Konobar_MsgAsk_POVRATAK_LISTA_STOLOVA)
                    frm_conf.ShowDialog()

                    If frm_conf.DialogResult = Windows.Forms.DialogResult.Yes Then 'POVRATAK
                        ' Is_Used is cleared before the header update so that the header write
                        ' below stores False.
                        v_Current_RACUN.Is_Used = False

                        ' In access mode 2, when a previous waiter is recorded and differs from
                        ' the current one, the header is rewritten with the previous waiter's ID
                        ' so the bill returns to that waiter; the affected-row count is not
                        ' checked.
                        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                            '1) samo jedan konobar odjednom može posluživati stol - ispravi ID pristupa na upisani
                            If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then 'ako je upisan konobar, jel vidi npr cijene
                                If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                                    'ovo znači da je racun reserviran za konobara sa upisanim ID
                                    'nema potrebe da trazimo ID onog tko ga je otključao
                                    Dim OUT_affected_rows As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                                End If
                            End If
                        End If

                        ' The whole bill is saved before switching to the start screen.
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                        var_parentForm.UC_BPOS_START___M_A_I_N()

                    ElseIf frm_conf.DialogResult = Windows.Forms.DialogResult.No Then 'LISTA_STOLOVA
                        StartOptionMain_POVRATAK_LISTA_STOLOVA()
                    End If ' else je cancel.
                Else
                    ' The same release sequence appears in every exit branch here and in the
                    ' table-list method, so a change to it has to be repeated in each copy.
                    v_Current_RACUN.Is_Used = False

                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                        '1) samo jedan konobar odjednom može posluživati stol - ispravi ID pristupa na upisani
                        If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then 'ako je upisan konobar, jel vidi npr cijene
                            If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                                'ovo znači da je racun reserviran za konobara sa upisanim ID
                                'nema potrebe da trazimo ID onog tko ga je otključao
                                Dim OUT_affected_rows As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                            End If
                        End If
                    End If

                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                    var_parentForm.UC_BPOS_START___M_A_I_N()

                End If
            Else
                v_Current_RACUN.Is_Used = False

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                    '1) samo jedan konobar odjednom može posluživati stol - ispravi ID pristupa na upisani
                    If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then 'ako je upisan konobar, jel vidi npr cijene
                        If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                            'ovo znači da je racun reserviran za konobara sa upisanim ID
                            'nema potrebe da trazimo ID onog tko ga je otključao
                            Dim OUT_affected_rows As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                        End If
                    End If
                End If

                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                var_parentForm.UC_BPOS_START___M_A_I_N()

            End If

        Catch ex As Exception
            Dim xfrm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xfrm_msg.ShowDialog()
            mod_log_ErrorFileWrite("250119760065" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Releases and saves the bill as on return, then opens the table screen for the same waiter;
    ''' without the tables licence it behaves like a plain return to the start screen.
    ''' </summary>
    Public Sub StartOptionMain_POVRATAK_LISTA_STOLOVA()
        Try


            If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then
                v_Current_RACUN.Is_Used = False


                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                    '1) samo jedan konobar odjednom može posluživati stol - ispravi ID pristupa na upisani
                    If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then 'ako je upisan konobar, jel vidi npr cijene
                        If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                            'ovo znači da je racun reserviran za konobara sa upisanim ID
                            'nema potrebe da trazimo ID onog tko ga je otključao
                            Dim OUT_affected_rows As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                        End If
                    End If
                End If

                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                'SHOW_FORM
                Dim ConfigKon_OBJ As New cls_main_OTVORENI_RACUN

                'COPY DATA
                ConfigKon_OBJ.Konobar_ID = v_Current_RACUN.Konobar_ID
                ' Only the waiter fields are copied into the new object, so the table screen keeps
                ' the waiter's identity but none of the bill's data.
                ConfigKon_OBJ.Konobar_Name = v_Current_RACUN.Konobar_Name
                ConfigKon_OBJ.Konobar_OIB = v_Current_RACUN.Konobar_OIB
                ConfigKon_OBJ.Konobar_Oznaka = v_Current_RACUN.Konobar_Oznaka
                ConfigKon_OBJ.Konobar_Status = v_Current_RACUN.Konobar_Status

                ' The table fields are set to -1 and an empty name instead of copying the current
                ' table.
                ConfigKon_OBJ.Stol_ID = -1
                ConfigKon_OBJ.Stol_Number = -1
                ConfigKon_OBJ.Stol_Name = ""


                ' The other controls are hidden before the table control is made visible, so only
                ' one of them shows at a time.
                var_parentForm.UC_Admin.Visible = False
                var_parentForm.UC_Konobar.Visible = False
                var_parentForm.UC_Login.Visible = False

                var_parentForm.UC_Stol.Visible = True


                'DISPLAY SELECT NON VIRTUAL TABLE
                Dim dtView_Busy_STOLOVI As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)

                ' START_WORK receives the waiter object and the header rows fetched with all three
                ' arguments set to -1.
                var_parentForm.UC_Stol.START_WORK(ConfigKon_OBJ, dtView_Busy_STOLOVI)

            Else
                ' Without the tables licence there is no table screen, so the bill is released and
                ' saved and control returns to the start screen.
                v_Current_RACUN.Is_Used = False

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                    '1) samo jedan konobar odjednom može posluživati stol - ispravi ID pristupa na upisani
                    If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then 'ako je upisan konobar, jel vidi npr cijene
                        If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                            'ovo znači da je racun reserviran za konobara sa upisanim ID
                            'nema potrebe da trazimo ID onog tko ga je otključao
                            Dim OUT_affected_rows As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                        End If
                    End If
                End If

                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                var_parentForm.UC_BPOS_START___M_A_I_N()

            End If

        Catch ex As Exception
            Dim xfrm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            xfrm_msg.ShowDialog()
            mod_log_ErrorFileWrite("250119761265" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
