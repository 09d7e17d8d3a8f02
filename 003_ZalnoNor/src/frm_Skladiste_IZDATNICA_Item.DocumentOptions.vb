' Handles the menu actions of a warehouse document form whose line items live in UltraGrid_Main.
' Item edit, view and delete work on the grid's active row. Edit and view rebuild an item object
' from the row's cells plus stock-card price data and open it in the item dialog; edit and delete
' then write back or remove the row, recalculate the totals and set IsFormDirty. Posting,
' cancelling and exit build or delete the whole document in the database through
' var_DatabaseObject, and posting and cancelling clear NeedToSaveOnExit and NeedMsgBoxOnExit so a
' later exit does not save it again. Export hands the current document to a background wait form
' aimed at another database, and print only dispatches to the chosen output routine.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

#Region "Options"


#Region "Handle Options"

    ''' <summary>
    ''' Opens the active grid row in the item dialog in edit mode and, on OK, copies the edited
    ''' values back into the same row; nothing happens when no row is active. Unlike the view-only
    ''' action below, it copies is_id_pk into the item so the row can be found and reselected
    ''' afterwards.
    ''' </summary>
    Public Sub StartOption_IZMJENA_SIROVINA()
        Try
            Dim m_objUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            m_objUltraGridRow = UltraGrid_Main.ActiveRow

            ' The tax-group table is loaded on first use and kept in GRUPE_PDV_dtable, so later
            ' edits and views reuse it and each item dialog receives the same table.
            If GRUPE_PDV_dtable Is Nothing Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

            If Not (m_objUltraGridRow Is Nothing) Then
                ' The raw-material record is rebuilt purely from the grid row's cells, so the
                ' grid's data source must carry these joined columns; a missing column key raises
                ' an exception that the Catch below only logs.
                Dim m_obj_SIROVINA As New cls_osn_SIROVINA_Item
                m_obj_SIROVINA.ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("is_si_id_fk").Value)
                m_obj_SIROVINA.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("si_sifra").Value)
                m_obj_SIROVINA.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("si_ime").Value)
                m_obj_SIROVINA.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("si_jmj").Value)
                m_obj_SIROVINA.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("si_povratna_naknada").Value)
                m_obj_SIROVINA.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("sysk_name").Value)
                m_obj_SIROVINA.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("si_kategorija_fk").Value)
                m_obj_SIROVINA.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("gs_name").Value)
                m_obj_SIROVINA.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("si_grupa_fk").Value)

                ' The stock-card query covers the period from 1 January 2000 up to the document's
                ' own time, so prices reflect stock movements up to that moment, not up to now.
                Dim v_vr_od As Date = New Date(2000, 1, 1, 0, 0, 0)
                Dim v_vr_do As Date = Current_Obj.Time
                Dim rep_Obj As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(m_obj_SIROVINA.ID, v_vr_od, v_vr_do, v_vr_do, Date.MinValue)

                Dim m_Stavka As New cls_sklad_IZDATNICA_Stavka(m_obj_SIROVINA)
                m_Stavka.ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("is_id_pk").Value)

                ' Both price fields are filled from the average unit price at the end of that
                ' period.
                m_Stavka.NabInfo_Cijena_Prosjecna_Po_JMJ = rep_Obj.v_kartica_End_CIJENA_PROSJECNA
                m_Stavka.NabInfo_Cijena_Zadnja = rep_Obj.v_kartica_End_CIJENA_PROSJECNA

                m_Stavka.PDV_Grupa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("is_pdv_id_fk").Value)
                m_Stavka.PDV_Grupa_Name = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("gpdv_name").Value)
                m_Stavka.PDV_Grupa_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("gpdv_postotak").Value)

                m_Stavka.Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_cijena").Value)
                m_Stavka.Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_kolicina").Value)
                m_Stavka.Ukupno_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_pov_nak").Value)
                ' Return-fee and net totals are rounded to two decimals on load, while the tax and
                ' gross totals are taken as stored.
                m_Stavka.Ukupno_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(m_Stavka.Ukupno_POV_NAK, 2)

                m_Stavka.Ukupno_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_osnovica").Value)
                m_Stavka.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(m_Stavka.Ukupno_OSNOVICA, 2)
                m_Stavka.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_pdv").Value)
                m_Stavka.Ukupno_BRUTO = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_ukupno").Value)

                Dim m_form As New frm_Skladiste_IZDATNICA_Stavka
                m_form.GRUPE_PDV_dtable = GRUPE_PDV_dtable
                m_form.SetDisplayIndex(mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT)
                m_form.SetIzdatnicaItem(m_Stavka)
                ' ShowDialog blocks until the dialog closes; Refresh and DoEvents then repaint
                ' this form before the grid is touched.
                m_form.ShowDialog()

                Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' Only an OK result changes anything; on cancel the row and IsFormDirty stay as
                ' they were.
                If m_form.DialogResult = Windows.Forms.DialogResult.OK Then
                    m_objUltraGridRow.Cells("is_cijena").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.Cijena)
                    m_objUltraGridRow.Cells("is_kolicina").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.Kolicina)
                    m_objUltraGridRow.Cells("is_pdv_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.PDV_Grupa_ID)
                    m_objUltraGridRow.Cells("gpdv_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(m_form.CurrentObject.PDV_Grupa_Name)
                    m_objUltraGridRow.Cells("gpdv_postotak").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.PDV_Grupa_Postotak)
                    m_objUltraGridRow.Cells("is_tot_osnovica").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.Ukupno_OSNOVICA)
                    m_objUltraGridRow.Cells("is_tot_pdv").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.Ukupno_PDV)
                    m_objUltraGridRow.Cells("is_tot_ukupno").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.Ukupno_BRUTO)
                    m_objUltraGridRow.Cells("is_tot_pov_nak").Value = mod_convert_data_APP_To_DB_Get_INTEGER(m_form.CurrentObject.Ukupno_POV_NAK)
                    ' After the cells change, totals and header are recomputed from the grid, the
                    ' edited row is found again by its is_id_pk value and scrolled into view, and
                    ' IsFormDirty is set so StartOption_EXIT will save the document.
                    RecalculateTotalValues()
                    Redisplay_GridHeader()
                    mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, "is_id_pk", CStr(m_form.CurrentObject.ID))
                    If Not (UltraGrid_Main.ActiveRow Is Nothing) Then UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                    IsFormDirty = True
                End If
            End If
        Catch ex As Exception
            ' Errors are written to the error log only; the user gets no message and the method
            ' returns normally.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340815" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the active row in the same item dialog in read-only mode. It builds the item like the
    ''' edit action but does not copy is_id_pk into it and never writes anything back, so
    ''' IsFormDirty is untouched.
    ''' </summary>
    Public Sub StartOption_DETALJI_STAVKE()
        Try
            Dim m_objUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            m_objUltraGridRow = UltraGrid_Main.ActiveRow

            If GRUPE_PDV_dtable Is Nothing Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

            If Not (m_objUltraGridRow Is Nothing) Then
                Dim m_obj_SIROVINA As New cls_osn_SIROVINA_Item
                m_obj_SIROVINA.ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("is_si_id_fk").Value)
                m_obj_SIROVINA.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("si_sifra").Value)
                m_obj_SIROVINA.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("si_ime").Value)
                m_obj_SIROVINA.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("si_jmj").Value)
                m_obj_SIROVINA.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("si_povratna_naknada").Value)
                m_obj_SIROVINA.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("sysk_name").Value)
                m_obj_SIROVINA.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("si_kategorija_fk").Value)
                m_obj_SIROVINA.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("gs_name").Value)
                m_obj_SIROVINA.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("si_grupa_fk").Value)

                Dim v_vr_od As Date = New Date(2000, 1, 1, 0, 0, 0)
                Dim v_vr_do As Date = Current_Obj.Time
                Dim rep_Obj As cls_sklad_REPORT_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(m_obj_SIROVINA.ID, v_vr_od, v_vr_do, v_vr_do, Date.MinValue)

                Dim m_Stavka As New cls_sklad_IZDATNICA_Stavka(m_obj_SIROVINA)
                m_Stavka.NabInfo_Cijena_Prosjecna_Po_JMJ = rep_Obj.v_kartica_End_CIJENA_PROSJECNA
                m_Stavka.NabInfo_Cijena_Zadnja = rep_Obj.v_kartica_End_CIJENA_PROSJECNA

                m_Stavka.PDV_Grupa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_objUltraGridRow.Cells("is_pdv_id_fk").Value)
                m_Stavka.PDV_Grupa_Name = mod_convert_data_DB_To_APP_Get_TEXT(m_objUltraGridRow.Cells("gpdv_name").Value)
                m_Stavka.PDV_Grupa_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("gpdv_postotak").Value)

                m_Stavka.Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_cijena").Value)
                m_Stavka.Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_kolicina").Value)
                m_Stavka.Ukupno_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_pov_nak").Value)
                m_Stavka.Ukupno_POV_NAK = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(m_Stavka.Ukupno_POV_NAK, 2)
                m_Stavka.Ukupno_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_osnovica").Value)
                m_Stavka.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(m_Stavka.Ukupno_OSNOVICA, 2)
                m_Stavka.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_pdv").Value)
                m_Stavka.Ukupno_BRUTO = mod_convert_data_DB_To_APP_Get_DOUBLE(m_objUltraGridRow.Cells("is_tot_ukupno").Value)

                Dim m_form As New frm_Skladiste_IZDATNICA_Stavka
                m_form.GRUPE_PDV_dtable = GRUPE_PDV_dtable
                m_form.SetDisplayIndex(mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY)
                m_form.SetIzdatnicaItem(m_Stavka)
                m_form.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340816" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active grid row, but only after the user confirms in the application's own
    ''' message box.
    ''' </summary>
    Public Sub StartOption_BRISI_SIROVINU()
        Try
            If Not (UltraGrid_Main.ActiveRow Is Nothing) Then
                Dim m_form As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Izdatnica_DelSirovina_ASK, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                m_form.ShowDialog()
                Refresh()
                System.Windows.Forms.Application.DoEvents()
                If m_form.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                ' The index is read before the row is deleted and afterwards passed to
                ' mod_ultra_grid_SelectRow, so the selection goes to whatever row now sits at the
                ' old position; Delete(False) skips the grid's own prompt because confirmation was
                ' already asked.
                Dim ind As Integer = UltraGrid_Main.ActiveRow.Index
                UltraGrid_Main.ActiveRow.Delete(False)

                ' Totals are recomputed from the remaining rows, and the form is marked dirty so
                ' the removal is saved on exit.
                RecalculateTotalValues()
                Redisplay_GridHeader()

                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow(UltraGrid_Main, ind)

                IsFormDirty = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340817" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Posts the document. It refuses when no date is shown or the grid has no rows, asks for
    ''' confirmation, then saves the whole document flagged as posted and closes the form with OK.
    ''' </summary>
    Public Sub StartOption_KNJIZENJE()
        Try

            ' The date label's text serves as the check for a missing document date; an empty
            ' label stops posting with an error message.
            If lbl_datum.Text = String.Empty Then
                Dim m_form As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Izdatnica_Knjizenje_NemaDatuma, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                m_form.ShowDialog()
                Exit Sub
            End If

            If UltraGrid_Main.Rows.Count = 0 Then
                Dim m_form As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Izdatnica_Knjizenje_NemaStavki, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                m_form.ShowDialog()
                Exit Sub
            End If

            Dim msg_obj As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Izdatnica_KnjiziPrimku_ASK, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
            msg_obj.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If msg_obj.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            'SNIMI OZNAKU PROKNJIZENO
            Dim m_obj As cls_sklad_IZDATNICA_Item = GetIzdatnica()
            ' GetIzdatnica builds the document from the form's current state, and only Proknjizeno
            ' is changed here.
            m_obj.Proknjizeno = True

            ' ID -1 marks a document never saved. It is inserted, and m_obj is replaced by the
            ' returned object so the activity entry below uses the stored values such as Broj.
            ' Otherwise the existing record is updated and the returned integer is ignored.
            If m_obj.ID = -1 Then
                m_obj = var_DatabaseObject.DBase_Skladiste_Insert_IZDATNICA_ALL(m_obj)
            Else
                Dim ires As Integer = var_DatabaseObject.DBase_Skladiste_Update_IZDATNICA_ALL(m_obj)
            End If

            ' Records an activity entry with number and total. The format gives group separators,
            ' at least one integer digit and two decimals, so 1234.5 becomes 1,234.50 under an
            ' English culture.
            Call mod_activity_INSERT_ACTIVITY(mod_CONSTANTS.Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_KNJIZENJE, "Knjiženje izdatnice", "Broj: " & m_obj.Broj.ToString & ", Ukupan iznos: " & m_obj.Count_TOTAL.ToString("####,##0.00"))

            ' Clearing both flags keeps StartOption_EXIT from saving the document again as
            ' unposted; setting DialogResult then closes the modal form.
            NeedToSaveOnExit = False
            NeedMsgBoxOnExit = False

            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340818" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the whole document after confirmation. A document with ID -1 was never stored and is
    ''' only abandoned. A stored one is deleted in the database, and the deletion is logged with
    ''' number and total taken from Current_Obj rather than from the grid.
    ''' </summary>
    Public Sub StartOption_PONISTI_IZDATNICU()
        Try
            Dim m_form As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Izdatnica_PonistiIzdatnicu_ASK, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
            m_form.ShowDialog()
            Refresh()
            System.Windows.Forms.Application.DoEvents()
            If m_form.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            If Not (Current_Obj.ID = -1) Then
                Dim ires As Integer = var_DatabaseObject.DBase_Skladiste_Delete_IZDATNICA_ALL(Current_Obj.ID)
                Call mod_activity_INSERT_ACTIVITY(mod_CONSTANTS.Enum_Info_AKTIVNOST_KONOBARA.SKLAD_IZDATNICA_BRISANJE, "Brisanje izdatnice", "Broj: " & Current_Obj.Broj.ToString & ", Ukupan iznos: " & Current_Obj.Count_TOTAL.ToString("####,##0.00"))
            End If
            ' The flags are cleared in both cases so closing the form does not write the cancelled
            ' document back.
            NeedToSaveOnExit = False
            NeedMsgBoxOnExit = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340819" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the current document to another database that the user picks from the configured
    ''' external list.
    ''' </summary>
    Public Sub StartOption_IZVOZ_PRIMKA()
        Try
            Dim m_lista As New cls_osn__LIST
            m_lista.Lista_DTable = varConfig_EXTERNAL_BLUEPOS.var_DataTable
            ' The selection dialog gets the table's default view, so any sort or filter already
            ' set on that view carries into the list.
            m_lista.Lista_DView = m_lista.Lista_DTable.DefaultView

            Dim m_form As New frm_Pub_LIST_SELECT_MEDIUM
            m_form.enum_FormSelectMedData = mod_CONSTANTS.Enum_SelectListMedium.EXTERNAL_DATABASES
            m_form.SetData(m_lista.Lista_DView)
            m_form.ShowDialog()
            If Not (m_form.DialogResult = Windows.Forms.DialogResult.OK) Then Exit Sub

            ' Connection settings are copied from the chosen row; Recalculate_CONNECTION_STRING
            ' runs only after every field is set so the connection string reflects them all.
            Dim m_DbObject_External As New cls_settings_dbase
            m_DbObject_External.CONNECTION_NAME = mod_convert_data_DB_To_APP_Get_TEXT(m_form.sel_Row.Cells("ext_name").Value)
            m_DbObject_External.CONNECTION_DESCRIPTION = mod_convert_data_DB_To_APP_Get_TEXT(m_form.sel_Row.Cells("ext_description").Value)
            m_DbObject_External.DBase_HOST = mod_convert_data_DB_To_APP_Get_TEXT(m_form.sel_Row.Cells("ext_db_host").Value)
            m_DbObject_External.DBase_DBASE_NAME = mod_convert_data_DB_To_APP_Get_TEXT(m_form.sel_Row.Cells("ext_db_name").Value)
            m_DbObject_External.DBase_USER = mod_convert_data_DB_To_APP_Get_TEXT(m_form.sel_Row.Cells("ext_db_user").Value)
            m_DbObject_External.DBase_PASSWORD = mod_convert_data_DB_To_APP_Get_TEXT(m_form.sel_Row.Cells("ext_db_password").Value)
            m_DbObject_External.Sort = mod_convert_data_DB_To_APP_Get_INTEGER(m_form.sel_Row.Cells("ext_index").Value)
            m_DbObject_External.Recalculate_CONNECTION_STRING()

            ' The export object carries the main database settings, the external ones and
            ' Current_Obj as the document to export.
            Dim m_Export As New cls_sklad_IZDAT_PRIMKA_Export
            m_Export.DbObj_Orig = var_Config_DBASE
            m_Export.DbObj_External = m_DbObject_External
            m_Export.Izdatnica_Orig = Current_Obj

            ' The export runs inside the wait form, selected by EXPORT_IZDATNICA_TO_PRIMKA. OK
            ' returns the filled export object in ResObj for the result dialog, Abort returns an
            ' error text in m_bw_ErrMess, and any other result shows nothing.
            Dim bw_obj As New frm_Pub_WAIT_BW_MAIN
            bw_obj.enum_IndexDBAction = mod_CONSTANTS.Enum_DB_Wait.EXPORT_IZDATNICA_TO_PRIMKA
            bw_obj.ArgumentObj_1 = m_Export
            bw_obj.ShowDialog()
            Refresh()
            System.Windows.Forms.Application.DoEvents()
            If bw_obj.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim m_ResObj As cls_sklad_IZDAT_PRIMKA_Export = bw_obj.ResObj
                Dim m_frm As New frm_Skladiste_IZDAT_PRIMKA_Export
                m_frm.SetData(m_ResObj)
                m_frm.ShowDialog()
                If m_frm.DialogResult = DialogResult.OK Then
                    Dim m_frm_okmsg As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_Izdatnica_ExportPrimka_OK, mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                    m_frm_okmsg.ShowDialog()
                End If
            ElseIf bw_obj.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim o_Abort_msg As New frm_Pub_MESSAGEBOX(bw_obj.m_bw_ErrMess, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                o_Abort_msg.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike the other actions, a failure here restores the default cursor and shows the
            ' exception message to the user as well as logging it.
            Me.Cursor = Cursors.Default
            Refresh()
            System.Windows.Forms.Application.DoEvents()
            Dim o_msg As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            o_msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("334433563" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the document when the form closes, but only if NeedToSaveOnExit is still set,
    ''' IsFormDirty shows a change, and enum_ExitPoruka is not EXIT_BEZ_SNIMANJA_PROMJENA; any
    ''' failed guard leaves the database untouched.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try

            If NeedToSaveOnExit = False Then Exit Sub
            If IsFormDirty = False Then Exit Sub
            If enum_ExitPoruka = mod_CONSTANTS.Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA Then Exit Sub

            Dim m_obj As cls_sklad_IZDATNICA_Item = GetIzdatnica()
            ' Proknjizeno is forced to False, so leaving the form never posts the document;
            ' posting happens only in StartOption_KNJIZENJE, which clears NeedToSaveOnExit so this
            ' save is skipped afterwards.
            m_obj.Proknjizeno = False

            ' This uses the same insert-or-update rule as posting, where ID -1 means insert, but
            ' the returned object is not used further.
            If m_obj.ID = -1 Then
                m_obj = var_DatabaseObject.DBase_Skladiste_Insert_IZDATNICA_ALL(m_obj)
            Else
                Dim ires As Integer = var_DatabaseObject.DBase_Skladiste_Update_IZDATNICA_ALL(m_obj)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340821" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for the output type and dispatches on v_Selected_Index: 1 POS print, 2 A4, 3 PDF, 4
    ''' Excel, 5 e-mail. Any other value does nothing.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try
            Dim m_form As New frm_Pub_PRINT_SELECT
            m_form.ShowDialog()
            Refresh()
            System.Windows.Forms.Application.DoEvents()
            Select Case m_form.v_Selected_Index
                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 4
                    StartOption_CREATE_EXCEL()
                Case 5
                    StartOption_EMAIL_SEND()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3340787000" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#End Region

End Class
