' Lets the article item form fill its unit, touch-screen group, article type and KPD code fields
' from modal selection dialogs. Each method builds a picker, loads it with a lookup table, shows
' it, and copies values from the chosen row only when the dialog returns OK. The unit table and
' the touch-screen group list are loaded from the database on first use and kept in form fields,
' so later calls reuse them. Any exception is logged with a numeric marker and swallowed, so the
' form keeps whatever had already been applied before the failure.
Imports System.Windows.Forms

Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

#Region "---DATA---"


#End Region '---end DATA---

#Region "---METODE---"
    ''' <summary>
    ''' The unit table is fetched only while the cached field is Nothing, so every later call in
    ''' this form's lifetime shows the same rows as the first load.
    ''' </summary>
    Sub StartOptions_SELECT_JMJ()
        Try
            '### LOAD JMJ LIST ####
            If JMJ_dtable Is Nothing Then JMJ_dtable = var_DatabaseObject.DBase_Get_SYS_JMJ()
            Dim frm_Select_OSN_Item As New frm_Pub_LIST_SELECT_SMALL
            frm_Select_OSN_Item.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_JMJ
            frm_Select_OSN_Item.SetData(JMJ_dtable)

            frm_Select_OSN_Item.ShowDialog()
            ' Repaints the form after the modal picker closes and before focus moves to the unit
            ' box.
            Me.Refresh() : Application.DoEvents()

            If frm_Select_OSN_Item.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Only the unit name from column sy_jmj_name is copied to txt_jmj; no id is kept.
                Dim _JMJ_NAME As String = frm_Select_OSN_Item.sel_SortByRow.Cells.Item("sy_jmj_name").Value
                txt_jmj.Text = _JMJ_NAME
                txt_jmj.Select()
                txt_jmj.Focus()
            End If
            frm_Select_OSN_Item.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("643222133" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_SELECT_TOUCH_SCREEN_GROUPS()
        Try

            If GRUPE_TOUCH_SCREEN_List Is Nothing Then
                GRUPE_TOUCH_SCREEN_List = New cls_osn__LIST

                Dim TSG_LIST As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List = var_DatabaseObject.DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(-1, -1, False, False)
                GRUPE_TOUCH_SCREEN_List.Lista_DTable = TSG_LIST.DTable_TOUCHSCREEN_GRUPE
                ' The IsSelected column is added only when the list is first built. Adding it
                ' again to the same cached table would throw a duplicate-column error, so it must
                ' stay inside the Nothing check.
                GRUPE_TOUCH_SCREEN_List.Lista_DTable.Columns.Add("IsSelected", Type.GetType("System.String"))

                GRUPE_TOUCH_SCREEN_List.Lista_DView = GRUPE_TOUCH_SCREEN_List.Lista_DTable.DefaultView
            End If

            Dim frm_SMULC As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.TOUCH_SCREEN_GRUPE)
            frm_SMULC.SetData(GRUPE_TOUCH_SCREEN_List.Lista_DView)
            ' Marks the groups already assigned to this article, so the picker opens showing the
            ' current assignment.
            frm_SMULC.PreSelect_Rows_TOUCH_SCREEN_GRUPE(TScreenGroups_DView)
            frm_SMULC.ShowDialog()

            If frm_SMULC.DialogResult = Windows.Forms.DialogResult.OK Then

                ' On OK the assignment is replaced as a whole. Deleting index 0 until Count is 0
                ' empties the view, because each deleted row leaves it. Then one row with gt_id_pk
                ' and gt_name is added per selected row. For example, with three groups assigned
                ' and two picked, the view ends with exactly those two.
                Dim Current_SelectedDT As DataTable = frm_SMULC.sel_DTable

                '>>> clear old values
                Do Until TScreenGroups_DView.Count = 0
                    TScreenGroups_DView.Delete(0)
                Loop
                '>>> add new rows
                Dim new_DRow As DataRow

                Dim row_index As Integer
                For row_index = 0 To Current_SelectedDT.Rows.Count - 1
                    new_DRow = TScreenGroups_DView.Table.NewRow
                    new_DRow("gt_id_pk") = Current_SelectedDT.Rows(row_index).Item("gt_id_pk")
                    new_DRow("gt_name") = Current_SelectedDT.Rows(row_index).Item("gt_name")
                    TScreenGroups_DView.Table.Rows.Add(new_DRow)
                Next

                RedisplayTouchScreenGroups()

                ' The flag is raised only on OK, so a cancelled dialog leaves it unchanged.
                Flag_TSgroup_Changed = True 'set changes
            End If
            frm_SMULC.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434033" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_Select_TYPE()
        Try
            ' Unlike units and groups, the type list is rebuilt on every call.
            Dim SIFARNIK_Table As DataTable = mod_DATATABLE_GET_DATA.mod_datatables_get_ARTIKLI_TYPES()

            Dim frm_Select_VAT As New frm_Pub_LIST_SELECT_SMALL
            frm_Select_VAT.enum_CurFormSelectListSmall = Enum_SelectListSmall.ARTIKLI_TYPES
            frm_Select_VAT.SetData(SIFARNIK_Table)

            frm_Select_VAT.ShowDialog()

            If frm_Select_VAT.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Index goes to the label and Name to the text box.
                Dim Value_Index As String = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(frm_Select_VAT.sel_SortByRow.Cells.Item("Index").Value)
                Dim Value_Name As String = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(frm_Select_VAT.sel_SortByRow.Cells.Item("Name").Value)

                lbl_Type_index.Text = Value_Index.ToString
                txt_Type.Text = Value_Name

            End If

            ' Focus moves to txt_Type whether or not a type was chosen.
            txt_Type.Select()
            txt_Type.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("676746789995" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub StartOptions_SELECT_SIFRA_KPD()
        Try
            ' Without a loaded KPD register an error message is shown instead of the picker;
            ' nothing is loaded here.
            If varPub_KPS_Sifrarnik IsNot Nothing Then
                Dim frm_Select_Type As New frm_Rest_KPD_SIFRARNIK
                frm_Select_Type.SetData(varPub_KPS_Sifrarnik)
                frm_Select_Type.ShowDialog()
                If frm_Select_Type.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' Both code and name are read, but only the code is written to txt_sifra_kpd.
                    Dim _KPD_SIFRA As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Type.sel_Row.Cells.Item("col_00x00x00_SIFRA").Value)
                    Dim _KPD_NAZIV As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_Select_Type.sel_Row.Cells.Item("col_00x00x00_NAZIV").Value)
                    txt_sifra_kpd.Text = _KPD_SIFRA
                    txt_sifra_kpd.Select()
                    txt_sifra_kpd.Focus()
                End If
            Else
                Dim msg1 As New frm_Pub_MESSAGEBOX(str_frmArticlesDetails_MsgBox_Error_NoKPDSifrarnik, Enum_MessageBox.MSG_ERROR)
                msg1.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("62656787" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region '---end METHODS---

End Class
