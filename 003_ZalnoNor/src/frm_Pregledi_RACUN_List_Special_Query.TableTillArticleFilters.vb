' Lets the user pick one filter value (table, till, article, discount option, tip option or
' fiscalisation type) from a lookup list. Each method loads its list on first use into a variable
' that lives outside the method, and reuses it on later calls while that variable is not Nothing.
' It then shows a modal picker bound to the list. On OK it writes the picked row's id into a label
' and its name into a text box, and it returns focus to that text box. Exceptions are caught and
' written to the error log with a numeric tag instead of reaching the caller.
Partial Public Class frm_Pregledi_RACUN_List_Special_Query
    Inherits System.Windows.Forms.Form

    Public Sub StartOptions_Stol()
        Try
            ' The table list is fetched only while the cached list object is missing; its
            ' DefaultView is what the picker is given, so the picker works on a view of that same
            ' cached table.
            If Stolovi_LIST Is Nothing Then
                Stolovi_LIST = New cls_osn_STOL_List
                Stolovi_LIST.Lista_DTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)
                Stolovi_LIST.Lista_DView = Stolovi_LIST.Lista_DTable.DefaultView
            End If

            Dim frm_SelectMedium As New frm_Pub_LIST_SELECT_MEDIUM
            frm_SelectMedium.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI
            frm_SelectMedium.SetData(Stolovi_LIST.Lista_DView)
            ' ShowDialog blocks until the picker closes, so the result and the selected row below
            ' are read after the user has finished.
            frm_SelectMedium.ShowDialog()

            ' The form is repainted and pending messages are pumped before the result is read, so
            ' the area the dialog covered is redrawn first.
            Refresh()
            Application.DoEvents()

            If frm_SelectMedium.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The id goes into the hidden-style label and the display name into the text box.
                ' Both are read from the dialog's selected grid row by column name and passed
                ' through the DB-to-app converters.
                lbl_stol_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectMedium.sel_Row.Cells("st_id_pk").Value)
                txt_stol.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectMedium.sel_Row.Cells("st_name").Value)
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here,
            ' after its selected row has been read.
            frm_SelectMedium.Dispose()

            txt_stol.Select()
            txt_stol.Focus()

        Catch ex As Exception
            ' Each method logs under its own numeric tag, which tells the entries apart in the
            ' error file.
            Call mod_log_ErrorFileWrite("187546654415" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOptions_Kasa()
        Try
            ' The till table is bound directly as a DataTable rather than through a wrapper object
            ' with a view.
            If KASEdtable Is Nothing Then
                KASEdtable = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()
            End If

            Dim frm_SelectSmall As New frm_Pub_LIST_SELECT_SMALL
            frm_SelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KASA
            frm_SelectSmall.SetData(KASEdtable)
            frm_SelectSmall.ShowDialog()

            Refresh()
            Application.DoEvents()

            If frm_SelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The small picker exposes its selection as sel_SortByRow, unlike sel_Row on the
                ' medium picker.
                lbl_kasa_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectSmall.sel_SortByRow.Cells("ks_id_pk").Value)
                txt_kasa.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectSmall.sel_SortByRow.Cells("ks_name").Value)
            End If
            frm_SelectSmall.Dispose()

            txt_kasa.Select()
            txt_kasa.Focus()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("743655436434" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOptions_Artikal()
        Try
            If Artikli_LIST Is Nothing Then
                Artikli_LIST = New cls_osn_ARTIKAL_List
                ' The query flag is set on the new list object before it is passed to the database
                ' call. The object that call returns replaces the cached one.
                Artikli_LIST.Query_IS_ACTIVE = 1
                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Artikli_LIST)
            End If

            Dim frm_SelectMedium As New frm_Pub_LIST_SELECT_MEDIUM
            frm_SelectMedium.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI
            frm_SelectMedium.SetData(Artikli_LIST.Lista_DView)
            frm_SelectMedium.ShowDialog()

            Refresh()
            Application.DoEvents()

            If frm_SelectMedium.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_artikal_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectMedium.sel_Row.Cells("ar_id_pk").Value)
                txt_artikal.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectMedium.sel_Row.Cells("ar_naziv").Value)
            End If
            frm_SelectMedium.Dispose()

            txt_artikal.Select()
            txt_artikal.Select()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("634442787" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOptions_Popust()
        Try
            If PopustOpcije_DTable Is Nothing Then
                ' The option tables for discount, tip and fiscalisation come from helper functions
                ' rather than the database object, and they use the generic Index and Name
                ' columns.
                PopustOpcije_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_POPUST_OPCIJE()
            End If

            Dim frm_SelectSmall As New frm_Pub_LIST_SELECT_SMALL
            frm_SelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.RACUNI_POPUST_OPCIJE
            frm_SelectSmall.SetData(PopustOpcije_DTable)
            frm_SelectSmall.ShowDialog()

            If frm_SelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The cell values are assigned without the converters, so VB's implicit conversion
                ' to String applies. Unlike the methods above, there is no repaint between closing
                ' the dialog and reading the result.
                lbl_popust_ID.Text = frm_SelectSmall.sel_SortByRow.Cells("Index").Value
                txt_popust.Text = frm_SelectSmall.sel_SortByRow.Cells("Name").Value
            End If
            frm_SelectSmall.Dispose()

            txt_popust.Select()
            txt_popust.Select()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("634442788" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOptions_Napojnica()
        Try
            If NapojnicaOpcije_DTable Is Nothing Then
                NapojnicaOpcije_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_OPCIJE_RACUNI_SA_BEZ_NAPOJNICE()
            End If

            Dim frm_SelectSmall As New frm_Pub_LIST_SELECT_SMALL
            frm_SelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.OPCIJE_RACUNI_SA_BEZ_NAPOJNICE
            frm_SelectSmall.SetData(NapojnicaOpcije_DTable)
            frm_SelectSmall.ShowDialog()

            If frm_SelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_napojnica_ID.Text = frm_SelectSmall.sel_SortByRow.Cells("Index").Value
                txt_napojnica.Text = frm_SelectSmall.sel_SortByRow.Cells("Name").Value
            End If
            frm_SelectSmall.Dispose()

            txt_napojnica.Select()
            txt_napojnica.Select()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("634442792" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOptions_Fiskalizacija()
        Try
            If TipFiskalizacije_DTable Is Nothing Then
                TipFiskalizacije_DTable = mod_datatables_get_OPCIJE_TIP_FISKALIZACIJE()
            End If

            Dim frm_SelectSmall As New frm_Pub_LIST_SELECT_SMALL
            frm_SelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.TIP_FISKALIZACIJE
            frm_SelectSmall.SetData(TipFiskalizacije_DTable)
            frm_SelectSmall.ShowDialog()

            If frm_SelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_fiskalizacija_ID.Text = frm_SelectSmall.sel_SortByRow.Cells("Index").Value
                txt_fiskalizacija.Text = frm_SelectSmall.sel_SortByRow.Cells("Name").Value
            End If
            frm_SelectSmall.Dispose()

            txt_fiskalizacija.Select()
            txt_fiskalizacija.Select()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("6344678567567" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class ' CLASS: frm_Pregledi_RACUN_List_Special_Query
