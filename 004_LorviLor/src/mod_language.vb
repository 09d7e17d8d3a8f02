''' <summary>
''' Holds the program's Croatian user-interface text as Public String fields, grouped by name
''' prefix: two company fields, PT field labels, Headline window titles, GridHeader column captions,
''' Btn button captions, MsgBox texts, FrmWait progress texts and LblStat statistic labels. The
''' fields are variables, not constants, so any code can reassign one at run time and every later
''' reader sees the new text. Nothing here formats or combines the texts.
''' </summary>
Public Module mod_language

    '  LANRERA

    Public str_Lanrera_DORLAVIO_DOO As String = "Dorlavio d.o.o."
    ''' <summary>
    ''' This field and the one above hold company details rather than interface wording.
    ''' </summary>
    Public str_Lanrera_DORLAVIO_WEB As String = "www.dorlavio-st.example"

    ''' <summary>
    ''' Ends in a colon with no trailing space, so a count appended directly would touch the colon;
    ''' any separator has to be added where the text is combined.
    ''' </summary>
    Public str_Lanrera_GRID_COUNT As String = "Broj stavki u listi:"
    ''' <summary>
    ''' Upper case with the letter Đ. Like Š, Č and Ž elsewhere in this module, it only survives if
    ''' the source file is saved in an encoding that keeps these letters.
    ''' </summary>
    Public str_Lanrera_Status_NEOBRADENO As String = "NEOBRAĐENO"

    ''' <summary>
    ''' PT labels all end with a colon. Several repeat wording found in GridHeader fields, such as
    ''' Partner, Saldo and Datum, but the two groups are separate fields and changing one does not
    ''' touch the other.
    ''' </summary>
    Public str_Lanrera_PT_PARTNER As String = "Partner:"
    Public str_Lanrera_PT_OIB As String = "OIB:"
    Public str_Lanrera_PT_DUG As String = "Dug:"
    Public str_Lanrera_PT_POTRAZIVANJE As String = "Potraživanje:"
    Public str_Lanrera_PT_SALDO As String = "Saldo:"

    Public str_Lanrera_PT_SIFRA As String = "Šifra:"
    Public str_Lanrera_PT_BROJ_RACUNA As String = "Broj računa:"
    Public str_Lanrera_PT_DATUM As String = "Datum:"
    Public str_Lanrera_PT_DATUM_DOSPJECA As String = "Datum dospijeća:"
    Public str_Lanrera_PT_DATUM_KNJIZENJA As String = "Datum knjiženja:"
    Public str_Lanrera_PT_DATUM_ISPORUKE As String = "Datum isporuke:"
    Public str_Lanrera_PT_PRIMATELJ As String = "Primatelj:"
    Public str_Lanrera_PT_SKLADISTE As String = "Skladište:"
    ''' <summary>
    ''' This label is abbreviated, while the matching grid caption
    ''' str_Lanrera_GridHeader_KOMERCIJALIST spells the word out.
    ''' </summary>
    Public str_Lanrera_PT_KOMERC As String = "Komerc.:"
    Public str_Lanrera_PT_OPERATER As String = "Operater:"
    Public str_Lanrera_PT_OSNOVICA As String = "Osnovica:"
    Public str_Lanrera_PT_PDV As String = "PDV:"
    Public str_Lanrera_PT_UKUPNO As String = "Ukupno:"
    Public str_Lanrera_PT_PRIMATELJ_NAZIV As String = "Primatelj naziv:"
    Public str_Lanrera_PT_DOKUMENT As String = "Dokument:"
    Public str_Lanrera_PT_TELEFON As String = "Telefon:"
    Public str_Lanrera_PT_EMAIL As String = "Email:"
    Public str_Lanrera_PT_NACIN_POTVRDE_NARUDZBE As String = "Način potvrde narudžbe:"
    Public str_Lanrera_PT_TRAZENI_DATUM_ISPORUKE As String = "Traženi datum isporuke:"
    Public str_Lanrera_PT_NAPOMENA As String = "Napomena:"
    ''' <summary>
    ''' These four counters cover entries, duplicates, items outside the business year and errors;
    ''' the LblStat texts at the end of the module cover similar totals with longer wording.
    ''' </summary>
    Public str_Lanrera_PT_BROJ_UNOSA As String = "Broj unosa:"
    Public str_Lanrera_PT_BROJ_DUPLIKATA As String = "Broj duplikata:"
    Public str_Lanrera_PT_BROJ_IZVAN_POSL_GODINE As String = "Broj izvan poslovne godine:"
    Public str_Lanrera_PT_BROJ_GRESAKA As String = "Broj grešaka:"

    ''' <summary>
    ''' Headline texts are all upper case. Most start with LANRERA, but this connection title and
    ''' the detail and result titles (product image, invoice details, order result, JSON example) do
    ''' not.
    ''' </summary>
    Public str_Lanrera_Headline_POVEZIVANJE_NA_EKSTERNI_SUSTAV As String = "POVEZIVANJE NA EKSTERNI SUSTAV"
    Public str_Lanrera_Headline_ARTIKLI As String = "LANRERA ARTIKLI"
    Public str_Lanrera_Headline_ARTIKLI_AKCIJE As String = "LANRERA ARTIKLI - AKCIJE"
    Public str_Lanrera_Headline_ARTIKLI_DOSTUPNOST As String = "LANRERA ARTIKLI - DOSTUPNOST NA SKLADIŠTU"
    Public str_Lanrera_Headline_ARTIKLI_ASORTIMANI As String = "LANRERA ARTIKLI - ASORTIMANI"
    ''' <summary>
    ''' Despite ARTIKLI in the field name, the text titles a partner's list of delivery places; the
    ''' matching button caption is str_Lanrera_Btn_PARTNER_DOSTAVNA_MJESTA.
    ''' </summary>
    Public str_Lanrera_Headline_ARTIKLI_DOSTAVNA_MJESTA As String = "LANRERA PARTNER - POPIS DOSTAVNIH MJESTA"
    Public str_Lanrera_Headline_ARTIKLI_STATUSI As String = "LANRERA ARTIKLI - STATUSI"
    Public str_Lanrera_Headline_ARTIKLI_SLIKE As String = "LANRERA ARTIKLI - SLIKE"
    Public str_Lanrera_Headline_ARTIKAL_SLIKA As String = "SLIKA ARTIKLA"
    Public str_Lanrera_Headline_PARTNER_IOS As String = "LANRERA PARTNER - IOS"
    Public str_Lanrera_Headline_PARTNER_FAKTURE As String = "LANRERA PARTNER - FAKTURE"
    Public str_Lanrera_Headline_PARTNER_FAKTURA_DETALJI As String = "DETALJI FAKTURE"
    Public str_Lanrera_Headline_SKLADISTA As String = "LANRERA SKLADIŠTA"
    Public str_Lanrera_Headline_NARUDZBA_REZULTAT As String = "REZULTAT SLANJA NARUDŽBE"
    ''' <summary>
    ''' Title for a JSON sample of an order to send, paired with the
    ''' str_Lanrera_Btn_NARUDZBA_PRIMJER caption.
    ''' </summary>
    Public str_Lanrera_Headline_NARUDZBA_PRIMJER As String = "JSON PRIMJER ZA SLANJE NARUDŽBE"


    ''' <summary>
    ''' GridHeader captions have no trailing colon and often use abbreviated forms with periods, for
    ''' example Dat.računa for the invoice date.
    ''' </summary>
    Public str_Lanrera_GridHeader_DAT_RACUNA As String = "Dat.računa"
    Public str_Lanrera_GridHeader_DAT_DOSPJECA As String = "Dat.dospijeća"
    Public str_Lanrera_GridHeader_R_DAT_ZAD_UPL As String = "Dat.zad.upl."
    Public str_Lanrera_GridHeader_DUG As String = "Dugovanje"
    Public str_Lanrera_GridHeader_POT As String = "Potraživanje"
    Public str_Lanrera_GridHeader_SALDO As String = "Saldo"
    Public str_Lanrera_GridHeader_KONTO As String = "Konto"
    ''' <summary>
    ''' Same text as str_Lanrera_GridHeader_BROJ. The two fields are separate, so changing one
    ''' leaves the other as it is.
    ''' </summary>
    Public str_Lanrera_GridHeader_BROJ_RACUNA As String = "Broj računa"
    Public str_Lanrera_GridHeader_OPIS As String = "Opis"
    Public str_Lanrera_GridHeader_MJESTO As String = "Mjesto"
    Public str_Lanrera_GridHeader_ADRESA As String = "Adresa"
    Public str_Lanrera_GridHeader_GLN As String = "GLN"
    Public str_Lanrera_GridHeader_EMAIL As String = "Email"
    Public str_Lanrera_GridHeader_R_LETAK As String = "R.letak"
    Public str_Lanrera_GridHeader_POSTA As String = "Pošta"
    Public str_Lanrera_GridHeader_DJELATNOST As String = "Djelatnost"
    Public str_Lanrera_GridHeader_PLATIOC As String = "Platioc"
    Public str_Lanrera_GridHeader_AUT_OK As String = "Aut.OK"
    Public str_Lanrera_GridHeader_EAN As String = "EAN"
    Public str_Lanrera_GridHeader_NAZIV As String = "Naziv"
    Public str_Lanrera_GridHeader_KOL_PAKET As String = "Kol. Paket"
    Public str_Lanrera_GridHeader_JMJ_KOEF As String = "JMJ Koef."
    Public str_Lanrera_GridHeader_JMJ_IDENT As String = "JMJ Ident"
    Public str_Lanrera_GridHeader_IDENT As String = "Ident"
    Public str_Lanrera_GridHeader_VR_ROBE As String = "Vr.robe"
    Public str_Lanrera_GridHeader_VR_ROBE_NAZIV As String = "Vr.robe naziv"
    Public str_Lanrera_GridHeader_DAT_PROM As String = "Datum promjene"
    Public str_Lanrera_GridHeader_KOL_POVNAK As String = "Kol. PovNak."
    Public str_Lanrera_GridHeader_RCN As String = "RCN"
    Public str_Lanrera_GridHeader_OZN_1 As String = "Ozn.1"
    Public str_Lanrera_GridHeader_B2B_INK As String = "B2B Inc."
    Public str_Lanrera_GridHeader_B2B_PAK As String = "B2B pak."
    Public str_Lanrera_GridHeader_ST_ID As String = "St.ID"
    Public str_Lanrera_GridHeader_BROJ As String = "Broj računa"
    Public str_Lanrera_GridHeader_DATUM As String = "Datum"
    Public str_Lanrera_GridHeader_D_DOSPIJECA As String = "D.dospijeća"
    Public str_Lanrera_GridHeader_D_KNJIZENJA As String = "D.knjiženja"
    Public str_Lanrera_GridHeader_D_ISPORUKE As String = "D.isporuke"
    Public str_Lanrera_GridHeader_PARTNER As String = "Partner"
    Public str_Lanrera_GridHeader_PRIMATELJ As String = "Primatelj"
    Public str_Lanrera_GridHeader_SKLADISTE As String = "Skladište"
    Public str_Lanrera_GridHeader_KOMERCIJALIST As String = "Komercijalist"
    Public str_Lanrera_GridHeader_OPERATER As String = "Operater"
    Public str_Lanrera_GridHeader_OSNOVICA As String = "Osnovica"
    Public str_Lanrera_GridHeader_PDV As String = "PDV"
    Public str_Lanrera_GridHeader_UKUPNO As String = "Ukupno"
    Public str_Lanrera_GridHeader_SIFRA As String = "Šifra"
    Public str_Lanrera_GridHeader_ARTIKAL As String = "Artikal"
    Public str_Lanrera_GridHeader_KOLICINA As String = "Količina"
    Public str_Lanrera_GridHeader_JMJ As String = "JMJ"
    Public str_Lanrera_GridHeader_CIJENA As String = "Cijena"
    Public str_Lanrera_GridHeader_RABAT As String = "Rabat"
    Public str_Lanrera_GridHeader_POREZ As String = "Porez"
    ''' <summary>
    ''' Referenced by the name as written, POREZ_STIPA; the text is the tax-rate caption.
    ''' </summary>
    Public str_Lanrera_GridHeader_POREZ_STIPA As String = "Porez stopa"
    Public str_Lanrera_GridHeader_POREZ_I_POV_NAK As String = "Porez i pov.nak"
    Public str_Lanrera_GridHeader_LM As String = "LM"
    Public str_Lanrera_GridHeader_STATUS_ID As String = "Status ID"
    Public str_Lanrera_GridHeader_STATUS As String = "Status"
    Public str_Lanrera_GridHeader_AKTIVAN_U_CJENIKU As String = "Aktivan u cjeniku"
    Public str_Lanrera_GridHeader_BR As String = "Br."

    ''' <summary>
    ''' Btn captions are mostly upper case. The three that end in (F5) only name the key in their
    ''' text and bind nothing themselves.
    ''' </summary>
    Public str_Lanrera_Btn_TEST_SERVER As String = "TEST SERVER"
    Public str_Lanrera_Btn_ARTIKLI As String = "ARTIKLI"
    Public str_Lanrera_Btn_ARTIKLI_SLIKE As String = "ARTIKLI SLIKE"
    Public str_Lanrera_Btn_ARTIKLI_STATUSI As String = "ARTIKLI STATUSI"
    Public str_Lanrera_Btn_ARTIKLI_DOSTUPNOST As String = "ARTIKLI DOSTUPNOST"
    Public str_Lanrera_Btn_ARTIKLI_ASORTIMANI As String = "ARTIKLI ASORTIMANI"
    Public str_Lanrera_Btn_ARTIKLI_AKCIJE As String = "ARTIKLI AKCIJE"
    Public str_Lanrera_Btn_PARTNER_DOSTAVNA_MJESTA As String = "PARTNER DOSTAVNA MJESTA"
    Public str_Lanrera_Btn_PARTNER_FAKTURE As String = "PARTNER FAKTURE"
    Public str_Lanrera_Btn_PARTNER_IOS As String = "PARTNER IOS"
    Public str_Lanrera_Btn_POHRANA_U_BLUE_POS As String = "SPREMI U BLUE POS (F5)"
    Public str_Lanrera_Btn_SKLADISTA As String = "SKLADIŠTE"
    Public str_Lanrera_Btn_NARUDZBA_PRIMJER As String = "NARUDŽBA PRIMJER"
    Public str_Lanrera_Btn_NARUDZBA_SLANJE As String = "NARUDŽBA SLANJE"
    Public str_Lanrera_Btn_SLIKA_ARTIKLA As String = "Slika artikla (F5)"
    Public str_Lanrera_Btn_REFRESH As String = "Osvježi (F5)"
    Public str_Lanrera_Btn_PRIHVATI As String = "PRIHVATI"
    Public str_Lanrera_Btn_ODUSTANI As String = "ODUSTANI"

    ''' <summary>
    ''' Caption text for message boxes. The ASK texts below are phrased as questions ending in a
    ''' question mark, and the others as statements.
    ''' </summary>
    Public str_Lanrera_MsgBox_CAPTION As String = "Info poruka"
    Public str_Lanrera_MsgBox_ASK_EXIT As String = "Izlaz iz Blue POS Lanrera programa?"
    Public str_Lanrera_MsgBox_ASK_REFRESH_ARTIKLI_LIST As String = "Ažuriranje liste artikala sa Lanrera servera?"
    Public str_Lanrera_MsgBox_ASK_UNOS_PRIMKI_U_BLUEPOS As String = "Unos primki iz Lanrera sustava u Blue POS?"
    ''' <summary>
    ''' This text and the next report the two outcomes of the receipt import asked about just above.
    ''' </summary>
    Public str_Lanrera_MsgBox_UNOS_PRIMKI_USPJESAN As String = "Unos primki iz Lanrera sustava u Blue POS uspjesno završen."
    Public str_Lanrera_MsgBox_UNOS_PRIMKI_NEUSPJESAN As String = "Unos primki iz Lanrera sustava u Blue POS završen sa greškama."
    ''' <summary>
    ''' Tells the user that the action is refused because no articles from the external system were
    ''' found, and that articles must be updated first.
    ''' </summary>
    Public str_Lanrera_MsgBox_NO_ARTICLES_NEED_UPDATE As String = "Akcija nije dozvoljena! Nije detektiran ni jedan Lanrera artikal u sustavu. Napravite ažuriranje artikala pa pokušajte ponovno!"

    ''' <summary>
    ''' Generic wait text; the next field is the specific one for importing receipts.
    ''' </summary>
    Public str_Lanrera_FrmWait_MESSAGE As String = "AKCIJA U TIJEKU, PRIČEKAJTE..."
    Public str_Lanrera_FrmWait_UVOZ_PRIMKI_U_BLUEPOS_SUSTAV As String = "UVOZ PRIMKI U BLUE POS SUSTAV UTIJEKU..."

    ''' <summary>
    ''' LblStat labels end in a colon like the PT group and read as totals: existing invoices,
    ''' entered invoices, processing errors and receipts outside the business year.
    ''' </summary>
    Public str_Lanrera_LblStat_UKUPAN_BROJ_POSTOJECIH_RACUNA As String = "Ukupan broj postojećih računa:"
    Public str_Lanrera_LblStat_UKUPAN_BROJ_UNESENIH_RACUNA As String = "Ukupan broj unesenih računa:"
    Public str_Lanrera_LblStat_UKUPAN_BROJ_GRESAKA_U_OBRADI As String = "Ukupan broj grešaka u obradi:"
    Public str_Lanrera_LblStat_PRIMKE_IZVAN_POSLOVNE_GODINE As String = "Primke izvan poslovne godine:"


End Module
