''' <summary>
''' Closes bills, consumptions and offers for the waiter screens, and handles what follows a close.
''' mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA takes an open bill through
''' dialogs for price level, payment methods, company, person, automatic discounts and due dates,
''' and returns Nothing on any cancel. mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN then checks
''' preconditions on a cls_main_RACUN, optionally runs a stock check and an external payment step,
''' inserts the bill, fills Fisk_zastitni_kod, sends it for fiscalization and prints it.
''' mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA and the last-ID watcher work as a pair: every insert
''' shifts the stored IDs and saves them to a file, and the check refuses a close when the current
''' ID is lower than the previous one. Every step reads shared global configuration objects,
''' var_DatabaseObject and pubCertifikat; the remaining routines restore the table or waiter screen
''' after a close and route printing to POS, A4, PDF or email.
''' </summary>
Module mod_ZAKLJUCAK

    ''' <summary>
    ''' Created once for the module and reachable from any code. The functions below read their
    ''' options from the In_ZakljucakInfoObj parameter they are given, not from this field.
    ''' </summary>
    Public Pub_ZakljucakInfoObj As New cls_main_RACUN_Info

#Region "ZAKLJUCAK_RACUNA_KONOBARA"

    ''' <summary>
    ''' Mutates the open bill passed in and returns the same reference when every dialog ends with
    ''' OK. Any cancel or failed rule returns Nothing. Changes made before an early return stay on
    ''' the object, such as the prices chosen in the first step or the payment set before a company
    ''' or person dialog is cancelled. The caller must therefore not reuse the object as if it were
    ''' untouched. The order of steps matters: the price level comes first, then payment, then the
    ''' article filter, the company and the automatic discounts keyed on payment, and finally the
    ''' person and the dates.
    ''' </summary>
    Public Function mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_PROVJERA_OTVORENOG_RACUNA(New_Racun_Otvoreni_Obj As cls_main_OTVORENI_RACUN, ByVal In_ZakljucakInfoObj As cls_main_RACUN_Info) As cls_main_OTVORENI_RACUN


        ' The price question is asked only when the info object requests it. Otherwise the bill
        ' keeps its current prices.
        If In_ZakljucakInfoObj.Is_Ask_Popustne_Cijene Then
            ' Three outcomes: Yes keeps the current prices, No switches every item to discounted
            ' prices, and closing the dialog any other way cancels the whole close.
            Dim frm As New frm_Input_TWO_OPTIONS(str_UC_Konobar_Select_Zakljucak_PopustneCijene_Desc, str_ZAKLJUCAK_RACUNA_AKTUALNE_CIJENE, str_ZAKLJUCAK_RACUNA_POPUSTNE_CIJENE)
            frm.ShowDialog()

            ' Yes does nothing because the items already carry the current prices.
            If frm.DialogResult = Windows.Forms.DialogResult.Yes Then
                'aktuane cijene - ne radi se nita
            ElseIf frm.DialogResult = Windows.Forms.DialogResult.No Then
                'popustne cijeme

                If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = 1 Then
                    'glavna cijena
                    New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE)

                Else
                    'popusna cijena
                    New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE)
                End If
            Else
                ' Reached for any dialog result other than Yes or No, so a closed or cancelled
                ' dialog aborts the close before any payment data is touched.
                Return Nothing
            End If
        End If


        ' Filled only by the single-payment dialog (and by the category 5 rule below). They decide
        ' later whether the company list (DodajTvrtku) and the person list (DodajOsobu) are shown.
        ' In the split and predefined modes both stay False unless set elsewhere in this function.
        Dim DodajTvrtku As Boolean = False
        Dim DodajOsobu As Boolean = False

        ' Three payment modes are tried in order: one method chosen in a dialog, a split across up
        ' to three methods, or a predefined/default method. When both flags are set,
        ' Is_Vrsta_placanja wins because it is tested first.
        If In_ZakljucakInfoObj.Is_Vrsta_placanja Then
            'na zahtjev klijenta
            Dim frm As New frm_Konobar_OPCIJE_NACINI_PLACANJA
            ' The dialog is filled from the global payment-method table. The same table supplies
            ' the default in the last branch, and mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA checks
            ' its row count.
            frm.SetDataAndDisplay(var_DTable_NACINI_PLACANJA)
            frm.ShowDialog()

            ' Only OK continues. Every other result aborts without changing the payment fields.
            If frm.DialogResult <> Windows.Forms.DialogResult.OK Then Return Nothing

            ' The dialog reports whether the chosen method also needs a company or a person
            ' attached. Those selections happen further down, after the payment discounts.
            DodajTvrtku = frm.Var_R1_TVRTKA_included
            DodajOsobu = frm.Var_R1_OSOBA_included

            ' The header payment is read from the selected grid row's np_id_pk, np_name and
            ' np_category_fk cells. The category ID drives the category 5 and category 3 rules
            ' later in this function, and the printing choice elsewhere.
            New_Racun_Otvoreni_Obj.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.PaymentTypeRow.Cells.Item("np_id_pk").Value)
            New_Racun_Otvoreni_Obj.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.PaymentTypeRow.Cells.Item("np_name").Value)
            New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.PaymentTypeRow.Cells.Item("np_category_fk").Value)

            ' A single payment puts the whole total into slot 1 and marks slots 2 and 3 empty with
            ' ID -1, an empty name and amount 0. For example, a total of 100 gives slot 1 = 100
            ' and 0 in the other two.
            New_Racun_Otvoreni_Obj.Racun_Placanje_1_ID = New_Racun_Otvoreni_Obj.Racun_Placanje_ID
            New_Racun_Otvoreni_Obj.Racun_Placanje_1_Name = New_Racun_Otvoreni_Obj.Racun_Placanje_Name
            New_Racun_Otvoreni_Obj.Racun_Placanje_1_IZNOS = New_Racun_Otvoreni_Obj.Total_Ukupno

            New_Racun_Otvoreni_Obj.Racun_Placanje_2_ID = -1
            New_Racun_Otvoreni_Obj.Racun_Placanje_2_Name = ""
            New_Racun_Otvoreni_Obj.Racun_Placanje_2_IZNOS = 0

            New_Racun_Otvoreni_Obj.Racun_Placanje_3_ID = -1
            New_Racun_Otvoreni_Obj.Racun_Placanje_3_Name = ""
            New_Racun_Otvoreni_Obj.Racun_Placanje_3_IZNOS = 0

            ' For category 5, the configuration can force a person to be chosen even when the
            ' payment dialog did not ask for one.
            If New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = 5 Then
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_REPREZENTACIJA_OBAVEZAN_ODABIR_OSOBE Then
                    DodajOsobu = True
                End If
            End If


        ElseIf In_ZakljucakInfoObj.Is_Vise_Vrsta_Placanja Then
            'odvojena placanja
            Dim row_Ostalo As DataRow = modKonobar_Get_NACIN_PLACANJA_OSTALO_Row()
            ' A split payment needs the extra method row from
            ' modKonobar_Get_NACIN_PLACANJA_OSTALO_Row as the bill header. Without it the user
            ' sees an error and the close stops before the split dialog opens.
            If row_Ostalo Is Nothing Then
                Dim frmMS As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_NoOstaloNP, Enum_MessageBox.MSG_ERROR)
                frmMS.ShowDialog()
                Return Nothing
            End If

            ' The dialog receives the bill total and returns its split in var_ResDTable. Each row
            ' carries Placanje_ID, Placanje_Name, Placanje_Total and Placanje_Cat_ID.
            Dim frm As New frm_Konobar_OPCIJE_NACINI_PLACANJA_VISE()
            frm.var_TOTAL = New_Racun_Otvoreni_Obj.Total_Ukupno
            frm.ShowDialog()

            ' Only Cancel is treated as abort here. Any other result proceeds with whatever rows
            ' the dialog returned.
            If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then Return Nothing

            ' The number of returned rows decides both the header payment and how many of the
            ' three slots are filled.
            Dim br_selectRows As Integer = frm.var_ResDTable.Rows.Count

            ' For any count other than one, the header payment becomes the extra method row and
            ' each real method goes only into the slots. With exactly one row, the header is taken
            ' from that row further down, in Case 1.
            If br_selectRows <> 1 Then
                New_Racun_Otvoreni_Obj.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(row_Ostalo.Item("np_id_pk"))
                New_Racun_Otvoreni_Obj.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(row_Ostalo.Item("np_name"))
                New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(row_Ostalo.Item("np_category_fk"))
            End If


            ' Rows map to slots in order. A count of 0, or more than 3, matches no Case: the slot
            ' fields keep whatever the object already held while the header is still set to the
            ' extra method row.
            Select Case br_selectRows
                Case 1
                    ' Slot amounts are read from Placanje_Total through the integer conversion
                    ' helper, the same as in the other cases.
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(0).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_IZNOS = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_Total"))

                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_ID = -1
                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_Name = ""
                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_IZNOS = 0

                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_ID = -1
                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_Name = ""
                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_IZNOS = 0

                    ' With one split row the bill behaves like a single payment. The header gets
                    ' the row's own ID, name and category, so the automatic discounts and category
                    ' rules below apply to that method.
                    New_Racun_Otvoreni_Obj.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(0).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_Cat_ID"))

                ' Two rows fill slots 1 and 2 and clear slot 3. For example, rows of 60 and 40 on
                ' a total of 100 give slot 1 = 60, slot 2 = 40, and the header is the extra method
                ' row.
                Case 2
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(0).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_IZNOS = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_Total"))

                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(1).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(1).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_IZNOS = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(1).Item("Placanje_Total"))

                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_ID = -1
                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_Name = ""
                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_IZNOS = 0

                ' Three rows fill all slots. The header stays the extra method row set above.
                Case 3
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(0).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_1_IZNOS = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(0).Item("Placanje_Total"))

                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(1).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(1).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_2_IZNOS = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(1).Item("Placanje_Total"))

                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(2).Item("Placanje_ID"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_Name = mod_convert_data_APP_To_DB_Get_TEXT(frm.var_ResDTable.Rows(2).Item("Placanje_Name"))
                    New_Racun_Otvoreni_Obj.Racun_Placanje_3_IZNOS = mod_convert_data_APP_To_DB_Get_INTEGER(frm.var_ResDTable.Rows(2).Item("Placanje_Total"))
            End Select

        Else
            'predefined
            If In_ZakljucakInfoObj.Predefined_Placanje_ID <> -1 Then
                ' A predefined payment is used when the info object carries an ID other than -1.
                ' Its category comes from the info object too, so category-based rules work the
                ' same as with a chosen method.
                New_Racun_Otvoreni_Obj.Racun_Placanje_ID = In_ZakljucakInfoObj.Predefined_Placanje_ID
                New_Racun_Otvoreni_Obj.Racun_Placanje_Name = In_ZakljucakInfoObj.Predefined_Placanje_Name
                New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = In_ZakljucakInfoObj.Predefined_Placanje_Category_ID

                New_Racun_Otvoreni_Obj.Racun_Placanje_1_ID = New_Racun_Otvoreni_Obj.Racun_Placanje_ID
                New_Racun_Otvoreni_Obj.Racun_Placanje_1_Name = New_Racun_Otvoreni_Obj.Racun_Placanje_Name
                New_Racun_Otvoreni_Obj.Racun_Placanje_1_IZNOS = New_Racun_Otvoreni_Obj.Total_Ukupno

                New_Racun_Otvoreni_Obj.Racun_Placanje_2_ID = -1
                New_Racun_Otvoreni_Obj.Racun_Placanje_2_Name = ""
                New_Racun_Otvoreni_Obj.Racun_Placanje_2_IZNOS = 0

                New_Racun_Otvoreni_Obj.Racun_Placanje_3_ID = -1
                New_Racun_Otvoreni_Obj.Racun_Placanje_3_Name = ""
                New_Racun_Otvoreni_Obj.Racun_Placanje_3_IZNOS = 0

            Else
                ' With no predefined ID, the first row of the global payment-method table becomes
                ' the payment. This relies on the table having at least one row; Rows(0) throws on
                ' an empty table.
                New_Racun_Otvoreni_Obj.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(0).Item("np_id_pk"))
                New_Racun_Otvoreni_Obj.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(var_DTable_NACINI_PLACANJA.Rows(0).Item("np_name"))
                New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(0).Item("np_category_fk"))

                New_Racun_Otvoreni_Obj.Racun_Placanje_1_ID = New_Racun_Otvoreni_Obj.Racun_Placanje_ID
                New_Racun_Otvoreni_Obj.Racun_Placanje_1_Name = New_Racun_Otvoreni_Obj.Racun_Placanje_Name
                New_Racun_Otvoreni_Obj.Racun_Placanje_1_IZNOS = New_Racun_Otvoreni_Obj.Total_Ukupno

                New_Racun_Otvoreni_Obj.Racun_Placanje_2_ID = -1
                New_Racun_Otvoreni_Obj.Racun_Placanje_2_Name = ""
                New_Racun_Otvoreni_Obj.Racun_Placanje_2_IZNOS = 0

                New_Racun_Otvoreni_Obj.Racun_Placanje_3_ID = -1
                New_Racun_Otvoreni_Obj.Racun_Placanje_3_Name = ""
                New_Racun_Otvoreni_Obj.Racun_Placanje_3_IZNOS = 0

            End If
        End If


        ' Optional article filter. When it is on and the final header payment ID equals the
        ' configured one, any item whose ar_sifra falls inside the configured range blocks the
        ' close.
        If varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_UKLJUCENO Then
            If varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Placanje_ID = New_Racun_Otvoreni_Obj.Racun_Placanje_ID Then

                Dim art_Sifra As Integer

                For Each rdv As DataRowView In New_Racun_Otvoreni_Obj.Stavke_DView
                    ' The item code comes from each row of the open bill's Stavke_DView, so only
                    ' rows visible through that view are checked.
                    art_Sifra = mod_convert_data_DB_To_APP_Get_INTEGER(rdv.Item("ar_sifra"))

                    ' The range is inclusive at both ends. For example, with a range of 1000 to
                    ' 1999, an item with code 1500 or 1999 stops the close, while 2000 does not.
                    If art_Sifra >= varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_POCETNA And art_Sifra <= varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_ZAVRSNA Then
                        Dim frmMS As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_ERROR_ARTIKLI_ZA_PLACANJE_NOT_ALOWED, Enum_MessageBox.MSG_ERROR)
                        frmMS.ShowDialog()
                        Return Nothing
                    End If
                Next
            End If
        End If

        If DodajTvrtku Then

            ' Companies are loaded fresh from the database (argument -1) each time a company is
            ' needed.
            Dim Osoba_LIST As cls_osn_TVRTKA_List = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
            Dim frmSelect As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frmSelect.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.TVRTKE
            frmSelect.SetData(Osoba_LIST.Lista_DView)
            frmSelect.ShowDialog()
            ' OK copies the selected grid row's tv_* cells onto the bill. Any other result aborts,
            ' so a payment that requires a company cannot close without one.
            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Values are read by column name from the selected grid row. Renaming a column in
                ' the company list query would break these lookups.
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frmSelect.sel_Row.Cells("tv_id_pk").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_ime").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Address_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_adresa").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Address_Number = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_adresa_broj").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Mjesto_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_mjesto").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_mjesto_postanski_broj").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Drzava = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_state").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Email = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_email").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Kontakt_Osoba = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_kontakt_osoba").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_MB = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_maticni_broj").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_OIB = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_oib").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Sifra = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_sifra").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Drzava = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_state").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_porezni_broj").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Email = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_email").Value)
                New_Racun_Otvoreni_Obj.Racun_Tvrtka_Kontakt_Osoba = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_kontakt_osoba").Value)
            Else
                Return Nothing
            End If
        End If

        'AUTOMATSKI SET POPUSTI
        If New_Racun_Otvoreni_Obj.Racun_Placanje_ID = varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_ID Then
            ' Automatic discount for the first configured payment ID. An index of 0 means no
            ' discount. An index of 4 applies a percentage to all items. Any other index is cast
            ' to Enum_SISTEMSKI_POPUST_TYPE and applied as a price-level discount.
            If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX <> 0 Then
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX = 4 Then
                    ' A percentage of 0 or -1 is treated as "not set", so nothing is applied.
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK <> 0 And varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK <> -1 Then
                        New_Racun_Otvoreni_Obj.Set_Popust_POSTOTAK_ALL(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK)
                    End If
                Else
                    ' The same configuration value picks between the GLAVNA and POPUSTNA variants
                    ' in all four automatic discount blocks: 1 chooses the GLAVNA method and
                    ' anything else the POPUSTNA one.
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = 1 Then
                        'glavna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                    Else
                        'popusna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                    End If
                End If
            End If
        End If

        ' Same rule for the second configured payment ID. The blocks run one after another, so if
        ' one payment ID is configured in several slots, every matching block calls its Set_Popust
        ' method in turn.
        If New_Racun_Otvoreni_Obj.Racun_Placanje_ID = varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_ID_2 Then
            If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2 <> 0 Then
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2 = 4 Then
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2 <> 0 And varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2 <> -1 Then
                        New_Racun_Otvoreni_Obj.Set_Popust_POSTOTAK_ALL(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2)
                    End If
                Else
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = 1 Then
                        'glavna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2, Enum_SISTEMSKI_POPUST_TYPE))
                    Else
                        'popusna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2, Enum_SISTEMSKI_POPUST_TYPE))
                    End If
                End If
            End If
        End If

        ' Same rule for the third configured payment ID.
        If New_Racun_Otvoreni_Obj.Racun_Placanje_ID = varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_ID_3 Then
            If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3 <> 0 Then
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3 = 4 Then
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3 <> 0 And varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3 <> -1 Then
                        New_Racun_Otvoreni_Obj.Set_Popust_POSTOTAK_ALL(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3)
                    End If
                Else
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = 1 Then
                        'glavna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3, Enum_SISTEMSKI_POPUST_TYPE))
                    Else
                        'popusna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3, Enum_SISTEMSKI_POPUST_TYPE))
                    End If
                End If
            End If
        End If


        ' Category 5 payments get their own automatic discount after the payment-ID discounts,
        ' with the same 0 / 4 / other index rule.
        If New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = 5 Then
            'AUTOMATSKI SET POPUSTI
            If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX <> 0 Then
                ' Index 4 uses the configured category percentage, skipped again when it is 0 or
                ' -1.
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX = 4 Then
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK <> 0 And varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK <> -1 Then
                        New_Racun_Otvoreni_Obj.Set_Popust_POSTOTAK_ALL(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK)
                    End If
                Else
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = 1 Then
                        'glavna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                    Else
                        'popusna cijena
                        New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                    End If
                End If
            End If
        End If


        ' Person selection runs after all payment-based discounts, so a person discount is applied
        ' last.
        If DodajOsobu Then

            ' People are loaded fresh from the database (argument -1) for the selection form.
            Dim Osoba_LIST As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
            Dim frm As New frm_Pub_SELECT_OSOBA
            frm.Osobe_LIST = Osoba_LIST
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The selected person object supplies ID, name, address, place, note and OIB for
                ' the bill header.
                New_Racun_Otvoreni_Obj.Racun_Narucitelj_ID = frm.Var_SelNarucitelj.ID
                New_Racun_Otvoreni_Obj.Racun_Narucitelj_Name = frm.Var_SelNarucitelj.Naziv
                New_Racun_Otvoreni_Obj.Racun_Narucitelj_Adresa = frm.Var_SelNarucitelj.Adresa
                New_Racun_Otvoreni_Obj.Racun_Narucitelj_Mjesto = frm.Var_SelNarucitelj.Mjesto
                New_Racun_Otvoreni_Obj.Racun_Narucitelj_Napomena = frm.Var_SelNarucitelj.Zabiljeska
                New_Racun_Otvoreni_Obj.Racun_Narucitelj_OIB = frm.Var_SelNarucitelj.OIB

                'AUTOMATSKI SET POPUSTI
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_OSOBA_POPUST_INDEX <> 0 Then
                    ' For persons, index 4 applies the selected person's own Popust value rather
                    ' than a configured percentage. It is skipped when that value is 0 or -1.
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_OSOBA_POPUST_INDEX = 4 Then
                        If frm.Var_SelNarucitelj.Popust <> 0 And frm.Var_SelNarucitelj.Popust <> -1 Then
                            New_Racun_Otvoreni_Obj.Set_Popust_POSTOTAK_ALL(frm.Var_SelNarucitelj.Popust)
                        End If
                    Else

                        ' Any other non-zero index applies the configured price-level discount
                        ' through the same GLAVNA/POPUSTNA switch as the blocks above.
                        If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = 1 Then
                            'glavna cijena
                            New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_OSOBA_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                        Else
                            'popusna cijena
                            New_Racun_Otvoreni_Obj.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_RACUN_OSOBA_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                        End If
                    End If
                End If

            Else
                ' Cancelling the person dialog aborts the close, even though payment and discounts
                ' have already been written to the object.
                Return Nothing
            End If
        End If

        ' Category 3 payments can require due and delivery dates, but only when the configuration
        ' flag asks for the date dialog.
        If New_Racun_Otvoreni_Obj.Racun_Placanje_MainCategory_ID = 3 Then
            'transakcijski - ASK DOSPIJECE
            If varConfig_RAD_RACUNI.varConfig_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA Then
                Dim frm As New Frm_DATUM_DOSPIJECA_ISPORUKE
                ' Both dates start in the dialog at the current moment and at seven days later.
                frm.SetData(Now, Now.AddDays(7))
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Each date is rebuilt from year, month and day, so the time of day the dialog
                    ' returns is dropped.
                    New_Racun_Otvoreni_Obj.Nadnevak_Dospijece = New Date(frm.Current_NADNEVAK_DOSPIJECA.Year, frm.Current_NADNEVAK_DOSPIJECA.Month, frm.Current_NADNEVAK_DOSPIJECA.Day)
                    New_Racun_Otvoreni_Obj.Nadnevak_Isporuka = New Date(frm.Current_NADNEVAK_ISPORUKE.Year, frm.Current_NADNEVAK_ISPORUKE.Month, frm.Current_NADNEVAK_ISPORUKE.Day)
                Else
                    Return Nothing
                End If
            End If
        End If

        ' The same object that came in, now carrying payment, customer, discount and date data.
        Return New_Racun_Otvoreni_Obj

    End Function

    ''' <summary>
    ''' Turns a prepared cls_main_RACUN into a stored, fiscalized and printed invoice. A failed
    ''' check or a cancel returns Nothing and nothing is saved. Once the insert has run, the invoice
    ''' exists even if later fiscalization fails. Errors are rethrown as a new Exception that keeps
    ''' only the message.
    ''' </summary>
    Public Function mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(ByVal New_Racun_Archive_Obj As cls_main_RACUN, In_ZakljucakInfoObj As cls_main_RACUN_Info) As cls_main_RACUN
        Try

            'PROVJERE
            If varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_ARHIVA Then
                ' In archive program status no invoice may be closed. The user sees why and
                ' nothing else runs.
                Dim frmInfo As New frm_Pub_MESSAGEBOX("Akcija zaključka računa nije dozvoljena! Blue POS program je u ARHIVA modu rada. Za izdavanje fiskalnih računa, potrebno je obnoviti Blue POS licencu!", Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' The configured business year must match the current calendar year. Otherwise the
            ' close stops and the program must be restarted.
            If Not var_Config_DBASE.CurrentBussinessYear = Now.Year Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX("Blue POS ne dozvoljava zaključak računa jer poslovna godina u sistemu nije jednaka poslovnoj godini Blue POS instance. Potrebno je napraviti izlaz iz programa te ga ponovno pokrenuti zbog otvaranja nove poslovne godine!", Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' The waiter's OIB on the invoice must pass mod_public_Check_OIB_OK before anything is
            ' saved.
            Dim RESULT_IS_OIB_OK As Boolean = mod_public_Check_OIB_OK(New_Racun_Archive_Obj.Konobar_OIB)
            If RESULT_IS_OIB_OK = False Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX("Blue POS ne dozvoljava zaključak računa jer OIB konobara nije ispravan. Izmjenite OIB trenutnog konobara te ponovno izvršite izdavanje računa!", Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' Shared precondition check: an empty string means allowed, and any other text is
            ' shown as the error.
            Dim RESULT_DOZVOLJENA_IZDAVANJA_RACUNA As String = mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA()
            If RESULT_DOZVOLJENA_IZDAVANJA_RACUNA <> "" Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX(RESULT_DOZVOLJENA_IZDAVANJA_RACUNA, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' An invoice with no item rows in StavkeRacunaDTable cannot be closed.
            If New_Racun_Archive_Obj.StavkeRacunaDTable.Rows.Count = 0 Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' Fiskalizacija_Check_Errors returns an empty string when the items' fiscal data is
            ' consistent, or a message to show otherwise.
            Dim RESULT_GET_FiskTaxes As String = New_Racun_Archive_Obj.Fiskalizacija_Check_Errors()
            If RESULT_GET_FiskTaxes <> "" Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX(RESULT_GET_FiskTaxes, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' A non-empty description from FiskInfo_Get_BrojSatiNefiskaliziranihRacuna_Description
            ' blocks the close. This check runs before any stock or payment step.
            Dim DESCRIPTION_BrojSatiNefiskaliziranihRacuna As String = FiskInfo_Get_BrojSatiNefiskaliziranihRacuna_Description()
            If DESCRIPTION_BrojSatiNefiskaliziranihRacuna <> "" Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX(DESCRIPTION_BrojSatiNefiskaliziranihRacuna, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' The stock check runs only when the configuration value is non-zero. The same value
            ' is cast to Enum_ProvjeraDostupnostiSkladista to set how the report form behaves.
            If varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA <> 0 Then

                ' The background check works on a copy of the item table, so the worker never
                ' touches the invoice's own table.
                Dim stavkeRacuna_DTable_RAWCOPY As DataTable = New_Racun_Archive_Obj.StavkeRacunaDTable.Copy

                ' The wait form runs the check given by enum_IndexDBAction, with the copied table
                ' passed as ArgumentObj_1.
                Dim frmProgress As New frm_Pub_WAIT_BW_MAIN
                frmProgress.enum_IndexDBAction = Enum_DB_Wait.PROVJERA_DOSTUPNOSTI_SIROVINA
                frmProgress.ArgumentObj_1 = stavkeRacuna_DTable_RAWCOPY

                frmProgress.ShowDialog()
                ' With OK and at least one unavailable item, the report is shown and the close
                ' continues only if that form returns OK. Abort shows the worker's error message
                ' and stops. Other results let the close continue.
                If frmProgress.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim resObj As cls_sklad_REPORT_Dostupnost_Info = frmProgress.ResObj

                    If resObj.Broj_Sirovina_NEDOSTUPNI <> 0 Then
                        Dim frmSel As New frm_Skladiste_Report_DOSTUPNOST_INFO(CType(varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA, Enum_ProvjeraDostupnostiSkladista))
                        frmSel.SetData(resObj)
                        frmSel.ShowDialog()

                        If frmSel.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Return Nothing
                        End If
                    End If
                ElseIf frmProgress.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim frmMsg As New frm_Pub_MESSAGEBOX(frmProgress.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR) '////////////LANGUAGE/////////////////
                    frmMsg.ShowDialog()
                    Return Nothing
                End If

            End If

            Dim paragon_broj As String = ""
            ' A paragon number is asked for only when requested. Input is limited to 50 characters
            ' and semicolons are removed. The keyboard's cancel marker aborts the close.
            If In_ZakljucakInfoObj.Is_Paragon Then
                Dim str_user_response As String = mod_Input_INSERT_TEXT("", 50, str_UC_Konobar_KeyboardMsg_INSERT_PARAGON_BROJ)
                If str_user_response <> str_SYS_KEYBOARD_CANCELED Then
                    paragon_broj = str_user_response.Replace(";", "")
                Else
                    Return Nothing
                End If
            End If

            'PROVJERE OK

            'RACUN - ADDITIONAL DATA
            New_Racun_Archive_Obj.Nadnevak_Vrijeme = Now
            ' The work date comes from mod_public_Get_NadnevakRada_From_DateTime rather than the
            ' calendar date of the timestamp.
            New_Racun_Archive_Obj.Nadnevak_Dan = mod_public_Get_NadnevakRada_From_DateTime(Now())
            ' The invoice is bound to this till's ID from the till configuration.
            New_Racun_Archive_Obj.Kasa_ID = varConfig_KASA_INFO.Kasa_ID

            'recal
            New_Racun_Archive_Obj.Recalculate_ALL()


            'M2PAY

            Dim result_M2Pay_pay As cls_M2PAY_RESULT = Nothing
            ' The external payment step runs only when it is enabled, its configured payment ID
            ' equals the invoice's header payment, and automatic charging is on.
            If varConfig_M2PAY.M2Pay_IsUsed = True Then
                If varConfig_M2PAY.M2Pay_Placanje_ID = New_Racun_Archive_Obj.Racun_Placanje_ID Then
                    If varConfig_M2PAY.M2Pay_AutoNaplata Then

                        Dim SettingM2PAY_obj As New cls_M2PAY_SALE

                        '//NAPOJNICE
                        Select Case varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA
                            ' The tip mode from configuration: 0 sends the sale without a tip, 1
                            ' asks the user, and 2 always includes a tip. Other values leave the
                            ' tip settings at the cls_M2PAY_SALE defaults.
                            Case 0  'ne koriste se napojnice
                                SettingM2PAY_obj.Var_tip_included = False
                            Case 1  'pitati da/ne (razlicita opcija za staru verziju)

                                ' Yes includes a tip with the configured footer text and five
                                ' percentage choices. No excludes the tip. Closing the dialog any
                                ' other way aborts the close before any charge is made.
                                Dim frmN As New frm_Input_TWO_OPTIONS(str_UC_Konobar_M2Pay_Option_NAPOJNICE_MAIN, str_UC_Konobar_M2Pay_Option_SA_NAPOJNICOM, str_UC_Konobar_M2Pay_Option_BEZ_NAPOJNICE)
                                frmN.ShowDialog()
                                If frmN.DialogResult = Windows.Forms.DialogResult.Yes Then
                                    SettingM2PAY_obj.Var_tip_included = True
                                    SettingM2PAY_obj.Var_tip_enterAmountEnabled = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE
                                    SettingM2PAY_obj.Var_tip_skipEnabled = True
                                    SettingM2PAY_obj.Var_tip_footext_text = varConfig_M2PAY.M2Pay_FOOTER_TEXT
                                    SettingM2PAY_obj.Var_tip_percentage_1 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1
                                    SettingM2PAY_obj.Var_tip_percentage_2 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2
                                    SettingM2PAY_obj.Var_tip_percentage_3 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3
                                    SettingM2PAY_obj.Var_tip_percentage_4 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4
                                    SettingM2PAY_obj.Var_tip_percentage_5 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5

                                ElseIf frmN.DialogResult = Windows.Forms.DialogResult.No Then
                                    SettingM2PAY_obj.Var_tip_included = False
                                Else
                                    Return Nothing
                                End If

                            ' Same settings as the Yes answer above, applied without asking.
                            Case 2  'obaveznaNapojnica

                                SettingM2PAY_obj.Var_tip_included = True
                                SettingM2PAY_obj.Var_tip_enterAmountEnabled = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE
                                SettingM2PAY_obj.Var_tip_skipEnabled = True
                                SettingM2PAY_obj.Var_tip_footext_text = varConfig_M2PAY.M2Pay_FOOTER_TEXT
                                SettingM2PAY_obj.Var_tip_percentage_1 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1
                                SettingM2PAY_obj.Var_tip_percentage_2 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2
                                SettingM2PAY_obj.Var_tip_percentage_3 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3
                                SettingM2PAY_obj.Var_tip_percentage_4 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4
                                SettingM2PAY_obj.Var_tip_percentage_5 = varConfig_M2PAY.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5

                        End Select

                        ' An empty ErrorMessage means the payment succeeded. The "#CANCELED#"
                        ' marker aborts silently, and any other text is shown first. Every failure
                        ' returns before the invoice is inserted.
                        result_M2Pay_pay = mod_Custom_M2PAY.StartOption_M2PAY(New_Racun_Archive_Obj, SettingM2PAY_obj)
                        If result_M2Pay_pay.ErrorMessage <> "" Then
                            If result_M2Pay_pay.ErrorMessage <> "#CANCELED#" Then
                                Dim frmMesB As New frm_Pub_MESSAGEBOX(result_M2Pay_pay.ErrorMessage, Enum_MessageBox.MSG_ERROR)
                                frmMesB.ShowDialog()
                            End If
                            Return Nothing
                        End If
                    End If
                End If
            End If

            ' A non-zero tip from the transaction is stored as a tip record paid with the
            ' invoice's own payment method. It gets its own payment letter and a new GUID, and is
            ' marked as not a delayed delivery.
            If Not result_M2Pay_pay Is Nothing Then
                If result_M2Pay_pay.M2Pay_Obj_TRANSACTION_RESULT.Var_PRINT_Tip <> 0 Then
                    New_Racun_Archive_Obj.Fisk_Nap_Iznos = result_M2Pay_pay.M2Pay_Obj_TRANSACTION_RESULT.Var_PRINT_Tip
                    New_Racun_Archive_Obj.Fisk_Nap_Placanje_ID = New_Racun_Archive_Obj.Racun_Placanje_ID
                    New_Racun_Archive_Obj.Fisk_Nap_Placanje_Name = New_Racun_Archive_Obj.Racun_Placanje_Name
                    New_Racun_Archive_Obj.Fisk_Nap_Placanje_MainCategory_ID = New_Racun_Archive_Obj.Racun_Placanje_MainCategory_ID
                    ' The payment-type letter comes from the category ID, the same mapping used
                    ' for the invoice's Fisk_fis_np below.
                    New_Racun_Archive_Obj.Fisk_Nap_np = mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(New_Racun_Archive_Obj.Fisk_Nap_Placanje_MainCategory_ID)
                    New_Racun_Archive_Obj.Fisk_Nap_NaknadnaDostava = False
                    New_Racun_Archive_Obj.Fisk_Nap_vrijeme_slanja = Now
                    New_Racun_Archive_Obj.Fisk_Nap_uuid = Guid.NewGuid().ToString()
                End If
            End If


            'ZAVRSNO PROVJERE PRIJE SNIMANJA U BAZU - ONE KOJE DIREKTNO UTJEČU NA PODATKE U BAZI
            New_Racun_Archive_Obj.Recalculate_STAVKE_FOR_FISKALIZACIJA_2()
            ' Items are recalculated for fiscalization and then checked. This is done after all
            ' discounts and any tip, and before the fiscalization type is decided from the
            ' invoice.
            New_Racun_Archive_Obj.Recalculate_STAVKE_FOR_FISKALIZACIJA_2_CHECK()
            ' The type decides everything that follows. FISKALIZACIJA_1 gets a uuid, a
            ' Fisk_zastitni_kod and is sent here, FISKALIZACIJA_2 is sent through
            ' ZAKLJUCAK_RACUNA_SALJI_E_RACUN after printing, and any other type only saves and
            ' prints.
            Dim fiskalizacijaType As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(New_Racun_Archive_Obj)
            If fiskalizacijaType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                ' A new uuid is created only for FISKALIZACIJA_1. Other types store an empty uuid.
                New_Racun_Archive_Obj.Fisk_uuid = Guid.NewGuid().ToString()
            Else
                New_Racun_Archive_Obj.Fisk_uuid = ""
            End If
            ' The fiscal header is reset to the values of a new, non-storno invoice. Storno sign
            ' is empty, source invoice is -1, Fisk2_* fields are empty, and the sending time stays
            ' Nothing until a send happens.
            New_Racun_Archive_Obj.Fisk_ozn_pos_pros = varConfig_FISKALIZACIJA.v_PoslProstor
            New_Racun_Archive_Obj.Fisk_ozn_nap_uredaja = varConfig_FISKALIZACIJA.v_NapUredaj
            New_Racun_Archive_Obj.Fisk_fis_np = mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(New_Racun_Archive_Obj.Racun_Placanje_MainCategory_ID)
            New_Racun_Archive_Obj.Fisk_storno_sign = ""
            New_Racun_Archive_Obj.Fisk_racun_source_id = -1
            ' The paragon number gathered above, or an empty string when none was asked for.
            New_Racun_Archive_Obj.Fisk_fis_paragon_broj = paragon_broj
            New_Racun_Archive_Obj.Fisk_zastitni_kod = ""
            New_Racun_Archive_Obj.Fisk2_ID = ""
            New_Racun_Archive_Obj.Fisk2_STATUS = ""
            New_Racun_Archive_Obj.Fisk2_MESSAGE = ""
            New_Racun_Archive_Obj.Fisk2_ERROR = ""
            New_Racun_Archive_Obj.Fisk2_POSREDNIK = ""
            New_Racun_Archive_Obj.Fisk_Type = fiskalizacijaType
            New_Racun_Archive_Obj.U_Sustavu_PDVa = varConfig_FISKALIZACIJA.v_U_Sustavu_PDV
            New_Racun_Archive_Obj.Fisk_naknadna_dostava = False
            New_Racun_Archive_Obj.Fisk_fis_vrijeme_slanja = Nothing

            'DB Insert for result
            Try
                ' The object returned by the insert replaces the local one. The code after this
                ' line uses its Racun_ID and Racun_Broj.
                New_Racun_Archive_Obj = var_DatabaseObject.DBase_Konobar_Insert_RACUN_ALL(New_Racun_Archive_Obj)
                ' The watcher is updated right after the insert, before any fiscal work, so the ID
                ' order check in mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA sees every stored
                ' invoice.
                mod_Zakljucak_Save_RACUN_LAST_ID_WATCHER(New_Racun_Archive_Obj.Racun_ID)

                'NEKE DODATNE FISKALIZACIJE         
                If fiskalizacijaType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                    ' Fisk_zastitni_kod is computed from the company OIB, timestamp, number,
                    ' premises, device and total of the inserted invoice. It therefore has to
                    ' follow the insert, and it is saved with a separate update keyed on Racun_ID.
                    New_Racun_Archive_Obj.Fisk_zastitni_kod = pubCertifikat.Dohvati_ZASTITNI_KOD(varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB, New_Racun_Archive_Obj.Nadnevak_Vrijeme, New_Racun_Archive_Obj.Racun_Broj, New_Racun_Archive_Obj.Fisk_ozn_pos_pros, New_Racun_Archive_Obj.Fisk_ozn_nap_uredaja, New_Racun_Archive_Obj.Total_Ukupno)
                    Dim ID_result_4 As Integer = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ZKI(New_Racun_Archive_Obj.Racun_ID, New_Racun_Archive_Obj.Fisk_zastitni_kod)
                End If

                'END NEKE DODATNE FISKALIZACIJE  


            Catch ex As Exception
                ' Any failure in the insert or the Fisk_zastitni_kod update is rethrown with the
                ' invoice-error prefix, and the outer handler rethrows it again.
                Throw New Exception(str_UC_Konobar_MsgBox_ERROR_IZDAVANJE_RACUNA & vbNewLine & ex.Message)
            End Try

            'M2PAY
            If Not result_M2Pay_pay Is Nothing Then
                ' The payment transaction can only be stored after the insert, because it is
                ' linked to the new Racun_ID.
                If Not result_M2Pay_pay.M2Pay_Obj_TRANSACTION_RESULT Is Nothing Then
                    result_M2Pay_pay.M2Pay_Obj_TRANSACTION_RESULT.m2pay_rz_id_fk = New_Racun_Archive_Obj.Racun_ID
                    var_DatabaseObject.DBase_Custom_M2PAY_Insert_Transakcija(result_M2Pay_pay.M2Pay_Obj_TRANSACTION_RESULT)
                End If
            End If

            'FISKALIZACIJA SLANJE
            If fiskalizacijaType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then

                ' When sending is disabled, the invoice stays unsent and only the main form's
                ' unsent-count display is refreshed.
                If varConfig_FISKALIZACIJA.v_UseFiskalizacija Then
                    New_Racun_Archive_Obj.Fisk_naknadna_dostava = False
                    New_Racun_Archive_Obj.Fisk_fis_vrijeme_slanja = Now


                    ' The wait form sends this single invoice and exposes the updated object and
                    ' any system error once it closes.
                    Dim frmFisk2 As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.RACUN_SINGLE, New_Racun_Archive_Obj, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                    frmFisk2.ShowDialog()

                    Dim rez_Obj As cls_main_RACUN = frmFisk2.var_ResultObject

                    ' A returned object replaces the invoice. Without one, the delivery flag and
                    ' sending time are cleared.
                    If rez_Obj IsNot Nothing Then
                        New_Racun_Archive_Obj = rez_Obj
                    Else
                        New_Racun_Archive_Obj.Fisk_naknadna_dostava = False
                        New_Racun_Archive_Obj.Fisk_fis_vrijeme_slanja = Nothing
                    End If

                    ' A system error (Var_ErrorDescription) and a server rejection (Fisk_greska)
                    ' are both shown and refresh the unsent counter. Only a clean response writes
                    ' the fiscal result to the archive with
                    ' DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE.
                    If frmFisk2.Var_ErrorDescription <> "" Then
                        ' The counter is refreshed before the message, so the main form already
                        ' shows the new unsent invoice.
                        memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()

                        Dim frmInfo As New frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA(str_UC_Konobar_LblStat_FiskError_SYS_ERROR & " : " & frmFisk2.Var_ErrorDescription) '//////////////LANGUAGE///////////////
                        frmInfo.ShowDialog()
                    Else
                        If New_Racun_Archive_Obj.Fisk_greska <> "" Then
                            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()

                            ' The server error text includes the processing time in day.month.year
                            ' hours:minutes:seconds form.
                            Dim frmInfo As New frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA(str_UC_Konobar_LblStat_FiskError_SERVER_ERROR & " : " & str_UC_Konobar_LblStat_FiskError_VRIJEME_OBRADE & " " & New_Racun_Archive_Obj.Fisk_fis_vrijeme_obrade.ToString("dd.MM.yyyy HH:mm:ss") & " - " & New_Racun_Archive_Obj.Fisk_greska)
                            frmInfo.ShowDialog()

                        Else
                            'OK
                            New_Racun_Archive_Obj = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE(New_Racun_Archive_Obj)
                        End If

                    End If
                Else
                    'SYSTEM za fiskalizaciju nije aktivan
                    memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
                End If
            Else
                'nema fiskalizacija
                'nista ne radi se
            End If


            'AKCIJA TISAK
            mod_Zakljucak_StartOption_TISAK_RACUNA(New_Racun_Archive_Obj)


            ' FISKALIZACIJA_2 invoices are sent after printing, followed by the same counter
            ' refresh.
            If fiskalizacijaType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_2 Then
                ZAKLJUCAK_RACUNA_SALJI_E_RACUN(New_Racun_Archive_Obj)
                memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
            End If

            ' The stored invoice, including any fiscal data written during sending.
            Return New_Racun_Archive_Obj
        Catch ex As Exception
            ' Only the message is passed on. The original exception type and stack trace are not
            ' kept.
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Closes a consumption for a chosen person. It applies person discounts, stamps time and till,
    ''' inserts it, and prints one or two copies depending on configuration. Unlike the invoice
    ''' close, errors are shown and logged here, and the function returns Nothing instead of
    ''' throwing.
    ''' </summary>
    Public Function mod_Zakljucak_StartOption_ZAKLJUCAK_KONZUMACIJE(ByVal in_KonzumacijaObj As cls_man_KONZUMACIJA_Item) As cls_man_KONZUMACIJA_Item
        Try

            'PROVJERE

            If varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_ARHIVA Then
                ' The same archive-status block as for invoices.
                Dim frmInfo As New frm_Pub_MESSAGEBOX("Akcija zaključka konzumacije nije dozvoljena! Blue POS program je u ARHIVA modu rada. Za izdavanje konzumacije, potrebno je obnoviti Blue POS licencu!", Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return Nothing
            End If

            ' This is the caller's object, not a copy. Fields set before a later failure stay
            ' visible to the caller.
            Dim KonzumacijaObj As cls_man_KONZUMACIJA_Item = in_KonzumacijaObj

            'OSOBA NARUCITELJ - CURRENT
            Dim Osoba_LIST As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
            ' A person must be chosen. There is no path that saves a consumption without one.
            Dim frmSelect As New frm_Pub_SELECT_OSOBA
            frmSelect.Osobe_LIST = Osoba_LIST

            frmSelect.ShowDialog()
            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Only the person's ID and name are copied, unlike the invoice path, which also
                ' copies address, place, note and OIB.
                KonzumacijaObj.Narucitelj_ID = frmSelect.Var_SelNarucitelj.ID
                KonzumacijaObj.Narucitelj_Name = frmSelect.Var_SelNarucitelj.Naziv

                'AUTOMATSKI SET POPUSTI 
                If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX <> 0 Then
                    ' Index 4 uses the person's own Popust, skipped when it is 0 or -1. Any other
                    ' non-zero index uses the single price-level method of the consumption object,
                    ' with no GLAVNA/POPUSTNA switch.
                    If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX = 4 Then
                        If frmSelect.Var_SelNarucitelj.Popust <> 0 And frmSelect.Var_SelNarucitelj.Popust <> -1 Then
                            KonzumacijaObj.Set_Popust_POSTOTAK_ALL(frmSelect.Var_SelNarucitelj.Popust)
                        End If
                    Else
                        KonzumacijaObj.Set_Popust_POPUSTNE_CIJENE_ALL(CType(varConfig_NIVO_CIJENA_POSTAVKE.varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX, Enum_SISTEMSKI_POPUST_TYPE))
                    End If
                End If

            Else
                ' A cancelled selection returns before anything is saved or printed.
                Return Nothing
            End If

            KonzumacijaObj.Vrijeme = Now
            ' The work date comes from the same helper the invoice close uses.
            KonzumacijaObj.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(Now())
            KonzumacijaObj.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
            KonzumacijaObj.Kasa_Name = varConfig_KASA_INFO.Kasa_Name


            'snimanje
            var_DatabaseObject.DBase_Konobar_Insert_KONZUMACIJA_ALL(KonzumacijaObj)


            'PRINT OPTIONS
            If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_ISPIS_NA_PRINTER Then

                ' Printing happens only after the insert, and only when consumption printing is
                ' enabled. The duplicate setting adds a second identical copy.
                Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, KonzumacijaObj.Total_Ukupno)
                frmPrint.SetPrintObjectAndIndex(KonzumacijaObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA)
                frmPrint.ShowDialog()

                If varConfig_IZGLED_KONZUMACIJE.var_CONFIG_Printer_KONZUMACIJA_DUPLI_ISPIS Then
                    Dim frmPrint2 As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, KonzumacijaObj.Total_Ukupno)
                    frmPrint2.SetPrintObjectAndIndex(KonzumacijaObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA)
                    frmPrint2.ShowDialog()
                End If


            End If
            'END PRINT OPTIONS

            Return KonzumacijaObj

        Catch ex As Exception

            ' Any error, including one from the insert, is shown to the user.
            Dim frmE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmE.ShowDialog()

            ' The full exception text is written to the error log under this routine's own code.
            mod_log_ErrorFileWrite("5566219000" & vbNewLine & ex.ToString)

            ' Callers see Nothing for both a cancel and a failure.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves and fiscalizes an invoice without any dialogs. Results go into Error_Desc_Fisk instead
    ''' of message boxes. Only the type, the Fisk2_* fields and the VAT flag are set here, so the
    ''' caller must already have filled the other fiscal header fields, such as uuid, premises and
    ''' device.
    ''' </summary>
    Public Function mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN(ByVal inRacun As cls_main_RACUN) As cls_main_RACUN

        Try
            ' Cleared first, so an empty Error_Desc_Fisk after return means no fiscal error was
            ' recorded in this call.
            inRacun.Error_Desc_Fisk = ""

            Dim fiskalizacijaType As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(inRacun)

            inRacun.Fisk2_ID = ""
            inRacun.Fisk2_STATUS = ""
            inRacun.Fisk2_MESSAGE = ""
            inRacun.Fisk2_ERROR = ""
            inRacun.Fisk2_POSREDNIK = ""
            inRacun.Fisk_Type = fiskalizacijaType
            inRacun.U_Sustavu_PDVa = varConfig_FISKALIZACIJA.v_U_Sustavu_PDV

            'DB Insert for result
            Try
                ' The object returned by the insert replaces the input, as in the interactive
                ' close. The watcher is updated straight after.
                inRacun = var_DatabaseObject.DBase_Konobar_Insert_RACUN_ALL(inRacun)
                mod_Zakljucak_Save_RACUN_LAST_ID_WATCHER(inRacun.Racun_ID)

                'NEKE DODATNE FISKALIZACIJE         
                If fiskalizacijaType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                    ' Computed after the insert from the stored number and total, then saved with
                    ' a separate update.
                    inRacun.Fisk_zastitni_kod = pubCertifikat.Dohvati_ZASTITNI_KOD(varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB, inRacun.Nadnevak_Vrijeme, inRacun.Racun_Broj, inRacun.Fisk_ozn_pos_pros, inRacun.Fisk_ozn_nap_uredaja, inRacun.Total_Ukupno)
                    Dim ID_result_4 As Integer = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ZKI(inRacun.Racun_ID, inRacun.Fisk_zastitni_kod)
                End If
                'END NEKE DODATNE FISKALIZACIJE  

            Catch ex As Exception
                Throw New Exception(str_UC_Konobar_MsgBox_ERROR_IZDAVANJE_RACUNA & vbNewLine & ex.Message)
            End Try

            ' Set for every type. For non-FISKALIZACIJA_1 invoices, or when sending is disabled,
            ' these values stay on the returned object.
            inRacun.Fisk_naknadna_dostava = False
            inRacun.Fisk_fis_vrijeme_slanja = Now

            'FISKALIZACIJA SLANJE
            If fiskalizacijaType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then

                If varConfig_FISKALIZACIJA.v_UseFiskalizacija Then


                    Dim frmFisk2 As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.RACUN_SINGLE, inRacun, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                    ' Runs the form's work routine directly on the calling thread without showing
                    ' the form. The call blocks until sending finishes.
                    frmFisk2.bw_main_DoWork(Nothing, Nothing)

                    ' A result object replaces the invoice. Without one, the sending flags are
                    ' cleared.
                    Dim rez_Obj As cls_main_RACUN = frmFisk2.var_ResultObject

                    If rez_Obj IsNot Nothing Then
                        inRacun = rez_Obj
                    Else
                        inRacun.Fisk_naknadna_dostava = False
                        inRacun.Fisk_fis_vrijeme_slanja = Nothing
                    End If

                    If frmFisk2.Var_ErrorDescription <> "" Then
                        ' A system error is recorded as text built from the storno-list prefix,
                        ' the system-error label and the form's error. The sending time is cleared
                        ' so the invoice does not look sent.
                        inRacun.Error_Desc_Fisk = frm_Kon_ListaRacuna_FiskError_STORNO & " - " & frmManag_ChPayType_MsgBox_FiskError_SYSTEM_ERROR & " - " & frmFisk2.Var_ErrorDescription
                        inRacun.Fisk_fis_vrijeme_slanja = Nothing
                    Else
                        If inRacun.Fisk_greska <> "" Then
                            ' A server rejection is recorded the same way, with the processing
                            ' time and Fisk_greska.
                            inRacun.Error_Desc_Fisk = frm_Kon_ListaRacuna_FiskError_STORNO & " - " & frmManag_ChPayType_MsgBox_FiskError_SERVER_ERROR & " : " & str_UC_Konobar_LblStat_FiskError_VRIJEME_OBRADE & " " & inRacun.Fisk_fis_vrijeme_obrade.ToString("dd.MM.yyyy HH:mm:ss") & " - " & inRacun.Fisk_greska
                            inRacun.Fisk_fis_vrijeme_slanja = Nothing
                        Else
                            'OK
                            inRacun = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE(inRacun)
                        End If

                    End If
                Else
                    'SYSTEM za fiskalizaciju nije aktivan
                End If
            Else
                'nema fiskalizacija
                'nista ne radi se
            End If


            ' Returns the stored invoice. The caller must check Error_Desc_Fisk to know whether
            ' fiscalization failed.
            Return inRacun

        Catch ex As Exception
            ' Only the message is kept when rethrowing.
            Throw New Exception(ex.Message)
        End Try

    End Function

#End Region ' ZAKLJUCAK ARHIVA RACUNA

#Region "AUTOLOGIN"


    ''' <summary>
    ''' Picks the screen shown after a close. Autologin 0 returns to the login start screen. With
    ''' tables in use, 2 reopens the waiter screen and any other non-zero value opens the table
    ''' list. Without tables, any non-zero value reopens the waiter screen.
    ''' </summary>
    Public Sub mod_Zakljucak_RACUN_AUTO_LOGIN(ByVal in_RacunOld As cls_main_RACUN)
        Try

            ' Any value other than 0 counts as autologin on, whatever its exact number.
            If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_AUTOLOGIN = 0 Then
                'vrati na login 
                memfrm_frmMain.UC_BPOS_START___M_A_I_N()
            Else

                'auto login start
                If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES Then
                    'APP USE TABLES
                    If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_AUTOLOGIN = 2 Then
                        'konobarski dio
                        mod_Zakljucak_RACUN_AUTO_LOGIN_KONOBARSKI_DIO(in_RacunOld)
                    Else
                        'otvaraj LISTU STOLOVA
                        mod_Zakljucak_RACUN_AUTO_LOGIN_LISTA_STOLOVA(in_RacunOld)
                    End If
                Else
                    'not USE TABLES
                    mod_Zakljucak_RACUN_AUTO_LOGIN_KONOBARSKI_DIO(in_RacunOld)
                End If

            End If

        Catch ex As Exception
            ' Only the message is kept when rethrowing.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the table list for the waiter of the closed invoice. It builds a new open-bill header
    ''' with that waiter's data and no table (ID and number -1, empty name).
    ''' </summary>
    Public Sub mod_Zakljucak_RACUN_AUTO_LOGIN_LISTA_STOLOVA(ByVal in_RacunOld As cls_main_RACUN)

        Try
            'OBJ PRIPREMA
            Dim RacunOtvorenoZaglavljeObj As New cls_main_OTVORENI_RACUN
            RacunOtvorenoZaglavljeObj.Konobar_ID = in_RacunOld.Konobar_ID
            RacunOtvorenoZaglavljeObj.Konobar_Name = in_RacunOld.Konobar_Name
            RacunOtvorenoZaglavljeObj.Konobar_OIB = in_RacunOld.Konobar_OIB
            RacunOtvorenoZaglavljeObj.Konobar_Oznaka = in_RacunOld.Konobar_Oznaka
            RacunOtvorenoZaglavljeObj.Konobar_Status = in_RacunOld.Konobar_Status

            RacunOtvorenoZaglavljeObj.Stol_ID = -1
            RacunOtvorenoZaglavljeObj.Stol_Number = -1
            RacunOtvorenoZaglavljeObj.Stol_Name = ""

            ' All open bill headers are loaded, with -1 for every filter argument, and handed to
            ' the table screen with the header.
            Dim OZ_DTable As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
            memfrm_frmMain.UC_Stol.START_WORK(RacunOtvorenoZaglavljeObj, OZ_DTable)

            ' The table screen is started before the visibility switch. Only the waiter control
            ' matching the program type (PC or touch) is hidden.
            memfrm_frmMain.UC_Admin.Visible = False
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                memfrm_frmMain.UC_Konobar.Visible = False
            Else
                memfrm_frmMain.UC_Konobar_TOUCH.Visible = False
            End If
            memfrm_frmMain.UC_Login.Visible = False
            memfrm_frmMain.UC_Stol.Visible = True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reopens the waiter screen on the same waiter and table. When the database reports an open
    ''' bill to continue, it becomes the current bill.
    ''' </summary>
    Public Sub mod_Zakljucak_RACUN_AUTO_LOGIN_KONOBARSKI_DIO(ByVal in_RacunOld As cls_main_RACUN)

        Try
            ' The init call takes the waiter ID, the table ID and 0 as its last argument. Its
            ' Use_after flag and ID_after decide whether and which bill is resumed.
            Dim RES_Init As cls_main_RACUN_Init = var_DatabaseObject.DBase_Konobar_INIT_KONOBAR_STOL(in_RacunOld.Konobar_ID, in_RacunOld.Stol_ID, 0)

            ' When Use_after is False nothing changes on screen, so the current view stays as it
            ' was.
            If RES_Init.Use_after Then

                Dim RacunOtvorenoZaglavljeObj As New cls_main_OTVORENI_RACUN
                RacunOtvorenoZaglavljeObj.Konobar_ID = in_RacunOld.Konobar_ID
                RacunOtvorenoZaglavljeObj.Konobar_Name = in_RacunOld.Konobar_Name
                RacunOtvorenoZaglavljeObj.Konobar_OIB = in_RacunOld.Konobar_OIB
                RacunOtvorenoZaglavljeObj.Konobar_Oznaka = in_RacunOld.Konobar_Oznaka
                RacunOtvorenoZaglavljeObj.Konobar_Status = in_RacunOld.Konobar_Status

                RacunOtvorenoZaglavljeObj.Stol_ID = in_RacunOld.Stol_ID
                RacunOtvorenoZaglavljeObj.Stol_Number = in_RacunOld.Stol_Number
                RacunOtvorenoZaglavljeObj.Stol_Name = in_RacunOld.Stol_Name

                RacunOtvorenoZaglavljeObj.Vrijeme = Now
                RacunOtvorenoZaglavljeObj.Is_Used = True

                ' The resumed bill gets its ID and items from the init result. Stavke_DView is
                ' that table's DefaultView, so both refer to the same rows.
                RacunOtvorenoZaglavljeObj.ID = RES_Init.ID_after
                RacunOtvorenoZaglavljeObj.Stavke_DTable = RES_Init.StavkeRacunaDTable
                RacunOtvorenoZaglavljeObj.Stavke_DView = RacunOtvorenoZaglavljeObj.Stavke_DTable.DefaultView

                ' PC and touch program types use different waiter controls. The same control is
                ' started here and made visible below.
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    memfrm_frmMain.UC_Konobar.START_WORK(RacunOtvorenoZaglavljeObj, True)
                Else
                    memfrm_frmMain.UC_Konobar_TOUCH.START_WORK(RacunOtvorenoZaglavljeObj, True)
                End If


                ' The other screens are hidden only after the waiter control has been started with
                ' the bill.
                memfrm_frmMain.UC_Admin.Visible = False
                memfrm_frmMain.UC_Login.Visible = False
                memfrm_frmMain.UC_Stol.Visible = False

                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    memfrm_frmMain.UC_Konobar.Visible = True
                Else
                    memfrm_frmMain.UC_Konobar_TOUCH.Visible = True
                End If

            Else
                'NO OPEN INVOICE FOR CURRENT CONOBAR ON SELECTED TABLE
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region


#Region "ZAKLJUCAK_PONUDA"

    ''' <summary>
    ''' Creates an offer from an open bill when the offer option is enabled. It requires the
    ''' business-year match, at least one visible item and a chosen company. Cancelling the company
    ''' dialog returns without saving or any message.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_ZAKLJUCAK_PONUDA(ByVal inRacunObj As cls_main_OTVORENI_RACUN, In_ZakljucakInfoObj As cls_main_RACUN_Info)

        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OPTION_PONUDE Then

            ' The same business-year check as the invoice close, blocking offers until restart.
            If Not var_Config_DBASE.CurrentBussinessYear = Now.Year Then
                Dim frmInfo As New frm_Pub_MESSAGEBOX("Blue POS ne dozvoljava zaključak ponude jer poslovna godina u sistemu nije jednaka poslovnoj godini Blue POS instance. Potrebno je napraviti izlaz iz programa te ga ponovno pokrenuti zbog otvaranja nove poslovne godine!", Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return
            End If

            'PROVJERE	

            If inRacunObj.Stavke_DView.Count = 0 Then
                ' Counts rows visible through Stavke_DView, whereas the invoice close counts the
                ' rows of its item table.
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
                Return
            End If

            ' The offer is built from the open bill, then given the next offer number from the
            ' database before the company is chosen.
            Dim PonudaObj As cls_man_PONUDA_Item = mod_object_to_object_Get_PONUDA_From_RACUN_OTVORENI(inRacunObj)
            PonudaObj.Broj = var_DatabaseObject.DBase_Management_Get_PONUDA_BROJ_NEXT()

            ' Companies are loaded fresh (argument -1) for the selection form.
            Dim Tvrtka_LIST As cls_osn_TVRTKA_List = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
            Dim frmSelect As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frmSelect.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.TVRTKE
            frmSelect.SetData(Tvrtka_LIST.Lista_DView)
            frmSelect.ShowDialog()

            ' Only OK fills the company fields and inserts the offer. Any other result ends
            ' silently.
            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                PonudaObj.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(frmSelect.sel_Row.Cells("tv_id_pk").Value)
                PonudaObj.Tvrtka_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_ime").Value)
                PonudaObj.Tvrtka_Address_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_adresa").Value)
                PonudaObj.Tvrtka_Address_Number = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_adresa_broj").Value)
                PonudaObj.Tvrtka_Mjesto_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_mjesto").Value)
                PonudaObj.Tvrtka_Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_mjesto_postanski_broj").Value)
                PonudaObj.Tvrtka_OIB = mod_convert_data_DB_To_APP_Get_TEXT(frmSelect.sel_Row.Cells("tv_oib").Value)


                ' The stored offer replaces the local object, but the Sub returns nothing to its
                ' caller.
                PonudaObj = var_DatabaseObject.DBase_Management_Insert_PONUDA(PonudaObj)

                Dim frmMs As New frm_Pub_MESSAGEBOX("Ponuda je uspješno kreirana.", Enum_MessageBox.MSG_INFO)
                frmMs.ShowDialog()
            End If

            'END MODUL

        Else
            ' Shown when the offer option is disabled in the waiter configuration.
            Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
            frmInfo.ShowDialog()
        End If

    End Sub

#End Region

#Region "ZAKLJUCAK RACUNA - KONOBAR"

    ''' <summary>
    ''' Returns the first failing precondition as a message, or an empty string when an invoice may
    ''' be closed. An exception inside a check is returned as its message, so callers treat it as a
    ''' refusal too.
    ''' </summary>
    Public Function mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA() As String
        Try

            ' Premises and device marks are required because they go into every invoice's fiscal
            ' header and file names.
            If varConfig_FISKALIZACIJA.v_PoslProstor = "" Then
                Return modPUB_CloseBill_ERR_EMPTY_POSLOVNI_PROSTOR
            End If

            If varConfig_FISKALIZACIJA.v_NapUredaj = "" Then
                Return modPUB_CloseBill_ERR_EMPTY_NAPLATNI_UREDAJ
            End If

            ' Certificate checks are skipped entirely in demo mode.
            If Not varConfig_LICENCE_WORK.var_ADD_DEMO Then
                ' A stored certificate error message blocks the close and is appended to the
                ' general certificate error.
                If Not pubCertifikat.v_ERROR_Msg1 = "" Then
                    Return modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT & "  " & pubCertifikat.v_ERROR_Msg1
                Else

                    ' The loaded certificate must contain the company OIB from the licence
                    ' configuration.
                    If Not pubCertifikat.Is_Certificate_Contains_OIB(varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB) Then
                        Return modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT & "  " & str_CertStatus_ERROR_WRONG_OIB
                    End If

                    ' Only a negative number of hours left counts as expired. Zero hours still
                    ' passes.
                    Dim ostaloVrijemeCertifikat As Integer = pubCertifikat.Certificate_Hours_Left()
                    If ostaloVrijemeCertifikat < 0 Then
                        Return modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT & "  " & msgbox_startup_CertifikatError_Expired
                    End If

                End If
            End If

            ' At least two payment methods must exist in the global table.
            If var_DTable_NACINI_PLACANJA.Rows.Count < 2 Then
                Return modPUB_CloseBill_ERR_EMPTY_NACINI_PLACANJA
            End If

            ' Uses the two IDs kept by mod_Zakljucak_Save_RACUN_LAST_ID_WATCHER. For example,
            ' previous 120 and current 118 blocks the close. After a reset both are 0, which
            ' passes because 0 is not less than 0.
            If varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_CURRENT < varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_PREVIOUS Then
                Return modPUB_CloseBill_ERR_RACUN_ID_CHECK
            End If

            ' Working-hours errors come from a shared helper, and its non-empty text is passed
            ' through unchanged.
            Dim RadnoVrijeme_Result As String = mod_public_Check_RadnoVrijeme_Errors()
            If RadnoVrijeme_Result <> "" Then
                Return RadnoVrijeme_Result
            End If

            ' An empty string is the only "allowed" result.
            Return ""

        Catch ex As Exception
            ' The error text becomes the refusal message.
            Return ex.Message
        End Try
    End Function



#End Region

#Region "PRINTERS"

    ''' <summary>
    ''' Prints one POS copy of a consumption. Errors are only logged, never shown.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_KONZUMACIJE(ByVal konzumacijaObj As cls_man_KONZUMACIJA_Item)
        Try
            'PrintPreview
            Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, konzumacijaObj.Total_Ukupno)
            frmPrint.SetPrintObjectAndIndex(konzumacijaObj, Enum_PrintIndex.PRINT_MANAG_KONZUMACIJA)
            frmPrint.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("5566219001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the output for a closed invoice. With the general option on, the user is always
    ''' asked. Otherwise the user is asked only for category 3 invoices with the transfer option on,
    ''' and every other invoice goes straight to POS.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_RACUNA(ByVal archive_RacunObj As cls_main_RACUN)
        Try


            ' In the question dialog, Yes prints A4 in the background, No prints POS, and any
            ' other answer prints nothing.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_PRINT_OPTIONS_ZA_RACUN Then
                Dim frm As New frm_Insert_POS_A4(modPUB_ASK_PRINTER_DESTINATION, False, ObjSkin_FORMS)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.Yes Then
                    mod_Zakljucak_StartOption_TISAK_RACUNA_A4_BACKGROUND(archive_RacunObj)
                ElseIf frm.DialogResult = Windows.Forms.DialogResult.No Then
                    mod_Zakljucak_StartOption_TISAK_RACUNA_POS(archive_RacunObj)
                End If


            Else

                ' Both conditions are evaluated. The question appears only when the option is on
                ' and the category is 3.
                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_PRINT_OPTIONS_VIRMANSKI_RACUN And archive_RacunObj.Racun_Placanje_MainCategory_ID = 3 Then
                    Dim frm As New frm_Insert_POS_A4(modPUB_ASK_PRINTER_DESTINATION, False, ObjSkin_FORMS)
                    frm.ShowDialog()
                    If frm.DialogResult = Windows.Forms.DialogResult.Yes Then
                        mod_Zakljucak_StartOption_TISAK_RACUNA_A4_BACKGROUND(archive_RacunObj)
                    ElseIf frm.DialogResult = Windows.Forms.DialogResult.No Then
                        mod_Zakljucak_StartOption_TISAK_RACUNA_POS(archive_RacunObj)
                    End If


                Else

                    ' The default path when no question is configured.
                    mod_Zakljucak_StartOption_TISAK_RACUNA_POS(archive_RacunObj)

                End If


            End If



        Catch ex As Exception
            ' Print errors are logged under this routine's code and never stop the close that
            ' called it.
            mod_log_ErrorFileWrite("5566219002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints POS copies when printing is allowed and the printer interface is neither COM nor LPT.
    ''' Each copy is a separate print form dialog.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_RACUNA_POS(ByVal archive_RacunObj As cls_main_RACUN)
        Try

            ' When printing is not allowed, the user gets the timed message instead of a print.
            If varConfig_ALLOW_RACUN_PRINT Then

                ' COM and LPT interfaces are refused with a message, and every other interface
                ' goes through the print form.
                If Not varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM And Not varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE = Enum_PrintInterface.LPT Then

                    'PrintPreview
                    Dim frmPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, archive_RacunObj.Total_Ukupno)
                    frmPrint.SetPrintObjectAndIndex(archive_RacunObj, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS)
                    frmPrint.ShowDialog()

                    'Dupli ispis
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_PRINT_RACUN_DUPLO Then
                        ' A second copy when the duplicate option is on.
                        Dim frmPrint1 As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, archive_RacunObj.Total_Ukupno)
                        frmPrint1.SetPrintObjectAndIndex(archive_RacunObj, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS)
                        frmPrint1.ShowDialog()
                    End If

                    ' An extra copy for category 5, independent of the duplicate option. With both
                    ' options on, a category 5 invoice prints three copies.
                    If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_PRINT_RACUN_DUPLO_REPREZENTACIJA Then
                        If archive_RacunObj.Racun_Placanje_MainCategory_ID = 5 Then

                            'Dupli ispis
                            Dim frmPrint2 As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, archive_RacunObj.Total_Ukupno)
                            frmPrint2.SetPrintObjectAndIndex(archive_RacunObj, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_POS)
                            frmPrint2.ShowDialog()

                        End If
                    End If

                Else
                    ' Shown for COM and LPT printers.
                    Dim frmMg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_PrintNotAlowed_COM_LPT, Enum_MessageBox.MSG_ERROR)
                    frmMg.ShowDialog()
                End If


            Else
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors are only logged.
            mod_log_ErrorFileWrite("5566219003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints one A4 copy with no dialog. A local report is built for the invoice and sent straight
    ''' to the configured A4 printer by name.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_RACUNA_A4_BACKGROUND(ByVal archive_RacunObj As cls_main_RACUN)
        Try

            If varConfig_ALLOW_RACUN_PRINT Then

                Dim printReport As New Microsoft.Reporting.WinForms.LocalReport
                Dim cls_print_report As New cls_print_REPORT_A4

                ' Lokalni report za pripremu
                CreateLocalReport(printReport, archive_RacunObj, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4)
                ' One copy, to the printer named in the A4 printer configuration.
                cls_print_report.PrintReport(printReport, 1, varConfig_PRINTER_A4.WinCurrentPRINTER_Name)

            Else
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors are only logged, so a failed A4 print is not visible to the user.
            mod_log_ErrorFileWrite("5566219004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The interactive A4 path: the A4 print form is opened with the invoice and shown as a dialog.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_RACUNA_A4(ByVal archive_RacunObj As cls_main_RACUN)
        Try


            If varConfig_ALLOW_RACUN_PRINT Then
                Dim frmPrint As New frm_Pub_PRINT_A4
                frmPrint.StartPrint_A4_SetData(archive_RacunObj, Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4)
                frmPrint.ShowDialog()
            Else
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors are only logged.
            mod_log_ErrorFileWrite("5566219005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a PDF of the A4 invoice layout. The file name is trimmed premises, "_", trimmed
    ''' device, the report title and the full invoice number, separated by spaces. For example,
    ''' premises "P1 " and device "2" give "P1_2 " followed by the title and number.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_RACUNA_CREATE_PDF(ByVal archive_RacunObj As cls_main_RACUN)
        Try

            If varConfig_ALLOW_RACUN_PRINT Then
                'FILE NAME
                Dim printFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUN & " " & archive_RacunObj.Racun_Full_Nr

                'CREATE PDF
                mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4, printFileName, archive_RacunObj)
            Else
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike the print routines, errors here are shown to the user and not logged.
            Dim frmInfo As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmInfo.ShowDialog()
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Sends the A4 invoice by email, using the same file name rule as the PDF routine.
    ''' </summary>
    Public Sub mod_Zakljucak_StartOption_TISAK_RACUNA_EMAIL_SEND(ByVal archive_RacunObj As cls_main_RACUN)
        Try


            If varConfig_ALLOW_RACUN_PRINT Then
                'FILE NAME
                Dim printFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_RACUN & " " & archive_RacunObj.Racun_Full_Nr

                ' The helper receives the A4 print index, the built file name and the invoice.
                mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_PREGLEDI_TISAK_RACUNA_A4, printFileName, archive_RacunObj)
            Else
                Dim frmInfo As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_PrintNotAlowedInDemo, Enum_MessageBox.MSG_ERROR)
                frmInfo.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors are shown to the user, not logged.
            Dim frmInfo As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmInfo.ShowDialog()
            Return
        End Try
    End Sub


#End Region

#Region "RACUN_LAST_ID_WATCHER"

    ''' <summary>
    ''' Sets both stored IDs to 0 and saves them, which makes the ID order check in
    ''' mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA pass until the next insert.
    ''' </summary>
    Public Sub mod_Zakljucak_Reset_RACUN_LAST_ID_WATCHER()
        Try

            varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_PREVIOUS = 0
            varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_CURRENT = 0
            ' The watcher is saved as a serialized object in the application directory, so its
            ' values survive a restart.
            modFile_SaveObject_Serialized(varConfig_RACUN_LAST_ID_WATCHER, app_directory & "\" & str_CONFIG_FILE_NAME_Racun_Racun_Last_ID_Watcher)

        Catch ex As Exception
            mod_log_ErrorFileWrite("47752558" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called after every invoice insert. It shifts the current ID into previous, stores the new ID
    ''' as current, and saves both. For example, previous 40 and current 41, then saving 42, gives
    ''' previous 41 and current 42.
    ''' </summary>
    Public Sub mod_Zakljucak_Save_RACUN_LAST_ID_WATCHER(ByVal in_ID As Integer)
        Try

            ' The shift must happen before the new ID is written, or the previous value would be
            ' lost.
            varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_PREVIOUS = varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_CURRENT
            varConfig_RACUN_LAST_ID_WATCHER.var_CONFIG_Racun_ID_CURRENT = in_ID
            ' Saved on every call, so the next start compares against the last stored invoice.
            modFile_SaveObject_Serialized(varConfig_RACUN_LAST_ID_WATCHER, app_directory & "\" & str_CONFIG_FILE_NAME_Racun_Racun_Last_ID_Watcher)

        Catch ex As Exception
            ' A failed save is only logged. The in-memory values are already updated and keep
            ' being used by the check.
            mod_log_ErrorFileWrite("47752888" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Module
