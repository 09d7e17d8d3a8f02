' Each method acts on the active row of UltraGrid_Main, to edit an article, view it read-only or
' delete it. Edit and view copy the row's cells through the mod_convert_data_DB_To_APP_Get_*
' converters into a cls_osn_ARTIKAL_Item. They hand that item, plus a table of the article's
' touch-screen groups, to a modal frm_Osnovno_ARTIKLI_Item. Edit also passes var_PNG_path and
' var_JPG_path to the item form and reads them back afterwards. Edit and delete refresh the grid
' through Reload_All_Data_From_Database. Each method catches any exception, shows it in
' frm_Pub_MESSAGEBOX and logs it under its own numeric prefix.
Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

    Public Sub StartOption_LISTA_ARTIKALA_IZMJENA_PODATAKA()

        Try
            Dim form_artikal_item As New frm_Osnovno_ARTIKLI_NORMATIV_Item
            Dim dataGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Despite its name, colIndex holds the active row's Index (its position in the grid),
            ' not a column; it is later passed to the reload.
            Dim colIndex As Integer


            Dim selectedID_ARTIKLI As Integer = -1
            ' With no active row there is nothing to edit, so the method returns silently before
            ' any Cells lookup would dereference Nothing.
            If UltraGrid_Main.ActiveRow Is Nothing Then Return

            dataGridRow = UltraGrid_Main.ActiveRow

            colIndex = UltraGrid_Main.ActiveRow.Index

            ' The ID is captured here so it can be passed to the reload after the dialog closes;
            ' it is the same value later stored in var_once.ID.
            selectedID_ARTIKLI = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ar_id_pk").Value)


            ' Each property is filled from a grid cell by its column key, so a key missing from
            ' the grid's layout throws and ends in the Catch below. The converter sets the type:
            ' INTEGER for IDs, codes and prices, TEXT for names, DOUBLE only for gpdv_postotak,
            ' DATE for ar_time_inserted and BOOLEAN for ar_is_active.
            Dim var_once As New cls_osn_ARTIKAL_Item
            With var_once
                .ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_id_pk").Value)
                .SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_sifra").Value)
                .sifra_KPD = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_kpd_sifra").Value)
                .JMJ = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_jmj").Value)
                .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_naziv").Value)

                .Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_type").Value)
                .Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_type_string").Value)
                .Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_type").Value)
                .Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_type_string").Value)

                .Cijena = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena").Value)
                .Cijena_Popust = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena_popust").Value)
                .Cijena_Popust_2 = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena_popust_2").Value)
                .Cijena_Popust_3 = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena_popust_3").Value)
                .Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_kategorija_fk").Value)
                .Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("syak_name").Value)
                .GrupaPica_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_grupa_pica_fk").Value)
                .GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("sypk_name").Value)
                .GrupaArtikala_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_grupa_fk").Value)
                .GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ga_name").Value)
                .PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_pnp_fk").Value)
                .PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("gpnp_name").Value)
                .PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_pdv_fk").Value)
                .PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("gpdv_name").Value)
                .MjestoIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_mjesto_izdavanja_fk").Value)
                .MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("mi_oznaka").Value)
                .Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_index").Value)
                .Index_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_index_str").Value)

                .PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(dataGridRow.Cells("gpdv_postotak").Value)
                .PDV_Type = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("gpdv_type").Value)
                .PNP_Postotak = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("gpnp_postotak").Value)


                .VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(dataGridRow.Cells("ar_time_inserted").Value)
                .OpisArtikla = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_description").Value)

                .Color_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_color_index").Value)
                .Size_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_size_index").Value)


                .ArtikalAktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(dataGridRow.Cells("ar_is_active").Value)

                .BarCode = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_barcode").Value)
            End With

            Dim frm_keeper_item As New frm_Osnovno_ARTIKLI_Item

            ' VIEW_EDIT is what separates this path from the read-only one below, which fills the
            ' item the same way but passes VIEW_READONLY.
            frm_keeper_item.DisplayCurrentData(var_once, Enum_DialogMode.VIEW_EDIT)
            ' The list form's current image paths are copied into the item form so that it starts
            ' from them; they are copied back after the dialog.
            frm_keeper_item.var_PNG_path = Me.var_PNG_path
            frm_keeper_item.var_JPG_path = Me.var_JPG_path

            'TouchScreeen grupe
            Dim cls_list As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List
            ' Touch-screen group assignments are loaded from the database with the arguments -1,
            ' -1, False, False on every open, then narrowed in memory to this article.
            cls_list = var_DatabaseObject.DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(-1, -1, False, False)

            ' The resulting DataTable holds only the groups linked to var_once.ID and is given to
            ' the item form before it is shown.
            Dim TS_TABLE As DataTable = cls_list.Get_TOUCHSCREEN_GRUPE_By_Artikal_ID(var_once.ID)

            frm_keeper_item.Set_TouchScreenGrupe(TS_TABLE)
            'TouchScreeen grupe END

            frm_keeper_item.ShowDialog()

            ' Refresh and DoEvents let the list repaint once the modal dialog closes, before the
            ' reload runs.
            Me.Refresh()
            Application.DoEvents()


            ' Only an OK result reloads the grid; any other result leaves the displayed rows as
            ' they were.
            If frm_keeper_item.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The ID and row index taken before the dialog are passed, so the reload receives
                ' the article that was opened for editing.
                Reload_All_Data_From_Database(selectedID_ARTIKLI, colIndex)

            End If

            ' Whatever the item form now holds in its path fields is kept here, whether or not the
            ' dialog ended with OK.
            Me.var_PNG_path = frm_keeper_item.var_PNG_path
            Me.var_JPG_path = frm_keeper_item.var_JPG_path
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly once its fields have been read.
            frm_keeper_item.Dispose()


        Catch ex As Exception
            ' The full exception text is turned into a user message by
            ' mod_public_Get_DBase_ErrorMessage. The log entry keeps the raw ex.ToString behind
            ' the prefix that identifies this method.
            Dim var_error_text As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_dialog_messagebox As New frm_Pub_MESSAGEBOX(var_error_text, Enum_MessageBox.MSG_ERROR)
            frm_dialog_messagebox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210029" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Shows the active row in the item form without allowing changes. No image paths are passed
    ''' and no reload follows, so the grid stays untouched.
    ''' </summary>
    Public Sub StartOption_LISTA_ARTIKALA_PREGLED_PODATAKA()

        Try

            Dim dataGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            ' Returns silently when no row is selected, as the edit path does.
            If UltraGrid_Main.ActiveRow Is Nothing Then Return

            dataGridRow = UltraGrid_Main.ActiveRow


            ' This mapping is a separate copy of the one in the edit method, so a column added to
            ' one must be added to the other by hand.
            Dim var_once As New cls_osn_ARTIKAL_Item
            With var_once
                .ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_id_pk").Value)
                .SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_sifra").Value)
                .sifra_KPD = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_kpd_sifra").Value)
                .JMJ = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_jmj").Value)
                .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_naziv").Value)

                .Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_type").Value)
                .Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_type_string").Value)

                .Cijena = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena").Value)
                .Cijena_Popust = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena_popust").Value)
                .Cijena_Popust_2 = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena_popust_2").Value)
                .Cijena_Popust_3 = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_cijena_popust_3").Value)
                .Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_kategorija_fk").Value)
                .Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("syak_name").Value)
                .GrupaPica_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_grupa_pica_fk").Value)
                .GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("sypk_name").Value)
                .GrupaArtikala_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_grupa_fk").Value)
                .GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ga_name").Value)
                .PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_pnp_fk").Value)
                .PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("gpnp_name").Value)

                .PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_pdv_fk").Value)
                .PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("gpdv_name").Value)

                .MjestoIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_mjesto_izdavanja_fk").Value)
                .MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("mi_oznaka").Value)
                .Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_index").Value)
                .Index_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_index_str").Value)

                .PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(dataGridRow.Cells("gpdv_postotak").Value)
                .PDV_Type = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("gpdv_type").Value)
                .PNP_Postotak = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("gpnp_postotak").Value)

                .Color_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_color_index").Value)
                .Size_Index = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_size_index").Value)


                .VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(dataGridRow.Cells("ar_time_inserted").Value)
                .OpisArtikla = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_description").Value)

                .ArtikalAktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(dataGridRow.Cells("ar_is_active").Value)

                .BarCode = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_barcode").Value)
            End With

            Dim frm_keeper_item As New frm_Osnovno_ARTIKLI_Item

            ' VIEW_READONLY is passed instead of VIEW_EDIT; the touch-screen groups are still
            ' loaded so the form can display them.
            frm_keeper_item.DisplayCurrentData(var_once, Enum_DialogMode.VIEW_READONLY)

            'TouchScreeen grupe
            Dim cls_list As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List
            ' This is the same full load and in-memory filter by article ID that the edit path
            ' uses.
            cls_list = var_DatabaseObject.DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(-1, -1, False, False)

            Dim TS_TABLE As DataTable = cls_list.Get_TOUCHSCREEN_GRUPE_By_Artikal_ID(var_once.ID)

            frm_keeper_item.Set_TouchScreenGrupe(TS_TABLE)
            'TouchScreeen grupe END

            frm_keeper_item.ShowDialog()
            ' The dialog result is ignored because nothing can change; the form is only disposed.
            frm_keeper_item.Dispose()

        Catch ex As Exception
            Dim var_error_text As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_dialog_messagebox As New frm_Pub_MESSAGEBOX(var_error_text, Enum_MessageBox.MSG_ERROR)
            frm_dialog_messagebox.ShowDialog()

            ' This prefix differs from the edit and delete ones, so log entries can be traced to
            ' the read-only view.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210030" & vbCrLf & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active article after a check whose outcome depends on the dependent data
    ''' returned by the database. Blocking dependents stop the delete. Removable dependents need
    ''' confirmation in frm_Osn_DELETE_Ask. No dependents needs only a plain yes/no question.
    ''' </summary>
    Public Sub StartOption_LISTA_ARTIKALA_BRISI()
        Try

            Dim dataGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim colIndex As Integer

            ' colIndex starts at -1 but is overwritten at once after the null check, so the reload
            ' always gets the real row index.
            colIndex = -1
            If UltraGrid_Main.ActiveRow Is Nothing Then Return

            dataGridRow = UltraGrid_Main.ActiveRow

            colIndex = UltraGrid_Main.ActiveRow.Index

            ' The ID drives the dependency check and the delete; the name is shown in the dialogs
            ' and written to the activity log.
            Dim tmp_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(dataGridRow.Cells("ar_id_pk").Value)
            Dim tmp_text As String = mod_convert_data_DB_To_APP_Get_TEXT(dataGridRow.Cells("ar_naziv").Value)

            Dim rowsDeleted As Integer = UltraGrid_Main.ActiveRow.Index

            Dim DeleteInfoDataSet As DataSet
            ' The returned DataSet must contain at least five tables, because tables 0 to 4 are
            ' indexed below; fewer tables throw and end in the Catch.
            DeleteInfoDataSet = var_DatabaseObject.DBase_DeleteInfo_ARTIKLI(tmp_ID)


            ' Or evaluates both counts. Any row in table 0 or 1 blocks the delete: for example,
            ' two rows in table 0 stop it even if tables 2 to 4 are empty. The error form lists
            ' the dependents and the method exits without deleting.
            If DeleteInfoDataSet.Tables(0).Rows.Count <> 0 Or DeleteInfoDataSet.Tables(1).Rows.Count <> 0 Then
                'Osnovni podatak ima zavisne podatake i ne može se brisati

                Dim frm_DeleteError As New frm_Osn_DELETE_Error

                frm_DeleteError.DisplayData(tmp_text, Enum_Form_Data_DeleteError.ARTIKLI, DeleteInfoDataSet)

                frm_DeleteError.ShowDialog()

                Exit Sub

            ElseIf DeleteInfoDataSet.Tables(2).Rows.Count <> 0 Or
                   DeleteInfoDataSet.Tables(3).Rows.Count <> 0 Or
                   DeleteInfoDataSet.Tables(4).Rows.Count <> 0 Then
                'Osnovni podatak ima zavisne podatake ali se mogu brisati

                Dim frm_DeleteAsk As New frm_Osn_DELETE_Ask

                ' Reached only when tables 0 and 1 are empty but at least one of tables 2 to 4 has
                ' rows. The user sees those dependents, and only OK lets the delete continue.
                frm_DeleteAsk.DisplayData(tmp_text, Enum_Form_Data_DeleteAsk.ARTIKLI,
                                          DeleteInfoDataSet)

                frm_DeleteAsk.ShowDialog()

                If frm_DeleteAsk.DialogResult = Windows.Forms.DialogResult.OK Then

                Else
                    Exit Sub

                End If

            Else
                ' No dependent rows in any of the five tables, so a plain question message is
                ' enough; only OK proceeds.
                Dim frm_Dialog_messagebox As New frm_Pub_MESSAGEBOX(str_frmARTIKLIlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frm_Dialog_messagebox.ShowDialog()

                If frm_Dialog_messagebox.DialogResult = Windows.Forms.DialogResult.OK Then

                Else
                    Exit Sub

                End If
            End If

            ' The list repaints after the closed dialog before the database delete runs.
            Me.Refresh()
            Application.DoEvents()

            ' The article is deleted by its ID; the rows in tables 2 to 4 that the user just
            ' confirmed are left to this call.
            var_DatabaseObject.DBase_Delete_ARTIKLI(tmp_ID)

            ' -1 is passed as the ID because the deleted article no longer exists; colIndex is the
            ' deleted row's former position.
            Reload_All_Data_From_Database(-1, colIndex)

            ' The activity entry is written only after both the delete and the reload succeed,
            ' since an exception in either skips this line.
            mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_ARTIKAL_BRISANJE, str_ActLog_BRISANJE_ARTIKLA, tmp_text)

        Catch ex As Exception
            Dim var_error_text As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_dialog_messagebox As New frm_Pub_MESSAGEBOX(var_error_text, Enum_MessageBox.MSG_ERROR)
            frm_dialog_messagebox.ShowDialog()

            ' The log entry carries this method's own prefix and the full exception text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210031" & vbCrLf & ex.ToString)

        End Try
    End Sub

End Class
