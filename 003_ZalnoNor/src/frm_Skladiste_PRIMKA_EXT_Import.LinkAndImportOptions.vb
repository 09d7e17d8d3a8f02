' Links rows of an imported external receipt to local raw-material records and then imports the
' whole receipt into the local warehouse data. StartOption_POVEZI works only on the active row of
' UltraGrid_Main. It fills that row's sxt_*, si_* and pes_add_STATUS cells, then refreshes the
' status counters, the row colours and the row-activation view. StartOption_UVOZ_BLUE_POS uses the
' per-status counts that CurObj reports, so it goes ahead only when no row is still unlinked. Both
' methods show any exception to the user and log it under their own numeric tag, and the result
' reaches the caller through Me.DialogResult.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_PRIMKA_EXT_Import
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Links the active row either silently, from a matching external record that already exists,
    ''' or through the external raw-material edit dialog; the active row must stay the same
    ''' throughout, because every cell write targets ActiveRow.
    ''' </summary>
    Public Sub StartOption_POVEZI()
        Try

            ' Without an active row nothing is changed and the timed error message in the Else
            ' branch is shown instead.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                'GORE HE TROBA DA PROVJERI STATUS
                If Not UltraGrid_Main.ActiveRow.Cells("pes_add_STATUS").Value = str_NEPOVEZANO Then
                    ' Only a row whose status equals str_NEPOVEZANO may be linked; any other
                    ' status text, including the one written after a successful link, ends here.
                    Dim frm As New frm_Pub_MESSAGEBOX(frm_Primka_Ext_Import_Msg_Error_SirovinaAlreadyPovezana, Enum_MessageBox.MSG_ERROR)
                    frm.ShowDialog()
                    Return
                Else
                    'NADI OBJEKT!! I MODIFICIRAJ !!!!
                    Dim sir_ext As cls_osn_SIROVINAEXT_Item
                    ' The object built from the row is forced to the SIROVINA type before the
                    ' lookup and the dialog, so a newly created record gets that type.
                    sir_ext = mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_EXTERNAL_PRIMKA_UltraGridRow(UltraGrid_Main.ActiveRow)
                    sir_ext.Type_Name = str_ExtSir_Type_SIROVINA
                    sir_ext.Type_Enum = Enum_EXTERNAL_SIROVINA_TYPE.SIROVINA

                    ' An empty query loads the whole external list, which is then searched by the
                    ' row's code or EAN barcode; a hit means a record already exists and no dialog
                    ' is needed.
                    Dim qq As New cls_osn_SIROVINAEXT_Query
                    Dim sl As cls_osn_SIROVINAEXT_List = var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(qq)
                    Dim sirx As cls_osn_SIROVINAEXT_Item = sl.GetSirovina_By_Sifra_Or_EAN_BarCode(sir_ext.Sifra, sir_ext.BarCode_EAN)

                    ' In the match branch, the row is filled from the found record and its
                    ' Sirovina_Orig_obj; if that linked object were Nothing, the reads below would
                    ' throw and the Catch block would report it.
                    If sirx IsNot Nothing Then
                        'POKAZI FORMU OBJEKT I UPRAVO JE POVEZAN OBA PA NE TREBA VIŠE EDIT, VEĆ SAMO INFO

                        UltraGrid_Main.ActiveRow.Cells("sxt_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(sirx.ID)
                        UltraGrid_Main.ActiveRow.Cells("sxt_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Sifra)
                        UltraGrid_Main.ActiveRow.Cells("sxt_barcode_ean").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.BarCode_EAN)
                        UltraGrid_Main.ActiveRow.Cells("sxt_naziv").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Naziv)
                        UltraGrid_Main.ActiveRow.Cells("sxt_jmj").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.JMJ)
                        ' Quantity-like values such as JMJ_Paket_Kol, MinKolicina, PovratnaNaknada
                        ' and Kalo are copied as they are, while the text and id values go through
                        ' the APP_To_DB converters.
                        UltraGrid_Main.ActiveRow.Cells("sxt_jmj_paket_kol").Value = sirx.JMJ_Paket_Kol
                        UltraGrid_Main.ActiveRow.Cells("sxt_grupa").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Grupa)
                        UltraGrid_Main.ActiveRow.Cells("sxt_napomena").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Napomena)
                        UltraGrid_Main.ActiveRow.Cells("sxt_type_enum").Value = mod_convert_data_DB_To_APP_Get_INTEGER(sirx.Type_Enum)
                        UltraGrid_Main.ActiveRow.Cells("sxt_type_name").Value = mod_convert_data_DB_To_APP_Get_TEXT(mod_public_Get_External_Sirovina_TYPE_NAME_By_ID(sirx.Type_Enum))

                        UltraGrid_Main.ActiveRow.Cells("si_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(sirx.Sirovina_Orig_obj.ID)
                        UltraGrid_Main.ActiveRow.Cells("si_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Sirovina_Orig_obj.Sifra)
                        UltraGrid_Main.ActiveRow.Cells("si_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Sirovina_Orig_obj.Naziv)
                        UltraGrid_Main.ActiveRow.Cells("si_jmj").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Sirovina_Orig_obj.JMJ)
                        UltraGrid_Main.ActiveRow.Cells("sysk_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Sirovina_Orig_obj.Kategorija_Naziv)
                        UltraGrid_Main.ActiveRow.Cells("si_kategorija_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(sirx.Sirovina_Orig_obj.Kategorija_ID)
                        UltraGrid_Main.ActiveRow.Cells("gs_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(sirx.Sirovina_Orig_obj.GrupaSir_Naziv)
                        UltraGrid_Main.ActiveRow.Cells("si_grupa_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(sirx.Sirovina_Orig_obj.GrupaSir_ID)
                        UltraGrid_Main.ActiveRow.Cells("si_min_kolicina").Value = sirx.Sirovina_Orig_obj.MinKolicina
                        UltraGrid_Main.ActiveRow.Cells("si_povratna_naknada").Value = sirx.Sirovina_Orig_obj.PovratnaNaknada
                        UltraGrid_Main.ActiveRow.Cells("si_kalo").Value = sirx.Sirovina_Orig_obj.Kalo

                        ' The new status text is derived from the record's type, so it no longer
                        ' equals str_NEPOVEZANO; that is what blocks a second link attempt on this
                        ' row.
                        UltraGrid_Main.ActiveRow.Cells("pes_add_STATUS").Value = mod_convert_data_APP_To_DB_Get_TEXT(mod_public_Get_External_Sirovina_STATUS_POVEZANO_NAME_By_ID(sirx.Type_Enum))


                        ' Commits the edited cells before the linked and unlinked counts are
                        ' recomputed from CurObj and the rows are recoloured by status.
                        UltraGrid_Main.UpdateData()

                        lbl_count_mapirani.Text = CurObj.Get_Count_Primke_Stavke_Status_POVEZANO()
                        lbl_count_nemapirani.Text = CurObj.Get_Count_Primke_Stavke_Status_NEPOVEZANO()
                        UltraGridMain_Set_RowColor()

                        ' Calls the activation handler directly with Nothing arguments to refresh
                        ' whatever depends on the current row, so that handler must accept a
                        ' missing sender and event args.
                        UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

                        ' Tells the user that the row was linked to an already existing record
                        ' rather than to one created just now.
                        Dim frm As New frm_Pub_MESSAGEBOX_TIMER("ODABRANA EKSTERNA SIROVINA JE VEĆ POVEZANA SA SIROVINOM U BLUE POS SUSTAVU!", Enum_MessageBox.MSG_INFO)
                        frm.ShowDialog()

                    Else
                        'VIEW EDIT POVEZI SIROVINU A I SPAJ
                        Dim frm As New frm_Osnovno_SIROVINEEXT_Item
                        ' Opens the edit dialog as a new record, pre-filled from the row, and
                        ' switched to its external-receipt view.
                        frm.SetData(sir_ext, Enum_DialogMode.VIEW_NEW)
                        frm.SetView_EDIT_FROM_EXTERNAL_PRIMKA()
                        frm.ShowDialog()
                        ' Cancelling the dialog leaves the row untouched and still unlinked.
                        If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                            'OVO OTPRILIKE NEĆE DOĆI JER PRI SNIMANJU JE VEĆ SPREMLJENO SVE NA TU STAVKU
                            'OVO DOĆI HE UVIJEK
                            UltraGrid_Main.ActiveRow.Cells("sxt_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm.CurObj.ID)
                            ' Uses the same cell mapping as the match branch, but reads from the
                            ' dialog's saved object.
                            UltraGrid_Main.ActiveRow.Cells("sxt_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Sifra)
                            UltraGrid_Main.ActiveRow.Cells("sxt_barcode_ean").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.BarCode_EAN)
                            UltraGrid_Main.ActiveRow.Cells("sxt_naziv").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Naziv)
                            UltraGrid_Main.ActiveRow.Cells("sxt_jmj").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.JMJ)
                            UltraGrid_Main.ActiveRow.Cells("sxt_jmj_paket_kol").Value = frm.CurObj.JMJ_Paket_Kol
                            UltraGrid_Main.ActiveRow.Cells("sxt_grupa").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Grupa)
                            UltraGrid_Main.ActiveRow.Cells("sxt_napomena").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Napomena)
                            UltraGrid_Main.ActiveRow.Cells("sxt_type_enum").Value = mod_convert_data_DB_To_APP_Get_INTEGER(frm.CurObj.Type_Enum)
                            UltraGrid_Main.ActiveRow.Cells("sxt_type_name").Value = mod_convert_data_DB_To_APP_Get_TEXT(mod_public_Get_External_Sirovina_TYPE_NAME_By_ID(frm.CurObj.Type_Enum))

                            UltraGrid_Main.ActiveRow.Cells("si_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm.CurObj.Sirovina_Orig_obj.ID)
                            UltraGrid_Main.ActiveRow.Cells("si_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Sirovina_Orig_obj.Sifra)
                            UltraGrid_Main.ActiveRow.Cells("si_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Sirovina_Orig_obj.Naziv)
                            UltraGrid_Main.ActiveRow.Cells("si_jmj").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Sirovina_Orig_obj.JMJ)
                            UltraGrid_Main.ActiveRow.Cells("sysk_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Sirovina_Orig_obj.Kategorija_Naziv)
                            UltraGrid_Main.ActiveRow.Cells("si_kategorija_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm.CurObj.Sirovina_Orig_obj.Kategorija_ID)
                            UltraGrid_Main.ActiveRow.Cells("gs_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(frm.CurObj.Sirovina_Orig_obj.GrupaSir_Naziv)
                            UltraGrid_Main.ActiveRow.Cells("si_grupa_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(frm.CurObj.Sirovina_Orig_obj.GrupaSir_ID)
                            UltraGrid_Main.ActiveRow.Cells("si_min_kolicina").Value = frm.CurObj.Sirovina_Orig_obj.MinKolicina
                            UltraGrid_Main.ActiveRow.Cells("si_povratna_naknada").Value = frm.CurObj.Sirovina_Orig_obj.PovratnaNaknada
                            UltraGrid_Main.ActiveRow.Cells("si_kalo").Value = frm.CurObj.Sirovina_Orig_obj.Kalo

                            ' As in the match branch, the status written here moves the row out of
                            ' the unlinked state.
                            UltraGrid_Main.ActiveRow.Cells("pes_add_STATUS").Value = mod_convert_data_APP_To_DB_Get_TEXT(mod_public_Get_External_Sirovina_STATUS_POVEZANO_NAME_By_ID(frm.CurObj.Type_Enum))
                            UltraGrid_Main.UpdateData()

                            lbl_count_mapirani.Text = CurObj.Get_Count_Primke_Stavke_Status_POVEZANO()
                            lbl_count_nemapirani.Text = CurObj.Get_Count_Primke_Stavke_Status_NEPOVEZANO()
                            UltraGridMain_Set_RowColor()

                            ' The same refresh sequence as after a silent link: commit, counters,
                            ' colours, and then the activation view.
                            UltraGrid_Main_AfterRowActivate(Nothing, Nothing)
                        End If

                    End If

                End If

            Else
                Dim frm As New frm_Pub_MESSAGEBOX_TIMER(frm_Primka_Ext_Import_Msg_Error_NoSirovinaSelected, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            ' Any failure in the steps above is turned into a readable message and also written to
            ' the error file under tag 519630611.
            Dim log As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(log, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("519630611" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Requires a non-empty receipt with every row linked. It then either just marks the external
    ''' receipt as processed, or inserts it as a new local receipt after a duplicate check.
    ''' </summary>
    Public Sub StartOption_UVOZ_BLUE_POS()

        Try
            ' An empty item view means there is nothing to import.
            If CurObj.Stavke_DView.Count = 0 Then
                Dim frm As New frm_Pub_MESSAGEBOX(frm_Primka_Ext_Import_Msg_Error_SirovinaNotExists, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return

            End If
            ' Any single unlinked row blocks the import, for example one unlinked row out of ten.
            If Not CurObj.Get_Count_Primke_Stavke_Status_NEPOVEZANO() = 0 Then
                Dim frm As New frm_Pub_MESSAGEBOX(frm_Primka_Ext_Import_Msg_Error_NepovezaneSirovineExists, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return
            Else
                ' If no row is linked as a raw material, nothing can be inserted; after the user
                ' confirms, only the external receipt is marked processed and the caller receives
                ' Retry instead of OK.
                If CurObj.Get_Count_Primke_Stavke_Status_POVEZANO_SIROVINA = 0 Then
                    Dim frm As New frm_Pub_MESSAGEBOX(frm_Primka_Ext_Import_Msg_Ask_SveSirovineTrosak, Enum_MessageBox.MSG_QUESTION)
                    frm.ShowDialog()

                    If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                        CurObj.Status = str_OBRADENO
                        var_DatabaseObject.DBase_Skladiste_Update_PRIMKA_EXTERNAL_ALL(CurObj)
                        Me.DialogResult = Windows.Forms.DialogResult.Retry

                    End If
                    ' Returns whatever the user answered, so the insert path below is never
                    ' reached in this case.
                    Return
                Else

                    'TU OK CURR IMA SAMO SIROVINE BLUE POS, IMPORTIRAT CES GA A CURRENT PRIMKE S ISTIM ATRIBUTIMA
                    Dim mobj As cls_sklad_PRIMKA_MAIN_Item
                    ' Builds the local receipt object from the external one; its supplier and
                    ' number drive the duplicate check that follows.
                    mobj = mod_object_to_object_Get_PRIMKA_From_PRIMKA_EXTERNAL(CurObj)

                    'PROVJERI DA LI JE POSTOJI ZA SVE TE IDENTIFIKATORE PRIMKA
                    'SVI PROVJERAJ KOJA POSTOJE, AKO NEGDJI POSTOJI OGRANIČI SE NA DOBAVLJAČ ID + BROJ
                    Dim PQ As New cls_sklad_PRIMKA_MAIN_Query
                    ' The 2000 to 2100 date window leaves the check effectively to supplier id
                    ' plus receipt number.
                    PQ.DateStart = New Date(2000, 1, 1)
                    PQ.DateEnd = New Date(2100, 1, 1)
                    PQ.Dobavljac_ID = mobj.Dobavljac.ID
                    PQ.Broj = mobj.Broj

                    Dim PL As cls_sklad_PRIMKA_MAIN_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(PQ)
                    ' Any existing receipt with the same supplier and number stops the import, so
                    ' the same document cannot be entered twice.
                    If PL.PrimkeDTable.Rows.Count <> 0 Then

                        Dim frx As New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! " & "Primka za odabranog dobavljača već postoji u BluePOS sistemu!", Enum_MessageBox.MSG_ERROR)
                        frx.ShowDialog()
                        Return

                    End If

                    'END PROVJERE EXISTS

                    Dim frm As New frm_Pub_MESSAGEBOX(frm_Primka_Ext_Import_Msg_Ask_ImportToBluePOS, Enum_MessageBox.MSG_QUESTION)
                    frm.ShowDialog()

                    ' The insert runs before the external receipt is marked processed. If the
                    ' insert throws, the status update is skipped and the external receipt stays
                    ' unprocessed.
                    If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                        'INSERT U BLUE POS BAZU
                        mobj = var_DatabaseObject.DBase_Skladiste_Insert_PRIMKA_ALL(mobj)
                        'OVDJE TREBA UPDATE PRIMKE EXT
                        CurObj.Status = str_OBRADENO
                        var_DatabaseObject.DBase_Skladiste_Update_PRIMKA_EXTERNAL_ALL(CurObj)
                        ' OK tells the caller that a local receipt was created, unlike the Retry
                        ' set in the no-raw-material case.
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    End If
                End If

            End If
        Catch ex As Exception
            Dim log As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(log, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            ' Same reporting as in the linking method, but logged under tag 519630612 so the two
            ' entry points can be told apart in the log.
            mod_log_ErrorFileWrite("519630612" & vbCrLf & ex.ToString)
        End Try

    End Sub

End Class
