' Fills a set of shared interface-text variables with Italian wording for the master-data
' administration screens. These cover the large and small list forms, the detail and edit forms,
' tax-group and payment-type setup, table and terrace layout, order notes and sequences, work
' shifts, and the delete-confirm and delete-blocked alerts. The single procedure does nothing but
' assign literal strings one after another, so it keeps no state of its own. Each call overwrites
' whatever those variables held before, and repeated calls give the same result. Whichever
' language-setup routine runs last decides the text the forms show.
Partial Public Module mod_LANGUAGE
    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect lands on variables outside the
    ''' procedure. No assignment reads another variable, so the order of the lines carries no
    ''' meaning beyond keeping related screens together. New text for a form can go beside its
    ''' related block without affecting anything else here.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_OSNOVNO()
        ' Prompt for the on-screen keyboard when searching the large admin lists. The article list
        ' gets its own search prompt further down, so rewording this one leaves that list's prompt
        ' unchanged.
        str_Admin_ListBig_KeyboardMsg = "Inserite il testo per cercare la lista."

        'BİG LİST FORMS
        str_Admin_ListBig_MainString_LISTA_SIROVINA = "LISTA MAT.PRIMA"
        str_Admin_ListBig_MainString_KONOBARI = "LISTA CAMERIERI"
        str_Admin_ListBig_MainString_DOBAVLJACI = "LISTA FORNITORE"
        str_Admin_ListBig_MainString_TVRTKE = "LISTA DITTA"
        str_Admin_ListBig_MainString_NARUCITELJI = "LISTA PERSONA"

        ' Function-key hint rows come in pairs, Foption1 and Foption2, with labels separated only
        ' by runs of spaces. The routine just stores text and binds no key, so editing a label
        ' changes what the user reads, not what a key does. The raw-material pair holds eleven
        ' labels: five on the first row (F2, F3, F5, F6, F7) and six on the second (F8, F12,
        ' letter search, ENTER, F11, ESC).
        str_Admin_ListBig_Foption1_LISTA_SIROVINA = "F2 - Ordine    F3 - Auto PDV wat change    F5 - Inser.mat.prima    F6 - Cambiam. mat.prima    F7 - Stampi"
        str_Admin_ListBig_Foption2_LISTA_SIROVINA = "F8 - Cancell. mat.    F12 - Filtero    (lett.) - Ricerca    ENTER - Dettagli mat.prima    F11 - Cancella ricerca    ESC - Uscita"

        ' The waiter pair also has ten entries, but F11 sits on the first row here and F12 filter
        ' on the second. Each list's rows are free text, so the position of a key differs from
        ' list to list and has to be checked per form when rewording.
        str_Admin_ListBig_Foption1_KONOBARI = "F2 - Ordine    F5 - Inser. cameriere    F6 - Cambiam. cameriere    F7 - Stampi    F11 - Cancella ricerca"
        str_Admin_ListBig_Foption2_KONOBARI = "F8 - Cancell. cameriere   F12 - Filtero    (lett.) - Ricerca    ENTER - Dettagli cameriere    ESC - Uscita"

        ' The supplier pair lists nine keys and, unlike the waiter and raw-material pairs, has no
        ' F12 filter entry. The second row ends with ESC like every other large-list pair.
        str_Admin_ListBig_Foption1_DOBAVLJACI = "F2 - Ordine    F5 - Inser. fornitore    F6 - Cambiam. fornitore    F7 - Stampi    F11 - Cancella ricerca"
        str_Admin_ListBig_Foption2_DOBAVLJACI = "F8 - Cancell. fornitore   (lett.) - Ricerca    ENTER - Dettagli fornitore    ESC - Uscita"

        str_Admin_ListBig_Foption1_TVRTKE = "F2 - Ordine    F5 - Inser. ditte    F6 - Cambiam. ditte    F7 - Stampi    F11 - Cancella ricerca"
        ' The company pair adds F4 for the persons linked to a company on its second row. That
        ' key's target screen has its own caption at the company-persons block further down.
        str_Admin_ListBig_Foption2_TVRTKE = "F8 - Cancell. ditta   F4 - Persone    (lett.) - Ricerca    ENTER - Dettagli ditte    ESC - Uscita"

        ' Captions for the count line under each large list grid. Each text ends in a colon, so it
        ' reads as a label for a value placed next to it. The raw-material caption contains a
        ' double space, kept exactly as written.
        frm_admin_listSmall_gridCaption_SIROVINE = "Num. mat.prima  in lista:"
        frm_admin_listSmall_gridCaption_KONOBARI = "Num. cameriere in lista:"
        frm_admin_listSmall_gridCaption_DOBAVLJACI = "Num. fornitore in lista:"
        frm_admin_listSmall_gridCaption_TVRTKE = "Num. ditte in lista:"
        frm_admin_listSmall_gridCaption_NARUCITELJI = "Num. persone in lista:"

        'FILTER OPTION
        str_Admin_ListBig_FilterOption_SVI_KONOBARI = "Tutto camerieri"
        str_Admin_ListBig_FilterOption_AKTIVNI_KONOBARI = "Attivo camerieri"
        str_Admin_ListBig_FilterOption_NEAKTIVNI_KONOBARI = "Inattivo camerieri"

        str_Admin_ListBig_FilterOption_SVE_SIROVINE = "Tutto materiale"
        str_Admin_ListBig_FilterOption_AKTIVNE_SIROVINE = "Attivo materiale"
        str_Admin_ListBig_FilterOption_NEAKTIVNE_SIROVINE = "Inattivo materiale"

        'DELETE ASK
        str_frmKONOBARlist_AskDelete = "Confermi cancellazione del camerriere scelto?"
        str_frmDOBAVLJAClist_AskDelete = "Confermi cancellazione del fornitore scelto?"
        str_frmSIROVINAlist_AskDelete = "Confermi cancellazione delle mat.prime scelte?"
        str_frmTVRTKElist_AskDelete = "Confermi cancellazione delle ditte scelte?"
        str_frmNARUCITELJIlist_AskDelete = "Confermi cancellazione delle persone scelte?"

        '---------------------------------------------------------
        '---------------------- FOLDER ADMIN ---------------------
        '---------------------------------------------------------

        'SMALL LIST FORMS 
        frm_admin_listSmall_Foption_1 = "F5 - Inser.    F6 - Cambiam."
        frm_admin_listSmall_Foption_2 = "F8 - Cancell.     ESC - Uscita"

        ' Titles for the seven small lists: VAT groups, PNP groups, article groups, payment types,
        ' remote locations, delivery locations and raw-material groups. Tables have no title in
        ' this set; their list uses the separate frm_admin_listStolovi values below.
        frm_admin_listSmall_Caption_1_PDV_GRUPE = "Lista gruppo IVA"
        frm_admin_listSmall_Caption_1_PNP_GRUPE = "Lista gruppo PNP "
        frm_admin_listSmall_Caption_1_GRUPE_ARTIKALA = "Lista gruppo articoli"
        frm_admin_listSmall_Caption_1_NACINI_PLACANJA = "Lista tipi pagam."
        frm_admin_listSmall_Caption_1_MJESTA_OTPREME = "Lista locazioni remote"
        frm_admin_listSmall_Caption_1_MJESTA_IZDAVANJA = "Lista locazione di consegna"
        frm_admin_listSmall_Caption_1_GRUPA_SIROVINA = "Lista gruppi mat.prime"

        ' Delete questions for the small lists, eight in all, including tables and payment types.
        ' Most end with a question mark; the remote-location one does not, and is kept as written.
        str_frmPDVlist_AskDelete = "Cancell. gruppi IVA scelti?"
        str_frmPNPlist_AskDelete = "Cancell. gruppi PNP scelti?"
        str_frmMjestaIzdavanja_AskDelete = "Cancell. locaz. consegna scelte?"
        str_frmMjestaOtpreme_AskDelete = "Cancell. locazioni remote scelte"
        str_frmGrupaArtikala_AskDelete = "Cancell. gruppi articoli scelti?"
        str_frmGrupaSirovina_AskDelete = "Cancell. gruppi mat.prima scelti?"
        str_frmStolovi_AskDelete = "Cancell. tavola scelta?"
        str_frmNacinPlacanja_AskDelete = "Cancell. tipi pagamento scelti?"
        ' Unlike the questions above it, this is a refusal: it states that the selected payment
        ' type may not be changed or deleted. It therefore reads as a notice rather than something
        ' answered yes or no.
        str_frmNacinPlacanja_OstaloNoChange = "Non è permesso di cambiare o cancellare il tipo di pagamento scelto."

        ' Count captions for the small list grids, eight in all. The STOLOVI caption has the same
        ' text as frm_admin_listStolovi_gridCaption_NrOf assigned later. They are still two
        ' variables, so changing one leaves the other as it is.
        frm_admin_listSmall_gridCaption_PDV_GRUPE = "Num. gruppo IVA:"
        frm_admin_listSmall_gridCaption_PNP_GRUPE = "Num. gruppo PNP :"
        frm_admin_listSmall_gridCaption_GRUPE_ARTIKALA = "Num. gruppo articoli:"
        frm_admin_listSmall_gridCaption_STOLOVI = "Num. tavole:"
        frm_admin_listSmall_gridCaption_NACINI_PLACANJA = "Num. tipo pagamento:"
        frm_admin_listSmall_gridCaption_MJESTA_OTPREME = "Num. lozazioni remote:"
        frm_admin_listSmall_gridCaption_MJESTA_IZDAVANJA = "Num. locaz.consegna:"
        frm_admin_listSmall_gridCaption_GRUPE_SIROVINA = "Num. gruppo mat.prima:"

        'BIG LIST FORMS
        str_frmARTIKLIlist_MainString_LISTA_ARTIKALA = "LISTA ARTICOLI"
        str_frmARTIKLIlist_Foption1_LISTA_ARTIKALA = "F1 - Rappresentazione    F2 - Ordine    F12 - Filtro    F3 - Auto cambio IVA    F4 - Normativo"
        str_frmARTIKLIlist_Foption2_LISTA_ARTIKALA = "F5 - Iscrizione articoli    F6 - Cambiamento articoli    F7 - Stampi    F8 - Cancella articoli    F11 - Cancella ricerca"
        str_frmARTIKLIlist_Foption3_LISTA_ARTIKALA = "F9 - Auto cambio PNP   (lettera) - Ricerca    ENTER - Dettagli articolo    ESC - Uscita"

        ' Filter words for the article list, in the same all, active, inactive order as the waiter
        ' and raw-material filters. They are assigned without a trailing noun.
        str_frmARTIKLIlist_FilterOption_SVI = "Tutti gli"
        str_frmARTIKLIlist_FilterOption_AKTIVNI = "Attivo"
        str_frmARTIKLIlist_FilterOption_NEAKTIVNI = "Inattivo"

        frm_admin_listSmall_gridCaption_ARTIKLI = "Num. articoli in lista:"


        ' Messages for the article list. The second explains that the normative option is refused
        ' when the program variant has no warehouse module enabled. The last two report success of
        ' the automatic VAT and PNP group changes, matching the F3 and F9 entries in the article
        ' key rows.
        str_frmARTIKLIlist_AskDelete = "Confermi cancell.articolo scelto?"
        str_frmARTIKLIlist_NormativNotIncludedInProgram = "Opzione del normativo non è permessa. Variante di Blue POS programma non ha il modulo del magazzino acceso."
        str_frmARTIKLIlist_KeyboardMsg = "Inserisci il testo per la ricerca di lista."
        str_frmARTIKLIlist_MsgbBox_AutoPDV_OK = "La procedura del cambiamento automatico di gruppo IVA completata con sucesso."
        str_frmARTIKLIlist_MsgbBox_AutoPNP_OK = "La procedura del cambiamento automatico di gruppo PNP completata con sucesso"

        '---------------------------------------------------------
        '------------------------ FOLDER AUTO --------------------
        '---------------------------------------------------------

        '---------------------ARTICOLI NORMATIV ---------------------
        str_frmArticlesNormativ_Caption = "Normativo per articolo"
        str_frmArticlesNormativ_LblStat1 = "Lista materie prime che rappresentano normativo per articolo"
        str_frmArticlesNormativ_F_options_1 = "F2 - Caric. dall'art.    F5 - Inserisci mat.prima    F8 - Cancell. mat.prima"
        str_frmArticlesNormativ_F_options_2 = "F9 - Esca e salvi cambiamenti    F7 - Stampa    ESC - Uscita senza salvare i cambiamenti"
        str_frmArticlesNormativ_MsgBox_AskNotToSave = "Uscita dalla lista dei normativi senza salvare i cambiamenti?"

        ' Keyboard prompt for a raw material's quantity within a normative, shown when a quantity
        ' is entered.
        str_frmArticlesNormativ_KeyBoardMsg_CHANGE_KOLICINA = "Inserisci il nuovo valore della quantità delle materie prime."

        ' Shown when loading a normative from another article (the F2 entry in the normative key
        ' row) finds that the chosen article has no raw materials in its normative.
        str_frmArticlesNormativ_Msg_EmptyArticleCopy = "L'articolo scelto non contiene neanche una materia prima nel normativo."

        '---------------------ARTICLES AUTO PDV OR PNP ---------------------

        str_frmArticlesAutoPorez_Headline_PDV = "ACAMBIAMENTO AUTOMATICO DI GRUPPO IVA"
        str_frmArticlesAutoPorez_Headline_PNP = "ACAMBIAMENTO AUTOMATICO DI GRUPPO PNP"
        str_frmArticlesAutoPorez_Description = "Cambiamento automatico di gruppo di tassa è una opzione dove l'utente definisce l'esistente e il nuovo gruppo. Blue POS farà automaticamente il cambio del gruppo delle imposte di tutti gli articoli legati al gruppo delle imposte momentaneo."
        ' Status labels for the current and new group, again as PDV and PNP pairs. Some values
        ' carry a space before the colon and some do not; they are kept as written.
        str_frmArticlesAutoPorez_lblStat_1_PDV = "Momentaneo gruppo IVA :"
        str_frmArticlesAutoPorez_lblStat_2_PDV = "Nuovo gruppo IVA:"

        str_frmArticlesAutoPorez_lblStat_1_PNP = "Momentaneo gruppo PNP:"
        str_frmArticlesAutoPorez_lblStat_2_PNP = "Nuovo gruppo PNP :"

        ' F4 picks the current group and F6 picks the new one in both modes. The second rows of
        ' the PDV and PNP pairs hold identical text but stay separate variables, so either mode's
        ' row can change alone.
        str_frmArticlesAutoPorez_F_options_PDV_1 = "F4 - Scegli momentaneo gruppo IVA    F6 - Scegli nuovo gruppo IVA"
        str_frmArticlesAutoPorez_F_options_PDV_2 = "F9 - Accetti i cambiamenti    ENTER - Continui    ESC - Desista"

        str_frmArticlesAutoPorez_F_options_PNP_1 = "F4 - Scegli momentaneo gruppo PNP    F6 - Scegli nuovo gruppo PNP"
        str_frmArticlesAutoPorez_F_options_PNP_2 = "F9 - Accetti i cambiamenti    ENTER - Continui    ESC - Desista"

        ' Final confirmation text: a question, plus labels for the current and new group, in PDV
        ' and PNP variants.
        str_frmArticlesAutoPorez_msg_ask_change_PDV = "Confermi il cambio del gruppo IVA."
        str_frmArticlesAutoPorez_msg_ask_cur_PDV = "Momentaneo gruppo IVA:"
        str_frmArticlesAutoPorez_msg_ask_new_PDV = "Nuovo gruppo IVA:"

        str_frmArticlesAutoPorez_msg_ask_change_PNP = "Confermi il cambiamento del gruppo PNP."
        str_frmArticlesAutoPorez_msg_ask_cur_PNP = "Momentaneo gruppo PNP:"
        str_frmArticlesAutoPorez_msg_ask_new_PNP = "Nuovo gruppo PNP:"

        ' Three stop messages covering three conditions: no current group defined, no new group
        ' defined, and current equal to new. For example, choosing the same group under F4 and F6
        ' is the case the third message describes. All three are shared by both modes because they
        ' carry no PDV or PNP suffix.
        str_frmArticlesAutoPorez_msgErr_CurGroup_Empty = "L'azione è fermata. Definisci il momentaneo gruppo delle imposte."
        str_frmArticlesAutoPorez_msgErr_NewGroup_Empty = "L'azione è fermata. Definisci il nuovo gruppo delle imposte."
        str_frmArticlesAutoPorez_msgErr_Groups_Identical = "L'azione è fermata. Il momentaneo e il nuovo gruppo delle imposte sono uguali."

        '------------------------------------------------------------
        '----------------------- FOLDER ARTIKLI ---------------------
        '------------------------------------------------------------

        '---------------------- ARTIKLI DETAILS -------------------------

        str_frmArticlesDetails_Caption_New = "Aggiunta nuovo articolo"
        str_frmArticlesDetails_Caption_Edit = "Cambiam.dati articolo"
        str_frmArticlesDetails_Caption_View = "Rapp.dettagl. articolo"

        ' The default key row and the per-field variants all end with accept, continue and desist
        ' keys, and only the field-specific opening part changes. The GRUPA_ARTIKALA, PDV, PNP,
        ' JMJ and MJESTO_IZDAVANJA rows share the same key set, and four of them are word-for-word
        ' identical, yet each stays its own variable.
        str_frmArticlesDetails_F_options_Default = "F12 - Touch screen gruppi    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"

        str_frmArticlesDetails_F_options_Choose_KATEGORIJA = "F4 - Scegli Categoria    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        str_frmArticlesDetails_F_options_IndexColor = "F4 - Scegli colore    BACK - Canc. index    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        str_frmArticlesDetails_F_options_IndexSize = "F4 - Scegli misura    BACK - Canc. index    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        str_frmArticlesDetails_F_options_Choose_GRUPA_PICA = "F4 - Scegli gruppo bev.    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        str_frmArticlesDetails_F_options_Choose_GRUPA_ARTIKALA = "F4 - Scegli   BACK - Canc.    ENTER - Continui    F9 - Accetti cambiam.    ESC - Desista"
        str_frmArticlesDetails_F_options_Choose_PDV = "F4 - Scegli    BACK - Canc.    ENTER - Continui    F9 - Accetti cambiam.    ESC - Desista"
        str_frmArticlesDetails_F_options_Choose_PNP = "F4 - Scegli    BACK - Canc.    ENTER - Continui    F9 - Accetti cambiam.    ESC - Desista"
        str_frmArticlesDetails_F_options_Choose_JMJ = "F4 - Scegli    BACK - Canc.    ENTER - Continui    F9 - Accetti cambiam.    ESC - Desista"
        str_frmArticlesDetails_F_options_Choose_MJESTO_IZDAVANJA = "F4 - Scegli    BACK - Canc.    ENTER - Continui    F9 - Accetti cambiam.    ESC - Desista"
        ' For a yes/no field the row names the letters D and N as the way to choose, instead of
        ' F4. The field is set by a letter key rather than a pick list.
        str_frmArticlesDetails_F_options_Choose_AUTO_DA_NE = "D/N - Scegli    ENTER - Continui    F9 - Accetti cambiam.    ESC - Desista"

        str_frmArticlesDetails_F_options_Choose_ARTIKAL_MENU = "F4 - Scegli articolo/menu    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        ' View mode offers only ESC, matching the read-only nature of the view caption set above.
        str_frmArticlesDetails_F_options_View = "ESC - Uscita"

        ' Titles for the two file pickers, one for the article icon (PNG) and one for the article
        ' image (JPG).
        str_frmArticlesDetails_OpenFile_PNG = "Scegli icona articolo"
        str_frmArticlesDetails_OpenFile_JPG = "Scegli immag. articolo"
        ' Keyboard prompts, one per article field: code, unit, name, price, discounted prices,
        ' barcode and description.
        str_frmArticlesDetails_Keyboard_SIFRA = "Inser. codice articolo"
        str_frmArticlesDetails_Keyboard_JMJ = "Inser. unità mis. articolo"
        str_frmArticlesDetails_Keyboard_NAZIV = "Inser. nome articolo"
        str_frmArticlesDetails_Keyboard_CIJENA = "Inser. prezzo articolo"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST = "Inser. prezzo scontato dell'articolo"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST_2 = "Unesite drugu cijenu s popustom artikla"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST_3 = "Unesite treću cijenu s popustom artikla"
        str_frmArticlesDetails_Keyboard_BAR_CODE = "Inser. BarCode articolo"
        str_frmArticlesDetails_Keyboard_OPIS = "Inser. descr. articolo"
        ' The button-size prompt names the range 1-3, which lines up with the three size-list
        ' entries assigned a little further down: Normale, XL and XXL.
        str_frmArticlesDetails_Keyboard_INDEX_BUTTON_SIZE = "Inser. misura tasto (1-3)"

        ' Validation messages for the article form. Three of them say that code, price and
        ' discounted price must be numbers. Another covers a discounted price higher than the base
        ' price, and two deal with beverage category and beverage group choice.
        str_frmArticlesDetails_MsgBox_Error_EmptyName = "Inser. nome articolo e riprovi!"
        str_frmArticlesDetails_MsgBox_Error_EmptySifra = "Inser. codice articolo e riprovi!"
        str_frmArticlesDetails_MsgBox_Error_NoPDV_Group = "Gruppo IVA per articolo non è scelto."
        str_frmArticlesDetails_MsgBox_Error_AutoNorm_SirovExists = "Creazione automatica del normativo è fermata. Il nome della materia prima già esiste in database."
        str_frmArticlesDetails_MsgBox_Error_SifraNotNumber = "Codice dell'articolo inserito deve essere Num.."
        str_frmArticlesDetails_MsgBox_Error_CijenaNotNumber = "Prezzo dell'articolo inserito deve essere Num.."
        str_frmArticlesDetails_MsgBox_Error_CijenaSPopustomNotNumber = "Prezzo scontato dell'articolo inserito deve essere Num.."
        str_frmArticlesDetails_MsgBox_Error_CijenaSPopustomVelika = "Prezzo scontato dell'articolo inserito è più alto del prezzo base."
        str_frmArticlesDetails_MsgBox_Error_ArtikalNotPice = "La categoria scelta non è bevanda!"
        str_frmArticlesDetails_MsgBox_Error_GrupaPicaEmpty = "Scegli bevanda gruppo per l'articolo!"

        ' These three messages name the characters refused in an article name, unit or
        ' description. The same list recurs in the waiter, table, touch-screen group, order-note
        ' and terrace messages, so a change to the refused set means editing every copy by hand.
        str_frmArticlesDetails_MsgBox_Error_Naziv_AndroidCharError = "Azione è fermata. Nome dell' articolo non può contenere i seguenti segni: # ; as string = @."
        str_frmArticlesDetails_MsgBox_Error_JMJ_AndroidCharError = "Azione è fermata. Unità di misura dell'articolo non può contenere i seguenti segni: # ; as string = @."
        str_frmArticlesDetails_MsgBox_Error_Opis_AndroidCharError = "Azione è fermata. Descrizione dell' articolo non può contenere i seguenti segni: # ; as string = @."

        ' Entries for the button-size list, three in all, in the order matching the 1-3 prompt
        ' above.
        str_frmArticlesDetails_SizeList_NORMAL = "Normale"
        str_frmArticlesDetails_SizeList_XL = "XL"
        str_frmArticlesDetails_SizeList_XXL = "XXL"
        '------------------------------------------------------------
        '----------------------- FOLDER DOBAVLJACI ------------------
        '------------------------------------------------------------

        str_frmDobavljaci_Foptions_View = "ESC - uscita"
        str_frmDobavljaci_Foptions_Edit = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Desista"
        str_frmDobavljaci_Caption_View = "Rapp.dettagl. fornitore"
        str_frmDobavljaci_Caption_Edit = "Cambio dati fornitore"
        str_frmDobavljaci_Caption_New = "Inser. nuovo fornitore"

        str_frmDobavljaci_MsgBox_Error_EmptyNameOrOIB = "Inser. nome e OIB fornitore."
        str_frmDobavljaci_MsgBox_Error_Wrong_OIB = "Inser. OIB fornitore non valido."
        str_frmDobavljaci_MsgBox_Error_SIFRA_EXISTS = "Šifra dobavljača već postoji u Blue POS sustavu!"

        ' Keyboard prompts for the supplier form, one per field: fourteen with the code prompt at
        ' the end of the block.
        str_frmDobavljaci_Keyboard_NAME = "Inser. nome fornitore."
        str_frmDobavljaci_Keyboard_ADDRESS = "Inser. indir. fornitore."
        str_frmDobavljaci_Keyboard_PLACE = "Inser. locaz. fornitore."
        str_frmDobavljaci_Keyboard_DRZAVA = "Inser. stato fornitore."
        str_frmDobavljaci_Keyboard_POREZNI_BROJ = "Inser. Num. fiscale fornitore."
        str_frmDobavljaci_Keyboard_MB = "Inser. Num.registr. fornitore."
        str_frmDobavljaci_Keyboard_OIB = "Inser. OIB fornitore."
        str_frmDobavljaci_Keyboard_TEL = "Inser. Num. telefono fornitore."
        str_frmDobavljaci_Keyboard_FAX = "Inser. Num. fax fornitore."
        str_frmDobavljaci_Keyboard_ZIRO_RACUN = "Inser. giroconto fornitore."
        str_frmDobavljaci_Keyboard_KONTAKT_PERSON = "Inser. nome e cogn.persona contatto fornitore."
        str_frmDobavljaci_Keyboard_KONTAKT_PERSON_MOB = "Inser. Num. cell.pers.contatto fornitore."
        str_frmDobavljaci_Keyboard_NOTE = "Inser. nota su fornitore."
        str_frmDobavljaci_Keyboard_SIFRA = "Unesite šifru dobavljača"
        '------------------------------------------------------------
        '----------------------- FOLDER KONOBAR ------------------
        '------------------------------------------------------------

        str_frmKonobar_Foptions_View = "ESC - Uscita"
        str_frmKonobar_Foptions_Classic = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Uscita"
        str_frmKonobar_Foptions_CalendarFocus = "F4 - Scegli    BACK - Annulla    F9 - Accetti cambiamenti    ESC - Uscita"

        str_frmKonobar_Caption_View = "Rapp.dettagl. cameriere"
        str_frmKonobar_Caption_Edit = "Cambio dati cameriere"
        str_frmKonobar_Caption_New = "Inser. nuovo cameriere"

        ' Two single-letter status marks and the matching button labels for the two waiter roles.
        ' The one-letter values are kept short, unlike the full words on the buttons.
        str_frmKonobar_Status_KONOBAR = "K"
        str_frmKonobar_Status_VODITELJ = "V"
        str_frmKonobar_Btn_Konobar = "Cameriere"
        str_frmKonobar_Btn_Voditelj = "Gestore"

        ' Waiter errors. The first requires four fields together (name, mark, password and OIB),
        ' and the second reports a card number already in the system.
        str_frmKonobar_MsgBox_Error_EmptyFields = "Inser. nome, segno, password e OIB cameriere."
        str_frmKonobar_MsgBox_Error_BarCodeExists = "Num. carta  già in sistema."
        str_frmKonobar_MsgBox_Error_Naziv_AndroidCharError = "Azione è fermata. Nome del cameriere non può contenere i seguenti segni: # ; as string = @."
        str_frmKonobar_MsgBox_Error_Wrong_OIB = "Inserito OIB del cameriere non è valido. Inserite valore esatto."

        ' Keyboard prompts for the waiter form, ten in all, one per editable field.
        str_frmKonobar_Keyboard_NAME = "Inserite nome cameriere."
        str_frmKonobar_Keyboard_OZNAKA = "Inserite segno cameriere."
        str_frmKonobar_Keyboard_OIB = "Inserite OIB cameriere."
        str_frmKonobar_Keyboard_CARD = "Inserite Num. carta cameriere."
        str_frmKonobar_Keyboard_PASSWORD = "Inserite password cameriere."
        str_frmKonobar_Keyboard_ADDRESS = "Inserite indir. cameriere."
        str_frmKonobar_Keyboard_PLACE = "Inserite locaz. cameriere."
        str_frmKonobar_Keyboard_TEL1 = "Inserite Num. telefono cameriere."
        str_frmKonobar_Keyboard_TEL2 = "Inserite Num. cellulare cameriere."
        str_frmKonobar_Keyboard_NOTE = "Inserite nota su cameriere."
        '------------------------------------------------------------
        '----------------------- FOLDER NARUCITELJI -----------------
        '------------------------------------------------------------

        str_frmNarucitelji_Foptions_View = "ESC - Uscita"
        str_frmNarucitelji_Foptions_Default = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Uscita"
        str_frmNarucitelji_Foptions_ChooseCompany_1 = "F4 - Scegli ditta    F9 - Accetti cambiamenti"
        str_frmNarucitelji_Foptions_ChooseCompany_2 = "BACK - Cancell. ditta    ENTER - Continui    ESC - Uscita"

        ' Captions for the person form in view, edit and new modes.
        str_frmNarucitelji_Caption_View = "Vista. detagliata pers."
        str_frmNarucitelji_Caption_Edit = "Cambiam. data persona"
        str_frmNarucitelji_Caption_New = "Registr.nuova pers."

        ' Person errors: the first requires only the name.
        str_frmNarucitelji_MsgBox_Error_EmptyFields = "Inser. nome pers."
        str_frmNarucitelji_MsgBox_Error_KARTICA_EXISTS = "Kartica naručitelja već postoji u Blue POS sustavu!"

        ' Keyboard prompts for the person form, one per field, ten in all.
        str_frmNarucitelji_Keyboard_NAME = "Inserite nome e cogn. persona."
        str_frmNarucitelji_Keyboard_DJEL_MJESTO = "Inserite post.lav. persona."
        str_frmNarucitelji_Keyboard_TEL_COMPANY = "Inserite Num. telefono affari pers."
        str_frmNarucitelji_Keyboard_TEL_PRIVATE = "Inserite Num. telef.privato pers."
        str_frmNarucitelji_Keyboard_MOB_PRIVATE = "Inserite Num. cellul. pers."
        str_frmNarucitelji_Keyboard_ADDRESS = "Inserite indir. persona."
        str_frmNarucitelji_Keyboard_PLACE = "Inserite locaz.pers."
        str_frmNarucitelji_Keyboard_ZABILJESKA = "Inserite nota di persona."
        str_frmNarucitelji_Keyboard_KARTICA = "Unesite karticu za osobu"
        str_frmNarucitelji_Keyboard_POPUST = "Unesite popust za osobu"
        '------------------------------------------------------------
        '----------------------- FOLDER SIROVINE --------------------
        '------------------------------------------------------------

        str_frmSirovineDetails_Caption_New = "Creazione mat.prima"
        str_frmSirovineDetails_Caption_Edit = "Cambiam.data mat.prima"
        str_frmSirovineDetails_Caption_View = "Rapp. detagliata mat.prima"

        str_frmSirovineDetails_F_options_ReadOnly = "ESC - Chiudi"
        str_frmSirovineDetails_F_options_Default = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Desista"
        str_frmSirovineDetails_F_options_ChooseCategory_1 = "F4 - Scegli categoria    ENTER - Continui"
        str_frmSirovineDetails_F_options_ChooseCategory_2 = "F9 - Accetti cambiamenti    ESC - Desista"
        str_frmSirovineDetails_F_options_ChooseGroup_1 = "F4 - Scegli gruppo    BACK - Annulla gruppo    ENTER - Continui"
        str_frmSirovineDetails_F_options_ChooseGroup_2 = "F9 - Accetti cambiamenti    ESC - Desista"
        str_frmSirovineDetails_F_options_ChooseJMJ_1 = "F4 - Scegli UM    BACK - Annulla gruppo    ENTER - Continui"
        str_frmSirovineDetails_F_options_ChooseJMJ_2 = "F9 - Accetti cambiamenti    ESC - Desista"

        ' Raw-material errors for an empty name and an empty code, followed by the keyboard
        ' prompts for name, code, unit, minimum stock, deposit and allowed write-off.
        str_frmSirovineDetails_MsgBox_Error_EmptyName = "Inser. nome mat.prima."
        str_frmSirovineDetails_MsgBox_Error_EmptySifra = "Unesite šifru sirovine."

        str_frmSirovineDetails_Keyboard_NAME = "Iscr. nome mat.prima."
        str_frmSirovineDetails_Keyboard_SIFRA = "Upišite šifru sirovine."
        str_frmSirovineDetails_Keyboard_JMJ = "Iscr. unità mis. mat.prima."
        str_frmSirovineDetails_Keyboard_MIN_KOLICINA = "Iscr. quantità min. mat.prima in magazzino."
        str_frmSirovineDetails_Keyboard_POVRATNA_NAKNADA = "Iscr. cauzione per mat.prim."
        str_frmSirovineDetails_Keyboard_DOZVOLJEN_OTPIS = "Upišite iznos dozvoljenog otpisa."

        '------------------------------------------------------------
        '----------------------- FOLDER TVRTKE ----------------------
        '------------------------------------------------------------

        str_frmTvrtke_Foptions_View = "ESC - Uscita"
        str_frmTvrtke_Foptions_Edit = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Uscita"
        str_frmTvrtke_Foptions_New = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Uscita"

        str_frmTvrtke_Caption_View = "Rapp. detagl. ditta"
        str_frmTvrtke_Caption_Edit = "Camb. dati ditta"
        str_frmTvrtke_Caption_New = "Iscr. nuova ditta"

        ' Company errors: name required, and a rule that exactly one of OIB or tax number may be
        ' entered. One message covers neither being filled, another covers both being filled, and
        ' a third covers an invalid OIB.
        str_frmTvrtke_MsgBox_Error_EmptyName = "Iscr. nome ditta."
        str_frmTvrtke_MsgBox_Error_Empty_OIB_OR_POREZNI_BROJ = "Insert company OIB or TAX number."
        str_frmTvrtke_MsgBox_Error_Filled_OIB_AND_POREZNI_BROJ = "Upišite OIB za Hrvatsku tvrtku li porezni broj za stranu tvrtku. Blue POS ne podržava upis oba broja!"
        str_frmTvrtke_MsgBox_Error_Wrong_OIB = "Inserito OIB della ditta non è valido."

        ' Keyboard prompts for the company form, fifteen in all, including the general discount
        ' and the number of payment-delay days.
        str_frmTvrtke_Keyboard_NAME = "Iscr. nome ditta."
        str_frmTvrtke_Keyboard_ADDRESS = "Iscr. indir. ditta."
        str_frmTvrtke_Keyboard_PLACE = "Iscr. locazione ditta."
        str_frmTvrtke_Keyboard_DRZAVA = "Iscr. stato ditta."
        str_frmTvrtke_Keyboard_POREZNI_BROJ = "Iscr. Num. fiscale ditta."
        str_frmTvrtke_Keyboard_MB = "Iscr. Num.registr. ditta."
        str_frmTvrtke_Keyboard_OIB = "Iscr. Num.OIB ditta."
        str_frmTvrtke_Keyboard_TEL = "Iscr. Num.telef. ditta."
        str_frmTvrtke_Keyboard_POSTANSKI_BROJ = "Iscr. zip code."
        str_frmTvrtke_Keyboard_EMAIL = "Iscr. Email ditta."
        str_frmTvrtke_Keyboard_ZIRO_RACUN = "Iscr. giroconto ditta."
        str_frmTvrtke_Keyboard_CONTACT_PERSON = "Inserite nome e cogn. persona.contatto ditta."
        str_frmTvrtke_Keyboard_NOTE = "Iscr. nota per ditta."
        str_frmTvrtke_Keyboard_GENERALNI_POPUST = "Iscr. sconto generale per ditta."
        str_frmTvrtke_Keyboard_DANI_ODGODE = "Iscr. Num. dei giorn.rinvio del pagamento per ditta."
        '------------------------------------------------------------
        '----------------------- FOLDER TVRTKE NARUCITELJ -----------
        '------------------------------------------------------------
        str_frmTvrtkeNarucitelji_Caption = "Lista pers.scelte ditta"
        str_frmTvrtkeNarucitelji_Foptions = "ESC - Uscita"
        '------------------------------------------------------------
        '----------------------- FOLDER PDVGroup --------------------
        '------------------------------------------------------------

        str_frmGroup_Foptions_Normal_1 = ""
        ' Group form key rows in normal mode and with the category field selected. The second rows
        ' of both are identical text in separate variables.
        str_frmGroup_Foptions_Normal_2 = "F9 - Accetti cambiamenti    ESC - Desista"
        str_frmGroup_Foptions_SelCategory_1 = "F4 - SCegli categoria   BACK - Annulla categoria"
        str_frmGroup_Foptions_SelCategory_2 = "F9 - Accetti cambiamenti    ESC - Desista"

        ' The empty-name error and the name prompt for the group form.
        str_frmGroup_EmptyName = "Iscr. nome gruppo."
        str_frmGroup_Artikli_Keyboard_NAME = "Inserite nome gruppo."
        '------------------------------------------------------------
        '----------------------- FOLDER PNPGroup --------------------
        '------------------------------------------------------------
        str_frmPNPGroup_Foptions = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Desista"
        str_frmPNPGroup_Caption_PNP_New = "Aggiunta nuovi gruppi PNP "
        str_frmPNPGroup_Caption_PNP_Edit = "Cambiam. gruppo PNP "
        str_frmPNPGroup_Caption_PDV_New = "Aggiunta nuovo gruppo IVA"
        str_frmPNPGroup_Caption_PDV_Edit = "Cambiam. gruppo IVA"

        str_frmPNPGroup_Keyboard_POSTOTAK = "Iscr. percent. gruppo imposta."
        '------------------------------------------------------------
        '----------------------- FOLDER MJESTA ----------------------
        '------------------------------------------------------------
        str_frmMjesto_Foptions = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Uscita"

        str_frmMjesto_Otpreme_MainLabel_New = "AGGIUNTA LOCAZINE REMOTA"
        str_frmMjesto_Otpreme_MainLabel_Edit = "CAMBIAMENTO LOCAZINE REMOTA"
        str_frmMjesto_Izdavanja_MainLabel_New = "AGGIUNTA LOCAZIONE CONSEGNA"
        str_frmMjesto_Izdavanja_MainLabel_Edit = "CAMBIAMENTO LOCAZIONE CONSEGNA"

        ' A single empty-name error covers both location kinds. The keyboard prompts below come in
        ' pairs per kind, for name and description.
        str_frmMjesto_Error_EmptyOznaka = "Riempi campo nome."

        str_frmMjesto_Otpreme_Keyboard_OZNAKA = "Iscr. nome locazione remota."
        str_frmMjesto_Otpreme_Keyboard_OPIS = "Iscr. descr.locazione remota."

        str_frmMjesto_Izdavanja_Keyboard_OZNAKA = "Iscr. nome locaz. consegna."
        str_frmMjesto_Izdavanja_Keyboard_OPIS = "Iscr. descr. locazione consegna."

        '------------------------------------------------------------
        '----------------------- FOLDER NACIN PLACANJA --------------
        '------------------------------------------------------------
        str_frmPDVGroup_Caption_New = "Aggiunta tipi pagamento"
        str_frmPDVGroup_Caption_Edit = "Cambia tipi pagamento"

        ' Five info lines, each in "code - meaning" form, for the payment categories whose
        ' variable names end in K, G, B, P and O.
        str_frmPayType_InfoString_K = "C - Pagamento carta"
        str_frmPayType_InfoString_G = "Con - In Contanti"
        str_frmPayType_InfoString_B = "NC - non in contanti"
        str_frmPayType_InfoString_P = "P - Presentazione"
        str_frmPayType_InfoString_O = "O - Ostalo"
        str_frmPayType_Foptions = "ENTER - Continui    F9 - Accetti cambiamenti   ESC - Uscita"

        ' The same five categories appear twice more, as category names and as button labels. The
        ' three parallel sets of five are separate variables, so keeping their wording consistent
        ' is a manual job.
        str_frmPayType_KARTICE = "Con le carte"
        str_frmPayType_GOTOVINSKO = "Pag. in contanti"
        str_frmPayType_BEZGOTOVINSKO = "Pag. non in contanti"
        str_frmPayType_PREZENTACIJA = "Presentazione"
        str_frmPayType_OSTALO = "Ostalo"

        str_frmPayType_Btn_KARTICE = "Pagamento con la carta"
        str_frmPayType_Btn_GOTOVINA = "Pag.in contanti"
        str_frmPayType_Btn_VIRMAN = "Pag. non in contanti"
        str_frmPayType_Btn_PREZENTACIJA = "presentazione"
        str_frmPayType_Btn_OSTALO = "Ostalo"

        ' The empty-name error and the name prompt for the payment-type form.
        str_frmPayType_Error_EmptyName = "Iscr. tipo pagam."

        str_frmPayType_Keyboard_NAME = "Iscr.nome pagamento."
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN ->STOLOVI -------------
        '------------------------------------------------------------
        frm_admin_listStolovi_LblMain = "LISTA TAVOLE"
        frm_admin_listStolovi_LblDescription = "Lista di tutte le tavole in blue POS sistema."
        frm_admin_listStolovi_gridCaption_NrOf = "Num. tavole:"
        frm_admin_listStolovi_Foption_1 = "F2 - Auto insert    F5 - Inser. tavola"
        frm_admin_listStolovi_Foption_2 = "F6 - Cambiam.tavola    F8 - Cancella stol     ESC - Uscita"

        ' Table form key row and its new and edit captions.
        str_frmTable_Foptions = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Uscita"
        str_frmTable_Caption_New = "Inser. tavola nuova"
        str_frmTable_Caption_Edit = "Cambiam. tavola"

        ' Six shape-index values, the digits 1 to 6 stored as text. The shape prompt below asks
        ' for this index.
        str_frmTable_ShpIndex_1 = "1"
        str_frmTable_ShpIndex_2 = "2"
        str_frmTable_ShpIndex_3 = "3"
        str_frmTable_ShpIndex_4 = "4"
        str_frmTable_ShpIndex_5 = "5"
        str_frmTable_ShpIndex_6 = "6"

        ' Table errors for an empty mark and for refused characters in the description, then
        ' prompts for mark, description and shape index.
        str_frmTable_MsgBox_Error_EmptyName = "Inser. segno tavola."
        str_frmTable_Error_Naziv_AndroidCharError = "Azione è fermata. Descrizione della tavola non può contenere i seguenti segni: # ; as string = @."

        str_frmTable_Keyboard_OZNAKA = "Inser. segno tavola."
        str_frmTable_Keyboard_OPIS = "Inser. descr. tavola."
        str_frmTable_Keyboard_SHAPE = "Inser. index rapp.tavola."
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN ->TS GROUPS ------------
        '------------------------------------------------------------
        frm_admin_TSGrupe_MainLabel = "GRUPPI TOUCH SCREEN"
        frm_admin_TSGrupe_Description = "Lista gruppi Touch Screen dei quali ogni gruppo contiene lista degli articoli che si vede nella parte del programa per i camerieri."
        frm_admin_TSGrupe_Foption_1 = "F5 - Inser. gruppo    F6 - Cambiam. gruppo    F8 - Cancella gruppo"
        frm_admin_TSGrupe_Foption_2 = "ENTER - Lista articoli    ESC - Uscita"
        frm_admin_TSGrupe_gridCaption = "Num. gruppi in lista:"
        frm_admin_TSGrupe_AskDelete = "Cancell. Touch Screen gruppi selez.?"
        frm_admin_TSGrupe_MaxNrReached = "Non è permesso aggiung.un gruppo nuovo. Num.massimo dei gruppi Touch screen è raggiunto!"
        frm_admin_TSGrupe_Details_New = "Aggiung. nuovo gruppo Touch Screen"
        frm_admin_TSGrupe_Details_Edit = "Cambiam. gruppo Touch Screen"
        frm_admin_TSGrupe_Details_Foptions = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Desista"
        frm_admin_TSGrupe_Details_Msg_EMPTY_NAME = "Inser. nome gruppo."
        frm_admin_TSGrupe_Error_Naziv_AndroidCharError = "Azione è fermata. Il nome del gruppo non può contenere i seguenti segni: # ; as string = @."
        frm_admin_TSGrupe_Keyboard_NAZIV = "Inser. nome del gruppo Touch Screen."
        frm_admin_TSGrupe_Keyboard_REDOSLIJED = "Inser.ordine del gruppo Touch Screen."
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN ->TS GROUPS ------------
        '----------------------- FOLDER ADMIN ->TS GROUPS -> ARTIKLI -
        '------------------------------------------------------------
        frm_admin_TSGrupe_DetArtikli_MainLabel = "LISTA ARTICOLI DEL GRUPPO TOUCH SCREEN"
        frm_admin_TSGrupe_DetArtikli_GridCaption = "Num. articoli in lista:"
        frm_admin_TSGrupe_DetArtikli_Foption_1 = "F5 - Inser. articoli     F8 - Cancella articoli    F9 - Cancella tutti articoli"
        frm_admin_TSGrupe_DetArtikli_Foption_2 = "(+) - Posizione su    (-) - Posizione giù    ESC - Uscita"
        frm_admin_TSGrupe_DetArtikli_Msg_AskDelete = "Cancella articolli scelti dalla lista Touch screen?"
        frm_admin_TSGrupe_DetArtikli_Msg_AskDeleteAll = "Cancella tutti articoli dalla lista Touch screen?"
        frm_admin_TSGrupe_DetArtikli_Msg_MaxNrReached = "Tutti articoli non sono agggiunti in lista perché è raggiiunto il num.massimo!"
        frm_admin_TSGrupe_DetArtikli_Msg_MaxNr_StopAdd = "Non è permesso aggiung.articoli nuovi perché il Num.massimo dei gruppi Touch screen è raggiunto!"

        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> OSN NAPOMENE -------
        '------------------------------------------------------------
        frm_admin_OsnNap_MainLabel = "LISTA NOTE PER ORDINAZIONE"
        frm_admin_OsnNap_Foption_1 = "F5 - Inser. note    F6 - Camb. note"
        frm_admin_OsnNap_Foption_2 = "F8 - Cancella nota    ESC - Uscita"
        frm_admin_OsnNap_gridCaption = "Num. note in lista:"
        frm_admin_OsnNap_AskDelete = "Cancella note selezionate in lista?"
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> NAP-ARTIKAL LIST ---
        '------------------------------------------------------------
        frm_admin_NapArtList_LblMain = "LISTA ARTICOLI E NOTA PER CREARE ORDINAZIONE"
        frm_admin_NapArtList_Foptions = "F4 - Lista Note    ESC - Uscita"
        frm_admin_NapArtList_gridCaption = "Num. articoli in lista:"
        frm_admin_OsnNapItem_Caption = "Definizione note per ordinaz."
        frm_admin_OsnNapItem_LblStat1 = "Nota:"
        frm_admin_OsnNapItem_Foptions = "ENTER - Accetti    ESC - Desista"
        frm_admin_OsnNapItem_Keyboard_INSERT_NAPOMENA = "Inser. nota per ordinaz."
        frm_admin_OsnNapItem_Msg_EMPTY_NARUDZBA = "Inser. nota per ordinaz."
        frm_admin_OsnNapItem_Msg_Error_Naziv_AndroidCharError = "Azione è fermata. Nota non può contenere i seguenti segni: # ; as string = @."
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> NAP-MULTI-LIST ---
        '------------------------------------------------------------
        str_NapListMulti_Caption = "Lista note"
        str_NapListMulti_Foptions_1 = "ENTER - Seleziona/Annulla    F2 - Seleziona tutto    F3 - Annulla tutto    F5 - Iscriz. nota."
        str_NapListMulti_Foptions_2 = "F6 - Cambia nota.    F8 - Cancella nota    F9 - Coferma scelta    ESC - Desista"
        str_NapListMulti_GridCaption_1 = "Num. note in lista:"
        str_NapListMulti_GridCaption_2 = "Num. note selezionate:"
        str_NapListMulti_AskDelete = "Cancella note selezionate?"
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> NAP-ART-LISTA ------
        '------------------------------------------------------------
        frm_admin_NapArtikalList_LblMain = "LISTA NOTE PER ARTICOLO"
        frm_admin_NapArtikalList_Foption_1 = "F5 - Inser. note     F8 - Cancell. note"
        frm_admin_NapArtikalList_Foption_2 = "F9 - Cancell. tutte note    ESC - Uscita"
        frm_admin_NapArtikalList_GridCaption = "Num. note in lista:"
        frm_admin_NapArtikalList_MsgBox_MaxNr = "Max. è raggiunto Num. note legate con articolo!"
        frm_admin_NapArtikalList_MsgBox_Delete = "Cancell. note in lista?"
        frm_admin_NapArtikalList_MsgBox_DeleteAll = "Cancell. tutte note in lista?"
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> TERASE STOLOVI ---
        '------------------------------------------------------------
        str_TerStolovi_LblMain = "TERRAZZE E ORDINO GRAFICO DELLE TAVOLE"
        str_TerStolovi_LblDescription = "Utente può definire l'ordine delle tavolo secondo le proprie esigenze e l'aspetto dell'esercizio alberghiero."
        str_TerStolovi_Foptions_1 = "F4 - Scelta terrazza    F5 - Inser. tavola    F8 - Cancell. tavola    F11 - Cancell. tutte tav."
        str_TerStolovi_Foptions_2 = "ESC - Accetti cambiam. Uscita"
        str_TerStolovi_MsgBox_AskToDelete = "Cancell. tutte le tavole della Terrazza?"

        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> TERRAZZE -----------
        '------------------------------------------------------------
        frm_admin_Terase_MainLabel = "LISTA TERRAZZE"
        frm_admin_Terase_Description = "Lista terrazze di cui ogni terrazza rappresenta l'ordine grafico delle tavole."
        frm_admin_Terase_Foption_1 = "F8 - Cancell.terrazza    ESC - Uscita"
        frm_admin_Terase_Foption_2 = "F5 - Inser. Terrazza    F6 - Cambia. terrazza"
        frm_admin_Terase_gridCaption = "Num. terrazza in lista:"
        frm_admin_Terase_AskDelete = "Cancell. terrazza selez.?"
        frm_admin_Terase_MaxNrReached = "Non è permesso aggiung. nuova terrazza perché il Num.massimo delle terrazze è raggiunto!"
        frm_admin_Terase_Details_New = "Aggiun. nuova terrazza"
        frm_admin_Terase_Details_Edit = "Camb. Terrazza"
        frm_admin_Terase_Details_Foptions = "ENTER - Continui    F9 - Accetti camb.    ESC - Desista"
        frm_admin_Terase_Details_Msg_EMPTY_NAME = "Inser. nome terrazza."
        frm_admin_Terase_Error_Naziv_AndroidCharError = "Azione è fermata. Nome Terrazza non può contenere i seguenti segni: # ; as string = @."
        frm_admin_Terase_Keyboard_NAZIV = "Inser. nome Terrazza."
        '------------------------------------------------------------
        '----------------------- ALERT FORMS ------------------------
        '------------------------------------------------------------
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> CAN'T DELETE ALERT-
        '------------------------------------------------------------
        str_FrmDeleteError_LblMain = "CANCELL. NON È PERMESSO!"
        str_FrmDeleteError_Foption = "ESC - Uscita"

        str_FrmDeleteError_Desc_DOBAVLJACI = "Blue POS non permette cancellazione del fornitore selezionato. Il sistema avvertisce che nel database della cassa c'è una o più ricevute legate al fornitore che si vuole cancellare."
        str_FrmDeleteError_Desc_MJESTA_OTPREME = "Blue POS non permette cancellazione della locazione remota selezionata. Il sistema avvertisce che nel database della cassa c'è uno o più bolle di consegna legati alla locazione remota che si vuole cancellare."
        str_FrmDeleteError_Desc_NARUCITELJI = "Blue POS non permette cancellazione della persona selezionata. Il sistema avvertisce che nel database della cassa c'è uno o più conti legati alla persona che si vuole cancellare."
        str_FrmDeleteError_Desc_TVRTKE = "Blue POS non permette cancellazione della ditta selezionata. Il sistema avvertisce che nel database della cassa c'è uno o più conti o persone legati alla ditta che si vuole cancellare."
        str_FrmDeleteError_Desc_STOLOVI = "Blue POS non permette cancellazione della tavola selezionata. Il sistema avvertisce che nel database della cassa c'è uno o più conto aperto legato alla tavola che si vuole cancellare."
        str_FrmDeleteError_Desc_KONOBAR = "Blue POS non permette cancellazione del cameriere selezionato. Il sistema avvertisce che nel database della cassa c'è uno o più conti aperti legati al cameriere che si vuole cancellare."
        str_FrmDeleteError_Desc_GRUPE_PNP = "Blue POS non permette cancellazione del gruppo PNP selezionato. Il sistema avvertisce che nel database della cassa c'è articolo o conto legato al gruppo PNP che su vuole cancellare."
        str_FrmDeleteError_Desc_GRUPE_PDV = "Blue POS non permette cancellazione del gruppo IVA selezionato. Il sistema avvertisce che nel database della cassa c'è articolo, conto, ricevuta, cancellazione o bolla di condegna legato al gruppo IVA che su vuole cancellare."
        str_FrmDeleteError_Desc_ARTIKAL = "Blue POS non permette cancellazione dell'articolo selezionato. Il sistema avvertisce che nel database della cassa c'è uno o più conti o conti aperti legati all'articolo che su vuole cancellare."
        str_FrmDeleteError_Desc_SIROVINA = "Blue POS non permette cancellazione della materia prima selezionata. Il sistema avvertisce che nel database della cassa c'è una o più ricevute, bolle di consegna o cancellazioni legati alla materia prima che si vuole cancellare."

        ' Count labels for the blocked alert. The supplier, remote-location and person cases have
        ' one label each; company, table and waiter have two; VAT group and raw material have
        ' three; PNP group and article have two.
        str_FrmDeleteError_DOBAVLJACI_Cntr_PRIMKA = "Num. rivevute legate al fornitore selezionato:"
        str_FrmDeleteError_MJ_OTPR_Cntr_IZDATNICA = "Num. bol.di consegna legati alla locaz. remota selezionata:"
        str_FrmDeleteError_NARUCITELJI_Cntr_RACUNI = "Num. conto legato alla persona selez.:"
        str_FrmDeleteError_TVRTKE_Cntr_RACUNI = "Num. conto legato alla ditta selez.:"
        str_FrmDeleteError_TVRTKE_Cntr_NARUCITELJI = "Num. persona legata alla ditta selez.:"
        str_FrmDeleteError_STOLOVI_Cntr_RACUNI = "Num. conto legato alla tavola selez.:"
        str_FrmDeleteError_STOLOVI_Cntr_OTV_RACUNI = "Num. conti aperti legati alla tavola selez.:"
        str_FrmDeleteError_KONOBAR_Cntr_RACUNI = "Num. conto legato al cameriere selez.:"
        str_FrmDeleteError_KONOBAR_Cntr_OTV_RACUNI = "Num. conti aperti legati al cameriere selezionato.:"
        str_FrmDeleteError_GRUPE_PNP_Cntr_ARTIKLI = "Num. articoli legati al gruppo PP selezionato:"
        str_FrmDeleteError_GRUPE_PNP_Cntr_RACUNI_STAVKE = "Num. partite del conto legato al gruppo PNP selezionato:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_ARTIKLI = "Num. articoli legati al gruppo IVA selezionato:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_RACUNI_STAVKE = "Num. partite dei conti legati al gruppo IVA selezionato:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_PRIMKE_OTPIS_IZDATNICE = "Num. ricevute/bol.di cons./cancell. legati al gruppo IVA selez.:"
        str_FrmDeleteError_ARTIKLI_Cntr_OTV_RACUNI = "Num. conti aperti legati all'articolo selezionato:"
        str_FrmDeleteError_ARTIKLI_Cntr_RACUNI = "Num. conti legati all'articolo selezionato:"
        str_FrmDeleteError_SIROVINE_Cntr_PRIMKE = "Num. ricevute legate alla mat.prima selez.:"
        str_FrmDeleteError_SIROVINE_Cntr_OTPIS = "Num. cancell.legate alla mat.prima selez.:"
        str_FrmDeleteError_SIROVINE_Cntr_IZDATNICE = "Num. bol.di consegna legati alla mat.prima selezionata:"


        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> CAN DELETE ALERT ---
        '------------------------------------------------------------
        str_FrmDeleteAsk_LblMain = "Avviso!"
        str_FrmDeleteAsk_Foption = "ENTER - Confermi    ESC - Desista"
        str_FrmDeleteAsk_ASK = "VOLETE CONTINUARE IL PROCESSO DI CANCELLAZIONE?"

        str_FrmDeleteAsk_Desc_MJESTA_IZDAVANJA = "Blue POS nota che la selezionata locazione di consegna è legata a certi articoli."
        str_FrmDeleteAsk_Desc_GRUPE_ARTIKALA = "Blue POS nota che il selezionato gruppo di articoli è legata in database a certi articoli."
        str_FrmDeleteAsk_Desc_GRUPE_SIROVINA = "Blue POS nota che il selezionato gruppo di mat. prime è legata in database a certe mat.prime."
        str_FrmDeleteAsk_Desc_TERASE = "Blue POS nota che la terrazza selezionata in database è legata a certe tavole."
        str_FrmDeleteAsk_Desc_TOUCH_SCREEN_GRUPE = "Blue POS nota che il selezionato gruppo Touch Screen è legata in database a certi articoli."
        str_FrmDeleteAsk_Desc_NARUDZBE_NAPOMENE = "Blue POS nota che la Nota di ordinazione selezionata è legata in database a certi articoli."
        str_FrmDeleteAsk_Desc_ARTIKLI = "Blue POS nota che il selezionato articolo in databese contiene normativo definito, gruppo Touch Screen o nota di ordinazione."
        str_FrmDeleteAsk_Desc_SIROVINE = "Blue POS nota che la materia prima selezionata è legata in database attraverso normativo ad uno o più articoli."

        str_FrmDeleteAsk_Continue_MJESTA_IZDAVANJA = "Cancellazione della selezionata Locazione annula il collegamento con certi Articoli."
        str_FrmDeleteAsk_Continue_GRUPE_ARTIKALA = "Cancellazione del selezionato Gruppo articoli annula il collegamento con certi Articoli."
        str_FrmDeleteAsk_Continue_GRUPE_SIROVINA = "Cancellazione del selezionato Gruppo mat.prime annula il collegamento con certe materie prime."
        str_FrmDeleteAsk_Continue_TERASE = "Cancellazione della selezionata Terrazza annula il collegamento con certe Tavole."
        str_FrmDeleteAsk_Continue_TOUCH_SCREEN_GRUPE = "Cancellazione della selezionato gruppo Touch Screen annula il collegamento con certi Articoli."
        str_FrmDeleteAsk_Continue_NARUDZBE_NAPOMENE = "Cancellazione della selezionata Nota della commissione annula il collegamento con certi Articoli."
        str_FrmDeleteAsk_Continue_ARTIKLI = "Cancellazione della selezionato articolo annula il normativo, gruppo TS. e Nota per commissione legati a questo srticolo."
        str_FrmDeleteAsk_Continue_SIROVINE = "Cancellazione della selezionata materia prima annula le informazioni su normativi legati a questa materia prima."

        str_FrmDeleteAsk_MJ_IZDAVANJA_Cntr_ARTIKLI = "Num. articoli legati alla locaz.di conseg. selezionata:"
        str_FrmDeleteAsk_GRUPE_ARTIKALA_Cntr_ARTIKLI = "Num. articoli legati al gruppo articoli selezionato:"
        str_FrmDeleteAsk_GRUPE_SIROVINA_Cntr_SIROVINE = "Num. mat.prime legate al gruppo mat.prime selezionato:"
        str_FrmDeleteAsk_TERASE_Cntr_STOLOVI = "Num. tavole legate alla terrazza selezionata."
        str_FrmDeleteAsk_TOUCH_SCREEN_GRUPE_Cntr_ARTIKLI = "Num. articoli legati al gruppo TS selezionato:"
        str_FrmDeleteAsk_NARUDZBE_NAPOMENE_Cntr_ARTIKLI = "Num. articoli legati alla nota selezionata:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_NORMATIVI = "Num. normativi legati all'articolo selezionato:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_NAPOMENE = "Num. note legate all'articolo selezionato:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_TS_GRUPE = "Num. gruppo TS legato all'articolo selezionato:"
        str_FrmDeleteAsk_SIROVINE_Cntr_NORMATIVI = "Num. normativi legati alla materia prima selezionata:"
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> NARUDZBE SLIJED ----
        '------------------------------------------------------------
        frm_admin_NarSlijed_MainLabel = "LISTA ORDINI COMISSIONI"
        frm_admin_NarSlijed_Description = "Durante creazione della commissione, Blue POS offre opzione di stampare articoli creando gruppi specialmente formati, o ordini. In questo modo personale in cucina separa in esempio antipasti e piatti principali."
        frm_admin_NarSlijed_Foption_1 = "F3 - Cambia priorità     F5 - Inser. ordine"
        frm_admin_NarSlijed_Foption_2 = "F6 - Cambia ordine    F8 - Cancell. ordine    ESC - Uscita"
        frm_admin_NarSlijed_gridCaption = "Num. ordini in lista:"
        frm_admin_NarSlijed_Msg_AskDelete = "Cancell. ordine selezionato?"
        frm_admin_NarSlijed_Msg_ChangePriority = "Cambia priorità per ordine selezionato"
        frm_admin_NarSlijed_Msg_NewPriorityError = "Nuovo valore della prioriteta non è valido. Inser. valore corretto in margine delle priorità esistenti."
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> SLIJED ITEM --------
        '------------------------------------------------------------
        frm_admin_SlijedItem_LblMain_New = "AGGIUNGERE ORDINE NUOVO"
        frm_admin_SlijedItem_LblMain_Edit = "CAMBIA ORDINE ESISTENTE"
        frm_admin_SlijedItem_Foptions = "ENTER - Continui    F9 - Accetti cambiamenti    ESC - Desista"
        frm_admin_SlijedItem_Keyboard_NAZIV = "Inser. nome ordine"
        frm_admin_SlijedItem_Keyboard_OZNAKA = "Inser. segno ordine"
        frm_admin_SlijedItem_Msg_EMPTY_NAME = "Inser. nome ordine!"
        frm_admin_SlijedItem_Msg_EMPTY_OZNAKA = "Inser. segno ordine!"
        '------------------------------------------------------------
        '----------------------- FOLDER ADMIN -> SMJENE -------------
        '------------------------------------------------------------
        frm_Osn_Smjene_List_MainLabel = "LISTA RADNIH SMJENA"
        frm_Osn_Smjene_List_Description = "Blue POS pruža mogućnost definiranja više radnih smjena za jedan radni dan te pruža različite izvještaje po smjenama."
        frm_Osn_Smjene_List_Foption = "F5 - Unos    F6 - Izmjena    F8 - Briši    ESC - Izlaz"
        frm_Osn_Smjene_List_gridCaption = "Broj smjena u listi:"
        frm_Osn_Smjene_List_AskDelete = "Brisanje odabrane smjene?"

        ' Four grid-header pieces, kept as separate values rather than one combined header.
        str_GridHeader_SMJENA = "Smjena"
        str_GridHeader_POCETAK = "Početak"
        str_GridHeader_KRAJ = "Kraj"
        str_GridHeader_RADA = "rada"

        ' Shift detail form: header, three status labels and a key row split over two rows,
        ' followed by its empty-name error and name prompt.
        str_frmSmjena_Header = "DETALJI SMJENE"
        str_frmSmjena_LblStat_1 = "Smjena:"
        str_frmSmjena_LblStat_2 = "Početak smjene:"
        str_frmSmjena_LblStat_3 = "Kraj smjene:"
        str_frmSmjena_F_options_1 = "ENTER - Nastavak"
        str_frmSmjena_F_options_2 = "F9 - Prihvati izmjene    ESC - Cancel"

        str_frmSmjena_MsgBox_Error_EmptyName = "Nema naziva smjene!"
        str_frmSmjena_Keyboard_NAME = "Unesite naziv smjene"
    End Sub

End Module
