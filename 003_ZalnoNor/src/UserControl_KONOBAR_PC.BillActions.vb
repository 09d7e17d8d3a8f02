Imports System.Windows.Forms
Imports LorviLor

Partial Public Class UserControl_KONOBAR_PC
    Inherits System.Windows.Forms.UserControl

#Region "DEKLARACIJA GLOBALNE VARIJABLE I PROPERTY"

    'ove varijable se koriste u mnogo modula i procedura da bi se izbjegle reference na main formu
    'varijabla trenutnog  racuna

#End Region

#Region "AKCIJE"

    ''' <summary>
    ''' Opens the action menu for the current bill and runs the chosen action. The grid's edit is
    ''' ended first so a half-entered row does not interfere with the action.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE()
        Try
            'OVA PROCEDURA UVIJEK PRVO ZAVRŠAVA OSTALE OPERACIJE


            'OVA PROCEDURA MORA ZAVRŠITI EVENTUALNE AKTIVNOSTI U PROCEDURI I U GRIDU
            'A TO JE NA PRIMJER BRISANJE(BLOKIRANJE) NOVOG REDA GRIDA
            UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

            'FORMA ODABIRE KOJA OPCIJA JE ODABRANA
            Dim Form_SELECT_OPTION As New frm_Konobar_OPCIJE_AKCIJE
            Form_SELECT_OPTION.ShowDialog()
            If Form_SELECT_OPTION.DialogResult = DialogResult.OK Then

                ' Dispatch goes by the button name as text. A button name with no matching Case
                ' does nothing and falls through to UltraGrid_Main_NEW_ROW_CELL, so a renamed
                ' button in frm_Konobar_OPCIJE_AKCIJE has to be renamed here too.
                Select Case Form_SELECT_OPTION.Sel_Btn_Name

                    Case "btn_Option_NAPOMENA_ZA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_NAPOMENA()


                    Case "btn_Option_POPUST_NA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()

                    Case "btn_Option_UCITAVANJE_POPUSTIH_CIJENA"
                        StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()

                    Case "btn_Option_UKUPNA_CIJENA_RACUNA"
                        StartSelectedOption_AKCIJE_RACUN_UKUPNA_CIJENA()


                    Case "btn_Option_IZMJENA_KONOBARA_ZA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_KONOBAR_IZMJENA()
                        ' Exits here so the closing UltraGrid_Main_NEW_ROW_CELL below is skipped.
                        ' The waiter change either reloads the main screen or has already called
                        ' UltraGrid_Main_NEW_ROW_CELL in each of its own branches.
                        Exit Sub

                    Case "btn_Option_IZMJENA_STOLA_ZA_RACUN"
                        StartSelectedOption_AKCIJE_RACUN_STOL_IZMJENA()

                    Case "btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL"
                        StartSelectedOption_AKCIJE_RACUN_STOL_PREBACIVANJE_STAVKI()

                End Select

            End If

            'POSTAVI ZAVRŠNO RED U GRID
            UltraGrid_Main_NEW_ROW_CELL()

        Catch ex As Exception
            ' After an error the entry row is still set again so the grid stays usable.
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            UltraGrid_Main_NEW_ROW_CELL()
            mod_log_ErrorFileWrite("250119770062" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartSelectedOption_AKCIJE_RACUN_NAPOMENA()
        Try
            Dim str_NAPOMENA As String = ""

            str_NAPOMENA = mod_Input_INSERT_TEXT(v_Current_RACUN.Napomena, 200, frm_keyboard_Msg_UNOS_NAPOMENA_RACUNA)
            ' Any value other than the cancel marker is saved, including an empty string, which
            ' clears the note.
            If str_NAPOMENA <> str_SYS_KEYBOARD_CANCELED Then
                v_Current_RACUN.Napomena = str_NAPOMENA
                lbl_napomena.Text = v_Current_RACUN.Napomena

                'eventualno sakrij/prikaži label napomene 
                If v_Current_RACUN.Napomena <> "" Or v_Current_RACUN.Napomena Is Nothing Then
                    lbl_napomena.Visible = True
                Else
                    lbl_napomena.Visible = False
                End If

            End If


        Catch ex As Exception
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119770063" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' OPCIJA MORA BITI AKTIVIRANA
    ''' ACTION
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_POPUST_POSTOTAK()
        Try


            ' The action runs only when this config option is enabled. Otherwise a timed message
            ' is shown.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK Then

                'provjeri postoje li itemi
                If v_Current_RACUN.Stavke_DView.Count <> 0 Then

                    'inicijaliziraj varijable
                    Dim Double_Popust_Postotak As Double = 0
                    ' The bill's current discount percentage is offered as the starting value.
                    Double_Popust_Postotak = mod_Input_INSERT_DOUBLE(v_Current_RACUN.Total_Popust_Postotak, frm_keyboard_Msg_UNOS_POPUSTA_RACUNA, False)
                    ' The cancel value is tested before clamping, so a cancelled entry leaves the
                    ' bill's discount as it was.
                    If Double_Popust_Postotak <> var_Enum_KEYBOARD_NR_CANCELED Then

                        ' Keeps the percentage in 0..99. For example, 120 becomes 99 and -5
                        ' becomes 0.
                        If Double_Popust_Postotak < 0 Then
                            Double_Popust_Postotak = 0
                        ElseIf Double_Popust_Postotak > 99 Then
                            Double_Popust_Postotak = 99
                        End If

                        ' The config flag decides whether rows already ordered (wkss_nar_naruceno)
                        ' get the discount as well. When it is off, only rows not yet ordered
                        ' change.
                        If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI Then

                            'proridu sve itekme u računu i postavi im novu cijenu
                            UltraGrid_Main_SET_POPUST_POSTOTAK_ALL_SAMO_NENARUCENE_STAVKE(Double_Popust_Postotak)   'ovo se odnosi samo ne nenaručene artikle na grid-u
                        Else

                            UltraGrid_Main_SET_POPUST_POSTOTAK_ALL(Double_Popust_Postotak)   'ovo se odnosi na sve artikle na grid-u
                        End If


                        'ponovno rekalkuliraj totale
                        v_Current_RACUN.Recalculate_TOTALS()

                        'ureduj kontrole vrijednostima kartice
                        ReDisplay_TotalValues()
                        'aureduj iznos na display-u
                        DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

                    End If

                Else

                    'OBAVIJEST
                    'PORUKA BOX
                    Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()
                End If


            Else
                'OBAVIJEST
                'PORUKA BOX
                Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox.ShowDialog()
            End If

        Catch ex As Exception
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119770064" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' OPCIJA MORA BITI AKTIVIRANA
    ''' ACTION
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE()
        Try

            ' Runs only when loading discounted price levels is enabled and the bill has at least
            ' one item.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE Then
                If v_Current_RACUN.Stavke_DView.Count <> 0 Then

                    'inicijaliziraj varijable
                    Dim int_Row As Integer
                    Dim int_SaveRowCount_OLD As Integer  'spremi broj redaka iz OLD-grida
                    Dim int_ARTIKAL_ID_fk As Integer
                    Dim Bool_CijenaNarucena As Boolean        'ova naredba govovi da li je artikal naručen ili ne
                    Dim Current_Double_CijenaMPR As Double

                    'UZMI ZADNJE RECORDE
                    int_SaveRowCount_OLD = UltraGrid_Main.Rows.Count

                    'dohvati ActiveNivoCijena


                    'OVO JE ISTO KAO U GLAVNOJ PROCEDURI LISTE
                    Dim var_Table As DataTable
                    var_Table = mod_datatables_get_NIVO_CIJENA()

                    'biraj ListaNivoCijena
                    Dim SelectFormList As New frm_Pub_LIST_SELECT_SMALL
                    SelectFormList.enum_CurFormSelectListSmall = Enum_SelectListSmall.NIVO_CIJENA
                    SelectFormList.SetData(var_Table)
                    SelectFormList.ShowDialog()

                    ' If the level list is cancelled, no prices change.
                    If SelectFormList.DialogResult = DialogResult.OK Then
                        'ovo ruši(gasi zeleni pravokutnik) unutrašnje kontrole
                        Me.Refresh()   'ovo funkcioniran samo ako je u formi samo Grid
                        Application.DoEvents()

                        ' NivoIndex is read as text and compared with the level numbers in the
                        ' Select Case below.
                        Dim Current_NivoCijenaIndexInto_rules As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList.sel_SortByRow.Cells("NivoIndex").Value)
                        Dim Current_NivoCijenaName As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList.sel_SortByRow.Cells("NivoName").Value)

                        For int_Row = 0 To (int_SaveRowCount_OLD - 1)

                            int_ARTIKAL_ID_fk = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(int_Row).Cells("wkss_artikal_id_fk").Value)
                            Bool_CijenaNarucena = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(int_Row).Cells("wkss_nar_naruceno").Value)

                            'ovdje dohvati cijenu prema nivou
                            Select Case Current_NivoCijenaIndexInto_rules
                                ' NivoIndex 1, 2 and 3 read the article's ar_cijena_popust,
                                ' ar_cijena_popust_2 and ar_cijena_popust_3 columns.
                                Case 1
                                    Current_Double_CijenaMPR = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(int_ARTIKAL_ID_fk, "ar_cijena_popust")
                                Case 2
                                    Current_Double_CijenaMPR = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(int_ARTIKAL_ID_fk, "ar_cijena_popust_2")
                                Case 3
                                    Current_Double_CijenaMPR = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(int_ARTIKAL_ID_fk, "ar_cijena_popust_3")
                            End Select

                            'eventualno promjeni cijene u redu
                            If Not varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI Then
                                If Bool_CijenaNarucena = False Then
                                    'izmjeni cijene u retku ako nije narucena
                                    'provjeri koja se vrsta cijene ucitava na kartice
                                    If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = Enum_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA.PRIJE_POPUSTA Then
                                        UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(UltraGrid_Main.Rows(int_Row), Current_Double_CijenaMPR)
                                    Else
                                        UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.Rows(int_Row), Current_Double_CijenaMPR)
                                    End If
                                End If
                            Else

                                'dosavši ovdje promjeni cijenu u svakom slucaju
                                'provjeri koja se vrsta cijene ucitava na kartice
                                If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = Enum_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA.PRIJE_POPUSTA Then
                                    UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(UltraGrid_Main.Rows(int_Row), Current_Double_CijenaMPR)
                                Else
                                    UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.Rows(int_Row), Current_Double_CijenaMPR)
                                End If
                            End If
                        Next

                    End If

                Else

                    'OBAVIJEST
                    'PORUKA BOX
                    Dim MsgBox = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()
                End If
            Else

                'OBAVIJEST
                'PORUKA BOX
                Dim MsgBox = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox.ShowDialog()
            End If

        Catch ex As Exception
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119770065" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This works like StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE but always skips ordered
    ''' rows whatever the config flag says. It checks neither the permission flag nor whether the
    ''' bill has items, and it does not recalculate totals.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_POPUSTNE_CIJENE_NENARUCENI_ARTIKLI()
        Try

            'inicijaliziraj varijable
            Dim int_Row As Integer
            Dim int_SaveRowCount_OLD As Integer  'spremi broj redaka iz OLD-grida
            Dim int_ARTIKAL_ID_fk As Integer
            Dim Bool_CijenaNarucena As Boolean        'ova naredba govovi da li je artikal naručen ili ne. Naručeni ne mogu dobiti popust te cijene
            Dim Current_Double_CijenaMPR As Double

            'UZMI ZADNJE RECORDE
            int_SaveRowCount_OLD = UltraGrid_Main.Rows.Count

            'dohvati ActiveNivoCijena


            'OVO JE ISTO KAO U GLAVNOJ PROCEDURI LISTE
            Dim var_Table As DataTable
            var_Table = mod_datatables_get_NIVO_CIJENA()

            'biraj ListaNivoCijena
            Dim SelectFormList As New frm_Pub_LIST_SELECT_SMALL
            SelectFormList.enum_CurFormSelectListSmall = Enum_SelectListSmall.NIVO_CIJENA
            SelectFormList.SetData(var_Table)
            SelectFormList.ShowDialog()

            If SelectFormList.DialogResult = DialogResult.OK Then
                'ovo ruši(gasi zeleni pravokutnik) unutrašnje kontrole
                Me.Refresh()   'ovo funkcioniran samo ako je u formi samo Grid
                Application.DoEvents()

                Dim Current_NivoCijenaIndexInto_rules As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList.sel_SortByRow.Cells("NivoIndex").Value)
                Dim Current_NivoCijenaName As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList.sel_SortByRow.Cells("NivoName").Value)

                For int_Row = 0 To (int_SaveRowCount_OLD - 1)

                    int_ARTIKAL_ID_fk = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(int_Row).Cells("wkss_artikal_id_fk").Value)
                    Bool_CijenaNarucena = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.Rows(int_Row).Cells("wkss_nar_naruceno").Value)

                    ' Only rows not yet ordered get a level price. Ordered rows keep theirs.
                    If Bool_CijenaNarucena = False Then

                        'ovdje dohvati cijenu prema nivou
                        Select Case Current_NivoCijenaIndexInto_rules
                            Case 1
                                Current_Double_CijenaMPR = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(int_ARTIKAL_ID_fk, "ar_cijena_popust")
                            Case 2
                                Current_Double_CijenaMPR = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(int_ARTIKAL_ID_fk, "ar_cijena_popust_2")
                            Case 3
                                Current_Double_CijenaMPR = modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(int_ARTIKAL_ID_fk, "ar_cijena_popust_3")
                        End Select

                        'izmjeni cijene u retku ako nije narucena
                        'provjeri koja se vrsta cijene ucitava na kartice
                        If varConfig_RAD_RACUNI.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = Enum_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA.PRIJE_POPUSTA Then
                            UltraGrid_Main_SET_ARTIKAL_CIJENA_GLAVNA(UltraGrid_Main.Rows(int_Row), Current_Double_CijenaMPR)
                        Else
                            UltraGrid_Main_SET_ARTIKAL_CIJENA_SA_POPUSTOM(UltraGrid_Main.Rows(int_Row), Current_Double_CijenaMPR)
                        End If
                    End If
                Next

            End If

            'OVA AKCIJA NE POTREBUJE RECALC


        Catch ex As Exception
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119774365" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' OPCIJA MORA BITI AKTIVIRANA
    ''' ACTION
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_UKUPNA_CIJENA()
        Try


            ' Setting the bill total is allowed only when this config option is enabled.
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS Then

                Dim Double_Total_Ukupno As Double = 0
                ' The bill's current total is offered as the starting value.
                Double_Total_Ukupno = mod_Input_INSERT_DOUBLE(v_Current_RACUN.Total_Ukupno, frm_keyboard_Msg_UNOS_UKUPNE_CIJENE_RACUNA, False)
                ' Cancelling leaves the bill unchanged and shows no message.
                If Double_Total_Ukupno = var_Enum_KEYBOARD_NR_CANCELED Then
                    Exit Sub
                End If

                ' A total of 0 is rejected. Otherwise it would give a 100% discount.
                If Double_Total_Ukupno = 0 Then
                    Dim MsgBox = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_TotalNeMozeBitiNula, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()
                    Exit Sub
                End If

                ' A total above the undiscounted total is rejected because it would give a
                ' negative discount.
                If Double_Total_Ukupno > Me.v_Current_RACUN.Total_Bez_Popusta Then
                    Dim MsgBox = New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_TotalNeMozeBitiVeciOdTotalaBezPopusta, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()
                    Exit Sub
                End If


                'kalkuliraj posotak u % tako da podijelis ukupan broj na postotak
                Dim Current_Total_Ukupno_X_frakcija2 As Double = 0
                Dim Popust_Postotak As Double = 0
                ' The percentage is worked back from the wanted total. With Total_Bez_Popusta 200
                ' and an entry of 150, 100 * 150 / 200 = 75, so Popust_Postotak = 100 - 75 = 25.
                ' The checks above reject 0 and anything above Total_Bez_Popusta, so a positive
                ' entry gives a percentage from 0 up to below 100. The percentage is then set on
                ' every row, ordered or not, whatever the ordered-items discount flag says.
                Current_Total_Ukupno_X_frakcija2 = 100 * Double_Total_Ukupno / v_Current_RACUN.Total_Bez_Popusta
                Popust_Postotak = 100 - Current_Total_Ukupno_X_frakcija2

                'sada postavi cijene svih stavki u stolu na popust
                UltraGrid_Main_SET_POPUST_POSTOTAK_ALL(Popust_Postotak)

                'ponovno rekalkuliraj totale
                v_Current_RACUN.Recalculate_TOTALS()

                Dim Current_Total_Ukupno_Difference As Double = 0

                Current_Total_Ukupno_Difference = Double_Total_Ukupno - v_Current_RACUN.Total_Ukupno

                'ureduj kontrole vrijednostima kartice
                ReDisplay_TotalValues()
                'aureduj iznos na display-u
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN2("", str_PT_UK, v_Current_RACUN.Total_Ukupno.ToString("####,##0.00"))

            Else
                'OBAVIJEST
                'PORUKA BOX
                Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox.ShowDialog()
            End If

        Catch ex As Exception
            ' Errors here are shown in a message box and written to the log, like the other
            ' actions.
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119768880" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' OPCIJA MORA BITI AKTIVIRANA
    ''' ACTION
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_KONOBAR_IZMJENA()

        Try


            'ova opcija štiti i DVA IZBORA 
            'OTVORI PONOVNO ISTI RACUN STOLA ZA ISTI STO
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA Then

                ' Reassigning the waiter requires at least one item on the bill.
                If v_Current_RACUN.Stavke_DView.Count <> 0 Then

                    'uzmi listu konobara
                    Dim KonobarObjList As cls_osn_KONOBAR_List = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
                    'biraj konobara
                    Dim SelectFormList_Konobar As New frm_Pub_LIST_SELECT_MEDIUM
                    SelectFormList_Konobar.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
                    SelectFormList_Konobar.SetData(KonobarObjList.Lista_DView)
                    SelectFormList_Konobar.ShowDialog()
                    'ovo ruši(gasi zeleni pravokutnik) unutrašnje kontrole
                    Me.Refresh()   'ovo funkcioniran samo ako je u formi samo Grid
                    Application.DoEvents()

                    'ažuriraj račun
                    If SelectFormList_Konobar.DialogResult = DialogResult.OK Then
                        ' All five waiter fields are copied from the same selected row so they
                        ' stay consistent with one another.
                        v_Current_RACUN.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectFormList_Konobar.sel_Row.Cells("kn_id_pk").Value)
                        v_Current_RACUN.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList_Konobar.sel_Row.Cells("kn_name").Value)
                        v_Current_RACUN.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList_Konobar.sel_Row.Cells("kn_oznaka").Value)
                        v_Current_RACUN.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList_Konobar.sel_Row.Cells("kn_status").Value)
                        v_Current_RACUN.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(SelectFormList_Konobar.sel_Row.Cells("kn_oib").Value)


                        'nakon toga napravi update konobar_tmp
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(v_Current_RACUN.ID, True, v_Current_RACUN.Konobar_ID, v_Current_RACUN.Stol_ID)

                        'uvijek oslobodi korištenje ovog konobara
                        v_Current_RACUN.Is_Used = False

                        ' Is_Used is set to False just above, so the whole bill is saved as no
                        ' longer in use by this screen. The header update with the new waiter
                        ' comes first.
                        var_DatabaseObject.DBase_Konobar_Update_OTVORENI_RACUN_ALL(v_Current_RACUN)

                        ' Leaves the bill and returns to the main screen. The caller therefore
                        ' must not touch the grid afterwards.
                        var_parentForm.UC_BPOS_START___M_A_I_N()
                    Else
                        ' When the waiter selection is cancelled, the bill stays open and the
                        ' entry row is set again.
                        UltraGrid_Main_NEW_ROW_CELL()
                    End If

                Else

                    'OBAVIJEST
                    'PORUKA BOX
                    Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                    MsgBox.ShowDialog()
                    ' Each exit path of this method that does not leave the bill sets the entry
                    ' row again. This is because the caller exits before doing it.
                    UltraGrid_Main_NEW_ROW_CELL()
                End If

            Else
                'OBAVIJEST
                'PORUKA BOX
                Dim MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                MsgBox.ShowDialog()
                UltraGrid_Main_NEW_ROW_CELL()
            End If

        Catch ex As Exception
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119762481" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This changes only the in-memory bill and the table label. Nothing is written to the database
    ''' in this method.
    ''' </summary>
    Public Sub StartSelectedOption_AKCIJE_RACUN_STOL_IZMJENA()
        Try

            'forma traži  novi stol
            Dim Form_Select_Stol As New frm_Konobar_STOL_SELECT(varConfig_RAD_OSNOVNO, Enum_SelectTable.IZMJENA_STOLA_ZA_RACUN)
            ' The current bill is passed along with the terraces and tables so the form can offer
            ' a new table for this bill.
            Form_Select_Stol.SetData(var_TeraseStoloviObj, v_Current_RACUN)
            Form_Select_Stol.ShowDialog()
            If Form_Select_Stol.DialogResult = DialogResult.OK Then
                v_Current_RACUN.Stol_ID = Form_Select_Stol.New_Stol_ID
                v_Current_RACUN.Stol_Number = Form_Select_Stol.New_Stol_Oznaka
                v_Current_RACUN.Stol_Name = Form_Select_Stol.New_Stol_Name

                'pokaži odabrani sto
                lbl_table.Text = v_Current_RACUN.Stol_Number
            End If


        Catch ex As Exception
            Dim messageBoxForm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            messageBoxForm.ShowDialog()
            mod_log_ErrorFileWrite("250119770066" & vbNewLine & ex.ToString)
        End Try
    End Sub



#End Region

End Class
