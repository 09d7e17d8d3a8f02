' Builds in-memory DataTables of fixed sample rows for this form: three group tables, two place
' tables, a terrace table and a staff table. Each function creates a new DataTable on every call,
' defines typed columns, adds hard-coded rows and returns it, so a caller can change the result
' without affecting later calls. The functions share no state and need no call order. Every table
' except the staff table starts with a SIMU_ID column whose values sit in a block of their own
' (151–164, 201–212, 251–269, 301–304, 351–354, 401–404), so they never collide across tables,
' while the primary key column holds -1 in every row.
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form


#Region " Artikli i Grupe Artikala "

    Public Function Get_Grupe_Sirovina_DataTable() As DataTable
        Dim dt_gs As New DataTable


        ' SIMU_ID must stay first because Rows.Add maps its values to columns by position;
        ' reordering these Add calls shifts every value in the rows below, and a value that cannot
        ' convert to the new column's type throws.
        dt_gs.Columns.Add("SIMU_ID", GetType(Int32))
        dt_gs.Columns.Add("gs_id_pk", GetType(Int32))
        dt_gs.Columns.Add("gs_name", GetType(String))
        ' The foreign key only takes the values 1 to 4, and none of the tables built here has rows
        ' keyed by those values.
        dt_gs.Columns.Add("gs_sysk_id_fk", GetType(Int32))
        dt_gs.Columns.Add("gs_order_index", GetType(Int32))


        ' Order index runs 1 to 14 while SIMU_ID rises by one per row, so a new row keeps both
        ' sequences by taking 165 and 15.
        dt_gs.Rows.Add(151, -1, "HRANA", 2, 1)
        dt_gs.Rows.Add(152, -1, "BEZALKOHOLNA PIĆA", 1, 2)
        dt_gs.Rows.Add(153, -1, "ALKOHOLNA PIĆA", 1, 3)
        dt_gs.Rows.Add(154, -1, "VINA", 1, 4)
        dt_gs.Rows.Add(155, -1, "PIVO", 1, 5)

        dt_gs.Rows.Add(156, -1, "MESO", 2, 6)
        dt_gs.Rows.Add(157, -1, "RIBA", 2, 7)
        dt_gs.Rows.Add(158, -1, "OSTALA JELA", 2, 8)
        dt_gs.Rows.Add(159, -1, "POVRĆE", 2, 9)
        dt_gs.Rows.Add(160, -1, "VOĆE", 2, 10)

        dt_gs.Rows.Add(161, -1, "OSTALO", 3, 11)
        dt_gs.Rows.Add(162, -1, "SASTOJCI ZA KOKTELE", 3, 12)

        dt_gs.Rows.Add(163, -1, "GRICKALICE", 4, 13)
        dt_gs.Rows.Add(164, -1, "CIGARETE", 4, 14)

        Return dt_gs
    End Function

    Public Function Get_Grupe_Artikala_DataTable() As DataTable
        Dim dt_ga As New DataTable


        dt_ga.Columns.Add("SIMU_ID", GetType(Int32))
        dt_ga.Columns.Add("ga_id_pk", GetType(Int32))
        dt_ga.Columns.Add("ga_name", GetType(String))
        ' As with the raw material groups, the foreign key only holds values 1 to 4.
        dt_ga.Columns.Add("ga_syak_id_fk", GetType(Int32))
        dt_ga.Columns.Add("ga_order_index", GetType(Int32))


        ' This first row uses foreign key 3 while the drinks below use 1; SIMU_ID 201–212 and
        ' order index 1–12 advance together.
        dt_ga.Rows.Add(201, -1, "TOPLI NAPITCI", 3, 1)
        dt_ga.Rows.Add(202, -1, "BEZALKOHOLNA PIĆA", 1, 2)
        dt_ga.Rows.Add(203, -1, "PIVA", 1, 3)
        dt_ga.Rows.Add(204, -1, "ŽESTOKA PIĆA", 1, 4)
        dt_ga.Rows.Add(205, -1, "VINA", 1, 5)

        dt_ga.Rows.Add(206, -1, "PREDJELA", 2, 6)
        dt_ga.Rows.Add(207, -1, "JELA", 2, 7)
        dt_ga.Rows.Add(208, -1, "PRILOZI", 2, 8)
        dt_ga.Rows.Add(209, -1, "DESERTI", 2, 9)


        dt_ga.Rows.Add(210, -1, "GRICKALICE", 4, 10)
        dt_ga.Rows.Add(211, -1, "CIGARETE", 4, 11)
        dt_ga.Rows.Add(212, -1, "USLUGA", 4, 12)

        Return dt_ga
    End Function

    Public Function Get_Grupe_TouchScreen_DataTable() As DataTable
        Dim dt_gt As New DataTable


        dt_gt.Columns.Add("SIMU_ID", GetType(Int32))
        dt_gt.Columns.Add("gt_id_pk", GetType(Int32))
        dt_gt.Columns.Add("gt_name", GetType(String))
        dt_gt.Columns.Add("gt_active", GetType(Boolean))
        dt_gt.Columns.Add("gt_order_index", GetType(Int32))
        ' Color index values rise from 1 to 24 with gaps (2, 4 and 6 are skipped, for example),
        ' and the last row breaks the pattern.
        dt_gt.Columns.Add("gt_color_index", GetType(Int32))


        dt_gt.Rows.Add(251, -1, "NAPITCI", True, 1, 1)
        dt_gt.Rows.Add(252, -1, "BEZALK.P.", True, 2, 3)
        dt_gt.Rows.Add(253, -1, "PIVA", True, 3, 5)
        dt_gt.Rows.Add(254, -1, "ŽEST.P. DOM.", True, 4, 7)
        dt_gt.Rows.Add(255, -1, "ŽEST.P. STR.", True, 5, 8)

        dt_gt.Rows.Add(256, -1, "VINA", True, 6, 9)
        dt_gt.Rows.Add(257, -1, "KOKTELI", True, 7, 11)
        dt_gt.Rows.Add(258, -1, "PREDJELA", True, 8, 13)

        dt_gt.Rows.Add(259, -1, "MESNA J.", True, 9, 14)
        dt_gt.Rows.Add(260, -1, "RIBE", True, 10, 15)


        dt_gt.Rows.Add(261, -1, "PIZZE", True, 11, 17)
        dt_gt.Rows.Add(262, -1, "UMACI", True, 12, 18)
        dt_gt.Rows.Add(263, -1, "PRILOZI", True, 13, 19)

        dt_gt.Rows.Add(264, -1, "SALATE", True, 14, 20)
        dt_gt.Rows.Add(265, -1, "DESERTI", True, 15, 21)


        dt_gt.Rows.Add(266, -1, "GRICKALICE", True, 16, 22)
        dt_gt.Rows.Add(267, -1, "CIGARETE", True, 17, 23)
        dt_gt.Rows.Add(268, -1, "USLUGA", True, 18, 24)

        ' This is the only row with a color index of -1, so code reading gt_color_index gets a
        ' negative value for it.
        dt_gt.Rows.Add(269, -1, "FULL", True, 19, -1)

        Return dt_gt
    End Function

#End Region


#Region " Mjesta Izdavanja i Otpreme "

    Public Function Get_MjestaIzdavanja_DataTable() As DataTable
        ' SIMU_ID values here start at 301, continuing the per-table blocks used above.
        Dim dt As New DataTable

        dt.Columns.Add("SIMU_ID", GetType(Int32))
        dt.Columns.Add("mi_id_pk", GetType(Int32))
        dt.Columns.Add("mi_oznaka", GetType(String))
        dt.Columns.Add("mi_note", GetType(String))

        dt.Rows.Add(301, -1, "Vanjski šank", "Šank u bašti")
        dt.Rows.Add(302, -1, "Unutrašnji šank", "Šank u objektu")

        dt.Rows.Add(303, -1, "Kuhinja 1", "Glavna kuhinja")
        dt.Rows.Add(304, -1, "Kuhinja 2", "Mala kuhinja")

        Return dt
    End Function


    Public Function Get_MjestaOtpreme_DataTable() As DataTable
        Dim dt As New DataTable

        dt.Columns.Add("SIMU_ID", GetType(Int32))
        dt.Columns.Add("mo_id_pk", GetType(Int32))
        dt.Columns.Add("mo_oznaka", GetType(String))
        dt.Columns.Add("mo_note", GetType(String))

        ' Notes are empty strings rather than Nothing, so mo_note holds a string in every row.
        dt.Rows.Add(351, -1, "Hotel", "")
        dt.Rows.Add(352, -1, "Plaža", "")
        dt.Rows.Add(353, -1, "Catering", "")
        dt.Rows.Add(354, -1, "Vjenčanje", "")

        Return dt
    End Function

    Public Function Get_Terase_DataTable() As DataTable
        Dim dt As New DataTable

        dt.Columns.Add("SIMU_ID", GetType(Int32))
        dt.Columns.Add("ts_id_pk", GetType(Int32))
        dt.Columns.Add("ts_name", GetType(String))
        dt.Columns.Add("ts_active", GetType(Boolean))

        ' Every terrace row is active, so these samples never exercise a False ts_active.
        dt.Rows.Add(401, -1, "Terasa A", True)
        dt.Rows.Add(402, -1, "Terasa B", True)
        dt.Rows.Add(403, -1, "Objekt", True)
        dt.Rows.Add(404, -1, "Konoba", True)

        Return dt
    End Function

#End Region


#Region " Popis Konobara "

    Public Function Get_Konobari_DataTable() As DataTable
        Dim dt As New DataTable

        ' This table has no SIMU_ID column and kn_id_pk is -1 in every row, so rows differ only in
        ' their text and date fields, such as kn_oznaka and kn_sifra.
        dt.Columns.Add("kn_id_pk", GetType(Int32))
        dt.Columns.Add("kn_name", GetType(String))
        dt.Columns.Add("kn_oznaka", GetType(String))
        dt.Columns.Add("kn_sifra", GetType(String))
        dt.Columns.Add("kn_oib", GetType(String))
        dt.Columns.Add("kn_barcode", GetType(String))
        dt.Columns.Add("kn_adresa", GetType(String))
        dt.Columns.Add("kn_mjesto", GetType(String))
        dt.Columns.Add("kn_tel", GetType(String))
        dt.Columns.Add("kn_mob", GetType(String))
        ' Start times come from Now when the function runs, so they differ on each call; every row
        ' passes Nothing as the end time.
        dt.Columns.Add("kn_work_start", GetType(System.DateTime))
        dt.Columns.Add("kn_work_end", GetType(System.DateTime))
        dt.Columns.Add("kn_active", GetType(Boolean))
        dt.Columns.Add("kn_note", GetType(String))
        dt.Columns.Add("kn_status", GetType(String))

        ' Now is read again for each row, so each offset is measured from a slightly different
        ' instant; AddDays(-23) places that row's start 23 days before the call. kn_oznaka is a
        ' zero-padded three-digit counter and kn_sifra is the same number without padding, e.g.
        ' "010" and "10".
        dt.Rows.Add(-1, "Marko Ogledić", "001", "1", "00000000011", "236093302323", "Ulica Primjera 1", "21000 SPLIT", _
                    "021/555-0101", "098/555-0101", Now, Nothing, True, "", "K")
        dt.Rows.Add(-1, "Davor Uzorić", "002", "2", "00000000022", "553792321242", "Ulica Primjera 2", "21000 SPLIT", _
                    "021/555-0102", "098/555-0102", Now.AddDays(-1), Nothing, True, "", "K")
        dt.Rows.Add(-1, "Ana Probić", "003", "3", "00000000033", "1034509229023", "Ulica Primjera 3", "21210 SOLIN", _
                    "021/555-0103", "091/555-0103", Now.AddDays(-2), Nothing, True, "", "K")
        dt.Rows.Add(-1, "Lana Testić", "004", "4", "00000000044", "892230453345", "Ulica Primjera 4", "21000 SPLIT", _
                    "021/555-0104", "091/555-0104", Now.AddDays(-4), Nothing, True, "", "K")
        dt.Rows.Add(-1, "Sara Primjerić", "005", "5", "00000000055", "400563200512", "Ulica Primjera 5", "21220 TROGIR", _
                    "021/555-0105", "099/555-0105", Now.AddDays(-23), Nothing, True, "", "K")
        ' kn_status switches here: the first five rows carry "K" and the last five "V".
        dt.Rows.Add(-1, "Bruno Lažić", "006", "6", "00000000066", "115953289401", "Ulica Primjera 6", "21000 SPLIT", _
                    "021/555-0106", "099/555-0106", Now.AddDays(-7), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Tin Demić", "007", "7", "00000000077", "772126548323", "Ulica Primjera 7", "21000 SPLIT", _
                    "021/555-0107", "098/555-0107", Now.AddDays(-15), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Nina Fiktić", "008", "8", "00000000088", "103484456789", "Ulica Primjera 8", "21000 SPLIT", _
                    "021/555-0108", "091/555-0108", Now.AddDays(-9), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Eva Oglednić", "009", "9", "00000000099", "421743754712", "Ulica Primjera 9", "21210 SOLIN", _
                    "021/555-0109", "098/555-0109", Now.AddDays(-34), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Dino Uzorković", "010", "10", "00000000100", "223908700811", "Ulica Primjera 10", "21000 SPLIT", _
                    "021/555-0110", "099/555-0110", Now.AddDays(-14), Nothing, True, "", "V")

        Return dt
    End Function

#End Region


End Class
