''' <summary>
''' Holds one receipt in memory: header data, up to three split payments, seller and buyer data,
''' item rows, tax recap tables, totals, and the state of the fiscal request and response. The
''' Set_Popust_* methods rewrite item rows and then call Recalculate_ALL. That method copies the
''' items into StavkeRacunaDTable_Fisk2 with net (VPC) columns, builds the PDV and PNP recaps from
''' that copy, and derives the totals from the recaps and items. It then moves any net rounding gap
''' onto the largest item. Fiskalizacija_Check_Errors tests the recaps against the totals, the two
''' XML builders serialise the same fields, and the Fill_Result methods read the response stored in
''' XML_result.
''' </summary>
Public Class cls_main_RACUN
    ''' <summary>
    ''' Starts at -1. It becomes part of the Id attribute of both request roots as "NR" followed by
    ''' the number, so 57 gives Id="NR57". Get_Racun_Copy carries it over, while Get_Racun_Storno
    ''' leaves the new receipt at -1.
    ''' </summary>
    Public Racun_ID As Integer
    ''' <summary>
    ''' Sequential receipt number. It is written as BrOznRac in both requests and zero-padded to
    ''' eight digits in Get_racun_FileName. Like Racun_ID, a storno receipt leaves it at the
    ''' constructor's -1.
    ''' </summary>
    Public Racun_Broj As Integer
    Public Racun_Full_Nr As String
    ''' <summary>
    ''' Issue time of the receipt, sent as DatVrijeme and used as the datv part of the QR link.
    ''' Assigning Nothing in the constructor gives DateTime.MinValue, and a storno receipt keeps
    ''' that value until the caller sets it.
    ''' </summary>
    Public Nadnevak_Vrijeme As DateTime
    Public Nadnevak_Dan As DateTime
    Public Nadnevak_Dospijece As DateTime
    Public Nadnevak_Isporuke As DateTime
    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Konobar_OIB As String
    Public Konobar_Oznaka As String
    Public Konobar_Status As String
    Public Stol_ID As Integer
    Public Stol_Number As Integer
    Public Stol_Name As String
    Public Kasa_ID As Integer
    Public Kasa_Name As String
    ''' <summary>
    ''' Whole-receipt discount percentage. Recalculate_TOTALS_BY_ARTIKLI_AND_REKAPITULACIJA_POREZA
    ''' overwrites it with 100 - 100 * Total_Ukupno / Total_Bez_Popusta, so a value set by hand
    ''' lasts only until the next recalculation.
    ''' </summary>
    Public Popust As Double
    Public Racun_Placanje_ID As Integer
    Public Racun_Placanje_Name As String
    Public Racun_Placanje_MainCategory_ID As Integer
    ''' <summary>
    ''' The three split payments. GetNumberOfpPayTypes counts only the slots whose Name is
    ''' non-empty. Get_Racun_Storno negates each IZNOS, and every Set_Popust_* method overwrites
    ''' slot 1's IZNOS with the new Total_Ukupno while leaving slots 2 and 3 untouched.
    ''' </summary>
    Public Racun_Placanje_1_ID As Integer
    Public Racun_Placanje_1_Name As String
    Public Racun_Placanje_1_IZNOS As Double
    Public Racun_Placanje_2_ID As Integer
    Public Racun_Placanje_2_Name As String
    Public Racun_Placanje_2_IZNOS As Double
    Public Racun_Placanje_3_ID As Integer
    Public Racun_Placanje_3_Name As String
    Public Racun_Placanje_3_IZNOS As Double

    '''''''''''''''''''''''''
    '	FIRMA
    Public Racun_Tvrtka_ID As Integer                ' ID FIRMA
    Public Racun_Tvrtka_Name As String               ' NAME FIRMA
    Public Racun_Tvrtka_Address_Name As String                  ' ADRESA FIRMA
    Public Racun_Tvrtka_Address_Number As String                  ' ADRESA NUM FIRMA
    Public Racun_Tvrtka_Mjesto_Name As String               ' MJESTO FIRMA
    Public Racun_Tvrtka_Mjesto_PostanskiBroj As String      ' POSTANSKI BROJ FIRMA
    Public Racun_Tvrtka_Drzava As String                    ' DRZAVA FIRMA
    Public Racun_Tvrtka_MB As String                  ' MATICNI BROJ FIRMA
    ''' <summary>
    ''' When non-empty, it is emitted as OibPrimateljaRacuna in the receipt request only; the tip
    ''' request never includes it.
    ''' </summary>
    Public Racun_Tvrtka_OIB As String					' OIB FIRMA
    Public Racun_Tvrtka_PorezniBroj As String
    Public Racun_Tvrtka_Sifra As String
    Public Racun_Tvrtka_Email As String					' EMAIL FIRMA
    Public Racun_Tvrtka_Kontakt_Osoba As String
    '''''''''''''''''''''''''

    Public Napomena As String

    '''''''''''''''''''''''''
    '	NARUCITELJ
    Public Racun_Narucitelj_ID As Integer                ' ID NARUCITELJ
    ''' <summary>
    ''' The buyer fields are copied unchanged by both Get_Racun_Copy and Get_Racun_Storno; nothing
    ''' else in the class reads them.
    ''' </summary>
    Public Racun_Narucitelj_Name As String               ' NAME NARUCITELJ
    Public Racun_Narucitelj_Adresa As String                  ' ADRESA NARUCITELJ
    Public Racun_Narucitelj_Mjesto As String               ' MJESTO NARUCITELJ
    Public Racun_Narucitelj_Napomena As String               ' NAPOMENA NARUCITELJ
    Public Racun_Narucitelj_OIB As String                  ' OIB NARUCITELJ
    '''''''''''''''''''''''''

    Public Total_Bez_Popusta As Double
    ''' <summary>
    ''' All Total_* values are outputs of the totals recalculation and are rounded to two decimals
    ''' there. Total_Osnovica is the remainder after subtracting PDV, PNP, the non-taxable base and
    ''' the pass-through base from Total_Ukupno.
    ''' </summary>
    Public Total_PDV As Double
    Public Total_PNP As Double
    Public Total_Osnovica As Double
    Public Total_Osnovica_NEOPOREZIVO As Double
    Public Total_Osnovica_PROLAZNA_STAVKA As Double
    ''' <summary>
    ''' Gross amount of the receipt, equal to the sum of the items' rs_iznos. It is sent as
    ''' IznosUkupno, written into the QR link, and compared with the recap sum in
    ''' Fiskalizacija_Check_Errors.
    ''' </summary>
    Public Total_Ukupno As Double

    Public IsCopy As Boolean

    ''' <summary>
    ''' Item rows. The constructor creates the table without columns, so callers must supply a table
    ''' holding at least rs_kolicina, rs_cijena, rs_cijena_bez_popusta, rs_iznos,
    ''' rs_iznos_bez_popusta, rs_popust, rs_pdv, rs_pnp, rs_gpdv_id_fk, rs_gpnp_id_fk, gpdv_* and
    ''' gpnp_* rate fields, ar_sifra and ar_kpd_sifra. The methods below read or write each of
    ''' these.
    ''' </summary>
    Public StavkeRacunaDTable As DataTable
    ''' <summary>
    ''' Recap of every PDV rate group on the receipt, whatever its type, keyed by rs_gpdv_id_fk. It
    ''' feeds the Pdv section of the requests, the formula checks and POREZ_FULL_DTable.
    ''' </summary>
    Public PDV_DTable As DataTable
    ''' <summary>
    ''' Subsets of the recap split by gpdv_type: type 1 goes to POREZNA_STOPA, types 2 and 3 to
    ''' NEOPOREZIVO, and type 4 to PROLAZNA_STAVKA. Only the POREZNA_STOPA table feeds Total_PDV.
    ''' </summary>
    Public PDV_DTable_POREZNA_STOPA As DataTable
    Public PDV_DTable_NEOPOREZIVO As DataTable
    Public PDV_DTable_PROLAZNA_STAVKA As DataTable
    ''' <summary>
    ''' PNP recap keyed by rs_gpnp_id_fk. The constructor defines its five columns in the order
    ''' PNPDtable_AddOrUpdate_Item passes values to Rows.Add.
    ''' </summary>
    Public PNP_DTable As DataTable
    ''' <summary>
    ''' Flat list for a combined tax summary: one row per PDV_DTable row, followed by one row per
    ''' PNP_DTable row. Recalculate_REKAPITULACIJA_POREZA rebuilds it on each call.
    ''' </summary>
    Public POREZ_FULL_DTable As DataTable

    '*** INFO CONFIG -----   company.xml !!
    '   FISK.info Private Section
    Public Fisk_uuid As String
    ''' <summary>
    ''' Business-premises mark. Together with Fisk_ozn_nap_uredaja it forms the BrRac element of
    ''' both requests and the middle part of the file name.
    ''' </summary>
    Public Fisk_ozn_pos_pros As String     ' Fisk Config!!!
    Public Fisk_ozn_nap_uredaja As String  ' Fisk Config!!!
    '   end FISK.info Private Section

    '   FISK.MainCategory Section
    Public Fisk_fis_paragon_broj As String                  ' Broj (slovo i broj) predanog fiskalnog paragona ako ga je POS izdao radi privremene PDV oslobodjene aktivnosti (Brojcana Oznaka Bloka).
    '   end FISK.MainCategory Section

    Public Fisk_zastitni_kod As String
    Public Fisk_storno_sign As String   ' stornirano fiskalizitani racun

    ''' <summary>
    ''' Starts at -1. Neither copy method sets it, so after Get_Racun_Storno the caller has to fill
    ''' it and Fisk_racun_source_full_nr itself.
    ''' </summary>
    Public Fisk_racun_source_id As Integer                 ' storno from original source (fiscalized)
    Public Fisk_racun_source_full_nr As String

    '   FISK Payment Section
    Public Fisk_fis_np As String
    ''' <summary>
    ''' Sent as NakDost in both requests on every call, as true or false, because the element is
    ''' always written.
    ''' </summary>
    Public Fisk_naknadna_dostava As Boolean ' Oznaka naknadne dostave
    '   end FISK Payment Section

    '   FISK Result Section
    Public Fisk_fis_vrijeme_slanja As DateTime
    ''' <summary>
    ''' Filled from the Jir element of the response by Fiskalizacija_Fill_Result. When the response
    ''' has no Jir it becomes Nothing. Get_Racun_QR_Code_Link prefers it over the protective code.
    ''' </summary>
    Public Fisk_fis_jir As String
    Public Fisk_fis_vrijeme_obrade As DateTime
    ''' <summary>
    ''' Empty when the response holds neither an error code nor an error message; otherwise it holds
    ''' the formatted code and message.
    ''' </summary>
    Public Fisk_greska As String
    '   end FISK Result Section

    '   FISK NAPOJNICA
    Public Fisk_Nap_uuid As String
    Public Fisk_Nap_vrijeme_slanja As DateTime
    Public Fisk_Nap_vrijeme_obrade As DateTime
    Public Fisk_Nap_Iznos As Double
    Public Fisk_Nap_Placanje_ID As Integer
    Public Fisk_Nap_Placanje_Name As String
    Public Fisk_Nap_Placanje_MainCategory_ID As Integer
    Public Fisk_Nap_np As String
    ''' <summary>
    ''' Set by Fiskalizacija_NAPOJNICE_Fill_Result to True exactly when Fisk_Nap_greska came back
    ''' empty.
    ''' </summary>
    Public Fisk_Nap_Fiskalizirano As Boolean
    Public Fisk_Nap_NaknadnaDostava As Boolean
    Public Fisk_Nap_greska As String
    Public Fisk_Nap_Poruka As String

    '***

    Public XML_zahtjev As Xml.XmlDocument
    Public XML_zahtjev_potpisani As Xml.XmlDocument
    Public XML_zahtjev_with_SOAP As Xml.XmlDocument
    ''' <summary>
    ''' Response document that the three Fiskalizacija_XML_Dohvati* readers search by tag name. It
    ''' must be assigned before either Fill_Result method is called; otherwise the readers throw and
    ''' the Fill_Result method only logs the error.
    ''' </summary>
    Public XML_result As Xml.XmlDocument

    Public Error_Desc_Fisk As String

    ' FISK 2.0
    Public Fisk2_ID As String
    Public Fisk2_STATUS As String
    Public Fisk2_MESSAGE As String
    Public Fisk2_ERROR As String
    Public Fisk2_POSREDNIK As String

    ''' <summary>
    ''' Defaults to BEZ_FISKALIZACIJE in the constructor; no method in the class reads it.
    ''' </summary>
    Public Fisk_Type As Enum_TIP_FISKALIZACIJE

    ''' <summary>
    ''' Defaults to True. The XML builders and the rate check read
    ''' varConfig_FISKALIZACIJA.v_U_Sustavu_PDV instead of this field, so changing it does not
    ''' change the request.
    ''' </summary>
    Public U_Sustavu_PDVa As Boolean
    ''' <summary>
    ''' Rebuilt by each Recalculate_STAVKE_FOR_FISKALIZACIJA_2 as a copy of the items with three VPC
    ''' columns added. The tax recap reads rs_iznos_VPC from here, not from StavkeRacunaDTable.
    ''' </summary>
    Public StavkeRacunaDTable_Fisk2 As DataTable
    Public Fisk2_POSLOVNI_PROCES As String
    Public Fisk2_BROJ_NARUDZBENICE As String

    Public Fisk2_SIFRA_POSLOVNE_JEDINICE As String

    ' FISK 2.0 TN INFO
    Public Fisk2_Add_Doc_PDF_Link_1 As String
    Public Fisk2_Add_Doc_PDF_Link_2 As String
    Public Fisk2_Add_Doc_PDF_Link_3 As String


    ''' <summary>
    ''' Scratch values shared by the three per-item pricing methods. Each call overwrites them
    ''' completely before use, so between calls they only hold the last item processed.
    ''' </summary>
    Private var_pdv_postotak As Double
    Private var_pnp_postotak As Double

    Private var_cijena_artikla_bez_popusta As Double
    Private var_cijena_artikla As Double
    Private var_kolicina As Double
    Private var_popust As Double
    Private var_iznos_bez_popusta As Double
    Private var_iznos As Double
    Private var_pdv_iznos As Double
    Private var_pnp_iznos As Double

    ''' <summary>
    ''' Appended only while still empty, so each string keeps the obligation text of the first
    ''' matching item. Recalculate_REKAPITULACIJA_POREZA does not reset them, so after the first run
    ''' their value stays fixed.
    ''' </summary>
    Public Text_Porezne_Obveze_NEOPOREZIVO As String
    Public Text_Porezne_Obveze_PROLAZNA_STAVKA As String

    Private Cur_PDV_Postotak As Double
    Private Cur_PNP_Postotak As Double
    Private Cur_TOTAL As Double
    Private Cur_PDV As Double
    Private Cur_PNP As Double
    Private Cur_Osnovica As Double

    ''' <summary>
    ''' Gives every ID -1, every text an empty string and every total 0, and creates the recap
    ''' tables with their columns. The item table is created without columns.
    ''' </summary>
    Public Sub New()

        Try
            Me.Racun_ID = -1
            Me.Racun_Broj = -1
            Me.Nadnevak_Vrijeme = Nothing
            Me.Konobar_ID = -1
            Me.Konobar_Name = ""
            Me.Stol_ID = -1
            Me.Stol_Number = -1
            Me.Popust = 0

            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_PNP = 0
            Me.Total_Osnovica = 0
            Me.Total_Osnovica_NEOPOREZIVO = 0
            Me.Total_Osnovica_PROLAZNA_STAVKA = 0
            Me.Total_Ukupno = 0

            Me.Racun_Placanje_ID = -1
            Me.Racun_Placanje_Name = ""
            Me.Racun_Placanje_MainCategory_ID = -1

            Me.Racun_Placanje_1_ID = -1
            Me.Racun_Placanje_1_Name = ""
            ' Split amounts start at -1 rather than 0, so a copy or storno of a fresh receipt
            ' carries -1 (or +1 after negation) until a discount method or the caller sets them.
            Me.Racun_Placanje_1_IZNOS = -1

            Me.Racun_Placanje_2_ID = -1
            Me.Racun_Placanje_2_Name = ""
            Me.Racun_Placanje_2_IZNOS = -1

            Me.Racun_Placanje_3_ID = -1
            Me.Racun_Placanje_3_Name = ""
            Me.Racun_Placanje_3_IZNOS = -1

            ' .....  firma

            Me.Racun_Tvrtka_ID = -1
            Me.Racun_Tvrtka_Name = ""
            Me.Racun_Tvrtka_Address_Name = ""
            Me.Racun_Tvrtka_Address_Number = ""
            Me.Racun_Tvrtka_Mjesto_Name = ""
            Me.Racun_Tvrtka_Mjesto_PostanskiBroj = ""
            Me.Racun_Tvrtka_MB = ""
            Me.Racun_Narucitelj_ID = -1
            Me.Racun_Narucitelj_Name = ""
            Me.Racun_Narucitelj_Adresa = ""
            Me.Racun_Narucitelj_Mjesto = ""
            Me.Racun_Narucitelj_Napomena = ""
            Me.Racun_Narucitelj_OIB = ""

            Me.Napomena = ""

            '   FISKALIZACIJA
            Me.Fisk_uuid = ""
            Me.Fisk_fis_vrijeme_slanja = Nothing
            Me.Fisk_fis_vrijeme_obrade = Nothing
            Me.Fisk_fis_jir = ""
            Me.Fisk_fis_paragon_broj = ""

            Me.Fisk_ozn_pos_pros = ""
            Me.Fisk_ozn_nap_uredaja = ""
            Me.Fisk_zastitni_kod = ""
            Me.Fisk_storno_sign = ""

            Me.Fisk_racun_source_id = -1
            Me.Fisk_racun_source_full_nr = ""

            '   NAPOJNICE
            Me.Fisk_fis_np = ""

            Me.Fisk_Nap_uuid = ""
            Me.Fisk_Nap_vrijeme_slanja = Nothing
            Me.Fisk_Nap_vrijeme_obrade = Nothing
            Me.Fisk_Nap_Iznos = 0
            Me.Fisk_Nap_Placanje_ID = -1
            Me.Fisk_Nap_Placanje_Name = ""
            Me.Fisk_Nap_np = ""
            Me.Fisk_Nap_Fiskalizirano = False
            Me.Fisk_Nap_NaknadnaDostava = False

            'FISKALIZACIJA 2.0
            Me.Fisk2_ID = ""
            Me.Fisk2_STATUS = ""
            Me.Fisk2_MESSAGE = ""
            Me.Fisk2_ERROR = ""
            Me.Fisk2_BROJ_NARUDZBENICE = ""
            Me.Fisk_Type = Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE

            Me.U_Sustavu_PDVa = True


            '   DATATBALES
            Me.StavkeRacunaDTable = New DataTable

            ' All four PDV recap tables come from the same helper. The AddOrUpdate methods add
            ' rows positionally as id, type, name, obligation text, rate, base, PDV, so the
            ' helper's columns must stay in that order.
            Me.PDV_DTable = mod_datatables_empty_Get_RACUN_STAVKE_POREZI()

            Me.PDV_DTable_POREZNA_STOPA = mod_datatables_empty_Get_RACUN_STAVKE_POREZI()

            Me.PDV_DTable_NEOPOREZIVO = mod_datatables_empty_Get_RACUN_STAVKE_POREZI()

            Me.PDV_DTable_PROLAZNA_STAVKA = mod_datatables_empty_Get_RACUN_STAVKE_POREZI()

            ' Column order here must match the five positional values in
            ' PNPDtable_AddOrUpdate_Item: id, name, rate, base, PNP.
            Me.PNP_DTable = New DataTable
            Me.PNP_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            Me.PNP_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
            Me.PNP_DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            Me.PNP_DTable.Columns.Add("gpnp_osnovica", Type.GetType("System.Double"))
            Me.PNP_DTable.Columns.Add("PNP", Type.GetType("System.Double"))

            ' Has no ID column because its rows are rebuilt from scratch by each recap run and
            ' never merged.
            Me.POREZ_FULL_DTable = New DataTable
            Me.POREZ_FULL_DTable.Columns.Add("POREZ_NAME", Type.GetType("System.String"))
            Me.POREZ_FULL_DTable.Columns.Add("POREZ_POSTOTAK", Type.GetType("System.Double"))
            Me.POREZ_FULL_DTable.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
            Me.POREZ_FULL_DTable.Columns.Add("POREZ_IZNOS", Type.GetType("System.Double"))

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Builds a new receipt that reverses this one. Staff, table, seller, buyer, dates of delivery
    ''' and due date, note and payment identities are copied as they are. Amounts are multiplied by
    ''' -1. Receipt ID, number, full number, issue time, cash register and all fiscal message fields
    ''' keep the constructor defaults, so the caller must assign them. Any exception yields Nothing
    ''' instead of a partly built receipt.
    ''' </summary>
    Public Function Get_Racun_Storno() As cls_main_RACUN
        Try
            Dim tmp As New cls_main_RACUN

            tmp.Konobar_ID = Me.Konobar_ID
            tmp.Konobar_OIB = Me.Konobar_OIB
            tmp.Konobar_Oznaka = Me.Konobar_Oznaka
            tmp.Konobar_Status = Me.Konobar_Status
            tmp.Konobar_Name = Me.Konobar_Name
            tmp.Stol_ID = Me.Stol_ID
            tmp.Stol_Number = Me.Stol_Number
            tmp.Stol_Name = Me.Stol_Name
            tmp.Popust = Me.Popust

            tmp.Racun_Placanje_ID = Me.Racun_Placanje_ID
            tmp.Racun_Placanje_Name = Me.Racun_Placanje_Name
            tmp.Racun_Placanje_MainCategory_ID = Me.Racun_Placanje_MainCategory_ID
            tmp.Racun_Placanje_1_ID = Me.Racun_Placanje_1_ID
            tmp.Racun_Placanje_1_Name = Me.Racun_Placanje_1_Name
            ' Only the amounts change sign; IDs and names stay, so the reversed payment goes
            ' through the same payment types. For example, 40.00 paid by card becomes -40.00 on
            ' the same card entry.
            tmp.Racun_Placanje_1_IZNOS = Me.Racun_Placanje_1_IZNOS * (-1)
            tmp.Racun_Placanje_2_ID = Me.Racun_Placanje_2_ID
            tmp.Racun_Placanje_2_Name = Me.Racun_Placanje_2_Name
            tmp.Racun_Placanje_2_IZNOS = Me.Racun_Placanje_2_IZNOS * (-1)
            tmp.Racun_Placanje_3_ID = Me.Racun_Placanje_3_ID
            tmp.Racun_Placanje_3_Name = Me.Racun_Placanje_3_Name
            tmp.Racun_Placanje_3_IZNOS = Me.Racun_Placanje_3_IZNOS * (-1)

            tmp.Racun_Tvrtka_ID = Me.Racun_Tvrtka_ID
            tmp.Racun_Tvrtka_Name = Me.Racun_Tvrtka_Name
            tmp.Racun_Tvrtka_Address_Name = Me.Racun_Tvrtka_Address_Name
            tmp.Racun_Tvrtka_Address_Number = Me.Racun_Tvrtka_Address_Number
            tmp.Racun_Tvrtka_Mjesto_Name = Me.Racun_Tvrtka_Mjesto_Name
            tmp.Racun_Tvrtka_Mjesto_PostanskiBroj = Me.Racun_Tvrtka_Mjesto_PostanskiBroj
            tmp.Racun_Tvrtka_PorezniBroj = Me.Racun_Tvrtka_PorezniBroj
            tmp.Racun_Tvrtka_MB = Me.Racun_Tvrtka_MB
            tmp.Racun_Tvrtka_OIB = Me.Racun_Tvrtka_OIB
            tmp.Racun_Tvrtka_Sifra = Me.Racun_Tvrtka_Sifra
            tmp.Racun_Tvrtka_Drzava = Me.Racun_Tvrtka_Drzava
            tmp.Racun_Tvrtka_Email = Me.Racun_Tvrtka_Email
            tmp.Racun_Tvrtka_Kontakt_Osoba = Me.Racun_Tvrtka_Kontakt_Osoba
            tmp.Nadnevak_Dospijece = Me.Nadnevak_Dospijece
            tmp.Nadnevak_Isporuke = Me.Nadnevak_Isporuke
            tmp.Napomena = Me.Napomena

            tmp.Racun_Narucitelj_ID = Me.Racun_Narucitelj_ID
            tmp.Racun_Narucitelj_Name = Me.Racun_Narucitelj_Name
            tmp.Racun_Narucitelj_Adresa = Me.Racun_Narucitelj_Adresa
            tmp.Racun_Narucitelj_Mjesto = Me.Racun_Narucitelj_Mjesto
            tmp.Racun_Narucitelj_Napomena = Me.Racun_Narucitelj_Napomena
            tmp.Racun_Narucitelj_OIB = Me.Racun_Narucitelj_OIB

            ' Totals are negated directly rather than recalculated, so the storno matches the
            ' original to the cent: a Total_Ukupno of 128.00 becomes -128.00.
            tmp.Total_Bez_Popusta = Me.Total_Bez_Popusta * (-1)
            tmp.Total_PDV = Me.Total_PDV * (-1)
            tmp.Total_PNP = Me.Total_PNP * (-1)
            tmp.Total_Osnovica = Me.Total_Osnovica * (-1)
            tmp.Total_Osnovica_NEOPOREZIVO = Me.Total_Osnovica_NEOPOREZIVO * (-1)
            tmp.Total_Osnovica_PROLAZNA_STAVKA = Me.Total_Osnovica_PROLAZNA_STAVKA * (-1)
            tmp.Total_Ukupno = Me.Total_Ukupno * (-1)

            ' The tip amount is negated while its payment type and flags are copied.
            ' Fisk_Nap_Fiskalizirano therefore keeps the original's value until the caller resets
            ' it.
            tmp.Fisk_Nap_Iznos = Me.Fisk_Nap_Iznos * (-1)
            tmp.Fisk_Nap_Placanje_ID = Me.Fisk_Nap_Placanje_ID
            tmp.Fisk_Nap_Placanje_Name = Me.Fisk_Nap_Placanje_Name
            tmp.Fisk_Nap_Placanje_MainCategory_ID = Me.Fisk_Nap_Placanje_MainCategory_ID
            tmp.Fisk_Nap_np = Me.Fisk_Nap_np
            tmp.Fisk_Nap_Fiskalizirano = Me.Fisk_Nap_Fiskalizirano
            tmp.Fisk_Nap_NaknadnaDostava = Me.Fisk_Nap_NaknadnaDostava

            ' DataTable.Copy duplicates structure and rows, so the sign changes below affect only
            ' the new receipt's tables. POREZ_FULL_DTable and StavkeRacunaDTable_Fisk2 are not
            ' copied and stay in the state the constructor left.
            tmp.PDV_DTable = Me.PDV_DTable.Copy
            tmp.PDV_DTable_POREZNA_STOPA = Me.PDV_DTable_POREZNA_STOPA.Copy
            tmp.PDV_DTable_NEOPOREZIVO = Me.PDV_DTable_NEOPOREZIVO.Copy
            tmp.PDV_DTable_PROLAZNA_STAVKA = Me.PDV_DTable_PROLAZNA_STAVKA.Copy
            tmp.PNP_DTable = Me.PNP_DTable.Copy
            tmp.StavkeRacunaDTable = Me.StavkeRacunaDTable.Copy

            Dim row_count As Integer
            Dim i As Integer

            ' Each recap row has its base and tax negated and rounded to two decimals. A row with
            ' base 100.00 and PDV 25.00 becomes -100.00 and -25.00, so the recap still satisfies
            ' base * rate / 100 = tax.
            row_count = tmp.PDV_DTable.Rows.Count
            For i = 0 To row_count - 1
                tmp.PDV_DTable.Rows(i).Item("gpdv_osnovica") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable.Rows(i).Item("gpdv_osnovica")) * (-1), 2)
                tmp.PDV_DTable.Rows(i).Item("PDV") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable.Rows(i).Item("PDV")) * (-1), 2)
            Next

            row_count = tmp.PDV_DTable_POREZNA_STOPA.Rows.Count
            For i = 0 To row_count - 1
                tmp.PDV_DTable_POREZNA_STOPA.Rows(i).Item("gpdv_osnovica") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable_POREZNA_STOPA.Rows(i).Item("gpdv_osnovica")) * (-1), 2)
                tmp.PDV_DTable_POREZNA_STOPA.Rows(i).Item("PDV") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable_POREZNA_STOPA.Rows(i).Item("PDV")) * (-1), 2)
            Next

            row_count = tmp.PDV_DTable_NEOPOREZIVO.Rows.Count
            For i = 0 To row_count - 1
                tmp.PDV_DTable_NEOPOREZIVO.Rows(i).Item("gpdv_osnovica") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable_NEOPOREZIVO.Rows(i).Item("gpdv_osnovica")) * (-1), 2)
                tmp.PDV_DTable_NEOPOREZIVO.Rows(i).Item("PDV") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable_NEOPOREZIVO.Rows(i).Item("PDV")) * (-1), 2)
            Next

            row_count = tmp.PDV_DTable_PROLAZNA_STAVKA.Rows.Count
            For i = 0 To row_count - 1
                tmp.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("gpdv_osnovica") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("gpdv_osnovica")) * (-1), 2)
                tmp.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("PDV") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("PDV")) * (-1), 2)
            Next

            row_count = tmp.PNP_DTable.Rows.Count
            For i = 0 To row_count - 1
                tmp.PNP_DTable.Rows(i).Item("gpnp_osnovica") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PNP_DTable.Rows(i).Item("gpnp_osnovica")) * (-1), 2)
                tmp.PNP_DTable.Rows(i).Item("PNP") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.PNP_DTable.Rows(i).Item("PNP")) * (-1), 2)
            Next
            ' On items the quantity is negated and kept to three decimals, and all amount columns
            ' to two. Unit prices, rs_cijena and rs_cijena_bez_popusta, stay positive, so 3 ×
            ' 10.00 = 30.00 becomes -3 × 10.00 = -30.00.
            row_count = tmp.StavkeRacunaDTable.Rows.Count
            For i = 0 To row_count - 1
                tmp.StavkeRacunaDTable.Rows(i).Item("rs_kolicina") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.StavkeRacunaDTable.Rows(i).Item("rs_kolicina")) * (-1), 3)
                tmp.StavkeRacunaDTable.Rows(i).Item("rs_iznos") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.StavkeRacunaDTable.Rows(i).Item("rs_iznos")) * (-1), 2)
                tmp.StavkeRacunaDTable.Rows(i).Item("rs_pdv") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.StavkeRacunaDTable.Rows(i).Item("rs_pdv")) * (-1), 2)
                tmp.StavkeRacunaDTable.Rows(i).Item("rs_pnp") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.StavkeRacunaDTable.Rows(i).Item("rs_pnp")) * (-1), 2)

                tmp.StavkeRacunaDTable.Rows(i).Item("rs_iznos_bez_popusta") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(tmp.StavkeRacunaDTable.Rows(i).Item("rs_iznos_bez_popusta")) * (-1), 2)
            Next

            Return tmp

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Makes a field-by-field duplicate that keeps the receipt's identity and fiscal results: JIR,
    ''' protective code, message IDs and tip state. Unlike Get_Racun_Storno it has no Try block, so
    ''' a missing table makes the .Copy calls throw to the caller. Fisk_greska,
    ''' Fisk_racun_source_full_nr, the Fisk2 fields and the XML documents are not carried over.
    ''' </summary>
    Public Function Get_Racun_Copy() As cls_main_RACUN
        Dim tmp As New cls_main_RACUN

        tmp.Racun_ID = Me.Racun_ID
        tmp.Racun_Broj = Me.Racun_Broj
        tmp.Racun_Full_Nr = Me.Racun_Full_Nr
        tmp.Nadnevak_Vrijeme = Me.Nadnevak_Vrijeme
        tmp.Nadnevak_Dan = Me.Nadnevak_Dan

        tmp.Konobar_ID = Me.Konobar_ID
        tmp.Konobar_OIB = Me.Konobar_OIB
        tmp.Konobar_Oznaka = Me.Konobar_Oznaka
        tmp.Konobar_Status = Me.Konobar_Status
        tmp.Konobar_Name = Me.Konobar_Name
        tmp.Stol_ID = Me.Stol_ID
        tmp.Stol_Number = Me.Stol_Number
        tmp.Stol_Name = Me.Stol_Name
        ' Cash register ID and name come from the global varConfig_KASA_INFO, not from this
        ' receipt. The copy therefore reflects the register running the code.
        tmp.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
        tmp.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
        tmp.Popust = Me.Popust

        tmp.Racun_Placanje_ID = Me.Racun_Placanje_ID
        tmp.Racun_Placanje_Name = Me.Racun_Placanje_Name
        tmp.Racun_Placanje_MainCategory_ID = Me.Racun_Placanje_MainCategory_ID
        tmp.Racun_Placanje_1_ID = Me.Racun_Placanje_1_ID
        tmp.Racun_Placanje_1_Name = Me.Racun_Placanje_1_Name
        tmp.Racun_Placanje_1_IZNOS = Me.Racun_Placanje_1_IZNOS
        tmp.Racun_Placanje_2_ID = Me.Racun_Placanje_2_ID
        tmp.Racun_Placanje_2_Name = Me.Racun_Placanje_2_Name
        tmp.Racun_Placanje_2_IZNOS = Me.Racun_Placanje_2_IZNOS
        tmp.Racun_Placanje_3_ID = Me.Racun_Placanje_3_ID
        tmp.Racun_Placanje_3_Name = Me.Racun_Placanje_3_Name
        tmp.Racun_Placanje_3_IZNOS = Me.Racun_Placanje_3_IZNOS

        tmp.Racun_Tvrtka_ID = Me.Racun_Tvrtka_ID
        tmp.Racun_Tvrtka_Name = Me.Racun_Tvrtka_Name
        tmp.Racun_Tvrtka_Address_Name = Me.Racun_Tvrtka_Address_Name
        tmp.Racun_Tvrtka_Address_Number = Me.Racun_Tvrtka_Address_Number
        tmp.Racun_Tvrtka_Mjesto_Name = Me.Racun_Tvrtka_Mjesto_Name
        tmp.Racun_Tvrtka_Mjesto_PostanskiBroj = Me.Racun_Tvrtka_Mjesto_PostanskiBroj
        tmp.Racun_Tvrtka_PorezniBroj = Me.Racun_Tvrtka_PorezniBroj
        tmp.Racun_Tvrtka_MB = Me.Racun_Tvrtka_MB
        tmp.Racun_Tvrtka_OIB = Me.Racun_Tvrtka_OIB
        tmp.Racun_Tvrtka_Sifra = Me.Racun_Tvrtka_Sifra
        tmp.Racun_Tvrtka_Drzava = Me.Racun_Tvrtka_Drzava
        tmp.Racun_Tvrtka_Email = Me.Racun_Tvrtka_Email
        tmp.Racun_Tvrtka_Kontakt_Osoba = Me.Racun_Tvrtka_Kontakt_Osoba
        tmp.Nadnevak_Dospijece = Me.Nadnevak_Dospijece
        tmp.Nadnevak_Isporuke = Me.Nadnevak_Isporuke
        tmp.Napomena = Me.Napomena

        tmp.Racun_Narucitelj_ID = Me.Racun_Narucitelj_ID
        tmp.Racun_Narucitelj_Name = Me.Racun_Narucitelj_Name
        tmp.Racun_Narucitelj_Adresa = Me.Racun_Narucitelj_Adresa
        tmp.Racun_Narucitelj_Mjesto = Me.Racun_Narucitelj_Mjesto
        tmp.Racun_Narucitelj_Napomena = Me.Racun_Narucitelj_Napomena
        tmp.Racun_Narucitelj_OIB = Me.Racun_Narucitelj_OIB

        tmp.Total_Bez_Popusta = Me.Total_Bez_Popusta
        tmp.Total_PDV = Me.Total_PDV
        tmp.Total_PNP = Me.Total_PNP
        tmp.Total_Osnovica = Me.Total_Osnovica
        tmp.Total_Osnovica_NEOPOREZIVO = Me.Total_Osnovica_NEOPOREZIVO
        tmp.Total_Osnovica_PROLAZNA_STAVKA = Me.Total_Osnovica_PROLAZNA_STAVKA
        tmp.Total_Ukupno = Me.Total_Ukupno

        tmp.Fisk_uuid = Me.Fisk_uuid
        tmp.Fisk_fis_vrijeme_slanja = Me.Fisk_fis_vrijeme_slanja
        tmp.Fisk_fis_vrijeme_obrade = Me.Fisk_fis_vrijeme_obrade
        tmp.Fisk_fis_jir = Me.Fisk_fis_jir
        tmp.Fisk_fis_paragon_broj = Me.Fisk_fis_paragon_broj

        tmp.Fisk_ozn_pos_pros = Me.Fisk_ozn_pos_pros
        tmp.Fisk_ozn_nap_uredaja = Me.Fisk_ozn_nap_uredaja
        tmp.Fisk_zastitni_kod = Me.Fisk_zastitni_kod

        tmp.Fisk_naknadna_dostava = Me.Fisk_naknadna_dostava
        tmp.Fisk_storno_sign = Me.Fisk_storno_sign
        tmp.Fisk_racun_source_id = Me.Fisk_racun_source_id

        tmp.Fisk_Nap_uuid = Me.Fisk_Nap_uuid
        tmp.Fisk_Nap_vrijeme_slanja = Me.Fisk_Nap_vrijeme_slanja
        tmp.Fisk_Nap_vrijeme_obrade = Me.Fisk_Nap_vrijeme_obrade
        tmp.Fisk_Nap_Iznos = Me.Fisk_Nap_Iznos
        tmp.Fisk_Nap_Placanje_ID = Me.Fisk_Nap_Placanje_ID
        tmp.Fisk_Nap_Placanje_Name = Me.Fisk_Nap_Placanje_Name
        tmp.Fisk_Nap_Placanje_MainCategory_ID = Me.Fisk_Nap_Placanje_MainCategory_ID
        tmp.Fisk_Nap_np = Me.Fisk_Nap_np
        tmp.Fisk_Nap_Fiskalizirano = Me.Fisk_Nap_Fiskalizirano
        tmp.Fisk_Nap_NaknadnaDostava = Me.Fisk_Nap_NaknadnaDostava

        tmp.Fisk_fis_np = Me.Fisk_fis_np

        ' Deep copies of the recap and item tables, so later edits to the copy do not touch this
        ' receipt.
        tmp.PDV_DTable = Me.PDV_DTable.Copy
        tmp.PDV_DTable_POREZNA_STOPA = Me.PDV_DTable_POREZNA_STOPA.Copy
        tmp.PDV_DTable_NEOPOREZIVO = Me.PDV_DTable_NEOPOREZIVO.Copy
        tmp.PDV_DTable_PROLAZNA_STAVKA = Me.PDV_DTable_PROLAZNA_STAVKA.Copy
        tmp.PNP_DTable = Me.PNP_DTable.Copy
        tmp.StavkeRacunaDTable = Me.StavkeRacunaDTable.Copy
        Return tmp
    End Function
    ''' <summary>
    ''' Counts how many of the three payment slots have a name. Because VB compares Nothing equal to
    ''' "", an unset name counts as empty, so a fresh receipt returns 0 and two filled slots return
    ''' 2.
    ''' </summary>
    Public Function GetNumberOfpPayTypes() As Integer
        Try
            Dim counter As Integer
            If Racun_Placanje_1_Name <> "" Then
                counter = counter + 1
            End If

            If Racun_Placanje_2_Name <> "" Then
                counter = counter + 1
            End If

            If Racun_Placanje_3_Name <> "" Then
                counter = counter + 1
            End If
            Return counter


        Catch ex As Exception
            ' Only reached on an unexpected exception, and then reports one payment type.
            Return 1
        End Try
    End Function
    ''' <summary>
    ''' Returns "" when the tax data is consistent, otherwise the first error message found. The
    ''' checks run in order: rate against VAT status when configured, each PDV row's formula, each
    ''' PNP row's formula, recap sum against Total_Ukupno, then one rate type per receipt. An
    ''' exception returns its message, so callers can treat any non-empty result as failure.
    ''' </summary>
    Public Function Fiskalizacija_Check_Errors() As String
        Try
            Dim i As Integer
            Dim i_daco As Integer

            Dim pdv_type As Integer
            Dim pdv_stopa As Double
            Dim pdv_osnovica As Double
            Dim pdv_iznos As Double

            Dim pnp_stopa As Double
            Dim pnp_osnovica As Double
            Dim pnp_iznos As Double

            Dim pdv_formula_stopa As Double
            Dim pnp_formula_stopa As Double

            Dim row_count As Integer
            Dim Ukupno_OSNOVICA As Double
            Dim Ukupno_PDV As Double
            Dim Ukupno_PNP As Double
            Dim Ukupno_FINAL_CHECK As Double

            Dim IsEqual As Boolean
            Ukupno_OSNOVICA = 0
            Ukupno_PDV = 0
            Ukupno_PNP = 0
            Ukupno_FINAL_CHECK = 0

            row_count = Me.PDV_DTable.Rows.Count
            If row_count <> 0 Then
                For i = 0 To row_count - 1
                    pdv_type = mod_convert_data_DB_To_APP_Get_INTEGER(Me.PDV_DTable.Rows(i).Item("gpdv_type"))
                    pdv_stopa = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_postotak"))
                    pdv_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_osnovica"))
                    pdv_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("PDV"))

                    ' Applies only when the configuration enables the PDV group check, and only to
                    ' type 1 rows. In the VAT system a 0% rate is rejected; outside it any
                    ' non-zero rate is rejected.
                    If varConfig_RAD_OSNOVNO.varConfig_FISKALIZACIJA_PROVJERA_PDV_GRUPA Then
                        If pdv_type = 1 Then
                            If mod_public_ROUND_DOUBLE(pdv_stopa, 2) = 0.0 And varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                                Return "Greška u porezima. Subjekt je u sustavu PDV-a, a račun sadrži stopu PDV-a koja je 0(%)."
                            ElseIf mod_public_ROUND_DOUBLE(pdv_stopa, 2) <> 0.0 And varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = False Then
                                Return "Greška u porezima. Subjekt nije u sustavu PDV-a, a račun sadrži stopu PDV-a koja nije 0(%)."
                            End If
                        End If
                    End If

                    ' Recomputes the tax from base and rate and compares it with the stored tax
                    ' within IsNumberEqual's tolerance. For example, base 100.00 at 25% gives
                    ' 25.00, so a stored PDV of 25.01 passes on a receipt with one item.
                    pdv_formula_stopa = mod_public_ROUND_DOUBLE(pdv_osnovica * pdv_stopa / 100, 2)
                    Ukupno_PDV = mod_public_ROUND_DOUBLE(Ukupno_PDV + pdv_iznos, 2)
                    Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(Ukupno_OSNOVICA + pdv_osnovica, 2)
                    IsEqual = IsNumberEqual(pdv_iznos, pdv_formula_stopa)
                    If IsEqual = False Then
                        Return "Greška u poreznoj formuli za PDV porez."

                    End If
                Next i
            End If

            row_count = Me.PNP_DTable.Rows.Count
            If row_count <> 0 Then
                For i = 0 To row_count - 1
                    pnp_stopa = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_postotak"))
                    pnp_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_osnovica"))
                    pnp_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("PNP"))
                    pnp_formula_stopa = mod_public_ROUND_DOUBLE(pnp_osnovica * pnp_stopa / 100, 2)
                    Ukupno_PNP = mod_public_ROUND_DOUBLE(Ukupno_PNP + pnp_iznos, 2)
                    IsEqual = IsNumberEqual(pnp_iznos, pnp_formula_stopa)
                    If IsEqual = False Then
                        Return "Greška u poreznoj formuli za PNP porez."
                    End If
                Next i
            End If

            ' Sums every PDV recap base, of every type, plus all PDV and PNP. With bases 100.00,
            ' PDV 25.00 and PNP 3.00 the check value is 128.00, which must match Total_Ukupno
            ' within the tolerance.
            Ukupno_FINAL_CHECK = mod_public_ROUND_DOUBLE(Ukupno_OSNOVICA + Ukupno_PDV + Ukupno_PNP, 2)
            IsEqual = IsNumberEqual(Ukupno_FINAL_CHECK, Total_Ukupno)
            If IsEqual = False Then
                Return "Greška u poreznoj formuli za ukupne vrijednosti računa."
            End If

            ' Walks the recap and remembers the first non-pass-through type. Type 4 rows are
            ' skipped, so types 1, 4, 1 pass, while 1 then 2 returns the message about mixed rate
            ' types.
            Dim current As Integer = -1
            i_daco = -1
            For Each row As DataRow In PDV_DTable.Rows

                i_daco = mod_convert_data_DB_To_APP_Get_INTEGER(row("gpdv_type"))

                If i_daco = 4 Then
                    Continue For ' ako je prolazna stavka, onda izađi iz provjere!
                End If

                If current <> -1 Then
                    If current <> i_daco Then
                        Return "Akcija nije dozvoljena! Račun ne smije sadržavati više tipova poreznih stopa!"
                    End If
                End If
                current = i_daco
            Next

            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Treats two amounts as equal when their rounded absolute difference is at most 0.01 per item
    ''' row. The allowed drift thus grows with the number of items, each of which was rounded
    ''' separately.
    ''' </summary>
    Private Function IsNumberEqual(ByVal in_num1 As Double, ByVal in_num2 As Double) As Boolean
        Dim tmp As Double

        tmp = Math.Abs(mod_public_ROUND_DOUBLE(in_num1 - in_num2, 2))

        Dim rows_count As Integer = Me.StavkeRacunaDTable.Rows.Count

        ' With 3 item rows the limit is 0.03, so 25.00 and 25.02 are equal and 25.00 and 25.04 are
        ' not. With an empty item table the limit is 0, so only an exact match after rounding
        ' passes.
        If tmp > rows_count * 0.01 Then
            Return False
        Else
            Return True
        End If


    End Function
    ''' <summary>
    ''' Builds "RN_" + premises mark + "_" + device mark + "_" + receipt number padded to eight
    ''' digits. The name depends on Racun_Broj, not Racun_ID. On an exception the message text is
    ''' returned in place of a name.
    ''' </summary>
    Public Function Get_racun_FileName() As String
        Try
            Dim Broj_Racuna_String As String
            Broj_Racuna_String = Racun_Broj.ToString
            ' Left-pads with zeros until eight characters: 123 becomes "00000123", while a number
            ' of nine or more digits stays as it is.
            While Broj_Racuna_String.Length < 8
                Broj_Racuna_String = "0" + Broj_Racuna_String
            End While


            Dim filestr As String
            'FISK2.0
            filestr = "RN_" + Fisk_ozn_pos_pros + "_" + Fisk_ozn_nap_uredaja + "_" + Broj_Racuna_String
            Return filestr


        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Builds the receipt-check link from the tax authority's public address. The identifier is
    ''' jir= when a JIR exists, otherwise zki= with the protective code, and the link also carries
    ''' the issue time and the amount in cents. With neither code it returns "", so callers can skip
    ''' printing a QR code.
    ''' </summary>
    Public Function Get_Racun_QR_Code_Link() As String
        Dim Qrcode_Link As String = ""

        'FISK 2.0

        Dim UKUPNO_STRING As String
        ' A fresh NumberFormatInfo is created here, so setting its separators does not change the
        ' shared culture. The format "0.00" then always yields exactly two decimals.
        Dim formatInfo As System.Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("hr-HR", False).NumberFormat
        formatInfo.NumberDecimalSeparator = ","
        formatInfo.NumberGroupSeparator = ""
        formatInfo.NumberDecimalDigits = 2

        Qrcode_Link = "https://porezna.gov.hr/rn?"

        If Fisk_fis_jir <> "" Then
            Qrcode_Link = Qrcode_Link + "jir=" + Fisk_fis_jir
        ElseIf Fisk_zastitni_kod <> "" Then
            Qrcode_Link = Qrcode_Link + "zki=" + Fisk_zastitni_kod
        Else
            Return ""
        End If

        ' The separators are stripped after formatting, so the amount becomes whole cents: 1234.5
        ' formats as "1234,50" and is sent as izn=123450.
        UKUPNO_STRING = Total_Ukupno.ToString("0.00", formatInfo)
        UKUPNO_STRING = UKUPNO_STRING.Replace(",", "")
        UKUPNO_STRING = UKUPNO_STRING.Replace(".", "")


        ' The time is written as year, month, day, underscore, hours and minutes, so 2:05 PM on a
        ' given day ends in _1405.
        Qrcode_Link = Qrcode_Link + "&datv=" + Nadnevak_Vrijeme.ToString("yyyyMMdd_HHmm")
        Qrcode_Link = Qrcode_Link + "&izn=" + UKUPNO_STRING

        Return Qrcode_Link

    End Function
    ''' <summary>
    ''' Serialises the receipt into a RacunZahtjev document by string concatenation and returns it
    ''' parsed. The header needs Fisk_uuid and Fisk_fis_vrijeme_slanja, and the body needs the
    ''' protective code, payment method and operator OIB, all set beforehand. Field values are
    ''' inserted without escaping, so a value holding "&lt;" or "&amp;" makes LoadXml fail. The
    ''' failure is rethrown with the fisk_msg_Error_XML prefix.
    ''' </summary>
    Public Function Fiskalizacija_XML_Get() As Xml.XmlDocument
        Try


            Dim i As Integer
            Dim pdv_stopa As Double
            Dim pdv_osnovica As Double
            Dim pdv_iznos As Double

            Dim pnp_stopa As Double
            Dim pnp_osnovica As Double
            Dim pnp_iznos As Double

            Dim XMLDOC As New Xml.XmlDocument
            Dim xmlns As String = ""

            ' ZAHTJEV
            'FISK 2.0
            xmlns = xmlns + "<tns:RacunZahtjev Id=""NR" + CStr(Racun_ID) + """ "
            xmlns += "xmlns:tns=""http://www.apis-it.hr/fin/2012/types/f73"" "
            xmlns += "xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" "
            xmlns += "xsi:schemaLocation=""http://www.apis-it.hr/fin/2012/types/f73 ../schema/FiskalizacijaSchema.xsd"">"


            xmlns += "<tns:Zaglavlje>"
            xmlns += "<tns:IdPoruke>" + Fisk_uuid + "</tns:IdPoruke>"
            xmlns += "<tns:DatumVrijeme>" + mod_fiskalizacija_WebService_Get_String_FROM_DATE_TIME(Fisk_fis_vrijeme_slanja) + "</tns:DatumVrijeme>"
            xmlns += "</tns:Zaglavlje>"

            ' ... ... .. .. ... ... .. .. ... ... .. .. RACUN START

            xmlns += "<tns:Racun>"

            ' Seller OIB comes from licence configuration, not from Racun_Tvrtka_OIB, which is
            ' reserved for the recipient element further down.
            xmlns += "<tns:Oib>" + varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB + "</tns:Oib>"
            If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                xmlns += "<tns:USustPdv>true</tns:USustPdv>"
            Else
                xmlns += "<tns:USustPdv>false</tns:USustPdv>"
            End If
            xmlns += "<tns:DatVrijeme>" + mod_fiskalizacija_WebService_Get_String_FROM_DATE_TIME(Nadnevak_Vrijeme) + "</tns:DatVrijeme>"
            xmlns += "<tns:OznSlijed>" + varConfig_FISKALIZACIJA.v_Slijednost + "</tns:OznSlijed>"

            xmlns += "<tns:BrRac>"
            xmlns += "<tns:BrOznRac>" + Racun_Broj.ToString + "</tns:BrOznRac>"
            xmlns += "<tns:OznPosPr>" + Fisk_ozn_pos_pros + "</tns:OznPosPr>"
            xmlns += "<tns:OznNapUr>" + Fisk_ozn_nap_uredaja + "</tns:OznNapUr>"
            xmlns += "</tns:BrRac>"

            ' ...  PDV START
            If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                Dim row_count As Integer
                row_count = PDV_DTable.Rows.Count
                If row_count <> 0 Then
                    xmlns += "<tns:Pdv>"
                    For i = 0 To row_count - 1
                        pdv_stopa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_postotak"))
                        pdv_osnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_osnovica"))
                        pdv_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("PDV"))

                        xmlns += "<tns:Porez>"
                        xmlns += "<tns:Stopa>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pdv_stopa) + "</tns:Stopa>"
                        xmlns += "<tns:Osnovica>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pdv_osnovica) + "</tns:Osnovica>"
                        xmlns += "<tns:Iznos>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pdv_iznos) + "</tns:Iznos>"
                        xmlns += "</tns:Porez>"
                    Next
                    xmlns += "</tns:Pdv>"
                End If
            End If
            ' ...  PDV END

            ' ...  PNP START
            Dim row_count_pnp As Integer
            ' The Pnp section depends only on PNP_DTable having rows, regardless of VAT status.
            row_count_pnp = PNP_DTable.Rows.Count
            If row_count_pnp <> 0 Then
                xmlns += "<tns:Pnp>"
                For i = 0 To row_count_pnp - 1
                    pnp_stopa = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_postotak"))
                    pnp_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_osnovica"))
                    pnp_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("PNP"))

                    xmlns += "<tns:Porez>"
                    xmlns += "<tns:Stopa>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pnp_stopa) + "</tns:Stopa>"
                    xmlns += "<tns:Osnovica>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pnp_osnovica) + "</tns:Osnovica>"
                    xmlns += "<tns:Iznos>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pnp_iznos) + "</tns:Iznos>"
                    xmlns += "</tns:Porez>"
                Next
                xmlns += "</tns:Pnp>"
            End If
            ' ...  PNP END

            xmlns += "<tns:IznosUkupno>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(Total_Ukupno) + "</tns:IznosUkupno>"
            xmlns += "<tns:NacinPlac>" + Fisk_fis_np + "</tns:NacinPlac>"
            xmlns += "<tns:OibOper>" + Konobar_OIB + "</tns:OibOper>"

            'TAG <tns:NakDost> OBAVEZAN za fiskalizaciju čak i ako je false !!!
            xmlns += "<tns:ZastKod>" + Fisk_zastitni_kod + "</tns:ZastKod>"
            ' NakDost is written on every call as true or false, while ParagonBrRac and
            ' OibPrimateljaRacuna are added only when their fields are non-empty.
            If Fisk_naknadna_dostava = True Then
                xmlns += "<tns:NakDost>true</tns:NakDost>"
            Else
                xmlns += "<tns:NakDost>false</tns:NakDost>"
            End If

            If Fisk_fis_paragon_broj <> "" Then
                xmlns += "<tns:ParagonBrRac>" + Fisk_fis_paragon_broj + "</tns:ParagonBrRac>"
            End If
            If Racun_Tvrtka_OIB <> "" Then
                xmlns += "<tns:OibPrimateljaRacuna>" + Racun_Tvrtka_OIB + "</tns:OibPrimateljaRacuna>"
            End If


            xmlns += "</tns:Racun>"

            xmlns += "</tns:RacunZahtjev>"


            ' Parsing the built string both checks that it is well formed and produces the
            ' returned document; a malformed value fails here.
            XMLDOC.LoadXml(xmlns)
            Return (XMLDOC)

        Catch ex As Exception
            Throw New Exception(fisk_msg_Error_XML + " " + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Copies processing time, error text and JIR from XML_result into the receipt's fields, in
    ''' that order. If one reader throws, the ones after it are skipped and the error is only
    ''' logged, so the remaining fields keep their earlier values.
    ''' </summary>
    Public Sub Fiskalizacija_Fill_Result()
        Try
            Fisk_fis_vrijeme_obrade = Fiskalizacija_XML_DohvatiVrijemeObrade()
            Fisk_greska = Fiskalizacija_XML_DohvatiGresku()
            Fisk_fis_jir = Fiskalizacija_XML_DohvatiJIR()
        Catch ex As Exception
            mod_log_ErrorFileWrite("77090221" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ' ... RACUN ERROR
    Private Function Fiskalizacija_XML_DohvatiGresku() As String
        ' GetElementsByTagName matches qualified names, so the response must use the tns prefix
        ' for SifraGreske and PorukaGreske; only the first match of each is read.
        Try
            Dim NodeList_GreskaSifra As Xml.XmlNodeList
            Dim NodeList_GreskaPoruka As Xml.XmlNodeList
            NodeList_GreskaSifra = XML_result.GetElementsByTagName("tns:SifraGreske")
            NodeList_GreskaPoruka = XML_result.GetElementsByTagName("tns:PorukaGreske")

            Dim Sifra As String
            Dim Poruka As String
            Sifra = ""
            Poruka = ""
            If NodeList_GreskaSifra.Count <> 0 Then
                Sifra = NodeList_GreskaSifra.Item(0).InnerText
            End If
            If NodeList_GreskaPoruka.Count <> 0 Then
                Poruka = NodeList_GreskaPoruka.Item(0).InnerText
            End If
            Dim result As String
            ' An empty result means no error was reported. With code s001 and message m the result
            ' is fisk_msg_Error + " (s001) - m".
            If Sifra = "" And Poruka = "" Then
                result = ""
            Else
                result = fisk_msg_Error + " (" + Sifra + ") - " + Poruka
            End If

            Return result
        Catch ex As Exception
            Throw New Exception(fisk_msg_Error_GettingError + " " + fisk_msg_Error + " " + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the first tns:DatumVrijeme in the response and converts it with
    ''' mod_fiskalizacija_Get_DATE_From_XML. When the tag is absent it returns DateTime.MinValue.
    ''' </summary>
    Private Function Fiskalizacija_XML_DohvatiVrijemeObrade() As DateTime
        Try
            Dim VrijemeObrade As DateTime
            VrijemeObrade = Nothing
            Dim NodeList_VrijemeObrade As Xml.XmlNodeList
            Dim str_vrijeme_obrade As String

            NodeList_VrijemeObrade = Me.XML_result.GetElementsByTagName("tns:DatumVrijeme")
            If NodeList_VrijemeObrade.Count <> 0 Then
                str_vrijeme_obrade = NodeList_VrijemeObrade.Item(0).InnerText
                VrijemeObrade = mod_fiskalizacija_Get_DATE_From_XML(str_vrijeme_obrade)
            End If

            Return VrijemeObrade
        Catch ex As Exception
            Throw New Exception(fisk_msg_Error_GettingVrijemeObrade + " " + fisk_msg_Error + " " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the text of the first tns:Jir element, or Nothing when the response has none. The
    ''' caller stores that Nothing in Fisk_fis_jir.
    ''' </summary>
    Private Function Fiskalizacija_XML_DohvatiJIR() As String
        Try
            Dim JIR As String
            JIR = Nothing

            Dim NodeList_JIR As Xml.XmlNodeList

            NodeList_JIR = Me.XML_result.GetElementsByTagName("tns:Jir")
            If NodeList_JIR.Count <> 0 Then
                JIR = NodeList_JIR(0).InnerText
            End If

            Return JIR
        Catch ex As Exception
            Throw New Exception(fisk_msg_Error_GettingJIR + " " + fisk_msg_Error + " " + ex.Message)
        End Try
    End Function

    ' NAPOJNICE 
    Private Function Fiskalizacija_XML_Napojnica_DohvatiPoruku() As String
        ' Same shape as the error reader, but for SifraPoruke and Poruka, and with the same
        ' fisk_msg_Error prefix on any found message.
        Try
            Dim NodeList_PorukaSifra As Xml.XmlNodeList
            Dim NodeList_PorukaTekst As Xml.XmlNodeList
            NodeList_PorukaSifra = XML_result.GetElementsByTagName("tns:SifraPoruke")
            NodeList_PorukaTekst = XML_result.GetElementsByTagName("tns:Poruka")

            Dim Sifra As String
            Dim Poruka As String
            Sifra = ""
            Poruka = ""
            If NodeList_PorukaSifra.Count <> 0 Then
                Sifra = NodeList_PorukaSifra.Item(0).InnerText
            End If
            If NodeList_PorukaTekst.Count <> 0 Then
                Poruka = NodeList_PorukaTekst.Item(0).InnerText
            End If
            Dim result As String
            If Sifra = "" And Poruka = "" Then
                result = ""
            Else
                result = fisk_msg_Error + " (" + Sifra + ") - " + Poruka
            End If

            Return result
        Catch ex As Exception
            Throw New Exception(fisk_msg_Error_GettingError + " " + fisk_msg_Error + " " + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a NapojnicaZahtjev that repeats the receipt body of Fiskalizacija_XML_Get without
    ''' OibPrimateljaRacuna and appends a Napojnica element with the tip amount and tip payment
    ''' method. The header uses the tip's own message ID and send time, while number, date and
    ''' protective code come from the receipt, so the receipt fields must still be filled.
    ''' </summary>
    Public Function Fiskalizacija_NAPOJNICE_XML_Get() As Xml.XmlDocument
        Try
            Dim i As Integer
            Dim pdv_stopa As Double
            Dim pdv_osnovica As Double
            Dim pdv_iznos As Double

            Dim pnp_stopa As Double
            Dim pnp_osnovica As Double
            Dim pnp_iznos As Double

            Dim XMLDOC As New Xml.XmlDocument
            Dim xmlns As String = ""

            ' ZAHTJEV
            xmlns = xmlns + "<tns:NapojnicaZahtjev Id=""NR" + CStr(Racun_ID) + """ "
            xmlns += "xmlns:tns=""http://www.apis-it.hr/fin/2012/types/f73"" "
            xmlns += "xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" "
            xmlns += "xsi:schemaLocation=""http://www.apis-it.hr/fin/2012/types/f73 ../schema/FiskalizacijaSchema.xsd"">"

            xmlns += "<tns:Zaglavlje>"
            ' Fisk_Nap_uuid and Fisk_Nap_vrijeme_slanja identify the tip message separately from
            ' the receipt's original request.
            xmlns += "<tns:IdPoruke>" + Fisk_Nap_uuid + "</tns:IdPoruke>"
            xmlns += "<tns:DatumVrijeme>" + mod_fiskalizacija_WebService_Get_String_FROM_DATE_TIME(Fisk_Nap_vrijeme_slanja) + "</tns:DatumVrijeme>"
            xmlns += "</tns:Zaglavlje>"

            ' ... ... .. .. ... ... .. .. ... ... .. .. RACUN START

            xmlns += "<tns:Racun>"

            xmlns += "<tns:Oib>" + varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB + "</tns:Oib>"
            If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                xmlns += "<tns:USustPdv>true</tns:USustPdv>"
            Else
                xmlns += "<tns:USustPdv>false</tns:USustPdv>"
            End If
            xmlns += "<tns:DatVrijeme>" + mod_fiskalizacija_WebService_Get_String_FROM_DATE_TIME(Nadnevak_Vrijeme) + "</tns:DatVrijeme>"
            xmlns += "<tns:OznSlijed>" + varConfig_FISKALIZACIJA.v_Slijednost + "</tns:OznSlijed>"

            xmlns += "<tns:BrRac>"
            xmlns += "<tns:BrOznRac>" + Racun_Broj.ToString + "</tns:BrOznRac>"
            xmlns += "<tns:OznPosPr>" + Fisk_ozn_pos_pros + "</tns:OznPosPr>"
            xmlns += "<tns:OznNapUr>" + Fisk_ozn_nap_uredaja + "</tns:OznNapUr>"
            xmlns += "</tns:BrRac>"

            ' ...  PDV START
            If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then
                Dim row_count As Integer
                row_count = PDV_DTable.Rows.Count
                If row_count <> 0 Then
                    xmlns += "<tns:Pdv>"
                    For i = 0 To row_count - 1
                        pdv_stopa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_postotak"))
                        pdv_osnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_osnovica"))
                        pdv_iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("PDV"))

                        xmlns += "<tns:Porez>"
                        xmlns += "<tns:Stopa>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pdv_stopa) + "</tns:Stopa>"
                        xmlns += "<tns:Osnovica>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pdv_osnovica) + "</tns:Osnovica>"
                        xmlns += "<tns:Iznos>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pdv_iznos) + "</tns:Iznos>"
                        xmlns += "</tns:Porez>"
                    Next
                    xmlns += "</tns:Pdv>"
                End If
            End If
            ' ...  PDV END

            ' ...  PNP START
            Dim row_count_pnp As Integer
            row_count_pnp = PNP_DTable.Rows.Count
            If row_count_pnp <> 0 Then
                xmlns += "<tns:Pnp>"
                For i = 0 To row_count_pnp - 1
                    pnp_stopa = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_postotak"))
                    pnp_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_osnovica"))
                    pnp_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("PNP"))

                    xmlns += "<tns:Porez>"
                    xmlns += "<tns:Stopa>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pnp_stopa) + "</tns:Stopa>"
                    xmlns += "<tns:Osnovica>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pnp_osnovica) + "</tns:Osnovica>"
                    xmlns += "<tns:Iznos>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(pnp_iznos) + "</tns:Iznos>"
                    xmlns += "</tns:Porez>"
                Next
                xmlns += "</tns:Pnp>"
            End If
            ' ...  PNP END


            xmlns += "<tns:IznosUkupno>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(Total_Ukupno) + "</tns:IznosUkupno>"
            xmlns += "<tns:NacinPlac>" + Fisk_fis_np + "</tns:NacinPlac>"

            xmlns += "<tns:OibOper>" + Konobar_OIB + "</tns:OibOper>"

            'TAG <tns:NakDost> OBAVEZAN za fiskalizaciju čak i ako je false !!!
            xmlns += "<tns:ZastKod>" + Fisk_zastitni_kod + "</tns:ZastKod>"
            If Fisk_naknadna_dostava = True Then
                xmlns += "<tns:NakDost>true</tns:NakDost>"
            Else
                xmlns += "<tns:NakDost>false</tns:NakDost>"
            End If

            If Fisk_fis_paragon_broj <> "" Then
                xmlns += "<tns:ParagonBrRac>" + Fisk_fis_paragon_broj + "</tns:ParagonBrRac>"
            End If

            ' Fisk_Nap_np is inserted as given, and the amount goes through the same
            ' double-to-string helper as the tax amounts.
            xmlns += "<tns:Napojnica>"
            xmlns += "<tns:iznosNapojnice>" + mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(Fisk_Nap_Iznos) + "</tns:iznosNapojnice>"
            xmlns += "<tns:nacinPlacanjaNapojnice>" + Fisk_Nap_np + "</tns:nacinPlacanjaNapojnice>"
            xmlns += "</tns:Napojnica>"

            xmlns += "</tns:Racun>"

            xmlns += "</tns:NapojnicaZahtjev>"


            XMLDOC.LoadXml(xmlns)
            Return (XMLDOC)

        Catch ex As Exception
            Throw New Exception(fisk_msg_Error_XML + " " + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the tip response from XML_result and marks the tip as fiscalised only when no error
    ''' code or error message was found. Any exception is logged and leaves Fisk_Nap_Fiskalizirano
    ''' at its previous value.
    ''' </summary>
    Public Sub Fiskalizacija_NAPOJNICE_Fill_Result()
        Try
            Fisk_Nap_vrijeme_obrade = Fiskalizacija_XML_DohvatiVrijemeObrade()
            Fisk_Nap_greska = Fiskalizacija_XML_DohvatiGresku()
            Fisk_Nap_Poruka = Fiskalizacija_XML_Napojnica_DohvatiPoruku()

            ' The tip's informational message, Fisk_Nap_Poruka, does not affect the flag; only the
            ' error text does.
            If Fisk_Nap_greska = "" Then
                Fisk_Nap_Fiskalizirano = True
            Else
                Fisk_Nap_Fiskalizirano = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("7709657561" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the selected discount price level to every item while keeping the original price as
    ''' the price before discount, so each item records a discount percentage. Prices come fresh
    ''' from the article master via ar_sifra. If an article lookup throws, the loop stops with
    ''' earlier items already changed and no recalculation run.
    ''' </summary>
    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)
        Try
            Dim ar_sifra As Integer
            Dim DiscountedPricePer As Double
            Dim NormalPricePer As Double
            Dim new_artikal_row As DataRow
            For Each row As DataRow In Me.StavkeRacunaDTable.Rows

                ar_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row.Item("ar_sifra"))
                ' The article is looked up again for every item, so current master prices are
                ' used, not the prices stored on the receipt.
                new_artikal_row = modKonobar_Get_ARTIKAL_BySifra_Row(ar_sifra)

                NormalPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena"))

                ' The enum value picks one of three discount price columns of the article.
                If inEnumPopustNivo = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE Then
                    DiscountedPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena_popust"))
                ElseIf inEnumPopustNivo = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2 Then
                    DiscountedPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena_popust_2"))
                ElseIf inEnumPopustNivo = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3 Then
                    DiscountedPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena_popust_3"))
                End If

                ' A discount price of 0 or -1 counts as "none defined" and falls back to the
                ' regular price, which leaves that item at 0% discount.
                If DiscountedPricePer = 0.0 Or DiscountedPricePer = -1 Then
                    DiscountedPricePer = NormalPricePer
                End If

                ' The item keeps rs_cijena_bez_popusta and only its charged price changes.
                Me.Set_Popust_STAVKA_CIJENA(row, DiscountedPricePer)
            Next

            ' The totals must be recalculated after all items change, because the recaps and
            ' Total_Ukupno are derived only from the rows. The first payment slot is then set to
            ' the new total.
            Me.Recalculate_ALL()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100012" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as the discount-price variant, but each item's regular price is replaced outright
    ''' by the selected level. Price before discount and charged price both become the new value, so
    ''' the item shows 0% discount.
    ''' </summary>
    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)
        Try
            Dim ar_sifra As Integer
            Dim DiscountedPricePer As Double
            Dim NormalPricePer As Double
            Dim new_artikal_row As DataRow
            For Each row As DataRow In Me.StavkeRacunaDTable.Rows

                ar_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row.Item("ar_sifra"))
                new_artikal_row = modKonobar_Get_ARTIKAL_BySifra_Row(ar_sifra)

                NormalPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena"))

                If inEnumPopustNivo = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE Then
                    DiscountedPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena_popust"))
                ElseIf inEnumPopustNivo = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2 Then
                    DiscountedPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena_popust_2"))
                ElseIf inEnumPopustNivo = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3 Then
                    DiscountedPricePer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(new_artikal_row.Item("ar_cijena_popust_3"))
                End If

                If DiscountedPricePer = 0.0 Or DiscountedPricePer = -1 Then
                    DiscountedPricePer = NormalPricePer
                End If

                ' Unlike Set_Popust_STAVKA_CIJENA, this also overwrites rs_cijena_bez_popusta, so
                ' the discount does not remain visible as a percentage.
                Me.Set_STAVKA_CIJENA(row, DiscountedPricePer)
            Next

            Me.Recalculate_ALL()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100012" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Applies the same percentage to every item and then recalculates. Payment slot 1 receives the
    ''' whole new total.
    ''' </summary>
    Public Sub Set_Popust_POSTOTAK_ALL(ByVal DisPer As Double)
        Try

            ' Each call discounts from the item's current rs_cijena, so repeated calls compound:
            ' 10.00 at 10% becomes 9.00, and a second 10% call gives 8.10.
            For Each row As DataRow In Me.StavkeRacunaDTable.Rows
                Me.Set_Popust_STAVKA_POSTOTAK(row, DisPer)
            Next

            Me.Recalculate_ALL()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100011" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a new charged price on one item while keeping its price before discount, and derives
    ''' the discount percentage and taxes from them. Taxes are extracted from the gross amount by
    ''' dividing by 100 plus both rates.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_CIJENA(ByRef in_Row As DataRow, ByVal NewPrice As Double)
        Try

            ' preuzimam stope od rs_gpdv_id_fk; stavke koje nemaju id  nemaju ni vrijednost => u if petlji poništavam te vrijednosti!!
            If in_Row("rs_gpdv_id_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else : var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpdv_postotak"))
            End If

            If in_Row("rs_gpnp_id_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpnp_postotak"))
            End If

            ' Rate percentages are read only when the item has a rate ID; an item without one is
            ' computed as tax-free.
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("rs_cijena_bez_popusta"))
            var_cijena_artikla = NewPrice

            If var_cijena_artikla_bez_popusta <> 0 Then
                ' Discount is the price drop relative to the price before discount: 10.00 down to
                ' 8.00 gives 100 - 80 = 20%. A price before discount of 0 gives 0% to avoid
                ' dividing by zero.
                var_popust = 100 - 100 * NewPrice / var_cijena_artikla_bez_popusta
            Else
                var_popust = 0
            End If

            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("rs_kolicina"))

            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            ' Example: 3 × 8.00 = 24.00 gross at PDV 25% and PNP 3% gives PDV 24 × 25 / 128 = 4.69
            ' and PNP 24 × 3 / 128 = 0.56.
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            in_Row.Item("rs_cijena") = mod_public_ROUND_DOUBLE(NewPrice, 2)

            in_Row.Item("rs_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            in_Row.Item("rs_iznos") = mod_public_ROUND_DOUBLE(var_iznos, 2)

            in_Row.Item("rs_popust") = mod_public_ROUND_DOUBLE(var_popust, 2)
            in_Row.Item("rs_pdv") = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            in_Row.Item("rs_pnp") = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100013" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Discounts one item by a percentage of its current charged price. The current charged price
    ''' becomes the price before discount, and the amounts and extracted taxes are recomputed.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_POSTOTAK(ByRef in_Row As DataRow, ByVal DisPer As Double)
        Try

            ' preuzimam stope od rs_gpdv_id_fk; stavke koje nemaju id  nemaju ni vrijednost => u if petlji poništavam te vrijednosti!!
            If in_Row("rs_gpdv_id_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else : var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpdv_postotak"))
            End If

            If in_Row("rs_gpnp_id_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpnp_postotak"))
            End If

            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("rs_cijena"))
            ' Example: price 10.00 at 20% gives 8.00; quantity 3 then yields 30.00 before discount
            ' and 24.00 charged.
            var_cijena_artikla = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("rs_kolicina"))

            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            in_Row.Item("rs_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            in_Row.Item("rs_cijena") = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)

            in_Row.Item("rs_popust") = mod_public_ROUND_DOUBLE(DisPer, 2)
            in_Row.Item("rs_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            in_Row.Item("rs_iznos") = mod_public_ROUND_DOUBLE(var_iznos, 2)
            in_Row.Item("rs_pdv") = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            in_Row.Item("rs_pnp") = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100010" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces both prices of one item with NewPrice, so the discount always works out to 0.
    ''' Amounts and extracted taxes are recomputed the same way as in the other two per-item
    ''' methods.
    ''' </summary>
    Private Sub Set_STAVKA_CIJENA(ByRef in_Row As DataRow, ByVal NewPrice As Double)
        Try

            ' preuzimam stope od rs_gpdv_id_fk; stavke koje nemaju id  nemaju ni vrijednost => u if petlji poništavam te vrijednosti!!
            If in_Row("rs_gpdv_id_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else : var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpdv_postotak"))
            End If

            If in_Row("rs_gpnp_id_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpnp_postotak"))
            End If

            ' Price before discount and charged price are equal, so the discount formula below
            ' yields 100 - 100 = 0 for any non-zero price.
            var_cijena_artikla_bez_popusta = NewPrice
            var_cijena_artikla = NewPrice

            If var_cijena_artikla_bez_popusta <> 0 Then
                var_popust = 100 - 100 * NewPrice / var_cijena_artikla_bez_popusta
            Else
                var_popust = 0
            End If

            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("rs_kolicina"))

            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            in_Row.Item("rs_cijena") = mod_public_ROUND_DOUBLE(NewPrice, 2)

            in_Row.Item("rs_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(NewPrice, 2)
            in_Row.Item("rs_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            in_Row.Item("rs_iznos") = mod_public_ROUND_DOUBLE(var_iznos, 2)

            in_Row.Item("rs_popust") = mod_public_ROUND_DOUBLE(var_popust, 2)
            in_Row.Item("rs_pdv") = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            in_Row.Item("rs_pnp") = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100773" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fixed order: the VPC copy must exist before the recap reads rs_iznos_VPC, the recap must be
    ''' built before the totals sum it, and the totals must be set before the rounding check uses
    ''' Total_Osnovica. The check edits only StavkeRacunaDTable_Fisk2, so recap tables built earlier
    ''' in the same pass keep their sums.
    ''' </summary>
    Public Sub Recalculate_ALL()
        Me.Recalculate_STAVKE_FOR_FISKALIZACIJA_2()
        Me.Recalculate_REKAPITULACIJA_POREZA()
        Me.Recalculate_TOTALS_BY_ARTIKLI_AND_REKAPITULACIJA_POREZA()
        Me.Recalculate_STAVKE_FOR_FISKALIZACIJA_2_CHECK()

    End Sub
    ''' <summary>
    ''' Copies the items into StavkeRacunaDTable_Fisk2 and, per row, recomputes gross amount,
    ''' extracted PDV and PNP, and net values: net amount, net unit price and net amount before
    ''' discount. Exceptions are swallowed, so a failure leaves the copy partly filled. The recap
    ''' that reads it next then fails on the missing values.
    ''' </summary>
    Public Sub Recalculate_STAVKE_FOR_FISKALIZACIJA_2()
        Try

            ' COPY!!!
            Me.StavkeRacunaDTable_Fisk2 = Me.StavkeRacunaDTable.Copy

            ' add columns
            Me.StavkeRacunaDTable_Fisk2.Columns.Add("rs_cijena_VPC", Type.GetType("System.Double"))
            Me.StavkeRacunaDTable_Fisk2.Columns.Add("rs_iznos_VPC_bez_popusta", Type.GetType("System.Double"))
            Me.StavkeRacunaDTable_Fisk2.Columns.Add("rs_iznos_VPC", Type.GetType("System.Double"))

            Dim Count, i As Integer
            Dim pdv_stopa As Double
            Dim pnp_stopa As Double
            Dim artikl_kolicina As Double
            Dim ar_cijena_bez_pp_vpc As Double
            Dim ar_cijena_bez_pnp As Double
            Dim ar_iznos_bez_popusta_vpc As Double
            Dim ar_iznos_bez_pdv As Double
            Dim ar_iznos_bez_pp As Double
            Dim ar_pdv_iznos As Double
            Dim ar_pnp_iznos As Double
            Dim pdv_type As Double
            Dim popust_stavke As Double
            Dim artikal_cijena_VPC As Double
            Dim artikal_iznos_VPC_without_popust As Double


            ' Every row is recomputed from its own price and quantity; the tax amounts already on
            ' the item rows are not reused.
            Count = Me.StavkeRacunaDTable_Fisk2.Rows.Count
            For i = 0 To Count - 1


                If Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_gpdv_id_fk") Is DBNull.Value Then
                    pdv_stopa = 0
                Else
                    pdv_stopa = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("gpdv_postotak"))
                End If

                pdv_type = mod_convert_data_DB_To_APP_Get_INTEGER(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("gpdv_type"))

                If Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_gpnp_id_fk") Is DBNull.Value Then
                    pnp_stopa = 0
                Else
                    pnp_stopa = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("gpnp_postotak"))
                End If

                popust_stavke = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_popust"))
                ' Despite its name this variable holds the gross price before discount, so
                ' rs_iznos_bez_popusta below stays a gross amount.
                ar_cijena_bez_pp_vpc = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_cijena_bez_popusta"))

                ar_cijena_bez_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_cijena"))
                artikl_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_kolicina"))
                artikl_kolicina = mod_public_ROUND_DOUBLE(artikl_kolicina, 4)


                ar_iznos_bez_popusta_vpc = mod_public_ROUND_DOUBLE(ar_cijena_bez_pp_vpc * artikl_kolicina, 2)
                ar_iznos_bez_pp = mod_public_ROUND_DOUBLE(ar_cijena_bez_pnp * artikl_kolicina, 2)
                ' Example: 2 × 12.50 = 25.00 gross at PDV 25% and no PNP gives PDV 25 × 25 / 125 =
                ' 5.00 and a net amount of 20.00. The net unit price is then 10.00.
                ar_pdv_iznos = mod_public_ROUND_DOUBLE(ar_iznos_bez_pp * pdv_stopa / (100 + pdv_stopa + pnp_stopa), 2)
                ar_pnp_iznos = mod_public_ROUND_DOUBLE(ar_iznos_bez_pp * pnp_stopa / (100 + pdv_stopa + pnp_stopa), 2)
                ar_iznos_bez_pdv = ar_iznos_bez_pp - ar_pdv_iznos - ar_pnp_iznos


                ' Zero quantity gives a net unit price of 0 instead of a division by zero.
                If artikl_kolicina <> 0 Then
                    artikal_cijena_VPC = mod_public_ROUND_DOUBLE((ar_iznos_bez_pdv / artikl_kolicina), 2)
                Else
                    artikal_cijena_VPC = 0
                End If

                ' The net amount before discount is grossed back up from the net amount. At 20%
                ' discount, a net 20.00 becomes 100 × 20 / 80 = 25.00. Exactly 0% keeps the net
                ' amount, and 100% gives 0, which also avoids dividing by zero.
                If popust_stavke <> 0 And popust_stavke <> 100 Then
                    artikal_iznos_VPC_without_popust = mod_public_ROUND_DOUBLE(100 * (ar_iznos_bez_pdv) / (100 - popust_stavke), 2)
                ElseIf popust_stavke = 0 Then
                    artikal_iznos_VPC_without_popust = ar_iznos_bez_pdv
                ElseIf popust_stavke = 100 Then
                    artikal_iznos_VPC_without_popust = 0
                End If


                ' The gross amount columns are rewritten here so the copy's rs_iznos and taxes
                ' match the per-row recomputation above.
                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta_vpc, 2)

                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_iznos") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(ar_iznos_bez_pp, 2)
                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_pdv") = mod_public_ROUND_DOUBLE(ar_pdv_iznos, 2)
                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_pnp") = mod_public_ROUND_DOUBLE(ar_pnp_iznos, 2)

                'FISK 2.0
                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_cijena_VPC") = mod_public_ROUND_DOUBLE(artikal_cijena_VPC, 2)
                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_iznos_VPC_bez_popusta") = mod_public_ROUND_DOUBLE(artikal_iznos_VPC_without_popust, 2)
                Me.StavkeRacunaDTable_Fisk2.Rows(i).Item("rs_iznos_VPC") = mod_public_ROUND_DOUBLE(ar_iznos_bez_pdv, 2)

            Next

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Reconciles per-item net amounts with Total_Osnovica. It sums rs_iznos_VPC over type 1 rows,
    ''' and any rounding difference is added to the single row with the largest positive net amount.
    ''' Exceptions are swallowed, and the row then keeps its computed values.
    ''' </summary>
    Public Sub Recalculate_STAVKE_FOR_FISKALIZACIJA_2_CHECK()
        Try
            Dim Ukupno_VPC_Bez_POREZA_PNP As Double
            Dim Ukupno_VPC_Bez_POREZA_PNP_7 As Double
            Dim Ukupno_VPC_Bez_POREZA_PNP_CHECK As Double

            Dim Razlika_Check_Popust As Double
            Dim Ukupno_POPUST As Double
            Dim Ukupno_POPUST_CHECK As Double

            Dim Ukupno_POPUST_7 As Double

            Dim i As Integer

            Ukupno_VPC_Bez_POREZA_PNP = 0
            Ukupno_POPUST = 0
            Ukupno_VPC_Bez_POREZA_PNP_CHECK = 0
            Dim CurrentUkupno_VPC_Bez_POREZA_PNP_7 As Double
            Dim artikal_row_max As DataRow
            Dim pdv_type As Integer


            ' Only type 1 rows are summed, because Total_Osnovica excludes the non-taxable and
            ' pass-through bases by construction.
            For Each row As DataRow In Me.StavkeRacunaDTable_Fisk2.Rows
                pdv_type = mod_convert_data_DB_To_APP_Get_INTEGER(row.Item("gpdv_type"))
                If pdv_type = 1 Then
                    Ukupno_VPC_Bez_POREZA_PNP = Ukupno_VPC_Bez_POREZA_PNP + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("rs_iznos_VPC"))
                End If
            Next


            ' Math.Round without a mode rounds midpoints to even. Example: Total_Osnovica 50.00
            ' and summed nets 49.99 leave a gap of 0.01.
            Ukupno_POPUST_7 = Math.Round(Me.Total_Osnovica - Ukupno_VPC_Bez_POREZA_PNP, 2)
            Ukupno_VPC_Bez_POREZA_PNP_7 = 0
            artikal_row_max = Nothing

            ' The search runs only when there is a gap. It starts from 0 with a strict comparison,
            ' so the first of equally large rows wins and rows with a net of 0 or less are never
            ' chosen.
            If Ukupno_POPUST_7 <> 0 Then
                For Each row As DataRow In Me.StavkeRacunaDTable_Fisk2.Rows

                    CurrentUkupno_VPC_Bez_POREZA_PNP_7 = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("rs_iznos_VPC"))
                    If CurrentUkupno_VPC_Bez_POREZA_PNP_7 > Ukupno_VPC_Bez_POREZA_PNP_7 Then
                        artikal_row_max = row
                        Ukupno_VPC_Bez_POREZA_PNP_7 = CurrentUkupno_VPC_Bez_POREZA_PNP_7
                    End If
                Next
            End If

            ' Continuing the example, the gap of 0.01 lifts the largest row from 30.00 to 30.01.
            ' With quantity 3 its net unit price becomes 10.00 after rounding.
            If artikal_row_max Is Nothing = False Then
                Dim artikal_cijena_VPC As Double
                Dim artikal_kolicina As Double
                Dim artikal_iznos_BEZ_POPUSTA_VPC As Double
                Dim artikal_iznos_VPC As Double

                artikal_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(artikal_row_max.Item("rs_kolicina"))
                artikal_iznos_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(artikal_row_max.Item("rs_iznos_VPC"))
                artikal_iznos_BEZ_POPUSTA_VPC = Math.Round(artikal_iznos_VPC + Ukupno_POPUST_7, 2)
                If artikal_kolicina <> 0 Then
                    artikal_cijena_VPC = Math.Round(artikal_iznos_BEZ_POPUSTA_VPC / artikal_kolicina, 2)
                Else
                    artikal_cijena_VPC = 0
                End If

                artikal_row_max.Item("rs_cijena_VPC") = artikal_cijena_VPC
                artikal_row_max.Item("rs_iznos_VPC") = artikal_iznos_BEZ_POPUSTA_VPC

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Alternative totals calculation that takes PDV and PNP from the item rows instead of the
    ''' recap tables. Its PDV therefore includes every rate type's rs_pdv. The base and discount
    ''' percentage are derived the same way as in the method below.
    ''' </summary>
    Public Sub Recalculate_TOTALS_BY_ARTIKLI_NOT_USED()
        Try

            Dim j As Integer
            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_PNP = 0
            Me.Total_Osnovica = 0
            Me.Total_Ukupno = 0
            Me.Total_Osnovica_NEOPOREZIVO = 0
            Me.Total_Osnovica_PROLAZNA_STAVKA = 0

            If StavkeRacunaDTable IsNot Nothing Then
                Dim row_count As Integer
                Dim stopa_type As Integer
                row_count = Me.StavkeRacunaDTable.Rows.Count
                For j = 0 To row_count - 1

                    Me.Total_Bez_Popusta = Me.Total_Bez_Popusta + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos_bez_popusta"))
                    Me.Total_PNP = Me.Total_PNP + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_pnp"))
                    Me.Total_PDV = Me.Total_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_pdv"))
                    Me.Total_Ukupno = Me.Total_Ukupno + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos"))

                    stopa_type = mod_convert_data_DB_To_APP_Get_INTEGER(Me.StavkeRacunaDTable.Rows(j).Item("gpdv_type"))
                    ' Types 2 and 3 add their gross amount to the non-taxable base and type 4 to
                    ' the pass-through base; type 1 and any other value add to neither.
                    If stopa_type = 2 Or stopa_type = 3 Then
                        Me.Total_Osnovica_NEOPOREZIVO = Me.Total_Osnovica_NEOPOREZIVO + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos"))
                    ElseIf stopa_type = 4 Then
                        Me.Total_Osnovica_PROLAZNA_STAVKA = Me.Total_Osnovica_PROLAZNA_STAVKA + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos"))
                    End If
                Next
            End If


            Me.Total_Bez_Popusta = mod_public_ROUND_DOUBLE(Me.Total_Bez_Popusta, 2)
            Me.Total_PNP = mod_public_ROUND_DOUBLE(Me.Total_PNP, 2)
            Me.Total_PDV = mod_public_ROUND_DOUBLE(Me.Total_PDV, 2)
            Me.Total_Ukupno = mod_public_ROUND_DOUBLE(Me.Total_Ukupno, 2)
            Me.Total_Osnovica_NEOPOREZIVO = mod_public_ROUND_DOUBLE(Me.Total_Osnovica_NEOPOREZIVO, 2)
            Me.Total_Osnovica_PROLAZNA_STAVKA = mod_public_ROUND_DOUBLE(Me.Total_Osnovica_PROLAZNA_STAVKA, 2)

            ' The base is whatever remains of the gross total after taxes and the two special
            ' bases are removed.
            Me.Total_Osnovica = Me.Total_Ukupno - Me.Total_PNP - Me.Total_PDV - Me.Total_Osnovica_NEOPOREZIVO - Me.Total_Osnovica_PROLAZNA_STAVKA
            Me.Total_Osnovica = mod_public_ROUND_DOUBLE(Me.Total_Osnovica, 2)

            If Me.Total_Bez_Popusta <> 0 Then
                Me.Popust = 100 - 100 * Me.Total_Ukupno / Me.Total_Bez_Popusta
            Else
                Me.Popust = 0

            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Derives all totals. PDV comes from the type 1 recap, PNP from the PNP recap, gross and
    ''' pre-discount totals from the item rows, and the two special bases from item gross amounts by
    ''' type. The taxable base is the remainder. The recap must already be current, so
    ''' Recalculate_ALL runs Recalculate_REKAPITULACIJA_POREZA first.
    ''' </summary>
    Public Sub Recalculate_TOTALS_BY_ARTIKLI_AND_REKAPITULACIJA_POREZA()
        Try

            Dim j As Integer
            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_PNP = 0
            Me.Total_Osnovica = 0
            Me.Total_Ukupno = 0
            Me.Total_Osnovica_NEOPOREZIVO = 0
            Me.Total_Osnovica_PROLAZNA_STAVKA = 0

            ' PDV ITEM
            For Each row As DataRow In Me.PDV_DTable_POREZNA_STOPA.Rows
                ' Only the POREZNA_STOPA recap is summed, so PDV amounts of types 2 to 4 do not
                ' reach Total_PDV.
                Me.Total_PDV = Me.Total_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("PDV"))
            Next

            ' PNP ITEM

            For Each row As DataRow In Me.PNP_DTable.Rows
                Me.Total_PNP = Me.Total_PNP + mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("PNP"))
            Next

            Dim row_count As Integer
            Dim stopa_type As Integer
            If StavkeRacunaDTable IsNot Nothing Then

                ' The gross and pre-discount totals come from StavkeRacunaDTable, not from the VPC
                ' copy.
                row_count = Me.StavkeRacunaDTable.Rows.Count
                For j = 0 To row_count - 1

                    Me.Total_Bez_Popusta = Me.Total_Bez_Popusta + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos_bez_popusta"))
                    Me.Total_Ukupno = Me.Total_Ukupno + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos"))

                    stopa_type = mod_convert_data_DB_To_APP_Get_INTEGER(Me.StavkeRacunaDTable.Rows(j).Item("gpdv_type"))
                    If stopa_type = 2 Or stopa_type = 3 Then
                        Me.Total_Osnovica_NEOPOREZIVO = Me.Total_Osnovica_NEOPOREZIVO + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos"))
                    ElseIf stopa_type = 4 Then
                        Me.Total_Osnovica_PROLAZNA_STAVKA = Me.Total_Osnovica_PROLAZNA_STAVKA + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDTable.Rows(j).Item("rs_iznos"))
                    End If
                Next
            End If

            Me.Total_Bez_Popusta = mod_public_ROUND_DOUBLE(Me.Total_Bez_Popusta, 2)
            Me.Total_PNP = mod_public_ROUND_DOUBLE(Me.Total_PNP, 2)
            Me.Total_PDV = mod_public_ROUND_DOUBLE(Me.Total_PDV, 2)
            Me.Total_Ukupno = mod_public_ROUND_DOUBLE(Me.Total_Ukupno, 2)
            Me.Total_Osnovica_NEOPOREZIVO = mod_public_ROUND_DOUBLE(Me.Total_Osnovica_NEOPOREZIVO, 2)
            Me.Total_Osnovica_PROLAZNA_STAVKA = mod_public_ROUND_DOUBLE(Me.Total_Osnovica_PROLAZNA_STAVKA, 2)

            ' Example: gross 128.00, PDV 25.00, PNP 3.00 and no special bases give a taxable base
            ' of 100.00.
            Me.Total_Osnovica = Me.Total_Ukupno - Me.Total_PNP - Me.Total_PDV - Me.Total_Osnovica_NEOPOREZIVO - Me.Total_Osnovica_PROLAZNA_STAVKA
            Me.Total_Osnovica = mod_public_ROUND_DOUBLE(Me.Total_Osnovica, 2)

            ' The receipt discount is the share lost against the pre-discount total: 90.00 charged
            ' of 100.00 gives 10. An empty receipt gives 0 instead of a division by zero.
            If Me.Total_Bez_Popusta <> 0 Then
                Me.Popust = 100 - 100 * Me.Total_Ukupno / Me.Total_Bez_Popusta
            Else
                Me.Popust = 0

            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds every tax recap from StavkeRacunaDTable_Fisk2. Each item row feeds the all-types
    ''' PDV recap and the PNP recap, plus exactly one type-specific recap. POREZ_FULL_DTable is then
    ''' filled from the finished PDV and PNP recaps. Errors are shown in a modal message box, not
    ''' thrown.
    ''' </summary>
    Public Sub Recalculate_REKAPITULACIJA_POREZA()
        Try

            ' All recaps are emptied first so that repeated runs do not add the same items twice.
            Me.PDV_DTable.Rows.Clear()
            Me.PNP_DTable.Rows.Clear()
            Me.POREZ_FULL_DTable.Rows.Clear()

            Me.PDV_DTable_POREZNA_STOPA.Clear()
            Me.PDV_DTable_NEOPOREZIVO.Clear()
            Me.PDV_DTable_PROLAZNA_STAVKA.Clear()

            Dim j As Integer
            Dim stopa_type As Integer
            Dim count_rows As Integer
            Dim text_porezne_obveze As String

            ' Reads the VPC copy because the recap bases use its rs_iznos_VPC column, which
            ' StavkeRacunaDTable does not have.
            count_rows = Me.StavkeRacunaDTable_Fisk2.Rows.Count
            For j = 0 To count_rows - 1

                stopa_type = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.StavkeRacunaDTable_Fisk2.Rows(j).Item("gpdv_type"))
                text_porezne_obveze = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Me.StavkeRacunaDTable_Fisk2.Rows(j).Item("gpdv_text_porezne_obveze"))

                ' Every item enters PDV_DTable and PNP_DTable regardless of type; each AddOrUpdate
                ' method skips rows without a rate ID on its own.
                Me.PDVDtable_AddOrUpdate_Item(Me.StavkeRacunaDTable_Fisk2.Rows(j))
                Me.PNPDtable_AddOrUpdate_Item(Me.StavkeRacunaDTable_Fisk2.Rows(j))

                ' Items of any type outside 1 to 4 appear only in the all-types PDV recap and
                ' never in a type-specific one.
                If stopa_type = 1 Then
                    Me.PDVDtable_AddOrUpdate_Item_POREZNA_STOPA(Me.StavkeRacunaDTable_Fisk2.Rows(j))
                ElseIf stopa_type = 2 Then 'NEOPOREZIVO
                    Me.PDVDtable_AddOrUpdate_Item_NEOPOREZIVO(Me.StavkeRacunaDTable_Fisk2.Rows(j))
                    ' Because the check is for empty, only the first item's obligation text of
                    ' this kind is ever stored, followed by a new line.
                    If Text_Porezne_Obveze_NEOPOREZIVO = "" Then
                        Text_Porezne_Obveze_NEOPOREZIVO = Text_Porezne_Obveze_NEOPOREZIVO + text_porezne_obveze + vbNewLine
                    End If
                ElseIf stopa_type = 3 Then 'NEOPOREZIVO
                    Me.PDVDtable_AddOrUpdate_Item_NEOPOREZIVO(Me.StavkeRacunaDTable_Fisk2.Rows(j))
                    If Text_Porezne_Obveze_NEOPOREZIVO = "" Then
                        Text_Porezne_Obveze_NEOPOREZIVO = Text_Porezne_Obveze_NEOPOREZIVO + text_porezne_obveze + vbNewLine
                    End If
                ElseIf stopa_type = 4 Then 'PROLAZNA_STAVKA
                    Me.PDVDtable_AddOrUpdate_Item_PROLAZNA_STAVKA(Me.StavkeRacunaDTable_Fisk2.Rows(j))
                    If Text_Porezne_Obveze_PROLAZNA_STAVKA = "" Then
                        Text_Porezne_Obveze_PROLAZNA_STAVKA = Text_Porezne_Obveze_PROLAZNA_STAVKA + text_porezne_obveze + vbNewLine
                    End If
                End If

            Next

            ' ... NOVO ! ZA REKAPITULACIJU POREZA ! FULL !
            Dim row As DataRow
            ' PDV rows come first, then PNP rows, each with name, rate, base and tax amount copied
            ' across.
            For Each row_prolaz As DataRow In PDV_DTable.Rows
                row = POREZ_FULL_DTable.NewRow
                row("POREZ_NAME") = row_prolaz("gpdv_name")
                row("POREZ_POSTOTAK") = row_prolaz("gpdv_postotak")
                row("POREZ_OSNOVICA") = row_prolaz("gpdv_osnovica")
                row("POREZ_IZNOS") = row_prolaz("PDV")
                POREZ_FULL_DTable.Rows.Add(row)
            Next
            For Each row_prolaz As DataRow In PNP_DTable.Rows
                row = POREZ_FULL_DTable.NewRow
                row("POREZ_NAME") = row_prolaz("gpnp_name")
                row("POREZ_POSTOTAK") = row_prolaz("gpnp_postotak")
                row("POREZ_OSNOVICA") = row_prolaz("gpnp_osnovica")
                row("POREZ_IZNOS") = row_prolaz("PNP")
                POREZ_FULL_DTable.Rows.Add(row)
            Next

        Catch ex As Exception
            ' A failure pops a modal dialog, so a call without a user interface blocks until it is
            ' dismissed.
            Dim mymsgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mymsgbox.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Merges one item into PDV_DTable by rate ID. A matching row gets the item's net amount added
    ''' to its base and the item's PDV added to its tax; otherwise a new row is appended. Items
    ''' whose rate ID converts to -1 are skipped.
    ''' </summary>
    Private Sub PDVDtable_AddOrUpdate_Item(ByVal inRow As DataRow)
        Try
            ' moguće da se neki artikal(i) nema uopće porez(e)!
            If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) = -1 Then
                Exit Sub
            End If

            Dim bHaveSameItem As Boolean = False
            Dim i As Integer
            Dim rows_count As Integer
            rows_count = Me.PDV_DTable.Rows.Count

            ' Inputs are rounded to two decimals before summing, so each recap row is a sum of
            ' rounded per-item values. For example, nets 20.00 and 10.00 at the same rate give a
            ' base of 30.00.
            Dim rs_gpdv_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk"))
            Dim gpdv_type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("gpdv_type"))
            Dim gpdv_postotak As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpdv_postotak")), 2)
            Dim gpdv_name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_name"))
            Dim gpdv_text_porezne_obveze As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_text_porezne_obveze"))
            Dim rs_iznos_vpc As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos_VPC")), 2)
            Dim rs_pdv As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")), 2)

            Dim tmp_rs_gpdv_id_fk As Integer
            Dim tmp_gpdv_postotak As Double
            Dim tmp_gpdv_name As String
            Dim tmp_gpdv_osnovica As Double
            Dim tmp_pdv As Double

            ' Rows are matched only on rs_gpdv_id_fk. The rate and name read alongside are not
            ' compared, so two IDs with the same rate stay as separate rows.
            For i = 0 To rows_count - 1
                tmp_rs_gpdv_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.PDV_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                tmp_gpdv_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_postotak")), 2)
                tmp_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.PDV_DTable.Rows(i).Item("gpdv_name"))
                tmp_gpdv_osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("gpdv_osnovica")), 2)
                tmp_pdv = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable.Rows(i).Item("PDV")), 2)

                ' Rows are added only when no match exists, so each ID appears at most once and
                ' stopping at the first match is enough.
                If tmp_rs_gpdv_id_fk = rs_gpdv_id_fk Then
                    bHaveSameItem = True
                    ' ++ Sumiraj Ukupno BEZ Poreza VPC (osnovicu, porezna osnovica spojena) za stavku koja već postoji u tabeli
                    Me.PDV_DTable.Rows(i).Item("gpdv_osnovica") = tmp_gpdv_osnovica + rs_iznos_vpc
                    ' ++ Sumiraj PDV
                    Me.PDV_DTable.Rows(i).Item("PDV") = tmp_pdv + rs_pdv

                    Exit For
                End If
            Next

            ' The seven values follow the column order defined by
            ' mod_datatables_empty_Get_RACUN_STAVKE_POREZI.
            If bHaveSameItem = False Then
                Me.PDV_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(rs_gpdv_id_fk),
                                       mod_convert_data_APP_To_DB_Get_INTEGER(gpdv_type),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_name),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_text_porezne_obveze),
                                       gpdv_postotak,
                                       rs_iznos_vpc,
                                       rs_pdv)
            End If

        Catch ex As Exception
            Dim mymsgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mymsgbox.ShowDialog()

        End Try
    End Sub
    ''' <summary>
    ''' Same merge as PDVDtable_AddOrUpdate_Item, but into the type 1 recap. That table is the only
    ''' PDV source for Total_PDV.
    ''' </summary>
    Private Sub PDVDtable_AddOrUpdate_Item_POREZNA_STOPA(ByVal inRow As DataRow)
        Try
            ' moguće da se neki artikal(i) nema uopće porez(e)!
            If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) = -1 Then
                Exit Sub
            End If

            Dim bHaveSameItem As Boolean = False
            Dim i As Integer
            Dim rows_count As Integer
            rows_count = Me.PDV_DTable_POREZNA_STOPA.Rows.Count

            Dim rs_gpdv_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk"))
            Dim gpdv_type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("gpdv_type"))
            Dim gpdv_postotak As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpdv_postotak")), 2)
            Dim gpdv_name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_name"))
            Dim gpdv_text_porezne_obveze As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_text_porezne_obveze"))
            Dim rs_iznos_vpc As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos_VPC")), 2)
            Dim rs_pdv As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")), 2)

            Dim tmp_rs_gpdv_id_fk As Integer
            Dim tmp_gpdv_postotak As Double
            Dim tmp_gpdv_name As String
            Dim tmp_gpdv_osnovica As Double
            Dim tmp_pdv As Double

            For i = 0 To rows_count - 1
                tmp_rs_gpdv_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("rs_gpdv_id_fk"))
                tmp_gpdv_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("gpdv_postotak")), 2)
                tmp_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("gpdv_name"))
                tmp_gpdv_osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("gpdv_osnovica")), 2)
                tmp_pdv = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("PDV")), 2)

                If tmp_rs_gpdv_id_fk = rs_gpdv_id_fk Then
                    bHaveSameItem = True
                    ' ++ Sumiraj Ukupno BEZ Poreza VPC (osnovicu, porezna osnovica spojena) za stavku koja već postoji u tabeli
                    Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("gpdv_osnovica") = tmp_gpdv_osnovica + rs_iznos_vpc
                    ' ++ Sumiraj PDV
                    Me.PDV_DTable_POREZNA_STOPA.Rows(i).Item("PDV") = tmp_pdv + rs_pdv

                    Exit For
                End If
            Next

            If bHaveSameItem = False Then
                Me.PDV_DTable_POREZNA_STOPA.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(rs_gpdv_id_fk),
                                       mod_convert_data_APP_To_DB_Get_INTEGER(gpdv_type),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_name),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_text_porezne_obveze),
                                       gpdv_postotak,
                                       rs_iznos_vpc,
                                       rs_pdv)
            End If

        Catch ex As Exception
            Dim mymsgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mymsgbox.ShowDialog()

        End Try
    End Sub
    ''' <summary>
    ''' Same merge, fed with items of types 2 and 3; their net amounts make up the recap base.
    ''' </summary>
    Private Sub PDVDtable_AddOrUpdate_Item_NEOPOREZIVO(ByVal inRow As DataRow)
        Try
            ' moguće da se neki artikal(i) nema uopće porez(e)!
            If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) = -1 Then
                Exit Sub
            End If

            Dim bHaveSameItem As Boolean = False
            Dim i As Integer
            Dim rows_count As Integer
            rows_count = Me.PDV_DTable_NEOPOREZIVO.Rows.Count

            Dim rs_gpdv_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk"))
            Dim gpdv_type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("gpdv_type"))
            Dim gpdv_postotak As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpdv_postotak")), 2)
            Dim gpdv_name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_name"))
            Dim gpdv_text_porezne_obveze As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_text_porezne_obveze"))
            Dim rs_iznos_vpc As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos_VPC")), 2)
            Dim rs_pdv As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")), 2)

            Dim tmp_rs_gpdv_id_fk As Integer
            Dim tmp_gpdv_postotak As Double
            Dim tmp_gpdv_name As String
            Dim tmp_gpdv_osnovica As Double
            Dim tmp_pdv As Double

            For i = 0 To rows_count - 1
                tmp_rs_gpdv_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("rs_gpdv_id_fk"))
                tmp_gpdv_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("gpdv_postotak")), 2)
                tmp_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("gpdv_name"))
                tmp_gpdv_osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("gpdv_osnovica")), 2)
                tmp_pdv = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("PDV")), 2)

                If tmp_rs_gpdv_id_fk = rs_gpdv_id_fk Then
                    bHaveSameItem = True
                    ' ++ Sumiraj Ukupno BEZ Poreza VPC (osnovicu, porezna osnovica spojena) za stavku koja već postoji u tabeli
                    Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("gpdv_osnovica") = tmp_gpdv_osnovica + rs_iznos_vpc
                    ' ++ Sumiraj PDV
                    Me.PDV_DTable_NEOPOREZIVO.Rows(i).Item("PDV") = tmp_pdv + rs_pdv

                    Exit For
                End If
            Next

            If bHaveSameItem = False Then
                Me.PDV_DTable_NEOPOREZIVO.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(rs_gpdv_id_fk),
                                       mod_convert_data_APP_To_DB_Get_INTEGER(gpdv_type),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_name),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_text_porezne_obveze),
                                       gpdv_postotak,
                                       rs_iznos_vpc,
                                       rs_pdv)
            End If

        Catch ex As Exception
            Dim mymsgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mymsgbox.ShowDialog()

        End Try
    End Sub
    ''' <summary>
    ''' Same merge for type 4 items, except that the base grows by the item's gross rs_iznos instead
    ''' of its net amount.
    ''' </summary>
    Private Sub PDVDtable_AddOrUpdate_Item_PROLAZNA_STAVKA(ByVal inRow As DataRow)
        Try
            ' moguće da se neki artikal(i) nema uopće porez(e)!
            If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) = -1 Then
                Exit Sub
            End If

            Dim bHaveSameItem As Boolean = False
            Dim i As Integer
            Dim rows_count As Integer
            rows_count = Me.PDV_DTable_PROLAZNA_STAVKA.Rows.Count

            Dim rs_gpdv_id_fk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk"))
            Dim gpdv_type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("gpdv_type"))
            Dim gpdv_postotak As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpdv_postotak")), 2)
            Dim gpdv_name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_name"))
            Dim gpdv_text_porezne_obveze As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_text_porezne_obveze"))
            Dim rs_iznos_vpc As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos_VPC")), 2)
            ' The gross amount is read here because the pass-through base is kept gross, matching
            ' how Total_Osnovica_PROLAZNA_STAVKA sums rs_iznos.
            Dim rs_iznos As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos")), 2)
            Dim rs_pdv As Double = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")), 2)

            Dim tmp_rs_gpdv_id_fk As Integer
            Dim tmp_gpdv_postotak As Double
            Dim tmp_gpdv_name As String
            Dim tmp_gpdv_osnovica As Double
            Dim tmp_pdv As Double

            For i = 0 To rows_count - 1
                tmp_rs_gpdv_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("rs_gpdv_id_fk"))
                tmp_gpdv_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("gpdv_postotak")), 2)
                tmp_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("gpdv_name"))
                tmp_gpdv_osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("gpdv_osnovica")), 2)
                tmp_pdv = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("PDV")), 2)

                ' For example, two pass-through items of 15.00 and 5.00 gross under the same ID
                ' give one row with base 20.00.
                If tmp_rs_gpdv_id_fk = rs_gpdv_id_fk Then
                    bHaveSameItem = True
                    ' ++ Sumiraj Ukupno (osnovicu) za stavku koja već postoji u tabeli
                    Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("gpdv_osnovica") = tmp_gpdv_osnovica + rs_iznos
                    ' ++ Sumiraj PDV
                    Me.PDV_DTable_PROLAZNA_STAVKA.Rows(i).Item("PDV") = tmp_pdv + rs_pdv

                    Exit For
                End If
            Next

            If bHaveSameItem = False Then
                Me.PDV_DTable_PROLAZNA_STAVKA.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(rs_gpdv_id_fk),
                                       mod_convert_data_APP_To_DB_Get_INTEGER(gpdv_type),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_name),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpdv_text_porezne_obveze),
                                       gpdv_postotak,
                                       rs_iznos,
                                       rs_pdv)
            End If

        Catch ex As Exception
            Dim mymsgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mymsgbox.ShowDialog()

        End Try
    End Sub
    ''' <summary>
    ''' Merges one item into PNP_DTable by PNP rate ID, adding its net amount to the base and its
    ''' PNP to the tax. Items whose PNP ID converts to -1 are skipped, and errors show a modal
    ''' message box.
    ''' </summary>
    Private Sub PNPDtable_AddOrUpdate_Item(ByVal inRow As DataRow)
        Try
            ' moguće da se neki artikal(i) nema uopće porez(e)!
            If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpnp_id_fk")) = -1 Then
                Exit Sub
            End If

            Dim bHaveSameItem As Boolean = False
            Dim i As Integer
            Dim rows_count As Integer = 0
            rows_count = Me.PNP_DTable.Rows.Count

            Dim rs_gpnp_id_fk As Integer
            Dim tmp_rs_gpnp_id_fk As Integer
            Dim tmp_gpnp_postotak As Double
            Dim tmp_gpnp_name As String
            Dim tmp_gpnp_osnovica As Double
            Dim tmp_pnp As Double

            Dim gpnp_postotak As Double
            Dim gpnp_name As String
            Dim rs_iznos_vpc As Double
            Dim rs_pnp As Double

            ' Values are rounded to two decimals before use, as in the PDV merges, so PNP recap
            ' sums are sums of rounded item values.
            rs_gpnp_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpnp_id_fk"))
            gpnp_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpnp_postotak")), 2)
            gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpnp_name"))
            rs_iznos_vpc = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos_VPC")), 2)
            rs_pnp = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pnp")), 2)

            For i = 0 To rows_count - 1
                tmp_rs_gpnp_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.PNP_DTable.Rows(i).Item("rs_gpnp_id_fk"))
                tmp_gpnp_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_postotak")), 2)
                tmp_gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.PNP_DTable.Rows(i).Item("gpnp_name"))
                tmp_gpnp_osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("gpnp_osnovica")), 2)
                tmp_pnp = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.PNP_DTable.Rows(i).Item("PNP")), 2)

                If tmp_rs_gpnp_id_fk = rs_gpnp_id_fk Then
                    bHaveSameItem = True
                    ' ++ Sumiraj Ukupno BEZ Poreza VPC (osnovicu, porezna osnovica spojena) za stavku koja već postoji u tabeli
                    Me.PNP_DTable.Rows(i).Item("gpnp_osnovica") = tmp_gpnp_osnovica + rs_iznos_vpc
                    ' ++ Sumiraj PNP
                    Me.PNP_DTable.Rows(i).Item("PNP") = tmp_pnp + rs_pnp

                    Exit For
                End If
            Next

            If bHaveSameItem = False Then
                ' The five values follow the column order the constructor gives PNP_DTable.
                Me.PNP_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(rs_gpnp_id_fk),
                                       mod_convert_data_APP_To_DB_Get_TEXT(gpnp_name),
                                       gpnp_postotak,
                                       rs_iznos_vpc,
                                       rs_pnp)
            End If

        Catch ex As Exception
            Dim mymsgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mymsgbox.ShowDialog()

        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as one item has an empty ar_kpd_sifra and stops looking. An empty item
    ''' table returns False.
    ''' </summary>
    Public Function Artikal_Bez_KPD_Sifre_EXISTS() As Boolean

        Dim retVal As Boolean = False
        Dim tmp_kpd As String
        For Each row As DataRow In Me.StavkeRacunaDTable.Rows
            tmp_kpd = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("ar_kpd_sifra"))
            If tmp_kpd = "" Then
                retVal = True
                Exit For
            End If
        Next


        Return retVal
    End Function

End Class
