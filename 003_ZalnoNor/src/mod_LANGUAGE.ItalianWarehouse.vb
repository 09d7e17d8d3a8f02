' Fills the warehouse, stock-report and inventory text fields of mod_LANGUAGE with Italian wording
' through one parameterless Sub, SetLanguage_ITALIAN_SKLADISTE. The Sub takes no input and returns
' nothing: each statement overwrites one shared string field with a literal, and no statement
' reads another field. The sections follow the forms named in the section comments: document
' lists, the frm_Primka, frm_Izdatnica and frm_Otpis detail screens, their item and header
' dialogs, analytic reports and the inventory screens. A reader of these fields gets the Italian
' text only after this Sub has run.
Partial Public Module mod_LANGUAGE

#Region "Italian language"

    ''' <summary>
    ''' Has no branches, loops or calls, so every run makes the same assignments and leaves the same
    ''' values, and a repeated call changes nothing. The statements are independent, so their order
    ''' inside the Sub does not matter.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_SKLADISTE()

        '******************************************************************************************************
        '                                  SKLADISTE MODULE (Italian language)
        '******************************************************************************************************

        '-----------------------------------------------------------------------------------------------
        'Frm_Sklad_List_PrimOtpisIzdat

        'main str
        frm_Sklad_List_PrimOtpisIzdat_Primka_MainLabel = "LISTA RICEVUTE"
        ' Each of the three document kinds listed by frm_Sklad_List_PrimOtpisIzdat has its own
        ' title: receipts, cancellations and delivery notes. The form name is shared, so the
        ' prefix alone does not pick the title; the Primka, Otpis and Izdatnice part of each field
        ' name does.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MainLabel = "LISTA CANCELL."
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_MainLabel = "LISTA BOL.CONS."

        'f option string
        frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_1 = "F2 - Ordine    F4 - Pretraga po broju    F6 - Cambiam. ricevute"
        ' Footer key hints are split into a _1 and a _2 string, with four spaces between entries.
        ' For the receipt list, the pair lists F2, F4, F6, F7, ENTER and ESC. A key moved from one
        ' line to the other still shows, so moves between the two lines are safe.
        frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_2 = "F7 - Stampi    ENTER - Vista dettag.ricev.    ESC - Uscita"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_1 = "F2 - Ordine    F6 - Cambiam. cancell.    F7 - Stampi"
        ' Only the Otpis footer offers F10. The three AUTO_OTPIS and POSTOJI_NEPROKNJIZENI_OTPIS
        ' messages below are grouped with this list's cancellation messages.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_2 = "F10 - Auto dozvoljen otpis    ENTER - Vista cancell.dettag.    ESC - Uscita"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_1 = "F2 - Ordine    F6 - Cambiam. bol.conseg."
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_2 = "F7 - Stampi    ENTER - Vista dettag. bol.conseg.    ESC - Uscita"

        'Lbl stat
        frm_Sklad_List_PrimOtpisIzdat_Primka_NrOf_Static = "Num. ricev.in lista:"
        ' Count captions end with a colon so that they read as a label before a value. The field
        ' name for delivery notes uses the singular Izdatnica, while the titles above use
        ' Izdatnice, so take care to match the exact names.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_NrOf_Static = "Num. cancell. in lista:"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_NrOf_Static = "Num. bol.conseg. in lista:"

        'Msg box 
        frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_ISPRAVAK = "Cambiam. ricevute scelte?"
        ' Each document kind has a pair of messages. ISPRAVAK asks whether to change the chosen
        ' document. IZMJENA_NOT_OK states that the change is refused while an unregistered
        ' document of the same kind exists.
        frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_IZMJENA_NOT_OK = "Correg. ricevuta scelta non è possibile.Esiste ricevuta non reg.!"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_ISPRAVAK = "Cambiam. scelte cancell.?"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_IZMJENA_NOT_OK = "Correg. cancell. scelta non è possibile. Esiste cancell. non reg.!"
        ' These three messages belong to the Otpis list only and go with the F10 hint at 24.
        ' AUTO_OTPIS_EMPTY and POSTOJI_NEPROKNJIZENI_OTPIS report outcomes, and AUTO_OTPIS is
        ' phrased as a question.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS_EMPTY = "Automatski otpis za odabrano razdoblje ne sadrži ni jednu stavku!"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS = "Kreiranje dozvoljenog otpisa?"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_POSTOJI_NEPROKNJIZENI_OTPIS = "Akcija nije dozvoljena jer postoji neproknjiženi otpis!"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_ISPRAVAK = "Cambiam. scelte bol.conseg.?"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_IZMJENA_NOT_OK = "Correg. bol.conseg. scelto non è possibile. Esiste bol.conseg. non reg.!"

        '-----------------------------------------------------------------------------------------------
        'Frm_Primka

        'MainStr
        frm_Primka_MainLabel_KREIRANJE_PRIMKE = "DETTAGL. RICEVUTA"
        ' KREIRANJE_PRIMKE and PREGLED_PRIMKE separate the editable receipt screen from the
        ' view-only one. The same split appears for frm_Izdatnica and frm_Otpis below.
        frm_Primka_MainLabel_PREGLED_PRIMKE = "VISTA RICEVUTA"

        'f option str
        frm_Primka_F_Option_ReadOnly1 = ""
        ' The read-only receipt footer offers three keys: F2, F7 and ESC. The edit pair at 54 and
        ' 55 offers ten, so any key added to editing must also be judged for the read-only text.
        frm_Primka_F_Option_ReadOnly2 = "F2 - Ordine    F7 - Stampi    ESC - Uscita"
        ' Across the two edit lines the receipt screen lists F2, F4, F5, F6, F7, F8, F9, F12,
        ' ENTER and ESC. Here F7 copies total values, which matches the question in
        ' frm_Primka_CopyTotalValues_ASK.
        frm_Primka_F_Option_Edit1 = "F2 - Ordine    F4 - Definizione frontone    F5 - Inser. partita    F6 - Cambiam. partita    F7 - Copi val.tot."
        frm_Primka_F_Option_Edit2 = "F8 - Cancell. partita    F9 - Inser. ricevuta in sistema    F12 - Cancell. ricevuta    ENTER - Dettagl. partita    ESC - Uscita"

        'Msg box str
        frm_Primka_DelSirovina_ASK = "Cancell. mat.prime scelte da ricevuta?"
        ' These are confirmation questions for cancelling, posting and leaving without saving.
        ' Each ends with a question mark so that it reads as a yes/no prompt.
        frm_Primka_PonistiPrimku_ASK = "Sicuramente vuole cancell.questa ricevuta?"
        frm_Primka_KnjiziPrimku_ASK = "Sicuramente vuole inser. ricevuta in sistema?"
        frm_Primka_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Sicuramente vuole uscire da defin. ricevuta?"
        frm_Primka_CopyTotalValues_ASK = "KopiranCopiare valori tot. in frontone ricevuta?"
        ' The two refusal texts give the receipt's posting preconditions as the messages state
        ' them: a registration date must be defined, and the receipt must hold at least one item.
        frm_Primka_NeKnjizi_NEMA_DATUM_KNJIZENJA = "Inserire ricevuta in sistema non è permesso. Definicsa data di registrazione!"
        frm_Primka_NeKnjizi_NEMA_STAVKI = "Inserire ricevuta in sistema non è permesso. Ricevuta contiene zero partite!"

        '-----------------------------------------------------------------------------------------------
        'Frm_Izdatnica

        'Main Str
        frm_Izdatnica_MainLabel_IZMJENA_IZDATNICE = "DETTAGLI BOL.CONSEG."
        frm_Izdatnica_MainLabel_PREGLED_IZDATNICE = "VISTA BOL.CONSEG."

        'f option str
        frm_Izdatnica_F_Option_ReadOnly1 = ""
        ' Unlike the read-only receipt footer, the read-only delivery-note footer also offers F4
        ' to export the note as an invoice.
        frm_Izdatnica_F_Option_ReadOnly2 = "F2 - Ordine    F4 - Esporta come fattura    F7 - Stampi    ESC - Uscita"
        ' On this screen F7 means adding from an article, not copying totals as on the receipt
        ' screen. Keep the meanings apart when editing hints that share a key.
        frm_Izdatnica_F_Option_Edit1 = "F2 - Ordine    F4 - Definizione frontone    F5 - Inser. partita    F6 - Cambiam. partita    F7 - Add from article"
        frm_Izdatnica_F_Option_Edit2 = "F8 - Cancell. partita    F9 - Inser. bol.conseg. in sistema    F12 - Cancell. bol.conseg.    ENTER - Dettagli partita    ESC - Uscita"

        'msg box str
        frm_Izdatnica_DelSirovina_ASK = "Cancell. mat.prime scelte da bol.conseg.?"
        frm_Izdatnica_PonistiIzdatnicu_ASK = "Sicuramente vuole cancell.questo bol.conseg.?"
        frm_Izdatnica_KnjiziPrimku_ASK = "Sicuramente vuole inser. bol.conseg. in sistema?"
        frm_Izdatnica_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Sicuramente vuole uscire da creazione bol..conseg.?"
        ' The messages state three posting preconditions for a delivery note: a date, a remote
        ' location and at least one raw material in the list. Adding a material, by the message at
        ' 87, further needs the note's date to be defined.
        frm_Izdatnica_Knjizenje_NemaDatuma = "Inser. bol.conseg. in sistema non è permesso. Inserite data di bol.conseg."
        frm_Izdatnica_Knjizenje_NemaMjestaOtpreme = "Inser. bol.conseg. in sistema non è permesso. Inserite locazione remota."
        frm_Izdatnica_Knjizenje_NemaStavki = "Inser. bol.conseg. in sistema non è permesso. Bol.conseg. contiene zero mat.prime in lista."
        frm_Izdatnica_AddSirovinaNorAlowed_EmptyData = "Non è permesso aggiung.mat.prime. Datazione bol.conseg.non è definita."
        ' This refusal names a missing external database in the Blue POS system. It sits with the
        ' posting messages, while the export texts follow at 91 and 92.
        frm_Izdatnica_Knjizenje_NemaExternihBaza = "Akcija je zaustavljena. Ne postoji ni jedna eksterna baza podataka u Blue POS sistemu."

        'export
        frm_Izdatnica_ExportPrimkaDescription = "AUTOMATSKI UVOZ IZ IZDATNICE"
        frm_Izdatnica_ExportPrimka_OK = "Izdatnica je uspješno uvezena u eksterni sustav kao primka."

        '-----------------------------------------------------------------------------------------------
        'Frm_Otpis

        'main str
        frm_Otpis_MainLabel_IZMJENA_OTPISA = "DETTAG: CANCELL."
        frm_Otpis_MainLabel_PREGLED_OTPISA = "VISTA CANCELL."

        'f option str
        frm_Otpis_F_Option_ReadOnly1 = ""
        frm_Otpis_F_Option_ReadOnly2 = "F2 - Ordine    F7 - Stampi    ESC - Uscita"
        ' In the cancellation edit footer, F8 sits on the first line and F7 on the second, the
        ' reverse of the receipt and delivery-note screens. Edit both lines together when
        ' reordering.
        frm_Otpis_F_Option_Edit1 = "F2 - Ordine    F4 - Definizione frontone    F5 - Inser. partita    F6 - Cambiam. partita    F8 - Cancelli partita"
        frm_Otpis_F_Option_Edit2 = "F7 - Insert from article    F9 - Inser. cancell. in sistema    F12 - Cancelli cancell.    ENTER - Dettagl. partita    ESC - Uscita"

        'msg box str
        frm_Otpis_DelSirovina_ASK = "Cancell. mat.prima scelta da cancell.?"
        frm_Otpis_PonistiOtpis_ASK = "Sicuramente vuole cancell.questa cancell.?"
        frm_Otpis_KnjiziOtpis_ASK = "Sicuramente vuole inser. cancell. in sistema?"
        frm_Otpis_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Uscita da cancell. scelta?"
        ' Posting a cancellation needs a date and at least one raw material, and adding a material
        ' needs the date first. This matches the delivery-note rules except that no location is
        ' required.
        frm_Otpis_Knjizenje_NemaDatuma = "Inser. cancell. in sistema non è permesso. Definisca data di cancell.!"
        frm_Otpis_Knjizenje_NemaStavki = "Inser. cancell. in sistema non è permesso. Definisca almeno una mat.prima!"
        frm_Otpis_AddSirovinaNorAlowed_EmptyData = "Non è permesso aggiung.mat.prime. Datazione cancell. non è definita."
        ' AutoOtpis_Napomena is a note text, not a prompt. By its name it goes with the automatic
        ' cancellation of the list screen.
        frm_Otpis_AutoOtpis_Napomena = "Automatski kreirani dozvoljeni otpis."

        '-----------------------------------------------------------------------------------------------
        'frmPrimkaItem

        str_frmPrimkaItem_Caption = "Dettagli acquisto mat.prime in ricev."

        'gbox text
        str_frmPrimkaItem_GBox_SIROVINA = "Dati su mat.prima"
        ' There are six section titles: raw-material data, purchase, discount, VAT group, unit
        ' price and totals. Each pairs with one GBox field.
        str_frmPrimkaItem_GBox_NABAVA = "Acquisto"
        str_frmPrimkaItem_GBox_RABAT = "Ribas."
        str_frmPrimkaItem_GBox_PDV_GRUPA = "Gruppo IVA"
        str_frmPrimkaItem_GBox_JED_CIJENE = "Prezzo unitario"
        str_frmPrimkaItem_GBox_UKUPNO = "Valori totali"

        'msgbox messages
        str_frmPrimkaItem_Keyboard_OSN_NAB_CIJENA = "Unesite osnovnu nabavnu cijenu."
        ' Keyboard prompts name the single value the user is asked to type: quantity, discount
        ' percent, base, total, deposit or net unit price. Each one asks for exactly one field.
        str_frmPrimkaItem_Keyboard_KOLICINA = "Inserisca quantità procurata."
        str_frmPrimkaItem_Keyboard_RABAT_POSTO = "Inser. percent. ribasso."
        str_frmPrimkaItem_Keyboard_TOT_OSNOVICA = "Inserisca valore di base."
        str_frmPrimkaItem_Keyboard_TOT_UKUPNO = "Inserisca valore totale."
        str_frmPrimkaItem_Keyboard_TOT_POV_NAK = "Inserisca cauzione totale."
        str_frmPrimkaItem_Keyboard_JED_CIJENA_NETTO = "Inserisca prezzo unitario netto (VaI)."

        'footer options
        str_frmPrimkaItem_Foptions_1 = "ENTER - Continui    ESC - Desista"
        ' Only this item dialog lists F5 - info. The delivery-note and cancellation item footers
        ' at 167 and 196 list F9 alone.
        str_frmPrimkaItem_Foptions_2 = "F5 - info    F9 - Accetti cambam."
        str_frmPrimkaItem_ReadOnly = "ESC - Uscita"
        ' These PDV_GRUPA variants replace the normal footer pair. F4 selects a VAT group and
        ' BACKSPACE clears it, in addition to the usual F9, ENTER and ESC.
        str_frmPrimkaItem_Foptions_PDV_GRUPA_1 = "F9 - Accetti cambam.    ENTER - Continui    ESC - Desista"
        str_frmPrimkaItem_Foptions_PDV_GRUPA_2 = "F5 - info   F4 - Selez. IVA   BACKSPACE - Cancell. IVA"

        '-----------------------------------------------------------------------------------------------
        'frmIzdatnicaItem

        str_frmIzdatnicaItem_Caption = "Dati su mat.prima"

        'gbox text
        str_frmIzdatnicaItem_GBox_SIROVINA = "Dati su mat.prima"
        str_frmIzdatnicaItem_GBox_PDV_GRUPA = "Gruppo IVA"
        ' Two sections exist here that the receipt item dialog lacks: earlier deliveries of the
        ' material, and price with quantity.
        str_frmIzdatnicaItem_GBox_CJENIK_DOSADASNJA_NABAVA = "Dati su consegna mat.prime finora"
        str_frmIzdatnicaItem_GBox_CJENIK_KOLICINA = "Dati su prezzo e quantità"
        str_frmIzdatnicaItem_GBox_UKUPNO = "Valori totali"

        'mesg box messages
        str_frmIzdatnicaItem_Keyboard_OSNOVNA_CIJENA = "Inserisca prezzo base."
        ' This prompt asks for the released quantity, where the receipt dialog asks for the
        ' procured quantity.
        str_frmIzdatnicaItem_Keyboard_KOLICINA = "Inser. quant. rilasciata."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_OSNOVICA = "Inserisca tot. valore di base."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_TOTAL = "Inserisca valore totale."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_POV_NAK = "Inserisca valore totale di cauzione."

        'footer options
        str_frmIzdatnicaItem_Foptions_1 = "ENTER - Continui    ESC - Desista"
        str_frmIzdatnicaItem_Foptions_2 = "F9 - Accetti cambam."
        str_frmIzdatnicaItem_ReadOnly = "ESC - Uscita"
        str_frmIzdatnicaItem_Foptions_PDV_GRUPA_1 = "F9 - Accetti cambam.    ENTER - Continui    ESC - Desista"
        ' Here clearing the VAT group is labelled BACK rather than BACKSPACE. The key itself is
        ' set in code outside these strings.
        str_frmIzdatnicaItem_Foptions_PDV_GRUPA_2 = "F4 - Scegl.gruppo IVA    BACK - Cancell.gruppo IVA"

        'mesg box
        str_frmIzdatnicaItem_MsgBox_KolicinaNula = "Azione è fermata. Quantità non può avere valore zero."

        '-----------------------------------------------------------------------------------------------
        'frmOtpisItem

        str_frmOtpisItem_Caption = "Dati su mat.prima"

        'gbox text
        str_frmOtpisItem_GBox_SIROVINA = "Dati su mat.prima"
        str_frmOtpisItem_GBox_PDV_GRUPA = "Gruppo IVA"
        ' The cancellation item dialog shows the same five section titles as the delivery-note
        ' item dialog, kept as separate fields.
        str_frmOtpisItem_GBox_CJENIK_DOSADASNJA_NABAVA = "Dati su consegna mat.prime finora"
        str_frmOtpisItem_GBox_CJENIK_KOLICINA = "Dati su prezzo e quantità"
        str_frmOtpisItem_GBox_UKUPNO = "Valori totali"

        'msg box
        str_frmOtpisItem_Keyboard_OSNOVNA_CIJENA = "Inserisca prezzo base."
        str_frmOtpisItem_Keyboard_KOLICINA = "Inserisca quantitài."
        str_frmOtpisItem_Keyboard_UK_OSNOVICA = "Inserisca valore di base."
        str_frmOtpisItem_Keyboard_UK_TOTAL = "Inserisca valore totale."
        str_frmOtpisItem_Keyboard_UK_POV_NAK = "Inserisca valore totale di cauzione."

        'footer options
        str_frmOtpisItem_Foptions_1 = "ENTER - Continui    ESC - Desista"
        str_frmOtpisItem_Foptions_2 = "F9 - Accetti cambam."
        str_frmOtpisItem_ReadOnly = "ESC - Uscita"
        ' Matches the PDV_GRUPA footer at 169 and 170, but the clear-VAT key is written BACKSPACE
        ' here.
        str_frmOtpisItem_Foptions_PDV_GRUPA_1 = "F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        str_frmOtpisItem_Foptions_PDV_GRUPA_2 = "F4 - Selez. gruppo IVA    BACKSPACE - Cancell. gruppo IVA"

        '******************************************************************************************************
        '                                  SKLADISTE analitic reports MODULE
        '******************************************************************************************************
        '-----------------------------------------------------------------------------------------------
        'frmSklad_ProvjeraDostupnosti

        frmSklad_ProvjeraDostupnosti_Caption = "Raspoloživost na skladištu"
        frmSklad_ProvjeraDostupnosti_Lbl_Main_NEDOSTUPNI = "POSTOJE SIROVINE VEZANE ZA RAČUN KOJE NISU DOSTUPNE NA SKLADIŠTU"
        frmSklad_ProvjeraDostupnosti_Lbl_Main_DOSTUPNI = "SVI ARTIKLI U RAČUNU SU DOSTUPNI NA SKLADIŠTU"
        frmSklad_ProvjeraDostupnosti_Lbl_Description = "Lista sirovina vezane za račun koji se kreira sa informacijom raspoloživosti na skladištu."
        frmSklad_ProvjeraDostupnosti_LblStat_1 = "Ukupan broj sirovina vezane za račun:"
        ' There are three counters: the total number of materials tied to the bill, then the
        ' available and unavailable counts.
        frmSklad_ProvjeraDostupnosti_LblStat_2 = "Broj raspoloživih sirovina:"
        frmSklad_ProvjeraDostupnosti_LblStat_3 = "Broj neraspoloživih sirovina:"
        ' CLOSE_BILL offers F9 to conclude the bill, while INFO_ONLY offers only ESC.
        frmSklad_ProvjeraDostupnosti_F_Option_CLOSE_BILL = "F9 - Zaključak računa    ESC - Odustani"
        frmSklad_ProvjeraDostupnosti_F_Option_INFO_ONLY = "ESC - Izlaz"

        '-----------------------------------------------------------------------------------------------
        'frmSklad_ExportPrimkaInfo

        frmSklad_ExportPrimkaInfo_Caption = "DETALJI PRIMKE ZA IZVOZ"
        ' Description_OK and Description_ERROR state whether the export of a delivery note as a
        ' receipt is allowed after the external-system check.
        frmSklad_ExportPrimkaInfo_Description_OK = "Sve sirovine u listi su prošle provjeru i postupak eksportiranja izdatnice u primku je dozvoljen."
        frmSklad_ExportPrimkaInfo_Description_ERROR = "Sve sirovine u listi nisu prošle provjeru sa eksternim sustavom i postupak eksportiranja izdatnice u primku nije dozvoljen!"
        frmSklad_ExportPrimkaInfo_LblMain = "LISTA SIROVINA I KOLIČINA KOJE SE EKSPORTIRAJU U BLUE POS EKSTERNI SUSTAV U OBLIKU PRIMKE"
        frmSklad_ExportPrimkaInfo_LblStat_1 = "Ukupan broj sirovina primke:"
        frmSklad_ExportPrimkaInfo_LblStat_2 = "Broj grešaka sirovina:"
        frmSklad_ExportPrimkaInfo_LblStat_3 = "Broj grešaka PDV grupa:"
        frmSklad_ExportPrimkaInfo_LblStat_4 = "Eksterni sustav u kojeg se uvozi primka:"
        ' FOption_ERROR offers only ESC, so F9 to create the receipt appears only with FOption_OK.
        ' MagBox_Create_ASK is the confirmation for that F9.
        frmSklad_ExportPrimkaInfo_FOption_ERROR = "ESC - Izlaz"
        frmSklad_ExportPrimkaInfo_FOption_OK = "F9 - Kreiranje primke    ESC - Izlaz"
        frmSklad_ExportPrimkaInfo_MagBox_Create_ASK = "Kreiranje primke u eksternom Blue POS sustavu?"

        '-----------------------------------------------------------------------------------------------
        'frm_MatKartica_List

        frm_MatKartica_List_MainDesc = "CARTA MATERIALE DELLA MAT.PRIMA"
        ' Chart controls are listed across the two lines: F1, F5, F6, zoom with +/-, moving with
        ' the arrows, and F8/F9 for the chart start and end.
        frm_MatKartica_List_Foptions_1 = "F1 - Graf.    F5 - Testo graf.    F6 - Rap. intera grafico    (+/-) - Zoom graf.    ENTER - Dettagli documento"
        frm_MatKartica_List_Foptions_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Graf. inizio    F9 - Graf. fine    F12 - Edit document    ESC - Uscita"
        frm_MatKartica_List_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        ' Initial and final pairs give stock, average price and stock value. Labels 3 to 5
        ' describe the start and labels 6 to 8 the end.
        frm_MatKartica_List_LblStat_3 = "Stato iniziale in magazzino:"
        frm_MatKartica_List_LblStat_4 = "Iniziale prezzo medio in UMI:"
        frm_MatKartica_List_LblStat_5 = "Iniziale valore del magazzino:"
        frm_MatKartica_List_LblStat_6 = "Stato finale del magazzino:"
        frm_MatKartica_List_LblStat_7 = "Finale prezzo medio in UMI:"
        frm_MatKartica_List_LblStat_8 = "Finale valore del magazzino:"

        '-----------------------------------------------------------------------------------------------
        'frm_MatKartica_Cls

        frm_MatKartica_Cls_DNEVNI_UTROSAK = "VEN.GIORN."
        ' These are short type labels for entries on the material card: daily use, purchase,
        ' cancellation, delivery note, inventory and invoice. They are kept short, with
        ' abbreviations.
        frm_MatKartica_Cls_NABAVA = "ACQUISTO"
        frm_MatKartica_Cls_OTPIS = "CANCEL."
        frm_MatKartica_Cls_IZDATNICA = "D.diCONS."
        frm_MatKartica_Cls_INVENTURA = "INVENTARIO"
        frm_MatKartica_Cls_RACUN = "FATTURA"

        '-----------------------------------------------------------------------------------------------
        'frm_StanjeSklad

        frm_StanjeSklad_TRENUTNO_STANJE = "Per gior.attuale"
        ' OSNOVNO and DETALJNO title the basic and the detailed variant of the stock-state screen.
        frm_StanjeSklad_MainString_OSNOVNO = "STATO MAGAZZINO - DI BASE"
        frm_StanjeSklad_MainString_DETALJNO = "STATO MAGAZZINO - DETTAGLI"
        frm_StanjeSklad_StatLabel = "Tot. valore VPC finanziaria d'acqu.:"
        ' The stock footer spans three lines, the only screen here that needs a _3. F12 opens the
        ' filter choices listed at 269 to 271.
        frm_StanjeSklad_Foption_1 = "F1 - Graf.    F2 - Ordine     F3 - Gruppi di materiali    F4 - Categ. di materiali    F5 - Testo graf."
        frm_StanjeSklad_Foption_2 = "F6 - Rap. intera grafico    (+/-) - Zoom graf.    (<-/->) - Muovere graf.    F7 - Stampi    F8 - Graf. inizio"
        frm_StanjeSklad_Foption_3 = "F9 - Graf. fine    F12 - Filtro    ENTER - Dettagl. mat.prima    ESC - Uscita"
        frm_StanjeSklad_CountLabel = "Num. mat.prima in lista:"
        frm_StanjeSklad_GrupaSirReset = "Cancell. gruppo"
        frm_StanjeSklad_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        ' There are three filter choices: no filter, quantity below the minimum and quantity below
        ' zero.
        frm_StanjeSklad_FilterOption_BEZ_FILTERA = "No filtro"
        frm_StanjeSklad_FilterOption_ISPOD_MIN_VRIJEDNOSTI = "Quantità sotto min."
        frm_StanjeSklad_FilterOption_ISPOD_NULTE_VRIJEDNOSTI = "Quantità sotto zero"

        '-----------------------------------------------------------------------------------------------
        'frm_Sklad_PosObr_NabavaUtrosakDoDana

        frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString = "ACQUISTO CONSUMO MAT.PRIMA"
        ' The two totals are the financial value of purchases and the financial value consumed,
        ' shown together for the same period.
        frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_1 = "Uk.Fin. vrijednost nabave:"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_2 = "Uk. utrošena Fin. vrijednost:"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_1 = "F2 - Ordine   F3 - Gruppo materiali    F4 - Categoria materiali"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_2 = "F1 - Graf.     F5 - Testo graf.   F6 - Rap. intera grafico    (+/-) - Zoom graf.    (<-/->) - Muovere graf."
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_3 = "F7 - Stampi    F8 - Graf. inizio     F9 - Graf. fine    ENTER - Dettagli mat.prima    ESC - Uscita"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."

        '-----------------------------------------------------------------------------------------------
        'frm_Primka_Zaglavlje

        'main str
        frm_Primka_Zaglavlje_Main = "DATI BASE RICEVUTA"

        'f lable
        frm_Primka_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Continui"
        ' Each header dialog has a default footer pair (Rest) plus pairs for fields that open a
        ' picker. On the receipt header these are the supplier with F4 and BACK, and the calendar
        ' with F4.
        frm_Primka_Zaglavlje_Foptiopns_Rest_2 = "F9 - Accetti cambam.    ESC - Desista"
        frm_Primka_Zaglavlje_Foptiopns_Dobavljac_1 = "F4 - Scegli fornitore    BACK - Cancell. fornitore"
        frm_Primka_Zaglavlje_Foptiopns_Dobavljac_2 = "F9 - Accetti cambam.    ENTER - Continui    ESC - Desista"
        frm_Primka_Zaglavlje_Foptiopns_Calendar_1 = "F4 - Scelga data    ENTER - Continui"
        frm_Primka_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Accetti cambam.    ESC - Desista"

        'keyboard text
        frm_Primka_Zaglavlje_Keyboard_BROJ_PRIMKE = "Inser. Num. primke."
        frm_Primka_Zaglavlje_Keyboard_POVRATNA_NAKNADA = "Inser. valore cauzione."
        frm_Primka_Zaglavlje_Keyboard_OSNOVICA = "Inser. valore di base."
        frm_Primka_Zaglavlje_Keyboard_PDV = "Inser. valore IVA"
        frm_Primka_Zaglavlje_Keyboard_UKUPNO = "Inser. valore totale."
        frm_Primka_Zaglavlje_Keyboard_NAPOMENA = "Inser. nota per riceuta."

        '-----------------------------------------------------------------------------------------------
        'frm_Otpis_Zaglavlje

        'main str
        frm_Otpis_Zaglavlje_Main = "DATI BASI CANCELL."

        'f options
        frm_Otpis_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Continui"
        frm_Otpis_Zaglavlje_Foptiopns_Rest_2 = "F9 - Accetti cambam.    ESC - Desista"
        ' The cancellation header has no picker besides the calendar, so it defines only the Rest
        ' and Calendar footer pairs.
        frm_Otpis_Zaglavlje_Foptiopns_Calendar_1 = "F4 - Odaberi datum    ENTER - Continui"
        frm_Otpis_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Accetti cambam.    ESC - Desista"

        'keboard 
        frm_Otpis_Zaglavlje_Keyboard_OPIS = "Inser. descr. cancell."
        frm_Otpis_Zaglavlje_Keyboard_NAPOMENA = "Inser. note per cancell."

        '-----------------------------------------------------------------------------------------------
        'frm_Izdatnica_Zaglavlje

        'main str
        frm_Izdatnica_Zaglavlje_Main = "DATA BASE BOL.di:CONSEG."

        'f options
        frm_Izdatnica_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Continui"
        frm_Izdatnica_Zaglavlje_Foptiopns_Rest_2 = "F9 - Accetti cambam.    ESC - Desista"

        ' The delivery-note header adds a remote-location picker. Choosing one is a posting
        ' precondition (see 85).
        frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_1 = "F4 - Scelga locazione    BACK - Annulli lpcazione"
        frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_2 = "F9 - Accetti cambam.    ENTER - Continui    ESC - Desista"

        frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_1 = "ENTER - Continui    F4 - Scelga data"
        frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Accetti cambam.    ESC - Desista"

        'keyboards
        frm_Izdatnica_Zaglavlje_Keyboard_OPIS = "Inser. descr.bol.di conseg."
        frm_Izdatnica_Zaglavlje_Keyboard_NAPOMENA = "Inser. nota bol.di conseg ."

        '******************************************************************************************************
        '******************************************************************************************************
        '* INVENTURA MODULE
        '******************************************************************************************************
        '-----------------------------------------------------------------------------------------------
        'Frm_inventura

        frm_inventura_LblMain = "INVENTARIO"
        ' Both footer lines are defined for the read-only inventory view: the first is left blank
        ' and the second holds all four keys, including F9 for a blank printout.
        frm_inventura_F_opt_ReadOnly_1 = ""
        frm_inventura_F_opt_ReadOnly_2 = "F2 - Ordine    F7 - Stampi    F9 - Stampa vuota    ESC - Uscita"

        frm_inventura_Gridcaption_COUNT = "Num. mat.prima in lista:"

        ' These are messages for the automatic inventory fill. NoSirovina reports an empty
        ' material list, insertSirDone reports success, and DelSirovina_ASK confirms removing a
        ' material.
        frm_inventura_msgBox_NoSirovina = "Sistema non contiene nessuna mat. prima in lista."
        frm_inventura_msgBox_insertSirDone = "Inser. automatico della mat.prima finito con successo."
        frm_inventura_msgBox_DelSirovina_ASK = "Cancell. mat.pr.dall'inventario?"

        '-----------------------------------------------------------------------------------------------
        'Frm_inventura_List

        frm_inventura_List_LblMain = "LISTA INVENTARIO"
        ' The inventory list offers F6 to change, F7 to print, F12 for auto correction and ENTER
        ' for details. AskDelete is the confirmation for removing the chosen inventory.
        frm_inventura_List_Fopt_1 = "F6 - Cambiare inventario    F7 - Stampi"
        frm_inventura_List_Fopt_2 = "F12 - Auto correctione    ENTER - Dettagli inventario    ESC - Uscita"
        frm_inventura_List_AskDelete = "Cancell. inventario scelto?"
        frm_inventura_List_GridCaption_ItemNr = "Num. inventario in lista:"

        '-----------------------------------------------------------------------------------------------
        'Frm_inventura_SirDet

        frm_inventura_SirDet_Caption = "Dett. mat.prima"
        ' The material dialog has separate INSERT and EDIT titles, while its footer strings are
        ' shared by both modes.
        frm_inventura_SirDet_LblMain_INSERT = "INSER. MAT.PRIMA IN INVENTARIO"
        frm_inventura_SirDet_LblMain_EDIT = "CAMBIARE MAT.PRIMA IN INVENTARIO"
        frm_inventura_SirDet_Fopt_1 = "F9 - Accetti cambam."
        frm_inventura_SirDet_Fopt_2 = "ENTER - Continui    ESC - Desista"

        'keyboards
        frm_inventura_SirDet_Keyboard_ZAT_KOLICINA = "Inser. quantità mat.prima trovata"
        frm_inventura_SirDet_Keyboard_NAB_CIJENA = "Inser. prezzo d'acq. medio mat.prima"
        frm_inventura_SirDet_Keyboard_RAZLIKA_POVRATNA_NAKNADA = "Inser. differenza cauzione."
        frm_inventura_SirDet_Keyboard_KOLICINA_RAZLIKA = "Inser. diff. quantità."
        frm_inventura_SirDet_Keyboard_FIN_STANJE_ZATECENO = "Inser. stato.finan. totale trovato."
        frm_inventura_SirDet_Keyboard_FIN_STANJE_RAZLIKA = "Inser. diff. stato finan."

        '-----------------------------------------------------------------------------------------------
        'Frm_inventura_Zagl

        frm_inventura_Zagl_Caption = "Frontone inventario"

        ' The inventory header also has INSERT and EDIT titles. Its calendar-focus footer pair
        ' adds F4 to pick a date.
        frm_inventura_Zagl_LblMain_INSERT = "INSER. INVENTARIO"
        frm_inventura_Zagl_LblMain_EDIT = "CAMBIARE INVENTARIO"
        frm_inventura_Zagl_Fopt_1 = "F9 - Accetti cambam."
        frm_inventura_Zagl_Fopt_2 = "ENTER - Continui    ESC - Desista"
        frm_inventura_Zagl_Fopt_CalendarFocus_1 = "F4 - Scelga data    F9 - Accetti cambam."
        frm_inventura_Zagl_Fopt_CalendarFocus_2 = "ENTER - Continui    ESC - Desista"

        'keyboards
        frm_inventura_Keyboard_NAPOMENA = "Inser. nota per inventario"

    End Sub

#End Region

End Module
