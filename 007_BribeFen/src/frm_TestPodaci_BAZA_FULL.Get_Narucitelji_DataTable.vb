Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits Form


    ''' <summary>
    ''' Builds an in-memory contact table with 15 typed columns and fills it with 40 fixed rows.
    ''' INSERT_Dtable_NARUCITELJI reads na_ime and na_tvrtka_fk and writes na_id_pk by name in
    ''' Dtable_NARUCITELJI, so a table meant for that pass needs those exact column names.
    ''' </summary>
    Public Function Get_Narucitelji_DataTable() As DataTable
        ' No primary key or unique constraint is set on this table. Every row below can therefore
        ' carry the same na_id_pk of -1 without Rows.Add rejecting it.
        Dim dat As New DataTable()
        ' Every column type comes from `Type.GetType` with a full type name. A misspelled name
        ' returns Nothing, and `Columns.Add` then creates a String column instead of failing.
        dat.Columns.Add("na_id_pk", System.Type.GetType("System.Int32"))
        ' In the insert pass, this is the value shown as the progress item for each contact.
        dat.Columns.Add("na_ime", System.Type.GetType("System.String"))
        ' The column is a String so the 11-digit values keep their leading zeros. "00000000001"
        ' stays as written, while an Int32 column would hold it as 1.
        dat.Columns.Add("na_oib", System.Type.GetType("System.String"))
        ' Every value here is one of a few small integers, and several contacts repeat the same
        ' one (1, 9, 11, 15, 23, 36, …). A company can therefore have many contacts, and nothing
        ' here checks that the referenced company exists.
        dat.Columns.Add("na_tvrtka_fk", System.Type.GetType("System.Int32"))
        ' Holds one of four job titles in the rows below: Direktor, Zaposlenik, Suradnik or
        ' Vlasnik.
        dat.Columns.Add("na_djelatno_mjesto", System.Type.GetType("System.String"))
        ' The phone columns are strings because values such as "021/100-001" contain '/' and '-',
        ' which would fail conversion to a numeric column and throw in Rows.Add.
        dat.Columns.Add("na_tel_u_tvrtci", System.Type.GetType("System.String"))
        dat.Columns.Add("na_tel", System.Type.GetType("System.String"))
        dat.Columns.Add("na_mob", System.Type.GetType("System.String"))
        dat.Columns.Add("na_kucna_adresa", System.Type.GetType("System.String"))
        ' The house number is text, so it is never used in arithmetic. Values are plain digits
        ' here, but text also allows forms a number column would reject.
        dat.Columns.Add("na_adresa_broj", System.Type.GetType("System.String"))
        ' Each city in the rows below always comes with the same postal code: SPLIT 21000,
        ' PODSTRANA 21312, SINJ 21230 and TROGIR 21220.
        dat.Columns.Add("na_mjesto", System.Type.GetType("System.String"))
        ' This is an Int32 rather than a string, so a postal code with a leading zero would lose
        ' it. Every code used below is a five-digit 21xxx value, so the range fits.
        dat.Columns.Add("na_mjesto_postanski_broj", System.Type.GetType("System.Int32"))
        ' Every row uses "HRVATSKA".
        dat.Columns.Add("na_state", System.Type.GetType("System.String"))
        ' In each row this is "HR" followed by the same 11 digits as na_oib. Row one, for example,
        ' has na_oib "00000000001" and "HR00000000001".
        dat.Columns.Add("na_porezni_broj", System.Type.GetType("System.String"))
        ' The note is an empty string rather than DBNull.Value in every row, so readers of this
        ' column get "" and never a null.
        dat.Columns.Add("na_biljeska", System.Type.GetType("System.String"))

        ' `Rows.Add` is positional, so each row must list its 15 values in exactly the column
        ' order above. More values than columns throws `ArgumentException`. Fewer values leaves
        ' the trailing columns at their defaults. A value that cannot convert to its column type
        ' also throws.
        dat.Rows.Add(-1, "Luka Primjerić", "00000000001", 34, "Direktor", "021/100-001", "021/200-001", "091/300-001", "Smaićeva", "38", "SPLIT", 21000, "HRVATSKA", "HR00000000001", "")
        ' In a table that INSERT_Dtable_NARUCITELJI processes, the leading -1 is only a
        ' placeholder. It is overwritten with the id returned by DBase_Insert_NARUCITELJI after
        ' each row is inserted.
        dat.Rows.Add(-1, "Petra Uzorić", "00000000002", 38, "Zaposlenik", "021/100-002", "021/200-002", "099/300-002", "Valpovačka", "9", "PODSTRANA", 21312, "HRVATSKA", "HR00000000002", "")
        dat.Rows.Add(-1, "Filip Probić", "00000000003", 23, "Direktor", "021/100-003", "021/200-003", "098/300-003", "Klovićeva", "7", "SINJ", 21230, "HRVATSKA", "HR00000000003", "")
        ' In INSERT_Dtable_NARUCITELJI, the na_tvrtka_fk value, 3 here, is treated as a SIMU_ID
        ' and replaced through GetTvrtkaID_By_SIMU_ID. If no company row has that SIMU_ID, the
        ' contact is inserted with 0.
        dat.Rows.Add(-1, "Nikola Testić", "00000000004", 3, "Direktor", "021/100-004", "021/200-004", "098/300-004", "Paraćeva", "32", "TROGIR", 21220, "HRVATSKA", "HR00000000004", "")
        dat.Rows.Add(-1, "Tomislav Oglednić", "00000000005", 1, "Direktor", "021/100-005", "021/200-005", "098/300-005", "Kupreška", "46", "PODSTRANA", 21312, "HRVATSKA", "HR00000000005", "")
        dat.Rows.Add(-1, "Josip Izmišljević", "00000000006", 37, "Suradnik", "021/100-006", "021/200-006", "099/300-006", "Vukovarska", "123", "SPLIT", 21000, "HRVATSKA", "HR00000000006", "")
        dat.Rows.Add(-1, "Marija Zamišljić", "00000000007", 9, "Zaposlenik", "021/100-007", "021/200-007", "098/300-007", "Velebitska", "99", "SPLIT", 21000, "HRVATSKA", "HR00000000007", "")
        dat.Rows.Add(-1, "Karlo Lažnić", "00000000008", 4, "Direktor", "021/100-008", "021/200-008", "091/300-008", "Pujanke", "6", "PODSTRANA", 21312, "HRVATSKA", "HR00000000008", "")
        dat.Rows.Add(-1, "Ivana Fiktić", "00000000009", 1, "Direktor", "021/100-009", "021/200-009", "098/300-009", "Pazdigradska", "19", "SPLIT", 21000, "HRVATSKA", "HR00000000009", "")
        dat.Rows.Add(-1, "Lovro Maštović", "00000000010", 26, "Vlasnik", "021/100-010", "021/200-010", "099/300-010", "Kaštelanska", "8", "SINJ", 21230, "HRVATSKA", "HR00000000010", "")
        dat.Rows.Add(-1, "Dora Snovrić", "00000000011", 9, "Direktor", "021/100-011", "021/200-011", "098/300-011", "Stinice", "46", "SPLIT", 21000, "HRVATSKA", "HR00000000011", "")
        dat.Rows.Add(-1, "Hrvoje Nepoznatić", "00000000012", 36, "Direktor", "021/100-012", "021/200-012", "091/300-012", "Stonska", "14", "TROGIR", 21220, "HRVATSKA", "HR00000000012", "")
        dat.Rows.Add(-1, "Domagoj Bezimenić", "00000000013", 40, "Direktor", "021/100-013", "021/200-013", "098/300-013", "Put Sv. Lovre", "53", "PODSTRANA", 21312, "HRVATSKA", "HR00000000013", "")
        dat.Rows.Add(-1, "Tin Anonimić", "00000000014", 23, "Zaposlenik", "021/100-014", "021/200-014", "099/300-014", "Njegoševa", "3", "SPLIT", 21000, "HRVATSKA", "HR00000000014", "")
        dat.Rows.Add(-1, "Roko Kušić", "00000000015", 21, "Direktor", "021/100-015", "021/200-015", "098/300-015", "Trenkova", "27", "TROGIR", 21220, "HRVATSKA", "HR00000000015", "")
        dat.Rows.Add(-1, "Ema Pokusić", "00000000016", 19, "Vlasnik", "021/100-016", "021/200-016", "098/300-016", "Kukuljevićeva", "15", "PODSTRANA", 21312, "HRVATSKA", "HR00000000016", "")
        dat.Rows.Add(-1, "Maja Vježbić", "00000000017", 18, "Direktor", "021/100-017", "021/200-017", "099/300-017", "Kijevska", "6", "SPLIT", 21000, "HRVATSKA", "HR00000000017", "")
        dat.Rows.Add(-1, "Teo Modelić", "00000000018", 36, "Direktor", "021/100-018", "021/200-018", "098/300-018", "Visoka", "18", "SINJ", 21230, "HRVATSKA", "HR00000000018", "")
        dat.Rows.Add(-1, "Borna Šablonić", "00000000019", 38, "Vlasnik", "021/100-019", "021/200-019", "098/300-019", "Mostarska", "109", "SPLIT", 21000, "HRVATSKA", "HR00000000019", "")
        dat.Rows.Add(-1, "Lucija Predložić", "00000000020", 37, "Direktor", "021/100-020", "021/200-020", "091/300-020", "Hercegovačka", "100", "PODSTRANA", 21312, "HRVATSKA", "HR00000000020", "")
        dat.Rows.Add(-1, "Fran Nacrtić", "00000000021", 17, "Zaposlenik", "021/100-021", "021/200-021", "098/300-021", "Sarajevska", "5", "SPLIT", 21000, "HRVATSKA", "HR00000000021", "")
        dat.Rows.Add(-1, "Mihaela Skicić", "00000000022", 33, "Direktor", "021/100-022", "021/200-022", "098/300-022", "Dobrilina", "13", "SPLIT", 21000, "HRVATSKA", "HR00000000022", "")
        dat.Rows.Add(-1, "Nina Obrazić", "00000000023", 15, "Vlasnik", "021/100-023", "021/200-023", "091/300-023", "Vinodolska", "62", "PODSTRANA", 21312, "HRVATSKA", "HR00000000023", "")
        dat.Rows.Add(-1, "Dino Kalupić", "00000000024", 4, "Direktor", "021/100-024", "021/200-024", "099/300-024", "Tavelićeva", "24", "SPLIT", 21000, "HRVATSKA", "HR00000000024", "")
        dat.Rows.Add(-1, "Vito Zadanić", "00000000025", 34, "Vlasnik", "021/100-025", "021/200-025", "091/300-025", "Šimićeva", "9", "SINJ", 21230, "HRVATSKA", "HR00000000025", "")
        dat.Rows.Add(-1, "Bruno Zamjenić", "00000000026", 15, "Vlasnik", "021/100-026", "021/200-026", "099/300-026", "Težački put", "11", "PODSTRANA", 21312, "HRVATSKA", "HR00000000026", "")
        dat.Rows.Add(-1, "Patrik Ogledić", "00000000027", 23, "Zaposlenik", "021/100-027", "021/200-027", "099/300-027", "Neslanovac", "3", "SPLIT", 21000, "HRVATSKA", "HR00000000027", "")
        dat.Rows.Add(-1, "Damir Prototipić", "00000000028", 15, "Direktor", "021/100-028", "021/200-028", "091/300-028", "Doverska", "1", "TROGIR", 21220, "HRVATSKA", "HR00000000028", "")
        dat.Rows.Add(-1, "Dario Demović", "00000000029", 33, "Direktor", "021/100-029", "021/200-029", "098/300-029", "Put Sirobuje", "41", "PODSTRANA", 21312, "HRVATSKA", "HR00000000029", "")
        dat.Rows.Add(-1, "Kristijan Probnić", "00000000030", 6, "Direktor", "021/100-030", "021/200-030", "091/300-030", "Iločka", "6", "SPLIT", 21000, "HRVATSKA", "HR00000000030", "")
        dat.Rows.Add(-1, "Slaven Uzorković", "00000000031", 17, "Direktor", "021/100-031", "021/200-031", "099/300-031", "Put Firula", "39", "PODSTRANA", 21312, "HRVATSKA", "HR00000000031", "")
        dat.Rows.Add(-1, "Renato Ispitić", "00000000032", 11, "Vlasnik", "021/100-032", "021/200-032", "098/300-032", "Vinogradska", "76", "SPLIT", 21000, "HRVATSKA", "HR00000000032", "")
        dat.Rows.Add(-1, "Tena Provjerić", "00000000033", 5, "Direktor", "021/100-033", "021/200-033", "091/300-033", "Draganjina", "29", "SPLIT", 21000, "HRVATSKA", "HR00000000033", "")
        dat.Rows.Add(-1, "Iva Kontrolić", "00000000034", 11, "Direktor", "021/100-034", "021/200-034", "098/300-034", "Priora Petra", "6", "PODSTRANA", 21312, "HRVATSKA", "HR00000000034", "")
        ' Street names repeat across rows with different house numbers, as Pujanke does here and
        ' in the eighth row. Nothing requires an address to be unique.
        dat.Rows.Add(-1, "Lea Pokusnić", "00000000035", 11, "Zaposlenik", "021/100-035", "021/200-035", "098/300-035", "Pujanke", "24", "SPLIT", 21000, "HRVATSKA", "HR00000000035", "")
        dat.Rows.Add(-1, "Sara Testović", "00000000036", 40, "Vlasnik", "021/100-036", "021/200-036", "091/300-036", "Stepinčeva", "11", "PODSTRANA", 21312, "HRVATSKA", "HR00000000036", "")
        dat.Rows.Add(-1, "Mia Okvirić", "00000000037", 27, "Direktor", "021/100-037", "021/200-037", "098/300-037", "Maslinska", "22", "SINJ", 21230, "HRVATSKA", "HR00000000037", "")
        dat.Rows.Add(-1, "Ela Nacrtović", "00000000038", 5, "Zaposlenik", "021/100-038", "021/200-038", "099/300-038", "Vukovarska", "14", "TROGIR", 21220, "HRVATSKA", "HR00000000038", "")
        dat.Rows.Add(-1, "Dunja Skicović", "00000000039", 36, "Zaposlenik", "021/100-039", "021/200-039", "091/300-039", "Matoševa", "10", "PODSTRANA", 21312, "HRVATSKA", "HR00000000039", "")
        ' na_oib, na_porezni_broj and the phone suffixes all run in step from 1 to 40. Nothing
        ' here enforces their uniqueness, so a row added after this one must choose the next
        ' number itself.
        dat.Rows.Add(-1, "Bepo Maketić", "00000000040", 28, "Direktor", "021/100-040", "021/200-040", "099/300-040", "Kukuljevićeva", "20", "SPLIT", 21000, "HRVATSKA", "HR00000000040", "")

        ' The table is newly built on every call and fully populated before it is returned.
        ' Callers get their own copy with 40 rows.
        Return dat
    End Function

End Class
