' Builds and returns a new in-memory DataTable filled with a fixed set of twenty records. The
' single function first defines thirteen typed columns, then adds rows whose values are matched to
' those columns by position, so the column order and the argument order in every row must stay
' aligned. Nothing is read from or written to the form or any shared state, and each call produces
' an independent table.
Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits Form


    ''' <summary>
    ''' Each call allocates a fresh table, so a caller can change the result without affecting what
    ''' later calls return.
    ''' </summary>
    Public Function Get_Dobavljaci_DataTable() As DataTable

        ' The table has no primary key or constraints, so duplicate values in any column are
        ' accepted.
        Dim MYTABLE As New DataTable
        ' This is the column that tells rows apart here: it runs from 32000 to 32019, one value
        ' per row, in the order the rows are added.
        MYTABLE.Columns.Add("do_SIMU_ID", Type.GetType("System.Int32"))
        ' Every row below sets this column to -1, so it is not unique across the table and cannot
        ' be used to tell rows apart.
        MYTABLE.Columns.Add("do_id_pk", Type.GetType("System.Int32"))
        ' Rows.Add assigns its arguments to columns in the order these Add calls define them, so
        ' inserting or reordering a column here shifts every value in the rows below.
        MYTABLE.Columns.Add("do_name", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_maticni_broj", Type.GetType("System.String"))
        ' Numeric-looking codes are kept as String, so they compare as text, and the slashes and
        ' hyphens in later columns are stored exactly as given.
        MYTABLE.Columns.Add("do_oib", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_adresa", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_mjesto", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_tel", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_fax", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_ziro_racun", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_kontakt_osoba", Type.GetType("System.String"))
        MYTABLE.Columns.Add("do_kontakt_osoba_mob", Type.GetType("System.String"))
        ' The last column gets an empty string in every row, not DBNull, so checks for missing
        ' values see a non-null empty value.
        MYTABLE.Columns.Add("do_biljeska", Type.GetType("System.String"))

        ' Each call passes thirteen values, one per column, and the integer literal converts to
        ' the Int32 column. More values than columns would make Rows.Add throw, while fewer would
        ' leave the trailing columns at their default.
        MYTABLE.Rows.Add(32000, -1, "BACOM d.o.o.", "4764457", "10744207029", "Puska 83", "21000 SPLIT", _
                         "021/347-647", "021/657-543", "2812300-2300757445", "Ivan Antunović", "091/547-546", "")
        MYTABLE.Rows.Add(32001, -1, "KONZUM d.o.o.", "8967867", "15867518461", "Vladimira Nazora 10", "21230 SINJ", _
                         "021/234-856", "021/766-235", "2500000-1818006747", "Marija Tolić", "098/876-464", "")
        MYTABLE.Rows.Add(32002, -1, "DISKONT FUL d.o.o.", "8986949", "64816613408", "Malešnica 37", "21312 PODSTRANA", _
                         "021/764-574", "021/463-342", "2500000-1818007644", "ante Anić", "098/346-868", "")
        MYTABLE.Rows.Add(32003, -1, "MAGNUM d.o.o.", "8546563", "53451100555", "Zulejkina 4", "21000 SPLIT", _
                         "021/545-674", "021/345-534", "2812300-2308007646", "Stjepan Sever", "099/568-847", "")
        MYTABLE.Rows.Add(32004, -1, "TIMKO d.o.o.", "8998755", "24412565448", "Kastavska 3", "21000 SPLIT", _
                         "021/695-333", "021/764-244", "2500000-1818004545", "Nikola Pavlić", "098/876-764", "")
        MYTABLE.Rows.Add(32005, -1, "TURIST d.o.o.", "7846343", "21431405670", "Frankopanska 11", "21230 SINJ", _
                         "021/746-785", "021/345-524", "2500000-1818056946", "Milan Mijatović", "091/644-768", "")
        MYTABLE.Rows.Add(32006, -1, "MEDITERAN d.o.o.", "8578674", "15306512556", "Branovečka cesta 9", "21000 SPLIT", _
                         "021/865-876", "021/233-244", "2500000-1818005764", "Petar Baričević", "099/785-854", "")
        MYTABLE.Rows.Add(32007, -1, "SILVER d.o.o.", "8776844", "50374187812", "Voćarska 3", "21220 TROGIR", _
                         "021/654-754", "021/745-663", "2812300-2308000564", "Iva Vlašić", "098/985-568", "")
        MYTABLE.Rows.Add(32008, -1, "JETT SERVICE d.o.o.", "6746743", "85887381358", "Jurja Križanića 4", "21000 SPLIT", _
                         "021/566-436", "021/756-244", "2500000-1818056777", "Laura Sever", "098/563-567", "")
        ' Rows are added in ascending identifier order, so the row at index n holds identifier
        ' 32000 plus n; for example, index 9 holds 32009.
        MYTABLE.Rows.Add(32009, -1, "KERUM d.o.o.", "3676773", "75865350289", "Zagorska cesta 13", "21000 SPLIT", _
                         "021/855-563", "021/563-522", "2500000-1818000786", "Nika Pavlić", "099/464-444", "")
        MYTABLE.Rows.Add(32010, -1, "UZEL TURIZAM d.o.o.", "2347773", "22313816583", "Rožat donji 17", "21312 PODSTRANA", _
                         "021/788-785", "021/632-653", "2500000-1818000844", "David Abramović", "091/875-784", "")
        MYTABLE.Rows.Add(32011, -1, "PULT d.o.o.", "8776623", "15444283834", "Rožman Brdo 4", "21000 SPLIT", _
                         "021/334-346", "021/562-234", "2812300-2308007667", "Karlo Martić", "098/744-655", "")
        MYTABLE.Rows.Add(32012, -1, "SPLENDID d.o.o.", "7367333", "11207431688", "Supilova 23", "21000 SPLIT", _
                         "021/656-764", "021/635-245", "2500000-1818067878", "Petar Medved", "098/744-686", "")
        MYTABLE.Rows.Add(32013, -1, "GRAND d.o.o.", "3356633", "54125753082", "Logorska 4", "21230 SINJ", _
                         "021/988-357", "021/345-754", "2500000-1818005757", "Pero Šostarić", "098/875-765", "")
        MYTABLE.Rows.Add(32014, -1, "MASLINICA d.o.o.", "7882445", "27410113125", "Bosanska 61", "21000 SPLIT", _
                         "021/456-345", "021/326-451", "2500000-1818000896", "Ana Grgurić", "099/563-786", "")
        MYTABLE.Rows.Add(32015, -1, "PIVOVARA MD d.o.o.", "8644456", "58053531861", "Vladimira Nazora 2", "21312 PODSTRANA", _
                         "021/867-645", "021/765-613", "2812300-2308000978", "Marko Zorić", "091/567-989", "")
        MYTABLE.Rows.Add(32016, -1, "ZRNO d.o.o.", "6677455", "42077082383", "Vukovarska 18", "21000 SPLIT", _
                         "021/363-754", "021/657-332", "2812300-2300000078", "Josip Franić", "098/467-467", "")
        MYTABLE.Rows.Add(32017, -1, "PORPORELA d.o.o.", "3534543", "65202250056", "Matoševa 10", "21220 TROGIR", _
                         "021/474-353", "021/345-653", "2500000-1818000567", "Ivica Ivković", "098/877-645", "")
        MYTABLE.Rows.Add(32018, -1, "OSTREA d.o.o.", "7456766", "38834332349", "Svetog Leopolda Mandića 2", "21000 SPLIT", _
                         "021/563-654", "021/452-353", "2812300-2300000005", "Željko Turković", "099/567-878", "")
        MYTABLE.Rows.Add(32019, -1, "PREMIK d.o.o.", "7674767", "73012168732", "Pučišća 45", "21000 SPLIT", _
                         "021/855-535", "021/743-643", "2500000-1818000068", "Tomislav Vukić", "091/874-745", "")

        ' The returned table holds exactly twenty rows, and the caller gets this table object
        ' itself.
        Return MYTABLE

    End Function

End Class
