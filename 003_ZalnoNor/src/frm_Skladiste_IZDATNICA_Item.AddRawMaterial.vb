' Builds raw-material lines of a stock issue document from a user's choice and adds them to the
' document's raw-material list, which backs UltraGrid_Main. StartOption_ADD_FROM_ARTIKAL expands a
' chosen article through its normative into several lines and merges them into lines that already
' exist, while StartOption_ADD_SIROVINA adds one raw material after the user edits it in an item
' dialog. Both read the document date from Current_Obj and stop if it is unset. Both fill the
' cached lookups Artikli_LIST, SIROVINElist and GRUPE_PDV_dtable on first use and price each line
' at the average price the database reports for that date. Both finish by recalculating totals,
' refreshing the grid header, selecting the added row and setting IsFormDirty.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win

Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

    'ovo treba biti na tom object-u

    'private

    'lookup

#Region "GRID SIROVINA"

    ''' <summary>
    ''' Adds the raw materials of one article's normative, each scaled by a user-entered quantity of
    ''' that article. A raw material that is already in the list is merged into its existing row
    ''' rather than added again.
    ''' </summary>
    Sub StartOption_ADD_FROM_ARTIKAL()
        Try
            'ovdje treba Sirovina OBAVEZNO
            If Current_Obj.Time.Year = 1 Then
                ' A Date that was never assigned is 0001-01-01, so Year = 1 means the document has
                ' no date yet, and no price could be looked up for it.
                Dim frm_info As New frm_Pub_MESSAGEBOX(frm_Izdatnica_AddSirovinaNorAlowed_EmptyData, Enum_MessageBox.MSG_ERROR)
                frm_info.ShowDialog()
                Exit Sub
            End If

            'dohvat ARTIKALA
            If Artikli_LIST Is Nothing Then
                ' The article list is loaded from the database only the first time and is then
                ' reused from the form field by later calls. It holds active articles only.
                Dim Artikli_Query As New cls_osn_ARTIKAL_List
                Artikli_Query.Query_IS_ACTIVE = 1 'ima zaliha SAMO iz ACTIVE
                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Artikli_Query)
            End If

            'dohvat grupa PDV-a
            If GRUPE_PDV_dtable Is Nothing Then
                ' The PDV groups are cached in the same way, and StartOption_ADD_SIROVINA later
                ' hands this table to the item dialog.
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()
            End If


            ' The user picks a single article from a modal list; sel_Row holds the chosen grid row
            ' when the dialog returns OK.
            Dim frm_select As New frm_Pub_LIST_SELECT_MEDIUM
            frm_select.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI
            frm_select.SetData(Artikli_LIST.Lista_DView)
            frm_select.ShowDialog()


            ' A fixed start of 2000-01-01 and the document date are passed as the date bounds of
            ' the raw-material info query. They are used for every normative row, so all lines are
            ' priced at the same date.
            Dim DATE_TEMP_EXTENDED As New Date(2000, 1, 1, 0, 0, 0)
            Dim DateI As Date = Current_Obj.Time


            ' On any other dialog result the method adds nothing and leaves the form's dirty flag
            ' unchanged.
            If frm_select.DialogResult = DialogResult.OK Then
                'provjera da ima normativa
                Dim ar_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(frm_select.sel_Row.Cells("ar_id_pk").Value)
                Dim ar_naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("ar_naziv").Value)

                'unos kolicine
                Dim userInputKolicina As Double = mod_Input_INSERT_DOUBLE(1, frm_Izdatnica_InsertArtikal_Kolicina_Message, False)
                ' A cancelled input returns the keyboard sentinel, and a zero quantity would give
                ' zero-quantity lines, so both leave the method before anything is read or
                ' changed.
                If userInputKolicina = var_Enum_KEYBOARD_NR_CANCELED Or userInputKolicina = 0 Then Exit Sub

                ' Each row of this table is one raw material of the chosen article, with the
                ' quantity needed for one unit of that article. An empty table adds nothing, yet
                ' totals are still recalculated and the form is still marked dirty.
                Dim NORMATIV_DATA As DataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(ar_id)

                Dim NEW_ID As Integer

                ' Each normative row is priced and then either merged into the list or appended to
                ' it. An exception partway through leaves the rows already handled in the list,
                ' because the catch block does not undo them.
                For Each ROW As DataRow In NORMATIV_DATA.Rows
                    Dim sir_found As Boolean = False 'provjerim da nema sirovine od ranije pa spajam Make NEW ROW
                    'usput provjera je SIROVINA updated i ACTIVE ?
                    Dim Sir_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(ROW.Item("no_sirovina_id_fk"))
                    Dim Sir_kolicina_normativ As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(ROW.Item("no_kolicina"))

                    ' The normative quantity is scaled by the number of articles. For example,
                    ' 0.25 per article times 4 articles gives 1.0 of the raw material.
                    Dim Sir_kolicina As Double = Sir_kolicina_normativ * userInputKolicina


                    ' Gets the raw material object, with its PDV group, and its stock card state
                    ' as of the document date. The closing average price from that card becomes
                    ' the line's price.
                    Dim QueryDateCALC_Sirovina_INFO As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(Sir_id, DATE_TEMP_EXTENDED, DateI, DateI, Date.MinValue)

                    ' The new line is built around the SirovinaObj from the info query, so its
                    ' name, unit, group and return fee come from the database and not from the
                    ' grid.
                    Dim NewIzdatnicaStavka As New cls_sklad_IZDATNICA_Stavka(QueryDateCALC_Sirovina_INFO.SirovinaObj)
                    'prosj cijena na datum trenutne izdatnice ##
                    NewIzdatnicaStavka.NabInfo_Cijena_Prosjecna_Po_JMJ = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(QueryDateCALC_Sirovina_INFO.v_kartica_End_CIJENA_PROSJECNA, 3)
                    ' The average price is rounded to three decimals before it becomes the line
                    ' price.
                    NewIzdatnicaStavka.NabInfo_Cijena_Zadnja = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(QueryDateCALC_Sirovina_INFO.v_kartica_End_CIJENA_PROSJECNA, 3)

                    NewIzdatnicaStavka.PDV_Grupa_Name = QueryDateCALC_Sirovina_INFO.SirovinaObj.GrupaPDV_Naziv
                    NewIzdatnicaStavka.PDV_Grupa_ID = QueryDateCALC_Sirovina_INFO.SirovinaObj.GrupaPDV_ID
                    NewIzdatnicaStavka.PDV_Grupa_Postotak = QueryDateCALC_Sirovina_INFO.SirovinaObj.GrupaPDV_Postotak

                    NewIzdatnicaStavka.Kolicina = Sir_kolicina
                    ' Line totals follow from price and quantity. For example, price 2.5 times
                    ' quantity 4 gives a base of 10.00, a PDV of 25% gives 2.50, a return fee of
                    ' 0.1 times 4 gives 0.40, and the gross is 12.90.
                    NewIzdatnicaStavka.Cijena = NewIzdatnicaStavka.NabInfo_Cijena_Prosjecna_Po_JMJ
                    NewIzdatnicaStavka.Ukupno_POV_NAK = NewIzdatnicaStavka.SirovinaObj.PovratnaNaknada * NewIzdatnicaStavka.Kolicina
                    NewIzdatnicaStavka.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(NewIzdatnicaStavka.Cijena * NewIzdatnicaStavka.Kolicina, 2)
                    NewIzdatnicaStavka.Ukupno_PDV = mod_public_ROUND_DOUBLE(NewIzdatnicaStavka.Ukupno_OSNOVICA * NewIzdatnicaStavka.PDV_Grupa_Postotak / 100, 2)
                    NewIzdatnicaStavka.Ukupno_BRUTO = NewIzdatnicaStavka.Ukupno_OSNOVICA + NewIzdatnicaStavka.Ukupno_PDV + NewIzdatnicaStavka.Ukupno_POV_NAK

                    'provjerim da nema sirovine od ranije pa spajam Make NEW ROW
                    Dim Sir_nw_ID_saved As Integer
                    ' Searches the current list for a row holding the same raw material id. Only
                    ' the first match is updated, because of Exit For.
                    For Each DRView As DataRowView In Current_Obj.SirovineList_DView
                        Sir_nw_ID_saved = mod_convert_data_DB_To_APP_Get_INTEGER(DRView.Item("is_si_id_fk"))
                        ' A match turns this line into a merge: quantities and bases are added,
                        ' and the price becomes the weighted average of the two.
                        If Sir_nw_ID_saved = Sir_id Then 'ima spremljena sirovinu
                            'zbroji
                            Dim sir_kolicina_old As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(DRView.Item("is_kolicina"))
                            ' The old base is read from the row as stored, so any manual change to
                            ' an existing row carries into the merged total.
                            Dim sir_osnovica_old As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(DRView.Item("is_tot_osnovica"))

                            Dim kolicina_new_total As Double
                            Dim osnovica_new_total As Double
                            Dim cijena_new_total As Double

                            ' For example, an old row of 2 units with a base of 5.00 plus a new
                            ' line of 3 units with a base of 7.50 gives 5 units, a base of 12.50
                            ' and a price of 2.50.
                            kolicina_new_total = NewIzdatnicaStavka.Kolicina + sir_kolicina_old
                            osnovica_new_total = NewIzdatnicaStavka.Ukupno_OSNOVICA + sir_osnovica_old

                            ' The guard keeps a zero total quantity from dividing by zero, and the
                            ' price is then set to 0.
                            If kolicina_new_total <> 0 Then
                                cijena_new_total = osnovica_new_total / kolicina_new_total
                            Else
                                cijena_new_total = 0
                            End If

                            NewIzdatnicaStavka.Kolicina = kolicina_new_total
                            NewIzdatnicaStavka.Cijena = cijena_new_total
                            NewIzdatnicaStavka.Ukupno_POV_NAK = NewIzdatnicaStavka.SirovinaObj.PovratnaNaknada * NewIzdatnicaStavka.Kolicina
                            ' The merged base is the plain sum of the two rounded bases and is not
                            ' rounded again. PDV and gross are then worked out again from that
                            ' sum, and the return fee from the merged quantity.
                            NewIzdatnicaStavka.Ukupno_OSNOVICA = osnovica_new_total
                            NewIzdatnicaStavka.Ukupno_PDV = mod_public_ROUND_DOUBLE(NewIzdatnicaStavka.Ukupno_OSNOVICA * NewIzdatnicaStavka.PDV_Grupa_Postotak / 100, 2)
                            NewIzdatnicaStavka.Ukupno_BRUTO = NewIzdatnicaStavka.Ukupno_OSNOVICA + NewIzdatnicaStavka.Ukupno_PDV + NewIzdatnicaStavka.Ukupno_POV_NAK

                            'update cijena i pdv
                            DRView.Item("is_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.PDV_Grupa_ID)
                            ' Together with the line above it, the existing row takes the PDV
                            ' group of the raw material as just read, which replaces the group the
                            ' row held before.
                            DRView.Item("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.PDV_Grupa_Name)
                            DRView.Item("gpdv_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.PDV_Grupa_Postotak)
                            DRView.Item("is_cijena") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Cijena)
                            DRView.Item("is_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Kolicina)
                            DRView.Item("is_tot_osnovica") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_OSNOVICA)
                            DRView.Item("is_tot_pdv") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_PDV)
                            DRView.Item("is_tot_ukupno") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_BRUTO)
                            DRView.Item("is_tot_pov_nak") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_POV_NAK)

                            ' Marks the material as handled so the block below does not also
                            ' append a new row for it.
                            sir_found = True
                            Exit For
                        End If
                    Next
                    ' No existing row matched, so a new row is appended to the list view with the
                    ' line's values.
                    If sir_found = False Then 'Ovdje se mora kreirati novi item

                        ' AddNew on the DataView starts a pending row, and that row joins the
                        ' underlying table only at EndEdit below.
                        Dim nwRowSir As DataRowView = Current_Obj.SirovineList_DView.AddNew()

                        ' NEW_ID keeps the id of the most recently appended row. If every
                        ' normative row was merged, it stays 0 and the row selection below
                        ' receives 0.
                        NEW_ID = GetNextFree_ID()

                        nwRowSir.Item("is_id_pk") = NEW_ID
                        ' The header link column is set to -1 rather than to an id taken from
                        ' Current_Obj.
                        nwRowSir.Item("is_iz_id_fk") = -1


                        ' Descriptive columns are copied from the database raw material object so
                        ' the grid can show them without another query.
                        nwRowSir.Item("is_si_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.SirovinaObj.ID)
                        nwRowSir.Item("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.SirovinaObj.Sifra)
                        nwRowSir.Item("si_ime") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.SirovinaObj.Naziv)
                        nwRowSir.Item("si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.SirovinaObj.JMJ)
                        nwRowSir.Item("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.SirovinaObj.GrupaSir_ID)
                        nwRowSir.Item("si_kategorija_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.SirovinaObj.Kategorija_ID)
                        nwRowSir.Item("si_povratna_naknada") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.SirovinaObj.PovratnaNaknada)

                        nwRowSir.Item("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.SirovinaObj.Kategorija_Naziv)
                        nwRowSir.Item("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.SirovinaObj.GrupaSir_Naziv)

                        nwRowSir.Item("is_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.PDV_Grupa_ID)
                        nwRowSir.Item("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(NewIzdatnicaStavka.PDV_Grupa_Name)
                        nwRowSir.Item("gpdv_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.PDV_Grupa_Postotak)

                        nwRowSir.Item("is_cijena") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Cijena)

                        nwRowSir.Item("is_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Kolicina)
                        nwRowSir.Item("is_tot_osnovica") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_OSNOVICA)
                        nwRowSir.Item("is_tot_pdv") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_PDV)
                        nwRowSir.Item("is_tot_ukupno") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_BRUTO)
                        nwRowSir.Item("is_tot_pov_nak") = mod_convert_data_APP_To_DB_Get_INTEGER(NewIzdatnicaStavka.Ukupno_POV_NAK)
                        ' Commits the pending row. Without this it would stay in edit state and
                        ' not count as part of the table's rows.
                        nwRowSir.EndEdit()

                    End If
                Next

                ' Totals and the header are recalculated once, after all normative rows, and not
                ' after each row.
                Me.RecalculateTotalValues()
                Me.Redisplay_GridHeader()
                IsFormDirty = True

                'PROBLEM je OVDJE prilikom dodavanja nove stavke u listu, NE ponovo LOAD GRID, već POMICAT SAMO FOKUS NA ZADNJEG DODANOG *** LAZY REMINDER
                mod_ultra_grid_SelectRow(UltraGrid_Main, "is_id_pk", NEW_ID)
                ' Selection can leave no active row, for example when NEW_ID matches nothing, so
                ' scrolling is done only when a row is active.
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                End If


            End If


        Catch ex As Exception
            ' Any failure is shown to the user and written to the error log. The numeric prefix
            ' tells this handler's log entries apart from those of StartOption_ADD_SIROVINA.
            Dim frm_info As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_info.ShowDialog()
            mod_log_ErrorFileWrite("674576457" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Adds one raw material chosen from a list, after the user confirms or edits quantity, price
    ''' and PDV in an item dialog. Unlike StartOption_ADD_FROM_ARTIKAL, it never merges with an
    ''' existing row, so the same raw material can appear more than once.
    ''' </summary>
    Sub StartOption_ADD_SIROVINA()
        Try
            'ovdje treba Sirovina OBAVEZNO
            If Current_Obj.Time.Year = 1 Then
                Dim frm_info As New frm_Pub_MESSAGEBOX(frm_Izdatnica_AddSirovinaNorAlowed_EmptyData, Enum_MessageBox.MSG_ERROR)
                frm_info.ShowDialog()
                Exit Sub
            End If


            ' The raw-material list is fetched once, filtered to active goods, and cached. The
            ' query object is replaced by the list object the database call returns.
            If SIROVINElist Is Nothing Then
                SIROVINElist = New cls_osn_SIROVINA_List
                SIROVINElist.Query_IS_ACTIVE = 1
                SIROVINElist.Query_ONLY_ROBA = True
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            'dohvat grupa PDV-a
            If GRUPE_PDV_dtable Is Nothing Then
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()
            End If

            ' This selection dialog allows editing, and its sel_Row supplies every column copied
            ' below, so these column names must match the list's data view.
            Dim frm_select As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frm_select.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.SIROVINE
            frm_select.SetData(SIROVINElist.Lista_DView)
            frm_select.ShowDialog()

            'PROBLEM overlap forms solution
            Me.Refresh()
            ' Repaints this form and drains pending messages once the modal dialog closes, before
            ' the next dialog opens over it.
            Application.DoEvents()

            'ljepsi prikaz sirovine i odabir kolicine
            If frm_select.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Builds the raw material object from the selected grid row's cells, because no
                ' database object is fetched for it in this path.
                Dim Sirovina_Odabrana As New cls_osn_SIROVINA_Item
                Sirovina_Odabrana.ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_select.sel_Row.Cells("si_id_pk").Value)
                Sirovina_Odabrana.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(frm_select.sel_Row.Cells("si_type").Value)
                Sirovina_Odabrana.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("si_type_string").Value)
                Sirovina_Odabrana.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("si_sifra").Value)
                Sirovina_Odabrana.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("si_ime").Value)
                Sirovina_Odabrana.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("si_jmj").Value)

                Sirovina_Odabrana.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("sysk_name").Value)
                Sirovina_Odabrana.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_select.sel_Row.Cells("si_kategorija_fk").Value)

                Sirovina_Odabrana.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_select.sel_Row.Cells("si_pdv_id_fk").Value)
                Sirovina_Odabrana.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("gpdv_name").Value)
                Sirovina_Odabrana.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_select.sel_Row.Cells("gpdv_postotak").Value)

                Sirovina_Odabrana.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("gs_name").Value)
                Sirovina_Odabrana.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frm_select.sel_Row.Cells("si_grupa_fk").Value)

                Sirovina_Odabrana.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_select.sel_Row.Cells("si_min_kolicina").Value)
                Sirovina_Odabrana.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(frm_select.sel_Row.Cells("si_povratna_naknada").Value)


                ' The PDV fields are first given empty defaults and then overwritten from the
                ' selected raw material. The result depends only on the second set of assignments.
                Dim NewIzdatnicaStavka As New cls_sklad_IZDATNICA_Stavka(Sirovina_Odabrana)
                NewIzdatnicaStavka.PDV_Grupa_Name = ""
                NewIzdatnicaStavka.PDV_Grupa_Postotak = 0
                NewIzdatnicaStavka.PDV_Grupa_ID = -1


                NewIzdatnicaStavka.PDV_Grupa_Name = Sirovina_Odabrana.GrupaPDV_Naziv
                NewIzdatnicaStavka.PDV_Grupa_ID = Sirovina_Odabrana.GrupaPDV_ID
                NewIzdatnicaStavka.PDV_Grupa_Postotak = Sirovina_Odabrana.GrupaPDV_Postotak


                Dim DATE_TEMP_EXTENDED As New Date(2000, 1, 1, 0, 0, 0)
                Dim DateI As Date = Current_Obj.Time

                ' Uses the same date bounds as StartOption_ADD_FROM_ARTIKAL, but the average price
                ' is stored without rounding to three decimals.
                Dim QueryDateCALC_Sirovina_INFO As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(Sirovina_Odabrana.ID, DATE_TEMP_EXTENDED, DateI, DateI, Date.MinValue)
                NewIzdatnicaStavka.NabInfo_Cijena_Prosjecna_Po_JMJ = QueryDateCALC_Sirovina_INFO.v_kartica_End_CIJENA_PROSJECNA
                NewIzdatnicaStavka.NabInfo_Cijena_Zadnja = QueryDateCALC_Sirovina_INFO.v_kartica_End_CIJENA_PROSJECNA

                ' The item dialog gets the shared PDV table and the prepared line in new-item
                ' mode, and it is expected to compute the totals read back below.
                Dim frm_stavka As New frm_Skladiste_IZDATNICA_Stavka
                frm_stavka.GRUPE_PDV_dtable = GRUPE_PDV_dtable
                frm_stavka.SetDisplayIndex(Enum_DialogMode.VIEW_NEW)
                frm_stavka.SetIzdatnicaItem(NewIzdatnicaStavka)
                frm_stavka.ShowDialog()

                'PROBLEM overlap forms solution
                Me.Refresh()
                Application.DoEvents()

                ' Only a confirmed item dialog adds a row. On cancel the list and the dirty flag
                ' are left as they were.
                If frm_stavka.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim nwRowSir As DataRowView = Current_Obj.SirovineList_DView.AddNew()

                    ' The new row's id is also used afterwards to select and scroll to the row in
                    ' the grid.
                    Dim NEW_ID As Integer = GetNextFree_ID()

                    nwRowSir.Item("is_id_pk") = NEW_ID
                    nwRowSir.Item("is_iz_id_fk") = -1


                    ' Every value comes from the dialog's CurrentObject, so the user's edits to
                    ' quantity, price or PDV group are what reach the row.
                    nwRowSir.Item("is_si_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.SirovinaObj.ID)
                    nwRowSir.Item("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(frm_stavka.CurrentObject.SirovinaObj.Sifra)
                    nwRowSir.Item("si_ime") = mod_convert_data_APP_To_DB_Get_TEXT(frm_stavka.CurrentObject.SirovinaObj.Naziv)
                    nwRowSir.Item("si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(frm_stavka.CurrentObject.SirovinaObj.JMJ)
                    nwRowSir.Item("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.SirovinaObj.GrupaSir_ID)
                    nwRowSir.Item("si_kategorija_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.SirovinaObj.Kategorija_ID)
                    nwRowSir.Item("si_povratna_naknada") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.SirovinaObj.PovratnaNaknada)

                    nwRowSir.Item("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_stavka.CurrentObject.SirovinaObj.Kategorija_Naziv)
                    nwRowSir.Item("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_stavka.CurrentObject.SirovinaObj.GrupaSir_Naziv)

                    nwRowSir.Item("is_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.PDV_Grupa_ID)
                    nwRowSir.Item("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_stavka.CurrentObject.PDV_Grupa_Name)
                    nwRowSir.Item("gpdv_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.PDV_Grupa_Postotak)

                    nwRowSir.Item("is_cijena") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.Cijena)

                    nwRowSir.Item("is_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.Kolicina)
                    nwRowSir.Item("is_tot_osnovica") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.Ukupno_OSNOVICA)
                    nwRowSir.Item("is_tot_pdv") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.Ukupno_PDV)
                    nwRowSir.Item("is_tot_ukupno") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.Ukupno_BRUTO)
                    nwRowSir.Item("is_tot_pov_nak") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_stavka.CurrentObject.Ukupno_POV_NAK)


                    ' Commits the pending DataView row so that the recalculated totals and the
                    ' grid include it.
                    nwRowSir.EndEdit()


                    ' Totals are recalculated before the row is selected, so the header matches
                    ' the list that now includes the new row.
                    Me.RecalculateTotalValues()
                    Me.Redisplay_GridHeader()

                    'PROBLEM je OVDJE prilikom dodavanja nove stavke u listu, NE ponovo LOAD GRID, već POMICAT SAMO FOKUS NA ZADNJEG DODANOG *** LAZY REMINDER
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "is_id_pk", NEW_ID)
                    ' The row is scrolled into view only if selection produced an active row.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                    End If


                    ' The dirty flag is set only after a row was actually added.
                    IsFormDirty = True
                End If
            End If

        Catch ex As Exception
            ' Shows the error and writes it to the log file under this handler's own numeric
            ' prefix.
            Dim frm_info As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_info.ShowDialog()
            mod_log_ErrorFileWrite("56340814" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


End Class
