' Fills the warehouse screens with Croatian text. One procedure gives a fixed string to each
' screen title, caption, input prompt, key-hint row and message-box question. The screens covered
' are receipts (primka), write-offs (otpis), issue notes (izdatnica) and their item and header
' dialogs, the stock availability check, export to an external system as a receipt, the material
' card, stock state, purchase and consumption, and inventory. Nothing is computed or checked. Each
' call overwrites the module-level variables, so it has to run before any code reads them, and
' running it again writes the same text back.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Takes no input and returns nothing. Its only effect is to replace the current value of every
    ''' variable it names. A caller that read one of these values before the call still holds the
    ''' older text.
    ''' </summary>
    Sub SetLanguage_CROATIAN_SKLADISTE()


        'frm_lista_primki_otpisi
        frm_Sklad_List_PrimOtpisIzdat_Primka_MainLabel = "LISTA PRIMKI"
        ' The three list-screen titles share one name prefix and differ only by document kind. A
        ' new document kind would need the same set of names: a title, two key rows, a count label
        ' and its message texts.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MainLabel = "LISTA OTPISA"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_MainLabel = "LISTA IZDATNICA"
        ' Key hints always come in numbered pairs, _1 and _2, one per row of text. Within a row,
        ' entries are separated by four spaces; keep that spacing when editing. Here the receipt
        ' list offers F2 sort order, F4 search by number and F6 edit receipt on the first row,
        ' then print, details and exit on the second.
        frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_1 = "F2 - Redoslijed    F4 - Pretraga po broju    F6 - Izmjena primke"
        frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_2 = "F7 - Ispis    ENTER - Detaljni prikaz primke    ESC - Izlaz"
        ' The write-off list has no search by number. Instead it offers F10 for an automatic
        ' permitted write-off and F12 for automatic correction.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_1 = "F2 - Redoslijed    F6 - Izmjena otpisa    F7 - Ispis    F10 - Auto dozvoljen otpis"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_2 = "F12 - Auto korekcija    ENTER - Detaljni prikaz otpisa    ESC - Izlaz"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_1 = "F2 - Redoslijed    F6 - Izmjena izdatnice    F7 - Ispis"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_2 = "F12 - Auto korekcija    ENTER - Detaljni prikaz izdatnice    ESC - Izlaz"
        ' Count labels end with a colon because the item count is shown after them.
        frm_Sklad_List_PrimOtpisIzdat_Primka_NrOf_Static = "Broj primki u listi:"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_NrOf_Static = "Broj otpisa u listi:"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_NrOf_Static = "Broj izdatnica u listi:"
        frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_ISPRAVAK = "Izmjena odabrane primke?"
        ' These refusal texts say the selected document cannot be corrected because an unposted
        ' document of the same kind exists. The word neproknjižen means not yet posted.
        frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_IZMJENA_NOT_OK = "Ispravak odabrane primke nije omogućen. Postoji neproknjižena primka!"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_ISPRAVAK = "Izmjena odabranog otpisa?"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_IZMJENA_NOT_OK = "Ispravak odabranog otpisa nije omogućen. Postoji neproknjiženi otpis!"
        ' The first text reports that the automatic write-off for the chosen period has no items.
        ' The second asks whether to create the permitted write-off.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS_EMPTY = "Automatski otpis za odabrano razdoblje ne sadrži ni jednu stavku!"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS = "Kreiranje dozvoljenog otpisa?"
        ' A general refusal, used while an unposted write-off exists.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_POSTOJI_NEPROKNJIZENI_OTPIS = "Akcija nije dozvoljena jer postoji neproknjiženi otpis!"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_ISPRAVAK = "Izmjena odabrane izdatnice?"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_IZMJENA_NOT_OK = "Ispravak odabrane izdatnice nije omogućen. Postoji neproknjižena izdatnica!"


        'Primka
        frm_Primka_MainLabel_KREIRANJE_PRIMKE = "DETALJI PRIMKE"
        frm_Primka_MainLabel_PREGLED_PRIMKE = "PREGLED PRIMKE"
        ' The first read-only key row is assigned empty text. The second row holds all read-only
        ' hints: sort, print and exit.
        frm_Primka_F_Option_ReadOnly1 = ""
        frm_Primka_F_Option_ReadOnly2 = "F2 - Redoslijed    F7 - Ispis    ESC - Izlaz"
        ' Edit-mode hints for a receipt: F4 header, F5 add item, F6 edit item, F7 copy total
        ' values, then F8 delete item, F9 post into the system, F12 delete the receipt.
        frm_Primka_F_Option_Edit1 = "F2 - Redoslijed    F4 - Definicija zaglavlja    F5 - Unos stavke    F6 - Izmjena stavke    F7 - Kopiraj uk. vrij."
        frm_Primka_F_Option_Edit2 = "F8 - Briši stavku    F9 - Unos primke u sistem    F12 -  Briši primku   ENTER - Detalji stavke    ESC - Izlaz"
        ' Yes/no questions: delete one raw material, delete the whole receipt, post it, leave
        ' without saving, and copy item totals into the header.
        frm_Primka_DelSirovina_ASK = "Brisanje odabrane sirovine iz primke?"
        frm_Primka_PonistiPrimku_ASK = "Sigurno želite brisati ovu primku?"
        frm_Primka_KnjiziPrimku_ASK = "Sigurno želite ubaciti primku u sistem?"
        frm_Primka_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Izlaz iz kreiranja primke bez snimanja promjena?"
        frm_Primka_CopyTotalValues_ASK = "Kopiranje ukupnih vrijednosti u zaglavlje primke?"
        ' These two texts give the reason posting is refused. The first is a missing posting date;
        ' the second is a receipt with no items.
        frm_Primka_NeKnjizi_NEMA_DATUM_KNJIZENJA = "Ubacivanje primke u sistem nije dozvoljeno. Definirajte datum knjiženja!"
        frm_Primka_NeKnjizi_NEMA_STAVKI = "Ubacivanje primke u sistem nije dozvoljeno. Primka ne sadrži ni jednu stavku!"

        'Izdatnica
        frm_Izdatnica_MainLabel_IZMJENA_IZDATNICE = "DETALJI IZDATNICE"
        frm_Izdatnica_MainLabel_PREGLED_IZDATNICE = "PREGLED IZDATNICE"
        frm_Izdatnica_F_Option_ReadOnly1 = ""
        ' The read-only issue note adds F4 to export the note as a receipt. The export texts
        ' further down belong to that action.
        frm_Izdatnica_F_Option_ReadOnly2 = "F2 - Redoslijed    F4 - Izvoz kao primka    F7 - Ispis    ESC - Izlaz"
        ' In edit mode, F7 adds items taken from an article rather than copying totals, as the
        ' receipt screen does.
        frm_Izdatnica_F_Option_Edit1 = "F2 - Redoslijed    F4 - Definicija zaglavlja    F5 - Upis stavke    F6 - Izmjena stavke    F7 - Dodaj iz artikla"
        frm_Izdatnica_F_Option_Edit2 = "F8 - Briši stavku    F9 - Unos izdatnice u sistem    F12 - Briši izdatnicu    ENTER - Detalji stavke    ESC - Izlaz"
        frm_Izdatnica_DelSirovina_ASK = "Brisanje odabrane sirovine iz izdatnice?"
        frm_Izdatnica_PonistiIzdatnicu_ASK = "Sigurno želite brisati ovu izdatnicu?"
        frm_Izdatnica_KnjiziPrimku_ASK = "Sigurno želite unijeti izdatnice u sistem?"
        frm_Izdatnica_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Izlaz iz kreiranja izdatnice bez snimanja promjena?"
        ' Posting an issue note is refused for three separate reasons: no date, no remote location
        ' entered, or no raw material in the list.
        frm_Izdatnica_Knjizenje_NemaDatuma = "Unos izdatnice u sistem nije dozvoljeno. Unesite datum izdatnice."
        frm_Izdatnica_Knjizenje_NemaMjestaOtpreme = "Unos izdatnice u sistem izdatnice nije dozvoljen. Unesite udaljnu lokaciju."
        frm_Izdatnica_Knjizenje_NemaStavki = "Unos izdatnice u sistem nije dozvoljen. Izdatnica ne sadrži ni jednu sirovinu u listi."
        ' Adding raw materials is blocked until the issue note's date is defined.
        frm_Izdatnica_AddSirovinaNorAlowed_EmptyData = "Nije dozvoljeno dodavati sirovine. Nije definiran nadnevak izdatnice."
        ' Stops the export when no external database is defined. The next string is the
        ' description text for a receipt created from an issue note, and the last one confirms
        ' that the export succeeded.
        frm_Izdatnica_Knjizenje_NemaExternihBaza = "Akcija je zaustavljena. Ne postoji ni jedna eksterna baza podataka u Blue POS sistemu."
        frm_Izdatnica_ExportPrimkaDescription = "AUTOMATSKI UVOZ IZ IZDATNICE"
        frm_Izdatnica_ExportPrimka_OK = "Izdatnica je uspješno uvezena u eksterni sustav kao primka."

        'OTPISI
        frm_Otpis_MainLabel_IZMJENA_OTPISA = "DETALJI OTPISA"
        frm_Otpis_MainLabel_PREGLED_OTPISA = "PREGLED OTPISA"
        frm_Otpis_F_Option_ReadOnly1 = ""
        frm_Otpis_F_Option_ReadOnly2 = "F2 - Redoslijed    F7 - Ispis    ESC - Izlaz"
        ' Write-off edit hints follow the issue-note layout, with F7 entering items from an
        ' article.
        frm_Otpis_F_Option_Edit1 = "F2 - Redoslijed    F4 - Definicija zaglavlja    F5 - Upis stavke    F6 - Izmjena stavke    F7 - Unos iz artikla"
        frm_Otpis_F_Option_Edit2 = "F8 - Briši stavku    F9 - Unos u sistem    F12 - Briši otpis    ENTER - Detalji stavke    ESC - Izlaz"
        frm_Otpis_DelSirovina_ASK = "Brisanje odabrane sirovine iz otpisa?"
        frm_Otpis_PonistiOtpis_ASK = "Sigurno želite brisati ovaj otpis?"
        frm_Otpis_KnjiziOtpis_ASK = "Sigurno želite unijeti otpis u sistem?"
        frm_Otpis_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Izlaz iz kreiranja otpisa bez snimanja promjena?"
        ' Posting a write-off is refused without a date or without at least one raw material.
        ' Adding raw materials is refused until the date is set.
        frm_Otpis_Knjizenje_NemaDatuma = "Unos otpisa u sistem nije dozvoljeno. Definirajte datum otpisa!"
        frm_Otpis_Knjizenje_NemaStavki = "Unos otpisa u sistem nije dozvoljeno. Definirajte bar jednu sirovinu!"
        frm_Otpis_AddSirovinaNorAlowed_EmptyData = "Nije dozvoljeno dodavati sirovine. Nije definiran nadnevak otpisa."
        ' Note text used for a write-off created by the automatic permitted write-off action.
        frm_Otpis_AutoOtpis_Napomena = "Automatski kreirani dozvoljeni otpis."


        'FRM PRIMKA ITEM
        str_frmPrimkaItem_Caption = "Detalji nabave sirovine u primki"
        str_frmPrimkaItem_GBox_SIROVINA = "Podaci o sirovini"
        str_frmPrimkaItem_GBox_NABAVA = "Nabava"
        str_frmPrimkaItem_GBox_RABAT = "Rabat"
        str_frmPrimkaItem_GBox_PDV_GRUPA = "PDV grupa"
        str_frmPrimkaItem_GBox_JED_CIJENE = "Jedinične cijene"
        str_frmPrimkaItem_GBox_UKUPNO = "Ukupne vrijednosti"
        ' The prompts cover base purchase price, quantity, discount percentage, base amount,
        ' total, total return fee and net unit price. Any of these may be the value the user types
        ' in.
        str_frmPrimkaItem_Keyboard_OSN_NAB_CIJENA = "Unesite osnovnu nabavnu cijenu."
        str_frmPrimkaItem_Keyboard_KOLICINA = "Unesite nabavljenu količinu."
        str_frmPrimkaItem_Keyboard_RABAT_POSTO = "Unesite postotak rabata."
        str_frmPrimkaItem_Keyboard_TOT_OSNOVICA = "Unesite vrijednost osnovice."
        str_frmPrimkaItem_Keyboard_TOT_UKUPNO = "Unesite ukupnu vrijednost."
        str_frmPrimkaItem_Keyboard_TOT_POV_NAK = "Unesite ukupnu povratnu naknadu."
        str_frmPrimkaItem_Keyboard_JED_CIJENA_NETTO = "Unesite jediničnu netto (VPC) cijenu."
        ' The general key rows offer ENTER to continue and ESC to cancel, and F5 info and F9
        ' accept changes. The read-only text offers exit only.
        str_frmPrimkaItem_Foptions_1 = "ENTER - Nastavak    ESC - Odustani"
        str_frmPrimkaItem_Foptions_2 = "F5 - info    F9 - Prihvati izmjene"
        str_frmPrimkaItem_ReadOnly = "ESC - Izlaz"
        ' Separate key rows for the VAT group field, which add F4 to choose a group and BACKSPACE
        ' to clear it.
        str_frmPrimkaItem_Foptions_PDV_GRUPA_1 = "F9 - Prihvati izmjene   ENTER - Nastavak   ESC - Odustani"
        str_frmPrimkaItem_Foptions_PDV_GRUPA_2 = "F5 - info   F4 - Odabir PDV grupe   BACKSPACE - Brisanje PDV grupe"

        'FRM IZDATNICA ITEM
        str_frmIzdatnicaItem_Caption = "Podaci o sirovini"
        str_frmIzdatnicaItem_GBox_SIROVINA = "Podaci o sirovini"
        str_frmIzdatnicaItem_GBox_PDV_GRUPA = "PDV grupa"
        str_frmIzdatnicaItem_GBox_CJENIK_DOSADASNJA_NABAVA = "Podaci o dosadašnjoj nabavi sirovine"
        str_frmIzdatnicaItem_GBox_CJENIK_KOLICINA = "Podaci cijeni i količini"
        str_frmIzdatnicaItem_GBox_UKUPNO = "Ukupne vrijednosti"
        ' Prompts for base price, issued quantity, and total base, total value and total return
        ' fee.
        str_frmIzdatnicaItem_Keyboard_OSNOVNA_CIJENA = "Unesite osnovnu cijenu."
        str_frmIzdatnicaItem_Keyboard_KOLICINA = "Unesite izdanu količinu."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_OSNOVICA = "Unesite ukupnu vrijednost osnovice."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_TOTAL = "Unesite ukupnu vrijednost."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_POV_NAK = "Unesite ukupnu vrijednost povratne naknade."
        str_frmIzdatnicaItem_Foptions_1 = "ENTER - Nastavak    ESC - Odustani"
        str_frmIzdatnicaItem_Foptions_2 = "F9 - Prihvati izmjene"
        str_frmIzdatnicaItem_ReadOnly = "ESC - Izlaz"
        str_frmIzdatnicaItem_Foptions_PDV_GRUPA_1 = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        ' The VAT-group row here writes BACK, where the receipt item dialog writes BACKSPACE.
        str_frmIzdatnicaItem_Foptions_PDV_GRUPA_2 = "F4 - Odabir PDV grupe    BACK - Brisanje PDV grupe"
        ' Stops the action when the quantity is zero.
        str_frmIzdatnicaItem_MsgBox_KolicinaNula = "Akcija je zaustavljena. Količina ne može imati vrijednost nula."

        'FRM OTPIS ITEM
        str_frmOtpisItem_Caption = "Podaci o sirovini"
        str_frmOtpisItem_GBox_SIROVINA = "Podaci o sirovini"
        str_frmOtpisItem_GBox_PDV_GRUPA = "PDV grupa"
        str_frmOtpisItem_GBox_CJENIK_DOSADASNJA_NABAVA = "Podaci o dosadašnjoj nabavi sirovine"
        str_frmOtpisItem_GBox_CJENIK_KOLICINA = "Podaci cijeni i količini"
        str_frmOtpisItem_GBox_UKUPNO = "Ukupne vrijednosti"
        str_frmOtpisItem_Keyboard_OSNOVNA_CIJENA = "Unesite osnovnu cijenu."
        str_frmOtpisItem_Keyboard_KOLICINA = "Unesite količinu."
        str_frmOtpisItem_Keyboard_UK_OSNOVICA = "Unesite vrijednost osnovice."
        str_frmOtpisItem_Keyboard_UK_TOTAL = "Unesite ukupnu vrijednost."
        str_frmOtpisItem_Keyboard_UK_POV_NAK = "Unesite ukupnu povratnu naknadu."
        str_frmOtpisItem_Foptions_1 = "ENTER - Nastavak    ESC - Odustani"
        str_frmOtpisItem_Foptions_2 = "F9 - Prihvati izmjene"
        str_frmOtpisItem_ReadOnly = "ESC - Izlaz"
        str_frmOtpisItem_Foptions_PDV_GRUPA_1 = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        str_frmOtpisItem_Foptions_PDV_GRUPA_2 = "F4 - Odabir PDV grupe    BACKSPACE - Brisanje PDV grupe"


        'FRM PROVJERA DOSTUPNOSTI
        frmSklad_ProvjeraDostupnosti_Caption = "Raspoloživost na skladištu"
        frmSklad_ProvjeraDostupnosti_Lbl_Main_NEDOSTUPNI = "POSTOJE SIROVINE VEZANE ZA RAČUN KOJE NISU DOSTUPNE NA SKLADIŠTU"
        frmSklad_ProvjeraDostupnosti_Lbl_Main_DOSTUPNI = "SVI ARTIKLI U RAČUNU SU DOSTUPNI NA SKLADIŠTU"
        frmSklad_ProvjeraDostupnosti_Lbl_Description = "Lista sirovina vezane za račun koji se kreira sa informacijom raspoloživosti na skladištu."
        ' Three counts follow these labels: all linked raw materials, the available ones and the
        ' unavailable ones.
        frmSklad_ProvjeraDostupnosti_LblStat_1 = "Ukupan broj sirovina vezane za račun:"
        frmSklad_ProvjeraDostupnosti_LblStat_2 = "Broj raspoloživih sirovina:"
        frmSklad_ProvjeraDostupnosti_LblStat_3 = "Broj neraspoloživih sirovina:"
        ' Two key-row variants. CLOSE_BILL lets F9 close the bill or ESC cancel; INFO_ONLY only
        ' exits.
        frmSklad_ProvjeraDostupnosti_F_Option_CLOSE_BILL = "F9 - Zaključak računa    ESC - Odustani"
        frmSklad_ProvjeraDostupnosti_F_Option_INFO_ONLY = "ESC - Izlaz"

        'FRM SKLAD EXPORT PRIMKA INFO
        frmSklad_ExportPrimkaInfo_Caption = "DETALJI PRIMKE ZA IZVOZ"
        frmSklad_ExportPrimkaInfo_Description_OK = "Sve sirovine u listi su prošle provjeru i postupak eksportiranja izdatnice u primku je dozvoljen."
        frmSklad_ExportPrimkaInfo_Description_ERROR = "Sve sirovine u listi nisu prošle provjeru sa eksternim sustavom i postupak eksportiranja izdatnice u primku nije dozvoljen!"
        frmSklad_ExportPrimkaInfo_LblMain = "LISTA SIROVINA I KOLIČINA KOJE SE EKSPORTIRAJU U BLUE POS EKSTERNI SUSTAV U OBLIKU PRIMKE"
        ' Statistics labels: total raw materials, raw material errors, VAT group errors, and the
        ' target external system.
        frmSklad_ExportPrimkaInfo_LblStat_1 = "Ukupan broj sirovina primke:"
        frmSklad_ExportPrimkaInfo_LblStat_2 = "Broj grešaka sirovina:"
        frmSklad_ExportPrimkaInfo_LblStat_3 = "Broj grešaka PDV grupa:"
        frmSklad_ExportPrimkaInfo_LblStat_4 = "Eksterni sustav u kojeg se uvozi primka:"
        ' The error variant offers only ESC. The OK variant adds F9 to create the receipt, and
        ' that key is followed by the confirmation question on the next lines.
        frmSklad_ExportPrimkaInfo_FOption_ERROR = "ESC - Izlaz"
        frmSklad_ExportPrimkaInfo_FOption_OK = "F9 - Kreiranje primke    ESC - Izlaz"
        frmSklad_ExportPrimkaInfo_MagBox_Create_ASK = "Kreiranje primke u eksternom Blue POS sustavu?"

        'Sirovina materijalna kartica
        frm_MatKartica_List_MainDesc = "MATERIJALNA KARTICA SIROVINE"
        frm_MatKartica_List_Foptions_1 = "F1 - Graf    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa    ENTER - Detalji dokumenta"
        frm_MatKartica_List_Foptions_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    F12 - Uredi dokument    ESC - Izlaz"
        ' Shown in place of the chart when the report has no data.
        frm_MatKartica_List_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."
        ' Statistics labels are numbered 3 to 8: opening stock, average price and financial value,
        ' then the same three as closing values.
        frm_MatKartica_List_LblStat_3 = "Početno stanje skladišta:"
        frm_MatKartica_List_LblStat_4 = "Početna srednja cijena:"
        frm_MatKartica_List_LblStat_5 = "Početna fin. vrijednost:"
        frm_MatKartica_List_LblStat_6 = "Završno stanje skladišta:"
        frm_MatKartica_List_LblStat_7 = "Završna srednja cijena:"
        frm_MatKartica_List_LblStat_8 = "Završna fin. vrijednost:"
        ' Names of movement types shown on the card: sales (daily usage), purchase, write-off,
        ' issue note, inventory and bill.
        frm_MatKartica_Cls_DNEVNI_UTROSAK = "PRODAJA"
        frm_MatKartica_Cls_NABAVA = "NABAVA"
        frm_MatKartica_Cls_OTPIS = "OTPIS"
        frm_MatKartica_Cls_IZDATNICA = "IZDATNICA"
        frm_MatKartica_Cls_INVENTURA = "INVENTURA"
        frm_MatKartica_Cls_RACUN = "RAČUN"

        'FRM STANJE SKLADIŠTA
        frm_StanjeSklad_TRENUTNO_STANJE = "Za trenutni dan"
        frm_StanjeSklad_MainString_OSNOVNO = "STANJE SKLADIŠTA - OSNOVNO"
        frm_StanjeSklad_MainString_DETALJNO = "STANJE SKLADIŠTA - DETALJNO"
        frm_StanjeSklad_StatLabel = "Ukupna financijska nabavna VPC vrijednost:"
        ' Three key rows are needed here because the report adds group and category selection,
        ' filter and search reset to the chart controls.
        frm_StanjeSklad_Foption_1 = "F1 - Graf    F2 - Redoslijed     F3 - Grupa sirovina    F4 - Kategorija sirovina    F5 - Tekst grafa"
        frm_StanjeSklad_Foption_2 = "F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa    (<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak"
        frm_StanjeSklad_Foption_3 = "F9 - Graf kraj    F11 - Clear search    F12 - Filter    F11 - Poništi pretragu    ENTER - Detalji sirovine    ESC - Izlaz"
        frm_StanjeSklad_CountLabel = "Broj sirovina u listi:"
        ' Text of the option that resets the raw material group selection.
        frm_StanjeSklad_GrupaSirReset = "Poništi grupu"
        frm_StanjeSklad_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."
        ' Filter choices: no filter, stock below minimum quantity, and stock below zero.
        frm_StanjeSklad_FilterOption_BEZ_FILTERA = "Bez filtera"
        frm_StanjeSklad_FilterOption_ISPOD_MIN_VRIJEDNOSTI = "Stanje manje od min.kol."
        frm_StanjeSklad_FilterOption_ISPOD_NULTE_VRIJEDNOSTI = "Stanje manje od nule"

        'FRM NABAVA I UTROŠAK SIROVINA 
        frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString = "NABAVA I UTROŠAK SIROVINA"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_1 = "Uk.Fin. vrijednost nabave:"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_2 = "Uk. utrošena Fin. vrijednost:"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_1 = "F2 - Redoslijed    F3 - Grupa sirovina    F4 - Kategorija sirovina"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_2 = "F1 - Graf    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa    (<-/->) - Pomicanje grafa"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_3 = "F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ENTER - Detalji sirovine    ESC - Izlaz"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        'FRM PRIMKA ZAGLAVLJE
        frm_Primka_Zaglavlje_Main = "OSNOVNI PODACI PRIMKE"
        frm_Primka_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Nastavak"
        frm_Primka_Zaglavlje_Foptiopns_Rest_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_Primka_Zaglavlje_Foptiopns_Dobavljac_1 = "F4 - Odaberi dobavljača    BACK - Poništi dobavljača"
        frm_Primka_Zaglavlje_Foptiopns_Dobavljac_2 = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        frm_Primka_Zaglavlje_Foptiopns_Calendar_1 = "F4 - Odaberi datum    ENTER - Nastavak"
        frm_Primka_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        ' Header prompts: receipt number, return fee, base amount, VAT, total and note.
        frm_Primka_Zaglavlje_Keyboard_BROJ_PRIMKE = "Unesite broj primke."
        frm_Primka_Zaglavlje_Keyboard_POVRATNA_NAKNADA = "Unesite vrijednost povratne naknade."
        frm_Primka_Zaglavlje_Keyboard_OSNOVICA = "Unesite vrijednost osnovice."
        frm_Primka_Zaglavlje_Keyboard_PDV = "Unesite vrijednost PDV-a."
        frm_Primka_Zaglavlje_Keyboard_UKUPNO = "Unesite ukupnu vrijednost."
        frm_Primka_Zaglavlje_Keyboard_NAPOMENA = "Unesite napomenu za primku."

        'FRM OTPIS ZAGLAVLJE
        frm_Otpis_Zaglavlje_Main = "OSNOVNI PODACI OTPISA"
        frm_Otpis_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Nastavak"
        frm_Otpis_Zaglavlje_Foptiopns_Rest_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_Otpis_Zaglavlje_Foptiopns_Calendar_1 = "F4 - Odaberi datum    ENTER - Nastavak"
        frm_Otpis_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_Otpis_Zaglavlje_Keyboard_OPIS = "Unesite opis za otpis."
        frm_Otpis_Zaglavlje_Keyboard_NAPOMENA = "Unesite napomenu za otpis."

        'FRM IZDATNICA ZAGLAVLJE
        frm_Izdatnica_Zaglavlje_Main = "OSNOVNI PODACI IZDATNICE"
        frm_Izdatnica_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Nastavak"
        frm_Izdatnica_Zaglavlje_Foptiopns_Rest_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_1 = "F4 - Odaberi lokaciju    BACK - Poništi lokaciju"
        frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_2 = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        ' Here the date-field row lists ENTER before F4, the reverse of the receipt and write-off
        ' headers.
        frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_1 = "ENTER - Nastavak    F4 - Odaberi datum"
        frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        frm_Izdatnica_Zaglavlje_Keyboard_OPIS = "Unesite opis za izadnicu."
        frm_Izdatnica_Zaglavlje_Keyboard_NAPOMENA = "Unesite napomenu za izdatnicu."

        'INVENTURA
        frm_inventura_LblMain = "INVENTURA"
        frm_inventura_F_opt_ReadOnly_1 = ""
        frm_inventura_F_opt_ReadOnly_2 = "F2 - Redoslijed    F7 - Ispis    F9 - Prazan ispis    ESC - Izlaz"
        frm_inventura_Gridcaption_COUNT = "broj sirovina u listi:"
        ' Messages for inventory: no raw material in the system, automatic entry of raw materials
        ' finished, and a delete question.
        frm_inventura_msgBox_NoSirovina = "Sustav ne sadrži nijednu sirovinu u listi."
        frm_inventura_msgBox_insertSirDone = "Automatski unos sirovina uspješno završen."
        frm_inventura_msgBox_DelSirovina_ASK = "Brisanje sirovine iz inventure?"
        'FRM LISTA INVENTURE
        frm_inventura_List_LblMain = "LISTA INVENTURA"
        frm_inventura_List_Fopt_1 = "F6 - Izmjena inventure    F7 - Ispis"
        frm_inventura_List_Fopt_2 = "F12 - Auto korekcija    ENTER - Detalji inventure    ESC - Izlaz"
        frm_inventura_List_AskDelete = "Brisanje odabrane inventure?"
        frm_inventura_List_GridCaption_ItemNr = "Broj inventura u listi:"
        'FRM SIROVINA DETALJI INVENTURE
        frm_inventura_SirDet_Caption = "Detalji sirovine"
        frm_inventura_SirDet_LblMain_INSERT = "UNOS SIROVINE U INVENTURU"
        frm_inventura_SirDet_LblMain_EDIT = "IZMJENA SIROVINE U INVENTURI"
        frm_inventura_SirDet_Fopt_1 = "F9 - Prihvati izmjene"
        frm_inventura_SirDet_Fopt_2 = "ENTER - Nastavak    ESC - Odustani"
        ' Prompts for counted quantity, average purchase price, return fee difference, quantity
        ' difference, counted financial state and financial difference.
        frm_inventura_SirDet_Keyboard_ZAT_KOLICINA = "Unesite zatečenu količinu sirovine"
        frm_inventura_SirDet_Keyboard_NAB_CIJENA = "Unesite prosječnu nabavnu cijenu sirovine"
        frm_inventura_SirDet_Keyboard_RAZLIKA_POVRATNA_NAKNADA = "Unesite razliku povratne naknade."
        frm_inventura_SirDet_Keyboard_KOLICINA_RAZLIKA = "Unesite količinsku razliku."
        frm_inventura_SirDet_Keyboard_FIN_STANJE_ZATECENO = "Unesite ukupno zatečeno fin. stanje."
        frm_inventura_SirDet_Keyboard_FIN_STANJE_RAZLIKA = "Unesite razliku fin. stanja."
        'FRM INVENTURA ZAGLAVLJE
        frm_inventura_Zagl_Caption = "Zaglavlje inventure"
        frm_inventura_Zagl_LblMain_INSERT = "UNOS INVENTURE"
        frm_inventura_Zagl_LblMain_EDIT = "IZMJENA INVENTURE"
        frm_inventura_Zagl_Fopt_1 = "F9 - Prihvati izmjene"
        frm_inventura_Zagl_Fopt_2 = "ENTER - Nastavak    ESC - Odustani"
        frm_inventura_Zagl_Fopt_CalendarFocus_1 = "F4 - Odaberi datum    F9 - Prihvati izmjene"
        frm_inventura_Zagl_Fopt_CalendarFocus_2 = "ENTER - Nastavak    ESC - Odustani"
        ' Prompt for the inventory note. It is the last assignment, and the procedure then ends
        ' with no further effect.
        frm_inventura_Keyboard_NAPOMENA = "Unesite napomenu za inventuru"

    End Sub


End Module
