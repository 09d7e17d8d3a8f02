' Fills the Croatian interface text for the management screens: one parameterless Sub assigns a
' fixed string literal to each text variable. The texts cover bill lists and payment-type changes,
' program start history, daily cash deposits, open bills, deferred fiscal signing, reservations,
' orders, article calculations, purchase orders, offers, system discounts and consumption lists.
' No value is computed and no assignment reads another, so the order of the statements has no
' effect and repeated calls give the same result. Earlier contents of these variables are
' replaced, and the new values hold until something assigns them again.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' The Sub takes no arguments and returns nothing; its whole effect is the assignments below.
    ''' Each variable is written once per call, so after it returns every text in this group holds
    ''' its Croatian value.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_MANAGEMENT()
        ' Texts for the bill-list screen with payment-type change and cancellation. The count
        ' label ends with a colon and the grid caption has the same words without one; they are
        ' separate variables, so editing one leaves the other unchanged.
        frmManag_ChPayType_MAIN_STRING = "LISTA SVIH RAČUNA"
        frmManag_ChPayType_NumberOf = "Broj računa u listi:"
        frmManag_ChPayType_GridCaption = "Broj računa u listi"
        ' The messages here are either yes/no questions, ending in a question mark, or notices
        ' that an action was refused. This one asks whether to close the bill even though the
        ' company is on the stop list.
        frmManag_ChPayType_MsgBox_BillCompanyOnStopList = "Tvrtka je na Stop listi. Da li želite zaključiti račun?"
        frmManag_ChPayType_MsgBox_RacunJeVecStorniran = "Izmjena vrste plaćanja nije dozvoljena na stornirani račun!"
        ' This message and the next are easy to confuse. The first is for a bill that was already
        ' cancelled, the second for a bill that is itself a cancellation bill, so check the
        ' variable name before changing either text.
        frmManag_ChPayType_MsgBox_StorniranjeStorniranogRacuna = "Odabrani račun je već storniran!"
        frmManag_ChPayType_MsgBox_StorniranjeStorniranjiRacun = "Odabrani račun je storno račun!"
        frmManag_ChPayType_MsgBox_Storniranje_NegativnaKolicina = "Akcija storniranja računa nije dozvoljena. Odabrani račun sadrži negativne količine jedne ili više stavki!"

        ' Unlike the other messages in this group, this text is written entirely in capitals. It
        ' says that cancelling is impossible because no cancellation payment type is defined.
        frmManag_ChPayType_MsgBox_NePostojiStornoNacin = "STORNIRANJE NIJE MOGUĆE. NE POSTOJI DEFINIRANI STORNO VRSTA PLAĆANJA!"
        frmManag_ChPayType_MsgBox_Storno_ASK = "STORNIRANJE ODABRANOG RAČUNA?"

        frmManag_ChPayType_MsgBox_R1NijeDozvoljen_STORNO = "Izdavanje R1 računa nije dozvoljen na stornirani račun!"
        frmManag_ChPayType_MsgBox_R1NijeDozvoljen_VIRMAN = "Izdavanje R1 računa nije dozvoljen na virmanski račun!"
        ' The same two error wordings are also assigned, word for word, to the separately named
        ' variables of the selected-bill fiscal screen further down. The pairs are independent, so
        ' a wording change must be made in both places to stay consistent.
        frmManag_ChPayType_MsgBox_FiskError_SERVER_ERROR = "Server greška."
        frmManag_ChPayType_MsgBox_FiskError_SYSTEM_ERROR = "Sistemska greška"
        frmManag_ChPayType_MsgBox_StornoOK = "Račun je uspješno storniran."

        ' The question explains that changing the payment type cancels the chosen bill and creates
        ' a new one with the selected type. The text after it reports that this procedure has
        ' finished.
        frmManag_ChPayType_MsgBox_IzmjenaPlacanja_ASK = "Opcija izmjena plaćanja će stornirati odabrani račun i kreirati novi sa odabranom vrstom plaćanja. Da li želite nastaviti?"
        frmManag_ChPayType_MsgBox_IzmjenaPlacanja_OK = "Postupak izmjene plaćanja za odabrani račun uspješno završeno."

        ' Texts for the program start history screen. The key-hint string names all three keys in
        ' one line, separated by four spaces, like the other hint strings in this Sub. The string
        ' only names keys; editing it does not change which keys the screen responds to.
        frmMan_StartProgram_MainLabel = "POVIJEST POKRETANJA PROGRAMA"
        frmMan_StartProgram_Foptions = "F2 - Redoslijed    F7 - Ispis    ESC - Izlaz"
        frmMan_StartProgram_gridText = "Broj unosa u listi:"

        ' Texts for the daily cash deposit list. Unlike the other headings, the date column header
        ' is lower case. The list offers entry, edit, print and delete keys, with confirmation
        ' texts for delete and print and a notice for an empty list.
        frmMan_DnevniPologList_MainLabel = "LISTA DNEVNIH POLOGA GOTOVINE"
        frmMan_DnevniPologList_Foptions = "F5 - Upis pologa    F6 - Izmjena pologa    F7 - Ispis    F8 - Briši polog    ESC - Izlaz"
        frmMan_DnevniPologList_Header_VRIJEME = "nadnevak"
        frmMan_DnevniPologList_Header_IZNOS = "Iznos dnevnog pologa"

        frmMan_DnevniPologList_MsgBox_AskToDelete = "Brisanje odabranog dnevnog pologa?"
        frmMan_DnevniPologList_MsgBox_AskPrint = "Ispis odabranog pologa?"
        frmMan_DnevniPologList_EMPTY_LIST = "Lista ne sadrži ni jedan polog!"

        ' The deposit details form has separate titles for editing and for a new entry. Its
        ' calendar hint is split over two strings, with ENTER and ESC on the first and F4 and F9
        ' on the second.
        frmMan_DnevniPologDetails_Caption = "Upis dnevnog pologa"
        frmMan_DnevniPologDetails_Main_EDIT = "Izmjena dnevnog pologa"
        frmMan_DnevniPologDetails_Main_NEW = "Unos dnevnog pologa"
        frmMan_DnevniPologDetails_Foptions_Main = "ENTER - Nastavi    F9 - Prihvati izmjene    ESC - Izlaz"
        frmMan_DnevniPologDetails_CalendarFocus_1 = "ENTER - Nastavak    ESC - Izlaz"
        frmMan_DnevniPologDetails_CalendarFocus_2 = "F4 - Odaberi datum    F9 - Prihvati izmjene"
        frmMan_DnevniPologDetails_Keyboard_IZNOS = "Unesite iznos dnevnog pologa."

        ' Texts for the open-bills list: a title, a count label, a label for the total over all
        ' open bills, a button caption and a one-line key hint.
        frmMan_OpenTablesList_MainLabel = "LISTA OTVORENIH RAČUNA"
        frmMan_OpenTablesList_NrOf = "Broj računa u listi:"
        frmMan_OpenTablesList_LblStat_1 = "Ukupno na svim otvorenim računima:"
        frmMan_OpenTablesList_Btn_DETALJI_RACUNA = "Detalji računa"
        frmMan_OpenTablesList_F_Options = "ENTER - Detalji otvorenog računa    ESC - Izlaz"

        frmMan_OpenTablesDetail_Caption = "DETALJI OTVORENOG RAČUNA"
        ' The open-bill detail hints are split in two: the first line holds the in-use reset and
        ' item delete keys, the second the cancel-whole-bill and exit keys. The last message
        ' explains that the reset is not needed while the bill is not in use.
        frmMan_OpenTablesDetail_Foptions_1 = "F4 - Poništi korištenje otvorenog računa    F8 - Briši stavku"
        frmMan_OpenTablesDetail_Foptions_2 = "F9 - Poništi cijeli otvoreni račun    ESC - Izlaz"
        frmMan_OpenTablesDetail_msgBox_DELETE_ITEM = "Brisanje odabrane stavke iz otvorenog računa?"
        frmMan_OpenTablesDetail_msgBox_DELETE_ALL = "Poništavanje cijelog otvorenog računa?"
        frmMan_OpenTablesDetail_msgBox_EMPTY_ERROR = "Otvoreni račun ne sadrži ni jednu stavku!"
        frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_ASK = "Poništi korištenje otvorenog računa?"
        frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_NOT_NECESSARY = "Otvoreni račun se trenutno ne koristi i nije potrebno poništavati njegovo korištenje!"

        ' The unsigned-bill screen and the selected-bill screen below get identical hint texts in
        ' separately named variables. Their headings differ, naming delivery of unsigned bills and
        ' delivery of the selected bill.
        frmManagFiskNepotp_Fopt_1 = "F2 - Redoslijed    F4 - Pokretanje potpisivanja računa"
        frmManagFiskNepotp_Fopt_2 = "F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
        frmManagFiskNepotp_FilterType_MainString = "DOSTAVA NEPOTPISANIH RAČUNA"
        frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA = "Akcija naknadnog potpisivanja računa je završena."
        ' Both count labels end in a colon, like the other label strings in this Sub. The
        ' empty-list message stops the signing action when no unsigned bill exists for the chosen
        ' period.
        frmManagFiskNepotp_Msgbox_BROJ_POTPISANIH_RACUNA = "Broj potpisanih računa:"
        frmManagFiskNepotp_Msgbox_BROJ_GRESAKA = "Broj grešaka:"
        frmManagFiskNepotp_Msgbox_POTPISIVANJE_ERROR_EMPTY_LIST = "Akcija potpisivanja je zaustavljena. Ne postoji nepotpisani račun za odabrano vremensko razdoblje u listi!"
        frmManagFiskNepotp_Msgbox_POTPISIVANJE_ASK = "Pokretanje postupka potpisivanja računa?"

        frmManagFiskOdabrani_Fopt_1 = "F2 - Redoslijed    F4 - Pokretanje potpisivanja računa"
        frmManagFiskOdabrani_Fopt_2 = "F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
        frmManagFiskOdabrani_FilterType_MainString = "DOSTAVA ODABRANOG RAČUNA"
        frmManagFiskOdabrani_FiskError_SERVER_ERROR = "Server greška."
        frmManagFiskOdabrani_FiskError_SYSTEM_ERROR = "Sistemska greška"
        frmManagFiskOdabrani_FiskOK = "Fiskalizacija uspješno završena."
        frmManagFiskOdabrani_ASK_TO_START = "Pokretanje postupka potpisivanja računa?"
        ' Refuses fiscal submission when the payment type of the chosen bill is not meant for
        ' fiscalisation.
        frmManagFiskOdabrani_FiskError_PAYTYPE_FISK_NOT_SUPPORTED = "Akcija nije dozvoljena. Način plaćanja za odabrani račun nije namjenjen za postupak fiskalizacije."

        ' Texts for entering paragon numbers of bills. The hint lines follow the same two-line
        ' layout as the two fiscal screens above, with F4 here labelled as entry of the paragon
        ' number.
        frmManagFiskParag_Fopt_1 = "F2 - Redoslijed    F4 - Unos paragon broja računa"
        frmManagFiskParag_Fopt_2 = "F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
        frmManagFiskParag_MainString = "UNOS PARAGON BROJEVA RAČUNA"
        frmManagFiskParag_KeyboardText_INSERT_PARAGON_BROJ = "Unesite paragon broj računa"

        ' Texts for the graphic table and reservation view. The three count labels cover all,
        ' received and open reservations, and the F6, F7 and F8 hints open the matching lists. The
        ' last two messages cover an empty table label and a table label that does not exist.
        str_ResListSchema_Caption = "Lista rezervacija za dan"
        str_ResListSchema_Headline = "GRAFIČKI PRIKAZ STOLOVA I REZERVACIJA"
        str_ResListSchema_BrRez_ALL = "Ukupan broj rezervacija:"
        str_ResListSchema_BrRez_CHECKED = "Broj primljenih rezervacija:"
        str_ResListSchema_BrRez_UNCHECKED = "Broj otvorenih rezervacija:"
        str_ResListSchema_Foptions_1 = "F2 - Osvježi podatke    F4 - Odabir terase    F6 - Lista svih rezervacija"
        str_ResListSchema_Foptions_2 = "F7 - Lista primljenih rezervacija    F8 - Lista otvorenih rezervacija    ESC - Izlaz"
        str_ResListSchema_ListAction_DETALJI = "Detalji rezervacije"
        str_ResListSchema_ListAction_IZMJENA = "Izmjena rezervacije"
        str_ResListSchema_ListAction_PREUZIMANJE = "Preuzimanje rezervacije"
        str_ResListSchema_MsgBox_New_Ask = "Kreiranje rezervacije za odabrani stol?"
        str_ResListSchema_MsgBox_Changed = "Izmjena rezervacije uspješno završena."
        str_ResListSchema_MsgBox_CheckedIn = "Stol je uspješno otvoren za odabranu rezervaciju."
        str_ResListSchema_MsgBox_ResAlreadyChecked = "Odabrana rezervacija je već primljena u Blue POS sustav."
        str_ResListSchema_MsgBox_CheckError_TableIsTaken = "Primanje rezervacije je zaustavljeno. Odabrani stol nije slobodan."
        str_ResListSchema_MsgBox_Table_CheckedIn = "Rezervacije je uspješno zaprimljena i otvoren je stol sa pripadajućim podacima."
        str_ResListSchema_MsgBox_CheckIn_Ask = "Preuzimanje rezervacija i otvaranje stola?"
        str_ResListSchema_MsgBox_Table_TxtEmpty = "Upišite oznaku stola."
        str_ResListSchema_MsgBox_Table_NotExists = "Uneseni stol ne postoji u Blue POS sistemu."

        ' The reservation form has three titles: view, edit and entry. Each mode has two hint
        ' strings. In read-only mode the first is empty and the second shows only the exit key,
        ' while in edit mode both carry keys.
        frm_Reservation_LblMain_PREGLED = "DETALJI REZERVACIJE"
        frm_Reservation_LblMain_IZMJENA = "IZMJENA REZERVACIJE"
        frm_Reservation_LblMain_UNOS = "UNOS REZERVACIJE"
        frm_Reservation_F_Option_ReadOnly1 = ""
        frm_Reservation_F_Option_ReadOnly2 = "ESC - Izlaz"
        frm_Reservation_F_Option_Edit1 = "F2 - Količina artikla    F3 - Napomena za artikal    F4 - Definicija zaglavlja"
        frm_Reservation_F_Option_Edit2 = "F5 - Dodavanje artikla    F8 - Briši artikal    F9 - Izlaz i snimanje promjena    ESC - Izlaz"
        frm_Reservation_Msg_AskToExit = "Izlaz iz rezervacije bez snimanja promjena?"
        frm_Reservation_Msg_DelArtikal_ASK = "Brisanje odabranog artikla iz rezervacije?"
        ' Each of these three notices stops saving until the reservation time, the waiter or the
        ' table is defined.
        frm_Reservation_Msg_EMPTY_DATUM_REZERVACIJE = "Akcija je zaustavljena. Definirajte vrijeme rezervacije."
        frm_Reservation_Msg_EMPTY_KONOBAR = "Akcija je zaustavljena. Definirajte konobara koji je kreirao rezervaciju."
        frm_Reservation_Msg_EMPTY_STOL = "Akcija je zaustavljena. Definirajte stol za rezervaciju."
        frm_Reservation_Keyboard_Artikal_KOLICINA = "Unesite količinu za artikal"
        frm_Reservation_Keyboard_Artikal_OPIS = "Unesite opis za artikal"

        ' Four pairs of hint strings, one per kind of focused field: plain text, waiter choice,
        ' table choice and calendar. Every second string offers F9 to accept and ESC to cancel;
        ' the variable names keep their spelling as written.
        frm_ResDetails_Main = "DETALJI REZERVACIJE"
        frm_ResDetails_Foptiopns_Rest_1 = "ENTER - Nastavak"
        frm_ResDetails_Foptiopns_Rest_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_ResDetails_Foptiopns_Sel_Konobar_1 = "F4 - Odaberi konobara    ENTER - Nastavak"
        frm_ResDetails_Foptiopns_Sel_Konobar_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_ResDetails_Foptiopns_Sel_Stol_1 = "F4 - Odaberi stol    ENTER - Nastavak"
        frm_ResDetails_Foptiopns_Sel_Stol_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_ResDetails_Foptiopns_Calendar_1 = "F4 - Odaberi datum    ENTER - Nastavak"
        frm_ResDetails_Foptiopns_Calendar_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_ResDetails_Keyboard_OSOBA = "Unesite ime osobe za rezervaciju."
        frm_ResDetails_Keyboard_MOB = "Unesite kontakt mobitel za rezervaciju."
        frm_ResDetails_Keyboard_NAPOMENA = "Unesite napomenu za rezervaciju."

        ' The three list headings match the three lists (all, received and open) that the
        ' reservation view offers through F6, F7 and F8.
        frm_rezervation_list_Lbl_Main_Reservation_ALL = "LISTA REZERVACIJA"
        frm_rezervation_list_Lbl_Main_Reservation_CHECKED = "LISTA PRIMLJENIH REZERVACIJA"
        frm_rezervation_list_Lbl_Main_Reservation_UNCHECKED = "LISTA OTVORENIH REZERVACIJA"
        frm_rezervation_list_Fopt = "F2 - Redoslijed    F6 - Izmjena rezervacije    F8 - Briši rezervaciju    ENTER - Detalji rezervacije    ESC - Izlaz"
        frm_rezervation_list_GridCaption = "Broj rezervacija u listi"
        frm_rezervation_list_Delete_Ask = "Brisanje odabrane rezervacije iz Blue POS sustava?"
        frm_rezervation_list_Edit_Ask = "Izmjena odabrane rezervacije?"

        ' The order-list filter uses the same pattern of two hint strings as the other filter and
        ' header forms here. The calendar variant moves F9 to the second line, next to F4.
        frmNarListFilter_Caption = "Filter liste narudžbi"
        frmNarListFilter_Description = "Odaberite prikaz liste narudžbi prema jednom ili više ponuđenih kriterija. Odaberite kriterije koje želite uključiti u fitriranje narudžbi."
        frmNarListFilter_Foptions_1 = "ENTER - Nastavak    ESC - Odustani    F9 - Prihvati izmjene"
        frmNarListFilter_Foptions_2 = "F4 - Definiraj odabrani filter    BACK - Poništi odabrani filter"
        frmNarListFilter_F_Option_CalendarText_1 = "ENTER - Nastavak    ESC - Odustani"
        frmNarListFilter_F_Option_CalendarText_2 = "F4 - Definiraj datum    F9 - Prihvati izmjene"

        ' Texts for the order list. F8 deletes one order and F12 all of them, each with its own
        ' confirmation. The empty message covers a list with no order.
        frmListaNarudzbi_LblMain = "LISTA NARUDŽBI"
        frmListaNarudzbi_Fopt_1 = "F2 - Redoslijed    F7 - Ispis    ENTER - Detalji narudžbe    ESC - Izlaz"
        frmListaNarudzbi_Fopt_2 = "F8 - Briši odabranu narudžbu    F12 - Briši sve narudžbe"
        frmListaNarudzbi_GridCaption = "Broj narudžbi u listi:"
        frmListaNarudzbi_AskDelete = "Brisanje odabrane narudžbe?"
        frmListaNarudzbi_AskDelete_All = "Brisanje svih narudžbi iz liste?"
        frmListaNarudzbi_Msg_EmptyOrders = "Ne postoji ni jedna narudžba u listi!"

        ' Texts for the order details view: a caption, a hint with only the exit key, and a print
        ' label.
        str_frm_NarDetalji_Caption = "Detalji narudžbe"
        str_frm_NarDetalji_Foptions = "ESC - Izlaz"
        str_frm_NarDetalji_Print = "Ispis narudžbe"

        ' The article list with price calculation and the per-article calculation screen each get
        ' a heading, a one-sentence description and a key hint. The list also gets a button
        ' caption for opening the calculation details.
        str_frmKalkArtikla_Main = "LISTA ARTIKALA I KALKULACIJA CIJENA"
        str_frmKalkArtikla_Description = "Izvještaj sa informacijama o troškovima nabave i prodaje artikala te iznosu marže za definiranu prodajnu cijenu."
        str_frmKalkArtikla_Foptions = "F7 - Ispis    ENTER - Detalji kalkulacije    ESC - Izlaz"
        str_Btn_DETALJI_KALKULACIJE = "Detalji kalkulacije"

        frm_KalkulacijaArtikla_Header = "KALKULACIJA ARTIKLA"
        frm_KalkulacijaArtikla_Description = "Izvještaj sa podacima o vrijednosnoj nabavi artikala preko normativa i marže u odnosu na prodajnu cijenu."
        frm_KalkulacijaArtikla_GridDesc = "Izračun nabavne vrijednosti prema normativu artikla"
        frm_KalkulacijaArtikla_Foptions = "F7 - Ispis    ESC - Izlaz"

        ' Purchase-order texts. The three filter options are below minimum value, below zero and
        ' no filter. The read-only first hint string is empty, so in that mode only the print and
        ' exit keys appear, on the second string.
        frm_NabNalog_LblMain = "NABAVNI NALOG"
        frm_NabNalog_Gridcaption_COUNT = "Broj sirovina u nalogu:"
        frm_NabNalog_WaitMsg_STANJE_SKLADISTA_NABAVNI_NALOG = "DOHVAĆANJE STAVKI ZA NABAVNI NALOG"
        frm_NabNalog_FilterOption_ISPOD_MIN_VRIJEDNOSTI = "Ispod min.vrijednosti"
        frm_NabNalog_FilterOption_BISPOD_NULTE_VRIJEDNOSTI = "Ispod nulte vrijednosti"
        frm_NabNalog_FilterOption_BEZ_FILTERA = "Bez filtera"
        frm_NabNalog_msgBox_ExitWithoutSave_ASK = "Izlaz bez snimanja promjena?"
        frm_NabNalog_msgBox_NoSirovina = "Akcija je zaustavljena. Nije odabrana ni jedna sirovina u listi!"
        frm_NabNalog_msgBox_DelSirovina_ASK = "Brisanje odabrane sirovine iz nabavnog naloga?"
        frm_NabNalog_F_opt_Edit_1 = "F2 - Auto unos sirovine    F4 - Definicija zaglavlja    F5 - Unos sirovine    F6 - Izmjena količine"
        frm_NabNalog_F_opt_Edit_2 = "F8 - Brisanje sirovine    F9 - Izlaz i snimanje promjena    ESC - Izlaz"
        frm_NabNalog_F_opt_ReadOnly_1 = ""
        frm_NabNalog_F_opt_ReadOnly_2 = "F7 - Ispis    ESC - Izlaz"

        ' The purchase-order list and its header form follow the same layout as the offer list and
        ' offer header further down. Only the nouns and the entry prompts differ.
        frm_NabNalog_List_LblMain = "LISTA NABAVNIH NALOGA"
        frm_NabNalog_List_Fopt_1 = "F5 - Upis nabavnog naloga    F6 - Izmjena nabavnog naloga"
        frm_NabNalog_List_Fopt_2 = "F8 - Briši nabavni nalog   ENTER - Detalji nabavnog naloga    ESC - Izlaz"
        frm_NabNalog_List_GridCaption_ItemNr = "Broj nabavnih naloga u listi:"
        frm_NabNalog_List_MsgBox_EmptyList = "Akcija je zaustavljena. Ne postoji odabrani nabavni nalog u listi!"
        frm_NabNalog_List_AskDelete = "Brisanje odabranog nabavnog naloga?"

        frm_NabNalogZag_LblMain = "OSNOVNI PODACI NALOGA"
        frm_NabNalogZag_Keyboard_BROJ_NALOGA = "Unesite broj naloga"
        frm_NabNalogZag_Keyboard_NAPOMENA = "Unesite napomenu za nalog"
        frm_NabNalogZag_Foptiopns_Rest_1 = "ENTER - Nastavak"
        frm_NabNalogZag_Foptiopns_Rest_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_NabNalogZag_Foptiopns_F4_Select_1 = "F4 - Odaberi    BACK - Poništi"
        frm_NabNalogZag_Foptiopns_F4_Select_2 = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        frm_NabNalogZag_Foptiopns_Calendar_1 = "F4 - Odaberi datum    ENTER - Nastavak"
        frm_NabNalogZag_Foptiopns_Calendar_2 = "F9 - Prihvati izmjene    ESC - Odustani"

        ' Offer texts. The edit hints separate F1 (item price without discount), F2 (item price)
        ' and F3 (item discount) from F12 (discount on the whole offer). As with purchase orders,
        ' the read-only first hint string is empty.
        frm_Ponuda_LblMain = "PONUDA"
        frm_Ponuda_Gridcaption_COUNT = "Broj artikala u ponudi:"
        frm_Ponuda_msgBox_ExitWithoutSave_ASK = "Izlaz bez snimanja promjena?"
        frm_Ponuda_msgBox_NoArtikal = "Akcija je zaustavljena. Nije odabran ni jedan artikal u ponudi!"
        frm_Ponuda_msgBox_DelArtikal_ASK = "Brisanje odabranog artikla iz ponude?"
        frm_Ponuda_Keyboard_CIJENA = "Unesite cijenu artikla"
        frm_Ponuda_Keyboard_POPUST = "Unesite popust artikla"
        frm_Ponuda_Keyboard_KOLICINA = "Unesite količinu artikla"
        frm_Ponuda_F_opt_Edit_1 = "F1 - Cijena stavke bez pop.    F2 - Cijena stavke    F3 - Popust stavke    F4 - Definicija zaglavlja    F5 - Unos artikla"
        frm_Ponuda_F_opt_Edit_2 = "F6 - Izmjena količine    F8 - Brisanje artikla    F9 - Izlaz i snimanje promjena    F12 - Popust ponude    ESC - Izlaz"
        frm_Ponuda_F_opt_ReadOnly_1 = ""
        frm_Ponuda_F_opt_ReadOnly_2 = "F7 - Ispis    ESC - Izlaz"
        frm_Ponuda_Print_Item = "Ispis ponude"

        ' The offer list adds F9 for copying an offer into the current bill. One message asks for
        ' confirmation, and the other refuses the action because it is allowed only through the
        ' waiter part.
        frm_Ponuda_List_LblMain = "LISTA PONUDA"
        frm_Ponuda_List_Fopt_1 = "F5 - Upis ponude    F6 - Izmjena ponude"
        frm_Ponuda_List_Fopt_2 = "F8 - Briši ponudu   F9 - Unos ponude u račun   ENTER - Detalji ponude    ESC - Izlaz"
        frm_Ponuda_List_GridCaption_ItemNr = "Broj ponuda u listi:"
        frm_Ponuda_List_MsgBox_EmptyList = "Akcija je zaustavljena. Ne postoji odabrana ponuda u listi!"
        frm_Ponuda_List_MsgBox_AskDelete = "Brisanje odabrane ponude?"
        frm_Ponuda_List_MsgBox_AskImportToRacun = "Unos ponude u trenutni račun?"
        frm_Ponuda_List_MsgBox_ImportToRacunNotAlowed = "Akcija je zaustavljena. Unos ponude u račun je dozvoljen samo kroz konobarski dio!"

        ' The offer header form repeats the purchase-order header hints string for string: a
        ' plain-field pair, an F4 select or BACK clear pair and a calendar pair.
        frm_PonudaZag_LblMain = "OSNOVNI PODACI PONUDE"
        frm_PonudaZag_Keyboard_BROJ_PONUDE = "Unesite broj ponude"
        frm_PonudaZag_Keyboard_NAPOMENA = "Unesite napomenu za ponudu"
        frm_PonudaZag_Foptiopns_Rest_1 = "ENTER - Nastavak"
        frm_PonudaZag_Foptiopns_Rest_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_PonudaZag_Foptiopns_F4_Select_1 = "F4 - Odaberi    BACK - Poništi"
        frm_PonudaZag_Foptiopns_F4_Select_2 = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        frm_PonudaZag_Foptiopns_Calendar_1 = "F4 - Odaberi datum    ENTER - Nastavak"
        frm_PonudaZag_Foptiopns_Calendar_2 = "F9 - Prihvati izmjene    ESC - Odustani"

        ' The discount screen has two hint pairs, one for when no system discount is on and one
        ' for when it is. When it is off, F3 turns on a discount on the whole bill and F6 turns on
        ' a discounted price level. When it is on, F8 cancels it.
        frm_popusti_Caption = "SISTEMSKI POPUSTI"
        frm_popusti_Foptions_ISKLJUCENO_1 = "F3 - Uključi popust na cijeli račun"
        frm_popusti_Foptions_ISKLJUCENO_2 = "F6 - Uključi nivo cijena sa popustom    Esc - Izlaz"
        frm_popusti_Foptions_UKLJUCENO_1 = "F8 - Poništi sistemski popust"
        frm_popusti_Foptions_UKLJUCENO_2 = "Esc - Izlaz"
        frm_popusti_POPUST_NEAKTIVAN = "POPUST NIJE UKLJUČEN U SISTEMU"
        frm_popusti_POPUST_AKTIVAN = "POPUST JE UKLJUČEN U SISTEMU"
        frm_popusti_POPUST_AKTIVAN_CIJELI_RACUN = "POPUST NA CIJELI RAČUN"
        frm_popusti_POPUST_AKTIVAN_POPUSTNE_CIJENE = "UKLJUČENE POPUSTNE CIJENE"
        frm_popusti_MsgBox_AskPonistiPopust = "Poništi sistemski popust?"
        frm_popusti_MsgBox_PopustNotActive = "Akcija je zaustavljena. Sistemski popust nije aktivan!"
        frm_popusti_Keyboard_POPUST = "Unesite postotak popusta"

        ' The consumption filter uses F9 to fetch the report rather than to accept changes.
        ' Otherwise its strings follow the order-filter layout.
        frmKonzumacijeList_Headline = "Definirajte filter za prikaz liste konzumacija"
        frmKonzumacijeList_Filter_Foptions_1 = "ENTER - Nastavak    ESC - Odustani    F9 - Dohvati izvještaj"
        frmKonzumacijeList_Filter_Foptions_2 = "F4 - Definiraj odabrani filter    BACK - Poništi odabrani filter"
        frmKonzumacijeList_Foptions_CalendarText_1 = "ENTER - Nastavak    ESC - Odustani"
        frmKonzumacijeList_Foptions_CalendarText_2 = "F4 - Definiraj datum    F9 - Dohvati izvještaj"

        ' The consumption list offers F4 to create an issue note, F8 and F12 to delete one or all
        ' consumptions, and a notice for an empty list.
        frmListaKonzumacija_LblMain = "LISTA KONZUMACIJA"
        frmListaKonzumacija_Fopt_1 = "F2 - Redoslijed    F4 - Kreiraj izdatnicu    F7 - Ispis    ENTER - Detalji konzumacije"
        frmListaKonzumacija_Fopt_2 = "F8 - Briši odabranu konzumaciju    F12 - Briši sve konzumacije    ESC - Izlaz"
        frmListaKonzumacija_GridCaption = "Broj konzumacija u listi:"
        frmListaKonzumacija_AskDelete = "Brisanje odabrane konzumacije?"
        frmListaKonzumacija_Msg_Empty = "Ne postoji ni jedna konzumacija u listi!"

        str_frm_konzumacijaDetails_Headline = "DETALJI KONZUMACIJE"
        str_frm_konzumacijaDetails_Foptions = "F3 - Kreiraj izdatnicu    F7 - Ispis konzumacije    ESC - Izlaz"

        ' Consumption payment has an edit pair and a read-only pair of hint strings. In read-only
        ' mode the first string is empty, so the bill-closing and group-print keys are not shown.
        ' The last assignment sets the headline for choosing a consumption option.
        frmKonzumacijaNaplata_LblMain = "NAPLATA KONZUMACIJA"
        frmKonzumacijaNaplata_Edit_Fopt_1 = "F5 - Zaključak računa    F7 - Ispis skupne konzumacije"
        frmKonzumacijaNaplata_Edit_Fopt_2 = "ENTER - Detalji konzumacije    ESC - Izlaz"
        frmKonzumacijaNaplata_ReadOnly_Fopt_1 = ""
        frmKonzumacijaNaplata_ReadOnly_Fopt_2 = "ENTER - Detalji konzumacije    ESC - Izlaz"
        str_frmKonzumacijaOption_Headline = "Odaberite opciju za konzumacije"
    End Sub

End Module
