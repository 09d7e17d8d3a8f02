' Builds an in-memory DataTable of sample company records for a form class. The one method defines
' a 19-column schema, fills it with 44 fixed rows whose values are listed in column order, and
' returns the table to the caller. It reads no database and touches no form state.
Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call builds a new table, so a caller can change or dispose its copy without affecting
    ''' later calls. The table gets no TableName, primary key or constraints.
    ''' </summary>
    Public Function Get_Tvrtke_DataTable() As DataTable
        Dim dt_tvrtke As New DataTable

        ' Column order here is what every Rows.Add below relies on. Values are matched by
        ' position, not by name, so inserting or reordering a column shifts each later value into
        ' the wrong field. Type.GetType with the full framework name resolves the same type as
        ' GetType(Integer).
        dt_tvrtke.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        ' tv_id_pk is -1 in every row below, so it cannot tell rows apart. SIMU_ID, running 1 to
        ' 44, is the column that differs in each row.
        dt_tvrtke.Columns.Add("tv_id_pk", Type.GetType("System.Int32"))
        dt_tvrtke.Columns.Add("tv_ime", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_adresa", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_adresa_broj", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_mjesto", Type.GetType("System.String"))
        ' The postal code, registration and identifier columns are String even where the values
        ' are all digits. A numeric column would drop leading zeros, and the IBAN values carry
        ' letters a number cannot hold.
        dt_tvrtke.Columns.Add("tv_mjesto_postanski_broj", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_maticni_broj", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_oib", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_iban", Type.GetType("System.String"))
        ' Phone values such as "021/100-201" start with zero and contain a slash and a hyphen, so
        ' only a String column keeps them as written.
        dt_tvrtke.Columns.Add("tv_tel", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_email", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_kontakt_osoba", Type.GetType("System.String"))
        ' The rows use 0, 20, 30, 40 or 60 here. The literals are already Integer, so Rows.Add
        ' stores them without conversion.
        dt_tvrtke.Columns.Add("tv_odgoda_placanja", Type.GetType("System.Int32"))
        ' Seven rows set this to True (SIMU_ID 3, 15, 28, 29, 37, 41 and 44), and all others set
        ' False.
        dt_tvrtke.Columns.Add("tv_stop_tvrtka", Type.GetType("System.Boolean"))
        ' tv_note, tv_porezni_broj and tv_sifra get DBNull.Value in every row. Readers must test
        ' IsDBNull or use Field(Of String), because DirectCast of the raw value to String throws
        ' InvalidCastException.
        dt_tvrtke.Columns.Add("tv_note", Type.GetType("System.String"))
        ' tv_state is "HRVATSKA" in every row.
        dt_tvrtke.Columns.Add("tv_state", Type.GetType("System.String"))
        dt_tvrtke.Columns.Add("tv_porezni_broj", Type.GetType("System.String"))
        ' With this last column the table has 19 columns, and each Rows.Add passes exactly 19
        ' values. DataRowCollection.Add throws ArgumentException if given more values than there
        ' are columns.
        dt_tvrtke.Columns.Add("tv_sifra", Type.GetType("System.String"))

        ' Rows.Add takes a ParamArray and converts each value to its column's type. In this row, 1
        ' goes to SIMU_ID and -1 to tv_id_pk, then the strings fill tv_ime through
        ' tv_kontakt_osoba. Next, 30 goes to tv_odgoda_placanja and False to tv_stop_tvrtka. The
        ' last four values (DBNull, "HRVATSKA", DBNull, DBNull) fill tv_note, tv_state,
        ' tv_porezni_broj and tv_sifra.
        dt_tvrtke.Rows.Add(1, -1, "MILLPROM DE LUXE d.o.o.", "Đakovačka", "13", "SPLIT", "21000", "22486730", "55433023455", "HR25000091818000023", "021/100-201", "zvonko_bilic@net.example", "Zvonko Bilić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(2, -1, "TIA d.o.o.", "Ljubićeva", "3", "PODSTRANA", "21312", "56765346", "41550002540", "HR24840081818000457", "021/100-202", "branka_colak@yahoo.com", "Branka Čolak", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(3, -1, "DALMACIJAVINO d.o.o.", "Zagvozdska", "4", "SPLIT", "21000", "46429736", "72187745372", "HR25000091818005674", "021/100-203", "drazen_dujmovic@gmail.com", "Dražen Dujmović", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(4, -1, "GRAĐENJE d.o.o.", "Pujanke", "30", "PODSTRANA", "21312", "78640576", "85302780243", "HR24840081818056456", "021/100-204", "vesna_franic@yahoo.com", "Vesna Franić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(5, -1, "ORKIS d.o.o.", "Velebitska", "147", "TROGIR", "21220", "45539046", "43704425254", "HR24840081818004579", "021/100-205", "hrvoje_gudelj@yahoo.com", "Hrvoje Gudelj", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(6, -1, "KMKD - BIRO d.o.o.", "Put Supavla", "59", "SPLIT", "21000", "43356834", "17630728274", "HR25000091818005764", "021/100-206", "snjezana_solsato@gmail.com", "Snježana Hrstić", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The blank line above only groups rows visually. Insertion order alone decides row order
        ' in the returned table, and nothing sorts it.
        dt_tvrtke.Rows.Add(7, -1, "ASTRUM d.o.o.", "Stari put-Šine", "34", "PODSTRANA", "21312", "35563656", "55701825041", "HR25000091818007645", "021/100-207", "boris_jelaska@net.example", "Boris Jelaska", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(8, -1, "SOLVENT d.o.o.", "Zoranićeva", "8", "SPLIT", "21000", "78887648", "72164814179", "HR22340011818007665", "021/100-208", "tihana_kljakovic@yahoo.com", "Tihana Kljaković", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(9, -1, "ADRIATIC d.o.o.", "Rokova", "18", "SPLIT", "21000", "45674567", "25120556626", "HR25000091818000458", "021/100-209", "kruno_lozo@gmail.com", "Kruno Lozo", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        ' No column enforces uniqueness, so this row's tv_oib is accepted even though it equals
        ' the one for SIMU_ID 3. SIMU_ID 35 and 39 also share a tv_oib. Code that looks rows up by
        ' tv_oib can get more than one match.
        dt_tvrtke.Rows.Add(10, -1, "PROM d.o.o.", "Krstulovića dvori", "21", "TROGIR", "21220", "85675467", "72187745372", "HR25587434818000992", "021/100-210", "dunja_matas@gmail.com", "Dunja Matas", 20, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(11, -1, "AGENT d.o.o.", "Krležina", "16", "SINJ", "21230", "34453345", "53846376133", "HR22340011818007645", "021/100-211", "igor_nakic@yahoo.com", "Igor Nakić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(12, -1, "TEHNING d.o.o.", "Vukovarska", "57", "SPLIT", "21000", "54744576", "34415765518", "HR25000091818003453", "021/100-212", "jelena_ozic@net.example", "Jelena Ožić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(13, -1, "ADRIATIC LUXURY d.o.o.", "Paraćeva", "94", "SPLIT", "21000", "56754764", "36042617318", "HR24840081818004574", "021/100-213", "zoran_pavic@gmail.com", "Zoran Pavić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(14, -1, "GRADEX - ING d.o.o.", "Trondheimska", "4", "PODSTRANA", "21312", "56675437", "47027230415", "HR22340011818004347", "021/100-214", "maja_rogulj@net.example", "Maja Rogulj", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(15, -1, "ATLAS - COMMERCE d.o.o.", "Domovinskog rata", "28", "SPLIT", "21000", "87765454", "16436457507", "HR25000091818000034", "021/100-215", "darko_sapunar@gmail.com", "Darko Sapunar", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(16, -1, "BISTRA d.o.o.", "Hercegovačka", "98", "SPLIT", "21000", "34234545", "87412334839", "HR22340011818045764", "021/100-216", "nives_tomasovic@yahoo.com", "Nives Tomasović", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(17, -1, "IVAKOP d.o.o.", "Gupčeva", "11", "PODSTRANA", "21312", "87877778", "53255600885", "HR25000091818074553", "021/100-217", "sinisa_ujevic@yahoo.com", "Siniša Ujević", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(18, -1, "TEMELJITELJ d.o.o.", "Doverska", "35", "SPLIT", "21000", "41242344", "31222001174", "HR25000091818004573", "021/100-218", "lana_vuletic@gmail.com", "Lana Vuletić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        ' This row and SIMU_ID 20, 23, 31, 34, 35 and 44 store tv_odgoda_placanja as the integer
        ' 0, not DBNull. Sums, averages and comparisons therefore count these rows as zero and do
        ' not skip them.
        dt_tvrtke.Rows.Add(19, -1, "NOVACON d.o.o.", "Marasovića", "55", "SPLIT", "21000", "56456734", "31076844511", "HR24840081818004575", "021/100-219", "tonci_zelic@gmail.com", "Tonći Zelić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(20, -1, "ZEFA d.o.o.", "Hrvatske mornarice", "28", "SINJ", "21230", "41349966", "33235386203", "HR25000091818004768", "021/100-220", "ivana_zuljevic@yahoo.com", "Ivana Žuljević", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(21, -1, "AGIPLAN d.o.o.", "Hercegovačka", "64", "PODSTRANA", "21312", "67546756", "72728033706", "HR25000091818056869", "021/100-221", "vedran_alfirevic@st_tmobile.example", "Vedran Alfirević", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(22, -1, "EURODOM d.o.o.", "Žaborička", "34", "SPLIT", "21000", "45268773", "46347241420", "HR22340011818006745", "021/100-222", "martina_barisic@yahoo.com", "Martina Barišić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(23, -1, "ELANIJA d.o.o.", "Gradišćanskih Hrvata", "5", "SPLIT", "21000", "32412345", "65408007818", "HR25000091818003244", "021/100-223", "bruno_cvitanic@gmail.com", "Bruno Cvitanić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(24, -1, "TEGRA d.o.o.", "Pupačićeva", "1", "SPLIT", "21000", "76743647", "56867471846", "HR22340011818006343", "021/100-224", "sanja_dragicevic@yahoo.com", "Sanja Dragičević", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(25, -1, "STANIŠIĆ d.o.o.", "Ruđera Boškovića", "16", "SINJ", "21230", "34528357", "10453586435", "HR25000091818036453", "021/100-225", "domagoj_eterovic@yahoo.com", "Domagoj Eterović", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(26, -1, "BIONDIĆ d.o.o.", "Papandopulova", "9", "SPLIT", "21000", "34746667", "80241627745", "HR25000091818034634", "021/100-226", "tena_gabric@st_tmobile.example", "Tena Gabrić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(27, -1, "KRIŽIĆ d.o.o.", "Tijardovićeva", "12", "SPLIT", "21000", "45324535", "77411520375", "HR25000091818035674", "021/100-227", "mislav_jukic@gmail.com", "Mislav Jukić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(28, -1, "IBL BIRO d.o.o.", "Kvaternikova", "10", "PODSTRANA", "21312", "76459745", "76758323812", "HR22340011818005474", "021/100-228", "iva_kuzmanic@gmail.com", "Iva Kuzmanić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(29, -1, "AGZ d.o.o.", "Kamenita", "71", "SPLIT", "21000", "42345335", "87102626511", "HR25000091818000433", "021/100-229", "stipe_lovric@yahoo.com", "Stipe Lovrić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(30, -1, "PODIUM d.o.o.", "Držićeva", "17", "TROGIR", "21220", "76574765", "26616281574", "HR22340011818008745", "021/100-230", "mia_mikulic@gmail.com", "Mia Mikulić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(31, -1, "GRADITELJ d.o.o.", "Stepinčeva", "35", "SPLIT", "21000", "34345656", "66163846740", "HR22340011818005484", "021/100-231", "roko_novakovic@gmail.com", "Roko Novaković", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(32, -1, "GRADUS d.o.o.", "Supilova", "38", "SPLIT", "21000", "78547567", "32508483403", "HR24840081818006754", "021/100-232", "nina_pezo@yahoo.com", "Nina Pezo", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(33, -1, "MIPCRO d.o.o.", "Šižgorićeva", "3", "SINJ", "21230", "45325235", "42678802458", "HR25000091818045634", "021/100-233", "duje_rezic", "Duje Režić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(34, -1, "BAB d.o.o.", "Kralja Držislava", "7", "TROGIR", "21220", "87567768", "57265506184", "HR25000091818004584", "021/100-234", "ema_skoko@gmail.com", "Ema Skoko", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(35, -1, "RADIĆ d.o.o.", "Velebitska", "28", "SPLIT", "21000", "34535636", "56257334658", "HR22340011818045843", "021/100-235", "jure_topic@yahoo.com", "Jure Topić", 0, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(36, -1, "OGULINMONT d.o.o.", "Put Sv. Lovre", "25", "SPLIT", "21000", "75674437", "78445880550", "HR22340011818000746", "021/100-236", "lea_urlic@gmail.com", "Lea Urlić", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(37, -1, "MANIVA d.o.o.", "Dinka Šimunovića", "15", "TROGIR", "21220", "42355346", "30748251607", "HR25000091818007648", "021/100-237", "frane_vrcan@yahoo.com", "Frane Vrcan", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        ' 60 is the largest tv_odgoda_placanja in the data and appears for SIMU_ID 38, 40 and 43.
        ' SIMU_ID 42 is the only row with 40.
        dt_tvrtke.Rows.Add(38, -1, "KOKTEL d.o.o.", "Osječka", "48", "SPLIT", "21000", "45757457", "13820616648", "HR24840081818057676", "021/100-238", "dora_zoric@gmail.com", "Dora Zorić", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(39, -1, "INSTALACIJE d.o.o.", "Zlodrina poljana", "18", "SPLIT", "21000", "45235356", "56257334658", "HR88634435818000934", "021/100-239", "bepo_bakota@yahoo.com", "Bepo Bakota", 30, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(40, -1, "OPIK d.o.o.", "Matice hrvatske", "6", "SINJ", "21230", "76578657", "85342668124", "HR25000091818000678", "021/100-240", "zrinka_caleta@gmail.com", "Zrinka Ćaleta", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(41, -1, "SVOD d.o.o.", "Omiška", "14", "PODSTRANA", "21312", "26269896", "24854838489", "HR24840081818004563", "021/100-241", "toni_grubisic@yahoo.com", "Toni Grubišić", 30, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(42, -1, "GRATURS d.o.o.", "Ljubićeva", "19", "SPLIT", "21000", "67590664", "36350755813", "HR22340011818000567", "021/100-242", "helena_kalebic@gmail.com", "Helena Kalebić", 40, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        dt_tvrtke.Rows.Add(43, -1, "EKOGRADNJA d.o.o.", "Šperun", "1", "SPLIT", "21000", "23423466", "33832681717", "HR25000091818000456", "021/100-243", "sime_mandic@yahoo.com", "Šime Mandić", 60, False, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)
        ' SIMU_ID 44 is the only row that has tv_stop_tvrtka True together with tv_odgoda_placanja
        ' 0. The other True rows all use 30.
        dt_tvrtke.Rows.Add(44, -1, "BETON d.o.o.", "Sinjska", "7", "PODSTRANA", "21312", "87568876", "33233500210", "HR24840081818000345", "021/100-244", "klara_parac@gmail.com", "Klara Parać", 0, True, DBNull.Value, "HRVATSKA", DBNull.Value, DBNull.Value)

        ' The table returns with 44 rows, all in the Added RowState because AcceptChanges is never
        ' called. Passed to a DataAdapter.Update, each row would be treated as an insert. Calling
        ' AcceptChanges first marks them Unchanged.
        Return dt_tvrtke

    End Function


End Class
