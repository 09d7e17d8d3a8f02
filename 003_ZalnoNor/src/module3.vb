''' <summary>
''' Holds Croatian user-interface texts for fiscalization and e-invoice screens, and decides how a
''' bill is fiscalized. mod_datatables_get_OPCIJE_TIP_FISKALIZACIJE builds a selectable list of
''' fiscalization types from the string fields. mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA reads a
''' bill's payment main category and its company and customer IDs to choose one of the
''' Enum_TIP_FISKALIZACIJE values. For category 3 it also reads the global VAT flag in
''' mod_CONFIGURATION. Errors in every function are written to the error log file instead of being
''' raised.
''' </summary>
Public Module Module3

    ''' <summary>
    ''' These are Public fields rather than constants, so any code can reassign them at run time.
    ''' The table builders below read them when called, so a changed text appears in tables built
    ''' afterwards.
    ''' </summary>
    Public str_ZAKLJUCAK_GOTOVINA As String = "ZAKLJUČAK GOTOVINA"
    Public str_ZAKLJUCAK_KARTICA As String = "ZAKLJUČAK KARTICA"

    Public str_F_ZAKLJUCAK_GOTOVINA As String = "Zaključak GOTOVINA"
    Public str_F_ZAKLJUCAK_KARTICE As String = "Zaključak KARTICE"

    Public str_Btn_ZAKLJUCAK_GOTOVINA As String = "ZAKLJ. GOTOV."
    Public str_Btn_ZAKLJUCAK_KARTICA As String = "ZAKLJ. KARTICA"

    Public str_CustomOption_ZAKLJUCAK_GOTOVINA As String = "ZAKLJUČAK GOTOVINA"
    Public str_CustomOption_ZAKLJUCAK_KARTICA As String = "ZAKLJUČAK KARTICA"

    Public str_frmUserTools_Option_ZakljucakGotovina As String = "Zaključak računa GOTOVINA"
    Public str_frmUserTools_Option_ZakljucakKartica As String = "Zaključak računa KARTICA"

    Public str_PT_FISKAL As String = "Fiskal:"
    Public str_frmPrintA4_lbl_FISKALIZACIJA As String = "Fiskalizacija:"
    Public str_PRINT_FISKALIZACIJA As String = "Fiskalizacija:"
    Public str_GridHeader_F As String = "F"
    Public str_PT_TIP_FISKALIZACIJE As String = "Tip fiskalizacije:"

    Public str_NEPOZNATI_POSREDNIK As String = "NEPOZNATI POSREDNIK"
    Public str_UC_Konobar_GridHeader_KPD As String = "KPD"
    Public str_PT_E_RACUN_IDENTIFIKATOR As String = "E-Račun identifikator:"
    Public str_PT_E_RACUN_POSREDNIK As String = "E-Račun posrednik:"
    Public str_GridHeader_FISK_ID As String = "FiskID"
    Public str_GridHeader_NARUDZBENICA As String = "Narudžbenica"
    Public str_GridHeader_POSREDNIK As String = "Posrednik"
    Public str_Btn_API_KEY As String = "API Key"
    Public str_PT_API_KEY As String = "API Key:"
    Public str_frmVisePlacanja_MsgBox_Error_BezgotovinskoNotAllowed As String = "Zaključak računa nije dozvoljen. Kod više plaćanja za račun nije dozvoljen odabir Transakcijskog plaćanja!"

    Public str_UC_Admin_tool_man_E_RACUNI_TRANS_RACUNI_ZA_TVRTKE As String = "Transakcijski računi za tvrtke"

    Public strMAIN_BrojNefiskERacuna_NE_POSTOJI As String = "Svi ERačuni su poslani"
    Public strMAIN_BrojNefiskERacuna_POSTOJI As String = "Postoje ERacuni na čekanju"
    Public str_Btn_SLANJE_E_RACUNA As String = "Slanje E-Računa"
    Public str_UC_Admin_tool_man_E_RACUNI_PERIOD As String = "Lista svih E-Računa za period"
    Public str_UC_Admin_tool_man_E_RACUNI_CEKANJE As String = "E-računi u čekanju na slanje"
    Public str_UC_Admin_tool_man_E_RACUNI As String = "E-Računi"

    Public str_SortBy_BROJU_RACUNA As String = "Po broju računa"
    Public str_SortBy_PLACANJA As String = "Po plaćanju"

    Public str_UC_Admin_tool_ser_DOD_IZVJ As String = "Dodatni izvještaji"
    Public str_Btn_ODABERI_R1_TVRTKA As String = "Odaberi (R1 TVRTKA)"
    Public str_Btn_ODABERI_R1_OSOBA As String = "Odaberi (R1 OSOBA)"
    Public str_frmPaymentTypeInfo_Caption As String = "Odaberi vrstu plaćanja"
    Public str_frmPaymentTypeInfo_FOption_1 As String = "ENTER - Odaberi"
    Public str_frmPaymentTypeInfo_FOption_2 As String = "F8 - Odaberi (R1 TVRTKA)"
    Public str_frmPaymentTypeInfo_FOption_3 As String = "F11 - Odaberi (R1 OSOBA)"
    Public str_frmPaymentTypeInfo_FOption_4 As String = "ESC - Odustani"

    Public frm_Eracun_Eposl_RacunStatus_Lbl_Main As String = "STATUS E RAČUNA"
    Public frm_Eracun_Eposl_RacunStatus_Foption As String = "ESC - Izlaz"

    Public frm_EPoslovanje_Wait_LblMain_STATUS_RACUNA As String = "DOHVAĆANJE STATUSA E-RAČUNA U TIJEKU..."
    Public frm_EPoslovanje_Wait_LblMain_LISTA_ULAZNIH_RACUNA As String = "DOHVAĆANJE LISTE ULAZNIH E-RAČUNA U TIJEKU..."
    Public frm_EPoslovanje_Wait_LblMain_LISTA_IZLAZNIH_RACUNA As String = "DOHVAĆANJE LISTE IZLAZNIH E-RAČUNA U TIJEKU..."
    Public frm_EPoslovanje_Wait_LblMain_PROVJERA_VEZE As String = "PROVJERA VEZE SA POSREDNIKOM E-RAČUNA U TIJEKU..."
    Public frm_EPoslovanje_Wait_LblMain_GET_XML As String = "DOHVAĆANJE DETALJA E-RAČUNA U TIJEKU..."
    Public frm_EPoslovanje_Wait_LblMain_SLANJE_RACUNA As String = "SLANJE E-RAČUNA U TIJEKU..."

    Public frm_Eposlovanje_ListaUlEracuna_LblMain As String = "LISTA ULAZNIH E RAČUNA"
    Public frm_Eposlovanje_ListaUlEracuna_Fopt As String = "F2 - Redoslijed    F4 - Kreiranje eksterne primke    ENTER - Detalji    ESC - Izlaz"
    Public frm_Eposlovanje_ListaUlEracuna_MsgBox_DohvacanjeDetaljaAsk As String = "Dohvaćanje detalja odabranog E-Računa?"
    Public frm_Eposlovanje_ListaUlEracuna_MsgBox_DohvacanjeXMLAsk As String = "Dohvaćanje odabranog ERačuna za uvoz u ZalnoNor?"
    Public frm_Eposlovanje_ListaUlEracuna_MsgBox_NoItemSelectedError As String = "Akcija nije dozvoljena! Nije odabran ni jedan ERačun u listi!"

    Public frm_Eposlovanje_ListaIzlEracuna_LblMain As String = "LISTA IZLAZNIH E RAČUNA"
    Public frm_Eposlovanje_ListaIzlEracuna_Fopt As String = "F2 - Redoslijed    ENTER - Detalji    ESC - Izlaz"
    Public frm_Eposlovanje_ListaIzlEracuna_MsgBox_DohvacanjeDetaljaAsk As String = "Dohvaćanje detalja odabranog E-Računa?"
    Public frm_Eposlovanje_ListaIzlEracuna_MsgBox_NoItemSelectedError As String = "Akcija nije dozvoljena! Nije odabran ni jedan ERačun u listi!"

    Public frm_Ser_SpecTG_Caption As String = "FILTRIRANA TOUCH SCREEN GRUPA"
    Public frm_Ser_SpecTG_Description_1 As String = "ZalnoNor nudi opciju prikaza samo jedne (filtrirane) Touch screen grupe u dijelu rada za djelatnika."
    Public frm_Ser_SpecTG_Description_2 As String = "Korištenjem ove opcije u dijelu rada za djelatnika, opcija DODAVANJE ARTIKLA i UNOS ŠIFRE nije aktivna."
    Public frm_Ser_SpecTG_Foptions_1 As String = "F5 - Odaberi Touch Screen Grupu"
    Public frm_Ser_SpecTG_Foptions_2 As String = "F8 - Poništi Touch Screen Grupu    Esc - Izlaz"

    Public str_GridHeader_UNESEN As String = "Unesen"
    Public str_GridHeader_MODIFICIRAN As String = "Modificiran"
    Public str_GridHeader_ID_DOKUMENTA As String = "ID dok."
    Public str_GridHeader_TIP_DOKUMENTA As String = "Tip dok."
    Public str_GridHeader_IZDAN As String = "Izdan"
    Public str_GridHeader_VALUTA As String = "Valuta"
    Public str_GridHeader_DOBAVLJAC_NAZIV As String = "Dobavljač naziv"
    Public str_GridHeader_DOBAVLJAC_OIB As String = "Dobavljač OIB"
    Public str_GridHeader_KUPAC_NAZIV As String = "Kupac naziv"
    Public str_GridHeader_KUPAC_OIB As String = "Kupac OIB"
    Public str_PT_IZDAN As String = "Izdan:"
    Public str_PT_UNESEN As String = "Unesen:"
    Public str_PT_MODIFICIRAN As String = "Modificiran:"
    Public str_PT_ID_DOKUMENTA As String = "ID dokumenta:"
    Public str_PT_TIP_DOKUMENTA As String = "Tip dokumenta:"
    Public str_PT_VALUTA As String = "Valuta:"
    Public str_PT_KUPAC_OIB As String = "Kupac OIB:"
    Public str_PT_POVIJEST_STATUSA As String = "Povijest statusa:"
    Public str_SortBy_KUPAC As String = "Po kupcu"
    Public str_RAZDOBLJE As String = "Razdoblje:"
    Public str_BEZ_FISKALIZACIJE As String = "BEZ FISKALIZACIJE"
    Public str_FISKALIZACIJA_1 As String = "FISKALIZACIJA 1"
    Public str_FISKALIZACIJA_2 As String = "FISKALIZACIJA 2"
    Public str_PT_FISKALIZACIJA As String = "Fiskalizacija:"

    ''' <summary>
    ''' Builds a two-column lookup (Index Int32, Name String) with rows 0, 1 and 2 for no
    ''' fiscalization, type 1 and type 2. If an exception occurs, it is logged under a fixed code
    ''' and the table is still returned, possibly with fewer rows.
    ''' </summary>
    Public Function mod_datatables_get_OPCIJE_TIP_FISKALIZACIJE() As DataTable

        Dim DatatableOBJ As New DataTable
        Try
            DatatableOBJ.Columns.Add("Index", System.Type.GetType("System.Int32"))
            DatatableOBJ.Columns.Add("Name", System.Type.GetType("System.String"))

            DatatableOBJ.Rows.Add(0, str_BEZ_FISKALIZACIJE)
            DatatableOBJ.Rows.Add(1, str_FISKALIZACIJA_1)
            DatatableOBJ.Rows.Add(2, str_FISKALIZACIJA_2)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
        End Try

        Return DatatableOBJ

    End Function

    ''' <summary>
    ''' Maps a payment main category to a yes/no fiscalization answer: 1, 2, 5 and 7 give True,
    ''' while 3 and any other value give False. The String parameter is compared with Integer cases,
    ''' so VB converts it to a number for each test. Text that cannot be converted, such as "abc",
    ''' throws, is logged in the Catch and also gives False.
    ''' </summary>
    Public Function mod_fiskalizacija_IS_PAY_TYPE_FOR_FISKALIZACIJA_OLDDDD(ByVal PayType_CatID As String) As Boolean

        Try

            Select Case PayType_CatID

                Case 1

                    Return True

                Case 2

                    Return True

                Case 3

                    Return False

                Case 5 'bonsbatu

                    Return True

                Case 7 'novo

                    Return True

                Case Else

                    Return False

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56473455450645" & vbNewLine & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The members are -1, 1 and 2, so the zero value of this type matches none of them.
    ''' </summary>
    Public Enum Enum_TIP_FISKALIZACIJE

        BEZ_FISKALIZACIJE = -1

        FISKALIZACIJA_1 = 1

        FISKALIZACIJA_2 = 2

    End Enum


    ''' <summary>
    ''' Numbers three e-invoice list kinds 0 to 2, in the same order as the admin captions for the
    ''' period list, the waiting list and the company transaction accounts.
    ''' </summary>
    Public Enum Enum_ERACUN_LIST

        SVI_RACUNI_U_PERIODU = 0

        RACUNI_U_CEKANJU = 1

        SVI_RACUNI_ZA_TVRTKE = 2

    End Enum


    ''' <summary>
    ''' Chooses the fiscalization type from the bill's payment main category. Only category 3 looks
    ''' further, at Racun_Tvrtka_OIB, Racun_Tvrtka_ID, Racun_Narucitelj_ID and the configured VAT
    ''' flag. An ID of -1 is treated as not set.
    ''' </summary>
    Public Function mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(ByVal InObj As cls_main_RACUN) As Enum_TIP_FISKALIZACIJE

        Try

            ' Categories 1, 2, 5 and 7 always give type 1, category 3 is decided by the buyer data
            ' below, and every other value gives no fiscalization.
            Select Case InObj.Racun_Placanje_MainCategory_ID

                Case 1

                    Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

                Case 2

                    Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

                Case 3

                    ' Uses And rather than AndAlso, so both tests are always evaluated. Only a
                    ' non-empty company OIB together with a set company ID reaches the VAT check.
                    ' Example: OIB filled, Tvrtka_ID 4 and v_U_Sustavu_PDV True give
                    ' FISKALIZACIJA_2, while the same bill with the flag False gives
                    ' BEZ_FISKALIZACIJE.
                    If Not InObj.Racun_Tvrtka_OIB = "" And Not InObj.Racun_Tvrtka_ID = -1 Then

                        If mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_U_Sustavu_PDV Then

                            Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_2

                        Else

                            Return Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE

                        End If

                    ElseIf InObj.Racun_Tvrtka_OIB = "" And Not InObj.Racun_Tvrtka_ID = -1 Then 'zato sto se obicni narucitelji spremaju kao tvrtke

                        ' A set company ID with an empty OIB never reaches the VAT check and
                        ' always returns no fiscalization.
                        Return Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE

                    ElseIf Not InObj.Racun_Narucitelj_ID = -1 Then 'fizicke osobe

                        ' Reached only when the company ID is -1 and a Narucitelj ID is set. It
                        ' returns the same value as the fall-through below.
                        Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

                    End If

                    ' Category 3 bills where neither company nor Narucitelj ID is set land here,
                    ' including a filled OIB with company ID -1. Example: Tvrtka_ID -1 and
                    ' Narucitelj_ID -1 give FISKALIZACIJA_1.
                    Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

                Case 5 'bonsbatu

                    Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

                Case 7 'novo

                    Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1

                Case Else

                    Return Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56473455450645" & vbNewLine & ex.ToString)
            ' Nothing converts to the enum's zero value, which is not -1, 1 or 2, so comparisons
            ' against the named members all fail. A Nothing bill also ends here, because reading
            ' its properties throws. The log code is the same one used by the function above.
            Return Nothing
        End Try

    End Function

End Module
