' Builds and returns an in-memory DataTable of customer records hard-coded in the method, with a
' fixed 17-column schema. The columns are declared first, and each row is then added as an object
' array whose values line up with the columns by position. Nothing here reads or writes a
' database, and nothing is shared between calls: each call makes and fills a new table. Every row
' carries -1 in the key column.
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    '========================================================================
    'NARUČITELJI
    '========================================================================

    Public Function Get_Narucitelji_DataTable() As DataTable
        ' A new table is created on every call, so a caller can change or fill the returned table
        ' without affecting tables returned by earlier or later calls.
        Dim DTx As New DataTable

        ' The order of these Columns.Add calls matters, because Rows.Add further down matches
        ' array values to columns by index. Inserting, removing or reordering a column here
        ' without changing every row array would shift each value into the wrong column. It could
        ' also raise a type conversion error. No primary key or unique constraint is set on the
        ' table, so the repeated -1 in this column is accepted for every row.
        DTx.Columns.Add("na_id_pk", Type.GetType("System.Int32"))
        DTx.Columns.Add("na_ime", Type.GetType("System.String"))
        DTx.Columns.Add("na_oib", Type.GetType("System.String"))
        ' In the rows below this holds an integer between 1 and 40. This table declares no
        ' relation for it, so the value is not checked against any other table.
        DTx.Columns.Add("na_tvrtka_fk", Type.GetType("System.Int32"))
        DTx.Columns.Add("na_djelatno_mjesto", Type.GetType("System.String"))
        DTx.Columns.Add("na_tel_u_tvrtci", Type.GetType("System.String"))
        DTx.Columns.Add("na_tel", Type.GetType("System.String"))
        DTx.Columns.Add("na_mob", Type.GetType("System.String"))
        DTx.Columns.Add("na_kucna_adresa", Type.GetType("System.String"))
        ' The house number is kept as text rather than Int32, so it can hold any string, not only
        ' digits.
        DTx.Columns.Add("na_adresa_broj", Type.GetType("System.String"))
        ' In the rows below, the same town name is always paired with the same postal code in the
        ' next column.
        DTx.Columns.Add("na_mjesto", Type.GetType("System.String"))
        ' The rows pass Integer literals here, which match this Int32 column directly.
        DTx.Columns.Add("na_mjesto_postanski_broj", Type.GetType("System.Int32"))
        DTx.Columns.Add("na_state", Type.GetType("System.String"))
        ' In every row below, this value is the "HR" prefix followed by the same 11 digits as
        ' na_oib. The table does not enforce that link, so changing one value leaves the other
        ' untouched.
        DTx.Columns.Add("na_porezni_broj", Type.GetType("System.String"))
        ' Every row below passes an empty string here, not DBNull, so readers see "" rather than a
        ' null value.
        DTx.Columns.Add("na_biljeska", Type.GetType("System.String"))
        ' This column is String rather than numeric because the card values need it. Some start
        ' with zeros, such as "00123123135", which a number type would drop. At least one is 21
        ' digits long, which is beyond the range of Int64.
        DTx.Columns.Add("na_kartica", Type.GetType("System.String"))
        ' The rows supply Integer literals (0, 5, 10 or 20). DataTable converts each of them to
        ' Double when the row is added, so 10 is stored as 10.0.
        DTx.Columns.Add("na_popust", Type.GetType("System.Double"))

        ' Rows.Add with an object array fills the columns in declaration order, so each array must
        ' have exactly 17 values in that order. If a value cannot be converted to its column's
        ' type, Add throws and the rest of the rows are not added.
        DTx.Rows.Add(New Object() {-1, "Joško Sinovčić", "56504888272", 34, "Direktor", "021/644-878", "021/956-956", "091/875-643", "Smaićeva", "38", "SPLIT", 21000, "HRVATSKA", "HR56504888272", "", "334995643432", 0})
        DTx.Rows.Add(New Object() {-1, "Mario Vidović", "22844710601", 38, "Zaposlenik", "021/956-356", "021/347-237", "099/544-765", "Valpovačka", "3", "PODSTRANA", 21312, "HRVATSKA", "HR22844710601", "", "11987911221211", 10})
        DTx.Rows.Add(New Object() {-1, "Stipe Jerčić", "45856600227", 23, "Direktor", "021/668-484", "021/177-855", "098/877-453", "Klovićeva", "2", "SINJ", 21230, "HRVATSKA", "HR45856600227", "", "00123123135", 0})
        DTx.Rows.Add(New Object() {-1, "Ante Ercegović", "26444408609", 3, "Direktor", "021/853-882", "021/245-456", "098/356-785", "Paraćeva", "32", "TROGIR", 21220, "HRVATSKA", "HR26444408609", "", "41098675744123", 0})
        DTx.Rows.Add(New Object() {-1, "Marko Ursić", "46157211125", 1, "Direktor", "021/896-653", "021/945-965", "098/467-678", "Kupreška", "46", "PODSTRANA", 21312, "HRVATSKA", "HR46157211125", "", "9067165817106", 10})
        DTx.Rows.Add(New Object() {-1, "Pjero Vukušić", "47357870269", 37, "Suradnik", "021/378-363", "021/633-989", "099/254-255", "Vukovarska", "123", "SPLIT", 21000, "HRVATSKA", "HR47357870269", "", "045663069363234", 0})
        ' This row has the same na_tvrtka_fk value (9) as a later row. The column allows repeated
        ' values, so several records can share one value.
        DTx.Rows.Add(New Object() {-1, "Vlatka Delić", "78585474880", 9, "Zaposlenik", "021/363-875", "021/458-744", "098/523-722", "Velebitska", "99", "SPLIT", 21000, "HRVATSKA", "HR78585474880", "", "924053465660656", 0})
        DTx.Rows.Add(New Object() {-1, "Mladen Jelić", "62265642743", 4, "Direktor", "021/975-537", "021/822-677", "091/732-656", "Pujanke", "6", "PODSTRANA", 21312, "HRVATSKA", "HR62265642743", "", "71247462309474", 5})
        DTx.Rows.Add(New Object() {-1, "Zrinka Tičinovič", "58788328553", 1, "Direktor", "021/347-965", "021/845-954", "098/555-748", "Pazdigradska", "19", "SPLIT", 21000, "HRVATSKA", "HR58788328553", "", "234198471981", 0})
        DTx.Rows.Add(New Object() {-1, "Toni Babić", "60502402029", 26, "Vlasnik", "021/574-654", "021/975-356", "099/822-954", "Kaštelanska", "8", "SINJ", 21230, "HRVATSKA", "HR60502402029", "", "09767234526845", 0})
        DTx.Rows.Add(New Object() {-1, "Ana Perčin", "46115146803", 9, "Direktor", "021/677-243", "021/845-467", "098/345-664", "Stinice", "46", "SPLIT", 21000, "HRVATSKA", "HR46115146803", "", "213443278748957", 10})
        DTx.Rows.Add(New Object() {-1, "Goran Galić", "44172715814", 36, "Direktor", "021/964-752", "021/323-874", "091/555-345", "Stonska", "14", "TROGIR", 21220, "HRVATSKA", "HR44172715814", "", "96381531765312", 10})
        DTx.Rows.Add(New Object() {-1, "Miroslav Bartulović", "28732662313", 40, "Direktor", "021/548-255", "021/7832-331", "098/674-436", "Put Sv. Lovre", "53", "PODSTRANA", 21312, "HRVATSKA", "HR28732662313", "", "423552134577", 0})
        DTx.Rows.Add(New Object() {-1, "Goran Pejaković", "62240765375", 23, "Zaposlenik", "021/545-154", "021/246-883", "099/744-843", "Njegoševa", "3", "SPLIT", 21000, "HRVATSKA", "HR62240765375", "", "6777734532423412", 20})
        DTx.Rows.Add(New Object() {-1, "Zlatko Bikić", "85851276645", 21, "Direktor", "021/884-884", "021/772-452", "098/654-566", "Trenkova", "27", "TROGIR", 21220, "HRVATSKA", "HR85851276645", "", "3278964786545234", 20})
        ' Phone strings are not checked or normalised. Here the home and mobile numbers have a
        ' four-digit middle group, unlike most rows, and they are stored exactly as written.
        DTx.Rows.Add(New Object() {-1, "Jozo Čulić", "34271477877", 19, "Vlasnik", "021/344-874", "021/8723-245", "098/4567-457", "Kukuljevićeva", "15", "PODSTRANA", 21312, "HRVATSKA", "HR34271477877", "", "3454572246544", 0})
        DTx.Rows.Add(New Object() {-1, "Anita Roglić", "41274116738", 18, "Direktor", "021/845-722", "021/782-245", "099/436-675", "Kijevska", "6", "SPLIT", 21000, "HRVATSKA", "HR41274116738", "", "87899635235423523", 10})
        DTx.Rows.Add(New Object() {-1, "Leo Hrgović", "15112482206", 36, "Direktor", "021/443-653", "021/23456-764", "098/356-785", "Visoka", "18", "SINJ", 21230, "HRVATSKA", "HR15112482206", "", "245553674353523", 10})
        DTx.Rows.Add(New Object() {-1, "Davor Dadić", "88487104351", 38, "Vlasnik", "021/899-765", "021/883-346", "098/322-365", "Mostarska", "109", "SPLIT", 21000, "HRVATSKA", "HR88487104351", "", "563412423426777", 10})
        DTx.Rows.Add(New Object() {-1, "Edita Burić", "87553631188", 37, "Direktor", "021/434-966", "021/3232-652", "091/453-673", "Hercegovačka", "100", "PODSTRANA", 21312, "HRVATSKA", "HR87553631188", "", "76762534233424", 20})
        DTx.Rows.Add(New Object() {-1, "Ivan Trogrlić", "11833720555", 17, "Zaposlenik", "021/456-965", "021/176-832", "098/356-768", "Sarajevska", "5", "SPLIT", 21000, "HRVATSKA", "HR11833720555", "", "7345234353234", 0})
        ' The street value in this row ends with a trailing space. It is stored unchanged, so an
        ' exact string comparison against the same name without the space will not match.
        DTx.Rows.Add(New Object() {-1, "Gordana Jurčević", "45578553025", 33, "Direktor", "021/844-454", "021/211-653", "098/743-763", "Dobrilina ", "13", "SPLIT", 21000, "HRVATSKA", "HR45578553025", "", "6532462341256", 10})
        DTx.Rows.Add(New Object() {-1, "Marin Valenta", "26224185741", 15, "Vlasnik", "021/435-578", "021/4678-965", "091/345-788", "Vinodolska", "62", "PODSTRANA", 21312, "HRVATSKA", "HR26224185741", "", "2340777450006545", 20})
        DTx.Rows.Add(New Object() {-1, "Goran Delić", "27128681480", 4, "Direktor", "021/899-878", "021/564-868", "099/353-875", "Tavelićeva", "24", "SPLIT", 21000, "HRVATSKA", "HR27128681480", "", "54003673523323", 0})
        DTx.Rows.Add(New Object() {-1, "Ivan Trebotić", "78870326571", 34, "Vlasnik", "021/656-456", "021/737-886", "091/787-875", "Šimićeva", "9", "SINJ", 21230, "HRVATSKA", "HR78870326571", "", "234504523405055", 0})
        DTx.Rows.Add(New Object() {-1, "Božo Gojanović", "28176376815", 15, "Vlasnik", "021/325-845", "021/563-864", "099/353-996", "Težački put", "11", "PODSTRANA", 21312, "HRVATSKA", "HR28176376815", "", "565722342367", 0})
        DTx.Rows.Add(New Object() {-1, "Igor Banović", "86203632820", 23, "Zaposlenik", "021/547-844", "021/456-833", "099/345-875", "Neslanovac", "3", "SPLIT", 21000, "HRVATSKA", "HR86203632820", "", "7886435632451214", 0})
        DTx.Rows.Add(New Object() {-1, "Jakov Tešija", "63703264106", 15, "Direktor", "021/366-545", "021/364-753", "091/345-965", "Doverska", "1", "TROGIR", 21220, "HRVATSKA", "HR63703264106", "", "250534523542305340532", 0})
        ' The home phone value here has a much longer middle group than other rows. Because the
        ' column is plain String, any text is accepted.
        DTx.Rows.Add(New Object() {-1, "Zoran Škugor", "81803153555", 33, "Direktor", "021/743-976", "021/322455-855", "098/974-453", "Put Sirobuje", "41", "PODSTRANA", 21312, "HRVATSKA", "HR81803153555", "", "56346565065623", 0})
        DTx.Rows.Add(New Object() {-1, "Vedran Pejković", "71230157335", 6, "Direktor", "021/744-956", "021/23452-444", "091/856-467", "Iločka", "6", "SPLIT", 21000, "HRVATSKA", "HR71230157335", "", "045345360363565623", 10})
        DTx.Rows.Add(New Object() {-1, "Ivica Domazet", "88731611333", 17, "Direktor", "021/655-764", "021/5632-976", "099/356-877", "Put Firula", "39", "PODSTRANA", 21312, "HRVATSKA", "HR88731611333", "", "254543605656332", 5})
        DTx.Rows.Add(New Object() {-1, "Stipe Sučić", "53571662616", 11, "Vlasnik", "021/433-356", "021/844-324", "098/633-334", "Vinogradska", "76", "SPLIT", 21000, "HRVATSKA", "HR53571662616", "", "2353450762342543", 20})
        ' The mobile number here ends in a four-digit group rather than three. Such differences
        ' pass through to the table as written.
        DTx.Rows.Add(New Object() {-1, "Zlatko Sladojević", "10623404827", 5, "Direktor", "021/566-764", "021/4745-975", "091/744-8343", "Draganjina", "29", "SPLIT", 21000, "HRVATSKA", "HR10623404827", "", "0246560356534", 0})
        DTx.Rows.Add(New Object() {-1, "Dalibor Carević", "68071025758", 11, "Direktor", "021/464-784", "021/7633-844", "098/322-854", "Priora Petra", "6", "PODSTRANA", 21312, "HRVATSKA", "HR68071025758", "", "7535350345304053", 20})
        DTx.Rows.Add(New Object() {-1, "Nenad Petričić", "13810454131", 11, "Zaposlenik", "021/898-567", "021/743-222", "098/233-764", "Pujanke", "24", "SPLIT", 21000, "HRVATSKA", "HR13810454131", "", "88853323424234", 0})
        DTx.Rows.Add(New Object() {-1, "Mate Radan", "42112715065", 40, "Vlasnik", "021/387-345", "021/3453-7643", "091/225-563", "Stepinčeva", "11", "PODSTRANA", 21312, "HRVATSKA", "HR42112715065", "", "324677342455", 0})
        DTx.Rows.Add(New Object() {-1, "Joško Ratković", "56206627614", 27, "Direktor", "021/454-988", "021/523-456", "098/756-252", "Maslinska", "22", "SINJ", 21230, "HRVATSKA", "HR56206627614", "", "7673343346777", 5})
        DTx.Rows.Add(New Object() {-1, "Edo Vrdoljak", "41301614282", 5, "Zaposlenik", "021/457-956", "021/764-123", "099/235-875", "Vukovarska", "14", "TROGIR", 21220, "HRVATSKA", "HR41301614282", "", "2346677877322334", 5})
        DTx.Rows.Add(New Object() {-1, "Matko Bilić", "85357367428", 36, "Zaposlenik", "021/324-454", "021/878-354", "091/745-325", "Matoševa", "10", "PODSTRANA", 21312, "HRVATSKA", "HR85357367428", "", "21348987612825412", 0})
        ' Like every other row, this one relies on the positional order of the columns declared
        ' above.
        DTx.Rows.Add(New Object() {-1, "Krunoslav Cvitanović", "86510317424", 28, "Direktor", "021/975-325", "021/7643-6334", "099/744-365", "Kukuljevićeva", "20", "SPLIT", 21000, "HRVATSKA", "HR86510317424", "", "3243923894924232", 0})

        ' The table is returned exactly as filled. AcceptChanges is not called, so every row keeps
        ' the Added row state that Rows.Add gives it.
        Return DTx
    End Function

End Class
