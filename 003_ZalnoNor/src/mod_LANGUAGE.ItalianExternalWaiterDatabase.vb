' Fills module-level string variables with the user-interface text for the import/export program,
' the waiter screens, the database screens and the database error messages, with one Public Sub
' per group. Each sub only assigns string literals. It reads no state, opens no connection and
' returns nothing, so screens see the new text only through these shared variables, and only after
' the sub has run. The four subs write different sets of variables, so they can be called in any
' order, and calling one again just writes the same values back. Option Explicit On makes every
' assigned name need a declaration, so a misspelled variable on the left of an assignment fails to
' compile instead of quietly becoming a new variable.
Option Explicit On
Imports System.Data.SqlClient
Partial Public Module mod_LANGUAGE

#Region "EXTERNAL PROGRAMS"

    ''' <summary>
    ''' Sets the headings, descriptions, key hints and message texts for the main, article-list and
    ''' bill-list screens of the import/export program. Only literals are assigned, so running it
    ''' again at any time puts back exactly these values.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_EXTERNAL()


        ' EXTERNAL PROGRAM MODULE

        ' frmExt_Main.vb
        frmExt_Main_Headline = "BLUE POS IMPORT / EXPORT"
        ' One long sentence with no line breaks, so any wrapping depends on the control that shows
        ' it.
        frmExt_Main_Description = "Blue POS pruža opciju sinhronizacije i djeljenja računa sa eksternim sustavima preko direktnog spajanja na bazu podataka te preko XML datoteke."
        frmExt_Main_MsgBox_EXIT_ASK = "IZALAZ IZ BLUE POS IMPORT / EXPORT PROGRAMA?"
        ' Worded as an error report rather than a question, unlike the exit prompt above it.
        frmExt_Main_MsgBox_ERROR_READING_CONFIG = "GREŠKA U ČITANJU KONFIGURACIJSKIH PODATAKA!"

        ' frmExt_Artikli.vb
        frmExt_Artikli_Headline = "LISTA ARTIKALA U BLUE POS SUSTAVU"
        ' Ends with a colon and no trailing space, so a count placed after it needs its own
        ' separator.
        frmExt_Artikli_ArticleNr = "Broj artikala u listi:"
        frmExt_Artikli_Title_Grid = "LISTA ARTIKALA U TABLICI"
        frmExt_Artikli_Title_XML = "LISTA ARTIKALA U XML DOKUMENTU"
        ' Key hints are separated by four spaces. Keep that spacing when editing so the entries
        ' stay visually apart on one line.
        frmExt_Artikli_Lbl_Foptions = "F5 - Snimi XML datoteku    ESC - Izlaz"
        ' Same wording as frmExt_Racuni_MsgBox_LOG_EMPTY, but the variables are separate, so
        ' changing one leaves the other unchanged.
        frmExt_Artikli_MsgBox_LOG_EMPTY = "XML text je prazan i snimanje je zaustavljeno!"
        frmExt_Artikli_MsgBox_ERROR_SAVING_FILE = "Greška u snimanju datoteke."
        ' "Datoteka" and the following "je uspješno kreirana." are sentence fragments with no
        ' leading or trailing spaces. Whatever joins them around a file name has to supply the
        ' spaces.
        frmExt_Artikli_MsgBox_DATOTEKA = "Datoteka"
        frmExt_Artikli_MsgBox_JE_USPJESNO_KREIRANA = "je uspješno kreirana."

        ' frmExt_Racuni.vb

        frmExt_Racuni_Headline = "LISTA RAČUNA ZA IZVOZ"
        frmExt_Racuni_Title_Grid = "LISTA RAČUNA U TABLICI"
        frmExt_Racuni_Title_XML = "LISTA RAČUNA U XML DOKUMENTU"
        ' The bill-list key hints are split over _1 and _2 so each line stays short. F4, F5 and F9
        ' are on the first line, and ENTER, +/- and ESC are on the second.
        frmExt_Racuni_Lbl_Foptions_1 = "F4 - Prikaz    F5 - Snimi XML datoteku    F9 - Prikaz zaglavlja"
        frmExt_Racuni_Lbl_Foptions_2 = "ENTER - Prikaz detalja odabranog računa    (+/-) - Prikaz svih detalja    ESC - Izlaz"
        frmExt_Racuni_MsgBox_LOG_EMPTY = "XML text je prazan i snimanje je zaustavljeno!"
        frmExt_Racuni_MsgBox_ERROR_SAVING_FILE = "Greška u snimanju datoteke."
        ' Same fragment pair as the article list; each screen keeps its own copy.
        frmExt_Racuni_MsgBox_DATOTEKA = "Datoteka"
        frmExt_Racuni_MsgBox_JE_USPJESNO_KREIRANA = "je uspješno kreirana."

    End Sub

#End Region

#Region "FORMS"

    ''' <summary>
    ''' Sets the text for the waiter screens: the article list, daily report, bill list with its
    ''' key-hint variants, multiple payments, the tools menu, daily cash deposit info, both table
    ''' choosers, item notes, item multi-select, change calculation and the action buttons.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_KONOBAR_FORMS()

        ' frmkonARTIKLIlist
        str_frmkonARTIKLIlist_Caption = "Lista articoli"
        str_frmkonARTIKLIlist_GridHead_Foptions = "ENTER - Scelga articolo    F11 - Cancella ricerca    ESC - Uscita"
        ' A prompt shown above the keyboard entry used to search articles.
        str_frmkonARTIKLIlist_KeyboardMsg = "Inserisca il testo per cercare articoli."

        ' frm_Kon_FinIzvj
        frm_Kon_FinIzvj_MainLabel = "RAPP. GIORNALIERO DEL CAMERIERE"
        frm_Kon_FinIzvj_Foptions = "(+/-) Aggiungi/Riduci    F7 - Stampa    ESC - Uscita"

        'frmKon_ListaRacuna
        frm_Kon_ListaRacuna_Caption = "Lista conto per giorno momentaneo"
        frm_Kon_ListaRacuna_MainLabel = "LISTA GIORNALIERA"
        ' Each Fopt_ variant for a bill action keeps F1 search and, up to IZDAVANJE_R1R2, F7
        ' print, and adds one action key. For example, STORNIRANJE adds F4, IZMJ_NAPOMENE adds F3,
        ' IZMJ_PLACANJA_ZA_OSOBU adds F6, IZMJ_DATUMA_DOSPIJECA adds F8 and IZDAVANJE_R1R2 adds
        ' F5.
        frm_Kon_ListaRacuna_Fopt_STORNIRANJE = "F1 - Ricerca    F4 - Stornare conto    F7 - Stampa conto"
        frm_Kon_ListaRacuna_Fopt_IZMJ_NAPOMENE = "F1 - Ricerca    F3 - Cambiam. appunto    F7 - Stampa conto"
        frm_Kon_ListaRacuna_Fopt_IZMJ_PLACANJA_ZA_OSOBU = "F1 - Ricerca    F6 - Def. persona in conto    F7 - Stampa conto"
        frm_Kon_ListaRacuna_Fopt_IZMJ_DATUMA_DOSPIJECA = "F1 - Ricerca    F8 - data di scadenza di conto    F7 - Stampa conto"
        frm_Kon_ListaRacuna_Fopt_IZDAVANJE_R1R2_RACUNA = "F1 - Ricerca    F5 - Consegna conto R1/R2     F7 - Stampa conto"
        ' These two variants drop the F7 print hint. STORNO_TO_SELECT puts bill selection on F7
        ' instead, and IZMJENA_PLACANJA puts the payment change on F2.
        frm_Kon_ListaRacuna_Fopt_STORNO_TO_SELECT = "F1 - Pretraga    F7 - Odaberi storno račun"
        frm_Kon_ListaRacuna_Fopt_IZMJENA_PLACANJA = "F1 - Pretraga    F2 - Izmjena vrste plaćanja"
        ' The default hint lists only view and exit keys, with no bill action.
        frm_Kon_ListaRacuna_Fopt_DEFAULT = "F9 - Vista    ENTER - Vista conto    ESC - Uscita"

        ' Ends with a colon and no trailing space, like the other count labels.
        frm_Kon_ListaRacuna_NrOf = "Num. conto in lista:"

        'frm_Kon_ListaRacuna_FiskError
        frm_Kon_ListaRacuna_FiskError_STORNO = "Conto è stornato ma fiscalizazzione non è finita con successo."
        ' The server and system error texts pair with the storno fiscalization message above. All
        ' three are kept in separate variables.
        frm_Kon_ListaRacuna_FiskError_SERVER_ERROR = "Errore server."
        frm_Kon_ListaRacuna_FiskError_SYSTEM_ERROR = "Errore sistema"

        'frm_Kon_ListaRacuna_StornoOK
        frm_Kon_ListaRacuna_StornoOK = "Conto è stornato con successo."

        ' frmKon_ListaRacuna_StornoRacun
        frmKon_ChPayType_MsgBox_BillCompanyOnStopList = "ditta è  in stop lista. Vuole chiudere il conto?"
        ' The ChPayType messages cover refusals for bills already stornoed (payment change,
        ' repeated storno, R1 issue), a stop-list warning and the storno confirmation question.
        frmKon_ChPayType_MsgBox_RacunJeVecStorniran = "Cambiam. tipo pagamento non è permesso per conto stornato!"
        frmKon_ChPayType_MsgBox_StorniranjeStorniranogRacuna = "Conto sceltoè  già stornato!"
        frmKon_ChPayType_MsgBox_Storno_ASK = "STORNARE CONTO SCELTO?"
        frmKon_ChPayType_MsgBox_R1NijeDozvoljen_STORNO = "Consegnare conto R1 non è permesso per conto stornato!"

        ' frmVisePlacanja
        str_frmVisePlacanja_Caption = "Pagamenti multipli per un conto"
        str_frmVisePlacanja_LblMain = "PAGAMENTI MULTIPLI PER UN CONTO"
        ' States the rule that the sum of the payment amounts must equal the bill total. Breaking
        ' that rule is what str_frmVisePlacanja_MsgBox_Error_PayTypesTotalDontMatch reports.
        str_frmVisePlacanja_LblDescription = "Blue POS offre la possibilità di chiudere conto con più tipo di pagamenti per un conto. Inserisca tipo di pagamento adeguato e la somma per ogni singolo pagamento. Blue POS non permetterà chiusura di conto se la somma totale di Num. di pagam. non è uguale al totale."
        ' Three payment slots, numbered 1 to 3. Each slot has a type label and an amount label,
        ' and later in this sub a numbered total error and a numbered missing-type error match it.
        str_frmVisePlacanja_LblStat_PlacanjeName_1 = "Tipo di pagam. 1:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_1 = "Somma di pagam. 1:"
        str_frmVisePlacanja_LblStat_PlacanjeName_2 = "Tipo di pagam. 2:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_2 = "Somma di pagam. 2:"
        str_frmVisePlacanja_LblStat_PlacanjeName_3 = "Tipo di pagam. 3:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_3 = "Somma di pagam. 3:"
        str_frmVisePlacanja_LblStat_Izracunaj = "Calcoli"
        str_frmVisePlacanja_LblStat_Ukupno = "Totale:"
        ' The default key hints span three lines _1 to _3. The SelectPlacanje set below replaces
        ' them while a payment type is being chosen and adds F4 and BACK.
        str_frmVisePlacanja_F_options_Default_1 = "F2 - Calcoli valore totale    F5 - Chiusura"
        str_frmVisePlacanja_F_options_Default_2 = "F7 - Chiusura (R1/R2)    F9 - Chiusura persone"
        str_frmVisePlacanja_F_options_Default_3 = "ENTER - Continui    ESC - Desista"
        str_frmVisePlacanja_F_options_SelectPlacanje_1 = "F4 - Scelga tipi di pagamento    BACK - Cancell. pagamento"
        str_frmVisePlacanja_F_options_SelectPlacanje_2 = "F5 - Chiusura    F7 - Chiusura (R1/R2)"
        str_frmVisePlacanja_F_options_SelectPlacanje_3 = "ENTER - Continui    ESC - Desista"
        ' A keyboard prompt ending in a colon for the amount of one payment type.
        str_frmVisePlacanja_Keyboard_TOTAL = "Inserisca valore per tipo di pagamento:"
        ' Refusal messages checked before closing a bill: no payment type at all, a bad total in
        ' slot 1, 2 or 3, a total with no type in slot 1, 2 or 3, and a sum that does not match.
        str_frmVisePlacanja_MsgBox_Error_NoPayTypes = "Chiusura del conto non è permessa. Definisca almeno un tipo di pagamento."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_1 = "Chiusura del conto non è permessa. Errore in inserizione del valore totale per Pagamento 1."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_2 = "Chiusura del conto non è permessa. Errore in inserizione del valore totale per Pagamento 2."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_3 = "Chiusura del conto non è permessa. Errore in inserizione del valore totale per Pagamento 3."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_1 = "Chiusura del conto non è permessan. Valore totale è definito, a nije vrsta plaćanja 1."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_2 = "Chiusura del conto non è permessa. Valore totale è definito, a nije vrsta plaćanja 2."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_3 = "Chiusura del conto non è permessa. Valore totale è definito, a nije vrsta plaćanja3."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalDontMatch = "Chiusura del conto non è permessa. Valore totale del conto non corrisponde al Num. di valore totale dei tipi di pagamento."
        ' A confirmation question asked before closing with the chosen payment types.
        str_frmVisePlacanja_MsgBox_AskToStart = "Chiusura conto con tipi di pagamento scelti?"
        '    End frmVisePlacanja

        'konobar
        'user_tools_main
        str_frmUserTools_Caption = "Menù camerieri"
        ' Captions for the waiter tools menu, one variable per option, plus the calculator,
        ' calendar and about entries.
        str_frmUserTools_Option_DayUserFinance = "rapporto giornaliero di cameriere"
        str_frmUserTools_Option_RacunNapomena = "Nota per pranzo"
        str_frmUserTools_Option_DayFinanceAccount = "Rapporto finanziario giornaliero"
        str_frmUserTools_Option_DayTrafficByDays = "Registro del traffico giornaliero"
        str_frmUserTools_Option_LoadDiscountPrices = "Caricare prezzi scontati"
        str_frmUserTools_Option_Rezervacije = "Prenotazione tavola"
        str_frmUserTools_Option_BillStorno = "Stornare conto"
        str_frmUserTools_Option_PonistavanjeNarudzbe = "Cancella ordinazione"
        str_frmUserTools_Option_ChangeNapomena = "Cambiam. appunto"
        str_frmUserTools_Option_ChangePerson = "Def. persone per conto"
        str_frmUserTools_Option_ViseRacunaZaStol = "Più conti per tavola"
        str_frmUserTools_Option_PrebacivanjeArtikalaNaStol = "Buttare le partite sull'altra tavoal"
        str_frmUserTools_Option_ChangeTable = "Cambiam. tavola per conto"
        str_frmUserTools_Option_Skladiste_Primke = "Ricevuta"
        str_frmUserTools_Option_Skladiste_Pregled = "Stato magazzino"
        str_frmUserTools_Option_IzmjenaDatumaDospijeca = "Data di scad. operaz. conto"
        str_frmUserTools_Option_Fisk_ZakljucakParagonracuna = "Chiusura conto in contanti"
        str_frmUserTools_Option_Fisk_Status = "Stato fiscalizzazione"
        str_frmUserTools_Option_Fisk_DnevnaProdajaArtikala = "Vendita articoli giornaliera"
        str_frmUserTools_Option_Zakljucak_VisePlacanja = "Chiusura con multiplit tipi di pagamento"
        str_frmUserTools_Option_Skladiste_Dostupnost = "Dostupnost skladišta za račun"
        str_frmUserTools_Option_PorukaNarudzba = "Poruka narudžba"
        str_frmUserTools_Option_IzmjenaVrstePlacanja = "Izmjena vrste plaćanja"
        str_frmUserTools_Option_Ponude = "Ponude"
        str_frmUserTools_Option_PonovnoIzdavanjeNarudzbe = "Ponovno izdavanje narudžbe"
        str_frmUserTools_Option_NabavniNalozi = "Nabavni nalozi"
        str_frmUserTools_Option_Konzumacije = "Konzumacije"
        str_frmUserTools_Kalkulator = "Calcolatrice"
        str_frmUserTools_Kalendar = "Calendario"
        str_frmUserTools_Option_About = "Di programma"
        ' The refusal text for a menu option the current waiter may not use.
        str_frmUserTools_MsgBox_OptionNotAllowed = "Odabrana opcija nije dozvoljena za trenutnog konobara!"


        'Konobar
        'Konobar_Polog_Info
        str_Konobar_Polog_Info_LblStat_1 = "Informacija o dnevnom pologu novca"
        ' Status labels ending in a colon, followed by the deposit date and amount.
        str_Konobar_Polog_Info_LblStat_2 = "Nadnevak rada:"
        str_Konobar_Polog_Info_LblStat_3 = "Iznos pologa:"

        str_Konobar_Polog_Info_Foptions = "ENTER - Nastavak rada"

        ' Two description pairs, one for when a daily deposit exists for the working date and one
        ' for when it does not. Both lines of a pair belong together.
        str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_PRISUTAN = "Dnevni polog novca je definiran za trenutni nadnevak rada."
        str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_PRISUTAN = "Potvrdite nastavak rada Blue POS blagajne."

        str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_NIJE_PRISUTAN = "Dnevni polog novca nije definiran za trenutni nadnevak rada!"
        str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_NIJE_PRISUTAN = "Blue POS preporučava definiranje pologa za trenutni nadnevak ili korištenje opcije automatskih dnevnih pologa!"

        ' Two headlines for the same table chooser: one for moving a bill to another table and one
        ' for moving items to a table.
        str_SelectStol_IZMJENA_STOLA_ZA_RACUN_Headline = "Cambiam. tavola per segno."
        str_SelectStol_PREBACIVANJE_STAVKI_NA_STOL_Headline = "SCELTA TAVOLA"
        str_SelectStol_LblStat_1 = "segno tavola momentanea:"
        str_SelectStol_LblStat_2 = "Segno nuova tavola:"

        ' The hint is joined from two literals with & _. The first ends in three spaces, so the
        ' result reads "...Selezionare terrazza   ENTER - Conferma..." with three spaces before
        ' ENTER.
        str_SelectStol_Foptions = "F2 - Rinfresca i dati    F4 - Selezionare terrazza   " & _
                                        "ENTER - Conferma tavola nuova    ESC - Desista"

        ' Validation messages for the chosen table, in the order empty, not numeric, unknown,
        ' taken by another waiter, already has an active bill.
        str_SelectStol_Msg_StolEmpty = "Inserite segno tavola!"
        str_SelectStol_Msg_StolNotNumber = "Segno tavola deve essere Num.!"
        str_SelectStol_Msg_WrongStol = "La tavola scelta non esiste in database delle tavole!"
        ' Ends with a colon and no trailing space, so any waiter shown after it needs its own
        ' separator.
        str_SelectStol_Msg_StolTaken = "Inser. tavola e già presa dalla parte del cameriere:"
        str_SelectStol_Msg_StolHaveBill = "Tavola inserita ha gia' un conto attivo.!"



        'OdabirStola
        str_OdabirStola_Caption = "Scelta tavola"
        str_OdabirStola_Headline = "SCELTA TAVOLA"
        ' Joined from two literals. The first ends in four spaces, so "ESC" sits four spaces after
        ' "Scelta terrazza" when "ENTER" follows. This differs from the three spaces in the
        ' str_SelectStol_Foptions hint.
        str_OdabirStola_Foptions = "F2 - Rinfresca i dati    F4 - Scelta terrazza    " & _
                            "ENTER - Conferma tavola    ESC - Desista"
        str_OdabirStola_Btn_refresh = "Rinfresca i dati"
        ' The same validation set as the SelectStol messages, but in separate variables, so the
        ' two choosers can be reworded independently.
        str_OdabirStola_Msg_StolEmpty = "Inser. segno tavola!"
        str_OdabirStola_Msg_StolNotNumber = "segno tavola deve essere Num.!"
        str_OdabirStola_Msg_WrongStol = "Tavola inserita non esiste in database delle tavole!"
        str_OdabirStola_Msg_StolTaken = "Tavola inserita è già presa da parte del cameriere:"
        str_OdabirStola_Msg_StolHaveBill = "Tavola inserita ha già un conto attivo!"

        'Konobar_NapNar
        frm_kon_NapNar_Caption = "LISTA NOTE PER ARTICOLO SCELTO"
        frm_kon_NapNar_LblMain = "LISTA NOTE PER ARTICOLO"
        ' A count label ending in a colon for the notes list.
        frm_kon_NapNar_gridCaption = "Num. note in lista:"
        frm_kon_NapNar_Foption_1 = "F4 - Conti inser.    F12 - Cancell. nota"
        frm_kon_NapNar_Foption_2 = "ENTER - Scelga nota    ESC - Desista"

        '    End Konobar_NapNar

        'MultiSelStavkeRacuna
        str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Caption = "Scambiare articoli in tavola"
        ' Caption and description pairs for the three uses of the item multi-select screen: moving
        ' items to a table, splitting a bill, and cancelling ordered items.
        str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Lbl_Description = "Scelga partite dal conto momentaneo che volete trasferire sull'altra tavola."
        str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Caption = "Multipli conti per tavola"
        str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Lbl_Description = "Scelga le partite dal conto momentaneo per cui si vuole dare il conto speciale."
        str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Caption = "CANCELL. ORDINAZIONI"
        str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Lbl_Description = "Blue POS offre l'opzione di cancell.partite. Dalla lista giù delle partite ordinate, scelga le partite e le quantità per cui vuole cancell.l'ordinazione."
        ' Quantity and selection key hints, split over two lines.
        str_MultiSelStavkeRacuna_Foptions_1 = "(+) - Aumenta quantità art.    (-) - Diminuisca quantità articoli"
        str_MultiSelStavkeRacuna_Foptions_2 = "F3 - Cancellare tutte    ENTER - Valore    F9 - Continui    ESC - Desista    F1 - Seleziona tutto"
        ' Two count labels, one for items listed and one for items selected.
        str_MultiSelStavkeRacuna_GridCaption_1 = "Num. partite in llista:"
        str_MultiSelStavkeRacuna_GridCaption_2 = "Num. partite scelte:"
        ' Shown when the move is attempted with no item selected.
        str_MultiSelStavkeRacuna_NoSelectedItem = "Trasferimento pertite di conto è fermato. Non è  scelta nemmeno una partita in conto."
        ' A keyboard prompt for the quantity to move.
        str_MultiSelStavkeRacuna_Keyboard = "Unesite količinu za prebacivanje"

        '    End MultiSelStavkeRacuna

        'Konobar_Ostatak_Primio
        frm_KonOst_PC_Caption = "Calcolare il resto"
        ' Change-calculation text for the PC layout. The TOUCH set below has its own caption,
        ' headline, description and labels but no key hints.
        frm_KonOst_PC_Headline = "IL RESTO PER RESTITUIRE"
        frm_KonOst_PC_Description = "Inserisca la somma ottenuta dal cliente per pagare il conto e PDV calcola la somma, il valore di resto che si poteva ridare al cliente."
        frm_KonOst_PC_LblStat_1 = "Somma del conto:"
        frm_KonOst_PC_LblStat_2 = "La somma preparata:"
        frm_KonOst_PC_Foptions = "ENTER - Calcoli il resto    ESC - Uscita"

        frm_KonOst_TOUCH_Caption = "Calcolare il resto"
        frm_KonOst_TOUCH_Headline = "Il resto per TORNARE."
        frm_KonOst_TOUCH_Description = "Inserite la somma ricevuta dal cliente per pagare il conto e Blue POS calcolerà ce il valore del resto sarà automaticamente calcolata per ridare al cliente."
        frm_KonOst_TOUCH_LblStat_1 = "Somma conto:"
        frm_KonOst_TOUCH_LblStat_2 = "Somma ricevuta:"

        ' End Konobar_Ostatak_Primio

        ' frmKonAction
        frmKonAction_Caption = "Azioni camerieri"
        ' Captions for the waiter action buttons, one variable per button.
        frmKonAction_Description = "Scelga azione"
        frmKonAction_Btn_napomena_racun = "Nota per conto"
        frmKonAction_Btn_napomena_narudzba = "Nota articolo per ordinazione"
        frmKonAction_Btn_zakljucak_R1 = "Chiusura conto  R1R2"
        frmKonAction_Btn_zakljucak_nacini_placanja = "Conslusione per tipo di pagamento"
        frmKonAction_Btn_kolicina_artikla = "Quantità articolo"
        frmKonAction_Btn_dodaj_artikal = "Aggiunga al'articolo in conto"
        frmKonAction_Btn_unos_sifre = "Entri il codice per ottenere articoli"
        frmKonAction_Btn_izmjena_cijene_artikla = "Cambiam. prezzi articoli"
        frmKonAction_Btn_popust_na_artikal = "Sconto per pericolo !!!!!"
        frmKonAction_Btn_popust_na_racun = "Sconto per conto"

    End Sub

    ''' <summary>
    ''' Sets the text for the external database editor, the SQL update progress window, the backup
    ''' window, the database setup screen, the restore progress messages and the external database
    ''' list.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_DATABASE_FORMS()

        'frmDbExternal
        str_frmDbExternal_Foptions_READ_ONLY = "ESC - Izlaz"
        str_frmDbExternal_Foptions_EDIT = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"

        ' Keyboard prompts, one for each connection field the editor asks for.
        str_frmDbExternal_Keyboard_DB_ADRESA = "Unesite adresu baze podataka"
        str_frmDbExternal_Keyboard_DB_NAME = "Unesite naziv baze podataka"
        str_frmDbExternal_Keyboard_DB_USER = "Unesite korisnika baze podataka"
        str_frmDbExternal_Keyboard_DB_PASSWORD = "Unesite lozinku baze podataka"
        str_frmDbExternal_Keyboard_DB_CONN_NAME = "Unesite naziv veze"
        str_frmDbExternal_Keyboard_DB_INDEX = "Indeks prikaza baze podataka"
        str_frmDbExternal_Keyboard_DB_CONN_DESCRIPTION = "Unesite opis veze"

        'frmDbExternal
        str_frmDbExternal_MsgBox_Error_EMPTY_FIELDS = "Akcija je zaustavljena. Definirajte sva polja i pokušajte ponovno!"

        ' frmDbUpdateProgress
        str_dbupdate_progress_Caption = "Azione per database"
        ' The progress labels end in a colon for the total actions, current action, error count
        ' and database name.
        str_dbupdate_progress_LblMain = "Azione di esecuzione di codici SQL in database in corso, aspetti un momento..."
        str_dbupdate_progress_LblStat_1 = "Totale Num. azioni:"
        str_dbupdate_progress_LblStat_2 = "Num. azioni specif.:"
        str_dbupdate_progress_LblStat_3 = "Totale Num. errori:"
        str_dbupdate_progress_LblStat_4 = "Database:"
        str_dbupdate_progress_Gbox_Errors = "Errori"

        ' Captions for the backup window: the title and three group boxes for progress, info and
        ' errors.
        dbback_Caption = "Creaz. di cop. di sicurezza"
        dbback_gbox_tijek_akcije = "corso d'azione"
        dbback_gbox_info_poruke = "Info messaggi"
        dbback_gbox_errors = "Errori"

        ' frmDbNotOk / str_frmDbNotOK
        str_frmDbNotOK_Caption = "Definire database"
        ' The setup screen's description and key hints. Foptions is used while the connection is
        ' not yet working, and Foptions_OK once loading can continue.
        str_frmDbNotOK_Description_BLAGAJNA = "I dati su database usato da programma Blue POS pnon sono validi. Inserite valori corretti."

        str_frmDbNotOK_Foptions = "F8 - Continui    ESC - Uscita"
        str_frmDbNotOK_Foptions_OK = "ENTER- Continui caricare programma"

        ' Result lines for the connection attempt, one for failure and one for success.
        str_frmDbNotOK_ActionInfo_ERROR = "COLLEGAMENTO A DATABASE NON HA SUCCESSO."
        str_frmDbNotOK_ActionInfo_OK = "COLLEGTO A DATABASE  CON SUCCESSO."

        ' A confirmation question before exiting without a configured database.
        str_frmDbNotOK_MsgBox_AskToExit = "Uscire dal programma senza configurare database?"

        ' Keyboard prompts for the address, user and password.
        str_frmDbNotOK_KeyBoardMsg_DB_ADDRESS = "Inserisca indir. database."
        str_frmDbNotOK_KeyBoardMsg_DB_USER = "Inserisca nome utente database."
        str_frmDbNotOK_KeyBoardMsg_DB_PASSWORD = "Inserisca password database."

        'DB RESTORE STATIC
        str_cls_dbrestore_READING_RESTORE_FILE = "Lettura database in corso..."
        ' One message for each stage of a restore. They cover reading the file, creating and
        ' clearing the database, and importing tables, procedures and data.
        str_cls_dbrestore_CREATING_DATABASE = "Creare database..."
        str_cls_dbrestore_CREATING_DATABASE_DONE = "Database creata con successo"
        str_cls_dbrestore_CLEARING_DATABASE_DONE = "Database cancell.con successo"
        str_cls_dbrestore_Importing_TABLE_NAMES = "Import di tabelle in database..."
        str_cls_dbrestore_Importing_SP_NAMES = "Import di procedure in database..."
        str_cls_dbrestore_Importing_DATA = "Import dei dati in database..."
        ' Ends with a colon, so the table name that failed follows it.
        str_cls_dbrestore_ErrorImporting_DATA = "Errore import dati. Tabella:"
        str_cls_dbrestore_ErrorExecuting_SQL = "Errore in corso di procedura SQL"
        ' Completion messages for dropping stored procedures, views, functions, foreign keys,
        ' primary keys and tables.
        str_cls_dbrestore_DROP_STORED_PROCEDURES = "Cancell. di procedura SOL finita."
        str_cls_dbrestore_DROP_VIEWS = "Cancell. Vista finita."
        str_cls_dbrestore_DROP_FUNCTIONS = "Cancell. Funzione finita."
        str_cls_dbrestore_DROP_FOREIGN_KEYS = "Cancell. Chiavi strani finita."
        str_cls_dbrestore_DROP_PRIMARY_KEYS = "Cancell. Chiavi primari finita."
        str_cls_dbrestore_DROP_TABLES = "Cancell. Tabella finita."

        ' front Ser_ListaExtDB
        str_Ser_ExtDBlist_LblMain = "LISTA EKSTERNIH BLUE POS BAZA PODATAKA"
        ' The external database list's labels, key hints and prompts, including the delete and
        ' test questions and the two test results.
        str_Ser_ExtDBlist_LblDescription = "Lista eksternih Blue POS baza podataka koje je moguće koristiti za automatsko prebacivanje sirovina u obliku automatskog kreiranja izdatnica i primki."
        str_Ser_ExtDBlist_Foption = "F5 - Unos    F6 - Izmjena    F8 - Briši    F12 - Test    ESC - Izlaz"
        str_Ser_ExtDBlist_Msgbox_AskDelete = "Brisanje eksterne baze podataka iz liste?"
        str_Ser_ExtDBlist_Msgbox_AskTest = "TEST VEZE SA ODABRANOM BAZOM PODATAKA?"
        str_Ser_ExtDBlist_Msgbox_OK = "VEZA NA BAZU PODATAKA JE USPJEŠNA!"
        str_Ser_ExtDBlist_Msgbox_DB_ERROR = "VEZA NA BAZU PODATAKA NIJE USPJEŠNA!"

    End Sub

    ''' <summary>
    ''' Sets the database error texts: a connection failure, a reference-constraint refusal and the
    ''' duplicate-value messages for the admin and waiter screens.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_DATABASE_ERRORS()

        ' Use these oddly spelled variable names exactly as written.
        DBaseError_N_O___C_O_N_N_E_C_T_I_O_N = "Errore in collegamento con database."
        ' Text for an action refused because it would break a reference between database records.
        DBaseError_R_E_F_E_R_E_N_C_E___C_O_N_S_T_R_A_I_N_T = "Azione in progresso non è permessa a causa di turbazione di coesistenza di database."

        ' Admin
        ' front Admin_Osnovno
        DBaseError_Admin_Osnovno_STOLOVI_NameExits = "Segno tavola già esiste in database."
        ' Each NameExits, SifraExits or OznakaExits message reports that a value being saved is
        ' already present. There is one variable for each kind of record and field.
        DBaseError_Admin_Osnovno_NACINI_PLACANJA_NameExits = "Tipo pagamento inserito già esiste in database."
        DBaseError_Admin_Osnovno_GRUPE_PDV_NameExits = "Gruppo IVA inserito già esiste in database."
        DBaseError_Admin_Osnovno_GRUPE_PNP_NameExits = "Gruppo PNP inserito già esiste in database."
        DBaseError_Admin_Osnovno_GRUPE_ARTIKALA_NameExits = "Gruppo articoli inserito già esiste in database."
        DBaseError_Admin_Osnovno_GRUPE_SIROVINA_NameExits = "Gruppo mat.prime inserito già esiste in database."
        DBaseError_Admin_Osnovno_MJESTA_IZDAVANJA_NameExits = "Locazione di consegna inserita già esiste in database."
        DBaseError_Admin_Osnovno_MJESTA_OTPREME_NameExits = "Locazione remota inserita già esiste in database."
        DBaseError_Admin_Osnovno_ARTIKLI_NameExits = "Nome articolo inserito già esiste in database."
        DBaseError_Admin_Osnovno_ARTIKLI_SifraExits = "Codice articolo inserito già esiste in database."
        DBaseError_Admin_Osnovno_DOBAVLJACI_NameExits = "Nome fornitore inserito già esiste in database."
        DBaseError_Admin_Osnovno_KONOBARI_NameExits = "Nome cameriere inserito già esiste in database."
        DBaseError_Admin_Osnovno_KONOBARI_SifraExits = "Codice cameriere inserito già esiste in database."
        DBaseError_Admin_Osnovno_KONOBARI_OznakaExits = "Segno cameriere inserito già esiste in database."
        DBaseError_Admin_Osnovno_SIROVINE_NameExits = "Nome materia prima inserito già esiste in database."
        DBaseError_Admin_Osnovno_SIROVINE_SifraExits = "Unesena šifra sirovine već postoji u bazi podataka."
        DBaseError_Admin_Osnovno_NARUCITELJI_NameExits = "Nome committenete inserito già esiste in database."
        DBaseError_Admin_Osnovno_TVRTKE_NameExits = "Nome ditta inserito già esiste in database."
        DBaseError_Admin_Osnovno_TouchScreenGrupaExists = "Nome gruppo Touch screen inserito già esiste in database."
        DBaseError_Admin_Osnovno_TeraseExists = "Nome Terrazza inserito già esiste in database."
        DBaseError_Admin_Osnovno_NapomenaExists = "Nota inserita già esiste in database."
        ' front Admin_Servis
        DBaseError_Admin_Servis_UpdatePasswordAlreadyExists = "Password per amministratore inserito già esiste in database."
        ' Duplicate messages for the service screen, covering the admin password and the register
        ' name.
        DBaseError_Admin_Servis_UpdateKasaAlreadyExists = "Nome cassa inserito già esiste in database."
        ' front Admin_Osnovno
        DBaseError_Admin_Osnovno_SlijedNameExists = "Nome ordine inserito già esiste in database."
        ' Duplicate messages for an order sequence's name and mark.
        DBaseError_Admin_Osnovno_SlijedOznakaExists = "Segno ordine inserito già esiste in database."
        ' Two separate messages for an administrator duplicated by name and by password.
        DBaseError_Admin_DuplicateName = "Greška u snimanju podataka. Već postoji administrator sa unesenim imenom!"
        DBaseError_Admin_DuplicatePassword = "Greška u snimanju podataka. Već postoji administrator sa unesenom šifrom!"
        ' front Kon_ExitRacun
        DBaseError_Kon_ExitRacun_Error_NotExists = "Errore in salvare conto attivo che non esiste in sistema (probbabilmente scelto dall'altra locazione in rete di lavoro). Conto attivo sarà ricreato!"

    End Sub

#End Region

End Module
