' Runs the menu actions on the open bill held in v_Current_RACUN and shown in UltraGrid_Main:
' loading items from a past bill, a menu of extra tools, and issuing or cancelling NARUDZBA
' records. Each entry point opens a chooser dialog and checks licence and per-waiter flags in the
' varConfig_* objects. On refusal or cancel most paths show a timed error box and call
' UltraGrid_Main_NEW_ROW_CELL to return the user to the grid. Grid edits are pushed into
' v_Current_RACUN (UpdateData or UltraGrid_Main_EXIT_EDIT_AND_UPDATE) before its item counts are
' read. Changed bills are then recalculated, saved through var_DatabaseObject and redisplayed.
' Each entry point catches its own exceptions and logs them with a fixed numeric tag.
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Newtonsoft.Json.Linq

Partial Public Class UserControl_KONOBAR_PC
    Inherits UserControl

#Region "IZBORNIK_UREDIVANJE_RACUNA"

    ''' <summary>
    ''' Gate, then option dialog, then the day's bill list in frm_Manag_RACUN_List, then copying the
    ''' chosen bill's items into the current bill. A value of 0 in var_CONFIG_Konobar_RACUN_LISTA
    ''' blocks the whole menu before any dialog opens.
    ''' </summary>
    Public Sub StartSelectedOption_IZBORNIK_UREDIVANJE_RACUNA()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_LISTA = 0 Then
                Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                FRM.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If
            ' Blocks the UI thread for 200 ms before the option dialog is created.
            System.Threading.Thread.Sleep(200)
            Dim FormUredivanjeOpcije As New frm_Konobar_OPCIJE_UREDIVANJE_RACUNA()
            FormUredivanjeOpcije.ShowDialog()
            If Not FormUredivanjeOpcije.DialogResult = Windows.Forms.DialogResult.OK Then
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If
            ' The list is fetched for the working date derived from the current time, not for Now
            ' as is.
            Dim datum As DateTime = mod_public_Get_NadnevakRada_From_DateTime(Now)
            Dim OBJ_ALL_RACUNI As cls_preg_Racuni_DNEVNA_List = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DNEVNO(datum)
            Dim OBJ_ALL_RACUNI_main As New cls_preg_Racuni_MAIN
            ' The list form gets its own copy of the table, with that copy's DefaultView, so
            ' sorting or filtering in the form does not touch the table returned by the query.
            OBJ_ALL_RACUNI_main.ListaRacuna_DTable = OBJ_ALL_RACUNI.ListaRacuna_DTable.Copy
            OBJ_ALL_RACUNI_main.ListaRacuna_DView = OBJ_ALL_RACUNI_main.ListaRacuna_DTable.DefaultView
            OBJ_ALL_RACUNI_main.TOT_Total_RACUNI = OBJ_ALL_RACUNI.TOT_Total
            ' Index 0 with an empty description is the starting sort state handed to the list
            ' form.
            OBJ_ALL_RACUNI_main.SortBy_Index = 0
            OBJ_ALL_RACUNI_main.SortBy_Description = ""

            Dim MANAG_FORM As New frm_Manag_RACUN_List
            ' The list form receives the waiter of the current bill rather than a waiter looked up
            ' elsewhere.
            MANAG_FORM.KonobarObj = New cls_osn_KONOBAR_Item
            MANAG_FORM.KonobarObj.ID = v_Current_RACUN.Konobar_ID
            MANAG_FORM.KonobarObj.OIB = v_Current_RACUN.Konobar_OIB
            MANAG_FORM.KonobarObj.Oznaka = v_Current_RACUN.Konobar_Oznaka
            MANAG_FORM.KonobarObj.Naziv = v_Current_RACUN.Konobar_Name
            MANAG_FORM.Enum_UserIndex = Enum_USER_WORK_INDEX.KONOBAR

            ' The mode is assigned before the permission check, and only STORNIRANJE and
            ' IZMJENA_PLACANJA are gated. UCITAVANJE_STORNO_RACUNA has no flag, and an unmatched
            ' button name leaves Enum_UredivanjeRacunaIndex at whatever the form holds.
            Select Case FormUredivanjeOpcije.Sel_Btn_Name

                Case "btn_Option_STORNIRANJE" : MANAG_FORM.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.STORNIRANJE
                    If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_STORNIRANJE Then
                        Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                        FRM.ShowDialog()
                        UltraGrid_Main_NEW_ROW_CELL()
                        Exit Sub
                    End If
                Case "btn_Option_IZMJENA_PLACANJA" : MANAG_FORM.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.IZMJENA_PLACANJA
                    If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA Then
                        Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                        FRM.ShowDialog()
                        UltraGrid_Main_NEW_ROW_CELL()
                        Exit Sub
                    End If
                Case "btn_Option_UCITAVANJE_STORNO_RACUNA" : MANAG_FORM.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.UCITAVANJE_STORNO_RACUNA
            End Select

            MANAG_FORM.SetData(OBJ_ALL_RACUNI_main)
            MANAG_FORM.ShowDialog()

            ' Only Retry continues. OK or Cancel from the list form ends here, so Retry is the
            ' form's signal to load var_Sel_BillObj into the current bill.
            If Not MANAG_FORM.DialogResult = Windows.Forms.DialogResult.Retry Then
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If

            Dim ObjRacun As cls_main_RACUN = MANAG_FORM.var_Sel_BillObj
            Dim artID As Integer
            Dim artKol, artCij As Double
            Dim DATAROW_ART As DataRow

            ' An empty item table adds nothing, but the recalculation and redisplay below still
            ' run.
            For i As Integer = 0 To ObjRacun.StavkeRacunaDTable.Rows.Count - 1
                artID = mod_convert_data_DB_To_APP_Get_INTEGER(ObjRacun.StavkeRacunaDTable.Rows(i).Item("ar_sifra"))
                artKol = mod_convert_data_DB_To_APP_Get_DOUBLE(ObjRacun.StavkeRacunaDTable.Rows(i).Item("rs_kolicina"))
                ' The quantity is negated, so each line enters with the opposite sign. Example:
                ' rs_kolicina 2 with rs_cijena 3.50 is added as quantity -2 at 3.50.
                artKol *= -1
                artCij = mod_convert_data_DB_To_APP_Get_DOUBLE(ObjRacun.StavkeRacunaDTable.Rows(i).Item("rs_cijena"))
                ' The article row comes from the catalog lookup by ar_sifra, but the price passed
                ' on is the one stored on the old bill, not the catalog price.
                DATAROW_ART = modKonobar_Get_ARTIKAL_BySifra_Row(artID)
                UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(DATAROW_ART, artKol, artCij)
            Next
            ' Commits the newly added grid rows into the bound data so the recalculation below
            ' sees them.
            UltraGrid_Main.UpdateData()

            ' Item values are recalculated before the totals, and the totals before they are
            ' redisplayed.
            v_Current_RACUN.Recalculate_STAVKE()
            v_Current_RACUN.Recalculate_TOTALS()
            ReDisplay_TotalValues()

            UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            mod_log_ErrorFileWrite("250119770053" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "IZBORNIK_DODATNO"

    ''' <summary>
    ''' Dispatches the extra-tools menu by button name. No permission check is made here; every
    ''' handler except the calendar and O_PROGRAMU receives the active waiter config.
    ''' </summary>
    Public Sub StartSelectedOption_DODATNO_IZBORNIK()

        Try
            Dim FRM As New frm_Konobar_OPCIJE_DODATNO
            FRM.ShowDialog()

            ' Cancelling returns without calling UltraGrid_Main_NEW_ROW_CELL, unlike the other
            ' menus in this control.
            If Not FRM.DialogResult = Windows.Forms.DialogResult.OK Then Exit Sub
            ' Repaints the control and drains pending messages so the closed dialog disappears
            ' before the chosen tool opens.
            Refresh()
            Application.DoEvents()

            Select Case FRM.Sel_Btn_Name

                Case "btn_Option_TVRTKE" : mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_OSOBE" : mod_StartOpt_StartOption_OSOBE(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_ARTIKLI" : mod_StartOpt_StartOption_ARTIKLI(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_DNEVNI_POLOG" : mod_StartOpt_StartOption_LISTA_POLOGA(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_STATUS_FISKALIZACIJE" : mod_StartOpt_StartOption_FISKALIZACIJA_STATUS(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_NAKNADNA_FISKALIZACIJA" : mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_SISTEMSKI_POPUST" : mod_StartOpt_StartOption_SISTEMSKI_POPUST(varConfig_KONOBAR_VODITELJ_USED)

                Case "btn_Option_KALENDAR" : memFrm_Calendar.ShowDialog()

                Case "btn_Option_O_PROGRAMU" : mod_StartOpt_StartOption_O_PROGRAMU()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119355766" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "NARUDZBA_OPCIJE"

    ''' <summary>
    ''' The licence flag var_PROGRAM_USE_NARUDZBA gates the whole submenu. Pending cell edits are
    ''' committed first so the sub-options count up-to-date items.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_OPCIJE()
        Try
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                Dim FormOpcije As New frm_Konobar_OPCIJE_NARUDZBE()
                FormOpcije.ShowDialog()
                If Not FormOpcije.DialogResult = Windows.Forms.DialogResult.OK Then
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If
                Select Case FormOpcije.Sel_Btn_Name
                    Case "btn_Option_PONOVNO_IZDAVANJE_NARUDZBE" : StartSelectedOption_NARUDZBA_PONOVNO_IZDAVANJE()
                    Case "btn_Option_PONISTAVANJE_NARUDZBE" : StartSelectedOption_NARUDZBA_CANCEL()
                    Case "btn_Option_SLIJEDOVI" : StartSelectedOption_NARUDZBA_SLIJEDOVI()
                    Case "btn_Option_PORUKA_ZA_NARUDZBU" : StartSelectedOption_NARUDZBA_PORUKA()
                    Case "btn_Option_NARUDZBA_UKUPNA" : StartSelectedOption_NARUDZBA_UKUPNA()
                End Select
            Else
                Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                FRM.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If
        Catch ex As Exception
            ' Unlike the first two entry points, this handler shows the exception message to the
            ' user as well as logging it.
            Dim FRM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770054" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "NARUDZBA_CREATE"

    ''' <summary>
    ''' Checks run in order: archive mode, then the licence flag, then at least one NENARUCENE item,
    ''' then the waiter's issuing permission. The archive refusal exits without returning focus to a
    ''' new grid row.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_CREATE()
        Try
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
            If varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_ARHIVA Then
                Dim FORM As New frm_Pub_MESSAGEBOX("Akcija zaključka narudžbe nije dozvoljena! Blue POS program je u ARHIVA modu rada. Za izdavanje narudžbi, potrebno je obnoviti Blue POS licencu!", Enum_MessageBox.MSG_ERROR)
                FORM.ShowDialog()
                Exit Sub
            End If
            If Not varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                FRM.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If

            ' Pushes the last-edited rows into v_Current_RACUN so Get_STAVKE_COUNT counts them.
            UltraGrid_Main.UpdateData()

            Dim ukupnoNenarucenihArtikala As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
            If ukupnoNenarucenihArtikala = 0 Then
                Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticles, Enum_MessageBox.MSG_ERROR)
                FRM.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If

            If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE Then
                Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                FRM.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
                Exit Sub
            End If

            ' The optional pricing step runs before the record is built, so
            ' INIT_ALL_NARUDZBA_IZDAVANJE sees the items as that step leaves them.
            If varConfig_RAD_NARUDZBE.var_CONFIG_POPUSTNE_CIJENE_PRIJE_IZDAVANJA Then
                StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE_NENARUCENI_ARTIKLI()
            End If

            Dim objNarudzba As New cls_man_NARUDZBA_Full
            objNarudzba.Vrijeme = Now
            objNarudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(objNarudzba.Vrijeme)
            ' The record is initialised from v_Current_RACUN while its items are still NENARUCENE,
            ' and only then are they switched to NARUCENE and recoloured in the grid.
            objNarudzba.INIT_ALL_NARUDZBA_IZDAVANJE(v_Current_RACUN)
            v_Current_RACUN.Set_Stavke_NENARUCENE_TO_NARUCENE()
            UltraGrid_Main.UpdateData()
            UltraGrid_Main_SET_ROW_COLORS_BASED_ON_NARUDZBA()
            ' When saving is enabled, the object returned by the insert replaces the local one.
            ' Otherwise the unsaved object, with its initial ID, is printed and stamped below.
            If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU Then
                objNarudzba = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(objNarudzba)
            End If
            objNarudzba.REFILL_NARUDZBA_ITEMS_NUMBERS()
            ' Each bill item is tagged with the record's ID after numbering, linking the items to
            ' this NARUDZBA.
            v_Current_RACUN.Set_Stavke_NARUDZBA_ID(objNarudzba.ID)
            Dim PrntObjForm As New frm_Pub_PRINT_NARUDZBA(-1)
            PrntObjForm.SetPrintObjectAndIndex(objNarudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
            PrntObjForm.ShowDialog()

            ' ACTION_AFTER 1 releases the bill (Is_Used False), saves it in full and returns to
            ' the main start screen. In access mode 2, the header is first written back with the
            ' previous waiter when one is set (not -1) and differs. Example: Konobar_ID 5 and
            ' Konobar_Predhodni_ID 3 write the header with 3.
            If varConfig_RAD_NARUDZBE.var_CONFIG_ACTION_AFTER = 1 Then
                v_Current_RACUN.Is_Used = False
                If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                    If Not v_Current_RACUN.Konobar_Predhodni_ID = -1 Then
                        If Not v_Current_RACUN.Konobar_Predhodni_ID = v_Current_RACUN.Konobar_ID Then
                            Dim RetVal As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                        End If
                    End If
                End If
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                var_parentForm.UC_BPOS_START___M_A_I_N()
                Exit Sub
            End If
            ' ACTION_AFTER 2 acts only when tables are licensed. Without that licence it exits
            ' with nothing saved and without returning focus to the grid.
            If varConfig_RAD_NARUDZBE.var_CONFIG_ACTION_AFTER = 2 Then
                If varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES Then
                    v_Current_RACUN.Is_Used = False
                    If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 2 Then
                        If Not v_Current_RACUN.Konobar_Predhodni_ID = -1 Then
                            If Not v_Current_RACUN.Konobar_Predhodni_ID = v_Current_RACUN.Konobar_ID Then
                                Dim RetVal As Integer = var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, v_Current_RACUN.Is_Used, v_Current_RACUN.Konobar_Predhodni_ID, v_Current_RACUN.Stol_ID)
                            End If
                        End If
                    End If
                    var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                    ' A fresh bill carrying only the waiter data is built, with Stol_ID and
                    ' Stol_Number -1 and an empty name, and handed to the table screen.
                    Dim racunObj As New cls_main_OTVORENI_RACUN
                    racunObj.Konobar_ID = v_Current_RACUN.Konobar_ID
                    racunObj.Konobar_Name = v_Current_RACUN.Konobar_Name
                    racunObj.Konobar_OIB = v_Current_RACUN.Konobar_OIB
                    racunObj.Konobar_Oznaka = v_Current_RACUN.Konobar_Oznaka
                    racunObj.Konobar_Status = v_Current_RACUN.Konobar_Status
                    racunObj.Stol_ID = -1
                    racunObj.Stol_Number = -1
                    racunObj.Stol_Name = ""
                    ' All three -1 arguments are passed for the open-bill header query, and its
                    ' result is handed to UC_Stol.
                    Dim RacuniDtable As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)
                    ' Hides the other user controls so that only UC_Stol is shown when its work
                    ' starts.
                    var_parentForm.UC_Admin.Visible = False
                    var_parentForm.UC_Konobar.Visible = False
                    var_parentForm.UC_Login.Visible = False
                    var_parentForm.UC_Stol.Visible = True
                    var_parentForm.UC_Stol.START_WORK(racunObj, RacuniDtable)
                End If
                Exit Sub
            End If

            ' Any other ACTION_AFTER value keeps the user on the current bill.
            UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            Dim FRM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770055" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "NARUDZBA_CANCEL_ARTIKLE"

    ''' <summary>
    ''' Cancelling requires zero NENARUCENE items and at least one NARUCENE item, checked before the
    ''' waiter's permission flag.
    ''' </summary>
    Public Sub StartSelectedOption_NARUDZBA_CANCEL()
        Try
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA Then
                Dim ukupnoNenarucenihArtikala As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
                Dim ukupnoNarucenihArtikala As Integer = v_Current_RACUN.Get_STAVKE_COUNT(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                If ukupnoNenarucenihArtikala <> 0 Then
                    Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoUnorderedArticlesExists, Enum_MessageBox.MSG_ERROR)
                    FRM.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If
                If ukupnoNarucenihArtikala = 0 Then
                    Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoOrderedArticles, Enum_MessageBox.MSG_ERROR)
                    FRM.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If
                If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE Then
                    Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NotAllowedOption, Enum_MessageBox.MSG_ERROR)
                    FRM.ShowDialog()
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If

                Dim StavkeNarucene As DataTable = v_Current_RACUN.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE)
                ' The selection form works on a copy restricted to ordered items with its own
                ' totals, so v_Current_RACUN changes only after OK.
                Dim v_Current_RACUN_copy As cls_main_OTVORENI_RACUN = v_Current_RACUN.Get_COPY
                v_Current_RACUN_copy.Stavke_DTable = StavkeNarucene
                v_Current_RACUN_copy.Stavke_DView = v_Current_RACUN_copy.Stavke_DTable.DefaultView
                v_Current_RACUN_copy.Recalculate_TOTALS()

                Dim FormSelArt As New frm_Konobar_LISTA_OTVORENI_RACUNI_STAVKE_MULTISELECT(ObjSkin_FORMS, Enum_FormRacuniStavkeMultiselect.PONISTAVANJE_STAVKI_NARUDZBE)
                FormSelArt.SetData(v_Current_RACUN_copy)
                ' When configured, all items are moved to the selected side before the form is
                ' shown.
                If varConfig_RAD_NARUDZBE.var_CONFIG_PONISTAVANJE_SELECT_ALL_BY_DEFAULT Then
                    FormSelArt.Start_Foption_PREBACI_SVE()
                End If
                FormSelArt.ShowDialog()

                Refresh()
                Application.DoEvents()

                If Not FormSelArt.DialogResult = Windows.Forms.DialogResult.OK Then
                    UltraGrid_Main_NEW_ROW_CELL()
                    Exit Sub
                End If
                ' The selected rows go into the cancellation record, and the remaining rows become
                ' the bill's new item table. Example: with three ordered items and one selected,
                ' the record holds one and the bill keeps two.
                Dim StavkeSelected As DataTable = FormSelArt.Res_StavkeDTable_SELECTED
                Dim StavkeRest As DataTable = FormSelArt.Res_StavkeDTable_REST
                Dim objNarudzba As New cls_man_NARUDZBA_Full
                objNarudzba.Vrijeme = Now
                objNarudzba.Nadnevak = mod_public_Get_NadnevakRada_From_DateTime(objNarudzba.Vrijeme)
                objNarudzba.INIT_ALL_NARUDZBA_PONISTAVANJE(v_Current_RACUN, StavkeSelected)
                If varConfig_RAD_NARUDZBE.var_CONFIG_SPREMANJE_U_BAZU Then
                    objNarudzba = var_DatabaseObject.DBase_Konobar_Insert_NARUDZBA_ALL(objNarudzba)
                End If
                objNarudzba.REFILL_NARUDZBA_ITEMS_NUMBERS()
                ' Whether the record is printed depends only on this layout flag, unlike issuing,
                ' where the print form is always shown.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA Then
                    Dim PrntObjForm As New frm_Pub_PRINT_NARUDZBA(-1)
                    PrntObjForm.SetPrintObjectAndIndex(objNarudzba, Enum_PrintIndex.PRINT_MANAG_NARUDZBA)
                    PrntObjForm.ShowDialog()
                    Refresh()
                    Application.DoEvents()
                End If
                ' Both the table and the view are replaced before recalculation, because the view
                ' is taken from the table's DefaultView.
                v_Current_RACUN.Stavke_DTable = StavkeRest
                v_Current_RACUN.Stavke_DView = v_Current_RACUN.Stavke_DTable.DefaultView
                v_Current_RACUN.Recalculate_STAVKE()
                v_Current_RACUN.Recalculate_TOTALS()
                ' The bill is marked in use and reloaded into the control before the full save, so
                ' the saved state matches what is displayed.
                v_Current_RACUN.Is_Used = True
                START_WORK(v_Current_RACUN, True)
                var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)
                ' The customer display shows the new total with two decimals and digit grouping.
                ' Example: 1234.5 shows as 1,234.50 under a culture using comma grouping and dot
                ' decimals.
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))
            Else
                Dim FRM As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                FRM.ShowDialog()
            End If
            ' Reached both after a completed cancellation and after the licence refusal, so focus
            ' always returns to a new grid row.
            UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            Dim FRM As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770056" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
