' Supplies the Croatian interface text for button captions and sort-order choices through two
' parameterless subs that write literal strings into shared string variables. Neither sub reads
' anything, branches or returns a value, so its whole effect is the new contents of those
' variables. Any caption read before a sub runs still holds whatever value the variable had
' before, so the sub must run before a screen uses these captions. Running either sub again writes
' the same literals, so repeated calls change nothing further.
Partial Public Module mod_LANGUAGE

#Region "Croatian"


#Region "Public buttons"

    ''' <summary>
    ''' Every str_Btn_ caption is assigned in one straight pass, so the result does not depend on
    ''' earlier state. A new button caption needs its own assignment here, or that variable keeps
    ''' its previous value after this sub runs.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_PUBLIC_BUTTONS()

        ' The general list actions come first. Their one-word captions fit narrow toolbar buttons,
        ' and the longer entity-specific variants further down are separate variables.
        str_Btn_UNOS = "Unos"
        str_Btn_IZMJENA = "Izmjena"
        str_Btn_BRISI = "Briši"
        str_Btn_PRETRAGA = "Pretraga"
        str_Btn_REDOSLIJED = "Redoslijed"
        str_Btn_ISPIS = "Ispis"
        str_Btn_PRIKAZ = "Prikaz"

        ' Full-word and single-letter yes/no captions are separate variables, so a screen can show
        ' either form and each can be edited without touching the other.
        str_Btn_DA = "DA"
        str_Btn_NE = "NE"
        str_Btn_D = "D"
        str_Btn_N = "N"

        ' The combined toggle caption and the separate select-all and clear-all captions are
        ' independent, so a screen can offer one toggle or two distinct buttons.
        str_Btn_OZNACI_POSNISTI = "Označi / Poništi"
        str_Btn_OZNACI_SVE = "Označi sve"
        str_Btn_PONISTI_SVE = "Poništi sve"

        ' The chart-control captions share a short "G" prefix followed by a word or symbol. The
        ' doubled "<<" and ">>" forms are their own variables beside the single-step "<" and ">"
        ' forms.
        str_Btn_GRAF = "Graf"
        str_Btn_GRAF_TEXT = "G text"
        str_Btn_GRAF_ALL = "G sve"
        str_Btn_GRAF_PLUS = "G +"
        str_Btn_GRAF_MINUS = "G -"
        str_Btn_GRAF_LEFT = "G <"
        str_Btn_GRAF_LEFTALL = "G <<"
        str_Btn_GRAF_RIGHT = "G >"
        str_Btn_GRAF_RIGHTALL = "G >>"
        ' These arrow and sign captions are pure symbols with no language content. They are still
        ' assigned here with the rest, so one call leaves every caption variable set.
        str_Btn_LEFT = "<-"
        str_Btn_RIGHT = "->"
        str_Btn_MINUS = "-"
        str_Btn_PLUS = "+"

        str_Btn_ODABIR_OSOBE_IZ_LISTE = "Odabir osobe iz liste"
        str_Btn_DETALJNI_PRIKAZ = "Detaljni prikaz"
        str_Btn_ISPIS_RACUNA = "Ispis računa"
        str_Btn_DETALJI_RACUNA = "Detalji računa"
        str_Btn_DETALJI_NARUDZBE = "Detalji narudžbe"
        str_Btn_DEFINICIJA_ZAGLAVLJA = "Definicija zaglavlja"
        ' This text is identical to the value later given to str_Btn_IZLAZ_I_SNIMANJE_PROMJENA.
        ' They are separate variables, so changing one caption leaves the other as it was.
        str_Btn_IZLAZ_I_SIMANJE = "Izlaz i snimanje promjena"
        str_Btn_ISPIS_PRAZNE_LISTE = "Ispis prazne liste"

        str_Btn_KOL_PLUS = "Količina (+)"
        str_Btn_KOL_MINUS = "Količina (-)"
        ' This caption is abbreviated with a trailing period, as are several others such as the
        ' ones at str_Btn_COPY_TOTAL_VALUES and str_Btn_KATEGORIJA_SIR. The abbreviation is the
        ' literal caption text, not something shortened at display time.
        str_Btn_DETALJI_DOKUMENTA = "Detalji dokum."
        str_Btn_PONISTAVANJE_NARUDZBE = "Poništavanje narudžbe"
        str_Btn_UNOS_U_SISTEM = "Unos u sistem"
        str_Btn_IZMJENA_ODREDISNE_DATOTEKE = "Izmjena odredišne datoteke"
        str_Btn_IZRADI_KOPIJU = "Izradi kopiju"
        str_Btn_IZRADI_KOPIJU_BAK = "Izradi BAK kopiju"
        str_Btn_IZRADI_KOPIJU_GZIP = "Izradi GZIP kopiju"
        str_Btn_ZAKLJUCAK = "Zaključak"
        str_Btn_OSOBE = "Osobe"
        str_Btn_ZAKLJUCAK_RACUNA = "Zaključak računa"
        str_Btn_KREIRANJE_PRIMKE = "Kreiranje primke"
        str_Btn_IZVOZ_PRIMKA = "Izvoz kao primka"
        str_Btn_DETALJNI_NEDETALJNI_PRIKAZ = "Detaljni / Nedetaljni prikaz"
        str_Btn_PRIKAZ_ZAGLAVLJA = "Prikaz zaglavlja"
        str_Btn_STORNIRANJE_RACUNA = "Storniranje računa"
        str_Btn_POKRETANJE_POTPISIVANJA = "Pokretanje potpisivanja"
        str_Btn_TEST_WEB_POSLUZITELJA = "Test web poslužitelja"
        str_Btn_TURN_ON_OFF_FISKALIZACIJA = "Uključi / Isključi fiskalizaciju"
        str_Btn_OSVJEZI_PODATKE = "Osvježi podatke"
        str_Btn_TURN_ON_OFF_OPCIJU = "Uključi/Isključi opciju"
        str_Btn_ISPIS_TEST_STRANICE = "Ispis test stranice"
        str_Btn_IZMJENI = "Izmjeni"
        str_Btn_IZMJENA_KOLICINE = "Izmjena količine"
        str_Btn_POS = "POS"
        str_Btn_A4 = "A4"

        str_Btn_IZMJENA_POSTAVKE = "Izmjena postavke"
        str_Btn_PRIHVATI = "Prihvati"
        str_Btn_ODUSTANI = "Odustani"

        ' From here the entity captions come in groups, each pairing one object word with add,
        ' delete, change, details or list forms. A new entity follows the same pattern of one
        ' variable per action.
        str_Btn_UNOS_SIROVINE = "Unos sirovine"
        str_Btn_BRISANJE_SIROVINE = "Brisanje sirovine"
        str_Btn_IZMJENA_SIROVINE = "Izmjena sirovine"
        str_Btn_DETALJI_SIROVINE = "Detalji sirovine"
        str_Btn_LISTA_SIROVINA = "Lista sirovina"

        str_Btn_UNOS_NAPOMENE = "Unos napomene"
        str_Btn_BRISANJE_NAPOMENE = "Brisanje napomene"
        str_Btn_IZMJENA_NAPOMENE = "Izmjena napomene"
        str_Btn_PONISTI_NAPOMENU = "Poništi napomenu"
        str_Btn_LISTA_NAPOMENA = "Lista napomena"

        str_Btn_UNOS_GRUPE = "Unos grupe"
        str_Btn_BRISANJE_GRUPE = "Brisanje grupe"
        str_Btn_IZMJENA_GRUPE = "Izmjena grupe"

        str_Btn_UNOS_ARTIKLA = "Unos artikla"
        str_Btn_BRISANJE_ARTIKLA = "Brisanje artikla"
        str_Btn_DETALJI_ARTIKLA = "Detalji artikla"
        str_Btn_KOLICINA_ARTIKLA = "Količina artikla"
        str_Btn_NAPOMENA_ZA_ARTIKAL = "Napomena za artikal"
        str_Btn_BRISANJE_SVIH_ARTIKALA = "Brisanje svih artikala"

        str_Btn_UNOS_SLIJEDA = "Unos slijeda"
        str_Btn_BRISANJE_SLIJEDA = "Brisanje slijeda"
        str_Btn_IZMJENA_SLIJEDA = "Izmjena slijeda"

        str_Btn_UNOS_STOLA = "Unos stola"
        str_Btn_BRISANJE_STOLA = "Brisanje stola"
        str_Btn_BRISANJE_SVIH_STOLOVA = "Brisanje svih stolova"

        str_Btn_UNOS_POLOGA = "Unos pologa"
        str_Btn_BRISANJE_POLOGA = "Brisanje pologa"
        str_Btn_IZMJENA_POLOGA = "Izmjena pologa"

        str_Btn_UNOS_TERASE = "Unos terase"
        str_Btn_BRISANJE_TERASE = "Brisanje terase"
        str_Btn_IZMJENA_TERASE = "Izmjena terase"

        str_Btn_BRISANJE_REZERVACIJE = "Brisanje rezervacije"
        str_Btn_IZMJENA_REZERVACIJE = "Izmjena rezervacije"
        str_Btn_DETALJI_REZERVACIJE = "Detalji rezervacije"

        str_Btn_UNOS_KORISNIKA = "Unos korisnika"
        str_Btn_BRISANJE_KORISNIKA = "Brisanje korisnika"
        str_Btn_IZMJENA_KORISNIKA = "Izmjena korisnika"

        str_Btn_BRISANJE_INVENTURE = "Brisanje inventure"
        str_Btn_DETALJI_INVENTURE = "Detalji inventure"

        str_Btn_UNOS_STAVKE = "Unos stavke"
        str_Btn_BRISANJE_STAVKE = "Brisanje stavke"
        str_Btn_IZMJENA_STAVKE = "Izmjena stavke"
        str_Btn_DETALJI_STAVKE = "Detalji stavke"

        ' str_Btn_BRISI_PISAC uses a different verb form from the other delete captions in these
        ' groups. It is an ordinary literal, so changing it affects only this variable.
        str_Btn_UNOS_PISACA = "Unos pisača"
        str_Btn_IZMJENA_PISACA = "Izmjena pisača"
        str_Btn_BRISI_PISAC = "Briši pisač"

        str_Btn_TEST_ISPISA = "Test ispisa"

        str_Btn_POCETNO_STANJE = "Početno stanje"
        str_Btn_ZAVRSNO_STANJE = "Završno stanje"


        str_Btn_ZAKLJUCAK_NP = "Zaključak n.p."
        str_Btn_ZAKLJUCAK_R1R2 = "Zaključak (R1/R2)"

        ' Two captions differ only in the tax-group abbreviation inside the text. They are
        ' separate variables, so each button keeps its own wording.
        str_Btn_AUTO_IZMJENA_PDV_GRUPE = "Auto. izmjena PDV grupe"
        str_Btn_AUTO_IZMJENA_PNP_GRUPE = "Auto. izmjena PNP grupe"
        str_Btn_SNIMANJE_PROMJENA = "Snimanje promjena"
        str_Btn_BRISANJE_SVIH_NAPOMENA = "Brisanje svih napomena"
        str_Btn_IZMJENA_PRIORITETA = "Izmjena prioriteta"
        str_Btn_START = "Start"
        str_Btn_NORMATIV = "Normativ"

        str_Btn_TIP_GRAFA = "Tip grafa"
        str_Btn_TEKST_GRAFA = "Tekst grafa"

        str_Btn_G_TIP = "G tip"

        str_Btn_LISTA_ARTIKALA = "Lista artikala"
        str_Btn_SVI_DETALJI = "Svi detalji"
        str_Btn_BEZ_DETALJA = "Bez detalja"
        str_Btn_ARTIKLI_GRUPE = "Artikli grupe"

        str_Btn_LISTA_SVIH_REZERVACIJA = "Lista svih rezervacija"
        str_Btn_LISTA_PRIMLJENIH_REZERVACIJA = "Lista primljenih rezervacija"
        str_Btn_LISTA_OTVORENIH_REZERVACIJA = "Lista otvorenih rezervacija"

        str_Btn_IZLAZ_I_SNIMANJE_PROMJENA = "Izlaz i snimanje promjena"

        str_Btn_UNOS_PARAGON_BROJA_RACUNA = "Unos paragon broja računa"
        str_Btn_PONISTI_CIJELI_RACUN = "Poništi cijeli račun"
        str_Btn_POSALJI = "Pošalji"
        str_Btn_RED = "Red."
        str_Btn_FILTER = "Filter"
        str_Btn_PONISTI_OTPIS = "Poništi otpis"
        str_Btn_PONISTI_PRIMKU = "Poništi primku"
        str_Btn_PONISTI_IZDATNICU = "Poništi izdatnicu"

        str_Btn_BRISI_ODABRANU_STAVKU = "Briši odabranu stavku"
        str_Btn_BRISI_SVE_STAVKE_U_LISTI = "Briši sve stavke u listi"

        str_Btn_TEST_DATOTEKE = "Test datoteke"
        str_Btn_ODABERI_DATOTEKU = "Odaberi datoteku"

        str_Btn_PONISTI = "Poništi"

        str_Btn_IZMJENA_JEZIKA = "Izmjena jezika"
        str_Btn_IME_NARUCITELJA = "Ime naručitelja"

        str_Btn_OSVJEZAVANJE_LISTE = "Osvježavanje liste"
        str_Btn_BRISANJE = "Brisanje"
        str_Btn_IDENTITET = "Identitet"
        str_Btn_PONISTI_IDENTITET = "Poništi identitet"
        str_Btn_RUCNI_UNOS = "Ručni unos"
        str_Btn_DATUM_DOSPIJECA_RACUNA = "Datum dospijeća računa"
        str_Btn_ODABERI_RACUN = "Odaberi račun"
        str_Btn_ODABERI = "Odaberi"
        str_Btn_ODABERI_R1 = "Odaberi (R1)"
        str_Btn_IZMJENA_INDEX = "Izmjena indeksa"

        ' These captions write "Email" with a capital letter inside the Croatian text. The literal
        ' is assigned exactly as written.
        str_Btn_UNOS_EMAIL = "Unos Emaila"
        str_Btn_IZMJENA_EMAIL = "Izmjena Emaila"
        str_Btn_BRISI_EMAIL = "Briši Email"
        str_Btn_TEST = "Test"

        str_Btn_LOAD_FROM_ARTICLE = "Učitaj iz artikla"

        str_Btn_IZMJENI_VRSTU_BOTUNA = "Izmjeni vrstu botuna"
        str_Btn_IZMJENI_SKIN = "Izmjeni skin"

        str_Btn_COPY_TOTAL_VALUES = "Kopiraj uk. vrij."
        str_Btn_ODABERI_SVE = "Odaberi sve"

        str_Btn_DELETE_ORDER = "Briši narudžbu"
        str_Btn_DELETE_ALL_ORDERS = "Briši sve narudžbe"

        str_Btn_AUTO_DOZVOLJENI_OTPIS = "Auto dozvoljeni otpis"

        str_Btn_UVOZ_ARTIKALA = "Uvoz artikala u BluePOS"
        str_Btn_SAVE_XML = "Snimi XML datoteku"

        str_Btn_DETALJI = "Detalji"

        ' Unlike the mixed-case captions above, these four are written entirely in capitals. They
        ' therefore show in upper case exactly as stored.
        str_Btn_EXIT = "IZLAZ"
        str_Btn_EXPORT_ARTIKLI_XML = "IZVOZ ARTIKALA U XML DATOTEKU"
        str_Btn_EXPORT_RACUNI_XML = "IZVOZ RAČUNA U XML DATOTEKU"
        str_Btn_EDIT_EXTERNAL_DB = "POSTAVKE EKSTERNE BAZE PODATAKA"

        str_Btn_GRUPA_SIROVINA = "Grupa sirovina"
        str_Btn_PONISTI_CIJELI_OTVORENI_RACUN = "Poništi cijeli otvoreni račun"
        str_Btn_PONISTI_KORISTENJE_OTVORENOG_RACUNA = "Poništi korištenje otvorenog računa"

        str_Btn_BRISI_ODABRANU_PORUKU = "Briši odabranu poruku"
        str_Btn_BRISI_SVE_PORUKE = "Briši sve poruke"

        str_Btn_KATEGORIJA_SIR = "Kateg. sir."
        str_Btn_GRUPA_SIR = "Grupa sir."
        str_Btn_DETALJI_SIR = "Detalji sir."

        str_Btn_STORNO_TO_SELECT = "Odaberi storno račun"

        str_Btn_IZMJENA_VRSTE_PLACANJA = "Izmjena vrste plaćanja"

        str_Btn_PRENOS_SKLADISTA = "Prenos skladišta"
        str_Btn_BEZ_PRENOSA_SKLADISTA = "Bez prenosa skladišta"

        str_Btn_AUTOMATSKI_UNOS = "Automatski unos"

        ' These four single-word captions are independent of the longer phrases above that contain
        ' the same words. Editing one does not change any other.
        str_Btn_KOLICINA = "Količina"
        str_Btn_ZAGLAVLJE = "Zaglavlje"
        str_Btn_CIJENA = "Cijena"
        str_Btn_POPUST = "Popust"

        str_Btn_IMPORT_RACUN = "Unos u račun"

        str_Btn_UKLJUCI_POPUST_NA_CIJELI_RACUN = "Uključi popust na cijeli račun"
        str_Btn_UKLJUCI_CIJENE_S_POPUSTOM = "Uključi nivo cijena sa popustom"
        str_Btn_PONISTI_SISTEMSKI_POPUST = "Poništi sistemski popust"

        str_Btn_ODABERI_LOGO = "Odaberi logo"
        str_Btn_BRISI_LOGO = "Briši logo"

        str_Btn_ODABERI_SLIKU_ZA_RACUN = "Odaberi sliku za račun"
        str_Btn_BRISI_SLIKU_ZA_RACUN = "Briši sliku za račun"

        str_Btn_KATEGORIJA_SIROVINA = "Kategorija sirovina"

        str_Btn_IZMJENA_FORMATA = "Izmjena formata"

        str_Btn_DETALJI_KONZUMACIJE = "Detalji konzumacije"
        str_Btn_LISTA_KONZUMACIJA = "Lista konzumacija"
        str_Btn_NAPLATA_KONZUMACIJA = "Naplata konzumacija"
        ' This is the last button caption. Captions added later go before End Sub as plain
        ' assignments, keeping the one-statement-per-variable layout.
        str_Btn_ZAKLJUCAK_KONZUMACIJE = "Zaključak konzumacije"

    End Sub

#End Region

#Region "Public sort by"

    ''' <summary>
    ''' This sub follows the same assign-only pattern for sort choices. It can run independently of
    ''' the button sub, and each sub sets only its own group of variables.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_PUBLIC_SORT_BY()

        ' This caption carries its own trailing colon, unlike the sort choices below. Anything
        ' printing it needs no added punctuation.
        str_REDOSLIJED = "Redoslijed:"

        ' Most sort captions begin with the same leading word "Po", so each reads as a complete
        ' sort choice on its own.
        str_SortBy_NAZIV = "Po nazivu"
        str_SortBy_ADRESA = "Po adresi"
        str_SortBy_MJESTO = "Po mjestu"
        str_SortBy_CIJENA = "Po cijeni"
        str_SortBy_KOLICINA = "Po količini"
        str_SortBy_IZNOS = "Po iznosu"
        str_SortBy_OSOBA = "Po osobi"
        str_SortBy_TVRTKA = "Po tvrtci"
        str_SortBy_KONOBARI = "Po konobarima"
        str_SortBy_DOBAVLJAC = "Po dobavljačima"
        str_SortBy_KATEGORIJA = "Po kategoriji"
        str_SortBy_VRSTE_PLACANJA = "Po vrsti plaćanja"
        str_SortBy_POPUST = "Po popustu"
        str_SortBy_GRUPA = "Po grupi"
        str_SortBy_OPIS = "Po opisu"
        str_SortBy_LOKACIJA = "Po lokaciji"
        str_SortBy_KASE = "Po kasama"
        str_SortBy_SIFRA_ARTIKLA = "Po šifri artikla"

        str_SortBy_NAZIV_ARTIKLA = "Po nazivu artikla"
        str_SortBy_CIJENA_ARTIKLA = "Po cijeni artikla"
        str_SortBy_KATEGORIJA_ARTIKLA = "Po kategoriji artikla"

        str_SortBy_NAZIV_SIROVINE = "Po nazivu sirovine"
        ' These two captions, and the four starting at str_SortBy_STANJE_NA_SKLADISTU, omit the
        ' leading "Po" that most sort captions carry. The text is assigned exactly as shown.
        str_SortBy_KATEGORIJA_SIROVINE = "Kategoriji sirovine"
        str_SortBy_GRUPA_SIROVINE = "Grupi sirovine"

        str_SortBy_BROJEVI_RACUNA = "Po broju računa"
        str_SortBy_PNP = "Po PNP-u"
        ' These two date captions use different Croatian words for date. They are separate
        ' variables, so a screen can offer either one without sharing text.
        str_SortBy_DATUM = "Po datumu"
        str_SortBy_NADNEVAK = "Po nadnevku"
        str_SortBy_VRIJEME = "Po vremenu"
        str_SortBy_DATUM_RACUNA = "Po datumu računa"
        str_SortBy_DATUM_DOSPIJECA = "Po datumu dospijeća"
        str_SortBy_DATUM_KNJIZENJA = "Po datumu knjiženja"
        str_SortBy_BROJ = "Po broju"
        str_SortBy_LOKACIJA_ISPORUKE = "Po lok. isporuke"
        str_SortBy_POCETNO_STANJE = "Po početnom stanju"
        str_SortBy_ZAVRSNO_STANJE = "Po završnom stanju"
        str_SortBy_SIFRA = "Po šifri"
        str_SortBy_STOL = "Po stolovima"
        str_SortBy_KONTAKT_OSOBA = "Po kontakt osobi"
        str_SortBy_NORMATIV = "Po normativu"

        str_SortBy_ZATECENO_STANJE = "Po zatečenom stanju"
        str_SortBy_FIN_STANJE = "Po fin. stanju"
        str_SortBy_STANJE_KASA = "Po stanju u kasi"
        str_SortBy_RAZLIKA_STANJA = "Po razlici stanja"
        str_SortBy_FIN_RAZLIKA = "Po fin. razlici"
        str_SortBy_VRIJEME_REZERVACIJE = "Po vremenu rezervacije"
        str_SortBy_VRIJEME_KREIRANJA = "Po vremenu kreiranja"
        str_SortBy_VRIJEME_UNOSA = "Po vremenu unosa"

        ' The stock and value sort captions sit together in one block. Each is a separate variable
        ' even where the wording overlaps with a button caption, such as the minimum-quantity or
        ' value texts.
        str_SortBy_UKUPNA_VRIJEDNOST = "Po ukupnoj vrijednosti"
        str_SortBy_STANJE_NA_SKLADISTU = "Stanju na skladištu"
        str_SortBy_FINANCIJSKA_VRIJEDNOST = "Financijskoj vrijednosti"
        str_SortBy_MINIMALNA_KOLICINA = "Minimalna količina"

        str_SortBy_NAZIV_AKCIJE = "Po nazivu akcije"

        str_SortBy_PRODAJA = "Po prodaji"
        str_SortBy_PRODAJNA_CIJENA = "Po prodajnoj cijeni"
        str_SortBy_NABAVNA_CIJENA = "Po nabavnoj cijeni"
        str_SortBy_MARZA = "Po iznosu marže"

        ' These four captions combine quantity or value with acquired or used. That gives four
        ' distinct sort choices, each held in its own variable.
        str_SortBy_KOLICINSKI_NABAVLJENO = "Količinski nabavljeno"
        str_SortBy_KOLICINSKI_UTROSENO = "Količinski utrošeno"
        str_SortBy_VRIJEDNOSNO_NABAVLJENO = "Vrijednosno nabavljeno"
        str_SortBy_VRIJEDNOSNO_UTROSENO = "Vrijednosno utrošeno"

        ' This is the last sort caption. A new sort choice is added before End Sub as one more
        ' assignment, otherwise its variable keeps its earlier value after this sub runs.
        str_SortBy_KORISNIK = "Po korisniku"

    End Sub

#End Region

#End Region

End Module
