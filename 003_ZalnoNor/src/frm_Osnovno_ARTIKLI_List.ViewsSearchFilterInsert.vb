' Sets up and drives the article list grid on this form: two column layouts, incremental name
' search, sorting, cycling the view, the active/inactive filter, the normative editor and the
' new-article dialog. The layout methods hide every column through a shared helper and then show
' and size a fixed set, so each call fully replaces the previous layout. Search state lives in
' lbl_search: the key handlers grow or shrink its text and pass it to Grid_START_SEARCH_MAIN,
' which either filters the list's DataView or only moves the selection. Filter and add operations
' change settings on Var_CurrentList_Obj and then call Reload_All_Data_From_Database, and every
' method catches its own exceptions and logs them with its own numeric code.
Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

    ' *** ZA LIST

    Public Sub UltraGrid_Main_SETVIEW_3()
        Try
            ' Hiding and locking every column first means only the columns listed below appear,
            ' whatever an earlier view left visible. A column name missing from the bound data
            ' throws; the catch logs it and leaves the layout partly applied.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypk_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpnp_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpdv_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_type_string").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Width = 220
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Width = 50
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Width = 76
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sypk_name").Width = 140
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpnp_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gpdv_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_type_string").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Width = 50

        Catch ex As Exception
            ' Layout errors in this method are only written to the error log with this method's
            ' code and are not shown to the user.
            Call mod_log_ErrorFileWrite("43402135565" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub UltraGrid_Main_SETVIEW_4()
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_barcode").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Hidden = False

            ' mi_oznaka is shown only when the licence flag var_PROGRAM_USE_NARUDZBA is set;
            ' otherwise it stays hidden, though its width is still set below.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Hidden = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Hidden = True
            End If

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_barcode").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_color_index").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_size_index").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_type_string").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TouchGroupNr").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_barcode").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Width = 210
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("mi_oznaka").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Width = 50
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Width = 80

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Width = 30
            ' ar_barcode was already given width 90 above; this assignment runs later, so the
            ' column ends up 130 wide.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_barcode").Width = 130

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_color_index").Width = 30
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_size_index").Width = 30

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_is_active_str").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_type_string").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TouchGroupNr").Width = 30
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4340232423" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Grid_START_SEARCH_MAIN(ByVal search_text As String)
        Try
            ' With advanced search on, the list is narrowed to rows whose ar_naziv contains the
            ' text anywhere: typing "ab" sets RowFilter to ar_naziv LIKE '%ab%'. The text goes
            ' through EscapeRowFilterLike before it is placed in the pattern, and an empty text
            ' gives '%%', which matches any name.
            If varConfig_ADVANCED_SEARCH = True Then
                ' filtriraj iz objekta
                Var_CurrentList_Obj.Lista_DView.RowFilter = "ar_naziv LIKE'%" & frm_Pub_LIST_SELECT_MEDIUM.EscapeRowFilterLike(search_text) & "%'"
                ' The caption is rebuilt with the grid's current row count so that it follows the
                ' filter, and row colours are then applied again to the rows now shown.
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_ARTIKLI & " " & UltraGrid_Main.Rows.Count
                RedisplayGridForeColor()
            Else
                ' trazi pocinje riječ
                Call mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "ar_naziv", search_text)
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("622231225" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                ' Control characters such as Backspace, Enter and Escape are not appended;
                ' Backspace is handled in KeyUp instead.
                If Not Char.IsControl(e.KeyChar) Then
                    ' lbl_search both shows the typed text and holds the search state. Each
                    ' printable key extends it and runs the search again, so "m" then "l" searches
                    ' for "ml".
                    lbl_search.Text = lbl_search.Text + e.KeyChar.ToString
                    Call Grid_START_SEARCH_MAIN(lbl_search.Text)
                End If
            Else
                ' In simple mode each key press jumps by the single typed character, with no
                ' accumulated text.
                Call mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "ar_naziv", e.KeyChar)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6223334" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                Select Case e.KeyValue
                    Case Windows.Forms.Keys.Back
                        ' The empty check prevents Substring(0, -1), which would throw on an empty
                        ' label.
                        If lbl_search.Text = "" Then Exit Sub
                        ' Dropping the last character and searching again widens the filter: "mle"
                        ' becomes "ml".
                        lbl_search.Text = lbl_search.Text.Substring(0, lbl_search.Text.Length - 1)
                        Call Grid_START_SEARCH_MAIN(lbl_search.Text)
                    Case Else
                End Select
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("622004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' ************************************
    ' *** LISTA
    ' ************************************

    Public Sub StartOption_LISTA_ARTIKALA_REDOSLJED()
        Try
            Dim frmSortBy As New frm_Pub_LIST_SELECT_SORTBY
            frmSortBy.SetData(CreateSortByList)
            frmSortBy.ShowDialog()
            ' Refresh and DoEvents repaint the area the modal dialog covered before the follow-up
            ' work starts.
            Refresh()
            Application.DoEvents()

            If frmSortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The chosen row's SortIndex is stored on the current list object before
                ' Apply_GridListSort runs, so the sort applies the new index.
                Var_CurrentList_Obj.SortBy_Index = frmSortBy.sel_SortByRow.Cells("SortIndex").Value
                Call Apply_GridListSort()
            End If
        Catch ex As Exception
            ' Unlike the layout methods, errors here are turned into message text by
            ' mod_public_Get_DBase_ErrorMessage, shown to the user and also logged.
            Dim error_text As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsg = New frm_Pub_MESSAGEBOX(error_text, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()

            Call mod_log_ErrorFileWrite("4340210026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRIKAZ()
        Try

            ' b. dodaj sami prikaz
            Select Case var_ListView_Index
                ' Each call advances the view 1→2→3→4→1; any other value, such as 0, restarts at
                ' 1.
                Case 1
                    var_ListView_Index = 2
                Case 2
                    var_ListView_Index = 3
                Case 3
                    var_ListView_Index = 4
                Case 4
                    var_ListView_Index = 1
                Case Else
                    var_ListView_Index = 1
            End Select

            ' Apply_Prikaz then applies the layout for the new index.
            Call Apply_Prikaz()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("43402132127" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_FILTER()
        Try
            ' The active/inactive options table is built on first use and reused each time the
            ' dialog opens later.
            If FILTER_OPTIONS_dtable Is Nothing Then
                FILTER_OPTIONS_dtable = mod_datatables_get_AKTIVNI_NEAKTIVNI()
            End If

            Dim frmSortBy As New frm_Pub_LIST_SELECT_SMALL
            frmSortBy.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_ARTIKALA_FILTER
            frmSortBy.SetData(FILTER_OPTIONS_dtable)
            frmSortBy.ShowDialog()
            Refresh()
            Application.DoEvents()

            If frmSortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim CurrentValue As String = frmSortBy.sel_SortByRow.Cells("FilterIndex").Value
                Dim CurrentDescription As String = frmSortBy.sel_SortByRow.Cells("FilterName").Value
                ' The filter index and description are stored even when no reload follows.
                Var_CurrentList_Obj.Filter_Main_Index = CInt(CurrentValue)
                Var_CurrentList_Obj.Filter_Main_Description = CurrentDescription
                ' CurrentValue is a String, so VB converts it for these numeric Case tests.
                ' Options 1 and 2 map to Query_IS_ACTIVE 1 and 2, and any other option maps to -1.
                Select Case CurrentValue
                    Case 1 ' Aktivni
                        ' The database is reloaded only when the active-state value actually
                        ' changes, so choosing Aktivni twice in a row reloads once. The -1, -1
                        ' arguments are the same "none" values the add method starts from for the
                        ' article to select and the previous row.
                        If Var_CurrentList_Obj.Query_IS_ACTIVE <> 1 Then
                            Var_CurrentList_Obj.Query_IS_ACTIVE = 1
                            Call Reload_All_Data_From_Database(-1, -1)
                        End If
                    Case 2  ' Neaktivni
                        If Var_CurrentList_Obj.Query_IS_ACTIVE <> 2 Then
                            Var_CurrentList_Obj.Query_IS_ACTIVE = 2
                            Call Reload_All_Data_From_Database(-1, -1)
                        End If
                    Case Else
                        If Var_CurrentList_Obj.Query_IS_ACTIVE <> -1 Then
                            Var_CurrentList_Obj.Query_IS_ACTIVE = -1
                            Call Reload_All_Data_From_Database(-1, -1)
                        End If
                End Select
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4076060034" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_LISTA_ARTIKALA_NORMATIV()
        Try
            ' 0. provjeri dozvole za pristup
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = False Then
                ' Normatives need the SKLADISTE licence feature; without it the user gets an error
                ' and nothing else happens.
                Dim frmMsg = New frm_Pub_MESSAGEBOX(str_frmARTIKLIlist_NormativNotIncludedInProgram, Enum_MessageBox.MSG_ERROR)
                frmMsg.ShowDialog()
                frmMsg = Nothing
                Exit Sub
            End If

            ' 1. Dodaj  (ADD)
            Dim dataRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim frmNvelItem As New frm_Osnovno_ARTIKLI_NORMATIV_Item

            ' With no active row the method does nothing.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                dataRow = UltraGrid_Main.ActiveRow
                ' Articles whose ar_type converts to 1 are refused with an error before any
                ' normative data is loaded.
                If mod_convert_data_DB_To_APP_Get_INTEGER(dataRow.Cells("ar_type").Value) = 1 Then
                    Dim frmMsg = New frm_Pub_MESSAGEBOX(str_frmARTIKLIlist_NormativNotAlowedForUsluga, Enum_MessageBox.MSG_ERROR)
                    frmMsg.ShowDialog()
                    frmMsg = Nothing
                    Exit Sub
                End If

                ' 2. uzmi id i naziv
                Dim ActiveArticleID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(dataRow.Cells("ar_id_pk").Value)
                Dim ActiveAtriclePredmetnaSlozenost As String = mod_convert_data_DB_To_APP_Get_TEXT(dataRow.Cells("ar_naziv").Value)

                ' 3. napunio datatable
                Dim NormativDTable As DataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(ActiveArticleID)

                ' The dialog receives a cls_osn_ARTIKAL_Normativ that holds the article's ID, its
                ' name and its normative rows loaded by that ID.
                Dim new_frmNvelItem As New frm_Osnovno_ARTIKLI_NORMATIV_Item

                ' 4. napunio objekt
                Dim NormativObj = New cls_osn_ARTIKAL_Normativ
                NormativObj.Article_ID = ActiveArticleID
                NormativObj.Article_Name = ActiveAtriclePredmetnaSlozenost
                NormativObj.Article_Normativ_DTable = NormativDTable

                ' 5. otvorii display table
                new_frmNvelItem.DisplayData(NormativObj)
                new_frmNvelItem.ShowDialog()
                Refresh()
                Application.DoEvents()

                If new_frmNvelItem.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The grid row changes only if the dialog returns OK and reports
                    ' var_GridDirty, so cancelling leaves the list as it was.
                    If new_frmNvelItem.var_GridDirty = True Then
                        ' update redom
                        dataRow.Cells("NormativItems").Value = new_frmNvelItem.DataGridView_Normativ.RowCount
                        ' NormativItems is set from the dialog grid's RowCount instead of
                        ' reloading from the database. Colours are then reapplied, and calling the
                        ' AfterRowActivate handler with Nothing arguments reuses its logic to
                        ' update the buttons for the changed row.
                        RedisplayGridForeColor()

                        ' update  na dugmadima
                        Call UltraGrid_Main_AfterRowActivate(Nothing, Nothing)
                    End If
                End If
            End If

        Catch ex As Exception
            Dim error_text As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsg = New frm_Pub_MESSAGEBOX(error_text, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_LISTA_ARTIKALA_UPIS_ARTIKLA()
        Try
            ' 1. find next table  -1 = nema koliko max
            Dim CurrentIndex As Integer = -1
            ' CurrentIndex stays -1 when no row is active; it is passed to the reload together
            ' with the new article's ID.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                CurrentIndex = UltraGrid_Main.ActiveRow.Index
            End If

            Dim ADD_ID As Integer = -1
            ' A value of -1 after the lookup means no next code was found, and the code box is
            ' left empty.
            Dim ADD_SifraNew As Integer = -1

            ' get next code
            ADD_SifraNew = GetNextFreeArticlesCode_OverTopMost()

            ' 2. default dialog
            Dim frmNvelItem As New frm_Osnovno_ARTIKLI_Item
            ' The item form opens in VIEW_NEW mode with no article. The last used image folders
            ' are handed in, and a next free code is put into txt_sifra when one was found.
            frmNvelItem.DisplayCurrentData(Nothing, Enum_DialogMode.VIEW_NEW)
            frmNvelItem.var_PNG_path = var_PNG_path
            frmNvelItem.var_JPG_path = var_JPG_path

            ' stavi automatski šifru
            If ADD_SifraNew <> -1 Then frmNvelItem.txt_sifra.Text = ADD_SifraNew

            ' 3. stavi datatable 
            Dim EmptyDTtable As System.Data.DataTable = CreateEmptyTouchGroups_DTable()
            ' A new article starts with an empty touch-screen group table.
            frmNvelItem.Set_TouchScreenGrupe(EmptyDTtable)

            ' 4. pokreni formu
            frmNvelItem.ShowDialog()
            Refresh()
            Application.DoEvents()

            ' 5. save
            If frmNvelItem.DialogResult = Windows.Forms.DialogResult.OK Then
                ' dodaj u listu i selektiraj
                Dim CurrentLastArticl As cls_osn_ARTIKAL_Item
                ' The saved article's ID comes from the form's varCurrentArticle, and the reload
                ' receives it so it can select the new row.
                CurrentLastArticl = frmNvelItem.varCurrentArticle
                ADD_ID = CurrentLastArticl.ID

                ' 7. refresh listu
                ' u UltraGrid_Main_refresh selectaj ako je odabrano
                Call Reload_All_Data_From_Database(ADD_ID, CurrentIndex)
            End If

            ' upamti prethodni put
            var_PNG_path = frmNvelItem.var_PNG_path
            var_JPG_path = frmNvelItem.var_JPG_path
            frmNvelItem.Dispose()

        Catch ex As Exception
            Dim error_text As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsg = New frm_Pub_MESSAGEBOX(error_text, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210028" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
