' Drives the buttons of a modal grid-selection form and, for the SIROVINE list mode, adds, edits
' and deletes rows. One Click handler serves seven buttons and picks an action from the clicked
' button's Name and the form's enum_FormSelectMediumEditData mode, routing each action to a
' StartOption_* method. The add and edit paths open frm_Osnovno_SIROVINE_Item modally and copy its
' varCurrentSirovina into the grid's data, column by column, through the APP_To_DB converters. The
' delete path removes the record through var_DatabaseObject before removing the grid row. All
' these paths share UltraGrid_Main's active row, Var_Current_DView and lbl_search.
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatch depends on the literal control names in the Case labels, so renaming a button in
    ''' the designer quietly leaves its click doing nothing. Exceptions here are only logged and
    ''' never shown to the user, unlike in the StartOption_SIROVINA_* methods below.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_IZMJENA.Click, UltraButton_BRISI.Click, UltraButton_UPIS.Click, UltraButton_DETALJI.Click, UltraButton_Keyboard.Click, UltraButton_OK.Click, UltraButton_Cancel.Click
        Try
            Dim UltraButton As Infragistics.Win.Misc.UltraButton
            UltraButton = sender
            Select Case UltraButton.Name
                Case "UltraButton_OK"
                    ' With no active row, OK does nothing and the form stays open. Otherwise the
                    ' row is stored in sel_Row for the caller to read, and setting DialogResult on
                    ' a modally shown form closes it.
                    If Not UltraGrid_Main.ActiveRow() Is Nothing Then
                        sel_Row = UltraGrid_Main.ActiveRow
                        DialogResult = Windows.Forms.DialogResult.OK
                    End If
                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel

                Case "UltraButton_Keyboard"
                    ' The keyboard form is a shared instance that is configured again before each
                    ' use. Cancel leaves both the label and the current filter unchanged.
                    memFrm_Touch_Keyboard_FULL.SetData("", 16, str_frm_SelListMediumEdit_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' The search text is kept in lbl_search so StartOption_PONISTI_PRETRAGU
                        ' can later clear it and run the search again.
                        lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                        Grid_START_SEARCH_MAIN(memFrm_Touch_Keyboard_FULL.keyboard_string)
                    End If

                Case "UltraButton_UPIS"
                    ' Modes without a Case here fall through silently, so a new enum value does
                    ' nothing on this button until a branch is added to it.
                    Select Case enum_FormSelectMediumEditData
                        Case Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_UNOS()
                        Case Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_UNOS()
                        Case Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_UNOS()
                        Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                            StartOption_MJESTA_OTPREME_UNOS()
                        Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                            StartOption_GRUPA_ARTIKALA_UNOS()
                        Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                            StartOption_GRUPA_SIROVINA_UNOS()
                        Case Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_UNOS()

                    End Select
                Case "UltraButton_IZMJENA"
                    Select Case enum_FormSelectMediumEditData
                        Case Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_IZMJENA()
                        Case Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_IZMJENA()
                        Case Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_IZMJENA()
                        Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                            StartOption_MJESTA_OTPREME_IZMJENA()
                        Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                            StartOption_GRUPA_ARTIKALA_IZMJENA()
                        Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                            StartOption_GRUPA_SIROVINA_IZMJENA()
                        Case Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_IZMJENA()

                    End Select
                Case "UltraButton_BRISI"
                    Select Case enum_FormSelectMediumEditData
                        Case Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_BRISANJE()
                        Case Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_BRISANJE()
                        Case Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_BRISANJE()
                        Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                            StartOption_MJESTA_OTPREME_BRISANJE()
                        Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                            StartOption_GRUPA_ARTIKALA_BRISANJE()
                        Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                            StartOption_GRUPA_SIROVINA_BRISANJE()
                        Case Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_BRISANJE()

                    End Select
                Case "UltraButton_DETALJI"
                    ' Only four modes have a details action, so in MJESTA_OTPREME, GRUPE_ARTIKALA
                    ' and GRUPE_SIROVINA this button has no effect.
                    Select Case enum_FormSelectMediumEditData
                        Case Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_PREGLED_PODATAKA()
                        Case Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_PREGLED_PODATAKA()
                        Case Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_PREGLED_PODATAKA()
                        Case Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_PREGLED_PODATAKA()

                    End Select

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("91224017" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing unless varConfig_ADVANCED_SEARCH is set. Otherwise it empties the label and
    ''' runs Grid_START_SEARCH_MAIN with that empty string.
    ''' </summary>
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            If varConfig_ADVANCED_SEARCH Then
                lbl_search.Text = ""
                Grid_START_SEARCH_MAIN(lbl_search.Text)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("403452336" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_SIROVINA_UNOS()
        Try
            ' The next code is fetched before the dialog opens so it can be preset in txt_sifra.
            ' If the user cancels, the shown code does nothing further with it.
            Dim NewID As Integer = GetNextFreeSirovinaCode_OverTopMost()
            Dim Forma As New frm_Osnovno_SIROVINE_Item
            Forma.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            ' These boxes are filled after DisplayData(Nothing, VIEW_NEW). Being the later
            ' assignments, they are what the dialog opens with.
            Forma.txt_sifra.Text = NewID
            Forma.txt_Type.Text = str_SIROVINA
            Forma.lbl_Type_index.Text = "0"
            Forma.ShowDialog()
            ' Repaints this form and pumps pending messages after the modal dialog closes, before
            ' the grid is changed.
            Me.Refresh()
            Application.DoEvents()
            If Forma.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim val_Sirovina As cls_osn_SIROVINA_Item
                val_Sirovina = Forma.varCurrentSirovina
                Dim newRow As System.Data.DataRowView
                ' AddNew creates a pending row in the bound view, and EndEdit below commits it to
                ' the underlying table. This code only mirrors the dialog's result into the grid
                ' data and issues no database call itself.
                newRow = Var_Current_DView.AddNew()

                newRow.Item("si_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.ID)
                newRow.Item("si_type") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.Tip_Index)
                newRow.Item("si_type_string") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.Tip_Naziv)
                newRow.Item("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.Sifra)
                newRow.Item("si_ime") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.Naziv)
                newRow.Item("si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.JMJ)
                newRow.Item("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.Kategorija_Naziv)
                newRow.Item("si_kategorija_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.Kategorija_ID)
                newRow.Item("si_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.GrupaPDV_ID)
                newRow.Item("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.GrupaPDV_Naziv)
                ' The percentage and the active flag are stored as they are, without a converter,
                ' unlike the other columns.
                newRow.Item("gpdv_postotak") = val_Sirovina.GrupaPDV_Postotak
                newRow.Item("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.GrupaSir_Naziv)
                newRow.Item("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.GrupaSir_ID)
                newRow.Item("si_min_kolicina") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.MinKolicina)
                newRow.Item("si_povratna_naknada") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.PovratnaNaknada)
                newRow.Item("si_time_inserted") = mod_convert_data_APP_To_DB_Get_DATE(val_Sirovina.VrijemeKreiranja)
                newRow.Item("si_kalo") = mod_convert_data_APP_To_DB_Get_INTEGER(val_Sirovina.Kalo)
                newRow.Item("si_active") = val_Sirovina.Aktivan
                newRow.Item("si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(val_Sirovina.Sifra)

                newRow.EndEdit()
                ' The row is found by its si_id_pk value, not by position, so the new row becomes
                ' active wherever sorting placed it. The header text is then refreshed for the
                ' changed row set.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "si_id_pk", Forma.varCurrentSirovina.ID)
                DisplayGridHeaderText()
            End If
        Catch ex As Exception
            ' Any failure, including a conversion or binding error, is turned into a
            ' database-style message shown in an error box and is also logged.
            Dim DB_ErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBox As New frm_Pub_MESSAGEBOX(DB_ErrorMessage, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("61087027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Without an active row nothing happens. Otherwise the row is read into a
    ''' cls_osn_SIROVINA_Item, edited in the dialog in VIEW_EDIT mode and, on OK, written back to
    ''' the same row.
    ''' </summary>
    Public Sub StartOption_SIROVINA_IZMJENA()
        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                Dim AktivniRed As UltraGridRow
                AktivniRed = UltraGrid_Main.ActiveRow
                Dim CurrentSirovina As New cls_osn_SIROVINA_Item
                ' Each cell is read through a DB_To_APP converter that matches the property's
                ' type. The set of column names read here must match the set written back further
                ' down, or edits to a column are lost or never shown.
                CurrentSirovina.ID = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_id_pk").Value)
                CurrentSirovina.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_type").Value)
                CurrentSirovina.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("si_type_string").Value)

                CurrentSirovina.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("si_sifra").Value)
                CurrentSirovina.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("si_ime").Value)
                CurrentSirovina.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("si_jmj").Value)
                CurrentSirovina.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_grupa_fk").Value)
                CurrentSirovina.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_kategorija_fk").Value)
                CurrentSirovina.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_pdv_id_fk").Value)
                CurrentSirovina.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("gpdv_name").Value)
                ' The percentage is read as a Double but written back without a converter, so it
                ' round-trips as whatever type the dialog puts in GrupaPDV_Postotak.
                CurrentSirovina.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(AktivniRed.Cells("gpdv_postotak").Value)
                CurrentSirovina.MinKolicina = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_min_kolicina").Value)
                CurrentSirovina.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_povratna_naknada").Value)
                CurrentSirovina.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("sysk_name").Value)
                CurrentSirovina.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("gs_name").Value)
                CurrentSirovina.VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(AktivniRed.Cells("si_time_inserted").Value)
                CurrentSirovina.Kalo = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_kalo").Value)
                CurrentSirovina.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(AktivniRed.Cells("si_active").Value)
                CurrentSirovina.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(AktivniRed.Cells("si_sifra").Value)

                Dim Forma As New frm_Osnovno_SIROVINE_Item
                Forma.DisplayData(CurrentSirovina, Enum_DialogMode.VIEW_EDIT)
                Forma.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                ' Cancel leaves the row as it was, because nothing is written back before this
                ' check.
                If Forma.DialogResult = Windows.Forms.DialogResult.OK Then
                    'Primjeni
                    Dim val As cls_osn_SIROVINA_Item
                    val = Forma.varCurrentSirovina

                    ' The key cell is written back too, so a changed ID in the dialog result would
                    ' change which record this grid row represents.
                    AktivniRed.Cells("si_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.ID)
                    AktivniRed.Cells("si_type").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.Tip_Index)
                    AktivniRed.Cells("si_type_string").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.Tip_Naziv)
                    AktivniRed.Cells("si_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.Sifra)
                    AktivniRed.Cells("si_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.Naziv)
                    AktivniRed.Cells("si_jmj").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.JMJ)
                    AktivniRed.Cells("si_grupa_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.GrupaSir_ID)
                    AktivniRed.Cells("si_kategorija_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.Kategorija_ID)
                    AktivniRed.Cells("si_pdv_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.GrupaPDV_ID)
                    AktivniRed.Cells("gpdv_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.GrupaPDV_Naziv)
                    AktivniRed.Cells("gpdv_postotak").Value = val.GrupaPDV_Postotak
                    AktivniRed.Cells("si_min_kolicina").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.MinKolicina)
                    AktivniRed.Cells("si_povratna_naknada").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.PovratnaNaknada)
                    AktivniRed.Cells("sysk_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.Kategorija_Naziv)
                    AktivniRed.Cells("gs_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.GrupaSir_Naziv)
                    AktivniRed.Cells("si_time_inserted").Value = mod_convert_data_APP_To_DB_Get_DATE(val.VrijemeKreiranja)
                    AktivniRed.Cells("si_kalo").Value = mod_convert_data_APP_To_DB_Get_INTEGER(val.Kalo)
                    AktivniRed.Cells("si_active").Value = val.Aktivan
                    AktivniRed.Cells("si_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(val.Sifra)

                    ' UpdateData pushes the pending cell edits into the bound data source. The row
                    ' is then reselected by ID and scrolled into view through the first scroll
                    ' region, since sorting may have moved it.
                    UltraGrid_Main.UpdateData()
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "si_id_pk", Forma.varCurrentSirovina.ID)
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(AktivniRed)
                End If
            End If
        Catch ex As Exception
            Dim DB_ErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBox As New frm_Pub_MESSAGEBOX(DB_ErrorMessage, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("61087028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_SIROVINA_BRISANJE()
        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                Dim AktivniRed As UltraGridRow
                AktivniRed = UltraGrid_Main.ActiveRow
                ' The key and the row's position are captured before the confirmation dialog, and
                ' both are used after it: the key for the database delete and the position for
                ' reselection.
                Dim ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(AktivniRed.Cells("si_id_pk").Value)
                Dim pos As Integer = UltraGrid_Main.ActiveRow.Index
                Dim MsgBox As New frm_Pub_MESSAGEBOX(str_frm_SelListMediumEdit_AskDelete, Enum_MessageBox.MSG_QUESTION)
                MsgBox.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                If MsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The database delete runs first. If it throws, the catch block runs and the
                    ' grid row is kept, so the grid does not drop a record the database still
                    ' holds.
                    var_DatabaseObject.DBase_Delete_SIROVINE(ID)
                    ' Passing False to Delete suppresses the grid's own delete prompt, because
                    ' confirmation was already asked above.
                    AktivniRed.Delete(False)
                    ' Selection moves to the old index, so the row that followed the deleted one
                    ' becomes active. For example, deleting the row at index 3 activates the row
                    ' that was at index 4.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, pos)
                    DisplayGridHeaderText()
                End If
            End If
        Catch ex As Exception
            ' As in the add and edit paths, the error is shown to the user as a database message
            ' and then logged with the full exception text.
            Dim DB_ErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgBox As New frm_Pub_MESSAGEBOX(DB_ErrorMessage, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("61087029" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
