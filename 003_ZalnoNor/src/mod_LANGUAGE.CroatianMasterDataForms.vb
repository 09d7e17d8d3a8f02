Partial Public Module mod_LANGUAGE
    ''' <summary>
    ''' Fills the module-level Croatian strings for the back-office screens. It only assigns values:
    ''' any field not listed here keeps whatever it held before the call, so a new text field must
    ''' also be set here.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_OSNOVNO()
        'FORMA: Admin_ListBig
        str_Admin_ListBig_KeyboardMsg = "Unesite tekst za pretragu liste."

        ' Each big-list kind has its own title field here and its own grid caption further down.
        ' Staff, suppliers, companies and ingredients also get a pair of hint lines, while persons
        ' get only a title and a grid caption in this method.
        str_Admin_ListBig_MainString_LISTA_SIROVINA = "LISTA SIROVINA"
        str_Admin_ListBig_MainString_KONOBARI = "LISTA KONOBARA"
        str_Admin_ListBig_MainString_DOBAVLJACI = "LISTA DOBAVLJAČA"
        str_Admin_ListBig_MainString_TVRTKE = "LISTA TVRTKI"
        ' NARUCITELJI entries are shown to the user as persons ("osobe"), and the grid caption and
        ' delete prompt use the same word.
        str_Admin_ListBig_MainString_NARUCITELJI = "LISTA OSOBA"

        ' The hints are split over Foption1 and Foption2, and the split differs per list. For
        ' ingredients F11 sits on line two, while for staff, suppliers and companies it sits on
        ' line one. Of the four hint pairs set here, only the ingredient pair offers F3 for the
        ' automatic PDV group change.
        str_Admin_ListBig_Foption1_LISTA_SIROVINA = "F2 - Redoslijed    F3 - Auto izmjena PDV grupe    F5 - Unos sirovine    F6 - Izmjena sirovine    F7 - Ispis"
        str_Admin_ListBig_Foption2_LISTA_SIROVINA = "F11 - Poništi pretragu   F8 - Briši sirovinu   F12 - Filter    (slovo) - Pretraga    ENTER - Detalji sirovine    ESC - Izlaz"
        str_Admin_ListBig_Foption1_KONOBARI = "F2 - Redoslijed    F5 - Unos konobara    F6 - Izmjena konobara    F7 - Ispis    F11 - Poništi pretragu"
        str_Admin_ListBig_Foption2_KONOBARI = "F8 - Briši konobara   F12 - Filter   (slovo) - Pretraga    ENTER - Detalji konobara    ESC - Izlaz"
        str_Admin_ListBig_Foption1_DOBAVLJACI = "F2 - Redoslijed    F5 - Unos dobavljača    F6 - Izmjena dobavljača    F7 - Ispis    F11 - Poništi pretragu"
        ' The supplier and company lists carry no F12 filter hint, and filter option texts exist
        ' only for staff and ingredients. The company list adds F4 to open its persons.
        str_Admin_ListBig_Foption2_DOBAVLJACI = "F8 - Briši dobavljača   (slovo) - Pretraga    ENTER - Detalji dobavljača    ESC - Izlaz"
        ' F4 on the company list is labelled for persons. The caption of the person list for a
        ' chosen company is set later under frm_NaruciteljLista, and that screen offers only ESC.
        str_Admin_ListBig_Foption1_TVRTKE = "F2 - Redoslijed    F5 - Unos tvrtke    F6 - Izmjena tvrtke    F7 - Ispis    F11 - Poništi pretragu"
        str_Admin_ListBig_Foption2_TVRTKE = "F8 - Briši tvrtku   F4 - Osobe    (slovo) - Pretraga    ENTER - Detalji tvrtke    ESC - Izlaz"

        ' These captions carry the listSmall prefix but are set with the big-list texts. Each ends
        ' in a colon and holds no number itself.
        frm_admin_listSmall_gridCaption_SIROVINE = "Broj sirovina u listi:"
        frm_admin_listSmall_gridCaption_KONOBARI = "Broj konobara u listi:"
        frm_admin_listSmall_gridCaption_DOBAVLJACI = "Broj dobavljača u listi:"
        frm_admin_listSmall_gridCaption_TVRTKE = "Broj tvrtki u listi:"
        frm_admin_listSmall_gridCaption_NARUCITELJI = "Broj osoba u listi:"

        ' These filter choices (all, active, inactive) serve the two lists whose hints offer F12.
        ' The article list uses its own generic set below.
        str_Admin_ListBig_FilterOption_SVI_KONOBARI = "Svi konobari"
        str_Admin_ListBig_FilterOption_AKTIVNI_KONOBARI = "Aktivni konobari"
        str_Admin_ListBig_FilterOption_NEAKTIVNI_KONOBARI = "Neaktivni konobari"
        str_Admin_ListBig_FilterOption_SVE_SIROVINE = "Sve sirovine"
        str_Admin_ListBig_FilterOption_AKTIVNE_SIROVINE = "Aktivne sirovine"
        str_Admin_ListBig_FilterOption_NEAKTIVNE_SIROVINE = "Neaktivne sirovine"

        ' The big-list delete prompts open with Potvrdi and ask about one selected item. The
        ' small-list prompts set further down open with Brisanje instead, so the wording differs
        ' by block.
        str_frmKONOBARlist_AskDelete = "Potvrdi brisanje odabranog konobara?"
        str_frmDOBAVLJAClist_AskDelete = "Potvrdi brisanje odabranog dobavljača?"
        str_frmSIROVINAlist_AskDelete = "Potvrdi brisanje odabrane sirovine?"
        str_frmTVRTKElist_AskDelete = "Potvrdi brisanje odabrane tvrtke?"
        str_frmNARUCITELJIlist_AskDelete = "Potvrdi brisanje odabrane osobe?"

        'FORMA: Admin_ListSmall
        frm_admin_listSmall_Foption_1 = "F5 - Unos    F6 - Izmjena"
        ' One generic hint pair with no entity name serves the small lists. The Caption_1 title
        ' and the gridCaption count label are what tell the lists apart. Tables have their own
        ' hint pair, with F2 for automatic entry, under frm_admin_listStolovi.
        frm_admin_listSmall_Foption_2 = "F8 - Briši     ESC - Izlaz"
        ' Small-list titles exist for seven kinds: PDV, PNP, article groups, payment types, the
        ' two location kinds and ingredient groups. Tables have a grid caption in the block below
        ' but no Caption_1 field, and their title is frm_admin_listStolovi_LblMain.
        frm_admin_listSmall_Caption_1_PDV_GRUPE = "LISTA PDV GRUPA"
        frm_admin_listSmall_Caption_1_PNP_GRUPE = "LISTA PNP GRUPA"
        frm_admin_listSmall_Caption_1_GRUPE_ARTIKALA = "LISTA GRUPA ARTIKALA"

        frm_admin_listSmall_Caption_1_NACINI_PLACANJA = "LISTA VRSTA PLAĆANJA"

        ' OTPREME fields show remote locations and IZDAVANJA fields show delivery locations. The
        ' detail-form texts below keep the same pairing.
        frm_admin_listSmall_Caption_1_MJESTA_OTPREME = "LISTA UDALJENIH LOKACIJA"
        frm_admin_listSmall_Caption_1_MJESTA_IZDAVANJA = "LISTA LOKACIJA ISPORUKE"

        frm_admin_listSmall_Caption_1_GRUPA_SIROVINA = "LISTA GRUPA SIROVINA"

        ' Delete prompts for the small lists, plus tables and payment types. Records still linked
        ' to an item are reported by the DeleteError and DeleteAsk texts near the end of this
        ' method, which name many of the same entities.
        str_frmPDVlist_AskDelete = "Brisanje odabrane PDV grupe?"
        str_frmPNPlist_AskDelete = "Brisanje odabrane PNP grupe?"
        str_frmMjestaIzdavanja_AskDelete = "Brisanje odabranog lokacije isporuke?"
        str_frmMjestaOtpreme_AskDelete = "Brisanje odabrane udaljene lokacije?"
        str_frmGrupaArtikala_AskDelete = "Brisanje odabrane grupe artikala?"
        str_frmGrupaSirovina_AskDelete = "Brisanje odabrane grupe sirovina?"
        str_frmStolovi_AskDelete = "Brisanje odabranog stola?"
        str_frmNacinPlacanja_AskDelete = "Brisanje odabrane vrste plaćanja?"

        ' One text covers both refusals, edit and delete, for the payment type that may not be
        ' altered.
        str_frmNacinPlacanja_OstaloNoChange = "Odabranu vrstu plaćanja nije dozvoljeno mijenjati i brisati."

        ' Small-list count labels end in a colon like the big-list ones, but leave out the words u
        ' listi.
        frm_admin_listSmall_gridCaption_PDV_GRUPE = "Broj PDV grupa:"
        frm_admin_listSmall_gridCaption_PNP_GRUPE = "Broj PNP grupa:"
        frm_admin_listSmall_gridCaption_GRUPE_ARTIKALA = "Broj grupa artikala:"
        ' The same text is set again as frm_admin_listStolovi_gridCaption_NrOf. The two fields are
        ' independent, so keeping the tables count label identical on both screens means editing
        ' both.
        frm_admin_listSmall_gridCaption_STOLOVI = "Broj stolova:"

        frm_admin_listSmall_gridCaption_NACINI_PLACANJA = "Broj vrsta plaćanja:"

        frm_admin_listSmall_gridCaption_MJESTA_OTPREME = "Broj udaljenih lokacija:"
        frm_admin_listSmall_gridCaption_MJESTA_IZDAVANJA = "Broj lokacija isporuke:"
        frm_admin_listSmall_gridCaption_GRUPE_SIROVINA = "Broj grupa sirovina:"

        'FORMA: frmARTIKLIlist
        str_frmARTIKLIlist_MainString_LISTA_ARTIKALA = "LISTA ARTIKALA"
        ' The article list uses three hint lines, whereas the other big lists use two.
        str_frmARTIKLIlist_Foption1_LISTA_ARTIKALA = "F1 - Prikaz    F2 - Redoslijed    F12 - Filter    F3 - Auto izmjena PDV grupe    F4 - Normativ"
        ' F5 to F8 keep the meanings they have on the other big lists (add, edit, print, delete),
        ' and F11 again clears the search.
        str_frmARTIKLIlist_Foption2_LISTA_ARTIKALA = "F5 - Unos artikla    F6 - Izmjena artikla    F7 - Ispis    F8 - Briši artikal    F11 - Poništi pretragu"
        ' F9 starts the automatic PNP group change, and F3 on the first line starts the PDV one.
        ' The two success messages a few lines below report the end of each.
        str_frmARTIKLIlist_Foption3_LISTA_ARTIKALA = "F9 - Auto izmjena PNP grupe   (slovo) - Pretraga    ENTER - Detalji artikla    ESC - Izlaz"

        ' These filter texts carry no noun, unlike the staff and ingredient sets, which name their
        ' entity in every option.
        str_frmARTIKLIlist_FilterOption_SVI = "Svi"
        str_frmARTIKLIlist_FilterOption_AKTIVNI = "Aktivni"
        str_frmARTIKLIlist_FilterOption_NEAKTIVNI = "Neaktivni"

        ' The same text is also held by frm_admin_TSGrupe_DetArtikli_GridCaption and
        ' frm_admin_NapArtList_gridCaption. All three are separate fields.
        frm_admin_listSmall_gridCaption_ARTIKLI = "Broj artikala u listi:"

        str_frmARTIKLIlist_AskDelete = "Potvrdi brisanje odabranog artikla?"

        ' Pairs with the F4 Normativ hint in the article list. The text refuses the option because
        ' the warehouse module is not included.
        str_frmARTIKLIlist_NormativNotIncludedInProgram = "Opcija normativa nije dozvoljena. Inačica Blue POS programa nema uključen modul skladišta."

        ' Same text as the big-list keyboard message, but the two are separate fields, so editing
        ' one leaves the other unchanged.
        str_frmARTIKLIlist_KeyboardMsg = "Unesite tekst za pretragu liste."

        str_frmARTIKLIlist_MsgbBox_AutoPDV_OK = "Postupak automatske izmjene PDV grupe uspješno završen."
        str_frmARTIKLIlist_MsgbBox_AutoPNP_OK = "Postupak automatske izmjene PNP grupe uspješno završen."

        'FORMA: frmArticlesNormativ
        str_frmArticlesNormativ_Caption = "Normativ za artikal"
        ' The normative screen lists the ingredients that make up one article. This label
        ' describes that list.
        str_frmArticlesNormativ_LblStat1 = "Lista sirovina koje predstavljaju normativ za artikal"
        ' F2 loads the normative from another article. The EmptyArticleCopy message below covers a
        ' chosen article with no ingredient in its normative, where there is nothing to load.
        str_frmArticlesNormativ_F_options_1 = "F2 - Učitaj iz artikla    F5 - Unos sirovine    F8 - Briši sirovinu"
        ' Here F9 saves and exits, and ESC exits without saving. The confirmation text below is
        ' worded for the ESC path.
        str_frmArticlesNormativ_F_options_2 = "F9 - Izlaz i snimanje promjena    F7 - Ispis    ESC - Izlaz bez snimanja promjena"
        str_frmArticlesNormativ_MsgBox_AskNotToSave = "Izlaz iz liste normativa bez snimanja promjena?"
        ' Prompt for editing the quantity of one ingredient already in the normative.
        str_frmArticlesNormativ_KeyBoardMsg_CHANGE_KOLICINA = "Unesite novu vrijednost količine sirovine."
        str_frmArticlesNormativ_Msg_EmptyArticleCopy = "Odabrani artikal ne sadrži ni jednu sirovinu u normativu."

        'FORMA: frmArticlesAutoPorez
        str_frmArticlesAutoPorez_Headline_PDV = "AUTOMATSKA IZMJENA PDV GRUPE"
        ' Most texts on the automatic tax change screen come in a PDV and a PNP variant, worded
        ' alike apart from the abbreviation. The description and the three stop messages speak of
        ' a tax group in general and serve both.
        str_frmArticlesAutoPorez_Headline_PNP = "AUTOMATSKA IZMJENA PNP GRUPE"

        ' The first part ends with a space, so the two sentences joined by & stay apart. Without
        ' it they run together.
        str_frmArticlesAutoPorez_Description = "Automatska izmjena porezne grupe je opcija u kojoj korisnik definira trenutnu i novu grupu. " & _
                    "Blue POS će automatski izvršiti prebacivanje porezne grupe kod svih artikala koji su vezani za trenutnu poreznu grupu."

        ' These labels and the msg_ask_cur and msg_ask_new confirmation texts further down hold
        ' the same words in separate fields.
        str_frmArticlesAutoPorez_lblStat_1_PDV = "Trenutna PDV grupa:"
        str_frmArticlesAutoPorez_lblStat_2_PDV = "Nova PDV grupa:"
        str_frmArticlesAutoPorez_lblStat_1_PNP = "Trenutna PNP grupa:"
        str_frmArticlesAutoPorez_lblStat_2_PNP = "Nova PNP grupa:"
        ' F4 picks the current group and F6 the new one, and F9 accepts. The PDV and PNP second
        ' lines are identical text.
        str_frmArticlesAutoPorez_F_options_PDV_1 = "F4 - Odaberi trenutnu PDV grupu    F6 - Odaberi novu PDV grupu"
        str_frmArticlesAutoPorez_F_options_PDV_2 = "F9 - Prihvati izmjene    ENTER - nastavak    ESC - Odustani"
        str_frmArticlesAutoPorez_F_options_PNP_1 = "F4 - Odaberi trenutnu PNP grupu    F6 - Odaberi novu PNP grupu"
        str_frmArticlesAutoPorez_F_options_PNP_2 = "F9 - Prihvati izmjene    ENTER - nastavak    ESC - Odustani"

        ' There are three confirmation texts per kind: the question, then the labels for the
        ' current and the new group.
        str_frmArticlesAutoPorez_msg_ask_change_PDV = "Potvrdite zamjenu PDV grupe."
        str_frmArticlesAutoPorez_msg_ask_cur_PDV = "Trenutna PDV grupa:"
        str_frmArticlesAutoPorez_msg_ask_new_PDV = "Nova PDV grupa:"

        str_frmArticlesAutoPorez_msg_ask_change_PNP = "Potvrdite zamjenu PNP grupe."
        str_frmArticlesAutoPorez_msg_ask_cur_PNP = "Trenutna PNP grupa:"
        str_frmArticlesAutoPorez_msg_ask_new_PNP = "Nova PNP grupa:"

        ' The three stop conditions for an automatic tax group change: no current group, no new
        ' group, or both groups the same.
        str_frmArticlesAutoPorez_msgErr_CurGroup_Empty = "Akcija je zaustavljena. Definirajte trenutnu poreznu grupu."
        str_frmArticlesAutoPorez_msgErr_NewGroup_Empty = "Akcija je zaustavljena. Definirajte novu poreznu grupu."
        str_frmArticlesAutoPorez_msgErr_Groups_Identical = "Akcija je zaustavljena. Trenutnu i nova porezna grupa su jednake."

        'FORMA: frmArticlesDetails
        str_frmArticlesDetails_Caption_New = "Dodavanje novog artikla"
        ' The article detail form has three captions, for new, edit and view. The view caption
        ' pairs with F_options_View below, which offers only ESC.
        str_frmArticlesDetails_Caption_Edit = "Izmjena podataka artikla"
        str_frmArticlesDetails_Caption_View = "Detaljni prikaz artikla"
        ' This is the only article-detail hint line that offers F12 for touch screen groups.
        str_frmArticlesDetails_F_options_Default = "F12 - Touch screen grupe    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        ' The category hint has no BACK key, while the colour and size index hints below offer
        ' BACK to clear the index.
        str_frmArticlesDetails_F_options_Choose_KATEGORIJA = "F4 - Odaberi kategoriju    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        str_frmArticlesDetails_F_options_IndexColor = "F4 - Odaberi boju    BACK - Briši index    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        str_frmArticlesDetails_F_options_IndexSize = "F4 - Odaberi veličinu    BACK - Briši index    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        ' The drink group hint pairs with two errors further down: the chosen category is not a
        ' drink, and no drink group was chosen.
        str_frmArticlesDetails_F_options_Choose_GRUPA_PICA = "F4 - Odaberi grupu pića    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        ' These five hint lines are identical text in separate fields. A change meant for every
        ' pick-list field has to be made in each one.
        str_frmArticlesDetails_F_options_Choose_GRUPA_ARTIKALA = "F4 - Odaberi   BACK - Briši    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        str_frmArticlesDetails_F_options_Choose_PDV = "F4 - Odaberi    BACK - Briši    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        str_frmArticlesDetails_F_options_Choose_PNP = "F4 - Odaberi    BACK - Briši    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        str_frmArticlesDetails_F_options_Choose_JMJ = "F4 - Odaberi    BACK - Briši    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        str_frmArticlesDetails_F_options_Choose_MJESTO_IZDAVANJA = "F4 - Odaberi    BACK - Briši    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        ' In this field the D/N keys choose yes or no instead of opening a list.
        str_frmArticlesDetails_F_options_Choose_AUTO_DA_NE = "D/N - Odaberi    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        ' F4 here picks an article or a menu rather than a plain list entry.
        str_frmArticlesDetails_F_options_Choose_ARTIKAL_MENU = "F4 - Odaberi artikal/meni    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        str_frmArticlesDetails_F_options_View = "ESC - Izlaz"
        ' Titles for choosing the article's icon (the PNG field) and its picture (the JPG field).
        str_frmArticlesDetails_OpenFile_PNG = "Odaberi ikonu artikla"
        str_frmArticlesDetails_OpenFile_JPG = "Odaberi sliku artikla"
        ' There is one keyboard prompt per editable field. The three discount prices are
        ' CIJENA_POPUST, then _2 and _3 for the second and third.
        str_frmArticlesDetails_Keyboard_SIFRA = "Unesite šifru artikla"
        str_frmArticlesDetails_Keyboard_JMJ = "Unesite jedinicu mjere artikla"
        str_frmArticlesDetails_Keyboard_NAZIV = "Unesite naziv artikla"
        str_frmArticlesDetails_Keyboard_CIJENA = "Unesite cijenu artikla"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST = "Unesite cijenu s popustom artikla"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST_2 = "Unesite drugu cijenu s popustom artikla"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST_3 = "Unesite treću cijenu s popustom artikla"
        str_frmArticlesDetails_Keyboard_BAR_CODE = "Unesite BarCode artikla"
        str_frmArticlesDetails_Keyboard_OPIS = "Unesite opis artikla"
        ' The prompt gives the range 1 to 3, and the size list below has exactly three entries.
        str_frmArticlesDetails_Keyboard_INDEX_BUTTON_SIZE = "Unesite veličinu botuna (1-3)"
        ' The checks these texts report are: name and code filled, a PDV group chosen, and code,
        ' price and discounted price each a number.
        str_frmArticlesDetails_MsgBox_Error_EmptyName = "Unesite naziv artikla i pokušajte ponovno!"
        str_frmArticlesDetails_MsgBox_Error_EmptySifra = "Unesite šifru artikla i pokušajte ponovno!"
        str_frmArticlesDetails_MsgBox_Error_NoPDV_Group = "Nije odabrana PDV grupa za artikal."
        ' Per this text, automatic normative creation stops when the ingredient name it would use
        ' already exists in the database.
        str_frmArticlesDetails_MsgBox_Error_AutoNorm_SirovExists = "Automatsko kreiranje normativa je zaustavljeno. Naziv sirovine već postoji u bazi podataka."
        str_frmArticlesDetails_MsgBox_Error_SifraNotNumber = "Unesena šifra artikla mora biti broj."
        str_frmArticlesDetails_MsgBox_Error_CijenaNotNumber = "Unesena cijena artikla mora biti broj."
        str_frmArticlesDetails_MsgBox_Error_CijenaSPopustomNotNumber = "Unesena cijena artikla s popustom mora biti broj."
        ' Text for the case where the discounted price is greater than the base price.
        str_frmArticlesDetails_MsgBox_Error_CijenaSPopustomVelika = "Cijena artikla s popustom je veća od osnovne cijene."
        str_frmArticlesDetails_MsgBox_Error_ArtikalNotPice = "Odabrana kategorija artikla nije piće!"
        str_frmArticlesDetails_MsgBox_Error_GrupaPicaEmpty = "Odaberite grupu pića za artikal!"
        ' The forbidden-character list is written out in full in every AndroidCharError text:
        ' articles, staff, tables, touch screen groups, order notes and terraces. A change to the
        ' list must be repeated in each of them.
        str_frmArticlesDetails_MsgBox_Error_Naziv_AndroidCharError = "Akcija je zaustavljena. Naziv artikla ne smije sadržavati slijedeće znakove: # ; as string = @."
        str_frmArticlesDetails_MsgBox_Error_JMJ_AndroidCharError = "Akcija je zaustavljena. JMJ artikla ne smije sadržavati slijedeće znakove: # ; as string = @."
        str_frmArticlesDetails_MsgBox_Error_Opis_AndroidCharError = "Akcija je zaustavljena. Opis artikla ne smije sadržavati slijedeće znakove: # ; as string = @."

        str_frmArticlesDetails_SizeList_NORMAL = "Normalno"
        str_frmArticlesDetails_SizeList_XL = "XL"
        str_frmArticlesDetails_SizeList_XXL = "XXL"

        'FORMA: frmDobavljaci
        str_frmDobavljaci_Foptions_View = "ESC - Izlaz"
        ' Supplier hints come in view and edit versions only. The company block below has a
        ' separate New hint with the same text as its Edit hint.
        str_frmDobavljaci_Foptions_Edit = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        str_frmDobavljaci_Caption_View = "Detaljni prikaz dobavljača"
        str_frmDobavljaci_Caption_Edit = "Izmjena podataka dobavljača"
        str_frmDobavljaci_Caption_New = "Upis novog dobavljača"
        ' Supplier texts require both a name and an OIB. Companies differ, because there OIB and
        ' tax number exclude each other.
        str_frmDobavljaci_MsgBox_Error_EmptyNameOrOIB = "Upišite naziv i OIB dobavljača."
        ' OIB validity errors exist for suppliers, staff and companies. Only the staff one also
        ' asks the user for a correct value.
        str_frmDobavljaci_MsgBox_Error_Wrong_OIB = "Upisani OIB dobavljača nije valjan."
        ' Per this text, a supplier code must be unique. The code is entered through the SIFRA
        ' prompt at the end of this block.
        str_frmDobavljaci_MsgBox_Error_SIFRA_EXISTS = "Šifra dobavljača već postoji u Blue POS sustavu!"
        ' One keyboard prompt per supplier field, from name through contact person to note.
        str_frmDobavljaci_Keyboard_NAME = "Unesite ime dobavljača."
        str_frmDobavljaci_Keyboard_ADDRESS = "Unesite adresu dobavljača."
        str_frmDobavljaci_Keyboard_PLACE = "Unesite mjesto dobavljača."
        str_frmDobavljaci_Keyboard_DRZAVA = "Unesite državu dobavljača."
        str_frmDobavljaci_Keyboard_POREZNI_BROJ = "Unesite porezni broj dobavljača."
        str_frmDobavljaci_Keyboard_MB = "Unesite matični broj dobavljača."
        str_frmDobavljaci_Keyboard_OIB = "Unesite OIB dobavljača."
        str_frmDobavljaci_Keyboard_TEL = "Unesite telefonski broj dobavljača."
        str_frmDobavljaci_Keyboard_FAX = "Unesite fax broj dobavljača."
        str_frmDobavljaci_Keyboard_ZIRO_RACUN = "Unesite žiro račun dobavljača."
        str_frmDobavljaci_Keyboard_KONTAKT_PERSON = "Unesite ime i prezime kontakt osobe dobavljača."
        str_frmDobavljaci_Keyboard_KONTAKT_PERSON_MOB = "Unesite broj mobitela kontakt osobe dobavljača."
        str_frmDobavljaci_Keyboard_NOTE = "Unesite zabilješku o dobavljaču."
        str_frmDobavljaci_Keyboard_SIFRA = "Unesite šifru dobavljača"

        'FORMA: frmKonobar
        str_frmKonobar_Foptions_View = "ESC - Izlaz"
        ' The staff form labels ESC as Izlaz, where the article and ingredient detail forms label
        ' it Odustani. The CalendarFocus hint offers F4 to choose and BACK to cancel.
        str_frmKonobar_Foptions_Classic = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        str_frmKonobar_Foptions_CalendarFocus = "F4 - Odaberi    BACK - Poništi    F9 - Prihvati izmjene    ESC - Izlaz"
        str_frmKonobar_Caption_View = "Detaljni prikaz konobara"
        str_frmKonobar_Caption_Edit = "Izmjena podataka konobara"
        str_frmKonobar_Caption_New = "Upis novog konobara"
        ' One-letter status marks, kept apart from the full button captions that follow.
        str_frmKonobar_Status_KONOBAR = "K"
        str_frmKonobar_Status_VODITELJ = "V"
        str_frmKonobar_Btn_Konobar = "Konobar"
        str_frmKonobar_Btn_Voditelj = "Voditelj"
        ' Per this text, four fields are required: name, mark (oznaka), password and OIB. The name
        ' is also checked for the forbidden characters, as the text two lines below says.
        str_frmKonobar_MsgBox_Error_EmptyFields = "Upišite ime, oznaku, lozinku i OIB konobara."
        ' The duplicate check is on the card number, the value asked for by the CARD prompt.
        str_frmKonobar_MsgBox_Error_BarCodeExists = "Broj kartice vec postoji u sistemu."
        str_frmKonobar_MsgBox_Error_Naziv_AndroidCharError = "Akcija je zaustavljena. Naziv konobara ne smije sadržavati slijedeće znakove: # ; as string = @."
        str_frmKonobar_MsgBox_Error_Wrong_OIB = "Uneseni OIB konobara nije valjan. Unesite ispravnu vrijednost."
        str_frmKonobar_Keyboard_NAME = "Upišite naziv konobara."
        str_frmKonobar_Keyboard_OZNAKA = "Upišite oznaku konobara."
        str_frmKonobar_Keyboard_OIB = "Upišite OIB konobara."
        str_frmKonobar_Keyboard_CARD = "Upišite broj kartice konobara."
        str_frmKonobar_Keyboard_PASSWORD = "Upišite lozinku konobara."
        str_frmKonobar_Keyboard_ADDRESS = "Upišite adresu konobara."
        str_frmKonobar_Keyboard_PLACE = "Upišite mjesto konobara."
        str_frmKonobar_Keyboard_TEL1 = "Upišite broj telefona konobara."
        str_frmKonobar_Keyboard_TEL2 = "Upišite broj mobitela konobara."
        str_frmKonobar_Keyboard_NOTE = "Upišite zabilješku o konobaru."

        'FORMA: frmNarucitelji
        str_frmNarucitelji_Foptions_View = "ESC - Izlaz"
        ' The company-choice hint is split over two lines: F4 picks a company, BACK removes it
        ' from the person, and F9 accepts.
        str_frmNarucitelji_Foptions_Default = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        str_frmNarucitelji_Foptions_ChooseCompany_1 = "F4 - Odaberi tvrtku    F9 - Prihvati izmjene"
        str_frmNarucitelji_Foptions_ChooseCompany_2 = "BACK - Izbriši tvrtku    ENTER - Nastavak    ESC - Izlaz"
        str_frmNarucitelji_Caption_View = "Detaljni prikaz osobe"
        str_frmNarucitelji_Caption_Edit = "Izmjena podataka osobe"
        str_frmNarucitelji_Caption_New = "Upis nove osobe"
        ' For a person, only the name is reported as required.
        str_frmNarucitelji_MsgBox_Error_EmptyFields = "Unesite ime osobe."
        ' Per their error texts, person cards, supplier codes and staff card numbers must each be
        ' unique.
        str_frmNarucitelji_MsgBox_Error_KARTICA_EXISTS = "Kartica naručitelja već postoji u Blue POS sustavu!"
        str_frmNarucitelji_Keyboard_NAME = "Upišite ime i prezime osobe."
        str_frmNarucitelji_Keyboard_DJEL_MJESTO = "Upišite djelatno mjesto osobe."
        str_frmNarucitelji_Keyboard_TEL_COMPANY = "Upišite poslovni broj telefona osobe."
        str_frmNarucitelji_Keyboard_TEL_PRIVATE = "Upišite privatni broj telefona osobe."
        str_frmNarucitelji_Keyboard_MOB_PRIVATE = "Upišite broj mobitela osobe."
        str_frmNarucitelji_Keyboard_ADDRESS = "Upišite adresu osobe."
        str_frmNarucitelji_Keyboard_PLACE = "Upišite mjesto osobe."
        str_frmNarucitelji_Keyboard_ZABILJESKA = "Upišite zabilješku o osobi."
        ' The card and discount prompts use Unesite, while the other person prompts use Upišite.
        ' Both ask the user to enter a value.
        str_frmNarucitelji_Keyboard_KARTICA = "Unesite karticu za osobu"
        str_frmNarucitelji_Keyboard_POPUST = "Unesite popust za osobu"

        'FORMA: frmSirovineDetails
        str_frmSirovineDetails_Caption_New = "Kreiranje sirovine"
        ' There are three captions, for create, edit and view. The read-only hint labels ESC as
        ' Zatvori.
        str_frmSirovineDetails_Caption_Edit = "Izmjena podataka sirovine"
        str_frmSirovineDetails_Caption_View = "Detaljni prikaz sirovine"
        str_frmSirovineDetails_F_options_ReadOnly = "ESC - Zatvori"
        str_frmSirovineDetails_F_options_Default = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        ' Each ingredient pick-list hint is split over two lines, and the second line is the same
        ' F9 and ESC pair for category, group and unit of measure.
        str_frmSirovineDetails_F_options_ChooseCategory_1 = "F4 - Odaberi kategoriju    ENTER - Nastavak"
        str_frmSirovineDetails_F_options_ChooseCategory_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_frmSirovineDetails_F_options_ChooseGroup_1 = "F4 - Odaberi grupu    BACK - Poništi grupu    ENTER - Nastavak"
        str_frmSirovineDetails_F_options_ChooseGroup_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_frmSirovineDetails_F_options_ChooseJMJ_1 = "F4 - Odaberi JMJ    BACK - Poništi grupu    ENTER - Nastavak"
        str_frmSirovineDetails_F_options_ChooseJMJ_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_frmSirovineDetails_MsgBox_Error_EmptyName = "Unesite naziv sirovine."
        str_frmSirovineDetails_MsgBox_Error_EmptySifra = "Unesite šifru sirovine."
        str_frmSirovineDetails_Keyboard_NAME = "Upišite naziv sirovine."
        str_frmSirovineDetails_Keyboard_SIFRA = "Upišite šifru sirovine."
        str_frmSirovineDetails_Keyboard_JMJ = "Upišite jedinicu mjere sirovine."
        ' Prompts for the minimum stock quantity, the deposit refund and the allowed write-off
        ' amount of an ingredient.
        str_frmSirovineDetails_Keyboard_MIN_KOLICINA = "Upišite minimalnu količinu sirovine na skladištu."
        str_frmSirovineDetails_Keyboard_POVRATNA_NAKNADA = "Upišite povratnu naknadu za sirovinu."
        str_frmSirovineDetails_Keyboard_DOZVOLJEN_OTPIS = "Upišite iznos dozvoljenog otpisa."

        'FORMA: frmTvrtke
        str_frmTvrtke_Foptions_View = "ESC - Izlaz"
        ' The Edit and New hints are the same text in separate fields.
        str_frmTvrtke_Foptions_Edit = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        str_frmTvrtke_Foptions_New = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        str_frmTvrtke_Caption_View = "Detaljni prikaz tvrtke"
        str_frmTvrtke_Caption_Edit = "Izmjena podataka tvrtke"
        str_frmTvrtke_Caption_New = "Upis nove tvrtke"
        str_frmTvrtke_MsgBox_Error_EmptyName = "Upišite naziv tvrtke."
        ' Together with the next text, this describes the company rule: exactly one of OIB or tax
        ' number. OIB is for a Croatian company and the tax number for a foreign one, so neither
        ' both empty nor both filled is accepted.
        str_frmTvrtke_MsgBox_Error_Empty_OIB_OR_POREZNI_BROJ = "Upišite OIB ili porezni broj tvrtke."
        str_frmTvrtke_MsgBox_Error_Filled_OIB_AND_POREZNI_BROJ = "Upišite OIB za Hrvatsku tvrtku li porezni broj za stranu tvrtku. Blue POS ne podržava upis oba broja!"
        str_frmTvrtke_MsgBox_Error_Wrong_OIB = "Upisani OIB tvrtke nije valjan."
        ' One prompt per company field. POREZNI_BROJ and OIB are the two numbers covered by the
        ' either-or rule above.
        str_frmTvrtke_Keyboard_NAME = "Upišite naziv tvrtke."
        str_frmTvrtke_Keyboard_ADDRESS = "Upišite adresu tvrtke."
        str_frmTvrtke_Keyboard_PLACE = "Upišite mjesto tvrtke."
        str_frmTvrtke_Keyboard_DRZAVA = "Upišite državu tvrtke."
        str_frmTvrtke_Keyboard_POREZNI_BROJ = "Upišite porezni broj tvrtke."
        str_frmTvrtke_Keyboard_MB = "Upišite matični broj tvrtke."
        str_frmTvrtke_Keyboard_OIB = "Upišite OIB broj tvrtke."
        str_frmTvrtke_Keyboard_TEL = "Upišite telefonski broj tvrtke."
        str_frmTvrtke_Keyboard_POSTANSKI_BROJ = "Upišite poštanski broj tvrtke."
        str_frmTvrtke_Keyboard_EMAIL = "Upišite Email tvrtke."
        str_frmTvrtke_Keyboard_ZIRO_RACUN = "Upišite žiro račun tvrtke."
        str_frmTvrtke_Keyboard_CONTACT_PERSON = "Upišite ime i prezime kontakt osobe tvrtke."
        str_frmTvrtke_Keyboard_NOTE = "Upišite napomenu za tvrtku."
        ' Prompts for the company's general discount and for the number of days of payment delay.
        str_frmTvrtke_Keyboard_GENERALNI_POPUST = "Unesite generalni popust za tvrtku."
        str_frmTvrtke_Keyboard_DANI_ODGODE = "Unesite broj dana odgode plaćanja za tvrtku."

        'frm_NaruciteljLista
        str_frmTvrtkeNarucitelji_Caption = "Lista osoba odabrane tvrtke"
        ' This read-only list of a chosen company's persons is labelled on the company list as F4.
        ' ESC is its only hint.
        str_frmTvrtkeNarucitelji_Foptions = "ESC - Izlaz"

        'FORMA: frmGroup
        str_frmGroup_Foptions_Normal_1 = ""
        ' SelCategory adds F4 to choose and BACK to clear the category. Its second line is the
        ' same text as Normal_2.
        str_frmGroup_Foptions_Normal_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_frmGroup_Foptions_SelCategory_1 = "F4 - Odaberi kategoriju   BACK - Poništi kategoriju"
        str_frmGroup_Foptions_SelCategory_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        ' EmptyName is the error and Artikli_Keyboard_NAME the prompt. The two wordings differ
        ' only in the verb.
        str_frmGroup_EmptyName = "Upišite naziv grupe."
        str_frmGroup_Artikli_Keyboard_NAME = "Unesite naziv grupe."

        'FORMA: frmPNPGroup
        str_frmPNPGroup_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        ' Despite the PNP prefix, this block also holds the PDV captions. The percent prompt is
        ' shared by both tax group kinds.
        str_frmPNPGroup_Caption_PNP_New = "Dodavanje nove PNP grupe"
        ' The single hint line set just above serves all four captions, for new and edit of both
        ' PNP and PDV groups.
        str_frmPNPGroup_Caption_PNP_Edit = "Izmjena PNP grupe"
        str_frmPNPGroup_Caption_PDV_New = "Dodavanje nove PDV grupe"
        str_frmPNPGroup_Caption_PDV_Edit = "Izmjena PDV grupe"
        ' One percent prompt serves both PDV and PNP groups.
        str_frmPNPGroup_Keyboard_POSTOTAK = "Upišite postotak porezne grupe."

        'FORMA: frmMjesto
        str_frmMjesto_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"

        ' One hint line and one empty-name error serve both location kinds, while labels and
        ' keyboard prompts come in OTPREME and IZDAVANJA pairs.
        str_frmMjesto_Otpreme_MainLabel_New = "DODAVANJE UDALJENE LOKACIJE"
        str_frmMjesto_Otpreme_MainLabel_Edit = "IZMJENA UDALJENE LOKACIJE"

        str_frmMjesto_Izdavanja_MainLabel_New = "DODAVANJE LOKACIJE ISPORUKE"
        str_frmMjesto_Izdavanja_MainLabel_Edit = "IZMJENA LOKACIJE ISPORUKE"

        ' One empty-name message serves both kinds of location.
        str_frmMjesto_Error_EmptyOznaka = "Popunite polje 'naziv'."

        str_frmMjesto_Otpreme_Keyboard_OZNAKA = "Upišite naziv udaljene lokacije."
        str_frmMjesto_Otpreme_Keyboard_OPIS = "Upišite opis udaljene lokacije."

        str_frmMjesto_Izdavanja_Keyboard_OZNAKA = "Upišite naziv lokacije isporuke."
        str_frmMjesto_Izdavanja_Keyboard_OPIS = "Upišite opis lokacije isporuke."

        'FORMA: frmNacinPlacanja
        str_frmPDVGroup_Caption_New = "Dodavanje vrste plaćanja"
        ' Captions for the payment-type form are stored in fields with the frmPDVGroup prefix.
        str_frmPDVGroup_Caption_Edit = "Izmjena vrste plaćanja"
        ' The letter before each dash (K, G, B, P, O) is the code shown beside its meaning. The
        ' plain names and the button labels below are separate sets with the same wording.
        str_frmPayType_InfoString_K = "K - Kartično plaćanje"
        str_frmPayType_InfoString_G = "G - Gotovinsko plaćanje"
        str_frmPayType_InfoString_B = "B - Bezgotovinsko plaćanje"
        str_frmPayType_InfoString_P = "P - Prezentacija"
        str_frmPayType_InfoString_O = "O - Ostalo"
        str_frmPayType_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"

        ' The plain names of the five payment kinds, in the same order K, G, B, P, O as the info
        ' strings above.
        str_frmPayType_KARTICE = "Kartično plaćanje"
        str_frmPayType_GOTOVINSKO = "Gotovinsko plaćanje"
        str_frmPayType_BEZGOTOVINSKO = "Bezgotovinsko plaćanje"
        str_frmPayType_PREZENTACIJA = "Prezentacija"
        str_frmPayType_OSTALO = "Ostalo"

        ' Button labels. GOTOVINA here and GOTOVINSKO above are different field names holding the
        ' same text.
        str_frmPayType_Btn_KARTICE = "Kartično plaćanje"
        str_frmPayType_Btn_GOTOVINA = "Gotovinsko plaćanje"
        ' The VIRMAN button shows the same text as the BEZGOTOVINSKO name.
        str_frmPayType_Btn_VIRMAN = "Bezgotovinsko plaćanje"
        str_frmPayType_Btn_PREZENTACIJA = "Prezentacija"
        str_frmPayType_Btn_OSTALO = "Ostalo"

        ' Error for an empty payment name. The keyboard prompt below asks for the same value.
        str_frmPayType_Error_EmptyName = "Upišite vrstu plaćanja."

        str_frmPayType_Keyboard_NAME = "Upišite naziv plaćanja."

        'FORMA: frm_admin_listStolovi
        frm_admin_listStolovi_LblMain = "LISTA STOLOVA"
        ' The tables list has its own title, description, count label and hints. Among the list
        ' hints in this method, F2 for automatic entry appears only here.
        frm_admin_listStolovi_LblDescription = "Lista svih stolova u blue POS sustavu."
        frm_admin_listStolovi_gridCaption_NrOf = "Broj stolova:"
        frm_admin_listStolovi_Foption_1 = "F2 - Auto unos    F5 - Unos stola"
        frm_admin_listStolovi_Foption_2 = "F6 - Izmjena stola    F8 - Briši stol     ESC - Izlaz"

        'FORMA: frmTable
        str_frmTable_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        ' One hint line serves both the new and the edit caption of the table form.
        str_frmTable_Caption_New = "Unos novog stola"
        str_frmTable_Caption_Edit = "Izmjena stola"
        ' The shape index labels are the digits 1 to 6 as text, and the shape prompt below asks
        ' for this index.
        str_frmTable_ShpIndex_1 = "1"
        str_frmTable_ShpIndex_2 = "2"
        str_frmTable_ShpIndex_3 = "3"
        str_frmTable_ShpIndex_4 = "4"
        str_frmTable_ShpIndex_5 = "5"
        str_frmTable_ShpIndex_6 = "6"
        ' Both mark and description must be filled. The forbidden-character check is reported for
        ' the description.
        str_frmTable_MsgBox_Error_EmptyName = "Akcija je zaustavljena. Unesite oznaku i opis stola."
        str_frmTable_Error_Naziv_AndroidCharError = "Akcija je zaustavljena. Opis stola ne smije sadržavati slijedeće znakove: # ; as string = @."
        ' Three prompts: mark, description and the display index, whose labels are the digits
        ' above.
        str_frmTable_Keyboard_OZNAKA = "Upišite oznaku stola."
        str_frmTable_Keyboard_OPIS = "Upišite opis stola."
        str_frmTable_Keyboard_SHAPE = "Upišite indeks prikaza stola."

        'FORMA: frm_admin_TSGrupe
        frm_admin_TSGrupe_MainLabel = "TOUCH SCREEN GRUPE"
        ' ENTER on this list opens a group's article list. The texts for that list follow under
        ' frm_admin_TSgrupeDetArtikli.
        frm_admin_TSGrupe_Description = "Lista Touch Screen grupa od kojih svaka grupa sadrži listu artikala koja se prikazuje u konobarskom dijelu programa."
        frm_admin_TSGrupe_Foption_1 = "F5 - Upis grupe    F6 - Izmjena grupe    F8 - Briši grupu"
        frm_admin_TSGrupe_Foption_2 = "ENTER - Lista artikala    ESC - Izlaz"
        frm_admin_TSGrupe_gridCaption = "Broj grupa u listi:"
        frm_admin_TSGrupe_AskDelete = "Brisanje odabrane Touch Screen grupe?"
        ' Only the message lives here. The maximum number of groups is not set in this method, and
        ' the same holds for terraces and article notes.
        frm_admin_TSGrupe_MaxNrReached = "Nije dozvoljeno dodati novu grupu. Dostignut je maksimalan broj Touch screen grupa!"

        'FORMA: frm_admin_TSGrupeDetalji
        frm_admin_TSGrupe_Details_New = "Dodavanje nove Touch Screen grupe"
        ' A group needs a name, which is checked for forbidden characters. REDOSLIJED asks for the
        ' group's order.
        frm_admin_TSGrupe_Details_Edit = "Izmjena Touch Screen grupe"
        frm_admin_TSGrupe_Details_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        frm_admin_TSGrupe_Details_Msg_EMPTY_NAME = "Upišite naziv grupe."
        frm_admin_TSGrupe_Error_Naziv_AndroidCharError = "Akcija je zaustavljena. Naziv grupe ne smije sadržavati slijedeće znakove: # ; as string = @."
        frm_admin_TSGrupe_Keyboard_NAZIV = "Unesite naziv Touch Screen grupe."
        frm_admin_TSGrupe_Keyboard_REDOSLIJED = "Unesite redoslijed Touch Screen grupe."

        'FORMA: frm_admin_TSgrupeDetArtikli
        frm_admin_TSGrupe_DetArtikli_MainLabel = "LISTA ARTIKALA TOUCH SCREEN GRUPE"
        frm_admin_TSGrupe_DetArtikli_GridCaption = "Broj artikala u listi:"
        ' The + and - keys move the selected article up or down in the touch screen order.
        frm_admin_TSGrupe_DetArtikli_Foption_1 = "F5 - Unos artikla     F8 - Brisanje artikla    F9 - Brisanje svih artikala"
        frm_admin_TSGrupe_DetArtikli_Foption_2 = "(+) - Pozicija gore    (-) - Pozicija dole    ESC - Izlaz"
        ' The single-delete and delete-all confirmations pair with the F8 and F9 hints above.
        frm_admin_TSGrupe_DetArtikli_Msg_AskDelete = "Brisanje odabranog artikla iz Touch screen liste?"
        frm_admin_TSGrupe_DetArtikli_Msg_AskDeleteAll = "Brisanje svih artikla iz Touch screen liste?"
        ' There are two limit texts. The first is for a batch that was only partly added because
        ' the limit was reached mid-way. The second is for refusing any addition at all.
        frm_admin_TSGrupe_DetArtikli_Msg_MaxNrReached = "Svi artikli nisu dodani u listu jer je dostignut maksimalan broj artikala!"
        frm_admin_TSGrupe_DetArtikli_Msg_MaxNr_StopAdd = "Nije dozvoljeno dodavanje artikala jer je dostignut maksimalan broj u Touch screen listi!"

        'FORMA: frm_admin_OsnNap
        frm_admin_OsnNap_MainLabel = "LISTA NAPOMENA ZA NARUDŽBE"
        ' Add and edit are on the first hint line of the order notes list, and delete and exit on
        ' the second.
        frm_admin_OsnNap_Foption_1 = "F5 - Upis napomene    F6 - Izmjena napomene"
        frm_admin_OsnNap_Foption_2 = "F8 - Briši napomenu    ESC - Izlaz"
        frm_admin_OsnNap_gridCaption = "Broj napomena u listi:"
        frm_admin_OsnNap_AskDelete = "Brisanje odabrane napomene iz liste?"

        'FORMA: frm_admin_NapArtList
        frm_admin_NapArtList_LblMain = "LISTA ARTIKALA I NAPOMENA PRI KREIRANJU NARUDŽBI"
        ' F4 opens the list of notes from the list of articles.
        frm_admin_NapArtList_Foptions = "F4 - Lista napomena    ESC - Izlaz"
        frm_admin_NapArtList_gridCaption = "Broj artikala u listi:"

        'FORMA: frm_admin_OsnNapItem
        frm_admin_OsnNapItem_Caption = "Definiranje napomene za narudžbu"
        ' The single note editor accepts with ENTER rather than F9. The note must be filled and
        ' must pass the forbidden-character check.
        frm_admin_OsnNapItem_LblStat1 = "Napomena:"
        frm_admin_OsnNapItem_Foptions = "ENTER - Prihvati    ESC - Odustani"
        frm_admin_OsnNapItem_Keyboard_INSERT_NAPOMENA = "Unesite napomenu za narudžbu."
        frm_admin_OsnNapItem_Msg_EMPTY_NARUDZBA = "Upišite napomenu za narudžbu."
        frm_admin_OsnNapItem_Msg_Error_Naziv_AndroidCharError = "Akcija je zaustavljena. Napomena ne smije sadržavati slijedeće znakove: # ; as string = @."

        'FORMA: NapListMulti
        str_NapListMulti_Caption = "Lista napomena"
        ' ENTER toggles one mark, F2 marks all, F3 clears all and F9 confirms the selection. The
        ' list also offers add, edit and delete. Its two count labels show the notes in the list
        ' and the notes selected.
        str_NapListMulti_Foptions_1 = "ENTER - Označi/Poništi    F2 - Označi sve    F3 - Poništi sve    F5 - Upis nap."
        str_NapListMulti_Foptions_2 = "F6 - Izmjena nap.    F8 - Brisanje nap.    F9 - Potvrdi odabir    ESC - Odustani"
        str_NapListMulti_GridCaption_1 = "Broj napomena u listi:"
        str_NapListMulti_GridCaption_2 = "Broj odabranih napomena:"
        str_NapListMulti_AskDelete = "Brisanje odabrane napomene?"

        'FORMA: frm_admin_NapArtikalList
        frm_admin_NapArtikalList_LblMain = "LISTA NAPOMENA ZA ARTIKAL"
        ' For notes tied to one article, F8 deletes one and F9 deletes all, each with its own
        ' confirmation below. A separate message covers reaching the maximum number of notes per
        ' article.
        frm_admin_NapArtikalList_Foption_1 = "F5 - Unos napomene     F8 - Brisanje napomene"
        frm_admin_NapArtikalList_Foption_2 = "F9 - Brisanje svih napomena    ESC - Izlaz"
        frm_admin_NapArtikalList_GridCaption = "Broj napomena u listi:"
        frm_admin_NapArtikalList_MsgBox_MaxNr = "Dosegnu je max. broj napomena vezanih za artikal!"
        frm_admin_NapArtikalList_MsgBox_Delete = "Brisanje napomene iz liste?"
        frm_admin_NapArtikalList_MsgBox_DeleteAll = "Brisanje svih napomena iz liste?"

        'FORMA: str_TerStolovi
        str_TerStolovi_LblMain = "TERASE I GRAFIČKI RASPORED STOLOVA"
        ' F4 selects the terrace, F5 adds and F8 deletes a table, and F11 deletes all tables after
        ' the confirmation text set below.
        str_TerStolovi_LblDescription = "Korisnik može definirati raspored stolova prema vlastitim potrebama i stvarnom izgledu u ugostiteljskom objektu."
        str_TerStolovi_Foptions_1 = "F4 - Odabir terase    F5 - Unos stola    F8 - Briši stol    F11 - Briši sve stolove"
        ' The hint says ESC exits and saves on this screen, while most detail forms use ESC to
        ' cancel. Keep this text matching what ESC does here.
        str_TerStolovi_Foptions_2 = "ESC - Izlaz i snimanje promjena"
        str_TerStolovi_MsgBox_AskToDelete = "Brisanje svih stolova iz terase?"

        'FORMA: frm_admin_Terase
        frm_admin_Terase_MainLabel = "LISTA TERASA"
        ' On the terrace list, delete and exit are on line one and add and edit are on line two,
        ' the reverse of most lists in this method.
        frm_admin_Terase_Description = "Lista terasa od kojih svaka terasa prikazuje grafički raspored stolova."
        frm_admin_Terase_Foption_1 = "F8 - Briši terasu    ESC - Izlaz"
        frm_admin_Terase_Foption_2 = "F5 - Upis terase    F6 - Izmjena terase"
        frm_admin_Terase_gridCaption = "Broj terasa u listi:"
        frm_admin_Terase_AskDelete = "Brisanje odabrane terase?"
        frm_admin_Terase_MaxNrReached = "Nije dozvoljeno dodati novu terasu. Dostignut je maksimalan broj terasa!"

        'FORMA: frm_admin_TeraseDetalji
        frm_admin_Terase_Details_New = "Dodavanje nove Terase"
        ' The terrace detail texts follow the touch screen group detail texts: new and edit
        ' captions, one hint line, an empty-name error and the forbidden-character error.
        frm_admin_Terase_Details_Edit = "Izmjena Terase"
        frm_admin_Terase_Details_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        frm_admin_Terase_Details_Msg_EMPTY_NAME = "Upišite naziv Terase."
        frm_admin_Terase_Error_Naziv_AndroidCharError = "Akcija je zaustavljena. Naziv terase ne smije sadržavati slijedeće znakove: # ; as string = @."
        frm_admin_Terase_Keyboard_NAZIV = "Unesite naziv Terase."

        'FORMA: str_FrmDeleteError
        str_FrmDeleteError_LblMain = "BRISANJE NIJE DOZVOLJENO!"
        ' The refusal screen offers only ESC, since it has nothing to confirm.
        str_FrmDeleteError_Foption = "ESC - Izlaz"
        ' The DeleteError texts belong to the refusal form. Each description says the item cannot
        ' be deleted because records in the database still point at it, and each Cntr label
        ' introduces one count of those records. Keep each entity's Desc and Cntr texts together.
        str_FrmDeleteError_Desc_DOBAVLJACI = "Blue POS ne dozvoljava brisanje odabranog dobavljača. Detektirano je da u bazi podataka kase postoji jedna ili više primki koje su vezane za dobavljača koji se želi izbrisati."
        str_FrmDeleteError_Desc_MJESTA_OTPREME = "Blue POS ne dozvoljava brisanje odabrane udaljene lokacije. Detektirano je da u bazi podataka kase postoji jedna ili više izdatnica koje su vezane za udaljenu lokaciju koja se želi izbrisati."
        str_FrmDeleteError_Desc_NARUCITELJI = "Blue POS ne dozvoljava brisanje odabrane osobe. Detektirano je da u bazi podataka kase postoji jedan ili više računa koji su vezani za osobu koja se želi izbrisati."
        str_FrmDeleteError_Desc_TVRTKE = "Blue POS ne dozvoljava brisanje odabrane tvrtke. Detektirano je da u bazi podataka kase postoje računi ili osobe koji su vezani za tvrtku koja se želi izbrisati."
        str_FrmDeleteError_Desc_STOLOVI = "Blue POS ne dozvoljava brisanje odabranog stola. Detektirano je da u bazi podataka kase postoje računi ili otvoreni računi koji su vezani za stol koji se želi izbrisati."
        str_FrmDeleteError_Desc_KONOBAR = "Blue POS ne dozvoljava brisanje odabranog konobara. Detektirano je da u bazi podataka kase postoje računi ili otvoreni računi koji su vezani za konobara koji se želi izbrisati."
        str_FrmDeleteError_Desc_GRUPE_PNP = "Blue POS ne dozvoljava brisanje odabrane PNP grupe. Detektirano je da u bazi podataka kase postoji artikal ili račun koji je vezan za PNP grupu koja se želi izbrisati."
        str_FrmDeleteError_Desc_GRUPE_PDV = "Blue POS ne dozvoljava brisanje odabrane PDV grupe. Detektirano je da u bazi podataka kase postoji artikal, račun, primka, otpis ili izdatnica koja je vezana za PDV grupu koja se želi izbrisati."
        str_FrmDeleteError_Desc_ARTIKAL = "Blue POS ne dozvoljava brisanje odabranog artikla. Detektirano je da u bazi podataka kase postoje računi ili otvoreni računi koji su vezani za artikal koji se želi izbrisati."
        str_FrmDeleteError_Desc_SIROVINA = "Blue POS ne dozvoljava brisanje odabrane sirovine. Detektirano je da u bazi podataka kase postoji primka, izdatnica ili otpis koji je vezan za sirovinu koja se želi izbrisati."
        ' Most entities have one or two counter labels, while PDV groups and ingredients have
        ' three. The PDV description names five record kinds, and its third counter joins goods
        ' receipts, issue notes and write-offs into one count.
        str_FrmDeleteError_DOBAVLJACI_Cntr_PRIMKA = "Broj primki koji su vezani za odabranog dobavljača:"
        str_FrmDeleteError_MJ_OTPR_Cntr_IZDATNICA = "Broj izdatnica koji su vezani za odabranu udaljenu lokaciju:"
        str_FrmDeleteError_NARUCITELJI_Cntr_RACUNI = "Broj računa koji su vezani za odabranu osobu:"
        str_FrmDeleteError_TVRTKE_Cntr_RACUNI = "Broj računa koji su vezani za odabranu tvrtku:"
        str_FrmDeleteError_TVRTKE_Cntr_NARUCITELJI = "Broj osoba koji su vezani za odabranu tvrtku:"
        str_FrmDeleteError_STOLOVI_Cntr_RACUNI = "Broj računa koji su vezani za odabrani stol:"
        str_FrmDeleteError_STOLOVI_Cntr_OTV_RACUNI = "Broj otvorenih računa koji su vezani za odabrani stol:"
        str_FrmDeleteError_KONOBAR_Cntr_RACUNI = "Broj računa koji su vezani za odabranog konobara:"
        str_FrmDeleteError_KONOBAR_Cntr_OTV_RACUNI = "Broj otvorenih računa vezanih za odabranog konobara:"
        str_FrmDeleteError_GRUPE_PNP_Cntr_ARTIKLI = "Broj artikala koji su vezani za odabranu PNP grupu:"
        str_FrmDeleteError_GRUPE_PNP_Cntr_RACUNI_STAVKE = "Broj stavki računa koji su vezani za odabranu PNP grupu:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_ARTIKLI = "Broj artikala koji su vezani za odabranu PDV grupu:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_RACUNI_STAVKE = "Broj stavki računa koji su vezani za odabranu PDV grupu:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_PRIMKE_OTPIS_IZDATNICE = "Broj primki/izdat./otpisa vezanih za odabranu PDV grupu:"
        ' Articles and ingredients appear both here and in the DeleteAsk block. Per these texts,
        ' bills or open bills block deleting an article and stock documents block deleting an
        ' ingredient, while normatives, touch screen groups and notes lead only to the warning.
        str_FrmDeleteError_ARTIKLI_Cntr_OTV_RACUNI = "Broj otvorenih računa koji su vezani za odabrani artikal:"
        str_FrmDeleteError_ARTIKLI_Cntr_RACUNI = "Broj računa koji su vezani za odabrani artikal:"
        str_FrmDeleteError_SIROVINE_Cntr_PRIMKE = "Broj primki koji su vezani za odabranu sirovinu:"
        str_FrmDeleteError_SIROVINE_Cntr_OTPIS = "Broj otpisa koji su vezani za odabranu sirovinu:"
        str_FrmDeleteError_SIROVINE_Cntr_IZDATNICE = "Broj izdatnica koji su vezani za odabranu sirovinu:"

        'FORMA: str_FrmDeleteAsk
        str_FrmDeleteAsk_LblMain = "UPOZORENJE!"
        ' ENTER confirms and ESC cancels. The ASK question is written in upper case, like the main
        ' label.
        str_FrmDeleteAsk_Foption = "ENTER - Potvrdi    ESC - Odustani"
        str_FrmDeleteAsk_ASK = "DA LI ŽELITE NASTAVITI POSTUPAK BRISANJA?"
        ' The DeleteAsk texts cover the milder case. The item is linked, but after confirmation
        ' deletion goes ahead and only the links are cleared, as the Continue texts say. Each
        ' entity has one Desc, one Continue and one or more Cntr texts.
        str_FrmDeleteAsk_Desc_MJESTA_IZDAVANJA = "Blue POS je detektirao da je odabrana lokacija isporuke u bazi podataka vezana sa pojedinim artiklima."
        str_FrmDeleteAsk_Desc_GRUPE_ARTIKALA = "Blue POS je detektirao da je odabrana grupa artikala u bazi podataka vezana sa pojedinim artiklima."
        str_FrmDeleteAsk_Desc_GRUPE_SIROVINA = "Blue POS je detektirao da je odabrana grupa sirovina u bazi podataka vezana sa pojedinim sirovinama."
        str_FrmDeleteAsk_Desc_TERASE = "Blue POS je detektirao da je odabrana terasa u bazi podataka vezana sa pojedinim stolovma."
        str_FrmDeleteAsk_Desc_TOUCH_SCREEN_GRUPE = "Blue POS je detektirao da je odabrana Touch Screen grupa u bazi podataka vezana sa pojedinim artiklima."
        str_FrmDeleteAsk_Desc_NARUDZBE_NAPOMENE = "Blue POS je detektirao da je odabrana Napomena za narudžbu u bazi podataka vezana sa pojedinim artiklima."
        str_FrmDeleteAsk_Desc_ARTIKLI = "Blue POS je detektirao da je odabrani artikal u bazi podataka sadrži definirani normativ, Touch Screen grupu ili napomenu za narudžbu."
        str_FrmDeleteAsk_Desc_SIROVINE = "Blue POS je detektirao da je odabrana sirovina u bazi podataka vezana preko normativa sa jednim ili više artikala."
        str_FrmDeleteAsk_Continue_MJESTA_IZDAVANJA = "Brisanje odabrane Lokacije isporuke poništiti će vezu sa pojedinim Artiklima."
        str_FrmDeleteAsk_Continue_GRUPE_ARTIKALA = "Brisanje odabrane Grupe artikala poništiti će vezu sa pojedinim Artiklima."
        str_FrmDeleteAsk_Continue_GRUPE_SIROVINA = "Brisanje odabrane Grupe sirovina poništiti će vezu sa pojedinim sirovinama."
        str_FrmDeleteAsk_Continue_TERASE = "Brisanje odabrane Terase poništiti će vezu sa pojedinim Stolovma."
        str_FrmDeleteAsk_Continue_TOUCH_SCREEN_GRUPE = "Brisanje odabrane Touch Screen grupe poništiti će vezu sa pojedinim Artiklima."
        str_FrmDeleteAsk_Continue_NARUDZBE_NAPOMENE = "Brisanje odabrane Napomene za narudžbu poništiti će vezu sa pojedinim Artiklima."
        str_FrmDeleteAsk_Continue_ARTIKLI = "Brisanje odabranog artikla poništiti će Normativ, TS grupu i napomenu za narudžbu vezanu za taj artikal."
        str_FrmDeleteAsk_Continue_SIROVINE = "Brisanje odabrane sirovine poništiti će informacije o normativima koje su vezane za tu sirovinu."
        ' The article warning has three counters (normatives, notes, TS groups), which match the
        ' three kinds of link its Continue text says are cleared.
        str_FrmDeleteAsk_MJ_IZDAVANJA_Cntr_ARTIKLI = "Broj artikala koji su vezani za odabranu lokaciju isporuke:"
        str_FrmDeleteAsk_GRUPE_ARTIKALA_Cntr_ARTIKLI = "Broj artikala koji su vezani za odabranu grupu artikala:"
        str_FrmDeleteAsk_GRUPE_SIROVINA_Cntr_SIROVINE = "Broj sirovina koji su vezani za odabranu grupu sirovina:"
        str_FrmDeleteAsk_TERASE_Cntr_STOLOVI = "Broj stolova koji su vezani za odabranu terasu:"
        str_FrmDeleteAsk_TOUCH_SCREEN_GRUPE_Cntr_ARTIKLI = "Broj artikala koji su vezani za odabranu TS grupu:"
        str_FrmDeleteAsk_NARUDZBE_NAPOMENE_Cntr_ARTIKLI = "Broj artikala koji su vezani za odabranu napomenu:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_NORMATIVI = "Broj normativa koji su vezani za odabrani artikal:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_NAPOMENE = "Broj napomena koji su vezani za odabrani artikal:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_TS_GRUPE = "Broj TS grupa koji su vezani za odabrani artikal:"
        str_FrmDeleteAsk_SIROVINE_Cntr_NORMATIVI = "Broj normativa koji su vezani za odabranu sirovinu:"

        'FORMA: frm_admin_NarSlijed
        frm_admin_NarSlijed_MainLabel = "LISTA SLIJEDOVA ZA NARUDŽBE"
        ' The first part ends with a space so the joined sentences stay separated.
        frm_admin_NarSlijed_Description = "Kod kreiranja narudžbi, Blue POS pruža opciju ispisa artikala na način da se artikli grupiraju u posebno definirane grupe, tj. slijedove. " & _
                                    "Na taj način djelatnici u kuhinji mogu razlikovati npr. predjelo od glavnog jela."
        ' F3 changes a course's priority, and the ChangePriority and NewPriorityError texts below
        ' go with it.
        frm_admin_NarSlijed_Foption_1 = "F3 - Izmjena prioriteta    F5 - Upis slijeda"
        frm_admin_NarSlijed_Foption_2 = "F6 - Izmjena slijeda    F8 - Briši slijed    ESC - Izlaz"
        frm_admin_NarSlijed_gridCaption = "Broj slijedova u listi:"
        frm_admin_NarSlijed_Msg_AskDelete = "Brisanje odabranog slijeda?"
        frm_admin_NarSlijed_Msg_ChangePriority = "Izmjena prioriteta za odabrani slijed"
        ' Per this text, a new priority must lie within the range of the existing priorities. The
        ' list hints offer F3 to change it.
        frm_admin_NarSlijed_Msg_NewPriorityError = "Nova vrijednost prioriteta nije valjana. Upišite ispravnu vrijednost u granicama postojećih prioriteta."

        'FORMA: frm_admin_SlijedItem
        frm_admin_SlijedItem_LblMain_New = "DODAVANJE NOVOG SLIJEDA"
        ' A course needs both a name and a mark, each with its own error text.
        frm_admin_SlijedItem_LblMain_Edit = "IZMJENA POSTOJEĆEG SLIJEDA"
        frm_admin_SlijedItem_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"
        frm_admin_SlijedItem_Keyboard_NAZIV = "Unesite naziv slijeda"
        frm_admin_SlijedItem_Keyboard_OZNAKA = "Unesite oznaku slijeda"
        frm_admin_SlijedItem_Msg_EMPTY_NAME = "Unesite naziv slijeda!"
        frm_admin_SlijedItem_Msg_EMPTY_OZNAKA = "Unesite oznaku slijeda!"

        'FORMA: frm_Osn_Smjene_List
        frm_Osn_Smjene_List_MainLabel = "LISTA RADNIH SMJENA"
        ' The shift list fits all its keys on one hint line, where most lists here use two.
        frm_Osn_Smjene_List_Description = "Blue POS pruža mogućnost definiranja više radnih smjena za jedan radni dan te pruža različite izvještaje po smjenama."
        frm_Osn_Smjene_List_Foption = "F5 - Unos    F6 - Izmjena    F8 - Briši    ESC - Izlaz"
        frm_Osn_Smjene_List_gridCaption = "Broj smjena u listi:"
        frm_Osn_Smjene_List_AskDelete = "Brisanje odabrane smjene?"
        ' Grid headers for the shift list. RADA holds a single word rather than a full header.
        str_GridHeader_SMJENA = "Smjena"
        str_GridHeader_POCETAK = "Početak"
        str_GridHeader_KRAJ = "Kraj"
        str_GridHeader_RADA = "rada"

        'FORMA: str_frmSmjena
        str_frmSmjena_Header = "DETALJI SMJENE"
        ' The labels are for the shift's name, start and end. ENTER stands alone on the first hint
        ' line, and F9 and ESC share the second.
        str_frmSmjena_LblStat_1 = "Smjena:"
        str_frmSmjena_LblStat_2 = "Početak smjene:"
        str_frmSmjena_LblStat_3 = "Kraj smjene:"
        str_frmSmjena_F_options_1 = "ENTER - Nastavak"
        str_frmSmjena_F_options_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_frmSmjena_MsgBox_Error_EmptyName = "Nema naziva smjene!"
        str_frmSmjena_Keyboard_NAME = "Unesite naziv smjene"
    End Sub

End Module
