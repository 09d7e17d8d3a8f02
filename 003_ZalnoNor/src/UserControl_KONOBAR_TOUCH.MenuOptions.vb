' Routes the touch waiter screen's menus: each method shows a modal options form and, when it
' closes with OK, dispatches on the form's Sel_Btn_Name string either to other methods of this
' class or to mod_StartOpt_ module procedures. Before a form opens, flags in
' varConfig_KONOBAR_VODITELJ_USED, varConfig_LICENCE_WORK or the master configuration decide
' whether the action is allowed; if not, an error box is shown instead. Loading an offer or an
' existing bill appends rows to UltraGrid_Main, then recalculates v_Current_RACUN and redisplays
' its totals, in that order. Every method catches its own exceptions and writes them to the error
' log, so a failure ends the action without reaching the caller.
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

#Region " IZBORNIK - OPCIJE "

    Public Sub StartSelectedOption_IZBORNIK()
        Try
            ' When the master debt index is 3 or 4, the whole options menu is refused with an
            ' error box and nothing else in this method runs.
            If mod_CONFIGURATION.varConfig_MASTER.v_master_Index_DUGOVANJE = 3 Or
                mod_CONFIGURATION.varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                Dim msg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_AkcijaNijeDozvoljena_OgraniceniModRada,
                                                  Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
                Exit Sub
            End If

            Dim Frm_KOpt As New frm_Konobar_OPCIJE
            Frm_KOpt.ShowDialog()
            ' Any result other than OK, such as closing the menu without a choice, skips the
            ' dispatch and leaves the screen unchanged.
            If Frm_KOpt.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Refresh plus DoEvents lets the control repaint the area the closed menu covered
                ' before the chosen action opens its own dialog.
                Me.Refresh()
                Application.DoEvents()

                ' The cases match button names as plain strings, so a button renamed on the
                ' options form silently falls through with no action.
                Select Case Frm_KOpt.Sel_Btn_Name
                    Case "btn_Option_IZVJESTAJI" '< Status_Option - IZVJESTAJI " +++++++++++++++++++++++++++++++++
                        ' The reports module receives only the waiter's ID and name, copied from
                        ' the current bill into a new waiter object.
                        Dim var_Konobar_Obj As New cls_osn_KONOBAR_Item
                        var_Konobar_Obj.ID = v_Current_RACUN.Konobar_ID
                        var_Konobar_Obj.Naziv = v_Current_RACUN.Konobar_Name
                        Dim Return_bool As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(var_Konobar_Obj)
                        ' A True result means the waiter session ends here: the open bill is
                        ' released (Is_Used = False), saved to the database, and the main start
                        ' screen is shown; Exit Sub stops any further work on this control.
                        If Return_bool = True Then
                            memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Is_Used = False
                            var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN)

                            memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                            Exit Sub
                        End If

                    Case "btn_Option_UREDIVANJE_RACUNA" '< Status_Option - UREDIVANJE_RACUNA " +++++++++++++++++++++++++
                        StartSelectedOption_IZBORNIK_UREDIVANJE_RACUNA()

                    Case "btn_Option_SKLADISTE" '< Status_Option - SKLADISTE " ++++++++++++++++++++++++++++++++++++++++++
                        ' The warehouse module receives the current bill and the active permission
                        ' set, which it can use to decide what the waiter may do.
                        mod_StartOpt_StartOption_SKLADISTE_IZBORNIK(v_Current_RACUN, varConfig_KONOBAR_VODITELJ_USED)


                    Case "btn_Option_PONUDE" '< Status_Option - PONUDE " +++++++++++++++++++++++++++++++++++++++++++++++++
                        StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                    Case "btn_Option_NAPOJNICE" '< Status_Option - NAPOJNICE " +++++++++++++++++++++++++++++++++++++++++++++++
                        Dim var_Konobar_Obj As New cls_osn_KONOBAR_Item
                        var_Konobar_Obj.ID = v_Current_RACUN.Konobar_ID
                        var_Konobar_Obj.Naziv = v_Current_RACUN.Konobar_Name
                        mod_StartOpt_StartOption_NAPOJNICE(var_Konobar_Obj)


                    Case "btn_Option_KONZUMACIJE" '< Status_Option - KONZUMACIJE " +++++++++++++++++++++++++++++++++++++++++++++++++
                        StartSelectedOption_KONZUMACIJE()


                    Case "btn_Option_OPCIJE_DODATNE" '< Status_Option_OPCIJE_DODATNE " +++++++++++++++++++++++++++++++++++
                        StartSelectedOption_DODATNO_IZBORNIK()


                    Case "btn_Option_KARTICNO_PLACANJE" '< Status_Option_KARTICNO_PLACANJE " +++++++++++++++++++++++++++++++++++
                        StartSelectedOption_KARTICNO_PLACANJE()


                    Case "btn_Option_KALKULATOR" '< Status_Option_KALKULATOR " +++++++++++++++++++++++++++++++++++
                        ' The calculator is a shared form instance shown modally; nothing is read
                        ' back from it.
                        memFrm_Calculator.ShowDialog()

                End Select

            End If

        Catch ex As Exception
            ' The exception is only logged, with the code prefix and full stack trace; the user
            ' sees no message.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760066" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartSelectedOption_IZBORNIK_LISTA_PONUDA()
        Try
            ' Offers can be loaded only when the waiter's configuration allows it; otherwise a
            ' timed error box is shown.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OPTION_PONUDE = True Then
                ' The very wide fixed date range loads offer headers without asking the user for a
                ' period.
                Dim var_PONUDA_List_Obj As cls_man_PONUDA_List =
                    var_DatabaseObject.DBase_Management_Get_PONUDA_ZAGLAVLJE_LIST(New Date(2000, 1, 1), New Date(2100, 1, 1))

                Dim frm_PONUDA_List As New frm_Manag_PONUDA_Lista(True)
                frm_PONUDA_List.SetData(var_PONUDA_List_Obj)
                frm_PONUDA_List.ShowDialog()

                ' Retry, not OK, is the result that means an offer was picked and SelPonudaObj
                ' holds it; every other result leaves the bill untouched.
                If frm_PONUDA_List.DialogResult = Windows.Forms.DialogResult.Retry Then
                    Dim var_counter As Integer
                    ' With an offer that has no items the upper bound is -1 and the loop body
                    ' never runs.
                    Dim var_temp_counter As Integer = frm_PONUDA_List.SelPonudaObj.Stavke_Ponuda_DView.Count - 1
                    For var_counter = 0 To var_temp_counter
                        v_Current_RACUN.Add_Stavka_From_PUNUDA(frm_PONUDA_List.SelPonudaObj.Stavke_Ponuda_DView(var_counter))
                    Next

                    ' UpdateData commits pending grid edits to the bound data before the last row
                    ' is selected and the totals are recalculated.
                    UltraGrid_Main.UpdateData()
                    UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Selected = True
                    UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activate()
                    ' Totals must be recalculated after all offer items are added, otherwise
                    ' ReDisplay_TotalValues would show the old amounts.
                    v_Current_RACUN.Recalculate_TOTALS()
                    Me.ReDisplay_TotalValues()
                    ' The customer display shows the values of var_artikal_naziv and
                    ' var_cijena_artikla next to the new bill total; the format string turns
                    ' 1234.5 into "1,234.50" with the current culture's separators.
                    DisplayKupacObj.DISPLAY_TEXT_UP2DOWN2(var_artikal_naziv, var_cijena_artikla.ToString("####,##0.00"),
                                                          str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                End If
            Else
                Dim frm_PonudeNotAllowed As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                frm_PonudeNotAllowed.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760067" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region " IZBORNIK - UREDIVANJA RACUNA "

    Public Sub StartSelectedOption_IZBORNIK_UREDIVANJE_RACUNA()
        Try
            ' A value of 0 for the bill list setting blocks the whole bill editing submenu, before
            ' any data is loaded.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_LISTA = 0 Then
                Dim frm_RacunNotAllowed As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                frm_RacunNotAllowed.ShowDialog()
                Exit Sub
            End If

            Threading.Thread.Sleep(200)
            Dim Frm_KOpt As New frm_Konobar_OPCIJE_UREDIVANJE_RACUNA
            Frm_KOpt.ShowDialog()
            If Frm_KOpt.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The working date is derived from the current time by a helper, so the list shows
                ' the bills of that working day.
                Dim var_NadnevakRada As Date = mod_public_Get_NadnevakRada_From_DateTime(Now())
                Dim var_DayRacuniList_Obj As cls_preg_Racuni_DNEVNA_List =
                    var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DNEVNO(var_NadnevakRada)
                Dim var_Racuni_Obj As New cls_preg_Racuni_MAIN
                ' The list form gets a copy of the day's table and a view on that copy, so sorting
                ' or filtering there does not change the table returned by the database call.
                var_Racuni_Obj.ListaRacuna_DTable = var_DayRacuniList_Obj.ListaRacuna_DTable.Copy
                var_Racuni_Obj.ListaRacuna_DView = var_Racuni_Obj.ListaRacuna_DTable.DefaultView
                var_Racuni_Obj.TOT_Total_RACUNI = var_DayRacuniList_Obj.TOT_Total
                var_Racuni_Obj.SortBy_Index = 0
                var_Racuni_Obj.SortBy_Description = ""

                Dim FRM_Manag_RACUN_List As New frm_Manag_RACUN_List
                ' The waiter's ID, OIB, code and name are passed so the list form knows who is
                ' working.
                FRM_Manag_RACUN_List.KonobarObj = New cls_osn_KONOBAR_Item
                FRM_Manag_RACUN_List.KonobarObj.ID = Me.v_Current_RACUN.Konobar_ID
                FRM_Manag_RACUN_List.KonobarObj.OIB = Me.v_Current_RACUN.Konobar_OIB
                FRM_Manag_RACUN_List.KonobarObj.Oznaka = Me.v_Current_RACUN.Konobar_Oznaka
                FRM_Manag_RACUN_List.KonobarObj.Naziv = Me.v_Current_RACUN.Konobar_Name
                FRM_Manag_RACUN_List.Enum_UserIndex = Enum_USER_WORK_INDEX.KONOBAR

                ' The editing mode is set before the permission check; a denied storno or payment
                ' change exits here without showing the list.
                Select Case Frm_KOpt.Sel_Btn_Name
                    Case "btn_Option_STORNIRANJE"
                        FRM_Manag_RACUN_List.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.STORNIRANJE
                        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_STORNIRANJE = False Then
                            Dim frm_RacunNoStorno As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                            frm_RacunNoStorno.ShowDialog()
                            Exit Sub
                        End If
                    Case "btn_Option_IZMJENA_PLACANJA"
                        FRM_Manag_RACUN_List.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.IZMJENA_PLACANJA
                        If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA = False Then
                            Dim frm_RacunNoPromjenaPlacanja As New frm_Pub_MESSAGEBOX_TIMER(str_frmUserTools_MsgBox_OptionNotAllowed, Enum_MessageBox.MSG_ERROR)
                            frm_RacunNoPromjenaPlacanja.ShowDialog()
                            Exit Sub
                        End If
                    Case "btn_Option_UCITAVANJE_STORNO_RACUNA"
                        FRM_Manag_RACUN_List.Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.UCITAVANJE_STORNO_RACUNA
                End Select

                FRM_Manag_RACUN_List.SetData(var_Racuni_Obj) '< update subform variables 
                FRM_Manag_RACUN_List.ShowDialog()

                ' Retry means a bill was chosen in the list and var_Sel_BillObj holds it.
                If FRM_Manag_RACUN_List.DialogResult = Windows.Forms.DialogResult.Retry Then
                    Dim var_Sel_Racun As cls_main_RACUN = FRM_Manag_RACUN_List.var_Sel_BillObj
                    Dim var_Sifra As Integer
                    Dim var_Kolicina As Double
                    Dim var_Cijena As Double
                    Dim var_ArtikalRow As DataRow
                    Dim var_counter As Integer
                    ' Each item of the chosen bill is added to the current bill with its quantity
                    ' negated, reversing it: 3 items at 1.50 become a row of -3 at 1.50, lowering
                    ' the total by 4.50.
                    Dim var_temp_counter As Integer = var_Sel_Racun.StavkeRacunaDTable.Rows.Count - 1
                    For var_counter = 0 To var_temp_counter
                        var_Sifra = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(var_Sel_Racun.StavkeRacunaDTable.Rows(var_counter)("ar_sifra")))
                        var_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(var_Sel_Racun.StavkeRacunaDTable.Rows(var_counter)("rs_kolicina"))
                        var_Kolicina *= -1
                        var_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(var_Sel_Racun.StavkeRacunaDTable.Rows(var_counter)("rs_cijena"))
                        ' The article row is looked up by its code, so the grid row uses the
                        ' current article data together with the quantity and price taken from the
                        ' old bill.
                        var_ArtikalRow = modKonobar_Get_ARTIKAL_BySifra_Row(var_Sifra)
                        UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(var_ArtikalRow, var_Kolicina, var_Cijena)
                    Next

                    UltraGrid_Main.UpdateData()
                    ' Item values are recalculated before the totals, since the totals are built
                    ' on the recalculated items.
                    v_Current_RACUN.Recalculate_STAVKE()
                    v_Current_RACUN.Recalculate_TOTALS()
                    Me.ReDisplay_TotalValues()
                End If

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760068" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region " DODATNO IZBORNIK - OPCIJE "

    ''' <summary>
    ''' Every entry in the extra menu except the calendar and the about screen receives the active
    ''' permission set, which the called module can use to allow or refuse the action.
    ''' </summary>
    Public Sub StartSelectedOption_DODATNO_IZBORNIK()
        Try
            Dim Frm_KOpt As New frm_Konobar_OPCIJE_DODATNO
            Frm_KOpt.ShowDialog()
            If Frm_KOpt.DialogResult = Windows.Forms.DialogResult.OK Then
                ' As in the main menu, the control repaints before the chosen action's dialog
                ' opens.
                Me.Refresh()
                Application.DoEvents()

                Select Case Frm_KOpt.Sel_Btn_Name
                    Case "btn_Option_TVRTKE"
                        mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_OSOBE"
                        mod_StartOpt_StartOption_OSOBE(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_ARTIKLI"
                        mod_StartOpt_StartOption_ARTIKLI(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_DNEVNI_POLOG"
                        mod_StartOpt_StartOption_LISTA_POLOGA(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_STATUS_FISKALIZACIJE"
                        mod_StartOpt_StartOption_FISKALIZACIJA_STATUS(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_NAKNADNA_FISKALIZACIJA"
                        mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_SISTEMSKI_POPUST"
                        mod_StartOpt_StartOption_SISTEMSKI_POPUST(varConfig_KONOBAR_VODITELJ_USED)

                    Case "btn_Option_KALENDAR"
                        ' The calendar is a shared form instance shown modally.
                        memFrm_Calendar.ShowDialog()

                    Case "btn_Option_O_PROGRAMU"
                        mod_StartOpt_StartOption_O_PROGRAMU()

                End Select
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119355766" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region " NARUDZBE - OPCIJE "

    Public Sub StartSelectedOption_NARUDZBA_OPCIJE()
        Try
            ' The orders submenu depends on the licence flag, not on the waiter's permissions;
            ' without it a timed error box is shown.
            If varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True Then
                Dim Frm_KOpt As New frm_Konobar_OPCIJE_NARUDZBE
                Frm_KOpt.ShowDialog()
                If Frm_KOpt.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Each choice hands off to a separate order method of this class; an unmatched
                    ' name does nothing.
                    Select Case Frm_KOpt.Sel_Btn_Name
                        Case "btn_Option_PONOVNO_IZDAVANJE_NARUDZBE"
                            StartSelectedOption_NARUDZBA_PONOVNO_IZDAVANJE()
                        Case "btn_Option_PONISTAVANJE_NARUDZBE"
                            StartSelectedOption_NARUDZBA_CANCEL()
                        Case "btn_Option_SLIJEDOVI"
                            StartSelectedOption_NARUDZBA_SLIJEDOVI()
                        Case "btn_Option_PORUKA_ZA_NARUDZBU"
                            StartSelectedOption_NARUDZBA_PORUKA()
                        Case "btn_Option_NARUDZBA_UKUPNA"
                            StartSelectedOption_NARUDZBA_UKUPNA()
                    End Select
                End If
            Else
                Dim frm_OptDisabled As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                frm_OptDisabled.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike the other menus, an error here is also shown to the user with the exception
            ' message before it is logged.
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760069" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

End Class
