' Handles the touch waiter screen's commands that change the quantity of the grid's active line,
' add an article by code or from a picker, and delete one line or every line of the open bill.
' Each command reads and writes cells of UltraGrid_Main and then has v_Current_RACUN recalculate:
' quantity changes go through UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE, while additions and
' deletions call Recalculate_TOTALS and then ReDisplay_TotalValues. Lines flagged as ordered in
' wkss_nar_naruceno are guarded by two configuration flags from varConfig_KONOBAR_VODITELJ_USED.
' No command here writes a zero quantity, and negatives survive only when
' varConfig_NEGATIVNA_KOLICINA_ARTIKLA allows them. Every command catches its own exceptions,
' shows the message and logs the full exception text.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

#Region "KOLICINA"

    ''' <summary>
    ''' Raises the active line's quantity by one. With no active row it only shows the no-articles
    ''' message.
    ''' </summary>
    Public Sub StartOption_GRID_KOLICINA_PLUS()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' The first guard applies when changing the quantity of ordered lines is not
                ' allowed. It blocks the change if the row's ordered flag is set.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = False Then
                    Dim v_NARUCENO As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_NARUCENO = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If

                End If

                'U ovom CASE-u ne mogu se povecavati narucene stavke
                Dim v_KOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
                ' The second guard applies when deleting ordered lines is not allowed. It reads
                ' the same ordered flag, so a line marked as ordered is rejected if either flag is
                ' False, each case with its own message.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                    Dim v_BRISANJE_NARUCENIH_STAVKI As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_BRISANJE_NARUCENIH_STAVKI = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_CanNotEditOrderedArticles, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If

                End If

                'DONE
                v_KOLICINA += 1
                ' Caps the quantity at 999 and skips zero. For example, -1 becomes 0 and is then
                ' set to 1. A value of -0.5 becomes 0.5 and is kept as is.
                If v_KOLICINA > 999.0 Then
                    v_KOLICINA = 999.0
                ElseIf v_KOLICINA = 0 Then
                    v_KOLICINA = 1
                End If

                ' Writes the new quantity into the grid cell before the recalculation, because the
                ' recalculation takes its figures from the row itself.
                UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = v_KOLICINA

                'RECALCULATE PAGE
                UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)
            Else
                ' There is no active row, so nothing is changed.
                Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_err.ShowDialog()
            End If


        Catch ex As Exception
            Dim o_Frm_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            o_Frm_Error.ShowDialog()
            ' The numeric prefix differs in each handler of this file, so a log entry can be
            ' traced back to the command that failed.
            mod_log_ErrorFileWrite("250119760055" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lowers the active line's quantity by one, using the same two ordered-line guards as the plus
    ''' command.
    ''' </summary>
    Public Sub StartOption_GRID_KOLICINA_MINUS()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = False Then
                    Dim v_NARUCENO As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_NARUCENO = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If
                End If

                'U ovom CASE-u ne mogu se povecavati narucene stavke
                Dim v_KOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                    ' This read goes through the integer conversion, and the result is converted
                    ' implicitly to Boolean, so any nonzero value counts as ordered.
                    Dim v_BRISANJE_NARUCENIH_STAVKI As Boolean = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_BRISANJE_NARUCENIH_STAVKI = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_CanNotEditOrderedArticles, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If
                End If

                ' If negative quantities are not allowed, a line at exactly 1 is left unchanged
                ' and no message is shown.
                If v_KOLICINA = 1 Then
                    If varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = False Then
                        Exit Sub
                    End If
                End If

                'DONE
                v_KOLICINA -= 1
                ' A result of 0 can only come from 1 when negatives are allowed, so the quantity
                ' jumps straight from 1 to -1 without ever stopping at zero.
                If v_KOLICINA = 0 Then
                    If varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = False Then
                        v_KOLICINA = 1
                    Else
                        v_KOLICINA = -1
                    End If
                ElseIf v_KOLICINA < 0 Then
                    ' Catches fractional starting values when negatives are not allowed. For
                    ' example, 0.5 minus 1 gives -0.5, which is reset to 1. When negatives are
                    ' allowed, -0.5 is kept.
                    If varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = False Then
                        v_KOLICINA = 1
                    End If
                End If

                ' No upper cap is applied here, since decrementing can only lower the value.
                UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = v_KOLICINA

                'RECALCULATE PAGE
                UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)

            Else
                Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_err.ShowDialog()
            End If

        Catch ex As Exception
            Dim o_Frm_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            o_Frm_Error.ShowDialog()
            ' Logs the exception with this handler's own prefix, after the user has been shown the
            ' message.
            mod_log_ErrorFileWrite("250119760056" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user type a quantity on the numeric touch keyboard, after the same two ordered-line
    ''' guards as the plus and minus commands.
    ''' </summary>
    Public Sub StartOption_GRID_KOLICINA()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = False Then
                    Dim v_NARUCENO As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_NARUCENO = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If
                End If

                'U ovom CASE-u ne mogu se povecavati narucene stavke
                Dim v_KOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)

                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                    Dim v_BRISANJE_NARUCENIH_STAVKI As Boolean = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_BRISANJE_NARUCENIH_STAVKI = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_CanNotEditOrderedArticles, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If
                End If

                ' The keyboard is preloaded with the current quantity and a prompt. It also
                ' receives the negative-quantity flag, which is passed on to SetData.
                memFrm_Touch_Keyboard_NUMBER.SetData(v_KOLICINA, frm_keyboard_Msg_UNOS_KOLICINE_ARTIKLA, varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA)
                memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then
                    ' If the user confirms an empty entry, the row and the totals are left
                    ' untouched.
                    If memFrm_Touch_Keyboard_NUMBER.keyboard_Empty = True Then
                        'NOTHING TO DO
                    Else

                        ' When decimal quantities are enabled, the entry is rounded to two places
                        ' before it is checked.
                        If varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA = True Then
                            Dim v_Temp_Double As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            v_Temp_Double = mod_public_ROUND_DOUBLE(v_Temp_Double, 2) 'Zaokruzi na 2 decimale

                            ' The checks run after rounding. For example, 0.004 rounds to 0 and is
                            ' then set to 1, and 1200 is capped at 999. A negative entry is reset
                            ' to 1 unless negatives are allowed.
                            If v_Temp_Double > 999.0 Then
                                v_Temp_Double = 999.0
                            ElseIf v_Temp_Double = 0 Then
                                v_Temp_Double = 1
                            ElseIf v_Temp_Double < 0 Then
                                If varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = False Then
                                    v_Temp_Double = 1
                                End If
                            End If

                            UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = v_Temp_Double

                        Else
                            ' Without decimal quantities, the entry is converted to Int32 and
                            ' given the same cap of 999, the same zero-to-1 rule and the same
                            ' negative rule before it is stored.
                            Dim v_Temp_Int32 As Int32 = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            If v_Temp_Int32 > 999 Then
                                v_Temp_Int32 = 999
                            ElseIf v_Temp_Int32 = 0 Then
                                v_Temp_Int32 = 1
                            ElseIf v_Temp_Int32 < 0 Then
                                If varConfig_RAD_RACUNI.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = False Then
                                    v_Temp_Int32 = 1
                                End If
                            End If

                            UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = v_Temp_Int32

                        End If

                        'RECALCULATE PAGE
                        UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)
                    End If
                End If
            Else
                Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_err.ShowDialog()
            End If

        Catch ex As Exception
            Dim o_Frm_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            o_Frm_Error.ShowDialog()
            ' Logs with this handler's prefix. Any change already written to the cell before the
            ' failure stays in the grid.
            mod_log_ErrorFileWrite("250119760057" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "UNOS ARTIKALA"

    ''' <summary>
    ''' Adds one unit of an article looked up by the code typed on the numeric keyboard. The
    ''' keyboard starts at -1 and does not accept negatives.
    ''' </summary>
    Public Sub StartOption_UNOS_SIFRE()
        Try
            memFrm_Touch_Keyboard_NUMBER.SetData(-1, frm_keyboard_Msg_UNOS_SIFRE_ARTIKLA, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then
                ' The keyboard_Empty flag is not checked here. If no article row matches the code,
                ' the method ends without adding anything or showing a message.
                Dim var_sifra_artikla As Int32 = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                Dim var_artikl_row As DataRow = modKonobar_Get_ARTIKAL_BySifra_Row(var_sifra_artikla)
                If var_artikl_row IsNot Nothing Then

                    ' Name and prices go into the control's shared article fields, so each entry
                    ' overwrites the values left by the previous one.
                    var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(var_artikl_row.Item("ar_naziv"))
                    var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikl_row.Item("ar_cijena"))
                    var_cijena_artikla_sa_popustom = mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikl_row.Item("ar_cijena_popust"))
                    var_cijena_artikla_sa_popustom_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikl_row.Item("ar_cijena_popust_2"))
                    var_cijena_artikla_sa_popustom_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(var_artikl_row.Item("ar_cijena_popust_3"))

                    ' A discount price of zero means that price is not set, so it falls back to
                    ' the base price. This way a discount mode never produces a free article.
                    If var_cijena_artikla_sa_popustom = 0 Then
                        var_cijena_artikla_sa_popustom = var_cijena_artikla_bez_popusta
                    End If
                    If var_cijena_artikla_sa_popustom_2 = 0 Then
                        var_cijena_artikla_sa_popustom_2 = var_cijena_artikla_bez_popusta
                    End If
                    If var_cijena_artikla_sa_popustom_3 = 0 Then
                        var_cijena_artikla_sa_popustom_3 = var_cijena_artikla_bez_popusta
                    End If

                    ' The configured discount type chooses the price. In the whole-bill mode the
                    ' percentage is applied to the base price, so 10.00 with PopustPostotak 15
                    ' gives 10.00 × 85 / 100 = 8.50. Any other type uses the base price.
                    Select Case varConfig_DISCOUNT.EnumPopustType
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                            var_cijena_artikla = var_cijena_artikla_sa_popustom
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                            var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                            var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                            var_cijena_artikla = var_cijena_artikla_bez_popusta * (100 - varConfig_DISCOUNT.PopustPostotak) / 100
                        Case Else
                            var_cijena_artikla = var_cijena_artikla_bez_popusta
                    End Select

                    ' The line is added with quantity 1 at the chosen price. The bill totals are
                    ' then recalculated and shown again.
                    UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(var_artikl_row, 1, var_cijena_artikla)
                    v_Current_RACUN.Recalculate_TOTALS()
                    ReDisplay_TotalValues()
                End If
            End If

        Catch ex As Exception
            Dim ofrm_err As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ofrm_err.ShowDialog()
            ' The error is logged with this handler's own prefix.
            mod_log_ErrorFileWrite("250119760058" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one unit of an article picked in the article list dialog. The pricing rules are the
    ''' same as for entry by code.
    ''' </summary>
    Public Sub StartOption_UNOS_ARTIKLA()
        Try
            ' The picker is primed with the character "0" before it is shown.
            memFrm_Artikli.SetPressedChar("0"c)
            memFrm_Artikli.ShowDialog()
            If memFrm_Artikli.DialogResult = DialogResult.OK Then
                ' The dialog's selected row can be Nothing even after OK. In that case nothing is
                ' added.
                If memFrm_Artikli.sel_row IsNot Nothing Then

                    ' Values are read from the picker's grid row cells instead of a DataRow, but
                    ' the same shared fields are filled.
                    var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(memFrm_Artikli.sel_row.Cells("ar_naziv").Value)
                    var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena").Value)
                    var_cijena_artikla_sa_popustom = mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena_popust").Value)
                    var_cijena_artikla_sa_popustom_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena_popust_2").Value)
                    var_cijena_artikla_sa_popustom_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena_popust_3").Value)

                    ' Zero discount prices fall back to the base price, just as in entry by code.
                    If var_cijena_artikla_sa_popustom = 0 Then
                        var_cijena_artikla_sa_popustom = var_cijena_artikla_bez_popusta
                    End If
                    If var_cijena_artikla_sa_popustom_2 = 0 Then
                        var_cijena_artikla_sa_popustom_2 = var_cijena_artikla_bez_popusta
                    End If
                    If var_cijena_artikla_sa_popustom_3 = 0 Then
                        var_cijena_artikla_sa_popustom_3 = var_cijena_artikla_bez_popusta
                    End If

                    ' The price is chosen by discount type with the same rules as entry by code,
                    ' including the whole-bill percentage.
                    Select Case varConfig_DISCOUNT.EnumPopustType
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                            var_cijena_artikla = var_cijena_artikla_sa_popustom
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                            var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                            var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                            var_cijena_artikla = var_cijena_artikla_bez_popusta * (100 - varConfig_DISCOUNT.PopustPostotak) / 100
                        Case Else
                            var_cijena_artikla = var_cijena_artikla_bez_popusta
                    End Select

                    ' This adds from an UltraGridRow, whereas entry by code adds from a DataRow.
                    ' In both cases the quantity is 1 and the chosen price is used.
                    UltraGrid_Main_ADD_ARTIKAL_ULTRAGRIDROW_WITH_KOLICINA_CIJENA(memFrm_Artikli.sel_row, 1, var_cijena_artikla)
                    v_Current_RACUN.Recalculate_TOTALS()
                    ReDisplay_TotalValues()
                End If
            End If

        Catch ex As Exception
            Dim ofrm_err As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ofrm_err.ShowDialog()
            ' The error is logged with this handler's own prefix.
            mod_log_ErrorFileWrite("250119760059" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region "BRISI STAVKU"

    ''' <summary>
    ''' Deletes the active line of the bill and records the deletion in the waiter activity log.
    ''' </summary>
    Public Sub StartOption_BRISI_STAVKU()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' If deleting ordered lines is not allowed, a line whose ordered flag is set
                ' cannot be deleted.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                    Dim v_NARUCENA_STAVKA As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                    If v_NARUCENA_STAVKA = True Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_DELETE_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If
                End If

                ' The ordered flag is read again so the log text can show it as str_DA or str_NE,
                ' whatever the configuration.
                Dim v_NARUCENO As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("wkss_nar_naruceno").Value)
                Dim v_NARUCENO_TXT As String
                If v_NARUCENO = True Then
                    v_NARUCENO_TXT = str_DA
                Else
                    v_NARUCENO_TXT = str_NE
                End If

                Dim v_ARTIKL_NAME As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                Dim v_KOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
                Dim v_CIJENA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_iznos").Value)
                ' The activity is written before the row is deleted, because the log text needs
                ' the table name and the line's article, quantity and amount. Both numbers use the
                ' format ####,##0.00.
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_BRISANJE_STAVKE, "Konobar brisanje stavke", "Nar: " & v_NARUCENO_TXT & ", " & v_Current_RACUN.Stol_Name & ", " & v_ARTIKL_NAME & ", Količina: " & v_KOLICINA.ToString("####,##0.00") & ",  Ukupno: " & v_CIJENA.ToString("####,##0.00") & ".")

                ' The row's position is saved first, because the active row reference no longer
                ' points to that line once it is deleted.
                Dim v_ActiveIndex As Integer = UltraGrid_Main.ActiveRow.Index
                ' The argument False deletes the row without a confirmation prompt. UpdateData
                ' then commits the deletion to the data source before the totals are recalculated.
                UltraGrid_Main.ActiveRow.Delete(False)
                UltraGrid_Main.UpdateData()
                v_Current_RACUN.Recalculate_TOTALS()
                ReDisplay_TotalValues()

                ' Selection is moved to the deleted line's former index. The customer display then
                ' shows the new bill total.
                mod_ultra_grid_SelectRow(UltraGrid_Main, v_ActiveIndex)
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
            Else
                Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_err.ShowDialog()
            End If

        Catch ex As Exception
            Dim o_Frm_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            o_Frm_Error.ShowDialog()
            ' The error is logged with this handler's own prefix.
            mod_log_ErrorFileWrite("250119760060" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every line of the open bill after the user confirms. With no lines, it only shows
    ''' the no-articles message.
    ''' </summary>
    Public Sub StartOption_BRISI_SVE_STAVKE()
        Try
            If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                ' If deleting ordered lines is not allowed, a single ordered line is enough to
                ' block the whole deletion.
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                    Dim v_StavkeBrojNarucenih As Int32 = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                    If v_StavkeBrojNarucenih <> 0 Then
                        Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_DELETE_ALL_UNORDERED_ARTICLES, Enum_MessageBox.MSG_ERROR)
                        frm_err.ShowDialog()
                        Exit Sub
                    End If
                End If

                Dim v_frm_question As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_RemoveAllArticles, Enum_MessageBox.MSG_QUESTION)
                v_frm_question.ShowDialog()
                If v_frm_question.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ' The total is logged before the lines are removed, so the log entry records
                    ' the value that was cleared.
                    mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_BRISANJE_SVIH_STAVKI, "Konobar brisanje svih stavki", v_Current_RACUN.Stol_Name & ",  Ukupno: " & v_Current_RACUN.Total_Ukupno.ToString("####,##0.00") & ".")

                    ' Always deletes index 0, because each deletion shifts the remaining rows of
                    ' the view down, until the count reaches zero.
                    Do While v_Current_RACUN.Stavke_DView.Count <> 0
                        v_Current_RACUN.Stavke_DView.Delete(0)
                    Loop

                    UltraGrid_Main.UpdateData() 'Snima obrisano -- brise obrisane
                    ' Totals are recalculated after the commit, so the screen and the customer
                    ' display both show the now-empty bill.
                    v_Current_RACUN.Recalculate_TOTALS()
                    ReDisplay_TotalValues()

                    'RECALCULATE DISPLAY
                    DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If
            Else
                Dim frm_err As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm_err.ShowDialog()
            End If

        Catch ex As Exception
            Dim o_Frm_Error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            o_Frm_Error.ShowDialog()
            ' The error is logged with this handler's own prefix.
            mod_log_ErrorFileWrite("250119760061" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
