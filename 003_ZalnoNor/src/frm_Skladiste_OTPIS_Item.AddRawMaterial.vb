' Adds write-off lines to the form's in-memory list of raw-material rows,
' Current_Obj.SirovineList_DView, in two ways: by expanding a chosen article into the raw
' materials of its normatives, or by picking one raw material and completing it in an edit dialog.
' Both paths stop while Current_Obj.Time is still in year 1. They load lookup lists once and keep
' them in form fields. Each line is priced from the stock card up to the document time, and its
' columns are written through the APP_To_DB converters. After that, both paths recalculate totals,
' redraw the grid header, mark the form dirty and select the new row in UltraGrid_Main. Any
' exception is shown in a message box and logged with a fixed numeric tag.
Partial Public Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form

    ''ARTIKLI
    Public Sub StartOption_ADD_FROM_ARTIKAL()

        Try

            'Check is object ready for additions
            If Current_Obj.Time.Year = 1 Then
                ' A Time in year 1 is the default DateTime, so the document has no time set yet.
                ' The stock query below uses that time as its end date, so adding is refused until
                ' it is set.
                Dim frm_msg As New frm_Pub_MESSAGEBOX(frm_Otpis_AddSirovinaNorAlowed_EmptyData, Enum_MessageBox.MSG_ERROR)
                frm_msg.ShowDialog()
                Return
            End If

            ' get artikli list
            If Artikli_LIST Is Nothing Then
                ' The article list holds only active articles. It is fetched once into the
                ' Artikli_LIST field and reused on later calls, so articles changed elsewhere are
                ' not seen until the field is reset.
                Dim obj_query As New cls_osn_ARTIKAL_List With {.Query_IS_ACTIVE = Enum_DBVALUE.DB_TRUE}

                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(obj_query)
            End If

            If GRUPE_PDV_dtable Is Nothing Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

            'Display list of artikli
            Dim NewFrm As New frm_Pub_LIST_SELECT_MEDIUM
            NewFrm.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI
            NewFrm.SetData(Artikli_LIST.Lista_DView)
            NewFrm.ShowDialog()

            ' Stock information covers the span from this fixed start date up to the document
            ' time. The document time is passed twice, as both end dates.
            Dim startDate As New DateTime(2000, 1, 1, 0, 0, 0)
            Dim endDate As DateTime = Current_Obj.Time

            'Add sirovine of selected artikal
            If NewFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                'Select existing Normators of selected Article and add them
                Dim SEL_ARTIKAL_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(NewFrm.sel_Row.Cells("ar_id_pk").Value)
                Dim SEL_ARTIKAL_NAME As String = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("ar_naziv").Value)

                'INPUT JMJ                
                Dim ART_KOLICINA As Double = mod_INPUT.mod_Input_INSERT_DOUBLE(1, frm_Otpis_InsertArtikal_Kolicina_Message, False)

                If ART_KOLICINA = var_Enum_KEYBOARD_NR_CANCELED Or ART_KOLICINA = 0 Then
                    Return
                End If


                'SELECT NORMATIVI
                Dim DTABLE_NORMATIVI As DataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(SEL_ARTIKAL_ID)

                ' After the loop, os_id holds the ID of the last row newly created here, and that
                ' row is selected. If every raw material was merged into an existing row, or there
                ' were no normatives, os_id keeps the Integer default of 0.
                Dim os_id As Integer

                For Each nor_row As DataRow In DTABLE_NORMATIVI.Rows
                    'ADD TO TABLE

                    'LOAD INFO
                    Dim nor_IS_ADDED As Boolean = False
                    Dim nor_SIROVINA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(nor_row("no_sirovina_id_fk"))
                    Dim nor_SIROVINA_KOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(nor_row("no_kolicina"))
                    ' The needed raw material scales with the article count. For example, 0.25 per
                    ' unit for 8 articles gives 2.
                    Dim nor_TOTAL_KOLICINA As Double = (nor_SIROVINA_KOLICINA * ART_KOLICINA)

                    ' The stock card summary for this raw material up to the document time
                    ' supplies the average price at the end of the period.
                    Dim nor_SIROVINA_INFO As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(nor_SIROVINA_ID, startDate, endDate, endDate, DateTime.MinValue)

                    Dim new_OTPIS_Item As New cls_sklad_OTPIS_Stavka(nor_SIROVINA_INFO.SirovinaObj)

                    ' The average price is rounded to 3 decimals and also becomes the unit price
                    ' of the line.
                    new_OTPIS_Item.NabInfo_Cijena_Prosjecna_Po_JMJ = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(nor_SIROVINA_INFO.v_kartica_End_CIJENA_PROSJECNA, 3)

                    new_OTPIS_Item.NabInfo_Cijena_Zadnja = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(nor_SIROVINA_INFO.v_kartica_End_CIJENA_PROSJECNA, 3)

                    new_OTPIS_Item.PDV_Grupa_Name = nor_SIROVINA_INFO.SirovinaObj.GrupaPDV_Naziv
                    new_OTPIS_Item.PDV_Grupa_ID = nor_SIROVINA_INFO.SirovinaObj.GrupaPDV_ID
                    new_OTPIS_Item.PDV_Grupa_Postotak = nor_SIROVINA_INFO.SirovinaObj.GrupaPDV_Postotak

                    new_OTPIS_Item.Kolicina = nor_TOTAL_KOLICINA
                    new_OTPIS_Item.Cijena = new_OTPIS_Item.NabInfo_Cijena_Prosjecna_Po_JMJ

                    ' The return fee is the per-unit fee times the quantity, and it is not
                    ' rounded.
                    new_OTPIS_Item.Ukupno_POV_NAK = (new_OTPIS_Item.SirovinaObj.PovratnaNaknada * new_OTPIS_Item.Kolicina)

                    ' The base is rounded to 2 decimals, and PDV is then taken from the rounded
                    ' base. For example, price 1.234 and quantity 2 give 2.468, rounded to 2.47.
                    ' At 25 percent that gives 0.6175, rounded to 0.62, so gross is 3.09 plus the
                    ' return fee.
                    new_OTPIS_Item.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(new_OTPIS_Item.Cijena * new_OTPIS_Item.Kolicina, 2)
                    new_OTPIS_Item.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(new_OTPIS_Item.Ukupno_OSNOVICA * new_OTPIS_Item.PDV_Grupa_Postotak / 100, 2)
                    new_OTPIS_Item.Ukupno_BRUTO = new_OTPIS_Item.Ukupno_OSNOVICA + new_OTPIS_Item.Ukupno_PDV + new_OTPIS_Item.Ukupno_POV_NAK

                    'PROVJERI POSTOJI LI SIROVINA VEC U LISTI
                    For Each row As DataRowView In Current_Obj.SirovineList_DView

                        Dim ROW_SIROVINA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(row("os_si_id_fk"))

                        If ROW_SIROVINA_ID = nor_SIROVINA_ID Then
                            'PRONADJENA! ADD
                            'OVO JE ZAPRAVO DODAVANJE KOLICINA NA POSTOJECI RECORD U TABELI

                            'UKUPNO KOLICINA
                            Dim row_SIR_KOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(row("os_si_kolicina"))
                            Dim row_SIR_OSNOVICA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(row("os_tot_osnovica"))

                            ' Merging adds quantities and bases, and the new unit price is the
                            ' weighted average of total base over total quantity. For example, an
                            ' existing 3 units with base 6.00 plus new 2 units with base 5.00
                            ' gives 5 units, base 11.00 and price 2.20.
                            Dim row_TOTAL_SIR_KOLICINA As Double = new_OTPIS_Item.Kolicina + row_SIR_KOLICINA
                            Dim row_TOTAL_SIR_OSNOVICA As Double = new_OTPIS_Item.Ukupno_OSNOVICA + row_SIR_OSNOVICA
                            Dim row_TOTAL_SIR_CIJENA As Double

                            ' This guard avoids division by zero when the summed quantity is 0,
                            ' and sets the price to 0 instead.
                            If row_TOTAL_SIR_KOLICINA <> 0 Then
                                row_TOTAL_SIR_CIJENA = row_TOTAL_SIR_OSNOVICA / row_TOTAL_SIR_KOLICINA
                            Else
                                row_TOTAL_SIR_CIJENA = 0
                            End If


                            new_OTPIS_Item.Kolicina = row_TOTAL_SIR_KOLICINA
                            new_OTPIS_Item.Cijena = row_TOTAL_SIR_CIJENA

                            ' The return fee and PDV are recomputed from the merged totals, not
                            ' added to the old row values. The merged base is the sum of two
                            ' already rounded bases, so it is not rounded again.
                            new_OTPIS_Item.Ukupno_POV_NAK = (new_OTPIS_Item.SirovinaObj.PovratnaNaknada * new_OTPIS_Item.Kolicina)

                            new_OTPIS_Item.Ukupno_OSNOVICA = row_TOTAL_SIR_OSNOVICA
                            new_OTPIS_Item.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(new_OTPIS_Item.Ukupno_OSNOVICA * new_OTPIS_Item.PDV_Grupa_Postotak / 100, 2)
                            new_OTPIS_Item.Ukupno_BRUTO = new_OTPIS_Item.Ukupno_OSNOVICA + new_OTPIS_Item.Ukupno_PDV + new_OTPIS_Item.Ukupno_POV_NAK


                            ' The existing row's PDV group is overwritten with the group of the
                            ' raw material just read, together with all amounts.
                            row("os_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.PDV_Grupa_ID)
                            row("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.PDV_Grupa_Name)
                            row("gpdv_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.PDV_Grupa_Postotak)

                            row("os_si_cijena") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Cijena)
                            row("os_si_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Kolicina)
                            row("os_tot_osnovica") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_OSNOVICA)
                            row("os_tot_pdv") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_PDV)
                            row("os_tot_ukupno") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_BRUTO)
                            row("os_tot_pov_nak") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_POV_NAK)

                            ' Only the first matching row is updated. The flag tells the code
                            ' below not to create a new row.
                            nor_IS_ADDED = True
                            Exit For
                        End If

                    Next


                    If nor_IS_ADDED = False Then
                        'NIJE PRONADJENA, DODAJ NOVI RECORD
                        Dim row As DataRowView = Current_Obj.SirovineList_DView.AddNew()
                        ' Each new row gets a fresh local key from GetNextFree_ID. The grid
                        ' selection below finds the row by this key.
                        os_id = GetNextFree_ID()
                        row("os_id_pk") = os_id
                        ' Rows created here carry -1 in the parent document key column.
                        row("os_ot_id_fk") = -1
                        row("os_si_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.SirovinaObj.ID)
                        row("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.SirovinaObj.Sifra)
                        row("si_ime") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.SirovinaObj.Naziv)
                        row("si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.SirovinaObj.JMJ)
                        row("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.SirovinaObj.GrupaSir_ID)
                        row("si_kategorija_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.SirovinaObj.Kategorija_ID)
                        row("si_povratna_naknada") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.SirovinaObj.PovratnaNaknada)
                        row("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.SirovinaObj.Kategorija_Naziv)
                        row("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.SirovinaObj.GrupaSir_Naziv)
                        row("os_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.PDV_Grupa_ID)
                        row("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(new_OTPIS_Item.PDV_Grupa_Name)
                        row("gpdv_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.PDV_Grupa_Postotak)
                        row("os_si_cijena") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Cijena)
                        row("os_si_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Kolicina)
                        row("os_tot_osnovica") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_OSNOVICA)
                        row("os_tot_pdv") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_PDV)
                        row("os_tot_ukupno") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_BRUTO)
                        row("os_tot_pov_nak") = mod_convert_data_APP_To_DB_Get_INTEGER(new_OTPIS_Item.Ukupno_POV_NAK)
                        row.EndEdit()

                    End If

                Next

                ' Totals and the header are refreshed once, after all normatives are processed,
                ' not once per row.
                RecalculateTotalValues()
                Redisplay_GridHeader()

                IsFormDirty = True

                mod_ultra_grid_SelectRow(UltraGrid_Main, "os_id_pk", CStr(os_id))

                ' The grid scrolls only when selecting by os_id actually produced an active row.
                If UltraGrid_Main.ActiveRow IsNot Nothing Then UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)

            End If


        Catch ex As Exception
            Dim new_message As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            new_message.ShowDialog()

            ' The fixed tag makes this catch block recognisable in the log, followed by the full
            ' exception text.
            mod_log_ErrorFileWrite("674576457" + vbNewLine + ex.ToString)

        End Try

    End Sub

    ''SIROVINE
    Public Sub StartOption_ADD_SIROVINA()

        Try
            'Check is object ready for additions
            If Current_Obj.Time.Year = 1 Then
                Dim frm_msg As New frm_Pub_MESSAGEBOX(frm_Otpis_AddSirovinaNorAlowed_EmptyData, Enum_MessageBox.MSG_ERROR)
                frm_msg.ShowDialog()
                Return
            End If

            ' get sirovine list
            If SIROVINElist Is Nothing Then
                ' The query object is filled with filters for active items and goods only. It is
                ' then replaced by the list the database call returns, and that list is kept in
                ' SIROVINElist for later calls.
                SIROVINElist = New cls_osn_SIROVINA_List With {.Query_IS_ACTIVE = Enum_DBVALUE.DB_TRUE, .Query_ONLY_ROBA = True}
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            ' The PDV group table is cached on the form and handed to the edit dialog below.
            If GRUPE_PDV_dtable Is Nothing Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

            'Display list of sirovine
            Dim NewFrm As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            NewFrm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.SIROVINE
            NewFrm.SetData(SIROVINElist.Lista_DView)
            NewFrm.ShowDialog()

            ' After the modal list closes, the form repaints and pending messages are processed
            ' before the slower database work starts.
            Me.Refresh()
            Application.DoEvents()

            'Add new sirovina item
            If NewFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The raw material object is built from the selected grid row. Each named column
                ' must exist in the SIROVINE list view, or reading a cell throws and lands in the
                ' catch block.
                Dim item_to_offset As New cls_osn_SIROVINA_Item
                item_to_offset.ID = mod_convert_data_DB_To_APP_Get_INTEGER(NewFrm.sel_Row.Cells("si_id_pk").Value)
                item_to_offset.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(NewFrm.sel_Row.Cells("si_type").Value)
                item_to_offset.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("si_type_string").Value)
                item_to_offset.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("si_sifra").Value)
                item_to_offset.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("si_ime").Value)
                item_to_offset.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("si_jmj").Value)
                item_to_offset.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("sysk_name").Value)
                item_to_offset.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(NewFrm.sel_Row.Cells("si_kategorija_fk").Value)
                item_to_offset.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(NewFrm.sel_Row.Cells("si_pdv_id_fk").Value)
                item_to_offset.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("gpdv_name").Value)
                item_to_offset.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(NewFrm.sel_Row.Cells("gpdv_postotak").Value)

                item_to_offset.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(NewFrm.sel_Row.Cells("gs_name").Value)
                item_to_offset.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(NewFrm.sel_Row.Cells("si_grupa_fk").Value)

                item_to_offset.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(NewFrm.sel_Row.Cells("si_min_kolicina").Value)
                item_to_offset.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(NewFrm.sel_Row.Cells("si_povratna_naknada").Value)

                ' The write-off line starts from the raw material's own PDV group. The edit dialog
                ' can then change it.
                Dim new_OTPIS_Item As New cls_sklad_OTPIS_Stavka(item_to_offset)

                new_OTPIS_Item.PDV_Grupa_Name = item_to_offset.GrupaPDV_Naziv
                new_OTPIS_Item.PDV_Grupa_Postotak = item_to_offset.GrupaPDV_Postotak
                new_OTPIS_Item.PDV_Grupa_ID = item_to_offset.GrupaPDV_ID


                Dim startDate As New DateTime(2000, 1, 1, 0, 0, 0)
                Dim endDate As DateTime = Current_Obj.Time

                ' Stock information is taken up to the document time as in the article path. Here
                ' the average price is stored without rounding.
                Dim item_Sirovina_INFO As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(item_to_offset.ID, startDate, endDate, endDate, DateTime.MinValue)

                new_OTPIS_Item.NabInfo_Cijena_Prosjecna_Po_JMJ = item_Sirovina_INFO.v_kartica_End_CIJENA_PROSJECNA
                new_OTPIS_Item.NabInfo_Cijena_Zadnja = item_Sirovina_INFO.v_kartica_End_CIJENA_PROSJECNA

                'Display edit frm
                Dim frm_chosenSirovina As New frm_Skladiste_OTPIS_Stavka()
                frm_chosenSirovina.GRUPE_PDV_dtable = GRUPE_PDV_dtable
                ' The dialog opens in new-item mode with the prepared line. It gets the PDV table
                ' so the user can change the group while setting quantity and price.
                frm_chosenSirovina.SetDisplayIndex(Enum_DialogMode.VIEW_NEW)
                frm_chosenSirovina.SetOtpisItem(new_OTPIS_Item)
                frm_chosenSirovina.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                ' A row is added only when the dialog returns OK. Unlike the article path, there
                ' is no merge, so the same raw material can appear in several rows.
                If frm_chosenSirovina.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' All column values come from the dialog's CurrentObject, which reflects the
                    ' user's edits, rather than from new_OTPIS_Item.
                    Dim row As DataRowView = Current_Obj.SirovineList_DView.AddNew()
                    Dim os_id As Integer = GetNextFree_ID()
                    row("os_id_pk") = os_id
                    row("os_ot_id_fk") = -1
                    row("os_si_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.SirovinaObj.ID)
                    row("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(frm_chosenSirovina.CurrentObject.SirovinaObj.Sifra)
                    row("si_ime") = mod_convert_data_APP_To_DB_Get_TEXT(frm_chosenSirovina.CurrentObject.SirovinaObj.Naziv)
                    row("si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(frm_chosenSirovina.CurrentObject.SirovinaObj.JMJ)
                    row("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.SirovinaObj.GrupaSir_ID)
                    row("si_kategorija_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.SirovinaObj.Kategorija_ID)
                    row("si_povratna_naknada") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.SirovinaObj.PovratnaNaknada)
                    row("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_chosenSirovina.CurrentObject.SirovinaObj.Kategorija_Naziv)
                    row("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_chosenSirovina.CurrentObject.SirovinaObj.GrupaSir_Naziv)

                    row("os_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.PDV_Grupa_ID)
                    row("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(frm_chosenSirovina.CurrentObject.PDV_Grupa_Name)
                    row("gpdv_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.PDV_Grupa_Postotak)

                    row("os_si_cijena") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.Cijena)
                    row("os_si_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.Kolicina)
                    row("os_tot_osnovica") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.Ukupno_OSNOVICA)
                    row("os_tot_pdv") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.Ukupno_PDV)
                    row("os_tot_ukupno") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.Ukupno_BRUTO)
                    row("os_tot_pov_nak") = mod_convert_data_APP_To_DB_Get_INTEGER(frm_chosenSirovina.CurrentObject.Ukupno_POV_NAK)

                    row.EndEdit()

                    ' The finishing steps match the article path: recalculate totals, redraw the
                    ' header, mark the form dirty and select the new row by its key.
                    RecalculateTotalValues()
                    Redisplay_GridHeader()

                    IsFormDirty = True

                    mod_ultra_grid_SelectRow(UltraGrid_Main, "os_id_pk", CStr(os_id))

                    If UltraGrid_Main.ActiveRow IsNot Nothing Then UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)

                End If

            End If


        Catch ex As Exception
            Dim new_message As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            new_message.ShowDialog()

            ' This tag tells this catch block apart from the one in the article path.
            mod_log_ErrorFileWrite("2504014" + vbNewLine + ex.ToString)

        End Try

    End Sub

End Class
