' Handles the waiter screen's "return" action and the per-item options (note, discount, price) for
' the open bill shown in UltraGrid_Main. Returning commits pending grid edits and releases the
' bill in v_Current_RACUN. In mode 2 it also hands the bill back to its previous waiter. It then
' saves the whole bill through var_DatabaseObject and moves to either the main start screen or the
' table screen. The item options all follow the same pattern. Each checks a config or licence flag
' and requires an active row that is not the grid's add row. It then reads that row's cells,
' prompts through a dialog or on-screen keyboard, and writes the result back into the row. The
' flags, the current bill, the grid and the database object are module-level state that all of
' these methods share.
Imports System.Drawing.Printing
Imports System.Management
Imports System.ServiceProcess
Imports System.Data.SqlClient

Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

#Region "Start Options"
    ''' <summary>
    ''' Leaves the current bill, choosing the destination from two settings: whether tables are
    ''' licensed and whether the return-choice option is on. Every route that actually leaves first
    ''' sets Is_Used to False and saves the bill, so the bill is not left marked as in use. A
    ''' cancelled choice keeps the user on the bill with the cursor on the grid's new-row cell.
    ''' </summary>
    Public Sub StartOptionMain_POVRATAK()
        Dim i_Stavki As Integer
        Dim var_return As Windows.Forms.DialogResult
        Try
            'update databse
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
            ' When this rule is on, any item not yet ordered blocks the return. For example, a
            ' count of 2 shows the error and exits with the bill still marked in use and nothing
            ' saved.
            If varConfig_RAD_NARUDZBE.var_CONFIG_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN = True Then
                i_Stavki = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                If i_Stavki <> 0 Then
                    Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    dlg.ShowDialog()
                    Exit Sub
                End If
            End If
            ' There are three branches: tables licensed with the choice dialog, tables licensed
            ' without it, and no tables. The last two run the same release-and-save and then go
            ' straight to the main start screen.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True Then
                If varConfig_RAD_RACUNI.varConfig_POVRATAK_OPTION = True Then
                    Dim dlg_Input As New frm_Input_TWO_OPTIONS(str_UC_Konobar_MsgAsk_ODABIR_AKCIJE_POVRATKA, str_UC_Konobar_MsgAsk_POVRATAK_LOGIN, str_UC_Konobar_MsgAsk_POVRATAK_LISTA_STOLOVA)
                    dlg_Input.ShowDialog()
                    ' Yes leads to the main start screen and No to the table list. Any other
                    ' result, such as the dialog being closed, resumes editing the bill.
                    var_return = dlg_Input.DialogResult
                    If var_return = Windows.Forms.DialogResult.Yes Then
                        ' The flag is cleared before the header update below because that call
                        ' writes Is_Used to the database.
                        v_Current_RACUN.Is_Used = False
                        ' In mode 2 each open bill belongs to one waiter. If the bill was taken
                        ' over, meaning a previous waiter ID is recorded (not -1) and differs from
                        ' the current one, the header is rewritten with the previous waiter's ID
                        ' so ownership goes back to them. The returned ID is not used.
                        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                            'SVAKI KONOBAR MOZE UZETI SAMO SVOJ RACUN
                            If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then
                                If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                                    'je li original waiter? vrati ga
                                    Dim ID = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                                End If
                            End If
                        End If
                        ' The full bill is saved before the screen switch, so the released flag
                        ' and any item changes are stored before the control is left.
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                        var_parentForm.UC_BPOS_START___M_A_I_N()
                    ElseIf var_return = Windows.Forms.DialogResult.No Then
                        ' The table-list method performs its own release and save, so nothing is
                        ' saved here first.
                        StartOptionMain_POVRATAK_LISTA_STOLOVA()
                    Else
                        ' Cancel or any unexpected result puts the cursor back into the grid's
                        ' new-row cell so entry can continue.
                        UltraGrid_Main_NEW_ROW_CELL()
                    End If
                Else
                    ' Same release, hand-back and save as the Yes answer above, done without
                    ' asking because the choice option is off.
                    v_Current_RACUN.Is_Used = False
                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                        'SVAKI KONOBAR MOZE UZETI SAMO SVOJ RACUN
                        If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then
                            If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                                'je li original waiter? vrati ga
                                Dim ID = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                            End If
                        End If
                    End If
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                    var_parentForm.UC_BPOS_START___M_A_I_N()
                End If
            Else
                ' Without table licensing there is no table screen to return to, so the
                ' destination is always the main start screen.
                v_Current_RACUN.Is_Used = False
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                    'SVAKI KONOBAR MOZE UZETI SAMO SVOJ RACUN
                    If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then
                        If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                            'je li original waiter? vrati ga
                            Dim ID = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                        End If
                    End If
                End If
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                var_parentForm.UC_BPOS_START___M_A_I_N()
            End If

        Catch ex As Exception
            ' On failure the error is shown and the user is returned to the grid's new-row cell,
            ' so the bill stays open on screen. The full exception text is written to the error
            ' log.
            Dim dlg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            dlg.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770046" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Releases and saves the current bill exactly like the login return, then opens the table
    ''' screen for the same waiter. Failures show a message and are logged, and the screen stays
    ''' where it was.
    ''' </summary>
    Public Sub StartOptionMain_POVRATAK_LISTA_STOLOVA()
        Try
            Dim dtOpenedRacun As DataTable
            v_Current_RACUN.Is_Used = False
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                'SVAKI KONOBAR MOZE UZETI SAMO SVOJ RACUN
                If v_Current_RACUN.Konobar_Predhodni_ID <> -1 Then
                    If v_Current_RACUN.Konobar_Predhodni_ID <> v_Current_RACUN.Konobar_ID Then
                        'je li original waiter? vrati ga
                        Dim ID = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                    End If
                End If
            End If
            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
            'reset to default values
            Dim dbObjectNew As New cls_main_OTVORENI_RACUN
            dbObjectNew.Konobar_ID = v_Current_RACUN.Konobar_ID
            dbObjectNew.Konobar_Name = v_Current_RACUN.Konobar_Name
            dbObjectNew.Konobar_OIB = v_Current_RACUN.Konobar_OIB
            dbObjectNew.Konobar_Oznaka = v_Current_RACUN.Konobar_Oznaka
            dbObjectNew.Konobar_Status = v_Current_RACUN.Konobar_Status
            ' Table ID and number set to -1 and an empty name mark that no table is chosen yet.
            dbObjectNew.Stol_ID = -1
            dbObjectNew.Stol_Number = -1
            dbObjectNew.Stol_Name = ""
            'Start button
            var_parentForm.UC_Admin.Visible = False
            var_parentForm.UC_Konobar.Visible = False
            var_parentForm.UC_Login.Visible = False
            var_parentForm.UC_Stol.Visible = True
            'Start work
            dtOpenedRacun = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
            var_parentForm.UC_Stol.START_WORK(dbObjectNew, dtOpenedRacun)
        Catch ex As Exception
            Dim dlg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            dlg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250187685665" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the item options menu for the selected row and dispatches on the name of the button
    ''' pressed. UpdateData first commits pending cell edits so the option methods read current
    ''' values. The add row holds no item yet, so it is rejected with a message.
    ''' </summary>
    Public Sub StartOption_STAVKA_RACUNA_OPCIJE()
        Try
            UltraGrid_Main.UpdateData()
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If Not UltraGrid_Main.ActiveRow.IsAddRow Then
                    Dim dlgOptions As New frm_Konobar_OPCIJE_STAVKA
                    dlgOptions.ShowDialog()
                    If dlgOptions.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' A button name that matches none of the three cases does nothing.
                        Select Case dlgOptions.Sel_Btn_Name
                            Case "btn_Option_NAPOMENA_ZA_STAVKU"
                                StartOption_NAPOMENA_STAVKA()
                            Case "btn_Option_POPUST_NA_STAVKU"
                                StartOption_POPUST_NA_STAVKU()
                            Case "btn_Option_CIJENA_STAVKE"
                                StartOption_IZMJENA_CIJENE_STAVKE()
                        End Select
                    End If

                Else
                    Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_SelectedArticleIsNewRow, Enum_MessageBox.MSG_ERROR)
                    dlg.ShowDialog()
                End If
            Else
                Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticlesSelected, Enum_MessageBox.MSG_ERROR)
                dlg.ShowDialog()
            End If
            ' Focus returns to the grid on every path without an exception, including after the
            ' error messages, so keyboard entry continues in the grid.
            UltraGrid_Main.Select()
            UltraGrid_Main.Focus()
        Catch ex As Exception
            Dim dlg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            dlg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770047" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the order note of the selected item, allowed only when orders are licensed. If the
    ''' article has predefined notes, a list dialog is shown first, either single- or multi-select
    ''' depending on config. Keyboard entry follows when there is no list or when the list returns
    ''' Retry. Exceptions are only logged, with no message to the user.
    ''' </summary>
    Public Sub StartOption_NAPOMENA_STAVKA()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    If UltraGrid_Main.ActiveRow.IsAddRow Then
                        Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_SelectedArticleIsNewRow, Enum_MessageBox.MSG_ERROR)
                        dlg.ShowDialog()
                        Exit Sub
                    Else
                        Dim var_arID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_artikal_id_fk").Value)
                        Dim var_Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                        Dim var_Napomena As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value)
                        Dim var_NapomenaNew As String = ""
                        Dim Dt_ArtikliNapomene = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_BY_ARTIKAL_ID(var_arID)
                        Dim var_dialog_res As DialogResult = DialogResult.Cancel
                        Dim var_select_NapomenaNew As String = ""
                        ' An article with no predefined notes skips the list and goes straight to
                        ' keyboard entry below.
                        If Dt_ArtikliNapomene.Rows.Count <> 0 Then
                            If varConfig_RAD_NARUDZBE.var_CONFIG_PREDEFINIRANA_NAPOMENA_MULTISELECT = True Then
                                Dim dlg_narudzba_napomene As New frm_Konobar_LISTA_NARUDZBE_NAPOMENE_MULTISELECT
                                dlg_narudzba_napomene.SetData(Dt_ArtikliNapomene, var_Naziv)
                                dlg_narudzba_napomene.ShowDialog()
                                var_dialog_res = dlg_narudzba_napomene.DialogResult
                                var_select_NapomenaNew = dlg_narudzba_napomene.sel_Napomena_Full
                            Else
                                Dim dlg_narudzba_napomene As New frm_Konobar_LISTA_NARUDZBE_NAPOMENE
                                dlg_narudzba_napomene.SetData(Dt_ArtikliNapomene, var_Naziv)
                                dlg_narudzba_napomene.ShowDialog()
                                var_dialog_res = dlg_narudzba_napomene.DialogResult
                                var_select_NapomenaNew = dlg_narudzba_napomene.SelNapNaziv
                            End If
                            Select Case var_dialog_res
                                Case Windows.Forms.DialogResult.OK
                                    ' With extend on, the chosen note is appended to the existing
                                    ' one after a comma and space. For example, an existing "no
                                    ' ice" and a chosen "lemon" give "no ice, lemon". With extend
                                    ' off, the chosen note replaces the existing one.
                                    If varConfig_RAD_NARUDZBE.var_CONFIG_PREDEFINIRANA_NAPOMENA_EXTEND = True Then
                                        If var_Napomena = "" Then
                                            var_NapomenaNew = var_select_NapomenaNew
                                        Else
                                            var_NapomenaNew = var_Napomena + ", " + var_select_NapomenaNew
                                        End If
                                    Else
                                        var_NapomenaNew = var_select_NapomenaNew
                                    End If
                                    ' Notes are capped at 50 characters, the same limit passed to
                                    ' the keyboard entry below. A combined text of 60 characters
                                    ' keeps only its first 50.
                                    If var_NapomenaNew.Length > 50 Then var_NapomenaNew = var_NapomenaNew.Substring(0, 50)
                                    UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value = var_NapomenaNew
                                    ' The row is auto-sized again because the note text changes
                                    ' how much room the row needs. Exit Sub stops the flow so the
                                    ' keyboard entry is not also shown.
                                    UltraGrid_Main.ActiveRow.PerformAutoSize()
                                    Exit Sub
                                Case Windows.Forms.DialogResult.Cancel
                                    Exit Sub
                                ' Retry is an empty case. It falls out of the Select and continues
                                ' to keyboard entry, starting from the existing note.
                                Case Windows.Forms.DialogResult.Retry
                                'nothing selected
                                Case Windows.Forms.DialogResult.Abort
                                    'delete value
                                    UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value = DBNull.Value
                                    ' Abort clears the note by storing DBNull in the cell rather
                                    ' than an empty string.
                                    UltraGrid_Main.ActiveRow.PerformAutoSize()
                                    Exit Sub
                            End Select
                        End If
                        ' Keyboard entry starts from the current note and allows at most 50
                        ' characters. The module's cancel string signals that the user backed out,
                        ' and the note is then left unchanged.
                        Dim var_noteNew As String = mod_Input_INSERT_TEXT(var_Napomena, 50, str_UC_Konobar_KeyboardMsg_NapomenaNarudzba)
                        If var_noteNew = mod_INPUT.str_SYS_KEYBOARD_CANCELED Then Exit Sub
                        var_NapomenaNew = var_noteNew
                        ' Keyboard text passes through the app-to-database text conversion before
                        ' it is stored. The list-dialog paths above assign the string directly.
                        UltraGrid_Main.ActiveRow.Cells("wkss_nar_napomena").Value = mod_convert_data_APP_To_DB_Get_TEXT(var_NapomenaNew)
                        UltraGrid_Main.ActiveRow.PerformAutoSize()
                    End If
                Else
                    Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticlesSelected, Enum_MessageBox.MSG_ERROR)
                    dlg.ShowDialog()
                End If
            Else
                Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                dlg.ShowDialog()
                Exit Sub
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770048" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies a percentage discount to the selected item when percentage discounts are enabled in
    ''' config. If changing ordered items is not allowed, an item already marked ordered is refused.
    ''' Exceptions are only logged, with no message to the user.
    ''' </summary>
    Public Sub StartOption_POPUST_NA_STAVKU()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = True Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    If UltraGrid_Main.ActiveRow.IsAddRow Then
                        Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_SelectedArticleIsNewRow, Enum_MessageBox.MSG_ERROR)
                        dlg.ShowDialog()
                        Exit Sub
                    Else
                        ' This check is skipped entirely when the setting allows price changes on
                        ' ordered items.
                        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = False Then
                            Dim var_Naruceno As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                            If var_Naruceno <> False Then
                                Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_CIJENA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                                dlg.ShowDialog()
                                Exit Sub
                            End If
                        End If
                        Dim var_arID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_artikal_id_fk").Value)
                        Dim var_Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                        Dim var_Popust As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_popust").Value)
                        Dim var_popustNew As Double = mod_Input_INSERT_DOUBLE(var_Popust, frm_keyboard_Msg_UNOS_POPUSTA_STAVKA + " (" + var_Naziv + ")", False)
                        ' The cancel value is compared before the clamping below, so the clamping
                        ' cannot turn it into a real discount.
                        If var_popustNew = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub
                        ' The entered value is clamped to 0 to 99. For example, 150 becomes 99 and
                        ' -5 becomes 0, so a full 100 percent discount cannot be set here.
                        If var_popustNew < 0 Then var_popustNew = 0
                        If var_popustNew > 99 Then var_popustNew = 99
                        UltraGrid_Main_SET_POPUST_POSTOTAK_ARTIKAL(UltraGrid_Main.ActiveRow, var_popustNew)
                        ' UpdateData commits the changed cells so Recalculate_TOTALS sees the new
                        ' discount. The new total is then shown on screen and on the customer
                        ' display with two decimals and group separators.
                        UltraGrid_Main.UpdateData()
                        v_Current_RACUN.Recalculate_TOTALS()
                        ReDisplay_TotalValues()
                        DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
                    End If
                Else
                    Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    dlg.ShowDialog()
                End If
            Else
                Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                dlg.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770049" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the selected item's price when price changes are enabled in config. It applies the
    ''' same add-row and ordered-item checks as the discount option. Exceptions are only logged,
    ''' with no message to the user.
    ''' </summary>
    Public Sub StartOption_IZMJENA_CIJENE_STAVKE()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = True Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    If UltraGrid_Main.ActiveRow.IsAddRow Then
                        Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_SelectedArticleIsNewRow, Enum_MessageBox.MSG_ERROR)
                        dlg.ShowDialog()
                        Exit Sub
                    Else
                        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = False Then
                            Dim var_Naruceno As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                            If var_Naruceno <> False Then
                                Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_CIJENA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                                dlg.ShowDialog()
                                Exit Sub
                            End If
                        End If
                        Dim var_arID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_artikal_id_fk").Value)
                        Dim var_Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                        Dim var_Cijena As String = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_cijena").Value)
                        Dim var_cijenaNew As Double = mod_Input_INSERT_DOUBLE(CDbl(var_Cijena), frm_keyboard_Msg_UNOS_CIJENA_ARTIKLA + ": " + var_Naziv, False)
                        ' The cancel value is checked first, so cancelling never reaches the zero
                        ' check or the grid helpers.
                        If var_cijenaNew = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub
                        ' A price that rounds to zero at two decimals is refused. For example,
                        ' 0.004 rounds to 0.00 and shows the error, while 0.005 or more is
                        ' accepted.
                        If mod_public_ROUND_DOUBLE(var_cijenaNew, 2) = 0 Then
                            Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_CijenaNula, Enum_MessageBox.MSG_ERROR)
                            dlg.ShowDialog()
                            Exit Sub
                        End If
                        ' The config chooses between two grid helpers: SA_POPUSTOM sends the new
                        ' price to the discount-based helper, and any other setting sends it to
                        ' the main-price helper. Unlike the discount option, no totals
                        ' recalculation or display update follows here.
                        If varConfig_RAD_RACUNI.varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA = Enum_CONFIG_RAD_RACUNI_AKCIJA_IZMJENE_CIJENE.SA_POPUSTOM Then
                            UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.ActiveRow, var_cijenaNew)
                        Else
                            UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(UltraGrid_Main.ActiveRow, var_cijenaNew)
                        End If
                    End If
                Else
                    Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    dlg.ShowDialog()
                End If
            Else
                Dim dlg As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                dlg.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770050" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

End Class
