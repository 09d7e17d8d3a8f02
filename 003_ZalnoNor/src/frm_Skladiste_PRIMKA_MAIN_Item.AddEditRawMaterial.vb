' Adds and edits raw-material lines of a goods receipt shown in the form's grid, with both paths
' going through the same line dialog, in new or edit mode. Adding opens a list of active raw
' materials, builds a raw-material item from the chosen row, can prefill price, quantity, discount
' and VAT from that material's most recent receipt line, and after confirmation appends a row to
' Current_Obj.SirovineList_DView under a locally generated ID. Editing rebuilds the line object
' from the active grid row's cells and writes the confirmed values back into those cells. Both
' paths share GRUPE_PDV_dtable, which is loaded from the database on first use, and the add path
' also loads SIROVINElist on its first run. Both end by recalculating totals, redrawing the
' header, reselecting and scrolling to the row, and marking the form dirty.
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Item
    Inherits System.Windows.Forms.Form

#Region "STAVKE PRIMKE - ADD"

    ''' <summary>
    ''' Runs the add flow: pick a material, build a receipt line from it, let the user complete it
    ''' in the line dialog, then append it to the grid's data view. Nothing is added if either
    ''' dialog closes without OK. Any exception is shown in a message box and written to the error
    ''' log instead of being propagated.
    ''' </summary>
    Sub StartOption_ADD_SIROVINA()
        Try
            Dim NextID As Integer

            ' The material list is fetched only when the field is Nothing and is reused on later
            ' adds, so database changes made after the first load are not picked up by this
            ' method.
            If SIROVINElist Is Nothing Then
                SIROVINElist = New cls_osn_SIROVINA_List
                SIROVINElist.Query_IS_ACTIVE = 1

                ' When the configuration flag is True, Query_ONLY_ROBA is cleared so the list is
                ' not limited to ROBA entries. Otherwise the query is limited to them.
                If varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK = True Then
                    SIROVINElist.Query_ONLY_ROBA = False
                Else
                    SIROVINElist.Query_ONLY_ROBA = True
                End If

                ' The query object is passed in, and whatever the call returns replaces it.
                ' SIROVINElist therefore holds the database result from here on.
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            ' VAT groups are loaded once and shared with the edit path. The table is handed to the
            ' line dialog below.
            If GRUPE_PDV_dtable Is Nothing Then
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA
            End If

            ' The selector shows the loaded list's data view. Its sel_Row is read only when it
            ' returns OK.
            Dim frm_AA As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frm_AA.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.SIROVINE
            frm_AA.SetData(SIROVINElist.Lista_DView)
            frm_AA.ShowDialog()

            ' Repaints the form behind the closed selector before the database work and the next
            ' dialog.
            Me.Refresh()
            Application.DoEvents()

            If frm_AA.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim SIROVINA_ADD_OBJECT As New cls_osn_SIROVINA_Item

                ' Copies the selected row into a raw-material item by column name, converting
                ' database values into application types. A column missing from the list query
                ' throws here and ends in the Catch.
                SIROVINA_ADD_OBJECT.ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_AA.sel_Row.Cells("si_id_pk").Value)
                SIROVINA_ADD_OBJECT.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("si_sifra").Value)
                SIROVINA_ADD_OBJECT.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(frm_AA.sel_Row.Cells("si_type").Value)
                SIROVINA_ADD_OBJECT.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("si_type_string").Value)
                SIROVINA_ADD_OBJECT.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("si_ime").Value)
                SIROVINA_ADD_OBJECT.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("si_jmj").Value)

                SIROVINA_ADD_OBJECT.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("sysk_name").Value)
                SIROVINA_ADD_OBJECT.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_AA.sel_Row.Cells("si_kategorija_fk").Value)

                SIROVINA_ADD_OBJECT.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_AA.sel_Row.Cells("si_pdv_id_fk").Value)
                SIROVINA_ADD_OBJECT.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("gpdv_name").Value)
                SIROVINA_ADD_OBJECT.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_AA.sel_Row.Cells("gpdv_postotak").Value)

                SIROVINA_ADD_OBJECT.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_AA.sel_Row.Cells("gs_name").Value)
                SIROVINA_ADD_OBJECT.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_AA.sel_Row.Cells("si_grupa_fk").Value)

                SIROVINA_ADD_OBJECT.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_AA.sel_Row.Cells("si_min_kolicina").Value)
                SIROVINA_ADD_OBJECT.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_AA.sel_Row.Cells("si_povratna_naknada").Value)

                ' The line is built around the material. Its VAT fields are then filled from the
                ' material's own VAT group as defaults.
                Dim NewStavkaObj As New cls_sklad_PRIMKA_MAIN_Stavka(SIROVINA_ADD_OBJECT)

                NewStavkaObj.PDV_Grupa_Name = ""
                NewStavkaObj.PDV_Grupa_Postotak = 0
                NewStavkaObj.PDV_Grupa_ID = -1

                NewStavkaObj.PDV_Grupa_Name = SIROVINA_ADD_OBJECT.GrupaPDV_Naziv
                NewStavkaObj.PDV_Grupa_Postotak = SIROVINA_ADD_OBJECT.GrupaPDV_Postotak
                NewStavkaObj.PDV_Grupa_ID = SIROVINA_ADD_OBJECT.GrupaPDV_ID

                ' With the load-last-values option on, the material's most recent receipt line
                ' supplies price, quantity, discount and VAT. When the call returns Nothing, the
                ' defaults above stay.
                If varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE = True Then
                    Dim zadnji_objekt As cls_sklad_REPORT_Zadnja_Stavka_Primke = _
                        var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO_PRIMKE_STAVKE_ZADNJA(SIROVINA_ADD_OBJECT.ID)

                    If zadnji_objekt IsNot Nothing Then
                        NewStavkaObj.NabavnaCijena_Osnovno = zadnji_objekt.PrimkaStavka_Cijena
                        NewStavkaObj.Kolicina = zadnji_objekt.PrimkaStavka_Kolicina
                        NewStavkaObj.Rabat_Postotak = zadnji_objekt.PrimkaStavka_Rabat

                        NewStavkaObj.PDV_Grupa_ID = zadnji_objekt.PrimkaStavka_PDV_ID
                        NewStavkaObj.PDV_Grupa_Name = zadnji_objekt.PrimkaStavka_PDV_NAME
                        NewStavkaObj.PDV_Grupa_Postotak = zadnji_objekt.PrimkaStavka_PDV_POSTOTAK

                        ' Unit values are derived from the loaded ones. Example: price 100 and
                        ' discount 10% give netto round(100 - 10, 2) = 90. VAT 25% gives round(90
                        ' * 25 / 100, 2) = 22.5. A return fee of 0.5 makes bruto 90 + 22.5 + 0.5 =
                        ' 113.
                        NewStavkaObj.jed_NabavnaCijena_Netto = _
                            mod_public_ROUND_DOUBLE((NewStavkaObj.NabavnaCijena_Osnovno - (NewStavkaObj.NabavnaCijena_Osnovno * NewStavkaObj.Rabat_Postotak / 100)), 2)
                        NewStavkaObj.jed_PDV_iznos = mod_public_ROUND_DOUBLE(NewStavkaObj.jed_NabavnaCijena_Netto * NewStavkaObj.PDV_Grupa_Postotak / 100, 2)
                        NewStavkaObj.jed_NabavnaCijena_Bruto = (NewStavkaObj.jed_NabavnaCijena_Netto + NewStavkaObj.jed_PDV_iznos) + NewStavkaObj.SirovinaObj.PovratnaNaknada

                        ' Per-unit discount is the unrounded base price minus the rounded netto
                        ' (100 - 90 = 10). With quantity 3, the discount total is round(10 * 3, 2)
                        ' = 30.
                        NewStavkaObj.Rabat_Iznos = (NewStavkaObj.NabavnaCijena_Osnovno - NewStavkaObj.jed_NabavnaCijena_Netto)
                        NewStavkaObj.Ukupno_RABAT = mod_public_ROUND_DOUBLE(NewStavkaObj.Rabat_Iznos * NewStavkaObj.Kolicina, 2)

                        ' The totals are copied from the previous line as stored and are not
                        ' recomputed from the unit values derived above.
                        NewStavkaObj.Ukupno_POVRATNA_NAKNADA = zadnji_objekt.PrimkaStavka_Total_POV_NAK
                        NewStavkaObj.Ukupno_OSNOVICA = zadnji_objekt.PrimkaStavka_Total_OSNOVICA
                        NewStavkaObj.Ukupno_PDV = zadnji_objekt.PrimkaStavka_Total_PDV
                        NewStavkaObj.Ukupno_BRUTO = zadnji_objekt.PrimkaStavka_Total_UKUPNO
                    End If
                End If

                ' The line dialog opens in VIEW_NEW mode with the shared VAT table. Its
                ' CurrentObject, not NewStavkaObj, supplies the values written below.
                Dim frm_AA_STAVKA_ADD As New frm_Skladiste_PRIMKA_MAIN_Stavka
                frm_AA_STAVKA_ADD.GRUPE_PDV_dtable = GRUPE_PDV_dtable

                frm_AA_STAVKA_ADD.SetDisplayIndex(Enum_DialogMode.VIEW_NEW)
                frm_AA_STAVKA_ADD.SetData(NewStavkaObj)
                frm_AA_STAVKA_ADD.ShowDialog()

                If frm_AA_STAVKA_ADD.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' AddNew creates a pending row in the data view. The row becomes part of the
                    ' table only at EndEdit further down.
                    Dim NewRow As DataRowView = Me.Current_Obj.SirovineList_DView.AddNew
                    ' The generated ID is stored as ps_id_pk and is used again after redisplay to
                    ' find and select this row.
                    NextID = GetNextFree_ID()
                    NewRow("ps_id_pk") = NextID

                    ' -1 is written as the receipt key. This method does not tie the row to a
                    ' stored receipt header.
                    NewRow("ps_pr_id_fk") = -1
                    NewRow("ps_si_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.ID)

                    NewRow("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.Sifra)
                    NewRow("si_ime") = mod_convert_data_APP_To_DB_Get_TEXT(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.Naziv)
                    NewRow("si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.JMJ)

                    NewRow("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.GrupaSir_ID)
                    NewRow("si_kategorija_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.Kategorija_ID)

                    ' Numeric amounts are assigned directly, while texts and integer keys pass
                    ' through the APP-to-DB converters.
                    NewRow("si_povratna_naknada") = frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.PovratnaNaknada

                    NewRow("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.Kategorija_Naziv)
                    NewRow("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_AA_STAVKA_ADD.CurrentObject.SirovinaObj.GrupaSir_Naziv)

                    NewRow("ps_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_AA_STAVKA_ADD.CurrentObject.PDV_Grupa_ID)
                    NewRow("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_AA_STAVKA_ADD.CurrentObject.PDV_Grupa_Name)
                    NewRow("gpdv_postotak") = frm_AA_STAVKA_ADD.CurrentObject.PDV_Grupa_Postotak

                    NewRow("ps_si_cijena_osnovna_netto") = frm_AA_STAVKA_ADD.CurrentObject.NabavnaCijena_Osnovno
                    NewRow("ps_si_nabavljena_kolicina") = frm_AA_STAVKA_ADD.CurrentObject.Kolicina

                    NewRow("ps_rabat_postotak") = frm_AA_STAVKA_ADD.CurrentObject.Rabat_Postotak
                    NewRow("ps_tot_povratna_naknada") = frm_AA_STAVKA_ADD.CurrentObject.Ukupno_POVRATNA_NAKNADA
                    NewRow("ps_tot_osnovica") = frm_AA_STAVKA_ADD.CurrentObject.Ukupno_OSNOVICA
                    NewRow("ps_tot_pdv") = frm_AA_STAVKA_ADD.CurrentObject.Ukupno_PDV
                    NewRow("ps_tot_ukupno") = frm_AA_STAVKA_ADD.CurrentObject.Ukupno_BRUTO

                    NewRow("ps_added_rabat_iznos") = frm_AA_STAVKA_ADD.CurrentObject.Rabat_Iznos
                    NewRow("ps_added_rabat_ukupno") = frm_AA_STAVKA_ADD.CurrentObject.Ukupno_RABAT

                    NewRow("ps_added_jed_nab_cijena_neto") = frm_AA_STAVKA_ADD.CurrentObject.jed_NabavnaCijena_Netto
                    NewRow("ps_added_jed_pdv") = frm_AA_STAVKA_ADD.CurrentObject.jed_PDV_iznos
                    NewRow("ps_added_jed_nab_cijena_bruto") = frm_AA_STAVKA_ADD.CurrentObject.jed_NabavnaCijena_Bruto

                    ' Commits the pending row. Without it, the row would not be counted by the
                    ' recalculation that follows.
                    NewRow.EndEdit()

                    Me.IsFormDirty = True

                    ' Totals and the grid header are refreshed only after the commit, so the new
                    ' line is included.
                    Me.RecalculateAndRedisplay_Count_Data()
                    Me.Redisplay_GridHeader()
                    '---------------------------------------------------
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ps_id_pk", NextID)
                    ' Scrolling is attempted only when the grid has an active row after the
                    ' selection call for NextID.
                    If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                    End If

                    Me.IsFormDirty = True
                End If
                ' The line dialog is disposed only after all values have been copied out of its
                ' CurrentObject.
                frm_AA_STAVKA_ADD.Dispose()
            End If
            ' The selector is disposed after sel_Row has been read, whether or not a line was
            ' added.
            frm_AA.Dispose()
        Catch ex As Exception
            ' The full exception text is shown to the user.
            Dim eFrm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            eFrm.ShowDialog()

            ' The log entry is prefixed with a numeric code that differs from the one the edit
            ' path writes.
            mod_log_ErrorFileWrite("85201020" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "STAVKE PRIMKE - EDIT"

    ''' <summary>
    ''' Runs the edit flow for the grid's active row. It rebuilds a line object from the row's
    ''' cells, lets the user change it in the line dialog, and on OK writes the results back into
    ''' the same row.
    ''' </summary>
    Sub StartOption_IZMJENA_SIROVINA()
        Try
            ' With no active row the method returns silently.
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            ' Every .Cells reference inside the With block points at the row captured here, both
            ' when reading and when writing back.
            With Me.UltraGrid_Main.ActiveRow
                ' Only the material fields the grid row carries are rebuilt. Type, minimum
                ' quantity and the material's own VAT group are not set. The line's VAT comes from
                ' ps_pdv_id_fk below.
                Dim CurrentSirovina_Obj As New cls_osn_SIROVINA_Item

                CurrentSirovina_Obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("ps_si_id_fk").Value)
                CurrentSirovina_Obj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("si_sifra").Value)
                CurrentSirovina_Obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("si_ime").Value)
                CurrentSirovina_Obj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("si_jmj").Value)

                CurrentSirovina_Obj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("sysk_name").Value)
                CurrentSirovina_Obj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("si_kategorija_fk").Value)

                CurrentSirovina_Obj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("gs_name").Value)
                CurrentSirovina_Obj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("si_grupa_fk").Value)

                CurrentSirovina_Obj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("si_povratna_naknada").Value)

                Dim NewStavkaObj As New cls_sklad_PRIMKA_MAIN_Stavka(CurrentSirovina_Obj)

                ' The line ID is read from ps_id_pk so the same row can be reselected after the
                ' grid is redisplayed.
                NewStavkaObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("ps_id_pk").Value)
                NewStavkaObj.NabavnaCijena_Osnovno = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_si_cijena_osnovna_netto").Value)
                NewStavkaObj.Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_si_nabavljena_kolicina").Value)

                NewStavkaObj.Rabat_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_rabat_postotak").Value)
                NewStavkaObj.Rabat_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_added_rabat_iznos").Value)

                NewStavkaObj.PDV_Grupa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("ps_pdv_id_fk").Value)
                NewStavkaObj.PDV_Grupa_Name = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("gpdv_name").Value)
                NewStavkaObj.PDV_Grupa_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("gpdv_postotak").Value)

                ' Stored per-unit values are loaded as they are and are not recalculated from
                ' price, discount and VAT.
                NewStavkaObj.jed_NabavnaCijena_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_added_jed_nab_cijena_neto").Value)
                NewStavkaObj.jed_PDV_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_added_jed_pdv").Value)
                NewStavkaObj.jed_NabavnaCijena_Bruto = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_added_jed_nab_cijena_bruto").Value)

                NewStavkaObj.Ukupno_POVRATNA_NAKNADA = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_tot_povratna_naknada").Value)
                NewStavkaObj.Ukupno_RABAT = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_added_rabat_ukupno").Value)
                NewStavkaObj.Ukupno_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_tot_osnovica").Value)
                ' On load only the base total is rounded to two decimals. The other totals are
                ' read as stored.
                NewStavkaObj.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(NewStavkaObj.Ukupno_OSNOVICA, 2)

                NewStavkaObj.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_tot_pdv").Value)
                NewStavkaObj.Ukupno_BRUTO = mod_convert_data_DB_To_APP_Get_DOUBLE(.Cells("ps_tot_ukupno").Value)

                ' Same on-demand loading of VAT groups as in the add path, for when editing
                ' happens before any add.
                If GRUPE_PDV_dtable Is Nothing Then
                    GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA
                End If

                Dim frm_AA_STAVKA_EDIT As New frm_Skladiste_PRIMKA_MAIN_Stavka
                frm_AA_STAVKA_EDIT.GRUPE_PDV_dtable = GRUPE_PDV_dtable

                ' VIEW_EDIT mode. The dialog receives the rebuilt line and returns the edited
                ' values through CurrentObject.
                frm_AA_STAVKA_EDIT.SetDisplayIndex(Enum_DialogMode.VIEW_EDIT)
                frm_AA_STAVKA_EDIT.SetData(NewStavkaObj)
                frm_AA_STAVKA_EDIT.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If frm_AA_STAVKA_EDIT.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Only line values are written back. The si_ material columns of the row are
                    ' left as they were.
                    .Cells("ps_pdv_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm_AA_STAVKA_EDIT.CurrentObject.PDV_Grupa_ID)
                    .Cells("gpdv_name").Value = frm_AA_STAVKA_EDIT.CurrentObject.PDV_Grupa_Name
                    .Cells("gpdv_postotak").Value = frm_AA_STAVKA_EDIT.CurrentObject.PDV_Grupa_Postotak

                    .Cells("ps_si_cijena_osnovna_netto").Value = frm_AA_STAVKA_EDIT.CurrentObject.NabavnaCijena_Osnovno
                    .Cells("ps_si_nabavljena_kolicina").Value = frm_AA_STAVKA_EDIT.CurrentObject.Kolicina

                    .Cells("ps_rabat_postotak").Value = frm_AA_STAVKA_EDIT.CurrentObject.Rabat_Postotak
                    .Cells("ps_added_rabat_ukupno").Value = frm_AA_STAVKA_EDIT.CurrentObject.Ukupno_RABAT

                    .Cells("ps_tot_povratna_naknada").Value = frm_AA_STAVKA_EDIT.CurrentObject.Ukupno_POVRATNA_NAKNADA
                    .Cells("ps_tot_osnovica").Value = frm_AA_STAVKA_EDIT.CurrentObject.Ukupno_OSNOVICA
                    .Cells("ps_tot_pdv").Value = frm_AA_STAVKA_EDIT.CurrentObject.Ukupno_PDV
                    .Cells("ps_tot_ukupno").Value = frm_AA_STAVKA_EDIT.CurrentObject.Ukupno_BRUTO

                    .Cells("ps_added_rabat_iznos").Value = frm_AA_STAVKA_EDIT.CurrentObject.Rabat_Iznos
                    .Cells("ps_added_jed_nab_cijena_neto").Value = frm_AA_STAVKA_EDIT.CurrentObject.jed_NabavnaCijena_Netto
                    .Cells("ps_added_jed_pdv").Value = frm_AA_STAVKA_EDIT.CurrentObject.jed_PDV_iznos
                    .Cells("ps_added_jed_nab_cijena_bruto").Value = frm_AA_STAVKA_EDIT.CurrentObject.jed_NabavnaCijena_Bruto

                    ' Totals are recalculated after all cells are updated, so the header reflects
                    ' the edited amounts.
                    Me.RecalculateAndRedisplay_Count_Data()
                    Me.Redisplay_GridHeader()
                    '---------------------------------------------------
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ps_id_pk", frm_AA_STAVKA_EDIT.CurrentObject.ID)
                    ' The row is reselected by the line ID read earlier. Scrolling happens only
                    ' when an active row results.
                    If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                    End If

                    Me.IsFormDirty = True
                End If
                ' Disposed only after its values have been written into the row, whatever the
                ' dialog result.
                frm_AA_STAVKA_EDIT.Dispose()
            End With
        Catch ex As Exception
            Dim eFrm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            eFrm.ShowDialog()

            ' The edit path's log entry uses its own numeric prefix, which keeps it apart from add
            ' errors.
            mod_log_ErrorFileWrite("85201021" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
