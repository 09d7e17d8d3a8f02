''' <summary>
''' Holds Croatian user-interface texts for customer entry, print and fiscal settings, and the PDV
''' tax group form, plus tax and e-invoice lookup data. It builds an empty schema for bill item tax
''' totals, a table of twelve e-invoice business process codes, and a table of four tax types. A
''' matching ID-to-name function returns the same strings as the tax type table.
''' Set_FISKALIZACIJA2_Active reads the global VAT flag and shows or hides the e-invoice indicators
''' and admin list tools on the main form to match it.
''' </summary>
Module Module4

    Public str_frmNarucitelji_Keyboard_ADDRESS_NUMER As String = "Upišite broj adrese osobe."
    Public str_frmNarucitelji_Keyboard_POSTANSKI_BROJ As String = "Upišite poštanski broj."
    Public str_frmNarucitelji_Keyboard_DRZAVA As String = "Upišite državu osobe."
    Public str_frmNarucitelji_Keyboard_POREZNI_BROJ As String = "Upišite porezni broj osobe."
    Public str_GridHeader_POR_BROJ As String = "Por.broj"
    Public str_GridHeader_DRZAVA As String = "Država"

    Public str_Podes_IzgledPonude_LblStat_SHOW_IMAGE_BARCODE_main As String = "ISPIS SLIKE HUB3 BAR KODA"
    Public str_Podes_IzgledPonude_LblStat_SHOW_IMAGE_BARCODE_desc As String = "Da li se ispisuje HUB3 barkod preko kojeg je moguće vršiti plaćanje Foto nalogom (zahtjeva IBAN broj u licenci korisnika)."

    Public str_Podes_FiskSettings_LblStat_TEXT_POREZNE_OBVEZE_main As String = "TEKST POREZNE OBVEZE"
    Public str_Podes_FiskSettings_LblStat_TEXT_POREZNE_OBVEZE_desc As String = "Tekst porezne obveze koji se prikazuje na ispisu računa. Ukoliko tekst nije definiran, program automatski ispisuje klasičan tekst u ovisnosti da li je korisnik u sustavu PDV-a ili ne."
    Public str_Podes_FiskSettings_LblStat_PLACANJE_PO_NAKNADI_main As String = "PLAĆANJE PO NAKNADI"
    Public str_Podes_FiskSettings_LblStat_PLACANJE_PO_NAKNADI_desc As String = "Opcija za korisnike čiji je obračun PDV-a po naplaćenim naknadama tj. metoda gdje se obračunava PDV kada se naknada za robu ili uslugu naplaćuje od kupca."

    Public str_frmPrintA4_lbl_DATUM_ISPORUKE As String = "Datum isporuke:"

    Public str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA_main As String = "NARUDŽBA UKUPNA - Stavke u 2 reda"
    Public str_Podes_IzgledNarudzbe_LblStat_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA_desc As String = "Da li se stavke ukupne narudžbe ispisuju u 2 reda."

    Public str_Btn_IZUZECE_OD_PRIMANJA_ERACUNA As String = "Izuzeće od primanja ERačuna"
    Public str_CustomOption_NAPOMENA_STAVKE As String = "NAPOMENA STAVKE"
    Public str_UC_Admin_tool_man_E_RACUNI_POSREDNIK As String = "Posrednik za izdavanje E-Računa"
    Public str_NAP_STAVKE As String = "NAP. STAVKE"
    Public str_F_NAPOMENA_STAVKA As String = "Nap. stavke"
    Public str_Btn_NAP_STAVKE As String = "NAP. STAVKE"
    Public str_PRINT_DatumIsporuke As String = "Datum isporuke"
    Public str_Btn_KREIRAJ_UBL_XML As String = "Kreiraj UBL XML datoteku"
    Public str_PT_NADNEVAK_ISPORUKE As String = "Nadnevak isporuke:"

    Public frm_PostRada_Racuni_lbl_stat_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA_main As String = "TRANSAKCIJSKI RAČUN ODABIR DATUMA DOSTAVE I DOSPIJEĆA"
    Public frm_PostRada_Racuni_lbl_stat_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA_desc As String = "Da li se prilikom zaključka transakcijskog računa prikazuje opcija za odabir datuma dostave i dospijeća."

    Public str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_E_RACUN_POSREDNIK As String = "ERačun posrednik"
    Public str_UC_Konobar_Btn_POPUST_NA_RACUN As String = "POPUST NA RAČUN"

    Public str_PRINT_Caption_KONTROLNI As String = "KONTROLNI"
    Public str_PRINT_Caption_ISPIS As String = "ISPIS"
    Public str_PT_TIP_POREZA As String = "Tip poreza:"
    Public str_PT_TEKST_POREZNE_OBVEZE As String = "Tekst porezne obveze:"

    Public str_frmPDVGroup_Foptions_Default_1 As String = "ENTER - Nastavak"
    Public str_frmPDVGroup_Foptions_Default_2 As String = "F9 - Prihvati izmjene    ESC - Odustani"
    Public str_frmPDVGroup_Foptions_Select_1 As String = "ENTER - Nastavak    F4 - Odaberi"
    Public str_frmPDVGroup_Foptions_Select_2 As String = "F9 - Prihvati izmjene    ESC - Odustani"
    Public str_frmPDVGroup_Caption_PDV_New As String = "Dodavanje nove PDV grupe"
    Public str_frmPDVGroup_Caption_PDV_Edit As String = "Izmjena PDV grupe"
    Public str_frmPDVGroup_Keyboard_POSTOTAK As String = "Upišite postotak porezne grupe."
    Public str_frmPDVGroup_MsgBox_Error_EMPTY_NAME As String = "Akcija nije dozvoljena! Definirajte naziv PDV grupe!"
    Public str_frmPDVGroup_Keyboard_NAZIV As String = "Unesite naziv porezne grupe."
    Public str_frmPDVGroup_Keyboard_TEKST_POREZNE_OBVEZE As String = "Unesite tekst porezner obveze."
    Public str_POREZNA_STOPA As String = "POREZNA STOPA"
    Public str_OSLOBODENJE As String = "OSLOBOĐENJE"
    Public str_NE_PODLIJEZE_OPOREZIVANJU As String = "NE PODLIJEŽE OPOREZIVANJU"
    Public str_PROLAZNA_STAVKA As String = "PROLAZNA STAVKA"

    Sub nesto()

    End Sub

    ''' <summary>
    ''' Returns an empty table that only defines columns named after the tax group fields. The
    ''' foreign key and type are Int32, the name and tax obligation text are String, and the
    ''' percentage, base and PDV amount are Double. There is no Try, so any failure reaches the
    ''' caller.
    ''' </summary>
    Public Function mod_datatables_empty_Get_RACUN_STAVKE_POREZI() As DataTable

        Dim DATA_NOVI_OBJ As New System.Data.DataTable
        DATA_NOVI_OBJ.Columns.Add("rs_gpdv_id_fk", System.Type.GetType("System.Int32"))
        DATA_NOVI_OBJ.Columns.Add("gpdv_type", System.Type.GetType("System.Int32"))
        DATA_NOVI_OBJ.Columns.Add("gpdv_name", System.Type.GetType("System.String"))
        DATA_NOVI_OBJ.Columns.Add("gpdv_text_porezne_obveze", System.Type.GetType("System.String"))
        DATA_NOVI_OBJ.Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))
        DATA_NOVI_OBJ.Columns.Add("gpdv_osnovica", System.Type.GetType("System.Double"))
        DATA_NOVI_OBJ.Columns.Add("PDV", System.Type.GetType("System.Double"))
        Return DATA_NOVI_OBJ

    End Function

    ''' <summary>
    ''' Builds a lookup of twelve e-invoice business processes. Index runs from 1 to 12, Oznaka is
    ''' "P" followed by the same number, and Name holds the Croatian description. On an exception it
    ''' logs under the same code as the other table builders and returns the partly filled table.
    ''' </summary>
    Public Function mod_datatables_get_ERACUN_POSLOVNI_PROCESI() As DataTable

        Dim DatatableOBJ As New DataTable
        Try
            DatatableOBJ.Columns.Add("Index", System.Type.GetType("System.Int32"))
            DatatableOBJ.Columns.Add("Oznaka", System.Type.GetType("System.String"))
            DatatableOBJ.Columns.Add("Name", System.Type.GetType("System.String"))

            DatatableOBJ.Rows.Add(1, "P1", "Izdavanje računa za isporuke robe i usluga prema narudžbenicama, na temelju ugovora.")
            DatatableOBJ.Rows.Add(2, "P2", "Periodično izdavanje računa za isporuke robe i usluga na temelju ugovora.")
            DatatableOBJ.Rows.Add(3, "P3", "Izdavanje računa za isporuku prema samostalnoj narudžbenici.")
            DatatableOBJ.Rows.Add(4, "P4", "Plaćanje unaprijed(avansno plaćanje).")
            DatatableOBJ.Rows.Add(5, "P5", "Plaćanje na licu mjesta.")
            DatatableOBJ.Rows.Add(6, "P6", "Plaćanje prije isporuke, na temelju narudžbenice.")
            DatatableOBJ.Rows.Add(7, "P7", "Izdavanje računa s referencama na otpremnicu.")
            DatatableOBJ.Rows.Add(8, "P8", "Izdavanje računa s referencama na otpremnicu i primku.")
            DatatableOBJ.Rows.Add(9, "P9", "Odobrenja ili računi s negativnim iznosima uključujući i povrat prazne ambalaže.")
            DatatableOBJ.Rows.Add(10, "P10", "Izdavanje korektivnog računa (storniranje ili ispravak računa).")
            DatatableOBJ.Rows.Add(11, "P11", "Izdavanje djelomičnoga i konačnog računa.")
            DatatableOBJ.Rows.Add(12, "P12", "Samoizdavanje računa.")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
        End Try

        Return DatatableOBJ

    End Function

    ''' <summary>
    ''' Lists tax types 1 to 4. Get_TIP_POREZA_NAME_BY_ID maps the same IDs to the same strings, so
    ''' adding or renumbering a type means changing both.
    ''' </summary>
    Public Function mod_datatables_get_TIPOVI_POREZA() As DataTable

        Dim DatatableOBJ As New DataTable
        Try
            DatatableOBJ.Columns.Add("Index", System.Type.GetType("System.Int32"))
            DatatableOBJ.Columns.Add("Name", System.Type.GetType("System.String"))

            DatatableOBJ.Rows.Add(1, str_POREZNA_STOPA)
            DatatableOBJ.Rows.Add(2, str_OSLOBODENJE)
            DatatableOBJ.Rows.Add(3, str_NE_PODLIJEZE_OPOREZIVANJU)
            DatatableOBJ.Rows.Add(4, str_PROLAZNA_STAVKA)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
        End Try

        Return DatatableOBJ

    End Function

    ''' <summary>
    ''' Returns an empty string for any ID outside 1 to 4, including 0 and negative values, instead
    ''' of throwing.
    ''' </summary>
    Public Function Get_TIP_POREZA_NAME_BY_ID(ByVal inID As Integer) As String

        Select Case inID

            Case 1 : Return str_POREZNA_STOPA
            Case 2 : Return str_OSLOBODENJE
            Case 3 : Return str_NE_PODLIJEZE_OPOREZIVANJU
            Case 4 : Return str_PROLAZNA_STAVKA

            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Has no Try, so a missing main form, user control or toolbar tool raises the exception to the
    ''' caller. memfrm_frmMain and its four user controls must already exist when this runs.
    ''' </summary>
    Public Sub Set_FISKALIZACIJA2_Active()

        ' Both branches set the same four labels and two toolbar tools, so afterwards their
        ' visibility matches the flag. The flag is read only at this point, so the sub has to be
        ' called again whenever the flag changes.
        If mod_CONFIGURATION.varConfig_FISKALIZACIJA.v_U_Sustavu_PDV Then

            memfrm_frmMain.UC_Admin.lbl_nefiskal_eracuni_info.Visible = True
            memfrm_frmMain.UC_Konobar.lbl_nefiskal_eracuni_info.Visible = True
            memfrm_frmMain.UC_Konobar_TOUCH.lbl_nefiskal_eracuni_info.Visible = True
            memfrm_frmMain.UC_Login.lbl_nefiskal_eracuni_info.Visible = True

            ' The tools are looked up by string key, and these keys must match the keys defined on
            ' UC_Admin's toolbar manager.
            memfrm_frmMain.UC_Admin.UltraToolbarsManager.Tools("tool_manag_e_racuni_lista_cekanje").SharedProps.Visible = True
            memfrm_frmMain.UC_Admin.UltraToolbarsManager.Tools("tool_manag_e_racuni_lista_bpos").SharedProps.Visible = True

        Else

            memfrm_frmMain.UC_Admin.lbl_nefiskal_eracuni_info.Visible = False
            memfrm_frmMain.UC_Konobar.lbl_nefiskal_eracuni_info.Visible = False
            memfrm_frmMain.UC_Konobar_TOUCH.lbl_nefiskal_eracuni_info.Visible = False
            memfrm_frmMain.UC_Login.lbl_nefiskal_eracuni_info.Visible = False

            memfrm_frmMain.UC_Admin.UltraToolbarsManager.Tools("tool_manag_e_racuni_lista_cekanje").SharedProps.Visible = False
            memfrm_frmMain.UC_Admin.UltraToolbarsManager.Tools("tool_manag_e_racuni_lista_bpos").SharedProps.Visible = False

        End If

    End Sub

End Module
