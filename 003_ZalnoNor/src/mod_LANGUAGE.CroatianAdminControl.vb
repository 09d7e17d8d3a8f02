' Fills a set of shared string variables with the Croatian text for the administration control:
' its caption, status labels, ribbon group and tool captions, message box texts and wait messages.
' The single subroutine takes no parameters and has no locals or branches, so every call runs the
' same straight list of assignments and leaves the same result. Calling it again, or calling any
' routine that writes the same variables, overwrites what was there. Code that reads these
' variables before this call gets whatever they held before, not this wording. Partial lets the
' module be declared in several pieces that the compiler joins into one module.
Partial Public Module mod_LANGUAGE

#Region "Module Language strings - CROATIAN - UC_ADMIN"

  ''' <summary>
  ''' Each assignment replaces the variable's whole value, so the order of these lines has no effect
  ''' and nothing is appended to an earlier text. A variable not assigned here keeps whatever it
  ''' last held, so every caption the Croatian interface needs must have its own line.
  ''' </summary>
  Public Sub SetLanguage_CROATIAN_UC_ADMIN()

    ' = =========================================================================================
    ' Translation for module:  UC_ADMIN
    ' = =========================================================================================

    ' Form caption:
    str_UC_Admin_Caption = "BluePOS kontrolni centar"

    ' Form information lables
    str_UC_Admin_LblStat3 = "Poslovna godina:"
    ' The letters are separated by literal spaces, two between letters and six between the two
    ' words, to spread the heading out. Trimming or collapsing whitespace in this literal would
    ' change how the heading looks.
    str_UC_Admin_LblStat_KonCentar = "K  O  N  T  R  O  L  N  I      C  E  N  T  A  R"

    ' Wait Message - please wait message
    str_UC_Admin_PleaseWait = "Dobavljanje podataka u tijeku, pričekajte trenutak..."

    ' Ribbon group captions:
    str_UC_Admin_GroupBox_Main = "Podaci o sistemu"
    ' The text does not follow the variable name here. The group keyed OsnovniPodaci is labelled
    ' Izbornik (menu), and the Management group below is labelled Uređivanje (editing). Check the
    ' text, not the name, when confirming what users see.
    str_UC_Admin_GroupBox_OsnovniPodaci = "Izbornik"
    str_UC_Admin_GroupBox_Pregledi = "Računi"
    str_UC_Admin_GroupBox_Izvjestaji = "Izvještaji"
    str_UC_Admin_GroupBox_Skladiste = "Skladište"
    str_UC_Admin_GroupBox_Management = "Uređivanje"
    str_UC_Admin_GroupBox_Servis = "Alati"

    ' Exit main
    str_UC_Admin_tool_EXIT = "Izlaz"

    ' Ribbon: Osnovni podaci
    str_UC_Admin_tool_osn_ARTIKLI = "Artikli"
    str_UC_Admin_tool_osn_SIROVINE = "Sirovine"
    str_UC_Admin_tool_osn_KONOBARI = "Konobari"
    ' Names such as GRUPE followed by GRUPE_PDV or GRUPE_ARTIKALA pair a parent caption with the
    ' captions under it. Each one is an independent string, so renaming a parent leaves its
    ' children's text unchanged.
    str_UC_Admin_tool_osn_GRUPE = "Grupe"
    str_UC_Admin_tool_osn_GRUPE_PDV = "PDV grupe"
    str_UC_Admin_tool_osn_GRUPE_PNP = "PNP grupe"
    str_UC_Admin_tool_osn_GRUPE_ARTIKALA = "Grupe artikala"
    str_UC_Admin_tool_osn_GRUPE_SIROVINA = "Grupe sirovina"
    str_UC_Admin_tool_osn_GRUPE_TOUCH_SCREEN = "Touch screen grupe"
    ' This key carries the GRUPE prefix, but its text is only Smjene (shifts), without the word
    ' for groups.
    str_UC_Admin_tool_osn_GRUPE_SMJENE = "Smjene"
    str_UC_Admin_tool_osn_PARTNERI = "Partneri"
    str_UC_Admin_tool_osn_PARTNERI_DOBAVLJACI = "Dobavljači"
    str_UC_Admin_tool_osn_PARTNERI_TVRTKE = "Tvrtke"
    str_UC_Admin_tool_osn_PARTNERI_OSOBE = "Osobe"
    str_UC_Admin_tool_osn_LOKACIJE = "Lokacije"
    str_UC_Admin_tool_osn_LOKACIJE_ISPORUKE = "Lokacije isporuke"
    str_UC_Admin_tool_osn_LOKACIJE_UDALJENE = "Udaljene lokacije"
    ' The same text, Narudžbe, is also assigned to the management ribbon's NARUDZBE variable
    ' further down. These are two separate variables, so editing one does not change the other.
    str_UC_Admin_tool_osn_NARUDZBE = "Narudžbe"
    str_UC_Admin_tool_osn_NARUDZBE_LIST = "Lista napomena"
    str_UC_Admin_tool_osn_NARUDZBE_ARTIKLI = "Lista artikala za napomene"
    str_UC_Admin_tool_osn_NARUDZBE_SLIJED = "Slijedovi za narudžbe"
    str_UC_Admin_tool_osn_TERASE = "Terase"
    str_UC_Admin_tool_osn_TERASE_STOLOVI = "Raspored stolova"
    str_UC_Admin_tool_osn_TERASE_LIST = "Lista terasa"
    str_UC_Admin_tool_osn_STOLOVI = "Stolovi"
    str_UC_Admin_tool_osn_NACINI_PLACANJA = "Vrste plaćanja"

    ' Ribbon: Izvještaji / Rekapitulacije
    str_UC_Admin_tool_izv_FIN_DNEV = "Dnevni promet"
    str_UC_Admin_tool_izv_FIN_PER = "Periodični promet"
    str_UC_Admin_tool_izv_FIN_OSNOVNO = "Osnovno"
    str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA = "Po konobarima"
    str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA_PLACANJA = "Po konobarima i vrstama plaćanja"
    str_UC_Admin_tool_izv_FIN_PO_KATEGORIJI_ARTIKALA = "Po kategorijama artikala"
    str_UC_Admin_tool_izv_FIN_PO_GRUPAMA_ARTIKALA = "Po grupama artikala"
    str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA = "Po vrstama plaćanja"
    str_UC_Admin_tool_izv_FIN_PO_KASAMA = "Po kasama"
    str_UC_Admin_tool_izv_FIN_PO_SMJENAMA = "Po smjenama"
    str_UC_Admin_tool_izv_FIN_PO_SMJENI_DETALJNO = "Po smjeni detaljno"
    str_UC_Admin_tool_izv_MAT_DNEV = "Dnevno robno"
    str_UC_Admin_tool_izv_MAT_PER = "Periodično robno"
    str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI = "Prodaja artikala"
    str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_FILTRIRANI = "Prodaja artikala filtrirana"
    str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = "Prodaja artikala po grupama"
    str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = "Prodaja artikala po grupama za konobara"
    str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_AUTOPRINT = "Auto ispis dnevne prodaje artikala"
    str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE = "Potrošnja sirovine"
    str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_PO_PLACANJU = "Potrošnja sirovine po plaćanju"
    str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_BEZ_PLACANJA = "Potrošnja sirovine bez plaćanja"
    str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_SVI_SKLAD_DOK = "Potrošnja sirovine - Svi skladišni dokumenti"
    ' The parent caption is abbreviated as Knj., while each child repeats the full title Knjiga
    ' dnevnih prometa. The shortening exists only in the parent's text.
    str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA = "Knj. dnevnih prometa"
    str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_OSNOVNO = "Knjiga dnevnih prometa - Osnovno"
    str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA = "Knjiga dnevnih prometa - Po porezima"
    str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_OSNOVNO = "Knjiga dnevnih prometa - Plaćanja - Osnovno"
    str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_SISTEMSKO = "Knjiga dnevnih prometa - Plaćanja - Sistemsko"
    str_UC_Admin_tool_izv_SPECIFICNA = "Specifični izvještaji"
    str_UC_Admin_tool_izv_SPECIFICNA_TOP_ARTIKLI = "Rang lista prodaje"
    str_UC_Admin_tool_izv_SPECIFICNA_ATRIKLI_PO_SIROVINI = "Udio sirovina u normativima"
    str_UC_Admin_tool_izv_SPECIFICNA_PRODAJA_PO_SATIMA = "Prodaja po satima"
    str_UC_Admin_tool_izv_SPECIFICNA_PROMET_PO_MJESECIMA = "Mjesečni prometi"
    str_UC_Admin_tool_izv_SPECIFICNA_PROFIT = "Izvještaj profita"
    str_UC_Admin_tool_izv_PRODAJA_ARTIKLA_PO_DANIMA = "Prodaja artikla po danima"
    str_UC_Admin_tool_izv_KNJIGA_NORMATIVA = "Knjiga normativa"

    ' Ribbon: Računi
    str_UC_Admin_tool_racuni_SVI = "Lista svih računa"
    str_UC_Admin_tool_racuni_DNEVNI = "Dnevna lista računa"
    str_UC_Admin_tool_racuni_DETALJNA = "Detaljna lista računa"
    str_UC_Admin_tool_racuni_DETALJNA_DNEVNO = "Detaljni dnevni pregled"
    str_UC_Admin_tool_racuni_DETALJNA_PERIOD = "Detaljni periodični pregled"
    str_UC_Admin_tool_racuni_DETALJNA_VRIJEME = "Detaljni vremenski pregled"
    str_UC_Admin_tool_racuni_DETALJNA_BROJEVI = "Pregled od broja do broja"
    str_UC_Admin_tool_racuni_RADNI = "Radne liste računa"
    str_UC_Admin_tool_racuni_RADNI_NEPOTPISANI = "Lista nepotpisanih računa"
    str_UC_Admin_tool_racuni_RADNI_PARAGON = "Lista paragon računa"
    str_UC_Admin_tool_racuni_RADNI_NAKNADNO = "Naknadno dostavljeni računi"
    str_UC_Admin_tool_racuni_POSEBNI = "Specifična lista računa"
    str_UC_Admin_tool_racuni_TVRTKE = "Lista računa za tvrtke"
    ' The shortened words kred. and spec. are part of the literal text, so any expansion has to be
    ' made here.
    str_UC_Admin_tool_racuni_KRED_KARTICE = "Računi kred. kartica"
    str_UC_Admin_tool_racuni_NACIN_PLACANJA = "Računi spec. plaćanja"
    str_UC_Admin_tool_racuni_POJED_TVRTKE = "Računi spec. tvrtke"
    str_UC_Admin_tool_racuni_STORNIRANI = "Stornirani računi"
    str_UC_Admin_tool_racuni_POPUST = "Lista računa sa popustom"

    ' Ribbon: Skladište
    str_UC_Admin_tool_sklad_PRIMKE = "Primke"
    str_UC_Admin_tool_sklad_PRIMKE_LISTA = "Lista primki za period"
    str_UC_Admin_tool_sklad_PRIMKE_LISTA_ALL = "Lista svih primki"
    str_UC_Admin_tool_sklad_PRIMKE_UPIS = "Upis primke"
    str_UC_Admin_tool_sklad_IZDATNICE = "Izdatnice"
    str_UC_Admin_tool_sklad_IZDATNICE_LISTA = "Lista izdatnica za period"
    str_UC_Admin_tool_sklad_IZDATNICE_LISTA_ALL = "Lista svih izdatnica"
    str_UC_Admin_tool_sklad_IZDATNICE_UPIS = "Upis izdatnice"
    str_UC_Admin_tool_sklad_OTPIS = "Otpisi"
    str_UC_Admin_tool_sklad_OTPIS_LISTA = "Lista otpisa za period"
    str_UC_Admin_tool_sklad_OTPIS_LISTA_ALL = "Lista svih otpisa"
    str_UC_Admin_tool_sklad_OTPIS_UPIS = "Upis otpisa"
    str_UC_Admin_tool_sklad_INVENTURA = "Inventure"
    str_UC_Admin_tool_sklad_NEUSKLADENE_SIROVINE = "Neusklađene sirovine"
    ' The basic and the detailed warehouse state each have a current (TRENUTNO) child and a
    ' history (POVIJEST) child. The parent texts differ from the children only by leaving out the
    ' state wording.
    str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO = "Skladište Osnovno"
    str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_TRENUTNO = "Trenutno stanje skladišta - Osnovno"
    str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_POVIJEST = "Povijest stanja skladišta - Osnovno"
    str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO = "Skladište Detaljno"
    str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_TRENUTNO = "Trenutno stanje skladišta - Detaljno"
    str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_POVIJEST = "Povijest stanja skladišta - Detaljno"
    str_UC_Admin_tool_sklad_KALKULACIJA_ARTIKALA = "Kalkulacija artikala"
    str_UC_Admin_tool_sklad_KARTICA_SIROVINE = "Materijalna kartica sirovine"
    str_UC_Admin_tool_sklad_NABAVA_UTROSAK = "Nabava i utrošak sirovine"

    ' Ribbon: Uređivanje
    str_UC_Admin_tool_man_FISK_UNOS_PARAGON_BROJEVA = "Unos paragon brojeva"
    str_UC_Admin_tool_man_FISK_DOSTAVA_NEPOTPISANIH_RACUNA = "Dostava nepotpisanih računa"
    str_UC_Admin_tool_man_FISK_DOSTAVA_ODABRANOG_RACUNA = "Dostava odabranog računa"
    str_UC_Admin_tool_man_REZERVACIJE_STOLOVA = "Rezervacije stolova"
    str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_DNEVNO = "Dnevni prikaz rezervacija"
    str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_PERIOD = "Lista rezervacija u periodu"
    str_UC_Admin_tool_man_OTVORENI_RACUNI = "Otvoreni računi"
    str_UC_Admin_tool_man_NARUDZBE = "Narudžbe"
    str_UC_Admin_tool_man_FISK_RACUNI = "Fiskalizacija računa"
    str_UC_Admin_tool_man_PONUDE = "Ponude"
    str_UC_Admin_tool_man_NABAVNI_NALOZI = "Nabavni nalozi"
    str_UC_Admin_tool_man_KONZUMACIJE = "Konzumacije"
    str_UC_Admin_tool_man_KONZUMACIJE_LISTA = "Lista konzumacija"
    str_UC_Admin_tool_man_KONZUMACIJE_NAPLATA = "Naplata konzumacija"

    ' Ribbon: Alati
    str_UC_Admin_tool_ser_AUTO_SISTEMSKI_POPUST = "Sistemski popust"
    str_UC_Admin_tool_ser_DNEVNI_POLOG = "Dnevni polog"
    str_UC_Admin_tool_ser_POKRETANJE_PROGRAMA = "Pokretanje programa"
    str_UC_Admin_tool_ser_POSTAVKE_PROGRAMA = "Postavke programa"
    str_UC_Admin_tool_ser_POD_EXT = "Eksterni uređaji"
    str_UC_Admin_tool_ser_POD_EXT_BAR_CODE_CITAC = "Barkod skener"
    str_UC_Admin_tool_ser_POD_EXT_KARTICE_KONOBARI = "Kartice za konobare"
    str_UC_Admin_tool_ser_POD_EXT_DISPLAY_KUPAC = "Display za kupca"
    ' The fiscalisation parent caption is followed by three children: settings, certificate and
    ' status.
    str_UC_Admin_tool_ser_POD_FIS = "Fiskalizacija RH"
    str_UC_Admin_tool_ser_POD_FIS_PODESAVANJE = "Postavke fiskalizacije"
    str_UC_Admin_tool_ser_POD_FIS_CERTIFIKAT = "Certifikat za fiskalizaciju"
    str_UC_Admin_tool_ser_POD_FIS_STATUS = "Status fiskalizacije"
    str_UC_Admin_tool_ser_POD_EMAIL = "Email postavke"
    str_UC_Admin_tool_ser_POD_EMAIL_RECIPIENTS = "Email primatelji"
    str_UC_Admin_tool_ser_POD_EMAIL_TEXT = "Email tekst"
    str_UC_Admin_tool_ser_POD_ISPIS = "Postavke ispisa"
    str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_RACUNA = "Prikaz računa"
    str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_NARUDZBE = "Prikaz narudžbe"
    str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_PONUDE = "Prikaz ponude"
    str_UC_Admin_tool_ser_POD_ISPIS_OPCIJE = "Opcije ispisa"
    str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_RACUN = "POS pisač za račun"
    str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_NARUDZBE = "POS pisači za narudžbe"
    str_UC_Admin_tool_ser_POD_ISPIS_LOGO = "Logo tvrtke"
    str_UC_Admin_tool_ser_POD_DOD = "Dodatne postavke"
    str_UC_Admin_tool_ser_POD_SYS_OSNOVNO = "Osnovne sistemske postavke"
    str_UC_Admin_tool_ser_POD_DOD_KASA = "Identifikacija kase"
    str_UC_Admin_tool_ser_POD_RADA_PRAVA_KONOBAR = "Prava konobara"
    str_UC_Admin_tool_ser_POD_RADA_PRAVA_VODITELJ = "Prava voditelja"
    str_UC_Admin_tool_ser_POD_RADA = "Postavke rada"
    str_UC_Admin_tool_ser_POD_DOD_AUTO_POREZ = "Auto sugestija poreznih stopa"
    str_UC_Admin_tool_ser_POD_DOD_SKINS = "Blue POS skinovi"
    str_UC_Admin_tool_ser_POD_DOD_JEZIK = "Postavke jezika"
    str_UC_Admin_tool_ser_POD_DOD_STOLOVI = "Postavke stolova"
    str_UC_Admin_tool_ser_DBASE = "Baza podataka"
    str_UC_Admin_tool_ser_DBASE_INFO = "Info baze podataka"
    ' The variable name mentions MDF, but the text it holds names a BAK copy. Users only ever see
    ' the text.
    str_UC_Admin_tool_ser_DBASE_MDF_BACKUP = "Sigurnosna kopija BAK"
    str_UC_Admin_tool_ser_DBASE_REINDEX = "Reindeksiranje baze"
    str_UC_Admin_tool_ser_DBASE_EXTERNAL = "Blue POS eksterne baze"
    str_UC_Admin_tool_ser_INFO = "Info"
    str_UC_Admin_tool_ser_INFO_O_PROGRAMU = "O programu"
    ' Two separate licence captions are kept, one under the WORK key and one under the MAIN key,
    ' and they differ only by the word glavna (main).
    str_UC_Admin_tool_ser_INFO_LICENCA_WORK = "BluePOS licenca"
    str_UC_Admin_tool_ser_INFO_LICENCA_MAIN = "BluePOS glavna licenca"
    str_UC_Admin_tool_ser_INFO_KALKULATOR = "Kalkulator"
    str_UC_Admin_tool_ser_INFO_KALENDAR = "Kalendar"
    str_UC_Admin_tool_ser_ADMINISTRATORI = "Administratori"
    str_UC_Admin_tool_ser_POSLOVNA_GODINA = "Poslovna godina"
    str_UC_Admin_tool_ser_POVIJEST_AKTIVNOSTI = "Povijest aktivnosti"
    str_UC_Admin_tool_ser_ANDROID_SERVER = "Blue POS server"
    str_UC_Admin_tool_ser_POD_NIVO_CIJENA = "Postavke nivoa cijena"
    str_UC_Admin_tool_ser_POD_NIVO_CIJENA_NAZIVI = "Nazivi nivoa cijena"
    str_UC_Admin_tool_ser_POD_NIVO_CIJENA_POSTAVKE = "Postavke rada nivoa cijena"

    ' MsgBox messages:
    str_UC_Admin_MsgBox_Dbbackup_OK = "Izvoz podataka uspješno završen."
    str_UC_Admin_MsgBox_Dbbackup_DirectoryNotExist = "Izvoz podataka je zaustavljen. Sistem nije detektirao mapu za izvoz podataka."
    ' These two texts form a pair: one says the chosen option needs authorisation, and the other
    ' says the entered password is wrong.
    str_UC_Admin_MsgBox_Support_Password_Incorrect = "Lozinka za ulaz nije ispravna!"
    str_UC_Admin_MsgBox_Support_PasswordDescription = "Odabrana opcija zahtjeva autorizaciju!"
    str_UC_Admin_MsgBox_Mat_AutoPrint_Complete = "Automatski ispis robnog izvještaja prodanih artikala uspješno završen."
    str_UC_Admin_MsgBox_askAdminExit = "Izlaz iz Blue POS kontrolnog centra?"
    str_UC_Admin_MsgBox_NemaTerase = "Ne postoji aktivna tersa u sistemu!"
    str_UC_Admin_MsgBox_askDBase_Reindex = "Reindeksiranje baze podataka?"
    str_UC_Admin_MsgBox_Base_Reindex_OK = "Reindeksiranje baze podataka uspješno završeno."
    str_UC_Admin_MsgBox_NO_SMJENA = "Akcija je zaustavljena. Nije definirana ni jedna radna smjena u sistemu!"
    ' Three texts here all report a stopped or refused action, but for different reasons: system
    ' settings, the user's rights, and the current waiter's right to reprint a receipt. Each
    ' reason has its own variable.
    str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN = "Odabrana akcija nije dozvoljena u sistemskim postavkama programa!"
    str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE = "Odabrana opcija nije dozvoljena za korisnika!"
    str_UC_Admin_MsgBox_ACTION_STOPPED_KONOBAR_NAKNADNI_ISPIS_RACUNA = "Akcija je zaustavljena! Trenutni konobar ne može naknadno ispisati račun!"

    ' / Wait messages:
    ' Materijal:
    str_UC_Admin_WaitMsg_NABAVA_INFO = "DOHVAĆANJE INFORMACIJA O NABAVI SIROVINE"
    str_UC_Admin_WaitMsg_KALKULACIJA_ARTIKLA = "DOHVAĆANJE LISTE KALKULACIJE ARTIKALA"

    ' Izvještaji (Rekapitulacije) i Fiskalna:
    str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA = "DOHVAĆANJE INFORMACIJA O DNEVNIM PROMETIMA - PO POREZIMA"
    str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA = "DOHVAĆANJE INFORMACIJA O DNEVNIM PROMETIMA - PO PLAĆANJIMA"
    str_UC_Admin_WaitMsg_NABAVA_UTROSAK_SIROVINE = "DOHVAĆANJE IZVJEŠTAJA NABAVE I UTROŠKA SIROVINE"
    str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE = "DOHVAĆANJE IZVJEŠTAJA UTROŠKA SIROVINE"
    str_UC_Admin_WaitMsg_STANJE_SKLADISTA = "DOHVAĆANJE IZVJEŠTAJA STANJA SKLADIŠTA"

    ' Main ribbon:
    str_UC_Admin_WaitMsg_Main_EXIT_ADMIN = "DOHVAĆANJE IZMJENJENIH PODATAKA U TIJEKU..."
    ' This is the last assignment. When the subroutine returns, every variable listed above holds
    ' its Croatian text until some later assignment replaces it.
    str_UC_Admin_WaitMsg_Desc_EXIT_ADMIN = "Blue POS vrši učitavanje aktualnih podataka za nastavak rada."

  End Sub

#End Region

End Module
