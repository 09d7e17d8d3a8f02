' Builds fixed test data for an extended database as six fresh DataTables: raw-material groups,
' article groups, touchscreen groups, issuing places, dispatch places and terraces. Each table
' starts with a SIMU_ID column, followed by the entity's own columns. Every row puts -1 in the
' id_pk column, so rows are told apart by SIMU_ID alone. The SIMU_ID blocks (151–164, 201–234,
' 301–304, 351–354, 401–412, 801–835) do not overlap, so one number points to a single row across
' all six tables. The methods share no state and can be called in any order.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits Form


    ''' <summary>
    ''' Each call builds a new table, so a caller can edit or add rows without changing what later
    ''' calls return. gs_sysk_id_fk only takes values 1 to 4, and gs_order_index runs 1 to 14 in row
    ''' order.
    ''' </summary>
    Public Function Get_Grupe_Sirovina_DataTable() As DataTable
        Dim dt As New DataTable()
        ' The order of Columns.Add calls sets the positional order that every Rows.Add below
        ' relies on. Adding, removing or reordering a column means changing each Rows.Add call.
        ' Otherwise Add throws on a wrong value count or on a value that cannot convert to the
        ' column type.
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))

        dt.Columns.Add("gs_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("gs_name", Type.GetType("System.String"))
        dt.Columns.Add("gs_sysk_id_fk", Type.GetType("System.Int32"))
        dt.Columns.Add("gs_order_index", Type.GetType("System.Int32"))

        'Vazno - samo pozitivni brojevi (za GRUPE  SIROVINA),
        'da ne bi doslo do konflikta sa "baznim" - JER mogu sadrzavati dijelove

        dt.Rows.Add(151, -1, "HRANA", 2, 1)
        ' Values map by position, e.g. the row above gives SIMU_ID 151, gs_id_pk -1, gs_name
        ' "HRANA", gs_sysk_id_fk 2 and gs_order_index 1.
        dt.Rows.Add(152, -1, "BEZALKOHOLNA PIĆA", 1, 2)
        dt.Rows.Add(153, -1, "ALKOHOLNA PIĆA", 1, 3)
        dt.Rows.Add(154, -1, "VINA", 1, 4)
        dt.Rows.Add(155, -1, "PIVO", 1, 5)
        dt.Rows.Add(156, -1, "MESO", 2, 6)
        dt.Rows.Add(157, -1, "RIBA", 2, 7)
        dt.Rows.Add(158, -1, "OSTALA JELA", 2, 8)
        dt.Rows.Add(159, -1, "POVRĆE", 2, 9)
        dt.Rows.Add(160, -1, "VOĆE", 2, 10)
        dt.Rows.Add(161, -1, "OSTALO", 3, 11)
        dt.Rows.Add(162, -1, "SASTOJCI ZA KOKTELE", 3, 12)
        dt.Rows.Add(163, -1, "GRICKALICE", 4, 13)
        dt.Rows.Add(164, -1, "CIGARETE", 4, 14)

        Return dt
    End Function

    ''' <summary>
    ''' This table has the same layout as the raw-material groups, using ga_ columns. ga_order_index
    ''' always equals SIMU_ID minus 200, e.g. 234 gives 34. ga_syak_id_fk again only uses 1 to 4.
    ''' </summary>
    Public Function Get_Grupe_Artikala_DataTable() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))

        dt.Columns.Add("ga_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("ga_name", Type.GetType("System.String"))
        dt.Columns.Add("ga_syak_id_fk", Type.GetType("System.Int32"))
        dt.Columns.Add("ga_order_index", Type.GetType("System.Int32"))

        'Vazno - samo pozitivni brojevi (za GRUPE  ARTIKALA),
        'da ne bi doslo do konflikta sa "baznim" - JER mogu sadrzavati dijelove

        dt.Rows.Add(201, -1, "KAVA", 3, 1)
        ' Drinks mostly carry ga_syak_id_fk 1 and food carries 2, but KAVA, the first row, carries
        ' 3 and the last three rows carry 4.
        dt.Rows.Add(202, -1, "BEZALK.PIĆA", 1, 2)
        dt.Rows.Add(203, -1, "PIVA", 1, 3)
        dt.Rows.Add(204, -1, "VINA BIJELA", 1, 4)
        dt.Rows.Add(205, -1, "VINA CRNA", 1, 5)
        dt.Rows.Add(206, -1, "VINA DESERTNO", 1, 6)
        dt.Rows.Add(207, -1, "VINA AROMA", 1, 7)
        dt.Rows.Add(208, -1, "VINA PJENUŠAVO", 1, 8)
        dt.Rows.Add(209, -1, "ALKOH.PIĆA DOMAĆA", 1, 9)
        dt.Rows.Add(210, -1, "ALKOH.PIĆA STRANA", 1, 10)
        dt.Rows.Add(211, -1, "WHISKEY S.MALT", 1, 11)
        dt.Rows.Add(212, -1, "WHISKEY SCOTCH", 1, 12)
        dt.Rows.Add(213, -1, "WHISKEY IRISH", 1, 13)
        dt.Rows.Add(214, -1, "WHISKEY MALT", 1, 14)
        dt.Rows.Add(215, -1, "WHISKEY JAPANESE", 1, 15)
        dt.Rows.Add(216, -1, "WHISKEY TENNESSEE", 1, 16)
        dt.Rows.Add(217, -1, "BOURBON", 1, 17)
        dt.Rows.Add(218, -1, "COGNAC", 1, 18)
        dt.Rows.Add(219, -1, "RUM", 1, 19)
        dt.Rows.Add(220, -1, "TEQUILA", 1, 20)
        dt.Rows.Add(221, -1, "VODKA", 1, 21)
        dt.Rows.Add(222, -1, "GIN", 1, 22)
        dt.Rows.Add(223, -1, "KOKTELI", 1, 23)
        dt.Rows.Add(224, -1, "PREDJELA", 2, 24)
        dt.Rows.Add(225, -1, "MESNA J.", 2, 25)
        dt.Rows.Add(226, -1, "RIBE", 2, 26)
        dt.Rows.Add(227, -1, "PIZZE", 2, 27)
        dt.Rows.Add(228, -1, "UMACI", 2, 28)
        dt.Rows.Add(229, -1, "PRILOZI", 2, 29)
        dt.Rows.Add(230, -1, "SALATE", 2, 30)
        dt.Rows.Add(231, -1, "DESERTI", 2, 31)
        dt.Rows.Add(232, -1, "GRICKALICE", 4, 32)
        dt.Rows.Add(233, -1, "CIGARETE", 4, 33)
        dt.Rows.Add(234, -1, "USLUGE", 4, 34)

        Return dt
    End Function

    ''' <summary>
    ''' Rows mirror the article groups by name and position: SIMU_ID 801 pairs with 201 (KAVA) and
    ''' 833 with 233 (CIGARETE). Row 834 is spelled USLUGA, while the article group is USLUGE. Row
    ''' 835 FULL has no article-group counterpart.
    ''' </summary>
    Public Function Get_Grupe_TouchScreen_DataTable() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))

        dt.Columns.Add("gt_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("gt_name", Type.GetType("System.String"))
        dt.Columns.Add("gt_active", Type.GetType("System.Boolean"))
        dt.Columns.Add("gt_order_index", Type.GetType("System.Int32"))
        dt.Columns.Add("gt_color_index", Type.GetType("System.Int32"))

        'HELP
        'GT-ove samo dodjeljemo GA-ovima ...
        '   U smislu boje i reda prikaza na touchscreenu ...

        'Vazno - samo pozitivni brojevi (za GRUPE GT - touch screen  GRUPE),
        'da ne bi doslo do konflikta sa "baznim" - JER mogu sadrzavati dijelove

        dt.Rows.Add(801, -1, "KAVA", True, 1, 1)
        ' gt_order_index is neither unique nor contiguous. KAVA has 1, this row jumps to 7, and
        ' PIVA, VINA BIJELA and VINA CRNA all share 9, so sorting by this column alone leaves
        ' those three in no defined order.
        dt.Rows.Add(802, -1, "BEZALK.PIĆA", True, 7, 3)
        dt.Rows.Add(803, -1, "PIVA", True, 9, 4)
        dt.Rows.Add(804, -1, "VINA BIJELA", True, 9, 4)
        dt.Rows.Add(805, -1, "VINA CRNA", True, 9, 4)
        dt.Rows.Add(806, -1, "VINA DESERTNO", True, 10, 5)
        dt.Rows.Add(807, -1, "VINA AROMA", True, 11, 5)
        dt.Rows.Add(808, -1, "VINA PJENUŠAVO", True, 12, 5)
        dt.Rows.Add(809, -1, "ALKOH.PIĆA DOMAĆA", True, 13, 8)
        dt.Rows.Add(810, -1, "ALKOH.PIĆA STRANA", True, 14, 9)
        ' gt_color_index groups related rows: all six whiskey rows share 10, and all eight food
        ' rows from PREDJELA to DESERTI share 14.
        dt.Rows.Add(811, -1, "WHISKEY S.MALT", True, 15, 10)
        dt.Rows.Add(812, -1, "WHISKEY SCOTCH", True, 16, 10)
        dt.Rows.Add(813, -1, "WHISKEY IRISH", True, 17, 10)
        dt.Rows.Add(814, -1, "WHISKEY MALT", True, 18, 10)
        dt.Rows.Add(815, -1, "WHISKEY JAPANESE", True, 19, 10)
        dt.Rows.Add(816, -1, "WHISKEY TENNESSEE", True, 20, 10)
        dt.Rows.Add(817, -1, "BOURBON", True, 21, 11)
        dt.Rows.Add(818, -1, "COGNAC", True, 22, 11)
        dt.Rows.Add(819, -1, "RUM", True, 23, 12)
        dt.Rows.Add(820, -1, "TEQUILA", True, 24, 12)
        dt.Rows.Add(821, -1, "VODKA", True, 25, 12)
        dt.Rows.Add(822, -1, "GIN", True, 26, 12)
        dt.Rows.Add(823, -1, "KOKTELI", True, 27, 12)
        dt.Rows.Add(824, -1, "PREDJELA", True, 28, 14)
        dt.Rows.Add(825, -1, "MESNA J.", True, 29, 14)
        dt.Rows.Add(826, -1, "RIBE", True, 30, 14)
        dt.Rows.Add(827, -1, "PIZZE", True, 31, 14)
        dt.Rows.Add(828, -1, "UMACI", True, 32, 14)
        dt.Rows.Add(829, -1, "PRILOZI", True, 33, 14)
        dt.Rows.Add(830, -1, "SALATE", True, 34, 14)
        dt.Rows.Add(831, -1, "DESERTI", True, 35, 14)
        dt.Rows.Add(832, -1, "GRICKALICE", True, 36, 19)
        dt.Rows.Add(833, -1, "CIGARETE", True, 37, 19)
        dt.Rows.Add(834, -1, "USLUGA", True, 38, 24)
        ' FULL is the only row with gt_color_index -1; every other row has a positive color index.
        dt.Rows.Add(835, -1, "FULL", True, 39, -1)

        Return dt
    End Function

    ''' <summary>
    ''' Issuing places use four rows, 301–304, each with a short mi_oznaka label and a longer
    ''' mi_note description. This table has no foreign key or order index.
    ''' </summary>
    Public Function Get_MjestaIzdavanja_DataTable() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dt.Columns.Add("mi_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("mi_oznaka", Type.GetType("System.String"))
        dt.Columns.Add("mi_note", Type.GetType("System.String"))

        dt.Rows.Add(301, -1, "Vanjski šank", "Šank u bašti")
        dt.Rows.Add(302, -1, "Unutrašnji šank", "Šank u objektu")
        dt.Rows.Add(303, -1, "Kuhinja 1", "Glavna kuhinja")
        dt.Rows.Add(304, -1, "Kuhinja 2", "Mala kuhinja")

        Return dt
    End Function

    ''' <summary>
    ''' Dispatch places have the same four-column shape as the issuing places, with SIMU_IDs
    ''' 351–354. Only mo_oznaka carries a label.
    ''' </summary>
    Public Function Get_MjestaOtpreme_DataTable() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dt.Columns.Add("mo_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("mo_oznaka", Type.GetType("System.String"))
        dt.Columns.Add("mo_note", Type.GetType("System.String"))

        dt.Rows.Add(351, -1, "Hotel", "")
        dt.Rows.Add(352, -1, "Plaža", "")
        dt.Rows.Add(353, -1, "Catering", "")
        dt.Rows.Add(354, -1, "Vjenčanje", "")
        Return dt
    End Function

    ''' <summary>
    ''' Terraces use SIMU_IDs 401–412, and every row is active. Unlike the group tables there is no
    ''' order-index column, so the order in which rows are added is the only sequence given.
    ''' </summary>
    Public Function Get_Terase_DataTable() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dt.Columns.Add("ts_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("ts_name", Type.GetType("System.String"))
        dt.Columns.Add("ts_active", Type.GetType("System.Boolean"))

        dt.Rows.Add(401, -1, "Terasa A", True)
        dt.Rows.Add(402, -1, "Terasa B", True)
        dt.Rows.Add(403, -1, "Terasa C", True)
        dt.Rows.Add(404, -1, "Terasa D", True)
        dt.Rows.Add(405, -1, "Objekt A", True)
        dt.Rows.Add(406, -1, "Objekt B", True)
        dt.Rows.Add(407, -1, "Objekt C", True)
        dt.Rows.Add(408, -1, "Konoba", True)
        dt.Rows.Add(409, -1, "Podrum", True)
        dt.Rows.Add(410, -1, "Šank", True)
        dt.Rows.Add(411, -1, "Ostalo A", True)
        dt.Rows.Add(412, -1, "Ostalo B", True)

        Return dt
    End Function

End Class
