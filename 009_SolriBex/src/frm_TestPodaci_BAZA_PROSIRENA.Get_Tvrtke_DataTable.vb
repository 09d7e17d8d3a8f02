' Builds and returns an in-memory DataTable of fixed sample company records that are written
' directly in code. The single method first declares nineteen typed columns and then appends
' forty-four rows, giving each row's values by position in that same column order. Nothing is kept
' on the form between calls: every call creates and fills a fresh table, so a caller can edit or
' discard the result without affecting later calls. Each row numbers SIMU_ID from 1 to 44 and uses
' -1 for tv_id_pk.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows.Add assigns values by position, not by column name. The column order declared below
    ''' therefore has to match every row call. Inserting, removing or reordering a column without
    ''' updating all forty-four rows moves values into the wrong columns or makes a type conversion
    ''' throw.
    ''' </summary>
    Public Function Get_Tvrtke_DataTable() As DataTable

        ' The table has no primary key and no unique constraint, so repeated values in any column
        ' are accepted. Each new column allows DBNull by default, and the rows depend on that for
        ' their empty fields.
        Dim dt As DataTable = New DataTable

        ' Type.GetType with a full type name resolves the same runtime type as GetType(Integer).
        ' SIMU_ID receives 1 through 44 in row order and is the column that tells rows apart.
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))

        ' tv_id_pk is set to -1 in every row below, so it carries no per-row identity within this
        ' table.
        dt.Columns.Add("tv_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("tv_ime", Type.GetType("System.String"))
        dt.Columns.Add("tv_adresa", Type.GetType("System.String"))
        dt.Columns.Add("tv_adresa_broj", Type.GetType("System.String"))
        dt.Columns.Add("tv_mjesto", Type.GetType("System.String"))

        ' The postal code and the identifier columns that follow are String, not numeric.
        ' Digit-only values such as "21000" are stored unchanged as text, and they sort and filter
        ' as strings.
        dt.Columns.Add("tv_mjesto_postanski_broj", Type.GetType("System.String"))
        dt.Columns.Add("tv_maticni_broj", Type.GetType("System.String"))
        dt.Columns.Add("tv_oib", Type.GetType("System.String"))
        dt.Columns.Add("tv_iban", Type.GetType("System.String"))
        dt.Columns.Add("tv_tel", Type.GetType("System.String"))

        ' tv_email takes any string it is given. The column only enforces the String type and
        ' checks no format.
        dt.Columns.Add("tv_email", Type.GetType("System.String"))
        dt.Columns.Add("tv_kontakt_osoba", Type.GetType("System.String"))
        ' tv_odgoda_placanja is Int32, and the rows use 0, 20, 30, 40 and 60. The rows pass
        ' Integer literals, so no conversion happens. A non-numeric string here would make
        ' Rows.Add throw.
        dt.Columns.Add("tv_odgoda_placanja", Type.GetType("System.Int32"))
        ' tv_stop_tvrtka is True in seven rows (SIMU_ID 3, 15, 28, 29, 37, 41 and 44) and False in
        ' all the others.
        dt.Columns.Add("tv_stop_tvrtka", Type.GetType("System.Boolean"))
        ' Every row passes DBNull.Value for tv_note, so the column exists but holds no value
        ' anywhere in the table.
        dt.Columns.Add("tv_note", Type.GetType("System.String"))
        ' Every row sets tv_state to "HRVATSKA".
        dt.Columns.Add("tv_state", Type.GetType("System.String"))
        ' tv_porezni_broj and tv_sifra are DBNull in every row. Code that reads them must test for
        ' DBNull, for example with IsNull on the row, before casting. Casting DBNull.Value to
        ' String throws InvalidCastException.
        dt.Columns.Add("tv_porezni_broj", Type.GetType("System.String"))
        dt.Columns.Add("tv_sifra", Type.GetType("System.String"))

        ' Traced mapping for this first row: 1 goes to SIMU_ID and -1 to tv_id_pk. The next nine
        ' strings fill tv_ime through tv_tel, followed by tv_email and tv_kontakt_osoba. Then 30
        ' goes to tv_odgoda_placanja, False to tv_stop_tvrtka, DBNull to tv_note and "HRVATSKA" to
        ' tv_state, and the last two DBNull values go to tv_porezni_broj and tv_sifra. That makes
        ' nineteen values for nineteen columns. The trailing underscore only continues the
        ' statement on the next source line.
        dt.Rows.Add(1, -1, "MILLPROM DE LUXE d.o.o.", "Đakovačka", "13", "SPLIT", _
         "21000", "22486730", "55433023455", "HR25000091818000023", _
         "021/477-484", "marko_erceg@net.com", "Marko Erceg", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        ' A payment period of 20 is stored the same way as 30. Only the integer differs between
        ' rows that use these two values.
        dt.Rows.Add(2, -1, "TIA d.o.o.", "Ljubićeva", "3", "PODSTRANA", _
                  "21312", "56765346", "41550002540", "HR24840081818000457", "021/646-458", _
                  "antonio_vrdoljak@yahoo.com", "Antonio Vrdoljak", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the first row whose tv_stop_tvrtka is True. The remaining fields follow the same
        ' layout as the rows before it.
        dt.Rows.Add(3, -1, "DALMACIJAVINO d.o.o.", "Zagvozdska", "4", "SPLIT", "21000", "46429736", "72187745372", "HR25000091818005674", "021/345-758", _
                  "goran_tokic@gmail.com", "Goran Tokić", 30, True, DBNull.Value, _
                  "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(4, -1, "GRAĐENJE d.o.o.", "Pujanke", "30", "PODSTRANA", _
                  "21312", "78640576", "85302780243", "HR24840081818056456", _
                  "021/565-854", "marko_mlinaric@yahoo.com", "Marko Mlinarić", _
                  30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(5, -1, "ORKIS d.o.o.", "Velebitska", "147", "TROGIR", "21220", "45539046", "43704425254", "HR24840081818004579", _
                   "021/676-776", "petar_ivic@yahoo.com", "Petar Ivić", 30, False, DBNull.Value, _
                   "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(6, -1, "KMKD - BIRO d.o.o.", "Put Supavla", "59", "SPLIT", _
              "21000", "43356834", "17630728274", "HR25000091818005764", "021/455-676", _
               "marija_duric@gmail.com", "Marija Đurić", 20, False, DBNull.Value, _
                "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(7, -1, "ASTRUM d.o.o.", "Stari put-Šine", "34", "PODSTRANA", _
                   "21312", "35563656", "55701825041", "HR25000091818007645", "021/786-334", _
                   "nikola_perkovic@net.com", "Nikola Petković", 30, False, DBNull.Value, _
                   "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(8, -1, "SOLVENT d.o.o.", "Zoranićeva", "8", "SPLIT", _
                   "21000", "78887648", "72164814179", "HR22340011818007665", "021/455-454", _
                   "ana_stimac@yahoo.com", "Ana Štimac", 20, False, DBNull.Value, _
                   "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(9, -1, "ADRIATIC d.o.o.", "Rokova", "18", "SPLIT", "21000", "45674567", "25120556626", "HR25000091818000458", "021/444-667", _
                    "mirjana_vukelic@gmail.com", "Mirjana Vukelić", 30, False, DBNull.Value, _
                    "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The tv_oib value here is the same as in SIMU_ID 3, and SIMU_ID 39 likewise repeats the
        ' value of SIMU_ID 35. Both pairs are added without error because the table declares no
        ' unique constraint.
        dt.Rows.Add(10, -1, "PROM d.o.o.", "Krstulovića dvori", "21", "TROGIR", _
               "21220", "85675467", "72187745372", "HR25587434818000992", "021/775-567", _
                "ivica_milic@gmail.com", "Ivica Milić", 20, False, DBNull.Value, _
                 "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(11, -1, "AGENT d.o.o.", "Krležina", "16", "SINJ", "21230", "34453345", "53846376133", "HR22340011818007645", "021/978-965", _
                    "marko_vidakovic@yahoo.com", "Marko Vidaković", 30, False, DBNull.Value, _
                    "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(12, -1, "TEHNING d.o.o.", "Vukovarska", "57", "SPLIT", _
              "21000", "54744576", "34415765518", "HR25000091818003453", "021/798-957", _
               "marko_rukavina@net.com", "Marko Rukavina", 30, False, DBNull.Value, _
               "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(13, -1, "ADRIATIC LUXURY d.o.o.", "Paraćeva", "94", "SPLIT", "21000", _
              "56754764", "36042617318", "HR24840081818004574", "021/887-284", "ivica_jurkovic@gmail.com", _
              "Ivica Jurković", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(14, -1, "GRADEX - ING d.o.o.", "Trondheimska", "4", "PODSTRANA", _
               "21312", "56675437", "47027230415", "HR22340011818004347", "021/774-845", _
                "antonio_galic@net.com", "Antonio Galić", 30, False, DBNull.Value, _
                 "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(15, -1, "ATLAS - COMMERCE d.o.o.", "Domovinskog rata", "28", "SPLIT", "21000", "87765454", "16436457507", "HR25000091818000034", "021/474-456", _
                "marko_kralj@gmail.com", "Marko Kralj", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(16, -1, "BISTRA d.o.o.", "Hercegovačka", "98", "SPLIT", _
              "21000", "34234545", "87412334839", "HR22340011818045764", "021/566-456", _
              "marija_lukic@yahoo.com", "Marija Lukić", 30, False, DBNull.Value, _
              "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(17, -1, "IVAKOP d.o.o.", "Gupčeva", "11", "PODSTRANA", _
                "21312", "87877778", "53255600885", "HR25000091818074553", "021/857-458", _
                "marko_stanic@yahoo.com", "Marko Stanić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(18, -1, "TEMELJITELJ d.o.o.", "Doverska", "35", "SPLIT", _
              "21000", "41242344", "31222001174", "HR25000091818004573", "021/654-848", _
                "josip_perkovic@gmail.com", "Josip Perković", 30, False, DBNull.Value, _
                "HRVATSKA", DBNull.Value, DBNull.Value)

        ' This is the first row with tv_odgoda_placanja set to 0. The zero is stored as an Int32
        ' value, not as DBNull, so code that tests only for DBNull will see a real number here.
        dt.Rows.Add(19, -1, "NOVACON d.o.o.", "Marasovića", "55", "SPLIT", "21000", _
             "56456734", "31076844511", "HR24840081818004575", "021/464-343", _
              "milka_popovic@gmail.com", "Milka Popović", 0, _
               False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(20, -1, "ZEFA d.o.o.", "Hrvatske mornarice", "28", "SINJ", "21230", _
                "41349966", "33235386203", "HR25000091818004768", "021/954-763", _
                "luka_radic@yahoo.com", "Luka Radić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(21, -1, "AGIPLAN d.o.o.", "Hercegovačka", "64", "PODSTRANA", _
                "21312", "67546756", "72728033706", "HR25000091818056869", "021/569-858", _
                "david_grgic@st_tmobile.com", "David Grgić", 30, False, DBNull.Value, _
                "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(22, -1, "EURODOM d.o.o.", "Žaborička", "34", "SPLIT", "21000", _
             "45268773", "46347241420", "HR22340011818006745", "021/569-234", "filip_petrovic@yahoo.com", _
              "Filip Petrović", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(23, -1, "ELANIJA d.o.o.", "Gradišćanskih Hrvata", "5", "SPLIT", _
              "21000", "32412345", "65408007818", "HR25000091818003244", _
               "021/769-563", "petra_markovic@gmail.com", "Petra Marković", 0, False, _
                 DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(24, -1, "TEGRA d.o.o.", "Pupačićeva", "1", "SPLIT", "21000", "76743647", "56867471846", _
                "HR22340011818006343", "021/956-674", "marija_knezevic@yahoo.com", "Marija Knežević", 30, False, DBNull.Value, _
                "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The rows mix several postal codes, such as "21000", "21220", "21230" and "21312". Each
        ' is kept as the literal string given and is not checked against tv_mjesto.
        dt.Rows.Add(25, -1, "STANIŠIĆ d.o.o.", "Ruđera Boškovića", "16", "SINJ", "21230", _
                   "34528357", "10453586435", "HR25000091818036453", "021/597-987", _
                    "sara_vukovic@yahoo.com", "Sara Vuković", 30, False, DBNull.Value, _
                    "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(26, -1, "BIONDIĆ d.o.o.", "Papandopulova", "9", "SPLIT", "21000", _
                   "34746667", "80241627745", "HR25000091818034634", "021/775-342", _
                   "matej_kovacic@st_tmobile.com", "Matej Kovačić", 30, False, DBNull.Value, _
                   "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(27, -1, "KRIŽIĆ d.o.o.", "Tijardovićeva", "12", "SPLIT", "21000", _
             "45324535", "77411520375", "HR25000091818035674", "021/667-563", "katarina_horvat@gmail.com", _
             "Katarina Horvat", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(28, -1, "IBL BIRO d.o.o.", "Kvaternikova", "10", "PODSTRANA", _
              "21312", "76459745", "76758323812", "HR22340011818005474", "021/445-976", _
               "mirjana_perisic@gmail.com", "Mirjana Perišić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(29, -1, "AGZ d.o.o.", "Kamenita", "71", "SPLIT", "21000", _
               "42345335", "87102626511", "HR25000091818000433", "021/987-456", "ana_milardovic@yahoo.com", _
               "Ana Milardović", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(30, -1, "PODIUM d.o.o.", "Držićeva", "17", "TROGIR", "21220", "76574765", _
               "26616281574", "HR22340011818008745", "021/589-876", _
               "marko_duplancic@gmail.com", "Marko Duplančić", 30, False, DBNull.Value, _
               "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(31, -1, "GRADITELJ d.o.o.", "Stepinčeva", "35", "SPLIT", "21000", _
               "34345656", "66163846740", "HR22340011818005484", "021/556-345", _
               "tomislav_perisic@gmail.com", "Tomislav Perišić", 0, False, DBNull.Value, _
               "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(32, -1, "GRADUS d.o.o.", "Supilova", "38", "SPLIT", "21000", "78547567", _
               "32508483403", "HR24840081818006754", "021/567-844", "laura_lakic@yahoo.com", "Laura Lakić", 30, False, DBNull.Value, _
               "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(33, -1, "MIPCRO d.o.o.", "Šižgorićeva", "3", "SINJ", "21230", "45325235", "42678802458", "HR25000091818045634", "021/587-346", "ana_ivanda", _
                "Ana Ivanda", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(34, -1, "BAB d.o.o.", "Kralja Držislava", "7", "TROGIR", _
              "21220", "87567768", "57265506184", "HR25000091818004584", _
               "021/989-896", "petar_suta@gmail.com", "Petar Šuta", 0, False, _
                 DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(35, -1, "RADIĆ d.o.o.", "Velebitska", "28", "SPLIT", "21000", "34535636", "56257334658", _
               "HR22340011818045843", "021/966-647", "karlo_marulic@yahoo.com", "Karlo Marulić", 0, False, DBNull.Value, _
               "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(36, -1, "OGULINMONT d.o.o.", "Put Sv. Lovre", "25", "SPLIT", _
             "21000", "75674437", "78445880550", "HR22340011818000746", _
              "021/785-894", "goran_poklepovic@gmail.com", "Goran Poklepović", 30, False, _
                DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(37, -1, "MANIVA d.o.o.", "Dinka Šimunovića", "15", "TROGIR", "21220", _
                "42355346", "30748251607", "HR25000091818007648", "021/585-206", _
               "david_memic@yahoo.com", "David Memić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        ' A payment period of 60 appears in this row and in SIMU_ID 40 and 43. No range is
        ' enforced on the column beyond fitting in Int32.
        dt.Rows.Add(38, -1, "KOKTEL d.o.o.", "Osječka", "48", "SPLIT", "21000", "45757457", _
                "13820616648", "HR24840081818057676", "021/678-878", "marko_krolo@gmail.com", _
                "Marko Krolo", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(39, -1, "INSTALACIJE d.o.o.", "Zlodrina poljana", "18", _
               "SPLIT", "21000", "45235356", "56257334658", "HR88634435818000934", "021/585-237", _
              "ana_srna@yahoo.com", "Ana Srna", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(40, -1, "OPIK d.o.o.", "Matice hrvatske", "6", "SINJ", "21230", "76578657", _
            "85342668124", "HR25000091818000678", "021/665-456", _
             "marko_vidak@gmail.com", "Marko Vidak", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        dt.Rows.Add(41, -1, "SVOD d.o.o.", "Omiška", "14", "PODSTRANA", "21312", "26269896", _
             "24854838489", "HR24840081818004563", "021/695-774", "mirjana_kokic@yahoo.com", "Mirjana Kokić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        ' This is the only row that uses 40 for tv_odgoda_placanja.
        dt.Rows.Add(42, -1, "GRATURS d.o.o.", "Ljubićeva", "19", "SPLIT", _
              "21000", "67590664", "36350755813", "HR22340011818000567", _
              "021/756-556", "ante_balic@gmail.com", "Ante Balić", 40, False, _
                 DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        dt.Rows.Add(43, -1, "EKOGRADNJA d.o.o.", "Šperun", "1", "SPLIT", "21000", _
                    "23423466", "33832681717", "HR25000091818000456", "021/956-336", "nikola_muslimovic@yahoo.com", "Nikola Muslimović", 60, False, _
                 DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)


        ' The last row combines a payment period of 0 with tv_stop_tvrtka set to True. Any further
        ' record has to be added before the Return, with the same nineteen values in the same
        ' order, and with the next SIMU_ID if the 1 to N sequence is to continue.
        dt.Rows.Add(44, -1, "BETON d.o.o.", "Sinjska", "7", "PODSTRANA", "21312", _
                  "87568876", "33233500210", "HR24840081818000345", "021/845-765", "lucija_juric@gmail.com", "Lucija Jurić", 0, True, _
                   DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The rows are returned with RowState Added, because AcceptChanges is not called. A data
        ' adapter given this table would treat every row as an insert.
        Return dt

    End Function

End Class
