' Handlers for a shared list form, run against whichever table is bound to UltraGrid_Main, for
' companies (tv_ columns), suppliers (do_ columns) and dispatch places (mo_ columns). The view and
' edit handlers copy the active grid row into an item object and open that item's modal dialog.
' The insert and edit handlers take the dialog's item back and write it into the grid's data (new
' rows through Var_Current_DView.AddNew, edits through the row's cells), so the list updates
' without a reload. The supplier delete handler confirms first, then deletes in the database, then
' removes the grid row. Every handler catches its exceptions, shows the message box and logs with
' its own numeric tag.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports System.Data.DataRowVersion
Imports Infragistics.Win.UltraWinEditors
Imports BluePOS.frm_Init_Parameters_MessageBox

Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits Form

    '--- Src: TVRTKE / OSNOVNO ----------------------

    Public Sub StartOption_TVRTKE_PREGLED_PODATAKA()

        ' The Try also covers reading the cells, so a column missing from the bound table reaches
        ' the shared error display instead of escaping the form.
        Try
            ' An empty grid, or one with no active row, has nothing to show, so the handler exits
            ' without a message.
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim cRow As UltraGridRow = UltraGrid_Main.ActiveRow

            ' The tv_ column names only resolve when the grid is bound to the company table;
            ' otherwise Cells throws and the Catch below handles it.
            Dim oObject As New cls_osn_TVRTKA_Item
            oObject.ID = mod_convert_data_DB_To_APP_Get_INTEGER(cRow.Cells("tv_id_pk").Value)
            oObject.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_ime").Value)
            oObject.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_adresa").Value)
            oObject.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_mjesto").Value)
            oObject.MB = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_maticni_broj").Value)
            oObject.OIB = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_oib").Value)
            oObject.IBAN = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_iban").Value)
            oObject.Tel = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_tel").Value)
            oObject.Adresa_Broj = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_adresa_broj").Value)
            oObject.EMail = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_email").Value)
            oObject.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_kontakt_osoba").Value)
            oObject.Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_mjesto_postanski_broj").Value)
            oObject.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_sifra").Value)
            ' Each field goes through the converter for its target type: integer for the key and
            ' payment delay, boolean for the stop flag, date for the insert time, text for the
            ' rest.
            oObject.BrDanaOdgode = mod_convert_data_DB_To_APP_Get_INTEGER(cRow.Cells("tv_odgoda_placanja").Value)
            oObject.StopLista = mod_convert_data_DB_To_APP_Get_BOOLEAN(cRow.Cells("tv_stop_tvrtka").Value)
            oObject.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_note").Value)
            oObject.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(cRow.Cells("tv_time_inserted").Value)
            oObject.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_state").Value)
            oObject.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("tv_porezni_broj").Value)

            Dim oFormItem As New frm_Osnovno_TVRTKE_Item
            ' The dialog is read-only, so its result is never read back and no DialogResult check
            ' follows ShowDialog.
            oFormItem.DisplayData(oObject, mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY)
            oFormItem.ShowDialog()

        Catch ex As Exception
            Dim var_ErrMesg As String
            ' The full exception string, with its stack trace, is passed to build the text the
            ' user sees.
            var_ErrMesg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim sAskMessage As New frm_Pub_MESSAGEBOX(var_ErrMesg, Enum_MessageBox.MSG_ERROR)
            sAskMessage.ShowDialog()
            ' The numeric prefix is different in each handler, so a log entry shows which handler
            ' failed.
            mod_log_ErrorFileWrite("61087034" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '--- Src: DOAVLJACI / OSNOVNO ----------------------

    Public Sub StartOption_DOBAVLJACI_UNOS()

        Try

            ' A new-record dialog gets Nothing and VIEW_NEW; the item to insert is read from its
            ' varCurrentDobavljac only after it closes.
            Dim oNewDobavljac As New frm_Osnovno_DOBAVLJACI_Item
            Call oNewDobavljac.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            Call oNewDobavljac.ShowDialog()
            ' Repainting and pumping pending messages lets the list redraw once the modal dialog
            ' is gone, before the grid is changed.
            Me.Refresh()
            Application.DoEvents()

            ' Any result other than OK, such as cancel or the close box, leaves the grid and view
            ' untouched.
            If oNewDobavljac.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim oDobavljac As cls_osn_DOBAVLJAC_Item


                '---
                oDobavljac = oNewDobavljac.varCurrentDobavljac
                '---
                Dim orow As DataRowView = Var_Current_DView.AddNew  ' add datarow to dView for update datatbale
                '---
                orow("do_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(oDobavljac.ID)
                ' Every column uses the APP-to-DB converter that mirrors the DB-to-APP one used
                ' when reading, so a row added here reads back the same way in the edit and view
                ' handlers. The do_id_pk value written just above comes from the dialog's item and
                ' is the key used to find the row again.
                orow("do_name") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Naziv)
                orow("do_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Adresa)
                orow("do_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Mjesto)
                orow("do_maticni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.MB)
                orow("do_oib") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.OIB)
                orow("do_tel") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Tel)
                orow("do_fax") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Fax)
                orow("do_ziro_racun") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.ZiroRacun)
                orow("do_kontakt_osoba") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.KontaktOsoba)
                orow("do_kontakt_osoba_mob") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.KontaktOsoba_Mob)
                orow("do_biljeska") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Zabiljeska)
                orow("do_time_inserted") = mod_convert_data_APP_To_DB_Get_DATE(oDobavljac.VrijemeUnosa)
                orow("do_state") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Drzava)
                orow("do_porezni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.PorezniBroj)
                orow("do_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Sifra)
                ' EndEdit commits the pending AddNew row into the view's table; the selection by
                ' do_id_pk and the header refresh come after it, so they work on the committed
                ' row.
                orow.EndEdit()  ' update dataview
                '---
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "do_id_pk", oDobavljac.ID)
                '---
                Call DisplayGridHeaderText()

            End If

        Catch ex As Exception
            Dim var_ErrMesg As String
            var_ErrMesg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim sAskMessage As New frm_Pub_MESSAGEBOX(var_ErrMesg, Enum_MessageBox.MSG_ERROR)
            sAskMessage.ShowDialog()
            mod_log_ErrorFileWrite("61087035" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Edits the active supplier in a dialog seeded from the row, and on OK writes the changes into
    ''' that same row in place.
    ''' </summary>
    Public Sub StartOption_DOBAVLJACI_IZMJENA()

        Try

            ' With no active row there is nothing to edit, so the handler exits silently.
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim cRow As UltraGridRow = UltraGrid_Main.ActiveRow


            ' This cell-to-property mapping is repeated in the view handler and reversed in the
            ' insert handler; a column change must be made in all three.
            Dim oObject As New cls_osn_DOBAVLJAC_Item
            oObject.ID = mod_convert_data_DB_To_APP_Get_INTEGER(cRow.Cells("do_id_pk").Value)
            oObject.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_name").Value)
            oObject.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_adresa").Value)
            oObject.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_mjesto").Value)
            oObject.MB = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_maticni_broj").Value)
            oObject.OIB = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_oib").Value)
            oObject.Tel = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_tel").Value)
            oObject.Fax = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_fax").Value)
            oObject.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_ziro_racun").Value)
            oObject.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_kontakt_osoba").Value)
            oObject.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_kontakt_osoba_mob").Value)
            oObject.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_biljeska").Value)
            oObject.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(cRow.Cells("do_time_inserted").Value)
            oObject.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_state").Value)
            oObject.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_porezni_broj").Value)
            oObject.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_sifra").Value)

            Dim oEditDobavljac As New frm_Osnovno_DOBAVLJACI_Item
            ' VIEW_EDIT opens the dialog with the current values, so varCurrentDobavljac holds the
            ' full record, changed or not, when it closes.
            oEditDobavljac.SetData(oObject, Enum_DialogMode.VIEW_EDIT)
            oEditDobavljac.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' A cancelled dialog skips the write-back, so the row keeps its old values.
            If oEditDobavljac.DialogResult = DialogResult.OK Then
                Dim oDobavljac As cls_osn_DOBAVLJAC_Item

                oDobavljac = oEditDobavljac.varCurrentDobavljac

                ' Values go into cRow, the row captured before the dialog opened, including the
                ' key itself, so the edited record replaces the row without a reload.
                cRow.Cells("do_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(oDobavljac.ID)
                cRow.Cells("do_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Naziv)
                cRow.Cells("do_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Adresa)
                cRow.Cells("do_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Mjesto)
                cRow.Cells("do_maticni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.MB)
                cRow.Cells("do_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.OIB)
                cRow.Cells("do_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Tel)
                cRow.Cells("do_fax").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Fax)
                cRow.Cells("do_ziro_racun").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.ZiroRacun)
                cRow.Cells("do_kontakt_osoba").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.KontaktOsoba)
                cRow.Cells("do_kontakt_osoba_mob").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.KontaktOsoba_Mob)
                cRow.Cells("do_biljeska").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Zabiljeska)
                cRow.Cells("do_time_inserted").Value = mod_convert_data_APP_To_DB_Get_DATE(oDobavljac.VrijemeUnosa)
                cRow.Cells("do_state").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Drzava)
                cRow.Cells("do_porezni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.PorezniBroj)
                cRow.Cells("do_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(oDobavljac.Sifra)
                '---
                UltraGrid_Main.UpdateData()
                '---
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "do_id_pk", oDobavljac.ID)
                ' After UpdateData pushes the cell edits to the data source and the row is
                ' reselected by key, the captured row is scrolled into view in the first scroll
                ' region.
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(cRow)

            End If

        Catch ex As Exception
            Dim var_ErrMesg As String
            var_ErrMesg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim sAskMessage As New frm_Pub_MESSAGEBOX(var_ErrMesg, Enum_MessageBox.MSG_ERROR)
            sAskMessage.ShowDialog()
            mod_log_ErrorFileWrite("61087036" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the active supplier after a confirmation, first in the database and then in the
    ''' grid.
    ''' </summary>
    Public Sub StartOption_DOBAVLJACI_BRISANJE()

        Try

            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim cRow As UltraGridRow = UltraGrid_Main.ActiveRow
            ' The key and index are read before anything is deleted, because after cRow.Delete the
            ' row no longer gives a usable position or value.
            Dim intDobavljacId As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(cRow.Cells("do_id_pk").Value)
            Dim intActiveRowIndex As Integer = UltraGrid_Main.ActiveRow.Index

            ' The confirmation uses the shared question box; only its OK result goes on to delete.
            Dim sMess As New frm_Pub_MESSAGEBOX(str_frm_SelListMediumEdit_AskDelete, Enum_MessageBox.MSG_QUESTION)
            sMess.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If sMess.DialogResult = DialogResult.OK Then

                '--- delete record from database
                var_DatabaseObject.DBase_Delete_DOBAVLJACI(intDobavljacId)
                ' The database delete runs first, so if it throws the Catch skips this line and
                ' the grid keeps the row. False stops the grid from showing its own delete prompt,
                ' since the user has already confirmed.
                cRow.Delete(False)
                ' Selection uses the saved index overload, not the key overload used elsewhere,
                ' because the deleted key no longer matches any row.
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, intActiveRowIndex)
                Call DisplayGridHeaderText()

            End If

        Catch ex As Exception
            Dim var_ErrMesg As String
            var_ErrMesg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim sAskMessage As New frm_Pub_MESSAGEBOX(var_ErrMesg, Enum_MessageBox.MSG_ERROR)
            sAskMessage.ShowDialog()
            mod_log_ErrorFileWrite("61087037" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the active supplier read-only, using the same mapping as the edit handler but never
    ''' writing anything back.
    ''' </summary>
    Public Sub StartOption_DOBAVLJACI_PREGLED_PODATAKA()

        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim cRow As UltraGridRow = UltraGrid_Main.ActiveRow

            Dim oObject As New cls_osn_DOBAVLJAC_Item
            oObject.ID = mod_convert_data_DB_To_APP_Get_INTEGER(cRow.Cells("do_id_pk").Value)
            oObject.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_name").Value)
            oObject.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_adresa").Value)
            oObject.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_mjesto").Value)
            oObject.MB = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_maticni_broj").Value)
            oObject.OIB = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_oib").Value)
            oObject.Tel = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_tel").Value)
            oObject.Fax = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_fax").Value)
            oObject.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_ziro_racun").Value)
            oObject.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_kontakt_osoba").Value)
            oObject.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_kontakt_osoba_mob").Value)
            oObject.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_biljeska").Value)
            oObject.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(cRow.Cells("do_time_inserted").Value)
            oObject.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_state").Value)
            oObject.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_porezni_broj").Value)
            oObject.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("do_sifra").Value)

            Dim oFormItem As New frm_Osnovno_DOBAVLJACI_Item
            ' VIEW_READONLY means the dialog's result is ignored, so there is no OK branch.
            oFormItem.SetData(oObject, Enum_DialogMode.VIEW_READONLY)
            oFormItem.ShowDialog()

        Catch ex As Exception
            Dim var_ErrMesg As String
            var_ErrMesg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim sAskMessage As New frm_Pub_MESSAGEBOX(var_ErrMesg, Enum_MessageBox.MSG_ERROR)
            sAskMessage.ShowDialog()
            mod_log_ErrorFileWrite("61087038" & vbNewLine & ex.ToString)
        End Try


    End Sub

    '--- Src: MJESTA I VRIJEME ISPORUKE / OSNOVNO ----------------------

    Public Sub StartOption_MJESTA_OTPREME_UNOS()

        ' Inserts a new dispatch place into the view through the same AddNew, EndEdit and
        ' select-by-key sequence as the supplier insert.
        Try

            Dim oNewMJESTA_OTPREMEItem As New frm_Osnovno_MJESTA_OTPREME_Item
            ' This dialog is set up through DisplayData, not SetData; Nothing with VIEW_NEW asks
            ' for an empty record.
            Call oNewMJESTA_OTPREMEItem.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            Call oNewMJESTA_OTPREMEItem.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' Only OK adds a row; any other close leaves the view as it was.
            If oNewMJESTA_OTPREMEItem.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim oMjestaOtpreme As cls_osn_MJESTO_OTPREME_Item

                ' The entered item is read from var_CurrentMjestoOtpreme after the dialog closes;
                ' its ID becomes mo_id_pk and is used for reselection.
                oMjestaOtpreme = oNewMJESTA_OTPREMEItem.var_CurrentMjestoOtpreme
                '---
                '---
                Dim orow As DataRowView = Var_Current_DView.AddNew  ' add datarow to dView for update datatbale
                '---
                orow("mo_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(oMjestaOtpreme.ID)
                ' Only three columns are filled here, and the item's Opis is stored in mo_note.
                orow("mo_oznaka") = mod_convert_data_APP_To_DB_Get_TEXT(oMjestaOtpreme.Oznaka)
                orow("mo_note") = mod_convert_data_APP_To_DB_Get_TEXT(oMjestaOtpreme.Opis)
                ' The row must be committed before mod_ultra_grid_SelectRow looks it up by
                ' mo_id_pk.
                orow.EndEdit()  ' update dataview
                '---
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "mo_id_pk", oMjestaOtpreme.ID)
                '---
                Call DisplayGridHeaderText()

            End If

        Catch ex As Exception
            Dim var_ErrMesg As String
            var_ErrMesg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim sAskMessage As New frm_Pub_MESSAGEBOX(var_ErrMesg, Enum_MessageBox.MSG_ERROR)
            sAskMessage.ShowDialog()
            ' The log tag continues the sequence of the handlers above, so this entry can be told
            ' apart from theirs.
            mod_log_ErrorFileWrite("61087039" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
