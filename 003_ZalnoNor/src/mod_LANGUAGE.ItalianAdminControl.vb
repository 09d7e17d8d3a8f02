Partial Public Module mod_LANGUAGE

    'ADMIN CENTAR KONTROLE
    Public Sub SetLanguage_ITALIAN_UC_ADMIN()
        ' Fills the administration control centre texts for Italian. It only assigns module
        ' strings and reads nothing, so calling it again gives the same result. Any string this
        ' sub does not assign keeps whatever value it already held.
        str_UC_Admin_Caption = "BluePOS centro controllo"
        ' The same words appear without the colon as a menu label further down. Keep the two in
        ' step when rewording either one.
        str_UC_Admin_LblStat3 = "Anno fiscale:"
        ' The spacing between letters and between words is part of the value. Trimming or retyping
        ' it as plain words changes how wide and how spread out the label draws.
        str_UC_Admin_LblStat_KonCentar = "C  E  N  T  R  O      C  O  N  T  R  O  L  L  O"

        str_UC_Admin_PleaseWait = "Acquisiz. dati in processo, aspetti un momento..."

        ' The variable names keep their own wording while the values are Italian. Match a value to
        ' its place by the variable name, not by comparing the two texts.
        str_UC_Admin_GroupBox_Main = "Dati su sistema"
        ' Several literals in this sub contain non-ASCII letters, such as the accented ù here. The
        ' source file must stay in an encoding that holds them, or the compiled strings change.
        str_UC_Admin_GroupBox_OsnovniPodaci = "Menù"
        ' Every assignment in this sub writes a different variable and none reads another, so the
        ' order of these lines has no effect on the result. The grouping and blank lines only help
        ' a reader find a key.
        str_UC_Admin_GroupBox_Pregledi = "Conti"
        str_UC_Admin_GroupBox_Izvjestaji = "Rapporti"
        str_UC_Admin_GroupBox_Skladiste = "Magazzino"
        str_UC_Admin_GroupBox_Management = "Rivisioni"
        str_UC_Admin_GroupBox_Servis = "Strumenti"

        'VIŠE PUTA
        str_UC_Admin_tool_EXIT = "Uscita"

        'Osnovni podaci pod usera
        str_UC_Admin_tool_osn_ARTIKLI = "Articoli"
        ' The value writes the abbreviation with a full stop and no space, while GRUPE_SIROVINA
        ' below writes the same words as mat-prime with a hyphen. A text search for one spelling
        ' will not find the other.
        str_UC_Admin_tool_osn_SIROVINE = "Mat.prime"
        str_UC_Admin_tool_osn_KONOBARI = "Camerieri"
        ' GRUPE is the stem of the six keys that follow, from GRUPE_PDV to GRUPE_SMJENE. The same
        ' naming of a stem key followed by keys that extend it repeats below for PARTNERI,
        ' LOKACIJE, NARUDZBE and TERASE.
        str_UC_Admin_tool_osn_GRUPE = "Gruppi"
        str_UC_Admin_tool_osn_GRUPE_PDV = "Iva gruppo"
        str_UC_Admin_tool_osn_GRUPE_PNP = "PNP gruppo"
        str_UC_Admin_tool_osn_GRUPE_ARTIKALA = "Gruppi articoli"
        str_UC_Admin_tool_osn_GRUPE_SIROVINA = "Gruppi mat-prime"
        str_UC_Admin_tool_osn_GRUPE_TOUCH_SCREEN = "Touch screen gruppi"
        str_UC_Admin_tool_osn_GRUPE_SMJENE = "Smjene"
        ' PARTNERI is extended by three keys, DOBAVLJACI, TVRTKE and OSOBE. Each gets a single
        ' word, as the stem does.
        str_UC_Admin_tool_osn_PARTNERI = "Soci"
        str_UC_Admin_tool_osn_PARTNERI_DOBAVLJACI = "Fornitori"
        str_UC_Admin_tool_osn_PARTNERI_TVRTKE = "Ditte"
        str_UC_Admin_tool_osn_PARTNERI_OSOBE = "Persone"

        ' Both keys that extend LOKACIJE begin their value with the stem's own word, Locazioni.
        ' Rewording the stem leaves the two longer labels using the old word unless they are
        ' changed too.
        str_UC_Admin_tool_osn_LOKACIJE = "Locazioni"
        str_UC_Admin_tool_osn_LOKACIJE_ISPORUKE = "Locazioni di consegna"
        str_UC_Admin_tool_osn_LOKACIJE_UDALJENE = "Locazioni remote"

        ' This osn_NARUDZBE key is separate from man_NARUDZBE further down, which gets Storia
        ' ordinazioni. The two share a key tail but hold different texts.
        str_UC_Admin_tool_osn_NARUDZBE = "Ordinazioni"
        str_UC_Admin_tool_osn_NARUDZBE_LIST = "Lista note"
        str_UC_Admin_tool_osn_NARUDZBE_ARTIKLI = "Lista articoli per note"
        str_UC_Admin_tool_osn_NARUDZBE_SLIJED = "Ordini per ordinazioni"


        ' TERASE_STOLOVI, osn_STOLOVI and ser_POD_DOD_STOLOVI all end in STOLOVI and are three
        ' distinct variables. Their values are Ordine tavole, Tavole and Impostazioni tavole.
        str_UC_Admin_tool_osn_TERASE = "Terrazze"
        str_UC_Admin_tool_osn_TERASE_STOLOVI = "Ordine tavole"
        str_UC_Admin_tool_osn_TERASE_LIST = "Lista terrazze"

        str_UC_Admin_tool_osn_STOLOVI = "Tavole"
        str_UC_Admin_tool_osn_NACINI_PLACANJA = "Tipi pagamento"

        'Finansijski izvještaji
        str_UC_Admin_tool_izv_FIN_DNEV = "Traffico giornalieo"
        ' The FIN block opens with a DNEV and PER pair, and the MAT block below opens with the
        ' same pair. In the MAT pair the words are cut to giornal. and period.
        str_UC_Admin_tool_izv_FIN_PER = "Traffico periodico"
        str_UC_Admin_tool_izv_FIN_OSNOVNO = "Base"
        str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA = "Per cameriere"
        ' Because this key extends PO_KONOBARIMA, its value repeats that text and adds to it. The
        ' 13 characters of Per cameriere plus the 17 of e tipi pagamento give 30.
        str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA_PLACANJA = "Per cameriere e tipi pagamento"
        str_UC_Admin_tool_izv_FIN_PO_KATEGORIJI_ARTIKALA = "Per categorie articoli"
        str_UC_Admin_tool_izv_FIN_PO_GRUPAMA_ARTIKALA = "Po grupama artikala"
        ' The trailing full stop marks the cut word pagam. and belongs to the value.
        str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA = "Per tipo di pagam."
        str_UC_Admin_tool_izv_FIN_PO_KASAMA = "Per cassa"
        str_UC_Admin_tool_izv_FIN_PO_SMJENAMA = "Po smjenama"
        str_UC_Admin_tool_izv_FIN_PO_SMJENI_DETALJNO = "Po smjeni detaljno"

        'Materijalni izvještaji
        str_UC_Admin_tool_izv_MAT_DNEV = "Materiale giornal."
        str_UC_Admin_tool_izv_MAT_PER = "Materiale period."
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI = "Vendita articolo totale"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_FILTRIRANI = "Vendita articoli filtrata"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = "Vendita articoli per gruppo totale"
        ' The key extends PRODANI_ARTIKLI_PO_GRUPAMA by KONOBAR, and the value works the same way.
        ' The 34 characters of the line above plus the 14 of per cameriere give 48, longer than
        ' any other tool label in this sub.
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = "Vendita articoli per gruppo totale per cameriere"
        ' AUTOPRINT shares its feature name with MsgBox_Mat_AutoPrint_Complete further down. That
        ' message reports the end of the same automatic print.
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_AUTOPRINT = "Auto stampa vendita articoli giorn."

        'Utrošak sirovine
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE = "Consumo mat. prima"
        ' Two of the three keys extending UTROSAK_SIROVINE start with the stem text Consumo mat.
        ' prima. This is the same repeat-the-stem pattern seen in the other groups.
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_PO_PLACANJU = "Consumo mat. prima per pagamento"
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_BEZ_PLACANJA = "Consumo mat. prima senza pagamento"
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_SVI_SKLAD_DOK = "Potrošnja sirovine - Svi skladišni dokumenti"

        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA = "Fat. traffic.giornal."
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_OSNOVNO = "Fatt. traff. giornal - Base"
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA = "Fatt. traff. giornal - da tasse"
        ' The two PO_PLACANJIMA keys differ only in their final word, Basic or System. Both
        ' endings must stay distinct so the two entries can be told apart.
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_OSNOVNO = "Fatt. traff. giornal - da pagare tipo -Basic"
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_SISTEMSKO = "Fatt. traff. giornal - da pagare tipo - System"

        ' SPECIFICNA is the stem for the five keys that follow, from TOP_ARTIKLI to PROFIT.
        str_UC_Admin_tool_izv_SPECIFICNA = "Rapporti speciali"
        str_UC_Admin_tool_izv_SPECIFICNA_TOP_ARTIKLI = "Top lista vendite"
        str_UC_Admin_tool_izv_SPECIFICNA_ATRIKLI_PO_SIROVINI = "Parte mat.prime in normativi"
        str_UC_Admin_tool_izv_SPECIFICNA_PRODAJA_PO_SATIMA = "Vendita per ore"
        str_UC_Admin_tool_izv_SPECIFICNA_PROMET_PO_MJESECIMA = "Mjesečni prometi"
        str_UC_Admin_tool_izv_SPECIFICNA_PROFIT = "Izvještaj profita"

        ' The key sits outside the SPECIFICNA family even though its text resembles
        ' SPECIFICNA_PRODAJA_PO_SATIMA. Grouping follows the key names, not the wording of the
        ' values.
        str_UC_Admin_tool_izv_PRODAJA_ARTIKLA_PO_DANIMA = "Vendita articoli per giorno"

        str_UC_Admin_tool_izv_KNJIGA_NORMATIVA = "Registro normativi"

        'RACUNI - lista
        str_UC_Admin_tool_racuni_SVI = "Lista tutti conti"
        str_UC_Admin_tool_racuni_DNEVNI = "Lista conti girnaliera"
        str_UC_Admin_tool_racuni_DETALJNA = "Lista conti dettagliata"
        str_UC_Admin_tool_racuni_DETALJNA_DNEVNO = "Vista giorn. dettagliata"
        str_UC_Admin_tool_racuni_DETALJNA_PERIOD = "Vista period. dettagliata"
        str_UC_Admin_tool_racuni_DETALJNA_VRIJEME = "Detaljni vremenski pregled"
        str_UC_Admin_tool_racuni_DETALJNA_BROJEVI = "Pregled od broja do broja"
        str_UC_Admin_tool_racuni_RADNI = "Radne liste računa"
        str_UC_Admin_tool_racuni_RADNI_NEPOTPISANI = "Lista conti non firmati"
        str_UC_Admin_tool_racuni_RADNI_PARAGON = "Lista conti in contanti"
        str_UC_Admin_tool_racuni_RADNI_NAKNADNO = "Conti consegnati"
        str_UC_Admin_tool_racuni_POSEBNI = "Lista conti specifica"
        str_UC_Admin_tool_racuni_TVRTKE = "Lista conti per ditte"
        str_UC_Admin_tool_racuni_KRED_KARTICE = "Conti carte di credito"
        ' NACIN_PLACANJA and POJED_TVRTKE both end in the cut word spec. with its full stop.
        str_UC_Admin_tool_racuni_NACIN_PLACANJA = "Conti pagamenti spec."
        str_UC_Admin_tool_racuni_POJED_TVRTKE = "Conti ditte spec."
        str_UC_Admin_tool_racuni_STORNIRANI = "Conti stornati"
        str_UC_Admin_tool_racuni_POPUST = "Lista računa sa popustom"

        'SKLADISTE - lista
        str_UC_Admin_tool_sklad_PRIMKE = "Ricevute"
        str_UC_Admin_tool_sklad_PRIMKE_LISTA = "Lista ricevute"
        str_UC_Admin_tool_sklad_PRIMKE_LISTA_ALL = "Lista ricevute tutto"
        str_UC_Admin_tool_sklad_PRIMKE_UPIS = "Inser. ricevuta"

        str_UC_Admin_tool_sklad_IZDATNICE = "D.di condeg."
        str_UC_Admin_tool_sklad_IZDATNICE_LISTA = "Lista bol.di consegna"
        str_UC_Admin_tool_sklad_IZDATNICE_LISTA_ALL = "Lista bol.di consegna tutto"
        str_UC_Admin_tool_sklad_IZDATNICE_UPIS = "Inser. bol.di consegna"

        str_UC_Admin_tool_sklad_OTPIS = "Cancel."
        str_UC_Admin_tool_sklad_OTPIS_LISTA = "Lista cancell."
        str_UC_Admin_tool_sklad_OTPIS_LISTA_ALL = "Lista cancell. tutto"
        str_UC_Admin_tool_sklad_OTPIS_UPIS = "Inser. cancell."

        str_UC_Admin_tool_sklad_INVENTURA = "Inventario"
        str_UC_Admin_tool_sklad_NEUSKLADENE_SIROVINE = "Materiali senza pari"

        ' The OSNOVNO and DETALJNO stems each take a TRENUTNO and a POVIJEST key. The four longer
        ' values differ only in their first words and the word after the hyphen.
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO = "Skladište Osnovno"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_TRENUTNO = "Trenutno stanje skladišta - Osnovno"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_POVIJEST = "Povijest stanja skladišta - Osnovno"

        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO = "Skladište Detaljno"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_TRENUTNO = "Trenutno stanje skladišta - Detaljno"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_POVIJEST = "Povijest stanja skladišta - Detaljno"

        str_UC_Admin_tool_sklad_KALKULACIJA_ARTIKALA = "Calcolazione articoli"
        str_UC_Admin_tool_sklad_KARTICA_SIROVINE = "Carta mater. mat.prima"
        str_UC_Admin_tool_sklad_NABAVA_UTROSAK = "Procuramento e consumo mat.prima"


        'MANAGEMENT
        str_UC_Admin_tool_man_FISK_UNOS_PARAGON_BROJEVA = "Inser. Num. conti contanti"
        str_UC_Admin_tool_man_FISK_DOSTAVA_NEPOTPISANIH_RACUNA = "Consegna conti non firmati"
        str_UC_Admin_tool_man_FISK_DOSTAVA_ODABRANOG_RACUNA = "Consegna conti firmati"

        str_UC_Admin_tool_man_REZERVACIJE_STOLOVA = "prenotazione tavole"
        str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_DNEVNO = "Lista girnaliera prenotazioni"
        str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_PERIOD = "Lista prenotazioni in periodo"


        str_UC_Admin_tool_man_OTVORENI_RACUNI = "Conti attivi"
        str_UC_Admin_tool_man_NARUDZBE = "Storia ordinazioni"
        str_UC_Admin_tool_man_FISK_RACUNI = "Fiskalizacija računa"
        str_UC_Admin_tool_man_PONUDE = "Ponude"
        str_UC_Admin_tool_man_NABAVNI_NALOZI = "Nabavni nalozi"
        str_UC_Admin_tool_man_KONZUMACIJE = "Konzumacije"
        ' KONZUMACIJE is the stem for LISTA and NAPLATA, as the other stem keys in this sub are.
        str_UC_Admin_tool_man_KONZUMACIJE_LISTA = "Lista konzumacija"
        str_UC_Admin_tool_man_KONZUMACIJE_NAPLATA = "Naplata konzumacija"


        'SERVIS
        str_UC_Admin_tool_ser_AUTO_SISTEMSKI_POPUST = "Sconto di sistema"
        str_UC_Admin_tool_ser_DNEVNI_POLOG = "Deposito giornaliero"
        str_UC_Admin_tool_ser_POKRETANJE_PROGRAMA = "Iniziare programma"
        str_UC_Admin_tool_ser_POSTAVKE_PROGRAMA = "Impostazioni programma"

        ' POD_EXT is extended by three keys, one each for BAR_CODE_CITAC, KARTICE_KONOBARI and
        ' DISPLAY_KUPAC.
        str_UC_Admin_tool_ser_POD_EXT = "Macchine esterne"
        str_UC_Admin_tool_ser_POD_EXT_BAR_CODE_CITAC = "Scanner cod.a barre"
        str_UC_Admin_tool_ser_POD_EXT_KARTICE_KONOBARI = "Carte per camerieri"
        str_UC_Admin_tool_ser_POD_EXT_DISPLAY_KUPAC = "Display per venditore"

        ' POD_FIS is extended by PODESAVANJE, CERTIFIKAT and STATUS. Each of these values ends in
        ' the word fiscalizzazione.
        str_UC_Admin_tool_ser_POD_FIS = "Fiscalizzazion RH"
        str_UC_Admin_tool_ser_POD_FIS_PODESAVANJE = "Impostazioni fiscalizzazione"
        str_UC_Admin_tool_ser_POD_FIS_CERTIFIKAT = "Certificato per fiscalizzazione"
        str_UC_Admin_tool_ser_POD_FIS_STATUS = "Stato fiscalizzazione"

        str_UC_Admin_tool_ser_POD_EMAIL = "Impostazioni Email"
        str_UC_Admin_tool_ser_POD_EMAIL_RECIPIENTS = "Email ricevitore"
        str_UC_Admin_tool_ser_POD_EMAIL_TEXT = "Testo Email"

        ' POD_ISPIS is extended by seven keys: three IZGLED, one OPCIJE, two PRINTER and one LOGO.
        str_UC_Admin_tool_ser_POD_ISPIS = "Impostazioni stampa"
        str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_RACUNA = "Vista conto"
        str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_NARUDZBE = "Vista ordinazione"
        str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_PONUDE = "Prikaz ponude"
        str_UC_Admin_tool_ser_POD_ISPIS_OPCIJE = "Opzioni stampa"
        str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_RACUN = "POS stampante per conti"
        str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_NARUDZBE = "POS stam.per ordinazione"
        str_UC_Admin_tool_ser_POD_ISPIS_LOGO = "Logo dita"

        str_UC_Admin_tool_ser_POD_DOD = "Impostazioni addizion."
        ' Not every key in this run extends POD_DOD. POD_SYS_OSNOVNO and the two POD_RADA_PRAVA
        ' keys sit among the POD_DOD_ ones.
        str_UC_Admin_tool_ser_POD_SYS_OSNOVNO = "Impostazioni di sistema"
        str_UC_Admin_tool_ser_POD_DOD_KASA = "Identificaz. cassa"
        str_UC_Admin_tool_ser_POD_RADA_PRAVA_KONOBAR = "Diritti camerieri"
        str_UC_Admin_tool_ser_POD_RADA_PRAVA_VODITELJ = "Diritti gestore"
        str_UC_Admin_tool_ser_POD_RADA = ""
        str_UC_Admin_tool_ser_POD_DOD_AUTO_POREZ = "Auto suggerim.tasso"
        str_UC_Admin_tool_ser_POD_DOD_SKINS = "Blue POS skins"
        str_UC_Admin_tool_ser_POD_DOD_JEZIK = "Impostazioni lingua"
        str_UC_Admin_tool_ser_POD_DOD_STOLOVI = "Impostazioni tavole"

        ' DBASE is extended by four keys. MDF_BACKUP and REINDEX share their subject with the
        ' Dbbackup and Reindex message texts further down.
        str_UC_Admin_tool_ser_DBASE = "Database"
        str_UC_Admin_tool_ser_DBASE_INFO = "Info database"
        str_UC_Admin_tool_ser_DBASE_MDF_BACKUP = "Copia di sicurezza BAK"
        str_UC_Admin_tool_ser_DBASE_REINDEX = "Reindex base"
        str_UC_Admin_tool_ser_DBASE_EXTERNAL = "Blue POS databasi esterni"
        ' INFO is extended by five keys: O_PROGRAMU, the two LICENCA keys, KALKULATOR and
        ' KALENDAR.
        str_UC_Admin_tool_ser_INFO = "Info"
        str_UC_Admin_tool_ser_INFO_O_PROGRAMU = "Di programma"
        str_UC_Admin_tool_ser_INFO_LICENCA_WORK = "BluePOS licenza"
        str_UC_Admin_tool_ser_INFO_LICENCA_MAIN = "BluePOS master licenza"
        str_UC_Admin_tool_ser_INFO_KALKULATOR = "Calculatrice"
        str_UC_Admin_tool_ser_INFO_KALENDAR = "Calendario"
        str_UC_Admin_tool_ser_ADMINISTRATORI = "Administratori"
        str_UC_Admin_tool_ser_POSLOVNA_GODINA = "Anno fiscale"
        str_UC_Admin_tool_ser_POVIJEST_AKTIVNOSTI = "Storia attività"
        str_UC_Admin_tool_ser_ANDROID_SERVER = "Blue POS server"

        ' POD_NIVO_CIJENA is extended by NAZIVI and POSTAVKE.
        str_UC_Admin_tool_ser_POD_NIVO_CIJENA = "Postavke nivoa cijena"
        str_UC_Admin_tool_ser_POD_NIVO_CIJENA_NAZIVI = "Nazivi nivoa cijena"
        str_UC_Admin_tool_ser_POD_NIVO_CIJENA_POSTAVKE = "Postavke rada nivoa cijena"

        ' Message box texts follow. Those whose key contains ask end in a question mark, and the
        ' rest are full sentences.
        str_UC_Admin_MsgBox_Dbbackup_OK = "Esportazione dati finito con successo."
        ' This text and Dbbackup_OK above it are the two outcome messages for the same export. One
        ' reports success and this one reports the stop.
        str_UC_Admin_MsgBox_Dbbackup_DirectoryNotExist = "Esportazione dati fermato. Sistema non ha identificato la cartella fonte dati."
        ' The two Support_Password texts go together: the Description line states that the option
        ' needs authorization, and this line reports a wrong entry.
        str_UC_Admin_MsgBox_Support_Password_Incorrect = "Password per entrata non valido!"
        str_UC_Admin_MsgBox_Support_PasswordDescription = "Opzione scelta richiede autorizzazione!"
        str_UC_Admin_MsgBox_Mat_AutoPrint_Complete = "Stampa automatica rapporto materiale degli articoli venduti finita con successo."
        str_UC_Admin_MsgBox_askAdminExit = "Uscita da Blue POS centro di controllo?"
        str_UC_Admin_MsgBox_NemaTerase = "Terrazza attiva non esiste in sistema!"
        str_UC_Admin_MsgBox_askDBase_Reindex = "Reindex database?"
        str_UC_Admin_MsgBox_Base_Reindex_OK = "Reindex database finito con successo."
        ' The four texts from here to the end of this block are full sentences ending in a full
        ' stop or an exclamation mark.
        str_UC_Admin_MsgBox_NO_SMJENA = "Akcija je zaustavljena. Nije definirana ni jedna radna smjena u sistemu!"
        str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN = "Odabrana akcija nije dozvoljena u sistemskim postavkama programa!"
        str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE = "Odabrana opcija nije dozvoljena za korisnika!"
        str_UC_Admin_MsgBox_ACTION_STOPPED_KONOBAR_NAKNADNI_ISPIS_RACUNA = "Akcija je zaustavljena! Trenutni konobar ne može naknadno ispisati račun!"

        ' Wait notices in this block are written in capitals, unlike the menu labels above. Keep
        ' that case when adding a new one.
        str_UC_Admin_WaitMsg_NABAVA_INFO = "PRESA INFORMAZIONI SU ACQUISTO DI MATERIA PRIMA"
        str_UC_Admin_WaitMsg_KALKULACIJA_ARTIKLA = "PRESA LISTA CALCOLI ARTICOLI"
        ' These two keys differ only in PO_POREZIMA or PO_PLACANJIMA, and their values differ only
        ' in the words after the hyphen.
        str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA = "DOHVAĆANJE INFORMACIJA O DNEVNIM PROMETIMA - PO POREZIMA"
        str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA = "DOHVAĆANJE INFORMACIJA O DNEVNIM PROMETIMA - PO PLAĆANJIMA"

        ' NABAVA_UTROSAK_SIROVINE and MATERIJALNO_UTROSAK_SIROVINE share a tail in their keys.
        ' Their values share the closing words as well.
        str_UC_Admin_WaitMsg_NABAVA_UTROSAK_SIROVINE = "DOHVAĆANJE IZVJEŠTAJA NABAVE I UTROŠKA SIROVINE"
        str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE = "DOHVAĆANJE IZVJEŠTAJA UTROŠKA SIROVINE"
        str_UC_Admin_WaitMsg_STANJE_SKLADISTA = "DOHVAĆANJE IZVJEŠTAJA STANJA SKLADIŠTA"
        ' The Main and Desc strings name the same EXIT_ADMIN action. Edit them together so the
        ' heading and its detail line still agree.
        str_UC_Admin_WaitMsg_Main_EXIT_ADMIN = "PRESA DATI CAMBIATI IN CORSO..."
        str_UC_Admin_WaitMsg_Desc_EXIT_ADMIN = "Blue POS sta caricando dati attuali per continuazione di lavoro."
    End Sub

End Module
