' Builds and returns a fresh in-memory DataTable of fixed rows, so form code can work with this
' data without reading a database. Each row ties an ar_id_pk value to a si_id_pk value with a
' no_kolicina quantity. The single function creates the table, declares its three typed columns,
' appends rows one Rows.Add call at a time in source order, and hands the table back. It reads and
' writes no fields or other state, so calls can happen in any order and each caller gets its own
' independent table. Several rows usually share one ar_id_pk, forming a group, and the trailing
' source comment gives that group a readable label.
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits Form

    ''' <summary>
    ''' Returns a new DataTable on every call, and the caller owns it. Adding, deleting or editing
    ''' its rows never reaches the next call, which rebuilds the same rows from scratch. No primary
    ''' key, unique constraint or index is declared, so a lookup such as Select("ar_id_pk = 1200")
    ''' scans the rows and returns them in insertion order. For 1200 that is four rows.
    ''' </summary>
    Public Function Get_Normativi_DataTable() As DataTable
        ' Created with no constraints, no DataSet and no key. Duplicate rows and any combination
        ' of ids are accepted exactly as added, and nothing checks that a si_id_pk value refers to
        ' anything.
        Dim normativi As New DataTable
        ' Column order matters because Rows.Add maps its arguments by position. The first value of
        ' each call lands in ar_id_pk, the second in si_id_pk and the third in no_kolicina.
        ' Reordering these three column declarations would shift every row's values into the wrong
        ' columns.
        normativi.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        ' Also Int32. In the rows below, si_id_pk values run from 2001 to 2673, and one si_id_pk
        ' value can appear under many ar_id_pk groups; 2011, for example, appears under 1000, 1001
        ' and 1005. So the pair, not si_id_pk alone, places a row.
        normativi.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
        ' Double holds fractional quantities, and integer literals such as 1 or 2 passed to
        ' Rows.Add are converted to Double on insert. Binary floating point cannot represent
        ' values like 0.007 or 0.1 exactly. Code that compares or sums these quantities should
        ' allow a small tolerance: adding 0.1 three times gives 0.30000000000000004, not 0.3.
        normativi.Columns.Add("no_kolicina", Type.GetType("System.Double"))
        ' Colons put several Rows.Add statements on one source line, but they still run left to
        ' right, so within a group rows are inserted in the written order. Here 1000 gets two
        ' rows, (1000, 2001, 0.007) then (1000, 2011, 1), and Rows(0) of the returned table is the
        ' first of them.
        normativi.Rows.Add(1000, 2001, 0.007) : normativi.Rows.Add(1000, 2011, 1) 'vino
        ' Group 1001 keeps 0.007 against 2001 and 1 against 2011 from group 1000, and adds a third
        ' row: 0.002 against 2004. That is the smallest no_kolicina value in the table.
        normativi.Rows.Add(1001, 2001, 0.007) : normativi.Rows.Add(1001, 2004, 0.002) : normativi.Rows.Add(1001, 2011, 1) 'vocne sokove
        normativi.Rows.Add(1002, 2001, 0.007) : normativi.Rows.Add(1002, 2004, 0.003) : normativi.Rows.Add(1002, 2011, 1) 'limunade sokove
        ' Groups 1003 and 1004 carry the same trailing comment, yet they are separate ar_id_pk
        ' values that differ only in the 2003 quantity, 0.003 versus 0.005. Lookups must key on
        ' the number, since the labels repeat.
        normativi.Rows.Add(1003, 2001, 0.007) : normativi.Rows.Add(1003, 2003, 0.003) : normativi.Rows.Add(1003, 2011, 1) 'pivo
        normativi.Rows.Add(1004, 2001, 0.007) : normativi.Rows.Add(1004, 2003, 0.005) : normativi.Rows.Add(1004, 2011, 1) 'pivo
        ' From 1005 the 2011 quantity rises to 2 while the 2001 row keeps 0.007. The 2004 quantity
        ' is 0.2, a hundred times the 0.002 used for 1001.
        normativi.Rows.Add(1005, 2001, 0.007) : normativi.Rows.Add(1005, 2004, 0.2) : normativi.Rows.Add(1005, 2011, 2) 'Freddo kava
        normativi.Rows.Add(1006, 2001, 0.007) : normativi.Rows.Add(1006, 2004, 0.01) : normativi.Rows.Add(1006, 2011, 2) 'Milk-shake
        ' Group 1007 switches its first row from si_id_pk 2001 to 2002, and 1008 through 1010
        ' below keep 2002.
        normativi.Rows.Add(1007, 2002, 0.007) : normativi.Rows.Add(1007, 2004, 0.01) : normativi.Rows.Add(1007, 2011, 2) 'Freddo espresso
        ' Group 1008 has two rows whose quantities, 0.007 and 1, match group 1000 exactly; only
        ' the first si_id_pk changes, from 2001 to 2002. Groups 1009 and 1010 repeat this same
        ' shape.
        normativi.Rows.Add(1008, 2002, 0.007) : normativi.Rows.Add(1008, 2011, 1) 'Espresso
        normativi.Rows.Add(1009, 2002, 0.007) : normativi.Rows.Add(1009, 2011, 1) 'Cappucino
        normativi.Rows.Add(1010, 2002, 0.007) : normativi.Rows.Add(1010, 2011, 1) 'Digestibo
        ' From 1011 the 2001, 2002 and 2011 rows stop appearing. Groups 1011 to 1013 each start
        ' with 2004 at 0.2 and add one more si_id_pk, here 2005 at 0.05.
        normativi.Rows.Add(1011, 2004, 0.2) : normativi.Rows.Add(1011, 2005, 0.05) 'Sladoled
        ' Groups 1012 and 1013 mirror each other: 2004 at 0.2, followed by one row at quantity 1,
        ' with 2006 and 2007 respectively.
        normativi.Rows.Add(1012, 2004, 0.2) : normativi.Rows.Add(1012, 2006, 1) 'Bota
        normativi.Rows.Add(1013, 2004, 0.2) : normativi.Rows.Add(1013, 2007, 1) 'Tortice
        ' Group 1014 has no 2004 row. It pairs 2008 at 1 with 2009 at 0.1, and 2009 reappears
        ' later in other groups such as 1039, 1200 and 1557.
        normativi.Rows.Add(1014, 2008, 1) : normativi.Rows.Add(1014, 2009, 0.1) 'Svecice
        ' Group 1015 has a single row and ends the first block. The next ar_id_pk is 1030, so 1016
        ' to 1029 have no rows, and a Select for them returns an empty array.
        normativi.Rows.Add(1015, 2004, 1) 'Ostale poslastice
        ' Groups 1030 through 1046 each hold exactly one row, and from 1030 to 1038 the si_id_pk
        ' value is ar_id_pk plus 991; for example, 1030 maps to 2021. Since this is only a pattern
        ' in the data, code must still read si_id_pk from the row.
        normativi.Rows.Add(1030, 2021, 1) 'Zimska salata
        normativi.Rows.Add(1031, 2022, 1) 'Letnja salata
        normativi.Rows.Add(1032, 2023, 1) 'sendvic kaiser
        normativi.Rows.Add(1033, 2024, 1) 'Sendvic baget
        normativi.Rows.Add(1034, 2025, 1) 'Sendvic belgijski
        normativi.Rows.Add(1035, 2026, 1) 'Sendvic bocno testo
        normativi.Rows.Add(1036, 2027, 1) 'Sendvic Beogradski
        normativi.Rows.Add(1037, 2028, 1) 'Zapeceno belgijksi
        normativi.Rows.Add(1038, 2029, 1) 'Zapeceno baget
        ' Groups 1039 and 1040 break the plus-991 step. They point back to 2009 and 2010 at 0.3,
        ' so si_id_pk values are shared between single-row and multi-row groups.
        normativi.Rows.Add(1039, 2009, 0.3) 'Pire krompir
        normativi.Rows.Add(1040, 2010, 0.3) 'pomfrit
        ' Groups 1041 to 1046 resume the plus-991 step, from 1041 to 2032 through 1046 to 2037,
        ' each at quantity 1. Value 2034 from this run is also used as a row inside groups 1200
        ' and 1201 further down.
        normativi.Rows.Add(1041, 2032, 1) 'Pljeskavica standard rostilj
        normativi.Rows.Add(1042, 2033, 1) 'Sefatica
        normativi.Rows.Add(1043, 2034, 1) 'Cevap
        normativi.Rows.Add(1044, 2035, 1) 'Ostakosi
        normativi.Rows.Add(1045, 2036, 1) 'Kotleti
        normativi.Rows.Add(1046, 2037, 1) 'Novi odresci
        ' A new run starts at 1051, after a gap from 1047 to 1050. Here si_id_pk is ar_id_pk plus
        ' 990, so 1051 maps to 2041 and 1065 to 2055, each at quantity 1.
        normativi.Rows.Add(1051, 2041, 1) 'Pljeskavica grill
        normativi.Rows.Add(1052, 2042, 1) 'Ckafta
        normativi.Rows.Add(1053, 2043, 1) 'Ckefta grill
        normativi.Rows.Add(1054, 2044, 1) 'Parče mesa
        normativi.Rows.Add(1055, 2045, 1) 'Punjena piletina
        normativi.Rows.Add(1056, 2046, 1) 'Pileći odresci 
        normativi.Rows.Add(1057, 2047, 1) 'Čevapčići grill
        normativi.Rows.Add(1058, 2048, 1) 'Nadev sanak
        normativi.Rows.Add(1059, 2049, 1) 'Miks grill
        normativi.Rows.Add(1060, 2050, 1) 'Ramstek
        normativi.Rows.Add(1061, 2051, 1) 'Čevape žar
        normativi.Rows.Add(1062, 2052, 1) 'Ostakoši žar
        normativi.Rows.Add(1063, 2053, 1) 'Kotleti žar
        normativi.Rows.Add(1064, 2054, 1) 'Sanak žar
        normativi.Rows.Add(1065, 2055, 1) 'Miks žar
        ' Groups 1070 to 1105 are single-row groups with small quantities: 0.07 for 1070 and 1073,
        ' and 0.03 for every other group in the run. The ids jump from 1065 to 1070, skipping 1066
        ' to 1069.
        normativi.Rows.Add(1070, 2061, 0.07) 'Kajmak
        normativi.Rows.Add(1071, 2062, 0.03) 'Ajvar 
        normativi.Rows.Add(1072, 2063, 0.03) 'Senf
        normativi.Rows.Add(1073, 2064, 0.07) 'Roštilj sos
        normativi.Rows.Add(1074, 2065, 0.03) 'Kemol
        normativi.Rows.Add(1075, 2066, 0.03) 'Bosaški
        normativi.Rows.Add(1076, 2067, 0.03) 'Paradajz
        normativi.Rows.Add(1077, 2068, 0.03) 'Heljda
        normativi.Rows.Add(1078, 2069, 0.03) 'Kukuruz
        normativi.Rows.Add(1079, 2070, 0.03) 'Ražani brašno
        ' Group 1080 does not follow the plus-991 step its neighbours use (1079 maps to 2070 and
        ' 1081 to 2072). It points to 2094, so si_id_pk cannot be computed from ar_id_pk and must
        ' be read from the row.
        normativi.Rows.Add(1080, 2094, 0.03) 'Raženi hleb 300
        normativi.Rows.Add(1081, 2072, 0.03) 'Crni hleb
        normativi.Rows.Add(1082, 2073, 0.03) 'Bareni hleb 
        normativi.Rows.Add(1083, 2074, 0.03) 'Hleb kukuruz
        normativi.Rows.Add(1084, 2075, 0.03) 'Hleb heljda
        normativi.Rows.Add(1085, 2076, 0.03) 'Hleb lanica
        normativi.Rows.Add(1086, 2077, 0.03) 'Kukuruz sa budzom
        normativi.Rows.Add(1087, 2078, 0.03) 'Hrskavo heljda
        normativi.Rows.Add(1088, 2079, 0.03) 'Hrskavo kukuruz
        normativi.Rows.Add(1089, 2080, 0.03) 'Hrskavo lanica
        normativi.Rows.Add(1090, 2081, 0.03) 'Keks
        normativi.Rows.Add(1091, 2082, 0.03) 'Piskota
        normativi.Rows.Add(1092, 2083, 0.03) 'Slanica
        normativi.Rows.Add(1093, 2084, 0.03) 'Cimet
        normativi.Rows.Add(1094, 2085, 0.03) 'Biber
        normativi.Rows.Add(1095, 2086, 0.03) 'So
        normativi.Rows.Add(1096, 2087, 0.03) 'Seafud so
        normativi.Rows.Add(1097, 2088, 0.03) 'Bibervurst so
        normativi.Rows.Add(1098, 2089, 0.03) 'Alba 100g
        normativi.Rows.Add(1099, 2090, 0.03) 'Flips so i paprika
        normativi.Rows.Add(1100, 2091, 0.03) 'Cips so i foliju
        normativi.Rows.Add(1101, 2092, 0.03) 'Cips vurst_u
        normativi.Rows.Add(1102, 2093, 0.03) 'Prstici
        ' Group 1103 maps to 2071, which is the value the plus-991 step would have given 1080.
        normativi.Rows.Add(1103, 2071, 0.03) 'Pecinki
        ' Groups 1104 and 1105 continue with 2095 and 2096. Several si_id_pk values from this run,
        ' such as 2071, 2077, 2082, 2088, 2090 and 2092, are reused later as rows inside multi-row
        ' groups.
        normativi.Rows.Add(1104, 2095, 0.03) 'Beli hleb 300
        normativi.Rows.Add(1105, 2096, 0.03) 'Porodični hleb
        ' Groups 1120 to 1126 are single-row groups at quantity 1, with si_id_pk equal to ar_id_pk
        ' plus 980. After 1105 the ids jump straight to 1120.
        normativi.Rows.Add(1120, 2100, 1) 'Kuvana pita
        normativi.Rows.Add(1121, 2101, 1) 'Pita na roštilju
        normativi.Rows.Add(1122, 2102, 1) 'Sglitt vurst
        normativi.Rows.Add(1123, 2103, 1) 'Pileći snicel
        normativi.Rows.Add(1124, 2104, 1) 'Snicel sufle
        normativi.Rows.Add(1125, 2105, 1) 'Pita suva vurst
        normativi.Rows.Add(1126, 2106, 1) 'Jeger Snicla
        ' From 1200 the groups become multi-row and mix si_id_pk values from earlier runs: here
        ' 2090 at 0.1, 2009 at 0.2, 2011 at 2 and 2034 at 1. The ids jump from 1126 to 1200.
        normativi.Rows.Add(1200, 2090, 0.1) : normativi.Rows.Add(1200, 2009, 0.2) : normativi.Rows.Add(1200, 2011, 2) : normativi.Rows.Add(1200, 2034, 1)   'Jeger punjena
        ' Group 1201 has five rows and introduces 2201 and 2203. Value 2203 appears later in many
        ' groups, usually at 1, but at 2, 3 or 4 in groups such as 1558, 1506 and 1509.
        normativi.Rows.Add(1201, 2201, 0.1) : normativi.Rows.Add(1201, 2010, 0.2) : normativi.Rows.Add(1201, 2203, 1) : normativi.Rows.Add(1201, 2009, 0.2) : normativi.Rows.Add(1201, 2034, 1)   'McDonald
        ' Group 1202 mixes 2001 and 2004 from the first block with 2005 and 2204. Its 0.5 against
        ' 2204 is the largest quantity in the group.
        normativi.Rows.Add(1202, 2001, 0.02) : normativi.Rows.Add(1202, 2004, 0.05) : normativi.Rows.Add(1202, 2005, 0.03) : normativi.Rows.Add(1202, 2204, 0.5)   'Pizza standard
        normativi.Rows.Add(1203, 2090, 0.2) : normativi.Rows.Add(1203, 2203, 1) : normativi.Rows.Add(1203, 2009, 0.2)   'Bobi
        normativi.Rows.Add(1204, 2201, 0.05) : normativi.Rows.Add(1204, 2205, 0.07) : normativi.Rows.Add(1204, 2092, 0.03)   'Stirplays
        ' All five rows of group 1205 use si_id_pk values 2207 to 2211 not seen before, each with
        ' a quantity between 0.01 and 0.04.
        normativi.Rows.Add(1205, 2207, 0.02) : normativi.Rows.Add(1205, 2208, 0.02) : normativi.Rows.Add(1205, 2209, 0.01) : normativi.Rows.Add(1205, 2210, 0.04) : normativi.Rows.Add(1205, 2211, 0.02)   'Pasta pecurka
        ' Groups 1206 and 1208 reuse 2071, which stood alone as group 1103 at 0.03. Here it gets
        ' 0.06, and 0.5 in group 1208.
        normativi.Rows.Add(1206, 2071, 0.06) : normativi.Rows.Add(1206, 2010, 0.1) : normativi.Rows.Add(1206, 2212, 0.05) : normativi.Rows.Add(1206, 2201, 0.08)   'Pasta carbonari
        normativi.Rows.Add(1207, 2061, 0.03) : normativi.Rows.Add(1207, 2072, 0.07) : normativi.Rows.Add(1207, 2213, 0.1) : normativi.Rows.Add(1207, 2010, 0.3)   'Pikokola
        normativi.Rows.Add(1208, 2071, 0.5) : normativi.Rows.Add(1208, 2010, 0.4) : normativi.Rows.Add(1208, 2201, 0.2)   'Jeliko
        normativi.Rows.Add(1209, 2214, 0.06) : normativi.Rows.Add(1209, 2009, 0.3)   'Jeliko 870
        ' Groups 1210 through 1214 all carry the same trailing comment, and 1215 and 1216 carry
        ' none, so the label cannot serve as a key. Value 2088 appears in 1210, 1211, 1214 and
        ' 1215, at 0.2, 0.4, 0.3 and 0.3.
        normativi.Rows.Add(1210, 2088, 0.2) : normativi.Rows.Add(1210, 2077, 0.2) : normativi.Rows.Add(1210, 2215, 0.1)   'Sharky
        normativi.Rows.Add(1211, 2216, 0.09) : normativi.Rows.Add(1211, 2088, 0.4) : normativi.Rows.Add(1211, 2009, 0.25)   'Sharky
        ' Groups 1212 and 1213 reuse 2092 and 2082 from the single-row run 1070 to 1105. Each gets
        ' a larger quantity than the 0.03 used there: 0.05 and 0.2.
        normativi.Rows.Add(1212, 2092, 0.05) : normativi.Rows.Add(1212, 2217, 0.1) : normativi.Rows.Add(1212, 2218, 0.2)   'Sharky
        normativi.Rows.Add(1213, 2219, 0.1) : normativi.Rows.Add(1213, 2082, 0.2) : normativi.Rows.Add(1213, 2004, 0.2)   'Sharky
        normativi.Rows.Add(1214, 2088, 0.3) : normativi.Rows.Add(1214, 2010, 0.25)   'Sharky
        ' Groups 1215 and 1216 bring in 2220 to 2224. Value 2201 is reused here at 0.05 and 0.1,
        ' as it was in 1201 at 0.1, 1204 at 0.05 and 1206 at 0.08.
        normativi.Rows.Add(1215, 2088, 0.3) : normativi.Rows.Add(1215, 2221, 0.1) : normativi.Rows.Add(1215, 2201, 0.05) : normativi.Rows.Add(1215, 2220, 0.15)
        normativi.Rows.Add(1216, 2090, 0.15) : normativi.Rows.Add(1216, 2223, 0.05) : normativi.Rows.Add(1216, 2222, 0.1) : normativi.Rows.Add(1216, 2201, 0.1) : normativi.Rows.Add(1216, 2224, 0.1)
        'Sharky
        normativi.Rows.Add(1250, 2300, 0.1)   'Prženi jaja
        normativi.Rows.Add(1251, 2301, 0.1)   'Šargarepa u testu
        normativi.Rows.Add(1252, 2302, 0.1)   'Jaja u koprivama
        normativi.Rows.Add(1253, 2303, 0.1)   'Piletina u testu
        normativi.Rows.Add(1254, 2304, 0.1)   'Krompir u testu
        normativi.Rows.Add(1255, 2305, 0.1)   'Sir u testu
        normativi.Rows.Add(1256, 2306, 0.1)   'Gljive u testu
        normativi.Rows.Add(1257, 2307, 0.1)   'Krompir prži
        ' Group 1258 shares 2300 at 0.1 with group 1250 and adds 2308 at 0.07. Value 2308 is used
        ' again in group 1605.
        normativi.Rows.Add(1258, 2300, 0.1) : normativi.Rows.Add(1258, 2308, 0.07)  'Tunjevina
        normativi.Rows.Add(1259, 2309, 0.1)  'Kechup
        ' Group 1260 has seven rows. Group 1261 repeats five of them with the same quantities
        ' (2311 at 1, 2312 at 0.08, 2313 at 0.2, 2314 at 0.01, 2315 at 0.05), drops 2310 and has
        ' 2317 in place of 2316.
        normativi.Rows.Add(1260, 2310, 0.15) : normativi.Rows.Add(1260, 2311, 1) : normativi.Rows.Add(1260, 2312, 0.08) : normativi.Rows.Add(1260, 2313, 0.2) : normativi.Rows.Add(1260, 2314, 0.01) : normativi.Rows.Add(1260, 2315, 0.05) : normativi.Rows.Add(1260, 2316, 0.2)   'Gazirano bela
        normativi.Rows.Add(1261, 2311, 1) : normativi.Rows.Add(1261, 2312, 0.08) : normativi.Rows.Add(1261, 2313, 0.2) : normativi.Rows.Add(1261, 2314, 0.01) : normativi.Rows.Add(1261, 2315, 0.05) : normativi.Rows.Add(1261, 2317, 0.2)   'Gazirano casua
        ' Group 1262 has eight rows and no trailing comment. From here on, 2314 and 2326 at 0.01
        ' and 2347 at small quantities recur in most groups. Filtering on si_id_pk = 2314
        ' therefore returns rows from dozens of ar_id_pk values.
        normativi.Rows.Add(1262, 2318, 1) : normativi.Rows.Add(1262, 2347, 0.05) : normativi.Rows.Add(1262, 2348, 0.05) : normativi.Rows.Add(1262, 2349, 0.07) : normativi.Rows.Add(1262, 2319, 0.04) : normativi.Rows.Add(1262, 2337, 0.08) : normativi.Rows.Add(1262, 2345, 0.1) : normativi.Rows.Add(1262, 2320, 0.2)
        normativi.Rows.Add(1263, 2318, 1) : normativi.Rows.Add(1263, 2347, 0.1) : normativi.Rows.Add(1263, 2348, 0.08) : normativi.Rows.Add(1263, 2346, 0.12) : normativi.Rows.Add(1263, 2345, 0.1) : normativi.Rows.Add(1263, 2321, 0.2)   'Braun
        ' Quantities within a group need not add up to any fixed total. The ten rows of group 1264
        ' sum to 0.1+0.05+0.05+0.06+0.25+0.08+0.25+0.01+0.01+0.04 = 0.9.
        normativi.Rows.Add(1264, 2345, 0.1) : normativi.Rows.Add(1264, 2347, 0.05) : normativi.Rows.Add(1264, 2348, 0.05) : normativi.Rows.Add(1264, 2322, 0.06) : normativi.Rows.Add(1264, 2317, 0.25) : normativi.Rows.Add(1264, 2324, 0.08) : normativi.Rows.Add(1264, 2325, 0.25) : normativi.Rows.Add(1264, 2326, 0.01) : normativi.Rows.Add(1264, 2314, 0.01) : normativi.Rows.Add(1264, 2319, 0.04)   'Viko
        normativi.Rows.Add(1265, 2327, 0.25) : normativi.Rows.Add(1265, 2347, 0.05) : normativi.Rows.Add(1265, 2348, 0.05) : normativi.Rows.Add(1265, 2349, 0.05) : normativi.Rows.Add(1265, 2345, 0.1) : normativi.Rows.Add(1265, 2319, 0.04) : normativi.Rows.Add(1265, 2337, 0.07) : normativi.Rows.Add(1265, 2320, 0.25)   'Kriltst
        ' Group 1266 uses 2011 at 0.02, far below the 1 or 2 it had in the first block. The same
        ' si_id_pk value can carry very different quantities across groups.
        normativi.Rows.Add(1266, 2325, 0.2) : normativi.Rows.Add(1266, 2319, 0.04) : normativi.Rows.Add(1266, 2347, 0.06) : normativi.Rows.Add(1266, 2329, 0.2) : normativi.Rows.Add(1266, 2011, 0.02) : normativi.Rows.Add(1266, 2330, 0.04) : normativi.Rows.Add(1266, 2345, 0.01) : normativi.Rows.Add(1266, 2348, 0.04) : normativi.Rows.Add(1266, 2341, 0.1) : normativi.Rows.Add(1266, 2342, 0.2)   'Dole šeike
        normativi.Rows.Add(1267, 2325, 0.3) : normativi.Rows.Add(1267, 2360, 0.3) : normativi.Rows.Add(1267, 2319, 0.04) : normativi.Rows.Add(1267, 2343, 0.1) : normativi.Rows.Add(1267, 2344, 0.04) : normativi.Rows.Add(1267, 2347, 0.07) : normativi.Rows.Add(1267, 2314, 0.01) : normativi.Rows.Add(1267, 2326, 0.01) : normativi.Rows.Add(1267, 2345, 0.05)   'Banana split
        normativi.Rows.Add(1268, 2321, 0.25) : normativi.Rows.Add(1268, 2360, 0.3) : normativi.Rows.Add(1268, 2319, 0.04) : normativi.Rows.Add(1268, 2343, 0.1) : normativi.Rows.Add(1268, 2344, 0.07) : normativi.Rows.Add(1268, 2347, 0.08) : normativi.Rows.Add(1268, 2314, 0.02) : normativi.Rows.Add(1268, 2326, 0.02) : normativi.Rows.Add(1268, 2345, 0.08)   'Maddira
        normativi.Rows.Add(1269, 2327, 0.2) : normativi.Rows.Add(1269, 2360, 0.2) : normativi.Rows.Add(1269, 2319, 0.05) : normativi.Rows.Add(1269, 2343, 0.1) : normativi.Rows.Add(1269, 2344, 0.05) : normativi.Rows.Add(1269, 2347, 0.07) : normativi.Rows.Add(1269, 2314, 0.02) : normativi.Rows.Add(1269, 2326, 0.02) : normativi.Rows.Add(1269, 2345, 0.1)     'Miks
        ' The quantities of group 1270 add up to 0.2+0.06+0.02+0.08+0.1+0.3+0.02+0.02 = 0.8, again
        ' showing that a group's rows are not normalised to 1.
        normativi.Rows.Add(1270, 2320, 0.2) : normativi.Rows.Add(1270, 2347, 0.06) : normativi.Rows.Add(1270, 2348, 0.02) : normativi.Rows.Add(1270, 2346, 0.08) : normativi.Rows.Add(1270, 2345, 0.1) : normativi.Rows.Add(1270, 2321, 0.3) : normativi.Rows.Add(1270, 2314, 0.02) : normativi.Rows.Add(1270, 2326, 0.02)   'Twins
        ' Group 1271 has twelve rows, as do groups 1309 and 1617 below. These are the largest
        ' groups in the table.
        normativi.Rows.Add(1271, 2332, 0.15) : normativi.Rows.Add(1271, 2320, 0.15) : normativi.Rows.Add(1271, 2347, 0.06) : normativi.Rows.Add(1271, 2348, 0.02) : normativi.Rows.Add(1271, 2321, 0.2) : normativi.Rows.Add(1271, 2319, 0.04) : normativi.Rows.Add(1271, 2314, 0.01) : normativi.Rows.Add(1271, 2326, 0.01) : normativi.Rows.Add(1271, 2330, 0.02) : normativi.Rows.Add(1271, 2334, 0.03) : normativi.Rows.Add(1271, 2315, 0.05) : normativi.Rows.Add(1271, 2313, 0.1)   'Hawaj
        ' Groups 1272 to 1277 share a tail of 2314 and 2326 at 0.01 and 2330 at 0.02, and vary
        ' their leading si_id_pk values and quantities.
        normativi.Rows.Add(1272, 2347, 0.05) : normativi.Rows.Add(1272, 2312, 0.1) : normativi.Rows.Add(1272, 2358, 0.06) : normativi.Rows.Add(1272, 2345, 0.07) : normativi.Rows.Add(1272, 2314, 0.01) : normativi.Rows.Add(1272, 2326, 0.01) : normativi.Rows.Add(1272, 2330, 0.02)   'Rafelo
        normativi.Rows.Add(1273, 2336, 0.12) : normativi.Rows.Add(1273, 2312, 0.06) : normativi.Rows.Add(1273, 2345, 0.07) : normativi.Rows.Add(1273, 2314, 0.01) : normativi.Rows.Add(1273, 2326, 0.01) : normativi.Rows.Add(1273, 2349, 0.06) : normativi.Rows.Add(1273, 2204, 0.1) : normativi.Rows.Add(1273, 2330, 0.02)   'Mila dansiro
        normativi.Rows.Add(1274, 2354, 0.2) : normativi.Rows.Add(1274, 2312, 0.07) : normativi.Rows.Add(1274, 2343, 0.1) : normativi.Rows.Add(1274, 2345, 0.07) : normativi.Rows.Add(1274, 2314, 0.01) : normativi.Rows.Add(1274, 2326, 0.01) : normativi.Rows.Add(1274, 2349, 0.06) : normativi.Rows.Add(1274, 2330, 0.02)   'Manudara miks padju
        normativi.Rows.Add(1275, 2356, 0.15) : normativi.Rows.Add(1275, 2312, 0.07) : normativi.Rows.Add(1275, 2343, 0.1) : normativi.Rows.Add(1275, 2345, 0.07) : normativi.Rows.Add(1275, 2314, 0.01) : normativi.Rows.Add(1275, 2326, 0.01) : normativi.Rows.Add(1275, 2349, 0.06) : normativi.Rows.Add(1275, 2330, 0.02) : normativi.Rows.Add(1275, 2344, 0.06) : normativi.Rows.Add(1275, 2347, 0.06)   'Milameri
        normativi.Rows.Add(1276, 2354, 0.15) : normativi.Rows.Add(1276, 2352, 0.2) : normativi.Rows.Add(1276, 2343, 0.1) : normativi.Rows.Add(1276, 2345, 0.07) : normativi.Rows.Add(1276, 2314, 0.01) : normativi.Rows.Add(1276, 2326, 0.01) : normativi.Rows.Add(1276, 2349, 0.06) : normativi.Rows.Add(1276, 2330, 0.02) : normativi.Rows.Add(1276, 2344, 0.06) : normativi.Rows.Add(1276, 2347, 0.06)   'Ligma padel
        normativi.Rows.Add(1277, 2355, 0.15) : normativi.Rows.Add(1277, 2343, 0.1) : normativi.Rows.Add(1277, 2345, 0.07) : normativi.Rows.Add(1277, 2314, 0.01) : normativi.Rows.Add(1277, 2326, 0.01) : normativi.Rows.Add(1277, 2349, 0.06) : normativi.Rows.Add(1277, 2330, 0.02) : normativi.Rows.Add(1277, 2344, 0.06) : normativi.Rows.Add(1277, 2347, 0.06)  'Ena Barbi 
        ' The ids jump past 1278 to 1299 to reach 1300. Most groups from 1300 to 1321 carry 2326
        ' and 2314 at 0.01 and 2330 at 0.03.
        normativi.Rows.Add(1300, 2356, 0.2) : normativi.Rows.Add(1300, 2418, 0.05) : normativi.Rows.Add(1300, 2400, 0.05) : normativi.Rows.Add(1300, 2326, 0.01) : normativi.Rows.Add(1300, 2314, 0.01) : normativi.Rows.Add(1300, 2312, 0.1) : normativi.Rows.Add(1300, 2330, 0.03) 'Vajon
        normativi.Rows.Add(1301, 2402, 0.2) : normativi.Rows.Add(1301, 2319, 0.05) : normativi.Rows.Add(1301, 2347, 0.06) : normativi.Rows.Add(1301, 2403, 0.2) : normativi.Rows.Add(1301, 2326, 0.01) : normativi.Rows.Add(1301, 2314, 0.01) : normativi.Rows.Add(1301, 2330, 0.03) 'Elena ice
        normativi.Rows.Add(1302, 2404, 0.2) : normativi.Rows.Add(1302, 2300, 0.1) : normativi.Rows.Add(1302, 2319, 0.05) : normativi.Rows.Add(1302, 2347, 0.06) : normativi.Rows.Add(1302, 2400, 0.06) : normativi.Rows.Add(1302, 2326, 0.01) : normativi.Rows.Add(1302, 2314, 0.01) : normativi.Rows.Add(1302, 2330, 0.03) 'Gela 
        normativi.Rows.Add(1303, 2355, 0.2) : normativi.Rows.Add(1303, 2347, 0.06) : normativi.Rows.Add(1303, 2326, 0.01) : normativi.Rows.Add(1303, 2314, 0.01) : normativi.Rows.Add(1303, 2330, 0.03) 'Nil-liv
        normativi.Rows.Add(1304, 2355, 0.2) : normativi.Rows.Add(1304, 2347, 0.06) : normativi.Rows.Add(1304, 2326, 0.01) : normativi.Rows.Add(1304, 2314, 0.01) : normativi.Rows.Add(1304, 2330, 0.03) : normativi.Rows.Add(1304, 2358, 0.1) : normativi.Rows.Add(1304, 2406, 0.05) 'Tip top
        ' Groups 1305 and 1306 add 2203 at 1 to that common set of rows, and group 1306 also
        ' carries 2405 at 0.1.
        normativi.Rows.Add(1305, 2355, 0.2) : normativi.Rows.Add(1305, 2347, 0.06) : normativi.Rows.Add(1305, 2326, 0.01) : normativi.Rows.Add(1305, 2314, 0.01) : normativi.Rows.Add(1305, 2330, 0.03) : normativi.Rows.Add(1305, 2358, 0.1) : normativi.Rows.Add(1305, 2203, 1) : normativi.Rows.Add(1305, 2418, 0.05) 'Orbit
        normativi.Rows.Add(1306, 2404, 0.2) : normativi.Rows.Add(1306, 2347, 0.06) : normativi.Rows.Add(1306, 2326, 0.01) : normativi.Rows.Add(1306, 2314, 0.01) : normativi.Rows.Add(1306, 2330, 0.03) : normativi.Rows.Add(1306, 2358, 0.1) : normativi.Rows.Add(1306, 2203, 1) : normativi.Rows.Add(1306, 2405, 0.1) : normativi.Rows.Add(1306, 2418, 0.05)  'Bona fide
        normativi.Rows.Add(1307, 2355, 0.3) : normativi.Rows.Add(1307, 2347, 0.06) : normativi.Rows.Add(1307, 2326, 0.01) : normativi.Rows.Add(1307, 2314, 0.01) : normativi.Rows.Add(1307, 2330, 0.03) : normativi.Rows.Add(1307, 2358, 0.15) : normativi.Rows.Add(1307, 2418, 0.07) : normativi.Rows.Add(1307, 2204, 0.1)   'Posillipo
        normativi.Rows.Add(1308, 2408, 0.3) : normativi.Rows.Add(1308, 2055, 0.1) : normativi.Rows.Add(1308, 2347, 0.06) : normativi.Rows.Add(1308, 2326, 0.01) : normativi.Rows.Add(1308, 2314, 0.01) : normativi.Rows.Add(1308, 2330, 0.03) : normativi.Rows.Add(1308, 2358, 0.15) : normativi.Rows.Add(1308, 2418, 0.07)   'Capriciosa
        ' Group 1309 ends with four si_id_pk values, 2410 to 2413, that are not used in the groups
        ' around it.
        normativi.Rows.Add(1309, 2355, 0.25) : normativi.Rows.Add(1309, 2347, 0.06) : normativi.Rows.Add(1309, 2326, 0.01) : normativi.Rows.Add(1309, 2314, 0.01) : normativi.Rows.Add(1309, 2330, 0.03) : normativi.Rows.Add(1309, 2358, 0.15) : normativi.Rows.Add(1309, 2418, 0.07) : normativi.Rows.Add(1309, 2319, 0.07) : normativi.Rows.Add(1309, 2410, 0.1) : normativi.Rows.Add(1309, 2411, 0.1) : normativi.Rows.Add(1309, 2413, 0.1) : normativi.Rows.Add(1309, 2412, 0.2)   'Secession
        ' Groups 1310 and 1311 insert identical rows, the same seven si_id_pk values with the same
        ' quantities. Only ar_id_pk tells the two groups apart.
        normativi.Rows.Add(1310, 2354, 0.25) : normativi.Rows.Add(1310, 2347, 0.06) : normativi.Rows.Add(1310, 2326, 0.01) : normativi.Rows.Add(1310, 2314, 0.01) : normativi.Rows.Add(1310, 2330, 0.03) : normativi.Rows.Add(1310, 2358, 0.15) : normativi.Rows.Add(1310, 2319, 0.07)   'Vulkan
        normativi.Rows.Add(1311, 2354, 0.25) : normativi.Rows.Add(1311, 2347, 0.06) : normativi.Rows.Add(1311, 2326, 0.01) : normativi.Rows.Add(1311, 2314, 0.01) : normativi.Rows.Add(1311, 2330, 0.03) : normativi.Rows.Add(1311, 2358, 0.15) : normativi.Rows.Add(1311, 2319, 0.07)   'El madero
        ' Group 1312 lists 2404 at 0.2 and both 2355 and 2354 at 0.1, where neighbouring groups
        ' use only one of these, at 0.2 to 0.3.
        normativi.Rows.Add(1312, 2404, 0.2) : normativi.Rows.Add(1312, 2355, 0.1) : normativi.Rows.Add(1312, 2354, 0.1) : normativi.Rows.Add(1312, 2347, 0.06) : normativi.Rows.Add(1312, 2326, 0.01) : normativi.Rows.Add(1312, 2314, 0.01) : normativi.Rows.Add(1312, 2330, 0.03) : normativi.Rows.Add(1312, 2319, 0.07)   'Orilje
        ' Groups 1313 and 1315 hold identical row sets of six rows each, so equal rows under
        ' different ar_id_pk values are expected data.
        normativi.Rows.Add(1313, 2404, 0.2) : normativi.Rows.Add(1313, 2355, 0.2) : normativi.Rows.Add(1313, 2347, 0.06) : normativi.Rows.Add(1313, 2326, 0.01) : normativi.Rows.Add(1313, 2314, 0.01) : normativi.Rows.Add(1313, 2330, 0.03)   'Vajolit
        normativi.Rows.Add(1314, 2355, 0.3) : normativi.Rows.Add(1314, 2347, 0.06) : normativi.Rows.Add(1314, 2326, 0.01) : normativi.Rows.Add(1314, 2314, 0.01) : normativi.Rows.Add(1314, 2330, 0.03)   'Okeanos
        normativi.Rows.Add(1315, 2404, 0.2) : normativi.Rows.Add(1315, 2355, 0.2) : normativi.Rows.Add(1315, 2347, 0.06) : normativi.Rows.Add(1315, 2326, 0.01) : normativi.Rows.Add(1315, 2314, 0.01) : normativi.Rows.Add(1315, 2330, 0.03) 'Ozar
        normativi.Rows.Add(1316, 2415, 0.35) : normativi.Rows.Add(1316, 2347, 0.06) : normativi.Rows.Add(1316, 2326, 0.01) : normativi.Rows.Add(1316, 2314, 0.01) : normativi.Rows.Add(1316, 2330, 0.03) : normativi.Rows.Add(1316, 2343, 0.1) : normativi.Rows.Add(1316, 2319, 0.07) : normativi.Rows.Add(1316, 2313, 0.1)   'Orient
        ' Groups 1317 and 1318 are likewise identical, row for row, and so are groups 1319 and
        ' 1320 below.
        normativi.Rows.Add(1317, 2415, 0.3) : normativi.Rows.Add(1317, 2347, 0.06) : normativi.Rows.Add(1317, 2326, 0.01) : normativi.Rows.Add(1317, 2314, 0.01) : normativi.Rows.Add(1317, 2330, 0.03) : normativi.Rows.Add(1317, 2319, 0.07) : normativi.Rows.Add(1317, 2358, 0.15)   'Sales
        normativi.Rows.Add(1318, 2415, 0.3) : normativi.Rows.Add(1318, 2347, 0.06) : normativi.Rows.Add(1318, 2326, 0.01) : normativi.Rows.Add(1318, 2314, 0.01) : normativi.Rows.Add(1318, 2330, 0.03) : normativi.Rows.Add(1318, 2319, 0.07) : normativi.Rows.Add(1318, 2358, 0.15)   'Annano 
        normativi.Rows.Add(1319, 2416, 0.3) : normativi.Rows.Add(1319, 2347, 0.06) : normativi.Rows.Add(1319, 2326, 0.01) : normativi.Rows.Add(1319, 2314, 0.01) : normativi.Rows.Add(1319, 2330, 0.03) : normativi.Rows.Add(1319, 2319, 0.07) : normativi.Rows.Add(1319, 2348, 0.03) : normativi.Rows.Add(1319, 2349, 0.03)   'Bianca 
        normativi.Rows.Add(1320, 2416, 0.3) : normativi.Rows.Add(1320, 2347, 0.06) : normativi.Rows.Add(1320, 2326, 0.01) : normativi.Rows.Add(1320, 2314, 0.01) : normativi.Rows.Add(1320, 2330, 0.03) : normativi.Rows.Add(1320, 2319, 0.07) : normativi.Rows.Add(1320, 2348, 0.03) : normativi.Rows.Add(1320, 2349, 0.03)   'Ajni 
        normativi.Rows.Add(1321, 2417, 0.3) : normativi.Rows.Add(1321, 2347, 0.06) : normativi.Rows.Add(1321, 2326, 0.01) : normativi.Rows.Add(1321, 2314, 0.01) : normativi.Rows.Add(1321, 2330, 0.03) : normativi.Rows.Add(1321, 2319, 0.07) : normativi.Rows.Add(1321, 2348, 0.03) : normativi.Rows.Add(1321, 2349, 0.03) : normativi.Rows.Add(1321, 2412, 0.2)   'Rafalo 
        ' The ids jump from 1321 to 1400. Groups 1400 to 1402 share their first five rows: 2332 at
        ' 0.3, 2349 at 0.04, 2319 at 0.05, and 2314 and 2326 at 0.01.
        normativi.Rows.Add(1400, 2332, 0.3) : normativi.Rows.Add(1400, 2349, 0.04) : normativi.Rows.Add(1400, 2319, 0.05) : normativi.Rows.Add(1400, 2314, 0.01) : normativi.Rows.Add(1400, 2326, 0.01) : normativi.Rows.Add(1400, 2418, 0.05)   'Orest
        ' Group 1401 adds 2358 at 0.12 ahead of 2418. Group 1402 then extends 1401 with 2347 at
        ' 0.1 and 2501 at 0.14. Neither carries a trailing comment.
        normativi.Rows.Add(1401, 2332, 0.3) : normativi.Rows.Add(1401, 2349, 0.04) : normativi.Rows.Add(1401, 2319, 0.05) : normativi.Rows.Add(1401, 2314, 0.01) : normativi.Rows.Add(1401, 2326, 0.01) : normativi.Rows.Add(1401, 2358, 0.12) : normativi.Rows.Add(1401, 2418, 0.05)
        normativi.Rows.Add(1402, 2332, 0.3) : normativi.Rows.Add(1402, 2349, 0.04) : normativi.Rows.Add(1402, 2319, 0.05) : normativi.Rows.Add(1402, 2314, 0.01) : normativi.Rows.Add(1402, 2326, 0.01) : normativi.Rows.Add(1402, 2358, 0.12) : normativi.Rows.Add(1402, 2418, 0.05) : normativi.Rows.Add(1402, 2347, 0.1) : normativi.Rows.Add(1402, 2501, 0.14)
        normativi.Rows.Add(1403, 2327, 0.3) : normativi.Rows.Add(1403, 2418, 0.05) : normativi.Rows.Add(1403, 2358, 0.12) : normativi.Rows.Add(1403, 2314, 0.01)   'Vapa
        normativi.Rows.Add(1404, 2320, 0.3) : normativi.Rows.Add(1404, 2319, 0.05) : normativi.Rows.Add(1404, 2314, 0.01) : normativi.Rows.Add(1404, 2326, 0.01) : normativi.Rows.Add(1404, 2358, 0.12) : normativi.Rows.Add(1404, 2418, 0.05)   'Steliara
        normativi.Rows.Add(1405, 2320, 0.3) : normativi.Rows.Add(1405, 2349, 0.04) : normativi.Rows.Add(1405, 2319, 0.05) : normativi.Rows.Add(1405, 2314, 0.01) : normativi.Rows.Add(1405, 2326, 0.01) : normativi.Rows.Add(1405, 2358, 0.12) : normativi.Rows.Add(1405, 2418, 0.05) : normativi.Rows.Add(1405, 2347, 0.1) : normativi.Rows.Add(1405, 2501, 0.15)   'Kristal miks
        ' Groups 1406 and 1407 begin with the same six rows, ending in 2203 at 1. Group 1407 then
        ' adds four more: 2326, 2334, 2349 and 2347.
        normativi.Rows.Add(1406, 2320, 0.3) : normativi.Rows.Add(1406, 2319, 0.05) : normativi.Rows.Add(1406, 2314, 0.01) : normativi.Rows.Add(1406, 2358, 0.12) : normativi.Rows.Add(1406, 2418, 0.05) : normativi.Rows.Add(1406, 2203, 1)   'Vecera miks
        normativi.Rows.Add(1407, 2320, 0.3) : normativi.Rows.Add(1407, 2319, 0.05) : normativi.Rows.Add(1407, 2314, 0.01) : normativi.Rows.Add(1407, 2358, 0.12) : normativi.Rows.Add(1407, 2418, 0.05) : normativi.Rows.Add(1407, 2203, 1) : normativi.Rows.Add(1407, 2326, 0.01) : normativi.Rows.Add(1407, 2334, 0.06) : normativi.Rows.Add(1407, 2349, 0.04) : normativi.Rows.Add(1407, 2347, 0.05)   'Good miks
        normativi.Rows.Add(1408, 2318, 0.3) : normativi.Rows.Add(1408, 2319, 0.05) : normativi.Rows.Add(1408, 2314, 0.01) : normativi.Rows.Add(1408, 2358, 0.12) : normativi.Rows.Add(1408, 2418, 0.05) : normativi.Rows.Add(1408, 2326, 0.01) : normativi.Rows.Add(1408, 2349, 0.04) : normativi.Rows.Add(1408, 2347, 0.05)   'Orbit miks 
        ' Group 1409 starts with 2502 at 0.3 and includes 2203 at 1, followed by the small 2348,
        ' 2349, 2319, 2314, 2326 and 2347 rows.
        normativi.Rows.Add(1409, 2502, 0.3) : normativi.Rows.Add(1409, 2203, 1) : normativi.Rows.Add(1409, 2348, 0.07) : normativi.Rows.Add(1409, 2349, 0.04) : normativi.Rows.Add(1409, 2319, 0.05) : normativi.Rows.Add(1409, 2314, 0.01) : normativi.Rows.Add(1409, 2326, 0.01) : normativi.Rows.Add(1409, 2347, 0.06)   'Devojka
        normativi.Rows.Add(1410, 2503, 0.3) : normativi.Rows.Add(1410, 2314, 0.01) : normativi.Rows.Add(1410, 2349, 0.04) : normativi.Rows.Add(1410, 2319, 0.05)   'Sveta nedelja
        ' Group 1411 starts with three si_id_pk values, 2504 to 2506, at 0.1 each, and adds 2414
        ' at 0.2.
        normativi.Rows.Add(1411, 2504, 0.1) : normativi.Rows.Add(1411, 2505, 0.1) : normativi.Rows.Add(1411, 2506, 0.1) : normativi.Rows.Add(1411, 2414, 0.2) : normativi.Rows.Add(1411, 2348, 0.05) : normativi.Rows.Add(1411, 2349, 0.04) : normativi.Rows.Add(1411, 2319, 0.05)   'More Vas volim
        ' Groups 1412 and 1413 differ in the 2333 quantity, 0.1 versus 0.2, and 1413 has an extra
        ' 2312 row at 0.1.
        normativi.Rows.Add(1412, 2333, 0.1) : normativi.Rows.Add(1412, 2506, 0.1) : normativi.Rows.Add(1412, 2348, 0.04) : normativi.Rows.Add(1412, 2349, 0.04) : normativi.Rows.Add(1412, 2319, 0.05) : normativi.Rows.Add(1412, 2358, 0.12) : normativi.Rows.Add(1412, 2314, 0.01)   'Veznica zelja
        normativi.Rows.Add(1413, 2333, 0.2) : normativi.Rows.Add(1413, 2506, 0.1) : normativi.Rows.Add(1413, 2348, 0.04) : normativi.Rows.Add(1413, 2349, 0.04) : normativi.Rows.Add(1413, 2319, 0.05) : normativi.Rows.Add(1413, 2358, 0.12) : normativi.Rows.Add(1413, 2314, 0.01) : normativi.Rows.Add(1413, 2312, 0.1)   'Sarena zelja
        normativi.Rows.Add(1414, 2503, 0.3) : normativi.Rows.Add(1414, 2358, 0.12) : normativi.Rows.Add(1414, 2314, 0.01) : normativi.Rows.Add(1414, 2418, 0.05)   'Rodoljub 
        normativi.Rows.Add(1415, 2320, 0.3) : normativi.Rows.Add(1415, 2358, 0.12) : normativi.Rows.Add(1415, 2314, 0.01) : normativi.Rows.Add(1415, 2418, 0.05) : normativi.Rows.Add(1415, 2203, 1)   'Jdro
        normativi.Rows.Add(1416, 2507, 0.3) : normativi.Rows.Add(1416, 2326, 0.01) : normativi.Rows.Add(1416, 2314, 0.01) : normativi.Rows.Add(1416, 2418, 0.05) : normativi.Rows.Add(1416, 2343, 0.1) : normativi.Rows.Add(1416, 2344, 0.04) : normativi.Rows.Add(1416, 2414, 0.2)   'Nebesa
        ' Group 1417 repeats group 1414 row for row: 2503 at 0.3, 2358 at 0.12, 2314 at 0.01 and
        ' 2418 at 0.05.
        normativi.Rows.Add(1417, 2503, 0.3) : normativi.Rows.Add(1417, 2358, 0.12) : normativi.Rows.Add(1417, 2314, 0.01) : normativi.Rows.Add(1417, 2418, 0.05)   'Bela sa iskom'
        ' Groups 1418 to 1421 share the rows 2203 at 1, 2358 at 0.12, 2314 at 0.01 and 2418 at
        ' 0.05. They differ only in their first si_id_pk, 2508 to 2511, which is at 0.3 in each.
        normativi.Rows.Add(1418, 2508, 0.3) : normativi.Rows.Add(1418, 2203, 1) : normativi.Rows.Add(1418, 2358, 0.12) : normativi.Rows.Add(1418, 2314, 0.01) : normativi.Rows.Add(1418, 2418, 0.05)   'Dolce vita
        normativi.Rows.Add(1419, 2509, 0.3) : normativi.Rows.Add(1419, 2203, 1) : normativi.Rows.Add(1419, 2358, 0.12) : normativi.Rows.Add(1419, 2314, 0.01) : normativi.Rows.Add(1419, 2418, 0.05)   'Kokosova bomboma'
        normativi.Rows.Add(1420, 2510, 0.3) : normativi.Rows.Add(1420, 2203, 1) : normativi.Rows.Add(1420, 2358, 0.12) : normativi.Rows.Add(1420, 2314, 0.01) : normativi.Rows.Add(1420, 2418, 0.05)   'Jagodak'
        normativi.Rows.Add(1421, 2511, 0.3) : normativi.Rows.Add(1421, 2203, 1) : normativi.Rows.Add(1421, 2358, 0.12) : normativi.Rows.Add(1421, 2314, 0.01) : normativi.Rows.Add(1421, 2418, 0.05)   'Nektarina krem'
        ' The ids jump from 1421 to 1450. Groups 1450 to 1469 each begin with 2358 at 0.25, 2512
        ' at 0.1 and 2418 at 0.08, and each includes 2011 at 0.01, 2314 at 0.01 and 2300 at 0.12.
        ' The variants then add rows such as 2345, 2405 and 2336.
        normativi.Rows.Add(1450, 2358, 0.25) : normativi.Rows.Add(1450, 2512, 0.1) : normativi.Rows.Add(1450, 2418, 0.08) : normativi.Rows.Add(1450, 2011, 0.01) : normativi.Rows.Add(1450, 2314, 0.01) : normativi.Rows.Add(1450, 2405, 0.12) : normativi.Rows.Add(1450, 2300, 0.12) : normativi.Rows.Add(1450, 2336, 0.15)   'Pikancna leskovačka
        normativi.Rows.Add(1451, 2358, 0.25) : normativi.Rows.Add(1451, 2512, 0.1) : normativi.Rows.Add(1451, 2418, 0.08) : normativi.Rows.Add(1451, 2345, 0.12) : normativi.Rows.Add(1451, 2011, 0.01) : normativi.Rows.Add(1451, 2314, 0.01) : normativi.Rows.Add(1451, 2300, 0.12)   'Pikanatna mala kafana
        normativi.Rows.Add(1452, 2358, 0.25) : normativi.Rows.Add(1452, 2512, 0.1) : normativi.Rows.Add(1452, 2418, 0.08) : normativi.Rows.Add(1452, 2345, 0.12) : normativi.Rows.Add(1452, 2011, 0.01) : normativi.Rows.Add(1452, 2314, 0.01) : normativi.Rows.Add(1452, 2405, 0.12) : normativi.Rows.Add(1452, 2300, 0.12)   'Slasna hrskava bareći
        normativi.Rows.Add(1453, 2358, 0.25) : normativi.Rows.Add(1453, 2512, 0.1) : normativi.Rows.Add(1453, 2418, 0.08) : normativi.Rows.Add(1453, 2345, 0.12) : normativi.Rows.Add(1453, 2011, 0.01) : normativi.Rows.Add(1453, 2314, 0.01) : normativi.Rows.Add(1453, 2405, 0.12) : normativi.Rows.Add(1453, 2300, 0.12) : normativi.Rows.Add(1453, 2336, 0.15)   'Slasna bareći kafana
        normativi.Rows.Add(1454, 2358, 0.25) : normativi.Rows.Add(1454, 2512, 0.1) : normativi.Rows.Add(1454, 2418, 0.08) : normativi.Rows.Add(1454, 2345, 0.12) : normativi.Rows.Add(1454, 2011, 0.01) : normativi.Rows.Add(1454, 2314, 0.01) : normativi.Rows.Add(1454, 2300, 0.12)   'Slasna bareći pečeno
        ' Group 1455 has eleven rows. It extends the nine rows of group 1453 with 2320 and 2506 at
        ' 0.1 each.
        normativi.Rows.Add(1455, 2358, 0.25) : normativi.Rows.Add(1455, 2512, 0.1) : normativi.Rows.Add(1455, 2418, 0.08) : normativi.Rows.Add(1455, 2345, 0.12) : normativi.Rows.Add(1455, 2011, 0.01) : normativi.Rows.Add(1455, 2314, 0.01) : normativi.Rows.Add(1455, 2405, 0.12) : normativi.Rows.Add(1455, 2300, 0.12) : normativi.Rows.Add(1455, 2336, 0.15) : normativi.Rows.Add(1455, 2320, 0.1) : normativi.Rows.Add(1455, 2506, 0.1)   'Slasna komplet
        normativi.Rows.Add(1456, 2358, 0.25) : normativi.Rows.Add(1456, 2512, 0.1) : normativi.Rows.Add(1456, 2418, 0.08) : normativi.Rows.Add(1456, 2345, 0.12) : normativi.Rows.Add(1456, 2011, 0.01) : normativi.Rows.Add(1456, 2314, 0.01) : normativi.Rows.Add(1456, 2204, 0.05) : normativi.Rows.Add(1456, 2300, 0.12) : normativi.Rows.Add(1456, 2347, 0.04) : normativi.Rows.Add(1456, 2513, 0.1)   'Balkana
        normativi.Rows.Add(1457, 2358, 0.25) : normativi.Rows.Add(1457, 2512, 0.1) : normativi.Rows.Add(1457, 2418, 0.08) : normativi.Rows.Add(1457, 2345, 0.12) : normativi.Rows.Add(1457, 2011, 0.01) : normativi.Rows.Add(1457, 2314, 0.01) : normativi.Rows.Add(1457, 2514, 0.15) : normativi.Rows.Add(1457, 2300, 0.12) : normativi.Rows.Add(1457, 2347, 0.05)   'Brdarica
        ' Group 1458 repeats group 1452 row for row, and group 1454 repeats group 1451.
        normativi.Rows.Add(1458, 2358, 0.25) : normativi.Rows.Add(1458, 2512, 0.1) : normativi.Rows.Add(1458, 2418, 0.08) : normativi.Rows.Add(1458, 2345, 0.12) : normativi.Rows.Add(1458, 2011, 0.01) : normativi.Rows.Add(1458, 2314, 0.01) : normativi.Rows.Add(1458, 2405, 0.12) : normativi.Rows.Add(1458, 2300, 0.12)   'Jagnjeći file meso'
        normativi.Rows.Add(1459, 2358, 0.25) : normativi.Rows.Add(1459, 2512, 0.1) : normativi.Rows.Add(1459, 2418, 0.08) : normativi.Rows.Add(1459, 2345, 0.12) : normativi.Rows.Add(1459, 2011, 0.01) : normativi.Rows.Add(1459, 2314, 0.01) : normativi.Rows.Add(1459, 2300, 0.12) : normativi.Rows.Add(1459, 2336, 0.15)   'Viška komplet
        normativi.Rows.Add(1460, 2358, 0.25) : normativi.Rows.Add(1460, 2512, 0.1) : normativi.Rows.Add(1460, 2418, 0.08) : normativi.Rows.Add(1460, 2345, 0.12) : normativi.Rows.Add(1460, 2011, 0.01) : normativi.Rows.Add(1460, 2314, 0.01) : normativi.Rows.Add(1460, 2405, 0.12) : normativi.Rows.Add(1460, 2300, 0.12) : normativi.Rows.Add(1460, 2515, 0.05) : normativi.Rows.Add(1460, 2516, 0.08) : normativi.Rows.Add(1460, 2517, 0.07)   'Galeb
        normativi.Rows.Add(1461, 2358, 0.25) : normativi.Rows.Add(1461, 2512, 0.1) : normativi.Rows.Add(1461, 2418, 0.08) : normativi.Rows.Add(1461, 2345, 0.12) : normativi.Rows.Add(1461, 2011, 0.01) : normativi.Rows.Add(1461, 2314, 0.01) : normativi.Rows.Add(1461, 2300, 0.12) : normativi.Rows.Add(1461, 2347, 0.05) : normativi.Rows.Add(1461, 2513, 0.1)   'Kaziji
        normativi.Rows.Add(1462, 2358, 0.25) : normativi.Rows.Add(1462, 2512, 0.1) : normativi.Rows.Add(1462, 2418, 0.08) : normativi.Rows.Add(1462, 2345, 0.12) : normativi.Rows.Add(1462, 2011, 0.01) : normativi.Rows.Add(1462, 2314, 0.01) : normativi.Rows.Add(1462, 2300, 0.12) : normativi.Rows.Add(1462, 2346, 0.07) : normativi.Rows.Add(1462, 2336, 0.15) : normativi.Rows.Add(1462, 2343, 0.08) : normativi.Rows.Add(1462, 2518, 0.08)   'Sandzak
        ' Group 1463 is the eight-row set of group 1452 plus 2519 at 0.1.
        normativi.Rows.Add(1463, 2358, 0.25) : normativi.Rows.Add(1463, 2512, 0.1) : normativi.Rows.Add(1463, 2418, 0.08) : normativi.Rows.Add(1463, 2345, 0.12) : normativi.Rows.Add(1463, 2011, 0.01) : normativi.Rows.Add(1463, 2314, 0.01) : normativi.Rows.Add(1463, 2405, 0.12) : normativi.Rows.Add(1463, 2300, 0.12) : normativi.Rows.Add(1463, 2519, 0.1)   'Nabradjeni jagnjeći file meso
        normativi.Rows.Add(1464, 2358, 0.25) : normativi.Rows.Add(1464, 2512, 0.1) : normativi.Rows.Add(1464, 2418, 0.08) : normativi.Rows.Add(1464, 2345, 0.12) : normativi.Rows.Add(1464, 2011, 0.01) : normativi.Rows.Add(1464, 2314, 0.01) : normativi.Rows.Add(1464, 2300, 0.12) : normativi.Rows.Add(1464, 2520, 0.1) : normativi.Rows.Add(1464, 2521, 0.1) : normativi.Rows.Add(1464, 2322, 0.04)   'Jagnjeći bareći file meso'
        normativi.Rows.Add(1465, 2358, 0.25) : normativi.Rows.Add(1465, 2512, 0.1) : normativi.Rows.Add(1465, 2418, 0.08) : normativi.Rows.Add(1465, 2345, 0.12) : normativi.Rows.Add(1465, 2011, 0.01) : normativi.Rows.Add(1465, 2314, 0.01) : normativi.Rows.Add(1465, 2300, 0.12) : normativi.Rows.Add(1465, 2516, 0.1) : normativi.Rows.Add(1465, 2346, 0.1) : normativi.Rows.Add(1465, 2203, 1)   'Profi
        normativi.Rows.Add(1466, 2358, 0.25) : normativi.Rows.Add(1466, 2512, 0.1) : normativi.Rows.Add(1466, 2418, 0.08) : normativi.Rows.Add(1466, 2345, 0.12) : normativi.Rows.Add(1466, 2011, 0.01) : normativi.Rows.Add(1466, 2314, 0.01) : normativi.Rows.Add(1466, 2405, 0.12) : normativi.Rows.Add(1466, 2300, 0.12) : normativi.Rows.Add(1466, 2346, 0.1) : normativi.Rows.Add(1466, 2204, 0.1)   'Kalac
        ' Group 1467 is the seven rows of group 1451 plus 2501 at 0.1. Groups 1468 and 1469 build
        ' on the same seven, adding 2319, 2523 and 2524, or 2523 alone.
        normativi.Rows.Add(1467, 2358, 0.25) : normativi.Rows.Add(1467, 2512, 0.1) : normativi.Rows.Add(1467, 2418, 0.08) : normativi.Rows.Add(1467, 2345, 0.12) : normativi.Rows.Add(1467, 2011, 0.01) : normativi.Rows.Add(1467, 2314, 0.01) : normativi.Rows.Add(1467, 2300, 0.12) : normativi.Rows.Add(1467, 2501, 0.1)   'Jagnjeći file meso
        normativi.Rows.Add(1468, 2358, 0.25) : normativi.Rows.Add(1468, 2512, 0.1) : normativi.Rows.Add(1468, 2418, 0.08) : normativi.Rows.Add(1468, 2345, 0.12) : normativi.Rows.Add(1468, 2011, 0.01) : normativi.Rows.Add(1468, 2314, 0.01) : normativi.Rows.Add(1468, 2300, 0.12) : normativi.Rows.Add(1468, 2319, 0.05) : normativi.Rows.Add(1468, 2523, 0.1) : normativi.Rows.Add(1468, 2524, 0.1)   'Grcinje
        normativi.Rows.Add(1469, 2358, 0.25) : normativi.Rows.Add(1469, 2512, 0.1) : normativi.Rows.Add(1469, 2418, 0.08) : normativi.Rows.Add(1469, 2345, 0.12) : normativi.Rows.Add(1469, 2011, 0.01) : normativi.Rows.Add(1469, 2314, 0.01) : normativi.Rows.Add(1469, 2300, 0.12) : normativi.Rows.Add(1469, 2523, 0.1)   'Pastrmka
        ' The ids jump from 1469 to 1500. Group 1500 pairs 2004 from the first block at 0.1 with
        ' 2204 at 0.1 and the common 2314 row.
        normativi.Rows.Add(1500, 2312, 0.06) : normativi.Rows.Add(1500, 2004, 0.1) : normativi.Rows.Add(1500, 2358, 0.12) : normativi.Rows.Add(1500, 2204, 0.1) : normativi.Rows.Add(1500, 2330, 0.03) : normativi.Rows.Add(1500, 2314, 0.01) 'Pohovana bela
        ' Group 1501 places 0.06 against each of the five si_id_pk values 2344 to 2348, then adds
        ' smaller rows and 2321 at 0.12.
        normativi.Rows.Add(1501, 2347, 0.06) : normativi.Rows.Add(1501, 2348, 0.06) : normativi.Rows.Add(1501, 2344, 0.06) : normativi.Rows.Add(1501, 2345, 0.06) : normativi.Rows.Add(1501, 2346, 0.06) : normativi.Rows.Add(1501, 2326, 0.01) : normativi.Rows.Add(1501, 2330, 0.01) : normativi.Rows.Add(1501, 2314, 0.01) : normativi.Rows.Add(1501, 2319, 0.04) : normativi.Rows.Add(1501, 2312, 0.08) : normativi.Rows.Add(1501, 2321, 0.12) 'Šalata iz baste
        normativi.Rows.Add(1502, 2413, 0.12) : normativi.Rows.Add(1502, 2347, 0.07) : normativi.Rows.Add(1502, 2004, 0.06) : normativi.Rows.Add(1502, 2409, 0.05) : normativi.Rows.Add(1502, 2354, 0.12) : normativi.Rows.Add(1502, 2343, 0.12) : normativi.Rows.Add(1502, 2326, 0.01) : normativi.Rows.Add(1502, 2330, 0.03) : normativi.Rows.Add(1502, 2314, 0.01) : normativi.Rows.Add(1502, 2312, 0.05) 'Salata iz salatijere
        normativi.Rows.Add(1503, 2347, 0.07) : normativi.Rows.Add(1503, 2345, 0.08) : normativi.Rows.Add(1503, 2011, 0.01) : normativi.Rows.Add(1503, 2400, 0.02) : normativi.Rows.Add(1503, 2346, 0.12) : normativi.Rows.Add(1503, 2314, 0.01) : normativi.Rows.Add(1503, 2326, 0.01) : normativi.Rows.Add(1503, 2330, 0.03) 'Obicna salata
        normativi.Rows.Add(1504, 2347, 0.07) : normativi.Rows.Add(1504, 2345, 0.1) : normativi.Rows.Add(1504, 2201, 0.08) : normativi.Rows.Add(1504, 2314, 0.01) : normativi.Rows.Add(1504, 2326, 0.01) : normativi.Rows.Add(1504, 2330, 0.03) 'Kapra
        normativi.Rows.Add(1505, 2300, 0.08) : normativi.Rows.Add(1505, 2204, 0.1) : normativi.Rows.Add(1505, 2347, 0.07) : normativi.Rows.Add(1505, 2348, 0.06) : normativi.Rows.Add(1505, 2314, 0.01) : normativi.Rows.Add(1505, 2326, 0.01) : normativi.Rows.Add(1505, 2330, 0.03) 'Meksiko
        ' Group 1506 asks for 3 of 2203, one of the few quantities above 2. The others are group
        ' 1508 at 3, group 1509 at 4 and group 1554 at 3.
        normativi.Rows.Add(1506, 2203, 3) : normativi.Rows.Add(1506, 2204, 0.1) : normativi.Rows.Add(1506, 2347, 0.07) : normativi.Rows.Add(1506, 2348, 0.04) : normativi.Rows.Add(1506, 2407, 0.08) : normativi.Rows.Add(1506, 2400, 0.03) : normativi.Rows.Add(1506, 2314, 0.01) : normativi.Rows.Add(1506, 2326, 0.01) : normativi.Rows.Add(1506, 2418, 0.04) : normativi.Rows.Add(1506, 2330, 0.03) 'Elektra
        normativi.Rows.Add(1507, 2418, 0.04) : normativi.Rows.Add(1507, 2358, 0.12) : normativi.Rows.Add(1507, 2204, 0.1) : normativi.Rows.Add(1507, 2317, 0.15) : normativi.Rows.Add(1507, 2314, 0.01) : normativi.Rows.Add(1507, 2326, 0.01) : normativi.Rows.Add(1507, 2330, 0.03) 'Dijeta
        normativi.Rows.Add(1508, 2203, 3) : normativi.Rows.Add(1508, 2300, 0.15) : normativi.Rows.Add(1508, 2312, 0.07) : normativi.Rows.Add(1508, 2358, 0.12) : normativi.Rows.Add(1508, 2004, 0.05) : normativi.Rows.Add(1508, 2314, 0.01) 'Satara
        ' The 4 against 2203 in group 1509 is the largest no_kolicina value in the table.
        normativi.Rows.Add(1509, 2203, 4) : normativi.Rows.Add(1509, 2011, 0.02) : normativi.Rows.Add(1509, 2400, 0.03) : normativi.Rows.Add(1509, 2314, 0.01) : normativi.Rows.Add(1509, 2326, 0.01) : normativi.Rows.Add(1509, 2313, 0.1) : normativi.Rows.Add(1509, 2349, 0.06) 'Miks sarma
        normativi.Rows.Add(1550, 2409, 0.1) : normativi.Rows.Add(1550, 2411, 0.08) : normativi.Rows.Add(1550, 2346, 0.08) : normativi.Rows.Add(1550, 2343, 0.1) : normativi.Rows.Add(1550, 2336, 0.08) : normativi.Rows.Add(1550, 2403, 0.08) : normativi.Rows.Add(1550, 2347, 0.07) : normativi.Rows.Add(1550, 2348, 0.04) : normativi.Rows.Add(1550, 2418, 0.05) 'Apetit
        normativi.Rows.Add(1551, 2345, 0.15) : normativi.Rows.Add(1551, 2347, 0.07) : normativi.Rows.Add(1551, 2348, 0.04) : normativi.Rows.Add(1551, 2418, 0.05) 'Maestral
        normativi.Rows.Add(1552, 2312, 0.08) : normativi.Rows.Add(1552, 2414, 0.2) : normativi.Rows.Add(1552, 2314, 0.01) : normativi.Rows.Add(1552, 2349, 0.06) : normativi.Rows.Add(1552, 2347, 0.07) : normativi.Rows.Add(1552, 2348, 0.04) : normativi.Rows.Add(1552, 2418, 0.05) 'Fitness
        normativi.Rows.Add(1553, 2312, 0.06) : normativi.Rows.Add(1553, 2414, 0.2) : normativi.Rows.Add(1553, 2314, 0.01) : normativi.Rows.Add(1553, 2347, 0.07) : normativi.Rows.Add(1553, 2348, 0.04) : normativi.Rows.Add(1553, 2418, 0.05) : normativi.Rows.Add(1553, 2330, 0.03) 'Usna gorana
        normativi.Rows.Add(1554, 2358, 0.12) : normativi.Rows.Add(1554, 2312, 0.04) : normativi.Rows.Add(1554, 2300, 0.1) : normativi.Rows.Add(1554, 2203, 3) : normativi.Rows.Add(1554, 2004, 0.1) : normativi.Rows.Add(1554, 2314, 0.01) : normativi.Rows.Add(1554, 2326, 0.01) : normativi.Rows.Add(1554, 2418, 0.05) 'Sezažica
        normativi.Rows.Add(1555, 2325, 0.3) : normativi.Rows.Add(1555, 2317, 0.1) : normativi.Rows.Add(1555, 2348, 0.06) : normativi.Rows.Add(1555, 2343, 0.1) : normativi.Rows.Add(1555, 2409, 0.1) : normativi.Rows.Add(1555, 2338, 0.1) : normativi.Rows.Add(1555, 2418, 0.05) : normativi.Rows.Add(1555, 2314, 0.01) : normativi.Rows.Add(1555, 2326, 0.01) : normativi.Rows.Add(1555, 2330, 0.03) 'Martov
        ' Group 1556 has a single row, 2525 at 0.1. Single-row groups also appear at 1603, 1607,
        ' 1609 and 1660, so code must not assume that every group in these later ranges has
        ' several rows.
        normativi.Rows.Add(1556, 2525, 0.1) 'Samo maslinovo ulje
        normativi.Rows.Add(1557, 2414, 0.2) : normativi.Rows.Add(1557, 2009, 0.2) : normativi.Rows.Add(1557, 2348, 0.06) : normativi.Rows.Add(1557, 2349, 0.06) : normativi.Rows.Add(1557, 2319, 0.05) : normativi.Rows.Add(1557, 2314, 0.01) : normativi.Rows.Add(1557, 2330, 0.03) 'Toskana
        normativi.Rows.Add(1558, 2414, 0.2) : normativi.Rows.Add(1558, 2203, 2) : normativi.Rows.Add(1558, 2358, 0.12) : normativi.Rows.Add(1558, 2004, 0.12) : normativi.Rows.Add(1558, 2314, 0.01) : normativi.Rows.Add(1558, 2326, 0.01) : normativi.Rows.Add(1558, 2418, 0.05) : normativi.Rows.Add(1558, 2330, 0.03) 'Boska
        normativi.Rows.Add(1559, 2321, 0.2) : normativi.Rows.Add(1559, 2314, 0.01) : normativi.Rows.Add(1559, 2326, 0.01) : normativi.Rows.Add(1559, 2418, 0.05) : normativi.Rows.Add(1559, 2330, 0.03) 'Ajerska sol
        ' Group 1560 keeps the five rows of group 1559 and adds 2203 at 2, 2358 at 0.12 and 2349
        ' at 0.04.
        normativi.Rows.Add(1560, 2321, 0.2) : normativi.Rows.Add(1560, 2203, 2) : normativi.Rows.Add(1560, 2358, 0.12) : normativi.Rows.Add(1560, 2314, 0.01) : normativi.Rows.Add(1560, 2326, 0.01) : normativi.Rows.Add(1560, 2418, 0.05) : normativi.Rows.Add(1560, 2330, 0.03) : normativi.Rows.Add(1560, 2349, 0.04) 'Miks sezayica
        normativi.Rows.Add(1561, 2409, 0.1) : normativi.Rows.Add(1561, 2346, 0.1) : normativi.Rows.Add(1561, 2343, 0.1) : normativi.Rows.Add(1561, 2344, 0.04) : normativi.Rows.Add(1561, 2322, 0.08) : normativi.Rows.Add(1561, 2330, 0.03) : normativi.Rows.Add(1561, 2319, 0.05) 'Vjenac
        normativi.Rows.Add(1562, 2414, 0.2) : normativi.Rows.Add(1562, 2314, 0.01) : normativi.Rows.Add(1562, 2312, 0.04) : normativi.Rows.Add(1562, 2004, 0.1) : normativi.Rows.Add(1562, 2330, 0.03) : normativi.Rows.Add(1562, 2319, 0.05) 'Domaca salata
        normativi.Rows.Add(1563, 2343, 0.12) : normativi.Rows.Add(1563, 2413, 0.1) : normativi.Rows.Add(1563, 2312, 0.04) : normativi.Rows.Add(1563, 2314, 0.01) : normativi.Rows.Add(1563, 2326, 0.01) : normativi.Rows.Add(1563, 2330, 0.03) 'Sarska salata
        ' Groups 1563 to 1567 share the tail rows 2312 at 0.04, 2314 and 2326 at 0.01, and 2330 at
        ' 0.03. From 1564 on, only the first row changes, each at 0.2.
        normativi.Rows.Add(1564, 2527, 0.2) : normativi.Rows.Add(1564, 2312, 0.04) : normativi.Rows.Add(1564, 2314, 0.01) : normativi.Rows.Add(1564, 2326, 0.01) : normativi.Rows.Add(1564, 2330, 0.03) 'Zimska giljbasa
        normativi.Rows.Add(1565, 2526, 0.2) : normativi.Rows.Add(1565, 2312, 0.04) : normativi.Rows.Add(1565, 2314, 0.01) : normativi.Rows.Add(1565, 2326, 0.01) : normativi.Rows.Add(1565, 2330, 0.03) 'Zelena salata
        normativi.Rows.Add(1566, 2343, 0.2) : normativi.Rows.Add(1566, 2312, 0.04) : normativi.Rows.Add(1566, 2314, 0.01) : normativi.Rows.Add(1566, 2326, 0.01) : normativi.Rows.Add(1566, 2330, 0.03) 'Zimska sarska salata
        normativi.Rows.Add(1567, 2352, 0.2) : normativi.Rows.Add(1567, 2312, 0.04) : normativi.Rows.Add(1567, 2314, 0.01) : normativi.Rows.Add(1567, 2326, 0.01) : normativi.Rows.Add(1567, 2330, 0.03) 'Zlatna rokva
        ' The ids jump from 1567 to 1600. Most groups in 1600 to 1619 include 2314 at 0.01 and
        ' 2319 at 0.06, and several include 2528 at 0.05.
        normativi.Rows.Add(1600, 2343, 0.1) : normativi.Rows.Add(1600, 2345, 0.1) : normativi.Rows.Add(1600, 2407, 0.1) : normativi.Rows.Add(1600, 2346, 0.1) : normativi.Rows.Add(1600, 2347, 0.07) : normativi.Rows.Add(1600, 2528, 0.05) : normativi.Rows.Add(1600, 2011, 0.02) : normativi.Rows.Add(1600, 2314, 0.01) : normativi.Rows.Add(1600, 2319, 0.06) 'Trojnija
        normativi.Rows.Add(1601, 2345, 0.1) : normativi.Rows.Add(1601, 2347, 0.07) : normativi.Rows.Add(1601, 2528, 0.08) : normativi.Rows.Add(1601, 2314, 0.01) : normativi.Rows.Add(1601, 2319, 0.06) 'Zarova
        normativi.Rows.Add(1602, 2410, 0.1) : normativi.Rows.Add(1602, 2411, 0.1) : normativi.Rows.Add(1602, 2347, 0.07) : normativi.Rows.Add(1602, 2528, 0.05) : normativi.Rows.Add(1602, 2314, 0.01) : normativi.Rows.Add(1602, 2319, 0.06) 'Nikolina
        normativi.Rows.Add(1603, 2407, 0.1) 'Petrovac
        normativi.Rows.Add(1604, 2529, 0.1) : normativi.Rows.Add(1604, 2345, 0.1) : normativi.Rows.Add(1604, 2347, 0.07) : normativi.Rows.Add(1604, 2528, 0.05) : normativi.Rows.Add(1604, 2314, 0.01) : normativi.Rows.Add(1604, 2319, 0.06) 'Raku more
        ' Group 1605 reuses 2308, earlier seen in group 1258, here at 0.1 next to 2407 at 0.2.
        normativi.Rows.Add(1605, 2407, 0.2) : normativi.Rows.Add(1605, 2308, 0.1) 'Zdravka
        normativi.Rows.Add(1606, 2529, 0.2) : normativi.Rows.Add(1606, 2326, 0.01) : normativi.Rows.Add(1606, 2528, 0.05) : normativi.Rows.Add(1606, 2314, 0.01) : normativi.Rows.Add(1606, 2319, 0.06) 'Maja
        normativi.Rows.Add(1607, 2530, 0.2) 'Brzanka
        normativi.Rows.Add(1608, 2346, 0.1) : normativi.Rows.Add(1608, 2347, 0.07) : normativi.Rows.Add(1608, 2348, 0.06) : normativi.Rows.Add(1608, 2314, 0.01) : normativi.Rows.Add(1608, 2411, 0.1) : normativi.Rows.Add(1608, 2528, 0.05) : normativi.Rows.Add(1608, 2319, 0.06) 'Zeleni kokt
        normativi.Rows.Add(1609, 2407, 0.2) 'Zrinjski
        normativi.Rows.Add(1610, 2531, 0.1) : normativi.Rows.Add(1610, 2345, 0.1) : normativi.Rows.Add(1610, 2347, 0.07) : normativi.Rows.Add(1610, 2314, 0.01) : normativi.Rows.Add(1610, 2528, 0.05) : normativi.Rows.Add(1610, 2319, 0.06) 'San kaliopa 
        normativi.Rows.Add(1611, 2345, 0.1) : normativi.Rows.Add(1611, 2407, 0.1) : normativi.Rows.Add(1611, 2346, 0.1) : normativi.Rows.Add(1611, 2347, 0.07) : normativi.Rows.Add(1611, 2314, 0.01) : normativi.Rows.Add(1611, 2528, 0.05) : normativi.Rows.Add(1611, 2319, 0.06) 'Rafael
        normativi.Rows.Add(1612, 2414, 0.15) : normativi.Rows.Add(1612, 2203, 2) : normativi.Rows.Add(1612, 2405, 0.1) : normativi.Rows.Add(1612, 2532, 0.12) 'Takmicar
        normativi.Rows.Add(1613, 2529, 0.12) : normativi.Rows.Add(1613, 2345, 0.08) : normativi.Rows.Add(1613, 2356, 0.1) : normativi.Rows.Add(1613, 2315, 0.08) : normativi.Rows.Add(1613, 2501, 0.08) 'Grand
        normativi.Rows.Add(1614, 2533, 0.1) : normativi.Rows.Add(1614, 2345, 0.1) : normativi.Rows.Add(1614, 2347, 0.07) : normativi.Rows.Add(1614, 2314, 0.01) : normativi.Rows.Add(1614, 2528, 0.05) : normativi.Rows.Add(1614, 2319, 0.06) 'Francuski
        normativi.Rows.Add(1615, 2332, 0.1) : normativi.Rows.Add(1615, 2333, 0.1) : normativi.Rows.Add(1615, 2345, 0.1) : normativi.Rows.Add(1615, 2347, 0.07) : normativi.Rows.Add(1615, 2314, 0.01) : normativi.Rows.Add(1615, 2319, 0.06) 'Real
        normativi.Rows.Add(1616, 2343, 0.08) : normativi.Rows.Add(1616, 2344, 0.05) : normativi.Rows.Add(1616, 2345, 0.1) : normativi.Rows.Add(1616, 2529, 0.1) : normativi.Rows.Add(1616, 2528, 0.05) : normativi.Rows.Add(1616, 2347, 0.06) : normativi.Rows.Add(1616, 2314, 0.01) : normativi.Rows.Add(1616, 2319, 0.06) 'Dzek
        ' Group 1617 has twelve rows and combines 2203 at 2 with 2532 at 0.2.
        normativi.Rows.Add(1617, 2513, 0.1) : normativi.Rows.Add(1617, 2529, 0.1) : normativi.Rows.Add(1617, 2300, 0.1) : normativi.Rows.Add(1617, 2345, 0.12) : normativi.Rows.Add(1617, 2203, 2) : normativi.Rows.Add(1617, 2204, 0.1) : normativi.Rows.Add(1617, 2532, 0.2) : normativi.Rows.Add(1617, 2407, 0.1) : normativi.Rows.Add(1617, 2528, 0.05) : normativi.Rows.Add(1617, 2347, 0.07) : normativi.Rows.Add(1617, 2314, 0.01) : normativi.Rows.Add(1617, 2319, 0.06) 'Speed
        normativi.Rows.Add(1618, 2354, 0.1) : normativi.Rows.Add(1618, 2529, 0.1) : normativi.Rows.Add(1618, 2204, 0.06) : normativi.Rows.Add(1618, 2407, 0.08) : normativi.Rows.Add(1618, 2528, 0.05) : normativi.Rows.Add(1618, 2347, 0.07) : normativi.Rows.Add(1618, 2314, 0.01) : normativi.Rows.Add(1618, 2319, 0.06) 'Farova
        normativi.Rows.Add(1619, 2343, 0.1) : normativi.Rows.Add(1619, 2414, 0.12) : normativi.Rows.Add(1619, 2352, 0.1) : normativi.Rows.Add(1619, 2203, 2) : normativi.Rows.Add(1619, 2407, 0.08) : normativi.Rows.Add(1619, 2532, 0.2) : normativi.Rows.Add(1619, 2314, 0.01) : normativi.Rows.Add(1619, 2326, 0.01) : normativi.Rows.Add(1619, 2204, 0.1) 'Mediteran
        ' The ids jump from 1619 to 1650. Most groups from 1650 on include 2203 at 1, 2358 at
        ' 0.05, 2004 at 0.04 and 2312 at 0.05; group 1651, for instance, has 2358 at 0.04 instead.
        normativi.Rows.Add(1650, 2534, 0.04) : normativi.Rows.Add(1650, 2203, 1) : normativi.Rows.Add(1650, 2358, 0.05) : normativi.Rows.Add(1650, 2004, 0.04) : normativi.Rows.Add(1650, 2312, 0.05) : normativi.Rows.Add(1650, 2314, 0.01) : normativi.Rows.Add(1650, 2418, 0.03) 'Pikanatna vizla kobasica 
        normativi.Rows.Add(1651, 2535, 0.03) : normativi.Rows.Add(1651, 2203, 1) : normativi.Rows.Add(1651, 2358, 0.04) : normativi.Rows.Add(1651, 2004, 0.04) : normativi.Rows.Add(1651, 2312, 0.05) : normativi.Rows.Add(1651, 2314, 0.01) : normativi.Rows.Add(1651, 2418, 0.03) 'Dimka sa kackavalov
        normativi.Rows.Add(1652, 2536, 0.07) : normativi.Rows.Add(1652, 2203, 1) : normativi.Rows.Add(1652, 2358, 0.05) : normativi.Rows.Add(1652, 2004, 0.04) : normativi.Rows.Add(1652, 2312, 0.05) : normativi.Rows.Add(1652, 2314, 0.01) : normativi.Rows.Add(1652, 2418, 0.03) 'Dimka sa kotlom
        ' Group 1653 uses 2003, last seen in groups 1003 and 1004 at 0.003 and 0.005, here at
        ' 0.05.
        normativi.Rows.Add(1653, 2003, 0.05) : normativi.Rows.Add(1653, 2203, 1) : normativi.Rows.Add(1653, 2358, 0.05) : normativi.Rows.Add(1653, 2004, 0.04) : normativi.Rows.Add(1653, 2312, 0.05) : normativi.Rows.Add(1653, 2314, 0.01) : normativi.Rows.Add(1653, 2418, 0.03) 'Fini džiger'
        normativi.Rows.Add(1654, 2300, 0.05) : normativi.Rows.Add(1654, 2203, 1) : normativi.Rows.Add(1654, 2358, 0.05) : normativi.Rows.Add(1654, 2004, 0.04) : normativi.Rows.Add(1654, 2312, 0.05) : normativi.Rows.Add(1654, 2314, 0.01) : normativi.Rows.Add(1654, 2418, 0.03) 'Džiger sa slhivama'
        normativi.Rows.Add(1655, 2300, 0.05) : normativi.Rows.Add(1655, 2203, 1) : normativi.Rows.Add(1655, 2358, 0.05) : normativi.Rows.Add(1655, 2011, 0.03) : normativi.Rows.Add(1655, 2004, 0.04) : normativi.Rows.Add(1655, 2312, 0.05) : normativi.Rows.Add(1655, 2010, 0.07) : normativi.Rows.Add(1655, 2314, 0.01) : normativi.Rows.Add(1655, 2418, 0.03) 'Hamburger
        normativi.Rows.Add(1656, 2300, 0.07) : normativi.Rows.Add(1656, 2009, 0.07) : normativi.Rows.Add(1656, 2537, 0.04) : normativi.Rows.Add(1656, 2203, 1) : normativi.Rows.Add(1656, 2358, 0.07) : normativi.Rows.Add(1656, 2011, 0.03) : normativi.Rows.Add(1656, 2004, 0.04) : normativi.Rows.Add(1656, 2312, 0.05) : normativi.Rows.Add(1656, 2418, 0.03) 'Pečena bela
        normativi.Rows.Add(1657, 2412, 0.07) : normativi.Rows.Add(1657, 2009, 0.07) : normativi.Rows.Add(1657, 2537, 0.03) : normativi.Rows.Add(1657, 2203, 1) : normativi.Rows.Add(1657, 2358, 0.05) : normativi.Rows.Add(1657, 2011, 0.03) : normativi.Rows.Add(1657, 2004, 0.04) : normativi.Rows.Add(1657, 2312, 0.05) : normativi.Rows.Add(1657, 2418, 0.03) 'Domaca kifla
        normativi.Rows.Add(1658, 2534, 0.03) : normativi.Rows.Add(1658, 2203, 1) : normativi.Rows.Add(1658, 2358, 0.05) : normativi.Rows.Add(1658, 2011, 0.03) : normativi.Rows.Add(1658, 2004, 0.04) : normativi.Rows.Add(1658, 2312, 0.05) : normativi.Rows.Add(1658, 2418, 0.03) 'Belom opran nici
        normativi.Rows.Add(1659, 2538, 0.04) : normativi.Rows.Add(1659, 2203, 1) : normativi.Rows.Add(1659, 2358, 0.05) : normativi.Rows.Add(1659, 2011, 0.03) : normativi.Rows.Add(1659, 2004, 0.08) : normativi.Rows.Add(1659, 2312, 0.05) 'Palačinke
        ' Group 1660 is a single row, 2539 at 0.05, in a range where the neighbouring groups hold
        ' six to nine rows.
        normativi.Rows.Add(1660, 2539, 0.05) 'Breza
        normativi.Rows.Add(1661, 2540, 0.1) : normativi.Rows.Add(1661, 2010, 0.1) : normativi.Rows.Add(1661, 2412, 0.1) : normativi.Rows.Add(1661, 2203, 1) : normativi.Rows.Add(1661, 2358, 0.05) : normativi.Rows.Add(1661, 2011, 0.03) : normativi.Rows.Add(1661, 2004, 0.04) : normativi.Rows.Add(1661, 2312, 0.05) 'Bozičica
        normativi.Rows.Add(1662, 2203, 1) : normativi.Rows.Add(1662, 2204, 0.08) : normativi.Rows.Add(1662, 2009, 0.1) : normativi.Rows.Add(1662, 2358, 0.05) : normativi.Rows.Add(1662, 2011, 0.03) : normativi.Rows.Add(1662, 2004, 0.04) : normativi.Rows.Add(1662, 2312, 0.04) 'Vanila
        ' Groups 1663 and 1664 hold identical rows, including 2003 at 0.05.
        normativi.Rows.Add(1663, 2203, 1) : normativi.Rows.Add(1663, 2536, 0.07) : normativi.Rows.Add(1663, 2358, 0.05) : normativi.Rows.Add(1663, 2011, 0.03) : normativi.Rows.Add(1663, 2004, 0.04) : normativi.Rows.Add(1663, 2312, 0.05) : normativi.Rows.Add(1663, 2003, 0.05) 'Super french dog
        normativi.Rows.Add(1664, 2203, 1) : normativi.Rows.Add(1664, 2536, 0.07) : normativi.Rows.Add(1664, 2358, 0.05) : normativi.Rows.Add(1664, 2011, 0.03) : normativi.Rows.Add(1664, 2004, 0.04) : normativi.Rows.Add(1664, 2312, 0.05) : normativi.Rows.Add(1664, 2003, 0.05) 'Miks francuz se sarma
        ' Group 1665 reuses 2092 at 0.03, the same quantity it had in the single-row group 1101.
        normativi.Rows.Add(1665, 2203, 1) : normativi.Rows.Add(1665, 2536, 0.08) : normativi.Rows.Add(1665, 2358, 0.05) : normativi.Rows.Add(1665, 2011, 0.03) : normativi.Rows.Add(1665, 2004, 0.04) : normativi.Rows.Add(1665, 2312, 0.05) : normativi.Rows.Add(1665, 2092, 0.03) 'Club sendvic
        ' Group 1666 begins with 2001 at 0.07, ten times the 0.007 used for 2001 in the first
        ' block.
        normativi.Rows.Add(1666, 2001, 0.07) : normativi.Rows.Add(1666, 2536, 0.08) : normativi.Rows.Add(1666, 2358, 0.05) : normativi.Rows.Add(1666, 2011, 0.03) : normativi.Rows.Add(1666, 2004, 0.04) : normativi.Rows.Add(1666, 2312, 0.05) 'Vanila čokolada
        normativi.Rows.Add(1667, 2203, 1) : normativi.Rows.Add(1667, 2528, 0.03) : normativi.Rows.Add(1667, 2204, 0.04) : normativi.Rows.Add(1667, 2358, 0.05) : normativi.Rows.Add(1667, 2011, 0.03) : normativi.Rows.Add(1667, 2004, 0.04) : normativi.Rows.Add(1667, 2312, 0.05) 'Kofejni kolač
        normativi.Rows.Add(1668, 2536, 0.07) : normativi.Rows.Add(1668, 2203, 1) : normativi.Rows.Add(1668, 2358, 0.05) : normativi.Rows.Add(1668, 2011, 0.03) : normativi.Rows.Add(1668, 2004, 0.08) : normativi.Rows.Add(1668, 2312, 0.05) 'Barbara preliv
        ' The ids jump from 1668 to 1700. Groups 1700 to 1723 are single-row groups at quantity 1,
        ' with si_id_pk equal to ar_id_pk plus 900, so 1700 maps to 2600 and 1723 to 2623.
        normativi.Rows.Add(1700, 2600, 1) 'espresso PC
        normativi.Rows.Add(1701, 2601, 1) 'ristretto PC
        normativi.Rows.Add(1702, 2602, 1) 'americano PC
        normativi.Rows.Add(1703, 2603, 1) 'double espresso PC
        normativi.Rows.Add(1704, 2604, 1) 'espresso macchiato PC
        normativi.Rows.Add(1705, 2605, 1) 'cappucino PC
        normativi.Rows.Add(1706, 2606, 1) 'cappucino macciato PC
        normativi.Rows.Add(1707, 2607, 1) 'marocchino PC
        normativi.Rows.Add(1708, 2608, 1) 'latte macchiato PC
        normativi.Rows.Add(1709, 2609, 1) 'espresso nero
        normativi.Rows.Add(1710, 2610, 1) 'latte nero
        normativi.Rows.Add(1711, 2611, 1) 'espresso VS PC
        normativi.Rows.Add(1712, 2612, 1) 'doplio espresso VS PC
        normativi.Rows.Add(1713, 2613, 1) 'cappucino VS PC
        normativi.Rows.Add(1714, 2614, 1) 'frape frape PC
        normativi.Rows.Add(1715, 2615, 1) 'latte VS PC
        normativi.Rows.Add(1716, 2616, 1) 'latte borelo VS PC
        normativi.Rows.Add(1717, 2617, 1) 'latte frape VS PC
        normativi.Rows.Add(1718, 2618, 1) 'crna kava VS PC
        normativi.Rows.Add(1719, 2619, 1) 'khlenje nahovo
        normativi.Rows.Add(1720, 2620, 1) 'khlenje kakao
        normativi.Rows.Add(1721, 2621, 1) 'topla cokolada
        normativi.Rows.Add(1722, 2622, 1) 'mango macchiatto
        ' Group 1723 ends this run. The ids then jump to 1800, leaving 1724 to 1799 without rows.
        normativi.Rows.Add(1723, 2623, 1) 'bubble tea maracuji

        ' Groups 1800 to 1823 follow the same one-row shape, but with si_id_pk equal to ar_id_pk
        ' plus 850. So 1800 maps to 2650, and 1823 maps to 2673, the largest si_id_pk in the
        ' table.
        normativi.Rows.Add(1800, 2650, 1) 'espresso PV
        normativi.Rows.Add(1801, 2651, 1) 'ristretto PV
        normativi.Rows.Add(1802, 2652, 1) 'americano PV
        normativi.Rows.Add(1803, 2653, 1) 'double espresso PV
        normativi.Rows.Add(1804, 2654, 1) 'capresso macchidi PV
        normativi.Rows.Add(1805, 2655, 1) 'cappucino PV
        normativi.Rows.Add(1806, 2656, 1) 'cappucino macchiati PV
        normativi.Rows.Add(1807, 2657, 1) 'moroco PV
        normativi.Rows.Add(1808, 2658, 1) 'latte macchiati PV
        normativi.Rows.Add(1809, 2659, 1) 'espresso nera
        ' Group 1810 shares its trailing comment with group 1710, yet the rows point to different
        ' si_id_pk values, 2660 and 2610.
        normativi.Rows.Add(1810, 2660, 1) 'latte nero
        normativi.Rows.Add(1811, 2661, 1) 'espresso VS PV
        normativi.Rows.Add(1812, 2662, 1) 'espresso doplio VS PV
        normativi.Rows.Add(1813, 2663, 1) 'cappucino VS PV
        normativi.Rows.Add(1814, 2664, 1) 'frape frape PV
        normativi.Rows.Add(1815, 2665, 1) 'latte VS PV
        normativi.Rows.Add(1816, 2666, 1) 'latte borelo VS PV
        normativi.Rows.Add(1817, 2667, 1) 'latte frape VS PV
        normativi.Rows.Add(1818, 2668, 1) 'crna kava VS PV
        normativi.Rows.Add(1819, 2669, 1) 'khlenje nahovo
        normativi.Rows.Add(1820, 2670, 1) 'khlenje kakao
        normativi.Rows.Add(1821, 2671, 1) 'topla cokolada
        normativi.Rows.Add(1822, 2672, 1) 'mango macchiatto
        normativi.Rows.Add(1823, 2673, 1) 'bubble tea maracuji
        ' Returns the populated table without calling AcceptChanges, so every row still has
        ' RowState Added. A caller's GetChanges() returns all rows, and a DataAdapter.Update would
        ' treat every row as an insert.
        Return normativi
    End Function

End Class
