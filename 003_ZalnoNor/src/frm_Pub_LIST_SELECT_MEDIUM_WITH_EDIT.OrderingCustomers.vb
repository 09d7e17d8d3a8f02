' Add, edit, view and delete actions for the orderers list in this form, all driven by the main
' grid and its bound data view. Add, edit and view pass a cls_osn_OSOBA_Item to
' frm_Osnovno_NARUCITELJI_Item in a matching dialog mode. On OK, add and edit copy the dialog's
' Var_CurrentNarucitelj back into the grid columns through the APP_To_DB converters. Delete first
' asks the database whether other records still refer to the orderer, then asks the user, then
' deletes in the database before removing the grid row. Every action shares one error path: an
' error message box, then a log entry.
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

#Region "Option = NARUCITELJI"

#Region "--- Start Option NARUCITELJI"

    ''' <summary>
    ''' Opens the item dialog in VIEW_NEW mode with no data. A row is appended to Var_Current_DView
    ''' only when the dialog returns OK, so cancelling leaves the view unchanged. The new row's ID
    ''' comes from the dialog's result, not from this form.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_UNOS()
        Try
            'Create new empty instance of the sub form
            Dim f As New frm_Osnovno_NARUCITELJI_Item
            'Send method call to sub form
            f.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            f.ShowDialog()
            'Read result after ShowDialog has ended
            If f.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim DBData As cls_osn_OSOBA_Item = f.Var_CurrentNarucitelj
                ' AddNew starts a pending row in the view. Each column is filled through the
                ' APP_To_DB converter for its type. These column names must match the ones read in
                ' the edit and view actions.
                Dim dRowView As DataRowView = Var_Current_DView.AddNew
                dRowView.Item("na_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(DBData.ID)
                dRowView.Item("na_ime") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Naziv)
                dRowView.Item("na_oib") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.OIB)
                dRowView.Item("na_tvrtka_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(DBData.Tvrtka_ID)
                dRowView.Item("tv_ime") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Tvrtka_Naziv)
                dRowView.Item("na_djelatno_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.DjelatnoMjesto)
                dRowView.Item("na_tel") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Tel_privatni)
                dRowView.Item("na_tel_u_tvrtci") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Tel_poslovni)
                dRowView.Item("na_mob") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Mobitel)
                dRowView.Item("na_kucna_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Adresa)
                dRowView.Item("na_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Mjesto)
                dRowView.Item("na_biljeska") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Zabiljeska)
                dRowView.Item("na_kartica") = mod_convert_data_APP_To_DB_Get_TEXT(DBData.Kartica)
                dRowView.Item("na_popust") = DBData.Popust
                ' EndEdit commits the pending row. Without it, the added row stays an uncommitted
                ' edit in the view.
                dRowView.EndEdit()
                ' Finds the new row by its na_id_pk value, passed as text, because its position in
                ' the grid is not known here.
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "na_id_pk", CStr(DBData.ID))
                ' Header text is refreshed because the number of rows has changed. The delete
                ' action does the same.
                DisplayGridHeaderText()
            End If
        Catch ex As Exception
            ' The user sees a message built from the exception text. The full exception is then
            ' written to the error log behind a numeric code, and each of the four actions uses
            ' its own code.
            Dim str_UserMessage As String
            str_UserMessage = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim f As New frm_Pub_MESSAGEBOX(str_UserMessage, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8212670057" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active row into a cls_osn_OSOBA_Item, opens the dialog in VIEW_EDIT mode, and on
    ''' OK writes the returned object back into the same grid row. Returns at once when no row is
    ''' active.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_IZMJENA()

        Try
            Dim q_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            'Declarations
            Dim f As New frm_Osnovno_NARUCITELJI_Item
            Dim DBData As New cls_osn_OSOBA_Item
            'Read selected data row
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            q_Row = UltraGrid_Main.ActiveRow
            '-----------------------------------------------------------------------------------
            'Get Data values for Edit
            DBData.ID = mod_convert_data_DB_To_APP_Get_INTEGER(q_Row.Cells("na_id_pk").Value)
            DBData.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_ime").Value)
            DBData.OIB = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_oib").Value)
            DBData.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(q_Row.Cells("na_tvrtka_fk").Value)
            DBData.Tvrtka_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("tv_ime").Value)
            DBData.DjelatnoMjesto = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_djelatno_mjesto").Value)
            DBData.Tel_privatni = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_tel").Value)
            DBData.Tel_poslovni = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_tel_u_tvrtci").Value)
            DBData.Mobitel = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_mob").Value)
            DBData.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_kucna_adresa").Value)
            DBData.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_mjesto").Value)
            DBData.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_biljeska").Value)
            DBData.Kartica = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_kartica").Value)
            ' Popust is the only field read as a Double. The other fields are read as Integer or
            ' text.
            DBData.Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(q_Row.Cells("na_popust").Value)
            '-----------------------------------------------------------------------------------
            f.DisplayData(DBData, Enum_DialogMode.VIEW_EDIT)
            f.ShowDialog()
            '----------------------------
            Me.Refresh()
            Application.DoEvents()
            '----------------------------
            'Read result after ShowDialog has ended
            If f.DialogResult = Windows.Forms.DialogResult.OK Then
                'Update User interface
                '----------------------------------------------------------------------------------
                Dim DBDataU As cls_osn_OSOBA_Item = f.Var_CurrentNarucitelj
                '----------------------------------------------------------------------------------
                'Update Grid Row
                q_Row.Cells("na_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(DBDataU.ID)
                q_Row.Cells("na_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Naziv)
                q_Row.Cells("na_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.OIB)
                q_Row.Cells("na_tvrtka_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(DBDataU.Tvrtka_ID)
                q_Row.Cells("tv_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Tvrtka_Naziv)
                q_Row.Cells("na_djelatno_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.DjelatnoMjesto)
                q_Row.Cells("na_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Tel_privatni)
                q_Row.Cells("na_tel_u_tvrtci").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Tel_poslovni)
                q_Row.Cells("na_mob").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Mobitel)
                q_Row.Cells("na_kucna_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Adresa)
                q_Row.Cells("na_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Mjesto)
                q_Row.Cells("na_biljeska").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Zabiljeska)
                q_Row.Cells("na_kartica").Value = mod_convert_data_APP_To_DB_Get_TEXT(DBDataU.Kartica)
                q_Row.Cells("na_popust").Value = DBDataU.Popust
                ' UpdateData pushes the changed cell values from the grid down to its data source.
                ' Without it, the edits would stay pending in the grid.
                UltraGrid_Main.UpdateData()
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "na_id_pk", CStr(DBDataU.ID))
                ' RowScrollRegions(0) is the grid's first scroll region. This scrolls it so the
                ' edited row is visible.
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(q_Row)
            End If
        Catch ex As Exception
            Dim str_UserMessage As String
            str_UserMessage = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim f As New frm_Pub_MESSAGEBOX(str_UserMessage, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8212670058" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same row-to-object mapping as the edit action, but opens the dialog in
    ''' VIEW_READONLY mode and ignores its result, so nothing in the grid changes.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_PREGLED_PODATAKA()
        Try
            Dim q_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            'Declarations
            Dim f As New frm_Osnovno_NARUCITELJI_Item
            Dim DBData As New cls_osn_OSOBA_Item
            'Read selected data row
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            q_Row = UltraGrid_Main.ActiveRow
            '-----------------------------------------------------------------------------------
            'Get Data values for Edit
            DBData.ID = mod_convert_data_DB_To_APP_Get_INTEGER(q_Row.Cells("na_id_pk").Value)
            DBData.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_ime").Value)
            DBData.OIB = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_oib").Value)
            DBData.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(q_Row.Cells("na_tvrtka_fk").Value)
            DBData.Tvrtka_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("tv_ime").Value)
            DBData.DjelatnoMjesto = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_djelatno_mjesto").Value)
            DBData.Tel_privatni = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_tel").Value)
            DBData.Tel_poslovni = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_tel_u_tvrtci").Value)
            DBData.Mobitel = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_mob").Value)
            DBData.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_kucna_adresa").Value)
            DBData.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_mjesto").Value)
            DBData.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_biljeska").Value)
            DBData.Kartica = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_kartica").Value)
            DBData.Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(q_Row.Cells("na_popust").Value)
            '-----------------------------------------------------------------------------------
            f.DisplayData(DBData, Enum_DialogMode.VIEW_READONLY)
            f.ShowDialog()
        Catch ex As Exception
            Dim str_UserMessage As String
            str_UserMessage = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim f As New frm_Pub_MESSAGEBOX(str_UserMessage, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8212670059" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs in a fixed order: check for references, ask for confirmation, delete in the
    ''' database, then remove the grid row. Each step can end the action before the next one runs.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_BRISANJE()
        Try
            Dim q_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            'Declarations
            Dim int_sel_ID As Integer
            Dim int_sel_Row As Integer
            Dim str_sel_Info As String
            'Read selected data row
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            q_Row = UltraGrid_Main.ActiveRow
            '-----------------------------------------------------------------------------------
            int_sel_ID = mod_convert_data_DB_To_APP_Get_INTEGER(q_Row.Cells("na_id_pk").Value)
            str_sel_Info = mod_convert_data_DB_To_APP_Get_TEXT(q_Row.Cells("na_ime").Value)
            int_sel_Row = UltraGrid_Main.ActiveRow.Index
            '-----------------------------------------------------------------------------------
            'Provjeri Foreign Key tablice da li se podatak uopce moze obrisati
            Dim ds As DataSet = var_DatabaseObject.DBase_DeleteInfo_NARUCITELJI(int_sel_ID)
            If ds.Tables(0).Rows.Count <> 0 Then
                Dim frm_Delete As New frm_Osn_DELETE_Error
                frm_Delete.DisplayData(str_sel_Info, Enum_Form_Data_DeleteError.NARUCITELJI, ds)
                frm_Delete.ShowDialog()
                Exit Sub
            End If
            '-----------------------------------------------------------------------------------
            Dim f As New frm_Pub_MESSAGEBOX(str_frmNARUCITELJIlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
            f.ShowDialog()
            '-----------------------------------------------------------------------------------
            If Not f.DialogResult = System.Windows.Forms.DialogResult.OK Then Exit Sub
            '----------------------------
            Me.Refresh()
            Application.DoEvents()
            '----------------------------
            var_DatabaseObject.DBase_Delete_NARUCITELJI(int_sel_ID)
            ' Passing False removes the row without the grid's own delete prompt, since the user
            ' has already confirmed.
            q_Row.Delete(False)
            ' Reselects by the old index so the row that moved up takes the deleted row's place.
            ' For example, deleting the row at index 3 of 10 selects the row now at index 3.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, int_sel_Row)
            DisplayGridHeaderText()
        Catch ex As Exception
            Dim str_UserMessage As String
            str_UserMessage = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim f As New frm_Pub_MESSAGEBOX(str_UserMessage, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8212670060" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#End Region


End Class
