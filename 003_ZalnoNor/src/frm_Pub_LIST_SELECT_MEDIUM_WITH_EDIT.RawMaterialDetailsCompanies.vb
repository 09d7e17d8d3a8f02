' These handlers open item dialogs for the row selected in the form's main grid: a read-only view
' of a raw material, plus add, edit and delete for companies. The view and edit handlers copy
' cells of the active UltraGrid row into an item object, show a modal dialog, and the edit handler
' writes the dialog's result back into the same row. The add handler appends a new row to
' Var_Current_DView instead, and the delete handler calls var_DatabaseObject before removing the
' row. Each handler catches any exception, shows the text from mod_public_Get_DBase_ErrorMessage
' in an error box and writes the exception to the error log under its own numeric prefix.
#Region " IMPORTS "

Imports Infragistics.Win.UltraWinGrid

#End Region

Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

#Region " SIROVINE "

    ''' <summary>
    ''' Opens the raw material dialog in read-only mode for the active grid row, using columns
    ''' prefixed si_ together with joined group, category and PDV columns.
    ''' </summary>
    Public Sub StartOption_SIROVINA_PREGLED_PODATAKA()

        Try


            ' With no active row, nothing happens and no dialog opens.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then

                Dim VarCurrentRow As UltraGridRow = UltraGrid_Main.ActiveRow

                ' Every Cells lookup below needs that column in the grid's data source. A missing
                ' column throws, and the Catch block then reports and logs the error.
                Dim VarCurrentItem As New cls_osn_SIROVINA_Item

                'ID
                VarCurrentItem.ID = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_id_pk").Value)

                'TYPE
                VarCurrentItem.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_type").Value)
                ' The type is carried both as a number (si_type) and as display text
                ' (si_type_string), so the dialog gets both without a lookup of its own.
                VarCurrentItem.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("si_type_string").Value)

                'SIFRA
                VarCurrentItem.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("si_sifra").Value)

                'IME
                VarCurrentItem.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("si_ime").Value)

                'JMJ
                VarCurrentItem.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("si_jmj").Value)

                'GRUPA
                VarCurrentItem.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_grupa_fk").Value)

                'KATEGORIJA
                VarCurrentItem.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_kategorija_fk").Value)

                'PRIPADA GRUPI PDV-A
                VarCurrentItem.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_pdv_id_fk").Value)
                ' The PDV group name and percentage come from gpdv_ columns that sit beside the
                ' si_ columns in the same grid row.
                VarCurrentItem.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("gpdv_name").Value)
                VarCurrentItem.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(VarCurrentRow.Cells("gpdv_postotak").Value)

                'MINIMALNA KOLICINA
                VarCurrentItem.MinKolicina = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_min_kolicina").Value)

                'POVRATNA NAKNADA
                VarCurrentItem.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_povratna_naknada").Value)

                'NAZIV KATEGORIJE
                VarCurrentItem.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("sysk_name").Value)

                'NAZIV GRUPE
                VarCurrentItem.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("gs_name").Value)

                'VRIJEME KREIRANJA
                VarCurrentItem.VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(VarCurrentRow.Cells("si_time_inserted").Value)

                'KALO
                VarCurrentItem.Kalo = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("si_kalo").Value)

                'AKTIVNO
                VarCurrentItem.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(VarCurrentRow.Cells("si_active").Value)

                'SIFRA
                VarCurrentItem.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("si_sifra").Value)

                ' The dialog's result is never read, so nothing in the grid changes after this
                ' view.
                Dim WinSIROVINE_Item As New frm_Osnovno_SIROVINE_Item
                WinSIROVINE_Item.DisplayData(VarCurrentItem, Enum_DialogMode.VIEW_READONLY)
                WinSIROVINE_Item.ShowDialog()

            End If


        Catch ex As Exception

            'ERROR: SELECT
            Dim VarErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            ' The error box is modal, so the log line below is written only after the user closes
            ' it.
            Dim frmMsg As New frm_Pub_MESSAGEBOX(VarErrorMessage, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            'ELOG
            mod_log_ErrorFileWrite("61087030" & vbCrLf & ex.ToString)

        End Try

    End Sub

#End Region

#Region " TVRTKE "

    ''' <summary>
    ''' Adds a company through the company dialog and, on OK, appends it to the form's data view and
    ''' selects it.
    ''' </summary>
    Public Sub StartOption_TVRTKE_UNOS()

        Try

            ' Passing Nothing with VIEW_NEW leaves the dialog to build the company itself, which
            ' is read back from VarCurrentCompany.
            Dim SubFormItem As New frm_Osnovno_TVRTKE_Item
            SubFormItem.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            SubFormItem.ShowDialog()
            ' Repaints the form and handles pending messages after the modal dialog closes, before
            ' the grid is changed.
            Me.Refresh()
            Application.DoEvents()

            ' A cancelled or closed dialog leaves the view untouched.
            If SubFormItem.DialogResult = Windows.Forms.DialogResult.OK Then

                ' NewItem.ID is written to tv_id_pk and is also the key used to find and select
                ' the new row afterwards.
                Dim NewItem As cls_osn_TVRTKA_Item = SubFormItem.VarCurrentCompany

                ' AddNew starts a pending row in Var_Current_DView. Values set through this
                ' DataRowView stay in edit state until EndEdit.
                Dim NewRecordRowView As DataRowView = Me.Var_Current_DView.AddNew()

                'ID

                NewRecordRowView("tv_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewItem.ID)

                'TVRTKA NAZIV
                NewRecordRowView("tv_ime") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Naziv)

                'ADRESA
                NewRecordRowView("tv_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Adresa)

                'MJESTO
                NewRecordRowView("tv_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Mjesto)

                'MB
                NewRecordRowView("tv_maticni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.MB)

                'OIB
                NewRecordRowView("tv_oib") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.OIB)

                'IBAN
                NewRecordRowView("tv_iban") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.IBAN)

                'TEL
                NewRecordRowView("tv_tel") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Tel)

                'ADRESA BROJ
                NewRecordRowView("tv_adresa_broj") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Adresa_Broj)

                'EMAIL
                NewRecordRowView("tv_email") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.EMail)

                'KONTAKT OSOBA
                NewRecordRowView("tv_kontakt_osoba") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.KontaktOsoba)

                'MJESTO POSTANSKI BROJ
                NewRecordRowView("tv_mjesto_postanski_broj") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Mjesto_PostanskiBroj)

                'SIFRA
                NewRecordRowView("tv_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Sifra)

                'ODGODA PLACANJA
                NewRecordRowView("tv_odgoda_placanja") = mod_convert_data_APP_To_DB_Get_INTEGER(NewItem.BrDanaOdgode)

                'STOP LISTA
                NewRecordRowView("tv_stop_tvrtka") = NewItem.StopLista

                'ZABILJESKA
                NewRecordRowView("tv_note") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Zabiljeska)

                'VRIJEME UNOSA
                NewRecordRowView("tv_time_inserted") = mod_convert_data_APP_To_DB_Get_DATE(NewItem.VrijemeUnosa)

                'DRZAVA
                NewRecordRowView("tv_state") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Drzava)

                'PORESNI BROJ
                NewRecordRowView("tv_porezni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.PorezniBroj)

                ' Commits the pending row to the view's table so the grid shows it. Without this
                ' call the row stays in edit state and the select below would not find it.
                ' tv_stop_tvrtka gets NewItem.StopLista unconverted, unlike the other columns,
                ' which pass through the APP_To_DB converters.
                NewRecordRowView.EndEdit()

                ' Finds the row whose tv_id_pk equals the new ID and selects it.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "tv_id_pk", NewItem.ID)

                ' Refreshes the grid header text after the row set has changed. The delete handler
                ' does the same.
                DisplayGridHeaderText()

            End If


        Catch ex As Exception

            'ERROR: SAVE CHANGE
            Dim VarErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsg As New frm_Pub_MESSAGEBOX(VarErrorMessage, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            'ELOG
            mod_log_ErrorFileWrite("61087031" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Edits the active company row: copies its tv_ cells into a company item, shows the dialog in
    ''' edit mode and, on OK, writes every field back into the same grid row.
    ''' </summary>
    Public Sub StartOption_TVRTKE_IZMJENA()

        Try

            ' With no active row, nothing happens.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then

                Dim VarCurrentRow As UltraGridRow = UltraGrid_Main.ActiveRow

                ' The item is a fresh copy, so changes made in the dialog reach the grid only
                ' through the write-back below.
                Dim VarCurrentRowTVRTKA As New cls_osn_TVRTKA_Item

                'ID
                VarCurrentRowTVRTKA.ID = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("tv_id_pk").Value)

                'TVRTKA NAZIV
                VarCurrentRowTVRTKA.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_ime").Value)

                'ADRESA
                VarCurrentRowTVRTKA.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_adresa").Value)

                'MJESTO
                VarCurrentRowTVRTKA.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_mjesto").Value)

                'MB
                VarCurrentRowTVRTKA.MB = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_maticni_broj").Value)

                'OIB
                VarCurrentRowTVRTKA.OIB = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_oib").Value)

                'IBAN
                VarCurrentRowTVRTKA.IBAN = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_iban").Value)

                'TEL
                VarCurrentRowTVRTKA.Tel = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_tel").Value)

                'ADRESA BROJ
                VarCurrentRowTVRTKA.Adresa_Broj = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_adresa_broj").Value)

                'EMAIL
                VarCurrentRowTVRTKA.EMail = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_email").Value)

                'KONTAKT OSOBA
                VarCurrentRowTVRTKA.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_kontakt_osoba").Value)

                'MJESTO POSTANSKI BROJ
                VarCurrentRowTVRTKA.Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_mjesto_postanski_broj").Value)

                'SIFRA
                VarCurrentRowTVRTKA.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_sifra").Value)

                'ODGODA PLACANJA
                VarCurrentRowTVRTKA.BrDanaOdgode = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("tv_odgoda_placanja").Value)

                'STOP LISTA
                VarCurrentRowTVRTKA.StopLista = mod_convert_data_DB_To_APP_Get_BOOLEAN(VarCurrentRow.Cells("tv_stop_tvrtka").Value)

                'ZABILJESKA
                VarCurrentRowTVRTKA.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_note").Value)

                'VRIJEME UNOSA
                VarCurrentRowTVRTKA.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(VarCurrentRow.Cells("tv_time_inserted").Value)

                'DRZAVA 
                VarCurrentRowTVRTKA.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_state").Value)

                'PORESNI BROJ
                VarCurrentRowTVRTKA.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(VarCurrentRow.Cells("tv_porezni_broj").Value)

                ' VIEW_EDIT opens the dialog pre-filled with the copied values.
                Dim SubForm As New frm_Osnovno_TVRTKE_Item
                SubForm.DisplayData(VarCurrentRowTVRTKA, Enum_DialogMode.VIEW_EDIT)
                SubForm.ShowDialog()
                ' Same repaint and message pump as in the add handler, done before the row is
                ' touched.
                Me.Refresh()
                Application.DoEvents()

                ' Only OK writes back. Any other result leaves the row exactly as it was.
                If SubForm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' VarCurrentCompany holds the edited values. Its ID is written back into
                    ' tv_id_pk too, so the row keeps the dialog's ID.
                    Dim NewItem As cls_osn_TVRTKA_Item = SubForm.VarCurrentCompany

                    'ID
                    VarCurrentRow.Cells("tv_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(NewItem.ID)

                    'TVRTKA NAZIV
                    VarCurrentRow.Cells("tv_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Naziv)

                    'ADRESA
                    VarCurrentRow.Cells("tv_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Adresa)

                    'MJESTO
                    VarCurrentRow.Cells("tv_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Mjesto)

                    'MB
                    VarCurrentRow.Cells("tv_maticni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.MB)

                    'OIB
                    VarCurrentRow.Cells("tv_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.OIB)

                    'IBAN
                    VarCurrentRow.Cells("tv_iban").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.IBAN)

                    'TEL
                    VarCurrentRow.Cells("tv_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Tel)

                    'ADRESA BROJ
                    VarCurrentRow.Cells("tv_adresa_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Adresa_Broj)

                    'EMAIL
                    VarCurrentRow.Cells("tv_email").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.EMail)

                    'KONTAKT OSOBA
                    VarCurrentRow.Cells("tv_kontakt_osoba").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.KontaktOsoba)

                    'MJESTO POSTANSKI BROJ
                    VarCurrentRow.Cells("tv_mjesto_postanski_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Mjesto_PostanskiBroj)

                    'SIFRA
                    VarCurrentRow.Cells("tv_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Sifra)

                    'ODGODA PLACANJA
                    VarCurrentRow.Cells("tv_odgoda_placanja").Value = mod_convert_data_APP_To_DB_Get_INTEGER(NewItem.BrDanaOdgode)

                    'STOP LISTA
                    VarCurrentRow.Cells("tv_stop_tvrtka").Value = NewItem.StopLista

                    'ZABILJESKA
                    VarCurrentRow.Cells("tv_note").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Zabiljeska)

                    'VRIJEME UNOSA
                    VarCurrentRow.Cells("tv_time_inserted").Value = mod_convert_data_APP_To_DB_Get_DATE(NewItem.VrijemeUnosa)

                    'DRZAVA
                    VarCurrentRow.Cells("tv_state").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.Drzava)

                    'PORESNI BROJ
                    VarCurrentRow.Cells("tv_porezni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewItem.PorezniBroj)

                    ' Pushes the cell values set above from the grid into its bound data source.
                    UltraGrid_Main.UpdateData()

                    ' Reselects by NewItem.ID, which is the value just written into tv_id_pk, so
                    ' the row is found even if the dialog changed the ID.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "tv_id_pk", NewItem.ID)

                    ' Scrolls the edited row into view in the grid's first row scroll region.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(VarCurrentRow)

                End If

            End If

        Catch ex As Exception

            'ERROR: SAVE CHANGE
            Dim VarErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsg As New frm_Pub_MESSAGEBOX(VarErrorMessage, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            'ELOG
            mod_log_ErrorFileWrite("61087032" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the active company after a confirm prompt: first from the database through
    ''' var_DatabaseObject, then from the grid, and then selects the row now at the old position.
    ''' </summary>
    Public Sub StartOption_TVRTKE_BRISANJE()

        Try

            ' With no active row, nothing happens and no prompt is shown.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then

                Dim VarCurrentRow As UltraGridRow = UltraGrid_Main.ActiveRow

                ' The ID is read before anything is deleted, because the grid row is removed
                ' further down.
                Dim VarCurrentIDDelete As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(VarCurrentRow.Cells("tv_id_pk").Value)
                ' Keeps the row's position so a nearby row can be selected after the delete. For
                ' example, deleting the row at index 3 asks for index 3 again, which is then the
                ' row that followed it.
                Dim VarCurrentIndex As Integer = UltraGrid_Main.ActiveRow.Index

                'DIALOG
                Dim frmMessage As New frm_Pub_MESSAGEBOX(str_frm_SelListMediumEdit_AskDelete, Enum_MessageBox.MSG_QUESTION)
                ' A question box. Only OK counts as confirmation.
                frmMessage.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                ' The database delete runs before the grid row is removed. If it throws, the Catch
                ' block runs and the row stays visible. Delete(False) removes the row without the
                ' grid's own confirm prompt, since the user has already confirmed.
                If frmMessage.DialogResult = Windows.Forms.DialogResult.OK Then

                    'DELETE FROM DATABASE
                    var_DatabaseObject.DBase_Delete_TVRTKE(VarCurrentIDDelete)

                    'DELETE FROM GRID
                    VarCurrentRow.Delete(False)

                    ' Selects by the saved index rather than by ID, because the deleted ID no
                    ' longer has a row.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, VarCurrentIndex)

                    ' Refreshes the header text now that one row is gone.
                    DisplayGridHeaderText()

                End If

            End If

        Catch ex As Exception

            'ERROR: SAVE CHANGE
            Dim VarErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            ' Same error path as the other handlers, but logged under this handler's own prefix,
            ' so log entries show which action failed.
            Dim frmMsg As New frm_Pub_MESSAGEBOX(VarErrorMessage, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            'ELOG
            mod_log_ErrorFileWrite("61087033" & vbCrLf & ex.ToString)

        End Try

    End Sub

#End Region

End Class
