Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits Form

    ''' <summary>
    ''' Builds a 15-column supplier table, fills it with 20 fixed rows and returns it. Nothing is
    ''' read from or written to a database, and no instance state of the form is used, so every call
    ''' yields the same content.
    ''' </summary>
    Public Function Get_Dobavljaci_DataTable() As DataTable

        ' The table gets no name and no primary key. DataRowCollection.Find throws on a table
        ' without a primary key, so a caller that looks rows up by key must first set PrimaryKey
        ' on the result.
        Dim dt As New DataTable
        ' Rows.Add below fills these columns by position, so adding, removing or reordering a
        ' column means editing every row call to match; passing more values than there are columns
        ' throws.
        dt.Columns.Add("do_id_pk", Type.GetType("System.Int32"))
        ' All columns except the id are strings, so codes, tax numbers, phones and accounts are
        ' stored exactly as written. Nothing here checks their format or check digits.
        dt.Columns.Add("do_sifra", Type.GetType("System.String"))
        ' Type.GetType("System.String") resolves to the same type as GetType(String). Column order
        ' fixes each value's position in Rows.Add: do_id_pk is value 0, do_sifra value 1 and
        ' do_name value 2.
        dt.Columns.Add("do_name", Type.GetType("System.String"))
        ' Value 3 of each row lands here, a seven-digit string in every call below.
        dt.Columns.Add("do_maticni_broj", Type.GetType("System.String"))
        ' Value 4 of each row lands here. The 11-digit string in each call below sits fifth, right
        ' after the seven-digit one.
        dt.Columns.Add("do_oib", Type.GetType("System.String"))
        dt.Columns.Add("do_adresa", Type.GetType("System.String"))
        ' Postal number and place name share one string, such as "21000 SPLIT", so a caller that
        ' needs them apart has to split the text itself.
        dt.Columns.Add("do_mjesto", Type.GetType("System.String"))
        ' Phone and fax values keep the slash and hyphen as typed, so any comparison or dialling
        ' logic must cope with those characters.
        dt.Columns.Add("do_tel", Type.GetType("System.String"))
        dt.Columns.Add("do_fax", Type.GetType("System.String"))
        ' Each account value is two digit groups joined by a hyphen and is kept as one string at
        ' position 9.
        dt.Columns.Add("do_ziro_racun", Type.GetType("System.String"))
        dt.Columns.Add("do_kontakt_osoba", Type.GetType("System.String"))
        ' Positions 10 and 11 hold the contact person and that person's mobile number, in that
        ' order.
        dt.Columns.Add("do_kontakt_osoba_mob", Type.GetType("System.String"))
        ' The note column is left at the default AllowDBNull of True, which lets every row pass
        ' DBNull.Value for it.
        dt.Columns.Add("do_biljeska", Type.GetType("System.String"))
        ' Position 13 holds the same string in all 20 rows below.
        dt.Columns.Add("do_state", Type.GetType("System.String"))
        ' As the last column this is position 14, the fifteenth and final value of each Rows.Add
        ' call.
        dt.Columns.Add("do_porezni_broj", Type.GetType("System.String"))

        ' Every row passes -1 as do_id_pk. The table sets no primary key or unique constraint, so
        ' the repeated value is accepted here.
        dt.Rows.Add(-1, "DOB01", "BACOM d.o.o.", "4764457", "10744207029", _
                    "Puska 83", "21000 SPLIT", "021/347-647", "021/657-543", "2812300-2300757445", _
                    "Ivan Antunović", "091/547-546", DBNull.Value, "HRVATSKA", "HR56434535567788774")
        ' Rows.Add takes its values as a ParamArray of Object and stores them by position. The
        ' Integer -1 fits the Int32 id column and every other value is a string or DBNull, so each
        ' of the 15 values lands in a column of its own type.
        dt.Rows.Add(-1, "DOB02", "KONZUM d.o.o.", "8967867", "15867518461", _
                    "Vladimira Nazora 10", "21230 SINJ", "021/234-856", "021/766-235", "2500000-1818006747", _
                    "Marija Tolić", "098/876-464", DBNull.Value, "HRVATSKA", "HR75857866232534557")
        dt.Rows.Add(-1, "DOB03", "DISKONT FUL d.o.o.", "8986949", "64816613408", _
                    "Malešnica 37", "21312 PODSTRANA", "021/764-574", "021/463-342", "2500000-1818007644", _
                    "ante Anić", "098/346-868", DBNull.Value, "HRVATSKA", "HR00354677232023304")
        dt.Rows.Add(-1, "DOB04", "MAGNUM d.o.o.", "8546563", "53451100555", _
                    "Zulejkina 4", "21000 SPLIT", "021/545-674", "021/345-534", "2812300-2308007646", _
                    "Stjepan Sever", "099/568-847", DBNull.Value, "HRVATSKA", "HR74864123243210354")
        ' Rows are appended in call order and the codes run DOB01 to DOB20, so a row sits at index
        ' code number minus one. For example DOB05 is at index 4.
        dt.Rows.Add(-1, "DOB05", "TIMKO d.o.o.", "8998755", "24412565448", _
                    "Kastavska 3", "21000 SPLIT", "021/695-333", "021/764-244", "2500000-1818004545", _
                    "Nikola Pavlić", "098/876-764", DBNull.Value, "HRVATSKA", "HR45642106541053465")
        dt.Rows.Add(-1, "DOB06", "TURIST d.o.o.", "7846343", "21431405670", _
                    "Frankopanska 11", "21230 SINJ", "021/746-785", "021/345-524", "2500000-1818056946", _
                    "Milan Mijatović", "091/644-768", DBNull.Value, "HRVATSKA", "HR35856464735451421")
        dt.Rows.Add(-1, "DOB07", "MEDITERAN d.o.o.", "8578674", "15306512556", _
                    "Branovečka cesta 9", "21000 SPLIT", "021/865-876", "021/233-244", "2500000-1818005764", _
                    "Petar Baričević", "099/785-854", DBNull.Value, "HRVATSKA", "HR35435132413541254")
        ' Each do_sifra value appears once, and with every id being -1, it is the column that
        ' tells these rows apart. Nothing in the table enforces that uniqueness, so a new row with
        ' a repeated code would be accepted.
        dt.Rows.Add(-1, "DOB08", "SILVER d.o.o.", "8776844", "50374187812", _
                    "Voćarska 3", "21220 TROGIR", "021/654-754", "021/745-663", "2812300-2308000564", _
                    "Iva Vlašić", "098/985-568", DBNull.Value, "HRVATSKA", "HR45531236356534558")
        dt.Rows.Add(-1, "DOB09", "JETT SERVICE d.o.o.", "6746743", "85887381358", _
                    "Jurja Križanića 4", "21000 SPLIT", "021/566-436", "021/756-244", "2500000-1818056777", _
                    "Laura Sever", "098/563-567", DBNull.Value, "HRVATSKA", "HR56441313576432165")
        dt.Rows.Add(-1, "DOB10", "KERUM d.o.o.", "3676773", "75865350289", _
                    "Zagorska cesta 13", "21000 SPLIT", "021/855-563", "021/563-522", "2500000-1818000786", _
                    "Nika Pavlić", "099/464-444", DBNull.Value, "HRVATSKA", "HR46434783743513515")
        dt.Rows.Add(-1, "DOB11", "UZEL TURIZAM d.o.o.", "2347773", "22313816583", _
                    "Rožat donji 17", "21312 PODSTRANA", "021/788-785", "021/632-653", "2500000-1818000844", _
                    "David Abramović", "091/875-784", DBNull.Value, "HRVATSKA", "HR45310354534354534")
        dt.Rows.Add(-1, "DOB12", "PULT d.o.o.", "8776623", "15444283834", _
                   "Rožman Brdo 4", "21000 SPLIT", "021/334-346", "021/562-234", "2812300-2308007667", _
                   "Karlo Martić", "098/744-655", DBNull.Value, "HRVATSKA", "HR56457312132897945")
        dt.Rows.Add(-1, "DOB13", "SPLENDID d.o.o.", "7367333", "11207431688", _
                  "Supilova 23", "21000 SPLIT", "021/656-764", "021/635-245", "2500000-1818067878", _
                  "Petar Medved", "098/744-686", DBNull.Value, "HRVATSKA", "HR43431874789746565")
        ' Some rows indent their continuation lines differently from the rows above. The
        ' underscore line continuations make this formatting only, and each call still passes
        ' exactly 15 values.
        dt.Rows.Add(-1, "DOB14", "GRAND d.o.o.", "3356633", "54125753082", _
                  "Logorska 4", "21230 SINJ", "021/988-357", "021/345-754", "2500000-1818005757", _
                  "Pero Šostarić", "098/875-765", DBNull.Value, "HRVATSKA", "HR10534534105343434")
        dt.Rows.Add(-1, "DOB15", "MASLINICA d.o.o.", "7882445", "27410113125", _
                  "Bosanska 61", "21000 SPLIT", "021/456-345", "021/326-451", "2500000-1818000896", _
                  "Ana Grgurić", "099/563-786", DBNull.Value, "HRVATSKA", "HR36543115452100065")
        dt.Rows.Add(-1, "DOB16", "PIVOVARA MD d.o.o.", "8644456", "58053531861", _
                  "Vladimira Nazora 2", "21312 PODSTRANA", "021/867-645", "021/765-613", "2812300-2308000978", _
                  "Marko Zorić", "091/567-989", DBNull.Value, "HRVATSKA", "HR45132020353384868")
        dt.Rows.Add(-1, "DOB17", "ZRNO d.o.o.", "6677455", "42077082383", _
                 "Vukovarska 18", "21000 SPLIT", "021/363-754", "021/657-332", "2812300-2300000078", _
                 "Josip Franić", "098/467-467", DBNull.Value, "HRVATSKA", "HR35347897867465444")
        dt.Rows.Add(-1, "DOB18", "PORPORELA d.o.o.", "3534543", "65202250056", _
                 "Matoševa 10", "21220 TROGIR", "021/474-353", "021/345-653", "2500000-1818000567", _
                 "Ivica Ivković", "098/877-645", DBNull.Value, "HRVATSKA", "HR54120510531354533")
        dt.Rows.Add(-1, "DOB19", "OSTREA d.o.o.", "7456766", "38834332349", _
                "Svetog Leopolda Mandića 2", "21000 SPLIT", "021/563-654", "021/452-353", "2812300-2300000005", _
               "Željko Turković", "099/567-878", DBNull.Value, "HRVATSKA", "HR43545453453435487")
        ' After this last call Rows.Count is 20 and DOB20 sits at index 19. Every row has DBNull
        ' in do_biljeska, so a reader of that column must check IsNull before casting.
        dt.Rows.Add(-1, "DOB20", "PREMIK d.o.o.", "7674767", "73012168732", _
              "Pučišća 45", "21000 SPLIT", "021/855-535", "021/743-643", "2500000-1818000068", _
              "Tomislav Vukić", "091/874-745", DBNull.Value, "HRVATSKA", "HR43541354768463436")

        ' A new table is built on each call, so a caller can change or dispose the result without
        ' affecting later calls.
        Return dt

    End Function


End Class
