' Handles the open bill's grid: pricing an article into a bill row, adding an article picked from
' a dialog, and deleting one line or every line of the bill. Prices, discount, tax shares and
' amounts pass through class-level var_ fields, so each pricing call overwrites the previous one's
' values, and the bill itself is reached through the shared v_Current_RACUN. Every change to the
' grid is followed by v_Current_RACUN.Recalculate_TOTALS and ReDisplay_TotalValues, so the shown
' totals follow the rows. UltraGrid_Main_NEW_ROW_CELL is the common end point that returns
' keyboard focus to the grid's new-row line after success, refusal or error.
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports System.Windows.Forms.ColumnHeader
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

    ' FIX za sistemske varijable ...

    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================
    Private Sub UltraGrid_Main_FILL_UNESENA_SIFRA(ByRef CurrentBillRow As UltraGridRow, ByVal ArticleRow As DataRow, ByVal in_kolicina As Double)
        ' Prices one bill row from an article DataRow joined with its tax data: it picks the unit
        ' price by the configured discount type, derives the discount percent, and splits the
        ' gross amount into its VAT and PNP shares. It then writes all of these, plus article and
        ' tax descriptors, into CurrentBillRow.
        Try

            ' A null VAT foreign key means the article has no VAT, so its percent is forced to 0
            ' and the joined gpdv_postotak column is never read; the PNP check below follows the
            ' same rule.
            If ArticleRow.Item("ar_pdv_fk") Is System.DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleRow.Item("gpdv_postotak"))
            End If

            If ArticleRow.Item("ar_pnp_fk") Is System.DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleRow.Item("gpnp_postotak"))
            End If

            ' A discounted price of 0 is read as "not set" and falls back to the regular price.
            ' For example, ar_cijena 10.00 with ar_cijena_popust 0 gives a discounted price of
            ' 10.00 and, further down, a discount of 0 %.
            var_cijena_artikla_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleRow.Item("ar_cijena"))
            var_cijena_artikla_sa_popustom = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleRow.Item("ar_cijena_popust"))
            var_cijena_artikla_sa_popustom_2 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleRow.Item("ar_cijena_popust_2"))
            var_cijena_artikla_sa_popustom_3 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleRow.Item("ar_cijena_popust_3"))
            If var_cijena_artikla_sa_popustom = 0 Then var_cijena_artikla_sa_popustom = var_cijena_artikla_bez_popusta
            If var_cijena_artikla_sa_popustom_2 = 0 Then var_cijena_artikla_sa_popustom_2 = var_cijena_artikla_bez_popusta
            If var_cijena_artikla_sa_popustom_3 = 0 Then var_cijena_artikla_sa_popustom_3 = var_cijena_artikla_bez_popusta

            ' The discount percent is derived from the chosen price, not stored. For example,
            ' regular 10.00 and discounted 8.00 gives 100 - 100 * 8 / 10 = 20 %. A regular price
            ' of 0 skips the division, which in Double arithmetic would give an infinite or NaN
            ' percent.
            Select Case mod_CONFIGURATION.varConfig_DISCOUNT.EnumPopustType
                Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                    var_cijena_artikla = var_cijena_artikla_sa_popustom
                    If var_cijena_artikla_bez_popusta <> 0 Then
                        var_popust = 100 - 100 * var_cijena_artikla / var_cijena_artikla_bez_popusta
                    Else
                        var_popust = 0
                    End If

                Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                    var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                    If var_cijena_artikla_bez_popusta <> 0 Then
                        var_popust = 100 - 100 * var_cijena_artikla / var_cijena_artikla_bez_popusta
                    Else
                        var_popust = 0
                    End If

                Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                    var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                    If var_cijena_artikla_bez_popusta <> 0 Then
                        var_popust = 100 - 100 * var_cijena_artikla / var_cijena_artikla_bez_popusta
                    Else
                        var_popust = 0
                    End If

                ' A whole-bill discount applies the configured percent to the regular price. For
                ' example, 10.00 at 15 % gives 10.00 * 85 / 100 = 8.50, and the row records 15 as
                ' its discount.
                Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                    var_cijena_artikla = var_cijena_artikla_bez_popusta * (100 - varConfig_DISCOUNT.PopustPostotak) / 100
                    var_popust = varConfig_DISCOUNT.PopustPostotak

                ' Any other discount type sells at the regular price with no discount.
                Case Else
                    var_cijena_artikla = var_cijena_artikla_bez_popusta
                    var_popust = 0

            End Select

            ' The unit price is rounded before multiplying, so the amount equals the shown price
            ' times the quantity. For example, 8.333 becomes 8.33, and a quantity of 3 gives 24.99
            ' rather than 25.00.
            var_cijena_artikla = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)

            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * in_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * in_kolicina, 2)

            ' The amount already includes both taxes, so each tax is taken out as its share of 100
            ' + VAT + PNP. For example, 113.00 at VAT 25 and PNP 3 gives VAT 113 * 25 / 128 =
            ' 22.07 and PNP 113 * 3 / 128 = 2.65.
            var_pdv_iznos = var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            var_pnp_iznos = var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)


            ' The row is tied to the current bill's ID, while wkss_wks_id_fk is left null.
            CurrentBillRow.Cells("wkss_id_pk").Value = v_Current_RACUN.ID
            CurrentBillRow.Cells("wkss_wks_id_fk").Value = System.DBNull.Value
            ' ar_sifra and ar_barcode are filled only when the row has none, so a code or barcode
            ' the user typed to find the article is kept as entered.
            CurrentBillRow.Cells("wkss_artikal_id_fk").Value = ArticleRow.Item("ar_id_pk")
            ' fill ar_sifra ...
            If CurrentBillRow.Cells("ar_sifra").Value Is DBNull.Value Then
                CurrentBillRow.Cells("ar_sifra").Value = ArticleRow.Item("ar_sifra")
            End If
            ' fill ar_barcode ...
            If CurrentBillRow.Cells("ar_barcode").Value Is DBNull.Value Then
                CurrentBillRow.Cells("ar_barcode").Value = ArticleRow.Item("ar_barcode")
            End If
            ' The VAT and PNP keys are copied as they are, so a null key stays null and matches
            ' the 0 % used above.
            CurrentBillRow.Cells("wkss_pdv_id_fk").Value = ArticleRow.Item("ar_pdv_fk")
            CurrentBillRow.Cells("wkss_pnp_id_fk").Value = ArticleRow.Item("ar_pnp_fk")
            CurrentBillRow.Cells("wkss_popust").Value = mod_public_ROUND_DOUBLE(var_popust, 2)
            CurrentBillRow.Cells("wkss_cijena_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_cijena").Value = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)
            CurrentBillRow.Cells("wkss_pdv").Value = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            CurrentBillRow.Cells("wkss_pnp").Value = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)
            CurrentBillRow.Cells("wkss_iznos_bez_popusta").Value = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            CurrentBillRow.Cells("wkss_iznos").Value = mod_public_ROUND_DOUBLE(var_iznos, 2)
            ' A newly priced row starts as not ordered, with no order status, note or timestamps.
            CurrentBillRow.Cells("wkss_nar_ns_id_pk").Value = System.DBNull.Value
            CurrentBillRow.Cells("wkss_nar_naruceno").Value = False
            CurrentBillRow.Cells("wkss_nar_status").Value = System.DBNull.Value
            CurrentBillRow.Cells("wkss_nar_napomena").Value = System.DBNull.Value
            CurrentBillRow.Cells("wkss_nar_vrijeme_izdavanja").Value = System.DBNull.Value
            CurrentBillRow.Cells("wkss_nar_vrijeme_prihvacanja").Value = System.DBNull.Value
            CurrentBillRow.Cells("wkss_nar_vrijeme_spremnosti").Value = System.DBNull.Value
            CurrentBillRow.Cells("wkss_nar_vrijeme_dostave").Value = System.DBNull.Value

            ' A sequence priority of 0 means no sequence is active, so all three sequence cells
            ' stay null. Otherwise the current priority, name and mark are stamped onto the row.
            If var_Cur_Slijed_Priority = 0 Then
                CurrentBillRow.Cells("wkss_nar_slijed_priority").Value = System.DBNull.Value
                CurrentBillRow.Cells("wkss_nar_slijed_name").Value = System.DBNull.Value
                CurrentBillRow.Cells("wkss_nar_slijed_oznaka").Value = System.DBNull.Value
            Else
                CurrentBillRow.Cells("wkss_nar_slijed_priority").Value = var_Cur_Slijed_Priority
                CurrentBillRow.Cells("wkss_nar_slijed_name").Value = var_Cur_Slijed_Name
                CurrentBillRow.Cells("wkss_nar_slijed_oznaka").Value = var_Cur_Slijed_Oznaka
            End If
            ' new permanent ammendements
            CurrentBillRow.Cells("ar_kpd_sifra").Value = ArticleRow.Item("ar_kpd_sifra")
            ' Article name, unit, all price levels and tax names and percents are copied into the
            ' row's own columns, next to the keys written above.
            CurrentBillRow.Cells("ar_naziv").Value = ArticleRow.Item("ar_naziv")
            CurrentBillRow.Cells("ar_jmj").Value = ArticleRow.Item("ar_jmj")
            CurrentBillRow.Cells("ar_cijena").Value = ArticleRow.Item("ar_cijena")
            CurrentBillRow.Cells("ar_cijena_popust").Value = ArticleRow.Item("ar_cijena_popust")
            CurrentBillRow.Cells("ar_cijena_popust_2").Value = ArticleRow.Item("ar_cijena_popust_2")
            CurrentBillRow.Cells("ar_cijena_popust_3").Value = ArticleRow.Item("ar_cijena_popust_3")
            CurrentBillRow.Cells("ar_mjesto_izdavanja_fk").Value = ArticleRow.Item("ar_mjesto_izdavanja_fk")
            CurrentBillRow.Cells("gpdv_postotak").Value = ArticleRow.Item("gpdv_postotak")
            CurrentBillRow.Cells("gpdv_name").Value = ArticleRow.Item("gpdv_name")
            CurrentBillRow.Cells("gpdv_text_porezne_obveze").Value = ArticleRow.Item("gpdv_text_porezne_obveze")
            CurrentBillRow.Cells("gpdv_type").Value = ArticleRow.Item("gpdv_type")
            CurrentBillRow.Cells("gpnp_postotak").Value = ArticleRow.Item("gpnp_postotak")
            CurrentBillRow.Cells("gpnp_name").Value = ArticleRow.Item("gpnp_name")
            CurrentBillRow.Cells("mi_oznaka").Value = ArticleRow.Item("mi_oznaka")

            ' The quantity is stored rounded to two decimals, like every other amount in the row.
            CurrentBillRow.Cells("wkss_kolicina").Value = mod_public_ROUND_DOUBLE(in_kolicina, 2)


        Catch ex As Exception
            ' Errors are logged under a fixed code and are not rethrown. Cells written before the
            ' failure stay in the row.
            Dim strErr As String = "250119770040" + vbNewLine + ex.ToString
            mod_log_ErrorFileWrite(strErr)
        End Try
    End Sub

    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================
    Sub UltraGrid_Main_NEW_ROW_CELL()
        ' Puts the cursor in the grid's template add row. With the new-row setting at 0 it uses
        ' the code column, or the barcode column when a scanner is configured. Any other value
        ' uses the name column.
        Try
            UltraGrid_Main.Select()
            UltraGrid_Main.Focus()
            If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_SEL_NEW_ROW_CELL = 0 Then
                If varConfig_BARCODE_SCANNER.BarCode_IsUsed = False Then
                    UltraGrid_Main.ActiveCell = UltraGrid_Main.Rows.TemplateAddRow.Cells("ar_sifra")
                Else
                    UltraGrid_Main.ActiveCell = UltraGrid_Main.Rows.TemplateAddRow.Cells("ar_barcode")
                End If
            Else
                UltraGrid_Main.ActiveCell = UltraGrid_Main.Rows.TemplateAddRow.Cells("ar_naziv")
            End If
        Catch ex As Exception
            Dim strErr As String = "250119770041" + vbNewLine + ex.ToString
            mod_log_ErrorFileWrite(strErr)
        End Try
    End Sub
    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================

    Private Sub UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
        ' Commits any cell being edited into the data source, then recalculates and redisplays the
        ' bill totals. Callers run it before opening a dialog or clearing the bill, so a
        ' half-typed value is neither lost nor left out of the totals.
        Try
            ' exit edit mode
            UltraGrid_Main.PerformAction(UltraGridAction.ExitEditMode)
            ' update data

            UltraGrid_Main.UpdateData()
            ' move Focus From KOLICINA to OBJECTTYPE FILTER
            lbl_ObjectType.Select()
            ' Focus moves off the grid to the label, and DoEvents lets pending UI messages run
            ' before the totals are recalculated.
            lbl_ObjectType.Focus()
            System.Windows.Forms.Application.DoEvents()
            ' Recalculate Totals ... and display it on touchscreen
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()
        Catch ex As Exception
            Dim strErr As String = "250119770042" + vbNewLine + ex.ToString
            mod_log_ErrorFileWrite(strErr)
        End Try
    End Sub
    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================

    Sub StartOption_UNOS_ARTIKLA(ByVal in_char As Char)
        ' Adds one article picked in the article dialog. Pending grid edits are committed first,
        ' then the dialog opens with the key that started the entry. On OK with a selected row,
        ' the article is added with quantity 1 at the price chosen by the discount type, and the
        ' totals are refreshed.
        Try
            ' In One call ... 
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            ' memFrm_Artikli is a single shared dialog instance, reused for every entry. Its
            ' DialogResult and sel_row are read after ShowDialog returns.
            memFrm_Artikli.SetPressedChar(in_char)
            memFrm_Artikli.ShowDialog()

            If memFrm_Artikli.DialogResult = Windows.Forms.DialogResult.OK Then


                ' An OK with no selected row adds nothing and only returns the cursor to the new
                ' row.
                If Not memFrm_Artikli.sel_row Is Nothing Then
                    var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(memFrm_Artikli.sel_row.Cells("ar_naziv").Value)
                    var_cijena_artikla_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena").Value)
                    var_cijena_artikla_sa_popustom = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena_popust").Value)
                    var_cijena_artikla_sa_popustom_2 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena_popust_2").Value)
                    var_cijena_artikla_sa_popustom_3 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(memFrm_Artikli.sel_row.Cells("ar_cijena_popust_3").Value)
                    ' As in row pricing, a discount price of 0 falls back to the regular price.
                    If var_cijena_artikla_sa_popustom = 0 Then var_cijena_artikla_sa_popustom = var_cijena_artikla_bez_popusta
                    If var_cijena_artikla_sa_popustom_2 = 0 Then var_cijena_artikla_sa_popustom_2 = var_cijena_artikla_bez_popusta
                    If var_cijena_artikla_sa_popustom_3 = 0 Then var_cijena_artikla_sa_popustom_3 = var_cijena_artikla_bez_popusta

                    ' The same price rules as UltraGrid_Main_FILL_UNESENA_SIFRA apply here, but no
                    ' discount percent is computed and the price is not rounded before it is
                    ' handed to the add method.
                    Select Case mod_CONFIGURATION.varConfig_DISCOUNT.EnumPopustType
                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                            var_cijena_artikla = var_cijena_artikla_sa_popustom
                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                            var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                            var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                        Case mod_CONSTANTS.Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                            var_cijena_artikla = var_cijena_artikla_bez_popusta * (100 - varConfig_DISCOUNT.PopustPostotak) / 100
                        Case Else
                            var_cijena_artikla = var_cijena_artikla_bez_popusta
                    End Select
                    ' ADD ARTIKAL TO GRID
                    UltraGrid_Main_ADD_ARTIKAL_ULTRAGRIDROW_WITH_KOLICINA_CIJENA(memFrm_Artikli.sel_row, 1, var_cijena_artikla)
                    ' move Focus from 'Cijena' to 'Kolicina'
                    If mod_CONFIGURATION.varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_ADD_ARTICLE_LIST = 0 Then
                        ' With the add-article-list setting at 0, the cursor goes to the quantity
                        ' cell of the active row so the amount can be typed straight away.
                        ' Otherwise it returns to the new row for the next article.
                        UltraGrid_Main.ActiveCell = UltraGrid_Main.ActiveRow.Cells("wkss_kolicina")
                    Else
                        UltraGrid_Main_NEW_ROW_CELL()
                    End If
                    ' Recalculate Totals ... and display it on touchscreen
                    v_Current_RACUN.Recalculate_TOTALS()
                    ' The totals are recalculated only when an article was actually added. Cancel
                    ' or an empty selection skip this step.
                    ReDisplay_TotalValues()
                Else
                    UltraGrid_Main_NEW_ROW_CELL()
                End If
            Else
                UltraGrid_Main_NEW_ROW_CELL()
            End If
            ' back focus to grid
            UltraGrid_Main.Select()
            UltraGrid_Main.Focus()
        Catch ex As Exception
            ' On error the message is shown to the user and the cursor is reset to the new row
            ' before the exception is logged.
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSG.ShowDialog()
            ' set
            UltraGrid_Main_NEW_ROW_CELL()
            Dim strErr As String = "250119770043" + vbNewLine + ex.ToString
            mod_log_ErrorFileWrite(strErr)
        End Try
    End Sub
    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================
    Sub StartOption_BRISI_STAVKU()
        ' Deletes the active bill line after an optional ordered-item check, logs the deletion,
        ' then reselects a row at the same position in the same column. Deleting needs an active
        ' row: the template add row is ignored, and no row at all shows an error.
        Try

            ' The column key is captured before the delete so that the same column can be made
            ' active on the row that takes the deleted one's place.
            Dim var_current_cell_column_key As String = ""
            Dim var_current_row As UltraGridRow = UltraGrid_Main.ActiveRow
            Dim var_current_cell As UltraGridCell = UltraGrid_Main.ActiveCell
            If Not var_current_cell Is Nothing Then
                var_current_cell_column_key = var_current_cell.Column.Key
            End If

            If Not var_current_row Is Nothing Then
                ' When the active row is the template add row, the whole branch is skipped and
                ' nothing happens.
                If Not var_current_row.IsAddRow Then
                    ' only articles ... set value types for NAVARANJE
                    Dim var_artikal_naziv As String = ""
                    Dim var_artikal_kolicina As Double = 0
                    Dim var_artikal_iznos As Double = 0
                    Dim var_current_index As Integer = 0
                    Dim varb_naruceno As Boolean = False
                    Dim MSG_TimerBox As frm_Pub_MESSAGEBOX_TIMER

                    ' When the configuration forbids deleting ordered items, a row flagged
                    ' wkss_nar_naruceno is refused with a timed message. The method then exits
                    ' without moving focus.
                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                        varb_naruceno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(var_current_row.Cells("wkss_nar_naruceno").Value)
                        If varb_naruceno = True Then
                            MSG_TimerBox = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_DELETE_UNORDERED_ARTICLE, Enum_MessageBox.MSG_ERROR)
                            MSG_TimerBox.ShowDialog()
                            Exit Sub
                        End If
                    End If

                    ' Name, quantity and amount are read before the delete because the row's
                    ' values are needed for the activity log entry.
                    var_artikal_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)
                    var_artikal_kolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value)
                    var_artikal_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("wkss_iznos").Value)

                    ' insert into history log ...
                    Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_BRISANJE_STAVKE, "Konobar brisanje stavke", v_Current_RACUN.Stol_Name + ", " + var_artikal_naziv + ", Količina: " + var_artikal_kolicina.ToString("####,##0.00") + ",  Ukupno: " + var_artikal_iznos.ToString("####,##0.00") + ".")
                    ' The index is saved before Delete(False), which removes the row without the
                    ' grid's confirmation prompt. The saved index is then passed to
                    ' mod_ultra_grid_SelectRow to pick the row now at that position.
                    var_current_index = UltraGrid_Main.ActiveRow.Index
                    var_current_row.Delete(False)
                    ' call function
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, var_current_index)
                    ' When a row is active after reselection, the saved column is reactivated on
                    ' it. With no row left, the cursor goes to the new row.
                    If Not UltraGrid_Main.ActiveRow Is Nothing Then
                        If var_current_cell_column_key <> "" Then UltraGrid_Main.ActiveCell = UltraGrid_Main.ActiveRow.Cells(var_current_cell_column_key)
                    Else
                        UltraGrid_Main_NEW_ROW_CELL()
                    End If

                    ' The grid is committed to its data source before the totals are recalculated,
                    ' so they no longer include the deleted line.
                    UltraGrid_Main.UpdateData()

                    ' Recalculate Totals ... and display it on touchscreen
                    v_Current_RACUN.Recalculate_TOTALS()
                    ' After the on-screen totals, the customer display gets the new bill total in
                    ' the same number format as the log.
                    ReDisplay_TotalValues()
                    ' update end User Display
                    Call DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If
            Else
                ' With no active row at all, a timed error is shown and the cursor returns to the
                ' new row.
                Dim MSG_TimerBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticlesSelected, Enum_MessageBox.MSG_ERROR)
                MSG_TimerBox.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If
        Catch ex As Exception
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSG.ShowDialog()
            ' set
            UltraGrid_Main_NEW_ROW_CELL()
            Dim strErr As String = "250119770044" + vbNewLine + ex.ToString
            mod_log_ErrorFileWrite(strErr)
        End Try
    End Sub
    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================
    Sub StartOption_BRISI_SVE_STAVKE()
        ' Clears every line of the open bill after a confirmation dialog. Edits are committed
        ' first so the line count and total are current. An empty bill, or ordered lines when
        ' deleting them is forbidden, stop the method with a timed message.
        Try
            ' exit edit mode and update data
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            ' CHECK GRID ROWS COUNTER ...
            Dim intGridRowCounter As Integer = v_Current_RACUN.Stavke_DView.Count
            ' The line count is taken from the bill's Stavke_DView, not from the grid rows.
            If intGridRowCounter <> 0 Then
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = False Then
                    ' When deleting ordered items is forbidden, a single ordered line blocks the
                    ' whole clear. The cursor is reset before the early exit.
                    Dim var_stavke_arrlist As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                    If var_stavke_arrlist <> 0 Then
                        Dim MSG_TimerBox As frm_Pub_MESSAGEBOX_TIMER
                        MSG_TimerBox = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_ERROR_DELETE_ALL_UNORDERED_ARTICLES, Enum_MessageBox.MSG_ERROR)
                        MSG_TimerBox.ShowDialog()
                        UltraGrid_Main_NEW_ROW_CELL()
                        Exit Sub
                    End If
                End If

                Dim MSG As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_ClearCurrentBill, Enum_MessageBox.MSG_QUESTION)
                MSG.ShowDialog()
                ' Refresh and DoEvents repaint the control where the dialog was before the slower
                ' deletion work starts.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If MSG.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' insert into history log ...
                    Call mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_BRISANJE_SVIH_STAVKI, "Konobar brisanje svih stavki", v_Current_RACUN.Stol_Name + ",  Ukupno: " + v_Current_RACUN.Total_Ukupno.ToString("####,##0.00") + ".")

                    ' delete rows
                    Do While v_Current_RACUN.Stavke_DView.Count <> 0
                        ' Index 0 is deleted each time because every delete shifts the remaining
                        ' rows down. Deleting by a rising index would skip rows as the view
                        ' shrinks.
                        v_Current_RACUN.Stavke_DView.Delete(0)
                    Loop

                    ' Recalculate Totals ... and display it on touchscreen
                    v_Current_RACUN.Recalculate_TOTALS()
                    ' After the loop the view is empty, so the recalculated total is the one sent
                    ' to the customer display.
                    ReDisplay_TotalValues()
                    ' update end User Display
                    Call DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If
            Else
                Dim MSG_TimerBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                MSG_TimerBox.ShowDialog()
            End If
            ' Confirm, cancel and the empty-bill message all end with the cursor in the new row.
            UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            Dim MSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MSG.ShowDialog()
            ' set
            UltraGrid_Main_NEW_ROW_CELL()
            ' As in the other entry points, the error is shown, the cursor is reset, and then the
            ' exception is logged under its own code.
            Dim strErr As String = "250119770045" + vbNewLine + ex.ToString
            mod_log_ErrorFileWrite(strErr)
        End Try
    End Sub
    '============================================================================================================================================
    '============================================================================================================================================
    '============================================================================================================================================

End Class
