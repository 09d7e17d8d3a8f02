''' <summary>
''' Holds the program's user-facing texts in Croatian as public String fields, grouped by prefix:
''' str_PT_ for field labels ending in a colon, str_CAP_ for upper-case captions, str_MsgBox_ by
''' message kind, str_GridHeader_ for grid columns, var_frm_about_ for the about form, and a last
''' group for the input forms. Nothing here computes anything. Other code reads a field when it
''' builds a caption, as mod_convert_data_BOOLEAN_To_STRING does with str_CAP_DA and str_CAP_NE.
''' Because the fields are writable, a new value assigned at run time changes every text read
''' afterwards.
''' </summary>
Public Module mod_LANGUAGE

    ''' <summary>
    ''' Counter captions for total, done, waiting and updated, without the colon that the str_PT_
    ''' labels carry.
    ''' </summary>
    Public str_UKUPNO As String = "Ukupno"
    Public str_GOTOVO As String = "Gotovo"
    Public str_CEKANJE As String = "Čekanje"
    Public str_AZURIRANO As String = "Ažurirano"

    ''' <summary>
    ''' Prompts for entering a setting and an activation code; the outcome of activation is told by
    ''' the two activation texts in the Info group below.
    ''' </summary>
    Public str_UNESITE_VRIJEDNOST_POSTAVKE As String = "Unesite vrijednost postavke"
    Public str_UNESITE_AKTIVACIJSKI_KOD_PROGRAMA As String = "Unesite aktivacijski kod programa"

    ''' <summary>
    ''' Order detail labels: order, time, table, waiter, item count, delivered, waiting and status.
    ''' Each already ends in a colon, so code that puts a value after one should not add another.
    ''' </summary>
    Public str_PT_NARUDZBA As String = "Narudžba:"
    Public str_PT_VRIJEME As String = "Vrijeme:"
    Public str_PT_STOL As String = "Stol:"
    Public str_PT_KONOBAR As String = "Konobar:"
    Public str_PT_BROJ_STAVKI As String = "Broj stavki:"
    Public str_PT_ISPORUCENO As String = "Isporučeno:"
    Public str_PT_U_CEKANJU As String = "U čekanju:"
    Public str_PT_STATUS As String = "Status:"
    ''' <summary>
    ''' Label for the machine identifier; str_MsgBox_Error_GET_HWID holds the text for when that
    ''' identifier cannot be read.
    ''' </summary>
    Public str_PT_HW_ID As String = "HW ID:"
    Public str_PT_FONT As String = "Font:"

    Public str_PT_NAZIV_ARTIKLA As String = "Naziv artikla:"
    Public str_PT_KOLICINA_ARTIKLA As String = "Količina artikla:"
    Public str_PT_NAPOMENA_ARTIKLA As String = "Napomena artikla:"
    Public str_PT_VRIJEME_ISPORUKE As String = "Vrijeme isporuke:"

    Public str_PT_BOTUN_DETALJI As String = "Botun Detalji:"
    Public str_PT_VISINA_BOTUN_DETALJI As String = "Visina botun Detalji:"
    Public str_PT_LINIJA_IZMEDJU_STAVKI As String = "Linija između stavki:"

    Public str_PT_BROJ_KOLONA_NA_EKRANU As String = "Broj kolona na ekranu:"
    Public str_PT_RAZMAK_IZMJEDJU_NARUDZBI As String = "Razmak između narudžbi:"
    Public str_PT_INTERVAL_AZURIRANJA As String = "Interval ažuriranja:"

    ''' <summary>
    ''' Database connection labels for server, database, user and password; only the captions live
    ''' here, not the values.
    ''' </summary>
    Public str_PT_POSLUZITELJ As String = "Poslužitelj:"
    Public str_PT_BAZA_POD As String = "Baza pod.:"
    Public str_PT_KORISNIK As String = "Korisnik:"
    Public str_PT_ZAPORKA As String = "Zaporka:"

    Public str_PT_SLIDE_INDEX_POMICANJA As String = "Slide index pomicanja:"
    Public str_PT_MAX_BROJ_PRIKAZA_NARUDZBI As String = "Max. broj prikaza narudžbi:"

    ''' <summary>
    ''' These labels read as yes/no questions, whose answers can be shown through
    ''' mod_convert_data_BOOLEAN_To_STRING as str_CAP_DA or str_CAP_NE.
    ''' </summary>
    Public str_PT_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI As String = "Prikaz samo nedovršenih narudžbi:"
    Public str_PT_JEDNA_NARUDZBA_PO_KOLONI As String = "Jedna narudžba po koloni:"
    Public str_PT_LISTA_ARTIKALA_NA_CEKANJU As String = "Lista artikala na čekanju:"
    Public str_PT_LISTA_SVIH_ARTIKALA As String = "Lista svih artikala:"
    Public str_PT_LISTA_GOTOVIH_ARTIKALA As String = "Lista gotovih artikala:"
   
    Public str_PT_TRENUTNA_VRIJEDNOST As String = "Trenutna vrijednost:"
    Public str_PT_MJESTO_IZDAVANJA_ID As String = "Mjesto izdavanja ID:"

    Public str_PT_PRIKAZI_SAMO_NEDOVRSENE_STAVKE As String = "Prikaži samo nedovršene stavke:"
    Public str_PT_PRVO_STAVKE_U_CEKANJU As String = "Prvo stavke u čekanju:"

    ''' <summary>
    ''' Demo settings: how many orders to create, the share processed, and the range of items per
    ''' order from OD to DO.
    ''' </summary>
    Public str_PT_BROJ_KREIRANIH_DEMO_NARUDZBI As String = "Broj kreiranih demo narudžbi:"
    ''' <summary>
    ''' The shown text speaks of a percentage of processed orders, not a count.
    ''' </summary>
    Public str_PT_BROJ_OBRADENIH_NARUDZBI As String = "Postotak obrađenih narudžbi:"
    Public str_PT_BROJ_STAVKI_PO_NARUDZBI_OD As String = "Broj stavki po narudžbi od:"
    Public str_PT_BROJ_STAVKI_PO_NARUDZBI_DO As String = "Broj stavki po narudžbi do:"
   

    ''' <summary>
    ''' DA and NE are what mod_convert_data_BOOLEAN_To_STRING returns for True and False. str_Btn_DA
    ''' and str_Btn_NE hold the same words in separate fields, so changing one pair leaves the other
    ''' as it was.
    ''' </summary>
    Public str_CAP_DA As String = "DA"
    Public str_CAP_NE As String = "NE"
    Public str_CAP_DEMO_POSTAVKE As String = "DEMO POSTAVKE"
    Public str_CAP_ZAGLAVLJE_NARUDZBE As String = "ZAGLAVLJE NARUDŽBE"
    Public str_CAP_STAVKA_NARUDZBE As String = "STAVKA NARUDŽBE"
    Public str_CAP_PRIKAZ_NARUDZBE As String = "PRIKAZ NARUDŽBE"
    Public str_CAP_PRIKAZ_STAVKE_NARUDZBE As String = "PRIKAZ STAVKE NARUDŽBE"
    Public str_CAP_PRIKAZ_SVIH_NARUDZBI As String = "PRIKAZ SVIH NARUDŽBI"
    Public str_CAP_POSTAVKE_RADA As String = "POSTAVKE RADA"
    Public str_CAP_BAZA_PODATAKA As String = "BAZA PODATAKA"
    Public str_CAP_POSTAVKE_PROGRAMA As String = "POSTAVKE PROGRAMA"
    Public str_CAP_PREOSTALI_ARTIKLI As String = "PREOSTALI ARTIKLI"
    Public str_CAP_DETALJI As String = "DETALJI"
    Public str_CAP_DETALJI_NARUDZBE As String = "DETALJI NARUDŽBE"
    Public str_CAP_LISTA_ARTIKALA_U_SVIM_NARUDZBAMA As String = "LISTA ARTIKALA U SVIM NARUDŽBAMA"
    Public str_CAP_AKCIJA_U_TIJEKU As String = "AKCIJA U TIJEKU..."
    ''' <summary>
    ''' By name these two state words pair with the var_Color_Form_Label_Narudzba_* colours in
    ''' mod_GUI_FORMS: free in LimeGreen and in use in Red.
    ''' </summary>
    Public str_CAP_SLOBODNO As String = "SLOBODNO"
    Public str_CAP_KORISTI_SE As String = "KORISTI SE"

    Public str_CAP_NEREGISTRIRANA_VERZIJA_BLUE_CHEF_PROGRAMA As String = "NEREGISTRIRANA VERZIJA BLUE CHEF PROGRAMA"
    ''' <summary>
    ''' Upper-case form of str_PT_NARUDZBA, kept as its own field.
    ''' </summary>
    Public str_CAP_PT_NARUDZBA As String = "NARUDŽBA:"

    ''' <summary>
    ''' Error texts that refuse an action because no row is chosen, the order is in use at the cash
    ''' register, or the order is no longer there; two texts below cover input that is not a number
    ''' and a missing hardware ID.
    ''' </summary>
    Public str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NIJE_ODABRANA_NI_JEDNA_STAVKA As String = "AKCIJA NIJE DOZVOLJENA! NIJE ODABRANA NI JEDNA STAVKA IZ LISTE!"
    Public str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBA_IN_USE As String = "AKCIJA NIJE DOZVOLJENA! ODABRANA NARUDŽBA SE KORISTI U BLUE POS BLAGAJNI!"
    Public str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBA_VISE_NE_POSTOJI As String = "AKCIJA NIJE DOZVOLJENA! ODABRANA NARUDŽBA VIŠE NIJE DOSTUPNA U BLUE POS BLAGAJNI!"
    Public str_MsgBox_Error_UNESENA_VRIJEDNOST_NIJE_BROJ As String = "Greška. Unesena vrijednost nije broj!"
    Public str_MsgBox_Error_GET_HWID As String = "Blue Chef nije u mogućnosti identificirati računalo. Učitavanje programa je zaustavljeno!"

    Public str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBE_NISU_UCITANE As String = "AKCIJA NIJE DOZVOLJENA! NIJE UČITANA NI JEDNA NADUDŽBA U LISTI!"


    ''' <summary>
    ''' Answers to the connection test and to activation; the question and the wait text for the
    ''' same test sit in the Ask and Wait groups below.
    ''' </summary>
    Public str_MsgBox_Info_VEZA_NA_BAZU_PODATAKA_USPJESNA As String = "Veza na bazu podataka uspješna."
    Public str_MsgBox_Info_VEZA_NA_BAZU_PODATAKA_NIJE_USPJESNA As String = "Veza na bazu podataka nije uspješna!"
    Public str_MsgBox_Info_PROGRAM_USPJESNO_AKTIVIRAN As String = "Blue Chef program je uspješno aktiviran."
    Public str_MsgBox_Info_POGRESAN_AKTIVACIJSKI_KOD As String = "Pogrešan aktivacijski kod!"

    ''' <summary>
    ''' Wait texts end with a request to wait, and Ask texts are questions that expect a yes or no.
    ''' </summary>
    Public str_MsgBox_Wait_AZURIRANJE_STAVKI As String = "AŽURIRANJE STAVKI U BLUE POS SUSTAV U TIJEKU. PRIČEKAJTE..."
    Public str_MsgBox_Wait_TESTIRANJE_VEZE_NA_BAZU_PODATAKA As String = "TESTIRANJE VEZE NA BAZU PODATAKA U TIJEKU, PRIČEKAJTE..."

    Public str_MsgBox_Ask_TESTIRANJE_VEZA_NA_BAZU_PODATAKA As String = "TESTIRANJE VEZE NA BAZU PODATAKA?"
    Public str_MsgBox_Ask_IZLAZ_IZ_BLUE_CHEF_PROGRAMA As String = "Izlaz iz Blue Chef programa?"

    ''' <summary>
    ''' Texts for an unregistered copy: two choices, going on in demo mode or entering a serial
    ''' number, and the description above them.
    ''' </summary>
    Public str_Btn_NASTAVAK_U_DEMO_MODU As String = "NASTAVAK U DEMO MODU"
    Public str_Btn_UNOS_SERIJSKOG_BROJA As String = "UNOS SERIJSKOG BROJA"
    Public str_NEREGISTRIRANA_VERZIJA_Description As String = "Trenutna verzija Blue Chef programa nije registrirana. Za registraciju programa odaberite odgovarajuću opciju. U svrhu prezentacije, odaberite Demo mod programa."

    'ULTRAGRID
    Public str_GridHeader_STOL As String = "Stol"
    Public str_GridHeader_KONOBAR As String = "Konobar"
    Public str_GridHeader_NAR As String = "Nar."
    Public str_GridHeader_ARTIKAL As String = "Artikal"
    Public str_GridHeader_JMJ As String = "JMJ"
    Public str_GridHeader_KOL As String = "Kol"
    Public str_GridHeader_DOZ_NAPOMENA As String = "Napomena"
    Public str_GridHeader_IZDANO As String = "Izdano"
    Public str_GridHeader_GOTOVO As String = "Gotovo"


    'FORM ULTRA ABOUT
    Public var_frm_about_caption As String = "O programu"
    Public var_frm_about_string_static_1 As String = "O programu"
    Public var_frm_about_string_static_2 As String = "Naziv programa:"
    Public var_frm_about_string_static_3 As String = "Verzija programa:"

    ''' <summary>
    ''' Captions for the maker's contact block; the values shown after them are in the
    ''' var_frm_about_string_company_* fields.
    ''' </summary>
    Public var_frm_about_string_static_4 As String = "O proizvodaču"
    Public var_frm_about_string_static_5 As String = "Ime:"
    Public var_frm_about_string_static_6 As String = "Adresa:"
    Public var_frm_about_string_static_7 As String = "Mobitel 1:"
    Public var_frm_about_string_static_8 As String = "Mobitel 2:"
    Public var_frm_about_string_static_9 As String = "Email:"
    Public var_frm_about_string_static_10 As String = "Web:"

    Public var_frm_about_string_static_11 As String = "Upozorenje"

    Public var_frm_about_string_prog_name As String = "Blue Chef"
    Public var_frm_about_string_company_name As String = "Primjer d.o.o."
    Public var_frm_about_string_company_address As String = "Primjerna ulica 1, 10000 Grad"
    Public var_frm_about_string_company_mob_1 As String = "000/000-0001"
    Public var_frm_about_string_company_mob_2 As String = "000/000-0002"
    Public var_frm_about_string_company_mail As String = "info@primjer.example"
    Public var_frm_about_string_company_web As String = "www.primjer.example"

    ''' <summary>
    ''' The warning is one paragraph with no line breaks, so wrapping is left to whatever control
    ''' shows it.
    ''' </summary>
    Public var_frm_about_string_WARNING_TEXT As String = "Blue Chef program je u potpunosti kreirala tvrtka Primjer d.o.o. i polaže apsolutna prava na svaki njegov dio. Zabranjeno je razdvajanje, preprodaja ili korištenje bilo kojeg dijela ovog programa u bilo kakvu svrhu osim onu za koju je predviđena i koju je propisao proizvođač. Kršenje navedenih odredbi mogu prouzročiti kaznene sankcije u sudskom postupku i biti će procesuirane do maksimalne kazne koju omogućuje zakon Republike Hrvatske."

    '=====================================================================================
    ' Texts read by the input forms linked from 003_ZalnoNor (mod_INPUT, frm_Input_*)
    '=====================================================================================
    Public frm_keyboard_caption As String = "Virtualna tipkovnica"
    Public frm_keyboard_num_Caption As String = "Virtualna tipkovnica"
    Public frm_keyboard_CurVal As String = "Trenutna vrijednost:"
    Public frm_keyboard_num_msgbox_Error_NotNumber As String = "Unesena vrijednost nije broj. Pokušajte ponovno!"
    ''' <summary>
    ''' Texts for the yes/no choice form: its caption, the DA and NE button texts, and the
    ''' one-letter texts D and N.
    ''' </summary>
    Public str_frm_DA_NE_Caption As String = "Odaberite jednu od opcija"
    Public str_Btn_DA As String = "DA"
    Public str_Btn_NE As String = "NE"
    Public str_D As String = "D"
    Public str_N As String = "N"
End Module
