''' <summary>
''' Closes an open bill as a loyalty-card sale. The main function converts the open bill into an
''' archive bill and runs it through the validation function. It then finds two loyalty payment
''' types by name and passes them, with the bill total, to a card-reading form. When that form
''' returns OK, the card holder is looked up or created, the chosen payment type becomes the bill's
''' single payment, the form's discount is applied, and the shared closing routine runs; the open
''' bill is deleted only after that succeeds.
''' </summary>
Module mod_custom_BELNERIO_ENSICO
    '******************************************************************************
    '*                            Basic Functions                                 *
    '******************************************************************************
    Public Function mod_custom_BELNERIO_ENSICO_StartOption_ZAKLJUCAK_RACUNA_MAIN(ByVal in_OtvracunObj As cls_main_OTVORENI_RACUN) As cls_main_RACUN
        Try
            ' The open bill is converted first so the checks and the closing routine work on an
            ' archive-bill object, while the open bill stays stored until closing succeeds.
            Dim Racun_Archive_Obj = mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(in_OtvracunObj)

            Dim OK_OBJ = mod_custom_BELNERIO_ENSICO_StartOption_ZAKLJUCAK_RACUNA(Racun_Archive_Obj)

            ' Nothing means a check failed and its message was already shown, so the card form is
            ' never opened.
            If OK_OBJ Is Nothing Then Return Nothing

            Dim ensicoFrm = New Frm_Custom_Belnerio_ENSICO_LOYALITY_RF_ID
            ensicoFrm.txt_rfID_code.Text = ""
            ensicoFrm.var_CONFIG_ENSICO_URI = mod_CUSTOM.mod_custom_BELNERIO_ENSICO_URI
            ensicoFrm.var_CONFIG_WorkStationName = mod_CUSTOM.mod_custom_BELNERIO_ENSICO_WORKSTATION_NAME

            'Load PAY TYPES:
            Dim Select_Datarow_PREPAYED As DataRow = Nothing
            Dim Select_Datarow_CASH As DataRow = Nothing

            ' The same table is reused after the form closes to resolve the payment type it
            ' returns, so both lookups see the same rows.
            Dim ALL_PAY_TYPES_DTABLE = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(-1)
            For Each datarowObj As DataRow In ALL_PAY_TYPES_DTABLE.Rows
                Dim Name1 = mod_convert_data_DB_To_APP_Get_TEXT(datarowObj.Item("np_name"))

                ' Names are compared in upper case, so stored case does not matter; the loop does
                ' not stop early, so if two rows share a name the later one is kept.
                If Name1.ToUpper = "LOYALITY NOVC." Then
                    Select_Datarow_CASH = datarowObj
                End If

                If Name1.ToUpper = "LOYALITY REPR." Then
                    Select_Datarow_PREPAYED = datarowObj
                End If
            Next

            ' Because the test uses Or, a missing row for either loyalty type stops the sale with
            ' a message.
            If Select_Datarow_PREPAYED Is Nothing Or Select_Datarow_CASH Is Nothing Then
                Dim frm = New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Ne postoje definirani načini plaćanja za Loyality kartice!", Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            Else
                If Select_Datarow_PREPAYED Is Nothing Then
                    ensicoFrm.var_input_PAY_TYPE_REPREZENTACIJA_ID = -1
                    ensicoFrm.var_input_PAY_TYPE_REPREZENTACIJA_NAME = ""
                Else
                    ' IDs and names of both types go to the form, which reports the user's choice
                    ' back through var_output_PAY_TYPE_ID.
                    ensicoFrm.var_input_PAY_TYPE_REPREZENTACIJA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Select_Datarow_PREPAYED.Item("np_id_pk"))
                    ensicoFrm.var_input_PAY_TYPE_REPREZENTACIJA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(Select_Datarow_PREPAYED.Item("np_name"))
                End If

                If Select_Datarow_CASH Is Nothing Then
                    ensicoFrm.var_input_PAY_TYPE_GOTOVINA_ID = -1
                    ensicoFrm.var_input_PAY_TYPE_GOTOVINA_NAME = ""
                Else
                    ensicoFrm.var_input_PAY_TYPE_GOTOVINA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Select_Datarow_CASH.Item("np_id_pk"))
                    ensicoFrm.var_input_PAY_TYPE_GOTOVINA_NAME = mod_convert_data_DB_To_APP_Get_TEXT(Select_Datarow_CASH.Item("np_name"))
                End If
            End If

            ' The form receives the total of the bill that passed validation.
            ensicoFrm.var_input_BILL_TOTAL = OK_OBJ.Total_Ukupno
            ensicoFrm.ShowDialog()

            ' Any result other than OK returns Nothing and leaves the open bill untouched.
            If ensicoFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                'OK:
                Dim var_LoyalityKOR = var_DatabaseObject.DBase_Get_NARUCITELJ_BY_KARTICA(ensicoFrm.var_input_RFID_CODE)

                ' An unknown card gets a new customer record named from the form's transaction
                ' result, with the card code in both Kartica and Zabiljeska; the object returned
                ' by the insert replaces the local one, and its ID is written to the bill below.
                If var_LoyalityKOR Is Nothing Then
                    var_LoyalityKOR = New cls_osn_OSOBA_Item
                    var_LoyalityKOR.Naziv = ensicoFrm.resObj_INITIATE_TRANSACTION.var_PlayerName
                    var_LoyalityKOR.Kartica = ensicoFrm.var_input_RFID_CODE
                    var_LoyalityKOR.Zabiljeska = ensicoFrm.var_input_RFID_CODE

                    var_LoyalityKOR = var_DatabaseObject.DBase_Insert_NARUCITELJI(var_LoyalityKOR)
                End If

                Dim Select_Datarow_Selected As DataRow = Nothing
                ' The form's chosen ID is matched against np_id_pk, and the first matching row is
                ' used.
                For Each datarowObj As DataRow In ALL_PAY_TYPES_DTABLE.Rows
                    If ensicoFrm.var_output_PAY_TYPE_ID = mod_convert_data_DB_To_APP_Get_INTEGER(datarowObj.Item("np_id_pk")) Then
                        Select_Datarow_Selected = datarowObj
                        Exit For
                    End If
                Next

                OK_OBJ.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(Select_Datarow_Selected.Item("np_id_pk"))
                OK_OBJ.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(Select_Datarow_Selected.Item("np_name"))
                OK_OBJ.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(Select_Datarow_Selected.Item("np_category_fk"))

                ' The whole total goes to payment slot 1, and slots 2 and 3 are set to -1, empty
                ' name and 0, so one payment is recorded; a total of 45.50 gives slot 1 an amount
                ' of 45.50 and 0 in the others.
                OK_OBJ.Racun_Placanje_1_ID = OK_OBJ.Racun_Placanje_ID
                OK_OBJ.Racun_Placanje_1_Name = OK_OBJ.Racun_Placanje_Name
                OK_OBJ.Racun_Placanje_1_IZNOS = OK_OBJ.Total_Ukupno

                OK_OBJ.Racun_Placanje_2_ID = -1
                OK_OBJ.Racun_Placanje_2_Name = ""
                OK_OBJ.Racun_Placanje_2_IZNOS = 0

                OK_OBJ.Racun_Placanje_3_ID = -1
                OK_OBJ.Racun_Placanje_3_Name = ""
                OK_OBJ.Racun_Placanje_3_IZNOS = 0

                OK_OBJ.Racun_Narucitelj_ID = var_LoyalityKOR.ID
                OK_OBJ.Racun_Narucitelj_Name = var_LoyalityKOR.Naziv
                ' The discount reported by the form is applied as a percentage to every item after
                ' the customer is set and before closing.
                OK_OBJ.Set_Popust_POSTOTAK_ALL(ensicoFrm.var_INIT_RES_Discount)

                Dim MainZakResObj As New cls_main_RACUN_Info
                ' The shared closing routine receives the bill and a fresh info object, and
                ' Nothing from it means closing failed.
                Dim OKNEW_ZAK_Main_Obj = mod_Zakljucak_StartOption_ZAKLJUCAK_RACUNA_MAIN(OK_OBJ, MainZakResObj)

                If OKNEW_ZAK_Main_Obj Is Nothing Then
                    ' The closing-active flag is reset on both the failure and the success path.
                    varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
                    Return Nothing
                End If

                ' Deleting the open bill only after closing returned a bill means a failed close
                ' leaves it in place to be tried again.
                var_DatabaseObject.DBase_Konobar_Delete_OTVORENI_RACUN_ALL(in_OtvracunObj)

                mod_Zakljucak_RACUN_AUTO_LOGIN(OKNEW_ZAK_MAIN_OBJ)
                varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

                Return OKNEW_ZAK_MAIN_OBJ
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ' Any exception in the flow, including those rethrown by the validation function, is
            ' shown as a message and turned into Nothing, so callers only check for Nothing.
            Dim frm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()

            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order; the first failure shows its own message and returns
    ''' Nothing, and passing every check returns the same object that came in.
    ''' </summary>
    Public Function mod_custom_BELNERIO_ENSICO_StartOption_ZAKLJUCAK_RACUNA(ByVal New_Racun_Archive_Obj As cls_main_RACUN) As cls_main_RACUN
        Try
            '0. PROVJERA LICENCE:
            If varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_ARHIVA Then
                Dim frm = New frm_Pub_MESSAGEBOX("Akcija zaključka računa nije dozvoljena! Blue POS program je u ARHIVA modu rada. Za izdavanje fiskalnih računa, potrebno je obnoviti Blue POS licencu!", Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            End If

            '1.1.) Provjera poslovne godine:
            If Not var_Config_DBASE.CurrentBussinessYear = Now.Year Then
                Dim frm = New frm_Pub_MESSAGEBOX("Blue POS ne dozvoljava zaključak računa jer poslovna godina u sistemu nije jednaka poslovnoj godini Blue POS instance. Potrebno je napraviti izlaz iz programa te ga ponovno pokrenuti zbog otvaranja nove poslovne godine!", Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            End If

            '1.2.) Provjera OIB konobara na računu:
            Dim konobar_OIB_OK = mod_public_Check_OIB_OK(New_Racun_Archive_Obj.Konobar_OIB)
            If Not konobar_OIB_OK Then
                Dim frm = New frm_Pub_MESSAGEBOX("Blue POS ne dozvoljava zaključak računa jer OIB konobara nije ispravan. Izmjenite OIB trenutnog konobara te ponovno izvršite izdavanje računa!", Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            End If

            '2.) Preduvjeti za zaključak računa:
            Dim ALL_ERRORS_ZAKLJUCAK As String = mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA()
            If ALL_ERRORS_ZAKLJUCAK <> "" Then
                Dim frm = New frm_Pub_MESSAGEBOX(ALL_ERRORS_ZAKLJUCAK, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            End If

            '3.) Check broj artikala na računu: 
            If New_Racun_Archive_Obj.StavkeRacunaDTable.Rows.Count = 0 Then
                Dim frm = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            End If

            '4.) Fiskalizacija errori:
            Dim FiskalErrData = New_Racun_Archive_Obj.Fiskalizacija_Check_Errors
            If FiskalErrData <> "" Then
                Dim frm = New frm_Pub_MESSAGEBOX(FiskalErrData, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Return Nothing
            End If

            '5.)Provjera dostupnosti sirovina:
            If varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA Then
                ' A copy of the item table is handed to the background wait form, so the worker
                ' does not use the bill's own table.
                Dim RACUN_STAVKE_DTABLE = New_Racun_Archive_Obj.StavkeRacunaDTable.Copy

                Dim frmW = New frm_Pub_WAIT_BW_MAIN
                frmW.enum_IndexDBAction = Enum_DB_Wait.PROVJERA_DOSTUPNOSTI_SIROVINA
                frmW.ArgumentObj_1 = RACUN_STAVKE_DTABLE
                frmW.ShowDialog()

                If frmW.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim resObj_Dostupnost As cls_sklad_REPORT_Dostupnost_Info = frmW.ResObj
                    ' If any material is unavailable, the report is shown, and closing continues
                    ' only if the user confirms with OK.
                    If Not resObj_Dostupnost.Broj_Sirovina_NEDOSTUPNI = 0 Then
                        Dim frm = New frm_Skladiste_Report_DOSTUPNOST_INFO(varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA)
                        frm.SetData(resObj_Dostupnost)
                        frm.ShowDialog()

                        If Not frm.DialogResult = Windows.Forms.DialogResult.OK Then Return Nothing
                    End If
                ElseIf frmW.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim frm = New frm_Pub_MESSAGEBOX(frmW.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    frm.ShowDialog()
                    Return Nothing
                End If
            End If

            '5.) Provjeri filter artikala: Cigarete
            If varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_UKLJUCENO Then
                ' Each item's ar_sifra is checked against the inclusive configured range, and the
                ' first hit blocks closing; with a range of 100 to 199, item 150 blocks and item
                ' 200 passes.
                For Each datarowObj As DataRow In New_Racun_Archive_Obj.StavkeRacunaDTable.Rows
                    Dim sifra_artikla As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(datarowObj.Item("ar_sifra"))

                    If sifra_artikla >= varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_POCETNA And sifra_artikla <= varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_ZAVRSNA Then
                        Dim frm = New frm_Pub_MESSAGEBOX("Zaključak nije dozvoljen! Račun sadrži stavke koje spadaju u grupu artikala CIGARETE!", Enum_MessageBox.MSG_ERROR)
                        frm.ShowDialog()
                        Return Nothing
                    End If
                Next
            End If
            Return New_Racun_Archive_Obj
        Catch ex As Exception
            ' Only the message is passed on in the new exception, and the main function's catch
            ' shows it.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Module
