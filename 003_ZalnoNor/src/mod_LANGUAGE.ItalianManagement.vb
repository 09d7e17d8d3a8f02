' Assigns one fixed set of user-facing texts to module-level string variables. The texts cover
' screens for accounts, payment changes, deposits, open accounts, signing, reservations, orders,
' costing, purchase orders, offers, discounts and consumption. The single Sub only assigns
' literals: it has no branching, no input and no return value, so the variables hold these texts
' once it has run, until something else assigns them. Each variable carries its own screen's
' prefix, and screens that show identical text still get separate variables, so editing one leaves
' the others unchanged. Function-key hints mostly come in pairs suffixed 1 and 2, with each value
' holding part of a screen's key list.
Partial Module mod_LANGUAGE


    ''' <summary>
    ''' Every statement below assigns a string literal and none reads another variable, so the
    ''' assignments can be reordered or regrouped without changing the result. Calling the Sub again
    ''' writes the same values back. It takes no arguments, so there is no input to check.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_MANAGEMENT()
        '###################################################################################################################
        '#frmManag_ChPayType
        frmManag_ChPayType_MAIN_STRING = "LISTA TUTTI CONTI"
        ' Two similar count texts are kept in separate variables. This one ends with a colon and
        ' the grid caption on the next line does not, so each can be reworded on its own.
        frmManag_ChPayType_NumberOf = "Num. conto in lista:"
        frmManag_ChPayType_GridCaption = "Num. conti in lista"

        ' Values ending in a question mark are phrased as yes/no confirmations. The other MsgBox
        ' texts report a refusal or a result. Keep that distinction when rewording, because the
        ' text alone tells the user what a yes answer leads to.
        frmManag_ChPayType_MsgBox_BillCompanyOnStopList = "Ditta è in stop listi. Vuole concludere il conto?"
        frmManag_ChPayType_MsgBox_RacunJeVecStorniran = "Cambiare i tipi di pagamento non è permesso per conto stornato!"
        frmManag_ChPayType_MsgBox_StorniranjeStorniranogRacuna = "Conto selezionato è già stornato!"
        frmManag_ChPayType_MsgBox_StorniranjeStorniranjiRacun = "Conto selezionato è conto storno!"
        frmManag_ChPayType_MsgBox_Storniranje_NegativnaKolicina = "Akcija storniranja računa nije dozvoljena. Odabrani račun sadrži negativne količine jedne ili više stavki!"
        frmManag_ChPayType_MsgBox_NePostojiStornoNacin = "STORNAZIONE NON È POSSIBILE. NON ESISTENE STORNO TIPO DI PAGAMENTO DEFINITO!"
        frmManag_ChPayType_MsgBox_Storno_ASK = "STORNARE CONTO SELEZIONATO?"
        frmManag_ChPayType_MsgBox_R1NijeDozvoljen_STORNO = "Fatturare contov R1 non è permesso per conto stornato!"
        frmManag_ChPayType_MsgBox_R1NijeDozvoljen_VIRMAN = "Fatturare R1 conto non è permesso per trasporto bancario!"
        ' This pair differs in wording from the similarly named FiskError pair of the signing
        ' screen further down. Because the variables are separate, making them match means editing
        ' both groups.
        frmManag_ChPayType_MsgBox_FiskError_SERVER_ERROR = "Server error."
        frmManag_ChPayType_MsgBox_FiskError_SYSTEM_ERROR = "Sistema error"
        frmManag_ChPayType_MsgBox_StornoOK = "Conto stornato con successo."
        ' The ASK and OK texts form a question-then-result pair for the same payment change.
        ' Rewording one usually calls for rewording the other.
        frmManag_ChPayType_MsgBox_IzmjenaPlacanja_ASK = "Opcija izmjena plaćanja će stornirati odabrani račun i kreirati novi sa odabranom vrstom plaćanja. Da li želite nastaviti?"
        frmManag_ChPayType_MsgBox_IzmjenaPlacanja_OK = "Postupak izmjene plaćanja za odabrani račun uspješno završeno."


        '###################################################################################################################
        '#frmMan_StartProgram
        frmMan_StartProgram_MainLabel = "STORIA ATTIVAZIONI PROGRAMMA"
        ' Key hints are plain text, with keys separated by runs of spaces. Assigning a hint binds
        ' no key, so any key added to or removed from a hint must agree with what the screen
        ' actually handles.
        frmMan_StartProgram_Foptions = "F2 - Ordine    F7 - Stampi    ESC - Uscita"
        frmMan_StartProgram_gridText = "Num. registrazioni in lista:"

        '###################################################################################################################
        '#frmMan_DnevniPologList
        frmMan_DnevniPologList_MainLabel = "LISTA DEPOSITI GIORNALIERI IN CONTANTI"
        frmMan_DnevniPologList_Foptions = "F5 - Regist. deposito    F6 - Cambiam. deposito    F7 - Stampi    F8 - Cancell. deposito    ESC - Uscita"
        ' Each Header_ value is the text of one column heading in the deposit list. Renaming a
        ' column here changes only its displayed heading.
        frmMan_DnevniPologList_Header_VRIJEME = "Datazione"
        frmMan_DnevniPologList_Header_IZNOS = "Somma deposito giornal."
        ' Both confirmations end in a question mark, while EMPTY_LIST is a plain statement used
        ' for the no-items case.
        frmMan_DnevniPologList_MsgBox_AskToDelete = "Cancell. selezionata deposito giornal.?"
        frmMan_DnevniPologList_MsgBox_AskPrint = "Ispis odabranog pologa?"
        frmMan_DnevniPologList_EMPTY_LIST = "Lista ne sadrži ni jedan polog!"

        '###################################################################################################################
        '#frmMan_DnevniPologDetails
        frmMan_DnevniPologDetails_Caption = "Reg. deposito giornal."
        frmMan_DnevniPologDetails_Main_EDIT = "Cambiam deposito giornal."
        frmMan_DnevniPologDetails_Main_NEW = "Reg. dnevnog deposito"
        ' Main is a single hint line. The CalendarFocus pair instead splits its keys over two
        ' values: ENTER and ESC in the first, F4 and F9 in the second.
        frmMan_DnevniPologDetails_Foptions_Main = "ENTER - Continui    F9 - Acceti cambiam.    ESC - Uscita"
        frmMan_DnevniPologDetails_CalendarFocus_1 = "ENTER - Continui    ESC - Uscita"
        frmMan_DnevniPologDetails_CalendarFocus_2 = "F4 - Scelga data    F9 - Acceti cambiam."
        frmMan_DnevniPologDetails_Keyboard_IZNOS = "Inserisca somma deposito giornal."

        '###################################################################################################################
        '#frmMan_OpenTablesList
        frmMan_OpenTablesList_MainLabel = "LISTA CONTI APERTI"
        frmMan_OpenTablesList_NrOf = "Num. conti in lista:"
        ' The total label ends with a colon, and the string itself contains no amount.
        frmMan_OpenTablesList_LblStat_1 = "Totale in tutti i conti aperti:"
        ' The button text shares its wording with the ENTER hint on the next line, so changing one
        ' without the other makes the button and the hint disagree.
        frmMan_OpenTablesList_Btn_DETALJI_RACUNA = "Dettagl. conto"
        frmMan_OpenTablesList_F_Options = "ENTER - Dettagl. conto aperto   ESC - Uscita"


        '#frmMan_OpenTableDetails
        frmMan_OpenTablesDetail_Caption = "DETTAGL. CONTO APERTO"
        ' The two Foptions values split this screen's keys: F4 and F8 in the first, F9 and ESC in
        ' the second.
        frmMan_OpenTablesDetail_Foptions_1 = "F4 - Reset fattura modifica    F8 - Cancellare l'oggetto"
        frmMan_OpenTablesDetail_Foptions_2 = "F9 - Cancelli conto intero    ESC - Uscita"
        ' DELETE_ITEM and DELETE_ALL are confirmations for removing part or all of an open
        ' account, and EMPTY_ERROR covers an account with zero items. The RESET_IN_USE pair that
        ' follows holds a question and a not-necessary notice.
        frmMan_OpenTablesDetail_msgBox_DELETE_ITEM = "Cancell. partite selezionate da conto aperto?"
        frmMan_OpenTablesDetail_msgBox_DELETE_ALL = "Cancellintero conto aperto?"
        frmMan_OpenTablesDetail_msgBox_EMPTY_ERROR = "Conto aperto contiene zero partite!"
        frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_ASK = "Poništi korištenje otvorenog računa?"
        frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_NOT_NECESSARY = "Otvoreni račun se trenutno ne koristi i nije potrebno poništavati njegovo korištenje!"

        '###################################################################################################################
        '#frmManagFiskNepotp
        frmManagFiskNepotp_Fopt_1 = "F2 - Ordine    F4 - Attivare firmare conto"
        frmManagFiskNepotp_Fopt_2 = "F9 - Vista    ENTER - Dettagl. conto    ESC - Uscita"
        frmManagFiskNepotp_FilterType_MainString = "CONSEGNA CONTI NON FIRMATI?"
        ' The completion text and the two count labels are separate values. The count labels end
        ' in colons and contain no numbers.
        frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA = "Azione firm. conto in seguito é finita."
        frmManagFiskNepotp_Msgbox_BROJ_POTPISANIH_RACUNA = "Num. conti firmati:"
        frmManagFiskNepotp_Msgbox_BROJ_GRESAKA = "Num. errori:"
        ' This refusal covers the case where the chosen period holds no unsigned accounts, so it
        ' is shown instead of starting the signing action.
        frmManagFiskNepotp_Msgbox_POTPISIVANJE_ERROR_EMPTY_LIST = "Azione di firmazione é fermata. Ne esiste conto non firmato per periodo in lista scelto!"
        frmManagFiskNepotp_Msgbox_POTPISIVANJE_ASK = "Attivare firmare conto?"

        '###################################################################################################################
        '#frmManagFiskOdabrani
        frmManagFiskOdabrani_Fopt_1 = "F2 - Ordine    F4 - Attivare firmare conto"
        frmManagFiskOdabrani_Fopt_2 = "F9 - Vista    ENTER - Dettagl. conto    ESC - Uscita"
        frmManagFiskOdabrani_FilterType_MainString = "CONSEGNA CONTI FIRMATI"
        frmManagFiskOdabrani_FiskError_SERVER_ERROR = "Server errore."
        frmManagFiskOdabrani_FiskError_SYSTEM_ERROR = "Sistema errore"
        frmManagFiskOdabrani_FiskOK = "Fiscalizzaz. finita con successo."
        frmManagFiskOdabrani_ASK_TO_START = "Attivare processo nuova firma del conto?"
        ' This is the longest refusal text on this screen. It states that the chosen account's
        ' payment type is not meant for fiscalisation.
        frmManagFiskOdabrani_FiskError_PAYTYPE_FISK_NOT_SUPPORTED = "Azione non é permessa. Modo di pagam. per conto scelto non é destinato per proces.di fiscalizzazione."


        '###################################################################################################################
        '#frmManagFiskParag
        frmManagFiskParag_Fopt_1 = "F2 - Ordine    F4 - Inser Num. conto incasso"
        frmManagFiskParag_Fopt_2 = "F9 - Vista    ENTER - Dettagl. conto    ESC - Uscita"
        frmManagFiskParag_MainString = "INSER. Num. CONTI INCASSO"
        frmManagFiskParag_KeyboardText_INSERT_PARAGON_BROJ = "Inserite Num. conto incasso"


        '###################################################################################################################
        '#frm_rezervation_schema
        str_ResListSchema_Caption = "Lista prenotazioni per giorno"
        str_ResListSchema_Headline = "VISTA GRAFICA DELLE TAVOLE E PRENOTAZIONI"
        ' The ALL, CHECKED and UNCHECKED count labels match the F6, F7 and F8 list hints below and
        ' the three list titles of the reservation list screen further down.
        str_ResListSchema_BrRez_ALL = "Num. totale prenotazioni:"
        str_ResListSchema_BrRez_CHECKED = "Num. prenotazioni ricevute:"
        str_ResListSchema_BrRez_UNCHECKED = "Num. prenotazioni attive:"
        str_ResListSchema_Foptions_1 = "F2 - Rinfreschi dati    F4 - Scelta terrazze    F6 - Lista tutte prenotazioni"
        str_ResListSchema_Foptions_2 = "F7 - Lista prenotazioni ricevute    F8 - Lista prenotazioni attive   ESC - Uscita"
        ' The three ListAction_ values are labels for the details, change and take-over actions on
        ' one reservation.
        str_ResListSchema_ListAction_DETALJI = "Dettagl. prenotazioni"
        str_ResListSchema_ListAction_IZMJENA = "Cambiam. prenotazioni"
        str_ResListSchema_ListAction_PREUZIMANJE = "Prendere prenotazioni"
        ' Questions end with a question mark and success reports do not. ResAlreadyChecked and
        ' CheckError_TableIsTaken are refusals for a reservation that was already taken and for a
        ' table that is not free.
        str_ResListSchema_MsgBox_New_Ask = "Creare prenotazione per tavola scelta?"
        str_ResListSchema_MsgBox_Changed = "Cambiam. prenotazioni finito con successo."
        str_ResListSchema_MsgBox_CheckedIn = "Tavola attivata con succ. per prenotazione scelta."
        str_ResListSchema_MsgBox_ResAlreadyChecked = "Prenotazioni scelta é già accettata in Blue POS sistema."
        str_ResListSchema_MsgBox_CheckError_TableIsTaken = "Presa prenotazioni fermato. Tavola scelta non é libera."
        str_ResListSchema_MsgBox_Table_CheckedIn = "Prenot. accettata con successo e la tavola con i dati apparten. é attivata."
        str_ResListSchema_MsgBox_CheckIn_Ask = "Prendere prenotazioni e attivare tavola?"
        ' Two separate messages cover table input: TxtEmpty for a blank table mark and NotExists
        ' for a mark that matches no table.
        str_ResListSchema_MsgBox_Table_TxtEmpty = "Inser. segno tavola."
        str_ResListSchema_MsgBox_Table_NotExists = "Tavola inser. non esiste in Blue POS sistema."

        '###################################################################################################################
        '#frm_Reservation
        frm_Reservation_LblMain_PREGLED = "DETTAGL. PRENOTAZIONI"
        frm_Reservation_LblMain_IZMJENA = "CAMBIAM. PRENOTAZIONI"
        frm_Reservation_LblMain_UNOS = "INSER PRENOTAZIONI"
        ' The ReadOnly pair lists only ESC. The Edit pair below lists F2 to F9 across its two
        ' values, so keys added for editing belong only in the Edit pair.
        frm_Reservation_F_Option_ReadOnly1 = ""
        frm_Reservation_F_Option_ReadOnly2 = "ESC - Uscita"
        frm_Reservation_F_Option_Edit1 = "F2 - Quantità articoli    F3 - Nota per articolo    F4 - Definizione frontone"
        frm_Reservation_F_Option_Edit2 = "F5 - Aggiung. articolo    F8 - Cancell.articolo    F9 - Esca e salvi i cambiam.    ESC - Uscita"
        frm_Reservation_Msg_AskToExit = "Esca da prenotazioni senza salvare i cambiam.?"
        frm_Reservation_Msg_DelArtikal_ASK = "Cancell. articolo scelto dalle prenotazioni?"
        ' Each of the three EMPTY_ texts names exactly one required field (time, waiter or table)
        ' and says the action was stopped.
        frm_Reservation_Msg_EMPTY_DATUM_REZERVACIJE = "Azione é fermata. Definisca l'ora di prenotazioni."
        frm_Reservation_Msg_EMPTY_KONOBAR = "Azione é fermata. Definisca cameriere che ha creato prenotazioni."
        frm_Reservation_Msg_EMPTY_STOL = "Azione é fermata. Definisca la tavola per prenotazione."
        ' These Keyboard_ values are prompt texts for the quantity and the description of one
        ' reservation item.
        frm_Reservation_Keyboard_Artikal_KOLICINA = "Inser. quantità per articolo"
        frm_Reservation_Keyboard_Artikal_OPIS = "Inser. descr.per articolo"


        '###################################################################################################################
        '#frm_Rezervation_Detail
        frm_ResDetails_Main = "DETTAGLI PRENOTAZIONI"
        frm_ResDetails_Foptiopns_Rest_1 = "ENTER - Continui"
        frm_ResDetails_Foptiopns_Rest_2 = "F9 - Accetti cambiam.    ESC - Desista"
        frm_ResDetails_Foptiopns_Sel_Konobar_1 = "F4 - Scelga cameriere    ENTER - Continui"
        frm_ResDetails_Foptiopns_Sel_Konobar_2 = "F9 - Accetti cambiam.    ESC - Desista"
        frm_ResDetails_Foptiopns_Sel_Stol_1 = "F4 - Scelga tavola    ENTER - Continui"
        frm_ResDetails_Foptiopns_Sel_Stol_2 = "F9 - Accetti cambiam.    ESC - Desista"
        frm_ResDetails_Foptiopns_Calendar_1 = "F4 - Scelga data    ENTER - Continui"
        frm_ResDetails_Foptiopns_Calendar_2 = "F9 - Accetti cambiam.    ESC - Desista"
        ' Three input prompts, for the person's name, a contact number and a note.
        frm_ResDetails_Keyboard_OSOBA = "Inser. nome di persona per prenotazioni."
        frm_ResDetails_Keyboard_MOB = "Inser. num.contatto per prenotazioni."
        frm_ResDetails_Keyboard_NAPOMENA = "Inser. nota per prenotazioni."

        '###################################################################################################################
        '#frm_Reservation_List
        frm_rezervation_list_Lbl_Main_Reservation_ALL = "LISTA PRENOTAZIONI"
        frm_rezervation_list_Lbl_Main_Reservation_CHECKED = "LISTA RICEVUTE PRENOTAZIONI"
        frm_rezervation_list_Lbl_Main_Reservation_UNCHECKED = "LISTA PRENOTAZIONI ATTIVE"
        ' Unlike most screens, this key list is a single value rather than a 1/2 pair, so it forms
        ' one long line of text.
        frm_rezervation_list_Fopt = "F2 - Ordine    F6 - Cambi prenotazioni    F8 - Cancell. prenotazioni    ENTER - Dettagli prenotazioni    ESC - Uscita"
        frm_rezervation_list_GridCaption = "Num. prenotazioni in lista"
        frm_rezervation_list_Delete_Ask = "Cancell. prenotazioni scelte da Blue POS sistema?"
        frm_rezervation_list_Edit_Ask = "Camb. prenotazioni scelte?"

        '###################################################################################################################
        '#frm_NarudzbeListFilter
        frmNarListFilter_Caption = "Filtro lista ordinazioni"
        ' The description says that one or more criteria may be combined. The hints below offer F4
        ' to define a chosen filter and BACK to clear it.
        frmNarListFilter_Description = "Scelga vista lista ordinazioni secondo uno o più criteri offerti. Scelga criteri che vuole includere in filtrazione delle ordinazioni."
        frmNarListFilter_Foptions_1 = "ENTER - Continui    ESC - Desista    F9 - Accetti cambiam."
        frmNarListFilter_Foptions_2 = "F4 - Definisca filtro scelto    BACK - Cancell. filtro scelto"
        ' The calendar pair repeats ENTER and ESC in the first value and moves F4 and F9 to the
        ' second.
        frmNarListFilter_F_Option_CalendarText_1 = "ENTER - Continua    ESC - Desista"
        frmNarListFilter_F_Option_CalendarText_2 = "F4 - Definisca data    F9 - Accetti cambiam."

        '###################################################################################################################
        '#frmListaNarudzbi
        frmListaNarudzbi_LblMain = "LISTA ORDINAZIONI"
        ' The first hint value holds the F2, F7, ENTER and ESC keys, and the second holds the F8
        ' and F12 delete keys.
        frmListaNarudzbi_Fopt_1 = "F2 - Ordine    F7 - Stampi    ENTER - Dettag. ordinazione    ESC - Uscita"
        frmListaNarudzbi_Fopt_2 = "F8 - Briši narudžbu    F12 - Briši sve narudžbe"
        ' The count label ends with a colon. It is followed by a single-item delete question, an
        ' all-items delete question and an empty-list notice.
        frmListaNarudzbi_GridCaption = "Num. ordinazioni in lista:"
        frmListaNarudzbi_AskDelete = "Brisanje odabrane narudžbe?"
        frmListaNarudzbi_AskDelete_All = "Brisanje svih narudžbi iz liste?"
        frmListaNarudzbi_Msg_EmptyOrders = "Ne postoji ni jedna narudžba u listi!"

        '###################################################################################################################
        '#frm_NarDetalji
        str_frm_NarDetalji_Caption = "Dettag. ordinazione"
        str_frm_NarDetalji_Foptions = "ESC - Uscita"
        str_frm_NarDetalji_Print = "Stampi ordinazione"

        '###################################################################################################################
        '#frmKalkArtikla
        str_frmKalkArtikla_Main = "LISTA ARTICOLI E CALCOLO PREZZI"
        ' The description and the ENTER hint go together with the button text below. That button
        ' variable lacks the screen prefix but belongs to this screen's group, and its wording
        ' matches the ENTER hint.
        str_frmKalkArtikla_Description = "Rapporto con informazioni su spese per acquisto e vendita articoli e somma di margine per prezzo vendita definito."
        str_frmKalkArtikla_Foptions = "F7 - Stampi    ENTER - Dettag. calcolo    ESC - Uscita"
        str_Btn_DETALJI_KALKULACIJE = "Dettag. calcolo"


        '###################################################################################################################
        '#frm_KalkulacijaArtikla
        frm_KalkulacijaArtikla_Header = "CALCOLO ARTICOLO"
        ' The grid description names what the grid lists, while F7 and ESC are the only keys
        ' hinted.
        frm_KalkulacijaArtikla_Description = "Rapporto con dati su acquisto valore di articoli attrav.normativi e margine comparato con prezzo vendita."
        frm_KalkulacijaArtikla_GridDesc = "Calcolo valore acquisto secondo normativo dell'articolo"
        frm_KalkulacijaArtikla_Foptions = "F7 - Stampi    ESC - Uscita"


        '###################################################################################################################
        '#frm_NabNalog
        frm_NabNalog_LblMain = "NABAVNI NALOG"

        ' A count label ending in a colon, shown for the purchase order's item grid.
        frm_NabNalog_Gridcaption_COUNT = "Broj sirovina u nalogu:"

        ' WaitMsg is a single all-caps text, separate from the grid caption and the message boxes.
        frm_NabNalog_WaitMsg_STANJE_SKLADISTA_NABAVNI_NALOG = "DOHVAĆANJE STAVKI ZA NABAVNI NALOG"

        ' Three filter option labels, the last of which names the unfiltered choice.
        frm_NabNalog_FilterOption_ISPOD_MIN_VRIJEDNOSTI = "Ispod min.vrijednosti"
        frm_NabNalog_FilterOption_BISPOD_NULTE_VRIJEDNOSTI = "Ispod nulte vrijednosti"
        frm_NabNalog_FilterOption_BEZ_FILTERA = "Bez filtera"

        ' The exit-without-save question, the no-selection refusal and the delete question form
        ' this screen's message set.
        frm_NabNalog_msgBox_ExitWithoutSave_ASK = "Izlaz bez snimanja promjena?"
        frm_NabNalog_msgBox_NoSirovina = "Akcija je zaustavljena. Nije odabrana ni jedna sirovina u listi!"
        frm_NabNalog_msgBox_DelSirovina_ASK = "Brisanje odabrane sirovine iz nabavnog naloga?"

        ' The Edit pair lists the F2 to F9 editing keys across two values. The ReadOnly pair below
        ' offers only F7 and ESC.
        frm_NabNalog_F_opt_Edit_1 = "F2 - Auto inser. mat.prima    F4 - Definizione  frontone    F5 - Inser. mat.prima    F6 - Cambiare quantità"
        frm_NabNalog_F_opt_Edit_2 = "F8 - Cancell. mat.prima    F9 - Esca e salvi i cambiamenti    ESC - Uscita"

        frm_NabNalog_F_opt_ReadOnly_1 = ""
        frm_NabNalog_F_opt_ReadOnly_2 = "F7 - Stampi    ESC - Uscita"

        '###################################################################################################################
        '#frm_NabNalogList
        frm_NabNalog_List_LblMain = "LISTA NABAVNIH NALOGA"
        ' The list keys are split as F5 and F6 in the first value, and F8, ENTER and ESC in the
        ' second.
        frm_NabNalog_List_Fopt_1 = "F5 - Upis nabavnog naloga    F6 - Izmjena nabavnog naloga"
        frm_NabNalog_List_Fopt_2 = "F8 - Briši nabavni nalog   ENTER - Detalji nabavnog naloga    ESC - Izlaz"
        frm_NabNalog_List_GridCaption_ItemNr = "Broj nabavnih naloga u listi:"
        ' EmptyList covers the case where no purchase order is selected, and AskDelete is the
        ' confirmation.
        frm_NabNalog_List_MsgBox_EmptyList = "Akcija je zaustavljena. Ne postoji odabrani nabavni nalog u listi!"
        frm_NabNalog_List_AskDelete = "Brisanje odabranog nabavnog naloga?"

        '###################################################################################################################
        '#frm_NabNalogZag
        frm_NabNalogZag_LblMain = "OSNOVNI PODACI NALOGA"
        ' Keyboard_ prompts for the order number and the order note.
        frm_NabNalogZag_Keyboard_BROJ_NALOGA = "Unesite broj naloga"
        frm_NabNalogZag_Keyboard_NAPOMENA = "Unesite napomenu za nalog"
        ' These six hint values are identical, text for text, to those of the offer header screen
        ' further down, but each screen owns its own variables.
        frm_NabNalogZag_Foptiopns_Rest_1 = "ENTER - Continui"
        frm_NabNalogZag_Foptiopns_Rest_2 = "F9 - Accetti cambam.    ESC - Desista"
        frm_NabNalogZag_Foptiopns_F4_Select_1 = "F4 - Scegli    BACK - Cancell."
        frm_NabNalogZag_Foptiopns_F4_Select_2 = "F9 - Accetti cambam.    ENTER - Continui    ESC - Desista"
        frm_NabNalogZag_Foptiopns_Calendar_1 = "F4 - Scelga data    ENTER - Continui"
        frm_NabNalogZag_Foptiopns_Calendar_2 = "F9 - Accetti cambam.    ESC - Desista"

        '###################################################################################################################
        '#frm_Ponuda
        frm_Ponuda_LblMain = "PONUDA"

        ' A count label ending in a colon for the offer's item grid.
        frm_Ponuda_Gridcaption_COUNT = "Broj artikala u ponudi:"

        ' The exit, no-selection and delete texts repeat the purchase order screen's pattern in
        ' their own variables.
        frm_Ponuda_msgBox_ExitWithoutSave_ASK = "Izlaz bez snimanja promjena?"
        frm_Ponuda_msgBox_NoArtikal = "Akcija je zaustavljena. Nije odabran ni jedan artikal u ponudi!"
        frm_Ponuda_msgBox_DelArtikal_ASK = "Brisanje odabranog artikla iz ponude?"

        ' Three Keyboard_ prompts, for an item's price, discount and quantity.
        frm_Ponuda_Keyboard_CIJENA = "Unesite cijenu artikla"
        frm_Ponuda_Keyboard_POPUST = "Unesite popust artikla"
        frm_Ponuda_Keyboard_KOLICINA = "Unesite količinu artikla"

        ' This is the longest hint set in the Sub: F1 to F5 in the first value, and F6, F8, F9,
        ' F12 and ESC in the second.
        frm_Ponuda_F_opt_Edit_1 = "F1 - Cijena stavke bez pop.    F2 - Cijena stavke    F3 - Popust stavke    F4 - Definicija zaglavlja    F5 - Unos artikla"
        frm_Ponuda_F_opt_Edit_2 = "F6 - Izmjena količine    F8 - Brisanje artikla    F9 - Izlaz i snimanje promjena    F12 - Popust ponude    ESC - Izlaz"

        frm_Ponuda_F_opt_ReadOnly_1 = ""
        frm_Ponuda_F_opt_ReadOnly_2 = "F7 - Ispis    ESC - Izlaz"

        ' A single print label, separate from the F7 hint in the ReadOnly pair.
        frm_Ponuda_Print_Item = "Ispis ponude"

        '###################################################################################################################
        '#frm_PonudaList
        frm_Ponuda_List_LblMain = "LISTA PONUDA"
        frm_Ponuda_List_Fopt_1 = "F5 - Upis ponude    F6 - Izmjena ponude"
        ' The second value adds F9 for moving an offer into an account. The two ImportToRacun
        ' messages hold the confirmation and the refusal for that action.
        frm_Ponuda_List_Fopt_2 = "F8 - Briši ponudu   F9 - Unos ponude u račun   ENTER - Detalji ponude    ESC - Izlaz"
        frm_Ponuda_List_GridCaption_ItemNr = "Broj ponuda u listi:"
        frm_Ponuda_List_MsgBox_EmptyList = "Akcija je zaustavljena. Ne postoji odabrana ponuda u listi!"
        frm_Ponuda_List_MsgBox_AskDelete = "Brisanje odabrane ponude?"
        frm_Ponuda_List_MsgBox_AskImportToRacun = "Unos ponude u trenutni račun?"
        frm_Ponuda_List_MsgBox_ImportToRacunNotAlowed = "Akcija je zaustavljena. Unos ponude u račun je dozvoljen samo kroz konobarski dio!"

        '###################################################################################################################
        '#frm_PonudaZag
        frm_PonudaZag_LblMain = "OSNOVNI PODACI PONUDE"
        ' Keyboard_ prompts for the offer number and the offer note. The hint pairs after them
        ' match the purchase order header screen.
        frm_PonudaZag_Keyboard_BROJ_PONUDE = "Unesite broj ponude"
        frm_PonudaZag_Keyboard_NAPOMENA = "Unesite napomenu za ponudu"
        frm_PonudaZag_Foptiopns_Rest_1 = "ENTER - Continui"
        frm_PonudaZag_Foptiopns_Rest_2 = "F9 - Accetti cambam.    ESC - Desista"
        frm_PonudaZag_Foptiopns_F4_Select_1 = "F4 - Scegli    BACK - Cancell."
        frm_PonudaZag_Foptiopns_F4_Select_2 = "F9 - Accetti cambam.    ENTER - Continui    ESC - Desista"
        frm_PonudaZag_Foptiopns_Calendar_1 = "F4 - Scelga data    ENTER - Continui"
        frm_PonudaZag_Foptiopns_Calendar_2 = "F9 - Accetti cambam.    ESC - Desista"

        '###################################################################################################################
        '#frm_popusti
        frm_popusti_Caption = "SISTEMSKI POPUSTI"

        ' The ISKLJUCENO pair offers F3 and F6, which switch on a discount. The UKLJUCENO pair
        ' offers F8 to cancel it. Status banners and kind labels follow.
        frm_popusti_Foptions_ISKLJUCENO_1 = "F3 - Uključi popust na cijeli račun"
        frm_popusti_Foptions_ISKLJUCENO_2 = "F6 - Uključi nivo cijena sa popustom    Esc - Izlaz"

        frm_popusti_Foptions_UKLJUCENO_1 = "F8 - Poništi sistemski popust"
        frm_popusti_Foptions_UKLJUCENO_2 = "Esc - Izlaz"

        ' The two banners state whether a discount is active. The next two labels name which of
        ' the two discount kinds is on.
        frm_popusti_POPUST_NEAKTIVAN = "POPUST NIJE UKLJUČEN U SISTEMU"
        frm_popusti_POPUST_AKTIVAN = "POPUST JE UKLJUČEN U SISTEMU"

        frm_popusti_POPUST_AKTIVAN_CIJELI_RACUN = "POPUST NA CIJELI RAČUN"
        frm_popusti_POPUST_AKTIVAN_POPUSTNE_CIJENE = "UKLJUČENE POPUSTNE CIJENE"

        ' AskPonistiPopust is the cancel confirmation, and PopustNotActive is the refusal when no
        ' system discount is active.
        frm_popusti_MsgBox_AskPonistiPopust = "Poništi sistemski popust?"
        frm_popusti_MsgBox_PopustNotActive = "Akcija je zaustavljena. Sistemski popust nije aktivan!"

        ' The prompt asks for a percentage, so the entered number is meant as a percent.
        frm_popusti_Keyboard_POPUST = "Unesite postotak popusta"

        '###################################################################################################################
        '#frmKonzumacijeList_Filter
        frmKonzumacijeList_Headline = "Definirajte filter za prikaz liste konzumacija"

        ' Unlike the other filter screens, where F9 accepts changes, the F9 text here is worded as
        ' requesting the report.
        frmKonzumacijeList_Filter_Foptions_1 = "ENTER - Continui    ESC - Desista    F9 - Ottenere rapporto"
        frmKonzumacijeList_Filter_Foptions_2 = "F4 - Definisca filtro scelto    BACK - Cancella filtro scelto"
        frmKonzumacijeList_Foptions_CalendarText_1 = "ENTER - Continui    ESC - Desista"
        frmKonzumacijeList_Foptions_CalendarText_2 = "F4 - Definisca data    F9 - Ottenere rapporto"

        '###################################################################################################################
        '#frmListaKonzumacija
        frmListaKonzumacija_LblMain = "LISTA KONZUMACIJA"
        ' The first value holds F2, F4, F7 and ENTER, and the second holds F8, F12 and ESC.
        frmListaKonzumacija_Fopt_1 = "F2 - Redoslijed    F4 - Kreiraj izdatnicu    F7 - Ispis    ENTER - Detalji konzumacije"
        frmListaKonzumacija_Fopt_2 = "F8 - Briši konzumaciju    F12 - Briši sve konzumacije    ESC - Izlaz"
        frmListaKonzumacija_GridCaption = "Broj konzumacija u listi:"
        frmListaKonzumacija_AskDelete = "Brisanje odabrane konzumacije?"
        frmListaKonzumacija_Msg_Empty = "Ne postoji ni jedna konzumacija u listi!"

        '###################################################################################################################
        '#frm_konzumacijaDetails
        str_frm_konzumacijaDetails_Headline = "DETALJI KONZUMACIJE"
        ' The details screen has one hint line with F3, F7 and ESC.
        str_frm_konzumacijaDetails_Foptions = "F3 - Kreiraj izdatnicu   F7 - Ispis konzumacije    ESC - Izlaz"

        '###################################################################################################################
        '#frmKonzumacijaNaplata
        frmKonzumacijaNaplata_LblMain = "NAPLATA KONZUMACIJA"

        frmKonzumacijaNaplata_Edit_Fopt_1 = ""
        ' The Edit pair's second value adds F5 to the ENTER and ESC keys of the ReadOnly pair.
        frmKonzumacijaNaplata_Edit_Fopt_2 = "F5 - Zaključak računa    ENTER - Detalji konzumacije    ESC - Izlaz"

        frmKonzumacijaNaplata_ReadOnly_Fopt_1 = ""
        frmKonzumacijaNaplata_ReadOnly_Fopt_2 = "ENTER - Detalji konzumacije    ESC - Izlaz"

        '###################################################################################################################
        '#frmKonzumOption
        str_frmKonzumacijaOption_Headline = "Odaberite opciju za konzumacije"


    End Sub

End Module
