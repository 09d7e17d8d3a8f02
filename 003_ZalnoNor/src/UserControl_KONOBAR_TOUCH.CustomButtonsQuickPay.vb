' Configurable touch buttons and one-tap bill closing for the waiter screen.
' StartSelectedOption_CUSTOM_2, _3 and _4 each read their own slot's configured option and route
' it to the matching action method, either on this control or in a module. They differ only for a
' value they do not list: slot 2 does nothing, slot 3 applies the bill percentage discount, and
' slot 4 opens NAPOJNICE for the bill's waiter. The two quick-pay methods look up a payment method
' by main category ID and preload it into the shared Pub_ZakljucakInfoObj. They then hand that
' object and v_Current_RACUN to StartSelectedOption_ZAKLJUCAK_RACUNA. Every method catches its own
' exceptions, shows the message in an error dialog and writes the full exception to the error log.
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits UserControl

#Region "START PREDEF OPTIONS - CUSTOM "
    ''' <summary>
    ''' Handler for custom slot 2. It has no Case Else, so a configured value that is not listed
    ''' here returns without doing anything.
    ''' </summary>
    Public Sub StartSelectedOption_CUSTOM_2()
        Try
            ' The slot's enum is read fresh on every press, so a change to
            ' varConfig_CUSTOM_OPTIONS takes effect on the next press without rebuilding the
            ' control.
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_2_Enum

                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    ' memFrm_Calculator is a shared form instance that is shown modally and
                    ' reused. Control returns here only after it closes.
                    memFrm_Calculator.ShowDialog()

                Case Enum_CUSTOM_OPTIONS.LADICA
                    ' A new printer object is built from varConfig_PRINTER_POS on each press. The
                    ' drawer print index is passed with Nothing for the remaining three arguments.
                    Dim pr As New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                    pr.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    ' ResetAll must come first because Pub_ZakljucakInfoObj is shared. Without it,
                    ' a predefined payment left by a GOTOVINA or KARTICE quick close would carry
                    ' into this closing.
                    Pub_ZakljucakInfoObj.ResetAll()
                    ' Is_Ask_Popustne_Cijene is set only when the config option is on. Otherwise
                    ' it keeps whatever value ResetAll gave it.
                    If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA Then
                        Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                    End If
                    ' This path sets Is_Vrsta_placanja instead of a predefined payment ID. The
                    ' quick-pay methods below do the opposite.
                    Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                    ' Passes the same shared object that was just prepared. The closing routine
                    ' reads its flags from it.
                    StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    ' Quick close with the first payment method that the lookup returns for main
                    ' category 2. See StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA.
                    StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    ' Quick close using main category 1. See
                    ' StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE.
                    StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(v_Current_RACUN)

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    StartOption_POPUST_NA_STAVKU()

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    StartOption_NAPOMENA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    StartSelectedOption_AKCIJE_RACUN_NAPOMENA()

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    StartOption_IZMJENA_CIJENE_STAVKE()

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    ' The waiter ID and name come from the current bill. If v_Current_RACUN is
                    ' Nothing this throws, and the Catch below shows the error and writes the log.
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    ' The report menu's Boolean result decides whether the waiter screen is left.
                    ' False keeps the current bill open on this control.
                    Dim vrati_se As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(konobar_item)
                    If vrati_se = True Then
                        ' The bill is reached through memfrm_frmMain.UC_Konobar_TOUCH rather than
                        ' through this instance. Is_Used is cleared before the database update, so
                        ' the saved record carries False, and only then is the main screen
                        ' started.
                        memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Is_Used = False
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN)
                        memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                    End If

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Call StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    StartOption_VAGA_KOLICINA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    StartSelectedOption_NARUDZBA_SLIJEDOVI()

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    StartSelectedOption_NARUDZBA_UKUPNA()

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    StartOptionMain_POVRATAK_LISTA_STOLOVA()

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    ' This builds the same waiter item as IZVJESTAJI from the current bill, but
                    ' ignores any result. The same exception path applies when v_Current_RACUN is
                    ' Nothing.
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    mod_StartOpt_StartOption_NAPOJNICE(konobar_item)

            End Select

        Catch ex As Exception
            ' Any exception thrown by an option, including one from the called action methods,
            ' ends up in this dialog. The button press itself never throws.
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            ' All three custom-slot handlers log under the same code, so only the logged stack
            ' trace tells which slot failed.
            Call mod_log_ErrorFileWrite("250119760095" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Handler for custom slot 3. It has the same option list as slot 2 but reads
    ''' CustomOption_3_Enum and adds a Case Else.
    ''' </summary>
    Public Sub StartSelectedOption_CUSTOM_3()
        Try
            ' Only the slot-3 setting is consulted. The settings for slots 2 and 4 have no effect
            ' here.
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_3_Enum

                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    memFrm_Calculator.ShowDialog()

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Dim pr As New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                    pr.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    Pub_ZakljucakInfoObj.ResetAll()
                    If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA Then
                        Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                    End If
                    Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                    StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(v_Current_RACUN)

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    StartOption_POPUST_NA_STAVKU()

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    StartOption_NAPOMENA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    StartSelectedOption_AKCIJE_RACUN_NAPOMENA()

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    StartOption_IZMJENA_CIJENE_STAVKE()

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    ' As in slot 2, a bill of Nothing makes these reads throw, and the Catch below
                    ' reports it.
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    Dim vrati_se As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(konobar_item)
                    If vrati_se = True Then
                        memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Is_Used = False
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN)
                        memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                    End If

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Call StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    StartOption_VAGA_KOLICINA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    StartSelectedOption_NARUDZBA_SLIJEDOVI()

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    StartSelectedOption_NARUDZBA_UKUPNA()

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    StartOptionMain_POVRATAK_LISTA_STOLOVA()

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    mod_StartOpt_StartOption_NAPOJNICE(konobar_item)

                Case Else
                    ' Any value not listed falls back to the bill percentage discount, the same
                    ' action as POPUST_RACUN.
                    StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

            End Select

        Catch ex As Exception
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            Call mod_log_ErrorFileWrite("250119760095" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Handler for custom slot 4. It has the same option list as slots 2 and 3 but reads
    ''' CustomOption_4_Enum.
    ''' </summary>
    Public Sub StartSelectedOption_CUSTOM_4()
        Try
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_4_Enum

                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    memFrm_Calculator.ShowDialog()

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Dim pr As New cls_print_PRINTER_POS(varConfig_PRINTER_POS)
                    pr.StartOption_MAIN_PRINT(Enum_PrintIndex.PRINT___L_A_D_I_CA, Nothing, Nothing, Nothing)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    Pub_ZakljucakInfoObj.ResetAll()
                    If varConfig_RAD_RACUNI.varConfig_ODABIR_POPUSTNIH_CIJENA Then
                        Pub_ZakljucakInfoObj.Is_Ask_Popustne_Cijene = True
                    End If
                    Pub_ZakljucakInfoObj.Is_Vrsta_placanja = True
                    StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    StartSelectedOption_KONZUMACIJE_ZAKLJUCAK(v_Current_RACUN)

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    StartOption_POPUST_NA_STAVKU()

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    StartOption_NAPOMENA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    StartSelectedOption_AKCIJE_RACUN_NAPOMENA()

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    StartOption_IZMJENA_CIJENE_STAVKE()

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    Dim vrati_se As Boolean = mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(konobar_item)
                    If vrati_se = True Then
                        memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN.Is_Used = False
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(memfrm_frmMain.UC_Konobar_TOUCH.v_Current_RACUN)
                        memfrm_frmMain.UC_BPOS_START___M_A_I_N()
                    End If

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Call StartSelectedOption_IZBORNIK_LISTA_PONUDA()

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    mod_StartOpt_StartOption_TVRTKE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(varConfig_KONOBAR_VODITELJ_USED)

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    StartOption_VAGA_KOLICINA_STAVKA()

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    StartSelectedOption_NARUDZBA_SLIJEDOVI()

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    StartSelectedOption_NARUDZBA_UKUPNA()

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    StartSelectedOption_NARUDZBA_PONISTAVANJE_ALL()

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    StartOptionMain_POVRATAK_LISTA_STOLOVA()

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    mod_StartOpt_StartOption_NAPOJNICE(konobar_item)

                Case Else
                    ' An unlisted value falls back to NAPOJNICE for the current bill's waiter.
                    ' Because of this, a missing bill also raises an error here instead of doing
                    ' nothing.
                    Dim konobar_item As New cls_osn_KONOBAR_Item
                    konobar_item.ID = v_Current_RACUN.Konobar_ID
                    konobar_item.Naziv = v_Current_RACUN.Konobar_Name
                    mod_StartOpt_StartOption_NAPOJNICE(konobar_item)

            End Select

        Catch ex As Exception
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            Call mod_log_ErrorFileWrite("250119760095" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region
#Region "START PREDEF OPTIONS - CUSTOM "
    ''' <summary>
    ''' Closes the current bill with a predefined payment method of main category 2 and skips the
    ''' payment-type choice. If no such method exists, it only shows an error.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()
        Try

            ' Returns one DataRow for main category 2, or Nothing when none exists. Which row is
            ' chosen when several match is decided inside the mod_KONOBAR function.
            Dim rowNab As DataRow = mod_KONOBAR.modKonobar_Get_NACIN_PLACANJA_By_MainCategory_ID(2)
            If rowNab IsNot Nothing Then
                ' The shared object is reset before filling, so flags such as Is_Vrsta_placanja
                ' from an earlier closing do not mix with the predefined payment.
                Pub_ZakljucakInfoObj.ResetAll()
                ' The column values go through the DB-to-app converters instead of direct casts.
                ' The ID, name and category of the chosen method are copied into the shared
                ' object.
                Pub_ZakljucakInfoObj.Predefined_Placanje_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowNab("np_id_pk"))
                Pub_ZakljucakInfoObj.Predefined_Placanje_Name = mod_convert_data_DB_To_APP_Get_TEXT(rowNab("np_name"))
                Pub_ZakljucakInfoObj.Predefined_Placanje_Category_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowNab("np_category_fk"))
                ' The closing routine receives the preloaded payment method together with the
                ' current bill.
                StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)
            Else
                ' When no method of this category is defined, the bill is left untouched and only
                ' this message is shown.
                Dim ErrMsg As String = "Akcija nije dozvoljena! Nije definiran ni jednan način plaćanja kategorije GOTOVINA u Blue POS sustavu!"
                Dim msg As New frm_Pub_MESSAGEBOX(ErrMsg, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
            End If

            ' This method never sets the flag to True. It leaves it False once the closing call
            ' returns, and also when no payment method was found.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

        Catch ex As Exception
            ' The flag is also cleared on failure, so an exception from the lookup or the closing
            ' cannot leave it set.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            ' This log code differs from the custom-slot handlers but is shared with the KARTICE
            ' method.
            Call mod_log_ErrorFileWrite("2501119770068" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' This is the same flow as the GOTOVINA method, except that it looks up main category 1 and
    ''' shows a KARTICA message when none is defined.
    ''' </summary>
    Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()
        Try

            ' Main category ID 1 here, against 2 in the GOTOVINA method. Swapping the two numbers
            ' would swap which payment method each button closes with.
            Dim rowNab As DataRow = mod_KONOBAR.modKonobar_Get_NACIN_PLACANJA_By_MainCategory_ID(1)
            If rowNab IsNot Nothing Then
                Pub_ZakljucakInfoObj.ResetAll()
                Pub_ZakljucakInfoObj.Predefined_Placanje_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowNab("np_id_pk"))
                Pub_ZakljucakInfoObj.Predefined_Placanje_Name = mod_convert_data_DB_To_APP_Get_TEXT(rowNab("np_name"))
                Pub_ZakljucakInfoObj.Predefined_Placanje_Category_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowNab("np_category_fk"))
                StartSelectedOption_ZAKLJUCAK_RACUNA(v_Current_RACUN, Pub_ZakljucakInfoObj)
            Else
                ' Reached only when the lookup returns Nothing. No closing is attempted and the
                ' current bill stays open.
                Dim ErrMsg As String = "Akcija nije dozvoljena! Nije definiran ni jednan način plaćanja kategorije KARTICA u Blue POS sustavu!"
                Dim msg As New frm_Pub_MESSAGEBOX(ErrMsg, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
            End If

            ' The flag is cleared after the closing call on both the found and not-found paths,
            ' the same as in the GOTOVINA method.
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

        Catch ex As Exception
            varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            ' The error code is the same as in the GOTOVINA method, so the logged stack trace is
            ' what separates the two quick-pay paths.
            Call mod_log_ErrorFileWrite("2501119770068" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

End Class
