' Handles the edit, insert and delete actions this list form offers for dispatch places, article
' groups and raw-material groups, each working on the grid's active row or the form's current data
' view. Edits copy the active row's cells into an item object, open that item's dialog, and on OK
' copy the returned object back into the same row and commit it to the bound data. Inserts add a
' row to Var_Current_DView built from the object a new-item dialog returns. Deletes confirm with
' the user, remove the record through mod_CONFIGURATION.var_DatabaseObject and then drop the grid
' row, keeping the selection near the old position. Every method catches its own exceptions, shows
' them in an error message box and logs them under a tag that differs between methods.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

#Region "Options Changes"

#Region "Mjesta_Otpreme"

    ''' <summary>
    ''' Izmjena Mjesta Otpreme
    ''' </summary>
    Public Sub StartOption_MJESTA_OTPREME_IZMJENA()
        ' The dialog and item object are created before the active-row check, so with no active
        ' row the method returns without showing anything.
        Try
            Dim var_Form As New frm_Osnovno_MJESTA_OTPREME_Item
            Dim var_Obj As New cls_osn_MJESTO_OTPREME_Item

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub 'prekini ako je null

            ' ucitaj vrijednosti za predati objekt forme
            Dim var_ugR As UltraGridRow = Me.UltraGrid_Main.ActiveRow
            ' Cells are read through the DB_To_APP converters, the counterpart of the APP_To_DB
            ' converters used when writing back; a column name missing from the grid makes the
            ' Cells lookup throw and ends in the catch block.
            var_Obj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("mo_id_pk").Value)
            var_Obj.Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("mo_oznaka").Value)
            var_Obj.Opis = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("mo_note").Value)

            ' VIEW_EDIT opens the dialog on the existing record; ShowDialog blocks until it
            ' closes, and its DialogResult alone decides whether the row changes.
            var_Form.DisplayData(var_Obj, Enum_DialogMode.VIEW_EDIT)
            var_Form.ShowDialog()

            ' Repaints the form and lets pending window messages run, so the area the dialog
            ' covered is redrawn before more work happens.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If var_Form.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' The dialog returns its own item object, and every field of it, ID included,
                ' overwrites the row's cells; any result other than OK leaves the row as it was.
                Dim var_Item As cls_osn_MJESTO_OTPREME_Item = var_Form.var_CurrentMjestoOtpreme
                var_ugR.Cells("mo_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.ID)
                var_ugR.Cells("mo_oznaka").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_Item.Oznaka)
                var_ugR.Cells("mo_note").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_Item.Opis)
                ' UpdateData pushes the changed cell values into the grid's bound data source.
                Me.UltraGrid_Main.UpdateData()

                ' The row is found again by its mo_id_pk value and then scrolled into view in the
                ' first row scroll region, so the edited record stays visible.
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "mo_id_pk", var_Item.ID)
                Me.UltraGrid_Main.DisplayLayout.RowScrollRegions.Item(0).ScrollRowIntoView(var_ugR)
            End If
        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            ' The numeric tag goes before the full exception text, and each method in this file
            ' uses its own tag, so a log entry leads back to the method that wrote it.
            mod_log_ErrorFileWrite("61087040" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' brisanje mjesta otpreme
    ''' </summary>
    Public Sub StartOption_MJESTA_OTPREME_BRISANJE()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub 'prekini ako je null
            Dim var_ugR As UltraGridRow = Me.UltraGrid_Main.ActiveRow
            ' The position is saved before deletion so the selection can move to the row that
            ' slides into that slot.
            Dim var_Index As Integer = var_ugR.Index
            Dim ID As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("mo_id_pk").Value)

            ' Nothing is deleted unless the user answers OK in this question box.
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_frm_SelListMediumEdit_AskDelete, Enum_MessageBox.MSG_QUESTION)
            frm_MessageBox.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frm_MessageBox.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' The database record is removed before the grid row; if that call throws, the
                ' catch block runs and the grid row stays.
                mod_CONFIGURATION.var_DatabaseObject.DBase_Delete_MJESTA_OTPREME(ID)
                ' Passing False suppresses the grid's own delete prompt, because the user has
                ' already confirmed.
                var_ugR.Delete(False)
                ' For example, deleting the row at index 3 leaves the former index-4 row at index
                ' 3, which is then selected.
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, var_Index)
                ' The header text is rebuilt only where rows are added or removed, not after
                ' edits.
                DisplayGridHeaderText()
            End If

        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            mod_log_ErrorFileWrite("61087041" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRUPA_ARTIKALA"
    ''' <summary>
    ''' nova grupa
    ''' </summary>
    Public Sub StartOption_GRUPA_ARTIKALA_UNOS()
        Try
            Dim frm_Unos As New frm_Osnovno_GRUPE_ARTIKALA_Item

            ' Nothing together with VIEW_NEW opens the dialog with no existing record, for
            ' entering a new group.
            frm_Unos.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            frm_Unos.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            ' The grid row is only added on OK; this method makes no database call and the new row
            ' just mirrors the object the dialog returns.
            If frm_Unos.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim var_Grupa_Artikala As cls_osn_GRUPA_ARTIKALA_Item = frm_Unos.var_CurrentObj

                Dim r As DataRowView
                ' AddNew creates a pending row in the view; it is filled below and only becomes
                ' part of the data on EndEdit.
                r = Var_Current_DView.AddNew()

                r.Item("ga_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(var_Grupa_Artikala.ID)
                r.Item("ga_name") = mod_convert_data_APP_To_DB_Get_TEXT(var_Grupa_Artikala.Naziv)
                r.Item("ga_order_index") = mod_convert_data_APP_To_DB_Get_INTEGER(var_Grupa_Artikala.ShowIndex)
                r.Item("ga_syak_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(var_Grupa_Artikala.Kategorija_ID)
                ' The category name is stored next to its foreign key so the grid can show it
                ' without reloading the list.
                r.Item("syak_name") = mod_convert_data_APP_To_DB_Get_TEXT(var_Grupa_Artikala.Kategorija_Naziv)

                ' EndEdit commits the pending row to the underlying table, which makes it appear
                ' in the bound grid.
                r.EndEdit()
                ' The new row is selected by the ID the dialog supplied, not by position.
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ga_id_pk", var_Grupa_Artikala.ID)
                DisplayGridHeaderText()
            End If
        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            ' Log tag for the article-group insert.
            mod_log_ErrorFileWrite("61187041" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' izmjena grupe
    ''' </summary>
    Public Sub StartOption_GRUPA_ARTIKALA_IZMJENA()
        Try
            Dim var_Form As New frm_Osnovno_GRUPE_ARTIKALA_Item
            Dim var_Obj As New cls_osn_GRUPA_ARTIKALA_Item

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub 'prekini ako je null

            ' ucitaj vrijednosti za predati objekt forme
            Dim var_ugR As UltraGridRow = Me.UltraGrid_Main.ActiveRow
            ' Five columns feed the dialog, among them both the category key ga_syak_id_fk and its
            ' display name syak_name.
            var_Obj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("ga_id_pk").Value)
            var_Obj.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("ga_name").Value)
            var_Obj.ShowIndex = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("ga_order_index").Value)
            var_Obj.Kategorija_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("ga_syak_id_fk").Value)
            var_Obj.Kategorija_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("syak_name").Value)

            ' This dialog is filled through SetData, where the dispatch-place dialog uses
            ' DisplayData.
            var_Form.SetData(var_Obj, Enum_DialogMode.VIEW_EDIT)
            var_Form.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If var_Form.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' The returned object replaces all five cells, so a category change updates both
                ' key and name in the row.
                Dim var_Item As cls_osn_GRUPA_ARTIKALA_Item = var_Form.var_CurrentObj
                var_ugR.Cells("ga_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.ID)
                var_ugR.Cells("ga_name").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_Item.Naziv)
                var_ugR.Cells("ga_order_index").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.ShowIndex)
                var_ugR.Cells("ga_syak_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.Kategorija_ID)
                var_ugR.Cells("syak_name").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_Item.Kategorija_Naziv)
                ' Commits the rewritten cells to the bound data source before the row is
                ' reselected by ga_id_pk.
                Me.UltraGrid_Main.UpdateData()

                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ga_id_pk", var_Item.ID)
                Me.UltraGrid_Main.DisplayLayout.RowScrollRegions.Item(0).ScrollRowIntoView(var_ugR)
            End If
        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            mod_log_ErrorFileWrite("61287041" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' brisanje grupe
    ''' </summary>
    Public Sub StartOption_GRUPA_ARTIKALA_BRISANJE()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub 'prekini ako je null
            Dim var_ugR As UltraGridRow = Me.UltraGrid_Main.ActiveRow
            ' The index is kept so selection can fall on the neighbouring row after removal.
            Dim var_Index As Integer = var_ugR.Index
            'dohvati sve vrijednosti i podatke
            Dim ID As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("ga_id_pk").Value)
            ' The name is read only for showing in the dependency dialog.
            Dim Naziv As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("ga_name").Value)


            ' The database is asked which records depend on this group; a non-empty first table
            ' means dependents exist.
            Dim ds_Zavisnosti = mod_CONFIGURATION.var_DatabaseObject.DBase_DeleteInfo_GRUPE_ARTIKALA(ID)
            If ds_Zavisnosti.Tables(0).Rows.Count <> 0 Then
                Dim frm_DeleteAsk As New frm_Osn_DELETE_Ask()
                ' The dependency dialog receives the group name, the kind of record and the
                ' dependency data set to list.
                frm_DeleteAsk.DisplayData(Naziv, Enum_Form_Data_DeleteAsk.GRUPE_ARTIKALA, ds_Zavisnosti)
                frm_DeleteAsk.ShowDialog()

                ' Any result other than OK from the dependency dialog cancels the delete.
                If frm_DeleteAsk.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            Else

                ' With no dependents a plain question box is enough, and cancelling it also ends
                ' the method.
                Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_frmGrupaArtikala_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frm_MessageBox.ShowDialog()
                If frm_MessageBox.DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            End If

            ' Both confirmation paths end here before the database delete.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            ' Removes the record first, then the grid row without a second prompt, then selects
            ' the row now at the saved index.
            mod_CONFIGURATION.var_DatabaseObject.DBase_Delete_GRUPA_ARTIKALA(ID)
            var_ugR.Delete(False)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, var_Index)
            ' Header text is rebuilt since a row left the grid.
            DisplayGridHeaderText()

        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            mod_log_ErrorFileWrite("61387041" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRUPA_SIROVINA"
    ''' <summary>
    ''' nova grupa
    ''' </summary>
    Public Sub StartOption_GRUPA_SIROVINA_UNOS()
        Try
            Dim frm_Unos As New frm_Osnovno_GRUPE_SIROVINE_Item

            ' New raw-material group: same flow as the article-group insert, using the gs_ and
            ' sysk_ columns.
            frm_Unos.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            frm_Unos.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If frm_Unos.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim var_Grupa_Sirovina As cls_osn_GRUPA_SIROVINA_Item = frm_Unos.var_CurrentObj

                Dim r As DataRowView
                r = Var_Current_DView.AddNew()

                ' Column names here must match the view's raw-material group table, or setting the
                ' item throws and the catch block runs.
                r.Item("gs_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(var_Grupa_Sirovina.ID)
                r.Item("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(var_Grupa_Sirovina.Naziv)
                r.Item("gs_order_index") = mod_convert_data_APP_To_DB_Get_INTEGER(var_Grupa_Sirovina.ShowIndex)
                r.Item("gs_sysk_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(var_Grupa_Sirovina.Kategorija_ID)
                r.Item("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(var_Grupa_Sirovina.Kategorija_Naziv)

                ' Commits the new row so the grid shows it, then it is selected by gs_id_pk.
                r.EndEdit()
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "gs_id_pk", var_Grupa_Sirovina.ID)
                DisplayGridHeaderText()
            End If
        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            ' Log tag for the raw-material group insert.
            mod_log_ErrorFileWrite("61087042" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' izmjena grupe
    ''' </summary>
    Public Sub StartOption_GRUPA_SIROVINA_IZMJENA()
        Try
            Dim var_Form As New frm_Osnovno_GRUPE_SIROVINE_Item
            Dim var_Obj As New cls_osn_GRUPA_SIROVINA_Item

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub 'prekini ako je null

            ' ucitaj vrijednosti za predati objekt forme
            Dim var_ugR As UltraGridRow = Me.UltraGrid_Main.ActiveRow
            ' Row cells are loaded into the item object, category key and name included, before
            ' the edit dialog opens.
            var_Obj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("gs_id_pk").Value)
            var_Obj.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("gs_name").Value)
            var_Obj.ShowIndex = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("gs_order_index").Value)
            var_Obj.Kategorija_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("gs_sysk_id_fk").Value)
            var_Obj.Kategorija_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("sysk_name").Value)

            var_Form.SetData(var_Obj, Enum_DialogMode.VIEW_EDIT)
            var_Form.ShowDialog()

            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            ' Only OK writes the returned object back into the row.
            If var_Form.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim var_Item As cls_osn_GRUPA_SIROVINA_Item = var_Form.var_CurrentObj
                var_ugR.Cells("gs_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.ID)
                var_ugR.Cells("gs_name").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_Item.Naziv)
                var_ugR.Cells("gs_order_index").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.ShowIndex)
                var_ugR.Cells("gs_sysk_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(var_Item.Kategorija_ID)
                var_ugR.Cells("sysk_name").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_Item.Kategorija_Naziv)
                ' Commits the rewritten cells so the data source holds the edited values.
                Me.UltraGrid_Main.UpdateData()

                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "gs_id_pk", var_Item.ID)
                ' Keeps the edited raw-material group visible in the first row scroll region.
                Me.UltraGrid_Main.DisplayLayout.RowScrollRegions.Item(0).ScrollRowIntoView(var_ugR)
            End If
        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            ' Log tag for the raw-material group edit.
            mod_log_ErrorFileWrite("61087043" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' brisanje grupe
    ''' </summary>
    Public Sub StartOption_GRUPA_SIROVINA_BRISANJE()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub 'prekini ako je null
            Dim var_ugR As UltraGridRow = Me.UltraGrid_Main.ActiveRow
            Dim var_Index As Integer = var_ugR.Index
            'dohvati sve vrijednosti i podatke
            Dim ID As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_ugR.Cells("gs_id_pk").Value)
            Dim Naziv As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(var_ugR.Cells("gs_name").Value)


            ' Dependents of the raw-material group are fetched with the DeleteInfo call for this
            ' kind of group.
            Dim ds_Zavisnosti = mod_CONFIGURATION.var_DatabaseObject.DBase_DeleteInfo_GRUPE_SIROVINA(ID)
            If ds_Zavisnosti.Tables(0).Rows.Count <> 0 Then
                Dim frm_DeleteAsk As New frm_Osn_DELETE_Ask()
                ' The dependency dialog is told the record kind is GRUPE_SIROVINA so it lists the
                ' right dependents.
                frm_DeleteAsk.DisplayData(Naziv, Enum_Form_Data_DeleteAsk.GRUPE_SIROVINA, ds_Zavisnosti)
                frm_DeleteAsk.ShowDialog()
                If frm_DeleteAsk.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            Else
                ' With no dependents the confirmation uses the raw-material group question text.
                Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_frmGrupaSirovina_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frm_MessageBox.ShowDialog()
                If frm_MessageBox.DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            End If


            ' Repaints after either dialog before the delete runs.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            ' Database record first, then the grid row; a failure here keeps the row in the grid.
            mod_CONFIGURATION.var_DatabaseObject.DBase_Delete_GRUPA_SIROVINA(ID)
            var_ugR.Delete(False)
            ' Selection moves to the row that now occupies the deleted row's position.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(Me.UltraGrid_Main, var_Index)
            DisplayGridHeaderText()

        Catch ex As Exception
            Dim str_Message As String
            str_Message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString())
            Dim frm_MessageBox As New frm_Pub_MESSAGEBOX(str_Message, Enum_MessageBox.MSG_ERROR)
            frm_MessageBox.ShowDialog()
            ' Log tag for the raw-material group delete.
            mod_log_ErrorFileWrite("61087044" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Class
