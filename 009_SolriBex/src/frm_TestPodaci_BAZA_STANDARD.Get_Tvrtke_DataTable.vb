Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a fresh sample table of 44 companies on every call, so a caller may edit or dispose
    ''' of the result without affecting later calls. No primary key or constraints are set, so
    ''' duplicate values in any column are accepted.
    ''' </summary>
    Public Function Get_Tvrtke_DataTable() As DataTable
        ' VB identifiers are case-insensitive, so the DT used below is this same dt variable.
        Dim dt As New DataTable

        ' Rows.Add fills columns by position, so this column order is the contract for every row
        ' below. Each row passes exactly 19 values. An extra value makes Rows.Add throw, and a
        ' missing trailing value leaves that column at its default.
        DT.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        ' Every row below stores -1 here, so this column never tells rows apart. SIMU_ID, running
        ' 1 to 44, is the only distinct number.
        DT.Columns.Add("tv_id_pk", Type.GetType("System.Int32"))
        ' Every name ends in " d.o.o.", and two names share a prefix. A starts-with filter on
        ' "ADRIATIC" matches both row 9 and row 13, so name lookups that expect one hit must match
        ' the whole string.
        DT.Columns.Add("tv_ime", Type.GetType("System.String"))
        ' Street names repeat across rows. Ljubićeva is on rows 2 and 42, Velebitska on rows 5 and
        ' 35, and Hercegovačka on rows 16 and 21. Many names also carry letters such as č, ć, š, ž
        ' and Đ, which a String column keeps as Unicode.
        DT.Columns.Add("tv_adresa", Type.GetType("System.String"))
        ' House numbers are text, so sorting this column orders them as strings rather than
        ' numbers. For example, "147" on row 5 sorts before "18" on row 9 because the second
        ' characters compare as "4" and "8".
        DT.Columns.Add("tv_adresa_broj", Type.GetType("System.String"))
        ' Places are upper-case and come in four values: SPLIT on 25 rows, PODSTRANA on 9, TROGIR
        ' on 5 and SINJ on 5. Each place always pairs with one postal code: 21000, 21312, 21220
        ' and 21230 respectively.
        DT.Columns.Add("tv_mjesto", Type.GetType("System.String"))
        ' Postal codes are strings rather than numbers, so a leading zero or other formatting
        ' would survive unchanged.
        DT.Columns.Add("tv_mjesto_postanski_broj", Type.GetType("System.String"))
        ' Every value here has eight digits, and unlike tv_oib no value repeats in this set. This
        ' is the column to use when a test needs a second identifier that tells companies apart.
        DT.Columns.Add("tv_maticni_broj", Type.GetType("System.String"))
        ' This column is not unique in this set. 72187745372 appears on rows 3 and 10, and
        ' 56257334658 on rows 35 and 39, so anything keyed on it must tolerate repeats.
        DT.Columns.Add("tv_oib", Type.GetType("System.String"))
        ' Each IBAN is one unbroken string with no spaces. Any comparison against it must use the
        ' same form, not a grouped or spaced version.
        DT.Columns.Add("tv_iban", Type.GetType("System.String"))
        ' Phones are strings so the leading zero and separators are kept. For example,
        ' "021/555-101" would lose both as a number.
        DT.Columns.Add("tv_tel", Type.GetType("System.String"))
        ' The String column type does no format checking, so the table accepts any text here as it
        ' stands.
        DT.Columns.Add("tv_email", Type.GetType("System.String"))
        ' Contact names keep their diacritics here. The e-mail local parts above use plain
        ' letters, so the two columns cannot be matched by direct string comparison.
        DT.Columns.Add("tv_kontakt_osoba", Type.GetType("System.String"))
        ' Typed as Int32, so Rows.Add converts the value and throws if it cannot. The rows use 0,
        ' 20, 30, 40 and 60 days.
        DT.Columns.Add("tv_odgoda_placanja", Type.GetType("System.Int32"))
        ' True on rows 3, 15, 28, 29, 37, 41 and 44. That gives the set both blocked and unblocked
        ' companies to test against.
        DT.Columns.Add("tv_stop_tvrtka", Type.GetType("System.Boolean"))
        ' tv_note, tv_porezni_broj and tv_sifra get DBNull.Value on every row. Code reading them
        ' must check for DBNull before casting.
        DT.Columns.Add("tv_note", Type.GetType("System.String"))
        ' Every row carries the same value here.
        DT.Columns.Add("tv_state", Type.GetType("System.String"))
        ' Although typed String, this column holds DBNull on every row. A filter such as
        ' "tv_porezni_broj IS NULL" therefore returns all 44 rows.
        DT.Columns.Add("tv_porezni_broj", Type.GetType("System.String"))
        ' The same holds here: a null test matches all 44 rows, and an equality test on any text
        ' value matches none.
        DT.Columns.Add("tv_sifra", Type.GetType("System.String"))

        ' Values follow the column order above: SIMU_ID, tv_id_pk, name, street, house number,
        ' place, postal code, registration number, OIB, IBAN, phone, e-mail, contact, payment
        ' delay, blocked flag, note, state, tax number, code.
        DT.Rows.Add(1, -1, "MILLPROM DE LUXE d.o.o.", _
                    "Đakovačka", "13", "SPLIT", "21000", "22486730", "55433023455", "HR25000091818000023", "021/555-101", _
                    "zoran_kovac@mail.example", "Zoran Kovač", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' Phones follow one pattern, "021/555-" followed by 100 plus SIMU_ID. Here SIMU_ID 2 gives
        ' "021/555-102", and row 44 gives "021/555-144". A phone string therefore maps back to
        ' exactly one row.
        DT.Rows.Add(2, -1, "TIA d.o.o.", _
                    "Ljubićeva", "3", "PODSTRANA", "21312", "56765346", "41550002540", "HR24840081818000457", "021/555-102", _
                    "boris_novak@mail.example", "Boris Novak", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the first blocked row, with a 30-day delay. Its OIB recurs on row 10, which is
        ' unblocked with 20 days, so an OIB lookup that takes the first match returns this row's
        ' values rather than row 10's.
        DT.Rows.Add(3, -1, "DALMACIJAVINO d.o.o.", _
                    "Zagvozdska", "4", "SPLIT", "21000", "46429736", "72187745372", "HR25000091818005674", "021/555-103", _
                    "dario_babic@mail.example", "Dario Babić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' Both the name and the street contain letters outside ASCII. That makes this a case for
        ' checking that upper-case names and Đ survive display and search.
        DT.Rows.Add(4, -1, "GRAĐENJE d.o.o.", _
                    "Pujanke", "30", "PODSTRANA", "21312", "78640576", "85302780243", "HR24840081818056456", "021/555-104", _
                    "vesna_maric@mail.example", "Vesna Marić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' At "147", this row has the only three-digit house number in the set.
        DT.Rows.Add(5, -1, "ORKIS d.o.o.", _
                    "Velebitska", "147", "TROGIR", "21220", "45539046", "43704425254", "HR24840081818004579", "021/555-105", _
                    "tena_jovic@mail.example", "Tena Jović", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' Names with " - " inside appear here and on rows 14 and 15. Splitting a name on a hyphen
        ' would break these three.
        DT.Rows.Add(6, -1, "KMKD - BIRO d.o.o.", _
                    "Put Supavla", "59", "SPLIT", "21000", "43356834", "17630728274", "HR25000091818005764", "021/555-106", _
                    "iva_bosnjak@mail.example", "Iva Bošnjak", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The street holds a hyphen with no spaces around it, unlike the " - " used in company
        ' names.
        DT.Rows.Add(7, -1, "ASTRUM d.o.o.", _
                    "Stari put-Šine", "34", "PODSTRANA", "21312", "35563656", "55701825041", "HR25000091818007645", "021/555-107", _
                    "hrvoje_pavic@mail.example", "Hrvoje Pavić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(8, -1, "SOLVENT d.o.o.", _
                    "Zoranićeva", "8", "SPLIT", "21000", "78887648", "72164814179", "HR22340011818007665", "021/555-108", _
                    "damir_rogic@mail.example", "Damir Rogić", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' ADRIATIC is also the first word of row 13's name, so a search for it alone cannot pick
        ' this row uniquely.
        DT.Rows.Add(9, -1, "ADRIATIC d.o.o.", _
                    "Rokova", "18", "SPLIT", "21000", "45674567", "25120556626", "HR25000091818000458", "021/555-109", _
                    "neven_tomic@mail.example", "Neven Tomić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row shares its OIB with row 3 but differs in place, delay and blocked flag. Code
        ' that merges rows by OIB would mix two different companies.
        DT.Rows.Add(10, -1, "PROM d.o.o.", _
                    "Krstulovića dvori", "21", "TROGIR", "21220", "85675467", "72187745372", "HR25587434818000992", "021/555-110", _
                    "sanja_baric@mail.example", "Sanja Barić", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(11, -1, "AGENT d.o.o.", _
                    "Krležina", "16", "SINJ", "21230", "34453345", "53846376133", "HR22340011818007645", "021/555-111", _
                    "tin_loncar@mail.example", "Tin Lončar", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row has a plain 30-day, unblocked profile. It is the same as the most common case,
        ' since 29 of the 44 rows use 30 days.
        DT.Rows.Add(12, -1, "TEHNING d.o.o.", _
                    "Vukovarska", "57", "SPLIT", "21000", "54744576", "34415765518", "HR25000091818003453", "021/555-112", _
                    "lea_saric@mail.example", "Lea Šarić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(13, -1, "ADRIATIC LUXURY d.o.o.", _
                    "Paraćeva", "94", "SPLIT", "21000", "56754764", "36042617318", "HR24840081818004574", "021/555-113", _
                    "bruno_matic@mail.example", "Bruno Matić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(14, -1, "GRADEX - ING d.o.o.", _
                    "Trondheimska", "4", "PODSTRANA", "21312", "56675437", "47027230415", "HR22340011818004347", "021/555-114", _
                    "dora_kolar@mail.example", "Dora Kolar", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the second blocked row. Both blocked rows so far are in SPLIT with a 30-day
        ' delay.
        DT.Rows.Add(15, -1, "ATLAS - COMMERCE d.o.o.", _
                    "Domovinskog rata", "28", "SPLIT", "21000", "87765454", "16436457507", "HR25000091818000034", "021/555-115", _
                    "emil_vrban@mail.example", "Emil Vrban", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' Hercegovačka also appears on row 21, in PODSTRANA with house number 64. A street search
        ' needs the place or number as well to single out one company.
        DT.Rows.Add(16, -1, "BISTRA d.o.o.", _
                    "Hercegovačka", "98", "SPLIT", "21000", "34234545", "87412334839", "HR22340011818045764", "021/555-116", _
                    "kristina_bilic@mail.example", "Kristina Bilić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(17, -1, "IVAKOP d.o.o.", _
                    "Gupčeva", "11", "PODSTRANA", "21312", "87877778", "53255600885", "HR25000091818074553", "021/555-117", _
                    "leon_zoric@mail.example", "Leon Zorić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(18, -1, "TEMELJITELJ d.o.o.", _
                    "Doverska", "35", "SPLIT", "21000", "41242344", "31222001174", "HR25000091818004573", "021/555-118", _
                    "mia_tadic@mail.example", "Mia Tadić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' A zero payment delay appears here and on rows 20, 23, 31, 34, 35 and 44.
        DT.Rows.Add(19, -1, "NOVACON d.o.o.", _
                    "Marasovića", "55", "SPLIT", "21000", "56456734", "31076844511", "HR24840081818004575", "021/555-119", _
                    "roko_car@mail.example", "Roko Car", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(20, -1, "ZEFA d.o.o.", _
                    "Hrvatske mornarice", "28", "SINJ", "21230", "41349966", "33235386203", "HR25000091818004768", "021/555-120", _
                    "nina_bozic@mail.example", "Nina Božić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row shares its street name with row 16 in SPLIT, so only the place column separates
        ' the two addresses.
        DT.Rows.Add(21, -1, "AGIPLAN d.o.o.", _
                    "Hercegovačka", "64", "PODSTRANA", "21312", "67546756", "72728033706", "HR25000091818056869", "021/555-121", _
                    "vedran_simic@mail.example", "Vedran Šimić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(22, -1, "EURODOM d.o.o.", _
                    "Žaborička", "34", "SPLIT", "21000", "45268773", "46347241420", "HR22340011818006745", "021/555-122", _
                    "zrinka_fabijan@mail.example", "Zrinka Fabijan", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(23, -1, "ELANIJA d.o.o.", _
                    "Gradišćanskih Hrvata", "5", "SPLIT", "21000", "32412345", "65408007818", "HR25000091818003244", "021/555-123", _
                    "igor_pranjic@mail.example", "Igor Pranjić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(24, -1, "TEGRA d.o.o.", _
                    "Pupačićeva", "1", "SPLIT", "21000", "76743647", "56867471846", "HR22340011818006343", "021/555-124", _
                    "helena_crnic@mail.example", "Helena Crnić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' Both the name and the street carry letters with diacritics, as on row 67.
        DT.Rows.Add(25, -1, "STANIŠIĆ d.o.o.", _
                    "Ruđera Boškovića", "16", "SINJ", "21230", "34528357", "10453586435", "HR25000091818036453", "021/555-125", _
                    "stjepan_ban@mail.example", "Stjepan Ban", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(26, -1, "BIONDIĆ d.o.o.", _
                    "Papandopulova", "9", "SPLIT", "21000", "34746667", "80241627745", "HR25000091818034634", "021/555-126", _
                    "maja_culo@mail.example", "Maja Čulo", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(27, -1, "KRIŽIĆ d.o.o.", _
                    "Tijardovićeva", "12", "SPLIT", "21000", "45324535", "77411520375", "HR25000091818035674", "021/555-127", _
                    "denis_rajic@mail.example", "Denis Rajić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the first blocked company in PODSTRANA. Filtering "tv_mjesto = 'PODSTRANA' AND
        ' tv_stop_tvrtka = True" returns rows 28, 41 and 44.
        DT.Rows.Add(28, -1, "IBL BIRO d.o.o.", _
                    "Kvaternikova", "10", "PODSTRANA", "21312", "76459745", "76758323812", "HR22340011818005474", "021/555-128", _
                    "jelena_kos@mail.example", "Jelena Kos", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' Rows 28 and 29 are the only two blocked rows next to each other. Code that walks rows in
        ' SIMU_ID order meets two blocked companies in a row here.
        DT.Rows.Add(29, -1, "AGZ d.o.o.", _
                    "Kamenita", "71", "SPLIT", "21000", "42345335", "87102626511", "HR25000091818000433", "021/555-129", _
                    "domagoj_lovric@mail.example", "Domagoj Lovrić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(30, -1, "PODIUM d.o.o.", _
                    "Držićeva", "17", "TROGIR", "21220", "76574765", "26616281574", "HR22340011818008745", "021/555-130", _
                    "tea_grubic@mail.example", "Tea Grubić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(31, -1, "GRADITELJ d.o.o.", _
                    "Stepinčeva", "35", "SPLIT", "21000", "34345656", "66163846740", "HR22340011818005484", "021/555-131", _
                    "kresimir_bacic@mail.example", "Krešimir Bačić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(32, -1, "GRADUS d.o.o.", _
                    "Supilova", "38", "SPLIT", "21000", "78547567", "32508483403", "HR24840081818006754", "021/555-132", _
                    "lana_mesic@mail.example", "Lana Mesić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row has a SINJ address, one of five rows in that place.
        DT.Rows.Add(33, -1, "MIPCRO d.o.o.", _
                    "Šižgorićeva", "3", "SINJ", "21230", "45325235", "42678802458", "HR25000091818045634", "021/555-133", _
                    "dino_jerkovic", "Dino Jerković", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(34, -1, "BAB d.o.o.", _
                    "Kralja Držislava", "7", "TROGIR", "21220", "87567768", "57265506184", "HR25000091818004584", "021/555-134", _
                    "vlatko_orsolic@mail.example", "Vlatko Oršolić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row shares its OIB with row 39 and has a zero delay, while row 39 uses 30 days. A
        ' lookup by OIB alone cannot tell them apart.
        DT.Rows.Add(35, -1, "RADIĆ d.o.o.", _
                    "Velebitska", "28", "SPLIT", "21000", "34535636", "56257334658", "HR22340011818045843", "021/555-135", _
                    "ivona_pejic@mail.example", "Ivona Pejić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        DT.Rows.Add(36, -1, "OGULINMONT d.o.o.", _
                    "Put Sv. Lovre", "25", "SPLIT", "21000", "75674437", "78445880550", "HR22340011818000746", "021/555-136", _
                    "mladen_sertic@mail.example", "Mladen Sertić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the only blocked company in TROGIR.
        DT.Rows.Add(37, -1, "MANIVA d.o.o.", _
                    "Dinka Šimunovića", "15", "TROGIR", "21220", "42355346", "30748251607", "HR25000091818007648", "021/555-137", _
                    "renata_kalinic@mail.example", "Renata Kalinić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the first 60-day row; rows 40 and 43 share that delay. The longest delay in the
        ' set is therefore 60 days, held by three rows.
        DT.Rows.Add(38, -1, "KOKTEL d.o.o.", _
                    "Osječka", "48", "SPLIT", "21000", "45757457", "13820616648", "HR24840081818057676", "021/555-138", _
                    "silvio_basic@mail.example", "Silvio Bašić", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row repeats row 35's OIB with a different IBAN and street. It is the second of the
        ' two OIB pairs.
        DT.Rows.Add(39, -1, "INSTALACIJE d.o.o.", _
                    "Zlodrina poljana", "18", "SPLIT", "21000", "45235356", "56257334658", "HR88634435818000934", "021/555-139", _
                    "anita_rubic@mail.example", "Anita Rubić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' At 60 days, this is the only SINJ row with a delay above 30.
        DT.Rows.Add(40, -1, "OPIK d.o.o.", _
                    "Matice hrvatske", "6", "SINJ", "21230", "76578657", "85342668124", "HR25000091818000678", "021/555-140", _
                    "borna_vlasic@mail.example", "Borna Vlašić", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This row is blocked with a 30-day delay. It is the second of the three blocked PODSTRANA
        ' rows.
        DT.Rows.Add(41, -1, "SVOD d.o.o.", _
                    "Omiška", "14", "PODSTRANA", "21312", "26269896", "24854838489", "HR24840081818004563", "021/555-141", _
                    "gordana_soljic@mail.example", "Gordana Šoljić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the only row with a 40-day delay. Counting all rows gives seven at 0 days, four
        ' at 20, twenty-nine at 30, one at 40 and three at 60.
        DT.Rows.Add(42, -1, "GRATURS d.o.o.", _
                    "Ljubićeva", "19", "SPLIT", "21000", "67590664", "36350755813", "HR22340011818000567", "021/555-142", _
                    "patrik_dujmovic@mail.example", "Patrik Dujmović", 40, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the last 60-day row. Its street carries the shortest house number, "1", shared
        ' only with row 24.
        DT.Rows.Add(43, -1, "EKOGRADNJA d.o.o.", _
                    "Šperun", "1", "SPLIT", "21000", "23423466", "33832681717", "HR25000091818000456", "021/555-143", _
                    "eva_lulic@mail.example", "Eva Lulić", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The only row that is both blocked and has a zero payment delay.
        DT.Rows.Add(44, -1, "BETON d.o.o.", _
                    "Sinjska", "7", "PODSTRANA", "21312", "87568876", "33233500210", "HR24840081818000345", "021/555-144", _
                    "franjo_budimir@mail.example", "Franjo Budimir", 0, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The caller receives the only reference to this table.
        Return DT

    End Function

End Class
