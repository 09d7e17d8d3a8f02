' Builds XML text exports of articles and receipts from database rows, and writes timestamped text
' files for sync logging. Both XML builders assemble the document by hand in a StringBuilder,
' using this module's tag-name fields as element names, escaping free text with
' SecurityElement.Escape and formatting numbers and dates with fixed patterns. Create_XML_ARTIKLI
' writes one Art element per DataTable row. Create_XML_RACUNI walks a flat view of receipt line
' items and groups adjacent rows that share a receipt id into one Rn element, with a header,
' nested items and a footer. Every cell is read through the mod_convert_data_DB_To_APP_Get_*
' helpers, and ids of -1 and dates in year 1 come out as empty elements.
Imports System.Text
Imports System.IO
Imports System.Security


''' <summary>
''' Module members are shared across the whole application, and the tag and category strings are
''' ordinary Public or Private fields rather than constants. Reassigning one at run time therefore
''' changes the element names in every later export.
''' </summary>
Module mod_EXTERNAL

    Public External_DB_DEMO As Boolean = False

    ''' <summary>
    ''' Holds one indentation step. Headers and article fields get one tab, nested company, payment
    ''' and fiscal children get two, and receipt item fields get three, so the text indentation
    ''' follows the element depth.
    ''' </summary>
    Dim TAB_CHAR As String = vbTab

    '3 GLAVNE KATEGORIJE ETO...
    Public str_PICE As String = "PIĆE"
    ''' <summary>
    ''' Together with str_PICE these are the three main category names as text. PIĆE holds a
    ''' non-ASCII character, so the text stays correct only in encodings that can represent it.
    ''' </summary>
    Public str_HRANA As String = "HRANA"
    Public str_OSTALO As String = "OSTALO"

    ''' <summary>
    ''' Names of the drink subgroups, kept as plain strings next to the main categories.
    ''' </summary>
    Public str_PICE_PIVO As String = "PIVO"
    Public str_PICE_VINO As String = "VINO"
    Public str_PICE_ZEST_ALK_PICE As String = "ŽESTOKO ALKOHOLNO PIĆE"
    Public str_PICE_BEZALKOHOLNO As String = "BEZALKOHOLNO PIĆE"

    '----------------------------------------------
    'XML TAGOVI ZA SPREMANJE ARTIKALA IZ OSNOVNIH PODATAKA (DOKUMENT ALFA BETA PROGRAMA) - EXPORT i IMPORT
    Public str_XML_tag_ARTIKLI As String = "Artikli"
    ''' <summary>
    ''' Art wraps a single article, and the fields below are the names of its child elements,
    ''' written in a fixed order by Create_XML_ARTIKLI. Changing a value renames the element in the
    ''' output, so files written before and after such a change would no longer share element names.
    ''' </summary>
    Public str_XML_tag_ARTIKAL As String = "Art"
    Public str_XML_tag_SIFRA As String = "Sif"
    Public str_XML_tag_JMJ As String = "JMJ"
    Public str_XML_tag_NAZIV As String = "Naziv"
    Public str_XML_tag_CIJENA As String = "Cijena"
    Public str_XML_tag_KATEGORIJA As String = "Kateg"
    Public str_XML_tag_GRUPA_PICA As String = "GrPica"
    Public str_XML_tag_LOKACIJA_ISPORUKE As String = "LokIsp"
    Public str_XML_tag_GRUPA_PDV As String = "GrPDV"
    Public str_XML_tag_GRUPA_PDV_POSTOTAK As String = "GrPDVpost"
    Public str_XML_tag_GRUPA_PNP As String = "GrPNP"
    Public str_XML_tag_GRUPA_PNP_POSTOTAK As String = "GrPNPpost"
    Public str_XML_tag_TOUCH_SCREEN_GRUPA As String = "TSgr"

    '---------------------------------------------
    'XML TAGOVI ZA SPREMANJE RACUNA IZ OSNOVNIH PODATAKA (DOKUMENT ALFA BETA PROGRAMA) - EXPORT i IMPORT
    Private str_XML_tag_RACUNI As String = "Racuni"
    ''' <summary>
    ''' Rn wraps a single receipt inside the Racuni root. These tags are Private, so only this
    ''' module's builder uses them.
    ''' </summary>
    Private str_XML_tag_RACUN As String = "Rn"
    Private str_XML_tag_RACUN_ID As String = "ID"
    Private str_XML_tag_RACUN_BROJ As String = "Br"
    Private str_XML_tag_RACUN_BROJ_FULL As String = "BrFull"
    Private str_XML_tag_RACUN_VRIJEME As String = "Vrijeme"
    Private str_XML_tag_RACUN_DAN As String = "Dan"
    Private str_XML_tag_PLACANJE_ID As String = "PlID"
    Private str_XML_tag_PLACANJE_KATEG_ID As String = "PlKatID"
    Private str_XML_tag_PLACANJE_NAME As String = "PlName"
    Private str_XML_tag_KONOBAR_ID As String = "KnID"
    Private str_XML_tag_KONOBAR_NAME As String = "KnName"
    Private str_XML_tag_STOL_ID As String = "StID"
    Private str_XML_tag_STOL_NAME As String = "St"
    Private str_XML_tag_KASA_ID As String = "KsID"
    Private str_XML_tag_KASA_NAME As String = "KsName"
    Private str_XML_tag_NAPOMENA As String = "Nap"
    Private str_XML_tag_TVRTKA As String = "Tv"
    Private str_XML_tag_TVRTKA_ID As String = "TvID"
    Private str_XML_tag_TVRTKA_NAME As String = "TvName"
    Private str_XML_tag_TVRTKA_ADRESA As String = "TvAdr"
    Private str_XML_tag_TVRTKA_MJESTO As String = "TvMj"
    Private str_XML_tag_TVRTKA_MB As String = "TvMB"
    Private str_XML_tag_TVRTKA_OIB As String = "TvOIB"
    Private str_XML_tag_TVRTKA_STATE As String = "TvDrz"
    Private str_XML_tag_TVRTKA_POR_BROJ As String = "TvPorBr"
    Private str_XML_tag_NARUCITELJ As String = "Os"
    Private str_XML_tag_NARUCITELJ_ID As String = "OsID"
    Private str_XML_tag_NARUCITELJ_NAME As String = "OsName"
    Private str_XML_tag_KARTICA_INFO As String = "KarInf"
    Private str_XML_tag_KORISNIK_KARTICE As String = "KorKar"
    Private str_XML_tag_BROJ_KARTICE As String = "BrKar"
    Private str_XML_tag_IZNOS_BEZ_POPUSTA As String = "TotBezPop"
    Private str_XML_tag_POPUST As String = "Pop"
    Private str_XML_tag_PDV As String = "PDV"
    Private str_XML_tag_PNP As String = "PNP"
    Private str_XML_tag_IZNOS As String = "Tot"
    Private str_XML_tag_PLACANJA As String = "Placanja"
    ''' <summary>
    ''' There are exactly three payment slots, each with an id, a name and an amount. A receipt with
    ''' fewer payments still gets all three groups, with empty ids where the id is -1.
    ''' </summary>
    Private str_XML_tag_PLACANJE_1_ID As String = "Pl1ID"
    Private str_XML_tag_PLACANJE_1_NAZIV As String = "Pl1Name"
    Private str_XML_tag_PLACANJE_1_IZNOS As String = "Pl1Izn"
    Private str_XML_tag_PLACANJE_2_ID As String = "Pl2ID"
    Private str_XML_tag_PLACANJE_2_NAZIV As String = "Pl2Name"
    Private str_XML_tag_PLACANJE_2_IZNOS As String = "Pl2Izn"
    Private str_XML_tag_PLACANJE_3_ID As String = "Pl3ID"
    Private str_XML_tag_PLACANJE_3_NAZIV As String = "Pl3Name"
    Private str_XML_tag_PLACANJE_3_IZNOS As String = "Pl3Izn"
    ''' <summary>
    ''' Fsk groups the fiscalisation data of a receipt. Each Fsk* child is written once per receipt
    ''' header.
    ''' </summary>
    Private str_XML_tag_FISKALIZACIJA As String = "Fsk"
    Private str_XML_tag_FISK_VRIJEME_SLANJA As String = "FskVrSl"
    Private str_XML_tag_FISK_VRIJEME_OBRADE As String = "FskVrObr"
    Private str_XML_tag_FISK_UUID As String = "FskUUID"
    Private str_XML_tag_FISK_ZKI As String = "FskZKI"
    Private str_XML_tag_FISK_JIR As String = "FskJIR"
    Private str_XML_tag_FISK_PARAGON As String = "FskPar"
    Private str_XML_tag_FISK_STORNO_NACIN_PLACANJA As String = "FskNP"
    Private str_XML_tag_FISK_OZN_POS_PROS As String = "FskOzPslPr"
    Private str_XML_tag_FISK_OZN_NAP_URED As String = "FskOzNpUr"
    Private str_XML_tag_FISK_NAKNADNA_DOSTAVA As String = "FskNakDost"
    Private str_XML_tag_FISK_STORNO_SIGN As String = "FskStSgn"
    Private str_XML_tag_FISK_RACUN_SOURCE_ID As String = "FskRnSrcID"
    Private str_XML_tag_FISK_RACUN_SOURCE_BROJ_FULL As String = "FskRnSrcNrFull"
    ''' <summary>
    ''' RStavke is the list of items of one receipt, and RS is one item in that list. The RSar* and
    ''' RS* names are the item's child elements.
    ''' </summary>
    Private str_XML_tag_RACUN_STAVKE As String = "RStavke"
    Private str_XML_tag_RACUN_STAVKA As String = "RS"
    Private str_XML_tag_STAVKA_ARTIKAL_ID As String = "RSarID"
    Private str_XML_tag_STAVKA_ARTIKAL_SIFRA As String = "RSarSifra"
    Private str_XML_tag_STAVKA_ARTIKAL_NAZIV As String = "RSarName"
    Private str_XML_tag_STAVKA_PDV_GRUPA As String = "RSPDVGrName"
    Private str_XML_tag_STAVKA_PDV_POSTOTAK As String = "RSPDVGrPos"
    Private str_XML_tag_STAVKA_PNP_GRUPA As String = "RSPNPGrName"
    Private str_XML_tag_STAVKA_PNP_POSTOTAK As String = "RSPNPGrPos"
    Private str_XML_tag_STAVKA_CIJENA_BEZ_POPUSTA As String = "RScijBezPop"
    Private str_XML_tag_STAVKA_POPUST As String = "RSpop"
    Private str_XML_tag_STAVKA_CIJENA As String = "RScij"
    Private str_XML_tag_STAVKA_KOLICINA As String = "RSkol"
    Private str_XML_tag_STAVKA_IZNOS_BEZ_POPUSTA As String = "RStotBezPop"
    Private str_XML_tag_STAVKA_PDV As String = "RSPDV"
    Private str_XML_tag_STAVKA_PNP As String = "RSPNP"
    Private str_XML_tag_STAVKA_IZNOS As String = "RStot"


#Region "LOG SYNC"

    ''' <summary>
    ''' Writes message as one line to a text file under the logsync folder beside the application
    ''' directory. The file name is built to the second, so calls made within the same second append
    ''' to the same file, and later calls start a new file. Any exception is caught and dropped, so
    ''' the caller gets no signal that logging failed.
    ''' </summary>
    Public Sub mod_log_CreateLogFile_Sync(message As String)
        Dim sw As StreamWriter = Nothing

        Try

            ' The folder must exist before the FileStream is opened, because opening a file inside
            ' a missing directory throws. That throw would land in the catch and the message would
            ' be lost.
            If Not Directory.Exists(mod_STARTUP.app_directory & "\logsync") Then
                Directory.CreateDirectory(mod_STARTUP.app_directory & "\logsync")
            End If

            Dim file_name = ""
            file_name += "SyncLog_"
            ' The parts are joined without zero padding. For example, a month of 3 and a minute of
            ' 5 appear as _3_ and _5_, not _03_ and _05_, so sorting the names as text does not
            ' give time order.
            file_name += Now.Year & "_" & Now.Month & "_" & Now.Day & "___" & Now.Hour & "_" & Now.Minute & "_" & Now.Second
            file_name += ".txt"

            ' FileMode.Append creates the file if it is missing and otherwise positions at its
            ' end. FileShare.ReadWrite lets other readers and writers keep the file open at the
            ' same time.
            Dim fs As FileStream = New FileStream(mod_STARTUP.app_directory & "\logsync\" & file_name, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)

            sw = New StreamWriter(fs)
            sw.WriteLine(message)

            ' Flush pushes the buffered text to the stream before Close. Closing the StreamWriter
            ' also closes the FileStream under it, so the fs.Close call that follows has no
            ' further effect.
            sw.Flush()
            sw.Close()
            fs.Close()

        Catch ex As Exception
            ' sw is still Nothing if the failure happened before the writer was created, for
            ' example while creating the folder or opening the file. This check avoids a second
            ' exception inside the handler.
            If sw IsNot Nothing Then
                sw.Close()
            End If
        End Try

    End Sub

#End Region

    '---------------------------------------------------
    'XML PACKING ARTIKLI - BEGIN
    '---------------------------------------------------
    Public Function Create_XML_ARTIKLI(inDTable As DataTable) As String

        ' Create_XML_ARTIKLI turns each row of inDTable into one Art element under an Artikli root
        ' and returns the whole document as a string. The table must contain every column read
        ' below, including the joined name columns such as syak_name, sypk_name, ga_name,
        ' mi_oznaka, gpdv_name and gpnp_name. A missing column makes the row indexer throw, and
        ' nothing here catches that.
        Dim xml As New StringBuilder

        Dim artik_sifra As Integer
        Dim artik_naziv As String
        Dim artik_jmj As String

        Dim grupa_pica_name As String
        Dim kategorija_name As String
        Dim artik_grupa_pica_fk As Integer

        Dim lokacija_isporuke_name As String
        Dim touch_screen_grupa_name As String

        Dim gpdv_name As String
        Dim gpdv_postotak As Double

        Dim gpnp_name As String
        Dim gpnp_postotak As Double

        'TEMP DATAVIEW
        Dim cijena As Double
        ' The formatted text versions of the numbers are built once per row, before any element of
        ' that row is appended.
        Dim cijena_string As String

        Dim gpdv_postotak_string As String
        Dim gpnp_postotak_string As String

        ' With zero rows the loop body never runs, and the result is just the XML declaration
        ' followed by an empty Artikli root.
        Dim total_rows = inDTable.Rows.Count

        ' The declaration says utf-8, but the method returns a .NET string. Whoever writes the
        ' string to disk has to use a matching encoding for the declaration to hold.
        xml = xml.Append("<?xml version=")
        xml = xml.Append("""")
        xml = xml.Append("1.0")
        xml = xml.Append("""")
        xml = xml.Append(" encoding=")
        xml = xml.Append("""")
        xml = xml.Append("utf-8")
        xml = xml.Append("""")
        xml = xml.Append("?>")
        xml = xml.Append(vbNewLine)
        xml = xml.Append("<").Append(str_XML_tag_ARTIKLI).Append(">")
        xml = xml.AppendLine()


        ' Rows are visited in table order, so the article order in the XML follows the DataTable
        ' order.
        For ix = 0 To total_rows - 1

            ' Each cell goes through the shared conversion helpers, so how DBNull or odd values
            ' turn into numbers or text is decided there and not in this method.
            artik_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(inDTable.Rows(ix)("ar_sifra"))
            artik_naziv = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("ar_naziv"))
            artik_jmj = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("ar_jmj"))
            cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(inDTable.Rows(ix)("ar_cijena"))

            ' This value is read for each row but is not written to any element below. The drink
            ' group appears only through its name, sypk_name.
            artik_grupa_pica_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inDTable.Rows(ix)("ar_grupa_pica_fk"))
            kategorija_name = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("syak_name"))
            grupa_pica_name = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("sypk_name"))

            touch_screen_grupa_name = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("ga_name"))
            lokacija_isporuke_name = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("mi_oznaka"))


            gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("gpdv_name"))
            gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(inDTable.Rows(ix)("gpnp_name"))

            ' The percentages are read through the INTEGER helper and then stored in Doubles. A
            ' stored rate such as 25 is later formatted as 25.00.
            gpdv_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(inDTable.Rows(ix)("gpdv_postotak"))
            gpnp_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(inDTable.Rows(ix)("gpnp_postotak"))

            ' The pattern gives at least one integer digit and exactly two decimals, with group
            ' separators. Under the current culture, 1234.5 becomes 1,234.50 where the comma
            ' groups and the point is decimal, or 1.234,50 under Croatian settings, so the output
            ' depends on the machine's regional settings.
            cijena_string = cijena.ToString("####,##0.00")

            ' A percentage of -1 is written as an empty element instead of -1.00. Any other value,
            ' including 0, is formatted, so 0 becomes 0.00.
            If gpdv_postotak = -1 Then gpdv_postotak_string = "" Else gpdv_postotak_string = gpdv_postotak.ToString("####,##0.00")
            If gpnp_postotak = -1 Then gpnp_postotak_string = "" Else gpnp_postotak_string = gpnp_postotak.ToString("####,##0.00")

            ' Art and its closing tag are not indented, while each child gets one tab and its own
            ' line. Art elements therefore line up with the Artikli root rather than nesting
            ' visually under it.
            xml = xml.Append("<").Append(str_XML_tag_ARTIKAL).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_SIFRA).Append(">")
            ' The code is an Integer, so it is appended as is without escaping.
            xml = xml.Append(artik_sifra)
            xml = xml.Append("</").Append(str_XML_tag_SIFRA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_NAZIV).Append(">")
            ' SecurityElement.Escape replaces <, >, &, quotes and apostrophes with XML entities,
            ' so a name such as Ham & Eggs stays well-formed text.
            xml = xml.Append(SecurityElement.Escape(artik_naziv))
            xml = xml.Append("</").Append(str_XML_tag_NAZIV).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_JMJ).Append(">")
            xml = xml.Append(SecurityElement.Escape(artik_jmj))
            xml = xml.Append("</").Append(str_XML_tag_JMJ).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_CIJENA).Append(">")
            ' Prices are written with the culture-dependent pattern above. A reader has to parse
            ' them with the same separators.
            xml = xml.Append(cijena_string)
            xml = xml.Append("</").Append(str_XML_tag_CIJENA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_GRUPA_PDV).Append(">")
            ' The VAT group name and its percentage are two separate elements. The name is
            ' escaped, while the percentage string holds only digits, separators and possibly a
            ' minus sign.
            xml = xml.Append(SecurityElement.Escape(gpdv_name))
            xml = xml.Append("</").Append(str_XML_tag_GRUPA_PDV).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_GRUPA_PDV_POSTOTAK).Append(">")
            xml = xml.Append(gpdv_postotak_string)
            xml = xml.Append("</").Append(str_XML_tag_GRUPA_PDV_POSTOTAK).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_GRUPA_PNP).Append(">")
            xml = xml.Append(SecurityElement.Escape(gpnp_name))
            xml = xml.Append("</").Append(str_XML_tag_GRUPA_PNP).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_GRUPA_PNP_POSTOTAK).Append(">")
            xml = xml.Append(gpnp_postotak_string)
            xml = xml.Append("</").Append(str_XML_tag_GRUPA_PNP_POSTOTAK).Append(">")
            xml = xml.AppendLine()


            'OPTIONAL
            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_KATEGORIJA).Append(">")
            ' The four OPTIONAL elements are still always written, in the same fixed order. When
            ' the joined value is empty, the result is an empty element such as <Kateg></Kateg>,
            ' not a missing one.
            xml = xml.Append(SecurityElement.Escape(kategorija_name))
            xml = xml.Append("</").Append(str_XML_tag_KATEGORIJA).Append(">")
            xml = xml.AppendLine()

            'OPTIONAL
            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_GRUPA_PICA).Append(">")
            xml = xml.Append(SecurityElement.Escape(grupa_pica_name))
            xml = xml.Append("</").Append(str_XML_tag_GRUPA_PICA).Append(">")
            xml = xml.AppendLine()

            'OPTIONAL
            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_TOUCH_SCREEN_GRUPA).Append(">")
            xml = xml.Append(SecurityElement.Escape(touch_screen_grupa_name))
            xml = xml.Append("</").Append(str_XML_tag_TOUCH_SCREEN_GRUPA).Append(">")
            xml = xml.AppendLine()

            'OPTIONAL
            xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_LOKACIJA_ISPORUKE).Append(">")
            xml = xml.Append(SecurityElement.Escape(lokacija_isporuke_name))
            xml = xml.Append("</").Append(str_XML_tag_LOKACIJA_ISPORUKE).Append(">")
            xml = xml.AppendLine()

            ' Closing Art is followed by vbNewLine, which ends the line just as AppendLine does on
            ' the child lines.
            xml = xml.Append("</").Append(str_XML_tag_ARTIKAL).Append(">")

            xml = xml.Append(vbNewLine)

        Next

        ' The root is closed once, after the loop, so the output has exactly one Artikli element
        ' whatever the row count.
        xml = xml.Append("</").Append(str_XML_tag_ARTIKLI).Append(">")
        xml = xml.Append(vbNewLine)

        Return xml.ToString

    End Function
    '---------------------------------------------------
    'XML PACKING ARTIKLI - END
    '---------------------------------------------------


    '---------------------------------------------------
    'XML PACKING RACUNI - BEGIN
    '---------------------------------------------------
    Public Function Create_XML_RACUNI(inObj As cls_preg_Racuni_DETALJNA_List) As String

        ' Create_XML_RACUNI turns the flat item view of inObj, with one row per receipt item and
        ' the receipt columns repeated on each row, into nested XML: a Racuni root, one Rn per
        ' receipt, and one RS per item inside RStavke. Grouping looks only at neighbouring rows,
        ' so rows of the same receipt must be next to each other in the view. If they are not, one
        ' receipt comes out as several Rn elements.
        Dim xml As New StringBuilder

        Dim id_racuna As Integer
        Dim broj_racuna As Integer
        Dim broj_racuna_full As String
        Dim vrijeme_racuna As Date
        Dim dan_racuna As Date
        Dim placanje_id_fk As Integer
        Dim placanje_kategorija_fk As Integer
        Dim placanje_nacin_name As String
        Dim konobar_id_fk As Integer
        Dim konobar_name As String
        Dim stol_id_fk As Integer
        Dim stol_name As String
        Dim kasa_id_fk As Integer
        Dim kasa_name As String
        Dim napomena_name As String
        Dim tvrtka_id_fk As Integer
        Dim tvrtka_name As String
        Dim tvrtka_adresa As String
        Dim tvrtka_mjesto As String
        Dim tvrtka_mat_broj As String
        Dim tvrtka_oib As String
        Dim tvrtka_state As String
        Dim tvrtka_por_broj As String
        Dim narucitelj_id_fk As Integer
        Dim narucitelj_name As String
        Dim racun_iznos_bez_popusta As Double
        Dim racun_popust As Double
        Dim racun_pdv As Double
        Dim racun_pnp As Double
        Dim racun_iznos As Double
        Dim nacin_placanja_1_id As Integer
        Dim nacin_placanja_1_naziv As String
        Dim nacin_placanja_1_iznos As Double
        Dim nacin_placanja_2_id As Integer
        Dim nacin_placanja_2_naziv As String
        Dim nacin_placanja_2_iznos As Double
        Dim nacin_placanja_3_id As Integer
        Dim nacin_placanja_3_naziv As String
        Dim nacin_placanja_3_iznos As Double

        ' Fiscalisation values are read from every row but are written only in the header of each
        ' receipt, so they come from the first row of each group.
        Dim fiskal_vrijeme_slanja As Date
        Dim fiskal_vrijeme_obrade As Date
        Dim fiskal_uuid As String
        Dim fiskal_zastitni_kod As String
        Dim fiskal_jir As String
        Dim fiskal_paragon_broj As String
        Dim fiskal_np As String
        Dim fiskal_ozn_pos_pros As String
        Dim fiskal_ozn_nap_uredaja As String
        Dim fiskal_naknadna_dostava As Boolean
        Dim fiskal_storno_sign As String
        Dim fiskal_rn_source_id As Integer
        Dim fiskal_rn_source_broj_full As String

        ' Item values change from row to row and are written for every row, each as its own RS
        ' element.
        Dim artik_id As Integer
        Dim artik_sifra As Integer
        Dim artik_naziv As String
        Dim gpdv_name As String
        Dim gpdv_postotak As Double
        Dim gpnp_name As String
        Dim gpnp_postotak As Double
        Dim stavka_cijena_bez_popusta As Double
        Dim stavka_popust As Double
        Dim stavka_cijena As Double
        Dim stavka_kolicina As Double
        Dim stavka_iznos_bez_popusta As Double
        Dim stavka_pdv As Double
        Dim stavka_pnp As Double
        Dim stavka_iznos As Double

        'TEMP DATAVIEW
        Dim stol_id_fk_string As String
        ' These strings hold the text that is actually written. Absent ids of -1 and default dates
        ' become empty strings here, so the XML shows an empty element instead of -1 or a year-1
        ' date.
        Dim stol_name_string As String
        Dim kasa_id_fk_string As String
        Dim tvrtka_id_fk_string As String
        Dim narucitelj_id_fk_string As String
        Dim nacin_placanja_1_id_string As String
        Dim nacin_placanja_2_id_string As String
        Dim nacin_placanja_3_id_string As String
        Dim fiskal_vrijeme_slanja_string As String
        Dim fiskal_vrijeme_obrade_string As String
        Dim fiskal_storno_source_id_string As String
        Dim fiskal_naknadna_dostava_string As Boolean

        'ADVANCED LOOP CHECK
        Dim ID_RACUNA_OLD = -2
        Dim ID_RACUNA_NEW = -3
        ' HEADER is set when this row starts a new receipt, and FOOTER is set when the next row
        ' belongs to another receipt or there is none. Both can be true for a receipt with a
        ' single item.
        Dim BUILD_RACUN_HEADER As Boolean
        Dim BUILD_RACUN_FOOTER As Boolean

        ' The view is indexed by position, so its current sort order decides both the receipt
        ' order and the grouping. With zero rows only the empty Racuni root is returned.
        Dim total_rows = inObj.ListaRacuna_StavkeDetails_Dview.Count

        ' The same hand-built declaration and root opening are used as in the article export.
        xml = xml.Append("<?xml version=")
        xml = xml.Append("""")
        xml = xml.Append("1.0")
        xml = xml.Append("""")
        xml = xml.Append(" encoding=")
        xml = xml.Append("""")
        xml = xml.Append("utf-8")
        xml = xml.Append("""")
        xml = xml.Append("?>")
        xml = xml.Append(vbNewLine)
        xml = xml.Append("<").Append(str_XML_tag_RACUNI).Append(">")
        xml = xml.AppendLine()


        For ix = 0 To total_rows - 1


            ' Looks ahead one row to read the next receipt id. That value decides whether the
            ' current row must close its Rn.
            If ix < total_rows - 1 Then
                ID_RACUNA_NEW = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix + 1)("rz_id_pk"))
            Else
                ' On the last row there is no next row, so -1 stands in for the next id and forces
                ' the footer, unless the id itself is -1.
                ID_RACUNA_NEW = -1
            End If

            id_racuna = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_id_pk"))

            ' Worked example with ids 5, 5, 7 in that order. Row 0 has OLD -2 and NEW 5, so it
            ' opens a header but no footer. Row 1 has OLD 5 and NEW 7, so it gets no header but a
            ' footer. Row 2 has OLD 5 and NEW -1, so it gets both, and the result is two Rn
            ' elements holding two items and one item.
            If ID_RACUNA_OLD = id_racuna Then BUILD_RACUN_HEADER = False Else BUILD_RACUN_HEADER = True
            ' This compares with the next row's id, not the previous one. That is why NEW has to
            ' be refreshed above before this line runs.
            If ID_RACUNA_NEW = id_racuna Then BUILD_RACUN_FOOTER = False Else BUILD_RACUN_FOOTER = True

            ' Every receipt column is read on every row, even when no header is built for that
            ' row. Only the values read on the header row reach the output.
            broj_racuna = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_broj"))
            broj_racuna_full = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_broj_full"))

            vrijeme_racuna = mod_convert_data_DB_To_APP_Get_DATE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_vrijeme"))
            dan_racuna = mod_convert_data_DB_To_APP_Get_DATE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_dan"))

            placanje_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_placanje_id_fk"))
            placanje_kategorija_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("np_category_fk"))
            placanje_nacin_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("np_name"))

            konobar_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_konobar_id_fk"))
            konobar_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("kn_name"))

            stol_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_stol_id_fk"))
            stol_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("st_name"))

            kasa_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_kasa_id_fk"))
            kasa_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("ks_name"))

            napomena_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_napomena"))

            tvrtka_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_tvrtka_id_fk"))
            tvrtka_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_ime"))
            tvrtka_adresa = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_adresa"))
            tvrtka_mjesto = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_mjesto"))
            tvrtka_mat_broj = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_maticni_broj"))
            tvrtka_oib = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_oib"))
            tvrtka_state = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_state"))
            tvrtka_por_broj = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("tv_porezni_broj"))

            narucitelj_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_narucitelj_id_fk"))
            narucitelj_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("na_ime"))

            ' Receipt totals are repeated on each item row. They are written once per receipt from
            ' its first row and are not recomputed from the items.
            racun_iznos_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_iznos_bez_popusta"))
            racun_popust = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_popust"))
            racun_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pdv"))
            racun_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pnp"))
            racun_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_iznos"))

            ' Each slot reads its id, a joined name column such as NP_NAZIV_1, and its amount. An
            ' unused slot still goes through the same conversion.
            nacin_placanja_1_id = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pl_1_id_fk"))
            nacin_placanja_1_naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("NP_NAZIV_1"))
            nacin_placanja_1_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pl_1_iznos"))

            nacin_placanja_2_id = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pl_2_id_fk"))
            nacin_placanja_2_naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("NP_NAZIV_2"))
            nacin_placanja_2_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pl_2_iznos"))

            nacin_placanja_3_id = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pl_3_id_fk"))
            nacin_placanja_3_naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("NP_NAZIV_3"))
            nacin_placanja_3_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_pl_3_iznos"))

            ' Both times feed the year-1 check further down. A time whose year converts to 1 is
            ' treated as never sent or never processed.
            fiskal_vrijeme_slanja = mod_convert_data_DB_To_APP_Get_DATE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_vrijeme_slanja"))
            fiskal_vrijeme_obrade = mod_convert_data_DB_To_APP_Get_DATE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_vrijeme_obrade"))
            fiskal_uuid = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_uuid"))
            fiskal_zastitni_kod = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_zastitni_kod"))
            fiskal_jir = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_jir"))
            fiskal_paragon_broj = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_paragon_broj"))
            fiskal_np = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_np"))
            fiskal_ozn_pos_pros = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_ozn_pos_pros"))
            fiskal_ozn_nap_uredaja = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_ozn_nap_uredaja"))
            fiskal_naknadna_dostava = mod_convert_data_DB_To_APP_Get_BOOLEAN(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_naknadna_dostava"))
            fiskal_storno_sign = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_storno_sign"))
            fiskal_rn_source_id = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_racun_source_id"))
            fiskal_rn_source_broj_full = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rz_fis_racun_source_broj_full"))

            ' These columns describe the single item on this row and are turned into one RS
            ' element below.
            artik_id = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("ar_id_pk"))
            artik_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("ar_sifra"))
            artik_naziv = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("ar_naziv"))
            gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("gpdv_name"))
            gpdv_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("gpdv_postotak"))
            gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(inObj.ListaRacuna_StavkeDetails_Dview(ix)("gpnp_name"))
            gpnp_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(inObj.ListaRacuna_StavkeDetails_Dview(ix)("gpnp_postotak"))

            stavka_cijena_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_cijena_bez_popusta"))
            stavka_popust = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_popust"))
            stavka_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_cijena"))
            stavka_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_kolicina"))
            stavka_iznos_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_iznos_bez_popusta"))
            stavka_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_pdv"))
            stavka_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_pnp"))
            stavka_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(inObj.ListaRacuna_StavkeDetails_Dview(ix)("rs_iznos"))

            ' The colons on this single line form a statement list inside each branch. When there
            ' is no table, both the id and the name are blanked, so a stale name cannot appear
            ' next to an empty id.
            If stol_id_fk = -1 Then stol_id_fk_string = "" : stol_name_string = "" Else stol_id_fk_string = stol_id_fk.ToString : stol_name_string = stol_name
            ' Only the id is blanked here. The cash register name is still written from kasa_name
            ' even when the id is -1.
            If kasa_id_fk = -1 Then kasa_id_fk_string = "" Else kasa_id_fk_string = kasa_id_fk.ToString
            If tvrtka_id_fk = -1 Then tvrtka_id_fk_string = "" Else tvrtka_id_fk_string = tvrtka_id_fk.ToString
            If narucitelj_id_fk = -1 Then narucitelj_id_fk_string = "" Else narucitelj_id_fk_string = narucitelj_id_fk.ToString
            If nacin_placanja_1_id = -1 Then nacin_placanja_1_id_string = "" Else nacin_placanja_1_id_string = nacin_placanja_1_id.ToString
            If nacin_placanja_2_id = -1 Then nacin_placanja_2_id_string = "" Else nacin_placanja_2_id_string = nacin_placanja_2_id.ToString
            If nacin_placanja_3_id = -1 Then nacin_placanja_3_id_string = "" Else nacin_placanja_3_id_string = nacin_placanja_3_id.ToString


            ' A Date whose year is 1 is the default value for Date. Such times are written empty;
            ' any other time uses the day.month.year 24-hour pattern.
            If fiskal_vrijeme_slanja.Year = 1 Then fiskal_vrijeme_slanja_string = "" Else fiskal_vrijeme_slanja_string = fiskal_vrijeme_slanja.ToString("dd.MM.yyyy HH:mm:ss")
            If fiskal_vrijeme_obrade.Year = 1 Then fiskal_vrijeme_obrade_string = "" Else fiskal_vrijeme_obrade_string = fiskal_vrijeme_obrade.ToString("dd.MM.yyyy HH:mm:ss")
            ' The source receipt id, which sits in the fiscal block, follows the same -1 means
            ' empty rule as the foreign keys.
            If fiskal_rn_source_id = -1 Then fiskal_storno_source_id_string = "" Else fiskal_storno_source_id_string = fiskal_rn_source_id.ToString
            ' The flag is written as the literal text True or False.
            If fiskal_naknadna_dostava = True Then fiskal_naknadna_dostava_string = "True" Else fiskal_naknadna_dostava_string = "False"

            ' Everything up to the opening RStavke belongs to the header and is written once per
            ' receipt, using the values of that receipt's first row.
            If BUILD_RACUN_HEADER = True Then
                xml = xml.Append("<").Append(str_XML_tag_RACUN).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_ID).Append(">")
                ' The receipt id and number are integers and are written without formatting or
                ' escaping.
                xml = xml.Append(id_racuna.ToString)
                xml = xml.Append("</").Append(str_XML_tag_RACUN_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_BROJ).Append(">")
                xml = xml.Append(broj_racuna.ToString)
                xml = xml.Append("</").Append(str_XML_tag_RACUN_BROJ).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_BROJ_FULL).Append(">")
                xml = xml.Append(broj_racuna_full.ToString)
                xml = xml.Append("</").Append(str_XML_tag_RACUN_BROJ_FULL).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_VRIJEME).Append(">")
                ' The time uses day.month.year and the 24-hour clock, so 14:05 stays 14:05 and not
                ' 2:05 PM. The Dan element below keeps only the date part.
                xml = xml.Append(vrijeme_racuna.ToString("dd.MM.yyyy HH:mm:ss"))
                xml = xml.Append("</").Append(str_XML_tag_RACUN_VRIJEME).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_DAN).Append(">")
                xml = xml.Append(dan_racuna.ToString("dd.MM.yyyy"))
                xml = xml.Append("</").Append(str_XML_tag_RACUN_DAN).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_ID).Append(">")
                xml = xml.Append(placanje_id_fk.ToString)
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_KATEG_ID).Append(">")
                xml = xml.Append(placanje_kategorija_fk.ToString)
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_KATEG_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_NAME).Append(">")
                ' Free-text names are escaped so that characters like & or < inside them cannot
                ' break the XML.
                xml = xml.Append(SecurityElement.Escape(placanje_nacin_name))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_NAME).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_KONOBAR_ID).Append(">")
                xml = xml.Append(konobar_id_fk.ToString)
                xml = xml.Append("</").Append(str_XML_tag_KONOBAR_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_KONOBAR_NAME).Append(">")
                xml = xml.Append(SecurityElement.Escape(konobar_name))
                xml = xml.Append("</").Append(str_XML_tag_KONOBAR_NAME).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_STOL_ID).Append(">")
                ' This is the prepared string, which is empty when the table id was -1.
                xml = xml.Append(stol_id_fk_string.ToString)
                xml = xml.Append("</").Append(str_XML_tag_STOL_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_STOL_NAME).Append(">")
                xml = xml.Append(SecurityElement.Escape(stol_name_string))
                xml = xml.Append("</").Append(str_XML_tag_STOL_NAME).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_KASA_ID).Append(">")
                xml = xml.Append(kasa_id_fk_string.ToString)
                xml = xml.Append("</").Append(str_XML_tag_KASA_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_KASA_NAME).Append(">")
                xml = xml.Append(SecurityElement.Escape(kasa_name))
                xml = xml.Append("</").Append(str_XML_tag_KASA_NAME).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_NAPOMENA).Append(">")
                xml = xml.Append(SecurityElement.Escape(napomena_name))
                xml = xml.Append("</").Append(str_XML_tag_NAPOMENA).Append(">")
                xml = xml.AppendLine()

                ' When the company id is present, Tv gets seven children on their own lines,
                ' indented one level deeper than the receipt fields.
                If Not tvrtka_id_fk = -1 Then

                    xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA).Append(">")
                    xml = xml.AppendLine()

                    ' Two tabs place the company children one level inside Tv.
                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_ID).Append(">")
                    xml = xml.Append(tvrtka_id_fk.ToString)
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_ID).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_NAME).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_name))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_NAME).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_ADRESA).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_adresa))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_ADRESA).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_MJESTO).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_mjesto))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_MJESTO).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_MB).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_mat_broj))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_MB).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_OIB).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_oib))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_OIB).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_STATE).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_state))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_STATE).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA_POR_BROJ).Append(">")
                    xml = xml.Append(SecurityElement.Escape(tvrtka_por_broj))
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA_POR_BROJ).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append("</").Append(str_XML_tag_TVRTKA).Append(">")
                    xml = xml.AppendLine()


                Else
                    ' Without a company an empty Tv element is still written, so every receipt
                    ' carries a Tv element whether or not a company is linked.
                    xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_TVRTKA).Append(">")
                    xml = xml.Append("</").Append(str_XML_tag_TVRTKA).Append(">")
                    xml = xml.AppendLine()
                End If


                ' The customer block follows the same rule as the company block: a full Os element
                ' when the id is not -1, otherwise an empty one.
                If Not narucitelj_id_fk = -1 Then

                    xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_NARUCITELJ).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_NARUCITELJ_ID).Append(">")
                    xml = xml.Append(narucitelj_id_fk.ToString)
                    xml = xml.Append("</").Append(str_XML_tag_NARUCITELJ_ID).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_NARUCITELJ_NAME).Append(">")
                    xml = xml.Append(SecurityElement.Escape(narucitelj_name))
                    xml = xml.Append("</").Append(str_XML_tag_NARUCITELJ_NAME).Append(">")
                    xml = xml.AppendLine()

                    xml = xml.Append(TAB_CHAR).Append("</").Append(str_XML_tag_NARUCITELJ).Append(">")
                    xml = xml.AppendLine()

                Else

                    ' The empty Os element keeps the element order the same for every receipt.
                    xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_NARUCITELJ).Append(">")
                    xml = xml.Append("</").Append(str_XML_tag_NARUCITELJ).Append(">")
                    xml = xml.AppendLine()

                End If

                ' KarInf is written empty for every receipt. Its child tags KorKar and BrKar are
                ' defined above but are never emitted.
                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_KARTICA_INFO).Append(">")
                xml = xml.Append("</").Append(str_XML_tag_KARTICA_INFO).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_IZNOS_BEZ_POPUSTA).Append(">")
                ' All amounts use the two-decimal pattern with group separators. For example, 1500
                ' becomes 1,500.00 or 1.500,00 depending on the current culture.
                xml = xml.Append(racun_iznos_bez_popusta.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_IZNOS_BEZ_POPUSTA).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_POPUST).Append(">")
                xml = xml.Append(racun_popust.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_POPUST).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_PDV).Append(">")
                xml = xml.Append(racun_pdv.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_PDV).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_PNP).Append(">")
                xml = xml.Append(racun_pnp.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_PNP).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_IZNOS).Append(">")
                xml = xml.Append(racun_iznos.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_IZNOS).Append(">")
                xml = xml.AppendLine()

                ' The three payment slots are written one after another in a fixed order, each
                ' with an id, a name and an amount. An unused slot has an empty id, but its amount
                ' is still formatted, for example 0.00.
                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJA).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_1_ID).Append(">")
                ' This is the prepared id string, empty when the slot id was -1.
                xml = xml.Append(nacin_placanja_1_id_string)
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_1_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_1_NAZIV).Append(">")
                xml = xml.Append(SecurityElement.Escape(nacin_placanja_1_naziv))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_1_NAZIV).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_1_IZNOS).Append(">")
                xml = xml.Append(nacin_placanja_1_iznos.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_1_IZNOS).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_2_ID).Append(">")
                xml = xml.Append(nacin_placanja_2_id_string)
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_2_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_2_NAZIV).Append(">")
                xml = xml.Append(SecurityElement.Escape(nacin_placanja_2_naziv))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_2_NAZIV).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_2_IZNOS).Append(">")
                xml = xml.Append(nacin_placanja_2_iznos.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_2_IZNOS).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_3_ID).Append(">")
                xml = xml.Append(nacin_placanja_3_id_string)
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_3_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_3_NAZIV).Append(">")
                xml = xml.Append(SecurityElement.Escape(nacin_placanja_3_naziv))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_3_NAZIV).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_PLACANJE_3_IZNOS).Append(">")
                xml = xml.Append(nacin_placanja_3_iznos.ToString("####,##0.00"))
                xml = xml.Append("</").Append(str_XML_tag_PLACANJE_3_IZNOS).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("</").Append(str_XML_tag_PLACANJA).Append(">")
                xml = xml.AppendLine()

                ' Fsk holds the fiscalisation fields. The two times use the blanking rule computed
                ' above.
                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISKALIZACIJA).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_VRIJEME_SLANJA).Append(">")
                xml = xml.Append(fiskal_vrijeme_slanja_string)
                xml = xml.Append("</").Append(str_XML_tag_FISK_VRIJEME_SLANJA).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_VRIJEME_OBRADE).Append(">")
                xml = xml.Append(fiskal_vrijeme_obrade_string)
                xml = xml.Append("</").Append(str_XML_tag_FISK_VRIJEME_OBRADE).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_UUID).Append(">")
                ' The UUID, protective code and JIR are appended as they come from the converter.
                ' The paragon number and the text fields below go through Escape.
                xml = xml.Append(fiskal_uuid)
                xml = xml.Append("</").Append(str_XML_tag_FISK_UUID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_ZKI).Append(">")
                xml = xml.Append(fiskal_zastitni_kod)
                xml = xml.Append("</").Append(str_XML_tag_FISK_ZKI).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_JIR).Append(">")
                xml = xml.Append(fiskal_jir)
                xml = xml.Append("</").Append(str_XML_tag_FISK_JIR).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_PARAGON).Append(">")
                xml = xml.Append(SecurityElement.Escape(fiskal_paragon_broj))
                xml = xml.Append("</").Append(str_XML_tag_FISK_PARAGON).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_STORNO_NACIN_PLACANJA).Append(">")
                xml = xml.Append(SecurityElement.Escape(fiskal_np))
                xml = xml.Append("</").Append(str_XML_tag_FISK_STORNO_NACIN_PLACANJA).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_OZN_POS_PROS).Append(">")
                xml = xml.Append(SecurityElement.Escape(fiskal_ozn_pos_pros))
                xml = xml.Append("</").Append(str_XML_tag_FISK_OZN_POS_PROS).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_OZN_NAP_URED).Append(">")
                xml = xml.Append(SecurityElement.Escape(fiskal_ozn_nap_uredaja))
                xml = xml.Append("</").Append(str_XML_tag_FISK_OZN_NAP_URED).Append(">")
                xml = xml.AppendLine()

                ' Writes the True or False text prepared earlier.
                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_NAKNADNA_DOSTAVA).Append(">")
                xml = xml.Append(fiskal_naknadna_dostava_string)
                xml = xml.Append("</").Append(str_XML_tag_FISK_NAKNADNA_DOSTAVA).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_STORNO_SIGN).Append(">")
                xml = xml.Append(SecurityElement.Escape(fiskal_storno_sign))
                xml = xml.Append("</").Append(str_XML_tag_FISK_STORNO_SIGN).Append(">")
                xml = xml.AppendLine()

                ' This is the prepared source id string, empty when the converted id is -1.
                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_RACUN_SOURCE_ID).Append(">")
                xml = xml.Append(fiskal_storno_source_id_string)
                xml = xml.Append("</").Append(str_XML_tag_FISK_RACUN_SOURCE_ID).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_FISK_RACUN_SOURCE_BROJ_FULL).Append(">")
                xml = xml.Append(SecurityElement.Escape(fiskal_rn_source_broj_full))
                xml = xml.Append("</").Append(str_XML_tag_FISK_RACUN_SOURCE_BROJ_FULL).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append(TAB_CHAR).Append("</").Append(str_XML_tag_FISKALIZACIJA).Append(">")
                xml = xml.AppendLine()

                ' RStavke is opened here and left open on purpose. It is closed only by the footer
                ' of the last row of the same receipt, so the RS elements written in between nest
                ' inside it.
                xml = xml.Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_STAVKE).Append(">")
                xml = xml.AppendLine()

            End If


            'STAVKA RACUNA!

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_RACUN_STAVKA).Append(">")
            xml = xml.AppendLine()

            ' Every row writes exactly one RS element, whether or not it opened or closes a
            ' receipt. An Rn holds as many items as there are adjacent rows with its id.
            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_ARTIKAL_ID).Append(">")
            xml = xml.Append(artik_id.ToString)
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_ARTIKAL_ID).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_ARTIKAL_SIFRA).Append(">")
            xml = xml.Append(artik_sifra.ToString)
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_ARTIKAL_SIFRA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_ARTIKAL_NAZIV).Append(">")
            xml = xml.Append(SecurityElement.Escape(artik_naziv))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_ARTIKAL_NAZIV).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_PDV_GRUPA).Append(">")
            xml = xml.Append(SecurityElement.Escape(gpdv_name))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_PDV_GRUPA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_PDV_POSTOTAK).Append(">")
            ' Unlike the article export, no -1 check is made here, so the percentage is always
            ' formatted as a number.
            xml = xml.Append(gpdv_postotak.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_PDV_POSTOTAK).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_PNP_GRUPA).Append(">")
            xml = xml.Append(SecurityElement.Escape(gpnp_name))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_PNP_GRUPA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_PNP_POSTOTAK).Append(">")
            xml = xml.Append(gpnp_postotak.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_PNP_POSTOTAK).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_CIJENA_BEZ_POPUSTA).Append(">")
            xml = xml.Append(stavka_cijena_bez_popusta.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_CIJENA_BEZ_POPUSTA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_POPUST).Append(">")
            xml = xml.Append(stavka_popust.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_POPUST).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_CIJENA).Append(">")
            xml = xml.Append(stavka_cijena.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_CIJENA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_KOLICINA).Append(">")
            ' Quantities also get exactly two decimals, so 0.333 is written as 0.33 and 2 as 2.00.
            xml = xml.Append(stavka_kolicina.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_KOLICINA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_IZNOS_BEZ_POPUSTA).Append(">")
            xml = xml.Append(stavka_iznos_bez_popusta.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_IZNOS_BEZ_POPUSTA).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_PDV).Append(">")
            xml = xml.Append(stavka_pdv.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_PDV).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_PNP).Append(">")
            xml = xml.Append(stavka_pnp.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_PNP).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append(TAB_CHAR).Append("<").Append(str_XML_tag_STAVKA_IZNOS).Append(">")
            xml = xml.Append(stavka_iznos.ToString("####,##0.00"))
            xml = xml.Append("</").Append(str_XML_tag_STAVKA_IZNOS).Append(">")
            xml = xml.AppendLine()

            xml = xml.Append(TAB_CHAR).Append(TAB_CHAR).Append("</").Append(str_XML_tag_RACUN_STAVKA).Append(">")
            xml = xml.AppendLine()

            ' Closes the item list and the receipt when the next row belongs to a different
            ' receipt or this is the last row. Without this, the next header would open a new Rn
            ' inside the previous one.
            If BUILD_RACUN_FOOTER = True Then

                xml = xml.Append(TAB_CHAR).Append("</").Append(str_XML_tag_RACUN_STAVKE).Append(">")
                xml = xml.AppendLine()

                xml = xml.Append("</").Append(str_XML_tag_RACUN).Append(">")
                xml = xml.Append(vbNewLine)

            End If

            ' Remembers this row's id so that the next row can tell whether it starts a new
            ' receipt. It must run after both flags have been computed and the row has been
            ' written.
            ID_RACUNA_OLD = id_racuna


        Next

        ' The root is closed after the loop. Because the last row always has a footer unless its
        ' id is -1, every Rn is closed before this tag.
        xml = xml.Append("</").Append(str_XML_tag_RACUNI).Append(">")
        xml = xml.Append(vbNewLine)

        ' Returns the whole document as one string. Nothing is written to disk here, and the
        ' caller chooses the encoding.
        Return xml.ToString

    End Function
    '---------------------------------------------------
    'XML PACKING RACUNI - END
    '---------------------------------------------------

End Module
