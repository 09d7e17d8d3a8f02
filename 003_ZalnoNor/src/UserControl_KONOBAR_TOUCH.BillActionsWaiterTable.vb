' Runs the touch waiter screen's actions on the open bill held in v_Current_RACUN and shown in
' UltraGrid_Main: applying one of three discount price levels to bill lines, reassigning the
' waiter, changing or moving items to another table, and choosing how to close the bill. Each
' action follows the same path: check a configuration switch, show modal dialogs, act only when
' the dialog returns the expected result, then write the new state back to v_Current_RACUN, the
' grid and the database. After a dialog closes, the code calls Refresh and DoEvents so the screen
' repaints before further work. Any exception is caught in the method itself, shown in a message
' box (except in the closing-options method) and written to the error log under a fixed code.
Imports BluePOS.mod_CONSTANTS
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

#Region "CLASSES and COMMON VARIABLES DEFINITION"
#End Region

#Region "AKCIJE"

    ''' <summary>
    ''' Replaces the price of bill lines with the article's price from the discount level the user
    ''' picks. The price for each row is read by article ID from one of the columns
    ''' ar_cijena_popust, ar_cijena_popust_2 or ar_cijena_popust_3.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()
        Try
            ' The whole action depends on this manager setting; when it is off, only the "option
            ' not allowed" message is shown.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE = True Then
                ' An empty bill returns at once, before the price level list is loaded or shown.
                If v_Current_RACUN.Stavke_DView.Count = 0 Then
                    Dim tmp_Message = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    tmp_Message.ShowDialog()
                    Return
                End If

                Dim tmp_AllRowsCount As Integer
                Dim tmp_ArtCounter As Integer
                Dim tmp_ArtID As Integer
                Dim tmp_is_Naruceno As Boolean
                Dim tmp_Cijena As Double
                tmp_AllRowsCount = UltraGrid_Main.Rows.Count

                Dim tmp_NivoCijena_dTable As DataTable = mod_datatables_get_NIVO_CIJENA()

                Dim SelectNivoCijene As New frm_Pub_LIST_SELECT_SMALL()
                SelectNivoCijene.enum_CurFormSelectListSmall = Enum_SelectListSmall.NIVO_CIJENA
                SelectNivoCijene.SetData(tmp_NivoCijena_dTable)
                SelectNivoCijene.ShowDialog()
                ' Cancelling the level selection leaves every price unchanged.
                If SelectNivoCijene.DialogResult <> DialogResult.OK Then Return

                ' Repaints the control and pumps pending messages so the area under the closed
                ' dialog is redrawn before the row loop runs.
                Me.Refresh()
                Application.DoEvents()

                ' The level index arrives as text, and Select Case compares it with the numbers 1,
                ' 2 and 3. Any other value matches no Case, so tmp_Cijena keeps the value from the
                ' previous row, or 0 on the first row.
                Dim tmp_NivoCijenaSelect_ColumnIndex As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SelectNivoCijene.sel_SortByRow.Cells("NivoIndex").Value)
                Dim tmp_NivoCijenaSelect_ColumnName As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SelectNivoCijene.sel_SortByRow.Cells("NivoName").Value)

                For tmp_ArtCounter = 0 To tmp_AllRowsCount - 1
                    tmp_ArtID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(tmp_ArtCounter).Cells("wkss_artikal_id_fk").Value))
                    tmp_is_Naruceno = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(tmp_ArtCounter).Cells("wkss_nar_naruceno").Value))

                    ' The price is looked up for every row, ordered or not, even when the branch
                    ' below then skips ordered rows.
                    Select Case tmp_NivoCijenaSelect_ColumnIndex
                        Case 1
                            tmp_Cijena = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(tmp_ArtID, "ar_cijena_popust")
                        Case 2
                            tmp_Cijena = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(tmp_ArtID, "ar_cijena_popust_2")
                        Case 3
                            tmp_Cijena = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(tmp_ArtID, "ar_cijena_popust_3")
                    End Select

                    ' With this setting off, only rows not yet ordered (wkss_nar_naruceno False)
                    ' are repriced. With it on, every row is repriced, including rows already sent
                    ' as orders.
                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI = False Then
                        'Postavlja se cijena na postojece stavke racuna BEZ OBZIRA KOJU CIJENU IMAJU (prije ili u toku bilo kojeg popusta)
                        If tmp_is_Naruceno = False Then
                            'UDV/IDV == NOPO/CE
                            'Sa popustom
                            If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = 1 Then
                                ' Loading mode 1 writes the discount price in as the line's main
                                ' price. Any other mode keeps the main price and sets the
                                ' discounted price instead.
                                UltraGrid_Main_Set_ARTIKAL_Cijena_Glavna(UltraGrid_Main.Rows(tmp_ArtCounter), tmp_Cijena)
                            Else
                                UltraGrid_Main_Set_ARTIKAL_Cijena_SA_POPUSTOM(UltraGrid_Main.Rows(tmp_ArtCounter), tmp_Cijena)
                            End If
                        End If
                    Else
                        'Postavlja se cijena SVIM artiklima narudzbe BEZ OBZIRA KOJU CIJENU IMAJU (prije ili u toku bilo kojeg popusta)
                        'UDV/IDV == NOPO/CE
                        'Sa popustom
                        'Svi artikli
                        If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = 1 Then
                            UltraGrid_Main_Set_ARTIKAL_Cijena_Glavna(UltraGrid_Main.Rows(tmp_ArtCounter), tmp_Cijena)
                        Else
                            UltraGrid_Main_Set_ARTIKAL_Cijena_SA_POPUSTOM(UltraGrid_Main.Rows(tmp_ArtCounter), tmp_Cijena)
                        End If
                    End If


                Next
            Else

                ' Shown only when the manager setting at the top of the method is off.
                Dim tmp_Message = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                tmp_Message.ShowDialog()
            End If
        Catch ex As Exception
            Dim tmp_Message = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_Message.ShowDialog()
            ' The numeric prefix only identifies where in the code the error was logged.
            mod_log_ErrorFileWrite("250119760080" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same repricing as the method above, with three differences. It has no configuration check
    ''' and no empty-bill check, an empty grid simply runs the loop zero times, and only rows not
    ''' yet ordered are repriced.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE_NENARUCENI_ARTIKLI()
        Try
            Dim tmp_AllRowsCount As Integer
            Dim tmp_ArtCounter As Integer
            Dim tmp_ArtID As Integer
            Dim tmp_is_Naruceno As Boolean
            Dim tmp_Cijena As Double
            tmp_AllRowsCount = UltraGrid_Main.Rows.Count

            Dim tmp_NivoCijena_dTable As DataTable = mod_datatables_get_NIVO_CIJENA()

            Dim SelectNivoCijene As New frm_Pub_LIST_SELECT_SMALL()
            SelectNivoCijene.enum_CurFormSelectListSmall = Enum_SelectListSmall.NIVO_CIJENA
            SelectNivoCijene.SetData(tmp_NivoCijena_dTable)
            SelectNivoCijene.ShowDialog()
            If SelectNivoCijene.DialogResult <> DialogResult.OK Then Return

            Me.Refresh()
            Application.DoEvents()

            Dim tmp_NivoCijenaSelect_ColumnIndex As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SelectNivoCijene.sel_SortByRow.Cells("NivoIndex").Value)
            Dim tmp_NivoCijenaSelect_ColumnName As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SelectNivoCijene.sel_SortByRow.Cells("NivoName").Value)

            For tmp_ArtCounter = 0 To tmp_AllRowsCount - 1
                tmp_ArtID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(tmp_ArtCounter).Cells("wkss_artikal_id_fk").Value))
                tmp_is_Naruceno = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(tmp_ArtCounter).Cells("wkss_nar_naruceno").Value))

                ' Ordered rows are skipped before the price lookup, so no lookup is made for them.
                ' Unlike the method above, no setting can extend the change to ordered rows.
                If tmp_is_Naruceno = False Then
                    Select Case tmp_NivoCijenaSelect_ColumnIndex
                        Case 1
                            tmp_Cijena = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(tmp_ArtID, "ar_cijena_popust")
                        Case 2
                            tmp_Cijena = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(tmp_ArtID, "ar_cijena_popust_2")
                        Case 3
                            tmp_Cijena = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(tmp_ArtID, "ar_cijena_popust_3")
                    End Select

                    If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = 1 Then
                        UltraGrid_Main_Set_ARTIKAL_Cijena_Glavna(UltraGrid_Main.Rows(tmp_ArtCounter), tmp_Cijena)
                    Else
                        UltraGrid_Main_Set_ARTIKAL_Cijena_SA_POPUSTOM(UltraGrid_Main.Rows(tmp_ArtCounter), tmp_Cijena)
                    End If
                End If
            Next

        Catch ex As Exception
            Dim tmp_Message = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_Message.ShowDialog()
            mod_log_ErrorFileWrite("250119766333" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Assigns the open bill to another waiter, saves the bill and returns the application to its
    ''' main screen. It needs the open-bill assignment setting and at least one item on the bill.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_KONOBAR_IZMJENA()
        Try

            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = True Then
                If v_Current_RACUN.Stavke_DView.Count = 0 Then
                    Dim tmp_Message = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    tmp_Message.ShowDialog()
                    Return
                End If

                Dim db_KonobarLista As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

                Dim SelectKonobar As New frm_Pub_LIST_SELECT_MEDIUM()
                SelectKonobar.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
                SelectKonobar.SetData(db_KonobarLista.Lista_DView)
                SelectKonobar.ShowDialog()

                ' The repaint runs whatever the dialog result was. Only OK changes anything below.
                Me.Refresh()
                Application.DoEvents()

                If SelectKonobar.DialogResult = DialogResult.OK Then
                    ' Copies all five waiter fields from the selected list row, so the bill's
                    ' name, code, status and OIB always match the new ID.
                    v_Current_RACUN.Konobar_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelectKonobar.sel_Row.Cells("kn_id_pk").Value))
                    v_Current_RACUN.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(SelectKonobar.sel_Row.Cells("kn_name").Value)
                    v_Current_RACUN.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(SelectKonobar.sel_Row.Cells("kn_oznaka").Value)
                    v_Current_RACUN.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(SelectKonobar.sel_Row.Cells("kn_status").Value)
                    v_Current_RACUN.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(SelectKonobar.sel_Row.Cells("kn_oib").Value)

                    ' The header update uses the bill ID, the new waiter ID and the current table
                    ' ID. Only after that is Is_Used cleared and the whole bill saved, so the
                    ' saved record carries the cleared flag.
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, True, v_Current_RACUN.Konobar_ID, v_Current_RACUN.Stol_ID)
                    v_Current_RACUN.Is_Used = False
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                    ' Control goes back to the parent form's main start. After a reassignment this
                    ' screen does not stay on the bill.
                    var_parentForm.UC_BPOS_START___M_A_I_N()
                End If
            Else

                Dim tmp_Message = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                tmp_Message.ShowDialog()
            End If
        Catch ex As Exception
            Dim tmp_Message = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_Message.ShowDialog()
            mod_log_ErrorFileWrite("250119762381" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Changes the table of the current bill in memory and in the table label. No configuration
    ''' check is made and nothing is written to the database here.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_STOL_IZMJENA()
        Try


            Dim SelectStol As New frm_Konobar_STOL_SELECT(varConfig_RAD_OSNOVNO, Enum_SelectTable.IZMJENA_STOLA_ZA_RACUN)
            SelectStol.SetData(var_TeraseStoloviObj, v_Current_RACUN)
            SelectStol.ShowDialog()
            If SelectStol.DialogResult = DialogResult.OK Then
                ' The new ID, number and name are taken together from the table dialog, so the
                ' three fields stay consistent. The label shows the table number, not its name.
                v_Current_RACUN.Stol_ID = SelectStol.New_Stol_ID
                v_Current_RACUN.Stol_Number = SelectStol.New_Stol_Oznaka
                v_Current_RACUN.Stol_Name = SelectStol.New_Stol_Name
                lbl_table.Text = v_Current_RACUN.Stol_Number
            End If
        Catch ex As Exception
            Dim tmp_Message = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_Message.ShowDialog()
            mod_log_ErrorFileWrite("250119760081" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves some or all items of the open bill to another table, then reloads this screen with the
    ''' items that remain.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_STOL_PREBACIVANJE_STAVKI()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL = True Then
                ' Saves the current bill first so the database holds the same items as memory
                ' before they are split between tables.
                If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                End If

                ' This second check reads the same view after the save. An empty bill shows the
                ' message and disposes it before returning.
                If v_Current_RACUN.Stavke_DView.Count = 0 Then
                    Dim tmp_Message1 = New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_PrebacivanjeArtikliStolBezStavki, Enum_MessageBox.MSG_ERROR)
                    tmp_Message1.ShowDialog()
                    tmp_Message1.Dispose()
                    Return
                End If

                ' Commits any pending grid edits to the bound data so the item dialogs below see
                ' the latest quantities and prices.
                UltraGrid_Main.UpdateData()
                Me.Refresh()
                Application.DoEvents()

                Dim tmp_QuestionPresek As New frm_Input_TWO_OPTIONS(str_UC_Konobar_MsgAsk_PREBACIVANJE_STAVKI_ASK, str_UC_Konobar_MsgAsk_PREBACIVANJE_STAVKI_NA_STOL_SVE, str_UC_Konobar_MsgAsk_PREBACIVANJE_STAVKI_NA_STOL_ODABRANE)
                tmp_QuestionPresek.ShowDialog()
                ' Yes means move every item. The multiselect form is never shown: PREBACI_SVE
                ' marks all items and NASTAVAK produces the selected and remaining tables, as if
                ' the user had confirmed.
                If tmp_QuestionPresek.DialogResult = DialogResult.Yes Then
                    Dim STAVKE_Prebacivanje As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
                    STAVKE_Prebacivanje.SetData(v_Current_RACUN)
                    STAVKE_Prebacivanje.Start_Foption_PREBACI_SVE()
                    STAVKE_Prebacivanje.Start_Foption_NASTAVAK()

                    Dim SelectStol As New frm_Konobar_STOL_SELECT(varConfig_RAD_OSNOVNO, Enum_SelectTable.PREBACIVANJE_STAVKI_NA_STOL)
                    SelectStol.SetData(var_TeraseStoloviObj, v_Current_RACUN)
                    ' The target table dialog receives the items being moved, and it is this
                    ' dialog that places them on the new table.
                    SelectStol.SelArticleDTable = STAVKE_Prebacivanje.Res_StavkeDTable_SELECTED
                    SelectStol.ShowDialog()
                    If SelectStol.DialogResult = DialogResult.OK Then
                        Me.Refresh()
                        Application.DoEvents()

                        ' The bill keeps only the items that were not moved, and the view is
                        ' rebuilt from the new table so later counts and the grid use it.
                        v_Current_RACUN.Stavke_DTable = STAVKE_Prebacivanje.Res_StavkeDTable_REST
                        v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView

                        ' The bill is saved only when items remain. When every item was moved,
                        ' nothing is written here.
                        If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                        End If

                        ' Reloads the screen from the trimmed bill, selects the first row and
                        ' recalculates totals before the totals labels are redrawn.
                        START_WORK(v_Current_RACUN, True)
                        mod_ultra_grid_SelectRow(Me.UltraGrid_Main, 0)
                        v_Current_RACUN.Recalculate_TOTALS()
                        ReDisplay_TotalValues()

                        ' The customer display shows the new total with grouping and two decimals.
                        ' For example, 1234.5 becomes 1,234.50, with separators taken from the
                        ' current culture.
                        DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                        ' Logs the move as "old table->new table" plus the number of moved items.
                        ' Stol_Number is still the source table because this action never changes
                        ' it.
                        mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL,
                                                         str_ActLog_PREBACIVANJE_STAVKI_NA_STOL, v_Current_RACUN.Stol_Number & "->" & SelectStol.New_Stol_Oznaka & "  " & str_PT_STAVKE & " " & SelectStol.SelArticleDTable.Rows.Count)
                    End If
                ElseIf tmp_QuestionPresek.DialogResult = DialogResult.No Then

                    ' No means the user picks items in the shown multiselect dialog. Cancelling
                    ' it, or cancelling the table choice, leaves the bill unchanged.
                    Dim STAVKE_Prebacivanje As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
                    STAVKE_Prebacivanje.SetData(v_Current_RACUN)
                    STAVKE_Prebacivanje.ShowDialog()
                    If STAVKE_Prebacivanje.DialogResult = DialogResult.OK Then
                        Me.Refresh()
                        Application.DoEvents()
                        Dim SelectStol As New frm_Konobar_STOL_SELECT(varConfig_RAD_OSNOVNO, Enum_SelectTable.PREBACIVANJE_STAVKI_NA_STOL)
                        SelectStol.SetData(var_TeraseStoloviObj, v_Current_RACUN)
                        SelectStol.SelArticleDTable = STAVKE_Prebacivanje.Res_StavkeDTable_SELECTED
                        SelectStol.ShowDialog()
                        If SelectStol.DialogResult = DialogResult.OK Then
                            Me.Refresh()
                            Application.DoEvents()

                            v_Current_RACUN.Stavke_DTable = STAVKE_Prebacivanje.Res_StavkeDTable_REST
                            v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView

                            If v_Current_RACUN.Stavke_DView.Count <> 0 Then
                                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                            End If

                            START_WORK(v_Current_RACUN, True)
                            mod_ultra_grid_SelectRow(Me.UltraGrid_Main, 0)
                            v_Current_RACUN.Recalculate_TOTALS()
                            ReDisplay_TotalValues()

                            DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                            mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL,
                                                         str_ActLog_PREBACIVANJE_STAVKI_NA_STOL, v_Current_RACUN.Stol_Number & "->" & SelectStol.New_Stol_Oznaka & "  " & str_PT_STAVKE & " " & SelectStol.SelArticleDTable.Rows.Count)
                        End If
                    End If
                End If
            Else

                Dim tmp_Message = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                tmp_Message.ShowDialog()
            End If
        Catch ex As Exception
            Dim tmp_Message = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            tmp_Message.ShowDialog()
            mod_log_ErrorFileWrite("250119760082" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "ZAKLJUCAK"
    ''' <summary>
    ''' Opens the bill closing options and starts the closing path for the button pressed. The
    ''' shared Pub_ZakljucakInfoObj carries the chosen flags into the closing routines.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_OPCIJE()
        Try
            Dim SelectZakljucakOption As New frm_Konobar_OPCIJE_ZAKLJUCAK()
            SelectZakljucakOption.ShowDialog()

            If SelectZakljucakOption.DialogResult = DialogResult.OK Then
                ' Flags are cleared only after OK, so nothing from an earlier closing carries into
                ' this one.
                Pub_ZakljucakInfoObj.ResetAll()

                ' The names must match the button names the options form reports. Any other name
                ' falls through and nothing is started.
                Select Case SelectZakljucakOption.Sel_Btn_Name

                    Case "btn_Option_ZAKLJUCAK_VRSTE_PLACANJA"
                        ' The price-level question is enabled only for the plain payment-type
                        ' closing, and only when the discount price selection setting is on.
                        If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then
                            Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                        End If

                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Case "btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL"
                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA_VISE_RACUNA_ZA_STOL(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Case "btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA"
                        Pub_ZakljucakInfoObj.Is_Vise_Vrsta_Placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Case "btn_Option_ZAKLJUCAK_PARAGON"
                        Pub_ZakljucakInfoObj.Is_Paragon = True
                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                        StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Case "btn_Option_ZAKLJUCAK_PONUDA"
                        ' Grid edits are committed first so the offer is built from the current
                        ' item values.
                        UltraGrid_Main.UpdateData()
                        mod_Zakljucak_StartOption_ZAKLJUCAK_PONUDA(v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Case "btn_Option_ZAKLJUCAK_GOTOVINA"
                        StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()
                    Case "btn_Option_ZAKLJUCAK_KARTICA"
                        StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                End Select
            End If
            ' The active-closing flag is cleared after every path, including cancel, and again in
            ' the error handler. The error handler only logs and shows no message.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
        Catch ex As Exception
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            mod_log_ErrorFileWrite("250119760083" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
