' Handles scale-weighed quantities, the two configurable shortcut buttons, the waiter options menu
' and loading a saved offer into the open bill. All of these work on the same shared state: the
' active row of UltraGrid_Main, the current bill v_Current_RACUN, the customer display
' DisplayKupacObj and the fields var_artikal_naziv and var_cijena_artikla that hold what that
' display last showed. Any change to bill lines follows one order. The grid is updated first, then
' the row or grid data is committed, then the bill totals are recalculated, then the on-screen
' totals are redrawn and then the customer display is refreshed. Both shortcut dispatchers and the
' options menu only route to handlers defined elsewhere, apart from a few inline cases that build
' a waiter item from the current bill.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Printing
Imports Ionic.Zip
Imports System.Data.SqlClient

Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl



#Region "MENIJI, AKCIJE, ZAKLJUCKI, IZVJESTAJI..."

#End Region

#Region "Start OPTION"


#Region "Start Option NIVO  1, 2 - MY CUSTOM OPTION"


    ''' <summary>
    ''' Reads a weight from the scale dialog and writes it as the quantity of the selected bill
    ''' line. Each guard in turn needs an active row, a row that is not the grid's add-row, and the
    ''' scale enabled in configuration. When a guard fails, a timed error box is shown and the
    ''' quantity is left untouched.
    ''' </summary>
    Public Sub StartOption_VAGA_KOLICINA_STAVKA()
        Try
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                If Not Me.UltraGrid_Main.ActiveRow.IsAddRow Then
                    If varConfig_VAGA.USE_VAGA Then
                        ' The dialog gets the scale configuration and the article name of the
                        ' active row, converted from its database value, so it can show which item
                        ' is being weighed.
                        Dim var_Podesi_vaga As New frm_Konobar_VAGA(varConfig_VAGA, mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value))
                        var_Podesi_vaga.ShowDialog()
                        ' The values -1 and 0 each get their own message and end the method. They
                        ' are tested before ErrorText, so a scale error text is only shown for
                        ' other values.
                        If var_Podesi_vaga.read_Data_KOLICINA = -1 Then
                            Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_Podes_vaga_Message_VAGA_NOT_RESPONSE, Enum_MessageBox.MSG_ERROR)
                            MsgObj.ShowDialog()
                            Return
                        ElseIf var_Podesi_vaga.read_Data_KOLICINA = 0 Then
                            Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_Podes_vaga_Message_VAGA_KOLICINA_NULA, Enum_MessageBox.MSG_ERROR)
                            MsgObj.ShowDialog()
                            Return
                        Else

                            ' A non-empty ErrorText discards the weight and shows it at the error
                            ' branch below, even though a usable quantity was read.
                            If var_Podesi_vaga.ErrorText = "" Then

                                ' With decimal quantities on, the reading goes through the shared
                                ' rounding helper with 2 digits. Otherwise CInt rounds half to
                                ' even, so 2.5 gives 2 and 3.5 gives 4, and any result under 1 is
                                ' raised to 1. For example, 0.3 becomes 0 and is then stored as 1.
                                Dim var_GotovoCalculation As Double = 1
                                If varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA Then
                                    var_GotovoCalculation = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_Podesi_vaga.read_Data_KOLICINA, 2)
                                Else
                                    Dim var_Gotov As Integer
                                    var_Gotov = CInt(var_Podesi_vaga.read_Data_KOLICINA)
                                    If var_Gotov < 1 Then var_Gotov = 1
                                    var_GotovoCalculation = var_Gotov
                                End If

                                ' The row's value fields are recalculated from the new quantity
                                ' before the commit, so the committed row already carries the
                                ' matching values.
                                Me.UltraGrid_Main.ActiveRow.Cells("wkss_kolicina").Value = var_GotovoCalculation
                                Me.UltraGrid_Main_RECALCULATE_PROMJENA_KOLICINE(UltraGrid_Main.ActiveRow)

                                ' As a typed quantity: the row is committed, then the bill totals
                                ' and the customer display follow.
                                Me.UltraGrid_Main.PerformAction(UltraGridAction.CommitRow)

                                ' Totals are recalculated only after the commit, so the updated
                                ' line is part of the sum.
                                Call v_Current_RACUN.Recalculate_TOTALS()

                                Call Me.ReDisplay_TotalValues()

                                ' The shared name and price fields are refreshed from the active
                                ' row before the customer display is written. The format
                                ' "####,##0.00" always gives two decimals and digit grouping in
                                ' the current culture, for example 1234.5 shows as 1,234.50 with
                                ' en-US separators.
                                var_artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells.Item("ar_naziv").Value)
                                var_cijena_artikla = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells.Item("wkss_cijena").Value)
                                DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"), str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                                ' Only the value 1 moves focus to the new-row cell for the next
                                ' article. Any other value keeps the weighed line active.
                                If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_CHANGE_KOL_VAGA = 1 Then
                                    Call Me.UltraGrid_Main_NEW_ROW_CELL()
                                End If
                            Else
                                ' The scale's own error text is appended on a new line after the
                                ' generic scale error message.
                                Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_VAGA_ERROR & vbCrLf & var_Podesi_vaga.ErrorText, Enum_MessageBox.MSG_ERROR)
                                MsgObj.ShowDialog()
                            End If

                        End If
                    Else
                        ' The scale option is switched off in configuration.
                        Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_Opcija_Nije_Ukljucena, Enum_MessageBox.MSG_ERROR)
                        MsgObj.ShowDialog()
                    End If
                Else
                    ' The add-row has no article yet, so there is nothing to weigh.
                    Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_SelectedArticleIsNewRow, Enum_MessageBox.MSG_ERROR)
                    MsgObj.ShowDialog()
                End If
            Else
                ' Shown when the grid has no active row at all.
                Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                MsgObj.ShowDialog()
            End If
        Catch ex As Exception
            ' Unlike the dispatchers below, this method also shows the exception message to the
            ' user. It then logs the full exception under its own fixed code.
            Dim MsgObj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MsgObj.ShowDialog()
            Call mod_log_ErrorFileWrite("2501119761137" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Runs whatever action is configured for the first custom button by matching
    ''' CustomOption_1_Enum. Each matched case returns at once, and a value with no case does
    ''' nothing. Exceptions are only written to the error log, so a failing action gives the user no
    ''' message from here.
    ''' </summary>
    Public Sub StartSelectedOption_CUSTOM_1()
        Try
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_1_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR

                    ' Uses the shared calculator form instance modally instead of creating a new
                    ' one.
                    memFrm_Calculator.ShowDialog()
                    Return
                Case Enum_CUSTOM_OPTIONS.LADICA

                    Dim PrinterPosObj As cls_print_PRINTER_POS
                    ' A new POS printer object is built from the current printer configuration for
                    ' this one drawer command. The three extra arguments are Nothing because no
                    ' document is printed.
                    PrinterPosObj = New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                    PrinterPosObj.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

                    Return
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    ' The shared closing-info object is reset first so flags left from an earlier
                    ' closing do not carry into this one. After that, only the flags this option
                    ' needs are set.
                    Pub_ZakljucakInfoObj.ResetAll()


                    ' The discount-price question is only turned on when configuration enables
                    ' choosing discount prices. Otherwise ResetAll's value stays.
                    If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then
                        Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                    End If

                    Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True

                    ' The current bill and the shared closing-info object together decide how the
                    ' bill closing proceeds.
                    Call StartSelectedOption_ZAKLJUCAK_RACUNA(Me.v_Current_RACUN, Pub_ZakljucakInfoObj)
                    Return
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA

                    Call StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()

                    Return
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE

                    Call StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                    Return
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE

                    ' Consumption closing gets the current bill passed explicitly, unlike the cash
                    ' and card closings above.
                    Call StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(Me.v_Current_RACUN)

                    Return
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN

                    Call StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                    Return
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA

                    Call StartOption_POPUST_NA_STAVKU()

                    Return
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    Call StartOption_NAPOMENA_STAVKA()

                    Return
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA

                    Call StartSelectedOption_AKCIJE_RACUN_NAPOMENA()

                    Return
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    Call StartOption_IZMJENA_CIJENE_STAVKE()

                    Return
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA

                    Call StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                    Return
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI

                    ' The reports menu is given a waiter item copied from the current bill's
                    ' waiter ID and name.
                    Dim KnObj As New cls_osn_KONOBAR_Item
                    KnObj.ID = Me.v_Current_RACUN.Konobar_ID
                    KnObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                    Dim var_OK As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(KnObj)
                    ' A true result means the user leaves the bill. The bill is marked as not in
                    ' use and saved back as an open bill through the main form's waiter control,
                    ' and then the main start screen is shown. On false the bill stays as it was.
                    If var_OK Then
                        memfrm_frmMain.UC_Konobar.v_Current_RACUN.Is_Used = False
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar.v_Current_RACUN)
                        memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                    Else
                    End If

                    Return
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Call StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                    Return
                Case Enum_CUSTOM_OPTIONS.TVRTKE

                    ' The waiter/manager configuration is passed so the companies option can apply
                    ' that waiter's permissions.
                    mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                    Return
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA

                    ' Deferred fiscal signing gets the same waiter/manager configuration as the
                    ' companies option.
                    mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                    Return

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA

                    ' Runs the same scale-quantity path as the dedicated scale action, with all of
                    ' its guards.
                    Me.StartOption_VAGA_KOLICINA_STAVKA()

                    Return


                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    Call Me.StartSelectedOption_NARUDZBA_SLIJEDOVI()

                    Return

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    Call Me.StartSelectedOption_NARUDZBA_UKUPNA()

                    Return

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    Call Me.StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

                    Return
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    Call Me.StartOptionMain_POVRATAK_LISTA_STOLOVA()

                    Return
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()

                    Return

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE

                    ' Tips are opened for the waiter of the current bill, built the same way as
                    ' for reports.
                    Dim KnObj As New cls_osn_KONOBAR_Item
                    KnObj.ID = Me.v_Current_RACUN.Konobar_ID
                    KnObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                    mod_StartOpt_StartOption_NAPOJNICE(KnObj)

                    Return
            End Select
        Catch ex As Exception
            ' Logged only. The fixed prefix tells this dispatcher's failures apart from the second
            ' button's in the log.
            Call mod_log_ErrorFileWrite("250119234494" & vbCrLf & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Dispatches the second custom button from CustomOption_2_Enum. Its case list and behaviour
    ''' match the first button's, but the code is separate, so an action added to one button is not
    ''' available on the other until it is added there too.
    ''' </summary>
    Public Sub StartSelectedOption_CUSTOM_2()
        Try
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_2_Enum
                    Case Enum_CUSTOM_OPTIONS.KALKULATOR

                        memFrm_Calculator.ShowDialog()
                        Return
                    Case Enum_CUSTOM_OPTIONS.LADICA

                        Dim PrinterPosObj As cls_print_PRINTER_POS
                        PrinterPosObj = New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                        PrinterPosObj.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

                        Return
                    Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                        ' The shared closing-info object is reset here as well, so the same object
                        ' can serve either button without leftover flags.
                        Pub_ZakljucakInfoObj.ResetAll()

                        If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA = True Then
                            Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                        End If

                        Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True

                        Call StartSelectedOption_ZAKLJUCAK_RACUNA(Me.v_Current_RACUN, Pub_ZakljucakInfoObj)
                        Return
                    Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA

                        Call StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()
                        Return
                    Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE

                        Call StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()
                        Return
                    Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE

                        Call StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(Me.v_Current_RACUN)
                        Return
                    Case Enum_CUSTOM_OPTIONS.POPUST_RACUN

                        Call StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()
                        Return
                    Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA

                        Call StartOption_POPUST_NA_STAVKU()
                        Return
                    Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                        Call StartOption_NAPOMENA_STAVKA()
                        Return
                    Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA

                        Call StartSelectedOption_AKCIJE_RACUN_NAPOMENA()
                        Return
                    Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                        Call StartOption_IZMJENA_CIJENE_STAVKE()
                        Return
                    Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA

                        Call StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()
                        Return
                    Case Enum_CUSTOM_OPTIONS.IZVJESTAJI

                        Dim KnObj As New cls_osn_KONOBAR_Item
                        KnObj.ID = Me.v_Current_RACUN.Konobar_ID
                        KnObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                        Dim var_OK As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(KnObj)
                        ' Same exit path as the first button: on true, the bill is released, saved
                        ' as open and the start screen is shown.
                        If var_OK Then
                            memfrm_frmMain.UC_Konobar.v_Current_RACUN.Is_Used = False
                            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar.v_Current_RACUN)
                            memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                        Else
                        End If

                        Return
                    Case Enum_CUSTOM_OPTIONS.PONUDE
                        Call StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                        Return
                    Case Enum_CUSTOM_OPTIONS.TVRTKE

                        mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                        Return
                    Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA

                        mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                        Return

                    Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA

                        ' The same scale method is called, so its messages and rounding rules
                        ' apply here too.
                        Me.StartOption_VAGA_KOLICINA_STAVKA()


                        Return


                    Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                        Call Me.StartSelectedOption_NARUDZBA_SLIJEDOVI()

                        Return

                    Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                        Call Me.StartSelectedOption_NARUDZBA_UKUPNA()

                        Return

                    Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                        Call Me.StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

                        Return
                    Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                        Call Me.StartOptionMain_POVRATAK_LISTA_STOLOVA()

                        Return
                    Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                        mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()

                        Return

                    Case Enum_CUSTOM_OPTIONS.NAPOJNICE

                        Dim KnObj As New cls_osn_KONOBAR_Item
                        KnObj.ID = Me.v_Current_RACUN.Konobar_ID
                        KnObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                        mod_StartOpt_StartOption_NAPOJNICE(KnObj)

                        Return
                End Select

        Catch ex As Exception
            ' Logged under a different fixed code than the first button's dispatcher.
            Call mod_log_ErrorFileWrite("2501196678595" & vbCrLf & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the waiter options dialog and runs the option picked there. Focus is always returned
    ''' to the new-row cell at the end, except when the reports path leaves the bill.
    ''' </summary>
    Public Sub StartSelectedOption_IZBORNIK()
        Try

            ' Pending grid edits are ended and stored first, so any option that reads or saves the
            ' bill sees the latest cell values.
            Call Me.UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            ' The values 3 or 4 of this master index block the whole menu with an error box before
            ' the dialog opens.
            If varConfig_MASTER.v_master_Index_DUGOVANJE = 3 Or varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                Dim MsgObj As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_AkcijaNijeDozvoljena_OgraniceniModRada, Enum_MessageBox.MSG_ERROR)
                MsgObj.ShowDialog()

                Return
            End If
            Dim frmOJ As New frm_Konobar_OPCIJE
            frmOJ.ShowDialog()
            ' Only an OK result runs an option. Cancelling falls straight through to the new-row
            ' focus below.
            If frmOJ.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The control is repainted and pending window messages are processed so the closed
                ' dialog does not stay drawn over the control while the option runs.
                Me.Refresh()
                Application.DoEvents()
                ' The choice comes back as a button name string. Renaming a button in the options
                ' dialog needs the same change here, and a name with no case here does nothing.
                Select Case frmOJ.Sel_Btn_Name

                    Case "btn_Option_IZVJESTAJI"
                        Dim KnObj As New cls_osn_KONOBAR_Item
                        KnObj.ID = Me.v_Current_RACUN.Konobar_ID
                        KnObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                        Dim var_OK As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(KnObj)
                        If var_OK Then
                            memfrm_frmMain.UC_Konobar.v_Current_RACUN.Is_Used = False
                            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar.v_Current_RACUN)
                            memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                            ' Returning here skips the final new-row focus because the start
                            ' screen has replaced this view. If the reports menu returns false,
                            ' the method goes on to the focus call.
                            Return
                        End If

                    Case "btn_Option_UREDIVANJE_RACUNA"
                        Call Me.StartSelectedOption_IZBORNIK_UREDIVANJE_RACUNA()

                    Case "btn_Option_SKLADISTE"
                        ' The warehouse menu gets the current bill and the waiter/manager
                        ' configuration.
                        mod_StartOpt_StartOption_SKLADISTE_IZBORNIK(Me.v_Current_RACUN, varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_PONUDE"
                        Call Me.StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                    Case "btn_Option_NAPOJNICE"

                        Dim KnObj As New cls_osn_KONOBAR_Item
                        KnObj.ID = Me.v_Current_RACUN.Konobar_ID
                        KnObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                        mod_StartOpt_StartOption_NAPOJNICE(KnObj)


                    Case "btn_Option_KONZUMACIJE"
                        Call Me.StartSelectedOption_KONZUMACIJE()


                    Case "btn_Option_OPCIJE_DODATNE"
                        Call Me.StartSelectedOption_DODATNO_IZBORNIK()


                    Case "btn_Option_KARTICNO_PLACANJE"
                        Call StartSelectedOption_KARTICNO_PLACANJE()

                    Case "btn_Option_KALKULATOR"

                        memFrm_Calculator.ShowDialog()

                End Select

            End If

            ' Reached after every option except a confirmed exit from reports, and also after a
            ' cancelled dialog.
            Call Me.UltraGrid_Main_NEW_ROW_CELL()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("250119770051" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a saved offer and appends its lines to the current bill. Only
    ''' configurations with the offers option enabled get this far. Both branches end with focus on
    ''' the new-row cell.
    ''' </summary>
    Public Sub StartSelectedOption_IZBORNIK_LISTA_PONUDA()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OPTION_PONUDE = True Then
                Dim PonudaListObj As cls_man_PONUDA_List
                ' Offer headers are loaded for a fixed, very wide date range, so in practice the
                ' whole stored list is offered.
                PonudaListObj = var_DatabaseObject.DBase_Management_Get_PONUDA_ZAGLAVLJE_LIST(New Date(2000, 1, 1), New Date(2100, 1, 1))
                Dim frmMPL As New frm_Manag_PONUDA_Lista(True)
                frmMPL.SetData(PonudaListObj)


                frmMPL.ShowDialog()

                ' The list form reports a chosen offer with Retry, not OK. Any other result adds
                ' nothing.
                If frmMPL.DialogResult = DialogResult.Retry Then
                    Dim var_index2 As Integer
                    ' Lines are added in the order of the offer's line view, one bill line per
                    ' offer line.
                    For var_index2 = 0 To frmMPL.SelPonudaObj.Stavke_Ponuda_DView.Count - 1
                        Me.v_Current_RACUN.Add_Stavka_From_PUNUDA(frmMPL.SelPonudaObj.Stavke_Ponuda_DView(var_index2))
                    Next
                    ' The grid is told to push its data so that the rows added through the bill
                    ' are shown before the last row is addressed.
                    Me.UltraGrid_Main.UpdateData()

                    ' The last grid row, normally the last offer line added, is selected and made
                    ' active. If the grid has no rows, Count - 1 is -1 and the resulting exception
                    ' goes to the catch below.
                    Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Selected = True
                    Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activate()

                    Me.v_Current_RACUN.Recalculate_TOTALS()
                    Me.ReDisplay_TotalValues()
                    ' The name and price fields are not refreshed here, so the customer display
                    ' shows the previously displayed article together with the new bill total.
                    Call DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"), str_PT_UK, Me.v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If

                Call Me.UltraGrid_Main_NEW_ROW_CELL()
            Else
                ' Shown when the offers option is disabled for this waiter configuration.
                Dim MsgObj As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                MsgObj.ShowDialog()

                Call Me.UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            ' Failures here, including row access on an empty grid, are logged only, under this
            ' method's own code.
            Call mod_log_ErrorFileWrite("250119770052" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region
#End Region


End Class
