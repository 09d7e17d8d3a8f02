' Handles the editing, posting, cancelling, auto-saving and printing of a write-off document whose
' items sit in UltraGrid_Main and whose header is Current_Obj. The item methods build a
' cls_sklad_OTPIS_Stavka from the active grid row and show it in frm_Skladiste_OTPIS_Stavka,
' either editable or read-only. After an edit or delete, the item methods recalculate totals,
' redisplay the grid header and set IsFormDirty. Posting and cancelling clear NeedToSaveOnExit and
' NeedMsgBoxOnExit before closing, which makes StartOption_EXIT skip its draft save. The printing
' methods route one user choice to POS, A4, PDF, Excel or e-mail output of Current_Obj.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class frm_Skladiste_OTPIS_Item
    Inherits System.Windows.Forms.Form

    ' 1. FORM VARIJABLE


#Region "Start Options Sirovina"

    ''' <summary>
    ''' Copies the active grid row into a write-off item, opens it in edit mode, and on OK writes
    ''' the edited values back into the same row. With no active row it does nothing, and any
    ''' exception is shown in a message box and logged.
    ''' </summary>
    Public Sub StartOption_IZMJENA_SIROVINA()
        Try
            ' definiraj sirovinu iz Grida
            Dim row_AktivniRed As UltraGridRow = UltraGrid_Main.ActiveRow
            ' The VAT group table is loaded once and cached in the form field, so later edits and
            ' the detail view reuse it instead of querying the database again.
            If GRUPE_PDV_dtable Is Nothing Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

            If row_AktivniRed IsNot Nothing Then
                Dim Sirovina As New cls_osn_SIROVINA_Item
                ' Each cell value goes through a DB-to-app converter rather than a direct cast, so
                ' database null or empty values in the row reach the item as the converter's
                ' defaults.
                Sirovina.ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("os_si_id_fk").Value)
                Sirovina.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("si_sifra").Value)
                Sirovina.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("si_ime").Value)
                Sirovina.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("si_jmj").Value)
                Sirovina.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("sysk_name").Value)
                Sirovina.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("si_kategorija_fk").Value)
                Sirovina.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("gs_name").Value)
                Sirovina.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("si_grupa_fk").Value)
                Sirovina.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("si_povratna_naknada").Value)

                ' The stock card is read over a fixed range from 1 January 2000 up to the
                ' document's own time, so the ending average price reflects all movements up to
                ' the document date.
                Dim DATE_start As New DateTime(2000, 1, 1, 0, 0, 0)
                Dim DATE_END As DateTime = Current_Obj.Time
                Dim StockCard_Info As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(Sirovina.ID, DATE_start, DATE_END, DATE_END, DateTime.MinValue)

                ' The item is created around the raw material just built, so the dialog can show
                ' the material's code, name, unit and return fee together with the item's amounts.
                Dim OtpisStavka As New cls_sklad_OTPIS_Stavka(Sirovina)
                OtpisStavka.ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("os_id_pk").Value)
                OtpisStavka.NabInfo_Cijena_Prosjecna_Po_JMJ = StockCard_Info.v_kartica_End_CIJENA_PROSJECNA
                OtpisStavka.NabInfo_Cijena_Zadnja = StockCard_Info.v_kartica_End_CIJENA_PROSJECNA

                OtpisStavka.PDV_Grupa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("os_pdv_id_fk").Value)
                OtpisStavka.PDV_Grupa_Name = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("gpdv_name").Value)
                OtpisStavka.PDV_Grupa_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("gpdv_postotak").Value)

                OtpisStavka.Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_si_cijena").Value)
                OtpisStavka.Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_si_kolicina").Value)

                OtpisStavka.Ukupno_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_pov_nak").Value)
                ' The return fee and net base are rounded to two decimals after reading, so the
                ' dialog starts from the same cent-level values that are shown in the grid.
                OtpisStavka.Ukupno_POV_NAK = mod_public_ROUND_DOUBLE(OtpisStavka.Ukupno_POV_NAK, 2)
                OtpisStavka.Ukupno_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_osnovica").Value)
                OtpisStavka.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(OtpisStavka.Ukupno_OSNOVICA, 2)
                OtpisStavka.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_pdv").Value)
                OtpisStavka.Ukupno_BRUTO = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_ukupno").Value)


                ' A new dialog instance is created per call and given the shared VAT table before
                ' SetOtpisItem, so the item's VAT group can be matched against the loaded groups.
                Dim frm_Find As New frm_Skladiste_OTPIS_Stavka
                frm_Find.GRUPE_PDV_dtable = GRUPE_PDV_dtable
                frm_Find.SetDisplayIndex(Enum_DialogMode.VIEW_EDIT)
                frm_Find.SetOtpisItem(OtpisStavka)
                ' ShowDialog blocks until the user closes the item dialog; its DialogResult and
                ' CurrentObject are read only after it returns.
                frm_Find.ShowDialog()

                ' Repainting and pumping messages here lets the area under the closed dialog
                ' redraw before the grid update and recalculation run.
                Me.Refresh()
                Application.DoEvents()

                If frm_Find.DialogResult = Windows.Forms.DialogResult.OK Then
                    row_AktivniRed.Cells("os_si_cijena").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm_Find.CurrentObject.Cijena)
                    row_AktivniRed.Cells("os_si_kolicina").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm_Find.CurrentObject.Kolicina)

                    row_AktivniRed.Cells("os_pdv_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm_Find.CurrentObject.PDV_Grupa_ID)
                    row_AktivniRed.Cells("gpdv_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm_Find.CurrentObject.PDV_Grupa_Name)
                    row_AktivniRed.Cells("gpdv_postotak").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm_Find.CurrentObject.PDV_Grupa_Postotak)

                    ' The totals are written back exactly as the dialog computed them, so the row
                    ' and the document totals that are recalculated next stay consistent with what
                    ' the user confirmed.
                    row_AktivniRed.Cells("os_tot_osnovica").Value = frm_Find.CurrentObject.Ukupno_OSNOVICA
                    row_AktivniRed.Cells("os_tot_pdv").Value = frm_Find.CurrentObject.Ukupno_PDV
                    row_AktivniRed.Cells("os_tot_ukupno").Value = frm_Find.CurrentObject.Ukupno_BRUTO

                    row_AktivniRed.Cells("os_tot_pov_nak").Value = frm_Find.CurrentObject.Ukupno_POV_NAK

                    ' Order matters here: the document totals are recomputed from the updated rows
                    ' first, and the header is redisplayed only afterwards so it shows the new
                    ' sums.
                    RecalculateTotalValues()
                    Redisplay_GridHeader()
                    ' The edited row is looked up again by its item key so it becomes the active
                    ' row once the grid is refreshed.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "os_id_pk", CStr(frm_Find.CurrentObject.ID))

                    ' The active row is scrolled into the first scroll region only if the lookup
                    ' found it, which avoids passing Nothing to ScrollRowIntoView.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                    End If

                    ' Marking the form dirty is what later allows StartOption_EXIT to auto-save
                    ' the document as a draft.
                    IsFormDirty = True
                End If

            End If

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            ' Each handler logs a different numeric code ahead of the full exception text, so a
            ' log entry can be traced back to the method that failed.
            mod_log_ErrorFileWrite("2504015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same item from the active row as the edit option but opens the dialog read-only,
    ''' and nothing is written back to the grid or marked dirty.
    ''' </summary>
    Public Sub StartOption_DETALJI_STAVKE()
        Try
            ' definiraj sirovinu iz Grida
            Dim row_AktivniRed As UltraGridRow = UltraGrid_Main.ActiveRow

            If row_AktivniRed IsNot Nothing Then
                Dim Sirovina As New cls_osn_SIROVINA_Item
                Sirovina.ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("os_si_id_fk").Value)
                Sirovina.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("si_sifra").Value)
                Sirovina.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("si_ime").Value)
                Sirovina.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("si_jmj").Value)
                Sirovina.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("sysk_name").Value)
                Sirovina.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("si_kategorija_fk").Value)
                Sirovina.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("gs_name").Value)
                Sirovina.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("si_grupa_fk").Value)
                Sirovina.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("si_povratna_naknada").Value)

                Dim DATE_start As New DateTime(2000, 1, 1, 0, 0, 0)
                Dim DATE_END As DateTime = Current_Obj.Time
                Dim StockCard_Info As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(Sirovina.ID, DATE_start, DATE_END, DATE_END, DateTime.MinValue)

                Dim OtpisStavka As New cls_sklad_OTPIS_Stavka(Sirovina)
                OtpisStavka.NabInfo_Cijena_Prosjecna_Po_JMJ = StockCard_Info.v_kartica_End_CIJENA_PROSJECNA
                OtpisStavka.NabInfo_Cijena_Zadnja = StockCard_Info.v_kartica_End_CIJENA_PROSJECNA

                OtpisStavka.PDV_Grupa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(row_AktivniRed.Cells("os_pdv_id_fk").Value)
                OtpisStavka.PDV_Grupa_Name = mod_convert_data_DB_To_APP_Get_TEXT(row_AktivniRed.Cells("gpdv_name").Value)
                OtpisStavka.PDV_Grupa_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("gpdv_postotak").Value)

                OtpisStavka.Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_si_cijena").Value)
                OtpisStavka.Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_si_kolicina").Value)

                OtpisStavka.Ukupno_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_pov_nak").Value)
                OtpisStavka.Ukupno_POV_NAK = mod_public_ROUND_DOUBLE(OtpisStavka.Ukupno_POV_NAK, 2)
                OtpisStavka.Ukupno_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_osnovica").Value)
                OtpisStavka.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(OtpisStavka.Ukupno_OSNOVICA, 2)
                OtpisStavka.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_pdv").Value)
                OtpisStavka.Ukupno_BRUTO = mod_convert_data_DB_To_APP_Get_DOUBLE(row_AktivniRed.Cells("os_tot_ukupno").Value)

                ' Here the VAT table is loaded after the item is built; it is still shared with
                ' the edit option through the same cached field.
                If GRUPE_PDV_dtable Is Nothing Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

                Dim frm_Find As New frm_Skladiste_OTPIS_Stavka
                frm_Find.GRUPE_PDV_dtable = GRUPE_PDV_dtable
                ' VIEW_READONLY is used because the dialog result is ignored; any values the
                ' dialog would return are discarded.
                frm_Find.SetDisplayIndex(Enum_DialogMode.VIEW_READONLY)
                frm_Find.SetOtpisItem(OtpisStavka)
                frm_Find.ShowDialog()

            End If

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("2504016" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the active item row after the user confirms, then recomputes totals and moves the
    ''' selection to the row that now takes the deleted row's place.
    ''' </summary>
    Public Sub StartOption_BRISI_SIROVINU()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim frmMsgBox_Ask = New frm_Pub_MESSAGEBOX(frm_Otpis_DelSirovina_ASK, Enum_MessageBox.MSG_QUESTION)
                frmMsgBox_Ask.ShowDialog()
                ' Any answer other than OK leaves the row untouched and exits before any state
                ' changes.
                If frmMsgBox_Ask.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                Me.Refresh()
                Application.DoEvents()

                ' The index is captured before the delete because ActiveRow no longer refers to
                ' the removed row afterwards.
                Dim iActiveRowIndex As Integer = UltraGrid_Main.ActiveRow.Index
                ' Passing False suppresses the grid's own delete prompt, since the user already
                ' confirmed through the message box above.
                UltraGrid_Main.ActiveRow.Delete(False)

                ' The dirty flag, totals and header are updated before reselecting, so the header
                ' reflects the shortened item list.
                IsFormDirty = True
                RecalculateTotalValues()
                Redisplay_GridHeader()
                ' Selecting by the old index picks the row that followed the deleted one; for
                ' example, deleting row 2 of 5 makes the former row 3 active at index 2.
                mod_ultra_grid_SelectRow(UltraGrid_Main, iActiveRowIndex)
            End If

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("2504017" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "Start OPtion Proknjizi"

    ''' <summary>
    ''' Posts the document: it checks that a date is set and that at least one item exists, asks for
    ''' confirmation, saves with Proknjizeno set to True, records an activity entry, and closes the
    ''' form.
    ''' </summary>
    Public Sub StartOption_KNJIZENJE()
        Try
            ' 1. Provjeri da li je unesen datum
            If lbl_datum.Text = "" Then
                Dim myMsgBox As New frm_Pub_MESSAGEBOX(frm_Otpis_Knjizenje_NemaDatuma, Enum_MessageBox.MSG_ERROR)
                myMsgBox.ShowDialog()
                Exit Sub
            End If

            ' 2. provjeri da li ima barem jedna sirovina na dokumentu
            If UltraGrid_Main.Rows.Count = 0 Then
                Dim myMsgBox_1 As New frm_Pub_MESSAGEBOX(frm_Otpis_Knjizenje_NemaStavki, Enum_MessageBox.MSG_ERROR)
                myMsgBox_1.ShowDialog()
                Exit Sub
            End If

            ' 3. msgbox da li je siguran
            Dim frmMsgBox_Ask As New frm_Pub_MESSAGEBOX(frm_Otpis_KnjiziOtpis_ASK, Enum_MessageBox.MSG_QUESTION)
            ' The question box is shown only after both validations pass, so the user is never
            ' asked to post an incomplete document.
            frmMsgBox_Ask.ShowDialog()
            If frmMsgBox_Ask.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            Me.Refresh()
            Application.DoEvents()

            ' 4. Snimi Otpis sa Proknjizeno = TRUE
            Dim OtpisOBJ_Temp = GetOtpis()
            ' The posted flag is set on the object built by GetOtpis, so the saved record and its
            ' items are stored as already posted.
            OtpisOBJ_Temp.Proknjizeno = True

            ' An ID of -1 marks a document that was never stored, so it is inserted; any other ID
            ' updates the existing record together with its items.
            If OtpisOBJ_Temp.ID = -1 Then
                ' INSERT OBJEKTA U BAZU
                OtpisOBJ_Temp = var_DatabaseObject.DBase_Skladiste_Insert_OTPIS_ALL(OtpisOBJ_Temp)
            Else
                ' UPDATE OBJEKTA U BAZU
                Dim result As Integer = var_DatabaseObject.DBase_Skladiste_Update_OTPIS_ALL(OtpisOBJ_Temp)
            End If

            ' INSERTIRAJ U AKTIVNOSTI
            mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_KNJIZENJE, "Knjiženje otpisa", "Broj: " & (Current_Obj.Broj).ToString & ", Ukupan iznos: " & (Current_Obj.Count_TOTAL).ToString("####,##0.00"))

            ' 4. Exit iz Otpis modula
            NeedToSaveOnExit = False
            ' Clearing both exit flags makes StartOption_EXIT return at its first check, so the
            ' posted document is not saved again as a draft when the form closes.
            NeedMsgBoxOnExit = False
            ' Setting DialogResult on this modally shown form closes it and reports OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("2504018" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Start Option Storniraj"

    ''' <summary>
    ''' Cancels the whole write-off after confirmation: a stored document is deleted and logged as
    ''' an activity, while one never stored is simply discarded, and in both cases the form closes
    ''' without saving.
    ''' </summary>
    Public Sub StartOption_PONISTI_OTPIS()
        Try
            ' 1. msgbox da li je siguran
            Dim frmMsgBox_Ask As New frm_Pub_MESSAGEBOX(frm_Otpis_PonistiOtpis_ASK, Enum_MessageBox.MSG_QUESTION)
            frmMsgBox_Ask.ShowDialog()
            If frmMsgBox_Ask.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            Me.Refresh()
            Application.DoEvents()

            ' Only a document with a real ID exists in the database; for ID -1 there is nothing to
            ' delete and no activity entry is written.
            If Current_Obj.ID <> -1 Then
                ' delete otpis ako je insertiran u bazu
                Dim ResultInteger As Integer = var_DatabaseObject.DBase_Skladiste_Delete_OTPIS_ALL(Current_Obj.ID)

                ' INSERTIRAJ U AKTIVNOSTI
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_OTPIS_BRISANJE, "Brisanje otpisa", "Broj: " & (Current_Obj.Broj).ToString & ", Ukupan iznos: " & (Current_Obj.Count_TOTAL).ToString("####,##0.00"))
            End If

            ' 4. Exit iz Otpis modula
            NeedToSaveOnExit = False
            ' Both exit flags are cleared here as well, so closing after a cancel does not
            ' re-create the deleted document through the auto-save in StartOption_EXIT.
            NeedMsgBoxOnExit = False
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("2504019" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "Start Option EXIT"

    ''' <summary>
    ''' Auto-saves the document as an unposted draft when the form closes, but only when saving on
    ''' exit is enabled, something changed, and the exit mode is not the one that leaves without
    ''' saving.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try
            ' provjeri da li je ima promjene dokumenta
            If Me.NeedToSaveOnExit = False Then Exit Sub
            If Me.IsFormDirty = False Then Exit Sub
            ' All three guards must pass; any one of them stopping the method means the database
            ' is not touched.
            If Me.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA Then Exit Sub

            ' auto snimati Otpis sa Proknjizeno = False
            Dim OtpisOBJ_Temp = GetOtpis()
            ' The draft is saved with Proknjizeno set to False, so it can be opened and edited
            ' again later.
            OtpisOBJ_Temp.Proknjizeno = False

            ' The same ID -1 rule as in posting decides between insert and update.
            If OtpisOBJ_Temp.ID = -1 Then
                ' INSERT OBJEKTA U BAZU
                OtpisOBJ_Temp = var_DatabaseObject.DBase_Skladiste_Insert_OTPIS_ALL(OtpisOBJ_Temp)
            Else
                ' UPDATE OBJEKTA U BAZU
                Dim result As Integer = var_DatabaseObject.DBase_Skladiste_Update_OTPIS_ALL(OtpisOBJ_Temp)
            End If

        Catch ex As Exception
            ' Errors are only logged here, with no message box, so a failed draft save does not
            ' hold up closing the form.
            mod_log_ErrorFileWrite("2504021" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Start Option PRINTING"

    ''' <summary>
    ''' Shows the output selection dialog and starts the chosen kind of output for Current_Obj.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try
            ' 1. otvori print_select
            Dim tmp_PrintSelect As New frm_Pub_PRINT_SELECT
            ' The dialog only records a choice in v_Selected_Index; the actual output starts after
            ' it closes.
            tmp_PrintSelect.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            ' 2. Odabir vrste ispisa
            Select Case tmp_PrintSelect.v_Selected_Index
                ' Values 1 to 5 pick POS, A4, PDF, Excel or e-mail output; any other value does
                ' nothing.
                Case 1
                    ' STVARNO PRINTAJ
                    StartOption_PRINT_POS()

                Case 2
                    ' STVARNO PRINTAJ
                    StartOption_PRINT_A4()

                Case 3
                    ' STVARNO NAPRAVI NOVI PDF
                    StartOption_CREATE_PDF()

                Case 4
                    ' STVARNO NAPRAVI NOVI EXCEL
                    StartOption_CREATE_EXCEL()

                Case 5
                    ' STVARNO POSALJI EMAIL
                    StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("400656000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the current document on the configured POS printer, passing the document total to the
    ''' print form as well.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            ' definiraj print
            Dim tmp_FrmPrint = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Current_Obj.Count_TOTAL)
            ' The print index tells the shared print form which document layout to use for this
            ' write-off.
            tmp_FrmPrint.SetPrintObjectAndIndex(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_OTPIS)

            ' printaj na printer
            tmp_FrmPrint.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("400656001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the current document in A4 layout; the data is set before the print form is shown.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            ' definiraj print
            Dim tmp_FrmPrint = New frm_Pub_PRINT_A4

            ' printaj na printer
            tmp_FrmPrint.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_OTPIS)
            tmp_FrmPrint.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("400656002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a PDF of the current document, with a file name built from the configured business
    ''' premises and device labels, the report title and the document number.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            ' The two configuration values are trimmed so stray spaces do not enter the name; for
            ' example premises "PP1 " and device "2" with number 15 give "PP1_2", then the title,
            ' then "15".
            Dim tmp_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_OTPIS & " " & Current_Obj.Broj
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_OTPIS, tmp_file_name, Current_Obj)

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("400656003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an Excel export under the same name scheme as the PDF and also passes the grid, so
    ''' the export can draw on the grid's item rows.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim tmp_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_OTPIS & " " & Current_Obj.Broj
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_OTPIS, tmp_file_name, Current_Obj, UltraGrid_Main)

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("400656004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the current document by e-mail, using the same file name scheme as the PDF and Excel
    ''' outputs.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim tmp_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_OTPIS & " " & Current_Obj.Broj
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_OTPIS, tmp_file_name, Current_Obj)

        Catch ex As Exception
            Dim myMsgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            myMsgBox.ShowDialog()

            mod_log_ErrorFileWrite("400656005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
