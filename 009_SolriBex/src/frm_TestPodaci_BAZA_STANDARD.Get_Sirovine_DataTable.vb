' Builds an in-memory DataTable of fixed sample rows and hands it back to the caller, with no
' database or file access. Get_Sirovine_DataTable first defines thirteen typed columns, then
' appends every row through DataTable.Rows.Add, where each value lands in the column at the same
' position, so the column order and the value order in each row must match exactly. The method
' keeps nothing in fields of the form, so each call produces a new, independent table and shares
' no state with other code in the class. The rows come in blocks whose SIMU_ID values sit in
' separate numeric ranges, while the si_sifra codes run in their own text sequence.
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no input and cannot return Nothing. It always returns a newly created table. Two calls
    ''' give tables with the same rows, except for si_time_inserted, because Now() is evaluated
    ''' again for each row on each call.
    ''' </summary>
    Public Function Get_Sirovine_DataTable() As DataTable
        ' The table gets no TableName, primary key or unique constraint. Rows.Add therefore checks
        ' no column for repeated values, and Rows.Find would throw until a primary key is set, so
        ' callers that look rows up must use Select or a loop.
        Dim dt As DataTable = New DataTable


        'dodati kolone     
        dt.Columns.Add("SIMU_ID", System.Type.GetType("System.Int32"))

        ' Column order fixes where each positional value goes: the first value of a row lands in
        ' SIMU_ID, the second here, the third in si_type, and so on. Inserting, removing or
        ' reordering a column shifts every Rows.Add below it. Every row passes -1 for this column.
        dt.Columns.Add("si_id_pk", System.Type.GetType("System.Int32"))
        ' Every row below passes 0 for si_type. Code that filters this table on si_type will see
        ' only that single value.
        dt.Columns.Add("si_type", System.Type.GetType("System.Int32"))
        ' A String column, so the codes are written as quoted text such as "1" and "300". They
        ' compare and sort as text: "100" comes before "2", so sorting by this column does not
        ' follow the numeric order in which the rows are added.
        dt.Columns.Add("si_sifra", System.Type.GetType("System.String"))
        dt.Columns.Add("si_ime", System.Type.GetType("System.String"))
        ' The rows below use only the unit strings "kg", "kom" and "lit". Anything that branches
        ' on this column should expect exactly these spellings, in lower case.
        dt.Columns.Add("si_jmj", System.Type.GetType("System.String"))
        ' Every row passes 103 here. The column only holds the integer; nothing in this table
        ' links it to another table.
        dt.Columns.Add("si_pdv_id_fk", System.Type.GetType("System.Int32"))
        ' Values differ by block, for example 152 throughout the bottled soft drinks and 155
        ' throughout the beers. They are not uniform inside every block, though: row 2009 carries
        ' 151 among rows that carry 161.
        dt.Columns.Add("si_grupa_fk", System.Type.GetType("System.Int32"))
        ' The rows pass 1, 2, 3 or 4 here. The value 4 appears only in the two last blocks, whose
        ' SIMU_ID values start at 2600 and 2650.
        dt.Columns.Add("si_kategorija_fk", System.Type.GetType("System.Int32"))
        ' A Double column. Integer literals such as 10 or 20 are converted by the column on Add
        ' and stored as 10.0 or 20.0. The values below range from 0.5 up to 20.
        dt.Columns.Add("si_min_kolicina", System.Type.GetType("System.Double"))
        ' Rows pass either 0 or 0.5 here. Integer 0 is stored as 0.0, so a test for zero works the
        ' same whichever literal form was used.
        dt.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))
        ' Filled from Now(), which is local time with no time zone attached. Since each row calls
        ' Now() separately, rows of one table can differ by a few ticks, and no two calls give
        ' identical values.
        dt.Columns.Add("si_time_inserted", System.Type.GetType("System.DateTime"))
        ' A Double column holding whole numbers from 0 to 15 in the rows below. A value is stored
        ' as 5.0, for example, and has to be read back as Double, not Integer.
        dt.Columns.Add("si_kalo", System.Type.GetType("System.Double"))

        'OBAVEZNO
        dt.Rows.Add(2001, -1, 0, "1", "Kava", "kg", 103, 161, 3, 1, 0, Now(), 6)
        ' Traced against the columns: 2002 goes to SIMU_ID, -1 to si_id_pk, 0 to si_type, "2" to
        ' si_sifra, the name to si_ime, "kg" to si_jmj, then 103, 161 and 3 to the three _fk
        ' columns. After that, 1 goes to si_min_kolicina as 1.0, 0 to si_povratna_naknada, Now()
        ' to si_time_inserted and 0 to si_kalo.
        dt.Rows.Add(2002, -1, 0, "2", "Kava bezkofeinska", "kg", 103, 161, 3, 1, 0, Now(), 0)
        ' Same block as the rows above, but with unit "kom" and si_kategorija_fk 2, showing that a
        ' block does not share one unit or category.
        dt.Rows.Add(2003, -1, 0, "3", "Šlag", "kom", 103, 161, 2, 1, 0, Now(), 10)
        dt.Rows.Add(2004, -1, 0, "4", "Mlijeko", "lit", 103, 161, 2, 2, 0, Now(), 2)
        dt.Rows.Add(2005, -1, 0, "5", "Kraš express", "kg", 103, 161, 2, 1, 0, Now(), 2)
        dt.Rows.Add(2006, -1, 0, "6", "Nescafe", "kom", 103, 161, 3, 1, 0, Now(), 0)
        dt.Rows.Add(2007, -1, 0, "7", "Nesquik", "kom", 103, 161, 3, 1, 0, Now(), 0)
        dt.Rows.Add(2008, -1, 0, "8", "Čaj", "kom", 103, 161, 3, 20, 0, Now(), 0)
        dt.Rows.Add(2009, -1, 0, "9", "Limun", "kom", 103, 151, 2, 2, 0, Now(), 5)
        dt.Rows.Add(2010, -1, 0, "10", "Naranča", "kom", 103, 151, 2, 2, 0, Now(), 5)
        dt.Rows.Add(2011, -1, 0, "11", "Šećer", "kom", 103, 161, 2, 2, 0, Now(), 3)

        ' SIMU_ID jumps here from 2011 to 2021 while si_sifra simply continues from "11" to "12".
        ' The two sequences are independent, and code must not compute one from the other.
        dt.Rows.Add(2021, -1, 0, "12", "Coca Cola 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2022, -1, 0, "13", "Fanta 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2023, -1, 0, "14", "Sprite 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2024, -1, 0, "15", "Schw. Tonic Water 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2025, -1, 0, "16", "Schw. Bitter Lemon 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2026, -1, 0, "17", "Cocta 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2027, -1, 0, "18", "Orangina 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2028, -1, 0, "19", "Prirodni sok 0.20", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2029, -1, 0, "20", "Cedevita", "kom", 103, 152, 1, 10, 0.5, Now(), 0)

        ' SIMU_ID skips from 2029 to 2032. Numbering inside a block is not guaranteed to be
        ' contiguous, so loops must not assume consecutive values.
        dt.Rows.Add(2032, -1, 0, "21", "Red bull 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)

        dt.Rows.Add(2033, -1, 0, "22", "Jamnica 0.75", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2034, -1, 0, "23", "Jamnica 0.25", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2035, -1, 0, "24", "Jana 0.75", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2036, -1, 0, "25", "Jana 0.50", "kom", 103, 152, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2037, -1, 0, "26", "Jana 0.33", "kom", 103, 152, 1, 10, 0.5, Now(), 0)

        ' This block shares si_grupa_fk 155, si_min_kolicina 10 and si_povratna_naknada 0.5 on
        ' every row. The name text alone tells the rows apart.
        dt.Rows.Add(2041, -1, 0, "27", "Ožujsko 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2042, -1, 0, "28", "Ožujsko 0.50", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2043, -1, 0, "29", "Ožujsko cool 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2044, -1, 0, "30", "Ožujsko grejp 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2045, -1, 0, "31", "Stella artois 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2046, -1, 0, "32", "Stella Bezalk. 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2047, -1, 0, "33", "Becks 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2048, -1, 0, "34", "Heineken 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2049, -1, 0, "35", "Heineken 0.25", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2050, -1, 0, "36", "Bavaria 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2051, -1, 0, "37", "Bavaria 0.25", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2052, -1, 0, "38", "Corona 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2053, -1, 0, "39", "Guinness 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2054, -1, 0, "40", "Tuborg 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)
        dt.Rows.Add(2055, -1, 0, "41", "Pan 0.33", "kom", 103, 155, 1, 10, 0.5, Now(), 0)

        ' From here the unit is "lit" with si_min_kolicina 0.5, so the fractional Double values
        ' matter. An Integer column would have rejected or rounded them.
        dt.Rows.Add(2061, -1, 0, "42", "Vermouth", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2062, -1, 0, "43", "Campari", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2063, -1, 0, "44", "Absolute Vodka", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2064, -1, 0, "45", "Martell VSOP", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2065, -1, 0, "46", "Sambuca", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2066, -1, 0, "47", "Šljivovica", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2067, -1, 0, "48", "Lozovača", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2068, -1, 0, "49", "Travarica", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2069, -1, 0, "50", "Viljamovka", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2070, -1, 0, "51", "Bacardi Black", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2071, -1, 0, "52", "Žutuja", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2072, -1, 0, "53", "Ballantines", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2073, -1, 0, "54", "J. Walker red", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2074, -1, 0, "55", "Jack Daniels", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2075, -1, 0, "56", "Havana 3 y.o.", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2076, -1, 0, "57", "Chivas Regal", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2077, -1, 0, "58", "Jagermeister", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2078, -1, 0, "59", "Jameson", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2079, -1, 0, "60", "Jim Beam", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2080, -1, 0, "61", "Pelinkovac", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2081, -1, 0, "62", "Amaro", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2082, -1, 0, "63", "Baileys", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2083, -1, 0, "64", "Hennessy V.S.", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2084, -1, 0, "65", "White Horse", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        ' Unlike the rows around it, this row passes 0 for si_povratna_naknada rather than 0.5.
        dt.Rows.Add(2085, -1, 0, "66", "Stock 84", "lit", 103, 153, 1, 0.5, 0, Now(), 0)
        dt.Rows.Add(2086, -1, 0, "67", "Rogačica", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2087, -1, 0, "68", "Orahovac", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2088, -1, 0, "69", "Vodka", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2089, -1, 0, "70", "Medica", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2090, -1, 0, "71", "Gin", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2091, -1, 0, "72", "Maraschino", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2092, -1, 0, "73", "Rum", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2093, -1, 0, "74", "Carolans", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2094, -1, 0, "75", "Smirnoff", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2095, -1, 0, "76", "Cherry brandy", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)
        dt.Rows.Add(2096, -1, 0, "77", "Brandy", "lit", 103, 153, 1, 0.5, 0.5, Now(), 0)

        ' A new SIMU_ID range starting at 2100. These rows carry si_grupa_fk 154 and
        ' si_min_kolicina 5, with unit "kom".
        dt.Rows.Add(2100, -1, 0, "78", "Babić 0.187", "kom", 103, 154, 1, 5, 0.5, Now(), 0)
        dt.Rows.Add(2101, -1, 0, "79", "Babić 0.75", "kom", 103, 154, 1, 5, 0.5, Now(), 0)
        dt.Rows.Add(2102, -1, 0, "80", "Dingač Potomje 0.75", "kom", 103, 154, 1, 5, 0.5, Now(), 0)
        dt.Rows.Add(2103, -1, 0, "81", "Graševina Belje 0.75", "kom", 103, 154, 1, 5, 0.5, Now(), 0)
        dt.Rows.Add(2104, -1, 0, "82", "Pošip Grgić 0.75", "kom", 103, 154, 1, 5, 0.5, Now(), 0)
        dt.Rows.Add(2105, -1, 0, "83", "Rose 0.75", "kom", 103, 154, 1, 5, 0.5, Now(), 0)
        dt.Rows.Add(2106, -1, 0, "84", "Zl.Plavac Grand cru 0.75", "kom", 103, 154, 1, 5, 0.5, Now(), 0)

        ' The 2200 range mixes units within one si_grupa_fk value: "lit" rows carry category 1,
        ' and "kom" or "kg" rows such as Jaje carry category 2.
        dt.Rows.Add(2201, -1, 0, "85", "Sok od limete", "lit", 103, 162, 1, 5, 0, Now(), 0)
        dt.Rows.Add(2203, -1, 0, "86", "Jaje", "kom", 103, 162, 2, 10, 0, Now(), 0)
        dt.Rows.Add(2204, -1, 0, "87", "Vrhnje", "kom", 103, 162, 2, 4, 0, Now(), 0)
        dt.Rows.Add(2205, -1, 0, "88", "Šećerni sirup", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2207, -1, 0, "89", "Matrioshka Lux", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2208, -1, 0, "90", "Amade ChocOrange", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2209, -1, 0, "91", "Monin Vanille", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2210, -1, 0, "92", "Caraibos Orange Juice", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2211, -1, 0, "93", "Fresh Cream", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2212, -1, 0, "94", "Grenadine sirup", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2213, -1, 0, "95", "Maraskino (višnja)", "lit", 103, 162, 1, 1, 0, Now(), 0)
        ' si_povratna_naknada switches from 0 to 0.5 inside this block, so the value cannot be
        ' inferred from the block or group alone.
        dt.Rows.Add(2214, -1, 0, "96", "Whiskey burbon", "lit", 103, 162, 1, 1, 0.5, Now(), 0)
        dt.Rows.Add(2215, -1, 0, "97", "Liker od kave", "lit", 103, 162, 1, 1, 0.5, Now(), 0)
        dt.Rows.Add(2216, -1, 0, "98", "Sok od rajčice", "lit", 103, 162, 1, 1, 0.5, Now(), 0)
        dt.Rows.Add(2217, -1, 0, "99", "Sok od ananasa", "lit", 103, 162, 1, 1, 0.5, Now(), 0)
        dt.Rows.Add(2218, -1, 0, "100", "Šlag od kokosa", "kom", 103, 162, 2, 1, 0, Now(), 0)
        dt.Rows.Add(2219, -1, 0, "101", "Kahula liker", "lit", 103, 162, 1, 1, 0, Now(), 0)
        dt.Rows.Add(2220, -1, 0, "102", "Sok od brusnice", "lit", 103, 162, 1, 1, 0.5, Now(), 0)
        dt.Rows.Add(2221, -1, 0, "103", "Liker", "lit", 103, 162, 1, 1, 0.5, Now(), 0)
        ' One of the few rows in this block with a non-zero si_kalo (5). The liquid rows above it
        ' all pass 0.
        dt.Rows.Add(2222, -1, 0, "104", "Jagoge", "kg", 103, 162, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2223, -1, 0, "105", "Šećer od vanilije", "kg", 103, 162, 2, 1, 0, Now(), 3)
        dt.Rows.Add(2224, -1, 0, "106", "Jabučni sok", "lit", 103, 162, 1, 1, 0, Now(), 5)


        ' Food rows by weight start here at SIMU_ID 2300. They use "kg" with category 2, and
        ' si_grupa_fk varies row by row among 151, 156, 157, 159 and 161.
        dt.Rows.Add(2300, -1, 0, "107", "Sir", "kg", 103, 151, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2301, -1, 0, "108", "Domaća šunka", "kg", 103, 156, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2302, -1, 0, "109", "Domaći kulen", "kg", 103, 156, 2, 1, 0, Now(), 3)
        dt.Rows.Add(2303, -1, 0, "110", "Suhi vrat", "kg", 103, 156, 2, 1, 0, Now(), 3)
        dt.Rows.Add(2304, -1, 0, "111", "Dom. kobasica", "kg", 103, 156, 2, 1, 0, Now(), 2)
        dt.Rows.Add(2305, -1, 0, "112", "Krvavica", "kg", 103, 156, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2306, -1, 0, "113", "Švargla", "kg", 103, 156, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2307, -1, 0, "114", "Čvarci", "kg", 103, 156, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2308, -1, 0, "115", "Vrhnje tekuće", "lit", 103, 151, 2, 1, 0, Now(), 2)
        dt.Rows.Add(2309, -1, 0, "116", "Pašteta", "kg", 103, 151, 2, 1, 0, Now(), 3)
        dt.Rows.Add(2310, -1, 0, "117", "Vrganj", "kg", 103, 161, 2, 1, 0, Now(), 3)
        dt.Rows.Add(2311, -1, 0, "118", "Njoki", "kg", 103, 161, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2312, -1, 0, "119", "Maslac", "kg", 103, 161, 2, 1, 0, Now(), 5)
        dt.Rows.Add(2313, -1, 0, "120", "Vrhnje za kuhanje", "kg", 103, 161, 2, 1, 0, Now(), 8)
        ' From this row on, si_min_kolicina mostly drops to 0.5 while si_kalo stays at whole
        ' numbers.
        dt.Rows.Add(2314, -1, 0, "121", "Sol", "kg", 103, 161, 2, 0.5, 0, Now(), 4)
        dt.Rows.Add(2315, -1, 0, "122", "Parmezan", "kg", 103, 161, 2, 0.5, 0, Now(), 4)
        dt.Rows.Add(2316, -1, 0, "123", "Tartufi", "kg", 103, 159, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2317, -1, 0, "124", "Šampinjoni", "kg", 103, 159, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2318, -1, 0, "125", "Jastog", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2319, -1, 0, "126", "Maslinovo ulje", "kg", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2320, -1, 0, "127", "Škampi", "kg", 103, 157, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2321, -1, 0, "128", "Riža", "kg", 103, 161, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2322, -1, 0, "129", "Patlidžan", "kg", 103, 159, 2, 0.5, 0, Now(), 4)
        dt.Rows.Add(2324, -1, 0, "130", "Rikule", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2325, -1, 0, "131", "Špageti", "kg", 103, 161, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2326, -1, 0, "132", "Papar", "kg", 103, 161, 2, 0.5, 0, Now(), 4)
        dt.Rows.Add(2327, -1, 0, "133", "Kozice", "kg", 103, 157, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2329, -1, 0, "134", "Sos od rajčice", "kg", 103, 161, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2330, -1, 0, "135", "Vegeta", "kg", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2332, -1, 0, "136", "Lignje", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2333, -1, 0, "137", "Školjke", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2334, -1, 0, "138", "Origano", "kg", 103, 161, 2, 0.5, 0, Now(), 3)

        ' The SIMU_ID range skips 2335 and restarts at 2336. si_sifra still continues without a
        ' gap from "138" to "139".
        dt.Rows.Add(2336, -1, 0, "139", "Gljive", "kg", 103, 159, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2337, -1, 0, "140", "Lovor", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2338, -1, 0, "141", "Kupus", "kg", 103, 159, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2339, -1, 0, "142", "Kelj", "kg", 103, 159, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2340, -1, 0, "143", "Začinsko povrće", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2341, -1, 0, "144", "Bosiljak", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2342, -1, 0, "145", "Pinjoli", "kg", 103, 159, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2343, -1, 0, "146", "Mrkva", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2344, -1, 0, "147", "Celer", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2345, -1, 0, "148", "Rajčica", "kg", 103, 159, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2346, -1, 0, "149", "Paprika", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2347, -1, 0, "150", "Luk", "kg", 103, 159, 2, 0.5, 0, Now(), 15)
        dt.Rows.Add(2348, -1, 0, "151", "Češnjak", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2349, -1, 0, "152", "Peršin", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2352, -1, 0, "153", "Grašak", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2353, -1, 0, "154", "Juha u kocki", "kg", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2354, -1, 0, "155", "Piletina", "kg", 103, 156, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2355, -1, 0, "156", "Teletina", "kg", 103, 156, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2356, -1, 0, "157", "Govedina", "kg", 103, 156, 2, 0.5, 0, Now(), 3)

        ' SIMU_ID skips 2357, and si_sifra still increases by one, consistent with the two
        ' sequences being kept apart.
        dt.Rows.Add(2358, -1, 0, "158", "Brašno", "kg", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2360, -1, 0, "159", "Plodovi mora", "kg", 103, 157, 2, 0.5, 0, Now(), 3)

        ' A new range starting at 2400, with the same column pattern as the block before it.
        dt.Rows.Add(2400, -1, 0, "160", "Senf", "kg", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2401, -1, 0, "161", "Lovorov list", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2402, -1, 0, "162", "Junetina", "kg", 103, 156, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2403, -1, 0, "163", "Šparoge", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2404, -1, 0, "164", "Svinjetina", "kg", 103, 156, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2405, -1, 0, "165", "Šunka", "kg", 103, 156, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2406, -1, 0, "166", "Mast", "kg", 103, 161, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2407, -1, 0, "167", "Kiseli krastavci", "kg", 103, 159, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2408, -1, 0, "168", "Puretina", "kg", 103, 156, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2409, -1, 0, "169", "Tikvice", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2410, -1, 0, "170", "Kupus crveni", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2411, -1, 0, "171", "Kupus bijeli", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2412, -1, 0, "172", "Jabuke", "kg", 103, 160, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2413, -1, 0, "173", "Brokula", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2414, -1, 0, "174", "Krumpir", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2415, -1, 0, "175", "Srnetina", "kg", 103, 156, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2416, -1, 0, "176", "Jelenje meso", "kg", 103, 156, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2417, -1, 0, "177", "Veprovina", "kg", 103, 156, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2418, -1, 0, "178", "Ulje", "kg", 103, 161, 2, 0.5, 0, Now(), 10)

        'ribe
        dt.Rows.Add(2501, -1, 0, "179", "Masline", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        ' The rows here mostly carry si_grupa_fk 157. Row 2501 above them, with "Masline", carries
        ' 159, so the group value does not follow the comment above.
        dt.Rows.Add(2502, -1, 0, "180", "Lubin", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2503, -1, 0, "181", "Bijela riba", "kg", 103, 157, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2504, -1, 0, "182", "Ugor", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2505, -1, 0, "183", "Škarpina", "kg", 103, 157, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2506, -1, 0, "184", "Grdobina", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2506, -1, 0, "185", "Dagnje", "kg", 103, 157, 2, 0.5, 0, Now(), 8)
        dt.Rows.Add(2507, -1, 0, "186", "Hobotnica", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2508, -1, 0, "187", "Šaran", "kg", 103, 157, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2509, -1, 0, "188", "Som", "kg", 103, 157, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2510, -1, 0, "189", "Štuka", "kg", 103, 157, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2511, -1, 0, "190", "Pastrva", "kg", 103, 157, 2, 0.5, 0, Now(), 3)
        ' Inside the 2500 range, si_grupa_fk moves between 157, 161, 151, 159 and 160 from row to
        ' row, so the range does not define a single group.
        dt.Rows.Add(2512, -1, 0, "191", "Kvasac", "kg", 103, 161, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2513, -1, 0, "192", "Tuna", "kg", 103, 151, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2514, -1, 0, "193", "Mljeveno meso", "kg", 103, 151, 2, 0.5, 0, Now(), 8)
        dt.Rows.Add(2515, -1, 0, "194", "Feferoni", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2516, -1, 0, "195", "Panceta", "kg", 103, 151, 2, 0.5, 0, Now(), 8)
        dt.Rows.Add(2517, -1, 0, "196", "Ajvar", "kg", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2518, -1, 0, "197", "Kukuruz", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2519, -1, 0, "198", "Ananas", "kg", 103, 160, 2, 0.5, 0, Now(), 8)
        dt.Rows.Add(2520, -1, 0, "199", "Gorgonzola", "kg", 103, 160, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2521, -1, 0, "200", "Salama", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2522, -1, 0, "201", "Pršut", "kg", 103, 151, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2523, -1, 0, "202", "Mozzarela", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2524, -1, 0, "203", "Artičoke", "kg", 103, 151, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2525, -1, 0, "204", "Tartar", "kg", 103, 151, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2526, -1, 0, "205", "Blitva", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2527, -1, 0, "206", "Špinat", "kg", 103, 159, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2528, -1, 0, "207", "Ocat", "lit", 103, 161, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2529, -1, 0, "208", "Zelena salata", "kg", 103, 159, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2530, -1, 0, "209", "Cikla", "kg", 103, 159, 2, 0.5, 0, Now(), 8)
        dt.Rows.Add(2531, -1, 0, "210", "Karfioli", "kg", 103, 159, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2532, -1, 0, "211", "Majoneza", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2533, -1, 0, "212", "Mozzarella", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2534, -1, 0, "213", "Orasi", "kg", 103, 151, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2535, -1, 0, "214", "Džem", "kg", 103, 151, 2, 0.5, 0, Now(), 10)
        dt.Rows.Add(2536, -1, 0, "215", "Čokolada", "kg", 103, 151, 2, 0.5, 0, Now(), 3)
        dt.Rows.Add(2537, -1, 0, "216", "Jogurt", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2538, -1, 0, "217", "Šljive", "kg", 103, 160, 2, 0.5, 0, Now(), 8)
        dt.Rows.Add(2539, -1, 0, "218", "Sladoled", "kg", 103, 151, 2, 0.5, 0, Now(), 5)
        dt.Rows.Add(2540, -1, 0, "219", "Banana", "kg", 103, 160, 2, 0.5, 0, Now(), 3)

        ' si_sifra jumps from "219" to "300" here. These rows switch to si_kategorija_fk 4,
        ' si_grupa_fk 163, si_min_kolicina 1 and si_kalo 0.
        dt.Rows.Add(2600, -1, 0, "300", "Bronhi original 100g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2601, -1, 0, "301", "Ki-Ki breskvice 90g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2602, -1, 0, "302", "Ki-Ki bombon 100g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2603, -1, 0, "303", "Kraš bombon 505 100g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2604, -1, 0, "304", "Mentol bombon 100g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2605, -1, 0, "305", "Ferrero Rocher 200g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2606, -1, 0, "306", "Bajadera Kraš 200g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2607, -1, 0, "307", "Kikiriki Franck 50g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2608, -1, 0, "308", "Kviki gric 60g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2609, -1, 0, "309", "Orbit bombon fruit 18g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2610, -1, 0, "310", "Airwaves fruit 33,5g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2611, -1, 0, "311", "Skittles bomboni 45g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2612, -1, 0, "312", "Kinder čokolada 50g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2613, -1, 0, "313", "Mliječna čokolada 100g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2614, -1, 0, "314", "Domačica 300g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2615, -1, 0, "315", "Mikado čokolada 75g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2616, -1, 0, "316", "Kinder Bueno 43g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2617, -1, 0, "317", "Twix Xtra 75g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2618, -1, 0, "318", "Bananko Kraš 30g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2619, -1, 0, "319", "Leo Milka 33,3g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2620, -1, 0, "320", "Mond lješnjak 35g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2621, -1, 0, "321", "Petit keks 400g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2622, -1, 0, "322", "Napolitanke 800g", "kom", 103, 163, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2623, -1, 0, "323", "Bruschette Maretti 70g", "kom", 103, 163, 4, 1, 0, Now(), 0)

        'cigarete
        dt.Rows.Add(2650, -1, 0, "350", "Davidoff", "kom", 103, 164, 4, 1, 0, Now(), 0)
        ' This block uses si_grupa_fk 164 with the same category 4 as the previous block, so
        ' category alone does not separate the two blocks.
        dt.Rows.Add(2651, -1, 0, "351", "Lucky strike red", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2652, -1, 0, "352", "Lucky strike silver", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2653, -1, 0, "353", "Pall mall red", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2654, -1, 0, "354", "Pall mall blue", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2655, -1, 0, "355", "Rothmans", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2656, -1, 0, "356", "Rothmans 100s", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2657, -1, 0, "357", "Camel", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2658, -1, 0, "358", "Camel silver", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2659, -1, 0, "359", "Camel blue", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2660, -1, 0, "360", "Ld blue", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2661, -1, 0, "361", "Ld red", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2662, -1, 0, "362", "Winston red", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2663, -1, 0, "363", "Winston blue", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2664, -1, 0, "364", "Chesterfield blue", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2665, -1, 0, "365", "Chesterfield red", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2666, -1, 0, "366", "Philip morris", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2667, -1, 0, "367", "Marlboro red", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2668, -1, 0, "368", "Marlboro gold", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2669, -1, 0, "369", "Ronhill white", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2670, -1, 0, "370", "Walter wolf", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2671, -1, 0, "371", "York 100's", "kom", 103, 164, 4, 1, 0, Now(), 0)
        dt.Rows.Add(2672, -1, 0, "372", "Kent", "kom", 103, 164, 4, 1, 0, Now(), 0)
        ' The last row added. Any new row must still pass thirteen values in column order, because
        ' Rows.Add throws an ArgumentException when given more values than there are columns.
        dt.Rows.Add(2673, -1, 0, "373", "Filter 160", "kom", 103, 164, 4, 1, 0, Now(), 0)

        ' AcceptChanges is never called, so every returned row is still in the Added state. A
        ' DataAdapter.Update given this table would treat each row as an insert.
        Return dt
    End Function

End Class
